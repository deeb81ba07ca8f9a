' Handles the toolbar items that act on the call rows shown in the grid. Each handler finds the
' lead and call codes either from the edCodlead and edCodchia fields or from the current row of
' grvChia or grvChi1, chosen by whether tlbVisChiamate or tlbVisChiamateAtt is pressed. The create
' and view handlers load the active lead first with DatiChiamata or DatiChiamata_1 when edCodlead
' is empty. They then pass control to GestioneAttconsc, NuovaOfferta, or a view toolbar handler
' followed by tlbFiltri. The assign and close handlers change data through oCleGser, reload dsDati
' with SelezionaChiamate, rebind the grid with AssegnaDataSet and recolour every row. Every
' handler catches its own exceptions and passes them to GestError instead of letting them reach
' the caller.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__APP
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Public Class FRMCSGSER
  Inherits FRM__CHIL

#Region " Codice generato dalla finestra"

#End Region

  ''' <summary>
  ''' Creates a new completed activity for the active lead. The grid row's lead is only compared
  ''' with the active lead so the user can be warned. The activity is always created from the active
  ''' lead.
  ''' </summary>
  Public Overridable Sub tlbChiamataNuovaAttconsc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataNuovaAttconsc.ItemClick
    Dim v As Integer = 0
    Try
      ' With no active lead, the pressed view decides whether DatiChiamata or DatiChiamata_1 loads
      ' one. If neither view is pressed, nothing is loaded.
      If edCodlead.Text = "" Then
        If tlbVisChiamate.Down Then
          DatiChiamata(True)
        ElseIf tlbVisChiamateAtt.Down Then
          DatiChiamata_1(True)
        Else
          'Caso che non si dovrebbe verificare ma lo prevedo!

        End If
      Else
        If tlbVisChiamate.Down Then
          v = NTSCInt(grvChia.NTSGetCurrentDataRow().Item("op_codlead"))
        ElseIf tlbVisChiamateAtt.Down Then
          v = NTSCInt(grvChi1.NTSGetCurrentDataRow().Item("op1_codlead"))
        Else
          'Caso che non si dovrebbe verificare ma lo prevedo!

        End If
        ' If no view is pressed, v stays 0, so any non-empty lead differs and triggers the
        ' warning. For example, a row lead of 12 against an active lead of 15 warns, then
        ' continues. Non-numeric text in edCodlead makes CLng throw, and the Catch below handles
        ' it.
        If v <> CLng(edCodlead.Text) Then
          If oCleGser.bVisMsgBoxWarning Then
            oApp.MsgBoxInfo(oApp.Tr(Me, 129821718497737920, "Attenzione!" & Chr(13) & Chr(10) & "Il Lead di riga ('|" & v.ToString & "|')" & Chr(13) & Chr(10) _
                            & "non è quello attualmente attivo ('|" & edCodlead.Text & "|')." & Chr(13) & Chr(10) & "Sarà pertanto usato il Lead attivo per la creazione di una nuova Attività eseguita."))
          End If
        End If
      End If
      ' Runs on both branches, including after the warning, because the warning only informs and
      ' never cancels.
      GestioneAttconsc(True)
    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Same lead check as the activity handler above, followed by opening a new offer for the active
  ''' lead and a call code.
  ''' </summary>
  Public Overridable Sub tlbChiamataNuovaOfferta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataNuovaOfferta.ItemClick
    Dim v As Integer = 0
    Dim vCodchia As Integer = 0
    Try
      If edCodlead.Text = "" Then
        If tlbVisChiamate.Down Then
          DatiChiamata(True)
        ElseIf tlbVisChiamateAtt.Down Then
          DatiChiamata_1(True)
        Else
          'Caso che non si dovrebbe verificare ma lo prevedo!

        End If
      Else
        If tlbVisChiamate.Down Then
          v = NTSCInt(grvChia.NTSGetCurrentDataRow().Item("op_codlead"))
        ElseIf tlbVisChiamateAtt.Down Then
          v = NTSCInt(grvChi1.NTSGetCurrentDataRow().Item("op1_codlead"))
        Else
          'Caso che non si dovrebbe verificare ma lo prevedo!

        End If
        If v <> CLng(edCodlead.Text) Then
          If oCleGser.bVisMsgBoxWarning Then
            oApp.MsgBoxInfo(oApp.Tr(Me, 129821719819819936, "Attenzione!" & Chr(13) & Chr(10) & "Il Lead di riga ('|" & v.ToString & "|')" & Chr(13) & Chr(10) _
                            & "non è quello attualmente attivo ('|" & edCodlead.Text & "|')." & Chr(13) & Chr(10) & "Sarà pertanto usato il Lead attivo per la creazione di una nuova Offerta."))
          End If
        End If
      End If
      ' A call code typed in edCodchia takes priority over the grid. Otherwise the current row
      ' supplies it. The Else reads grvChi1 whenever tlbVisChiamate is not pressed, including when
      ' neither view is pressed.
      If edCodchia.Text <> "" Then
        vCodchia = NTSCInt(edCodchia.Text)
      Else
        If tlbVisChiamate.Down Then
          vCodchia = NTSCInt(grvChia.NTSGetCurrentDataRow().Item("op_codchia"))
        Else
          vCodchia = NTSCInt(grvChi1.NTSGetCurrentDataRow().Item("op1_codchia"))
        End If
      End If

      ' The lead passed is the active one in edCodlead.
      NuovaOfferta(NTSCInt(edCodlead.Text), vCodchia, 0)
    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Presses the lead view, runs its handler as if clicked, then opens the filter step for that
  ''' view.
  ''' </summary>
  Public Overridable Sub tlbChiamataVisualizzaLead_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataVisualizzaLead.ItemClick
    Try
      tlbVisLead.Down = True
      tlbVisLead_ItemClick(Me, Nothing)
      tlbFiltri_ItemClick(tlbFiltri, Nothing)
    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' The outer Finally resets bDaMenuPrincipale to True on every exit. That includes the early Exit
  ''' Sub and exceptions already handled by the inner Catch, so the False value set below only lasts
  ''' during the view switch and the filter call.
  ''' </summary>
  Public Overridable Sub tlbChiamataVisualizzaAttprevc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataVisualizzaAttprevc.ItemClick
    Try
      Try
        ' Only fills the active lead and call when no lead is active. An existing lead is used
        ' without checking it against the grid row.
        If edCodlead.Text = "" Then
          If tlbVisChiamate.Down Then
            DatiChiamata(False)
          ElseIf tlbVisChiamateAtt.Down Then
            DatiChiamata_1(False)
          Else
            'Caso che non si dovrebbe verificare ma lo prevedo!

          End If
        End If

        ' The existence check runs only when the filter window is skipped. In that case an empty
        ' result would otherwise open an empty view, so the handler warns and stops instead.
        If oCleGser.bSaltaFinestraFiltri Then
          If Not oCleGser.CheckEsistenzaAttprevc(NTSCInt(edCodlead.Text), NTSCInt(edCodchia.Text), "") Then
            oApp.MsgBoxInfo(oApp.Tr(Me, 129821732217092848, "Attenzione!" & Chr(13) & Chr(10) & "Non esistono Attività da svolgere relative ai Lead/Chiamata attivi."))
            Exit Sub
          End If
        End If

        ' Set just before the view handler and tlbFiltri run, so both see that the request did not
        ' come from the main menu.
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

  ''' <summary>
  ''' Same flow as the activity view above, but the existence check and target view are for offers.
  ''' The Finally resets bDaMenuPrincipale in the same way.
  ''' </summary>
  Public Overridable Sub tlbChiamataVisualizzaOfferte_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataVisualizzaOfferte.ItemClick
    Try
      Try
        If edCodlead.Text = "" Then
          If tlbVisChiamate.Down Then
            DatiChiamata(False)
          ElseIf tlbVisChiamateAtt.Down Then
            DatiChiamata_1(False)
          Else
            'Caso che non si dovrebbe verificare ma lo prevedo!

          End If
        End If

        If oCleGser.bSaltaFinestraFiltri Then
          If Not oCleGser.CheckEsistenzaOfferte(NTSCInt(edCodlead.Text), NTSCInt(edCodchia.Text)) Then
            oApp.MsgBoxInfo(oApp.Tr(Me, 129821736276389344, "Attenzione!" & Chr(13) & Chr(10) & "Non esistono Offerte relative ai Lead/Chiamata attivi."))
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

  'Oggetti relativi apertura a da RECORD OLE
  Public Overridable Sub tlbChiamataOle_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataOle.ItemClick
    ' Passes "Y" with the lead and call codes of the current row to RecordOle. When neither call
    ' view is pressed, nothing happens.
    Try
      If tlbVisChiamate.Down Then
        RecordOle("Y", NTSCInt(grvChia.NTSGetCurrentDataRow().Item("op_codlead")), NTSCInt(grvChia.NTSGetCurrentDataRow().Item("op_codchia")))
      ElseIf tlbVisChiamateAtt.Down Then
        RecordOle("Y", NTSCInt(grvChi1.NTSGetCurrentDataRow().Item("op1_codlead")), NTSCInt(grvChi1.NTSGetCurrentDataRow().Item("op1_codchia")))
      End If
    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Assigns the responsible operator to the selected call using a calendar entry picked from a
  ''' zoom. It then reloads the calls and rebinds the grid of the view that was active.
  ''' </summary>
  Public Overridable Sub tlbChiamataAssegna_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataAssegna.ItemClick
    Dim _bVisLead As Boolean = False
    Dim _bConGruppo As Boolean = False
    Dim decDurata As Decimal
    Dim vcodLookupPatbCalendario As Integer = 0
    Dim vcodLead As Integer = 0
    Dim vcodAttprevc As Integer = 0
    Dim vDesTipo As String = ""
    Dim vTipo As String = ""
    Dim dr As DataRow
    Dim drChi1 As DataRow
    Dim oPatb As New CLE__PATB
    Dim _dtpat As New DataTable
    Dim _dtapc As New DataTable
    decDurata = Nothing

    Try
      ' The three guards exit silently when the grid is hidden, neither call view is pressed, or
      ' DATI has no rows.
      If pnGrid.Visible = False Then
        Exit Sub
      End If

      If Not tlbVisChiamate.Down And Not tlbVisChiamateAtt.Down Then
        Exit Sub
      End If

      If dsDati.Tables("DATI").Rows.Count = 0 Then
        Exit Sub
      End If

      If tlbVisChiamate.Down Then
        ' vcodLead receives the call code (op_codchia or op1_codchia), not op_codlead. This value
        ' is validated against NNCHIAM and passed to AssegnaOperatoreIncaricato.
        vcodLead = NTSCInt(grvChia.NTSGetCurrentDataRow().Item("op_codchia"))
        vTipo = "CHIAMATA"
      ElseIf tlbVisChiamateAtt.Down Then
        vcodLead = NTSCInt(grvChi1.NTSGetCurrentDataRow().Item("op1_codchia"))
        vcodAttprevc = NTSCInt(grvChi1.NTSGetCurrentDataRow().Item("op1_apcodattp"))
        vTipo = "CHIAMATA_1"
      End If

      ' A zero code, from an empty or non-numeric cell, stops the handler before the zoom opens.
      If vcodLead = 0 Then Exit Sub

      Call NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", Me.DittaCorrente, oPatb)

      ' A blank strIn after the zoom ends the handler without assigning anything.
      If NTSZOOM.strIn.Trim = "" Then Exit Sub

      vcodLookupPatbCalendario = NTSCInt(oPatb.strOut)
      vDesTipo = oPatb.strTipo
      ' The duration comes from strAlfpar and is converted by ConvOra60Ora100, rounded to
      ' oApp.NDecSuTempiDiba decimals, before it is passed on.
      decDurata = NTSCDec(oPatb.strAlfpar)
      decDurata = ConvOra60Ora100(decDurata, oApp.NDecSuTempiDiba)

      ' Chooses the two flags for AssegnaOperatoreIncaricato. The plain call view always uses
      ' True/False. In the activity view, a failed RitornaAttprevc also gives True/False, and
      ' bAggiornaOperatoreSuChiamataAttivita forces True/True.
      If tlbVisChiamate.Down Then
        _bVisLead = True
        _bConGruppo = False
      Else
        If Not oMenu.ValCodiceDb(vcodLead.ToString, DittaCorrente, "NNCHIAM", "N", "", _dtpat, "", "", "") Then Exit Sub
        If oCleGser.RitornaAttprevc(vcodAttprevc, _dtapc) = False Then
          _bVisLead = True
          _bConGruppo = False
        Else
          If oCleGser.bAggiornaOperatoreSuChiamataAttivita Then
            _bVisLead = True
            _bConGruppo = True
          Else
            ' Without the forcing option, the operators already set on the call (op_opinc) and on
            ' the activity (ap_opinc) decide the flags. For example, op_opinc 5 and ap_opinc 0
            ' give False/True, and only call 0 with activity set gives _bConGruppo False.
            If NTSCInt(_dtpat.Rows(0).Item("op_opinc")) = 0 And NTSCInt(_dtapc.Rows(0).Item("ap_opinc")) = 0 Then
              _bVisLead = True
              _bConGruppo = True
            ElseIf NTSCInt(_dtpat.Rows(0).Item("op_opinc")) <> 0 And NTSCInt(_dtapc.Rows(0).Item("ap_opinc")) = 0 Then
              _bVisLead = False
              _bConGruppo = True
            ElseIf NTSCInt(_dtpat.Rows(0).Item("op_opinc")) = 0 And NTSCInt(_dtapc.Rows(0).Item("ap_opinc")) <> 0 Then
              _bVisLead = True
              _bConGruppo = False
            ElseIf NTSCInt(_dtpat.Rows(0).Item("op_opinc")) <> 0 And NTSCInt(_dtapc.Rows(0).Item("ap_opinc")) <> 0 Then
              _bVisLead = False
              _bConGruppo = True
            End If
          End If
        End If
        ' Releases the lookup tables as soon as they are read. The Finally repeats this so early
        ' exits are covered as well.
        _dtpat.Clear()
        _dtpat.Dispose()
        _dtapc.Clear()
        _dtapc.Dispose()
      End If

      oCleGser.AssegnaOperatoreIncaricato(_bVisLead, _bConGruppo, vcodLead, vcodAttprevc, vcodLookupPatbCalendario, vDesTipo, decDurata)
      ' If the reload fails, the toolbar checks are cleared and the grid keeps its previous
      ' binding.
      If Not oCleGser.SelezionaChiamate(dsDati) Then
        TogliCheckPulsantiToolBar()
        Exit Sub
      End If
      AssegnaDataSet()

      ' vTipo records which view was active before the reload. The grid is rebound in the matching
      ' state (2 for calls, 3 for calls with activities), and each row is recoloured.
      Select Case vTipo
        Case "CHIAMATA"
          SetStato(2)
          grChia.DataSource = dcDati
          For Each dr In dsDati.Tables("DATI").Rows
            AssegnaColoriGrigliaChia(dr)
          Next
          grvChia.Focus()
        Case "CHIAMATA_1"
          SetStato(3)

          grChi1.DataSource = dcDati
          For Each drChi1 In dsDati.Tables("DATI").Rows
            AssegnaColoriGrigliaChi1(drChi1)
          Next
          grvChi1.Focus()
      End Select

    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally

      _dtpat.Clear()
      _dtpat.Dispose()

      _dtapc.Clear()
      _dtapc.Dispose()

    End Try
  End Sub

  ''' <summary>
  ''' Closes the selected call. It refuses if the call is already closed or still has open
  ''' activities or spare parts that have not been unloaded. It then collects closing data in
  ''' FRMCSCHIC and asks for confirmation before AggiornaChiamata runs.
  ''' </summary>
  Public Overridable Sub tlbChiamataChiudi_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataChiudi.ItemClick
    Dim vCodchia As Integer = 0
    Dim vTipo As String = ""
    Dim vDtstatos As New DataTable
    Dim vFrmChic As FRMCSCHIC = Nothing
    Dim oCldp As New CLE__CLDP

    Try
      If pnGrid.Visible = False Then
        Exit Sub
      End If

      If Not tlbVisChiamate.Down And Not tlbVisChiamateAtt.Down Then
        Exit Sub
      End If

      If dsDati.Tables("DATI").Rows.Count = 0 Then
        Exit Sub
      End If

      If tlbVisChiamate.Down Then
        vCodchia = NTSCInt(grvChia.NTSGetCurrentDataRow().Item("op_codchia"))
        vTipo = "CHIAMATA"
      ElseIf tlbVisChiamateAtt.Down Then
        vCodchia = NTSCInt(grvChi1.NTSGetCurrentDataRow().Item("op1_codchia"))
        vTipo = "CHIAMATA_1"
      End If

      If vCodchia = 0 Then Exit Sub

      ' Loads the call's row from NNCHIAM into vDtstatos. If validation fails, the handler stops
      ' silently.
      If Not oMenu.ValCodiceDb(vCodchia.ToString, Me.DittaCorrente, "NNCHIAM", "N", "", vDtstatos, "", "", "") Then Exit Sub
      Dim vChius As String = oApp.Tr(Me, 129822313601053942, "'Chiuso con successo'")
      Dim vNoRip As String = oApp.Tr(Me, 129822313743725436, "'Chiuso/non riparato'")
      ' Status "C" maps to the success label and any other status maps to the not-repaired label.
      ' The label is only shown for "C" or "Z", which the Select below treats as already closed.
      Dim vStato As String = IIf(NTSCStr(vDtstatos.Rows(0).Item("op_status")) = "C", vChius, vNoRip).ToString & "."
      Select Case NTSCStr(vDtstatos.Rows(0).Item("op_status"))
        Case "C", "Z"
          oApp.MsgBoxInfo(oApp.Tr(Me, 129822312696585618, "Attenzione!" & Chr(13) & Chr(10) & "Lo status della Chiamata corrente risulta già " & _
                                  Chr(124) & vStato & Chr(124) & Chr(13) & Chr(10) & "Operazione annullata."))
          Exit Sub
      End Select

      vDtstatos.Clear()
      vDtstatos.Dispose()

      ' Any activity still to be done that is linked to this call, checked with filter "C", blocks
      ' the close.
      If oCleGser.CheckEsistenzaAttprevc(0, vCodchia, "C") Then
        oApp.MsgBoxInfo(oApp.Tr(Me, 129822317050815314, "Attenzione!" & Chr(13) & Chr(10) & "Esistono delle Attività da svolgere NON ancora evase" & _
                                " collegate alla Chiamata corrente." & Chr(13) & Chr(10) & "Operazione annullata."))
        Exit Sub
      End If

      ' Spare parts found with filter "N" for this call also block the close.
      If oCleGser.CheckEsistenzaRicambi(vCodchia, "N") Then
        oApp.MsgBoxInfo(oApp.Tr(Me, 129822319636314984, "Attenzione!" & Chr(13) & Chr(10) & "Esistono dei Ricambi NON ancora scaricati" & _
                                " collegati alla Chiamata corrente." & Chr(13) & Chr(10) & "Operazione annullata."))
        Exit Sub
      End If

      ' The dialog shares oCleGser, so its result is read afterwards through bChicAnnullato rather
      ' than from the form.
      vFrmChic = CType(NTSNewFormModal("FRMCSCHIC"), FRMCSCHIC)
      vFrmChic.Init(oMenu, oCldp, Me.DittaCorrente, Nothing)
      vFrmChic.InitEntity(oCleGser)
      vFrmChic.ShowDialog()

      ' On cancel the handler exits here. The Finally disposes the dialog.
      If oCleGser.bChicAnnullato Then Exit Sub

      If vFrmChic IsNot Nothing Then vFrmChic.Dispose()
      vFrmChic = Nothing

      ' The confirmation defaults to Yes. Answering No leaves the call unchanged, even though the
      ' dialog data has already been entered.
      If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 129822349104583737, "Confermare la chiusura della chiamata corrente?")) = DialogResult.No Then Exit Sub

      oCleGser.AggiornaChiamata(vCodchia)

      ' Reload and rebinding follow the same pattern as the assign handler. Success or failure of
      ' AggiornaChiamata is not checked here.
      If Not oCleGser.SelezionaChiamate(dsDati) Then
        TogliCheckPulsantiToolBar()
        Exit Sub
      End If

      Dim dr As DataRow
      Dim drc As DataRow

      AssegnaDataSet()
      Select Case vTipo
        Case "CHIAMATA"
          SetStato(2)
          grChia.DataSource = dcDati
          For Each dr In dsDati.Tables("DATI").Rows
            AssegnaColoriGrigliaChia(dr)
          Next
          grvChia.Focus()
        Case "CHIAMATA_1"
          SetStato(3)
          grChi1.DataSource = dcDati
          For Each drc In dsDati.Tables("DATI").Rows
            AssegnaColoriGrigliaChi1(drc)
          Next
          grvChi1.Focus()
      End Select

    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally

      vDtstatos.Clear()
      vDtstatos.Dispose()

      If vFrmChic IsNot Nothing Then vFrmChic.Dispose()
      vFrmChic = Nothing

    End Try
  End Sub

  ''' <summary>
  ''' Marks every row of DATI as selected by writing "S" into op_sel for the call view or op1_sel
  ''' for the activity view. The same guards as the other grid actions apply, and no reload or
  ''' recolouring follows.
  ''' </summary>
  Public Overridable Sub tlbChiamataSellAll_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbChiamataSellAll.ItemClick
    Try
      If pnGrid.Visible = False Then
        Exit Sub
      End If

      If Not tlbVisChiamate.Down And Not tlbVisChiamateAtt.Down Then
        Exit Sub
      End If

      If dsDati.Tables("DATI").Rows.Count = 0 Then
        Exit Sub
      End If

      For i As Integer = 0 To dsDati.Tables("DATI").Rows.Count - 1
        If tlbVisChiamate.Down Then
          dsDati.Tables("DATI").Rows(i).Item("op_sel") = "S"
        ElseIf tlbVisChiamateAtt.Down Then
          dsDati.Tables("DATI").Rows(i).Item("op1_sel") = "S"
        End If
      Next

    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Sub

End Class
