' Stand-in for DevExpress.XtraGrid (not its code): the grid control, its view, columns and options, built
' on a WinForms DataGridView. Written from the callers in src/ only.
' The grid shows the rows of its DataSource (a BindingSource, DataTable or DataView) with one column per
' visible GridColumn of its MainView (FieldName, Caption, in VisibleIndex order). The focused row is the
' current item of the BindingSource it shows, so code reads it and moves it through that. It hands its
' keys and mouse clicks on as its own Control events and opens the view's context menu on a right click.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    ''' <summary>How a column is filtered; 0 stands for by value.</summary>
    Public Enum ColumnFilterMode
        DisplayText = 1
    End Enum

    ''' <summary>The record navigator of a grid: never shown here.</summary>
    Public Class ControlNavigator
        Inherits Control
    End Class

    ''' <summary>The views a grid holds.</summary>
    Public Class ViewRepositoryCollection
        Private ReadOnly oGrid As GridControl
        Friend ReadOnly lstViste As New List(Of BaseView)

        Friend Sub New(ByVal grid As GridControl)
            oGrid = grid
        End Sub

        Public Sub AddRange(ByVal views As BaseView())
            For Each vw As BaseView In views
                lstViste.Add(vw)
                vw.GridControl = oGrid
            Next
        End Sub
    End Class

    ''' <summary>The grid control.</summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly dgvDati As GrigliaDati
        Private oDataSource As Object
        Private bsDati As BindingSource
        Private ReadOnly bsInterno As New BindingSource
        Private oMainView As BaseView
        Private ReadOnly oViewCollection As ViewRepositoryCollection
        Private ReadOnly oNavigator As New ControlNavigator
        Private nInit As Integer
        Private bDaRicostruire As Boolean
        Private bInvioInoltrato As Boolean

        Public Sub New()
            oViewCollection = New ViewRepositoryCollection(Me)
            dgvDati = New GrigliaDati(Me)
            With dgvDati
                .Dock = DockStyle.Fill
                .AutoGenerateColumns = False
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeRows = False
                .MultiSelect = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .RowHeadersWidth = 24
                .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
                .BackgroundColor = SystemColors.Window
                .BorderStyle = BorderStyle.FixedSingle
                .StandardTab = True
            End With
            AddHandler dgvDati.CellFormatting, AddressOf DatiCellFormatting
            AddHandler dgvDati.CellPainting, AddressOf DatiCellPainting
            AddHandler dgvDati.CellMouseClick, AddressOf DatiCellMouseClick
            AddHandler dgvDati.DataError, Sub(s, e) e.ThrowException = False
            AddHandler dgvDati.MouseDown, AddressOf DatiMouseDown
            AddHandler dgvDati.MouseUp, AddressOf DatiMouseUp
            AddHandler dgvDati.KeyDown, AddressOf DatiKeyDown
            AddHandler dgvDati.KeyUp, Sub(s, e)
                                          bInvioInoltrato = False
                                          OnKeyUp(e)
                                      End Sub
            AddHandler dgvDati.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler dgvDati.Click, Sub(s, e) OnClick(e)
            AddHandler dgvDati.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler dgvDati.MouseClick, Sub(s, e) OnMouseClick(e)
            AddHandler dgvDati.MouseDoubleClick, Sub(s, e) OnMouseDoubleClick(e)
            Controls.Add(dgvDati)
        End Sub

