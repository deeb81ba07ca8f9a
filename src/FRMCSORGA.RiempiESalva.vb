' Loads one organization-chart contact record into the form's editors, detects whether the user
' has changed it, and saves it after asking for confirmation. RiempiCampi reads the row for
' lOrgaProgr through oCleGser. When the row's contact code is non-zero, the personal fields come
' from its tb_ columns and their editors are locked; otherwise they come from the og_ columns.
' Salva calls DatiCambiati, which compares every editor with the row re-read through
' oMenu.ValCodiceDb, or reports a change at once when bOrgaNew is set. Salva then prompts, logs
' the edit or rejects a duplicate insert, writes through InserisciAggiornaOrganig, and clears
' bOrgaNew so that later saves are treated as updates.
Imports SytaVan.CLN__STD

Partial Public Class FRMCSORGA
  Inherits FRM__CHIL

  ''' <summary>
  ''' These editors are declared WithEvents so that the Handles clauses below can attach the
  ''' Validated handlers; the same editors are read by DatiCambiati and by the write in Salva.
  ''' </summary>
  Public WithEvents edCodcont As NTSTextBoxNum
  Public WithEvents edTitolo As NTSTextBoxStr
  Public WithEvents edDescont2 As NTSTextBoxStr
  Public WithEvents edDescont As NTSTextBoxStr
  Public WithEvents edCap As NTSTextBoxStr
  Public WithEvents edIndir As NTSTextBoxStr
  Public WithEvents edProv As NTSTextBoxStr
  Public WithEvents edCitta As NTSTextBoxStr
  Public WithEvents lbDesstato As NTSLabel
  Public WithEvents edStato As NTSTextBoxStr
  Public WithEvents edMansioni As NTSMemoBox
  Public WithEvents edEmail As NTSTextBoxStr
  Public WithEvents edFax As NTSTextBoxStr
  Public WithEvents edCell As NTSTextBoxStr
  Public WithEvents cbSesso As NTSComboBox
  Public WithEvents edDatnasc As NTSTextBoxData
  Public WithEvents edDtfine As NTSTextBoxData
  Public WithEvents edDtiniz As NTSTextBoxData
  Public WithEvents cbUsaem As NTSComboBox
  Public WithEvents edTipork As NTSTextBoxStr

  Public Overridable Sub edProv_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edProv.Validated
    Try
      ' An empty province becomes a single space, the same rule Salva applies to the description,
      ' sede, divis and rep. If the stored value is an empty string, the editor's " " no longer
      ' matches it, so DatiCambiati reports a change.
      If edProv.Text = "" Then edProv.Text = " "

    Catch ex As Exception
      Dim sMsgErr As String
      ' Any exception is handed to GestError with the form and the application's error-log
      ' settings; the returned message is not used again in this handler.
      sMsgErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub
  Public Overridable Sub edStato_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edStato.Validated
    Dim sMessage As String = ""

    Try
      Dim bEsito As Boolean

      ' An empty country code needs no lookup, so the description label is simply cleared.
      If edStato.Text = "" Then
        lbDesstato.Text = ""
        Exit Sub
      End If
      ' Looks the code up in TABSTAT for the current company; on success, sMessage receives the
      ' text that becomes the label caption.
      bEsito = oMenu.ValCodiceDb(edStato.Text, DittaCorrente, "TABSTAT", "S", sMessage, Nothing, "", "", "")
      If (Not bEsito) Then
        'ATTENZIONE!\r\n
        'Stato inesistente.
        oApp.MsgBoxInfo(oApp.Tr(Me, 129820697756709849, "Attenzione!" & ControlChars.CrLf & "Stato inesistente."))
        ' An unknown code is replaced by the editor's previous value and focus is sent back, so
        ' the label keeps the description of that earlier code.
        edStato.Text = edStato.OldEditValue.ToString
        edStato.Focus()
        Exit Sub
      End If
      lbDesstato.Text = sMessage
    Catch ex As Exception
      Dim sMsgErr As String
      sMsgErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub edDescont_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDescont.Validated
    Try
      If edDescont.Text = "" Then edDescont.Text = " "

    Catch ex As Exception
      Dim sMsgErr As String
      sMsgErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Function DatiCambiati() As Boolean
    Dim oDTDati As New DataTable

    Try
      ' A record that has not been saved yet always counts as changed, so Salva always prompts and
      ' writes for it.
      If bOrgaNew Then
        DatiCambiati = True
        Exit Function
      End If

      ' If the row for edProgr is not found, the record counts as changed. On an exception the
      ' function returns False.
      If oMenu.ValCodiceDb(edProgr.Text, DittaCorrente, "ORGANIG", "N", "", oDTDati, "", "", "") Then
        ' Only the first returned row is compared. Each check exits on its first difference, so
        ' the remaining fields are never looked at.
        With oDTDati.Rows(0)
          If edSede.Text <> NTSCStr(.Item("og_sede")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edDivis.Text <> NTSCStr(.Item("og_divis")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edRep.Text <> NTSCStr(.Item("og_rep")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edCodruaz.Text <> NTSCStr(.Item("og_codruaz")) Then
            DatiCambiati = True
            Exit Function
          End If
          ' The contact code is compared as a number, whether or not its editor has focus.
          If NTSCInt(edCodcont.Text) <> NTSCInt(.Item("og_codcont")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edTitolo.Text <> NTSCStr(.Item("og_titolo")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edDescont.Text <> NTSCStr(.Item("og_descont")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edDescont2.Text <> NTSCStr(.Item("og_descont2")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edIndir.Text <> NTSCStr(.Item("og_indir")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edCap.Text <> NTSCStr(.Item("og_cap")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edCitta.Text <> NTSCStr(.Item("og_citta")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edProv.Text <> NTSCStr(.Item("og_prov")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edStato.Text <> NTSCStr(.Item("og_stato")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edMansioni.Text <> NTSCStr(.Item("og_mansioni")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edTelef.Text <> NTSCStr(.Item("og_telef")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edCell.Text <> NTSCStr(.Item("og_cell")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edFax.Text <> NTSCStr(.Item("og_fax")) Then
            DatiCambiati = True
            Exit Function
          End If
          If edEmail.Text <> NTSCStr(.Item("og_email")) Then
            DatiCambiati = True
            Exit Function
          End If
          ' The combo's SelectedValue is compared with the stored text, so a change of selection
          ' counts even when every editor's text is unchanged.
          If cbSesso.SelectedValue <> NTSCStr(.Item("og_sesso")) Then
            DatiCambiati = True
            Exit Function
          End If
          ' Both sides go through NTSCDate before comparison, so the dates are compared as
          ' converted dates rather than as raw text.
          If NTSCDate(edDatnasc.Text) <> NTSCDate(.Item("og_datnasc")) Then
            DatiCambiati = True
            Exit Function
          End If
          If NTSCDate(edDtiniz.Text) <> NTSCDate(.Item("og_dtiniz")) Then
            DatiCambiati = True
            Exit Function
          End If
          If NTSCDate(edDtfine.Text) <> NTSCDate(.Item("og_dtfine")) Then
            DatiCambiati = True
            Exit Function
          End If
          If cbUsaem.SelectedValue <> NTSCStr(.Item("og_usaem")) Then
            DatiCambiati = True
            Exit Function
          End If
        End With
      Else
        DatiCambiati = True
        Exit Function
      End If
      ' Reached only when every compared field matches the stored row.
      DatiCambiati = False

    Catch ex As Exception
      Dim sMsgErr As String
      sMsgErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      ' The Finally block also runs after each Exit Function, so the table is cleared and disposed
      ' on every path.
      oDTDati.Clear()
      oDTDati.Dispose()
    End Try

  End Function

  Public Overridable Sub RiempiCampi()
    Dim oDTDati As New DataTable

    Try
      ' If the read fails, the editors keep whatever they held before and nothing is locked.
      If Not oCleGser.ApriDataTableOrganig(lOrgaProgr, oDTDati) Then Exit Sub
      With oDTDati.Rows(0)
        edProgr.Text = NTSCStr(.Item("og_progr"))

        edTipork.Text = NTSCStr(.Item("og_tipork"))
        edConto.Text = NTSCStr(.Item("og_conto"))
        edCoddest.Text = NTSCStr(.Item("og_coddest"))
        edSede.Text = NTSCStr(.Item("og_sede"))
        edDivis.Text = NTSCStr(.Item("og_divis"))
        edRep.Text = NTSCStr(.Item("og_rep"))
        edCodruaz.Text = NTSCStr(.Item("og_codruaz"))
        edCodcont.Text = NTSCStr(.Item("og_codcont"))
        edTelef.Text = NTSCStr(.Item("og_telef"))
        edFax.Text = NTSCStr(.Item("og_fax"))
        edEmail.Text = NTSCStr(.Item("og_email"))
        edDtiniz.Text = NTSCStr(.Item("og_dtiniz"))
        edDtfine.Text = NTSCStr(.Item("og_dtfine"))
        edCell.Text = NTSCStr(.Item("og_cell"))

        ' The contact code chooses the source of the personal fields. For example, og_codcont 0
        ' takes og_descont, og_indir and so on, while a value such as 57 takes tb_descont,
        ' tb_indir and so on from the same row.
        If NTSCInt(edCodcont.Text) = 0 Then
          edDescont.Text = NTSCStr(.Item("og_descont"))
          edDescont2.Text = NTSCStr(.Item("og_descont2"))
          edTitolo.Text = NTSCStr(.Item("og_titolo"))
          edIndir.Text = NTSCStr(.Item("og_indir"))
          edCap.Text = NTSCStr(.Item("og_cap"))
          edCitta.Text = NTSCStr(.Item("og_citta"))
          edProv.Text = NTSCStr(.Item("og_prov"))
          edStato.Text = NTSCStr(.Item("og_stato"))
          edDatnasc.Text = NTSCStr(.Item("og_datnasc"))
          cbSesso.SelectedValue = NTSCStr(.Item("og_sesso"))
        Else
          edDescont.Text = NTSCStr(.Item("tb_descont"))
          edDescont2.Text = NTSCStr(.Item("tb_descont2"))
          edTitolo.Text = NTSCStr(.Item("tb_titolo"))
          edIndir.Text = NTSCStr(.Item("tb_indir"))
          edCap.Text = NTSCStr(.Item("tb_cap"))
          edCitta.Text = NTSCStr(.Item("tb_citta"))
          edProv.Text = NTSCStr(.Item("tb_prov"))
          edStato.Text = NTSCStr(.Item("tb_stato"))
          edDatnasc.Text = NTSCStr(.Item("tb_datnasc"))
          cbSesso.SelectedValue = NTSCStr(.Item("tb_sesso"))

        End If

        ' Mansioni and usaem are always taken from the og_ columns, whatever the contact code is.
        edMansioni.Text = NTSCStr(.Item("og_mansioni"))
        cbUsaem.SelectedValue = NTSCStr(.Item("og_usaem"))

      End With

      ' When a contact code is present, the personal editors and cbUsaem are disabled; nothing in
      ' this method enables them again for a later record.
      If NTSCInt(edCodcont.Text) <> 0 Then
        edDescont.Enabled = False
        edDescont2.Enabled = False
        edTitolo.Enabled = False
        edIndir.Enabled = False
        edCap.Enabled = False
        edCitta.Enabled = False
        edProv.Enabled = False
        edStato.Enabled = False
        edDatnasc.Enabled = False
        cbSesso.Enabled = False
        cbUsaem.Enabled = False

      End If

    Catch ex As Exception
      Dim sMsgErr As String
      sMsgErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      oDTDati.Clear()
      oDTDati.Dispose()
    End Try

  End Sub


  ''' <summary>
  ''' True lets the caller go on: nothing changed, the user chose No, or the write succeeded. False
  ''' keeps the user on the form: Cancel, a missing role, a failed log entry, a duplicate insert, a
  ''' failed write, or an exception.
  ''' </summary>
  Public Overridable Function Salva(ByVal bInUscita As Boolean) As Boolean
    Dim sMsg As String = ""
    Dim sMsg2 As String
    Dim sMsgBase As String
    Dim dr As DialogResult = DialogResult.None

    Try
      ' Called before DatiCambiati so that whatever it does to the current control happens before
      ' the comparison.
      ValidaLastControl()

      If Not Me.DatiCambiati() Then
        Return True
      End If
      ' The blank-filling and upper-casing happen after the change check but before the prompt, so
      ' the editors stay modified even if the user then chooses No.
      If edDescont.Text = "" Then edDescont.Text = " "
      If edSede.Text = "" Then edSede.Text = " "
      If edDivis.Text = "" Then edDivis.Text = " "
      If edRep.Text = "" Then edRep.Text = " "
      edProv.Text = edProv.Text.ToUpper
      edStato.Text = edStato.Text.ToUpper

      sMsg2 = " prima di uscire?"
      ' With bInUscita True the question ends in " prima di uscire?"; otherwise it ends in "?".
      sMsgBase = IIf((Not bInUscita), "?", sMsg2).ToString
      Select Case True
        Case (bOrgaNew = False)
          sMsg = oApp.Tr(Me, 129817153626054688, "Confermare le modifiche apportate al Conatto") + sMsgBase
        Case (bOrgaNew = True)
          sMsg = oApp.Tr(Me, 129817153291093752, "Confermare l'inserimento del nuovo Contatto") + sMsgBase
      End Select

      ' Yes is the default button; any result other than No or Cancel goes on to the save.
      dr = oApp.MsgBoxInfoYesNoCancel_DefYes(sMsg)
      Select Case dr
        Case System.Windows.Forms.DialogResult.No
          ' No discards the edits without writing, yet returns True so that the caller may still
          ' close or move on.
          Return True

        Case System.Windows.Forms.DialogResult.Cancel
          Return False

        Case Else
          ' The role code is required; an editor holding only spaces counts as empty.
          If edCodruaz.Text.Trim = "" Then
            'ATTENZIONE!\r\n
            'Indicare un ruolo aziendale valido.
            oApp.MsgBoxInfo(oApp.Tr(Me, 129818289508894821, "Attenzione!" & ControlChars.CrLf & "Indicare un ruolo aziendale valido."))
            edCodruaz.Focus()
            Return False
          End If

          If (bOrgaNew = False) Then
            ' For an existing record, the action-log entry is written before the data. If logging
            ' fails, the save stops before anything is written.
            If Not oCleGser.ScriviActLog(oApp.Tr(Me, 129817154652294922, "Modifica dati relativi al Contatto ") + CStrSQL(edProgr.Text), "organig", "M") Then Return False
          ElseIf (bOrgaNew = True) Then
            'attenzione che un contatto lo può inserire anche il cliente una volta entrato per lo JOB1
            If oMenu.ValCodiceDb(edProgr.Text, DittaCorrente, "ORGANIG", "N", "", Nothing, "", "", "") Then
              'ATTENZIONE!\r\nIl Contattp che si sta cercando di salvare è già stato inserito da un altro utente.\r\nE' possibile solo ripristinare.
              oApp.MsgBoxInfo(oApp.Tr(Me, 129818290953353151, "Attenzione!" & ControlChars.CrLf & "Il Contattp che si sta cercando di salvare è già stato inserito da un altro utente." & ControlChars.CrLf & "E' possibile solo ripristinare."))
              ' The record is not written and bOrgaNew stays True, so the form remains in insert
              ' mode.
              Return False
            End If
          End If

          ' The form-level values lOrgaCodlead and bOrgaNew are passed along with the editor
          ' values; any False result from the write keeps the user on the form.
          If (Not oCleGser.InserisciAggiornaOrganig(NTSCInt(edProgr.Text), _
                                                    edTipork.Text, _
                                                    NTSCInt(edConto.Text), _
                                                    NTSCInt(edCoddest.Text), _
                                                    edSede.Text, _
                                                    edDivis.Text, _
                                                    edRep.Text, _
                                                    edCodruaz.Text, _
                                                    NTSCInt(edCodcont.Text), _
                                                    edTelef.Text, _
                                                    edFax.Text, _
                                                    edEmail.Text, _
                                                    edDtiniz.Text, _
                                                    edDtfine.Text, _
                                                    edCell.Text, _
                                                    edDescont.Text, _
                                                    edDescont2.Text, _
                                                    edTitolo.Text, _
                                                    edIndir.Text, _
                                                    edCap.Text, _
                                                    edCitta.Text, _
                                                    edProv.Text, _
                                                    edStato.Text, _
                                                    edDatnasc.Text, _
                                                    cbSesso.SelectedValue, _
                                                    lOrgaCodlead, _
                                                    edMansioni.Text, _
                                                    cbUsaem.SelectedValue, _
                                                    bOrgaNew)) Then Return False

          ' After a successful write the record counts as existing, so the next Salva compares it
          ' with the database and logs the change as a modification.
          bOrgaNew = False
          Return True
      End Select

    Catch ex As Exception
      Dim sMsgErr As String
      ' After an exception the function ends without a Return, so it yields the Boolean default
      ' False and the caller stays on the form.
      sMsgErr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try

  End Function


End Class
