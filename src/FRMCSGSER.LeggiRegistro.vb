' Loads the form's saved options and last-used filter values through oMenu.GetSettingBus and
' copies them into the oCleGser object and the tlbNoModal toolbar button. Each value is read as a
' string and then converted: CBool for flags, NTSCInt for numeric codes, and Trim for text. The
' filter groups are kept under separate first-level keys: BSCSGSER, BSCSSNNC, BSCSSATP, BSCSSATC
' and BSCSSOFF. A few codes are also mirrored into matching non-filter fields. A single Try block
' covers every read, so one failing conversion stops the remaining loads.
Imports System.Math
Imports System.Windows.Forms.Form
Imports System.Security.Cryptography

Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLR__UTIL
Imports SytaVan.CLE__STAT
Imports SytaVan.CLI__MNTV
Imports SytaVan.CLE__CLDF
Imports SytaVan.CLI__CHIA
Imports SytaVan.CLI__LEAD
Imports SytaVan.CLI__DOCU
Imports SytaVan.CLI__SCHE
Imports SytaVan.CLI__SESP
Imports SytaVan.CLI__NOPO
Imports SytaVan.CLI__NOCO
Imports SytaVan.CLI__OPPO
Imports SytaVan.CLI__SLEA
Imports SytaVan.CLI__STIP
Imports SytaVan.CLI__SCOP
Imports SytaVan.CLI__SATC
Imports SytaVan.CLI__SATP
Imports SytaVan.CLI__SNNC
Imports SytaVan.CLI__SOFF
Imports SytaVan.CLI__SPRC
Imports SytaVan.CLI__CVOC
Imports SytaVan.CLI__STAC
Imports SytaVan.CLI__INTV
Imports SytaVan.CLI__SOBS
Imports SytaVan.CLI__CAGS

