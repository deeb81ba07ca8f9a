' Stand-in for the ERP suite's NTS controls (not its code): labels, text boxes for texts, numbers and
' dates, memo, check and radio boxes, combo and list boxes, buttons, panels, group boxes and tabs, built
' over the DevExpress stand-in. Written from the callers in src/ only.
' NTSSetParam… keeps what the form says about a field – its description, format, length, range, the values
' of a check box, the lookup table (NTSSetParamTabe) or zoom (NTSSetParamZoom) – and the box applies it:
' a number box takes only numbers within its range and shows them in its format, a date box takes only
' dates (empty only where allowed) and shows them as short dates, a text box takes at most its length.
' A value the user leaves that does not fit is refused: the box tells why and puts back the value it had.
Imports System.Globalization
Imports System.IO
Imports DevExpress.XtraEditors

Namespace SytaVan

    ''' <summary>A label.</summary>
    Public Class NTSLabel
        Inherits Label

        Public Property NTSDbField As String = ""
        Public Property Tooltip As String = ""
    End Class

    ''' <summary>Base of the NTS text boxes: zoom (lookup table or named zoom) and the refusal of a value.</summary>
    Public Class NTSTextBox
        Inherits ButtonEdit

        Private bForzaVisZoom As Boolean
        Friend oMenu As CLE__MENU
        Friend strDescrizione As String = ""
        Friend strZoom As String = ""
        Friend nTabella As Integer

        Public Property NTSDbField As String = ""
        Public Property NTSOldValue As String = ""
        ''' <summary>The account box a destination box belongs to.</summary>
        Public Property CliePerDestdiv As NTSTextBox

        ''' <summary>Shows the zoom button also on a box without table or zoom (the form zooms it).</summary>
        Public Property NTSForzaVisZoom As Boolean
            Get
                Return bForzaVisZoom
            End Get
            Set(ByVal value As Boolean)
                bForzaVisZoom = value
                AggiornaPulsanti()
            End Set
        End Property

        ''' <summary>The named zoom (pick list) of the box.</summary>
        Public Sub NTSSetParamZoom(ByVal strZoom As String)
            Me.strZoom = If(strZoom, "")
            AggiornaPulsanti()
        End Sub

        Friend Sub ImpostaParametri(ByVal oMenu As CLE__MENU, ByVal strDescr As String)
            Me.oMenu = oMenu
            strDescrizione = If(strDescr, "")
        End Sub

        Protected Overrides Function MostraPulsanti() As Boolean
            Return MyBase.MostraPulsanti() AndAlso (strZoom <> "" OrElse nTabella <> 0 OrElse bForzaVisZoom)
        End Function

        ''' <summary>The zoom button does what F5 does on the form, on this box.</summary>
        Protected Overrides Sub OnPulsanteClick()
            If ctlInterno IsNot Nothing Then ctlInterno.Focus()
            Dim frm As FRM__CHIL = TryCast(FindForm(), FRM__CHIL)
            If frm IsNot Nothing Then frm.PremiTasto(Keys.F5)
        End Sub

        ''' <summary>Refuses the value left in the box: tells why and puts back the previous one.</summary>
        Friend Sub Rifiuta(ByVal strMotivo As String)
            If oMenu IsNot Nothing Then
                oMenu.App.MsgBoxInfo(If(strDescrizione <> "", strDescrizione & ": ", "") & strMotivo)
            End If
            Text = If(OldEditValue Is Nothing, "", OldEditValue.ToString)
        End Sub
    End Class

    ''' <summary>A text box for a text of at most nMaxLen characters (0 = no limit).</summary>
    Public Class NTSTextBoxStr
        Inherits NTSTextBox

        Private bVuotoAmmesso As Boolean = True

        Public Property TextStr As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        ''' <summary>Description, longest text, and whether the box may be left empty.</summary>
        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal nMaxLen As Integer, ByVal bFlag As Boolean)
            ImpostaParametri(oMenu, strDescr)
            Properties.MaxLength = Math.Max(0, nMaxLen)
            bVuotoAmmesso = bFlag
        End Sub

        ''' <summary>A text code of lookup table nTabella (zoomed with F5).</summary>
        Public Sub NTSSetParamTabe(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal nTabella As Integer, ByVal bFlag As Boolean)
            ImpostaParametri(oMenu, strDescr)
            Me.nTabella = nTabella
            bVuotoAmmesso = bFlag
            AggiornaPulsanti()
        End Sub

        Protected Overrides Sub ControllaValore()
            If Not bVuotoAmmesso AndAlso Text.Trim = "" Then Rifiuta("indicare un valore.")
        End Sub
    End Class

    ''' <summary>A number box: only numbers between the least and greatest value, shown in NTSFormat.</summary>
    Public Class NTSTextBoxNum
        Inherits NTSTextBox

        Private strFormat As String = ""
        Private dMin As Decimal
        Private dMax As Decimal
        Private bLimiti As Boolean

        Public Event ValidatedAndChanged As EventHandler

        Public Property NTSFormat As String
            Get
                Return strFormat
            End Get
            Set(ByVal value As String)
                strFormat = If(value, "")
            End Set
        End Property

        Public Property TextDec As Decimal
            Get
                Return NTSCDec(Text)
            End Get
            Set(ByVal value As Decimal)
                Text = value.ToString(CultureInfo.CurrentCulture)
            End Set
        End Property

        Public Property TextInt As Integer
            Get
                Return NTSCInt(Text)
            End Get
            Set(ByVal value As Integer)
                Text = value.ToString(CultureInfo.CurrentCulture)
            End Set
        End Property

        ''' <summary>Description, format ("0", "00.00", …), longest text, least and greatest value.</summary>
        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal strFormat As String, ByVal nMaxLen As Integer, ByVal dMin As Decimal, ByVal dMax As Decimal)
            ImpostaParametri(oMenu, strDescr)
            NTSFormat = strFormat
            Properties.MaxLength = Math.Max(0, nMaxLen)
            Me.dMin = dMin
            Me.dMax = dMax
            bLimiti = dMax > dMin
            Text = Text
        End Sub

        ''' <summary>A numeric code of lookup table nTabella (zoomed with F5): 0 to 999999999.</summary>
        Public Sub NTSSetParamTabe(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal nTabella As Integer)
            NTSSetParam(oMenu, strDescr, "0", 9, 0, 999999999)
            Me.nTabella = nTabella
            AggiornaPulsanti()
        End Sub

        Private Function HaDecimali() As Boolean
            Return strFormat = "" OrElse strFormat.Contains(".")
        End Function

        ''' <summary>The number of a text: one "." or "," is the decimal separator; Nothing if not a number.</summary>
        Private Shared Function Numero(ByVal strTesto As String) As Decimal?
            Dim str As String = strTesto.Trim
            If str = "" Then Return 0D
            Dim strSep As String = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            If (str.Contains(".") Xor str.Contains(",")) AndAlso str.Count(Function(c) c = "."c OrElse c = ","c) = 1 Then
                str = str.Replace(".", strSep).Replace(",", strSep)
            End If
            Dim d As Decimal
            If Decimal.TryParse(str, NumberStyles.Number, CultureInfo.CurrentCulture, d) Then Return d
            Return Nothing
        End Function

        Private Function Formatta(ByVal d As Decimal) As String
            If strFormat = "" Then Return d.ToString(CultureInfo.CurrentCulture)
            Return d.ToString(strFormat, CultureInfo.CurrentCulture)
        End Function

        ''' <summary>A number set by code is shown in the box's format; any other text is kept as it is.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                Dim d As Decimal? = Numero(If(value, ""))
                If d.HasValue AndAlso strFormat <> "" Then
                    MyBase.Text = Formatta(d.Value)
                Else
                    MyBase.Text = value
                End If
            End Set
        End Property

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) Then Return
            If (e.KeyChar = "."c OrElse e.KeyChar = ","c) AndAlso HaDecimali() Then Return
            If e.KeyChar = "-"c AndAlso (Not bLimiti OrElse dMin < 0) Then Return
            e.Handled = True
        End Sub

        Protected Overrides Sub ControllaValore()
            Dim d As Decimal? = Numero(Text)
            If Not d.HasValue Then
                Rifiuta("valore numerico non valido.")
            ElseIf bLimiti AndAlso (d.Value < dMin OrElse d.Value > dMax) Then
                Rifiuta("il valore deve essere compreso tra " & Formatta(dMin) & " e " & Formatta(dMax) & ".")
            Else
                MyBase.Text = Formatta(d.Value)
            End If
        End Sub

        Protected Overrides Sub OnValidatoCambiato(ByVal e As EventArgs)
            RaiseEvent ValidatedAndChanged(Me, e)
        End Sub
    End Class

    ''' <summary>A date box: only dates, shown as short dates; empty only when allowed.</summary>
    Public Class NTSTextBoxData
        Inherits NTSTextBox

        Private bVuotoAmmesso As Boolean = True

        Public Event ValidatedAndChanged As EventHandler

        Public Property TextData As Date
            Get
                Return NTSCDate(Text)
            End Get
            Set(ByVal value As Date)
                Text = value.ToShortDateString
            End Set
        End Property

        ''' <summary>Description, and whether the box may be left empty.</summary>
        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal bFlag As Boolean)
            ImpostaParametri(oMenu, strDescr)
            bVuotoAmmesso = bFlag
        End Sub

        Private Shared Function Data(ByVal strTesto As String) As Date?
            Dim dt As Date
            If Date.TryParse(strTesto.Trim, CultureInfo.CurrentCulture, DateTimeStyles.None, dt) Then Return dt
            If Date.TryParse(strTesto.Trim, CultureInfo.InvariantCulture, DateTimeStyles.None, dt) Then Return dt
            Return Nothing
        End Function

        ''' <summary>A date set by code is shown as a short date; any other text is kept as it is.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                Dim dt As Date? = If(value Is Nothing OrElse value.Trim = "", Nothing, Data(value))
                MyBase.Text = If(dt.HasValue, dt.Value.ToShortDateString, value)
            End Set
        End Property

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) Then Return
            If "/-.".Contains(e.KeyChar) Then Return
            e.Handled = True
        End Sub

        Protected Overrides Sub ControllaValore()
            If Text.Trim = "" Then
                If Not bVuotoAmmesso Then Rifiuta("indicare una data.")
                Return
            End If
            Dim dt As Date? = Data(Text)
            If dt.HasValue Then
                MyBase.Text = dt.Value.ToShortDateString
            Else
                Rifiuta("data non valida.")
            End If
        End Sub

        Protected Overrides Sub OnValidatoCambiato(ByVal e As EventArgs)
            RaiseEvent ValidatedAndChanged(Me, e)
        End Sub
    End Class

    ''' <summary>A text box of several lines, of at most nMaxLen characters (0 = no limit).</summary>
    Public Class NTSMemoBox
        Inherits MemoEdit

        Private strDescrizione As String = ""

        Public Property NTSDbField As String = ""

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal nMaxLen As Integer, ByVal bFlag As Boolean)
            strDescrizione = If(strDescr, "")
            Properties.MaxLength = Math.Max(0, nMaxLen)
        End Sub
    End Class

    ''' <summary>A check box whose value is NTSCheckValue when checked and NTSUnCheckValue when not.</summary>
    Public Class NTSCheckBox
        Inherits CheckEdit

        Private strDescrizione As String = ""

        Public Property NTSCheckValue As String = ""
        Public Property NTSUnCheckValue As String = ""

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal strCheckValue As String, ByVal strUnCheckValue As String)
            strDescrizione = If(strDescr, "")
            NTSCheckValue = If(strCheckValue, "")
            NTSUnCheckValue = If(strUnCheckValue, "")
        End Sub

        ''' <summary>The check or uncheck value (True/False while they are not set); set with either of
        ''' them, or with a Boolean.</summary>
        Public Overrides Property EditValue As Object
            Get
                If NTSCheckValue = "" AndAlso NTSUnCheckValue = "" Then Return Checked
                Return If(Checked, NTSCheckValue, NTSUnCheckValue)
            End Get
            Set(ByVal value As Object)
                If NTSCheckValue <> "" AndAlso TypeOf value Is String Then
                    Checked = CStr(value) = NTSCheckValue
                Else
                    Checked = ValoreSpuntato(value)
                End If
            End Set
        End Property
    End Class

    ''' <summary>A radio button (one checked among those of the same container); its value is NTSCheckValue.</summary>
    Public Class NTSRadioButton
        Inherits CheckEdit

        Private strDescrizione As String = ""

        Public Property NTSCheckValue As String = ""

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strDescr As String, ByVal strCheckValue As String)
            strDescrizione = If(strDescr, "")
            NTSCheckValue = If(strCheckValue, "")
        End Sub

        Friend Overrides Function IsRadio() As Boolean
            Return True
        End Function
    End Class

    ''' <summary>A combo list of the rows of DataSource: shows DisplayMember, hands back ValueMember.</summary>
    Public Class NTSComboBox
        Inherits ComboBoxEdit

        Private oDataSource As Object
        Private strDisplayMember As String = ""
        Private strValueMember As String = ""
        Private ReadOnly lstValori As New List(Of Object)
        Private oValoreInAttesa As Object
        Private strDescrizione As String = ""

        Public Property NTSDbField As String = ""

        Public Sub NTSSetParam(ByVal strDescr As String)
            strDescrizione = If(strDescr, "")
        End Sub

        Private ReadOnly Property Lista As ComboBox
            Get
                Return CType(ctlInterno, ComboBox)
            End Get
        End Property

        Private Shared Function Campo(ByVal dr As DataRow, ByVal strNome As String) As Object
            If strNome <> "" AndAlso dr.Table.Columns.Contains(strNome) Then Return dr(strNome)
            Return dr(0)
        End Function

        ''' <summary>Fills the list again; the value chosen before (or set before the list) is kept.</summary>
        Private Sub Ricostruisci()
            Dim oValore As Object = If(Lista.SelectedIndex >= 0, SelectedValue, oValoreInAttesa)
            Lista.BeginUpdate()
            Lista.Items.Clear()
            lstValori.Clear()
            Dim dtt As DataTable = TryCast(oDataSource, DataTable)
            If dtt Is Nothing AndAlso TypeOf oDataSource Is DataView Then dtt = CType(oDataSource, DataView).ToTable
            If dtt IsNot Nothing AndAlso dtt.Columns.Count > 0 Then
                For Each dr As DataRow In dtt.Rows
                    If dr.RowState = DataRowState.Deleted Then Continue For
                    Lista.Items.Add(NTSCStr(Campo(dr, strDisplayMember)))
                    lstValori.Add(Campo(dr, strValueMember))
                Next
            End If
            Lista.EndUpdate()
            If oValore IsNot Nothing Then SelectedValue = oValore
        End Sub

        Public Property DataSource As Object
            Get
                Return oDataSource
            End Get
            Set(ByVal value As Object)
                oDataSource = value
                Ricostruisci()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return strDisplayMember
            End Get
            Set(ByVal value As String)
                strDisplayMember = If(value, "")
                Ricostruisci()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return strValueMember
            End Get
            Set(ByVal value As String)
                strValueMember = If(value, "")
                Ricostruisci()
            End Set
        End Property

        ''' <summary>The ValueMember of the chosen row (Nothing when none); setting it chooses the row
        ''' with that value, or keeps it for when the list is filled.</summary>
        Public Property SelectedValue As Object
            Get
                Dim i As Integer = Lista.SelectedIndex
                If i < 0 OrElse i >= lstValori.Count Then Return Nothing
                Return lstValori(i)
            End Get
            Set(ByVal value As Object)
                oValoreInAttesa = value
                For i As Integer = 0 To lstValori.Count - 1
                    If DevExpress.Valori.StessoValore(lstValori(i), value) Then
                        Lista.SelectedIndex = i
                        oValoreInAttesa = Nothing
                        Return
                    End If
                Next
                If lstValori.Count > 0 Then Lista.SelectedIndex = -1
            End Set
        End Property
    End Class

    ''' <summary>A list box.</summary>
    Public Class NTSListBox
        Inherits ListBoxControl

        Private strDescrizione As String = ""

        Public Property NTSDbField As String = ""

        Public Sub NTSSetParam(ByVal strDescr As String)
            strDescrizione = If(strDescr, "")
        End Sub
    End Class

    ''' <summary>A push button; ImagePath names an image file shown on it when the file exists.</summary>
    Public Class NTSButton
        Inherits SimpleButton

        Private strImagePath As String = ""

        Public Property ImageText As String = ""
        Public Property NTSContextMenu As Object

        Public Property ImagePath As String
            Get
                Return strImagePath
            End Get
            Set(ByVal value As String)
                strImagePath = If(value, "")
                Dim img As Image = NTSImmagini.Carica(strImagePath)
                If img IsNot Nothing Then
                    imgImmagine = img
                    Invalidate()
                End If
            End Set
        End Property
    End Class

    ''' <summary>A panel.</summary>
    Public Class NTSPanel
        Inherits PanelControl

        Public Property NTSActiveTrasparency As Boolean
    End Class

    ''' <summary>A group box with a caption.</summary>
    Public Class NTSGroupBox
        Inherits GroupControl
    End Class

    ''' <summary>A tab control.</summary>
    Public Class NTSTabControl
        Inherits DevExpress.XtraTab.XtraTabControl
    End Class

    ''' <summary>A page of a tab control.</summary>
    Public Class NTSTabPage
        Inherits DevExpress.XtraTab.XtraTabPage

        Public Property Enable As Boolean = True
    End Class

    ''' <summary>Images of the NTS controls, read from files.</summary>
    Friend Module NTSImmagini
        ''' <summary>The image of a file (paths written with "\" work on any system); Nothing when the
        ''' file is not there or is not an image.</summary>
        Friend Function Carica(ByVal strPath As String) As Image
            If strPath Is Nothing OrElse strPath.Trim = "" Then Return Nothing
            Dim strFile As String = strPath.Replace("\"c, Path.DirectorySeparatorChar)
            If Not File.Exists(strFile) Then Return Nothing
            Try
                Using ms As New MemoryStream(File.ReadAllBytes(strFile))
                    Return New Bitmap(Image.FromStream(ms))
                End Using
            Catch
                Return Nothing
            End Try
        End Function
    End Module

End Namespace
