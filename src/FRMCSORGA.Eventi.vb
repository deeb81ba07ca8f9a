' Edit form for a single contact tied to a lead, with handlers for form load, closing, toolbar
' buttons and field validation. Load first builds the controls through InitControls and then
' either fills the fields from the stored contact or clears them for a new one, depending on
' bOrgaNew. Save, delete and restore all read and write the shared flags bOrgaNew and
' bOrgaCancellato. The close handler also depends on them: it saves on close unless the record was
' just deleted. Blank text fields are stored as a single space, and a blank role code is treated
' as no role.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__STD
Imports System.Windows.Forms

Partial Public Class FRMCSORGA
    Inherits FRM__CHIL


#Region " InitControls "

    ''' <summary>
    ''' Sets up toolbar icons, the two combo lookup tables and the caption and limits of every input
    ''' field. The begin/end init calls bracket the whole setup and sit outside the Try, so the form
    ''' is always switched back to normal mode even after an error has been logged.
    ''' </summary>
    Overridable Sub InitControls()
        '------------------------------------------------------------
        ' [InitControls]
        '
        ' Descrizione:
        ' Imposta delle proprietà specifiche dei controlli. 
        ' 
        '------------------------------------------------------------
        Dim sexDT, UseDT As New DataTable

        ' Opens the init phase, which is closed by the matching call with True at the end of the
        ' method.
        InitControlsBeginEndInit(Me, False)

        ' Any failure below goes to GestError, and the rest of this block is skipped.
        Try
            '
            ' Qui si possono impostare delle ulteriori proprietà specifiche dei controlli.
            '
            Try
                ' Icon loading has its own empty Catch, so a missing or unreadable image folder
                ' leaves the buttons without icons but does not stop the rest of the setup.
                tlbSalvaNuovo.GlyphPath = oApp.ChildImageDir + "\SaveNew.gif"
                tlbSalva.GlyphPath = oApp.ChildImageDir + "\Save.gif"
                tlbRipristina.GlyphPath = oApp.ChildImageDir + "\restore.gif"
                tlbCancella.GlyphPath = oApp.ChildImageDir + "\delete.gif"
                tlbZoom.GlyphPath = oApp.ChildImageDir + "\zoom.gif"
                tlbGuida.GlyphPath = oApp.ChildImageDir + "\help.gif"
                tlbEsci.GlyphPath = oApp.ChildImageDir + "\exit.gif"
            Catch ex As Exception
            End Try

            ' Aggiorna le enum dei ToolBars.
            '
            tlbMain.NTSSetToolTip()

            ' Crea la tabella dei sessi.
            '
            sexDT.Columns.Add("cod", GetType(String))
            ' Each row pairs a one-letter code (cod), which becomes the combo's stored value, with
            ' the text shown to the user (val).
            sexDT.Columns.Add("val", GetType(String))
            sexDT.Rows.Add(New Object() {"M", "Maschio"})
            sexDT.Rows.Add(New Object() {"F", "Femmina"})
            ' AcceptChanges marks the rows as unchanged, so the table holds no pending edits.
            sexDT.AcceptChanges()
            ' Crea la tabella dei modi di corrispondenza
            '
            UseDT.Columns.Add("cod", GetType(String))
            ' Same cod/val layout as the sex table; the letter code is what cbUsaem stores for the
            ' contact's correspondence mode.
            UseDT.Columns.Add("val", GetType(String))
            UseDT.Rows.Add(New Object() {"H", "HylaFAX"})
            UseDT.Rows.Add(New Object() {"N", "Microsoft Fax"})
            UseDT.Rows.Add(New Object() {"S", "E-mail Internet"})
            UseDT.Rows.Add(New Object() {"W", "WinFax PRO Symantec"})
            UseDT.Rows.Add(New Object() {"X", "Fax service Win XP/2003"})
            UseDT.Rows.Add(New Object() {"Y", "Fax service Win 2000 (locale)"})
            UseDT.Rows.Add(New Object() {"Z", "Zetafax MAPI"})

            ' Marks the seven mode rows as committed before the table is bound.
            UseDT.AcceptChanges()

            '
            ' TEXTBOX
            '
            edProgr.NTSSetParam(oMenu, oApp.Tr(Me, 129818222646559745, "ID Contatto"), "0", 9, 0, 999999999)
            edConto.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129818223128970275, "Conto"), 3)
            edCoddest.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129818223306576095, "Destinazione"), 8)
            ' Ties the destination field to the account field, so destination lookups and zooms
            ' work within the account typed in edConto.
            edCoddest.CliePerDestdiv = edConto
            edSede.NTSSetParam(oMenu, oApp.Tr(Me, 129816484695909254, "Sede"), 30, True)
            edDivis.NTSSetParam(oMenu, oApp.Tr(Me, 129818223737681315, "Divisione"), 30, True)
            edRep.NTSSetParam(oMenu, oApp.Tr(Me, 129818223891294530, "Reparto"), 30, True)
            edCodruaz.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129818224335328610, "Ruolo aziendale"), 249, True)
            edCodcont.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129818224577666615, "Risorsa/contatto"), 124)
            edTitolo.NTSSetParam(oMenu, oApp.Tr(Me, 129818224788151190, "Titolo"), 8, True)
            edDescont.NTSSetParam(oMenu, oApp.Tr(Me, 129818225512870430, "Cognome"), 30, True)
            edDescont2.NTSSetParam(oMenu, oApp.Tr(Me, 129818226410049335, "Nome"), 20, True)
            edIndir.NTSSetParam(oMenu, oApp.Tr(Me, 129816485013274956, "Indirizzo"), 70, True)
            edCap.NTSSetParam(oMenu, oApp.Tr(Me, 129816485126804706, "C.A.P."), 9, True)
            edCitta.NTSSetParam(oMenu, oApp.Tr(Me, 129816485558999036, "Città"), 28, True)
            edProv.NTSSetParam(oMenu, oApp.Tr(Me, 129816485676513314, "Provincia"), 2, True)
            edStato.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816485878337470, "Stato"), 264, True)
            edMansioni.NTSSetParam(oMenu, oApp.Tr(Me, 129818233156062875, "Mansioni"), 0, True)
            edTelef.NTSSetParam(oMenu, oApp.Tr(Me, 129816486476241288, "Telefono"), 18, True)
            edCell.NTSSetParam(oMenu, oApp.Tr(Me, 129816486772492898, "Cellulare"), 18, True)
            edFax.NTSSetParam(oMenu, oApp.Tr(Me, 129816486645476302, "Fax"), 18, True)
            edEmail.NTSSetParam(oMenu, oApp.Tr(Me, 129816486888561808, "E-mail"), 100, True)
            '
            ' COMBOBOX
            '
            cbSesso.NTSSetParam(oApp.Tr(Me, 129816488420417504, "Sesso"))


            '
            ' DATEBOX
            '
            edDatnasc.NTSSetParam(oMenu, oApp.Tr(Me, 129818234476388525, "Data nascita"), True)
            ' The two validity dates are set up with False, while the birth date uses True.
            edDtiniz.NTSSetParam(oMenu, oApp.Tr(Me, 129818234647070960, "Inizio validità"), False)
            edDtfine.NTSSetParam(oMenu, oApp.Tr(Me, 129818234795459900, "Fine validità"), False)

            cbUsaem.NTSSetParam(oApp.Tr(Me, 129816487263800826, "Modalità di corrispondenza"))

            ' Imposta il datasource per la combo del tipo sogg.
            '
            cbUsaem.DataSource = UseDT
            cbUsaem.ValueMember = "cod"
            cbUsaem.DisplayMember = "val"

            ' For example, choosing the "Femmina" item sets the combo's value to "F".
            cbSesso.DataSource = sexDT
            cbSesso.ValueMember = "cod"
            cbSesso.DisplayMember = "val"

            ' The script hook runs last, so a custom script sees controls that are already fully
            ' configured and can override them.
            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            ' The returned string is not used; the call only reports and logs the error.
            Dim sTmp As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        ' Closes the init phase opened at the start, even when the setup failed.
        InitControlsBeginEndInit(Me, True)
    End Sub

#End Region


#Region " Events Form"

    ''' <summary>
    ''' The order matters here. lConto first holds the account stored on the contact (lOrgaConto)
    ''' while the fields are filled. Only afterwards is it replaced with the lead's account, which
    ''' is the value left in place after loading.
    ''' </summary>
    Overridable Sub FRMCSORGA_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        '------------------------------------------------------------
        ' [FRMCSORGA_Load]
        '
        ' Descrizione:
        ' Load del Form.
        ' 
        '------------------------------------------------------------
        Dim sTmp As String
        ' Receives the account number returned by RitornaContoDaOrganig.
        Dim ContoMov As Integer = 0
        ' This one table is reused for each lead lookup below.
        Dim DT As New DataTable()

        Try

            ' Inizializza tutti i controlli.
            '
            InitControls()

            'Conto dell'anagrafica
            lConto = lOrgaConto

            ' An existing contact is read into the fields; a new one gets its fields reset
            ' instead.
            If Not bOrgaNew Then
                Call RiempiCampi()
            Else
                Call SetFields(False)
            End If

            'Conto del LEAD
            lConto = 0
            ' Takes the account linked to the lead; if the call fails, lConto stays 0.
            If oCleGser.RitornaContoDaOrganig(lOrgaCodlead, ContoMov) Then lConto = ContoMov

            ' 28/05/2018 (fix gestione conto)
            If lConto = 0 Then
                ' Fallback when the lead yields no account: the lead row's le_conto is used. For
                ' example, ContoMov 0 and le_conto 5020 end with lConto = 5020. If the lead is not
                ' found, lConto remains 0.
                If oMenu.ValCodiceDb(lOrgaCodlead.ToString, DittaCorrente, "LEADS", "N", "", DT, "", "", "") Then
                    lConto = NTSCInt(DT.Rows(0)("le_conto"))
                End If

                DT.Clear()
                DT.Dispose()
            End If

            If oMenu.ValCodiceDb(lOrgaCodlead.ToString, DittaCorrente, "LEADS", "N", "", DT, "", "", "") Then
                ' Shows the lead code and first description in the header label.
                lbDescodlead.Text = oApp.Tr(Me, 129818247088104690, "ID LEAD -->") + CStrSQL(NTSCStr(DT.Rows(0)("le_codlead"))) + " - " + NTSCStr(DT.Rows(0)("le_descr1"))
            End If
            DT.Clear()
            DT.Dispose()

            ' 09/03/2020
            If Not oCleGser.bGesttabcont Then
                ' Without the contact-table option the resource/contact code cannot be edited.
                ' This matches edCodcont_Validated, which forces the code to 0 in that mode.
                edCodcont.Enabled = False
            End If

            If oMenu.ValCodiceDb(lOrgaCodlead.ToString, DittaCorrente, "LEADS", "N", "", DT, "", "", "") Then
                ' This lookup rebuilds the label in a quoted form, replacing the text set just
                ' above. For example, code 12 with description "Alfa" gives "ID LEAD --> '12' -
                ' Alfa".
                lbDescodlead.Text = oApp.Tr(Me, 130991408955152788, "ID LEAD") _
                                        + " --> '" + NTSCStr(DT.Rows(0)("le_codlead")) + "' - " + NTSCStr(DT.Rows(0)("le_descr1"))
            End If
            DT.Clear()
            DT.Dispose()

            ' 02/02/2008
            ' Imposta i ruoli.
            '
            GctlSetRoules()
            ' 08/06/2015 (Valorizza i parametri di default)
            GctlApplicaDefaultValue(False)

        Catch ex As Exception
            ' Errors during load are logged and shown, and the form stays open.
            sTmp = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Releases the lookup table whatever path the method took.
            DT.Clear()
            DT.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Unless the contact was just deleted, closing tries to save first. If the save fails, closing
    ''' is cancelled so that unsaved data is not lost.
    ''' </summary>
    Overridable Sub FRMCSORGA_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '------------------------------------------------------------
        ' [FRMCSORGA_FormClosing]
        '
        ' Descrizione:
        ' Chiusura del form.
        ' 
        '------------------------------------------------------------
        Try
            '
            If Not bOrgaCancellato Then
                ' Salva returns False on failure, which keeps the form open.
                If Not Salva(True) Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            ' An exception here is only logged; e.Cancel is left as it was, so the form closes.
            Dim sTmp As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the displayed contact ID into lOrgaProgr after the form closes, so the caller can
    ''' read which record was edited or created.
    ''' </summary>
    Overridable Sub FRMCSORGA_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' A conversion error is ignored on purpose, so closing never fails here.
            lOrgaProgr = NTSCInt(edProgr.Text)
        Catch
        End Try
    End Sub

