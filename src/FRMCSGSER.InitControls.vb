' Sets up the FRMCSGSER form's controls in one pass. It builds small code/description tables in
' memory and binds them to combo columns. It gives each grid column a caption from oApp.Tr through
' the NTSSetParam family, in this order: leads, calls, calls with positive outcomes, planned
' activities, executed activities and offers. Each grid then gets its edit permissions, and each
' is linked to a context toolbar. A technicians table filled through oCleGser feeds the agenda
' control and a list box; the original is cleared and disposed in Finally, so the list box gets a
' copy. Setup sits between two InitControlsBeginEndInit calls, and the last step in the Try block
' runs the user script hook with everything already configured.
Imports System.text
Imports System.Windows.Forms

Imports nts.db.link
Imports nts.db.connector
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__STD
Imports SytaVan.CLE__CLDP
Imports System.Data.SqlClient
Imports nts.db.where

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Net.Mail
Imports DevExpress.XtraBars

Partial Public Class FRMCSGSER
    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' Overridable, so a derived form can replace or extend this setup. Exceptions from any step
    ''' are handled inside the method and are not passed back to the caller.
    ''' </summary>
    Public Overridable Overloads Sub InitControls()
        ' Each lookup table below has a "cod" column holding the stored value and a "val" column
        ' holding the displayed text. This matches the "val", "cod" argument pair given to
        ' NTSSetParamCMB further down.
        Dim dtModalitaAcquisizione As New DataTable
        Dim dtStatusAp As New DataTable
        Dim dtStatusOpIncarico As New DataTable
        Dim dtPriorita As New DataTable
        Dim dtStatusOpClienteSempl As New DataTable
        Dim dtPrioritaCliente As New DataTable
        Dim dtStatusOpCliente As New DataTable
        Dim dtEvasProspect As New DataTable
        Dim dtConfermProspect As New DataTable
        ' This instance is replaced by a new one before it is used. The final instance carries the
        ' technicians table to cePlan through ctlPar1.
        Dim dtp As New CLE__CLDP
        ' Filled by oCleGser near the end of the Try block. It is cleared and disposed in Finally,
        ' so anything that must outlive this method gets a copy rather than this table.
        Dim dtTecnici As New DataTable

        ' Opened with False and closed with True after the Try block. The closing call is outside
        ' Try, and the Catch absorbs every exception, so the pair stays balanced even when setup
        ' fails partway.
        Me.InitControlsBeginEndInit(Me, False)

        Try

            ' Codes for the le_usaem combo. A stored "S", for example, selects the third row and
            ' shows that row's val text.
            dtModalitaAcquisizione.Columns.Add("cod", GetType(String))
            dtModalitaAcquisizione.Columns.Add("val", GetType(String))
            dtModalitaAcquisizione.Rows.Add(New Object() {"H", "HylaFAX"})
            dtModalitaAcquisizione.Rows.Add(New Object() {"N", "Microsoft Fax"})
            dtModalitaAcquisizione.Rows.Add(New Object() {"S", "E-mail Internet"})
            dtModalitaAcquisizione.Rows.Add(New Object() {"W", "WinFax PRO Symantec"})
            ' AcceptChanges turns the freshly added rows from Added to Unchanged, so the bound
            ' table carries no pending changes. The same call closes each lookup table below.
            dtModalitaAcquisizione.AcceptChanges()

            ' Three status codes (A, I, P) for the le_status combo on the lead grid.
            dtStatusAp.Columns.Add("cod", GetType(String))
            dtStatusAp.Columns.Add("val", GetType(String))
            dtStatusAp.Rows.Add(New Object() {"A", "Attivo"})
            dtStatusAp.Rows.Add(New Object() {"I", "Inattivo"})
            dtStatusAp.Rows.Add(New Object() {"P", "Potenziale"})
            dtStatusAp.AcceptChanges()

            ' The first code is a single space, not an empty string. A field stored as " "
            ' therefore matches a row and shows "(Non definita)". This table is bound to
            ' le_privacy.
            dtStatusOpIncarico.Columns.Add("cod", GetType(String))
            dtStatusOpIncarico.Columns.Add("val", GetType(String))
            dtStatusOpIncarico.Rows.Add(New Object() {" ", "(Non definita)"})
            dtStatusOpIncarico.Rows.Add(New Object() {"N", "Non concessa"})
            dtStatusOpIncarico.Rows.Add(New Object() {"S", "Concessa"})
            dtStatusOpIncarico.AcceptChanges()

            ' The cod column is Decimal, so matching is numeric: a stored 0.5 shows "Bassa", 1
            ' shows "Normale" and 2 shows "Alta". The literal 0.5 is a Double and is converted to
            ' the Decimal column type when the row is added. Used by op_prior.
            dtPriorita.Columns.Add("cod", GetType(Decimal))
            dtPriorita.Columns.Add("val", GetType(String))
            dtPriorita.Rows.Add(New Object() {0.5, "Bassa"})
            dtPriorita.Rows.Add(New Object() {1, "Normale"})
            dtPriorita.Rows.Add(New Object() {2, "Alta"})
            dtPriorita.AcceptChanges()

            ' Twelve status codes for op_status on the calls grid. dtStatusOpCliente below has the
            ' same rows but is a separate DataTable, so each combo is bound to its own instance.
            dtStatusOpClienteSempl.Columns.Add("cod", GetType(String))
            dtStatusOpClienteSempl.Columns.Add("val", GetType(String))
            dtStatusOpClienteSempl.Rows.Add(New Object() {"A", "Aperto/da trattare"})
            dtStatusOpClienteSempl.Rows.Add(New Object() {"C", "Chiuso con successo"})
            dtStatusOpClienteSempl.Rows.Add(New Object() {"D", "Da verificare"})
            dtStatusOpClienteSempl.Rows.Add(New Object() {"O", "Sospeso in attesa di risposta su offerta"})
            dtStatusOpClienteSempl.Rows.Add(New Object() {"S", "Sospeso/da riprendere"})
            dtStatusOpClienteSempl.Rows.Add(New Object() {"Z", "Chiuso/non riparato"})
            dtStatusOpClienteSempl.Rows.Add(New Object() {"E", "In esecuzione"})
            dtStatusOpClienteSempl.Rows.Add(New Object() {"H", "In attesa di ricevimento apparecchio"})
            dtStatusOpClienteSempl.Rows.Add(New Object() {"I", "In attesa di spedizione"})
            dtStatusOpClienteSempl.Rows.Add(New Object() {"Q", "Ordinare ricambi"})
            dtStatusOpClienteSempl.Rows.Add(New Object() {"R", "In attesa di ricambi"})
            dtStatusOpClienteSempl.Rows.Add(New Object() {"B", "Altro"})
            dtStatusOpClienteSempl.AcceptChanges()

            ' Same three Decimal priorities as dtPriorita, kept as a separate table for op1_prior
            ' on the positive-outcome grid.
            dtPrioritaCliente.Columns.Add("cod", GetType(Decimal))
            dtPrioritaCliente.Columns.Add("val", GetType(String))
            dtPrioritaCliente.Rows.Add(New Object() {0.5, "Bassa"})
            dtPrioritaCliente.Rows.Add(New Object() {1, "Normale"})
            dtPrioritaCliente.Rows.Add(New Object() {2, "Alta"})
            dtPrioritaCliente.AcceptChanges()

            ' Same twelve codes as dtStatusOpClienteSempl, bound to op1_status on the
            ' positive-outcome grid.
            dtStatusOpCliente.Columns.Add("cod", GetType(String))
            dtStatusOpCliente.Columns.Add("val", GetType(String))
            dtStatusOpCliente.Rows.Add(New Object() {"A", "Aperto/da trattare"})
            dtStatusOpCliente.Rows.Add(New Object() {"C", "Chiuso con successo"})
            dtStatusOpCliente.Rows.Add(New Object() {"D", "Da verificare"})
            dtStatusOpCliente.Rows.Add(New Object() {"O", "Sospeso in attesa di risposta su offerta"})
            dtStatusOpCliente.Rows.Add(New Object() {"S", "Sospeso/da riprendere"})
            dtStatusOpCliente.Rows.Add(New Object() {"Z", "Chiuso/non riparato"})
            dtStatusOpCliente.Rows.Add(New Object() {"E", "In esecuzione"})
            dtStatusOpCliente.Rows.Add(New Object() {"H", "In attesa di ricevimento apparecchio"})
            dtStatusOpCliente.Rows.Add(New Object() {"I", "In attesa di spedizione"})
            dtStatusOpCliente.Rows.Add(New Object() {"Q", "Ordinare ricambi"})
            dtStatusOpCliente.Rows.Add(New Object() {"R", "In attesa di ricambi"})
            dtStatusOpCliente.Rows.Add(New Object() {"B", "Altro"})
            dtStatusOpCliente.AcceptChanges()

            ' Only two codes, "S" and "C", for the ap_flevas combo. The offers grid shows its own
            ' "Evaso" flag instead as an S/N checkbox (td_flevas).
            dtEvasProspect.Columns.Add("cod", GetType(String))
            dtEvasProspect.Columns.Add("val", GetType(String))
            dtEvasProspect.Rows.Add(New Object() {"S", "Evaso"})
            dtEvasProspect.Rows.Add(New Object() {"C", "Non evaso"})
            dtEvasProspect.AcceptChanges()

            ' "S"/"N" codes for the ap_conferm combo on the planned-activities grid.
            dtConfermProspect.Columns.Add("cod", GetType(String))
            dtConfermProspect.Columns.Add("val", GetType(String))
            dtConfermProspect.Rows.Add(New Object() {"S", "Confermata"})
            dtConfermProspect.Rows.Add(New Object() {"N", "Non confermata"})
            dtConfermProspect.AcceptChanges()

            ' Any exception while assigning glyph paths is swallowed here so the column setup
            ' below still runs. Assignments after the one that failed are skipped, and those
            ' buttons keep whatever glyph they already had.
            Try
                'Imposta immagini dei bottoni toolbar Lead
                tlbNuovoLead.GlyphPath = oApp.ChildImageDir & "\Nuovo01_GLEA.gif"
                tlbNuovaChiamata.GlyphPath = oApp.ChildImageDir & "\Nuovo02_GLEA.gif"
                tlbNuovaAttprevc.GlyphPath = oApp.ChildImageDir & "\Nuovo03_GLEA.gif"
                tlbNuovaAttconsc.GlyphPath = oApp.ChildImageDir & "\Nuovo05_GLEA.gif"
                tlbNuovaOfferta.GlyphPath = oApp.ChildImageDir & "\Nuovo04_GLEA.gif"
                ' Each path is ChildImageDir followed by a backslash and a file name. A directory
                ' value of C:\Img, for example, gives C:\Img\ordini_2.gif.
                tlbApriLead.GlyphPath = oApp.ChildImageDir & "\ordini_2.gif"
                tlbApriChiamata.GlyphPath = oApp.ChildImageDir & "\ordini_1.gif"
                tlbApriRiga.GlyphPath = oApp.ChildImageDir & "\ordini.gif"
                tlbVisLead.GlyphPath = oApp.ChildImageDir & "\Scheda01_GLEA.gif"
                tlbVisChiamate.GlyphPath = oApp.ChildImageDir & "\Scheda02_GLEA.gif"
                tlbVisChiamateAtt.GlyphPath = oApp.ChildImageDir & "\Scheda05_GLEA.gif"
                tlbVisAttprevc.GlyphPath = oApp.ChildImageDir & "\Scheda03_GLEA.gif"
                tlbVisAttconsc.GlyphPath = oApp.ChildImageDir & "\Scheda06_GLEA.gif"
                tlbVisOfferte.GlyphPath = oApp.ChildImageDir & "\Scheda04_GLEA.gif"
                tlbFiltri.GlyphPath = oApp.ChildImageDir & "\zoom.gif"
                tlbStrumenti.GlyphPath = oApp.ChildImageDir & "\options.gif"
                tlbLocalizza.GlyphPath = oApp.ChildImageDir & "\GoogleMap.gif"
                tlbLocalizzaEx.GlyphPath = oApp.ChildImageDir & "\Movi.gif"
                tlbDatiCliente.GlyphPath = oApp.ChildImageDir & "\ReadBox.gif"
                tlbGuida.GlyphPath = oApp.ChildImageDir & "\help.gif"
                tlbEsci.GlyphPath = oApp.ChildImageDir & "\exit.gif"
            Catch ex As Exception

            End Try

            ' Runs after the glyph block whether or not that block threw, because its exception
            ' never leaves the inner Try.
            tlbMain.NTSSetToolTip()

            '------------------------------------------------------------------------------------
            'TAB LEAD
            '------------------------------------------------------------------------------------
            edLead.NTSSetParam(oMenu, oApp.Tr(Me, 129810210479254921, "Lead"), 0, True)
            ' Each caption comes from oApp.Tr, which is given the form, a numeric argument and the
            ' Italian text. The same call shape is used for every translated caption in this
            ' method.
            edCodlead.NTSSetParam(oMenu, oApp.Tr(Me, 129810528563097009, "ID Lead"), 0, True)
            edChiamata.NTSSetParam(oMenu, oApp.Tr(Me, 129810210660513817, "Chiamata"), 0, True)
            edCodchia.NTSSetParam(oMenu, oApp.Tr(Me, 129810528944137031, "ID Chiamata"), 0, True)

            edOrganig.NTSSetParam(oMenu, oApp.Tr(Me, 129810210784370157, "Contatti"), 0, True)

            ' The grid's own caption is a literal string and does not go through oApp.Tr, unlike
            ' the column captions.
            grvLead.NTSSetParam(oMenu, "Griglia Leads")
            ' The table argument 14 is repeated for op_codlead, op1_codlead, ap_codlead,
            ' ac_codlead and td_codlead, so every lead-id column is set up against the same table.
            le_codlead.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810215899550732, "ID Lead"), 14)
            le_descr1.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810216574253642, "Ragione sociale/descrizione 1"), 0, True)
            le_descr2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810216846550667, "Ragione sociale/descrizione 2"), 0, True)
            le_siglaric.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810217002663722, "Sigla di ricerca"), 0, True)
            le_indir.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810217205951492, "Indirizzo"), 0, True)
            le_cap.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810217344292247, "C.A.P."), 0, True)
            le_citta.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810217472223512, "Città"), 0, True)
            le_prov.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810217587591559, "Provincia"), 0, True)
            le_stato.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810217724256963, "Stato"), 0, True)
            le_desstato.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810217848490249, "Descrizione stato"), 0, True)
            le_codfis.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810218299972429, "Codice Fiscale"), 0, True)
            le_pariva.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810218430436423, "Partita Iva"), 0, True)
            le_telef.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810218651714451, "Telefono"), 0, True)
            le_cell.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810218835256655, "Cellulare"), 0, True)
            le_faxtlx.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810219012304469, "Fax"), 0, True)
            le_email.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810219120902389, "Indirizzo e-mail"), 0, True)
            le_website.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810219278662353, "Web-site"), 0, True)
            le_webuid.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810219434449585, "UserID Web-site"), 0, True)
            le_webpwd.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810219952164777, "Password"), 0, True)
            ' Bound to dtModalitaAcquisizione: the column stores cod and shows val.
            le_usaem.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129810220159047721, "Modalità di corrispondenza"), dtModalitaAcquisizione, "val", "cod")
            le_contatt.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810220741794707, "Contatto"), 0, True)
            le_zona.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810220896976447, "Zona"), 306)
            le_deszona.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810221012303141, "Descrizione zona"), 0, True)
            le_categ.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810221179057591, "Categoria"), 81)
            le_descateg.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810221301991999, "Descrizione categoria"), 0, True)
            ' le_agente and le_agente2 both pass 69, as do td_codagen and td_codagen2 on the
            ' offers grid.
            le_agente.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810221489489433, "Agente"), 69)
            le_desagente.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810221590049935, "Descrizione agente"), 0, True)
            le_agente2.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810221753425349, "Agente 2"), 69)
            le_desagente2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810221779285717, "Descrizione agente 2"), 0, True)
            ' le_abi and le_cab are plain numeric columns with the "0" format, not NUMTabe
            ' columns, so no table argument is attached to them.
            le_abi.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810222039207807, "ABI"), "0", 9)
            le_banc1.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810222366359041, "Banca"), 0, True)
            le_cab.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810222519167643, "CAB"), "0", 9)
            le_banc2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810222541209505, "Filiale"), 0, True)
            le_note.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810267344960291, "Note"), 0, True)
            ' Takes one extra True argument compared with the other STR columns. The same extra
            ' argument appears on op_note, op1_note, op1_apnote, ap_note, ac_note, td_ca and
            ' td_oggetto.
            le_note2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810267362617219, "Note conto"), 0, True, True)
            le_codling.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810223557703615, "Lingua"), 191)
            le_descodling.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810223581630315, "Descrizione lingua"), 0, True)
            le_status.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129810223956381033, "Status"), dtStatusAp, "val", "cod")
            le_codcana.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810224219242689, "Canale"), 75)
            le_descodcana.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810224244546395, "Descrizione canale"), 0, True)
            ' Argument 3 is shared by le_conto, le_codpartn, op_contofat, op_contofatf,
            ' op1_contofat, op1_contofatf and td_conto.
            le_conto.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810224522603947, "Conto"), 3)
            le_desconto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810224558767445, "Descrizione conto"), 0, True)
            le_titolo.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810232438329967, "Titolo"), 0, True)
            le_codcptr.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810232872686932, "Concorrente"), 133)
            le_descodcptr.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810233070193822, "Descrizione concorrente"), 0, True)
            le_codpartn.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810233815380502, "Partner"), 3)
            le_descodpartn.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810233836892797, "Descrizione partner"), 0, True)
            le_opinc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810234783687667, "Operatore"), "0", 9)
            le_desopinc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810234954614227, "Descrizione operatore"), 0, True)
            le_codperv.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810235896800017, "Modalità di acquisizione"), 223)
            le_descodperv.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810235921505467, "Descrizione modalità di acquisizione"), 0, True)
            le_coddest.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810236399013967, "Destinazione"), "0", 9)
            le_descoddest.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810236421746887, "Descrizione destinazione"), 0, True)
            le_clascon.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810236802952957, "Classe di sconto"), 138)
            le_desclascon.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810236822844262, "Descrizione classe di sconto"), 0, True)
            le_listino.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810237556771897, "Listino"), 193)
            le_deslistino.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810237578430667, "Descrizione listino"), 0, True)
            ' The privacy combo uses dtStatusOpIncarico, whose first code is a single space.
            le_privacy.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129810237871468552, "Autorizzazione privacy"), dtStatusOpIncarico, "val", "cod")
            ' Checkbox columns here pass "S" and "N" as their two stored values. ac_salcon on the
            ' executed-activities grid is the only one that passes a different pair.
            le_contattato.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810238212901429, "Contattato"), "S", "N")
            le_nonint.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810238324829555, "Non interessato"), "S", "N")

            ' The lead grid is disabled and has insert, update and delete all switched off, so it
            ' is display-only.
            grvLead.Enabled = False 'LEAD non modificabili
            grvLead.NTSAllowInsert = False
            grvLead.NTSAllowUpdate = False
            grvLead.NTSAllowDelete = False


            '------------------------------------------------------------------------------------
            'TAB PROSPECT
            '------------------------------------------------------------------------------------
            grvChia.NTSSetParam(oMenu, "Griglia Chiamate")
            ' Selection checkbox. grvChia switches off only insert and delete below;
            ' NTSAllowUpdate is not set to False here, unlike the lead grid.
            op_sel.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129822423042074790, "Seleziona"), "S", "N")
            op_codchia.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810245133215987, "ID"), "0", 9)
            op_datchia.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129810245461011777, "Data"), True)
            ' Bound to the Decimal-coded dtPriorita, so op_prior must hold 0.5, 1 or 2 to show a
            ' description.
            op_prior.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129810245802655755, "Priorità"), dtPriorita, "val", "cod")
            op_codlead.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810267424074657, "ID Lead"), 14)
            op_descodlead.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810246346914935, "Descrizione Lead"), 0, True)
            op_numcontr.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810246641086387, "Numero contratto"), "0", 9)
            op_respcl.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810247394484457, "Operatore responsabile Lead"), "0", 9)
            op_desrespcl.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810247666487089, "Descrizione operatore responsabile Lead"), 0, True)
            op_persona.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810247896124813, "Persona"), 0, True)
            op_oggetto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810248012349979, "Oggetto"), 0, True)
            op_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129810248551091369, "Articolo"), 1, True)
            op_descodart.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810248871211083, "Descrizione articolo"), 0, True)
            ' Quantity uses oApp.FormatQta as its format, while id and counter columns use the
            ' literal "0".
            op_quant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810249579140949, "Quantità"), oApp.FormatQta, 0)
            op_codtchi.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810267440120195, "Tipo chiamata"), 346)
            op_descodtchi.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810250144251264, "Descrizione tipo chiamata"), 0, True)
            op_codprob.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810250393747014, "Problema"), 349)
            op_descodprob.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810250413140304, "Descrizione problema"), 0, True)
            op_codperv.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810250690876434, "Modalità di acquisizione"), 223)
            op_descodperv.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810250710279489, "Descrizione modalità di acquisizione"), 0, True)
            op_opresp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810251262197289, "Operatore responsabile"), "0", 9)
            op_desopresp.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810251301540474, "Descrizione operatore responsabile"), 0, True)
            op_assegnato.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810251535880944, "Assegnato"), "S", "N")
            op_opinc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810251775260154, "Operatore incaricato"), "0", 9)
            op_desopinc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810251797172814, "Descrizione operatore incaricato"), 0, True)
            op_apcomm.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810252124173369, "Commessa aperta"), "S", "N")
            op_commeca.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810254800047024, "Commessa"), 10)
            op_descommeca.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810254820573054, "Descrizione commessa"), 0, True)
            ' Bound to dtStatusOpClienteSempl; the positive-outcome grid binds the separate
            ' dtStatusOpCliente.
            op_status.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129810255191769999, "Status"), dtStatusOpClienteSempl, "val", "cod")
            op_codmsos.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810255495998574, "Causale chiusura"), 206)
            op_descodmsos.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810255517100739, "Descrizione causale chiusura"), 0, True)
            op_datchiu.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129810256049498304, "Data chiusura"), True)
            op_contofat.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810256381996554, "Conto fatturazione cliente"), 3)
            op_descontofat.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810256401467964, "Descrizione conto fatturazione cliente"), 0, True)
            op_contofatf.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810256696947099, "Conto fatturazione fornitore"), 3)
            op_descontofatf.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810256715647074, "Descrizione conto fatturazione fornitore"), 0, True)
            op_idprepag.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810257027160339, "ID prepagato"), "0", 9)
            op_codcena.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810257341085559, "Centro C.A."), 97)
            op_descodcena.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810257360576499, "Descrizione centro C.A."), 0, True)
            op_codcfam.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129810257781164814, "Linea/famiglia"), 99, True)
            op_descodcfam.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810257804268804, "Descrizione linea/famiglia"), 0, True)
            op_note.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810258444081369, "Note"), 0, True, True)
            op_rma.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810258672260124, "Reso merce aut."), "S", "N")
            op_arrmat.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810258848293779, "Arrivato materiale in c/lav."), "S", "N")
            op_restmat.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810259182481374, "Restituito materiale in c/lav."), "S", "N")
            op_datscad.NTSSetParamDATA(oMenu, oApp.Tr(Me, 130143783573032713, "Data scadenza"), True)
            ' Hour columns (op_orascad, op1_aporaprev, op1_orascad, ap_oraprev, ac_oraesec) take
            ' oApp.FormatSconti as their format with 0 as the following argument.
            op_orascad.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130143784074761096, "Ora scadenza"), oApp.FormatSconti, 0)

            ' Registers the backcolor_op_prior column name with the grid. grvChi1 and grvAttp
            ' register their own names the same way.
            grvChia.AddColumnBackColor("backcolor_op_prior")

            ' Insert and delete are off for the calls grid; update is left as the grid has it.
            grvChia.NTSAllowInsert = False
            grvChia.NTSAllowDelete = False

            '------------------------------------------------------------------------------------
            'TAB PROSPECT con esiti positivi
            '------------------------------------------------------------------------------------
            grvChi1.NTSSetParam(oMenu, "Griglia Chiamate")
            ' grvChi1 repeats the grvChia columns under the op1_ prefix. It binds
            ' dtPrioritaCliente and dtStatusOpCliente instead, and adds the op1_ap columns and
            ' op1_apconfermato further down.
            op1_sel.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129822432759537770, "Seleziona"), "S", "N")
            op1_codchia.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810261491796085, "ID"), "0", 9)
            op1_datchia.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129810261512871113, "Data"), True)
            op1_prior.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129810261534883677, "Priorità"), dtPrioritaCliente, "val", "cod")
            op1_codlead.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810261555743853, "ID Lead"), 14)
            op1_descodlead.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810261574562935, "Descrizione Lead"), 0, True)
            op1_numcontr.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810261595520771, "Numero contratto"), "0", 9)
            op1_respcl.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810261615257857, "Operatore responsabile Lead"), "0", 9)
            op1_desrespcl.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810261641430737, "Descrizione operatore responsabile Lead"), 0, True)
            op1_persona.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810261672291297, "Persona"), 0, True)
            op1_oggetto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810261689469691, "Oggetto"), 0, True)
            op1_codart.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129810261708269241, "Articolo"), 1, True)
            op1_descodart.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810261726336341, "Descrizione articolo"), 0, True)
            op1_quant.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810261750946661, "Quantità"), oApp.FormatQta, 0)
            op1_codtchi.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810261769296975, "Tipo chiamata"), 346)
            op1_descodtchi.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810261788213717, "Descrizione tipo chiamata"), 0, True)
            op1_codprob.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810261807560163, "Problema"), 349)
            op1_descodprob.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810261824426045, "Descrizione problema"), 0, True)
            op1_codperv.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810261844309621, "Modalità di acquisizione"), 223)
            op1_descodperv.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810261861693101, "Descrizione modalità di acquisizione"), 0, True)
            op1_opresp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810261889750819, "Operatore responsabile"), "0", 9)
            op1_desopresp.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810261921578213, "Descrizione operatore responsabile"), 0, True)
            op1_assegnato.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810261940328933, "Assegnato"), "S", "N")
            op1_opinc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810261961482089, "Operatore incaricato"), "0", 9)
            op1_desopinc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810261986902987, "Descrizione operatore incaricato"), 0, True)
            op1_apcomm.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810262005087279, "Commessa aperta"), "S", "N")
            op1_commeca.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810262027080311, "Commessa"), 10)
            op1_descommeca.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810262051505077, "Descrizione commessa"), 0, True)
            op1_status.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129810262079113559, "Status"), dtStatusOpCliente, "val", "cod")
            op1_codmsos.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810262097141595, "Causale chiusura"), 206)
            op1_descodmsos.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810262114691097, "Descrizione causale chiusura"), 0, True)
            op1_datchiu.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129810262134867653, "Data chiusura"), True)
            op1_contofat.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810262156362619, "Conto fatturazione cliente"), 3)
            op1_descontofat.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810262174039079, "Descrizione conto fatturazione cliente"), 0, True)
            op1_contofatf.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810262192213605, "Conto fatturazione fornitore"), 3)
            op1_descontofatf.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810262227605589, "Descrizione conto fatturazione fornitore"), 0, True)
            op1_idprepag.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810262260136135, "ID prepagato"), "0", 9)
            op1_codcena.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810262280166201, "Centro C.A."), 97)
            op1_descodcena.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810262299512647, "Descrizione centro C.A."), 0, True)
            op1_codcfam.NTSSetParamSTRTabe(oMenu, oApp.Tr(Me, 129810262317931323, "Linea/famiglia"), 99, True)
            op1_descodcfam.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810262337004321, "Descrizione linea/famiglia"), 0, True)
            op1_note.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810262358762969, "Note"), 0, True, True)
            op1_rma.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810262377992223, "Reso merce aut."), "S", "N")
            op1_arrmat.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810262403735399, "Arrivato materiale in c/lav."), "S", "N")
            op1_restmat.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810262422075947, "Restituito materiale in c/lav."), "S", "N")
            ' The op1_ap columns describe an activity shown alongside each call on this grid.
            op1_apcodattp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810263455396875, "ID Attività"), "0", 9)
            op1_apoggetto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810263653119311, "Oggetto (A)"), 0, True)
            op1_apdataprev.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129810264977027569, "Data (A)"), True)
            op1_aporaprev.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810265273122923, "Ora (A)"), oApp.FormatSconti, 0)
            op1_apopinc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810265666145827, "Operatore (A)"), "0", 9)
            op1_apdesopinc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810265918118393, "Descrizione operatore (A)"), 0, True)
            op1_appersona.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810266254889137, "Persona (A)"), 0, True)
            op1_apluogo.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810266380089257, "Luogo (A)"), 0, True)
            op1_apunmis.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810266576786263, "UM (A)"), 0, True)
            op1_apseqgiro.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810266938352881, "Sequenza giro"), "0", 9)
            op1_apnote.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810267168019903, "UM (A)"), 0, True, True)
            op1_datscad.NTSSetParamDATA(oMenu, oApp.Tr(Me, 130143784340547449, "Data scadenza"), True)
            op1_orascad.NTSSetParamNUM(oMenu, oApp.Tr(Me, 130143784358829050, "Ora scadenza"), oApp.FormatSconti, 0)
            ' Uses the same S/N pair and caption text as ap_confermato on the planned-activities
            ' grid.
            op1_apconfermato.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130511880812721785, "Attività confermata"), "S", "N")

            ' Registers backcolor_op1_prior in the same way grvChia registers backcolor_op_prior.
            grvChi1.AddColumnBackColor("backcolor_op1_prior")

            ' As with grvChia, only insert and delete are switched off.
            grvChi1.NTSAllowInsert = False
            grvChi1.NTSAllowDelete = False


            '------------------------------------------------------------------------------------
            'TAB ATTIVITA' DA SVOLGERE
            '------------------------------------------------------------------------------------
            grvAttp.NTSSetParam(oMenu, "Griglia Attività da svolgere")
            ' Planned-activities grid. Its columns reuse several table arguments from the call
            ' grids: 14 for the lead, 10 for the commessa and 97 for the centro column.
            ap_codattp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810269558121445, "ID Attività"), "0", 9)
            ap_dataprev.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129810269820983101, "Data"), True)
            ap_oraprev.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810270042427151, "Ora"), oApp.FormatSconti, 0)
            ap_oggetto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810270212707127, "Oggetto"), 0, True)
            ap_codlead.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810270403017169, "ID Lead"), 14)
            ap_descodlead.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810270622195507, "Descrizione Lead"), 0, True)
            ap_codtaco.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810270935928257, "Tipo attività"), 268)
            ap_descodtaco.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810270955294235, "Descrizione tipo attività"), 0, True)
            ap_codchia.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810271383943507, "Chiamata"), "0", 9)
            ap_descodchia.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810271594918405, "Descrizione chiamata"), 0, True)
            ap_commeca.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810271983907951, "Commessa"), 10)
            ap_descommeca.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810272006203729, "Descrizione commessa"), 0, True)
            ' A combo over dtEvasProspect, so a stored "S" shows "Evaso" and a stored "C" shows
            ' "Non evaso".
            ap_flevas.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129838947962932454, "Evaso"), dtEvasProspect, "val", "cod")
            ap_opinc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810272854449191, "Operatore incaricato"), "0", 9)
            ap_desopinc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810272875875795, "Descrizione operatore incaricato"), 0, True)
            ap_codcena.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810273564085815, "Centro C.A."), 97)
            ap_descodcena.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810273582152915, "Descrizione centro C.A."), 0, True)
            ap_persona.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810273824984505, "Persona"), 0, True)
            ap_luogo.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810273922292929, "Luogo"), 0, True)
            ap_note.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810274044416759, "Note"), 0, True, True)
            ap_unmis.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810274342914549, "UM"), 0, True)
            ap_unmisfa.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810274607817299, "UM fatturazione"), 0, True)
            ap_seqgiro.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810274848773817, "Sequenza giro"), "0", 9)
            ' A combo over dtConfermProspect with codes "S" and "N".
            ap_conferm.NTSSetParamCMB(oMenu, oApp.Tr(Me, 129810275020049925, "Offerta confermata"), dtConfermProspect, "val", "cod")
            ' Numeric column with format "0" and 0 as the last argument. The id columns on this
            ' grid pass 9 in that position.
            ap_color.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129812190188056993, "Colore"), "0", 0)
            ap_confermato.NTSSetParamCHK(oMenu, oApp.Tr(Me, 130511880959161526, "Attività confermata"), "S", "N")

            ' Two backcolor names are registered for this grid, one for ap_oggetto and one for
            ' ap_dataprev.
            grvAttp.AddColumnBackColor("backcolor_ap_oggetto")
            grvAttp.AddColumnBackColor("backcolor_ap_dataprev")

            ' Disabled, with every edit permission off, in the same way as the lead grid.
            grvAttp.Enabled = False
            grvAttp.NTSAllowInsert = False
            grvAttp.NTSAllowUpdate = False
            grvAttp.NTSAllowDelete = False

            '------------------------------------------------------------------------------------
            'TAB ATTIVITA' ESEGUITE
            '------------------------------------------------------------------------------------
            grvAttc.NTSSetParam(oMenu, "Griglia Attività eseguite")
            ' Executed-activities grid. ac_codattp and ac_descodattp hold the planned activity
            ' each row refers to.
            ac_codattc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810275624672751, "ID Attività"), "0", 9)
            ac_codattp.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810275762949545, "ID Attività prevista"), "0", 9)
            ac_descodattp.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810275968162503, "Descrizione attività prevista"), 0, True)
            ac_dataesec.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129810276204450873, "Data"), True)
            ac_oraesec.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810276293233579, "Ora"), oApp.FormatSconti, 0)
            ac_oggetto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810276365365255, "Oggetto"), 0, True)
            ac_codlead.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810276448698533, "ID Lead"), 14)
            ac_descodlead.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810276547618347, "Descrizione Lead"), 0, True)
            ac_codtaco.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810276605872537, "Tipo attività"), 268)
            ac_descodtaco.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810276626088157, "Descrizione tipo attività"), 0, True)
            ac_codchia.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810276719890587, "Chiamata"), "0", 9)
            ac_descodchia.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810276742157067, "Descrizione chiamata"), 0, True)
            ac_commeca.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810276800977685, "Commessa"), 10)
            ac_descommeca.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810276824777427, "Descrizione commessa"), 0, True)
            ' The only checkbox that stores "S" and "C" rather than "S" and "N". Code reading
            ' ac_salcon must expect "C" as the second value, not "N".
            ac_salcon.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810276957917305, "A saldo"), "S", "C")
            ac_opinc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810277264725961, "Operatore incaricato"), "0", 9)
            ac_desopinc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810277286738525, "Descrizione operatore incaricato"), 0, True)
            ac_codcena.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810277345598207, "Centro C.A."), 97)
            ac_descodcena.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810277365550145, "Descrizione centro C.A."), 0, True)
            ac_persona.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810277433101567, "Persona"), 0, True)
            ac_luogo.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810277453825019, "Luogo"), 0, True)
            ac_note.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810277495643031, "Note"), 0, True, True)
            ac_unmis.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810277534892585, "UM"), 0, True)
            ac_unmisfa.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810277580538869, "UM fatturazione"), 0, True)
            ac_paprogr.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810277654526085, "ID riga C.A."), "0", 9)
            ' Fatturato is a checkbox with the usual S/N pair.
            ac_fatturato.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810277880901965, "Fatturato"), "S", "N")

            ' Disabled and read-only in the same way as grvAttp.
            grvAttc.Enabled = False
            grvAttc.NTSAllowInsert = False
            grvAttc.NTSAllowUpdate = False
            grvAttc.NTSAllowDelete = False

            '------------------------------------------------------------------------------------
            'TAB OFFERTE
            '------------------------------------------------------------------------------------
            grvToff.NTSSetParam(oMenu, "Griglia Offerte")
            td_datord.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129810279378596193, "Data"), True)
            ' Year column: format "0" with 4 as the last argument, where the other numeric id
            ' columns pass 9.
            td_anno.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810279522937673, "Anno"), "0", 4)
            ' Serie takes SerieMaxLen as its length argument, while the other STR columns in this
            ' method pass 0.
            td_serie.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810279788865853, "Serie"), SerieMaxLen, True)
            td_numord.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810279899016567, "Numero"), "0", 9)
            td_vers.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810280075477751, "Versione"), "0", 9)
            td_codlead.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810280265690186, "Lead"), 14)
            td_descodlead.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810284780782061, "Descrizione Lead"), 0, True)
            td_ca.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810280783118006, "Alla C.A. di"), 0, True, True)
            td_oggetto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810281171696651, "Oggetto"), 0, True, True)
            td_riferim.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810281320378541, "Riferimenti"), 0, True)
            td_opinc.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810281567491631, "Operatore incaricato"), "0", 9)
            td_desopinc.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810284796855251, "Descrizione operatore incaricato"), 0, True)
            td_datcons.NTSSetParamDATA(oMenu, oApp.Tr(Me, 129810281970981431, "Data consegna"), True)
            td_consggconf.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129810282243805766, "Giorni consegna da conferma"), "0", 9)
            td_codagen.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810282823446401, "Agente 1"), 69)
            td_descodagen.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810282842380736, "Descrizione agente 1"), 0, True)
            td_codagen2.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810282933087821, "Agente 2"), 69)
            td_descodagen2.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810282953906801, "Descrizione agente 2"), 0, True)
            td_conto.NTSSetParamNUMTabe(oMenu, oApp.Tr(Me, 129810283182778871, "Conto"), 3)
            td_desconto.NTSSetParamSTR(oMenu, oApp.Tr(Me, 129810283203959156, "Descrizione conto"), 0, True)
            ' The seven offer state flags from td_flevas to td_chiuso are all S/N checkboxes.
            td_flevas.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810283524827291, "Evaso"), "S", "N")
            td_flstam.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810283683391361, "Stampato"), "S", "N")
            td_confermato.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810283850148266, "Confermato"), "S", "N")
            td_rilasciato.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810283980657491, "Rilasciato"), "S", "N")
            td_abband.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810284161778711, "Rifiutato"), "S", "N")
            td_annull.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810284335068401, "Annullato"), "S", "N")
            td_chiuso.NTSSetParamCHK(oMenu, oApp.Tr(Me, 129810284464737836, "Chiuso"), "S", "N")
            td_codchia.NTSSetParamNUM(oMenu, oApp.Tr(Me, 129816305003543744, "Codice chiamata"), "0", 9)

            ' Offers grid is disabled with insert, update and delete switched off.
            grvToff.Enabled = False
            grvToff.NTSAllowInsert = False
            grvToff.NTSAllowDelete = False
            grvToff.NTSAllowUpdate = False

            'associa toolbar
            grvLead.NTSMenuContext = tlbLead
            ' grvChia and grvChi1 share tlbChiamata, so the same toolbar and its handlers serve
            ' both call grids.
            grvChia.NTSMenuContext = tlbChiamata
            grvChi1.NTSMenuContext = tlbChiamata
            grvAttp.NTSMenuContext = tlbAttprevc
            grvAttc.NTSMenuContext = tlbAttconsc
            grvToff.NTSMenuContext = tlbOfferta

            ' The same technicians table is filled by one of two oCleGser methods, chosen by
            ' bIsCrmUser; both receive DittaCorrente. The list box binding below reads "val" and
            ' "cod" from this table.
            If oCleGser.bIsCrmUser Then
                oCleGser.GetUserAgenda(DittaCorrente, dtTecnici)
            Else
                oCleGser.GetUserAgendaNoCRM(DittaCorrente, dtTecnici)
            End If
            ' Marks the loaded rows Unchanged before the table is handed on.
            dtTecnici.AcceptChanges()

            ' The instance created at declaration is dropped here. ctlPar1 then receives the
            ' technicians table itself, not a copy.
            dtp = New CLE__CLDP
            dtp.ctlPar1 = dtTecnici
            'Crea o modifica componenti di menu automatici
            cePlan.NTSSetParam(oMenu, oApp.Tr(Me, 129826715179788002, "Agenda di | " & oApp.User.Nome & "|"), oApp.User.Nome, "BNCSGSER", True, dtp)
            ' Uses the same "BNCSGSER" string as cePlan but passes Nothing where cePlan receives
            ' dtp.
            ceMaps.NTSSetParam(oMenu, oApp.Tr(Me, 130570811793369803, "Mappa geografica"), "BNCSGSER", Nothing)
            ' Attached each time InitControls runs. A second call on the same form would attach
            ' ceMaps_Job_Click again, and it would then run twice per click.
            AddHandler ceMaps.Job_Click, AddressOf Me.ceMaps_Job_Click

            'lista tecnici
            liTecnici.NTSSetParam(oApp.Tr(Me, 130571465809450771, "Elenco tecnici"))
            ' Bound to a copy because the original table is cleared and disposed in Finally.
            ' Binding dtTecnici directly would leave the list bound to a disposed table.
            liTecnici.DataSource = dtTecnici.Copy()
            ' The list shows the val column and returns cod as the selected value, so
            ' GetUserAgenda and GetUserAgendaNoCRM must both fill tables with those two columns.
            liTecnici.DisplayMember = "val"
            liTecnici.ValueMember = "cod"

            'lista attività prev.
            liAttprevc.NTSSetParam(oApp.Tr(Me, 130572368115890524, "Elenco attività"))
            ' Each item in the activity list is drawn 40 units high.
            liAttprevc.ItemHeight = 40
            ' Starts with no data source. Only the member names are fixed here, so any table bound
            ' later needs "val" and "cod" columns.
            liAttprevc.DataSource = Nothing

            liAttprevc.DisplayMember = "val"
            liAttprevc.ValueMember = "cod"

            ' Filter checkboxes pass the same "S"/"N" pair as the grid checkbox columns.
            ckTecSel.NTSSetParam(oMenu, oApp.Tr(Me, 130571468778338965, "Seleziona/deseleziona tutti i tecnici"), "S", "N")
            ckTecVis.NTSSetParam(oMenu, oApp.Tr(Me, 130571468971056554, "Visualizza/nascondi i tecnici"), "S", "N")
            ' The date editor's call ends with False, where the date grid columns above pass True.
            edTecDtAttiv.NTSSetParam(oMenu, oApp.Tr(Me, 130571528841805180, "Data attività tecnici da visualizzare nella lista"), False)
            ckAttNonConf.NTSSetParam(oMenu, oApp.Tr(Me, 130572319730048250, "Attività non confermate"), "S", "N")
            ckLeadInso.NTSSetParam(oMenu, oApp.Tr(Me, 130572423394307149, "Evidenzia lead con insoluti"), "S", "N")
            ckLeadOrd.NTSSetParam(oMenu, oApp.Tr(Me, 130572423407683319, "Evidenzia lead con ordini in essere"), "S", "N")

            ' Only the caption is set here; the data comes from the table built just below.
            cbAttAssegn.NTSSetParam(oApp.Tr(Me, 130573123663058466, "Attività assegnate si/no/entrambe"))

            '26/11/2012 riempimento combo attività assegnate
            Dim dt As New DataTable
            ' Three codes for cbAttAssegn: "S" assigned only, "N" unassigned only, "E" both.
            dt.Columns.Add("cod", GetType(String))
            dt.Columns.Add("val", GetType(String))

            dt.Rows.Add(New Object() {"S", "Solo assegnate"})
            dt.Rows.Add(New Object() {"N", "Solo non assegnate"})
            dt.Rows.Add(New Object() {"E", "Entrambe"})
            dt.AcceptChanges()

            ' cod is the stored value and val the shown text, the same convention as the lookup
            ' tables above.
            cbAttAssegn.DataSource = dt
            cbAttAssegn.ValueMember = "cod"
            cbAttAssegn.DisplayMember = "val"



            '-----------------------------------------
            ' SCRIPT USER
            '-----------------------------------------
            Me.NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            ' A failure at any step stops setup there, so controls configured after that step stay
            ' as they were. The user script hook does not run either. GestError receives the
            ' exception with the application's error settings and log file, and nothing is
            ' rethrown.
            Dim strErrore As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Runs on success and on failure. liTecnici already holds its own copy; cePlan was
            ' handed this same table through dtp.ctlPar1.
            dtTecnici.Clear()
            dtTecnici.Dispose()
        End Try

        ' Closes the bracket opened at the start of the method with True. It runs after the Try
        ' block completes in either way.
        Me.InitControlsBeginEndInit(Me, True)
    End Sub

End Class