#Region "Proprietà"
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            nInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If nInit > 0 Then nInit -= 1
            If nInit = 0 AndAlso bDaRicostruire Then Ricostruisci()
        End Sub

        ''' <summary>The rows to show: a BindingSource, a DataTable, a DataView or Nothing.</summary>
        Public Property DataSource As Object
            Get
                Return oDataSource
            End Get
            Set(ByVal value As Object)
                If bsDati IsNot Nothing Then
                    RemoveHandler bsDati.DataSourceChanged, AddressOf DatiCambiati
                    RemoveHandler bsDati.CurrencyManager.ListChanged, AddressOf ListaCambiata
                End If
                oDataSource = value
                If value Is Nothing Then
                    bsDati = Nothing
                ElseIf TypeOf value Is BindingSource Then
                    bsDati = CType(value, BindingSource)
                Else
                    bsInterno.DataSource = value
                    bsDati = bsInterno
                End If
                If bsDati IsNot Nothing Then
                    AddHandler bsDati.DataSourceChanged, AddressOf DatiCambiati
                    ' Before the DataGridView's own handler, which it adds when it is bound (Collega).
                    AddHandler bsDati.CurrencyManager.ListChanged, AddressOf ListaCambiata
                End If
                Collega()
            End Set
        End Property

        ''' <summary>Binds the DataGridView again, so its columns find their fields in the rows now shown.</summary>
        Private Sub Collega()
            dgvDati.DataSource = Nothing
            ' A hidden grid binds when it is shown again: its rows may be those of another list by then.
            If Visible Then dgvDati.DataSource = bsDati
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            If Visible AndAlso dgvDati.DataSource IsNot bsDati Then Collega()
            MyBase.OnVisibleChanged(e)
        End Sub

        ' The BindingSource shown now holds other rows (another table): bind them.
        Private Sub DatiCambiati(ByVal sender As Object, ByVal e As EventArgs)
            Collega()
        End Sub

        ' Mono's DataGridView reads the focused position of a list that now holds fewer rows before that
        ' position is brought within them: bring it within them first.
        Private Sub ListaCambiata(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            If bsDati IsNot Nothing AndAlso bsDati.Position >= bsDati.Count Then bsDati.ResetBindings(False)
        End Sub

        Public Property MainView As BaseView
            Get
                Return oMainView
            End Get
            Set(ByVal value As BaseView)
                oMainView = value
                If value IsNot Nothing AndAlso value.GridControl IsNot Me Then value.GridControl = Me
                Ricostruisci()
            End Set
        End Property

        Public ReadOnly Property ViewCollection As ViewRepositoryCollection
            Get
                Return oViewCollection
            End Get
        End Property

        Public ReadOnly Property EmbeddedNavigator As ControlNavigator
            Get
                Return oNavigator
            End Get
        End Property

        Public Overrides ReadOnly Property Focused As Boolean
            Get
                Return MyBase.Focused OrElse dgvDati.Focused
            End Get
        End Property
#End Region

#Region "Riga corrente"
        ''' <summary>The focused row: the current item of the BindingSource shown; Nothing when none.</summary>
        Friend Function RigaCorrente() As DataRow
            If bsDati Is Nothing OrElse bsDati.Count = 0 OrElse bsDati.Position < 0 Then Return Nothing
            Dim oCorrente As Object = bsDati.Current
            If TypeOf oCorrente Is DataRowView Then Return CType(oCorrente, DataRowView).Row
            Return TryCast(oCorrente, DataRow)
        End Function

        Friend Sub FocusGriglia()
            dgvDati.Focus()
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            dgvDati.Focus()
        End Sub
#End Region

#Region "Colonne"
        ''' <summary>Asked by the view when its columns or options change.</summary>
        Friend Sub RichiediRicostruzione(ByVal vw As BaseView)
            If vw Is oMainView Then Ricostruisci()
        End Sub

        ''' <summary>Builds the DataGridView columns from the visible columns of the main view.</summary>
        Friend Sub Ricostruisci()
            Dim vw As ColumnView = TryCast(oMainView, ColumnView)
            If nInit > 0 OrElse (vw IsNot Nothing AndAlso vw.InInizializzazione) Then
                bDaRicostruire = True
                Return
            End If
            bDaRicostruire = False
            dgvDati.SuspendLayout()
            Try
                dgvDati.Columns.Clear()
                If vw Is Nothing Then Return
                Dim gv As GridView = TryCast(vw, GridView)
                Dim bAutoWidth As Boolean = gv IsNot Nothing AndAlso gv.OptionsView.ColumnAutoWidth
                Dim bVistaModificabile As Boolean = vw.ConsenteModifica
                ' The text needs a row a bit taller than one line of the font.
                Dim nAltezzaMinima As Integer = Font.Height + 7
                Dim lstVisibili As List(Of GridColumn) = vw.Columns.lstColonne.Where(Function(c) c.Visible).ToList
                Dim lstOrdinate As List(Of GridColumn) = lstVisibili.OrderBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex)).ThenBy(Function(c) lstVisibili.IndexOf(c)).ToList
                For Each col As GridColumn In lstOrdinate
                    ' A check column is drawn and toggled here (see DatiCellPainting and Commuta).
                    Dim dgc As New DataGridViewTextBoxColumn
                    If col.LunghezzaMassima > 0 Then dgc.MaxInputLength = col.LunghezzaMassima
                    dgc.Name = If(col.Name <> "", col.Name, col.FieldName)
                    dgc.DataPropertyName = col.FieldName
                    dgc.HeaderText = col.Caption
                    dgc.Tag = col
                    dgc.SortMode = If(col.OptionsColumn.AllowSort = DefaultBoolean.False, DataGridViewColumnSortMode.NotSortable, DataGridViewColumnSortMode.Automatic)
                    dgc.ReadOnly = col.IsCheck OrElse Not (bVistaModificabile AndAlso col.ConsenteModifica)
                    If Not bAutoWidth Then dgc.Width = 100
                    If col.IsMemo OrElse col.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap Then dgc.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                    If col.AllineaADestra Then dgc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    dgvDati.Columns.Add(dgc)
                Next
                dgvDati.AutoSizeColumnsMode = If(bAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                dgvDati.AllowUserToAddRows = vw.ConsenteInserimento
                dgvDati.AllowUserToDeleteRows = vw.ConsenteCancellazione
                dgvDati.ReadOnly = False
                If gv IsNot Nothing Then
                    dgvDati.RowTemplate.Height = Math.Max(nAltezzaMinima, Math.Max(gv.RowHeight, gv.AltezzaMinimaRiga))
                    dgvDati.AllowUserToResizeRows = gv.OptionsCustomization.AllowRowSizing
                    ' When EnableAppearanceFocusedRow is False, DevExpress gives the focused row
                    ' the look of any other row. Here the row still gets a light selection colour.
                    If gv.OptionsSelection.EnableAppearanceFocusedRow Then
                        dgvDati.DefaultCellStyle.SelectionBackColor = SystemColors.Highlight
                        dgvDati.DefaultCellStyle.SelectionForeColor = SystemColors.HighlightText
                    Else
                        ' No strong colour on the focused row: a light one, so cell colours stay readable.
                        dgvDati.DefaultCellStyle.SelectionBackColor = Color.FromArgb(205, 220, 245)
                        dgvDati.DefaultCellStyle.SelectionForeColor = SystemColors.ControlText
                    End If
                    dgvDati.AlternatingRowsDefaultCellStyle.BackColor = If(gv.OptionsView.EnableAppearanceEvenRow, Color.FromArgb(242, 245, 250), Color.Empty)
                    dgvDati.StandardTab = Not gv.OptionsNavigation.UseTabKey
                End If
            Finally
                dgvDati.ResumeLayout()
            End Try
        End Sub

        ''' <summary>Updates the header of a column without building the grid again.</summary>
        Friend Sub AggiornaIntestazione(ByVal col As GridColumn)
            For Each dgc As DataGridViewColumn In dgvDati.Columns
                If dgc.Tag Is col Then dgc.HeaderText = col.Caption
            Next
        End Sub

        Private Function ColonnaDi(ByVal nIndice As Integer) As GridColumn
            If nIndice < 0 OrElse nIndice >= dgvDati.Columns.Count Then Return Nothing
            Return TryCast(dgvDati.Columns(nIndice).Tag, GridColumn)
        End Function

        Private Function RigaDi(ByVal nIndice As Integer) As DataRow
            If nIndice < 0 OrElse nIndice >= dgvDati.Rows.Count Then Return Nothing
            Dim oVoce As Object = dgvDati.Rows(nIndice).DataBoundItem
            If TypeOf oVoce Is DataRowView Then Return CType(oVoce, DataRowView).Row
            Return TryCast(oVoce, DataRow)
        End Function
#End Region

#Region "Celle"
        Private Sub DatiCellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            Dim col As GridColumn = ColonnaDi(e.ColumnIndex)
            If col Is Nothing Then Return
            If col.IsCheck Then
                e.Value = ""
                e.FormattingApplied = True
            Else
                Dim oTesto As Object = col.TestoCella(e.Value)
                If oTesto IsNot e.Value Then
                    e.Value = oTesto
                    e.FormattingApplied = True
                End If
            End If
            Dim vw As ColumnView = TryCast(oMainView, ColumnView)
            Dim dr As DataRow = RigaDi(e.RowIndex)
            If vw IsNot Nothing AndAlso dr IsNot Nothing Then
                Dim clCella As Color = vw.ColoreCella(dr, col)
                If Not clCella.IsEmpty Then
                    e.CellStyle.BackColor = clCella
                    e.CellStyle.SelectionBackColor = clCella
                End If
            End If
        End Sub

        ' A check cell: a box, checked when the value is the column's check value.
        Private Sub DatiCellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 Then Return
            Dim col As GridColumn = ColonnaDi(e.ColumnIndex)
            If col Is Nothing OrElse Not col.IsCheck Then Return
            e.PaintBackground(e.ClipBounds, True)
            Dim nLato As Integer = Math.Max(0, Math.Min(13, Math.Min(e.CellBounds.Width, e.CellBounds.Height) - 4))
            Dim rc As New Rectangle(e.CellBounds.X + (e.CellBounds.Width - nLato) \ 2, e.CellBounds.Y + (e.CellBounds.Height - nLato) \ 2, nLato, nLato)
            Dim bSpuntato As Boolean = Valori.StessoValore(e.Value, col.ValoreCheck)
            If nLato > 0 Then ControlPaint.DrawCheckBox(e.Graphics, rc, If(bSpuntato, ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
            e.Handled = True
        End Sub

        Private Function CheckModificabile(ByVal col As GridColumn) As Boolean
            Dim vw As ColumnView = TryCast(oMainView, ColumnView)
            Return col IsNot Nothing AndAlso col.IsCheck AndAlso vw IsNot Nothing AndAlso vw.ConsenteModifica AndAlso col.ConsenteModifica
        End Function

        ''' <summary>Toggles a check cell the user may change: the row gets the check or uncheck value.</summary>
        Private Sub Commuta(ByVal nRiga As Integer, ByVal nColonna As Integer)
            Dim col As GridColumn = ColonnaDi(nColonna)
            Dim dr As DataRow = RigaDi(nRiga)
            If Not CheckModificabile(col) OrElse dr Is Nothing OrElse Not dr.Table.Columns.Contains(col.FieldName) Then Return
            dr(col.FieldName) = If(Valori.StessoValore(dr(col.FieldName), col.ValoreCheck), col.ValoreUnCheck, col.ValoreCheck)
            dgvDati.InvalidateCell(nColonna, nRiga)
        End Sub

        Private Sub DatiCellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            If e.Button = MouseButtons.Left AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then Commuta(e.RowIndex, e.ColumnIndex)
        End Sub
#End Region

#Region "Tastiera e mouse"
        ' Enter is used by the DataGridView before its KeyDown: it is handed on here first.
        Friend Function InoltraInvio(ByVal keyData As Keys) As Boolean
            Dim e As New KeyEventArgs(keyData)
            bInvioInoltrato = True
            OnKeyDown(e)
            Return e.Handled
        End Function

        Private Sub DatiKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter AndAlso bInvioInoltrato Then Return
            OnKeyDown(e)
            If Not e.Handled AndAlso e.KeyCode = Keys.Space AndAlso e.Modifiers = Keys.None AndAlso dgvDati.CurrentCell IsNot Nothing Then
                If CheckModificabile(ColonnaDi(dgvDati.CurrentCell.ColumnIndex)) Then
                    Commuta(dgvDati.CurrentCell.RowIndex, dgvDati.CurrentCell.ColumnIndex)
                    e.Handled = True
                End If
            End If
        End Sub

        Private Sub DatiMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            If e.Button = MouseButtons.Right Then
                ' A right click focuses the row under the mouse, as the context menu acts on it.
                Dim ht As DataGridView.HitTestInfo = dgvDati.HitTest(e.X, e.Y)
                If ht.RowIndex >= 0 Then
                    Dim nColonna As Integer = If(ht.ColumnIndex >= 0, ht.ColumnIndex, If(dgvDati.CurrentCell IsNot Nothing, dgvDati.CurrentCell.ColumnIndex, 0))
                    If nColonna < dgvDati.Columns.Count Then dgvDati.CurrentCell = dgvDati.Rows(ht.RowIndex).Cells(nColonna)
                End If
                dgvDati.Focus()
            End If
            OnMouseDown(e)
        End Sub

        Private Sub DatiMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            OnMouseUp(e)
            If e.Button = MouseButtons.Right AndAlso oMainView IsNot Nothing Then oMainView.MostraMenuContestuale(dgvDati, e.Location)
        End Sub
#End Region

        ''' <summary>The DataGridView inside the grid.</summary>
        Private Class GrigliaDati
            Inherits DataGridView

            Private ReadOnly oGrid As GridControl

            Public Sub New(ByVal grid As GridControl)
                oGrid = grid
            End Sub

            Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
                If (keyData And Keys.KeyCode) = Keys.Enter AndAlso Not IsCurrentCellInEditMode Then
                    If oGrid.InoltraInvio(keyData) Then Return True
                End If
                Return MyBase.ProcessDialogKey(keyData)
            End Function
        End Class

    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>What the user may do with a column.</summary>
    Public Class OptionsColumn
        Private ReadOnly oColonna As GridColumn
        Private bAllowEdit As Boolean = True
        Private bReadOnly As Boolean

        Friend Sub New(ByVal col As GridColumn)
            oColonna = col
        End Sub

        Public Property AllowEdit As Boolean
            Get
                Return bAllowEdit
            End Get
            Set(ByVal value As Boolean)
                bAllowEdit = value
                oColonna.Notifica()
            End Set
        End Property

        Public Property AllowSort As DefaultBoolean

        Public Property [ReadOnly] As Boolean
            Get
                Return bReadOnly
            End Get
            Set(ByVal value As Boolean)
                bReadOnly = value
                oColonna.Notifica()
            End Set
        End Property
    End Class

    Public Class OptionsColumnFilter
        ''' <summary>
        ''' Stored only: the grid offers no filtering, so False changes nothing here. In DevExpress
        ''' it stops the user from filtering the column through its header.
        ''' </summary>
        Public Property AllowFilter As Boolean = True
    End Class

    ''' <summary>A column of a grid view: the data field it shows, its caption and place.</summary>
    Public Class GridColumn
        Inherits Component

        Friend oView As ColumnView
        Private ReadOnly oAppearanceCell As New AppearanceObject
        Private ReadOnly oOptionsColumn As OptionsColumn
        Private ReadOnly oOptionsFilter As New OptionsColumnFilter
        Private strCaption As String = ""
        Private strFieldName As String = ""
        Private bVisible As Boolean
        Private nVisibleIndex As Integer = -1

        Public Sub New()
            oOptionsColumn = New OptionsColumn(Me)
        End Sub

        ''' <summary>Tells the grid that the column changed.</summary>
        Friend Sub Notifica()
            If oView IsNot Nothing Then oView.Notifica()
        End Sub

        Public ReadOnly Property AppearanceCell As AppearanceObject
            Get
                Return oAppearanceCell
            End Get
        End Property

        Public Property Caption As String
            Get
                Return strCaption
            End Get
            Set(ByVal value As String)
                strCaption = If(value, "")
                If oView IsNot Nothing AndAlso oView.GridControl IsNot Nothing Then oView.GridControl.AggiornaIntestazione(Me)
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return strFieldName
            End Get
            Set(ByVal value As String)
                strFieldName = If(value, "")
                Notifica()
            End Set
        End Property

        ''' <summary>
        ''' Stored only: no filtering is done here. In DevExpress, DisplayText makes the column
        ''' filter by its shown text rather than by its value.
        ''' </summary>
        Public Property FilterMode As ColumnFilterMode

        Public Property Name As String = ""

        Public ReadOnly Property OptionsColumn As OptionsColumn
            Get
                Return oOptionsColumn
            End Get
        End Property

        Public ReadOnly Property OptionsFilter As OptionsColumnFilter
            Get
                Return oOptionsFilter
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return bVisible
            End Get
            Set(ByVal value As Boolean)
                ' Hiding a column leaves VisibleIndex as it was, so the column takes its old place
                ' when shown again. In DevExpress, hiding a column sets VisibleIndex to -1.
                bVisible = value
                Notifica()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return nVisibleIndex
            End Get
            Set(ByVal value As Integer)
                nVisibleIndex = value
                If value >= 0 Then bVisible = True
                Notifica()
            End Set
        End Property

#Region "Come la griglia mostra la colonna (completate dalle colonne derivate)"
        Friend Overridable Function IsCheck() As Boolean
            Return False
        End Function

        Friend Overridable Function ValoreCheck() As Object
            Return True
        End Function

        Friend Overridable Function ValoreUnCheck() As Object
            Return False
        End Function

        Friend Overridable Function IsMemo() As Boolean
            Return False
        End Function

        Friend Overridable Function AllineaADestra() As Boolean
            Return oAppearanceCell.Options.UseTextOptions AndAlso oAppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
        End Function

        Friend Overridable Function LunghezzaMassima() As Integer
            Return 0
        End Function

        ''' <summary>The text shown for a value; the value itself when no conversion applies.</summary>
        Friend Overridable Function TestoCella(ByVal oValore As Object) As Object
            Return oValore
        End Function

        Friend Overridable Function ConsenteModifica() As Boolean
            Return oOptionsColumn.AllowEdit AndAlso Not oOptionsColumn.ReadOnly
        End Function
#End Region
    End Class

    ''' <summary>The columns of a view.</summary>
    Public Class GridColumnCollection
        Private ReadOnly oView As ColumnView
        Friend ReadOnly lstColonne As New List(Of GridColumn)

        Friend Sub New(ByVal vw As ColumnView)
            oView = vw
        End Sub

        Public Sub AddRange(ByVal columns As GridColumn())
            For Each col As GridColumn In columns
                col.oView = oView
                lstColonne.Add(col)
            Next
            oView.Notifica()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>When the filter panel shows; 0 stands for when a filter is set.</summary>
    Public Enum ShowFilterPanelMode
        Never = 1
    End Enum

    ''' <summary>A view of a grid. BeginInit/EndInit hold back the rebuilding of the grid.</summary>
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private oGrid As GridControl
        Private nInit As Integer

        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return oGrid
            End Get
            Set(ByVal value As GridControl)
                oGrid = value
                Notifica()
            End Set
        End Property

        ''' <summary>Gives the focus to the grid of the view.</summary>
        Public Sub Focus()
            If oGrid IsNot Nothing Then oGrid.FocusGriglia()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            nInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If nInit > 0 Then nInit -= 1
            Notifica()
        End Sub

        Friend ReadOnly Property InInizializzazione As Boolean
            Get
                Return nInit > 0
            End Get
        End Property

        ''' <summary>Tells the grid that the view changed.</summary>
        Friend Sub Notifica()
            If nInit = 0 AndAlso oGrid IsNot Nothing Then oGrid.RichiediRicostruzione(Me)
        End Sub

        ''' <summary>Opens the context menu of the view (none here; the derived views have one).</summary>
        Friend Overridable Sub MostraMenuContestuale(ByVal ctl As Control, ByVal pt As Point)
        End Sub
    End Class

    Public Class ColumnViewOptionsFilter
        ''' <summary>
        ''' Stored only: no filter editor ever opens here. In DevExpress this setting decides
        ''' whether the user may open the view's filter editor dialog.
        ''' </summary>
        Public Property AllowFilterEditor As Boolean = True
    End Class

    ''' <summary>A view made of columns.</summary>
    Public Class ColumnView
        Inherits BaseView

        Private ReadOnly oColumns As Columns.GridColumnCollection
        Private ReadOnly oOptionsFilter As New ColumnViewOptionsFilter

        Public Sub New()
            oColumns = New Columns.GridColumnCollection(Me)
        End Sub

        ''' <summary>
        ''' Stored only: the view applies no filter here, so False changes nothing. In DevExpress it
        ''' turns the view's active filter off without clearing it.
        ''' </summary>
        Public Property ActiveFilterEnabled As Boolean = True

        Public ReadOnly Property Columns As Columns.GridColumnCollection
            Get
                Return oColumns
            End Get
        End Property

        Public ReadOnly Property OptionsFilter As ColumnViewOptionsFilter
            Get
                Return oOptionsFilter
            End Get
        End Property

#Region "Che cosa la griglia consente (completate dalle viste derivate)"
        Friend Overridable Function ConsenteModifica() As Boolean
            Return True
        End Function

        Friend Overridable Function ConsenteInserimento() As Boolean
            Return False
        End Function

        Friend Overridable Function ConsenteCancellazione() As Boolean
            Return False
        End Function

        ''' <summary>The back colour of a cell; Empty for the normal one.</summary>
        Friend Overridable Function ColoreCella(ByVal dr As DataRow, ByVal col As Columns.GridColumn) As Color
            Return Color.Empty
        End Function
#End Region
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>When group footers show; 0 stands for the default.</summary>
    Public Enum GroupFooterShowMode
        Hidden = 1
        VisibleIfExpanded = 2
    End Enum

    ''' <summary>Where the row for a new record is; 0 stands for none.</summary>
    Public Enum NewItemRowPosition
        Bottom = 2
    End Enum

    Public Class GridOptionsCustomization
        Private ReadOnly oView As GridView
        Private bAllowRowSizing As Boolean

        Friend Sub New(ByVal vw As GridView)
            oView = vw
        End Sub

        Public Property AllowRowSizing As Boolean
            Get
                Return bAllowRowSizing
            End Get
            Set(ByVal value As Boolean)
                bAllowRowSizing = value
                oView.Notifica()
            End Set
        End Property
    End Class

    Public Class GridOptionsNavigation
        Private ReadOnly oView As GridView
        Private bUseTabKey As Boolean = True

        Friend Sub New(ByVal vw As GridView)
            oView = vw
        End Sub

        ''' <summary>
        ''' Stored only. An unhandled Enter goes on to the DataGridView, which moves to the row
        ''' below. In DevExpress, True makes Enter move to the next column.
        ''' </summary>
        Public Property EnterMoveNextColumn As Boolean

        Public Property UseTabKey As Boolean
            Get
                Return bUseTabKey
            End Get
            Set(ByVal value As Boolean)
                bUseTabKey = value
                oView.Notifica()
            End Set
        End Property
    End Class

    Public Class GridOptionsSelection
        Private ReadOnly oView As GridView
        Private bEnableAppearanceFocusedRow As Boolean = True

        Friend Sub New(ByVal vw As GridView)
            oView = vw
        End Sub

        Public Property EnableAppearanceFocusedRow As Boolean
            Get
                Return bEnableAppearanceFocusedRow
            End Get
            Set(ByVal value As Boolean)
                bEnableAppearanceFocusedRow = value
                oView.Notifica()
            End Set
        End Property
    End Class

    Public Class GridOptionsView
        Private ReadOnly oView As GridView
        Private bColumnAutoWidth As Boolean = True
        Private bEnableAppearanceEvenRow As Boolean
        Private nNewItemRowPosition As NewItemRowPosition

        Friend Sub New(ByVal vw As GridView)
            oView = vw
        End Sub

        Public Property ColumnAutoWidth As Boolean
            Get
                Return bColumnAutoWidth
            End Get
            Set(ByVal value As Boolean)
                bColumnAutoWidth = value
                oView.Notifica()
            End Set
        End Property

        Public Property EnableAppearanceEvenRow As Boolean
            Get
                Return bEnableAppearanceEvenRow
            End Get
            Set(ByVal value As Boolean)
                bEnableAppearanceEvenRow = value
                oView.Notifica()
            End Set
        End Property

        Public Property NewItemRowPosition As NewItemRowPosition
            Get
                Return nNewItemRowPosition
            End Get
            Set(ByVal value As NewItemRowPosition)
                nNewItemRowPosition = value
                oView.Notifica()
            End Set
        End Property

        ''' <summary>
        ''' Stored only: no filter panel is shown here for any value. In DevExpress the default
        ''' value shows the panel whenever a filter is set.
        ''' </summary>
        Public Property ShowFilterPanelMode As Base.ShowFilterPanelMode

        ''' <summary>
        ''' Stored only: no group panel is ever shown here. In DevExpress, True shows the panel
        ''' above the column headers where columns are dragged to group rows.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
    End Class

    ''' <summary>The table view of a grid.</summary>
    Public Class GridView
        Inherits Base.ColumnView

        Private ReadOnly oOptionsCustomization As GridOptionsCustomization
        Private ReadOnly oOptionsNavigation As GridOptionsNavigation
        Private ReadOnly oOptionsSelection As GridOptionsSelection
        Private ReadOnly oOptionsView As GridOptionsView
        Private nRowHeight As Integer = -1

        Public Sub New()
            oOptionsCustomization = New GridOptionsCustomization(Me)
            oOptionsNavigation = New GridOptionsNavigation(Me)
            oOptionsSelection = New GridOptionsSelection(Me)
            oOptionsView = New GridOptionsView(Me)
        End Sub

        ''' <summary>
        ''' Stored only: there is no customization form here. In DevExpress this property gives that
        ''' form's position and size.
        ''' </summary>
        Public Property CustomizationFormBounds As Rectangle

        ''' <summary>
        ''' Stored only: rows are never grouped here, so no group footer shows whatever the value.
        ''' In DevExpress the mode decides when group footers are shown.
        ''' </summary>
        Public Property GroupFooterShowMode As GroupFooterShowMode

        Public Property RowHeight As Integer
            Get
                Return nRowHeight
            End Get
            Set(ByVal value As Integer)
                nRowHeight = value
                Notifica()
            End Set
        End Property

        ''' <summary>The least height of a row (0 = none); the derived views set it.</summary>
        Friend Overridable Function AltezzaMinimaRiga() As Integer
            Return 0
        End Function

        Public ReadOnly Property OptionsCustomization As GridOptionsCustomization
            Get
                Return oOptionsCustomization
            End Get
        End Property

        Public ReadOnly Property OptionsNavigation As GridOptionsNavigation
            Get
                Return oOptionsNavigation
            End Get
        End Property

        Public ReadOnly Property OptionsSelection As GridOptionsSelection
            Get
                Return oOptionsSelection
            End Get
        End Property

        Public ReadOnly Property OptionsView As GridOptionsView
            Get
                Return oOptionsView
            End Get
        End Property

        Friend Overrides Function ConsenteInserimento() As Boolean
            Return oOptionsView.NewItemRowPosition <> 0
        End Function
    End Class

End Namespace
