Partial Public Class FRMCSGSER
    Inherits FRM__CHIL

#Region "Dati e filtri attivi"

    ''' <summary>
    ''' Binds dcDati to the DATI table that the last Seleziona… call left in dsDati. Every caller sets
    ''' its grid's DataSource to dcDati right after.
    ''' </summary>
    Public Overridable Sub AssegnaDataSet()
        Try
            dcDati.DataSource = dsDati.Tables("DATI")
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens, at load, the list whose toolbar button is down. With no button down the console opens
    ''' with no list, as SetStato(0) left it.
    ''' </summary>
    Public Overridable Sub ApriVisGriglia()
        Try
            VisualizzaDati()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the assistance data of the customer of the current lead row, in the same program as
    ''' its contracts (tlbContratti). Like contracts and serial numbers, a lead with no customer
    ''' account (le_conto = 0) opens nothing.
    ''' </summary>
    Public Overridable Sub DatiAssistenza()
        Dim sCommand As String = ""
        Try
            If grvLead.NTSGetCurrentDataRow Is Nothing Then Exit Sub
            If NTSCInt(grvLead.NTSGetCurrentDataRow.Item("le_conto")) = 0 Then Exit Sub

            sCommand = "APRI;ASSISTENZA;" & NTSCStr(grvLead.NTSGetCurrentDataRow.Item("le_conto"))
            oMenu.RunChild("BSCSSTAA", "CLSCSSTAA", "Stampa", DittaCorrente, "", "", Nothing, sCommand, True, True)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the active lead, as GestioneLead does when the lead no longer exists. The active call
    ''' is left as it is: the callers that change both clear the call themselves.
    ''' </summary>
    Public Overridable Sub cmdAzzeraFiltroLead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAzzeraFiltroLead.Click
        Try
            lbLead.Text = oApp.Tr(Me, 639028224000000001, "ID LEAD")
            edCodlead.Text = ""
            edLead.Text = ""
            edOrganig.Text = ""
            cmdOfferteAperte.Enabled = False
            tlbApriLead.Enabled = False
            tlbDatiCliente.Enabled = False
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the active call, as GestioneChiamata does when the call no longer exists.
    ''' </summary>
    Public Overridable Sub cmdAzzeraFiltroChiamata_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAzzeraFiltroChiamata.Click
        Try
            lbChiamata.Text = oApp.Tr(Me, 639028224000000002, "ID CHIAMATA")
            edCodchia.Text = ""
            edChiamata.Text = ""
            tlbApriChiamata.Enabled = False
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the open offers of the active lead. The button is enabled only when CheckOfferteAperte
    ''' found some; CheckOfferteAperte(False) leaves its filter set for the offers list, so the
    ''' filter window then shows it and it is kept as the recent offers filter.
    ''' </summary>
    Public Overridable Sub cmdOfferteAperte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOfferteAperte.Click
        Try
            CheckOfferteAperte(False)
            tlbVisOfferte.Down = True
            tlbVisOfferte_ItemClick(Me, Nothing)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

#Region "Griglie: doppio click e Invio aprono la riga"

    ' Enter is used up by opening the row: the grid does not move on to the next one.

    Public Overridable Sub grLead_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grLead.MouseDoubleClick
        Try
            FileApri()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grLead_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grLead.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                grLead_MouseDoubleClick(grLead, Nothing)
                e.Handled = True
            End If
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grChia_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grChia.MouseDoubleClick
        Try
            FileApri()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grChia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grChia.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                grChia_MouseDoubleClick(grChia, Nothing)
                e.Handled = True
            End If
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grChi1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grChi1.MouseDoubleClick
        Try
            FileApri()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grChi1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grChi1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                grChi1_MouseDoubleClick(grChi1, Nothing)
                e.Handled = True
            End If
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grAttp_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grAttp.MouseDoubleClick
        Try
            FileApri()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grAttp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grAttp.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                grAttp_MouseDoubleClick(grAttp, Nothing)
                e.Handled = True
            End If
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grAttc_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grAttc.MouseDoubleClick
        Try
            FileApri()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grAttc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grAttc.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                grAttc_MouseDoubleClick(grAttc, Nothing)
                e.Handled = True
            End If
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grToff_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grToff.MouseDoubleClick
        Try
            FileApri()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub grToff_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grToff.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                grToff_MouseDoubleClick(grToff, Nothing)
                e.Handled = True
            End If
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

#Region "Barra principale"

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        Try
            SendKeys.Send("{F1}")
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Try
            ' FormClosing saves the recent filters.
            Me.Close()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbLocalizza_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLocalizza.ItemClick
        Try
            ' The main toolbar locates the active lead; the lead menu locates the grid row.
            LocalizzaConGoogle(True)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the customer master of the active lead's customer (le_conto), in the customer program
    ''' whose options LeggiRegistro reads under BS--CLIE. The item is enabled only by DatiLead, for a
    ''' lead with a customer account.
    ''' </summary>
    Public Overridable Sub tlbDatiCliente_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbDatiCliente.ItemClick
        Dim dttLead As New DataTable
        Dim sCommand As String = ""
        Try
            If edCodlead.Text = "" Then Exit Sub
            If Not oMenu.ValCodiceDb(edCodlead.Text, DittaCorrente, "LEADS", "N", "", dttLead, "", "", "") Then Exit Sub
            If NTSCInt(dttLead.Rows(0)("le_conto")) = 0 Then Exit Sub

            sCommand = "APRI;" & NTSCStr(dttLead.Rows(0)("le_conto"))
            oMenu.RunChild("BS__CLIE", "CLS__CLIE", oApp.Tr(Me, 639028224000000003, "Dati gestionali Cliente"), DittaCorrente, "", "", Nothing, sCommand, True, True)
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dttLead.Clear()
            dttLead.Dispose()
        End Try
    End Sub

