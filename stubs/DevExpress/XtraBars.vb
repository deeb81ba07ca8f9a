' Stand-in for DevExpress.XtraBars (not its code): bar manager, bars, buttons and sub-menus, built on
' WinForms tool strips. Written from the callers in src/ only.
' A bar is a ToolStrip docked at the top of the manager's form (inside its top BarDockControl). Every link
' of an item (on a bar, in a sub-menu, in a context menu) is a tool strip entry of its own; the item keeps
' all of them in step with its Caption, Glyph, Enabled, visibility and Down/checked state. Clicking an entry
' (or pressing the item's ItemShortcut on the form) raises the item's ItemClick; a check button toggles
' Down first. Adding or removing links moves the entries with them.
Imports System.ComponentModel

Namespace DevExpress.XtraBars

    ''' <summary>Kind of a bar button; 0 stands for a push button.</summary>
    Public Enum BarButtonStyle
        Check = 1
    End Enum

    ''' <summary>Where a bar is docked; 0 stands for the default (top).</summary>
    Public Enum BarDockStyle
        Top = 1
    End Enum

    ''' <summary>How an item is drawn; 0 stands for the default (glyph if any, else caption).</summary>
    Public Enum BarItemPaintStyle
        CaptionInMenu = 3
    End Enum

    ''' <summary>The key combination of an item.</summary>
    Public Class BarShortcut
        Friend ReadOnly Key As Keys

        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub

        Friend Function Testo() As String
            Return TypeDescriptor.GetConverter(GetType(Keys)).ConvertToString(Key)
        End Function
    End Class

    ''' <summary>Arguments of ItemClick: the item and the link that was clicked.</summary>
    Public Class ItemClickEventArgs
        Inherits EventArgs

        Friend ReadOnly oItem As BarItem
        Friend ReadOnly oLink As BarItemLink

        Friend Sub New(ByVal item As BarItem, ByVal link As BarItemLink)
            oItem = item
            oLink = link
        End Sub
    End Class

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    ''' <summary>A link as the designer lists it: the item, and whether a separator comes before it.</summary>
    Public Class LinkPersistInfo
        Friend ReadOnly oItem As BarItem
        Friend ReadOnly bBeginGroup As Boolean

        Public Sub New(ByVal item As BarItem)
            oItem = item
        End Sub

        Public Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            oItem = item
            bBeginGroup = beginGroup
        End Sub
    End Class

    ''' <summary>The designer's list of links of a bar or sub-menu: turned into ItemLinks.</summary>
    Public Class LinksInfo
        Private ReadOnly oLinks As BarItemLinkCollection

        Friend Sub New(ByVal links As BarItemLinkCollection)
            oLinks = links
        End Sub

        Public Sub AddRange(ByVal items As LinkPersistInfo())
            For Each lpi As LinkPersistInfo In items
                oLinks.Aggiungi(lpi.oItem, lpi.bBeginGroup)
            Next
        End Sub
    End Class

    ''' <summary>A place where an item is shown.</summary>
    Public Class BarItemLink
        Private ReadOnly oItem As BarItem
        Friend ReadOnly bBeginGroup As Boolean

        Friend Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            oItem = item
            bBeginGroup = beginGroup
        End Sub

        Public ReadOnly Property Item As BarItem
            Get
                Return oItem
            End Get
        End Property
    End Class

    ''' <summary>The links of a bar or sub-menu; any change rebuilds the entries shown.</summary>
    Public Class BarItemLinkCollection
        Private ReadOnly lstLink As New List(Of BarItemLink)
        Private ReadOnly actCambiato As Action

        Friend Sub New(ByVal cambiato As Action)
            actCambiato = cambiato
        End Sub

        Friend ReadOnly Property Lista As List(Of BarItemLink)
            Get
                Return lstLink
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return lstLink.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As BarItemLink
            Get
                Return lstLink(index)
            End Get
        End Property

        Public Sub RemoveAt(ByVal index As Integer)
            lstLink(index).Item.nLink -= 1
            lstLink.RemoveAt(index)
            actCambiato()
        End Sub

        Public Function Add(ByVal item As BarItem) As BarItemLink
            Return Aggiungi(item, False)
        End Function

        Friend Function Aggiungi(ByVal item As BarItem, ByVal beginGroup As Boolean) As BarItemLink
            Dim lnk As New BarItemLink(item, beginGroup)
            lstLink.Add(lnk)
            item.nLink += 1
            actCambiato()
            Return lnk
        End Function
    End Class

    ''' <summary>Base of the bar items.</summary>
    Public Class BarItem
        Inherits Component

        Private strCaption As String = ""
        Private imgGlyph As Image
        Private bEnabled As Boolean = True
        Private oShortcut As BarShortcut
        ' Set by the NTS items (Visible); a hidden item has no entries shown.
        Friend bVisibile As Boolean = True
        ' Number of links to the item: a shortcut works only for an item linked somewhere.
        Friend nLink As Integer
        ' The entries now shown for the item's links.
        Friend ReadOnly lstVoci As New List(Of ToolStripItem)
        ' Set by the NTS bars: the entries show the caption and the shortcut as tooltip.
        Friend bToolTip As Boolean

        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String
            Get
                Return strCaption
            End Get
            Set(ByVal value As String)
                strCaption = If(value, "")
                AggiornaVoci()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return imgGlyph
            End Get
            Set(ByVal value As Image)
                imgGlyph = value
                AggiornaVoci()
            End Set
        End Property

        Public Property Id As Integer

        Public Property Name As String = ""

        Public Property Enabled As Boolean
            Get
                Return bEnabled
            End Get
            Set(ByVal value As Boolean)
                bEnabled = value
                AggiornaVoci()
            End Set
        End Property

        Public Property ItemShortcut As BarShortcut
            Get
                Return oShortcut
            End Get
            Set(ByVal value As BarShortcut)
                oShortcut = value
                AggiornaVoci()
            End Set
        End Property

        Public Property PaintStyle As BarItemPaintStyle

