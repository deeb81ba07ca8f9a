' Supports the technician tab of the form: it colours activity rows in grAttp, shows the selected
' technicians' positions on the ceMaps control, counts each technician's work for a chosen date
' and opens two zoom dialogs. The list and checkbox handlers refresh the map through
' VisualizzaPosizTecnici, which does nothing while NTSInFormLoad is set or when NtsTabPage3 is not
' the active page. strLastMapsUsersShow carries the technician list from one map refresh to the
' next, so a newly added technician can be picked for centring. The date field feeds
' AggiornaLiTecnici, which rewrites the list's own rows. Every handler routes exceptions to
' GestError.
Imports System.Resources
Imports SytaVan.CLN__STD

Partial Public Class FRMCSGSER
    Inherits FRM__CHIL

    ''' <summary>
    ''' Writes ARGB colours into two helper columns of the row, one driven by ap_color and one by
    ''' the forecast date. It returns True when the grid is hidden or the row is Nothing. After an
    ''' exception it returns the default False.
    ''' </summary>
    Public Overridable Function AssegnaColoriGrigliaAttp(ByRef dtrT As DataRow) As Boolean
        Dim cKey As String
        Dim dblColore As Decimal
        Dim strXXFlevas As String
        Dim dtmXXDataprev As Date
        
        Try

            If Not grAttp.Visible Then Return True
            If dtrT Is Nothing Then Return True

            ' The state is saved because writing the colour columns marks the row Modified, and
            ' the last step restores Unchanged only for rows that were already Unchanged.
            Dim blnOldState As DataRowState = dtrT.RowState
            ' Only the first column is checked because both are always added together, once per
            ' table. Columns added by name alone are String columns, so the ARGB integers are
            ' stored as text.
            If Not dtrT.Table.Columns.Contains("backcolor_ap_oggetto") Then
                dtrT.Table.Columns.Add("backcolor_ap_oggetto")
                dtrT.Table.Columns.Add("backcolor_ap_dataprev")
            End If


            'fare per bottoni in .ap_oggetto
            '16776960 LIGHTBLUE
            '16777215 WHITE
            '16711680 BLUE
            '16711935 FUCSIA
            '65535 YELLOW
            '12632256 GRAY
            '16761024 PLUM
            '0 CYAN
            '12632319 PINK
            '255 RED
            '65280 GREENLIME
            '33023 ARANCIO

            dblColore = NTSCDec(dtrT.Item("ap_color"))

            ' colorazioni multiple secondo tipo attività
            Select Case dblColore
                ' The decimal code from ap_color selects a colour. For example, 255 gives Red. Any
                ' code that is not listed leaves backcolor_ap_oggetto as it was.
                Case 33023
                    dtrT.Item("backcolor_ap_oggetto") = Color.Orange.ToArgb()
                Case 16776960
                    dtrT.Item("backcolor_ap_oggetto") = Color.LightBlue.ToArgb()
                ' The white code assigns nothing, so the row keeps its previous or null background
                ' value.
                Case 16777215
                Case 16711680
                    dtrT.Item("backcolor_ap_oggetto") = Color.Blue.ToArgb()
                Case 16711935
                    dtrT.Item("backcolor_ap_oggetto") = Color.Fuchsia.ToArgb()
                Case 65535
                    dtrT.Item("backcolor_ap_oggetto") = Color.Yellow.ToArgb()
                Case 12632256
                    dtrT.Item("backcolor_ap_oggetto") = Color.Gray.ToArgb()
                Case 16761024
                    dtrT.Item("backcolor_ap_oggetto") = Color.Plum.ToArgb()
                Case 0
                    dtrT.Item("backcolor_ap_oggetto") = Color.Cyan.ToArgb()
                Case 12632319
                    dtrT.Item("backcolor_ap_oggetto") = Color.Pink.ToArgb()
                Case 255
                    dtrT.Item("backcolor_ap_oggetto") = Color.Red.ToArgb()
                Case 65280
                    dtrT.Item("backcolor_ap_oggetto") = Color.LimeGreen.ToArgb()

            End Select

            'fare per flevas/dataprev
            'gli unici possibili sono "C" ed A"
            ' definire due colori per queste condizioni, senza doppi puntamenti
            'ha senso solo la dataprev minore di oggi... oppure oggi...


            If CLN__STD.NTSCStr(dtrT("ap_dataprev")).Trim <> "" Then

                ' Only flag "C" gets a date colour. Any other flag, or an empty ap_dataprev,
                ' leaves backcolor_ap_dataprev untouched.
                strXXFlevas = CLN__STD.NTSCStr(dtrT("ap_flevas"))

                If strXXFlevas = "C" Then

                    dtmXXDataprev = CLN__STD.NTSCDate(dtrT("ap_dataprev"))

                    ' Today is rebuilt from its short date string, which drops the time of day so
                    ' that only dates are compared. A forecast of yesterday gives Red, today gives
                    ' Yellow and tomorrow gives LimeGreen.
                    If dtmXXDataprev < CLN__STD.NTSCDate(Now.ToShortDateString) Then
                        dtrT.Item("backcolor_ap_dataprev") = Color.Red.ToArgb()
                    ElseIf dtmXXDataprev = CLN__STD.NTSCDate(Now.ToShortDateString) Then
                        dtrT.Item("backcolor_ap_dataprev") = Color.Yellow.ToArgb()
                    Else
                        dtrT.Item("backcolor_ap_dataprev") = Color.LimeGreen.ToArgb()
                    End If

                End If

            End If

            ' AcceptChanges runs only for rows that were Unchanged. Added or Modified rows keep
            ' their pending state, so real edits are not committed by the colouring.
            If blnOldState = DataRowState.Unchanged Then
                dtrT.AcceptChanges()
            End If

            Return True

        Catch ex As Exception
            cKey = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Function

    ''' <summary>
    ''' Checking the box selects every technician. Unchecking it leaves only the first one selected,
    ''' because the list must never be left with no selection.
    ''' </summary>
    Public Overridable Sub ckTecSel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTecSel.CheckedChanged
        Dim i As Integer
        Dim cKey As String
        Try

            If ckTecSel.Checked Then

                For i = 0 To liTecnici.ItemCount - 1
                    liTecnici.SetSelected(i, True)
                Next

            Else

                For i = 0 To liTecnici.ItemCount - 1
                    If i = 0 Then
                        liTecnici.SetSelected(i, True)
                    Else
                        liTecnici.SetSelected(i, False)
                    End If
                Next

            End If

            ' False keeps the map from centring on a single technician after a bulk change of the
            ' selection.
            VisualizzaPosizTecnici(False)

        Catch ex As Exception
            cKey = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' If the user clears every selection, a message is shown and the first item is selected again
    ''' before the map refresh.
    ''' </summary>
    Public Overridable Sub liTecnici_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles liTecnici.SelectedValueChanged
        Dim cKey As String
        Try

            If NTSInFormLoad Then Exit Sub
            If tsGser.SelectedTabPage.Name <> "NtsTabPage3" Then Exit Sub
            If liTecnici.SelectedIndices.Count = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130571469775705468, "Almeno una tecnico deve essere selezionato"))
                liTecnici.SelectedIndex = 0
            End If

            ' True lets VisualizzaPosizTecnici centre on a technician who has just been added to
            ' the selection.
            VisualizzaPosizTecnici(True)

        Catch ex As Exception
            cKey = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' When ckTecVis is unchecked, VisualizzaPosizTecnici sends an empty list, which takes all
    ''' technicians off the map.
    ''' </summary>
    Public Overridable Sub ckTecVis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckTecVis.CheckedChanged
        Dim cKey As String
        Try

            VisualizzaPosizTecnici(False)

        Catch ex As Exception
            cKey = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' A new activity date means the per-technician counts and times must be recalculated.
    ''' </summary>
    Public Overridable Sub edTecDtAttiv_ValidatedAndChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edTecDtAttiv.ValidatedAndChanged
        Dim cKey As String
        Try

            AggiornaLiTecnici()

        Catch ex As Exception
            cKey = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a list of the selected codes, each passed through CStrSQL and followed by a comma,
    ''' and hands it to ceMaps. It returns True on success and False after an exception.
    ''' </summary>
    Public Overridable Function VisualizzaPosizTecnici(ByVal bCentraMappaUtimo As Boolean) As Boolean
        Dim strTec As String = ""
        Dim strUIDMapsLastTec As String = ""
        Dim dtbPosT As New DataTable
        Dim i As Integer
        Dim cKey As String
        Try
            ' These early exits also leave strLastMapsUsersShow unchanged, so the next real
            ' refresh still compares against the last list actually shown.
            If NTSInFormLoad Then Return True
            If tsGser.SelectedTabPage.Name <> "NtsTabPage3" Then Return True

            If ckTecVis.Checked Then

                For i = 0 To liTecnici.SelectedIndices.Count - 1
                    ' The list's DataSource is read as a DataTable, and each selected index is
                    ' used as a row index into it.
                    strTec = strTec & CLN__STD.CStrSQL(CType(liTecnici.DataSource, DataTable).Rows(liTecnici.SelectedIndices(i))("cod").ToString()) & ","
                    If bCentraMappaUtimo Then 'VISUALIZZAZIONE CICLICA DEL CONTROLLO ULTIMA POSIZIONE SE SELEZIONATO SOLO UN UTENTE
                        ' A code is a centring candidate only if it was not in the previous list.
                        ' For example, if the previous list held X and Y and now X, Y and Z are
                        ' selected, Z is chosen. With several new codes, the last one in index
                        ' order wins, and it is passed as the raw code without CStrSQL.
                        If Not strLastMapsUsersShow.Contains(CLN__STD.CStrSQL(CType(liTecnici.DataSource, DataTable).Rows(liTecnici.SelectedIndices(i))("cod").ToString()) & ",") Then
                            strUIDMapsLastTec = CType(liTecnici.DataSource, DataTable).Rows(liTecnici.SelectedIndices(i))("cod").ToString()
                        End If
                    End If
                Next

            End If

            ceMaps.ShowUsersPosition(strTec, strUIDMapsLastTec)

            ' The list just shown becomes the baseline for the next comparison.
            strLastMapsUsersShow = strTec

            Return True

        Catch ex As Exception
            cKey = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' Resets num and tempo for every technician and loads the agenda for the single day in
    ''' edTecDtAttiv. It then adds one count and the row's ca_temppr for each agenda row in which
    ''' the technician appears. Finally it rewrites each row's display text in "val".
    ''' </summary>
    Public Overridable Function AggiornaLiTecnici() As Boolean
        Dim dtrTec As DataRow
        Dim dtrSer As DataRow
        Dim dtbSer As New DataTable
        Dim dtbTec As DataTable = CType(liTecnici.DataSource, DataTable)
        Dim intCounter As Integer = 0
        Dim cKey As String

        Dim strCodOper As String = ""

        Try
            Me.Cursor = Cursors.WaitCursor

            If Not dtbTec.Columns.Contains("num") Then

                dtbTec.Columns.Add("num", GetType(Integer))
                dtbTec.Columns.Add("tempo", GetType(Decimal))
                ' This commits only the new columns. The values written later are left as pending
                ' changes.
                dtbTec.AcceptChanges()

            End If

            For Each dtrTec In dtbTec.Rows

                dtrTec("num") = 0
                dtrTec("tempo") = 0
                strCodOper = strCodOper & CLN__STD.CStrSQL(dtrTec("cod").ToString()) & ","

            Next

            ' With an empty technician table no query runs and the method returns True.
            If strCodOper <> "" Then

                ' The trailing comma is removed, so the codes go to GetDataAgenda separated only
                ' by commas.
                strCodOper = strCodOper.Substring(0, strCodOper.Length - 1)

                ' The same date is passed as both start and end. If the call fails the method
                ' returns False, and the Finally block still restores the cursor.
                If Not oCleGser.GetDataAgenda(DittaCorrente, edTecDtAttiv.Text, edTecDtAttiv.Text, strCodOper, True, False, False, dtbSer) Then Return False

                For Each dtrTec In dtbTec.Rows
                    For Each dtrSer In dtbSer.Rows
                        ' The technician code is matched case-insensitively against all nine
                        ' operator columns.
                        If CLN__STD.NTSCStr(dtrSer("xx_operat")).ToLower = CLN__STD.NTSCStr(dtrTec("cod")).ToLower _
                        Or CLN__STD.NTSCStr(dtrSer("xx_operat1")).ToLower = CLN__STD.NTSCStr(dtrTec("cod")).ToLower _
                        Or CLN__STD.NTSCStr(dtrSer("xx_operat2")).ToLower = CLN__STD.NTSCStr(dtrTec("cod")).ToLower _
                        Or CLN__STD.NTSCStr(dtrSer("xx_operat3")).ToLower = CLN__STD.NTSCStr(dtrTec("cod")).ToLower _
                        Or CLN__STD.NTSCStr(dtrSer("xx_operat4")).ToLower = CLN__STD.NTSCStr(dtrTec("cod")).ToLower _
                        Or CLN__STD.NTSCStr(dtrSer("xx_operat5")).ToLower = CLN__STD.NTSCStr(dtrTec("cod")).ToLower _
                        Or CLN__STD.NTSCStr(dtrSer("xx_operat6")).ToLower = CLN__STD.NTSCStr(dtrTec("cod")).ToLower _
                        Or CLN__STD.NTSCStr(dtrSer("xx_operat7")).ToLower = CLN__STD.NTSCStr(dtrTec("cod")).ToLower _
                        Or CLN__STD.NTSCStr(dtrSer("xx_operat8")).ToLower = CLN__STD.NTSCStr(dtrTec("cod")).ToLower Then

                            ' A row counts only if xx_operat differs from all eight other operator
                            ' slots, again ignoring case. For example, operat "a" with operat1 "A"
                            ' counts for no one.
                            If CLN__STD.NTSCStr(dtrSer("xx_operat")).ToLower <> CLN__STD.NTSCStr(dtrSer("xx_operat1")).ToLower And _
                            CLN__STD.NTSCStr(dtrSer("xx_operat")).ToLower <> CLN__STD.NTSCStr(dtrSer("xx_operat2")).ToLower And _
                            CLN__STD.NTSCStr(dtrSer("xx_operat")).ToLower <> CLN__STD.NTSCStr(dtrSer("xx_operat3")).ToLower And _
                            CLN__STD.NTSCStr(dtrSer("xx_operat")).ToLower <> CLN__STD.NTSCStr(dtrSer("xx_operat4")).ToLower And _
                            CLN__STD.NTSCStr(dtrSer("xx_operat")).ToLower <> CLN__STD.NTSCStr(dtrSer("xx_operat5")).ToLower And _
                            CLN__STD.NTSCStr(dtrSer("xx_operat")).ToLower <> CLN__STD.NTSCStr(dtrSer("xx_operat6")).ToLower And _
                            CLN__STD.NTSCStr(dtrSer("xx_operat")).ToLower <> CLN__STD.NTSCStr(dtrSer("xx_operat7")).ToLower And _
                            CLN__STD.NTSCStr(dtrSer("xx_operat")).ToLower <> CLN__STD.NTSCStr(dtrSer("xx_operat8")).ToLower Then

                                ' intCounter is always 1 here, so ca_temppr is added unscaled.
                                intCounter = 1
                                dtrTec("num") = CLN__STD.NTSCInt(dtrTec("num")) + 1
                                dtrTec("tempo") = CLN__STD.NTSCDec(dtrTec("tempo")) + (CLN__STD.NTSCDec(dtrSer("ca_temppr")) * intCounter)

                            End If

                        End If

                    Next

                Next

                For Each dtrTec In dtbTec.Rows
                    ' The accumulated time is converted with ConvOra100Ora60 before display. A
                    ' technician with code T01 shows as "T01: n.2, t.1.50", using the current
                    ' culture's decimal separator.
                    dtrTec("tempo") = ConvOra100Ora60(CLN__STD.NTSCDec(dtrTec("tempo")))
                    dtrTec("val") = CLN__STD.NTSCStr(dtrTec("cod")) & ": n." & CLN__STD.NTSCInt(dtrTec("num")) & ", t." & CLN__STD.NTSCDec(dtrTec("tempo")).ToString("0.00")
                Next

            End If

            Return True

        Catch ex As Exception
            cKey = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            Me.Cursor = Cursors.Default
            ' The agenda rows are cleared even when an error or early return occurs.
            dtbSer.Clear()
        End Try

    End Function


    ''' <summary>
    ''' Opens the ZOOMLEADS zoom with its grid hidden. A non-blank result replaces
    ''' strMapsWhereLeads, and a blank one keeps the previous value.
    ''' </summary>
    Public Overridable Sub cmdZoomLead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZoomLead.Click

        Dim oParSys As CLE__PATB = Nothing
        Dim cKey As String
        Try

            oParSys = New CLE__PATB
            oParSys.bVisGriglia = False

            ' strIn is cleared so that no earlier input is fed into this zoom.
            NTSZOOM.strIn = ""

            NTSZOOM.ZoomStrIn("ZOOMLEADS", DittaCorrente, oParSys)

            If oParSys.strOut.Trim <> "" Then
                strMapsWhereLeads = oParSys.strOut.Trim
            End If

        Catch ex As Exception
            cKey = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows FRMCSSATP modally with an empty CLE__CLDP and this form's oCleGser entity. The Finally
    ''' block disposes the dialog whether or not it opened.
    ''' </summary>
    Public Overridable Sub cmdZoomAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZoomAtt.Click

        Dim oFrm As FRMCSSATP = Nothing
        Dim oZoomPar As New CLE__CLDP
        Dim cKey As String

        Try
            oFrm = CType(NTSNewFormModal("FRMCSSATP"), FRMCSSATP)

            oFrm.Init(oMenu, oZoomPar, DittaCorrente, Nothing)
            oFrm.InitEntity(oCleGser)

            oFrm.ShowDialog()

        Catch ex As Exception
            cKey = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If Not oFrm Is Nothing Then oFrm.Dispose()
            oFrm = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' The map is redrawn through VisualizzaAttivita, which can use filters such as
    ''' strMapsWhereLeads set beforehand.
    ''' </summary>
    Public Overridable Sub cmdAggMappa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAggMappa.Click
        Dim cKey As String
        Try

            VisualizzaAttivita()

        Catch ex As Exception
            cKey = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
