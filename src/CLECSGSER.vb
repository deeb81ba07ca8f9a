' SKELETON generated from the inventory – to be replaced by the real entity.
Namespace SytaVan

    Public Class CLECSGSER
        Inherits CLE__BASN

        Public bAggiornaOperatoreSuChiamataAttivita As Boolean
        Public bAmm As Boolean
        Public bDaMenuPrincipale As Boolean
        Public bDisabilitaControlloLeadClienti As Boolean
        Public bGestAnaExt As Boolean
        Public bGesttabcont As Boolean
        Public bHeadClickEnabled As Boolean
        Public bIsCrmUser As Boolean
        Public bModTCO As Boolean
        Public bPremutoTastoFiltri As Boolean
        Public bReturnAsOk As Boolean
        Public bSaltaFinestraFiltri As Boolean
        Public bVisMsgBoxWarning As Boolean
        Public lCodorgaOperat As Integer
        Public nCodcageOperat As Integer
        Public strAccmod As String
        Public strAccvis As String
        Public strCodartFatturazioneRicambiInterventi As String
        Public strRegmod As String
        Public strRegvis As String
        Public strVersioneMapPoint As String
        Public strWhereFxax As String
        Public bChicAnnullato As Boolean
        Public dChicOrachiu As Decimal
        Public nChicCodmsos As Integer
        Public strChicDatchiu As String
        Public strChicStatus As String
        Public bSatcAnnullato As Boolean
        Public bSatcFiltroDataesec As Boolean
        Public bSatcFiltroFatturatoN As Boolean
        Public bSatcFiltroFatturatoS As Boolean
        Public bSatcFiltroSalconC As Boolean
        Public bSatcFiltroSalconS As Boolean
        Public bSatcFiltroStatusA As Boolean
        Public bSatcFiltroStatusB As Boolean
        Public bSatcFiltroStatusC As Boolean
        Public bSatcFiltroStatusD As Boolean
        Public bSatcFiltroStatusE As Boolean
        Public bSatcFiltroStatusH As Boolean
        Public bSatcFiltroStatusI As Boolean
        Public bSatcFiltroStatusO As Boolean
        Public bSatcFiltroStatusQ As Boolean
        Public bSatcFiltroStatusR As Boolean
        Public bSatcFiltroStatusS As Boolean
        Public bSatcFiltroStatusZ As Boolean
        Public bSatcOttimistico As Boolean
        Public lSatcCodchia As Integer
        Public lSatcCodlead As Integer
        Public lSatcFiltroCodattp As Integer
        Public lSatcFiltroCodchia As Integer
        Public lSatcFiltroCodlead As Integer
        Public lSatcFiltroCodprob As Integer
        Public lSatcFiltroCommeca As Integer
        Public lSatcFiltroOpinc As Integer
        Public nSatcFiltroCodtaco As Integer
        Public nSatcFiltroZona As Integer
        Public strSatcFiltroCitta As String
        Public strSatcFiltroCodart As String
        Public strSatcFiltroDataesecFin As String
        Public strSatcFiltroDataesecIni As String
        Public strSatcFiltroOggetto As String
        Public strSatcFiltroProv As String
        Public bSatpAnnullato As Boolean
        Public bSatpFiltroDataprev As Boolean
        Public bSatpFiltroFlevasC As Boolean
        Public bSatpFiltroFlevasS As Boolean
        Public bSatpFiltroSchedulateN As Boolean
        Public bSatpFiltroSchedulateS As Boolean
        Public bSatpFiltroSelOpinc As Boolean
        Public bSatpFiltroStatusA As Boolean
        Public bSatpFiltroStatusB As Boolean
        Public bSatpFiltroStatusC As Boolean
        Public bSatpFiltroStatusD As Boolean
        Public bSatpFiltroStatusE As Boolean
        Public bSatpFiltroStatusH As Boolean
        Public bSatpFiltroStatusI As Boolean
        Public bSatpFiltroStatusO As Boolean
        Public bSatpFiltroStatusQ As Boolean
        Public bSatpFiltroStatusR As Boolean
        Public bSatpFiltroStatusS As Boolean
        Public bSatpFiltroStatusZ As Boolean
        Public bSatpOttimistico As Boolean
        Public lSatpCodchia As Integer
        Public lSatpCodlead As Integer
        Public lSatpFiltroCodchia As Integer
        Public lSatpFiltroCodlead As Integer
        Public lSatpFiltroCodprob As Integer
        Public lSatpFiltroCommeca As Integer
        Public lSatpFiltroOpinc As Integer
        Public lSatpFiltroOpresp As Integer
        Public nSatpFiltroCodtaco As Integer
        Public nSatpFiltroZona As Integer
        Public strSatpAttprevcConfermato As String
        Public strSatpFiltroCitta As String
        Public strSatpFiltroCodart As String
        Public strSatpFiltroDataprevFin As String
        Public strSatpFiltroDataprevIni As String
        Public strSatpFiltroOggetto As String
        Public strSatpFiltroProv As String
        Public bSleaAnnullato As Boolean
        Public bSleaFiltroAbilPrivacy As Boolean
        Public bSleaFiltroStatusA As Boolean
        Public bSleaFiltroStatusI As Boolean
        Public bSleaFiltroStatusP As Boolean
        Public bSleaOttimistico As Boolean
        Public lSleaFiltroCodpartn As Integer
        Public lSleaFiltroOpinc As Integer
        Public nSleaFiltroAgente As Integer
        Public nSleaFiltroAgente2 As Integer
        Public nSleaFiltroCateg As Integer
        Public nSleaFiltroCodcana As Integer
        Public nSleaFiltroCodperv As Integer
        Public nSleaFiltroContattato As Integer
        Public nSleaFiltroNonint As Integer
        Public nSleaFiltroTipoLead As Integer
        Public nSleaFiltroZona As Integer
        Public strSleaFiltroCap As String
        Public strSleaFiltroCitta As String
        Public strSleaFiltroDescr1 As String
        Public strSleaFiltroPrivacy As String
        Public strSleaFiltroProv As String
        Public strSleaFiltroSiglaric As String
        Public bSnncAnnullato As Boolean
        Public bSnncFiltroApcommN As Boolean
        Public bSnncFiltroApcommS As Boolean
        Public bSnncFiltroArrmatN As Boolean
        Public bSnncFiltroArrmatS As Boolean
        Public bSnncFiltroAssegnatoN As Boolean
        Public bSnncFiltroAssegnatoS As Boolean
        Public bSnncFiltroDatchiu As Boolean
        Public bSnncFiltroEsclTchi As Boolean
        Public bSnncFiltroPriorA As Boolean
        Public bSnncFiltroPriorB As Boolean
        Public bSnncFiltroPriorN As Boolean
        Public bSnncFiltroRestmatN As Boolean
        Public bSnncFiltroRestmatS As Boolean
        Public bSnncFiltroRmaN As Boolean
        Public bSnncFiltroRmaS As Boolean
        Public bSnncFiltroStatusA As Boolean
        Public bSnncFiltroStatusB As Boolean
        Public bSnncFiltroStatusC As Boolean
        Public bSnncFiltroStatusD As Boolean
        Public bSnncFiltroStatusE As Boolean
        Public bSnncFiltroStatusH As Boolean
        Public bSnncFiltroStatusI As Boolean
        Public bSnncFiltroStatusO As Boolean
        Public bSnncFiltroStatusQ As Boolean
        Public bSnncFiltroStatusR As Boolean
        Public bSnncFiltroStatusS As Boolean
        Public bSnncFiltroStatusZ As Boolean
        Public bSnncOttimistico As Boolean
        Public lSnncCodlead As Integer
        Public lSnncFiltroCodlead As Integer
        Public lSnncFiltroCommecaFin As Integer
        Public lSnncFiltroCommecaIni As Integer
        Public lSnncFiltroOpinc As Integer
        Public lSnncFiltroOpresp As Integer
        Public lSnncFiltroRespcl As Integer
        Public nSnncFiltroCodtchiFin As Integer
        Public nSnncFiltroCodtchiIni As Integer
        Public strSnncFiltroCodart As String
        Public strSnncFiltroDatchiaFin As String
        Public strSnncFiltroDatchiaIni As String
        Public strSnncFiltroDatchiuFin As String
        Public strSnncFiltroDatchiuIni As String
        Public strSnncFiltroEsclTchi1 As String
        Public strSnncFiltroEsclTchi2 As String
        Public strSnncFiltroEsclTchi3 As String
        Public strSnncFiltroEsclTchi4 As String
        Public strSnncFiltroOggetto As String
        Public strSnncTabella As String
        Public bSoffAnnullato As Boolean
        Public bSoffFiltroAbbandN As Boolean
        Public bSoffFiltroAbbandS As Boolean
        Public bSoffFiltroAnnullN As Boolean
        Public bSoffFiltroAnnullS As Boolean
        Public bSoffFiltroChiusoN As Boolean
        Public bSoffFiltroChiusoS As Boolean
        Public bSoffFiltroConfermatoN As Boolean
        Public bSoffFiltroConfermatoS As Boolean
        Public bSoffFiltroFlevasN As Boolean
        Public bSoffFiltroFlevasS As Boolean
        Public bSoffFiltroFlstamN As Boolean
        Public bSoffFiltroFlstamS As Boolean
        Public bSoffFiltroRilasciatoN As Boolean
        Public bSoffFiltroRilasciatoS As Boolean
        Public bSoffOttimistico As Boolean
        Public lSoffCodlead As Integer
        Public lSoffCodoppo As Integer
        Public lSoffFiltroCodlead As Integer
        Public lSoffFiltroCodoppo As Integer
        Public lSoffFiltroOpinc As Integer
        Public nSoffFiltroCodagen As Integer
        Public nSoffFiltroCodagen2 As Integer
        Public nSoffFiltroCodcamp As Integer
        Public strSoffFiltroDatordFin As String
        Public strSoffFiltroDatordIni As String
        Public strSoffFiltroDatscadFin As String
        Public strSoffFiltroDatscadIni As String
        Public strSoffFiltroOggetto As String

        Public Sub AggiornaChiamata(ByVal lCodchia As Integer)
            Throw New NotImplementedException()
        End Sub

        Public Function AggNuma(ByVal strTipo As String, ByVal strSerie As String, ByVal nAnno As Integer, ByVal lNumero As Integer, ByRef strMsg As String) As Integer
            Throw New NotImplementedException()
        End Function

        Public Function ApriDataTableOrganig(ByVal lProgr As Integer, ByRef dttDati As System.Data.DataTable) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Sub AssegnaOperatoreIncaricato(ByVal bVisLead As Boolean, ByVal bConGruppo As Boolean, ByVal lCodlead As Integer, ByVal lCodattp As Integer, ByVal lCodcale As Integer, ByVal strDesTipo As String, ByVal dDurata As Decimal)
            Throw New NotImplementedException()
        End Sub

        Public Sub CancellaChiamate(ByVal strTabella As String, ByVal drDati As System.Data.DataRow())
            Throw New NotImplementedException()
        End Sub

        Public Function CancellaLead(ByVal lCodlead As Integer) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function CancellaOrganig(ByVal lProgr As Integer) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function CF_PIGiaEsistente(ByVal lCodlead As Integer, ByVal strCodice As String, ByVal strTipo As String) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function CheckEsistenzaAttconsc(ByVal lCodlead As Integer) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function CheckEsistenzaAttprevc(ByVal lCodlead As Integer, ByVal lCodchia As Integer, ByVal strFiltro As String) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function CheckEsistenzaChiamate(ByVal lCodlead As Integer) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function CheckEsistenzaOfferte(ByVal lCodlead As Integer, ByVal lCodchia As Integer) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function CheckEsistenzaRicambi(ByVal lCodchia As Integer, ByVal strFlag As String) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function CheckSelezioneAttconsc() As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function CheckSelezioneAttprevc() As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function CheckSelezioneChiamate() As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function CheckSelezioneLeads() As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function CheckSelezioneOfferte() As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function ControllaLeadClienti() As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function DecodificaABICAB(ByVal lAbi As Integer, ByVal lCab As Integer, ByRef strRagSoc As String) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function FrmPianGetAttprevc(ByVal nCodattp As Integer, ByRef dsAttprevc As System.Data.DataSet) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function FrmPianSaveAttprevc(ByVal nCodattp As Integer, ByVal lOpinc As Integer, ByVal strDataprev As String, ByVal dOraprev As Decimal, ByVal dDurata As Decimal, ByVal bConfermato As Boolean, ByVal strNote As String, ByVal lOpinc1 As Integer, ByVal lOpinc2 As Integer, ByVal lOpinc3 As Integer, ByVal lOpinc4 As Integer, ByVal lOpinc5 As Integer, ByVal lOpinc6 As Integer, ByVal lOpinc7 As Integer, ByVal lOpinc8 As Integer) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function GetDataAgenda(ByVal strDitta As String, ByVal strDataIni As String, ByVal strDataFin As String, ByVal strCodOper As String, ByVal bPar1 As Boolean, ByVal bPar2 As Boolean, ByVal bPar3 As Boolean, ByRef dttDati As System.Data.DataTable) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function GetDurataAttprevcd(ByVal nCodattp As Integer) As Decimal
            Throw New NotImplementedException()
        End Function

        Public Sub GetUserAgenda(ByVal strDitta As String, ByRef dttTecnici As System.Data.DataTable)
            Throw New NotImplementedException()
        End Sub

        Public Sub GetUserAgendaNoCRM(ByVal strDitta As String, ByRef dttTecnici As System.Data.DataTable)
            Throw New NotImplementedException()
        End Sub

        Public Sub GetUsersColor(ByVal strElencoUtenti As String, ByRef dttUsersColor As System.Data.DataTable)
            Throw New NotImplementedException()
        End Sub

        Public Function InserisciAggiornaLead(ByVal lCodlead As Integer, ByVal strDescr1 As String, ByVal strDescr2 As String, ByVal strIndir As String, ByVal strCap As String, ByVal strCitta As String, ByVal strProv As String, ByVal strCodfis As String, ByVal strPariva As String, ByVal strTelef As String, ByVal strFaxtlx As String, ByVal strContatt As String, ByVal nZona As Integer, ByVal nCateg As Integer, ByVal nAgente As Integer, ByVal nAgente2 As Integer, ByVal strBanc1 As String, ByVal strBanc2 As String, ByVal lAbi As Integer, ByVal lCab As Integer, ByVal strNote As String, ByVal strNote2 As String, ByVal strStato As String, ByVal strEmail As String, ByVal strWebsite As String, ByVal strUsaem As String, ByVal nCodling As Integer, ByVal strStatus As String, ByVal nCodcana As Integer, ByVal strWebuid As String, ByVal strWebpwd As String, ByVal lConto As Integer, ByVal strSiglaric As String, ByVal strCell As String, ByVal strTitolo As String, ByVal nCodcptr As Integer, ByVal lCodpartn As Integer, ByVal nCodperv As Integer, ByVal nCoddest As Integer, ByVal nClascon As Integer, ByVal nListino As Integer, ByVal strPrivacy As String, ByVal bContattato As Boolean, ByVal bNonint As Boolean, ByVal strAcclead As String, ByVal bNew As Boolean, ByRef dsAnaext As System.Data.DataSet) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function InserisciAggiornaOrganig(ByVal lProgr As Integer, ByVal strTipork As String, ByVal lConto As Integer, ByVal nCoddest As Integer, ByVal strSede As String, ByVal strDivis As String, ByVal strRep As String, ByVal strCodruaz As String, ByVal nCodcont As Integer, ByVal strTelef As String, ByVal strFax As String, ByVal strEmail As String, ByVal strDtiniz As String, ByVal strDtfine As String, ByVal strCell As String, ByVal strDescont As String, ByVal strDescont2 As String, ByVal strTitolo As String, ByVal strIndir As String, ByVal strCap As String, ByVal strCitta As String, ByVal strProv As String, ByVal strStato As String, ByVal strDatnasc As String, ByVal strSesso As String, ByVal lCodlead As Integer, ByVal strMansioni As String, ByVal strUsaem As String, ByVal bNew As Boolean) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function IsLeadDeletable(ByVal lCodlead As Integer, ByRef strDoveUsato As String) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function LegNuma(ByVal strTipo As String, ByVal strSerie As String, ByVal nAnno As Integer) As Integer
            Throw New NotImplementedException()
        End Function

        Public Function RitornaAttprevc(ByVal lCodattp As Integer, ByRef dttAttprevc As System.Data.DataTable) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function RitornaChiamata(ByVal lCodchia As Integer, ByRef dttChiamata As System.Data.DataTable) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function RitornaChiamataDaLead(ByVal lCodchia As Integer, ByVal lCodlead As Integer) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Sub RitornaCodtacoPerInvioEMail()
            Throw New NotImplementedException()
        End Sub

        Public Function RitornaContoDaOrganig(ByVal lCodlead As Integer, ByRef lConto As Integer) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function RitornaCrmop(ByRef dttCrmop As System.Data.DataTable) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function RitornaOrganig(ByVal lProgr As Integer, ByRef dttOrganig As System.Data.DataTable) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function RitornaOrganigDaLead(ByVal lCodlead As Integer, ByRef dttOrganig As System.Data.DataTable) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Sub RitornaSubQueryFiltroLeadVis()
            Throw New NotImplementedException()
        End Sub

        Public Function RitornaUltimaChiamataInserita(ByRef lCodchia As Integer) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function ScriviActLog(ByVal strDescrizione As String, ByVal strTabella As String, ByVal strTipo As String) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function SelezionaAttconsc(ByRef dsDati As System.Data.DataSet) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function SelezionaAttprevc(ByRef dsDati As System.Data.DataSet, Optional strWhereLeads As String = "", Optional bOrdinaPerLead As Boolean = False, Optional bInsoluti As Boolean = False) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function SelezionaChiamate(ByRef dsDati As System.Data.DataSet) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Sub SelezionaElencoChiamate(ByVal strElencoChiamate As String, ByRef dsDati As System.Data.DataSet)
            Throw New NotImplementedException()
        End Sub

        Public Sub SelezionaElencoChiamateAttivita(ByVal strElencoChiamate As String, ByRef dsDati As System.Data.DataSet)
            Throw New NotImplementedException()
        End Sub

        Public Sub SelezionaElencoLeads(ByVal strElencoLeads As String, ByRef dsDati As System.Data.DataSet)
            Throw New NotImplementedException()
        End Sub

        Public Function SelezionaLeads(ByRef dsDati As System.Data.DataSet) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function SelezionaOfferte(ByRef dsDati As System.Data.DataSet) As Boolean
            Throw New NotImplementedException()
        End Function

        Public Function SelezionaOrganig(ByVal lCodlead As Integer, ByVal bNew As Boolean, ByRef dsOrga As System.Data.DataSet, ByRef dsAnaext As System.Data.DataSet) As Boolean
            Throw New NotImplementedException()
        End Function

    End Class

End Namespace