#Region "Voci mostrate"
        ''' <summary>Makes the entry of a link: on a bar (bInMenu False) or in a menu.</summary>
        Friend Overridable Function CreaVoce(ByVal bInMenu As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If bInMenu Then
                v = New ToolStripMenuItem
            Else
                v = New ToolStripButton
            End If
            Return v
        End Function

        ''' <summary>Makes, registers and fills the entry of a link.</summary>
        Friend Function NuovaVoce(ByVal lnk As BarItemLink, ByVal bInMenu As Boolean) As ToolStripItem
            Dim v As ToolStripItem = CreaVoce(bInMenu)
            v.Tag = lnk
            lstVoci.Add(v)
            AddHandler v.Click, AddressOf VoceClick
            AggiornaVoce(v)
            Return v
        End Function

        Private Sub VoceClick(ByVal sender As Object, ByVal e As EventArgs)
            If Not bEnabled Then Return
            ' Neither an item nor its hint takes the focus: the control the user was in has it again
            ' before the click is handled, whatever window (a hint, a menu) took it meanwhile.
            Dim v As ToolStripItem = CType(sender, ToolStripItem)
            Do While v.OwnerItem IsNot Nothing
                v = v.OwnerItem
            Loop
            Dim frm As Form = If(v.Owner Is Nothing, Nothing, v.Owner.FindForm)
            If frm IsNot Nothing AndAlso frm.ActiveControl IsNot Nothing AndAlso Not frm.ActiveControl.Focused Then frm.ActiveControl.Focus()
            Clic(TryCast(CType(sender, ToolStripItem).Tag, BarItemLink))
        End Sub

        ''' <summary>What a click on the item does: raises ItemClick.</summary>
        Friend Overridable Sub Clic(ByVal lnk As BarItemLink)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, lnk))
        End Sub

        ''' <summary>The checked look of the entries (Down, or checked for the check items).</summary>
        Friend Overridable Function Spuntato() As Boolean
            Return False
        End Function

        Friend Overridable Sub AggiornaVoce(ByVal v As ToolStripItem)
            Dim bInMenu As Boolean = TypeOf v Is ToolStripMenuItem
            v.Text = strCaption
            v.Image = imgGlyph
            If bInMenu Then
                v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Else
                v.DisplayStyle = If(imgGlyph Is Nothing, ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.Image)
            End If
            v.Enabled = bEnabled
            v.Available = bVisibile
            Dim mi As ToolStripMenuItem = TryCast(v, ToolStripMenuItem)
            If mi IsNot Nothing Then
                mi.Checked = Spuntato()
                mi.ShortcutKeyDisplayString = If(oShortcut Is Nothing, Nothing, oShortcut.Testo)
            End If
            Dim btn As ToolStripButton = TryCast(v, ToolStripButton)
            If btn IsNot Nothing Then btn.Checked = Spuntato()
            If bToolTip Then v.ToolTipText = strCaption & If(oShortcut Is Nothing, "", " (" & oShortcut.Testo & ")")
            If v.Owner IsNot Nothing AndAlso Not TypeOf v.Owner Is ToolStripDropDown Then Dimensiona(v.Owner)
        End Sub

        ''' <summary>Gives the entries of a bar the size of their content and lays the bar out again
        ''' (Mono keeps stale sizes for entries changed or added while the bar is shown).</summary>
        Friend Shared Sub Dimensiona(ByVal ts As ToolStrip)
            For Each v As ToolStripItem In ts.Items
                v.Size = v.GetPreferredSize(Size.Empty)
            Next
            ts.PerformLayout()
            If ts.Parent IsNot Nothing Then ts.Parent.PerformLayout()
        End Sub

        Friend Sub AggiornaVoci()
            For Each v As ToolStripItem In lstVoci.ToArray
                AggiornaVoce(v)
            Next
            ' The separator before an entry follows it.
            For Each v As ToolStripItem In lstVoci.ToArray
                Dim sep As ToolStripSeparator = SeparatoreDi(v)
                If sep IsNot Nothing Then sep.Available = bVisibile
            Next
        End Sub

        Private Shared Function SeparatoreDi(ByVal v As ToolStripItem) As ToolStripSeparator
            Dim ts As ToolStrip = v.Owner
            If ts Is Nothing Then Return Nothing
            Dim i As Integer = ts.Items.IndexOf(v)
            If i <= 0 Then Return Nothing
            Dim sep As ToolStripSeparator = TryCast(ts.Items(i - 1), ToolStripSeparator)
            If sep IsNot Nothing AndAlso sep.Tag Is v Then Return sep
            Return Nothing
        End Function

        ''' <summary>Forgets an entry that is thrown away (with the entries of its sub-menu).</summary>
        Friend Overridable Sub RilasciaVoce(ByVal v As ToolStripItem)
            lstVoci.Remove(v)
            RemoveHandler v.Click, AddressOf VoceClick
        End Sub

        ''' <summary>Fills a tool strip with the entries of a list of links.</summary>
        Friend Shared Sub RiempiVoci(ByVal items As ToolStripItemCollection, ByVal links As BarItemLinkCollection, ByVal bInMenu As Boolean)
            SvuotaVoci(items)
            For Each lnk As BarItemLink In links.Lista
                Dim v As ToolStripItem = lnk.Item.NuovaVoce(lnk, bInMenu)
                If lnk.bBeginGroup AndAlso items.Count > 0 Then
                    items.Add(New ToolStripSeparator With {.Tag = v, .Available = lnk.Item.bVisibile})
                End If
                items.Add(v)
            Next
        End Sub

        ''' <summary>Empties a tool strip, releasing its entries.</summary>
        Friend Shared Sub SvuotaVoci(ByVal items As ToolStripItemCollection)
            For Each v As ToolStripItem In items.Cast(Of ToolStripItem).ToArray
                Dim lnk As BarItemLink = TryCast(v.Tag, BarItemLink)
                If lnk IsNot Nothing Then lnk.Item.RilasciaVoce(v)
            Next
            items.Clear()
        End Sub
#End Region
    End Class

    ''' <summary>A button; with ButtonStyle Check a click toggles Down before ItemClick.</summary>
    Public Class BarButtonItem
        Inherits BarItem

        Private bDown As Boolean

        Public Property ButtonStyle As BarButtonStyle

        Public Property Down As Boolean
            Get
                Return bDown
            End Get
            Set(ByVal value As Boolean)
                bDown = value
                AggiornaVoci()
            End Set
        End Property

        Friend Overrides Function Spuntato() As Boolean
            Return bDown
        End Function

        Friend Overrides Sub Clic(ByVal lnk As BarItemLink)
            If ButtonStyle = BarButtonStyle.Check Then Down = Not bDown
            MyBase.Clic(lnk)
        End Sub
    End Class

    ''' <summary>An item holding links: a drop-down on a bar, a sub-menu in a menu.</summary>
    Public Class BarCustomContainerItem
        Inherits BarItem

        Private ReadOnly oItemLinks As BarItemLinkCollection
        Private ReadOnly oLinksPersistInfo As LinksInfo
        Private cmsUltimo As ContextMenuStrip

        Public Sub New()
            oItemLinks = New BarItemLinkCollection(AddressOf LinksCambiati)
            oLinksPersistInfo = New LinksInfo(oItemLinks)
        End Sub

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return oItemLinks
            End Get
        End Property

        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return oLinksPersistInfo
            End Get
        End Property

        Friend Overrides Function CreaVoce(ByVal bInMenu As Boolean) As ToolStripItem
            Dim v As ToolStripDropDownItem
            If bInMenu Then
                v = New ToolStripMenuItem
            Else
                v = New ToolStripDropDownButton
            End If
            RiempiVoci(v.DropDownItems, oItemLinks, True)
            Return v
        End Function

        Friend Overrides Sub AggiornaVoce(ByVal v As ToolStripItem)
            MyBase.AggiornaVoce(v)
            ' A caption-in-menu item shows only its glyph on a bar.
            If Not TypeOf v Is ToolStripMenuItem AndAlso PaintStyle = BarItemPaintStyle.CaptionInMenu AndAlso Glyph IsNot Nothing Then
                v.DisplayStyle = ToolStripItemDisplayStyle.Image
            End If
        End Sub

        Friend Overrides Sub RilasciaVoce(ByVal v As ToolStripItem)
            MyBase.RilasciaVoce(v)
            Dim dd As ToolStripDropDownItem = TryCast(v, ToolStripDropDownItem)
            If dd IsNot Nothing Then SvuotaVoci(dd.DropDownItems)
        End Sub

        Private Sub LinksCambiati()
            For Each v As ToolStripItem In lstVoci.ToArray
                Dim dd As ToolStripDropDownItem = TryCast(v, ToolStripDropDownItem)
                If dd IsNot Nothing Then RiempiVoci(dd.DropDownItems, oItemLinks, True)
            Next
        End Sub

        ''' <summary>Opens the links of the item as a context menu at a point of a control.</summary>
        Friend Sub MostraComeMenuContestuale(ByVal ctl As Control, ByVal pt As Point)
            ' The previous menu is thrown away now: its entries may still be raising their Click
            ' when it closes.
            If cmsUltimo IsNot Nothing Then
                SvuotaVoci(cmsUltimo.Items)
                cmsUltimo.Dispose()
            End If
            cmsUltimo = New ContextMenuStrip With {.Font = ctl.Font}
            RiempiVoci(cmsUltimo.Items, oItemLinks, True)
            cmsUltimo.Show(ctl, pt)
        End Sub
    End Class

    ''' <summary>A sub-menu.</summary>
    Public Class BarSubItem
        Inherits BarCustomContainerItem
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableClose As Boolean
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    ''' <summary>A bar: a tool strip whose entries are its ItemLinks; long bars wrap to more rows.</summary>
    Public Class Bar
        Inherits Component

        Private ReadOnly oItemLinks As BarItemLinkCollection
        Private ReadOnly oLinksPersistInfo As LinksInfo
        Private ReadOnly oOptionsBar As New BarOptions
        Friend ReadOnly tsBarra As New ToolStrip

        Public Sub New()
            oItemLinks = New BarItemLinkCollection(AddressOf LinksCambiati)
            oLinksPersistInfo = New LinksInfo(oItemLinks)
            tsBarra.GripStyle = ToolStripGripStyle.Hidden
            tsBarra.LayoutStyle = ToolStripLayoutStyle.Flow
            tsBarra.Dock = System.Windows.Forms.DockStyle.Top
            tsBarra.ShowItemToolTips = True
            tsBarra.Font = Control.DefaultFont
        End Sub

        Public Property BarName As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle

        Public Property Text As String
            Get
                Return tsBarra.Text
            End Get
            Set(ByVal value As String)
                tsBarra.Text = value
            End Set
        End Property

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return oItemLinks
            End Get
        End Property

        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return oLinksPersistInfo
            End Get
        End Property

        Public ReadOnly Property OptionsBar As BarOptions
            Get
                Return oOptionsBar
            End Get
        End Property

        Private Sub LinksCambiati()
            tsBarra.SuspendLayout()
            BarItem.RiempiVoci(tsBarra.Items, oItemLinks, False)
            tsBarra.ResumeLayout()
            BarItem.Dimensiona(tsBarra)
        End Sub
    End Class

    ''' <summary>A docking area of the manager's form; the top one holds the bars.</summary>
    Public Class BarDockControl
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        ''' <summary>Takes the height of the bars it holds (a bar wraps to more rows on a narrow form).</summary>
        Friend Sub Adatta()
            If Dock <> DockStyle.Top AndAlso Dock <> DockStyle.Bottom Then Return
            Dim nAltezza As Integer = 0
            For Each ctl As Control In Controls
                Dim nRiga As Integer = ctl.GetPreferredSize(New Size(Math.Max(1, Width), 0)).Height
                If ctl.Height <> nRiga Then ctl.Height = nRiga
                nAltezza += nRiga
            Next
            If Height <> nAltezza Then Height = nAltezza
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Adatta()
        End Sub

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            Adatta()
            MyBase.OnLayout(levent)
        End Sub
    End Class

    Public Class Bars
        Private ReadOnly oManager As BarManager
        Friend ReadOnly lstBarre As New List(Of Bar)

        Friend Sub New(ByVal mgr As BarManager)
            oManager = mgr
        End Sub

        Public Sub AddRange(ByVal bars As Bar())
            lstBarre.AddRange(bars)
            oManager.Sistema()
        End Sub
    End Class

    Public Class BarItems
        Friend ReadOnly lstItems As New List(Of BarItem)

        Public Sub AddRange(ByVal items As BarItem())
            lstItems.AddRange(items)
        End Sub
    End Class

    Public Class BarDockControls
        Private ReadOnly oManager As BarManager
        Friend ReadOnly lstDock As New List(Of BarDockControl)

        Friend Sub New(ByVal mgr As BarManager)
            oManager = mgr
        End Sub

        ''' <summary>The designer adds the top, bottom, left and right areas in this order.</summary>
        Public Sub Add(ByVal c As BarDockControl)
            lstDock.Add(c)
            Dim nDock() As DockStyle = {DockStyle.Top, DockStyle.Bottom, DockStyle.Left, DockStyle.Right}
            c.Dock = nDock(Math.Min(lstDock.Count - 1, 3))
            If c.Dock = DockStyle.Left OrElse c.Dock = DockStyle.Right Then c.Width = 0 Else c.Height = 0
            oManager.Sistema()
        End Sub
    End Class

    ''' <summary>The bar manager of a form: places the bars at the top of the form and hands the form's
    ''' key presses to the items whose ItemShortcut they are.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly oBars As Bars
        Private ReadOnly oDockControls As BarDockControls
        Private ReadOnly oItems As New BarItems
        Private ctlForm As Control
        Private nInit As Integer

        Public Sub New()
            oBars = New Bars(Me)
            oDockControls = New BarDockControls(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            nInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If nInit > 0 Then nInit -= 1
            Sistema()
        End Sub

        Public Property AllowCustomization As Boolean = True

        Public ReadOnly Property Bars As Bars
            Get
                Return oBars
            End Get
        End Property

        Public ReadOnly Property DockControls As BarDockControls
            Get
                Return oDockControls
            End Get
        End Property

        Public ReadOnly Property Items As BarItems
            Get
                Return oItems
            End Get
        End Property

        Public Property MaxItemId As Integer

        Public Property Form As Control
            Get
                Return ctlForm
            End Get
            Set(ByVal value As Control)
                If ctlForm IsNot Nothing Then RemoveHandler ctlForm.KeyDown, AddressOf FormKeyDown
                ctlForm = value
                If ctlForm IsNot Nothing Then
                    AddHandler ctlForm.KeyDown, AddressOf FormKeyDown
                    If TypeOf ctlForm Is Form Then CType(ctlForm, Form).KeyPreview = True
                End If
                Sistema()
            End Set
        End Property

        ''' <summary>Puts the bars in the top docking area (or at the top of the form when it has none).</summary>
        Friend Sub Sistema()
            If nInit > 0 OrElse ctlForm Is Nothing Then Return
            Dim ctlOspite As Control = If(oDockControls.lstDock.Count > 0, CType(oDockControls.lstDock(0), Control), ctlForm)
            For Each br As Bar In oBars.lstBarre
                If br.tsBarra.Parent IsNot ctlOspite Then
                    ctlOspite.Controls.Add(br.tsBarra)
                    If ctlOspite Is ctlForm Then br.tsBarra.SendToBack()
                End If
            Next
        End Sub

        Private Sub FormKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.Handled Then Return
            For Each it As BarItem In oItems.lstItems
                If it.ItemShortcut IsNot Nothing AndAlso it.ItemShortcut.Key = e.KeyData AndAlso it.Enabled AndAlso it.bVisibile AndAlso it.nLink > 0 Then
                    e.Handled = True
                    e.SuppressKeyPress = True
                    it.Clic(Nothing)
                    Return
                End If
            Next
        End Sub
    End Class

End Namespace
