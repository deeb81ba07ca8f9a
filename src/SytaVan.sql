-- SytaVan CRM service console: the SQLite schema. One database = one company.
-- Dates in DATETIME columns, flags 'S'/'N' as TEXT, codes INTEGER unless the lookup key is text.
-- Only the tables and columns that the console, its entity CLECSGSER or the framework stand-ins read or write.

-- Leads -------------------------------------------------------------------------------------------
CREATE TABLE LEADS (
    le_codlead    INTEGER PRIMARY KEY,
    le_descr1     TEXT    NOT NULL DEFAULT '',
    le_descr2     TEXT    NOT NULL DEFAULT '',
    le_siglaric   TEXT    NOT NULL DEFAULT '',
    le_titolo     TEXT    NOT NULL DEFAULT '',
    le_indir      TEXT    NOT NULL DEFAULT '',
    le_cap        TEXT    NOT NULL DEFAULT '',
    le_citta      TEXT    NOT NULL DEFAULT '',
    le_prov       TEXT    NOT NULL DEFAULT '',
    le_stato      TEXT    NOT NULL DEFAULT '',
    le_codfis     TEXT    NOT NULL DEFAULT '',
    le_pariva     TEXT    NOT NULL DEFAULT '',
    le_telef      TEXT    NOT NULL DEFAULT '',
    le_cell       TEXT    NOT NULL DEFAULT '',
    le_faxtlx     TEXT    NOT NULL DEFAULT '',
    le_email      TEXT    NOT NULL DEFAULT '',
    le_website    TEXT    NOT NULL DEFAULT '',
    le_webuid     TEXT    NOT NULL DEFAULT '',
    le_webpwd     TEXT    NOT NULL DEFAULT '',
    le_usaem      TEXT    NOT NULL DEFAULT 'N',
    le_contatt    TEXT    NOT NULL DEFAULT '',
    le_zona       INTEGER NOT NULL DEFAULT 0,
    le_categ      INTEGER NOT NULL DEFAULT 0,
    le_agente     INTEGER NOT NULL DEFAULT 0,
    le_agente2    INTEGER NOT NULL DEFAULT 0,
    le_abi        INTEGER NOT NULL DEFAULT 0,
    le_banc1      TEXT    NOT NULL DEFAULT '',
    le_cab        INTEGER NOT NULL DEFAULT 0,
    le_banc2      TEXT    NOT NULL DEFAULT '',
    le_note       TEXT    NOT NULL DEFAULT '',
    le_note2      TEXT    NOT NULL DEFAULT '',
    le_codling    INTEGER NOT NULL DEFAULT 0,
    le_status     TEXT    NOT NULL DEFAULT 'P',
    le_codcana    INTEGER NOT NULL DEFAULT 0,
    le_conto      INTEGER NOT NULL DEFAULT 0,
    le_codcptr    INTEGER NOT NULL DEFAULT 0,
    le_codpartn   INTEGER NOT NULL DEFAULT 0,
    le_opinc      INTEGER NOT NULL DEFAULT 0,
    le_codperv    INTEGER NOT NULL DEFAULT 0,
    le_coddest    INTEGER NOT NULL DEFAULT 0,
    le_clascon    INTEGER NOT NULL DEFAULT 0,
    le_listino    INTEGER NOT NULL DEFAULT 0,
    le_privacy    TEXT    NOT NULL DEFAULT ' ',
    le_contattato TEXT    NOT NULL DEFAULT 'N',
    le_nonint     TEXT    NOT NULL DEFAULT 'N',
    le_latitud    TEXT    NOT NULL DEFAULT '',
    le_longitud   TEXT    NOT NULL DEFAULT ''
);

-- Extra fields of a lead (the ANAEXT table handed to the extra-fields program).
CREATE TABLE ANAEXT (
    ax_codlead INTEGER NOT NULL,
    ax_campo   TEXT    NOT NULL,
    ax_valore  TEXT    NOT NULL DEFAULT '',
    PRIMARY KEY (ax_codlead, ax_campo)
);

