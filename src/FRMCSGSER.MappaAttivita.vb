' Builds the activity map tab: it loads planned activities, filters them by the tab's checkboxes
' and combo, and fills both the activity list (liAttprevc) and the map's job table
' (ceMaps.dttJobs), one job row per remaining activity. Helper functions build each job's tooltip,
' its long description, and a user and colour for each operator slot, using a colour table loaded
' from the technicians list. Picking a list entry centres the map on that job. Clicking a map job
' reads the "*Chiamata: x, attività y*" marker that the description ends with and selects the
' matching list entry. The shared flag bInVisualizzaAttivita is set whenever the list is rebound
' or selected from code, so the selection handler does not move the map back.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls

Imports SytaVan.CLN__STD
Imports SytaVan.CLN_PLA
Imports SytaVan.CLN__AZN

Partial Public Class FRMCSGSER
    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' Returns True when skipped (form still loading or another tab shown) and after a full
    ''' refresh. Returns False when SelezionaAttprevc fails. After an exception, GestError runs and
    ''' the function reaches its end with no Return, so it also yields False; Finally always resets
    ''' the flag and the cursor.
    ''' </summary>
    Public Overridable Function VisualizzaAttivita() As Boolean
        Dim dtsAttprevc As New DataSet
        Dim dttUsers As New DataTable
        Dim dttUsersColor As DataTable
        Dim nCnt As Integer
        Dim strLuogo, strPrior, strOpInc As String
        Dim sAssoc As String = ""

        nCnt = 0
        strLuogo = ""
        strPrior = ""
        strOpInc = ""
        dttUsersColor = New DataTable

        Try
            If NTSInFormLoad Then Return True

            If tsGser.SelectedTabPage.Name <> "NtsTabPage3" Then
                Return True
            End If

            Me.Cursor = Cursors.WaitCursor
            liAttprevc.DataSource = Nothing
            ' The list is unbound before the query, so a failed query leaves it empty rather than
            ' showing stale rows.
            If Not oCleGser.SelezionaAttprevc(dtsAttprevc, strMapsWhereLeads, ckLeadOrd.Checked, ckLeadInso.Checked) Then Return False

            ' Joins the technician codes, each passed through CStrSQL, with commas; the trailing
            ' comma is cut below. With no technicians dttUsersColor stays empty, and every user
            ' and colour slot then comes out as "".
            For Each drT As DataRow In CType(liTecnici.DataSource, DataTable).Rows
                sAssoc += CStrSQL(drT("cod").ToString) + ","
            Next
            If sAssoc.Length > 0 Then
                sAssoc = sAssoc.Substring(0, sAssoc.Length - 1)
                oCleGser.GetUsersColor(sAssoc, dttUsersColor)
            End If

            ' Select returns a snapshot array, so rows can be deleted while looping over it;
            ' unconfirmed activities are dropped unless the checkbox asks for them.
            If Not ckAttNonConf.Checked Then
                For Each drT As DataRow In dtsAttprevc.Tables("DATI").Select("ap_confermato = 'N'")
                    drT.Delete()
                Next
            End If

            ' "S" keeps only activities whose main operator code ap_opinc is set, and "N" keeps
            ' only those where it is zero. Any other combo value keeps all of them; slots 1–8 are
            ' not looked at here.
            If cbAttAssegn.SelectedValue = "S" Then
                For Each drT As DataRow In dtsAttprevc.Tables("DATI").Select("ap_opinc = 0")
                    drT.Delete()
                Next
            End If
            If cbAttAssegn.SelectedValue = "N" Then
                For Each drT As DataRow In dtsAttprevc.Tables("DATI").Select("ap_opinc <> 0")
                    drT.Delete()
                Next
            End If

            ' Commits the deletions so they physically leave Rows; reading fields of a row still
            ' marked Deleted in the loop below would throw.
            dtsAttprevc.Tables("DATI").AcceptChanges()

            ' cod copies ap_codattp and is what the list selection is matched on (see
            ' cmdAttApri_Click and ceMaps_Job_Click); val holds the three-line text built below.
            dtsAttprevc.Tables("DATI").Columns.Add("cod", GetType(Integer))
            dtsAttprevc.Tables("DATI").Columns.Add("val", GetType(String))

            ' The map jobs are rebuilt from scratch on every call, in the same order as the
            ' filtered activity rows.
            ceMaps.dttJobs.Clear()

            For Each DRT As DataRow In dtsAttprevc.Tables("DATI").Rows

                DRT("cod") = DRT("ap_codattp")

                ' For example, lead "Client X", call 120 and activity 45 give "Client X (120.45)",
                ' then the call description and the subject, each on its own line indented by
                ' three spaces.
                DRT("val") = NTSCStr(DRT("ap_descodlead")) + " (" + NTSCStr(DRT("ap_codchia")) + "." + NTSCStr(DRT("ap_codattp")) + ") " + vbCrLf + _
                             "   " + NTSCStr(DRT("ap_descodchia")) + vbCrLf + _
                             "   " + NTSCStr(DRT("ap_oggetto"))

                ceMaps.dttJobs.Rows.Add(ceMaps.dttJobs.NewRow)
                With ceMaps.dttJobs.Rows(ceMaps.dttJobs.Rows.Count - 1)

                    ' Location precedence: an explicit ap_luogo first; otherwise "lat:..;lon:.."
                    ' when a latitude is present (the longitude is not checked); otherwise
                    ' "address city(prov)".
                    If NTSCStr(DRT("ap_luogo")).Trim <> "" Then
                        strLuogo = NTSCStr(DRT("ap_luogo"))
                    ElseIf NTSCStr(DRT("le_latitud")).Trim <> "" Then
                        strLuogo = "lat:" + NTSCStr(DRT("le_latitud")) + ";lon:" + NTSCStr(DRT("le_longitud"))
                    Else
                        strLuogo = NTSCStr(DRT("le_indir")) + " " + NTSCStr(DRT("le_citta")) + "(" + NTSCStr(DRT("le_prov")) + ")"

                    End If

                    ' "2" maps to ALTA and "1" to Normale; anything else, including an empty
                    ' value, falls to bassa.
                    Select Case NTSCStr(DRT("op_prior"))
                        Case "2"
                            strPrior = "ALTA"
                        Case "1"
                            strPrior = "Normale"
                        Case Else
                            strPrior = "bassa"
                    End Select

                    ' Starts from the main operator's description and appends ", name" for each
                    ' slot 1–8 whose code is non-zero. Example: main "Tech A" plus slot 3 "Tech B"
                    ' gives "Tech A, Tech B". If the main description is empty but slot 1 is set,
                    ' the text begins with ", ".
                    strOpInc = NTSCStr(DRT("ap_desopinc"))
                    For nCnt = 1 To 8
                        If NTSCInt(DRT("ap_opinc" + nCnt.ToString)) <> 0 Then
                            strOpInc += ", " + NTSCStr(DRT("ap_desopinc" + nCnt.ToString))
                        End If
                    Next

                    .Item("xx_key") = NTSCStr(DRT("ap_codattp"))
                    .Item("xx_tooltip") = VisualizzaAttivita_CompilaTooltip(DRT, strOpInc, strLuogo)
                    .Item("xx_descr") = VisualizzaAttivita_CompilaDescr(DRT, strOpInc, strLuogo, strPrior)
                    .Item("xx_luogo") = strLuogo
                    .Item("xx_dtscad") = NTSCDate(DRT("ap_dataprev"))
                    .Item("xx_prior") = strPrior
                    .Item("xx_confermata") = NTSCStr(DRT("ap_confermato"))
                    ' Derived from the operator text, not from ap_opinc, so it can disagree with
                    ' the combo filter above when a slot code is set but its description is blank.
                    .Item("xx_assegn") = IIf(strOpInc.Trim <> "", "S", "N").ToString
                    .Item("xx_ordin") = NTSCStr(DRT("xx_ord"))
                    .Item("xx_insolu") = NTSCInt(DRT("xx_inso"))
                    ' Nine user/colour pairs: suffix "" is the main operator, then slots 1 to 8,
                    ' each looked up in dttUsersColor.
                    .Item("xx_user") = VisualizzaAttivita_AssegnaUser(DRT, "", dttUsersColor)
                    .Item("xx_user1") = VisualizzaAttivita_AssegnaUser(DRT, "1", dttUsersColor)
                    .Item("xx_user2") = VisualizzaAttivita_AssegnaUser(DRT, "2", dttUsersColor)
                    .Item("xx_user3") = VisualizzaAttivita_AssegnaUser(DRT, "3", dttUsersColor)
                    .Item("xx_user4") = VisualizzaAttivita_AssegnaUser(DRT, "4", dttUsersColor)
                    .Item("xx_user5") = VisualizzaAttivita_AssegnaUser(DRT, "5", dttUsersColor)
                    .Item("xx_user6") = VisualizzaAttivita_AssegnaUser(DRT, "6", dttUsersColor)
                    .Item("xx_user7") = VisualizzaAttivita_AssegnaUser(DRT, "7", dttUsersColor)
                    .Item("xx_user8") = VisualizzaAttivita_AssegnaUser(DRT, "8", dttUsersColor)
                    .Item("xx_color") = VisualizzaAttivita_AssegnaColore(DRT, "", dttUsersColor)
                    .Item("xx_color1") = VisualizzaAttivita_AssegnaColore(DRT, "1", dttUsersColor)
                    .Item("xx_color2") = VisualizzaAttivita_AssegnaColore(DRT, "2", dttUsersColor)
                    .Item("xx_color3") = VisualizzaAttivita_AssegnaColore(DRT, "3", dttUsersColor)
                    .Item("xx_color4") = VisualizzaAttivita_AssegnaColore(DRT, "4", dttUsersColor)
                    .Item("xx_color5") = VisualizzaAttivita_AssegnaColore(DRT, "5", dttUsersColor)
                    .Item("xx_color6") = VisualizzaAttivita_AssegnaColore(DRT, "6", dttUsersColor)
                    .Item("xx_color7") = VisualizzaAttivita_AssegnaColore(DRT, "7", dttUsersColor)
                    .Item("xx_color8") = VisualizzaAttivita_AssegnaColore(DRT, "8", dttUsersColor)
                End With

            Next
            ceMaps.dttJobs.AcceptChanges()


            ' Setting the flag before binding makes the SelectedValueChanged events raised by
            ' rebinding return early instead of recentring the map.
            bInVisualizzaAttivita = True
            liAttprevc.DataSource = dtsAttprevc.Tables("DATI")
            ceMaps.ShowJobsPosition()
            If ckTecVis.Checked Then
                VisualizzaPosizTecnici(False)
            End If

            Return True
        Catch ex As Exception
            Dim strRet As String
            strRet = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            bInVisualizzaAttivita = False
            Me.Cursor = Cursors.Default
        End Try


    End Function
    ''' <summary>
    ''' Six lines: lead, activity type, call, subject, "Scad:" with the planned date, and the
    ''' technicians text. If building the text throws, the error is reported and "" is returned.
    ''' </summary>
    Public Overridable Function VisualizzaAttivita_CompilaTooltip(ByRef dtrT As DataRow, ByVal strTecnici As String, _
                                                                  ByVal strLuogo As String) As String
        Dim strRet As String = ""

        Try
            strRet = NTSCStr(dtrT("ap_descodlead")) + vbCrLf + _
                     NTSCStr(dtrT("ap_descodtaco")) + vbCrLf + _
                     NTSCStr(dtrT("ap_descodchia")) + vbCrLf + _
                     NTSCStr(dtrT("ap_oggetto")) + vbCrLf + _
                     "Scad: " + NTSCDate(dtrT("ap_dataprev")).ToShortDateString + vbCrLf + _
                     strTecnici
        Catch ex As Exception
            Dim strRet2 As String
            strRet2 = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        Return strRet

    End Function

    ''' <summary>
    ''' The final line "*Chiamata: &lt;call&gt;, attività &lt;activity&gt;*" is the exact marker
    ''' ceMaps_Job_Click searches for. Changing its wording, spacing or asterisks stops map clicks
    ''' from finding the activity. The duration comes from one GetDurataAttprevcd call per activity.
    ''' </summary>
    Public Overridable Function VisualizzaAttivita_CompilaDescr(ByRef dtrT As DataRow, ByVal strTecnici As String, _
                                                                ByVal strLuogo As String, _
                                                                ByVal strPrior As String) As String
        Dim strRet As String = ""

        Try
            strRet = NTSCStr(dtrT("ap_descodlead")) + " - " + NTSCStr(dtrT("le_indir")) + ", " + NTSCStr(dtrT("le_citta")) + "(" + NTSCStr(dtrT("le_prov")) + ") tel. " + NTSCStr(dtrT("le_telef")) + " - cell. " + NTSCStr(dtrT("le_cell")) + vbCrLf + _
                     "Luogo intervento: " + strLuogo + vbCrLf + _
                     "Attività: " + NTSCStr(dtrT("ap_descodtaco")) + " - " + NTSCStr(dtrT("ap_descodchia")) + " - " + NTSCStr(dtrT("ap_oggetto")) + _
                     " - Art. " + NTSCStr(dtrT("ap_codart")) + vbCrLf + _
                     "Data/ora prevista: " + NTSCDate(dtrT("ap_dataprev")).ToShortDateString + " " + NTSCStr(dtrT("ap_oraprev")) + _
                     ",          durata " & oCleGser.GetDurataAttprevcd(NTSCInt(dtrT("ap_codattp"))) & _
                     "       priorità " + strPrior + _
                     "  confermata: " + NTSCStr(dtrT("ap_confermato")) + vbCrLf + _
                     "Tecnici: " + strTecnici + vbCrLf + _
                     "Note: " + NTSCStr(dtrT("ap_note")) + vbCrLf + _
                     "*Chiamata: " + NTSCStr(dtrT("ap_codchia")) + ", attività " + NTSCStr(dtrT("ap_codattp")) + "*"

        Catch ex As Exception
            Dim strRet2 As String
            strRet2 = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try


        Return strRet

    End Function

    ''' <summary>
    ''' strN picks the slot column: "" reads ap_opinc, "1".."8" read ap_opinc1..ap_opinc8. Returns
    ''' "" when the colour table is empty, the slot code is zero, no og_progr matches, or the
    ''' matched tb_color is "*"; otherwise returns the first match's tb_color.
    ''' </summary>
    Public Overridable Function VisualizzaAttivita_AssegnaColore(ByRef dtrT As DataRow, ByVal strN As String, _
                                                                 ByRef dttUsersColor As DataTable) As String
        Dim drT() As DataRow = Nothing
        Dim strColor As String = ""

        Try

            If dttUsersColor.Rows.Count = 0 Then
                strColor = ""
                Exit Try
            End If
            If NTSCInt(dtrT("ap_opinc" + strN)) = 0 Then
                strColor = ""
                Exit Try
            End If

            ' The slot value is converted to an integer before it is put into the filter, so no
            ' quoting is needed.
            drT = dttUsersColor.Select("og_progr = " & NTSCInt(dtrT("ap_opinc" + strN)))
            If drT.Length > 0 Then
                If NTSCStr(drT(0)("tb_color")) <> "*" Then
                    strColor = NTSCStr(drT(0)("tb_color"))
                    Exit Try
                End If
            End If
            strColor = ""
        Catch ex As Exception
            Dim strRet2 As String
            strRet2 = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        Return strColor
    End Function

    ''' <summary>
    ''' Same slot lookup as VisualizzaAttivita_AssegnaColore, but it returns the first match's
    ''' og_coperat, with no "*" exclusion. It returns "" for an empty table, a zero slot or no
    ''' match.
    ''' </summary>
    Public Overridable Function VisualizzaAttivita_AssegnaUser(ByRef dtrT As DataRow, ByVal strN As String, _
                                                               ByRef dttUsersColor As DataTable) As String
        Dim drT() As DataRow = Nothing
        Dim strRet As String = ""

        Try
            If dttUsersColor.Rows.Count = 0 Then
                strRet = ""
                Exit Try
            End If

            If NTSCInt(dtrT("ap_opinc" + strN)) = 0 Then
                strRet = ""
                Exit Try
            End If

            drT = dttUsersColor.Select("og_progr = " & NTSCInt(dtrT("ap_opinc" + strN)))

            If drT.Length > 0 Then
                strRet = NTSCStr(drT(0)("og_coperat"))
                Exit Try
            End If
            strRet = ""
        Catch ex As Exception
            Dim strRet2 As String
            strRet2 = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try


        Return strRet
    End Function

    ''' <summary>
    ''' Recentres the map on the first selected entry. The selected index is used directly as a row
    ''' index in the bound table, so list order must match table row order.
    ''' </summary>
    Public Overridable Sub liAttprevc_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles liAttprevc.SelectedValueChanged
        Try
            If NTSInFormLoad Then
                Exit Sub
            End If

            If tsGser.SelectedTabPage.Name <> "NtsTabPage3" Then
                Exit Sub
            End If

            If liAttprevc.DataSource Is Nothing Then Exit Sub


            If bInVisualizzaAttivita Then
                'Siamo in fase di caricamento: ritorniamo senza fare nulla
                Exit Sub
            End If

            If liAttprevc.SelectedIndices.Count > 0 Then
                ceMaps.CentraCartinaSuJob(NTSCStr(CType(liAttprevc.DataSource, DataTable).Rows(liAttprevc.SelectedIndices(0))("ap_codattp")))
            End If

        Catch ex As Exception
            Dim strRet As String
            strRet = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Only left clicks are handled. Trace for "...*Chiamata: 120, attività 45*": IndexOf finds the
    ''' asterisk, and +10 lands on the space after the colon. The next "*" ends the span, and Trim
    ''' gives "120, attività 45". Removing " attività " leaves "120,45", which splits into 120 and
    ''' 45.
    ''' </summary>
    Public Overridable Sub ceMaps_Job_Click(ByVal sender As System.Object, ByRef e As SytaVan.NTSEventArgs)
        Dim nPos1 As Integer = 0
        Dim cCodchia As Integer = 0
        Dim cCodattp As Integer = 0
        Dim nPos2 As Integer = 0
        Dim strCodaxx As String = ""

        Try
            If e.TipoEvento <> "CLICK_SX" Then
                Exit Sub
            End If

            nPos1 = e.Message.IndexOf("*Chiamata: ")
            If nPos1 = -1 Then
                Exit Sub
            Else
                nPos1 = nPos1 + 10
            End If

            nPos2 = e.Message.IndexOf("*", nPos1)
            If nPos2 = -1 Then
                Exit Sub
            Else
                strCodaxx = e.Message.Substring(nPos1, nPos2 - nPos1).Trim.Replace(" attività ", "")
                ' Without the comma the split below would have no second element, so the click is
                ' ignored.
                If Not strCodaxx.Contains(",") Then
                    Exit Sub
                End If

                cCodchia = NTSCInt(strCodaxx.Split(","c)(0))
                cCodattp = NTSCInt(strCodaxx.Split(","c)(1))

                If liAttprevc.DataSource Is Nothing Then Exit Sub
                ' Matching uses the activity code only. The flag is set before each assignment so
                ' the selection handler does not recentre the map on a job the user just clicked;
                ' Finally clears it.
                For Each dr As DataRow In CType(liAttprevc.DataSource, DataTable).Select("ap_codattp = " + cCodattp.ToString)
                    bInVisualizzaAttivita = True
                    liAttprevc.SelectedValue = NTSCStr(dr("cod"))
                Next
            End If
        Catch ex As Exception
            Dim strRet As String
            strRet = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            bInVisualizzaAttivita = False
        End Try
    End Sub

    ''' <summary>
    ''' The parameter is "APAP;", nine zeros, then the call and activity codes, each left-padded to
    ''' nine digits and separated by ";". For example call 120 and activity 45 give
    ''' "APAP;000000000;000000120;000000045;". Strings.Right keeps only the last nine characters.
    ''' Only the first matching row is used; if none matches, RunChild still runs with the parameter
    ''' object as created.
    ''' </summary>
    Public Overridable Sub cmdAttApri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAttApri.Click
        Dim cmdParam As New CLE__CLDP
        Dim strNewCnt As String = ""

        Try
            If liAttprevc.SelectedIndex = -1 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130573253136479212, "Posizionarsi nella lista sull'attività da aprire"))
                Exit Sub
            End If

            For Each drT As DataRow In CType(liAttprevc.DataSource, DataTable).Select("cod = " & NTSCInt(liAttprevc.SelectedValue))
                cmdParam.strParam = "APAP;" + "".PadLeft(9, "0"c) + ";" + Strings.Right("".PadLeft(9, "0"c) + drT("ap_codchia").ToString, 9) + ";" + Strings.Right("".PadLeft(9, "0"c) + drT("ap_codattp").ToString, 9) + ";"
                Exit For
            Next

            ' Opens the call management form as a child, passing the built parameter so it goes to
            ' that call and activity.
            oMenu.RunChild("SytaVan", "FRMCSGCHI", oApp.Tr(Me, 129743057616568092, "Gestione Chiamate"), DittaCorrente, "", "BNCSGCHI", cmdParam, "", True, False)

        Catch ex As Exception
            Dim strRet As String
            strRet = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' The planning dialog shares this form's oCleGser (set before Init) and gets the selected
    ''' value, which is the cod column and so the activity code, as nCodattp before ShowDialog. It
    ''' is disposed in Finally whether or not an error occurred.
    ''' </summary>
    Public Overridable Sub cmdAttPianifica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAttPianifica.Click
        Dim oPianificazione As FRMCSPIAN = Nothing

        Try
            If liAttprevc.SelectedIndex = -1 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130572522630409419, "Posizionarsi nella lista sull'attività da pianificare"))
                Exit Sub
            End If
            oPianificazione = CType(NTSNewFormModal("FRMCSPIAN"), FRMCSPIAN)
            oPianificazione.oCleGser = oCleGser
            oPianificazione.Init(oMenu, Nothing, DittaCorrente, Nothing)

            oPianificazione.nCodattp = NTSCInt(liAttprevc.SelectedValue)

            oPianificazione.ShowDialog()

        Catch ex As Exception
            Dim strRet As String
            strRet = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If Not oPianificazione Is Nothing Then oPianificazione.Dispose()
            oPianificazione = Nothing
        End Try

    End Sub

End Class