#End Region


#Region " Events Toolbar"
    ''' <summary>
    ''' Plain save. The result is ignored because the form stays open either way.
    ''' </summary>
    Overridable Sub tlbSalva_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        '------------------------------------------------------------
        ' [FRMCSORGA_tlbSalva_ItemClick]
        '
        ' Descrizione:
        ' Click su salva di toolbar.
        ' 
        '------------------------------------------------------------
        Try

            ' Salva is called with False here, while the close path uses True.
            Salva(False)

        Catch ex As Exception
            Dim sTmp As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' If the save fails the method stops, so the form stays on the current record and nothing is
    ''' lost.
    ''' </summary>
    Overridable Sub tlbSalvaNuovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalvaNuovo.ItemClick
        '------------------------------------------------------------
        ' [FRMCSORGA_tlbSalvaNuovo_ItemClick]
        '
        ' Descrizione:
        ' Click su Salva e nuovo  di toolbar.
        ' 
        '------------------------------------------------------------
        Try

            '
            ' Salvo i dati correnti.
            If Not Salva(False) Then Exit Sub

            ' Metto il form in modalità Inserimento.
            SetFields(False)

            ' Inizializza i parametri.
            '
            bOrgaNew = True

        Catch ex As Exception
            Dim sTmp As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion works only on a record that already exists. The user must confirm, the action is
    ''' logged, and then the record is deleted. A failure at any step stops the chain before the
    ''' record is deleted or the form closes.
    ''' </summary>
    Overridable Sub tlbCancella_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        '------------------------------------------------------------
        ' [FRMCSORGA_tlbCancella_ItemClick]
        '
        ' Descrizione:
        ' Click su cancella di toolbar.
        ' 
        '------------------------------------------------------------
        Try
            '
            ' Se aggiunge esce.
            '
            If bOrgaNew Then Exit Sub

            ' Msg di confer.
            If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 129817237104570313, "Confermare la cancellazione del Conattto?")) = Windows.Forms.DialogResult.No Then Exit Sub

            ' Scrive il log.
            If Not oCleGser.ScriviActLog("Cancellazione dati relativi al Contatto '" + edProgr.Text + "'", "organig", "A") Then Exit Sub

            ' Cancella.
            If Not oCleGser.CancellaOrganig(NTSCInt(edProgr.Text)) Then Exit Sub

            ' Marca come cancellato e chiude.
            bOrgaCancellato = True
            Me.Close()

        Catch ex As Exception
            Dim sTmp As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Discards edits. An existing contact is reloaded from storage, while a new one has its fields
    ''' reset through SetFields.
    ''' </summary>
    Overridable Sub tlbRipristina_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        '------------------------------------------------------------
        ' [FRMCSORGA_tlbRipristina_ItemClick]
        '
        ' Descrizione:
        ' Click su ripristina di toolbar.
        ' 
        '------------------------------------------------------------
        Try
            ' Existing record: re-read it. New record: clear it, with the True argument, unlike
            ' the False used by Load and Save-and-new.
            Select Case bOrgaNew
                Case False
                    Call RiempiCampi()
                Case True
                    Call SetFields(True)
            End Select

        Catch ex As Exception
            Dim sTmp As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a search window for the focused field. Postal code and city use a municipality search
    ''' that fills postal code, city and province together; every other field uses the standard
    ''' zoom.
    ''' </summary>
    Overridable Sub tlbZoom_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        '------------------------------------------------------------
        ' [FRMCSORGA_tlbZoom_ItemClick]
        '
        ' Descrizione:
        ' Click su zoom di toolbar.
        ' 
        '------------------------------------------------------------
        Dim Ctrl As Windows.Forms.Control = NTSFindControlForZoom()
        Dim sKey As String

        ' With no control able to zoom, the method exits before any object is created.
        If Ctrl Is Nothing Then Exit Sub

        Dim z As New CLE__PATB
        Dim tmp As String = ""
        Dim DT As New DataTable

        Try

            ' Verifica se il controllo attivo per lo zoom è gestito dentro questo form.
            '
            If edCap.ContainsFocus = True _
                Or edCitta.ContainsFocus = True Then

                ' Imposta la stringa di chiamata dello zoom.
                '
                NTSZOOM.ZoomStrIn("ZOOMCOMUNI", DittaCorrente, z)

                '
                ' Visualizza lo zoom
                '
                tmp = NTSZOOM.strIn

                ' A blank result means the search was cancelled, so the fields stay as they were.
                If tmp.Trim <> "" Then
                    ' Legge il comune dal db.
                    '
                    If oMenu.ValCodiceDb(tmp, DittaCorrente, "COMUNI", "S", "", DT, "", "", "") Then
                        ' The first returned row fills all three location fields, which keeps
                        ' postal code, city and province consistent.
                        edCap.Text = NTSCStr(DT.Rows(0)("co_cap"))
                        edCitta.Text = NTSCStr(DT.Rows(0)("co_denom"))
                        edProv.Text = NTSCStr(DT.Rows(0)("co_prov"))
                    End If
                End If

            Else
                '
                ' Chiama lo zoom standard.
                '
                NTSCallStandardZoom()

            End If

        Catch ex As Exception
            ' The returned key is not used; the call only logs and reports the error.
            sKey = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Releases the lookup table on every path.
            DT.Clear()
            DT.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Opens help by sending F1 to the control that has the focus.
    ''' </summary>
    Overridable Sub tlbGuida_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        '------------------------------------------------------------
        ' [FRMCSORGA_tlbGuida_ItemClick]
        '
        ' Descrizione:
        ' Click su guida di toolbar.
        ' 
        '------------------------------------------------------------
        SendKeys.Send("{F1}")
    End Sub

    ''' <summary>
    ''' Closing goes through FormClosing, which saves first and may cancel the close.
    ''' </summary>
    Overridable Sub tlbEsci_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        '------------------------------------------------------------
        ' [FRMCSORGA_tlbEsci_ItemClick]
        '
        ' Descrizione:
        ' Click su exit di toolbar.
        ' 
        '------------------------------------------------------------
        Me.Close()
    End Sub
#End Region


#Region " Events Controls"

    ''' <summary>
    ''' How this code is checked depends on the contact-table option (bGesttabcont). With the option
    ''' on, the code must be non-zero and must exist in TABCONT; with it off, only 0 is allowed.
    ''' </summary>
    Overridable Sub edCodcont_Validated(sender As System.Object, e As System.EventArgs) Handles edCodcont.Validated
        '------------------------------------------------------------
        ' [NOMECONTROLLO_Validated]
        '
        ' Descrizione:
        ' Validazione TextBox.
        ' 
        '------------------------------------------------------------
        Dim sDescrizione As String = ""

        Try
            If oCleGser.bGesttabcont Then
                ' A zero code only raises a warning; the value stays 0 and the label is not
                ' changed.
                If NTSCInt(edCodcont.Text) = 0 Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129818267470076566, "Attenzione!" & vbCrLf & "Indicare un codice risorsa/contatto valido."))
                    Exit Sub
                End If

                ' The lookup fills sDescrizione with the description when the code exists.
                If Not oMenu.ValCodiceDb(edCodcont.Text, DittaCorrente, "TABCONT", "N", sDescrizione, Nothing, "", "", "") Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129818268894428134, "Attenzione!" & vbCrLf & "Risorsa/contatto inesistente."))
                    ' An unknown code is put back to its value before the edit, and focus returns
                    ' to the field so it can be corrected.
                    edCodcont.Text = edCodcont.OldEditValue.ToString
                    edCodcont.Focus()
                Else
                    lbDescodcont.Text = sDescrizione
                End If
            Else
                ' With the option off, any non-zero code is reset to 0 and its description
                ' cleared. For example, typing 7 becomes "0".
                If NTSCInt(edCodcont.Text) <> 0 Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129817249427070313, "Attenzione!" & vbCrLf & "Il codice risorsa/contatto deve essere 0."))
                    edCodcont.Text = "0"
                    lbDescodcont.Text = ""
                End If
            End If

        Catch ex As Exception
            Dim sTmp As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the destination within the account currently in edConto, and shows its description.
    ''' </summary>
    Overridable Sub edCoddest_Validated(sender As System.Object, e As System.EventArgs) Handles edCoddest.Validated
        '------------------------------------------------------------
        ' [NOMECONTROLLO_Validated]
        '
        ' Descrizione:
        ' Validazione TextBox.
        ' 
        '------------------------------------------------------------
        Dim sDescrizione As String = ""

        Try
            ' Code 0 means no destination: the label is cleared and no lookup is done.
            If NTSCInt(edCoddest.Text) = 0 Then
                lbDescoddest.Text = ""
                Exit Sub
            End If

            ' The account text is passed as the filter, so destination 3 of account 1001 is a
            ' different record from destination 3 of account 2002. An unknown code raises no
            ' message and leaves the label as it was.
            If oMenu.ValCodiceDb(edCoddest.Text, DittaCorrente, "DESTDIV", "N", sDescrizione, Nothing, edConto.Text, "", "") Then
                lbDescoddest.Text = sDescrizione
            End If

        Catch ex As Exception
            Dim sTmp As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' An empty role code is stored as a single space, which means no role. Any other code must
    ''' exist in TABRUAZ, or the field reverts to its previous value.
    ''' </summary>
    Overridable Sub edCodruaz_Validated(sender As System.Object, e As System.EventArgs) Handles edCodruaz.Validated
        '------------------------------------------------------
        ' [NOMECONTROLLO_Validated]
        '
        ' Descrizione:
        ' Validazione TextBox.
        ' 
        '------------------------------------------------------------
        Dim sDescrizione As String = ""

        Try

            ' Turns empty text into a space, so the no-role check below has only one form to
            ' handle.
            If edCodruaz.Text = "" Then
                edCodruaz.Text = " "
            End If

            ' No role: clear the description and skip the lookup.
            If edCodruaz.Text = " " Then
                lbDescodruaz.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edCodruaz.Text, DittaCorrente, "TABRUAZ", "S", sDescrizione, Nothing, "", "", "") Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129818270397200682, "Attenzione!" & vbCrLf & "Ruolo aziendale inesistente."))
                ' Restores the value before the edit and returns focus to the field.
                edCodruaz.Text = edCodruaz.OldEditValue.ToString
                edCodruaz.Focus()
            Else
                lbDescodruaz.Text = sDescrizione
            End If

        Catch ex As Exception
            Dim sTmp As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the account's description when the code is found in ANAGRA. Code 0 clears the label,
    ''' and an unknown code leaves the label unchanged with no message.
    ''' </summary>
    Overridable Sub edConto_Validated(sender As System.Object, e As System.EventArgs) Handles edConto.Validated
        '------------------------------------------------------------
        ' [NOMECONTROLLO_Validated]
        '
        ' Descrizione:
        ' Validazione TextBox.
        ' 
        '------------------------------------------------------------
        Dim sDescrizione As String = ""

        Try
            ' Code 0 means no account, so there is nothing to look up.
            If NTSCInt(edConto.Text) = 0 Then
                lbDesconto.Text = ""
                Exit Sub
            End If

            If oMenu.ValCodiceDb(edConto.Text, DittaCorrente, "ANAGRA", "N", sDescrizione, Nothing, "", "", "") Then
                lbDesconto.Text = sDescrizione
            End If

        Catch ex As Exception
            Dim sTmp As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the location field non-empty by storing a single space instead of an empty string. The
    ''' same rule is used for the role code and the division and department fields.
    ''' </summary>
    Overridable Sub edSede_Validated(sender As System.Object, e As System.EventArgs) Handles edSede.Validated
        '------------------------------------------------------------
        ' [NOMECONTROLLO_Validated]
        '
        ' Descrizione:
        ' Validazione TextBox.
        ' 
        '------------------------------------------------------------

        Try
            ' Se editato con stringa vuota mette uno spazio.
            '
            If edSede.Text = "" Then edSede.Text = " "

        Catch ex As Exception
            ' Errors are logged and shown; the field keeps whatever text it had.
            Dim sTmp As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same single-space rule as edSede, applied to the division field.
    ''' </summary>
    Overridable Sub edDivis_Validated(sender As System.Object, e As System.EventArgs) Handles edDivis.Validated
        '------------------------------------------------------------
        ' [NOMECONTROLLO_Validated]
        '
        ' Descrizione:
        ' Validazione TextBox.
        ' 
        '------------------------------------------------------------

        Try
            ' Se editato con stringa vuota mette uno spazio.
            '
            If edDivis.Text = "" Then edDivis.Text = " "
        Catch ex As Exception
            ' Errors are only logged; the division text stays as typed.
            Dim sTmp As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same single-space rule as edSede, applied to the department field.
    ''' </summary>
    Overridable Sub edRep_Validated(sender As System.Object, e As System.EventArgs) Handles edRep.Validated
        '------------------------------------------------------------
        ' [NOMECONTROLLO_Validated]
        '
        ' Descrizione:
        ' Validazione TextBox.
        ' 
        '------------------------------------------------------------

        Try
            ' Se editato con stringa vuota mette uno spazio.
            '
            If edRep.Text = "" Then edRep.Text = " "

        Catch ex As Exception
            ' Errors are only logged; the department text stays as typed.
            Dim sTmp As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region


End Class