-- Contacts of leads and customers, and the internal operators (og_tipork 'I', og_coperat = login).
CREATE TABLE ORGANIG (
    og_progr    INTEGER PRIMARY KEY,
    og_tipork   TEXT    NOT NULL DEFAULT 'L',
    og_conto    INTEGER NOT NULL DEFAULT 0,
    og_coddest  INTEGER NOT NULL DEFAULT 0,
    og_codlead  INTEGER NOT NULL DEFAULT 0,
    og_sede     TEXT    NOT NULL DEFAULT '',
    og_divis    TEXT    NOT NULL DEFAULT '',
    og_rep      TEXT    NOT NULL DEFAULT '',
    og_codruaz  TEXT    NOT NULL DEFAULT '',
    og_codcont  INTEGER NOT NULL DEFAULT 0,
    og_telef    TEXT    NOT NULL DEFAULT '',
    og_fax      TEXT    NOT NULL DEFAULT '',
    og_email    TEXT    NOT NULL DEFAULT '',
    og_cell     TEXT    NOT NULL DEFAULT '',
    og_dtiniz   DATETIME,
    og_dtfine   DATETIME,
    og_descont  TEXT    NOT NULL DEFAULT '',
    og_descont2 TEXT    NOT NULL DEFAULT '',
    og_titolo   TEXT    NOT NULL DEFAULT '',
    og_indir    TEXT    NOT NULL DEFAULT '',
    og_cap      TEXT    NOT NULL DEFAULT '',
    og_citta    TEXT    NOT NULL DEFAULT '',
    og_prov     TEXT    NOT NULL DEFAULT '',
    og_stato    TEXT    NOT NULL DEFAULT '',
    og_datnasc  DATETIME,
    og_sesso    TEXT    NOT NULL DEFAULT 'M',
    og_mansioni TEXT    NOT NULL DEFAULT '',
    og_usaem    TEXT    NOT NULL DEFAULT 'N',
    og_coperat  TEXT    NOT NULL DEFAULT '',
    og_color    TEXT    NOT NULL DEFAULT ''
);

-- Calls ---------------------------------------------------------------------------------------------
CREATE TABLE NNCHIAM (
    op_codchia   INTEGER PRIMARY KEY,
    op_datchia   DATETIME,
    op_prior     NUMERIC NOT NULL DEFAULT 1,
    op_codlead   INTEGER NOT NULL DEFAULT 0,
    op_numcontr  INTEGER NOT NULL DEFAULT 0,
    op_respcl    INTEGER NOT NULL DEFAULT 0,
    op_persona   TEXT    NOT NULL DEFAULT '',
    op_oggetto   TEXT    NOT NULL DEFAULT '',
    op_codart    TEXT    NOT NULL DEFAULT '',
    op_quant     NUMERIC NOT NULL DEFAULT 0,
    op_codtchi   INTEGER NOT NULL DEFAULT 0,
    op_codprob   INTEGER NOT NULL DEFAULT 0,
    op_codperv   INTEGER NOT NULL DEFAULT 0,
    op_opresp    INTEGER NOT NULL DEFAULT 0,
    op_assegnato TEXT    NOT NULL DEFAULT 'N',
    op_opinc     INTEGER NOT NULL DEFAULT 0,
    op_apcomm    TEXT    NOT NULL DEFAULT 'N',
    op_commeca   INTEGER NOT NULL DEFAULT 0,
    op_status    TEXT    NOT NULL DEFAULT 'A',
    op_codmsos   INTEGER NOT NULL DEFAULT 0,
    op_datchiu   DATETIME,
    op_orachiu   NUMERIC NOT NULL DEFAULT 0,
    op_contofat  INTEGER NOT NULL DEFAULT 0,
    op_contofatf INTEGER NOT NULL DEFAULT 0,
    op_idprepag  INTEGER NOT NULL DEFAULT 0,
    op_codcena   INTEGER NOT NULL DEFAULT 0,
    op_codcfam   TEXT    NOT NULL DEFAULT '',
    op_note      TEXT    NOT NULL DEFAULT '',
    op_rma       TEXT    NOT NULL DEFAULT 'N',
    op_arrmat    TEXT    NOT NULL DEFAULT 'N',
    op_restmat   TEXT    NOT NULL DEFAULT 'N',
    op_datscad   DATETIME,
    op_orascad   NUMERIC NOT NULL DEFAULT 0
);

-- Spare parts of a call (rc_scaric 'N' = not yet unloaded).
CREATE TABLE RICAMBI (
    rc_codchia INTEGER NOT NULL,
    rc_scaric  TEXT    NOT NULL DEFAULT 'N'
);

