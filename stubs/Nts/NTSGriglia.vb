' Stand-in for the ERP suite's NTS grid controls (not its code): grid, grid view and grid column over the
' DevExpress grid stand-in. Written from the callers in src/ only.
' The view says what the user may do (Enabled, NTSAllowInsert/Update/Delete), which sub-menu a right click
' opens (NTSMenuContext) and which data columns hold cell colours (AddColumnBackColor); it hands back the
' focused row (NTSGetCurrentDataRow). A column's NTSSetParam… sets its caption and how its values show:
' texts, numbers in a format, short dates, check boxes (check/uncheck values) or the description of a code
' from a table of values (CMB).
Imports System.Globalization
Imports DevExpress.XtraGrid.Columns

Namespace SytaVan

    ''' <summary>A grid.</summary>
    Public Class NTSGrid
        Inherits DevExpress.XtraGrid.GridControl
    End Class

    ''' <summary>The view of an NTS grid.</summary>
    Public Class NTSGridView
        Inherits DevExpress.XtraGrid.Views.Grid.GridView

        Private bEnabled As Boolean = True
        Private bAllowInsert As Boolean = True
        Private bAllowUpdate As Boolean = True
        Private bAllowDelete As Boolean = True
        Private nMinRowHeight As Integer
        Private strDescrizione As String = ""
        ' The data columns that hold the colour of a cell: "backcolor_" + the column's field.
        Private ReadOnly lstColonneColore As New List(Of String)

        Public Property NTSMenuContext As DevExpress.XtraBars.BarSubItem

        ''' <summary>False makes the grid read-only (rows can still be browsed and opened).</summary>
        Public Property Enabled As Boolean
            Get
                Return bEnabled
            End Get
            Set(ByVal value As Boolean)
                bEnabled = value
                Notifica()
            End Set
        End Property

        Public Property NTSAllowInsert As Boolean
            Get
                Return bAllowInsert
            End Get
            Set(ByVal value As Boolean)
                bAllowInsert = value
                Notifica()
            End Set
        End Property

        Public Property NTSAllowUpdate As Boolean
            Get
                Return bAllowUpdate
            End Get
            Set(ByVal value As Boolean)
                bAllowUpdate = value
                Notifica()
            End Set
        End Property

        Public Property NTSAllowDelete As Boolean
            Get
                Return bAllowDelete
            End Get
            Set(ByVal value As Boolean)
                bAllowDelete = value
                Notifica()
            End Set
        End Property

        Public Property MinRowHeight As Integer
            Get
                Return nMinRowHeight
            End Get
            Set(ByVal value As Integer)
                nMinRowHeight = value
                Notifica()
            End Set
        End Property

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strDescr As String)
            strDescrizione = If(strDescr, "")
        End Sub

        ''' <summary>The focused row; Nothing when the grid has no rows.</summary>
        Public Function NTSGetCurrentDataRow() As DataRow
            If GridControl Is Nothing Then Return Nothing
            Return GridControl.RigaCorrente()
        End Function

        ''' <summary>Names a data column ("backcolor_" + field) that holds the back colour of the cells of
        ''' that field: a colour as ARGB number (Color.ToArgb) or as a colour name.</summary>
        Public Sub AddColumnBackColor(ByVal strColumnName As String)
            If Not lstColonneColore.Contains(strColumnName, StringComparer.OrdinalIgnoreCase) Then lstColonneColore.Add(strColumnName)
            If GridControl IsNot Nothing Then GridControl.Invalidate(True)
        End Sub

        Friend Overrides Function ColoreCella(ByVal dr As DataRow, ByVal col As GridColumn) As Color
            Dim strColonna As String = "backcolor_" & col.FieldName
            If Not lstColonneColore.Contains(strColonna, StringComparer.OrdinalIgnoreCase) Then Return Color.Empty
            If dr.RowState = DataRowState.Deleted OrElse Not dr.Table.Columns.Contains(strColonna) Then Return Color.Empty
            Dim strColore As String = NTSCStr(dr(strColonna)).Trim
            If strColore = "" Then Return Color.Empty
            Dim nArgb As Integer
            If Integer.TryParse(strColore, NumberStyles.Integer, CultureInfo.InvariantCulture, nArgb) Then Return Color.FromArgb(nArgb)
            Dim cl As Color = Color.FromName(strColore)
            Return If(cl.IsKnownColor, cl, Color.Empty)
        End Function

        Friend Overrides Function ConsenteModifica() As Boolean
            Return bEnabled AndAlso bAllowUpdate
        End Function

        Friend Overrides Function ConsenteInserimento() As Boolean
            Return MyBase.ConsenteInserimento() AndAlso bEnabled AndAlso bAllowInsert
        End Function

        Friend Overrides Function ConsenteCancellazione() As Boolean
            Return bEnabled AndAlso bAllowDelete
        End Function

        Friend Overrides Function AltezzaMinimaRiga() As Integer
            Return nMinRowHeight
        End Function

        Friend Overrides Sub MostraMenuContestuale(ByVal ctl As Control, ByVal pt As Point)
            If NTSMenuContext IsNot Nothing Then NTSMenuContext.MostraComeMenuContestuale(ctl, pt)
        End Sub
    End Class

    ''' <summary>A column of an NTS grid view.</summary>
    Public Class NTSGridColumn
        Inherits GridColumn

        Private Enum TipoColonna
            Testo
            Numero
            Data
            Check
            Combo
        End Enum

        Private nTipo As TipoColonna = TipoColonna.Testo
        Private bEnabled As Boolean = True
        Private strFormato As String = ""
        Private nMaxLen As Integer
        Private bMemo As Boolean
        Private strCheckValue As String = "S"
        Private strUnCheckValue As String = "N"
        Private dttValori As DataTable
        Private strDisplayMember As String = ""
        Private strValueMember As String = ""
        Private nTabella As Integer

        Public Property NTSRepositoryComboBox As Object
        Public Property NTSRepositoryItemCheck As Object
        Public Property NTSRepositoryItemMemo As Object
        Public Property NTSRepositoryItemText As Object

        ''' <summary>False makes the column read-only.</summary>
        Public Property Enabled As Boolean
            Get
                Return bEnabled
            End Get
            Set(ByVal value As Boolean)
                bEnabled = value
                Notifica()
            End Set
        End Property

        Private Sub Imposta(ByVal strDescr As String, ByVal nTipo As TipoColonna)
            Me.nTipo = nTipo
            Caption = If(strDescr, "")
            Notifica()
        End Sub

        ''' <summary>A check column: strCheckValue when checked, strUnCheckValue when not.</summary>
        Public Sub NTSSetParamCHK(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal strCheckValue As String, ByVal strUnCheckValue As String)
            Me.strCheckValue = If(strCheckValue, "")
            Me.strUnCheckValue = If(strUnCheckValue, "")
            Imposta(strDescr, TipoColonna.Check)
        End Sub

        ''' <summary>A code shown by its description: the row of dttValori whose strValueMember is the code.</summary>
        Public Sub NTSSetParamCMB(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal dttValori As DataTable, ByVal strDisplayMember As String, ByVal strValueMember As String)
            Me.dttValori = dttValori
            Me.strDisplayMember = If(strDisplayMember, "")
            Me.strValueMember = If(strValueMember, "")
            Imposta(strDescr, TipoColonna.Combo)
        End Sub

        ''' <summary>A date, shown as a short date (bFlag: may be empty).</summary>
        Public Sub NTSSetParamDATA(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal bFlag As Boolean)
            Imposta(strDescr, TipoColonna.Data)
        End Sub

        ''' <summary>A number shown in strFormat, of at most nMaxLen digits (0 = no limit).</summary>
        Public Sub NTSSetParamNUM(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal strFormat As String, ByVal nMaxLen As Integer)
            strFormato = If(strFormat, "")
            Me.nMaxLen = Math.Max(0, nMaxLen)
            Imposta(strDescr, TipoColonna.Numero)
        End Sub

        ''' <summary>A numeric code of lookup table nTabella.</summary>
        Public Sub NTSSetParamNUMTabe(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal nTabella As Integer)
            strFormato = "0"
            nMaxLen = 9
            Me.nTabella = nTabella
            Imposta(strDescr, TipoColonna.Numero)
        End Sub

        ''' <summary>A text of at most nMaxLen characters (0 = no limit); bFlag2 True: several lines.</summary>
        Public Sub NTSSetParamSTR(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal nMaxLen As Integer, ByVal bFlag As Boolean, Optional ByVal bFlag2 As Boolean = False)
            Me.nMaxLen = Math.Max(0, nMaxLen)
            bMemo = bFlag2
            Imposta(strDescr, TipoColonna.Testo)
        End Sub

        ''' <summary>A text code of lookup table nTabella.</summary>
        Public Sub NTSSetParamSTRTabe(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal nTabella As Integer, ByVal bFlag As Boolean)
            Me.nTabella = nTabella
            Imposta(strDescr, TipoColonna.Testo)
        End Sub

        Friend Overrides Function IsCheck() As Boolean
            Return nTipo = TipoColonna.Check
        End Function

        Friend Overrides Function ValoreCheck() As Object
            Return strCheckValue
        End Function

        Friend Overrides Function ValoreUnCheck() As Object
            Return strUnCheckValue
        End Function

        Friend Overrides Function IsMemo() As Boolean
            Return bMemo
        End Function

        Friend Overrides Function AllineaADestra() As Boolean
            Return nTipo = TipoColonna.Numero OrElse MyBase.AllineaADestra()
        End Function

        Friend Overrides Function LunghezzaMassima() As Integer
            Return nMaxLen
        End Function

        Friend Overrides Function ConsenteModifica() As Boolean
            Return bEnabled AndAlso MyBase.ConsenteModifica()
        End Function

        Friend Overrides Function TestoCella(ByVal oValore As Object) As Object
            If oValore Is Nothing OrElse oValore Is DBNull.Value Then Return oValore
            Select Case nTipo
                Case TipoColonna.Data
                    If TypeOf oValore Is Date Then Return CDate(oValore).ToShortDateString
                    Dim strData As String = oValore.ToString.Trim
                    If strData = "" Then Return oValore
                    Return NTSCDate(strData).ToShortDateString
                Case TipoColonna.Numero
                    If TypeOf oValore Is String AndAlso oValore.ToString.Trim = "" Then Return oValore
                    Return NTSCDec(oValore).ToString(If(strFormato = "", "G", strFormato), CultureInfo.CurrentCulture)
                Case TipoColonna.Combo
                    If dttValori Is Nothing OrElse Not dttValori.Columns.Contains(strValueMember) OrElse Not dttValori.Columns.Contains(strDisplayMember) Then Return oValore
                    For Each dr As DataRow In dttValori.Rows
                        If dr.RowState <> DataRowState.Deleted AndAlso DevExpress.Valori.StessoValore(dr(strValueMember), oValore) Then Return NTSCStr(dr(strDisplayMember))
                    Next
            End Select
            Return oValore
        End Function
    End Class

End Namespace