Partial Public Class FRMCSGSER
    Inherits FRM__CHIL

    ''' <summary>
    ''' Overridable, so a derived form can replace or extend the loading. The values it sets on
    ''' oCleGser are only assignments here; nothing is queried or refreshed. Anything that depends
    ''' on these fields must therefore run after this method returns.
    ''' </summary>
    Public Overridable Sub LeggiRegistro()

        ' One handler wraps all the reads below. If an exception occurs, every field assigned
        ' before the failing line keeps its new value. Every field after it keeps whatever it held
        ' before the call, so oCleGser can end up partly loaded.
        Try

            ' CBool on a string accepts numeric text: "-1" gives True and "0" gives False. Any
            ' other numeric text gives True. Text that is neither a number nor "True"/"False"
            ' raises InvalidCastException, which lands in the Catch below. The same default string
            ' is passed in both default positions of GetSettingBus, here "0", so an unset key
            ' leaves the button unchecked.
            tlbNoModal.Checked = CBool(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "ChildNoModal", "0", " ", "0"))
            ' Read from the OPZIONI section of BSCSGSER, not RECENT. This separates it from the
            ' last-used filter values stored under RECENT further down.
            oCleGser.bReturnAsOk = CBool(oMenu.GetSettingBus("BSCSGSER", "OPZIONI", ".", "ReturnAsOk", "0", " ", "0"))

            ' The CRM-user result is computed from DittaCorrente together with five oCleGser
            ' fields passed as arguments. Its result is stored before the sub-query call on the
            ' next line runs.
            oCleGser.bIsCrmUser = oMenu.IsCrmUser(DittaCorrente, oCleGser.bAmm, oCleGser.strAccvis, oCleGser.strAccmod, oCleGser.strRegvis, oCleGser.strRegmod)
            ' Must come after bIsCrmUser is assigned on the previous line. That way any use of
            ' that flag or of the access fields inside this call sees the values just obtained for
            ' DittaCorrente.
            oCleGser.RitornaSubQueryFiltroLeadVis()

            ' Unlike the options above, this flag and the next default to "-1". An unset key
            ' therefore yields True, not False.
            oCleGser.bVisMsgBoxWarning = CBool(oMenu.GetSettingBus("BSCSGSER", "OPZIONI", ".", "VisMsgBoxWarning", "-1", " ", "-1"))
            oCleGser.bHeadClickEnabled = CBool(oMenu.GetSettingBus("BSCSGSER", "OPZIONI", ".", "HeadClickEnabled", "-1", " ", "-1"))
            ' Stored as raw text with default "I" and no Trim or conversion. A stored value with
            ' surrounding spaces is kept as-is.
            oCleGser.strVersioneMapPoint = oMenu.GetSettingBus("BSCSGSER", "OPZIONI", ".", "VersioneMapPoint", "I", " ", "I")

            oCleGser.bSaltaFinestraFiltri = CBool(oMenu.GetSettingBus("BSCSGSER", "OPZIONI", ".", "SaltaFinestraFiltri", "0", " ", "0"))
            ' Text option with default "D", also taken without Trim. Code that compares it must
            ' match the stored form exactly.
            oCleGser.strCodartFatturazioneRicambiInterventi = oMenu.GetSettingBus("BSCSGSER", "OPZIONI", ".", "CodartFatturazioneRicambiInterventi", "D", " ", "D")

            ' Read from the general OPZIONI section, not from a form-specific key. The value is
            ' therefore shared with anything else reading that same section and key.
            oCleGser.bGesttabcont = CBool(oMenu.GetSettingBus("OPZIONI", ".", ".", "GestTabcont", "0", " ", "0"))


            'FILTRO SLEA -------------------------------------------------------------
            oCleGser.bSleaFiltroStatusA = CBool(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroStatusA", "-1", " ", "-1"))
            ' The three Slea status flags all default to "-1". With nothing saved, all three
            ' statuses start as selected.
            oCleGser.bSleaFiltroStatusI = CBool(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroStatusI", "-1", " ", "-1"))
            oCleGser.bSleaFiltroStatusP = CBool(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroStatusP", "-1", " ", "-1"))
            ' Numeric filters go through NTSCInt with default "0". The l-prefixed fields below are
            ' also filled through NTSCInt.
            oCleGser.nSleaFiltroTipoLead = NTSCInt(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroTipoLead", "0", " ", "0"))
            ' Text filters default to the empty string and are trimmed with the .Trim method. This
            ' is an instance call on the returned string, unlike the Trim function used in the
            ' BSCSSOFF block.
            oCleGser.strSleaFiltroDescr1 = oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroDescr1", "", " ", "").Trim
            oCleGser.strSleaFiltroSiglaric = oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroSiglaric", "", " ", "").Trim
            oCleGser.nSleaFiltroCodcana = NTSCInt(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroCodcana", "0", " ", "0"))
            oCleGser.nSleaFiltroAgente = NTSCInt(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroAgente", "0", " ", "0"))
            oCleGser.nSleaFiltroAgente2 = NTSCInt(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroAgente2", "0", " ", "0"))
            oCleGser.strSleaFiltroCitta = oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroCitta", "", " ", "").Trim
            oCleGser.strSleaFiltroProv = oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroProv", "", " ", "").Trim
            oCleGser.nSleaFiltroZona = NTSCInt(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroZona", "0", " ", "0"))
            oCleGser.nSleaFiltroCateg = NTSCInt(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroCateg", "0", " ", "0"))
            oCleGser.lSleaFiltroCodpartn = NTSCInt(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroCodpartn", "0", " ", "0"))
            oCleGser.nSleaFiltroCodperv = NTSCInt(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroCodperv", "0", " ", "0"))
            oCleGser.lSleaFiltroOpinc = NTSCInt(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroOpinc", "0", " ", "0"))
            ' Defaults to "2" rather than "0". An unset key yields 2 for this filter and for
            ' FiltroNonint on the next line.
            oCleGser.nSleaFiltroContattato = NTSCInt(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroContattato", "2", " ", "2"))
            oCleGser.nSleaFiltroNonint = NTSCInt(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroNonint", "2", " ", "2"))
            oCleGser.bSleaFiltroAbilPrivacy = CBool(oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroAbilPrivacy", "0", " ", "0"))
            ' The default here is a single space, and the result is not trimmed. An unset key
            ' leaves strSleaFiltroPrivacy as " ", not as an empty string.
            oCleGser.strSleaFiltroPrivacy = oMenu.GetSettingBus("BSCSGSER", "RECENT", ".", "FiltroPrivacy", " ", " ", " ")
            'FILTRO SNNC -------------------------------------------------------------
            oCleGser.bSnncFiltroStatusA = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusA", "-1", " ", "-1"))
            ' The Snnc status and priority flags are each read separately, all defaulting to "-1".
            ' A fresh setup therefore starts with every status and priority included.
            oCleGser.bSnncFiltroStatusS = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusS", "-1", " ", "-1"))
            oCleGser.bSnncFiltroStatusO = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusO", "-1", " ", "-1"))
            oCleGser.bSnncFiltroStatusC = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusC", "-1", " ", "-1"))
            oCleGser.bSnncFiltroStatusZ = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusZ", "-1", " ", "-1"))
            oCleGser.bSnncFiltroStatusD = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusD", "-1", " ", "-1"))
            oCleGser.bSnncFiltroStatusE = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusE", "-1", " ", "-1"))
            oCleGser.bSnncFiltroStatusH = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusH", "-1", " ", "-1"))
            oCleGser.bSnncFiltroStatusI = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusI", "-1", " ", "-1")) 'AGGIUNTO 20080814 
            oCleGser.bSnncFiltroStatusQ = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusQ", "-1", " ", "-1")) 'AGGIUNTO 20111101 
            oCleGser.bSnncFiltroStatusR = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusR", "-1", " ", "-1")) 'AGGIUNTO 20111101
            oCleGser.bSnncFiltroStatusB = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusB", "-1", " ", "-1")) 'AGGIUNTO 20160726
            oCleGser.bSnncFiltroPriorA = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroPriorA", "-1", " ", "-1"))
            oCleGser.bSnncFiltroPriorN = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroPriorN", "-1", " ", "-1"))
            oCleGser.bSnncFiltroPriorB = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroPriorB", "-1", " ", "-1"))
            oCleGser.bSnncFiltroAssegnatoN = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroAssegnatoN", "-1", " ", "-1"))
            oCleGser.bSnncFiltroAssegnatoS = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroAssegnatoS", "-1", " ", "-1"))
            oCleGser.lSnncFiltroCodlead = NTSCInt(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroCodlead", "0", " ", "0"))
            oCleGser.strSnncFiltroCodart = oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroCodart", "", " ", "").Trim
            oCleGser.strSnncFiltroOggetto = oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroOggetto", "", " ", "").Trim
            oCleGser.lSnncFiltroOpinc = NTSCInt(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroOpinc", "0", " ", "0"))
            oCleGser.lSnncFiltroOpresp = NTSCInt(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroOpresp", "0", " ", "0"))
            oCleGser.lSnncFiltroRespcl = NTSCInt(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroRespcl", "0", " ", "0")) 'AGGIUNTO 20150702
            ' The default range runs from IntSetDate("01/01/1900") to IntSetDate("31/12/2099"). An
            ' unset range leaves the widest window. The same formatted value is passed in both
            ' default positions.
            oCleGser.strSnncFiltroDatchiaIni = oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroDatchiaini", IntSetDate("01/01/1900"), " ", IntSetDate("01/01/1900")).Trim
            oCleGser.strSnncFiltroDatchiaFin = oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroDatchiafin", IntSetDate("31/12/2099"), " ", IntSetDate("31/12/2099")).Trim
            ' This flag, default "0" (False), sits beside a pair of date bounds that default to
            ' empty strings rather than formatted dates. This differs from the Datchia range
            ' above, whose bounds default to the full 1900 to 2099 span.
            oCleGser.bSnncFiltroDatchiu = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroDatchiu", "0", " ", "0")) 'AGGIUNTO 20131118
            ' Empty default, trimmed. With no saved value, both Datchiu bounds stay "".
            oCleGser.strSnncFiltroDatchiuIni = oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroDatchiuini", "", " ", "").Trim
            oCleGser.strSnncFiltroDatchiuFin = oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroDatchiufin", "", " ", "").Trim
            oCleGser.bSnncFiltroApcommN = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroApcommN", "-1", " ", "-1"))
            oCleGser.bSnncFiltroApcommS = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroApcommS", "-1", " ", "-1"))
            oCleGser.lSnncFiltroCommecaIni = NTSCInt(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroCommecaini", "0", " ", "0"))
            ' The upper default is built as "".PadLeft(9, "9"c), which is "999999999", and the
            ' lower one is "0". An unset key therefore covers 0 through 999999999. That value is
            ' within the Int32 range, whose maximum is 2147483647.
            oCleGser.lSnncFiltroCommecaFin = NTSCInt(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroCommecafin", "".PadLeft(9, "9"c), " ", "".PadLeft(9, "9"c)))
            oCleGser.bSnncFiltroRmaN = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroRmaN", "-1", " ", "-1"))
            oCleGser.bSnncFiltroRmaS = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroRmaS", "-1", " ", "-1"))
            oCleGser.bSnncFiltroArrmatN = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroArrmatN", "-1", " ", "-1"))
            oCleGser.bSnncFiltroArrmatS = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroArrmatS", "-1", " ", "-1"))
            oCleGser.bSnncFiltroRestmatN = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroRestmatN", "-1", " ", "-1"))
            oCleGser.bSnncFiltroRestmatS = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroRestmatS", "-1", " ", "-1"))
            oCleGser.lSnncCodlead = oCleGser.lSnncFiltroCodlead 'AGGIUNTO PER COMPATIBILITA CON GESTIONE ELEM.
            oCleGser.nSnncFiltroCodtchiIni = NTSCInt(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroCodtchiini", "0", " ", "0"))
            ' Same pattern with four digits. "".PadLeft(4, "9"c) gives "9999", so the default
            ' Codtchi range is 0 to 9999.
            oCleGser.nSnncFiltroCodtchiFin = NTSCInt(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroCodtchifin", "".PadLeft(4, "9"c), " ", "".PadLeft(4, "9"c)))
            oCleGser.bSnncFiltroEsclTchi = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroEsclTchi", "0", " ", "0"))
            ' Unlike the other text filters, these four exclusion values default to "0" rather
            ' than "". They are passed through NTSCStr instead of Trim, so an unset key yields the
            ' text "0".
            oCleGser.strSnncFiltroEsclTchi1 = NTSCStr(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroEsclTchi1", "0", " ", "0"))
            oCleGser.strSnncFiltroEsclTchi2 = NTSCStr(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroEsclTchi2", "0", " ", "0"))
            oCleGser.strSnncFiltroEsclTchi3 = NTSCStr(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroEsclTchi3", "0", " ", "0"))
            oCleGser.strSnncFiltroEsclTchi4 = NTSCStr(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "FiltroEsclTchi4", "0", " ", "0"))
            'AGGIUNTI 2009-04-06
            'FILTRI SATP -------------------------------------------------------------
            oCleGser.lSatpFiltroCodlead = NTSCInt(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroCodlead", "0", " ", "0"))
            oCleGser.lSatpFiltroCodchia = NTSCInt(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroCodchia", "0", " ", "0")) 'AGGIUNTO 20130814
            oCleGser.lSatpFiltroCommeca = NTSCInt(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroCommeca", "0", " ", "0"))
            oCleGser.nSatpFiltroCodtaco = NTSCInt(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroCodtaco", "0", " ", "0"))
            ' Flag defaulting to False that is stored next to the Opinc code on the following
            ' line. Both are loaded independently; no check ties one to the other here.
            oCleGser.bSatpFiltroSelOpinc = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroSelOpinc", "0", " ", "0"))
            oCleGser.lSatpFiltroOpinc = NTSCInt(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroOpinc", "0", " ", "0"))
            oCleGser.strSatpFiltroOggetto = oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroOggetto", "", " ", "").Trim
            oCleGser.bSatpFiltroSchedulateN = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroSchedulateN", "-1", " ", "-1"))
            oCleGser.bSatpFiltroSchedulateS = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroSchedulateS", "-1", " ", "-1"))
            ' Date-filter enable flag with default False. The two bounds that follow default to
            ' empty strings, not to a formatted date range.
            oCleGser.bSatpFiltroDataprev = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroDataprev", "0", " ", "0"))
            oCleGser.strSatpFiltroDataprevIni = oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroDataprevini", "", " ", "").Trim
            oCleGser.strSatpFiltroDataprevFin = oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroDataprevfin", "", " ", "").Trim
            ' Paired C/S flags. Both halves default to True, as do the Schedulate N/S pair above.
            oCleGser.bSatpFiltroFlevasC = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroFlevasC", "-1", " ", "-1"))
            oCleGser.bSatpFiltroFlevasS = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroFlevasS", "-1", " ", "-1"))
            oCleGser.strSatpFiltroCitta = oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroCitta", "", " ", "").Trim
            oCleGser.strSatpFiltroProv = oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroProv", "", " ", "").Trim
            oCleGser.nSatpFiltroZona = NTSCInt(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroZona", "0", " ", "0"))
            oCleGser.strSatpFiltroCodart = oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroCodart", "", " ", "").Trim
            oCleGser.lSatpFiltroCodprob = NTSCInt(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroCodprob", "0", " ", "0"))
            oCleGser.lSatpFiltroOpresp = NTSCInt(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroOpresp", "0", " ", "0"))
            oCleGser.bSatpFiltroStatusA = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusA", "-1", " ", "-1"))
            oCleGser.bSatpFiltroStatusS = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusS", "-1", " ", "-1"))
            oCleGser.bSatpFiltroStatusO = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusO", "-1", " ", "-1"))
            oCleGser.bSatpFiltroStatusC = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusC", "-1", " ", "-1"))
            oCleGser.bSatpFiltroStatusZ = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusZ", "-1", " ", "-1"))
            oCleGser.bSatpFiltroStatusD = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusD", "-1", " ", "-1"))
            oCleGser.bSatpFiltroStatusE = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusE", "-1", " ", "-1")) 'AGGIUNTO 20130112
            oCleGser.bSatpFiltroStatusH = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusH", "-1", " ", "-1"))
            oCleGser.bSatpFiltroStatusI = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusI", "-1", " ", "-1")) 'AGGIUNTO 20080814
            oCleGser.bSatpFiltroStatusQ = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusQ", "-1", " ", "-1")) 'AGGIUNTO 20111230
            oCleGser.bSatpFiltroStatusR = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusR", "-1", " ", "-1")) 'AGGIUNTO
            oCleGser.bSatpFiltroStatusB = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusB", "-1", " ", "-1")) 'AGGIUNTO 20160726
            oCleGser.lSatpCodlead = oCleGser.lSatpFiltroCodlead 'AGGIUNTO PER COMPATIBILITA CON GESTIONE ELEM.
            oCleGser.lSatpCodchia = oCleGser.lSatpFiltroCodchia 'AGGIUNTO PER COMPATIBILITA CON GESTIONE ELEM.
            'FILTRI SATC -------------------------------------------------------------
            oCleGser.lSatcFiltroCodattp = NTSCInt(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroCodattp", "0", " ", "0"))
            oCleGser.lSatcFiltroCodlead = NTSCInt(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroCodlead", "0", " ", "0"))
            oCleGser.lSatcFiltroCodchia = NTSCInt(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroCodchia", "0", " ", "0"))
            oCleGser.lSatcFiltroCommeca = NTSCInt(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroCommeca", "0", " ", "0"))
            oCleGser.nSatcFiltroCodtaco = NTSCInt(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroCodtaco", "0", " ", "0"))
            oCleGser.lSatcFiltroOpinc = NTSCInt(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroOpinc", "0", " ", "0"))
            oCleGser.strSatcFiltroOggetto = oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroOggetto", "", " ", "").Trim
            ' Paired flags, both defaulting to True, like the other two-sided flags in this
            ' method.
            oCleGser.bSatcFiltroSalconC = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroSalconC", "-1", " ", "-1")) 'AGGIUNTO 20100601
            oCleGser.bSatcFiltroSalconS = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroSalconS", "-1", " ", "-1")) 'AGGIUNTO 20100601
            ' Enable flag defaulting to False. The Dataesec bounds that follow default to empty
            ' text, matching the Satp Dataprev handling.
            oCleGser.bSatcFiltroDataesec = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroDataesec", "0", " ", "0"))
            oCleGser.strSatcFiltroDataesecIni = oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroDataesecini", "", " ", "").Trim
            oCleGser.strSatcFiltroDataesecFin = oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroDataesecfin", "", " ", "").Trim
            oCleGser.strSatcFiltroCitta = oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroCitta", "", " ", "").Trim
            oCleGser.strSatcFiltroProv = oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroProv", "", " ", "").Trim
            oCleGser.nSatcFiltroZona = NTSCInt(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroZona", "0", " ", "0"))
            oCleGser.strSatcFiltroCodart = oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroCodart", "", " ", "").Trim
            oCleGser.lSatcFiltroCodprob = NTSCInt(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroCodprob", "0", " ", "0")) 'AGGIUNTO 20100209
            oCleGser.bSatcFiltroStatusA = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusA", "-1", " ", "-1"))
            oCleGser.bSatcFiltroStatusS = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusS", "-1", " ", "-1"))
            oCleGser.bSatcFiltroStatusO = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusO", "-1", " ", "-1"))
            oCleGser.bSatcFiltroStatusC = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusC", "-1", " ", "-1"))
            oCleGser.bSatcFiltroStatusZ = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusZ", "-1", " ", "-1"))
            oCleGser.bSatcFiltroStatusD = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusD", "-1", " ", "-1"))
            oCleGser.bSatcFiltroStatusE = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusE", "-1", " ", "-1"))
            oCleGser.bSatcFiltroStatusH = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusH", "-1", " ", "-1"))
            oCleGser.bSatcFiltroStatusI = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusI", "-1", " ", "-1")) 'AGGIUNTO 20080814
            oCleGser.bSatcFiltroStatusQ = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusQ", "-1", " ", "-1")) 'AGGIUNTO 20111230
            oCleGser.bSatcFiltroStatusR = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusR", "-1", " ", "-1")) 'AGGIUNTO
            oCleGser.bSatcFiltroStatusB = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusB", "-1", " ", "-1")) 'AGGIUNTO 20160726
            ' Both halves of the Fatturato pair default to "-1", so neither side is excluded when
            ' nothing is saved.
            oCleGser.bSatcFiltroFatturatoS = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroFatturatoS", "-1", " ", "-1")) 'AGGIUNTO 20150618
            oCleGser.bSatcFiltroFatturatoN = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "FiltroFatturatoN", "-1", " ", "-1")) 'AGGIUNTO 20150618
            oCleGser.lSatcCodlead = oCleGser.lSatcFiltroCodlead 'AGGIUNTO PER COMPATIBILITA CON GESTIONE ELEM.
            oCleGser.lSatcCodchia = oCleGser.lSatcFiltroCodchia 'AGGIUNTO PER COMPATIBILITA CON GESTIONE ELEM.
            'FILTRI SOFF -------------------------------------------------------------
            oCleGser.lSoffFiltroCodlead = NTSCInt(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroCodlead", "0", " ", "0"))
            oCleGser.lSoffFiltroCodoppo = NTSCInt(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroCodoppo", "0", " ", "0"))
            ' Uses the Trim function rather than the .Trim method. The function returns an empty
            ' string when given Nothing, where the method would throw. The default bound is the
            ' same IntSetDate value used for the Snnc range.
            oCleGser.strSoffFiltroDatordIni = Trim(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroDatordini", IntSetDate("01/01/1900"), " ", IntSetDate("01/01/1900")))
            oCleGser.strSoffFiltroDatordFin = Trim(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroDatordfin", IntSetDate("31/12/2099"), " ", IntSetDate("31/12/2099")))
            ' Each BSCSSOFF yes/no pair is stored as two flags, both defaulting to True. Examples
            ' are FlevasN/S, ConfermatoN/S and ChiusoN/S.
            oCleGser.bSoffFiltroFlevasN = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroFlevasN", "-1", " ", "-1"))
            oCleGser.bSoffFiltroFlevasS = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroFlevasS", "-1", " ", "-1"))
            oCleGser.nSoffFiltroCodagen = NTSCInt(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroCodagen", "0", " ", "0"))
            oCleGser.nSoffFiltroCodagen2 = NTSCInt(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroCodagen2", "0", " ", "0"))
            ' Second date range in this block, with the same 1900 to 2099 defaults as Datord
            ' above. Here no separate enable flag is read.
            oCleGser.strSoffFiltroDatscadIni = Trim(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroDatscadini", IntSetDate("01/01/1900"), " ", IntSetDate("01/01/1900")))
            oCleGser.strSoffFiltroDatscadFin = Trim(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroDatscadfin", IntSetDate("31/12/2099"), " ", IntSetDate("31/12/2099")))
            ' Text filter with empty default, trimmed through the Trim function like the other
            ' text values in this block.
            oCleGser.strSoffFiltroOggetto = Trim(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroOggetto", "", " ", ""))
            oCleGser.lSoffFiltroOpinc = NTSCInt(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroOpinc", "0", " ", "0"))
            oCleGser.nSoffFiltroCodcamp = NTSCInt(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroCodcamp", "0", " ", "0"))
            oCleGser.bSoffFiltroConfermatoN = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroConfermatoN", "-1", " ", "-1"))
            oCleGser.bSoffFiltroConfermatoS = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroConfermatoS", "-1", " ", "-1"))
            oCleGser.bSoffFiltroRilasciatoN = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroRilasciatoN", "-1", " ", "-1"))
            oCleGser.bSoffFiltroRilasciatoS = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroRilasciatoS", "-1", " ", "-1"))
            oCleGser.bSoffFiltroFlstamN = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroFlstamN", "-1", " ", "-1"))
            oCleGser.bSoffFiltroFlstamS = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroFlstamS", "-1", " ", "-1"))
            oCleGser.bSoffFiltroAbbandN = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroAbbandN", "-1", " ", "-1"))
            oCleGser.bSoffFiltroAbbandS = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroAbbandS", "-1", " ", "-1"))
            oCleGser.bSoffFiltroAnnullN = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroAnnullN", "-1", " ", "-1"))
            oCleGser.bSoffFiltroAnnullS = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroAnnullS", "-1", " ", "-1"))
            oCleGser.bSoffFiltroChiusoN = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroChiusoN", "-1", " ", "-1")) 'AGGIUNTO 20100407
            oCleGser.bSoffFiltroChiusoS = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "FiltroChiusoS", "-1", " ", "-1")) 'AGGIUNTO 20100407
            oCleGser.lSoffCodlead = oCleGser.lSoffFiltroCodlead 'AGGIUNTO PER COMPATIBILITA CON GESTIONE ELEM.
            oCleGser.lSoffCodoppo = oCleGser.lSoffFiltroCodoppo 'AGGIUNTO PER COMPATIBILITA CON GESTIONE ELEM. OPPO

            ' Read from the general OPZIONI section, like GestTabcont, and stored as a flag
            ' defaulting to False.
            oCleGser.bDisabilitaControlloLeadClienti = CBool(oMenu.GetSettingBus("OPZIONI", ".", ".", "DisabilitaControlloLeadClienti", "0", " ", "0"))
            ' Taken from the BS--CLIE key rather than this form's own keys, so its value is shared
            ' with whatever stores settings under that key.
            oCleGser.bGestAnaExt = CBool(oMenu.GetSettingBus("BS--CLIE", "OPZIONI", ".", "GestAnaExt", "0", " ", "0"))

        Catch ex As Exception
            ' Any failure above, such as a CBool on non-numeric text or .Trim on a Nothing result,
            ' ends up here. GestError receives the exception, this form, an empty string, oApp's
            ' error info and log file, and True. The method then returns without rethrowing.
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub


End Class
