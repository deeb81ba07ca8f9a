Imports SytaVan.CLN__STD
Imports SytaVan.CLS__STD
Partial Public Class FRMCSGSER
    Inherits FRM__CHIL

#Region "Procedure"

    ''' <summary>
    ''' Writes the filter choices held in oCleGser, plus the non-modal toggle, into the RECENT group
    ''' of one section per list: BSCSGSER, BSCSSNNC, BSCSSATP, BSCSSATC and BSCSSOFF. The last four
    ''' arguments are the same on every call, and a new key should pass them the same way. The
    ''' method is Overridable, so a derived form can save more keys or replace the whole list.
    ''' </summary>
    Public Overridable Sub SalvaRecent()
        ' Each value is read from the current oCleGser properties and the toolbar at the moment of
        ' the call, so what gets saved is whatever the filter windows left in oCleGser when this
        ' method runs. The writes go in a fixed order: BSCSGSER, then BSCSSNNC, BSCSSATP, BSCSSATC
        ' and BSCSSOFF.
        Try
            ' Flags are saved as "-1" for True and "0" for False, which is what CInt(True) gives
            ' in Visual Basic. This first key holds the toolbar non-modal toggle, and the Slea
            ' filters that follow share its BSCSGSER section.
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "ChildNoModal", NTSCStr(IIf(tlbNoModal.Checked, "-1", "0")), " ", "NS.", "...", "...")
            ' FiltroStatusA, FiltroStatusI and FiltroStatusP are three separate keys, each written
            ' as "-1" or "0". Any mix of them is kept as it is, including all three off, which is
            ' stored as three "0" values.
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroStatusA", NTSCStr(IIf(oCleGser.bSleaFiltroStatusA, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroStatusI", NTSCStr(IIf(oCleGser.bSleaFiltroStatusI, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroStatusP", NTSCStr(IIf(oCleGser.bSleaFiltroStatusP, "-1", "0")), " ", "NS.", "...", "...")
            ' Numeric filters such as this one go through NTSCStr and do not use the
            ' blank-to-space rule of the text filters. An unset numeric filter is stored as
            ' whatever NTSCStr makes of its value, not as a single space.
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroTipoLead", NTSCStr(oCleGser.nSleaFiltroTipoLead), " ", "NS.", "...", "...")
            ' An empty text filter is written as a single space, never as an empty string. In
            ' Visual Basic a Nothing string also equals "", so an unset property is stored as " "
            ' too. IIf returns Object, hence the ToString.
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroDescr1", IIf(oCleGser.strSleaFiltroDescr1 = "", " ", oCleGser.strSleaFiltroDescr1).ToString, " ", "NS.", "...", "...")
            ' Same blank-to-space rule as FiltroDescr1; a filled value is saved as typed, with its
            ' case unchanged.
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroSiglaric", IIf(oCleGser.strSleaFiltroSiglaric = "", " ", oCleGser.strSleaFiltroSiglaric).ToString, " ", "NS.", "...", "...")
            ' This and the agent, zone, category and point-of-sale codes below are stored as text
            ' through NTSCStr, one key per property.
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroCodcana", NTSCStr(oCleGser.nSleaFiltroCodcana), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroAgente", NTSCStr(oCleGser.nSleaFiltroAgente), " ", "NS.", "...", "...")
            ' FiltroAgente2 is a key of its own, read from nSleaFiltroAgente2, so the two agent
            ' filters are saved and restored independently.
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroAgente2", NTSCStr(oCleGser.nSleaFiltroAgente2), " ", "NS.", "...", "...")
            ' City and province follow the blank-to-space rule, like the other free-text filters
            ' in this section.
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroCitta", IIf(oCleGser.strSleaFiltroCitta = "", " ", oCleGser.strSleaFiltroCitta).ToString, " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroProv", IIf(oCleGser.strSleaFiltroProv = "", " ", oCleGser.strSleaFiltroProv).ToString, " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroZona", NTSCStr(oCleGser.nSleaFiltroZona), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroCateg", NTSCStr(oCleGser.nSleaFiltroCateg), " ", "NS.", "...", "...")
            ' Properties with the l prefix go through NTSCStr exactly as the n-prefixed ones, so
            ' from here on both kinds of code end up as plain text in the RECENT group.
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroCodpartn", NTSCStr(oCleGser.lSleaFiltroCodpartn), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroCodperv", NTSCStr(oCleGser.nSleaFiltroCodperv), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroOpinc", NTSCStr(oCleGser.lSleaFiltroOpinc), " ", "NS.", "...", "...")
            ' FiltroContattato and FiltroNonint are saved from numeric properties through NTSCStr,
            ' not as "-1"/"0" flags.
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroContattato", NTSCStr(oCleGser.nSleaFiltroContattato), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroNonint", NTSCStr(oCleGser.nSleaFiltroNonint), " ", "NS.", "...", "...")
            ' This flag is written as "1"/"0", while every other flag in this method uses
            ' "-1"/"0". CBool turns both forms back into True, but a reader that compares the text
            ' to "-1" would not match this key.
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroAbilPrivacy", IIf(oCleGser.bSleaFiltroAbilPrivacy, "1", "0").ToString, " ", "NS.", "...", "...")
            ' FiltroPrivacy is passed exactly as it is, with neither NTSCStr nor the
            ' blank-to-space rule, so an empty value reaches SaveSettingBus unchanged.
            oMenu.SaveSettingBus("BSCSGSER", "RECENT", ".", "FiltroPrivacy", oCleGser.strSleaFiltroPrivacy, " ", "NS.", "...", "...")
            ' From here the Snnc filters go under BSCSSNNC. Key names such as FiltroStatusA,
            ' FiltroOpinc and FiltroCodlead repeat across sections, and only the first argument
            ' keeps them apart. When copying a line, change the section and the property prefix
            ' together.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusA", NTSCStr(IIf(oCleGser.bSnncFiltroStatusA, "-1", "0")), " ", "NS.", "...", "...")
            ' BSCSSNNC saves twelve status letters (A, S, O, C, Z, D, E, H, I, Q, R, B), one key
            ' each. BSCSSATP and BSCSSATC below repeat the same twelve letters in the same order.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusS", NTSCStr(IIf(oCleGser.bSnncFiltroStatusS, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusO", NTSCStr(IIf(oCleGser.bSnncFiltroStatusO, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusC", NTSCStr(IIf(oCleGser.bSnncFiltroStatusC, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusZ", NTSCStr(IIf(oCleGser.bSnncFiltroStatusZ, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusD", NTSCStr(IIf(oCleGser.bSnncFiltroStatusD, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusE", NTSCStr(IIf(oCleGser.bSnncFiltroStatusE, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusH", NTSCStr(IIf(oCleGser.bSnncFiltroStatusH, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusI", NTSCStr(IIf(oCleGser.bSnncFiltroStatusI, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusQ", NTSCStr(IIf(oCleGser.bSnncFiltroStatusQ, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusR", NTSCStr(IIf(oCleGser.bSnncFiltroStatusR, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroStatusB", NTSCStr(IIf(oCleGser.bSnncFiltroStatusB, "-1", "0")), " ", "NS.", "...", "...")
            ' The three priority flags B, N and A are independent keys, so several can be on at
            ' the same time, or none at all.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroPriorB", NTSCStr(IIf(oCleGser.bSnncFiltroPriorB, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroPriorN", NTSCStr(IIf(oCleGser.bSnncFiltroPriorN, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroPriorA", NTSCStr(IIf(oCleGser.bSnncFiltroPriorA, "-1", "0")), " ", "NS.", "...", "...")
            ' FiltroAssegnatoN and FiltroAssegnatoS form an N/S pair. Each half has its own key
            ' and is restored on its own.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroAssegnatoN", NTSCStr(IIf(oCleGser.bSnncFiltroAssegnatoN, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroAssegnatoS", NTSCStr(IIf(oCleGser.bSnncFiltroAssegnatoS, "-1", "0")), " ", "NS.", "...", "...")
            ' The lead code filter is numeric and goes through NTSCStr. BSCSSATP, BSCSSATC and
            ' BSCSSOFF each save a FiltroCodlead of their own from a different property.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroCodlead", NTSCStr(oCleGser.lSnncFiltroCodlead), " ", "NS.", "...", "...")
            ' Only in this section is the article code upper-cased before saving. The FiltroCodart
            ' keys of BSCSSATP and BSCSSATC keep the case as typed. A blank value stays a single
            ' space after ToUpper.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroCodart", IIf(oCleGser.strSnncFiltroCodart = "", " ", oCleGser.strSnncFiltroCodart).ToString.ToUpper, " ", "NS.", "...", "...")
            ' The subject text keeps its case. Only FiltroCodart in this section is upper-cased.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroOggetto", IIf(oCleGser.strSnncFiltroOggetto = "", " ", oCleGser.strSnncFiltroOggetto).ToString, " ", "NS.", "...", "...")
            ' Incaricato, responsible and client-responsible operator codes are three separate
            ' numeric keys, each one stored through NTSCStr.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroOpinc", NTSCStr(oCleGser.lSnncFiltroOpinc), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroOpresp", NTSCStr(oCleGser.lSnncFiltroOpresp), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroRespcl", NTSCStr(oCleGser.lSnncFiltroRespcl), " ", "NS.", "...", "...")
            ' The key string is the name the value is saved under, e.g. "FiltroDatchiaini" for the
            ' property ending in DatchiaIni. If a key string changes, a value saved earlier under
            ' the old name is no longer found under the new one.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroDatchiaini", IIf(oCleGser.strSnncFiltroDatchiaIni = "", " ", oCleGser.strSnncFiltroDatchiaIni).ToString, " ", "NS.", "...", "...")
            ' The call date range is saved as two separate bound keys, each with the
            ' blank-to-space rule, so one bound can be empty while the other is set.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroDatchiafin", IIf(oCleGser.strSnncFiltroDatchiaFin = "", " ", oCleGser.strSnncFiltroDatchiaFin).ToString, " ", "NS.", "...", "...")
            ' The FiltroDatchiu flag is stored apart from its two bounds, which are written next
            ' whatever the flag is. This matches how BSCSSATP handles FiltroDataprev.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroDatchiu", NTSCStr(IIf(oCleGser.bSnncFiltroDatchiu, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroDatchiuini", IIf(oCleGser.strSnncFiltroDatchiuIni = "", " ", oCleGser.strSnncFiltroDatchiuIni).ToString, " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroDatchiufin", IIf(oCleGser.strSnncFiltroDatchiuFin = "", " ", oCleGser.strSnncFiltroDatchiuFin).ToString, " ", "NS.", "...", "...")
            ' Paired flags such as FiltroRmaN and FiltroRmaS are separate keys, so any combination
            ' of the two is kept as it was, including both off.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroApcommN", NTSCStr(IIf(oCleGser.bSnncFiltroApcommN, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroApcommS", NTSCStr(IIf(oCleGser.bSnncFiltroApcommS, "-1", "0")), " ", "NS.", "...", "...")
            ' Both bounds of the job-order range are numeric and go through NTSCStr. No
            ' blank-to-space substitution applies to them.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroCommecaini", NTSCStr(oCleGser.lSnncFiltroCommecaIni), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroCommecafin", NTSCStr(oCleGser.lSnncFiltroCommecaFin), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroRmaN", NTSCStr(IIf(oCleGser.bSnncFiltroRmaN, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroRmaS", NTSCStr(IIf(oCleGser.bSnncFiltroRmaS, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroArrmatN", NTSCStr(IIf(oCleGser.bSnncFiltroArrmatN, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroArrmatS", NTSCStr(IIf(oCleGser.bSnncFiltroArrmatS, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroRestmatN", NTSCStr(IIf(oCleGser.bSnncFiltroRestmatN, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroRestmatS", NTSCStr(IIf(oCleGser.bSnncFiltroRestmatS, "-1", "0")), " ", "NS.", "...", "...")
            ' The call-type range bounds come from n-prefixed properties and are saved the same
            ' way as the job-order bounds above.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroCodtchiini", NTSCStr(oCleGser.nSnncFiltroCodtchiIni), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroCodtchifin", NTSCStr(oCleGser.nSnncFiltroCodtchiFin), " ", "NS.", "...", "...")
            ' The exclusion flag is written as "-1"/"0". The four exclusion values that follow are
            ' strings passed through NTSCStr without the blank-to-space rule, so an empty slot is
            ' not turned into a space by this code.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroEsclTchi", NTSCStr(IIf(oCleGser.bSnncFiltroEsclTchi, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroEsclTchi1", NTSCStr(oCleGser.strSnncFiltroEsclTchi1), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroEsclTchi2", NTSCStr(oCleGser.strSnncFiltroEsclTchi2), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroEsclTchi3", NTSCStr(oCleGser.strSnncFiltroEsclTchi3), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "FiltroEsclTchi4", NTSCStr(oCleGser.strSnncFiltroEsclTchi4), " ", "NS.", "...", "...")
            ' Satp filters go under BSCSSATP.
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroCodlead", NTSCStr(oCleGser.lSatpFiltroCodlead), " ", "NS.", "...", "...")
            ' BSCSSATP holds the call code and the job-order code next to the lead code, each one
            ' a numeric key written through NTSCStr.
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroCodchia", NTSCStr(oCleGser.lSatpFiltroCodchia), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroCommeca", NTSCStr(oCleGser.lSatpFiltroCommeca), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroCodtaco", NTSCStr(oCleGser.nSatpFiltroCodtaco), " ", "NS.", "...", "...")
            ' FiltroSelOpinc is a flag stored next to FiltroOpinc. Both keys are written every
            ' time, so the operator code is kept even while the flag is off.
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroSelOpinc", NTSCStr(IIf(oCleGser.bSatpFiltroSelOpinc, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroOpinc", NTSCStr(oCleGser.lSatpFiltroOpinc), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroOggetto", IIf(oCleGser.strSatpFiltroOggetto = "", " ", oCleGser.strSatpFiltroOggetto).ToString, " ", "NS.", "...", "...")
            ' These flags call ToString on the IIf result instead of passing it through NTSCStr.
            ' The stored text is still "-1" or "0".
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroSchedulateN", IIf(oCleGser.bSatpFiltroSchedulateN, "-1", "0").ToString, " ", "NS.", "...", "...")
            ' FiltroSchedulateN and FiltroSchedulateS are an N/S pair, each stored under its own
            ' key.
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroSchedulateS", IIf(oCleGser.bSatpFiltroSchedulateS, "-1", "0").ToString, " ", "NS.", "...", "...")
            ' The on/off flag for the planned date filter is stored apart from its two bounds. The
            ' bounds below are saved even when the flag is off.
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroDataprev", IIf(oCleGser.bSatpFiltroDataprev, "-1", "0").ToString, " ", "NS.", "...", "...")
            ' An empty bound of this range falls back to a single space, unlike the quote dates
            ' further down.
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroDataprevini", IIf(oCleGser.strSatpFiltroDataprevIni = "", " ", oCleGser.strSatpFiltroDataprevIni).ToString, " ", "NS.", "...", "...")
            ' The upper bound of the planned date range follows the same blank-to-space rule as
            ' the lower one.
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroDataprevfin", IIf(oCleGser.strSatpFiltroDataprevFin = "", " ", oCleGser.strSatpFiltroDataprevFin).ToString, " ", "NS.", "...", "...")
            ' In BSCSSATP the Flevas pair uses the letters C and S. BSCSSOFF further down uses N
            ' and S under the same key prefix.
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroFlevasC", NTSCStr(IIf(oCleGser.bSatpFiltroFlevasC, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroFlevasS", NTSCStr(IIf(oCleGser.bSatpFiltroFlevasS, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroCitta", IIf(oCleGser.strSatpFiltroCitta = "", " ", oCleGser.strSatpFiltroCitta).ToString, " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroProv", IIf(oCleGser.strSatpFiltroProv = "", " ", oCleGser.strSatpFiltroProv).ToString, " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroZona", NTSCStr(oCleGser.nSatpFiltroZona), " ", "NS.", "...", "...")
            ' Unlike FiltroCodart in BSCSSNNC, this article code is not passed through ToUpper.
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroCodart", IIf(oCleGser.strSatpFiltroCodart = "", " ", oCleGser.strSatpFiltroCodart).ToString, " ", "NS.", "...", "...")
            ' The problem code and the responsible operator are numeric keys; BSCSSATC saves its
            ' own FiltroCodprob but no FiltroOpresp.
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroCodprob", NTSCStr(oCleGser.lSatpFiltroCodprob), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroOpresp", NTSCStr(oCleGser.lSatpFiltroOpresp), " ", "NS.", "...", "...")
            ' Same twelve status keys as BSCSSNNC, but read from the Satp properties, so the two
            ' lists can keep different status choices.
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusA", NTSCStr(IIf(oCleGser.bSatpFiltroStatusA, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusS", NTSCStr(IIf(oCleGser.bSatpFiltroStatusS, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusO", NTSCStr(IIf(oCleGser.bSatpFiltroStatusO, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusC", NTSCStr(IIf(oCleGser.bSatpFiltroStatusC, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusZ", NTSCStr(IIf(oCleGser.bSatpFiltroStatusZ, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusD", NTSCStr(IIf(oCleGser.bSatpFiltroStatusD, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusE", NTSCStr(IIf(oCleGser.bSatpFiltroStatusE, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusH", NTSCStr(IIf(oCleGser.bSatpFiltroStatusH, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusI", NTSCStr(IIf(oCleGser.bSatpFiltroStatusI, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusQ", NTSCStr(IIf(oCleGser.bSatpFiltroStatusQ, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusR", NTSCStr(IIf(oCleGser.bSatpFiltroStatusR, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "FiltroStatusB", NTSCStr(IIf(oCleGser.bSatpFiltroStatusB, "-1", "0")), " ", "NS.", "...", "...")
            ' Satc filters go under BSCSSATC. Its status letters are saved independently of the
            ' BSCSSATP ones, so each list keeps its own choices.
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroCodattp", NTSCStr(oCleGser.lSatcFiltroCodattp), " ", "NS.", "...", "...")
            ' BSCSSATC starts with FiltroCodattp, a key that BSCSSATP does not have. It then saves
            ' its own lead, call and job-order codes.
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroCodlead", NTSCStr(oCleGser.lSatcFiltroCodlead), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroCodchia", NTSCStr(oCleGser.lSatcFiltroCodchia), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroCommeca", NTSCStr(oCleGser.lSatcFiltroCommeca), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroCodtaco", NTSCStr(oCleGser.nSatcFiltroCodtaco), " ", "NS.", "...", "...")
            ' This section has FiltroOpinc but no FiltroSelOpinc, so its operator filter has no
            ' separate on/off key.
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroOpinc", NTSCStr(oCleGser.lSatcFiltroOpinc), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroOggetto", IIf(oCleGser.strSatcFiltroOggetto = "", " ", oCleGser.strSatcFiltroOggetto).ToString, " ", "NS.", "...", "...")
            ' FiltroSalconC and FiltroSalconS are a C/S pair, each saved as "-1" or "0".
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroSalconC", NTSCStr(IIf(oCleGser.bSatcFiltroSalconC, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroSalconS", NTSCStr(IIf(oCleGser.bSatcFiltroSalconS, "-1", "0")), " ", "NS.", "...", "...")
            ' Like FiltroDataprev in BSCSSATP, this flag uses ToString on the IIf result. Its two
            ' bounds below are written whatever the flag holds.
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroDataesec", IIf(oCleGser.bSatcFiltroDataesec, "-1", "0").ToString, " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroDataesecini", IIf(oCleGser.strSatcFiltroDataesecIni = "", " ", oCleGser.strSatcFiltroDataesecIni).ToString, " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroDataesecfin", IIf(oCleGser.strSatcFiltroDataesecFin = "", " ", oCleGser.strSatcFiltroDataesecFin).ToString, " ", "NS.", "...", "...")
            ' City, province, zone, article and problem filters repeat the BSCSSATP keys under
            ' BSCSSATC, read from the Satc properties.
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroCitta", IIf(oCleGser.strSatcFiltroCitta = "", " ", oCleGser.strSatcFiltroCitta).ToString, " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroProv", IIf(oCleGser.strSatcFiltroProv = "", " ", oCleGser.strSatcFiltroProv).ToString, " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroZona", NTSCStr(oCleGser.nSatcFiltroZona), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroCodart", IIf(oCleGser.strSatcFiltroCodart = "", " ", oCleGser.strSatcFiltroCodart).ToString, " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroCodprob", NTSCStr(oCleGser.lSatcFiltroCodprob), " ", "NS.", "...", "...")
            ' The Satc status letters are the same twelve as in the other two sections, in the
            ' same order.
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusA", NTSCStr(IIf(oCleGser.bSatcFiltroStatusA, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusS", NTSCStr(IIf(oCleGser.bSatcFiltroStatusS, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusO", NTSCStr(IIf(oCleGser.bSatcFiltroStatusO, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusC", NTSCStr(IIf(oCleGser.bSatcFiltroStatusC, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusZ", NTSCStr(IIf(oCleGser.bSatcFiltroStatusZ, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusD", NTSCStr(IIf(oCleGser.bSatcFiltroStatusD, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusE", NTSCStr(IIf(oCleGser.bSatcFiltroStatusE, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusH", NTSCStr(IIf(oCleGser.bSatcFiltroStatusH, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusI", NTSCStr(IIf(oCleGser.bSatcFiltroStatusI, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusQ", NTSCStr(IIf(oCleGser.bSatcFiltroStatusQ, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusR", NTSCStr(IIf(oCleGser.bSatcFiltroStatusR, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroStatusB", NTSCStr(IIf(oCleGser.bSatcFiltroStatusB, "-1", "0")), " ", "NS.", "...", "...")
            ' This pair is written S before N, unlike the other pairs. Each half is its own key,
            ' so the order makes no difference to what is stored.
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroFatturatoS", NTSCStr(IIf(oCleGser.bSatcFiltroFatturatoS, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "FiltroFatturatoN", NTSCStr(IIf(oCleGser.bSatcFiltroFatturatoN, "-1", "0")), " ", "NS.", "...", "...")
            ' Soff filters go under BSCSSOFF.
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroCodlead", NTSCStr(oCleGser.lSoffFiltroCodlead), " ", "NS.", "...", "...")
            ' The opportunity code is numeric and saved through NTSCStr like the lead code above
            ' it.
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroCodoppo", NTSCStr(oCleGser.lSoffFiltroCodoppo), " ", "NS.", "...", "...")
            ' An empty quote date bound is saved as the widest range through IntSetDate:
            ' 01/01/1900 here and 31/12/2099 for the upper bound. The date fields of the other
            ' sections get a single space instead. IIf evaluates every argument, so IntSetDate is
            ' called even when a date is set.
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroDatordini", IIf(oCleGser.strSoffFiltroDatordIni = "", IntSetDate("01/01/1900"), oCleGser.strSoffFiltroDatordIni).ToString, " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroDatordfin", IIf(oCleGser.strSoffFiltroDatordFin = "", IntSetDate("31/12/2099"), oCleGser.strSoffFiltroDatordFin).ToString, " ", "NS.", "...", "...")
            ' FiltroFlevasN and FiltroFlevasS are independent keys, each saved as "-1" or "0".
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroFlevasN", NTSCStr(IIf(oCleGser.bSoffFiltroFlevasN, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroFlevasS", NTSCStr(IIf(oCleGser.bSoffFiltroFlevasS, "-1", "0")), " ", "NS.", "...", "...")
            ' The two agent codes of this section are separate numeric keys, like FiltroAgente and
            ' FiltroAgente2 in BSCSGSER.
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroCodagen", NTSCStr(oCleGser.nSoffFiltroCodagen), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroCodagen2", NTSCStr(oCleGser.nSoffFiltroCodagen2), " ", "NS.", "...", "...")
            ' Same rule as the order dates: an empty expiry range is stored as 01/01/1900 to
            ' 31/12/2099, not as a space.
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroDatscadini", IIf(oCleGser.strSoffFiltroDatscadIni = "", IntSetDate("01/01/1900"), oCleGser.strSoffFiltroDatscadIni).ToString, " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroDatscadfin", IIf(oCleGser.strSoffFiltroDatscadFin = "", IntSetDate("31/12/2099"), oCleGser.strSoffFiltroDatscadFin).ToString, " ", "NS.", "...", "...")
            ' The subject text uses the blank-to-space rule, unlike the date bounds in this same
            ' section.
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroOggetto", IIf(oCleGser.strSoffFiltroOggetto = "", " ", oCleGser.strSoffFiltroOggetto).ToString, " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroOpinc", NTSCStr(oCleGser.lSoffFiltroOpinc), " ", "NS.", "...", "...")
            ' The campaign code is numeric and stored through NTSCStr.
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroCodcamp", NTSCStr(oCleGser.nSoffFiltroCodcamp), " ", "NS.", "...", "...")
            ' The rest of the section is six N/S pairs (Confermato, Rilasciato, Flstam, Abband,
            ' Annull, Chiuso). Every half is a separate "-1"/"0" key.
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroConfermatoN", NTSCStr(IIf(oCleGser.bSoffFiltroConfermatoN, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroConfermatoS", NTSCStr(IIf(oCleGser.bSoffFiltroConfermatoS, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroRilasciatoN", NTSCStr(IIf(oCleGser.bSoffFiltroRilasciatoN, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroRilasciatoS", NTSCStr(IIf(oCleGser.bSoffFiltroRilasciatoS, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroFlstamN", NTSCStr(IIf(oCleGser.bSoffFiltroFlstamN, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroFlstamS", NTSCStr(IIf(oCleGser.bSoffFiltroFlstamS, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroAbbandN", NTSCStr(IIf(oCleGser.bSoffFiltroAbbandN, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroAbbandS", NTSCStr(IIf(oCleGser.bSoffFiltroAbbandS, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroAnnullN", NTSCStr(IIf(oCleGser.bSoffFiltroAnnullN, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroAnnullS", NTSCStr(IIf(oCleGser.bSoffFiltroAnnullS, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroChiusoN", NTSCStr(IIf(oCleGser.bSoffFiltroChiusoN, "-1", "0")), " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "FiltroChiusoS", NTSCStr(IIf(oCleGser.bSoffFiltroChiusoS, "-1", "0")), " ", "NS.", "...", "...")

        Catch ex As Exception
            Dim strMsgLog As String
            ' Errors are only logged here, never raised. One Try wraps every write, so a failure
            ' on one key skips all the keys after it. Keys already written keep their new values,
            ' and the next session can restore a mix of this session's choices and older ones.
            strMsgLog = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

#End Region

End Class
