' Toolbar handlers for the form's call list and its list of activities to perform: they delete
' selected calls, open or create activities, offers and performed activities, switch to related
' lead, call, performed-activity or offer views, run an activity, and assign an operator. Most
' handlers first check that the grid panel is visible, which view toggle is down and whether the
' DATI table of dsDati has rows. Data work goes to oCleGser, and after a change the list is
' refreshed in a fixed order: Seleziona* refills dsDati, then AssegnaDataSet, SetStato, grid
' rebinding to dcDati and per-row colouring. Several handlers call DatiAttprevc when the lead or
' call edit box is empty, before that box's text is read. Every exception is passed to
' CLN__STD.GestError instead of propagating.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel

Partial Public Class FRMCSGSER
  Inherits FRM__CHIL

#Region " Dichiarazione Variabili"

#End Region

#Region " Componenti "

#End Region

#Region " Menu Chiamata e Attività da svolgere "


  ''' <summary>
  ''' Clears the selection flag on every DATI row: op_sel in the calls view, op1_sel in the
  ''' calls-with-activities view. It does nothing when the grid is hidden, neither view is down or
  ''' the table is empty.
  ''' </summary>
  Public Overridable Sub tlbChiamataDesAll_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataDesAll.ItemClick
    Try
      Dim nRow As Integer

      If Not pnGrid.Visible Then Exit Sub
      If Not tlbVisChiamate.Down And Not tlbVisChiamateAtt.Down Then Exit Sub
      If dsDati.Tables("DATI").Rows.Count = 0 Then Exit Sub

      For nRow = 0 To dsDati.Tables("DATI").Rows.Count - 1
        ' The calls toggle is tested first, so if both toggles were down only op_sel would be
        ' cleared.
        If tlbVisChiamate.Down Then
          dsDati.Tables("DATI").Rows(nRow).Item("op_sel") = "N"
        Else
          If tlbVisChiamateAtt.Down Then
            dsDati.Tables("DATI").Rows(nRow).Item("op1_sel") = "N"
          End If
        End If
      Next

    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Deletes the calls flagged 'S' in the current view after the user confirms, then reloads the
  ''' calls and rebinds the grid that matches the view.
  ''' </summary>
  Public Overridable Sub tlbChiamataCancella_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataCancella.ItemClick
    Dim drDati As DataRow()
    Try
      drDati = Nothing

      If Not pnGrid.Visible Then Exit Sub
      If Not tlbVisChiamate.Down And Not tlbVisChiamateAtt.Down Then Exit Sub
      If dsDati.Tables("DATI").Rows.Count = 0 Then
        oApp.MsgBoxInfo(oApp.Tr(Me, 129822437727560566, "Attenzione!" + vbCrLf + "Non esistono chiamate da cancellare."))
        Exit Sub
      End If
      ' Commits pending edits, including selection flags ticked in the grid, so the table has no
      ' uncommitted changes before rows are selected and handed on.
      dsDati.Tables("DATI").AcceptChanges()
      If tlbVisChiamate.Down Then
        drDati = dsDati.Tables("DATI").Select("op_sel = 'S'")
      Else
        drDati = dsDati.Tables("DATI").Select("op1_sel = 'S'")
      End If

      ' With no flagged row the user is told and nothing is deleted.
      If drDati.Length = 0 Then
        oApp.MsgBoxInfo(oApp.Tr(Me, 129822437010384590, "Attenzione!" + vbCrLf + "Non sono state selezionate chiamate da cancellare."))
        Exit Sub
      End If

      ' The prompt defaults to No. The conditions it lists are not tested here; every flagged row
      ' is passed on and any filtering is left to CancellaChiamate.
      If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 129822438309907146, "Cancellazione delle chiamate selezionate." + vbCrLf + vbCrLf +
                                    "N.B. saranno eliminate le sole chiamate con le seguenti caratteristiche:" + vbCrLf +
                                    " . con Status 'Aperto/da trattare' e/o 'Da verificare'" + vbCrLf +
                                    " . che non possiedono Attività eseguite e/o Ricambi" + vbCrLf +
                                    " . non collegate a Offerte/Ordini-Impegni/Documenti di magazzino" + vbCrLf + vbCrLf + "Procedere?")) = DialogResult.No Then
        Exit Sub
      End If
      ' The key passed depends on the view: "NNCHIAM" for calls, "NNCHIAM_A" for calls with
      ' activities. ToString is needed because IIf returns Object.
      oCleGser.CancellaChiamate(IIf(tlbVisChiamate.Down, "NNCHIAM", "NNCHIAM_A").ToString, drDati)
      ' If the reload fails, the toolbar toggles are cleared and the grid is not rebound.
      If Not oCleGser.SelezionaChiamate(dsDati) Then
        TogliCheckPulsantiToolBar()
        Exit Sub
      End If
      AssegnaDataSet()
      ' State 2 and grChia go with the calls view, state 3 and grChi1 with the
      ' calls-with-activities view. Each row is recoloured after rebinding.
      If tlbVisChiamate.Down Then
        SetStato(2)
        grChia.DataSource = dcDati
        For Each dr As DataRow In dsDati.Tables("DATI").Rows
          AssegnaColoriGrigliaChia(dr)
        Next
        grvChia.Focus()
      Else
        SetStato(3)
        grChi1.DataSource = dcDati
        For Each dr As DataRow In dsDati.Tables("DATI").Rows
          AssegnaColoriGrigliaChi1(dr)
        Next
        grvChi1.Focus()
      End If

    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Needs a current row in the activities grid; without one the user gets an error message.
  ''' </summary>
  Public Overridable Sub tlbAttprevcImposta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttprevcImposta.ItemClick
    Try
      If grvAttp.NTSGetCurrentDataRow IsNot Nothing Then
        DatiAttprevc()
      Else
        oApp.MsgBoxErr(oApp.Tr(Me, 130715987183808189, "Posizionarsi prima su una riga di griglia"))
      End If
    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub tlbAttprevcApriAttprevc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttprevcApriAttprevc.ItemClick
    Try
      FileApri()
    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub tlbAttprevcNuovaAttprevc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttprevcNuovaAttprevc.ItemClick
    Try
      GestioneAttprevc(True)
    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Prepares the lead and call before GestioneAttconsc(True). With no active lead, the row must
  ''' carry a non-zero lead or the action stops. If the active lead differs from the row's, the
  ''' active one is kept and a warning is shown only if bVisMsgBoxWarning is set. If they match,
  ''' DatiAttprevc runs only when no call is set. For example, edCodlead "15" with row lead 22 keeps
  ''' lead 15.
  ''' </summary>
  Public Overridable Sub tlbAttprevcNuovaAttconsc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttprevcNuovaAttconsc.ItemClick
    Try
      If edCodlead.Text = "" Then
        If NTSCInt(grvAttp.NTSGetCurrentDataRow("ap_codlead")) = 0 Then
          oApp.MsgBoxInfo(oApp.Tr(Me, 129823265868613281, "Attenzione!" + vbCrLf + "L'Attività della riga corrente non possiede un Lead valido." + vbCrLf + "Creazione Attività eseguita non possibile."))
          Exit Sub
        End If
        DatiAttprevc()
      Else
        If NTSCInt(grvAttp.NTSGetCurrentDataRow("ap_codlead")) <> NTSCInt(edCodlead.Text) Then
          If oCleGser.bVisMsgBoxWarning Then
            oApp.MsgBoxInfo(oApp.Tr(Me, 129823266936875000, "Attenzione!" + vbCrLf + "Il Lead di riga ('|" + NTSCStr(grvAttp.NTSGetCurrentDataRow("ap_codlead")) + "|' - |" + NTSCStr(grvAttp.NTSGetCurrentDataRow("ap_descodlead")) + "|)" + vbCrLf +
                                          "non è quello attualmente attivo ('|" + edCodlead.Text + "|')." + vbCrLf +
                                          "Sarà pertanto usato il Lead attivo per la creazione di una nuova Attività eseguita."))
          End If
        Else
          If edCodchia.Text = "" Then
            DatiAttprevc()
          End If
        End If
      End If

      GestioneAttconsc(True)
    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Follows the same lead checks as the performed-activity handler, then opens a new offer.
  ''' </summary>
  Public Overridable Sub tlbAttprevcNuovaOfferta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttprevcNuovaOfferta.ItemClick
    Try
      If edCodlead.Text = "" Then
        If NTSCInt(grvAttp.NTSGetCurrentDataRow("ap_codlead")) = 0 Then
          oApp.MsgBoxInfo(oApp.Tr(Me, 129823270359892578, "Attenzione!" + vbCrLf + "L'Attività della riga corrente non possiede un Lead valido." + vbCrLf + "Creazione Offerta non possibile."))
          Exit Sub
        End If
        DatiAttprevc()
      Else
        If NTSCInt(grvAttp.NTSGetCurrentDataRow("ap_codlead")) <> NTSCInt(edCodlead.Text) Then
          If oCleGser.bVisMsgBoxWarning Then
            oApp.MsgBoxInfo(oApp.Tr(Me, 129823270458525390, "Attenzione!" + vbCrLf + "Il Lead di riga ('|" + NTSCStr(grvAttp.NTSGetCurrentDataRow("ap_codlead")) + "|' - |" + NTSCStr(grvAttp.NTSGetCurrentDataRow("ap_descodlead")) + "|)" + vbCrLf +
                                          "non è quello attualmente attivo ('|" + edCodlead.Text + "|')." + vbCrLf +
                                          "Sarà pertanto usato il Lead attivo per la creazione di una nuova Offerta."))
          End If
        Else
          If edCodchia.Text = "" Then
            DatiAttprevc()
          End If
        End If
      End If

      ' Passes the lead from the edit box, the call code or 0 when the call box is empty, and the
      ' current row's activity code.
      NuovaOfferta(NTSCInt(edCodlead.Text), NTSCInt(IIf(edCodchia.Text <> "", NTSCInt(edCodchia.Text), 0)), NTSCInt(grvAttp.NTSGetCurrentDataRow("ap_codattp")))
    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Presses the lead toggle and runs its handler directly with no event args, then runs the
  ''' filters handler with tlbFiltri as sender.
  ''' </summary>
  Public Overridable Sub tlbAttprevcVisualizzaLead_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttprevcVisualizzaLead.ItemClick
    Try
      tlbVisLead.Down = True
      tlbVisLead_ItemClick(Me, Nothing)
      tlbFiltri_ItemClick(tlbFiltri, Nothing)
    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' The existence check runs only when bSaltaFinestraFiltri is set. bDaMenuPrincipale stays False
  ''' while the view is switched and is set back to True in Finally, also after Exit Sub or an
  ''' exception.
  ''' </summary>
  Public Overridable Sub tlbAttprevcVisualizzaChiamate_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttprevcVisualizzaChiamate.ItemClick
    Try
      If edCodlead.Text = "" Then DatiAttprevc()

      If oCleGser.bSaltaFinestraFiltri Then
        If Not oCleGser.CheckEsistenzaChiamate(NTSCInt(edCodlead.Text)) Then
          oApp.MsgBoxInfo(oApp.Tr(Me, 129823286368505859, "Attenzione!" + vbCrLf + "Non esistono Chiamate relative al Lead attivo."))
          Exit Sub
        End If
      End If

      oCleGser.bDaMenuPrincipale = False
      tlbVisChiamate.Down = True
      tlbVisChiamate_ItemClick(Me, Nothing)
      tlbFiltri_ItemClick(tlbFiltri, Nothing)
    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      oCleGser.bDaMenuPrincipale = True
    End Try
  End Sub

  Public Overridable Sub tlbAttprevcVisualizzaAttconsc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttprevcVisualizzaAttconsc.ItemClick
    Try
      If edCodlead.Text = "" Then DatiAttprevc()

      If oCleGser.bSaltaFinestraFiltri Then
        If Not oCleGser.CheckEsistenzaAttconsc(NTSCInt(edCodlead.Text)) Then
          oApp.MsgBoxInfo(oApp.Tr(Me, 129823304746210937, "Attenzione!" + vbCrLf + "Non esistono Attività eseguite relative al Lead attivo."))
          Exit Sub
        End If
      End If

      oCleGser.bDaMenuPrincipale = False
      tlbVisAttconsc.Down = True
      tlbVisAttconsc_ItemClick(Me, Nothing)
      tlbFiltri_ItemClick(tlbFiltri, Nothing)
    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      oCleGser.bDaMenuPrincipale = True
    End Try
  End Sub

  ''' <summary>
  ''' DatiAttprevc runs here only when there is no active lead and the row's call code is non-zero.
  ''' </summary>
  Public Overridable Sub tlbAttprevcVisualizzaOfferte_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttprevcVisualizzaOfferte.ItemClick
    Try
      If edCodlead.Text = "" And NTSCInt(grvAttp.NTSGetCurrentDataRow("ap_codchia")) <> 0 Then DatiAttprevc()

      ' The existence check needs both the skip flag and a non-empty lead. The call code becomes 0
      ' when the call box is empty.
      If oCleGser.bSaltaFinestraFiltri And edCodlead.Text <> "" Then
        If Not oCleGser.CheckEsistenzaOfferte(NTSCInt(edCodlead.Text), NTSCInt(IIf(edCodchia.Text <> "", edCodchia.Text, 0))) Then
          oApp.MsgBoxInfo(oApp.Tr(Me, 129823308717998047, "Attenzione!" + vbCrLf + "Non esistono Offerte relative ai Lead/Chiamata attivi."))
          Exit Sub
        End If
      End If

      oCleGser.bDaMenuPrincipale = False
      tlbVisOfferte.Down = True
      tlbVisOfferte_ItemClick(Me, Nothing)
      tlbFiltri_ItemClick(tlbFiltri, Nothing)
    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      oCleGser.bDaMenuPrincipale = True
    End Try
  End Sub

  ''' <summary>
  ''' Starts the run of the current activity to perform in the call management child, then reloads
  ''' the activities list. It stops if the activity is flagged done (ap_flevas = "S") or if no call
  ''' is set even after DatiAttprevc.
  ''' </summary>
  Public Overridable Sub tlbAttprevcEsegui_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttprevcEsegui.ItemClick
    Dim stdPar As String = ""
    Dim dr As DataRow
    Try
      If Not pnGrid.Visible Or Not tlbVisAttprevc.Down Then Exit Sub
      If Not grAttp.Visible Then Exit Sub
      If dsDati.Tables("DATI").Rows.Count = 0 Then Exit Sub

      If NTSCStr(grvAttp.NTSGetCurrentDataRow("ap_flevas")) = "S" Then
        oApp.MsgBoxInfo(oApp.Tr(Me, 129823414951699219, "Attenzione!" + vbCrLf + "L'Attività da svolgere corrente è già stata eseguita." + vbCrLf + "Operazione annullata."))
        Exit Sub
      End If

      If edCodchia.Text = "" Then DatiAttprevc()
      If edCodchia.Text = "" Then
        oApp.MsgBoxInfo(oApp.Tr(Me, 129823415448623047, "Attenzione!" + vbCrLf + "Indicare un filtro Chiamata valido prima di passare all'esecuzione di un'Attività da svolgere."))
        Exit Sub
      End If

      ' Each code is left-padded with zeros and cut to its last 9 characters. For example, call
      ' "123" and activity 45 give "NUEV;000000000;000000123;000000045;000000000;".
      stdPar = "NUEV;" + "".PadLeft(9, "0"c) + ";" +
                          Strings.Right("".PadLeft(9, "0"c) + edCodchia.Text, 9) + ";" +
                          Strings.Right("".PadLeft(9, "0"c) + NTSCStr(grvAttp.NTSGetCurrentDataRow("ap_codattp")), 9) + ";" +
                          "".PadLeft(9, "0"c) + ";"

      oMenu.RunChild("BSCSGCHI", "CLSCSGCHI", "Gestione Chiamate", DittaCorrente, "", "", Nothing, stdPar, True, True)

      ' The list is reloaded right after RunChild returns, so it shows what the child changed.
      ' State 4 belongs to the activities view.
      If Not oCleGser.SelezionaAttprevc(dsDati) Then
        TogliCheckPulsantiToolBar()
        Exit Sub
      End If
      AssegnaDataSet()
      grAttp.DataSource = dcDati
      SetStato(4)
      For Each dr In dsDati.Tables("DATI").Rows
        AssegnaColoriGrigliaAttp(dr)
      Next

    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub tlbAttprevcOleLead_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttprevcOleLead.ItemClick
    Try
      ' Passes mode "R" with the row's lead and 0 for the call.
      RecordOle("R", NTSCInt(grvAttp.NTSGetCurrentDataRow("ap_codlead")), 0)
    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub tlbAttprevcOleChiamata_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttprevcOleChiamata.ItemClick
    Try
      ' Passes mode "Y" with the row's lead and call codes.
      RecordOle("Y", NTSCInt(grvAttp.NTSGetCurrentDataRow("ap_codlead")), NTSCInt(grvAttp.NTSGetCurrentDataRow("ap_codchia")))
    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Assigns an operator to the current activity through a calendar chosen in a zoom, then reloads
  ''' the activities view. Rows with a call code of 0 are ignored.
  ''' </summary>
  Public Overridable Sub tlbAttprevcAssegna_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAttprevcAssegna.ItemClick
    Dim intCodcale As Integer = 0
    Dim Oredisp As New Decimal
    Dim strTipo As String = ""
    Dim strTempi As New CLE__PATB
    Dim dr As DataRow
    Try
      If Not pnGrid.Visible Or Not tlbVisAttprevc.Down Then Exit Sub
      If dsDati.Tables("DATI").Rows.Count = 0 Then Exit Sub

      If NTSCInt(grvAttp.NTSGetCurrentDataRow("ap_codchia")) = 0 Then Exit Sub
      NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, strTempi)
      ' An empty zoom input means nothing was chosen, so nothing is assigned.
      If NTSZOOM.strIn.Trim = "" Then Exit Sub
      intCodcale = NTSCInt(strTempi.strOut)
      strTipo = strTempi.strTipo
      ' strOut gives the calendar code, strTipo the type and strAlfpar the hours. ConvOra60Ora100
      ' converts the hours using oApp.NDecSuTempiDiba before they are passed on.
      Oredisp = NTSCDec(strTempi.strAlfpar)
      Oredisp = ConvOra60Ora100(Oredisp, oApp.NDecSuTempiDiba)
      oCleGser.AssegnaOperatoreIncaricato(False, True, NTSCInt(grvAttp.NTSGetCurrentDataRow("ap_codchia")), NTSCInt(grvAttp.NTSGetCurrentDataRow("ap_codattp")), intCodcale, strTipo, Oredisp)

      ' After the assignment the list is refilled and recoloured as in the run handler, and focus
      ' returns to the grid.
      If Not oCleGser.SelezionaAttprevc(dsDati) Then
        TogliCheckPulsantiToolBar()
        Exit Sub
      End If
      AssegnaDataSet()
      SetStato(4)
      grAttp.DataSource = dcDati
      For Each dr In dsDati.Tables("DATI").Rows
        AssegnaColoriGrigliaAttp(dr)
      Next
      grvAttp.Focus()

    Catch ex As Exception
      Dim strMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

#End Region

End Class
