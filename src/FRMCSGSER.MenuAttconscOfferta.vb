Partial Public Class FRMCSGSER
    Inherits FRM__CHIL

#Region "Menu Attività eseguite"

    ''' <summary>
    ''' Loads the current executed-activity row into the active lead and call fields through
    ''' DatiAttconsc. With no focused row it only shows an error and changes nothing.
    ''' </summary>
    Public Overridable Sub tlbAttconscImposta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttconscImposta.ItemClick
        Try
            If grvAttc.NTSGetCurrentDataRow IsNot Nothing Then
                DatiAttconsc()
            Else
                oApp.MsgBoxErr(oApp.Tr(Me, 639028224000000101, "Posizionarsi prima su una riga di griglia"))
            End If
        Catch ex As Exception
            ' Every handler in this file sends its errors to CLN__STD.GestError with the form, the
            ' application's error info and its log file.
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbAttconscApriAttconsc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttconscApriAttconsc.ItemClick
        Try
            ' Opening is left to FileApri, which works from the form's current view and row, so
            ' this handler adds no check of its own.
            FileApri()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbAttconscNuovaAttconsc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttconscNuovaAttconsc.ItemClick
        Try
            ' A new executed activity is started with True. The lead and call fields are left as
            ' they are, so it follows whatever lead and call are active.
            GestioneAttconsc(True)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same lead rules as a new offer from a planned activity, with the executed activity's planned
    ''' activity passed on.
    ''' </summary>
    Public Overridable Sub tlbAttconscNuovaOfferta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttconscNuovaOfferta.ItemClick
        Try
            ' Three cases decide which lead the offer gets. With no active lead, the row's
            ' ac_codlead must be non-zero, and DatiAttconsc then takes the row data.
            If edCodlead.Text = "" Then
                If NTSCInt(grvAttc.NTSGetCurrentDataRow("ac_codlead")) = 0 Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 639028224000000102, "Attenzione!" + vbCrLf + "L'Attività della riga corrente non possiede un Lead valido." + vbCrLf + "Creazione Offerta non possibile."))
                    Exit Sub
                End If
                DatiAttconsc()
            Else
                ' A row lead different from edCodlead is ignored and the active lead wins. The
                ' warning appears only while bVisMsgBoxWarning is set, and the offer is created
                ' anyway.
                If NTSCInt(grvAttc.NTSGetCurrentDataRow("ac_codlead")) <> NTSCInt(edCodlead.Text) Then
                    If oCleGser.bVisMsgBoxWarning Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 639028224000000103, "Attenzione!" + vbCrLf + "Il Lead di riga ('|" + NTSCStr(grvAttc.NTSGetCurrentDataRow("ac_codlead")) + "|' - |" + NTSCStr(grvAttc.NTSGetCurrentDataRow("ac_descodlead")) + "|)" + vbCrLf +
                                                  "non è quello attualmente attivo ('|" + edCodlead.Text + "|')." + vbCrLf +
                                                  "Sarà pertanto usato il Lead attivo per la creazione di una nuova Offerta."))
                    End If
                Else
                    ' When the row has the same lead, its data is loaded only if no call is
                    ' active, so an active call is never replaced by the row's call.
                    If edCodchia.Text = "" Then
                        DatiAttconsc()
                    End If
                End If
            End If

            ' An empty call field becomes 0. For example, lead "7", no call and ac_codattp 30 give
            ' NuovaOfferta(7, 0, 30).
            NuovaOfferta(NTSCInt(edCodlead.Text), NTSCInt(IIf(edCodchia.Text <> "", NTSCInt(edCodchia.Text), 0)), NTSCInt(grvAttc.NTSGetCurrentDataRow("ac_codattp")))
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbAttconscOleLead_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttconscOleLead.ItemClick
        Try
            ' "R" passes only the row's lead, with call 0. The call variant below passes "Y" with
            ' both the lead and the call of the row.
            RecordOle("R", NTSCInt(grvAttc.NTSGetCurrentDataRow("ac_codlead")), 0)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbAttconscOleChiamate_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttconscOleChiamate.ItemClick
        Try
            RecordOle("Y", NTSCInt(grvAttc.NTSGetCurrentDataRow("ac_codlead")), NTSCInt(grvAttc.NTSGetCurrentDataRow("ac_codchia")))
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbAttconscVisualizzaLead_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttconscVisualizzaLead.ItemClick
        Try
            ' The view button is pressed first and its handler is run directly, with Nothing as
            ' event args. The filter handler then runs with tlbFiltri as sender, so it acts on the
            ' newly selected view.
            tlbVisLead.Down = True
            tlbVisLead_ItemClick(Me, Nothing)
            tlbFiltri_ItemClick(tlbFiltri, Nothing)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbAttconscVisualizzaChiamate_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttconscVisualizzaChiamate.ItemClick
        Try
            ' With no active lead, the row data is loaded first, so the existence check and the
            ' view below can use a lead taken from the row.
            If edCodlead.Text = "" Then DatiAttconsc()

            ' The existence check runs only when bSaltaFinestraFiltri is set. When it is clear,
            ' the view opens without checking.
            If oCleGser.bSaltaFinestraFiltri Then
                If Not oCleGser.CheckEsistenzaChiamate(NTSCInt(edCodlead.Text)) Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 639028224000000104, "Attenzione!" + vbCrLf + "Non esistono Chiamate relative al Lead attivo."))
                    Exit Sub
                End If
            End If

            ' bDaMenuPrincipale is False only while the view switches. The Finally block sets it
            ' back to True on every path, including the early exit above and errors.
            oCleGser.bDaMenuPrincipale = False
            tlbVisChiamate.Down = True
            tlbVisChiamate_ItemClick(Me, Nothing)
            tlbFiltri_ItemClick(tlbFiltri, Nothing)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            oCleGser.bDaMenuPrincipale = True
        End Try
    End Sub

    Public Overridable Sub tlbAttconscVisualizzaOfferte_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttconscVisualizzaOfferte.ItemClick
        Try
            ' VB's And evaluates both sides, so ac_codchia is read even when a lead is active. Row
            ' data is loaded only when no lead is active and the row is linked to a call.
            If edCodlead.Text = "" And NTSCInt(grvAttc.NTSGetCurrentDataRow("ac_codchia")) <> 0 Then DatiAttconsc()

            ' Without an active lead the check is skipped, and the offers view opens anyway.
            If oCleGser.bSaltaFinestraFiltri And edCodlead.Text <> "" Then
                ' The call argument is the call field's text, or 0 when it is empty, converted by
                ' NTSCInt. Lead 7 with no call checks offers for (7, 0).
                If Not oCleGser.CheckEsistenzaOfferte(NTSCInt(edCodlead.Text), NTSCInt(IIf(edCodchia.Text <> "", edCodchia.Text, 0))) Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 639028224000000105, "Attenzione!" + vbCrLf + "Non esistono Offerte relative ai Lead/Chiamata attivi."))
                    Exit Sub
                End If
            End If

            oCleGser.bDaMenuPrincipale = False
            tlbVisOfferte.Down = True
            tlbVisOfferte_ItemClick(Me, Nothing)
            tlbFiltri_ItemClick(tlbFiltri, Nothing)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            oCleGser.bDaMenuPrincipale = True
        End Try
    End Sub

