' Stand-in for the ERP suite's zoom (pick list) module NTSZOOM (not its code): a plain dialog that lists the
' rows of a lookup table or of a named zoom of the program's SQLite database and hands back the chosen code
' in NTSZOOM.strIn (and, for the zooms that give more, in the fields of CLE__PATB its callers read).
Namespace SytaVan

    Public Module NTSZOOM

        ' The code the zoom starts from, as its caller sets it before opening it; the code chosen when it
        ' closes. A cancelled zoom leaves the code its caller set, or none: a code left by an earlier zoom is
        ' no choice of this one.
        Private strCodice As String = ""
        Private bCodiceDato As Boolean

        Public Property strIn As String
            Get
                Return strCodice
            End Get
            Set(ByVal value As String)
                strCodice = value
                bCodiceDato = True
            End Set
        End Property

        ''' <summary>A named zoom: its query, the column handed back in strIn and whether more rows may be chosen.</summary>
        Private Function QueryZoom(ByVal strZoom As String, ByVal oPar As CLE__PATB, ByRef strColonna As String, ByRef lPar As List(Of Object)) As String
            lPar = New List(Of Object)
            Select Case strZoom.ToUpperInvariant
                Case "ZOOMCALENDARIO"
                    strColonna = "ca_opinc"
                    Return "SELECT ca_codcale, ca_opinc, og_descont, ca_data, ca_oredisp FROM CALENDARIO " &
                           "LEFT JOIN ORGANIG ON og_progr = ca_opinc ORDER BY ca_data, ca_opinc"
                Case "ZOOMLEADS"
                    strColonna = "le_codlead"
                    Return "SELECT le_codlead, le_descr1, le_citta, le_prov FROM LEADS ORDER BY le_descr1"
                Case "ZOOMORGANIG"
                    strColonna = "og_progr"
                    Dim strSQL As String = "SELECT og_progr, og_descont, og_descont2, og_tipork, og_conto FROM ORGANIG WHERE 1 = 1"
                    If oPar.strTipo <> "" Then
                        strSQL &= " AND og_tipork = ?"
                        lPar.Add(oPar.strTipo)
                    End If
                    If oPar.lContoCF <> 0 Then
                        strSQL &= " AND og_conto = ?"
                        lPar.Add(oPar.lContoCF)
                    End If
                    Return strSQL & " ORDER BY og_descont"
                Case "ZOOMCOMUNI"
                    strColonna = "co_codcomu"
                    Return "SELECT co_codcomu, co_denom, co_cap, co_prov FROM COMUNI ORDER BY co_denom"
                Case "ZOOMOPERAT"
                    strColonna = "ope_opnome"
                    Return "SELECT ope_opnome, ope_descr FROM OPERAT ORDER BY ope_opnome"
                Case "ZOOMANAGRAC"
                    strColonna = "an_conto"
                    Return "SELECT an_conto, an_descr1 FROM ANAGRA WHERE an_tipo = 'C' ORDER BY an_descr1"
            End Select
            Return ""
        End Function

        ''' <summary>Opens the named zoom. strIn holds the chosen code afterwards (see strIn when cancelled).</summary>
        Public Sub ZoomStrIn(ByVal strZoom As String, ByVal strDitta As String, ByRef oPar As CLE__PATB)
            If Not bCodiceDato Then strCodice = ""
            bCodiceDato = False
            If oPar Is Nothing Then oPar = New CLE__PATB
            Dim strColonna As String = ""
            Dim lPar As List(Of Object) = Nothing
            Dim strSQL As String = QueryZoom(strZoom, oPar, strColonna, lPar)
            If strSQL = "" Then
                CLE__APP.Mostra("Zoom " & strZoom & " non disponibile.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Return
            End If
            Dim bMulti As Boolean = strZoom.ToUpperInvariant = "ZOOMLEADS"
            Dim dtt As DataTable = CLE__MENU.MenuCorrente.Db().OpenRecordset(strSQL, strZoom, lPar.ToArray)
            Dim drScelte As List(Of DataRow) = Scegli(strZoom, dtt, strColonna, strIn, bMulti)
            If drScelte Is Nothing Then Return
            Select Case strZoom.ToUpperInvariant
                Case "ZOOMLEADS"
                    oPar.strOut = If(drScelte.Count = 0, "", "le_codlead IN (" & String.Join(",", drScelte.Select(Function(dr) NTSCInt(dr("le_codlead")).ToString).ToArray) & ")")
                Case "ZOOMCALENDARIO"
                    If drScelte.Count = 0 Then Return
                    oPar.strOut = NTSCStr(drScelte(0)("ca_codcale"))
                    oPar.strTipo = NTSCDate(drScelte(0)("ca_data")).ToShortDateString
                    oPar.strAlfpar = NTSCDec(drScelte(0)("ca_oredisp")).ToString
            End Select
            If drScelte.Count > 0 AndAlso Not bMulti Then strCodice = NTSCStr(drScelte(0)(strColonna))
        End Sub

        ''' <summary>The standard zoom of a lookup table by its number: the chosen code, or strValore when cancelled.</summary>
        Friend Function ZoomTabella(ByVal nTabella As Integer, ByVal strDitta As String, ByVal strValore As String) As String
            Dim strCodice As String = Nothing
            Dim tab As CLE__MENU.TabellaLookup = Nothing
            If Not CLE__MENU.TabelleNumero.TryGetValue(nTabella, strCodice) OrElse Not CLE__MENU.Tabelle.TryGetValue(strCodice, tab) Then
                CLE__APP.Mostra("Zoom della tabella " & nTabella.ToString & " non disponibile.", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Return strValore
            End If
            Dim dtt As DataTable = CLE__MENU.MenuCorrente.Db().OpenRecordset("SELECT " & tab.strChiave & ", " & tab.strDescr & " FROM " & tab.strTabella & " ORDER BY " & tab.strChiave, tab.strTabella)
            Dim drScelte As List(Of DataRow) = Scegli(strCodice, dtt, tab.strChiave, strValore, False)
            If drScelte Is Nothing OrElse drScelte.Count = 0 Then Return strValore
            Return NTSCStr(drScelte(0)(tab.strChiave))
        End Function

        ''' <summary>Shows the rows; Nothing when cancelled, else the chosen rows.</summary>
        Private Function Scegli(ByVal strTitolo As String, ByVal dtt As DataTable, ByVal strColonna As String, ByVal strIniziale As String, ByVal bMulti As Boolean) As List(Of DataRow)
            Using frm As New FRMZOOM(strTitolo, dtt, bMulti)
                frm.strColonna = strColonna
                frm.strIniziale = strIniziale
                If frm.ShowDialog() <> DialogResult.OK Then Return Nothing
                Return frm.RigheScelte()
            End Using
        End Function

    End Module

    ''' <summary>The pick-list dialog of the zoom stand-in.</summary>
    Public Class FRMZOOM
        Inherits Form

        Public WithEvents grRighe As New DataGridView
        Public WithEvents cmdOk As New Button
        Public WithEvents cmdAnnulla As New Button
        Private ReadOnly bMulti As Boolean
        ' The row of this code is the current one when the list opens.
        Public strColonna As String = ""
        Public strIniziale As String = ""

        Public Sub New(ByVal strTitolo As String, ByVal dtt As DataTable, ByVal bSceltaMultipla As Boolean)
            bMulti = bSceltaMultipla
            Text = strTitolo
            Size = New Size(640, 420)
            StartPosition = FormStartPosition.CenterParent
            grRighe.Dock = DockStyle.Fill
            grRighe.ReadOnly = True
            grRighe.AllowUserToAddRows = False
            grRighe.AllowUserToDeleteRows = False
            grRighe.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            grRighe.MultiSelect = bMulti
            grRighe.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            grRighe.DataSource = dtt
            Dim pnPulsanti As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
            cmdOk.Text = "OK"
            cmdAnnulla.Text = "Annulla"
            cmdAnnulla.DialogResult = DialogResult.Cancel
            pnPulsanti.Controls.Add(cmdAnnulla)
            pnPulsanti.Controls.Add(cmdOk)
            Controls.Add(grRighe)
            Controls.Add(pnPulsanti)
            AcceptButton = cmdOk
            CancelButton = cmdAnnulla
        End Sub

        Public Function RigheScelte() As List(Of DataRow)
            Dim lRighe As New List(Of DataRow)
            If bMulti Then
                For Each dgr As DataGridViewRow In grRighe.SelectedRows
                    lRighe.Add(CType(dgr.DataBoundItem, DataRowView).Row)
                Next
            ElseIf grRighe.CurrentRow IsNot Nothing Then
                lRighe.Add(CType(grRighe.CurrentRow.DataBoundItem, DataRowView).Row)
            End If
            Return lRighe
        End Function

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            If strIniziale = "" Then Return
            For Each dgr As DataGridViewRow In grRighe.Rows
                If NTSCStr(CType(dgr.DataBoundItem, DataRowView).Row(strColonna)) = strIniziale Then
                    grRighe.CurrentCell = dgr.Cells(0)
                    Exit For
                End If
            Next
        End Sub

        Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOk.Click
            DialogResult = DialogResult.OK
        End Sub

        Private Sub grRighe_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grRighe.KeyDown
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                DialogResult = DialogResult.OK
            End If
        End Sub

        Private Sub grRighe_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grRighe.CellDoubleClick
            If e.RowIndex >= 0 Then DialogResult = DialogResult.OK
        End Sub

    End Class

End Namespace
