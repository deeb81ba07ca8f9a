' Fills the form's detail area from the current row of one of four grids: a call row from grvChi1
' or grvChia, a lead row from grvLead, or an offer row from grvToff. The call routines write the
' call code into edCodchia and lbChiamata. They also build a multi-line summary for edChiamata
' from the call's type, subject, status and notes. The lead-based routines write edCodlead and
' then call CompilaBoxLeadOrganig and CheckOfferteAperte(True), in that order. The lead and call
' selections are kept consistent by resetting the other grid's filter through
' cmdAzzeraFiltroLead_Click or cmdAzzeraFiltroChiamata_Click, and errors are passed to GestError
' instead of reaching the caller.
Imports SytaVan.CLN__STD

Partial Public Class FRMCSGSER
    Inherits FRM__CHIL

#Disable Warning BC42105 ' Impossibile eseguire la conversione da un valore di funzione in "Void"
#Disable Warning BC42106 ' Impossibile eseguire la conversione da un valore di funzione in "Object"
#Disable Warning BC42016 ' Conversione implicita da 'Object' a 'Double'.


#Enable Warning BC42016 ' Conversione implicita da 'Object' a 'Double'.
#Enable Warning BC42106 ' Impossibile eseguire la conversione da un valore di funzione in "Object"
#Enable Warning BC42105 ' Impossibile eseguire la conversione da un valore di funzione in "Void"

    ''' <summary>
    ''' Shows the call selected in grvChi1: it resets the lead filter, loads the call's lead into
    ''' the lead box, and fills the call id, code and summary. When bNoDatiChimata is True the
    ''' summary is still built, but edChiamata stays empty because it was cleared just before.
    ''' </summary>
    Public Overridable Sub DatiChiamata_1(ByVal bNoDatiChimata As Boolean)
        Dim nI As Integer = 0
        Dim strCodTipoChia As String = ""
        Dim strOggetto As String = ""
        Dim strNote As String = ""
        Dim strStatus As String
        Dim dtChia As New DataTable

        Try

            ' Both guards leave before anything on the form changes. Me.Refresh sits at the end of
            ' the Try, so it is skipped on these early exits.
            If pnGrid.Visible = False Then Exit Sub
            If dsDati.Tables("DATI").Rows.Count = 0 Then Exit Sub

            'Resetto il filtro dei Lead trovati, se vi era qualcosa.
            Call cmdAzzeraFiltroLead_Click(Me, Nothing)

            'Imposto il Codice dell'utente, in modo da visualizzare il RagSoc....
            edCodlead.Text = NTSCStr(grvChi1.NTSGetCurrentDataRow()("op1_codlead"))

            'Carico BoxLead
            Me.CompilaBoxLeadOrganig(NTSCInt(edCodlead.Text))
            'Verifico se è abilitato il Bott. Offerte Aperte
            Me.CheckOfferteAperte(True)

            'Visualizzo il numero della chiamata
            lbChiamata.Text = oApp.Tr(Me, 129815411770097657, "ID CHIAMATA --> " & "'|" & NTSCStr(grvChi1.NTSGetCurrentDataRow()("op1_codchia")) & "|'")

            'Imposto il codice chiamata cliccato...
            edCodchia.Text = NTSCStr(grvChi1.NTSGetCurrentDataRow()("op1_codchia"))

            'Compilo i dati della chiamata...
            edChiamata.Text = "" : strCodTipoChia = ""
            ' The layout is "Tipo: code[ description]", a line break, an optional "Oggetto: ..."
            ' line, then "Status: " with a label and a break, then an optional "Note: ..." with no
            ' trailing break. With the default texts, type "T1" with description "Desc", an empty
            ' subject, status "C" and an empty note give "Tipo: T1 Desc" & vbCrLf & "Status:
            ' Chiuso con successo" & vbCrLf.
            strCodTipoChia = oApp.Tr(Me, 129815411802236329, "Tipo: ") & NTSCStr(grvChi1.NTSGetCurrentDataRow()("op1_codtchi"))
            ' The description is appended untrimmed, while the subject and note are trimmed. A
            ' value that is empty after trimming is skipped entirely.
            If NTSCStr(grvChi1.NTSGetCurrentDataRow()("op1_descodtchi")).Trim <> "" Then strCodTipoChia = strCodTipoChia & " " & NTSCStr(grvChi1.NTSGetCurrentDataRow()("op1_descodtchi"))
            strCodTipoChia = strCodTipoChia & vbCrLf
            If NTSCStr(grvChi1.NTSGetCurrentDataRow()("op1_oggetto")).Trim <> "" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815411827744141, "Oggetto: ") & NTSCStr(grvChi1.NTSGetCurrentDataRow()("op1_oggetto")).Trim & vbCrLf
            strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815411853613282, "Status: ")
            ' Each of the twelve letters D, A, O, S, C, Z, E, H, I, Q, R, B adds one label. Any
            ' other code leaves "Status: " without a label, but the line break below is still
            ' added.
            strStatus = NTSCStr(grvChi1.NTSGetCurrentDataRow()("op1_status"))
            If strStatus = "D" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815411907246094, "Da verificare")
            If strStatus = "A" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815411925810547, "Aperto/da trattare")
            If strStatus = "O" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815411942998047, "Sospeso in attesa di risposta")
            If strStatus = "S" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815411959746094, "Sospeso/da riprendere")
            If strStatus = "C" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815411977519532, "Chiuso con successo")
            If strStatus = "Z" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815411994462891, "Chiuso/non riparato")
            If strStatus = "E" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815412010996094, "In esecuzione")
            If strStatus = "H" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815412027753907, "In attesa di ricevimento apparecchio")
            If strStatus = "I" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815412045390625, "In attesa di spedizione apparecchio")
            If strStatus = "Q" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815412061816407, "Ordinare ricambi")
            If strStatus = "R" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815412079697266, "In attesa di ricambi")
            If strStatus = "B" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815412096318360, "Altro")
            strCodTipoChia = strCodTipoChia & vbCrLf
            If NTSCStr(grvChi1.NTSGetCurrentDataRow()("op1_note")).Trim <> "" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815412126679688, "Note: ") & NTSCStr(grvChi1.NTSGetCurrentDataRow()("op1_note")).Trim

            ' Placing this test after the full string is built keeps every row read above, even
            ' when the summary is not displayed.
            If bNoDatiChimata = False Then edChiamata.Text = strCodTipoChia

            GctlSetVisEnab(tlbApriLead, False)
            GctlSetVisEnab(tlbApriChiamata, False)
            ' nI starts at 0 and is not changed in this routine, so only the Else branch runs and
            ' tlbDatiCliente is disabled directly.
            If nI <> 0 Then
                GctlSetVisEnab(tlbDatiCliente, False)
            Else
                tlbDatiCliente.Enabled = False
            End If

            Me.Refresh()

        Catch ex As Exception
            ' The exception goes to GestError together with the form, oApp.InfoError and
            ' oApp.ErrorLogFile, and the routine then ends normally. Fields already written before
            ' the failure keep their new values.
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            ' dtChia is never filled here. Clearing and disposing it in Finally runs on every
            ' exit, including the two guard exits.
            dtChia.Clear()
            dtChia.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Builds the same summary as DatiChiamata_1 from the current grvChia row and its op_ columns.
    ''' It has no visibility or row-count guard, does not touch the lead box or the filters, always
    ''' overwrites edChiamata, and does not refresh the form.
    ''' </summary>
    Public Overridable Sub DatiChiamataDaOfferta()
        Dim strCodTipoChia As String = ""
        Dim strStatus As String

        Try
            'Visualizzo il numero della chiamata
            lbChiamata.Text = oApp.Tr(Me, 129823464337343750, "ID CHIAMATA --> " & "'|" & NTSCStr(grvChia.NTSGetCurrentDataRow()("op_codchia")) & "|'")

            'Imposto il codice chiamata cliccato...
            edCodchia.Text = NTSCStr(grvChia.NTSGetCurrentDataRow()("op_codchia"))

            'Compilo i dati della chiamata...
            edChiamata.Text = "" : strCodTipoChia = ""
            strCodTipoChia = oApp.Tr(Me, 129823464367041015, "Tipo: ") & NTSCStr(grvChia.NTSGetCurrentDataRow()("op_codtchi"))
            If NTSCStr(grvChia.NTSGetCurrentDataRow()("op_descodtchi")).Trim <> "" Then strCodTipoChia = strCodTipoChia & " " & NTSCStr(grvChia.NTSGetCurrentDataRow()("op_descodtchi"))
            strCodTipoChia = strCodTipoChia & vbCrLf
            If NTSCStr(grvChia.NTSGetCurrentDataRow()("op_oggetto")).Trim <> "" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464402832031, "Oggetto: ") & NTSCStr(grvChia.NTSGetCurrentDataRow()("op_oggetto")).Trim & vbCrLf
            strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464446406250, "Status: ")
            ' The status letters and labels match DatiChiamata_1; an unknown code again leaves the
            ' label blank.
            strStatus = NTSCStr(grvChia.NTSGetCurrentDataRow()("op_status"))
            If strStatus = "D" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464475029297, "Da verificare")
            If strStatus = "A" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464491103515, "Aperto/da trattare")
            If strStatus = "O" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464506113281, "Sospeso in attesa di risposta")
            If strStatus = "S" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464521191406, "Sospeso/da riprendere")
            If strStatus = "C" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464535605469, "Chiuso con successo")
            If strStatus = "Z" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464554326172, "Chiuso/non riparato")
            If strStatus = "E" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464569697265, "In esecuzione")
            If strStatus = "H" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464585654297, "In attesa di ricevimento apparecchio")
            If strStatus = "I" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464601660156, "In attesa di spedizione apparecchio")
            If strStatus = "Q" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464618564453, "Ordinare ricambi")
            If strStatus = "R" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464634990234, "In attesa di ricambi")
            If strStatus = "B" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464650507812, "Altro")
            strCodTipoChia = strCodTipoChia & vbCrLf
            If NTSCStr(grvChia.NTSGetCurrentDataRow()("op_note")).Trim <> "" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129823464270400390, "Note: ") & NTSCStr(grvChia.NTSGetCurrentDataRow()("op_note")).Trim
            edChiamata.Text = strCodTipoChia

        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub


    ''' <summary>
    ''' Shows the lead selected in grvLead. The call code in edCodchia is kept unless the lookup
    ''' below finds that it does not belong to this lead, in which case the call filter is reset.
    ''' </summary>
    Public Overridable Sub DatiLead()
        Dim dtDatiLead As New DataTable
        Dim nCodLead As String = ""
        Dim strDescr As String = ""

        Try
            If pnGrid.Visible = False Then Exit Sub
            If dsDati.Tables("DATI").Rows.Count = 0 Then Exit Sub

            'Imposto il Codice del lead, in modo da visualizzare il RagSoc. Non cambio il codice Chiamata
            edCodlead.Text = NTSCStr(grvLead.NTSGetCurrentDataRow()("le_codlead"))
            ' edLead and the Offerte Aperte button are reset before CompilaBoxLeadOrganig and
            ' CheckOfferteAperte run. This way the previous lead's state is not carried over when
            ' those calls leave them unchanged.
            edLead.Text = ""
            Me.cmdOfferteAperte.Enabled = False

            'Carico BoxLead
            Me.CompilaBoxLeadOrganig(NTSCInt(edCodlead.Text))
            'Verifico se è abilitato il Bott. Offerte Aperte
            Me.CheckOfferteAperte(True)

            'Disabilito la voce per aprire i dati dei clienti
            GctlSetVisEnab(tlbApriLead, False)
            tlbDatiCliente.Enabled = False

            'Compilo ed abilito la voce per aprire il cliente
            If oMenu.ValCodiceDb(edCodlead.Text, DittaCorrente, "LEADS", "N", "", dtDatiLead, "", "", "") Then
                If NTSCInt(dtDatiLead.Rows(0)("le_conto")) <> 0 Then GctlSetVisEnab(tlbDatiCliente, False)
            End If

            'Verifico se il leque selezionato non corrisponda alla chiamata caricata....
            If edCodchia.Text <> "" Then
                If oCleGser.RitornaChiamataDaLead(NTSCInt(edCodchia.Text), NTSCInt(edCodlead.Text)) = False Then
                    Call cmdAzzeraFiltroChiamata_Click(Me, Nothing)
                End If
            End If

            Me.Refresh()

        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            ' dtDatiLead is cleared and disposed on every exit, whether through the guards, normal
            ' completion or an error.
            dtDatiLead.Clear()
            dtDatiLead.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Shows the offer selected in grvToff: always its lead, and also its linked call unless
    ''' bSoloDatiLead is True. The call details come from a fresh RitornaChiamata lookup, not from
    ''' grid columns.
    ''' </summary>
    Public Overridable Sub DatiOfferte(ByVal bSoloDatiLead As Boolean)
        Dim nI As Integer = 0
        Dim strCodTipoChia As String = ""
        Dim strOggetto As String = ""
        Dim strNote As String = ""
        Dim strStatus As String
        Dim dtChia As New DataTable
        Dim dr As DataRow

        Try
            ' Me.Refresh sits in Finally, so these exits and every later Exit Sub still refresh
            ' the form.
            If pnGrid.Visible = False Then Exit Sub
            If dsDati.Tables("DATI").Rows.Count = 0 Then Exit Sub

            'Resetto il filtro dei Lead trovati, se vi era qualcosa.
            Call cmdAzzeraFiltroLead_Click(Me, Nothing)

            'Imposto il Codice del lead, in modo da visualizzare il RagSoc....
            edCodlead.Text = NTSCStr(grvToff.NTSGetCurrentDataRow()("td_codlead"))
            edLead.Text = ""
            Me.cmdOfferteAperte.Enabled = False

            ' An offer whose lead code converts to 0 stops here, after the lead filter reset and
            ' after edLead and cmdOfferteAperte were cleared. The call area and call filter are
            ' left as they were.
            If NTSCInt(edCodlead.Text) = 0 Then Exit Sub

            'Carico BoxLead
            Me.CompilaBoxLeadOrganig(NTSCInt(edCodlead.Text))
            'Verifico se è abilitato il Bott. Offerte Aperte
            Me.CheckOfferteAperte(True)

            GctlSetVisEnab(tlbApriLead, False)
            If nI <> 0 Then
                GctlSetVisEnab(tlbDatiCliente, False)
            Else
                tlbDatiCliente.Enabled = False
            End If

            'Se è richiesto di mostrare solo i dati del lead. Esco.
            If bSoloDatiLead Then Exit Sub

            'Resetto il filtro delle chiamate trovate, se vi era qualcosa.
            Call cmdAzzeraFiltroChiamata_Click(Me, Nothing)

            'Imposto il codice chiamata cliccato...
            edCodchia.Text = NTSCStr(grvToff.NTSGetCurrentDataRow()("td_codchia"))
            ' A stored call code of "0" is shown as an empty field rather than as zero.
            If edCodchia.Text = "0" Then edCodchia.Text = ""
            'imposto a vuoto il dato dell'offerte....
            edChiamata.Text = "" : strCodTipoChia = ""

            ' For an offer without a call, edChiamata stays empty while lbChiamata keeps its
            ' previous text. The call filter has already been reset above in either case.
            If NTSCInt(edCodchia.Text) <> 0 Then
                'Visualizzo il numero della chiamata
                lbChiamata.Text = oApp.Tr(Me, 129815712756904297, "ID CHIAMATA --> " & "'|" & edCodchia.Text & "|'")

                'Compilo i dati dell'offerte...
                If oCleGser.RitornaChiamata(NTSCInt(edCodchia.Text), dtChia) Then
                    ' Only row 0 of the lookup result is used. The description comes from
                    ' tb_destchi, and the subject, description and note are tested untrimmed,
                    ' unlike in the grid-based routines.
                    dr = dtChia.Rows(0)
                    strCodTipoChia = oApp.Tr(Me, 129815712792519532, "Tipo: ") & NTSCStr(dr("op_codtchi"))
                    If NTSCStr(dr("tb_destchi")) <> "" Then strCodTipoChia = strCodTipoChia & " " & NTSCStr(dr("tb_destchi"))
                    strCodTipoChia = strCodTipoChia & vbCrLf
                    If NTSCStr(dr("op_oggetto")) <> "" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815712822539063, "Oggetto: ") & NTSCStr(dr("op_oggetto")) & vbCrLf
                    strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815712854306641, "Status: ")
                    ' These are the same twelve letters in a different order. Only one can match,
                    ' so the order does not change the result.
                    strStatus = NTSCStr(dr("op_status"))
                    If strStatus = "A" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815712880644532, "Aperto/da trattare")
                    If strStatus = "O" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815712897031250, "Sospeso in attesa di risposta")
                    If strStatus = "S" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815712913300782, "Sospeso/da riprendere")
                    If strStatus = "C" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815712937783204, "Chiuso con successo")
                    If strStatus = "Z" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815712954892579, "Chiuso/non riparato")
                    If strStatus = "D" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815712969960938, "Da verificare")
                    If strStatus = "E" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815712985917969, "In esecuzione")
                    If strStatus = "H" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815713001591797, "In attesa di ricevimento apparecchio")
                    If strStatus = "I" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815713022675782, "In attesa di spedizione apparecchio")
                    If strStatus = "Q" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815713038164063, "Ordinare ricambi")
                    If strStatus = "R" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815713053505860, "In attesa di ricambi")
                    If strStatus = "B" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815713070097657, "Altro")
                    strCodTipoChia = strCodTipoChia & vbCrLf
                    If NTSCStr(dr("op_note")) <> "" Then strCodTipoChia = strCodTipoChia & oApp.Tr(Me, 129815713110507813, "Note: ") & NTSCStr(dr("op_note"))
                    edChiamata.Text = strCodTipoChia
                    dr = Nothing
                End If
                ' dtChia is cleared and disposed only inside this branch; when the offer has no
                ' linked call it is not disposed here.
                dtChia.Clear()
                dtChia.Dispose()
                ' This runs whether or not RitornaChiamata found the call.
                GctlSetVisEnab(tlbApriChiamata, False)
            End If

        Catch ex As Exception
            ' GestError receives the same arguments as in the other routines. The Finally block
            ' still refreshes the form after the error is handled.
            Dim strRis As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally
            Me.Refresh()

        End Try


    End Sub

End Class
