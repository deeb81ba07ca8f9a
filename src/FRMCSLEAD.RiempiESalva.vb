' Loads, prepares and saves a lead record on this form. RiempiCampi reads the lead whose code is
' in lCodlead through oMenu.ValCodiceDb and copies each le_ column into the editors. When the lead
' is linked to an account, it looks up the account and destination descriptions and locks most of
' the fields. SetFields prepares a new lead by reserving the next "C8" number and setting
' defaults. Salva validates the form, asks for confirmation and writes the lead through
' oCleGser.InserisciAggiornaLead. bNew decides whether Salva inserts or updates, and a successful
' save clears it so later saves take the update path.
Imports System.Data.SqlClient
Imports Localizzazione
Imports System.Math
Imports DevExpress.XtraEditors.TextEdit

Partial Public Class FRMCSLEAD
    Inherits SytaVan.FRM__CHIL


    'Indica se nuovo

    'Variabili locali

    'Codice lead da gestire
    'Opnome incognito di default per lead

    'Dataset salvataggio dati extra

    Public Overridable Sub RiempiCampi()
        ' strRagsoc receives the description returned by ValCodiceDb and is reused for both the
        ' account lookup and the destination lookup.
        Dim strRagsoc As String = ""
        Dim mydt As New DataTable

        Try
            ' ValCodiceDb fills mydt with the lead row from table "LEADS". When it returns False
            ' the sub exits before any editor is touched, but the Finally block below still runs.
            If oMenu.ValCodiceDb(lCodlead.ToString, DittaCorrente, "LEADS", "N", "", mydt, "", "", "") = False Then Exit Sub

            '********* messa in disabilitazione e invisibilita' dell'autocomplete
            lbAcclead.Visible = False
            edAcclead.Enabled = False
            edAcclead.Visible = False

            '********* messa in disabilitazione e invisibilita' del cmdAcclead
            GctlSetVisEnab(cmdAcclead, True)

            ' Raised before any value is assigned, so every assignment below happens with the flag
            ' set; Finally lowers it again on success, early exit or error.
            Me.bOnLoading = True

            ' Only the first returned row is read.
            With mydt.Rows(0)
                edCodlead.Text = NTSCStr(.Item("le_codlead"))
                edTitolo.Text = NTSCStr(.Item("le_titolo"))
                edDescr1.Text = NTSCStr(.Item("le_descr1"))
                edDescr2.Text = NTSCStr(.Item("le_descr2"))
                edIndir.Text = NTSCStr(.Item("le_indir"))
                edCap.Text = NTSCStr(.Item("le_cap"))
                edCitta.Text = NTSCStr(.Item("le_citta"))
                edProv.Text = NTSCStr(.Item("le_prov"))
                edStato.Text = NTSCStr(.Item("le_stato"))
                edCodfis.Text = NTSCStr(.Item("le_codfis"))
                edPariva.Text = NTSCStr(.Item("le_pariva"))
                edSiglaric.Text = NTSCStr(.Item("le_siglaric"))
                edTelef.Text = NTSCStr(.Item("le_telef"))
                edFaxtlx.Text = NTSCStr(.Item("le_faxtlx"))
                edCell.Text = NTSCStr(.Item("le_cell"))
                edEmail.Text = NTSCStr(.Item("le_email"))
                ' Combos are set through SelectedValue, so the stored code selects the item
                ' carrying that value.
                cbUsaem.SelectedValue = NTSCStr(.Item("le_usaem"))
                edContatt.Text = NTSCStr(.Item("le_contatt"))
                cbPrivacy.SelectedValue = NTSCStr(.Item("le_privacy"))
                ' Only a stored "S" checks the box; "N", a blank or any other value leaves it
                ' unchecked.
                ckContattato.Checked = IIf(NTSCStr(.Item("le_contattato")) = "S", True, False)
                ckNonint.Checked = IIf(NTSCStr(.Item("le_nonint")) = "S", True, False)

                cbStatus.SelectedValue = NTSCStr(.Item("le_status"))
                edConto.Text = NTSCStr(.Item("le_conto"))
                edCoddest.Text = NTSCStr(.Item("le_coddest"))
                edZona.Text = NTSCStr(.Item("le_zona"))
                edCateg.Text = NTSCStr(.Item("le_categ"))
                edAgente.Text = NTSCStr(.Item("le_agente"))
                edAgente2.Text = NTSCStr(.Item("le_agente2"))
                edCodcana.Text = NTSCStr(.Item("le_codcana"))
                edCodcptr.Text = NTSCStr(.Item("le_codcptr"))
                edCodpartn.Text = NTSCStr(.Item("le_codpartn"))
                edCodperv.Text = NTSCStr(.Item("le_codperv"))
                edCodling.Text = NTSCStr(.Item("le_codling"))
                edNote.Text = NTSCStr(.Item("le_note"))
                edAbi.Text = NTSCStr(.Item("le_abi"))
                edBanc1.Text = NTSCStr(.Item("le_banc1"))
                edCab.Text = NTSCStr(.Item("le_cab"))
                edBanc2.Text = NTSCStr(.Item("le_banc2"))
                edListino.Text = NTSCStr(.Item("le_listino"))
                edClascon.Text = NTSCStr(.Item("le_clascon"))
                edWebsite.Text = NTSCStr(.Item("le_website"))
                edWebuid.Text = NTSCStr(.Item("le_webuid"))
                edWebpwd.Text = NTSCStr(.Item("le_webpwd"))
                edNote2.Text = NTSCStr(.Item("le_note2"))
                '**CONTO
                If NTSCInt(edConto.Text) <> 0 Then
                    ' lbDesconto changes only when the lookup returns True; otherwise it keeps
                    ' whatever text it had before.
                    If oMenu.ValCodiceDb(edConto.Text, DittaCorrente, "ANAGRA", "N", strRagsoc, Nothing, "", "", "") = True Then lbDesconto.Text = strRagsoc
                    If NTSCInt(edCoddest.Text) <> 0 Then
                        ' edConto.Text is passed as an extra argument, so the destination is
                        ' looked up together with its account; it runs only when both codes are
                        ' non-zero.
                        If oMenu.ValCodiceDb(edCoddest.Text, DittaCorrente, "DESTDIV", "N", strRagsoc, Nothing, edConto.Text, "", "") = True Then
                            lbDescoddest.Text = strRagsoc
                        End If
                    End If
                End If
            End With

            'messa in disabilita' gruppi campi clifo
            If NTSCInt(edConto.Text) <> 0 Then
                'gruppo indirizzario
                edDescr1.Enabled = False
                ' With a linked account, the registry, agent/bank, internet and newer groups are
                ' disabled. The lead code, account, destination, edCodcptr, edCodpartn, edCodperv
                ' and both check boxes stay editable. Nothing in this sub re-enables these fields
                ' when the account is zero.
                edDescr2.Enabled = False
                edIndir.Enabled = False
                edCap.Enabled = False
                edCitta.Enabled = False
                edProv.Enabled = False
                edCodfis.Enabled = False
                edPariva.Enabled = False
                edTelef.Enabled = False
                edFaxtlx.Enabled = False
                edContatt.Enabled = False
                'gruppo agente/banca
                edZona.Enabled = False
                edCateg.Enabled = False
                edAgente.Enabled = False
                edBanc1.Enabled = False
                edBanc2.Enabled = False
                edAbi.Enabled = False
                edCab.Enabled = False
                edNote.Enabled = False
                edStato.Enabled = False
                'gruppo internet
                edAgente2.Enabled = False
                edNote2.Enabled = False
                edEmail.Enabled = False
                edWebsite.Enabled = False
                cbUsaem.Enabled = False
                'nuovi
                edCodling.Enabled = False
                cbStatus.Enabled = False
                edCodcana.Enabled = False
                edWebuid.Enabled = False
                edWebpwd.Enabled = False
                edSiglaric.Enabled = False
                edCell.Enabled = False
                edTitolo.Enabled = False
                edClascon.Enabled = False
                edListino.Enabled = False
                cbPrivacy.Enabled = False
            End If

        Catch ex As Exception
            ' Any exception is handed to GestError with the form and the application's error
            ' settings, and the Finally block then runs.
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Runs after a successful load, an early exit or an error, so the table is always
            ' released.
            mydt.Clear()
            mydt.Dispose()
            Me.bOnLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the caller may go on, meaning no changes were made, the user answered No,
    ''' or the save succeeded. It returns False when the form should stay open. After an exception
    ''' the function keeps its default value of False.
    ''' </summary>
    Public Overridable Function Salva() As Boolean
        Dim msg As String = ""
        Dim Ris As New DialogResult
        Dim strPrinc As String
        Dim strPrinc1 As String
        Dim strPrinc2 As String

        Try
            ValidaLastControl()

            'Controlla se sono stati apportati cambiamenti ai dati
            If Not DatiLeadCambiati() Then
                ' With nothing changed, the function returns True without prompting or writing.
                Salva = True
                Exit Function
            End If

            'rimessa in maiuscolo stato e provincia che vengono scritti in maiuscolo nel database
            edProv.Text = edProv.Text.ToUpper
            edStato.Text = edStato.Text.ToUpper

            strPrinc = oApp.Tr(Me, 129817153291093751, " prima di uscire?")
            ' When the form is not closing, the question ends with "?"; when it is closing, the
            ' translated " prima di uscire?" suffix is appended instead. Both variables get the
            ' same value.
            strPrinc1 = IIf(bInUscita = False, "?", strPrinc).ToString()
            strPrinc2 = IIf(bInUscita = False, "?", strPrinc).ToString()

            'Domanda se vuole uscire e salvare le modifiche
            If Not bNew Then
                msg = oApp.Tr(Me, 129817153626054688, "Confermare le modifiche apportate al Lead") & strPrinc2
            ElseIf bNew Then
                msg = oApp.Tr(Me, 129817153291093750, "Confermare l'inserimento del nuovo Lead") & strPrinc1
            End If
            ' Yes falls through to the save, No returns True and drops the changes, and Cancel
            ' returns False. Any other result also falls through to the save.
            Ris = oApp.MsgBoxInfoYesNoCancel_DefYes(msg)
            With Ris
                Select Case Ris
                    Case DialogResult.Yes
                        'SALVATAGGIO MODIFICHE
                    Case DialogResult.No
                        Salva = True
                        Exit Function
                    Case DialogResult.Cancel
                        Salva = False
                        Exit Function
                End Select
            End With

            'Controllo se possano essere creati più Leads
            If Not oCleGser.ControllaLeadClienti() Then
                ' When ControllaLeadClienti fails, a message is shown and the form is restored
                ' through tlbRipristina_ItemClick. The function then returns True if the form is
                ' closing, so the close goes ahead, and False otherwise.
                oApp.MsgBoxInfo(oApp.Tr(Me, 129817150679394531, "Attenzione!" & vbCrLf & "Non è possibile creare nuovi Leads senza aver prima generato i Leads da Clienti/Destinazioni." & vbCrLf & "Operazione annullata."))
                tlbRipristina_ItemClick(Me, Nothing)
                If bInUscita Then
                    Salva = True
                    Exit Function
                Else
                    Salva = False
                    Exit Function
                End If
            End If

            'Controllo nuovamente il fatto che Descr1 del lead sia settata
            If edDescr1.Text.Trim = "" Then
                ' An empty or blank description blocks the save; the first tab is selected and
                ' edDescr1 gets focus.
                oApp.MsgBoxInfo(oApp.Tr(Me, 129817157670507813, "Attenzione!" & vbCrLf & "Ragione sociale obbligatoria."))
                tsLead.SelectedTabPageIndex = 0
                edDescr1.Focus()
                Salva = False
                Exit Function
            End If

            '*****controllo che se non e' stato concesso il permesso alla privacy viene fatto vedere il messaggio
            If Not (bDisattivaMessaggioPrivacy) And Not (cbPrivacy.SelectedValue = "S") Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129817159729980469, "Attenzione!" & vbCrLf & "Non è stata concessa l'autorizzazione della Privacy."))
            End If

            'Inserimento nuovo record oppure aggiornamento record esistente
            If Not bNew Then
                ' For an existing lead, the activity log entry is written first, and a failure to
                ' write it stops the save before any lead data is written.
                If Not oCleGser.ScriviActLog("Modifica dati relativi al Lead '" & edCodlead.Text & "'", "leads", "M") Then
                    Salva = False
                    Exit Function
                End If
            ElseIf bNew Then
                ' For a new lead, finding the code already in LEADS means someone else has stored
                ' it in the meantime, so the save is refused.
                If oMenu.ValCodiceDb(edCodlead.Text, DittaCorrente, "LEADS", "N", "", Nothing, "", "", "") = True Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129817160954140625, "Attenzione!" & vbCrLf & "Il Lead che si sta cercando di salvare è già stato inserito da un altro utente." & vbCrLf & "E' possibile solo ripristinare."))
                    Salva = False
                    Exit Function
                End If
            End If

            ' One call handles both insert and update, chosen by bNew. Numeric codes go through
            ' NTSCInt, the check boxes are passed as Booleans, and dsAnaext carries the extra
            ' data.
            If Not oCleGser.InserisciAggiornaLead(NTSCInt(edCodlead.Text), edDescr1.Text, edDescr2.Text, edIndir.Text, edCap.Text, edCitta.Text, edProv.Text, edCodfis.Text, edPariva.Text, edTelef.Text, edFaxtlx.Text, edContatt.Text, _
                         NTSCInt(edZona.Text), NTSCInt(edCateg.Text), NTSCInt(edAgente.Text), NTSCInt(edAgente2.Text), edBanc1.Text, edBanc2.Text, NTSCInt(edAbi.Text), NTSCInt(edCab.Text), edNote.Text, edNote2.Text, _
                         edStato.Text, edEmail.Text, edWebsite.Text, cbUsaem.SelectedValue, NTSCInt(edCodling.Text), cbStatus.SelectedValue, NTSCInt(edCodcana.Text), edWebuid.Text, edWebpwd.Text, _
                         NTSCInt(edConto.Text), edSiglaric.Text, edCell.Text, edTitolo.Text, NTSCInt(edCodcptr.Text), NTSCInt(edCodpartn.Text), NTSCInt(edCodperv.Text), NTSCInt(edCoddest.Text), NTSCInt(edClascon.Text), NTSCInt(edListino.Text), _
                         cbPrivacy.SelectedValue, ckContattato.Checked, ckNonint.Checked, edAcclead.Text, bNew, dsAnaext) Then
                Salva = False
                Exit Function
            End If

            GctlSetVisEnab(tlbCancella, False)

            'messa in disabilitazione e invisibilita' dell'autocomplete
            edAcclead.Enabled = False
            lbAcclead.Visible = False
            edAcclead.Visible = False

            'Messa in disabilitazione e invisibilita' del cmdAcclead
            GctlSetVisEnab(cmdAcclead, True)

            ' From here on the lead counts as existing, so the next Salva writes a log entry and
            ' skips the duplicate check.
            bNew = False

            Salva = True
            Exit Function

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' Prepares the form for a new lead: it shows the acclead editor and label, reserves a code and
    ''' sets the default values.
    ''' </summary>
    Public Overridable Sub SetFields()
        Dim nCodlead As Integer
        Dim strMsgerr As String = ""

        Try
            'messa in disabilitazione e invisibilita' del cmdAcclead
            cmdAcclead.Visible = False

            '********* messa in visibilita' dell'autocomplete
            GctlSetVisEnab(lbAcclead, True)
            'messa in abilitazione e visibilita' dell'autocomplete
            GctlSetVisEnab(edAcclead, False) 'messo qui in alto a causa di un baco di neblis sul focus
            GctlSetVisEnab(edAcclead, True)

            'Genera numerazione Lead
            nCodlead = oCleGser.LegNuma("C8", " ", 0)
            nCodlead = oCleGser.AggNuma("C8", " ", 0, nCodlead, strMsgerr)
            If strMsgerr.Trim <> "" Then oApp.MsgBoxInfo(strMsgerr)

            'Inizializza alcuni valori di default
            edCodlead.Text = nCodlead.ToString
            ' The default agent is the operator's agent code held by oCleGser.
            edAgente.Text = oCleGser.nCodcageOperat.ToString
            cbUsaem.SelectedValue = "N"
            ' A new lead starts with status "P", and the combo is locked so that status cannot be
            ' changed here.
            cbStatus.SelectedValue = "P"
            cbStatus.Enabled = False

            ' Privacy starts as a single space, not "S", so unless the user changes it Salva shows
            ' the privacy warning, as long as bDisattivaMessaggioPrivacy is False.
            cbPrivacy.SelectedValue = " "
            ckContattato.Checked = False
            ckNonint.Checked = False

            'assegnazione valore default per acclead
            edAcclead.Text = strOpnomeIncDefault

        Catch ex As Exception
            Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