#End Region

#Region "Menu Offerta"

    Public Overridable Sub tlbOffertaImposta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffertaImposta.ItemClick
        Try
            ' A focused offer row is required before anything is read from grvToff.
            If grvToff.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxErr(oApp.Tr(Me, 639028224000000201, "Posizionarsi prima su una riga di griglia"))
                Exit Sub
            End If

            ' Lead only, as the caption says.
            DatiOfferte(True)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbOffertaApriOfferta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffertaApriOfferta.ItemClick
        Try
            FileApri()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' With no active lead the offer's lead and call become active; the active call, else none, goes
    ''' with the new offer.
    ''' </summary>
    Public Overridable Sub tlbOffertaNuovaOfferta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffertaNuovaOfferta.ItemClick
        Try
            ' Unlike DatiLeadDaOfferta, this handler does not reject a row lead of 0. With a
            ' matching lead it also never loads the row's call.
            If edCodlead.Text = "" Then
                DatiOfferte(False)
            ElseIf NTSCInt(grvToff.NTSGetCurrentDataRow("td_codlead")) <> NTSCInt(edCodlead.Text) Then
                If oCleGser.bVisMsgBoxWarning Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 639028224000000202, "Attenzione!" + vbCrLf + "Il Lead di riga ('|" + NTSCStr(grvToff.NTSGetCurrentDataRow("td_codlead")) + "|' - |" + NTSCStr(grvToff.NTSGetCurrentDataRow("td_descodlead")) + "|)" + vbCrLf +
                                              "non è quello attualmente attivo ('|" + edCodlead.Text + "|')." + vbCrLf +
                                              "Sarà pertanto usato il Lead attivo per la creazione di una nuova Offerta."))
                End If
            End If

            ' No planned activity is passed from an offer row, so the third argument is 0.
            ' edCodlead and edCodchia are read after the row data may have been loaded above.
            NuovaOfferta(NTSCInt(edCodlead.Text), NTSCInt(IIf(edCodchia.Text <> "", NTSCInt(edCodchia.Text), 0)), 0)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbOffertaNuovaAttprevc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffertaNuovaAttprevc.ItemClick
        Try
            ' The text passed becomes the last line of the mismatched-lead warning. A False
            ' result, returned when no lead is usable or on an error, stops the handler before
            ' anything is created.
            If Not DatiLeadDaOfferta("Sarà pertanto usato il Lead attivo per la creazione di una nuova Attività da svolgere.") Then Exit Sub
            GestioneAttprevc(True)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbOffertaNuovaAttconsc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffertaNuovaAttconsc.ItemClick
        Try
            If Not DatiLeadDaOfferta("Sarà pertanto usato il Lead attivo per la creazione di una nuova Attività eseguita.") Then Exit Sub
            GestioneAttconsc(True)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' The lead rules of a new activity from an offer row, as from a planned activity row: with no
    ''' active lead the row must have one and its lead and call become active; with the same lead and
    ''' no active call the row's call becomes active; another lead only gives the warning. False when
    ''' the row has no lead to use.
    ''' </summary>
    Public Overridable Function DatiLeadDaOfferta(ByVal strUso As String) As Boolean
        Try
            If edCodlead.Text = "" Then
                If NTSCInt(grvToff.NTSGetCurrentDataRow("td_codlead")) = 0 Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 639028224000000203, "Attenzione!" + vbCrLf + "L'Offerta della riga corrente non possiede un Lead valido."))
                    Return False
                End If
                ' DatiOfferte(False) is reached in two branches: no active lead, or the same lead
                ' with no active call. In the second branch the lead stays as it is and the row's
                ' call is taken.
                DatiOfferte(False)
            ElseIf NTSCInt(grvToff.NTSGetCurrentDataRow("td_codlead")) <> NTSCInt(edCodlead.Text) Then
                If oCleGser.bVisMsgBoxWarning Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 639028224000000204, "Attenzione!" + vbCrLf + "Il Lead di riga ('|" + NTSCStr(grvToff.NTSGetCurrentDataRow("td_codlead")) + "|' - |" + NTSCStr(grvToff.NTSGetCurrentDataRow("td_descodlead")) + "|)" + vbCrLf +
                                              "non è quello attualmente attivo ('|" + edCodlead.Text + "|')." + vbCrLf + strUso))
                End If
            ElseIf edCodchia.Text = "" Then
                DatiOfferte(False)
            End If
            ' True is returned after the warning as well, because the active lead is still used.
            Return True
        Catch ex As Exception
            ' After an error the function leaves without a Return, so it yields Boolean's default
            ' False and the calling handler stops.
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    Public Overridable Sub tlbOffertaOle_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffertaOle.ItemClick
        Try
            ' The "!" branch reads the offer from the current row of grToff.
            RecordOle("!", 0, 0)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the document generated from, or linked to, the offer of the current row: the offers
    ''' program is handed the offer key as GestioneOfferte hands it, under DOCU.
    ''' </summary>
    Public Overridable Sub tlbOffertaDocumento_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffertaDocumento.ItemClick
        Try
            ' ChiaveOfferta reads the current row inside With, so an empty grid must exit here
            ' before it is called.
            If grvToff.NTSGetCurrentDataRow Is Nothing Then Exit Sub
            ' The parameter string is the action code followed by the offer key, here "DOCU;" and
            ' then the key. The same child program and class serve both the document action and
            ' the flow action.
            oMenu.RunChild("BSCRGSOF", "CLSCRGSOF", "Gestione Offerte", DittaCorrente, "", "", Nothing, "DOCU;" & ChiaveOfferta(), True, True)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the document-flow analysis of the offer of the current row, in the offers program, under
    ''' FLUS.
    ''' </summary>
    Public Overridable Sub tlbOffertaFlusso_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffertaFlusso.ItemClick
        Try
            If grvToff.NTSGetCurrentDataRow Is Nothing Then Exit Sub
            ' Only the action code differs from the document handler: "FLUS;" is put before the
            ' same key.
            oMenu.RunChild("BSCRGSOF", "CLSCRGSOF", "Gestione Offerte", DittaCorrente, "", "", Nothing, "FLUS;" & ChiaveOfferta(), True, True)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' The key of the current offer row as GestioneOfferte writes it: "anno(4);serie;numord(9);vers(9);".
    ''' </summary>
    Public Overridable Function ChiaveOfferta() As String
        With grvToff.NTSGetCurrentDataRow()
            ' Each numeric part is padded with zeros and cut to its rightmost digits by Right,
            ' while serie is passed unpadded. For example, anno 987 becomes "0987", and numord 15
            ' and vers 2 give "000000015;000000002;".
            Return Microsoft.VisualBasic.Right("".PadLeft(4, "0"c) & NTSCStr(.Item("td_anno")), 4) & ";" &
                   NTSCStr(.Item("td_serie")) & ";" &
                   Microsoft.VisualBasic.Right("".PadLeft(9, "0"c) & NTSCStr(.Item("td_numord")), 9) & ";" &
                   Microsoft.VisualBasic.Right("".PadLeft(9, "0"c) & NTSCStr(.Item("td_vers")), 9) & ";"
        End With
    End Function

    Public Overridable Sub tlbOffertaVisualizzaLead_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffertaVisualizzaLead.ItemClick
        Try
            ' This switches views the same way as the executed-activity menu. No lead is loaded
            ' from the row before the lead view opens.
            tlbVisLead.Down = True
            tlbVisLead_ItemClick(Me, Nothing)
            tlbFiltri_ItemClick(tlbFiltri, Nothing)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbOffertaVisualizzaChiamate_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffertaVisualizzaChiamate.ItemClick
        Try
            ' With no active lead, DatiOfferte(False) makes the row's lead and call active. By
            ' contrast, DatiOfferte(True) in Imposta sets the lead alone.
            If edCodlead.Text = "" Then DatiOfferte(False)

            If oCleGser.bSaltaFinestraFiltri Then
                ' Calls are checked by lead alone. The active call does not narrow this check.
                If Not oCleGser.CheckEsistenzaChiamate(NTSCInt(edCodlead.Text)) Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 639028224000000205, "Attenzione!" + vbCrLf + "Non esistono Chiamate relative al Lead attivo."))
                    Exit Sub
                End If
            End If

            ' The flag is reset to True in Finally on every path, including the early exit above
            ' and errors.
            oCleGser.bDaMenuPrincipale = False
            tlbVisChiamate.Down = True
            tlbVisChiamate_ItemClick(Me, Nothing)
            tlbFiltri_ItemClick(tlbFiltri, Nothing)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            oCleGser.bDaMenuPrincipale = True
        End Try
    End Sub

    Public Overridable Sub tlbOffertaVisualizzaAttprevc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffertaVisualizzaAttprevc.ItemClick
        Try
            If edCodlead.Text = "" Then DatiOfferte(False)

            If oCleGser.bSaltaFinestraFiltri Then
                ' Planned activities are checked against both the lead and the call, with "" as
                ' the third argument.
                If Not oCleGser.CheckEsistenzaAttprevc(NTSCInt(edCodlead.Text), NTSCInt(edCodchia.Text), "") Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 639028224000000206, "Attenzione!" + vbCrLf + "Non esistono Attività da svolgere relative ai Lead/Chiamata attivi."))
                    Exit Sub
                End If
            End If

            oCleGser.bDaMenuPrincipale = False
            ' Here too the button is set down before its handler is called directly, then the
            ' filter handler runs on the newly selected view.
            tlbVisAttprevc.Down = True
            tlbVisAttprevc_ItemClick(Me, Nothing)
            tlbFiltri_ItemClick(tlbFiltri, Nothing)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            oCleGser.bDaMenuPrincipale = True
        End Try
    End Sub

    Public Overridable Sub tlbOffertaVisualizzaAttconsc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOffertaVisualizzaAttconsc.ItemClick
        Try
            If edCodlead.Text = "" Then DatiOfferte(False)

            If oCleGser.bSaltaFinestraFiltri Then
                ' Executed activities are checked by lead alone, as calls are, so an active call
                ' does not restrict the check.
                If Not oCleGser.CheckEsistenzaAttconsc(NTSCInt(edCodlead.Text)) Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 639028224000000207, "Attenzione!" + vbCrLf + "Non esistono Attività eseguite relative al Lead attivo."))
                    Exit Sub
                End If
            End If

            oCleGser.bDaMenuPrincipale = False
            ' The button state is set before its handler runs, so the handler and the filter call
            ' that follows see the executed-activity view as the selected one.
            tlbVisAttconsc.Down = True
            tlbVisAttconsc_ItemClick(Me, Nothing)
            tlbFiltri_ItemClick(tlbFiltri, Nothing)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            oCleGser.bDaMenuPrincipale = True
        End Try
    End Sub

#End Region

End Class
