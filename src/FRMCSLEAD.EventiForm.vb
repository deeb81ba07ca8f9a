' Sets up and drives a lead-editing child form. InitControls pauses control initialisation and
' loads the toolbar images. It builds in-memory code/value tables for the combos, configures every
' editor and grid column, runs the "InitControls" script hook and then resumes initialisation.
' Save, save-and-exit and delete buttons all go through Salva or the oCleGser calls. FormClosing
' saves again unless bLeadCancellato was set by a successful delete, and cancels the close when
' Salva returns False. The Load handler shows an error message and closes the form straight away.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__STD

Partial Public Class FRMCSLEAD
    Inherits FRM__CHIL

    ''' <summary>
    ''' Runs in one fixed order: suspend initialisation, set images and tooltips, fill the combo
    ''' tables, configure the editors, bind the combos, set up the grid, call the script hook. Any
    ''' exception after the images is reported through GestError and skips the remaining setup.
    ''' </summary>
    Public Overridable Sub InitControls()
        Dim dtSEX As New DataTable, dtAGE As New DataTable
        Dim dtPRIVACY As New DataTable, dtSTATUS As New DataTable
        InitControlsBeginEndInit(Me, False)
        Try
            ' The inner Try swallows any failure while assigning image paths, so a missing image
            ' directory does not stop the rest of the setup.
            Try

                ' Path comuni per i pulsanti standard della barra degli strumenti piccola (DevExpress)
                tlbSalvaEsci.GlyphPath = oApp.ChildImageDir & "\SaveExit.gif"
                tlbSalva.GlyphPath = oApp.ChildImageDir & "\Save.gif"
                tlbRipristina.GlyphPath = oApp.ChildImageDir & "\restore.gif"
                tlbCancella.GlyphPath = oApp.ChildImageDir & "\delete.gif"
                tlbZoom.GlyphPath = oApp.ChildImageDir & "\zoom.gif"
                tlbNuovo.GlyphPath = oApp.ChildImageDir & "\New.gif"
                tlbApri.GlyphPath = oApp.ChildImageDir & "\Open.gif"
                tlbEstensioni.GlyphPath = oApp.ChildImageDir & "\movmrp.gif"
                tlbOle.GlyphPath = oApp.ChildImageDir & "\ole.gif"
                tlbSitoWeb.GlyphPath = oApp.ChildImageDir & "\naviga.gif"
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.gif"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.gif"

            Catch ex As Exception
            End Try
            ' Runs after the glyph paths are set, even when setting them failed.
            tlbMain.NTSSetToolTip()

            ' Combo
            dtSEX.Columns.Add("cod", GetType(String))
            ' Each combo table has a "cod" column holding the stored code and a "val" column
            ' holding the shown text, matching the ValueMember and DisplayMember set further down.
            dtSEX.Columns.Add("val", GetType(String))
            dtSEX.Rows.Add("H", "HylaFAX")
            dtSEX.Rows.Add("N", "Microsoft Fax")
            dtSEX.Rows.Add("S", "E-mail Internet")
            dtSEX.Rows.Add("W", "WinFax PRO Symantec")
            dtSEX.Rows.Add("X", "Fax service Win XP/2003")
            dtSEX.Rows.Add("Y", "Fax service Win 2000 (locale)")
            dtSEX.Rows.Add("Z", "Zetafax MAPI")
            ' AcceptChanges leaves the rows in the Unchanged state, so the tables start with no
            ' pending edits.
            dtSEX.AcceptChanges()
            dtPRIVACY.Columns.Add("cod", GetType(String))
            dtPRIVACY.Columns.Add("val", GetType(String))
            ' The "not defined" entry uses a single space as its code, so a field holding one
            ' space still matches a row in the combo.
            dtPRIVACY.Rows.Add(" ", "(Non definita)")
            dtPRIVACY.Rows.Add("N", "Non concessa")
            dtPRIVACY.Rows.Add("S", "Concessa")
            dtPRIVACY.AcceptChanges()
            dtSTATUS.Columns.Add("cod", GetType(String))
            dtSTATUS.Columns.Add("val", GetType(String))
            dtSTATUS.Rows.Add("A", "Attivo")
            dtSTATUS.Rows.Add("I", "Inattivo")
            dtSTATUS.Rows.Add("P", "Potenziale")
            dtSTATUS.AcceptChanges()
            ' dtAGE gets the same rows as dtSEX but is a separate DataTable instance; it feeds the
            ' grid column og_usaem, while dtSEX feeds cbUsaem.
            dtAGE.Columns.Add("cod", GetType(String))
            dtAGE.Columns.Add("val", GetType(String))
            dtAGE.Rows.Add("H", "HylaFAX")
            dtAGE.Rows.Add("N", "Microsoft Fax")
            dtAGE.Rows.Add("S", "E-mail Internet")
            dtAGE.Rows.Add("W", "WinFax PRO Symantec")
            dtAGE.Rows.Add("X", "Fax service Win XP/2003")
            dtAGE.Rows.Add("Y", "Fax service Win 2000 (locale)")
            dtAGE.Rows.Add("Z", "Zetafax MAPI")
            dtAGE.AcceptChanges()

            ' The label text comes from oApp.Tr, with the Italian string as its fallback argument.
            ' Editors set up with NTSSetParamTabe receive a numeric table argument, and plain
            ' editors receive NTSSetParam with a numeric argument and a Boolean.
            edCodlead.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129810392202289921, "ID Lead"), 14)
            edTitolo.NTSSetParam(oMenu, oApp.Tr(Me, 129810391978316477, "Titolo"), 0, True)
            edDescr1.NTSSetParam(oMenu, oApp.Tr(Me, 129816484695909254, "Ragione sociale 1"), 50, True)
            edDescr2.NTSSetParam(oMenu, oApp.Tr(Me, 129816484899891696, "Ragione sociale 2"), 50, True)
            edIndir.NTSSetParam(oMenu, oApp.Tr(Me, 129816485013274956, "Indirizzo"), 70, True)
            edCap.NTSSetParam(oMenu, oApp.Tr(Me, 129816485126804706, "C.A.P."), 9, True)
            edCitta.NTSSetParam(oMenu, oApp.Tr(Me, 129816485558999036, "Città"), 50, True)
            edProv.NTSSetParam(oMenu, oApp.Tr(Me, 129816485676513314, "Provincia"), 2, True)
            edStato.NTSSetParam(oMenu, oApp.Tr(Me, 129816485878337470, "Stato"), 3, True)
            edCodfis.NTSSetParam(oMenu, oApp.Tr(Me, 129816486052865656, "Codice Fiscale"), 16, True)
            edPariva.NTSSetParam(oMenu, oApp.Tr(Me, 129816486162996838, "Partita Iva"), 11, True)
            edAcclead.NTSSetParam(oMenu, oApp.Tr(Me, 129818049539730397, "Operatore associato"), 20, True)
            edSiglaric.NTSSetParam(oMenu, oApp.Tr(Me, 129816486303539344, "Sigla di ricerca"), 20, True)
            edTelef.NTSSetParam(oMenu, oApp.Tr(Me, 129816486476241288, "Telefono"), 18, True)
            edFaxtlx.NTSSetParam(oMenu, oApp.Tr(Me, 129816486645476302, "Fax"), 18, True)
            edCell.NTSSetParam(oMenu, oApp.Tr(Me, 129816486772492898, "Cellulare"), 18, True)
            edEmail.NTSSetParam(oMenu, oApp.Tr(Me, 129816486888561808, "E-mail"), 100, True)
            cbUsaem.NTSSetParam(oApp.Tr(Me, 129816487263800826, "Modalità di corrispondenza"))
            edContatt.NTSSetParam(oMenu, oApp.Tr(Me, 129816488107817610, "Contatto"), 30, True)
            cbPrivacy.NTSSetParam(oApp.Tr(Me, 129816488420417504, "Autorizzazione privacy"))
            ' Checked state maps to "S" and unchecked to "N", the same codes the privacy combo
            ' uses.
            ckContattato.NTSSetParam(oMenu, oApp.Tr(Me, 129810397114011727, "Contattato"), "S", "N")
            ckNonint.NTSSetParam(oMenu, oApp.Tr(Me, 129816488898228820, "Non interessato"), "S", "N")
            cbStatus.NTSSetParam(oApp.Tr(Me, 129816489254453436, "Status"))

            edConto.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816489970076618, "Conto"), 3)
            edCoddest.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816490285284034, "Destinazione diversa"), 8)
            ' Links the destination editor to the account editor through CliePerDestdiv. If
            ' edCoddest is not an NTSTextBox, the DirectCast throws and the outer Catch handles
            ' it.
            DirectCast(edCoddest, NTSTextBox).CliePerDestdiv = edConto

            edZona.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816490504198690, "Zona"), 306)
            edCateg.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816490672183656, "Categoria"), 81)
            edAgente.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816490955993382, "Agente"), 69)
            edAgente2.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816491061427118, "Agente 2"), 69)
            edCodcana.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816491242879398, "Canale"), 75)
            edCodcptr.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816491412251136, "Concorrente principale"), 133)
            edCodpartn.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816491619202442, "Partner"), 3)
            edCodperv.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816492031190918, "Modalità di acquisizione"), 223)
            edCodling.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816492296904246, "Lingua"), 191)

            edNote.NTSSetParam(oMenu, oApp.Tr(Me, 129816492634153524, "Note"), 30, True)
            edAbi.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816492773221364, "ABI"), 48)
            edBanc1.NTSSetParam(oMenu, oApp.Tr(Me, 129816492916146774, "Banca"), 35, True)
            edCab.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816493043563776, "CAB"), 49)
            edBanc2.NTSSetParam(oMenu, oApp.Tr(Me, 129816493064658336, "Filiale"), 35, True)

            edListino.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816493374601878, "Listino"), 193)
            edClascon.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129816493548934744, "Classe di sconto"), 138)

            edWebsite.NTSSetParam(oMenu, oApp.Tr(Me, 129816493991422438, "Web-site"), 50, True)
            edWebuid.NTSSetParam(oMenu, oApp.Tr(Me, 129816494133429844, "UserID Web-site"), 20, True)
            edWebpwd.NTSSetParam(oMenu, oApp.Tr(Me, 129816494411135820, "Password Web-site"), 20, True)

            edNote2.NTSSetParam(oMenu, oApp.Tr(Me, 129816495189564148, "Note"), 0, True)

            DirectCast(edAcclead, NTSTextBox).NTSSetParamZoom("ZOOMOPERAT")
            ' The combos are bound only after their tables are filled, so each DataSource already
            ' holds all its rows when it is assigned.
            cbUsaem.DataSource = dtSEX
            cbUsaem.ValueMember = "cod"
            cbUsaem.DisplayMember = "val"
            cbPrivacy.DataSource = dtPRIVACY            ' Ok Privacy
            cbPrivacy.ValueMember = "cod"
            cbPrivacy.DisplayMember = "val"
            cbStatus.DataSource = dtSTATUS            ' Status
            cbStatus.ValueMember = "cod"
            cbStatus.DisplayMember = "val"

            ' Griglie
            grvOrga.NTSSetParam(oMenu, "Griglia Contatti")
            ' Grid column setup follows the same pattern as the editors: NUM/STR variants, with
            ' Tabe variants taking a numeric table argument.
            og_progr.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810215899550732, "Prograssivo"), "0", 0)
            og_titolo.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810216574253642, "Titolo"), 0, True)
            og_descont.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816496344266690, "Cognome"), 0, True)
            og_descont2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816496444124040, "Nome"), 0, True)
            og_telef.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816496594237226, "Telefono"), 0, True)
            og_cell.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816496742885512, "Cellulare"), 0, True)
            og_fax.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816496882090076, "Fax"), 0, True)
            og_email.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816496984437756, "E-mail"), 0, True)
            og_codruaz.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129816497153838792, "Ruolo"), 249, True)
            xx_codruaz.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816497463508886, "Descrizione ruolo"), 0, True)
            og_mansioni.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816497680265256, "Mansioni"), 0, True)

            og_sede.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816497855652850, "Sede"), 0, True)
            og_divis.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816497968625938, "Divisione"), 0, True)
            og_rep.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816498118338718, "Reparto"), 0, True)

            og_coddest.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129816498385780628, "Destinazione"), 8)
            xx_coddest.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816500414784320, "Descrizione destinazione"), 0, True)
            og_indir.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816500718292068, "Indirizzo"), 0, True)
            og_cap.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816500851031540, "C.A.P."), 0, True)
            og_citta.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816501029934894, "Città"), 0, True)
            og_prov.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816501149480500, "Provincia"), 0, True)
            og_stato.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129816501282542250, "Stato"), 264, True)
            xx_stato.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816501436044238, "Descrizione stato"), 0, True)

            og_datnasc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816501879000700, "Data di nascita"), 0, True)
            xx_sesso.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816502032199942, "Sesso"), 0, True)
            og_dtiniz.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816503154655152, "Data inizio validità"), 0, True)
            og_dtfine.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816503303215544, "Data fine validità"), 0, True)
            og_codcont.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129816503549406638, "Risorsa"), 124, True)
            ' The grid combo column shows "val" and stores "cod" from dtAGE, in the same way as
            ' the form combos.
            og_usaem.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129816504783780208, "Modalità di corrispondenza"), dtAGE, "val", "cod")

            ' The contacts grid is disabled and refuses insert, update and delete, so on this form
            ' it can only display data.
            grvOrga.Enabled = False
            grvOrga.NTSAllowInsert = False
            grvOrga.NTSAllowUpdate = False
            grvOrga.NTSAllowDelete = False

            ' Runs after all defaults are set, so a script can override any of them.
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            ' Errors are passed to GestError together with the application's error info and log
            ' file.
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        ' Sits outside the Try, so initialisation is resumed even when setup failed part way.
        InitControlsBeginEndInit(Me, True)

    End Sub

    ''' <summary>
    ''' Shows an error message and closes the form as soon as it loads; GestError handles any
    ''' exception thrown while doing so.
    ''' </summary>
    Public Overridable Sub FRMCSLEAD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            oApp.MsgBoxErr("Obsoleta, chiamare BNCRLEAD")
            Me.Close()


        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Decides whether the form may close. A lead just deleted skips saving; otherwise Salva runs
    ''' and a False result cancels the close, keeping the form open.
    ''' </summary>
    Public Overridable Sub FRMCSLEAD_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If bLeadCancellato Then Exit Sub
            If Not Me.Salva Then
                e.Cancel = True
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Releases the contacts data objects; any error while disposing is ignored.
    ''' </summary>
    Public Overridable Sub FRMCSLEAD_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try
            dcOrga.Dispose()
            dsOrga.Dispose()
        Catch
        End Try

    End Sub

    'Pulsanti Toolbar
    Public Overridable Sub tlbSalva_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalva.ItemClick
        ' The result of Salva is ignored here, so the form stays open whether or not the save
        ' succeeded.
        Try
            Salva()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Closes only after a successful save. Me.Close raises FormClosing, which calls Salva again
    ''' before the form actually closes.
    ''' </summary>
    Public Overridable Sub tlbSalvaEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSalvaEsci.ItemClick
        Try
            If Not Salva() Then Exit Sub
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the current lead and its linked contacts. It does nothing for a new, unsaved record,
    ''' for a lead that IsLeadDeletable rejects, or when the user answers No; the confirmation
    ''' defaults to No.
    ''' </summary>
    Public Overridable Sub tlbCancella_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbCancella.ItemClick
        Try
            If bNew Then Exit Sub
            If Not IsLeadDeletable() Then Exit Sub
            If oApp.MsgBoxInfoYesNo_DefNo(oApp.Tr(Me, 129817237104570313, "Confermare la cancellazione del Lead e degli eventuali contatti collegati?")) = Windows.Forms.DialogResult.No Then Exit Sub
            ' The activity log entry is written before deleting; if writing it fails, nothing is
            ' deleted.
            If Not oCleGser.ScriviActLog("Cancellazione dati relativi al Lead '" & CType(edCodlead, DevExpress.XtraEditors.TextEdit).Text & "'", "leads", "A") Then Exit Sub
            ' The lead code is read from the editor text and converted with NTSCInt; a False
            ' result leaves the form open.
            If Not oCleGser.CancellaLead(NTSCInt(CType(edCodlead, DevExpress.XtraEditors.TextEdit).Text)) Then Exit Sub
            ' Set before Close so that FormClosing skips saving the deleted lead.
            bLeadCancellato = True
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


End Class
