' Toolbar handlers of a partial form class for the Lead menu and the start of the Chiamata menu,
' each one wrapping a call into other form methods in a Try/Catch that hands failures to
' CLN__STD.GestError. The "Nuovo/Nuova" handlers first make sure a lead is active in edCodlead
' (calling DatiLead or DatiChiamata when it is empty), warn when the grid row points to a
' different lead, and then create the record for the active lead. The "Visualizza" handlers clear
' oCleGser.bDaMenuPrincipale, press a view toggle, run its handler and then the filter handler,
' and restore the flag in a Finally. The contract and serial-number handlers launch child programs
' with a command string built from the row's le_conto.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports SytaVan.CLN__STD
Imports SytaVan.CLNUTIGEN

Partial Public Class FRMCSGSER
    Inherits SytaVan.FRM__CHIL

    'LEADS

    'CHIAMATE l

    'CHIAMATE g 

    Public Overridable Sub tlbLeadApriLead_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLeadApriLead.ItemClick
        ' FileApri is shared with tlbChiamataApriChiamata, so both toolbar entries open the same
        ' way.
        Try
            FileApri()
        Catch ex As Exception
            ' Every handler here uses this same catch, so an exception from the called form method
            ' is logged to oApp.ErrorLogFile with oApp.InfoError and does not leave the toolbar
            ' event.
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbLeadNuovoLead_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLeadNuovoLead.ItemClick
        Try
            GestioneLead(True, False)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbLeadNuovaChiamata_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLeadNuovaChiamata.ItemClick
        Try
            ' An empty edCodlead means no lead is active yet, so DatiLead runs before creating;
            ' otherwise the grid row is only checked for consistency with the active lead.
            If edCodlead.Text = "" Then
                DatiLead()
            ElseIf NTSCInt(grvLead.NTSGetCurrentDataRow.Item("le_codlead")) <> NTSCInt(edCodlead.Text) Then
                ' The warning is purely informational and depends on bVisMsgBoxWarning; creation
                ' goes ahead whether or not it is shown.
                If oCleGser.bVisMsgBoxWarning Then
                    ' The message includes the row's code and le_descr1 as well as the active
                    ' code, so the user can see which lead will be skipped.
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129821534494256348, "Attenzione!" & vbCrLf & "Il Lead di riga ('|" & NTSCStr(grvLead.NTSGetCurrentDataRow.Item("le_codlead")) & "|' - |" & NTSCStr(grvLead.NTSGetCurrentDataRow.Item("le_descr1")) & "|)" & vbCrLf & "non è quello attualmente attivo ('|" & edCodlead.Text & "|')." & vbCrLf & "Sarà, pertanto, usato il Lead attivo per la creazione di una nuova Chiamata."))
                End If
            End If

            ' Reached in both branches, after DatiLead or after the consistency check, so
            ' GestioneChiamata always works on edCodlead as it stands at this point.
            GestioneChiamata(True, False)

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbLeadNuovaAttprevc_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLeadNuovaAttprevc.ItemClick
        Try
            ' Same active-lead check as for new calls; only the message text and the final call
            ' differ.
            If edCodlead.Text = "" Then
                DatiLead()
            ElseIf NTSCInt(grvLead.NTSGetCurrentDataRow.Item("le_codlead")) <> NTSCInt(edCodlead.Text) Then
                If oCleGser.bVisMsgBoxWarning Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129821545584469068, "Attenzione!" & vbCrLf & "Il Lead di riga ('|" & NTSCStr(grvLead.NTSGetCurrentDataRow.Item("le_codlead")) & "|' - |" & NTSCStr(grvLead.NTSGetCurrentDataRow.Item("le_descr1")) & "|)" & vbCrLf & "non è quello attualmente attivo ('|" & edCodlead.Text & "|')." & vbCrLf & "Sarà, pertanto, usato il Lead attivo per la creazione di una nuova Attività da svolgere."))
                End If
            End If

            ' GestioneAttprevc takes just one flag, unlike GestioneChiamata which takes two.
            GestioneAttprevc(True)

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbLeadNuovaAttconsc_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLeadNuovaAttconsc.ItemClick
        Try
            ' Same active-lead check, here leading to an executed-activity record through
            ' GestioneAttconsc.
            If edCodlead.Text = "" Then
                DatiLead()
            ElseIf NTSCInt(grvLead.NTSGetCurrentDataRow.Item("le_codlead")) <> NTSCInt(edCodlead.Text) Then
                If oCleGser.bVisMsgBoxWarning Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129821555954925872, "Attenzione!" & vbCrLf & "Il Lead di riga ('|" & NTSCStr(grvLead.NTSGetCurrentDataRow.Item("le_codlead")) & "|' - |" & NTSCStr(grvLead.NTSGetCurrentDataRow.Item("le_descr1")) & "|)" & vbCrLf & "non è quello attualmente attivo ('|" & edCodlead.Text & "|')." & vbCrLf & "Sarà, pertanto, usato il Lead attivo per la creazione di una nuova Attività eseguita."))
                End If
            End If

            GestioneAttconsc(True)

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbLeadNuovaOfferta_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLeadNuovaOfferta.ItemClick
        Try
            ' Same active-lead check before the new offer is built from the edit fields.
            If edCodlead.Text = "" Then
                DatiLead()
            ElseIf NTSCInt(grvLead.NTSGetCurrentDataRow.Item("le_codlead")) <> NTSCInt(edCodlead.Text) Then
                If oCleGser.bVisMsgBoxWarning Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129821559036246765, "Attenzione!" & vbCrLf & "Il Lead di riga ('|" & NTSCStr(grvLead.NTSGetCurrentDataRow.Item("le_codlead")) & "|' - |" & NTSCStr(grvLead.NTSGetCurrentDataRow.Item("le_descr1")) & "|)" & vbCrLf & "non è quello attualmente attivo ('|" & edCodlead.Text & "|')." & vbCrLf & "Sarà, pertanto, usato il Lead attivo per la creazione di una nuova Offerta."))
                End If
            End If

            ' The offer receives the active lead and the active call: with edCodchia empty the
            ' call code is 0, with "7" it is 7; the third argument is always 0 here.
            NuovaOfferta(NTSCInt(edCodlead.Text), NTSCInt(IIf(edCodchia.Text <> "", NTSCInt(edCodchia.Text), 0)), 0)

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbLeadVisualizzaChiamate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLeadVisualizzaChiamate.ItemClick
        Try
            ' The inner Try logs errors, while the outer Finally resets bDaMenuPrincipale even
            ' after Exit Sub or an exception.
            Try
                ' Unlike the creation handlers, no grid-row check is made here; only an empty
                ' active lead is filled in.
                If edCodlead.Text = "" Then
                    DatiLead()
                End If

                ' The existence check runs only when the filter window is skipped; with no calls
                ' for the lead, the message is shown and Exit Sub leaves before any view is
                ' switched.
                If oCleGser.bSaltaFinestraFiltri Then
                    If Not oCleGser.CheckEsistenzaChiamate(NTSCInt(edCodlead.Text)) Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129821578574824062, "Attenzione!" & vbCrLf & "Non esistono Chiamate relative al Lead attivo."))
                        Exit Sub
                    End If
                End If

                ' The flag is False only while the view and filter handlers run, and the Finally
                ' sets it back to True afterwards.
                oCleGser.bDaMenuPrincipale = False
                ' The toggle is set Down by code and its handler is called directly with Nothing
                ' for e, so that handler must not read its event arguments.
                tlbVisChiamate.Down = True
                tlbVisChiamate_ItemClick(Me, Nothing)
                ' Filters are opened after the view has been switched, with tlbFiltri passed as
                ' the sender.
                tlbFiltri_ItemClick(tlbFiltri, Nothing)

            Catch ex As Exception
                Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            End Try

        Finally
            oCleGser.bDaMenuPrincipale = True

        End Try
    End Sub

    Public Overridable Sub tlbLeadVisualizzaAttprevc_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLeadVisualizzaAttprevc.ItemClick
        Try
            Try
                If edCodlead.Text = "" Then
                    DatiLead()
                End If

                If oCleGser.bSaltaFinestraFiltri Then
                    ' The activity check takes two extra arguments, passed here as 0 and an empty
                    ' string, so only the lead code narrows the search.
                    If Not oCleGser.CheckEsistenzaAttprevc(NTSCInt(edCodlead.Text), 0, "") Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129821620172978120, "Attenzione!" & vbCrLf & "Non esistono Attività da svolgere relative al Lead attivo."))
                        Exit Sub
                    End If
                End If

                oCleGser.bDaMenuPrincipale = False
                tlbVisAttprevc.Down = True
                tlbVisAttprevc_ItemClick(Me, Nothing)
                tlbFiltri_ItemClick(tlbFiltri, Nothing)

            Catch ex As Exception
                Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            End Try

        Finally
            oCleGser.bDaMenuPrincipale = True

        End Try
    End Sub

    Public Overridable Sub tlbLeadVisualizzaAttconsc_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLeadVisualizzaAttconsc.ItemClick
        Try
            Try
                If edCodlead.Text = "" Then
                    DatiLead()
                End If

                If oCleGser.bSaltaFinestraFiltri Then
                    ' Same flow as the call view, with a check on executed activities for the
                    ' active lead.
                    If Not oCleGser.CheckEsistenzaAttconsc(NTSCInt(edCodlead.Text)) Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129821623319070537, "Attenzione!" & vbCrLf & "Non esistono Attività eseguite relative al Lead attivo."))
                        Exit Sub
                    End If
                End If

                oCleGser.bDaMenuPrincipale = False
                tlbVisAttconsc.Down = True
                tlbVisAttconsc_ItemClick(Me, Nothing)
                tlbFiltri_ItemClick(tlbFiltri, Nothing)

            Catch ex As Exception
                Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            End Try

        Finally
            oCleGser.bDaMenuPrincipale = True

        End Try
    End Sub

    Public Overridable Sub tlbLeadVisualizzaOfferte_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLeadVisualizzaOfferte.ItemClick
        Try
            Try
                If edCodlead.Text = "" Then
                    DatiLead()
                End If

                If oCleGser.bSaltaFinestraFiltri Then
                    ' The offer check takes a second code, passed as 0, so only the lead code
                    ' narrows the search.
                    If Not oCleGser.CheckEsistenzaOfferte(NTSCInt(edCodlead.Text), 0) Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129821628896563156, "Attenzione!" & vbCrLf & "Non esistono Offerte relative al Lead attivo."))
                        Exit Sub
                    End If
                End If

                oCleGser.bDaMenuPrincipale = False
                tlbVisOfferte.Down = True
                tlbVisOfferte_ItemClick(Me, Nothing)
                tlbFiltri_ItemClick(tlbFiltri, Nothing)

            Catch ex As Exception
                Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            End Try

        Finally
            oCleGser.bDaMenuPrincipale = True

        End Try
    End Sub

    Public Overridable Sub tlbLeadOle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLeadOle.ItemClick
        Try
            ' This uses the grid row's lead, not edCodlead; with no current row, Item is called on
            ' Nothing and the resulting exception goes to GestError.
            RecordOle("R", NTSCInt(grvLead.NTSGetCurrentDataRow.Item("le_codlead")), 0)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbLeadGoogle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLeadGoogle.ItemClick
        Try
            ' The False argument is passed unchanged; the lookup itself is done in
            ' LocalizzaConGoogle.
            LocalizzaConGoogle(False)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbLeadDatiAssistenza_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLeadDatiAssistenza.ItemClick
        Try
            DatiAssistenza()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbContratti_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbContratti.ItemClick
        Dim sCommand As String = ""
        Try
            ' No row, or le_conto equal to 0, means there is no account to open, so nothing
            ' happens and no message is shown.
            If Not grvLead.NTSGetCurrentDataRow Is Nothing Then
                If NTSCInt(grvLead.NTSGetCurrentDataRow.Item("le_conto")) <> 0 Then
                    ' For le_conto 1001 the command becomes "APRI;CONTRATTI;1001", which is passed
                    ' to the child program BSCSSTAA for the current company.
                    sCommand = "APRI;CONTRATTI;" & NTSCStr(grvLead.NTSGetCurrentDataRow.Item("le_conto"))
                    oMenu.RunChild("BSCSSTAA", "CLSCSSTAA", "Stampa", DittaCorrente, "", "", Nothing, sCommand, True, True)
                End If
            End If
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbMatricole_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbMatricole.ItemClick
        Dim sCommand As String = ""
        Try
            If Not grvLead.NTSGetCurrentDataRow Is Nothing Then
                If NTSCInt(grvLead.NTSGetCurrentDataRow.Item("le_conto")) <> 0 Then
                    ' Same pattern with the "APRI;CONTO;" prefix, e.g. "APRI;CONTO;1001", passed
                    ' to BSCSAMAT.
                    sCommand = "APRI;CONTO;" & NTSCStr(grvLead.NTSGetCurrentDataRow.Item("le_conto"))
                    oMenu.RunChild("BSCSAMAT", "CLSCSAMAT", "Anagrafica matricole", DittaCorrente, "", "", Nothing, sCommand, True, True)
                End If
            End If
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbChiamataImposta_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataImposta.ItemClick
        Try
            ' The visible grid decides the source: grChia uses grvChia and DatiChiamata, otherwise
            ' grvChi1 and DatiChiamata_1 are used.
            If grChia.Visible Then
                If grvChia.NTSGetCurrentDataRow Is Nothing Then
                    ' A missing current row stops the handler with an error message instead of
                    ' loading data.
                    oApp.MsgBoxErr(oApp.Tr(Me, 130715995599775965, "Posizionarsi prima su una riga di griglia"))
                    Exit Sub
                End If

                DatiChiamata(False)
            Else
                If grvChi1.NTSGetCurrentDataRow Is Nothing Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 130715986585411096, "Posizionarsi prima su una riga di griglia"))
                    Exit Sub
                End If

                DatiChiamata_1(False)
            End If
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbChiamataApriChiamata_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataApriChiamata.ItemClick
        Try
            FileApri()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbChiamataApriAttprevc_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataApriAttprevc.ItemClick
        Try
            GestioneAttprevc_A(False)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbChiamataNuovaChiamata_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataNuovaChiamata.ItemClick
        ' lCodlead stays 0 when neither call-view toggle is pressed, and is then compared to the
        ' active lead as 0.
        Dim lCodlead As Integer = 0
        Try
            ' With no active lead, the call is loaded from whichever view toggle is pressed; if
            ' neither is down, nothing is loaded before GestioneChiamata.
            If edCodlead.Text = "" Then
                If tlbVisChiamate.Down Then
                    DatiChiamata(True)
                ElseIf tlbVisChiamateAtt.Down Then
                    DatiChiamata_1(True)
                End If
            Else
                If tlbVisChiamate.Down Then
                    ' The two views use different column prefixes, op_ and op1_, for the same lead
                    ' code.
                    lCodlead = NTSCInt(grvChia.NTSGetCurrentDataRow.Item("op_codlead"))
                ElseIf tlbVisChiamateAtt.Down Then
                    lCodlead = NTSCInt(grvChi1.NTSGetCurrentDataRow.Item("op1_codlead"))
                End If

                ' edCodlead is converted with CLng here rather than NTSCInt, so non-numeric text
                ' raises an exception that the Catch logs; with lCodlead 0 and active "12" the
                ' warning is shown.
                If lCodlead <> CLng(edCodlead.Text) Then
                    If oCleGser.bVisMsgBoxWarning Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129821705887596595, "Attenzione!" & vbCrLf & "Il Lead di riga ('|" & lCodlead.ToString & "|')" & vbCrLf & "non è quello attualmente attivo ('|" & edCodlead.Text & "|')." & vbCrLf & "Sarà pertanto usato il Lead attivo per la creazione di una nuova Chiamata."))
                    End If
                End If
            End If

            ' As in the Lead menu, the active lead is used even after a mismatch warning.
            GestioneChiamata(True, False)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbChiamataNuovaAttprevc_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataNuovaAttprevc.ItemClick
        ' Same flow as tlbChiamataNuovaChiamata, ending in GestioneAttprevc instead of
        ' GestioneChiamata.
        Dim lCodlead As Integer = 0
        Try
            If edCodlead.Text = "" Then
                If tlbVisChiamate.Down Then
                    DatiChiamata(True)
                ElseIf tlbVisChiamateAtt.Down Then
                    DatiChiamata_1(True)
                End If
            Else
                If tlbVisChiamate.Down Then
                    lCodlead = NTSCInt(grvChia.NTSGetCurrentDataRow.Item("op_codlead"))
                ElseIf tlbVisChiamateAtt.Down Then
                    lCodlead = NTSCInt(grvChi1.NTSGetCurrentDataRow.Item("op1_codlead"))
                End If

                ' Same CLng comparison and mismatch warning as for a new call, here with the
                ' activity message text.
                If lCodlead <> CLng(edCodlead.Text) Then
                    If oCleGser.bVisMsgBoxWarning Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129821716465521214, "Attenzione!" & vbCrLf & "Il Lead di riga ('|" & lCodlead.ToString & "|')" & vbCrLf & "non è quello attualmente attivo ('|" & edCodlead.Text & "|')." & vbCrLf & "Sarà pertanto usato il Lead attivo per la creazione di una nuova Attività da svolgere."))
                    End If
                End If
            End If

            ' Reached after either loading the call or the mismatch warning, so the activity is
            ' always created for the lead in edCodlead.
            GestioneAttprevc(True)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
