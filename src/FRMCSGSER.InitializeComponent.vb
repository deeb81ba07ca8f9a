Partial Class FRMCSGSER
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMCSGSER))

        'Inserire il codice utilizzando l'editor di Windows Form. Non modificarlo con l'editor del codice.
        Me.NtsBarManager1 = New SytaVan.NTSBarManager
        Me.tlbMain = New SytaVan.NTSBar
        Me.tlbNuovoLead = New SytaVan.NTSBarButtonItem
        Me.tlbNuovaChiamata = New SytaVan.NTSBarButtonItem
        Me.tlbNuovaAttprevc = New SytaVan.NTSBarButtonItem
        Me.tlbNuovaAttconsc = New SytaVan.NTSBarButtonItem
        Me.tlbNuovaOfferta = New SytaVan.NTSBarButtonItem
        Me.tlbApriLead = New SytaVan.NTSBarButtonItem
        Me.tlbApriChiamata = New SytaVan.NTSBarButtonItem
        Me.tlbApriRiga = New SytaVan.NTSBarButtonItem
        Me.tlbVisLead = New SytaVan.NTSBarButtonItem
        Me.tlbVisChiamate = New SytaVan.NTSBarButtonItem
        Me.tlbVisChiamateAtt = New SytaVan.NTSBarButtonItem
        Me.tlbVisAttprevc = New SytaVan.NTSBarButtonItem
        Me.tlbVisAttconsc = New SytaVan.NTSBarButtonItem
        Me.tlbVisOfferte = New SytaVan.NTSBarButtonItem
        Me.tlbFiltri = New SytaVan.NTSBarButtonItem
        Me.tlbStrumenti = New SytaVan.NTSBarSubItem
        Me.tlbNoModal = New SytaVan.NTSBarMenuItem
        Me.tlbLocalizza = New SytaVan.NTSBarButtonItem
        Me.tlbLocalizzaEx = New SytaVan.NTSBarButtonItem
        Me.tlbSkype = New SytaVan.NTSBarButtonItem
        Me.tlbDatiCliente = New SytaVan.NTSBarButtonItem
        Me.tlbLead = New SytaVan.NTSBarSubItem
        Me.tlbLeadImposta = New SytaVan.NTSBarMenuItem
        Me.tlbLeadApriLead = New SytaVan.NTSBarMenuItem
        Me.tlbLeadNuovoLead = New SytaVan.NTSBarMenuItem
        Me.tlbLeadNuovaChiamata = New SytaVan.NTSBarMenuItem
        Me.tlbLeadNuovaAttprevc = New SytaVan.NTSBarMenuItem
        Me.tlbLeadNuovaAttconsc = New SytaVan.NTSBarMenuItem
        Me.tlbLeadNuovaOfferta = New SytaVan.NTSBarMenuItem
        Me.tlbLeadVisualizza = New SytaVan.NTSBarSubItem
        Me.tlbLeadVisualizzaChiamate = New SytaVan.NTSBarButtonItem
        Me.tlbLeadVisualizzaAttprevc = New SytaVan.NTSBarButtonItem
        Me.tlbLeadVisualizzaAttconsc = New SytaVan.NTSBarButtonItem
        Me.tlbLeadVisualizzaOfferte = New SytaVan.NTSBarButtonItem
        Me.tlbLeadOle = New SytaVan.NTSBarMenuItem
        Me.tlbLeadGoogle = New SytaVan.NTSBarMenuItem
        Me.tlbLeadDatiAssistenza = New SytaVan.NTSBarMenuItem
        Me.tlbContratti = New SytaVan.NTSBarMenuItem
        Me.tlbMatricole = New SytaVan.NTSBarMenuItem
        Me.tlbChiamata = New SytaVan.NTSBarSubItem
        Me.tlbChiamataImposta = New SytaVan.NTSBarMenuItem
        Me.tlbChiamataApriChiamata = New SytaVan.NTSBarMenuItem
        Me.tlbChiamataApriAttprevc = New SytaVan.NTSBarMenuItem
        Me.tlbChiamataNuovaChiamata = New SytaVan.NTSBarMenuItem
        Me.tlbChiamataNuovaAttprevc = New SytaVan.NTSBarMenuItem
        Me.tlbChiamataNuovaAttconsc = New SytaVan.NTSBarMenuItem
        Me.tlbChiamataNuovaOfferta = New SytaVan.NTSBarMenuItem
        Me.tlbChiamataVisualizza = New SytaVan.NTSBarSubItem
        Me.tlbChiamataVisualizzaLead = New SytaVan.NTSBarButtonItem
        Me.tlbChiamataVisualizzaAttprevc = New SytaVan.NTSBarButtonItem
        Me.tlbChiamataVisualizzaAttconsc = New SytaVan.NTSBarButtonItem
        Me.tlbChiamataVisualizzaOfferte = New SytaVan.NTSBarButtonItem
        Me.tlbChiamataOle = New SytaVan.NTSBarMenuItem
        Me.tlbChiamataAssegna = New SytaVan.NTSBarMenuItem
        Me.tlbChiamataChiudi = New SytaVan.NTSBarMenuItem
        Me.tlbChiamataSellAll = New SytaVan.NTSBarMenuItem
        Me.tlbChiamataDesAll = New SytaVan.NTSBarMenuItem
        Me.tlbChiamataCancella = New SytaVan.NTSBarMenuItem
        Me.tlbAttprevc = New SytaVan.NTSBarSubItem
        Me.tlbAttprevcImposta = New SytaVan.NTSBarMenuItem
        Me.tlbAttprevcApriAttprevc = New SytaVan.NTSBarMenuItem
        Me.tlbAttprevcNuovaAttprevc = New SytaVan.NTSBarMenuItem
        Me.tlbAttprevcNuovaAttconsc = New SytaVan.NTSBarMenuItem
        Me.tlbAttprevcNuovaOfferta = New SytaVan.NTSBarMenuItem
        Me.tlbAttprevcVisualizza = New SytaVan.NTSBarSubItem
        Me.tlbAttprevcVisualizzaLead = New SytaVan.NTSBarButtonItem
        Me.tlbAttprevcVisualizzaChiamate = New SytaVan.NTSBarButtonItem
        Me.tlbAttprevcVisualizzaAttconsc = New SytaVan.NTSBarButtonItem
        Me.tlbAttprevcVisualizzaOfferte = New SytaVan.NTSBarButtonItem
        Me.tlbAttprevcEsegui = New SytaVan.NTSBarMenuItem
        Me.tlbAttprevcOleLead = New SytaVan.NTSBarMenuItem
        Me.tlbAttprevcOleChiamata = New SytaVan.NTSBarMenuItem
        Me.tlbAttprevcAssegna = New SytaVan.NTSBarMenuItem
        Me.tlbAttprevcPianifica = New SytaVan.NTSBarMenuItem
        Me.tlbAttconsc = New SytaVan.NTSBarSubItem
        Me.tlbAttconscImposta = New SytaVan.NTSBarMenuItem
        Me.tlbAttconscApriAttconsc = New SytaVan.NTSBarMenuItem
        Me.tlbAttconscNuovaAttconsc = New SytaVan.NTSBarMenuItem
        Me.tlbAttconscNuovaOfferta = New SytaVan.NTSBarMenuItem
        Me.NtsBarSubItem1 = New SytaVan.NTSBarSubItem
        Me.tlbAttconscVisualizzaLead = New SytaVan.NTSBarButtonItem
        Me.tlbAttconscVisualizzaChiamate = New SytaVan.NTSBarButtonItem
        Me.tlbAttconscVisualizzaOfferte = New SytaVan.NTSBarButtonItem
        Me.tlbAttconscOleLead = New SytaVan.NTSBarMenuItem
        Me.tlbAttconscOleChiamate = New SytaVan.NTSBarMenuItem
        Me.tlbOfferta = New SytaVan.NTSBarSubItem
        Me.tlbOffertaImposta = New SytaVan.NTSBarMenuItem
        Me.tlbOffertaApriOfferta = New SytaVan.NTSBarMenuItem
        Me.tlbOffertaNuovaOfferta = New SytaVan.NTSBarMenuItem
        Me.tlbOffertaNuovaAttprevc = New SytaVan.NTSBarMenuItem
        Me.tlbOffertaNuovaAttconsc = New SytaVan.NTSBarMenuItem
        Me.tlbOffertaVisualizza = New SytaVan.NTSBarSubItem
        Me.tlbOffertaVisualizzaLead = New SytaVan.NTSBarButtonItem
        Me.tlbOffertaVisualizzaChiamate = New SytaVan.NTSBarButtonItem
        Me.tlbOffertaVisualizzaAttprevc = New SytaVan.NTSBarButtonItem
        Me.tlbOffertaVisualizzaAttconsc = New SytaVan.NTSBarButtonItem
        Me.tlbOffertaOle = New SytaVan.NTSBarMenuItem
        Me.tlbOffertaDocumento = New SytaVan.NTSBarMenuItem
        Me.tlbOffertaFlusso = New SytaVan.NTSBarMenuItem
        Me.tlbGuida = New SytaVan.NTSBarButtonItem
        Me.tlbEsci = New SytaVan.NTSBarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.tlbImpostaStampante = New SytaVan.NTSBarButtonItem
        Me.tlbStampaWordRaggr = New SytaVan.NTSBarMenuItem
        Me.pnControlli = New SytaVan.NTSPanel
        Me.pnGrid = New SytaVan.NTSPanel
        Me.grChi1 = New SytaVan.NTSGrid
        Me.grvChi1 = New SytaVan.NTSGridView
        Me.op1_sel = New SytaVan.NTSGridColumn
        Me.op1_codchia = New SytaVan.NTSGridColumn
        Me.op1_datchia = New SytaVan.NTSGridColumn
        Me.op1_prior = New SytaVan.NTSGridColumn
        Me.op1_codlead = New SytaVan.NTSGridColumn
        Me.op1_descodlead = New SytaVan.NTSGridColumn
        Me.op1_numcontr = New SytaVan.NTSGridColumn
        Me.op1_respcl = New SytaVan.NTSGridColumn
        Me.op1_desrespcl = New SytaVan.NTSGridColumn
        Me.op1_persona = New SytaVan.NTSGridColumn
        Me.op1_oggetto = New SytaVan.NTSGridColumn
        Me.op1_codart = New SytaVan.NTSGridColumn
        Me.op1_descodart = New SytaVan.NTSGridColumn
        Me.op1_quant = New SytaVan.NTSGridColumn
        Me.op1_codtchi = New SytaVan.NTSGridColumn
        Me.op1_descodtchi = New SytaVan.NTSGridColumn
        Me.op1_codprob = New SytaVan.NTSGridColumn
        Me.op1_descodprob = New SytaVan.NTSGridColumn
        Me.op1_codperv = New SytaVan.NTSGridColumn
        Me.op1_descodperv = New SytaVan.NTSGridColumn
        Me.op1_opresp = New SytaVan.NTSGridColumn
        Me.op1_desopresp = New SytaVan.NTSGridColumn
        Me.op1_assegnato = New SytaVan.NTSGridColumn
        Me.op1_opinc = New SytaVan.NTSGridColumn
        Me.op1_desopinc = New SytaVan.NTSGridColumn
        Me.op1_apcomm = New SytaVan.NTSGridColumn
        Me.op1_commeca = New SytaVan.NTSGridColumn
        Me.op1_descommeca = New SytaVan.NTSGridColumn
        Me.op1_status = New SytaVan.NTSGridColumn
        Me.op1_codmsos = New SytaVan.NTSGridColumn
        Me.op1_descodmsos = New SytaVan.NTSGridColumn
        Me.op1_datchiu = New SytaVan.NTSGridColumn
        Me.op1_contofat = New SytaVan.NTSGridColumn
        Me.op1_descontofat = New SytaVan.NTSGridColumn
        Me.op1_contofatf = New SytaVan.NTSGridColumn
        Me.op1_descontofatf = New SytaVan.NTSGridColumn
        Me.op1_idprepag = New SytaVan.NTSGridColumn
        Me.op1_codcena = New SytaVan.NTSGridColumn
        Me.op1_descodcena = New SytaVan.NTSGridColumn
        Me.op1_codcfam = New SytaVan.NTSGridColumn
        Me.op1_descodcfam = New SytaVan.NTSGridColumn
        Me.op1_note = New SytaVan.NTSGridColumn
        Me.op1_rma = New SytaVan.NTSGridColumn
        Me.op1_arrmat = New SytaVan.NTSGridColumn
        Me.op1_restmat = New SytaVan.NTSGridColumn
        Me.op1_apcodattp = New SytaVan.NTSGridColumn
        Me.op1_apoggetto = New SytaVan.NTSGridColumn
        Me.op1_apdataprev = New SytaVan.NTSGridColumn
        Me.op1_aporaprev = New SytaVan.NTSGridColumn
        Me.op1_apopinc = New SytaVan.NTSGridColumn
        Me.op1_apdesopinc = New SytaVan.NTSGridColumn
        Me.op1_appersona = New SytaVan.NTSGridColumn
        Me.op1_apluogo = New SytaVan.NTSGridColumn
        Me.op1_apunmis = New SytaVan.NTSGridColumn
        Me.op1_apseqgiro = New SytaVan.NTSGridColumn
        Me.op1_apnote = New SytaVan.NTSGridColumn
        Me.op1_datscad = New SytaVan.NTSGridColumn
        Me.op1_orascad = New SytaVan.NTSGridColumn
        Me.op1_apconfermato = New SytaVan.NTSGridColumn
        Me.grChia = New SytaVan.NTSGrid
        Me.grvChia = New SytaVan.NTSGridView
        Me.op_sel = New SytaVan.NTSGridColumn
        Me.op_codchia = New SytaVan.NTSGridColumn
        Me.op_datchia = New SytaVan.NTSGridColumn
        Me.op_prior = New SytaVan.NTSGridColumn
        Me.op_codlead = New SytaVan.NTSGridColumn
        Me.op_descodlead = New SytaVan.NTSGridColumn
        Me.op_numcontr = New SytaVan.NTSGridColumn
        Me.op_respcl = New SytaVan.NTSGridColumn
        Me.op_desrespcl = New SytaVan.NTSGridColumn
        Me.op_persona = New SytaVan.NTSGridColumn
        Me.op_oggetto = New SytaVan.NTSGridColumn
        Me.op_codart = New SytaVan.NTSGridColumn
        Me.op_descodart = New SytaVan.NTSGridColumn
        Me.op_quant = New SytaVan.NTSGridColumn
        Me.op_codtchi = New SytaVan.NTSGridColumn
        Me.op_descodtchi = New SytaVan.NTSGridColumn
        Me.op_codprob = New SytaVan.NTSGridColumn
        Me.op_descodprob = New SytaVan.NTSGridColumn
        Me.op_codperv = New SytaVan.NTSGridColumn
        Me.op_descodperv = New SytaVan.NTSGridColumn
        Me.op_opresp = New SytaVan.NTSGridColumn
        Me.op_desopresp = New SytaVan.NTSGridColumn
        Me.op_assegnato = New SytaVan.NTSGridColumn
        Me.op_opinc = New SytaVan.NTSGridColumn
        Me.op_desopinc = New SytaVan.NTSGridColumn
        Me.op_apcomm = New SytaVan.NTSGridColumn
        Me.op_commeca = New SytaVan.NTSGridColumn
        Me.op_descommeca = New SytaVan.NTSGridColumn
        Me.op_status = New SytaVan.NTSGridColumn
        Me.op_codmsos = New SytaVan.NTSGridColumn
        Me.op_descodmsos = New SytaVan.NTSGridColumn
        Me.op_datchiu = New SytaVan.NTSGridColumn
        Me.op_contofat = New SytaVan.NTSGridColumn
        Me.op_descontofat = New SytaVan.NTSGridColumn
        Me.op_contofatf = New SytaVan.NTSGridColumn
        Me.op_descontofatf = New SytaVan.NTSGridColumn
        Me.op_idprepag = New SytaVan.NTSGridColumn
        Me.op_codcena = New SytaVan.NTSGridColumn
        Me.op_descodcena = New SytaVan.NTSGridColumn
        Me.op_codcfam = New SytaVan.NTSGridColumn
        Me.op_descodcfam = New SytaVan.NTSGridColumn
        Me.op_note = New SytaVan.NTSGridColumn
        Me.op_rma = New SytaVan.NTSGridColumn
        Me.op_arrmat = New SytaVan.NTSGridColumn
        Me.op_restmat = New SytaVan.NTSGridColumn
        Me.op_datscad = New SytaVan.NTSGridColumn
        Me.op_orascad = New SytaVan.NTSGridColumn
        Me.grToff = New SytaVan.NTSGrid
        Me.grvToff = New SytaVan.NTSGridView
        Me.td_datord = New SytaVan.NTSGridColumn
        Me.td_anno = New SytaVan.NTSGridColumn
        Me.td_serie = New SytaVan.NTSGridColumn
        Me.td_numord = New SytaVan.NTSGridColumn
        Me.td_vers = New SytaVan.NTSGridColumn
        Me.td_codlead = New SytaVan.NTSGridColumn
        Me.td_descodlead = New SytaVan.NTSGridColumn
        Me.td_ca = New SytaVan.NTSGridColumn
        Me.td_oggetto = New SytaVan.NTSGridColumn
        Me.td_riferim = New SytaVan.NTSGridColumn
        Me.td_opinc = New SytaVan.NTSGridColumn
        Me.td_desopinc = New SytaVan.NTSGridColumn
        Me.td_datcons = New SytaVan.NTSGridColumn
        Me.td_consggconf = New SytaVan.NTSGridColumn
        Me.td_codagen = New SytaVan.NTSGridColumn
        Me.td_descodagen = New SytaVan.NTSGridColumn
        Me.td_codagen2 = New SytaVan.NTSGridColumn
        Me.td_descodagen2 = New SytaVan.NTSGridColumn
        Me.td_conto = New SytaVan.NTSGridColumn
        Me.td_desconto = New SytaVan.NTSGridColumn
        Me.td_flevas = New SytaVan.NTSGridColumn
        Me.td_flstam = New SytaVan.NTSGridColumn
        Me.td_confermato = New SytaVan.NTSGridColumn
        Me.td_rilasciato = New SytaVan.NTSGridColumn
        Me.td_abband = New SytaVan.NTSGridColumn
        Me.td_annull = New SytaVan.NTSGridColumn
        Me.td_chiuso = New SytaVan.NTSGridColumn
        Me.td_totmerce = New SytaVan.NTSGridColumn
        Me.td_codchia = New SytaVan.NTSGridColumn
        Me.grLead = New SytaVan.NTSGrid
        Me.grvLead = New SytaVan.NTSGridView
        Me.le_codlead = New SytaVan.NTSGridColumn
        Me.le_descr1 = New SytaVan.NTSGridColumn
        Me.le_descr2 = New SytaVan.NTSGridColumn
        Me.le_siglaric = New SytaVan.NTSGridColumn
        Me.le_indir = New SytaVan.NTSGridColumn
        Me.le_cap = New SytaVan.NTSGridColumn
        Me.le_citta = New SytaVan.NTSGridColumn
        Me.le_prov = New SytaVan.NTSGridColumn
        Me.le_stato = New SytaVan.NTSGridColumn
        Me.le_desstato = New SytaVan.NTSGridColumn
        Me.le_codfis = New SytaVan.NTSGridColumn
        Me.le_pariva = New SytaVan.NTSGridColumn
        Me.le_telef = New SytaVan.NTSGridColumn
        Me.le_cell = New SytaVan.NTSGridColumn
        Me.le_faxtlx = New SytaVan.NTSGridColumn
        Me.le_email = New SytaVan.NTSGridColumn
        Me.le_website = New SytaVan.NTSGridColumn
        Me.le_webuid = New SytaVan.NTSGridColumn
        Me.le_webpwd = New SytaVan.NTSGridColumn
        Me.le_usaem = New SytaVan.NTSGridColumn
        Me.le_contatt = New SytaVan.NTSGridColumn
        Me.le_zona = New SytaVan.NTSGridColumn
        Me.le_deszona = New SytaVan.NTSGridColumn
        Me.le_categ = New SytaVan.NTSGridColumn
        Me.le_descateg = New SytaVan.NTSGridColumn
        Me.le_agente = New SytaVan.NTSGridColumn
        Me.le_desagente = New SytaVan.NTSGridColumn
        Me.le_agente2 = New SytaVan.NTSGridColumn
        Me.le_desagente2 = New SytaVan.NTSGridColumn
        Me.le_abi = New SytaVan.NTSGridColumn
        Me.le_banc1 = New SytaVan.NTSGridColumn
        Me.le_cab = New SytaVan.NTSGridColumn
        Me.le_banc2 = New SytaVan.NTSGridColumn
        Me.le_note = New SytaVan.NTSGridColumn
        Me.le_note2 = New SytaVan.NTSGridColumn
        Me.le_codling = New SytaVan.NTSGridColumn
        Me.le_descodling = New SytaVan.NTSGridColumn
        Me.le_status = New SytaVan.NTSGridColumn
        Me.le_codcana = New SytaVan.NTSGridColumn
        Me.le_descodcana = New SytaVan.NTSGridColumn
        Me.le_conto = New SytaVan.NTSGridColumn
        Me.le_desconto = New SytaVan.NTSGridColumn
        Me.le_titolo = New SytaVan.NTSGridColumn
        Me.le_codcptr = New SytaVan.NTSGridColumn
        Me.le_descodcptr = New SytaVan.NTSGridColumn
        Me.le_codpartn = New SytaVan.NTSGridColumn
        Me.le_descodpartn = New SytaVan.NTSGridColumn
        Me.le_opinc = New SytaVan.NTSGridColumn
        Me.le_desopinc = New SytaVan.NTSGridColumn
        Me.le_codperv = New SytaVan.NTSGridColumn
        Me.le_descodperv = New SytaVan.NTSGridColumn
        Me.le_coddest = New SytaVan.NTSGridColumn
        Me.le_descoddest = New SytaVan.NTSGridColumn
        Me.le_clascon = New SytaVan.NTSGridColumn
        Me.le_desclascon = New SytaVan.NTSGridColumn
        Me.le_listino = New SytaVan.NTSGridColumn
        Me.le_deslistino = New SytaVan.NTSGridColumn
        Me.le_privacy = New SytaVan.NTSGridColumn
        Me.le_contattato = New SytaVan.NTSGridColumn
        Me.le_nonint = New SytaVan.NTSGridColumn
        Me.grAttc = New SytaVan.NTSGrid
        Me.grvAttc = New SytaVan.NTSGridView
        Me.ac_codattc = New SytaVan.NTSGridColumn
        Me.ac_codattp = New SytaVan.NTSGridColumn
        Me.ac_descodattp = New SytaVan.NTSGridColumn
        Me.ac_dataesec = New SytaVan.NTSGridColumn
        Me.ac_oraesec = New SytaVan.NTSGridColumn
        Me.ac_oggetto = New SytaVan.NTSGridColumn
        Me.ac_codlead = New SytaVan.NTSGridColumn
        Me.ac_descodlead = New SytaVan.NTSGridColumn
        Me.ac_codtaco = New SytaVan.NTSGridColumn
        Me.ac_descodtaco = New SytaVan.NTSGridColumn
        Me.ac_codchia = New SytaVan.NTSGridColumn
        Me.ac_descodchia = New SytaVan.NTSGridColumn
        Me.ac_commeca = New SytaVan.NTSGridColumn
        Me.ac_descommeca = New SytaVan.NTSGridColumn
        Me.ac_salcon = New SytaVan.NTSGridColumn
        Me.ac_opinc = New SytaVan.NTSGridColumn
        Me.ac_desopinc = New SytaVan.NTSGridColumn
        Me.ac_codcena = New SytaVan.NTSGridColumn
        Me.ac_descodcena = New SytaVan.NTSGridColumn
        Me.ac_persona = New SytaVan.NTSGridColumn
        Me.ac_luogo = New SytaVan.NTSGridColumn
        Me.ac_note = New SytaVan.NTSGridColumn
        Me.ac_unmis = New SytaVan.NTSGridColumn
        Me.ac_unmisfa = New SytaVan.NTSGridColumn
        Me.ac_paprogr = New SytaVan.NTSGridColumn
        Me.ac_fatturato = New SytaVan.NTSGridColumn
        Me.grAttp = New SytaVan.NTSGrid
        Me.grvAttp = New SytaVan.NTSGridView
        Me.ap_codattp = New SytaVan.NTSGridColumn
        Me.ap_dataprev = New SytaVan.NTSGridColumn
        Me.ap_oraprev = New SytaVan.NTSGridColumn
        Me.ap_oggetto = New SytaVan.NTSGridColumn
        Me.ap_codlead = New SytaVan.NTSGridColumn
        Me.ap_descodlead = New SytaVan.NTSGridColumn
        Me.ap_codtaco = New SytaVan.NTSGridColumn
        Me.ap_descodtaco = New SytaVan.NTSGridColumn
        Me.ap_codchia = New SytaVan.NTSGridColumn
        Me.ap_descodchia = New SytaVan.NTSGridColumn
        Me.ap_commeca = New SytaVan.NTSGridColumn
        Me.ap_descommeca = New SytaVan.NTSGridColumn
        Me.ap_flevas = New SytaVan.NTSGridColumn
        Me.ap_opinc = New SytaVan.NTSGridColumn
        Me.ap_desopinc = New SytaVan.NTSGridColumn
        Me.ap_codcena = New SytaVan.NTSGridColumn
        Me.ap_descodcena = New SytaVan.NTSGridColumn
        Me.ap_persona = New SytaVan.NTSGridColumn
        Me.ap_luogo = New SytaVan.NTSGridColumn
        Me.ap_note = New SytaVan.NTSGridColumn
        Me.ap_unmis = New SytaVan.NTSGridColumn
        Me.ap_unmisfa = New SytaVan.NTSGridColumn
        Me.ap_seqgiro = New SytaVan.NTSGridColumn
        Me.ap_conferm = New SytaVan.NTSGridColumn
        Me.ap_color = New SytaVan.NTSGridColumn
        Me.ap_confermato = New SytaVan.NTSGridColumn
        Me.lbDescr = New SytaVan.NTSLabel
        Me.pnTop = New SytaVan.NTSPanel
        Me.cmdOfferteAperte = New SytaVan.NTSButton
        Me.edCodchia = New SytaVan.NTSTextBoxStr
        Me.edCodlead = New SytaVan.NTSTextBoxStr
        Me.lbLead = New SytaVan.NTSLabel
        Me.edLead = New SytaVan.NTSMemoBox
        Me.lbOrganig = New SytaVan.NTSLabel
        Me.cmdAzzeraFiltroLead = New SytaVan.NTSButton
        Me.edOrganig = New SytaVan.NTSMemoBox
        Me.edChiamata = New SytaVan.NTSMemoBox
        Me.cmdAzzeraFiltroChiamata = New SytaVan.NTSButton
        Me.lbChiamata = New SytaVan.NTSLabel
        Me.tsGser = New SytaVan.NTSTabControl
        Me.NtsTabPage3 = New SytaVan.NTSTabPage
        Me.pnPage3 = New SytaVan.NTSPanel
        Me.ceMaps = New SytaVan.NTSXXMAPS
        Me.pnMappaDx = New SytaVan.NTSPanel
        Me.edTecDtAttiv = New SytaVan.NTSTextBoxData
        Me.lbTecDtAttiv = New SytaVan.NTSLabel
        Me.ckTecSel = New SytaVan.NTSCheckBox
        Me.ckTecVis = New SytaVan.NTSCheckBox
        Me.liTecnici = New SytaVan.NTSListBox
        Me.lbTecnici = New SytaVan.NTSLabel
        Me.pnMappaSx = New SytaVan.NTSPanel
        Me.cbAttAssegn = New SytaVan.NTSComboBox
        Me.cmdAttPianifica = New SytaVan.NTSButton
        Me.cmdAttApri = New SytaVan.NTSButton
        Me.ckLeadOrd = New SytaVan.NTSCheckBox
        Me.ckLeadInso = New SytaVan.NTSCheckBox
        Me.liAttprevc = New SytaVan.NTSListBox
        Me.cmdAggMappa = New SytaVan.NTSButton
        Me.cmdZoomAtt = New SytaVan.NTSButton
        Me.cmdZoomLead = New SytaVan.NTSButton
        Me.ckAttNonConf = New SytaVan.NTSCheckBox
        Me.lbAttività = New SytaVan.NTSLabel
        Me.NtsTabPage1 = New SytaVan.NTSTabPage
        Me.pnTab1 = New SytaVan.NTSPanel
        Me.NtsTabPage2 = New SytaVan.NTSTabPage
        Me.pnTab2 = New SytaVan.NTSPanel
        Me.cePlan = New SytaVan.NTSXXPLAN
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.pnGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGrid.SuspendLayout()
        CType(Me.grChi1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvChi1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grChia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvChia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grToff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvToff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grLead, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvLead, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grAttc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvAttc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grAttp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvAttp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.edCodchia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodlead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edLead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOrganig.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edChiamata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsGser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsGser.SuspendLayout()
        Me.NtsTabPage3.SuspendLayout()
        CType(Me.pnPage3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPage3.SuspendLayout()
        CType(Me.pnMappaDx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMappaDx.SuspendLayout()
        CType(Me.edTecDtAttiv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckTecSel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckTecVis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.liTecnici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnMappaSx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMappaSx.SuspendLayout()
        CType(Me.cbAttAssegn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckLeadOrd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckLeadInso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.liAttprevc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAttNonConf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsTabPage1.SuspendLayout()
        CType(Me.pnTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab1.SuspendLayout()
        Me.NtsTabPage2.SuspendLayout()
        CType(Me.pnTab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab2.SuspendLayout()
        Me.SuspendLayout()
        'frmPopup
        Me.frmPopup.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.frmPopup.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmPopup.Appearance.Options.UseBackColor = True
        Me.frmPopup.Appearance.Options.UseImage = True
        'frmAuto
        Me.frmAuto.Appearance.BackColor = System.Drawing.Color.Black
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        'NtsBarManager1
        Me.NtsBarManager1.AllowCustomization = False
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbGuida, Me.tlbEsci, Me.tlbImpostaStampante, Me.tlbStampaWordRaggr, Me.tlbNuovoLead, Me.tlbNuovaChiamata, Me.tlbNuovaAttprevc, Me.tlbNuovaAttconsc, Me.tlbNuovaOfferta, Me.tlbApriLead, Me.tlbApriChiamata, Me.tlbApriRiga, Me.tlbVisLead, Me.tlbVisChiamate, Me.tlbVisChiamateAtt, Me.tlbVisAttprevc, Me.tlbVisAttconsc, Me.tlbVisOfferte, Me.tlbFiltri, Me.tlbLocalizza, Me.tlbDatiCliente, Me.tlbLead, Me.tlbLeadApriLead, Me.tlbLeadNuovoLead, Me.tlbLeadNuovaChiamata, Me.tlbLeadNuovaAttprevc, Me.tlbLeadNuovaAttconsc, Me.tlbLeadNuovaOfferta, Me.tlbLeadOle, Me.tlbLeadGoogle, Me.tlbLeadDatiAssistenza, Me.tlbLeadVisualizza, Me.tlbLeadVisualizzaChiamate, Me.tlbLeadVisualizzaAttprevc, Me.tlbLeadVisualizzaAttconsc, Me.tlbLeadVisualizzaOfferte, Me.tlbChiamata, Me.tlbChiamataApriChiamata, Me.tlbChiamataApriAttprevc, Me.tlbChiamataNuovaChiamata, Me.tlbChiamataNuovaAttprevc, Me.tlbChiamataNuovaAttconsc, Me.tlbChiamataNuovaOfferta, Me.tlbChiamataOle, Me.tlbChiamataAssegna, Me.tlbChiamataChiudi, Me.tlbChiamataSellAll, Me.tlbChiamataDesAll, Me.tlbChiamataCancella, Me.tlbChiamataVisualizza, Me.tlbChiamataVisualizzaLead, Me.tlbChiamataVisualizzaAttprevc, Me.tlbChiamataVisualizzaAttconsc, Me.tlbChiamataVisualizzaOfferte, Me.tlbAttprevc, Me.tlbAttprevcApriAttprevc, Me.tlbAttprevcNuovaAttprevc, Me.tlbAttprevcNuovaAttconsc, Me.tlbAttprevcNuovaOfferta, Me.tlbAttprevcEsegui, Me.tlbAttprevcOleLead, Me.tlbAttprevcOleChiamata, Me.tlbAttprevcAssegna, Me.tlbAttprevcVisualizza, Me.tlbAttprevcVisualizzaLead, Me.tlbAttprevcVisualizzaChiamate, Me.tlbAttprevcVisualizzaAttconsc, Me.tlbAttprevcVisualizzaOfferte, Me.tlbOfferta, Me.tlbOffertaApriOfferta, Me.tlbOffertaNuovaOfferta, Me.tlbOffertaNuovaAttprevc, Me.tlbOffertaNuovaAttconsc, Me.tlbOffertaVisualizza, Me.tlbOffertaOle, Me.tlbOffertaDocumento, Me.tlbOffertaFlusso, Me.tlbOffertaVisualizzaLead, Me.tlbOffertaVisualizzaChiamate, Me.tlbOffertaVisualizzaAttprevc, Me.tlbOffertaVisualizzaAttconsc, Me.tlbAttconsc, Me.tlbAttconscApriAttconsc, Me.tlbAttconscNuovaAttconsc, Me.tlbAttconscNuovaOfferta, Me.NtsBarSubItem1, Me.tlbAttconscVisualizzaLead, Me.tlbAttconscVisualizzaChiamate, Me.tlbAttconscVisualizzaOfferte, Me.tlbAttconscOleLead, Me.tlbAttconscOleChiamate, Me.tlbLocalizzaEx, Me.tlbSkype, Me.tlbContratti, Me.tlbMatricole, Me.tlbAttprevcPianifica, Me.tlbStrumenti, Me.tlbNoModal, Me.tlbLeadImposta, Me.tlbOffertaImposta, Me.tlbChiamataImposta, Me.tlbAttprevcImposta, Me.tlbAttconscImposta})
        Me.NtsBarManager1.MaxItemId = 156
        'tlbMain
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovoLead, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovaChiamata), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovaAttprevc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovaAttconsc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovaOfferta), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApriLead, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApriChiamata), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApriRiga), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbVisLead, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbVisChiamate), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbVisChiamateAtt), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbVisAttprevc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbVisAttconsc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbVisOfferte), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbFiltri, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbStrumenti), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLocalizza, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLocalizzaEx), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSkype), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbDatiCliente, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLead, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamata, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevc, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttconsc, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOfferta, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        'tlbNuovoLead
        Me.tlbNuovoLead.Caption = "Nuovo Lead"
        Me.tlbNuovoLead.Glyph = CType(resources.GetObject("tlbNuovoLead.Glyph"), System.Drawing.Image)
        Me.tlbNuovoLead.GlyphPath = ""
        Me.tlbNuovoLead.Id = 21
        Me.tlbNuovoLead.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F5)
        Me.tlbNuovoLead.Name = "tlbNuovoLead"
        Me.tlbNuovoLead.Visible = True
        'tlbNuovaChiamata
        Me.tlbNuovaChiamata.Caption = "Nuova Chiamata"
        Me.tlbNuovaChiamata.Glyph = CType(resources.GetObject("tlbNuovaChiamata.Glyph"), System.Drawing.Image)
        Me.tlbNuovaChiamata.GlyphPath = ""
        Me.tlbNuovaChiamata.Id = 22
        Me.tlbNuovaChiamata.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6)
        Me.tlbNuovaChiamata.Name = "tlbNuovaChiamata"
        Me.tlbNuovaChiamata.Visible = True
        'tlbNuovaAttprevc
        Me.tlbNuovaAttprevc.Caption = "Nuova Attività da svolgere"
        Me.tlbNuovaAttprevc.Glyph = CType(resources.GetObject("tlbNuovaAttprevc.Glyph"), System.Drawing.Image)
        Me.tlbNuovaAttprevc.GlyphPath = ""
        Me.tlbNuovaAttprevc.Id = 23
        Me.tlbNuovaAttprevc.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F7)
        Me.tlbNuovaAttprevc.Name = "tlbNuovaAttprevc"
        Me.tlbNuovaAttprevc.Visible = True
        'tlbNuovaAttconsc
        Me.tlbNuovaAttconsc.Caption = "Nuova Attività eseguita"
        Me.tlbNuovaAttconsc.Glyph = CType(resources.GetObject("tlbNuovaAttconsc.Glyph"), System.Drawing.Image)
        Me.tlbNuovaAttconsc.GlyphPath = ""
        Me.tlbNuovaAttconsc.Id = 24
        Me.tlbNuovaAttconsc.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F8)
        Me.tlbNuovaAttconsc.Name = "tlbNuovaAttconsc"
        Me.tlbNuovaAttconsc.Visible = True
        'tlbNuovaOfferta
        Me.tlbNuovaOfferta.Caption = "Nuova Offerta"
        Me.tlbNuovaOfferta.Glyph = CType(resources.GetObject("tlbNuovaOfferta.Glyph"), System.Drawing.Image)
        Me.tlbNuovaOfferta.GlyphPath = ""
        Me.tlbNuovaOfferta.Id = 25
        Me.tlbNuovaOfferta.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F9)
        Me.tlbNuovaOfferta.Name = "tlbNuovaOfferta"
        Me.tlbNuovaOfferta.Visible = True
        'tlbApriLead
        Me.tlbApriLead.Caption = "Apri Lead attivo"
        Me.tlbApriLead.Glyph = CType(resources.GetObject("tlbApriLead.Glyph"), System.Drawing.Image)
        Me.tlbApriLead.GlyphPath = ""
        Me.tlbApriLead.Id = 26
        Me.tlbApriLead.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3)
        Me.tlbApriLead.Name = "tlbApriLead"
        Me.tlbApriLead.Visible = True
        'tlbApriChiamata
        Me.tlbApriChiamata.Caption = "Apri Chiamata Attiva"
        Me.tlbApriChiamata.Glyph = CType(resources.GetObject("tlbApriChiamata.Glyph"), System.Drawing.Image)
        Me.tlbApriChiamata.GlyphPath = ""
        Me.tlbApriChiamata.Id = 27
        Me.tlbApriChiamata.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F3)
        Me.tlbApriChiamata.Name = "tlbApriChiamata"
        Me.tlbApriChiamata.Visible = True
        'tlbApriRiga
        Me.tlbApriRiga.Caption = "Apri riga corrente di griglia"
        Me.tlbApriRiga.Glyph = CType(resources.GetObject("tlbApriRiga.Glyph"), System.Drawing.Image)
        Me.tlbApriRiga.GlyphPath = ""
        Me.tlbApriRiga.Id = 28
        Me.tlbApriRiga.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3)
        Me.tlbApriRiga.Name = "tlbApriRiga"
        Me.tlbApriRiga.Visible = True
        'tlbVisLead
        Me.tlbVisLead.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.tlbVisLead.Caption = "Visualizza Lead"
        Me.tlbVisLead.Glyph = CType(resources.GetObject("tlbVisLead.Glyph"), System.Drawing.Image)
        Me.tlbVisLead.GlyphPath = ""
        Me.tlbVisLead.Id = 29
        Me.tlbVisLead.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L)
        Me.tlbVisLead.Name = "tlbVisLead"
        Me.tlbVisLead.Visible = True
        'tlbVisChiamate
        Me.tlbVisChiamate.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.tlbVisChiamate.Caption = "Visualizza Chiamate"
        Me.tlbVisChiamate.Glyph = CType(resources.GetObject("tlbVisChiamate.Glyph"), System.Drawing.Image)
        Me.tlbVisChiamate.GlyphPath = ""
        Me.tlbVisChiamate.Id = 30
        Me.tlbVisChiamate.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H)
        Me.tlbVisChiamate.Name = "tlbVisChiamate"
        Me.tlbVisChiamate.Visible = True
        'tlbVisChiamateAtt
        Me.tlbVisChiamateAtt.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.tlbVisChiamateAtt.Caption = "Visualizza Chiamate + Attività da svolgere"
        Me.tlbVisChiamateAtt.Glyph = CType(resources.GetObject("tlbVisChiamateAtt.Glyph"), System.Drawing.Image)
        Me.tlbVisChiamateAtt.GlyphPath = ""
        Me.tlbVisChiamateAtt.Id = 31
        Me.tlbVisChiamateAtt.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M)
        Me.tlbVisChiamateAtt.Name = "tlbVisChiamateAtt"
        Me.tlbVisChiamateAtt.Visible = True
        'tlbVisAttprevc
        Me.tlbVisAttprevc.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.tlbVisAttprevc.Caption = "Visualizza Attività da svolgere"
        Me.tlbVisAttprevc.Glyph = CType(resources.GetObject("tlbVisAttprevc.Glyph"), System.Drawing.Image)
        Me.tlbVisAttprevc.GlyphPath = ""
        Me.tlbVisAttprevc.Id = 32
        Me.tlbVisAttprevc.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A)
        Me.tlbVisAttprevc.Name = "tlbVisAttprevc"
        Me.tlbVisAttprevc.Visible = True
        'tlbVisAttconsc
        Me.tlbVisAttconsc.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.tlbVisAttconsc.Caption = "Visualizza Attività eseguite"
        Me.tlbVisAttconsc.Glyph = CType(resources.GetObject("tlbVisAttconsc.Glyph"), System.Drawing.Image)
        Me.tlbVisAttconsc.GlyphPath = ""
        Me.tlbVisAttconsc.Id = 33
        Me.tlbVisAttconsc.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E)
        Me.tlbVisAttconsc.Name = "tlbVisAttconsc"
        Me.tlbVisAttconsc.Visible = True
        'tlbVisOfferte
        Me.tlbVisOfferte.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.tlbVisOfferte.Caption = "Visualizza Offerte"
        Me.tlbVisOfferte.Glyph = CType(resources.GetObject("tlbVisOfferte.Glyph"), System.Drawing.Image)
        Me.tlbVisOfferte.GlyphPath = ""
        Me.tlbVisOfferte.Id = 34
        Me.tlbVisOfferte.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O)
        Me.tlbVisOfferte.Name = "tlbVisOfferte"
        Me.tlbVisOfferte.Visible = True
        'tlbFiltri
        Me.tlbFiltri.Caption = "Filtri"
        Me.tlbFiltri.Glyph = CType(resources.GetObject("tlbFiltri.Glyph"), System.Drawing.Image)
        Me.tlbFiltri.GlyphPath = ""
        Me.tlbFiltri.Id = 36
        Me.tlbFiltri.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbFiltri.Name = "tlbFiltri"
        Me.tlbFiltri.Visible = True
        'tlbStrumenti
        Me.tlbStrumenti.Caption = "Strumenti"
        Me.tlbStrumenti.Glyph = CType(resources.GetObject("tlbStrumenti.Glyph"), System.Drawing.Image)
        Me.tlbStrumenti.GlyphPath = ""
        Me.tlbStrumenti.Id = 33
        Me.tlbStrumenti.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNoModal)})
        Me.tlbStrumenti.Name = "tlbStrumenti"
        Me.tlbStrumenti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.tlbStrumenti.Visible = True
        'tlbNoModal
        Me.tlbNoModal.Caption = "Apri progr. in modalità 'non modale'"
        Me.tlbNoModal.GlyphPath = ""
        Me.tlbNoModal.Id = 85
        Me.tlbNoModal.Name = "tlbNoModal"
        Me.tlbNoModal.NTSIsCheckBox = True
        Me.tlbNoModal.Visible = True
        'tlbLocalizza
        Me.tlbLocalizza.Caption = "Localizza"
        Me.tlbLocalizza.Glyph = CType(resources.GetObject("tlbLocalizza.Glyph"), System.Drawing.Image)
        Me.tlbLocalizza.GlyphPath = ""
        Me.tlbLocalizza.Id = 37
        Me.tlbLocalizza.Name = "tlbLocalizza"
        Me.tlbLocalizza.Visible = True
        'tlbLocalizzaEx
        Me.tlbLocalizzaEx.Caption = "Localizzazione multipla"
        Me.tlbLocalizzaEx.Glyph = CType(resources.GetObject("tlbLocalizzaEx.Glyph"), System.Drawing.Image)
        Me.tlbLocalizzaEx.GlyphPath = ""
        Me.tlbLocalizzaEx.Id = 143
        Me.tlbLocalizzaEx.Name = "tlbLocalizzaEx"
        Me.tlbLocalizzaEx.Visible = True
        'tlbSkype
        Me.tlbSkype.Caption = "Chiama con Skype"
        Me.tlbSkype.Glyph = CType(resources.GetObject("tlbSkype.Glyph"), System.Drawing.Image)
        Me.tlbSkype.GlyphPath = ""
        Me.tlbSkype.Id = 144
        Me.tlbSkype.Name = "tlbSkype"
        Me.tlbSkype.Visible = True
        'tlbDatiCliente
        Me.tlbDatiCliente.Caption = "Dati gestionali Cliente"
        Me.tlbDatiCliente.Glyph = CType(resources.GetObject("tlbDatiCliente.Glyph"), System.Drawing.Image)
        Me.tlbDatiCliente.GlyphPath = ""
        Me.tlbDatiCliente.Id = 38
        Me.tlbDatiCliente.Name = "tlbDatiCliente"
        Me.tlbDatiCliente.Visible = True
        'tlbLead
        Me.tlbLead.Caption = "Lead"
        Me.tlbLead.GlyphPath = ""
        Me.tlbLead.Id = 39
        Me.tlbLead.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadImposta), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadApriLead), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadNuovoLead, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadNuovaChiamata), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadNuovaAttprevc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadNuovaAttconsc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadNuovaOfferta), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadVisualizza, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadOle, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadGoogle), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadDatiAssistenza, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbContratti), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbMatricole)})
        Me.tlbLead.Name = "tlbLead"
        Me.tlbLead.Visible = True
        'tlbLeadImposta
        Me.tlbLeadImposta.Caption = "Imposta come Lead attivo"
        Me.tlbLeadImposta.GlyphPath = ""
        Me.tlbLeadImposta.Id = 151
        Me.tlbLeadImposta.Name = "tlbLeadImposta"
        Me.tlbLeadImposta.NTSIsCheckBox = False
        Me.tlbLeadImposta.Visible = True
        'tlbLeadApriLead
        Me.tlbLeadApriLead.Caption = "Apri Lead"
        Me.tlbLeadApriLead.GlyphPath = ""
        Me.tlbLeadApriLead.Id = 40
        Me.tlbLeadApriLead.Name = "tlbLeadApriLead"
        Me.tlbLeadApriLead.NTSIsCheckBox = False
        Me.tlbLeadApriLead.Visible = True
        'tlbLeadNuovoLead
        Me.tlbLeadNuovoLead.Caption = "Nuovo Lead"
        Me.tlbLeadNuovoLead.GlyphPath = ""
        Me.tlbLeadNuovoLead.Id = 41
        Me.tlbLeadNuovoLead.Name = "tlbLeadNuovoLead"
        Me.tlbLeadNuovoLead.NTSIsCheckBox = False
        Me.tlbLeadNuovoLead.Visible = True
        'tlbLeadNuovaChiamata
        Me.tlbLeadNuovaChiamata.Caption = "Nuova Chiamata"
        Me.tlbLeadNuovaChiamata.GlyphPath = ""
        Me.tlbLeadNuovaChiamata.Id = 42
        Me.tlbLeadNuovaChiamata.Name = "tlbLeadNuovaChiamata"
        Me.tlbLeadNuovaChiamata.NTSIsCheckBox = False
        Me.tlbLeadNuovaChiamata.Visible = True
        'tlbLeadNuovaAttprevc
        Me.tlbLeadNuovaAttprevc.Caption = "Nuova Attività da svolgere"
        Me.tlbLeadNuovaAttprevc.GlyphPath = ""
        Me.tlbLeadNuovaAttprevc.Id = 43
        Me.tlbLeadNuovaAttprevc.Name = "tlbLeadNuovaAttprevc"
        Me.tlbLeadNuovaAttprevc.NTSIsCheckBox = False
        Me.tlbLeadNuovaAttprevc.Visible = True
        'tlbLeadNuovaAttconsc
        Me.tlbLeadNuovaAttconsc.Caption = "Nuova Attività eseguita"
        Me.tlbLeadNuovaAttconsc.GlyphPath = ""
        Me.tlbLeadNuovaAttconsc.Id = 44
        Me.tlbLeadNuovaAttconsc.Name = "tlbLeadNuovaAttconsc"
        Me.tlbLeadNuovaAttconsc.NTSIsCheckBox = False
        Me.tlbLeadNuovaAttconsc.Visible = True
        'tlbLeadNuovaOfferta
        Me.tlbLeadNuovaOfferta.Caption = "Nuova Offerta"
        Me.tlbLeadNuovaOfferta.GlyphPath = ""
        Me.tlbLeadNuovaOfferta.Id = 45
        Me.tlbLeadNuovaOfferta.Name = "tlbLeadNuovaOfferta"
        Me.tlbLeadNuovaOfferta.NTSIsCheckBox = False
        Me.tlbLeadNuovaOfferta.Visible = True
        'tlbLeadVisualizza
        Me.tlbLeadVisualizza.Caption = "Visualizza..."
        Me.tlbLeadVisualizza.GlyphPath = ""
        Me.tlbLeadVisualizza.Id = 57
        Me.tlbLeadVisualizza.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadVisualizzaChiamate), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadVisualizzaAttprevc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadVisualizzaAttconsc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbLeadVisualizzaOfferte)})
        Me.tlbLeadVisualizza.Name = "tlbLeadVisualizza"
        Me.tlbLeadVisualizza.Visible = True
        'tlbLeadVisualizzaChiamate
        Me.tlbLeadVisualizzaChiamate.Caption = "Chiamate"
        Me.tlbLeadVisualizzaChiamate.GlyphPath = ""
        Me.tlbLeadVisualizzaChiamate.Id = 60
        Me.tlbLeadVisualizzaChiamate.Name = "tlbLeadVisualizzaChiamate"
        Me.tlbLeadVisualizzaChiamate.Visible = True
        'tlbLeadVisualizzaAttprevc
        Me.tlbLeadVisualizzaAttprevc.Caption = "Attività da svolgere"
        Me.tlbLeadVisualizzaAttprevc.GlyphPath = ""
        Me.tlbLeadVisualizzaAttprevc.Id = 61
        Me.tlbLeadVisualizzaAttprevc.Name = "tlbLeadVisualizzaAttprevc"
        Me.tlbLeadVisualizzaAttprevc.Visible = True
        'tlbLeadVisualizzaAttconsc
        Me.tlbLeadVisualizzaAttconsc.Caption = "Attività eseguite"
        Me.tlbLeadVisualizzaAttconsc.GlyphPath = ""
        Me.tlbLeadVisualizzaAttconsc.Id = 62
        Me.tlbLeadVisualizzaAttconsc.Name = "tlbLeadVisualizzaAttconsc"
        Me.tlbLeadVisualizzaAttconsc.Visible = True
        'tlbLeadVisualizzaOfferte
        Me.tlbLeadVisualizzaOfferte.Caption = "Offerte"
        Me.tlbLeadVisualizzaOfferte.GlyphPath = ""
        Me.tlbLeadVisualizzaOfferte.Id = 63
        Me.tlbLeadVisualizzaOfferte.Name = "tlbLeadVisualizzaOfferte"
        Me.tlbLeadVisualizzaOfferte.Visible = True
        'tlbLeadOle
        Me.tlbLeadOle.Caption = "Oggetti associati"
        Me.tlbLeadOle.GlyphPath = ""
        Me.tlbLeadOle.Id = 52
        Me.tlbLeadOle.Name = "tlbLeadOle"
        Me.tlbLeadOle.NTSIsCheckBox = False
        Me.tlbLeadOle.Visible = True
        'tlbLeadGoogle
        Me.tlbLeadGoogle.Caption = "Localizza"
        Me.tlbLeadGoogle.GlyphPath = ""
        Me.tlbLeadGoogle.Id = 53
        Me.tlbLeadGoogle.Name = "tlbLeadGoogle"
        Me.tlbLeadGoogle.NTSIsCheckBox = False
        Me.tlbLeadGoogle.Visible = True
        'tlbLeadDatiAssistenza
        Me.tlbLeadDatiAssistenza.Caption = "Visualizza dati assistenza"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
    End Sub

End Class