-- Planned activities and their detail rows (apd_quant = duration, hh.mm) -------------------------------
CREATE TABLE ATTPREVC (
    ap_codattp    INTEGER PRIMARY KEY,
    ap_dataprev   DATETIME,
    ap_oraprev    NUMERIC NOT NULL DEFAULT 0,
    ap_oggetto    TEXT    NOT NULL DEFAULT '',
    ap_codlead    INTEGER NOT NULL DEFAULT 0,
    ap_codtaco    INTEGER NOT NULL DEFAULT 0,
    ap_codchia    INTEGER NOT NULL DEFAULT 0,
    ap_commeca    INTEGER NOT NULL DEFAULT 0,
    ap_flevas     TEXT    NOT NULL DEFAULT 'C',
    ap_opinc      INTEGER NOT NULL DEFAULT 0,
    ap_opinc1     INTEGER NOT NULL DEFAULT 0,
    ap_opinc2     INTEGER NOT NULL DEFAULT 0,
    ap_opinc3     INTEGER NOT NULL DEFAULT 0,
    ap_opinc4     INTEGER NOT NULL DEFAULT 0,
    ap_opinc5     INTEGER NOT NULL DEFAULT 0,
    ap_opinc6     INTEGER NOT NULL DEFAULT 0,
    ap_opinc7     INTEGER NOT NULL DEFAULT 0,
    ap_opinc8     INTEGER NOT NULL DEFAULT 0,
    ap_codcena    INTEGER NOT NULL DEFAULT 0,
    ap_persona    TEXT    NOT NULL DEFAULT '',
    ap_luogo      TEXT    NOT NULL DEFAULT '',
    ap_note       TEXT    NOT NULL DEFAULT '',
    ap_unmis      TEXT    NOT NULL DEFAULT '',
    ap_unmisfa    TEXT    NOT NULL DEFAULT '',
    ap_seqgiro    INTEGER NOT NULL DEFAULT 0,
    ap_conferm    TEXT    NOT NULL DEFAULT 'N',
    ap_confermato TEXT    NOT NULL DEFAULT 'N'
);

CREATE TABLE ATTPREVCD (
    apd_codattp INTEGER NOT NULL,
    apd_riga    INTEGER NOT NULL,
    apd_quant   NUMERIC NOT NULL DEFAULT 0,
    PRIMARY KEY (apd_codattp, apd_riga)
);

-- Executed activities --------------------------------------------------------------------------------
CREATE TABLE ATTCONSC (
    ac_codattc   INTEGER PRIMARY KEY,
    ac_codattp   INTEGER NOT NULL DEFAULT 0,
    ac_dataesec  DATETIME,
    ac_oraesec   NUMERIC NOT NULL DEFAULT 0,
    ac_oggetto   TEXT    NOT NULL DEFAULT '',
    ac_codlead   INTEGER NOT NULL DEFAULT 0,
    ac_codtaco   INTEGER NOT NULL DEFAULT 0,
    ac_codchia   INTEGER NOT NULL DEFAULT 0,
    ac_commeca   INTEGER NOT NULL DEFAULT 0,
    ac_salcon    TEXT    NOT NULL DEFAULT 'C',
    ac_opinc     INTEGER NOT NULL DEFAULT 0,
    ac_codcena   INTEGER NOT NULL DEFAULT 0,
    ac_persona   TEXT    NOT NULL DEFAULT '',
    ac_luogo     TEXT    NOT NULL DEFAULT '',
    ac_note      TEXT    NOT NULL DEFAULT '',
    ac_unmis     TEXT    NOT NULL DEFAULT '',
    ac_unmisfa   TEXT    NOT NULL DEFAULT '',
    ac_paprogr   INTEGER NOT NULL DEFAULT 0,
    ac_fatturato TEXT    NOT NULL DEFAULT 'N'
);

