' Stand-in for the ERP suite's NTS bar controls (not its code): bar manager, bar, buttons, menu items and
' sub-menus over the DevExpress bar stand-in. Written from the callers in src/ only.
' Items can be hidden (Visible) and take their glyph from an image file (GlyphPath, when the file exists);
' a menu item with NTSIsCheckBox toggles Checked when clicked; NTSSetToolTip gives the items of a bar their
' caption and shortcut as tooltip.
Imports DevExpress.XtraBars

Namespace SytaVan

    ''' <summary>The bar manager of a form.</summary>
    Public Class NTSBarManager
        Inherits BarManager
    End Class

    ''' <summary>A bar.</summary>
    Public Class NTSBar
        Inherits Bar

        ''' <summary>The items of the bar show their caption and shortcut as tooltip.</summary>
        Public Sub NTSSetToolTip()
            For i As Integer = 0 To ItemLinks.Count - 1
                ItemLinks(i).Item.bToolTip = True
                ItemLinks(i).Item.AggiornaVoci()
            Next
        End Sub
    End Class

    ''' <summary>What the NTS bar items share: visibility and glyph file.</summary>
    Friend Module NTSBarItem
        Friend Sub ImpostaVisibile(ByVal it As BarItem, ByVal value As Boolean)
            it.bVisibile = value
            it.AggiornaVoci()
        End Sub

        ''' <summary>Takes the glyph from the file, when there is one.</summary>
        Friend Sub CaricaGlyph(ByVal it As BarItem, ByVal strPath As String)
            Dim img As Image = NTSImmagini.Carica(strPath)
            If img IsNot Nothing Then it.Glyph = img
        End Sub
    End Module

    ''' <summary>A bar button.</summary>
    Public Class NTSBarButtonItem
        Inherits BarButtonItem

        Private strGlyphPath As String = ""

        Public Property GlyphPath As String
            Get
                Return strGlyphPath
            End Get
            Set(ByVal value As String)
                strGlyphPath = If(value, "")
                NTSBarItem.CaricaGlyph(Me, strGlyphPath)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return bVisibile
            End Get
            Set(ByVal value As Boolean)
                NTSBarItem.ImpostaVisibile(Me, value)
            End Set
        End Property
    End Class

    ''' <summary>A menu item; with NTSIsCheckBox a click toggles Checked before ItemClick.</summary>
    Public Class NTSBarMenuItem
        Inherits BarButtonItem

        Private strGlyphPath As String = ""
        Private bChecked As Boolean

        Public Property NTSIsCheckBox As Boolean

        Public Property GlyphPath As String
            Get
                Return strGlyphPath
            End Get
            Set(ByVal value As String)
                strGlyphPath = If(value, "")
                NTSBarItem.CaricaGlyph(Me, strGlyphPath)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return bVisibile
            End Get
            Set(ByVal value As Boolean)
                NTSBarItem.ImpostaVisibile(Me, value)
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return bChecked
            End Get
            Set(ByVal value As Boolean)
                bChecked = value
                AggiornaVoci()
            End Set
        End Property

        Friend Overrides Function Spuntato() As Boolean
            Return bChecked OrElse MyBase.Spuntato()
        End Function

        Friend Overrides Sub Clic(ByVal lnk As BarItemLink)
            If NTSIsCheckBox Then Checked = Not bChecked
            MyBase.Clic(lnk)
        End Sub
    End Class

    ''' <summary>A sub-menu.</summary>
    Public Class NTSBarSubItem
        Inherits BarSubItem

        Private strGlyphPath As String = ""

        Public Property GlyphPath As String
            Get
                Return strGlyphPath
            End Get
            Set(ByVal value As String)
                strGlyphPath = If(value, "")
                NTSBarItem.CaricaGlyph(Me, strGlyphPath)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return bVisibile
            End Get
            Set(ByVal value As Boolean)
                NTSBarItem.ImpostaVisibile(Me, value)
            End Set
        End Property
    End Class

End Namespace
