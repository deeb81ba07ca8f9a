' Handles three lead-maintenance tasks for the lead form: detecting unsaved edits by comparing the
' screen fields with the stored lead row, deciding whether the current lead may be deleted, and
' opening the organization-chart child form for the lead. All three read the lead code from
' edCodlead, and the first two also depend on the bNew and edConto state. GestioneOrganig calls
' Salva before opening FRMCSORGA, passes it the lead, account and destination codes, and reloads
' the organization data through ApriOrganig once the dialog closes.
Imports SytaVan.CLN__STD

Partial Public Class FRMCSLEAD
    Inherits FRM__CHIL

    ''' <summary>
    ''' Returns True at the first field that differs from the stored row, checking in the order
    ''' below. Returns False when every field matches, when the lead is not found, or when an
    ''' exception occurs, because the function then ends without a Return.
    ''' </summary>
    Public Function DatiLeadCambiati() As Boolean
        Dim sErr As String
        Dim dtLead As New Data.DataTable
        Dim dr As Data.DataRow

        Try
            ' A new lead has no stored row to compare against, so it always counts as changed.
            If bNew Then
                Return True
            End If

            If bEntratoInAnaext Then
                Return True
            End If

            ' Loads the lead whose code is in edCodlead into dtLead. If the lookup fails, the
            ' comparisons are skipped and the function returns False.
            If oMenu.ValCodiceDb(edCodlead.Text, DittaCorrente, "LEADS", "N", "", dtLead) Then
                dr = dtLead.Rows(0)

                ' Text fields are compared as strings against the database value after NTSCStr.
                If edTitolo.Text <> NTSCStr(dr("le_titolo")) Then Return True

                If edDescr1.Text <> NTSCStr(dr("le_descr1")) Then Return True
                If edDescr2.Text <> NTSCStr(dr("le_descr2")) Then Return True

                If edIndir.Text <> NTSCStr(dr("le_indir")) Then Return True
                If edCap.Text <> NTSCStr(dr("le_cap")) Then Return True
                If edCitta.Text <> NTSCStr(dr("le_citta")) Then Return True
                If edProv.Text <> NTSCStr(dr("le_prov")) Then Return True
                If edStato.Text <> NTSCStr(dr("le_stato")) Then Return True

                If edCodfis.Text <> NTSCStr(dr("le_codfis")) Then Return True
                If edPariva.Text <> NTSCStr(dr("le_pariva")) Then Return True

                If edSiglaric.Text <> NTSCStr(dr("le_siglaric")) Then Return True

                If edTelef.Text <> NTSCStr(dr("le_telef")) Then Return True
                If edFaxtlx.Text <> NTSCStr(dr("le_faxtlx")) Then Return True
                If edCell.Text <> NTSCStr(dr("le_cell")) Then Return True
                If edEmail.Text <> NTSCStr(dr("le_email")) Then Return True
                If cbUsaem.SelectedValue <> NTSCStr(dr("le_usaem")) Then Return True

                If edContatt.Text <> NTSCStr(dr("le_contatt")) Then Return True
                ' Flags are stored as "S" or "N". Any other stored value, such as an empty one,
                ' matches no Case, so that checkbox is never reported as changed.
                Select Case NTSCStr(dr("le_contattato"))
                    Case "S"
                        If Not ckContattato.Checked Then Return True
                    Case "N"
                        If ckContattato.Checked Then Return True
                End Select
                Select Case NTSCStr(dr("le_nonint"))
                    Case "S"
                        If Not ckNonint.Checked Then Return True
                    Case "N"
                        If ckNonint.Checked Then Return True
                End Select

                ' Numeric codes go through NTSCInt on both sides, so text that converts to the
                ' same integer as the stored value is not reported as a change.
                If NTSCInt(edZona.Text) <> NTSCInt(dr("le_zona")) Then Return True
                If NTSCInt(edCodcptr.Text) <> NTSCInt(dr("le_codcptr")) Then Return True
                If NTSCInt(edAgente.Text) <> NTSCInt(dr("le_agente")) Then Return True
                If NTSCInt(edAgente2.Text) <> NTSCInt(dr("le_agente2")) Then Return True
                If NTSCInt(edCodcana.Text) <> NTSCInt(dr("le_codcana")) Then Return True
                If NTSCInt(edCodcptr.Text) <> NTSCInt(dr("le_codcptr")) Then Return True
                If NTSCInt(edCodpartn.Text) <> NTSCInt(dr("le_codpartn")) Then Return True
                If NTSCInt(edCodperv.Text) <> NTSCInt(dr("le_codperv")) Then Return True
                If NTSCInt(edCodling.Text) <> NTSCInt(dr("le_codling")) Then Return True

                If edNote.Text <> NTSCStr(dr("le_note")) Then Return True

                If NTSCInt(edAbi.Text) <> NTSCInt(dr("le_abi")) Then Return True
                If edBanc1.Text <> NTSCStr(dr("le_banc1")) Then Return True
                If NTSCInt(edCab.Text) <> NTSCInt(dr("le_cab")) Then Return True
                If edBanc2.Text <> NTSCStr(dr("le_banc2")) Then Return True

                If NTSCInt(edListino.Text) <> NTSCInt(dr("le_listino")) Then Return True
                If NTSCInt(edClascon.Text) <> NTSCInt(dr("le_clascon")) Then Return True

                If edWebsite.Text <> NTSCStr(dr("le_website")) Then Return True
                If edWebuid.Text <> NTSCStr(dr("le_webuid")) Then Return True
                If edWebpwd.Text <> NTSCStr(dr("le_webpwd")) Then Return True

                If edNote2.Text <> NTSCStr(dr("le_note2")) Then Return True

                dr = Nothing
            End If

            Return False
        Catch ex As Exception
            sErr = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        Finally
            'Chiudo le dataTable
            dtLead.Clear()
            ' The Finally block also runs after the early returns, so dtLead is cleared and
            ' disposed on every path.
            dtLead.Dispose()
        End Try

    End Function

    Public Function IsLeadDeletable() As Boolean
        Dim sDoveUsato As String = ""
        Dim sErr As String

        Try
            ' A nonzero account in a disabled account field means the lead is already linked to a
            ' customer record, and deletion is refused.
            If (NTSCInt(edConto.Text) <> 0) And (Not edConto.Enabled) Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129817226785917969, "Attenzione!" & vbCrLf & _
                                                                "Il Lead che si vuole eliminare è collegato all'Anagrafica Clienti." & _
                                                                vbCrLf & "Cancellazione non possibile."))
                Return False
            End If

            ' oCleGser fills sDoveUsato with where the lead is used, and that text is inserted
            ' into the message.
            If Not oCleGser.IsLeadDeletable(NTSCInt(edCodlead.Text), sDoveUsato) Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129817234403613281, "Attenzione!" & vbCrLf & _
                                                                "Il Lead che si vuole eliminare è utilizzato nelle |" & sDoveUsato & "|." & _
                                                                vbCrLf & "Cancellazione non possibile."))
                Return False
            End If

            Return True
        Catch ex As Exception
            ' After an error, the function ends without a Return and so yields False, which blocks
            ' the deletion.
            sErr = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        End Try
    End Function

    Public Sub GestioneOrganig(ByVal bNewOrganig As Boolean)
        Dim oCleLibr As New CLE__CLDP
        Dim sErr As String
        Dim fOrganig As FRMCSORGA = Nothing

        Try
            ' Nothing opens unless the save succeeds.
            If Not Salva() Then Exit Sub
            ' A lead still flagged as new that has no organization rows exits without opening the
            ' form.
            If (bNew And dsOrga.Tables("ORGANIG").Rows.Count = 0) Then Exit Sub

            fOrganig = CType(NTSNewFormModal("FRMCSORGA"), FRMCSORGA)
            fOrganig.Init(oMenu, oCleLibr, DittaCorrente, Nothing)

            fOrganig.InitEntity(oCleGser)

            fOrganig.bOrgaNew = bNewOrganig

            If bNewOrganig Then
                ' Progressive 0 marks a new organization entry. Otherwise the og_progr value of
                ' the grid's current row picks the entry to edit.
                fOrganig.lOrgaProgr = 0
            Else
                fOrganig.lOrgaProgr = NTSCInt(grvOrga.NTSGetCurrentDataRow.Item("og_progr"))
            End If

            fOrganig.lOrgaCodlead = NTSCInt(edCodlead.Text)
            fOrganig.lOrgaConto = NTSCInt(edConto.Text)
            fOrganig.lOrgaCoddest = NTSCInt(edCoddest.Text)

            ' The dialog is modal, so the reload below runs only after the user closes it.
            fOrganig.ShowDialog()
            ' Reloads the organization data so the grid reflects changes made in the dialog.
            If Not ApriOrganig() Then Return
        Catch ex As Exception
            sErr = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
        Finally
            ' Disposing in Finally releases the child form even when Init or the dialog throws.
            If fOrganig IsNot Nothing Then
                fOrganig.Dispose()
            End If
            fOrganig = Nothing
        End Try
    End Sub

End Class