-- Offer headers ------------------------------------------------------------------------------------
CREATE TABLE TESTOFF (
    td_anno       INTEGER NOT NULL,
    td_serie      TEXT    NOT NULL DEFAULT ' ',
    td_numord     INTEGER NOT NULL,
    td_vers       INTEGER NOT NULL DEFAULT 1,
    td_datord     DATETIME,
    td_datscad    DATETIME,
    td_codlead    INTEGER NOT NULL DEFAULT 0,
    td_codchia    INTEGER NOT NULL DEFAULT 0,
    td_codoppo    INTEGER NOT NULL DEFAULT 0,
    td_codcamp    INTEGER NOT NULL DEFAULT 0,
    td_ca         TEXT    NOT NULL DEFAULT '',
    td_oggetto    TEXT    NOT NULL DEFAULT '',
    td_riferim    TEXT    NOT NULL DEFAULT '',
    td_opinc      INTEGER NOT NULL DEFAULT 0,
    td_datcons    DATETIME,
    td_consggconf INTEGER NOT NULL DEFAULT 0,
    td_codagen    INTEGER NOT NULL DEFAULT 0,
    td_codagen2   INTEGER NOT NULL DEFAULT 0,
    td_conto      INTEGER NOT NULL DEFAULT 0,
    td_flevas     TEXT    NOT NULL DEFAULT 'N',
    td_flstam     TEXT    NOT NULL DEFAULT 'N',
    td_confermato TEXT    NOT NULL DEFAULT 'N',
    td_rilasciato TEXT    NOT NULL DEFAULT 'N',
    td_abband     TEXT    NOT NULL DEFAULT 'N',
    td_annull     TEXT    NOT NULL DEFAULT 'N',
    td_chiuso     TEXT    NOT NULL DEFAULT 'N',
    td_totmerce   NUMERIC NOT NULL DEFAULT 0,
    PRIMARY KEY (td_anno, td_serie, td_numord, td_vers)
);

-- Customers' open orders and unpaid items (highlighted on the map) ----------------------------------------
CREATE TABLE ORDINI (
    or_conto  INTEGER NOT NULL,
    or_flevas TEXT    NOT NULL DEFAULT 'N'
);

CREATE TABLE INSOLUTI (
    is_conto INTEGER NOT NULL
);

-- Operators, CRM rights, calendar, activity log, numbering ----------------------------------------------
CREATE TABLE OPERAT (
    ope_opnome  TEXT PRIMARY KEY,
    ope_descr   TEXT    NOT NULL DEFAULT '',
    ope_codcage INTEGER NOT NULL DEFAULT 0
);

CREATE TABLE CRMOP (
    cop_opnome TEXT PRIMARY KEY,
    cop_amm    TEXT NOT NULL DEFAULT 'N',
    cop_accvis TEXT NOT NULL DEFAULT '',
    cop_accmod TEXT NOT NULL DEFAULT '',
    cop_regvis TEXT NOT NULL DEFAULT '',
    cop_regmod TEXT NOT NULL DEFAULT ''
);

CREATE TABLE CALENDARIO (
    ca_codcale INTEGER PRIMARY KEY,
    ca_opinc   INTEGER NOT NULL DEFAULT 0,
    ca_data    DATETIME,
    ca_oredisp NUMERIC NOT NULL DEFAULT 0
);

CREATE TABLE ACTLOG (
    al_data    DATETIME,
    al_opnome  TEXT NOT NULL DEFAULT '',
    al_tabella TEXT NOT NULL DEFAULT '',
    al_tipo    TEXT NOT NULL DEFAULT '',
    al_descr   TEXT NOT NULL DEFAULT ''
);

CREATE TABLE NUMERAT (
    nu_tipo   TEXT    NOT NULL,
    nu_serie  TEXT    NOT NULL DEFAULT ' ',
    nu_anno   INTEGER NOT NULL DEFAULT 0,
    nu_numero INTEGER NOT NULL DEFAULT 0,
    PRIMARY KEY (nu_tipo, nu_serie, nu_anno)
);

-- Master data reached by the lookups ------------------------------------------------------------------
CREATE TABLE ANAGRA (
    an_conto  INTEGER PRIMARY KEY,
    an_descr1 TEXT NOT NULL DEFAULT '',
    an_tipo   TEXT NOT NULL DEFAULT 'C'
);

CREATE TABLE DESTDIV (
    dd_conto   INTEGER NOT NULL,
    dd_coddest INTEGER NOT NULL,
    dd_nomdest TEXT    NOT NULL DEFAULT '',
    PRIMARY KEY (dd_conto, dd_coddest)
);

CREATE TABLE NOTE (
    nt_conto INTEGER NOT NULL,
    nt_testo TEXT    NOT NULL DEFAULT ''
);