#End Region

#Region "Menu Chiamata e Attività da svolgere"

    Public Overridable Sub tlbChiamataVisualizzaAttconsc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataVisualizzaAttconsc.ItemClick
        Try
            Try
                If edCodlead.Text = "" Then
                    If tlbVisChiamate.Down Then
                        DatiChiamata(False)
                    ElseIf tlbVisChiamateAtt.Down Then
                        DatiChiamata_1(False)
                    End If
                End If

                If oCleGser.bSaltaFinestraFiltri Then
                    If Not oCleGser.CheckEsistenzaAttconsc(NTSCInt(edCodlead.Text)) Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 639028224000000004, "Attenzione!" & vbCrLf & "Non esistono Attività eseguite relative al Lead attivo."))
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

    ''' <summary>
    ''' Schedules the planned activity of the current row (FRMCSPIAN, as cmdAttPianifica does from the
    ''' map list), then reloads the list when the schedule was saved.
    ''' </summary>
    Public Overridable Sub tlbAttprevcPianifica_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttprevcPianifica.ItemClick
        Dim oPianificazione As FRMCSPIAN = Nothing
        Try
            If grvAttp.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxErr(oApp.Tr(Me, 639028224000000005, "Posizionarsi prima su una riga di griglia"))
                Exit Sub
            End If

            oPianificazione = CType(NTSNewFormModal("FRMCSPIAN"), FRMCSPIAN)
            ' Set before Init, which subscribes to the entity's events.
            oPianificazione.oCleGser = oCleGser
            oPianificazione.Init(oMenu, Nothing, DittaCorrente, Nothing)
            oPianificazione.nCodattp = NTSCInt(grvAttp.NTSGetCurrentDataRow("ap_codattp"))
            oPianificazione.ShowDialog()
            If Not oPianificazione.bOk Then Exit Sub

            If Not oCleGser.SelezionaAttprevc(dsDati) Then
                TogliCheckPulsantiToolBar()
                Exit Sub
            End If
            AssegnaDataSet()
            SetStato(4)
            grAttp.DataSource = dcDati
            For Each dr As DataRow In dsDati.Tables("DATI").Rows
                AssegnaColoriGrigliaAttp(dr)
            Next
            grvAttp.Focus()

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If Not oPianificazione Is Nothing Then oPianificazione.Dispose()
            oPianificazione = Nothing
        End Try
    End Sub

#End Region

End Class
