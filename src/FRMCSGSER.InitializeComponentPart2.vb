Partial Class FRMCSGSER
    Inherits FRM__CHIL

#Region "Windows Form Designer generated code"

    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRMCSGSER))
        Dim LinkPerstInf As DevExpress.XtraBars.LinkPersistInfo()
        '
        'tlbLeadDatiAssistenza
        '
        Me.tlbLeadDatiAssistenza.GlyphPath = ""
        Me.tlbLeadDatiAssistenza.Id = 55
        Me.tlbLeadDatiAssistenza.Name = "tlbLeadDatiAssistenza"
        Me.tlbLeadDatiAssistenza.NTSIsCheckBox = False
        Me.tlbLeadDatiAssistenza.Visible = True
        '
        'tlbContratti
        '
        Me.tlbContratti.Caption = "Visualizza contratti"
        Me.tlbContratti.GlyphPath = ""
        Me.tlbContratti.Id = 145
        Me.tlbContratti.Name = "tlbContratti"
        Me.tlbContratti.NTSIsCheckBox = False
        Me.tlbContratti.Visible = True
        '
        'tlbMatricole
        '
        Me.tlbMatricole.Caption = "Visualizza matricole"
        Me.tlbMatricole.GlyphPath = ""
        Me.tlbMatricole.Id = 146
        Me.tlbMatricole.Name = "tlbMatricole"
        Me.tlbMatricole.NTSIsCheckBox = False
        Me.tlbMatricole.Visible = True
        '
        'tlbChiamata
        '
        Me.tlbChiamata.Caption = "Chiamata"
        Me.tlbChiamata.GlyphPath = ""
        Me.tlbChiamata.Id = 64
        LinkPerstInf = New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataImposta), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataApriChiamata), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataApriAttprevc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataNuovaChiamata, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataNuovaAttprevc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataNuovaAttconsc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataNuovaOfferta), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataVisualizza, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataOle, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataAssegna, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataChiudi), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataSellAll, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataDesAll), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataCancella)}
        Me.tlbChiamata.LinksPersistInfo.AddRange(LinkPerstInf)
        Me.tlbChiamata.Name = "tlbChiamata"
        Me.tlbChiamata.Visible = True
        '
        'tlbChiamataImposta
        '
        Me.tlbChiamataImposta.Caption = "Imposta come Lead e chiamata attiva"
        Me.tlbChiamataImposta.GlyphPath = ""
        Me.tlbChiamataImposta.Id = 153
        Me.tlbChiamataImposta.Name = "tlbChiamataImposta"
        Me.tlbChiamataImposta.NTSIsCheckBox = False
        Me.tlbChiamataImposta.Visible = True
        '
        'tlbChiamataApriChiamata
        '
        Me.tlbChiamataApriChiamata.Caption = "Apri Chiamata"
        Me.tlbChiamataApriChiamata.GlyphPath = ""
        Me.tlbChiamataApriChiamata.Id = 65
        Me.tlbChiamataApriChiamata.Name = "tlbChiamataApriChiamata"
        Me.tlbChiamataApriChiamata.NTSIsCheckBox = False
        Me.tlbChiamataApriChiamata.Visible = True
        '
        'tlbChiamataApriAttprevc
        '
        Me.tlbChiamataApriAttprevc.Caption = "Apri Attività da svolgere"
        Me.tlbChiamataApriAttprevc.GlyphPath = ""
        Me.tlbChiamataApriAttprevc.Id = 78
        Me.tlbChiamataApriAttprevc.Name = "tlbChiamataApriAttprevc"
        Me.tlbChiamataApriAttprevc.NTSIsCheckBox = False
        Me.tlbChiamataApriAttprevc.Visible = True
        '
        'tlbChiamataNuovaChiamata
        '
        Me.tlbChiamataNuovaChiamata.Caption = "Nuova Chiamata"
        Me.tlbChiamataNuovaChiamata.GlyphPath = ""
        Me.tlbChiamataNuovaChiamata.Id = 79
        Me.tlbChiamataNuovaChiamata.Name = "tlbChiamataNuovaChiamata"
        Me.tlbChiamataNuovaChiamata.NTSIsCheckBox = False
        Me.tlbChiamataNuovaChiamata.Visible = True
        '
        'tlbChiamataNuovaAttprevc
        '
        Me.tlbChiamataNuovaAttprevc.Caption = "Nuova Attività da svolgere"
        Me.tlbChiamataNuovaAttprevc.GlyphPath = ""
        Me.tlbChiamataNuovaAttprevc.Id = 80
        Me.tlbChiamataNuovaAttprevc.Name = "tlbChiamataNuovaAttprevc"
        Me.tlbChiamataNuovaAttprevc.NTSIsCheckBox = False
        Me.tlbChiamataNuovaAttprevc.Visible = True
        '
        'tlbChiamataNuovaAttconsc
        '
        Me.tlbChiamataNuovaAttconsc.Caption = "Nuova Attività eseguita"
        Me.tlbChiamataNuovaAttconsc.GlyphPath = ""
        Me.tlbChiamataNuovaAttconsc.Id = 81
        Me.tlbChiamataNuovaAttconsc.Name = "tlbChiamataNuovaAttconsc"
        Me.tlbChiamataNuovaAttconsc.NTSIsCheckBox = False
        Me.tlbChiamataNuovaAttconsc.Visible = True
        '
        'tlbChiamataNuovaOfferta
        '
        Me.tlbChiamataNuovaOfferta.Caption = "Nuova Offerta"
        Me.tlbChiamataNuovaOfferta.GlyphPath = ""
        Me.tlbChiamataNuovaOfferta.Id = 82
        Me.tlbChiamataNuovaOfferta.Name = "tlbChiamataNuovaOfferta"
        Me.tlbChiamataNuovaOfferta.NTSIsCheckBox = False
        Me.tlbChiamataNuovaOfferta.Visible = True
        '
        'tlbChiamataVisualizza
        '
        Me.tlbChiamataVisualizza.Caption = "Visualizza..."
        Me.tlbChiamataVisualizza.GlyphPath = ""
        Me.tlbChiamataVisualizza.Id = 90
        LinkPerstInf = New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataVisualizzaLead), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataVisualizzaAttprevc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataVisualizzaAttconsc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbChiamataVisualizzaOfferte)}
        Me.tlbChiamataVisualizza.LinksPersistInfo.AddRange(LinkPerstInf)
        Me.tlbChiamataVisualizza.Name = "tlbChiamataVisualizza"
        Me.tlbChiamataVisualizza.Visible = True
        '
        'tlbChiamataVisualizzaLead
        '
        Me.tlbChiamataVisualizzaLead.Caption = "Lead"
        Me.tlbChiamataVisualizzaLead.GlyphPath = ""
        Me.tlbChiamataVisualizzaLead.Id = 91
        Me.tlbChiamataVisualizzaLead.Name = "tlbChiamataVisualizzaLead"
        Me.tlbChiamataVisualizzaLead.Visible = True
        '
        'tlbChiamataVisualizzaAttprevc
        '
        Me.tlbChiamataVisualizzaAttprevc.Caption = "Attività da svolgere"
        Me.tlbChiamataVisualizzaAttprevc.GlyphPath = ""
        Me.tlbChiamataVisualizzaAttprevc.Id = 92
        Me.tlbChiamataVisualizzaAttprevc.Name = "tlbChiamataVisualizzaAttprevc"
        Me.tlbChiamataVisualizzaAttprevc.Visible = True
        '
        'tlbChiamataVisualizzaAttconsc
        '
        Me.tlbChiamataVisualizzaAttconsc.Caption = "Attività eseguita"
        Me.tlbChiamataVisualizzaAttconsc.GlyphPath = ""
        Me.tlbChiamataVisualizzaAttconsc.Id = 93
        Me.tlbChiamataVisualizzaAttconsc.Name = "tlbChiamataVisualizzaAttconsc"
        Me.tlbChiamataVisualizzaAttconsc.Visible = True
        '
        'tlbChiamataVisualizzaOfferte
        '
        Me.tlbChiamataVisualizzaOfferte.Caption = "Offerte"
        Me.tlbChiamataVisualizzaOfferte.GlyphPath = ""
        Me.tlbChiamataVisualizzaOfferte.Id = 94
        Me.tlbChiamataVisualizzaOfferte.Name = "tlbChiamataVisualizzaOfferte"
        Me.tlbChiamataVisualizzaOfferte.Visible = True
        '
        'tlbChiamataOle
        '
        Me.tlbChiamataOle.Caption = "Oggetti associati alla Chiamata"
        Me.tlbChiamataOle.GlyphPath = ""
        Me.tlbChiamataOle.Id = 84
        Me.tlbChiamataOle.Name = "tlbChiamataOle"
        Me.tlbChiamataOle.NTSIsCheckBox = False
        Me.tlbChiamataOle.Visible = True
        '
        'tlbChiamataAssegna
        '
        Me.tlbChiamataAssegna.Caption = "Assegna/riassegna operatore incaricato..."
        Me.tlbChiamataAssegna.GlyphPath = ""
        Me.tlbChiamataAssegna.Id = 85
        Me.tlbChiamataAssegna.Name = "tlbChiamataAssegna"
        Me.tlbChiamataAssegna.NTSIsCheckBox = False
        Me.tlbChiamataAssegna.Visible = True
        '
        'tlbChiamataChiudi
        '
        Me.tlbChiamataChiudi.Caption = "Chiudi Chiamata"
        Me.tlbChiamataChiudi.GlyphPath = ""
        Me.tlbChiamataChiudi.Id = 86
        Me.tlbChiamataChiudi.Name = "tlbChiamataChiudi"
        Me.tlbChiamataChiudi.NTSIsCheckBox = False
        Me.tlbChiamataChiudi.Visible = True
        '
        'tlbChiamataSellAll
        '
        Me.tlbChiamataSellAll.Caption = "Seleziona tutte le chiamate"
        Me.tlbChiamataSellAll.GlyphPath = ""
        Me.tlbChiamataSellAll.Id = 87
        Me.tlbChiamataSellAll.Name = "tlbChiamataSellAll"
        Me.tlbChiamataSellAll.NTSIsCheckBox = False
        Me.tlbChiamataSellAll.Visible = True
        '
        'tlbChiamataDesAll
        '
        Me.tlbChiamataDesAll.Caption = "Deseleziona tutte le chiamate"
        Me.tlbChiamataDesAll.GlyphPath = ""
        Me.tlbChiamataDesAll.Id = 88
        Me.tlbChiamataDesAll.Name = "tlbChiamataDesAll"
        Me.tlbChiamataDesAll.NTSIsCheckBox = False
        Me.tlbChiamataDesAll.Visible = True
        '
        'tlbChiamataCancella
        '
        Me.tlbChiamataCancella.Caption = "Cancella chiamate selezionte"
        Me.tlbChiamataCancella.GlyphPath = ""
        Me.tlbChiamataCancella.Id = 89
        Me.tlbChiamataCancella.Name = "tlbChiamataCancella"
        Me.tlbChiamataCancella.NTSIsCheckBox = False
        Me.tlbChiamataCancella.Visible = True
        '
        'tlbAttprevc
        '
        Me.tlbAttprevc.Caption = "Attività da svolgere"
        Me.tlbAttprevc.GlyphPath = ""
        Me.tlbAttprevc.Id = 95
        LinkPerstInf = New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcImposta), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcApriAttprevc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcNuovaAttprevc, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcNuovaAttconsc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcNuovaOfferta), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcVisualizza, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcEsegui, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcOleLead), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcOleChiamata), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcAssegna, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcPianifica)}
        Me.tlbAttprevc.LinksPersistInfo.AddRange(LinkPerstInf)
        Me.tlbAttprevc.Name = "tlbAttprevc"
        Me.tlbAttprevc.Visible = True
        '
        'tlbAttprevcImposta
        '
        Me.tlbAttprevcImposta.Caption = "Imposta come Lead e chiamata attiva"
        Me.tlbAttprevcImposta.GlyphPath = ""
        Me.tlbAttprevcImposta.Id = 154
        Me.tlbAttprevcImposta.Name = "tlbAttprevcImposta"
        Me.tlbAttprevcImposta.NTSIsCheckBox = False
        Me.tlbAttprevcImposta.Visible = True
        '
        'tlbAttprevcApriAttprevc
        '
        Me.tlbAttprevcApriAttprevc.Caption = "Apri Attività da svolgere"
        Me.tlbAttprevcApriAttprevc.GlyphPath = ""
        Me.tlbAttprevcApriAttprevc.Id = 96
        Me.tlbAttprevcApriAttprevc.Name = "tlbAttprevcApriAttprevc"
        Me.tlbAttprevcApriAttprevc.NTSIsCheckBox = False
        Me.tlbAttprevcApriAttprevc.Visible = True
        '
        'tlbAttprevcNuovaAttprevc
        '
        Me.tlbAttprevcNuovaAttprevc.Caption = "Nuova Attività da svolgere"
        Me.tlbAttprevcNuovaAttprevc.GlyphPath = ""
        Me.tlbAttprevcNuovaAttprevc.Id = 97
        Me.tlbAttprevcNuovaAttprevc.Name = "tlbAttprevcNuovaAttprevc"
        Me.tlbAttprevcNuovaAttprevc.NTSIsCheckBox = False
        Me.tlbAttprevcNuovaAttprevc.Visible = True
        '
        'tlbAttprevcNuovaAttconsc
        '
        Me.tlbAttprevcNuovaAttconsc.Caption = "Nuova Attività eseguita"
        Me.tlbAttprevcNuovaAttconsc.GlyphPath = ""
        Me.tlbAttprevcNuovaAttconsc.Id = 98
        Me.tlbAttprevcNuovaAttconsc.Name = "tlbAttprevcNuovaAttconsc"
        Me.tlbAttprevcNuovaAttconsc.NTSIsCheckBox = False
        Me.tlbAttprevcNuovaAttconsc.Visible = True
        '
        'tlbAttprevcNuovaOfferta
        '
        Me.tlbAttprevcNuovaOfferta.Caption = "Nuova Offerta"
        Me.tlbAttprevcNuovaOfferta.GlyphPath = ""
        Me.tlbAttprevcNuovaOfferta.Id = 99
        Me.tlbAttprevcNuovaOfferta.Name = "tlbAttprevcNuovaOfferta"
        Me.tlbAttprevcNuovaOfferta.NTSIsCheckBox = False
        Me.tlbAttprevcNuovaOfferta.Visible = True
        '
        'tlbAttprevcVisualizza
        '
        Me.tlbAttprevcVisualizza.Caption = "Visualizza..."
        Me.tlbAttprevcVisualizza.GlyphPath = ""
        Me.tlbAttprevcVisualizza.Id = 111
        LinkPerstInf = New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcVisualizzaLead), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcVisualizzaChiamate), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcVisualizzaAttconsc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttprevcVisualizzaOfferte)}
        Me.tlbAttprevcVisualizza.LinksPersistInfo.AddRange(LinkPerstInf)
        Me.tlbAttprevcVisualizza.Name = "tlbAttprevcVisualizza"
        Me.tlbAttprevcVisualizza.Visible = True
        '
        'tlbAttprevcVisualizzaLead
        '
        Me.tlbAttprevcVisualizzaLead.Caption = "Lead"
        Me.tlbAttprevcVisualizzaLead.GlyphPath = ""
        Me.tlbAttprevcVisualizzaLead.Id = 112
        Me.tlbAttprevcVisualizzaLead.Name = "tlbAttprevcVisualizzaLead"
        Me.tlbAttprevcVisualizzaLead.Visible = True
        '
        'tlbAttprevcVisualizzaChiamate
        '
        Me.tlbAttprevcVisualizzaChiamate.Caption = "Chiamate"
        Me.tlbAttprevcVisualizzaChiamate.GlyphPath = ""
        Me.tlbAttprevcVisualizzaChiamate.Id = 113
        Me.tlbAttprevcVisualizzaChiamate.Name = "tlbAttprevcVisualizzaChiamate"
        Me.tlbAttprevcVisualizzaChiamate.Visible = True
        '
        'tlbAttprevcVisualizzaAttconsc
        '
        Me.tlbAttprevcVisualizzaAttconsc.Caption = "Attività eseguite"
        Me.tlbAttprevcVisualizzaAttconsc.GlyphPath = ""
        Me.tlbAttprevcVisualizzaAttconsc.Id = 116
        Me.tlbAttprevcVisualizzaAttconsc.Name = "tlbAttprevcVisualizzaAttconsc"
        Me.tlbAttprevcVisualizzaAttconsc.Visible = True
        '
        'tlbAttprevcVisualizzaOfferte
        '
        Me.tlbAttprevcVisualizzaOfferte.Caption = "Offerte"
        Me.tlbAttprevcVisualizzaOfferte.GlyphPath = ""
        Me.tlbAttprevcVisualizzaOfferte.Id = 117
        Me.tlbAttprevcVisualizzaOfferte.Name = "tlbAttprevcVisualizzaOfferte"
        Me.tlbAttprevcVisualizzaOfferte.Visible = True
        '
        'tlbAttprevcEsegui
        '
        Me.tlbAttprevcEsegui.Caption = "Esegui Attività"
        Me.tlbAttprevcEsegui.GlyphPath = ""
        Me.tlbAttprevcEsegui.Id = 101
        Me.tlbAttprevcEsegui.Name = "tlbAttprevcEsegui"
        Me.tlbAttprevcEsegui.NTSIsCheckBox = False
        Me.tlbAttprevcEsegui.Visible = True
        '
        'tlbAttprevcOleLead
        '
        Me.tlbAttprevcOleLead.Caption = "Oggetti associati al Lead"
        Me.tlbAttprevcOleLead.GlyphPath = ""
        Me.tlbAttprevcOleLead.Id = 102
        Me.tlbAttprevcOleLead.Name = "tlbAttprevcOleLead"
        Me.tlbAttprevcOleLead.NTSIsCheckBox = False
        Me.tlbAttprevcOleLead.Visible = True
        '
        'tlbAttprevcOleChiamata
        '
        Me.tlbAttprevcOleChiamata.Caption = "Oggetti associati alla Chiamata"
        Me.tlbAttprevcOleChiamata.GlyphPath = ""
        Me.tlbAttprevcOleChiamata.Id = 103
        Me.tlbAttprevcOleChiamata.Name = "tlbAttprevcOleChiamata"
        Me.tlbAttprevcOleChiamata.NTSIsCheckBox = False
        Me.tlbAttprevcOleChiamata.Visible = True
        '
        'tlbAttprevcAssegna
        '
        Me.tlbAttprevcAssegna.Caption = "Assegna/riassegna operatore incaricato..."
        Me.tlbAttprevcAssegna.GlyphPath = ""
        Me.tlbAttprevcAssegna.Id = 104
        Me.tlbAttprevcAssegna.Name = "tlbAttprevcAssegna"
        Me.tlbAttprevcAssegna.NTSIsCheckBox = False
        Me.tlbAttprevcAssegna.Visible = True
        '
        'tlbAttprevcPianifica
        '
        Me.tlbAttprevcPianifica.Caption = "Pianifica attività"
        Me.tlbAttprevcPianifica.GlyphPath = ""
        Me.tlbAttprevcPianifica.Id = 147
        Me.tlbAttprevcPianifica.Name = "tlbAttprevcPianifica"
        Me.tlbAttprevcPianifica.NTSIsCheckBox = False
        Me.tlbAttprevcPianifica.Visible = True
        '
        'tlbAttconsc
        '
        Me.tlbAttconsc.Caption = "Attività eseguite"
        Me.tlbAttconsc.GlyphPath = ""
        Me.tlbAttconsc.Id = 131
        LinkPerstInf = New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttconscImposta), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttconscApriAttconsc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttconscNuovaAttconsc, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttconscNuovaOfferta), New DevExpress.XtraBars.LinkPersistInfo(Me.NtsBarSubItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttconscOleLead, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttconscOleChiamate)}
        Me.tlbAttconsc.LinksPersistInfo.AddRange(LinkPerstInf)
        Me.tlbAttconsc.Name = "tlbAttconsc"
        Me.tlbAttconsc.Visible = True
        '
        'tlbAttconscImposta
        '
        Me.tlbAttconscImposta.Caption = "Imposta come Lead e chiamata attiva"
        Me.tlbAttconscImposta.GlyphPath = ""
        Me.tlbAttconscImposta.Id = 155
        Me.tlbAttconscImposta.Name = "tlbAttconscImposta"
        Me.tlbAttconscImposta.NTSIsCheckBox = False
        Me.tlbAttconscImposta.Visible = True
        '
        'tlbAttconscApriAttconsc
        '
        Me.tlbAttconscApriAttconsc.Caption = "Apri Attività eseguita"
        Me.tlbAttconscApriAttconsc.GlyphPath = ""
        Me.tlbAttconscApriAttconsc.Id = 132
        Me.tlbAttconscApriAttconsc.Name = "tlbAttconscApriAttconsc"
        Me.tlbAttconscApriAttconsc.NTSIsCheckBox = False
        Me.tlbAttconscApriAttconsc.Visible = True
        '
        'tlbAttconscNuovaAttconsc
        '
        Me.tlbAttconscNuovaAttconsc.Caption = "Nuova Attività eseguita"
        Me.tlbAttconscNuovaAttconsc.GlyphPath = ""
        Me.tlbAttconscNuovaAttconsc.Id = 133
        Me.tlbAttconscNuovaAttconsc.Name = "tlbAttconscNuovaAttconsc"
        Me.tlbAttconscNuovaAttconsc.NTSIsCheckBox = False
        Me.tlbAttconscNuovaAttconsc.Visible = True
        '
        'tlbAttconscNuovaOfferta
        '
        Me.tlbAttconscNuovaOfferta.Caption = "Nuova Offerta"
        Me.tlbAttconscNuovaOfferta.GlyphPath = ""
        Me.tlbAttconscNuovaOfferta.Id = 134
        Me.tlbAttconscNuovaOfferta.Name = "tlbAttconscNuovaOfferta"
        Me.tlbAttconscNuovaOfferta.NTSIsCheckBox = False
        Me.tlbAttconscNuovaOfferta.Visible = True
        '
        'NtsBarSubItem1
        '
        Me.NtsBarSubItem1.Caption = "Visualizza..."
        Me.NtsBarSubItem1.GlyphPath = ""
        Me.NtsBarSubItem1.Id = 136
        LinkPerstInf = New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttconscVisualizzaLead), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttconscVisualizzaChiamate), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbAttconscVisualizzaOfferte)}
        Me.NtsBarSubItem1.LinksPersistInfo.AddRange(LinkPerstInf)
        Me.NtsBarSubItem1.Name = "NtsBarSubItem1"
        Me.NtsBarSubItem1.Visible = True
        '
        'tlbAttconscVisualizzaLead
        '
        Me.tlbAttconscVisualizzaLead.Caption = "Lead"
        Me.tlbAttconscVisualizzaLead.GlyphPath = ""
        Me.tlbAttconscVisualizzaLead.Id = 138
        Me.tlbAttconscVisualizzaLead.Name = "tlbAttconscVisualizzaLead"
        Me.tlbAttconscVisualizzaLead.Visible = True
        '
        'tlbAttconscVisualizzaChiamate
        '
        Me.tlbAttconscVisualizzaChiamate.Caption = "Chiamate"
        Me.tlbAttconscVisualizzaChiamate.GlyphPath = ""
        Me.tlbAttconscVisualizzaChiamate.Id = 139
        Me.tlbAttconscVisualizzaChiamate.Name = "tlbAttconscVisualizzaChiamate"
        Me.tlbAttconscVisualizzaChiamate.Visible = True
        '
        'tlbAttconscVisualizzaOfferte
        '
        Me.tlbAttconscVisualizzaOfferte.Caption = "Offerte"
        Me.tlbAttconscVisualizzaOfferte.GlyphPath = ""
        Me.tlbAttconscVisualizzaOfferte.Id = 140
        Me.tlbAttconscVisualizzaOfferte.Name = "tlbAttconscVisualizzaOfferte"
        Me.tlbAttconscVisualizzaOfferte.Visible = True
        '
        'tlbAttconscOleLead
        '
        Me.tlbAttconscOleLead.Caption = "Oggetti associati al Lead"
        Me.tlbAttconscOleLead.GlyphPath = ""
        Me.tlbAttconscOleLead.Id = 141
        Me.tlbAttconscOleLead.Name = "tlbAttconscOleLead"
        Me.tlbAttconscOleLead.NTSIsCheckBox = False
        Me.tlbAttconscOleLead.Visible = True
        '
        'tlbAttconscOleChiamate
        '
        Me.tlbAttconscOleChiamate.Caption = "Oggetti associati alla Chiamata"
        Me.tlbAttconscOleChiamate.GlyphPath = ""
        Me.tlbAttconscOleChiamate.Id = 142
        Me.tlbAttconscOleChiamate.Name = "tlbAttconscOleChiamate"
        Me.tlbAttconscOleChiamate.NTSIsCheckBox = False
        Me.tlbAttconscOleChiamate.Visible = True
        '
        'tlbOfferta
        '
        Me.tlbOfferta.Caption = "Offerta"
        Me.tlbOfferta.GlyphPath = ""
        Me.tlbOfferta.Id = 118
        LinkPerstInf = New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOffertaImposta), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOffertaApriOfferta), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOffertaNuovaOfferta, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOffertaNuovaAttprevc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOffertaNuovaAttconsc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOffertaVisualizza, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOffertaOle, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOffertaDocumento), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOffertaFlusso)}
        Me.tlbOfferta.LinksPersistInfo.AddRange(LinkPerstInf)
        Me.tlbOfferta.Name = "tlbOfferta"
        Me.tlbOfferta.Visible = True
        '
        'tlbOffertaImposta
        '
        Me.tlbOffertaImposta.Caption = "Imposta come Lead attivo"
        Me.tlbOffertaImposta.GlyphPath = ""
        Me.tlbOffertaImposta.Id = 152
        Me.tlbOffertaImposta.Name = "tlbOffertaImposta"
        Me.tlbOffertaImposta.NTSIsCheckBox = False
        Me.tlbOffertaImposta.Visible = True
        '
        'tlbOffertaApriOfferta
        '
        Me.tlbOffertaApriOfferta.Caption = "Apri Offerta"
        Me.tlbOffertaApriOfferta.GlyphPath = ""
        Me.tlbOffertaApriOfferta.Id = 119
        Me.tlbOffertaApriOfferta.Name = "tlbOffertaApriOfferta"
        Me.tlbOffertaApriOfferta.NTSIsCheckBox = False
        Me.tlbOffertaApriOfferta.Visible = True
        '
        'tlbOffertaNuovaOfferta
        '
        Me.tlbOffertaNuovaOfferta.Caption = "Nuova Offerta"
        Me.tlbOffertaNuovaOfferta.GlyphPath = ""
        Me.tlbOffertaNuovaOfferta.Id = 120
        Me.tlbOffertaNuovaOfferta.Name = "tlbOffertaNuovaOfferta"
        Me.tlbOffertaNuovaOfferta.NTSIsCheckBox = False
        Me.tlbOffertaNuovaOfferta.Visible = True
        '
        'tlbOffertaNuovaAttprevc
        '
        Me.tlbOffertaNuovaAttprevc.Caption = "Nuova Attività da svolgere"
        Me.tlbOffertaNuovaAttprevc.GlyphPath = ""
        Me.tlbOffertaNuovaAttprevc.Id = 121
        Me.tlbOffertaNuovaAttprevc.Name = "tlbOffertaNuovaAttprevc"
        Me.tlbOffertaNuovaAttprevc.NTSIsCheckBox = False
        Me.tlbOffertaNuovaAttprevc.Visible = True
        '
        'tlbOffertaNuovaAttconsc
        '
        Me.tlbOffertaNuovaAttconsc.Caption = "Nuova Attività eseguita"
        Me.tlbOffertaNuovaAttconsc.GlyphPath = ""
        Me.tlbOffertaNuovaAttconsc.Id = 122
        Me.tlbOffertaNuovaAttconsc.Name = "tlbOffertaNuovaAttconsc"
        Me.tlbOffertaNuovaAttconsc.NTSIsCheckBox = False
        Me.tlbOffertaNuovaAttconsc.Visible = True
        '
        'tlbOffertaVisualizza
        '
        Me.tlbOffertaVisualizza.Caption = "Visualizza..."
        Me.tlbOffertaVisualizza.GlyphPath = ""
        Me.tlbOffertaVisualizza.Id = 123
        LinkPerstInf = New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOffertaVisualizzaLead), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOffertaVisualizzaChiamate), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOffertaVisualizzaAttprevc), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOffertaVisualizzaAttconsc)}
        Me.tlbOffertaVisualizza.LinksPersistInfo.AddRange(LinkPerstInf)
        Me.tlbOffertaVisualizza.Name = "tlbOffertaVisualizza"
        Me.tlbOffertaVisualizza.Visible = True
        '
        'tlbOffertaVisualizzaLead
        '
        Me.tlbOffertaVisualizzaLead.Caption = "Lead"
        Me.tlbOffertaVisualizzaLead.GlyphPath = ""
        Me.tlbOffertaVisualizzaLead.Id = 127
        Me.tlbOffertaVisualizzaLead.Name = "tlbOffertaVisualizzaLead"
        Me.tlbOffertaVisualizzaLead.Visible = True
        '
        'tlbOffertaVisualizzaChiamate
        '
        Me.tlbOffertaVisualizzaChiamate.Caption = "Chiamate"
        Me.tlbOffertaVisualizzaChiamate.GlyphPath = ""
        Me.tlbOffertaVisualizzaChiamate.Id = 128
        Me.tlbOffertaVisualizzaChiamate.Name = "tlbOffertaVisualizzaChiamate"
        Me.tlbOffertaVisualizzaChiamate.Visible = True
        '
        'tlbOffertaVisualizzaAttprevc
        '
        Me.tlbOffertaVisualizzaAttprevc.Caption = "Attività da svolgere"
        Me.tlbOffertaVisualizzaAttprevc.GlyphPath = ""
        Me.tlbOffertaVisualizzaAttprevc.Id = 129
        Me.tlbOffertaVisualizzaAttprevc.Name = "tlbOffertaVisualizzaAttprevc"
        Me.tlbOffertaVisualizzaAttprevc.Visible = True
        '
        'tlbOffertaVisualizzaAttconsc
        '
        Me.tlbOffertaVisualizzaAttconsc.Caption = "Attività eseguite"
        Me.tlbOffertaVisualizzaAttconsc.GlyphPath = ""
        Me.tlbOffertaVisualizzaAttconsc.Id = 130
        Me.tlbOffertaVisualizzaAttconsc.Name = "tlbOffertaVisualizzaAttconsc"
        Me.tlbOffertaVisualizzaAttconsc.Visible = True
        '
        'tlbOffertaOle
        '
        Me.tlbOffertaOle.Caption = "Oggetti associati all'Offerta"
        Me.tlbOffertaOle.GlyphPath = ""
        Me.tlbOffertaOle.Id = 124
        Me.tlbOffertaOle.Name = "tlbOffertaOle"
        Me.tlbOffertaOle.NTSIsCheckBox = False
        Me.tlbOffertaOle.Visible = True
        '
        'tlbOffertaDocumento
        '
        Me.tlbOffertaDocumento.Caption = "Apri documento generato/associato"
        Me.tlbOffertaDocumento.GlyphPath = ""
        Me.tlbOffertaDocumento.Id = 125
        Me.tlbOffertaDocumento.Name = "tlbOffertaDocumento"
        Me.tlbOffertaDocumento.NTSIsCheckBox = False
        Me.tlbOffertaDocumento.Visible = True
        '
        'tlbOffertaFlusso
        '
        Me.tlbOffertaFlusso.Caption = "Analisi flusso documentale"
        Me.tlbOffertaFlusso.GlyphPath = ""
        Me.tlbOffertaFlusso.Id = 126
        Me.tlbOffertaFlusso.Name = "tlbOffertaFlusso"
        Me.tlbOffertaFlusso.NTSIsCheckBox = False
        Me.tlbOffertaFlusso.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.Glyph = CType(resources.GetObject("tlbGuida.Glyph"), System.Drawing.Image)
        Me.tlbGuida.GlyphPath = ""
        Me.tlbGuida.Id = 11
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.Glyph = CType(resources.GetObject("tlbEsci.Glyph"), System.Drawing.Image)
        Me.tlbEsci.GlyphPath = ""
        Me.tlbEsci.Id = 12
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'tlbImpostaStampante
        '
        Me.tlbImpostaStampante.Caption = "Imposta Stampante"
        Me.tlbImpostaStampante.GlyphPath = ""
        Me.tlbImpostaStampante.Id = 16
        Me.tlbImpostaStampante.Name = "tlbImpostaStampante"
        Me.tlbImpostaStampante.Visible = True
        '
        'tlbStampaWordRaggr
        '
        Me.tlbStampaWordRaggr.Caption = "Stampa Word raggruppata"
        Me.tlbStampaWordRaggr.GlyphPath = ""
        Me.tlbStampaWordRaggr.Id = 20
        Me.tlbStampaWordRaggr.Name = "tlbStampaWordRaggr"
        Me.tlbStampaWordRaggr.NTSIsCheckBox = False
        Me.tlbStampaWordRaggr.Visible = True
        '
        'pnControlli
        '
        Me.pnControlli.AllowDrop = True
        Me.pnControlli.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnControlli.Appearance.Options.UseBackColor = True
        Me.pnControlli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnControlli.Controls.Add(Me.pnGrid)
        Me.pnControlli.Controls.Add(Me.pnTop)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnControlli.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(925, 460)
        Me.pnControlli.TabIndex = 94
        Me.pnControlli.Text = "NtsPanel1"
        '
        'pnGrid
        '
        Me.pnGrid.AllowDrop = True
        Me.pnGrid.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnGrid.Appearance.Options.UseBackColor = True
        Me.pnGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnGrid.Controls.Add(Me.grChi1)
        Me.pnGrid.Controls.Add(Me.grChia)
        Me.pnGrid.Controls.Add(Me.grToff)
        Me.pnGrid.Controls.Add(Me.grLead)
        Me.pnGrid.Controls.Add(Me.grAttc)
        Me.pnGrid.Controls.Add(Me.grAttp)
        Me.pnGrid.Controls.Add(Me.lbDescr)
        Me.pnGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGrid.Location = New System.Drawing.Point(0, 222)
        Me.pnGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnGrid.Name = "pnGrid"
        Me.pnGrid.NTSActiveTrasparency = True
        Me.pnGrid.Size = New System.Drawing.Size(925, 238)
        Me.pnGrid.TabIndex = 563
        Me.pnGrid.Text = "NtsPanel1"
        '
        'grChi1
        '
        Me.grChi1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grChi1.EmbeddedNavigator.Name = ""
        Me.grChi1.Location = New System.Drawing.Point(0, 20)
        Me.grChi1.MainView = Me.grvChi1
        Me.grChi1.Name = "grChi1"
        Me.grChi1.Size = New System.Drawing.Size(925, 218)
        Me.grChi1.TabIndex = 564
        Me.grChi1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvChi1})
        '
        'grvChi1
        '
        Me.grvChi1.ActiveFilterEnabled = False
        Me.grvChi1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.op1_sel, Me.op1_codchia, Me.op1_datchia, Me.op1_prior, Me.op1_codlead, Me.op1_descodlead, Me.op1_numcontr, Me.op1_respcl, Me.op1_desrespcl, Me.op1_persona, Me.op1_oggetto, Me.op1_codart, Me.op1_descodart, Me.op1_quant, Me.op1_codtchi, Me.op1_descodtchi, Me.op1_codprob, Me.op1_descodprob, Me.op1_codperv, Me.op1_descodperv, Me.op1_opresp, Me.op1_desopresp, Me.op1_assegnato, Me.op1_opinc, Me.op1_desopinc, Me.op1_apcomm, Me.op1_commeca, Me.op1_descommeca, Me.op1_status, Me.op1_codmsos, Me.op1_descodmsos, Me.op1_datchiu, Me.op1_contofat, Me.op1_descontofat, Me.op1_contofatf, Me.op1_descontofatf, Me.op1_idprepag, Me.op1_codcena, Me.op1_descodcena, Me.op1_codcfam, Me.op1_descodcfam, Me.op1_note, Me.op1_rma, Me.op1_arrmat, Me.op1_restmat, Me.op1_apcodattp, Me.op1_apoggetto, Me.op1_apdataprev, Me.op1_aporaprev, Me.op1_apopinc, Me.op1_apdesopinc, Me.op1_appersona, Me.op1_apluogo, Me.op1_apunmis, Me.op1_apseqgiro, Me.op1_apnote, Me.op1_datscad, Me.op1_orascad, Me.op1_apconfermato})
        Me.grvChi1.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvChi1.Enabled = True
        Me.grvChi1.GridControl = Me.grChi1
        Me.grvChi1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvChi1.MinRowHeight = 14
        Me.grvChi1.Name = "grvChi1"
        Me.grvChi1.NTSAllowDelete = True
        Me.grvChi1.NTSAllowInsert = True
        Me.grvChi1.NTSAllowUpdate = True
        Me.grvChi1.NTSMenuContext = Nothing
        Me.grvChi1.OptionsCustomization.AllowRowSizing = True
        Me.grvChi1.OptionsFilter.AllowFilterEditor = False
        Me.grvChi1.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvChi1.OptionsNavigation.UseTabKey = False
        Me.grvChi1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvChi1.OptionsView.ColumnAutoWidth = False
        Me.grvChi1.OptionsView.EnableAppearanceEvenRow = True
        Me.grvChi1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvChi1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvChi1.OptionsView.ShowGroupPanel = False
        Me.grvChi1.RowHeight = 16
        '
        'op1_sel
        '
        Me.op1_sel.AppearanceCell.Options.UseBackColor = True
        Me.op1_sel.AppearanceCell.Options.UseTextOptions = True
        Me.op1_sel.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op1_sel.Caption = "Seleziona"
        Me.op1_sel.Enabled = True
        Me.op1_sel.FieldName = "op1_sel"
        Me.op1_sel.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op1_sel.Name = "op1_sel"
        Me.op1_sel.NTSRepositoryComboBox = Nothing
        Me.op1_sel.NTSRepositoryItemCheck = Nothing
        Me.op1_sel.NTSRepositoryItemMemo = Nothing
        Me.op1_sel.NTSRepositoryItemText = Nothing
        Me.op1_sel.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.op1_sel.OptionsFilter.AllowFilter = False
        Me.op1_sel.Visible = True
        Me.op1_sel.VisibleIndex = 0
        '
        'op1_codchia
        '
        Me.op1_codchia.AppearanceCell.Options.UseBackColor = True
        Me.op1_codchia.AppearanceCell.Options.UseTextOptions = True
        Me.op1_codchia.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op1_codchia.Caption = "ID"
        Me.op1_codchia.Enabled = False
        Me.op1_codchia.FieldName = "op1_codchia"
        Me.op1_codchia.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op1_codchia.Name = "op1_codchia"
        Me.op1_codchia.NTSRepositoryComboBox = Nothing
        Me.op1_codchia.NTSRepositoryItemCheck = Nothing
        Me.op1_codchia.NTSRepositoryItemMemo = Nothing
        Me.op1_codchia.NTSRepositoryItemText = Nothing
        Me.op1_codchia.OptionsColumn.AllowEdit = False
        Me.op1_codchia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.op1_codchia.OptionsColumn.ReadOnly = True
        Me.op1_codchia.OptionsFilter.AllowFilter = False
        Me.op1_codchia.Visible = True
        Me.op1_codchia.VisibleIndex = 1
        '
        'op1_datchia
        '
        Me.op1_datchia.AppearanceCell.Options.UseBackColor = True
        Me.op1_datchia.AppearanceCell.Options.UseTextOptions = True
        Me.op1_datchia.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op1_datchia.Caption = "Data"
        Me.op1_datchia.Enabled = False
        Me.op1_datchia.FieldName = "op1_datchia"
        Me.op1_datchia.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op1_datchia.Name = "op1_datchia"
        Me.op1_datchia.NTSRepositoryComboBox = Nothing
        Me.op1_datchia.NTSRepositoryItemCheck = Nothing
        Me.op1_datchia.NTSRepositoryItemMemo = Nothing
        Me.op1_datchia.NTSRepositoryItemText = Nothing
        Me.op1_datchia.OptionsColumn.AllowEdit = False
        Me.op1_datchia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.op1_datchia.OptionsColumn.ReadOnly = True
        Me.op1_datchia.OptionsFilter.AllowFilter = False
        Me.op1_datchia.Visible = True
        Me.op1_datchia.VisibleIndex = 2
        '
        'op1_prior
        '
        Me.op1_prior.AppearanceCell.Options.UseBackColor = True
        Me.op1_prior.AppearanceCell.Options.UseTextOptions = True
        Me.op1_prior.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op1_prior.Caption = "Priorità"
        Me.op1_prior.Enabled = False
        Me.op1_prior.FieldName = "op1_prior"
        Me.op1_prior.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op1_prior.Name = "op1_prior"
        Me.op1_prior.NTSRepositoryComboBox = Nothing
        Me.op1_prior.NTSRepositoryItemCheck = Nothing
        Me.op1_prior.NTSRepositoryItemMemo = Nothing
        Me.op1_prior.NTSRepositoryItemText = Nothing
        Me.op1_prior.OptionsColumn.AllowEdit = False
        Me.op1_prior.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.op1_prior.OptionsColumn.ReadOnly = True
        Me.op1_prior.OptionsFilter.AllowFilter = False
        Me.op1_prior.Visible = True
        Me.op1_prior.VisibleIndex = 3
        '
        'op1_codlead
        '
        Me.op1_codlead.AppearanceCell.Options.UseBackColor = True
        Me.op1_codlead.AppearanceCell.Options.UseTextOptions = True
        Me.op1_codlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op1_codlead.Caption = "ID Lead"
        Me.op1_codlead.Enabled = False
        Me.op1_codlead.FieldName = "op1_codlead"
        Me.op1_codlead.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op1_codlead.Name = "op1_codlead"
        Me.op1_codlead.NTSRepositoryComboBox = Nothing
        Me.op1_codlead.NTSRepositoryItemCheck = Nothing
        Me.op1_codlead.NTSRepositoryItemMemo = Nothing
        Me.op1_codlead.NTSRepositoryItemText = Nothing
        Me.op1_codlead.OptionsColumn.AllowEdit = False
        Me.op1_codlead.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.op1_codlead.OptionsColumn.ReadOnly = True
        Me.op1_codlead.OptionsFilter.AllowFilter = False
        Me.op1_codlead.Visible = True
        Me.op1_codlead.VisibleIndex = 4
        '
        'op1_descodlead
        '
        Me.op1_descodlead.AppearanceCell.Options.UseBackColor = True
        Me.op1_descodlead.AppearanceCell.Options.UseTextOptions = True
        Me.op1_descodlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op1_descodlead.Caption = "Descr. Lead"
        Me.op1_descodlead.Enabled = False
        Me.op1_descodlead.FieldName = "op1_descodlead"
        Me.op1_descodlead.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op1_descodlead.Name = "op1_descodlead"
        Me.op1_descodlead.NTSRepositoryComboBox = Nothing
        Me.op1_descodlead.NTSRepositoryItemCheck = Nothing
        Me.op1_descodlead.NTSRepositoryItemMemo = Nothing
        Me.op1_descodlead.NTSRepositoryItemText = Nothing
        Me.op1_descodlead.OptionsColumn.AllowEdit = False
        Me.op1_descodlead.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.op1_descodlead.OptionsColumn.ReadOnly = True
        Me.op1_descodlead.OptionsFilter.AllowFilter = False
        Me.op1_descodlead.Visible = True
        Me.op1_descodlead.VisibleIndex = 5
        '
        'op1_numcontr
        '
        Me.op1_numcontr.AppearanceCell.Options.UseBackColor = True
        Me.op1_numcontr.AppearanceCell.Options.UseTextOptions = True
        Me.op1_numcontr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op1_numcontr.Caption = "N. contratto"
        Me.op1_numcontr.Enabled = False
        Me.op1_numcontr.FieldName = "op1_numcontr"
        Me.op1_numcontr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op1_numcontr.Name = "op1_numcontr"
    End Sub

#End Region


End Class