CREATE TABLE ARTICO   (ar_codart  TEXT PRIMARY KEY,    ar_descr TEXT NOT NULL DEFAULT '');
CREATE TABLE COMMESS  (cm_commeca INTEGER PRIMARY KEY, cm_descr TEXT NOT NULL DEFAULT '');
CREATE TABLE COMUNI   (co_codcomu TEXT PRIMARY KEY,    co_denom TEXT NOT NULL DEFAULT '', co_cap TEXT NOT NULL DEFAULT '', co_prov TEXT NOT NULL DEFAULT '');
CREATE TABLE ABI      (ab_abi     INTEGER PRIMARY KEY, ab_descr TEXT NOT NULL DEFAULT '');
CREATE TABLE CAB      (cb_abi     INTEGER NOT NULL,    cb_cab   INTEGER NOT NULL, cb_descr TEXT NOT NULL DEFAULT '', PRIMARY KEY (cb_abi, cb_cab));
CREATE TABLE OPPORTUN (tb_codoppo INTEGER PRIMARY KEY, tb_desoppo TEXT NOT NULL DEFAULT '');

CREATE TABLE TABCAGE (tb_codcage INTEGER PRIMARY KEY, tb_descage TEXT NOT NULL DEFAULT '');
CREATE TABLE TABCAMP (tb_codcamp INTEGER PRIMARY KEY, tb_descamp TEXT NOT NULL DEFAULT '');
CREATE TABLE TABCANA (tb_codcana INTEGER PRIMARY KEY, tb_descana TEXT NOT NULL DEFAULT '');
CREATE TABLE TABCATE (tb_codcate INTEGER PRIMARY KEY, tb_descate TEXT NOT NULL DEFAULT '');
CREATE TABLE TABCENA (tb_codcena INTEGER PRIMARY KEY, tb_descena TEXT NOT NULL DEFAULT '');
CREATE TABLE TABCFAM (tb_codcfam TEXT    PRIMARY KEY, tb_descfam TEXT NOT NULL DEFAULT '');
CREATE TABLE TABCPTR (tb_codcptr INTEGER PRIMARY KEY, tb_descptr TEXT NOT NULL DEFAULT '');
CREATE TABLE TABCSCL (tb_codcscl INTEGER PRIMARY KEY, tb_descscl TEXT NOT NULL DEFAULT '');
CREATE TABLE TABLING (tb_codling INTEGER PRIMARY KEY, tb_desling TEXT NOT NULL DEFAULT '');
CREATE TABLE TABLIST (tb_codlist INTEGER PRIMARY KEY, tb_deslist TEXT NOT NULL DEFAULT '');
CREATE TABLE TABMSOS (tb_codmsos INTEGER PRIMARY KEY, tb_desmsos TEXT NOT NULL DEFAULT '');
CREATE TABLE TABPERV (tb_codperv INTEGER PRIMARY KEY, tb_desperv TEXT NOT NULL DEFAULT '');
CREATE TABLE TABPROB (tb_codprob INTEGER PRIMARY KEY, tb_desprob TEXT NOT NULL DEFAULT '');
CREATE TABLE TABRUAZ (tb_codruaz TEXT    PRIMARY KEY, tb_desruaz TEXT NOT NULL DEFAULT '');
CREATE TABLE TABSTAT (tb_codstat TEXT    PRIMARY KEY, tb_desstat TEXT NOT NULL DEFAULT '');
CREATE TABLE TABTCHI (tb_codtchi INTEGER PRIMARY KEY, tb_destchi TEXT NOT NULL DEFAULT '');
CREATE TABLE TABZONE (tb_codzone INTEGER PRIMARY KEY, tb_deszone TEXT NOT NULL DEFAULT '');

-- Activity types: tb_color = colour of the type in the list, tb_invemail 'S' = the type recorded for e-mails sent.
CREATE TABLE TABTACO (
    tb_codtaco  INTEGER PRIMARY KEY,
    tb_destaco  TEXT    NOT NULL DEFAULT '',
    tb_color    INTEGER NOT NULL DEFAULT 16777215,
    tb_invemail TEXT    NOT NULL DEFAULT 'N'
);

-- Resources (contact persons): og_codcont of a contact points here for the personal data.
CREATE TABLE TABCONT (
    tb_codcont  INTEGER PRIMARY KEY,
    tb_descont  TEXT NOT NULL DEFAULT '',
    tb_descont2 TEXT NOT NULL DEFAULT '',
    tb_titolo   TEXT NOT NULL DEFAULT '',
    tb_indir    TEXT NOT NULL DEFAULT '',
    tb_cap      TEXT NOT NULL DEFAULT '',
    tb_citta    TEXT NOT NULL DEFAULT '',
    tb_prov     TEXT NOT NULL DEFAULT '',
    tb_stato    TEXT NOT NULL DEFAULT '',
    tb_datnasc  DATETIME,
    tb_sesso    TEXT NOT NULL DEFAULT 'M'
);
