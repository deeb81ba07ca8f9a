' Entity of the CRM service console (BNCSGSER): the filters the dialogs set, the lists, checks and
' writes the forms ask for. Its SQL is in the data access CLDCSGSER. A failure is told to the form
' through RemoteEvent (TipoEvento "ERROR", Message = the text to show) and the call returns False.
Public Class CLECSGSER
    Inherits CLE__BASN

    ''' <summary>
    ''' Created only by Init, once the data file is known. Every public method below hands its SQL
    ''' to this object. Until Init has returned True it is Nothing, so any call fails inside its Try
    ''' and is reported as an ERROR event.
    ''' </summary>
    Private oCldGser As CLDCSGSER
    ' Activity type recorded for the e-mails sent (RitornaCodtacoPerInvioEMail).
    Private nCodtacoPerInvioEMail As Integer = 0

#Region "Opzioni e stato"

    ''' <summary>
    ''' Public switches set by the menu or the forms. Of this group, the entity itself reads only
    ''' bDisabilitaControlloLeadClienti (in ControllaLeadClienti). The rest are kept here for the
    ''' forms.
    ''' </summary>
    Public bAggiornaOperatoreSuChiamataAttivita As Boolean = False
    Public bDaMenuPrincipale As Boolean = True
    Public bDisabilitaControlloLeadClienti As Boolean = False
    Public bGestAnaExt As Boolean = False
    Public bGesttabcont As Boolean = False
    Public bHeadClickEnabled As Boolean = True
    Public bModTCO As Boolean = False
    Public bPremutoTastoFiltri As Boolean = False
    Public bReturnAsOk As Boolean = False
    Public bSaltaFinestraFiltri As Boolean = False
    Public bVisMsgBoxWarning As Boolean = True
    Public strCodartFatturazioneRicambiInterventi As String = "D"
    Public strVersioneMapPoint As String = "I"
    ' Operator of the logged-in user (ORGANIG og_progr) and its agent.
    Public lCodorgaOperat As Integer = 0
    Public nCodcageOperat As Integer = 0
    ' CRM rights of the logged-in user (filled by the menu's IsCrmUser).
    Public bIsCrmUser As Boolean = False
    ''' <summary>
    ''' RitornaSubQueryFiltroLeadVis reads bAmm together with bIsCrmUser. The lead visibility filter
    ''' is active only for a CRM user who is not an administrator.
    ''' </summary>
    Public bAmm As Boolean = False
    ''' <summary>
    ''' Only the value "P", after trimming and ignoring case, restricts the lead lists to the user's
    ''' own operator. Any other value, including "", leaves them unrestricted by operator.
    ''' </summary>
    Public strAccvis As String = ""
    Public strAccmod As String = ""
    ''' <summary>
    ''' A list of zone codes that RitornaSubQueryFiltroLeadVis parses with CLDCSGSER.CodiciDaElenco
    ''' before passing it to the data access.
    ''' </summary>
    Public strRegvis As String = ""
    Public strRegmod As String = ""

#End Region

#Region "Filtro leads (FRMCSSLEA)"

    ''' <summary>
    ''' The lead filter dialog's settings live here as public fields. SelezionaLeads and
    ''' CheckSelezioneLeads hand the whole entity (Me) to CLDCSGSER, not single values. So a dialog
    ''' must set these fields before calling either method.
    ''' </summary>
    Public bSleaAnnullato As Boolean = False
    Public bSleaOttimistico As Boolean = False
    ''' <summary>
    ''' One flag per status letter, all True by default.
    ''' </summary>
    Public bSleaFiltroStatusA As Boolean = True
    Public bSleaFiltroStatusI As Boolean = True
    Public bSleaFiltroStatusP As Boolean = True
    ' 0 = contacted, 1 = not contacted, 2 = both.
    Public nSleaFiltroContattato As Integer = 2
    ' 0 = interested, 1 = not interested, 2 = both.
    Public nSleaFiltroNonint As Integer = 2
    ' 0 = customers/leads, 1 = destinations, 2 = both.
    Public nSleaFiltroTipoLead As Integer = 0
    Public strSleaFiltroDescr1 As String = ""
    Public strSleaFiltroSiglaric As String = ""
    Public nSleaFiltroCodcana As Integer = 0
    Public nSleaFiltroAgente As Integer = 0
    Public nSleaFiltroAgente2 As Integer = 0
    Public strSleaFiltroCitta As String = ""
    Public strSleaFiltroProv As String = ""
    Public strSleaFiltroCap As String = ""
    Public nSleaFiltroZona As Integer = 0
    Public nSleaFiltroCateg As Integer = 0
    Public lSleaFiltroCodpartn As Integer = 0
    Public nSleaFiltroCodperv As Integer = 0
    Public lSleaFiltroOpinc As Integer = 0
    Public bSleaFiltroAbilPrivacy As Boolean = False
    ''' <summary>
    ''' The default is a single blank, not an empty string. It goes with bSleaFiltroAbilPrivacy,
    ''' which is off by default.
    ''' </summary>
    Public strSleaFiltroPrivacy As String = " "
    ' Leads picked in the leads zoom: "le_codlead IN (n, …)", or "".
    Public strWhereFxax As String = ""

#End Region

#Region "Filtro chiamate (FRMCSSNNC)"

    ' "CHIAMATA" = calls, "CHIAMATA_1" = calls with their planned activities.
    Public strSnncTabella As String = "CHIAMATA"
    ''' <summary>
    ''' The call filter settings reach the data access through Me in SelezionaChiamate and
    ''' CheckSelezioneChiamate. strSnncTabella above is the only field of this region that the
    ''' entity reads itself.
    ''' </summary>
    Public bSnncAnnullato As Boolean = False
    Public bSnncOttimistico As Boolean = False
    ''' <summary>
    ''' One flag per status letter, all True by default. The same twelve letters recur in the
    ''' planned and executed activity filters.
    ''' </summary>
    Public bSnncFiltroStatusA As Boolean = True
    Public bSnncFiltroStatusS As Boolean = True
    Public bSnncFiltroStatusO As Boolean = True
    Public bSnncFiltroStatusC As Boolean = True
    Public bSnncFiltroStatusZ As Boolean = True
    Public bSnncFiltroStatusD As Boolean = True
    Public bSnncFiltroStatusE As Boolean = True
    Public bSnncFiltroStatusH As Boolean = True
    Public bSnncFiltroStatusI As Boolean = True
    Public bSnncFiltroStatusQ As Boolean = True
    Public bSnncFiltroStatusR As Boolean = True
    Public bSnncFiltroStatusB As Boolean = True
    Public bSnncFiltroPriorA As Boolean = True
    Public bSnncFiltroPriorN As Boolean = True
    Public bSnncFiltroPriorB As Boolean = True
    ''' <summary>
    ''' The N/S flag pairs below all start True.
    ''' </summary>
    Public bSnncFiltroAssegnatoN As Boolean = True
    Public bSnncFiltroAssegnatoS As Boolean = True
    Public bSnncFiltroRmaN As Boolean = True
    Public bSnncFiltroRmaS As Boolean = True
    Public bSnncFiltroArrmatN As Boolean = True
    Public bSnncFiltroArrmatS As Boolean = True
    Public bSnncFiltroRestmatN As Boolean = True
    Public bSnncFiltroRestmatS As Boolean = True
    Public bSnncFiltroApcommN As Boolean = True
    Public bSnncFiltroApcommS As Boolean = True
    ''' <summary>
    ''' Start and end of a numeric range. The defaults 0 and 999999999 give the widest range, so an
    ''' untouched dialog does not narrow it.
    ''' </summary>
    Public lSnncFiltroCommecaIni As Integer = 0
    Public lSnncFiltroCommecaFin As Integer = 999999999
    Public lSnncCodlead As Integer = 0
    Public lSnncFiltroCodlead As Integer = 0
    Public strSnncFiltroCodart As String = ""
    Public strSnncFiltroOggetto As String = ""
    Public lSnncFiltroOpinc As Integer = 0
    Public lSnncFiltroOpresp As Integer = 0
    Public lSnncFiltroRespcl As Integer = 0
    ''' <summary>
    ''' Stored as text in the short date format of the culture that is current when the entity is
    ''' built. Any later parsing of these strings must use the same culture.
    ''' </summary>
    Public strSnncFiltroDatchiaIni As String = New Date(1900, 1, 1).ToShortDateString
    Public strSnncFiltroDatchiaFin As String = New Date(2099, 12, 31).ToShortDateString
    ''' <summary>
    ''' The closing date bounds start empty, and the flag that enables them starts off.
    ''' </summary>
    Public bSnncFiltroDatchiu As Boolean = False
    Public strSnncFiltroDatchiuIni As String = ""
    Public strSnncFiltroDatchiuFin As String = ""
    ''' <summary>
    ''' Type code range, 0 to 9999 by default.
    ''' </summary>
    Public nSnncFiltroCodtchiIni As Integer = 0
    Public nSnncFiltroCodtchiFin As Integer = 9999
    ''' <summary>
    ''' Four excluded type codes held as text, "0" by default. The enabling flag starts off.
    ''' </summary>
    Public bSnncFiltroEsclTchi As Boolean = False
    Public strSnncFiltroEsclTchi1 As String = "0"
    Public strSnncFiltroEsclTchi2 As String = "0"
    Public strSnncFiltroEsclTchi3 As String = "0"
    Public strSnncFiltroEsclTchi4 As String = "0"

#End Region

#Region "Filtro attività da svolgere (FRMCSSATP)"

    ''' <summary>
    ''' The planned activity filter, read by the data access through Me in both SelezionaAttprevc
    ''' overloads and in CheckSelezioneAttprevc.
    ''' </summary>
    Public bSatpAnnullato As Boolean = False
    Public bSatpOttimistico As Boolean = False
    Public lSatpCodlead As Integer = 0
    Public lSatpCodchia As Integer = 0
    Public lSatpFiltroCodlead As Integer = 0
    Public lSatpFiltroCodchia As Integer = 0
    Public lSatpFiltroCommeca As Integer = 0
    Public nSatpFiltroCodtaco As Integer = 0
    Public bSatpFiltroSelOpinc As Boolean = False
    Public lSatpFiltroOpinc As Integer = 0
    Public strSatpFiltroOggetto As String = ""
    Public bSatpFiltroSchedulateN As Boolean = True
    Public bSatpFiltroSchedulateS As Boolean = True
    ''' <summary>
    ''' The planned date bounds start empty, and bSatpFiltroDataprev, which enables them, starts
    ''' off.
    ''' </summary>
    Public bSatpFiltroDataprev As Boolean = False
    Public strSatpFiltroDataprevIni As String = ""
    Public strSatpFiltroDataprevFin As String = ""
    Public bSatpFiltroFlevasC As Boolean = True
    Public bSatpFiltroFlevasS As Boolean = True
    Public strSatpFiltroCitta As String = ""
    Public strSatpFiltroProv As String = ""
    Public nSatpFiltroZona As Integer = 0
    Public strSatpFiltroCodart As String = ""
    Public lSatpFiltroCodprob As Integer = 0
    Public lSatpFiltroOpresp As Integer = 0
    Public bSatpFiltroStatusA As Boolean = True
    Public bSatpFiltroStatusS As Boolean = True
    Public bSatpFiltroStatusO As Boolean = True
    Public bSatpFiltroStatusC As Boolean = True
    Public bSatpFiltroStatusZ As Boolean = True
    Public bSatpFiltroStatusD As Boolean = True
    Public bSatpFiltroStatusE As Boolean = True
    Public bSatpFiltroStatusH As Boolean = True
    Public bSatpFiltroStatusI As Boolean = True
    Public bSatpFiltroStatusQ As Boolean = True
    Public bSatpFiltroStatusR As Boolean = True
    Public bSatpFiltroStatusB As Boolean = True
    ' E = both, S = confirmed, N = not confirmed.
    Public strSatpAttprevcConfermato As String = "E"

#End Region

#Region "Filtro attività eseguite (FRMCSSATC)"

    ''' <summary>
    ''' The executed activity filter, read through Me by SelezionaAttconsc and
    ''' CheckSelezioneAttconsc.
    ''' </summary>
    Public bSatcAnnullato As Boolean = False
    Public bSatcOttimistico As Boolean = False
    Public lSatcCodlead As Integer = 0
    Public lSatcCodchia As Integer = 0
    Public lSatcFiltroCodattp As Integer = 0
    Public lSatcFiltroCodlead As Integer = 0
    Public lSatcFiltroCodchia As Integer = 0
    Public lSatcFiltroCommeca As Integer = 0
    Public nSatcFiltroCodtaco As Integer = 0
    Public lSatcFiltroOpinc As Integer = 0
    Public strSatcFiltroOggetto As String = ""
    Public bSatcFiltroSalconC As Boolean = True
    Public bSatcFiltroSalconS As Boolean = True
    ''' <summary>
    ''' The execution date bounds start empty, with their enabling flag off.
    ''' </summary>
    Public bSatcFiltroDataesec As Boolean = False
    Public strSatcFiltroDataesecIni As String = ""
    Public strSatcFiltroDataesecFin As String = ""
    Public strSatcFiltroCitta As String = ""
    Public strSatcFiltroProv As String = ""
    Public nSatcFiltroZona As Integer = 0
    Public strSatcFiltroCodart As String = ""
    Public lSatcFiltroCodprob As Integer = 0
    Public bSatcFiltroStatusA As Boolean = True
    Public bSatcFiltroStatusS As Boolean = True
    Public bSatcFiltroStatusO As Boolean = True
    Public bSatcFiltroStatusC As Boolean = True
    Public bSatcFiltroStatusZ As Boolean = True
    Public bSatcFiltroStatusD As Boolean = True
    Public bSatcFiltroStatusE As Boolean = True
    Public bSatcFiltroStatusH As Boolean = True
    Public bSatcFiltroStatusI As Boolean = True
    Public bSatcFiltroStatusQ As Boolean = True
    Public bSatcFiltroStatusR As Boolean = True
    Public bSatcFiltroStatusB As Boolean = True
    Public bSatcFiltroFatturatoS As Boolean = True
    Public bSatcFiltroFatturatoN As Boolean = True

#End Region

#Region "Filtro offerte (FRMCSSOFF)"

    ''' <summary>
    ''' The offer filter, read through Me by SelezionaOfferte and CheckSelezioneOfferte.
    ''' </summary>
    Public bSoffAnnullato As Boolean = False
    Public bSoffOttimistico As Boolean = False
    Public lSoffCodlead As Integer = 0
    Public lSoffCodoppo As Integer = 0
    Public lSoffFiltroCodlead As Integer = 0
    Public lSoffFiltroCodoppo As Integer = 0
    ''' <summary>
    ''' Same 1900–2099 text defaults, in the construction-time culture, as the call date range.
    ''' </summary>
    Public strSoffFiltroDatordIni As String = New Date(1900, 1, 1).ToShortDateString
    Public strSoffFiltroDatordFin As String = New Date(2099, 12, 31).ToShortDateString
    Public strSoffFiltroDatscadIni As String = New Date(1900, 1, 1).ToShortDateString
    Public strSoffFiltroDatscadFin As String = New Date(2099, 12, 31).ToShortDateString
    Public lSoffFiltroOpinc As Integer = 0
    Public nSoffFiltroCodagen As Integer = 0
    Public nSoffFiltroCodagen2 As Integer = 0
    Public strSoffFiltroOggetto As String = ""
    Public nSoffFiltroCodcamp As Integer = 0
    Public bSoffFiltroFlevasN As Boolean = True
    Public bSoffFiltroFlevasS As Boolean = True
    Public bSoffFiltroConfermatoN As Boolean = True
    Public bSoffFiltroConfermatoS As Boolean = True
    Public bSoffFiltroRilasciatoN As Boolean = True
    Public bSoffFiltroRilasciatoS As Boolean = True
    Public bSoffFiltroFlstamN As Boolean = True
    Public bSoffFiltroFlstamS As Boolean = True
    Public bSoffFiltroAbbandN As Boolean = True
    Public bSoffFiltroAbbandS As Boolean = True
    Public bSoffFiltroAnnullN As Boolean = True
    Public bSoffFiltroAnnullS As Boolean = True
    Public bSoffFiltroChiusoN As Boolean = True
    Public bSoffFiltroChiusoS As Boolean = True

#End Region

#Region "Chiusura chiamata (FRMCSCHIC)"

    ''' <summary>
    ''' The closing dialog writes these fields, and AggiornaChiamata reads them. Set them before
    ''' calling it.
    ''' </summary>
    Public bChicAnnullato As Boolean = False
    ' "C" = closed with success, "Z" = closed/not repaired.
    Public strChicStatus As String = ""
    Public nChicCodmsos As Integer = 0
    ''' <summary>
    ''' When left empty, DataONull turns it into Nothing, so the call is written with no closing
    ''' date.
    ''' </summary>
    Public strChicDatchiu As String = ""
    ' Closing time in hours and hundredths.
    Public dChicOrachiu As Decimal = 0

#End Region

#Region "Init e funzioni di servizio"

    ''' <summary>
    ''' The base Init runs first, and its failure is returned as is. oApp is read only after it has
    ''' succeeded. A blank data file stops here with a message, leaving oCldGser Nothing.
    ''' </summary>
    Public Overrides Function Init(ByRef App As CLE__APP, ByRef oScriptEngine As Object, ByRef oCleLbmenu As Object, ByVal strPar As String, ByVal bRemot As Boolean, ByVal strRemoteServer As String, ByVal strRemotePort As String) As Boolean
        If Not MyBase.Init(App, oScriptEngine, oCleLbmenu, strPar, bRemot, strRemoteServer, strRemotePort) Then Return False
        If NTSCStr(oApp.DbFile).Trim = "" Then
            Segnala(oApp.Tr(Me, 134100000000000001, "Archivio dati del programma non indicato."))
            Return False
        End If
        oCldGser = New CLDCSGSER(oApp.DbFile)
        Return True
    End Function

    ' Tells the form about a failure: logged, then sent through RemoteEvent.
    Private Sub GestisciErrore(ByVal ex As Exception)
        ' The text returned by GestError is the message the form receives.
        Dim strErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, False)
        ThrowRemoteEvent(New NTSEventArgs("ERROR", strErr))
    End Sub

    ''' <summary>
    ''' Uses the same "ERROR" event type as GestisciErrore but does not go through GestError. A form
    ''' therefore sees validation messages and exceptions alike.
    ''' </summary>
    Private Sub Segnala(ByVal strMsg As String)
        ThrowRemoteEvent(New NTSEventArgs("ERROR", strMsg))
    End Sub

    ' Puts dttDati into the DataSet (created when Nothing) under the name strNome, in place of the old one.
    Private Shared Sub AssegnaTabella(ByRef dsDati As DataSet, ByVal dttDati As DataTable, ByVal strNome As String)
        If dsDati Is Nothing Then dsDati = New DataSet
        If dsDati.Tables.Contains(strNome) Then dsDati.Tables.Remove(strNome)
        ' The name is set before Add, so the table enters the collection under strNome.
        dttDati.TableName = strNome
        dsDati.Tables.Add(dttDati)
    End Sub

    ' Date columns shown as text in the contacts editor and grid: the short date, "" when none.
    Private Shared Sub DateInTesto(ByVal dttDati As DataTable, ByVal ParamArray strColonne() As String)
        For Each strColonna As String In strColonne
            If Not dttDati.Columns.Contains(strColonna) Then Continue For
            Dim nPos As Integer = dttDati.Columns(strColonna).Ordinal
            Dim dcTesto As DataColumn = dttDati.Columns.Add(strColonna & "_testo", GetType(String))
            For Each dtr As DataRow In dttDati.Rows
                dtr(dcTesto) = If(dtr(strColonna) Is DBNull.Value, "", NTSCDate(dtr(strColonna)).ToShortDateString)
            Next
            ' The original must be removed before the rename, because column names must be unique
            ' within the table.
            dttDati.Columns.Remove(strColonna)
            dcTesto.ColumnName = strColonna
            dcTesto.SetOrdinal(nPos)
        Next
        ' Filling the text columns marks every row Modified. AcceptChanges resets them to
        ' Unchanged, so a later GetChanges does not report rows the user never touched.
        dttDati.AcceptChanges()
    End Sub

    ' A date typed in a form; Nothing (NULL) when empty.
    Private Shared Function DataONull(ByVal strData As String) As Object
        If NTSCStr(strData).Trim = "" Then Return Nothing
        Return NTSCDate(strData).Date
    End Function

    ' Duration of a planned activity in hours and hundredths (its detail rows hold hh.mm).
    Private Function DurataOre100(ByVal nCodattp As Integer) As Decimal
        Dim dTot As Decimal = 0
        For Each dtr As DataRow In oCldGser.RitornaAttprevcd(nCodattp).Rows
            dTot += ConvOra60Ora100(NTSCDec(dtr!apd_quant), oApp.NDecSuTempiDiba)
        Next
        Return dTot
    End Function

#End Region

#Region "Liste"

    ''' <summary>
    ''' Returns True even when the filter matches no rows. False means only that an exception was
    ''' reported. The rows are in table "DATI" of dsDati.
    ''' </summary>
    Public Function SelezionaLeads(ByRef dsDati As DataSet) As Boolean
        Try
            AssegnaTabella(dsDati, oCldGser.SelezionaLeads(Me), "DATI")
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A Sub, so a failure is visible only through the ERROR event. If the read throws, dsDati
    ''' keeps whatever it held before.
    ''' </summary>
    Public Sub SelezionaElencoLeads(ByVal strElencoLeads As String, ByRef dsDati As DataSet)
        Try
            AssegnaTabella(dsDati, oCldGser.SelezionaElencoLeads(CLDCSGSER.CodiciDaElenco(strElencoLeads)), "DATI")
        Catch ex As Exception
            GestisciErrore(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The table choice is compared trimmed and upper-cased. For example, "chiamata_1 " selects
    ''' calls with their activities, and any other value selects plain calls.
    ''' </summary>
    Public Function SelezionaChiamate(ByRef dsDati As DataSet) As Boolean
        Try
            AssegnaTabella(dsDati, oCldGser.SelezionaChiamate(Me, NTSCStr(strSnncTabella).Trim.ToUpper = "CHIAMATA_1"), "DATI")
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same query as SelezionaElencoChiamateAttivita, with the activities flag False.
    ''' </summary>
    Public Sub SelezionaElencoChiamate(ByVal strElencoChiamate As String, ByRef dsDati As DataSet)
        Try
            AssegnaTabella(dsDati, oCldGser.SelezionaElencoChiamate(CLDCSGSER.CodiciDaElenco(strElencoChiamate), False), "DATI")
        Catch ex As Exception
            GestisciErrore(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as SelezionaElencoChiamate, but passes True, so the listed calls come with their
    ''' planned activities.
    ''' </summary>
    Public Sub SelezionaElencoChiamateAttivita(ByVal strElencoChiamate As String, ByRef dsDati As DataSet)
        Try
            AssegnaTabella(dsDati, oCldGser.SelezionaElencoChiamate(CLDCSGSER.CodiciDaElenco(strElencoChiamate), True), "DATI")
        Catch ex As Exception
            GestisciErrore(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The list of planned activities by the filter fields only. False only on an exception.
    ''' </summary>
    Public Function SelezionaAttprevc(ByRef dsDati As DataSet) As Boolean
        Try
            AssegnaTabella(dsDati, oCldGser.SelezionaAttprevc(Me), "DATI")
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ''' <summary>The planned activities for the map: the filter of the list, only the leads picked in the
    ''' leads zoom (strWhereLeads "le_codlead IN (…)", "" = all), and the highlight of the leads whose
    ''' customer has open orders (xx_ord) or unpaid items (xx_inso).</summary>
    Public Function SelezionaAttprevc(ByRef dsDati As DataSet, ByVal strWhereLeads As String, ByVal bLeadConOrdini As Boolean, ByVal bLeadConInsoluti As Boolean) As Boolean
        ' Nothing, not an empty list, is what tells the data access to keep every lead. It is used
        ' when strWhereLeads is blank or whitespace.
        Try
            Dim lLeads As List(Of Integer) = Nothing
            If NTSCStr(strWhereLeads).Trim <> "" Then lLeads = CLDCSGSER.CodiciDaElenco(strWhereLeads)
            AssegnaTabella(dsDati, oCldGser.SelezionaAttprevcMappa(Me, lLeads, bLeadConOrdini, bLeadConInsoluti), "DATI")
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Executed activities by the filter fields. An empty result still returns True.
    ''' </summary>
    Public Function SelezionaAttconsc(ByRef dsDati As DataSet) As Boolean
        Try
            AssegnaTabella(dsDati, oCldGser.SelezionaAttconsc(Me), "DATI")
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Offers by the filter fields. An empty result still returns True.
    ''' </summary>
    Public Function SelezionaOfferte(ByRef dsDati As DataSet) As Boolean
        Try
            AssegnaTabella(dsDati, oCldGser.SelezionaOfferte(Me), "DATI")
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ''' <summary>The contacts of a lead (table ORGANIG) and its extra fields (table ANAEXT).</summary>
    Public Function SelezionaOrganig(ByVal lCodlead As Integer, ByVal bNew As Boolean, ByRef dsOrga As DataSet, ByRef dsAnaext As DataSet) As Boolean
        ' The dates are turned into text before the table enters dsOrga, so the editor binds to
        ' String columns. The two DataSets are filled one after the other. If reading ANAEXT
        ' throws, dsOrga has already been replaced, yet the method returns False.
        Try
            Dim dttOrga As DataTable = oCldGser.SelezionaOrganig(lCodlead)
            DateInTesto(dttOrga, "og_datnasc", "og_dtiniz", "og_dtfine")
            AssegnaTabella(dsOrga, dttOrga, "ORGANIG")
            AssegnaTabella(dsAnaext, oCldGser.RitornaAnaext(lCodlead), "ANAEXT")
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

#End Region

#Region "Controlli di selezione ed esistenza"

    ''' <summary>
    ''' False means either that the data access said no or that an exception was reported. Only the
    ''' ERROR event tells the two apart. The same holds for every check in this region.
    ''' </summary>
    Public Function CheckSelezioneLeads() As Boolean
        Try
            Return oCldGser.CheckSelezioneLeads(Me)
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The result of the data access for the call filter held in the fields of this entity.
    ''' </summary>
    Public Function CheckSelezioneChiamate() As Boolean
        Try
            Return oCldGser.CheckSelezioneChiamate(Me)
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    Public Function CheckSelezioneAttprevc() As Boolean
        Try
            Return oCldGser.CheckSelezioneAttprevc(Me)
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    Public Function CheckSelezioneAttconsc() As Boolean
        Try
            Return oCldGser.CheckSelezioneAttconsc(Me)
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    Public Function CheckSelezioneOfferte() As Boolean
        Try
            Return oCldGser.CheckSelezioneOfferte(Me)
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' Lead code 0 = any lead.
    Public Function CheckEsistenzaChiamate(ByVal lCodlead As Integer) As Boolean
        Try
            Return oCldGser.CheckEsistenzaChiamate(lCodlead)
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' Codes 0 = any; strFlevas "C" = only the ones not done, "" = all.
    Public Function CheckEsistenzaAttprevc(ByVal lCodlead As Integer, ByVal lCodchia As Integer, ByVal strFlevas As String) As Boolean
        Try
            Return oCldGser.CheckEsistenzaAttprevc(lCodlead, lCodchia, strFlevas)
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    Public Function CheckEsistenzaAttconsc(ByVal lCodlead As Integer) As Boolean
        Try
            Return oCldGser.CheckEsistenzaAttconsc(lCodlead)
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the data access answer unchanged, or False after an exception.
    ''' </summary>
    Public Function CheckEsistenzaOfferte(ByVal lCodlead As Integer, ByVal lCodchia As Integer) As Boolean
        Try
            Return oCldGser.CheckEsistenzaOfferte(lCodlead, lCodchia)
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' Spare parts of the call; strFlag "N" = the ones not yet unloaded.
    Public Function CheckEsistenzaRicambi(ByVal lCodchia As Integer, ByVal strFlag As String) As Boolean
        Try
            Return oCldGser.CheckEsistenzaRicambi(lCodchia, strFlag)
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

#End Region

#Region "Lettura record"

    ''' <summary>
    ''' dttChiamata is replaced even when the call does not exist, in which case it is an empty
    ''' table and the result is False. If the read throws, it keeps its previous value.
    ''' </summary>
    Public Function RitornaChiamata(ByVal lCodchia As Integer, ByRef dttChiamata As DataTable) As Boolean
        Try
            dttChiamata = oCldGser.RitornaChiamata(lCodchia)
            Return dttChiamata.Rows.Count > 0
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the data access answer unchanged, or False after an exception.
    ''' </summary>
    Public Function RitornaChiamataDaLead(ByVal lCodchia As Integer, ByVal lCodlead As Integer) As Boolean
        Try
            Return oCldGser.RitornaChiamataDaLead(lCodchia, lCodlead)
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' The call with the highest code, the last one inserted.
    Public Function RitornaUltimaChiamataInserita(ByRef lCodchia As Integer) As Boolean
        ' A result of 0 from the data access means there are no calls. In that case lCodchia is
        ' left untouched and False is returned, so callers must check the result before using it.
        Try
            Dim lUltima As Integer = oCldGser.RitornaUltimaChiamata()
            If lUltima = 0 Then Return False
            lCodchia = lUltima
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True only when the planned activity exists. The table is replaced either way, unless the
    ''' read throws.
    ''' </summary>
    Public Function RitornaAttprevc(ByVal lCodattp As Integer, ByRef dttAttprevc As DataTable) As Boolean
        Try
            dttAttprevc = oCldGser.RitornaAttprevc(lCodattp)
            Return dttAttprevc.Rows.Count > 0
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True only when the contact exists. dttOrganig is replaced even when empty.
    ''' </summary>
    Public Function RitornaOrganig(ByVal lProgr As Integer, ByRef dttOrganig As DataTable) As Boolean
        Try
            dttOrganig = oCldGser.RitornaOrganig(lProgr)
            Return dttOrganig.Rows.Count > 0
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' The contacts of a lead, with the description of their role (tb_desruaz).
    Public Function RitornaOrganigDaLead(ByVal lCodlead As Integer, ByRef dttOrganig As DataTable) As Boolean
        ' True when the lead has at least one contact.
        Try
            dttOrganig = oCldGser.RitornaOrganigDaLead(lCodlead)
            Return dttOrganig.Rows.Count > 0
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' One contact with the personal data of its resource (tb_ columns); dates as text.
    Public Function ApriDataTableOrganig(ByVal lProgr As Integer, ByRef dttDati As DataTable) As Boolean
        ' Here tb_datnasc is converted to text as well as the three og_ dates, since this read
        ' joins the resource's own data.
        Try
            dttDati = oCldGser.ApriDataTableOrganig(lProgr)
            DateInTesto(dttDati, "og_dtiniz", "og_dtfine", "og_datnasc", "tb_datnasc")
            Return dttDati.Rows.Count > 0
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' The customer account of a lead as its contacts carry it.
    Public Function RitornaContoDaOrganig(ByVal lCodlead As Integer, ByRef lConto As Integer) As Boolean
        ' A 0 from the data access counts as no account. lConto is then left unchanged and False
        ' is returned.
        Try
            Dim lContoOrga As Integer = oCldGser.RitornaContoDaOrganig(lCodlead)
            If lContoOrga = 0 Then Return False
            lConto = lContoOrga
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' The CRM rights of the logged-in user.
    Public Function RitornaCrmop(ByRef dttCrmop As DataTable) As Boolean
        ' Looked up by the login name of oApp.User. True only when a row exists.
        Try
            dttCrmop = oCldGser.RitornaCrmop(oApp.User.Nome)
            Return dttCrmop.Rows.Count > 0
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Stores the code in a private field instead of returning it. After a failure the field keeps
    ''' its previous value, 0 at first.
    ''' </summary>
    Public Sub RitornaCodtacoPerInvioEMail()
        Try
            nCodtacoPerInvioEMail = oCldGser.RitornaCodtacoPerInvioEMail()
        Catch ex As Exception
            GestisciErrore(ex)
        End Try
    End Sub

    ''' <summary>Which leads the lists show to the logged-in user: every lead for a non-CRM user or a CRM
    ''' administrator; otherwise, with cop_accvis "P" only the leads of the user's own operator
    ''' (le_opinc = lCodorgaOperat), and with regions in cop_regvis (zone codes, ";"-separated) only the
    ''' leads of those zones.</summary>
    Public Sub RitornaSubQueryFiltroLeadVis()
        ' The data access receives the on/off flag even when the filter is inactive. Example: a
        ' CRM user who is not an administrator, with cop_accvis " p " and regions "3;7", gives
        ' active = True, own-operator = True, and the zone list parsed from "3;7".
        Try
            Dim bAttivo As Boolean = bIsCrmUser AndAlso Not bAmm
            oCldGser.ImpostaFiltroLeadVis(bAttivo, NTSCStr(strAccvis).Trim.ToUpper = "P", lCodorgaOperat, CLDCSGSER.CodiciDaElenco(strRegvis))
        Catch ex As Exception
            GestisciErrore(ex)
        End Try
    End Sub

#End Region

#Region "Pianificazione, agenda e mappa"

    ''' <summary>
    ''' Header and detail rows go into one DataSet as ATTPREVC and ATTPREVCD. A missing activity
    ''' still returns True, with both tables empty.
    ''' </summary>
    Public Function FrmPianGetAttprevc(ByVal nCodattp As Integer, ByRef dsAttprevc As DataSet) As Boolean
        Try
            AssegnaTabella(dsAttprevc, oCldGser.RitornaAttprevc(nCodattp), "ATTPREVC")
            AssegnaTabella(dsAttprevc, oCldGser.RitornaAttprevcd(nCodattp), "ATTPREVCD")
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ''' <summary>Saves the planning of an activity: operators, date, time (hh.mm), confirmation, notes and
    ''' the duration (hh.mm, on its first detail row).</summary>
    Public Function FrmPianSaveAttprevc(ByVal nCodattp As Integer, ByVal lOpinc As Integer, ByVal strDataprev As String, ByVal dOraprev As Decimal, ByVal dDurata As Decimal, ByVal bConfermato As Boolean, ByVal strNote As String, ByVal lOpinc1 As Integer, ByVal lOpinc2 As Integer, ByVal lOpinc3 As Integer, ByVal lOpinc4 As Integer, ByVal lOpinc5 As Integer, ByVal lOpinc6 As Integer, ByVal lOpinc7 As Integer, ByVal lOpinc8 As Integer) As Boolean
        Try
            ' A positional array whose order must match the SQL of CLDCSGSER.FrmPianSaveAttprevc.
            ' The planned date becomes Nothing when blank. The confirmation is stored as "S"/"N".
            Dim oValori As Object() = {lOpinc, DataONull(strDataprev), dOraprev, If(bConfermato, "S", "N"), NTSCStr(strNote),
                                       lOpinc1, lOpinc2, lOpinc3, lOpinc4, lOpinc5, lOpinc6, lOpinc7, lOpinc8}
            ' A return of 0 means no row was updated, so the activity does not exist and the
            ' duration is not written.
            If oCldGser.FrmPianSaveAttprevc(nCodattp, oValori) = 0 Then
                Segnala(oApp.Tr(Me, 134100000000000002, "Attenzione!" & vbCrLf & "Attività da svolgere |" & nCodattp.ToString & "| inesistente."))
                Return False
            End If
            ' The header and duration writes are separate calls. If this second one throws, the
            ' error is reported, but this method does not undo the first.
            oCldGser.SalvaDurataAttprevc(nCodattp, dDurata)
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' Duration of a planned activity (hh.mm), the sum of its detail rows.
    Public Function GetDurataAttprevcd(ByVal nCodattp As Integer) As Decimal
        ' Converts the hundredths total back to hh.mm. For example, a 2.25 total comes back as
        ' 2.15 (two hours, fifteen minutes). On error it returns 0, which looks the same as an
        ' activity with no duration.
        Try
            Return ConvOra100Ora60(DurataOre100(nCodattp))
        Catch ex As Exception
            GestisciErrore(ex)
            Return 0
        End Try
    End Function

    ''' <summary>Assigns the operator of a calendar row (ca_opinc) chosen in the calendar zoom. bVisLead:
    ''' the call gets it as its operator (op_opinc, op_assegnato 'S'). bConGruppo: the planned activity
    ''' gets it as its operator, planned on the day of the calendar row, or, when it already has one, as
    ''' the next support operator (ap_opinc1…8).</summary>
    Public Sub AssegnaOperatoreIncaricato(ByVal bVisLead As Boolean, ByVal bConGruppo As Boolean, ByVal lCodchia As Integer, ByVal lCodattp As Integer, ByVal lCodcale As Integer, ByVal strDesTipo As String, ByVal dDurata As Decimal)
        ' The calendar row supplies both the operator and the planned day. A missing row stops
        ' everything with a message.
        Try
            Dim dttCale As DataTable = oCldGser.RitornaCalendario(lCodcale)
            If dttCale.Rows.Count = 0 Then
                Segnala(oApp.Tr(Me, 134100000000000003, "Attenzione!" & vbCrLf & "Riga di calendario |" & lCodcale.ToString & "| inesistente."))
                Exit Sub
            End If
            Dim lOpinc As Integer = NTSCInt(dttCale.Rows(0)!ca_opinc)
            ' A calendar row without a date gives Nothing, so the activity's planned date is
            ' written empty.
            Dim oData As Object = If(dttCale.Rows(0)!ca_data Is DBNull.Value, Nothing, CObj(NTSCDate(dttCale.Rows(0)!ca_data).Date))

            ' The call update is independent of the activity part. A missing call is reported, but
            ' the activity is still handled.
            If bVisLead AndAlso lCodchia <> 0 Then
                If oCldGser.AggiornaOperatoreChiamata(lCodchia, lOpinc) = 0 Then
                    Segnala(oApp.Tr(Me, 134100000000000004, "Attenzione!" & vbCrLf & "Chiamata |" & lCodchia.ToString & "| inesistente."))
                End If
            End If

            If bConGruppo AndAlso lCodattp <> 0 Then
                Dim dttAttp As DataTable = oCldGser.RitornaAttprevc(lCodattp)
                If dttAttp.Rows.Count = 0 Then
                    Segnala(oApp.Tr(Me, 134100000000000002, "Attenzione!" & vbCrLf & "Attività da svolgere |" & lCodattp.ToString & "| inesistente."))
                    Exit Sub
                End If
                With dttAttp.Rows(0)
                    ' With no main operator, the calendar operator becomes ap_opinc together with
                    ' the calendar date. Support slots filled below get no date, leaving the
                    ' planned date as it is.
                    If NTSCInt(!ap_opinc) = 0 Then
                        oCldGser.AggiornaOperatoreAttprevc(lCodattp, "ap_opinc", lOpinc, oData)
                        Exit Sub
                    End If
                    ' Already among its operators: nothing to do.
                    For n As Integer = 0 To 8
                        ' Checks ap_opinc and ap_opinc1…8. If the calendar row has no operator
                        ' (0), this exits as soon as any slot is empty, so nothing is written.
                        If NTSCInt(.Item("ap_opinc" & If(n = 0, "", n.ToString))) = lOpinc Then Exit Sub
                    Next
                    For n As Integer = 1 To 8
                        ' The first empty slot wins. Example: ap_opinc 12, ap_opinc1 5, ap_opinc2
                        ' 0, and calendar operator 7. Seven is not among them, so it goes into
                        ' ap_opinc2. Operator 5 would change nothing.
                        If NTSCInt(.Item("ap_opinc" & n.ToString)) = 0 Then
                            oCldGser.AggiornaOperatoreAttprevc(lCodattp, "ap_opinc" & n.ToString, lOpinc, Nothing)
                            Exit Sub
                        End If
                    Next
                End With
                ' Reached only when all nine operator columns are taken by other operators.
                Segnala(oApp.Tr(Me, 134100000000000005, "Attenzione!" & vbCrLf & "L'attività da svolgere |" & lCodattp.ToString & "| ha già nove operatori: operatore non assegnato."))
            End If
        Catch ex As Exception
            GestisciErrore(ex)
        End Try
    End Sub

    ' CRM operators for the agenda: cod = login, val = name.
    Public Sub GetUserAgenda(ByVal strDitta As String, ByRef dttTecnici As DataTable)
        ' On failure the form still gets a table with the cod/val schema, empty.
        Try
            dttTecnici = oCldGser.GetUserAgenda()
        Catch ex As Exception
            GestisciErrore(ex)
            dttTecnici = TabellaTecniciVuota()
        End Try
    End Sub

    ' Internal operators (with a login) for the agenda: cod = login, val = name.
    Public Sub GetUserAgendaNoCRM(ByVal strDitta As String, ByRef dttTecnici As DataTable)
        Try
            dttTecnici = oCldGser.GetUserAgendaNoCRM()
        Catch ex As Exception
            GestisciErrore(ex)
            dttTecnici = TabellaTecniciVuota()
        End Try
    End Sub

    ''' <summary>
    ''' The same two String columns, cod and val, that the agenda binds to, under the name TECNICI.
    ''' </summary>
    Private Shared Function TabellaTecniciVuota() As DataTable
        Dim dtt As New DataTable("TECNICI")
        dtt.Columns.Add("cod", GetType(String))
        dtt.Columns.Add("val", GetType(String))
        Return dtt
    End Function

    ' og_progr, tb_color ("*" = none) and og_coperat of the operators whose logins are listed ('a','b',…).
    Public Sub GetUsersColor(ByVal strElencoUtenti As String, ByRef dttUsersColor As DataTable)
        ' Unlike the agenda user lists, a failure leaves dttUsersColor unchanged rather than
        ' emptied.
        Try
            dttUsersColor = oCldGser.GetUsersColor(CLDCSGSER.ValoriDaElenco(strElencoUtenti))
        Catch ex As Exception
            GestisciErrore(ex)
        End Try
    End Sub

    ''' <summary>The jobs of the days strDataIni…strDataFin of the listed operators ('a','b',…): one row per
    ''' planned activity, xx_operat … xx_operat8 = logins of its operators, ca_temppr = its duration in
    ''' hours and hundredths. bAttivita: the planned activities are the jobs (bPar2, bPar3: no other kind
    ''' of job exists in this program).</summary>
    Public Function GetDataAgenda(ByVal strDitta As String, ByVal strDataIni As String, ByVal strDataFin As String, ByVal strCodOper As String, ByVal bAttivita As Boolean, ByVal bPar2 As Boolean, ByVal bPar3 As Boolean, ByRef dttDati As DataTable) As Boolean
        Try
            Dim dtIni As Date = NTSCDate(strDataIni)
            ' A blank end date turns the range into the single start day.
            Dim dtFin As Date = If(NTSCStr(strDataFin).Trim = "", dtIni, NTSCDate(strDataFin))
            Dim dttAgenda As DataTable = oCldGser.GetDataAgenda(dtIni, dtFin, CLDCSGSER.ValoriDaElenco(strCodOper))
            ' Without bAttivita the rows are cleared but the columns kept, so the form still
            ' receives the full schema with no jobs.
            If Not bAttivita Then dttAgenda.Rows.Clear()
            ' Added to the table returned by the data access, so that table must not already have
            ' a ca_temppr column. Each row then costs one more detail read, through DurataOre100.
            dttAgenda.Columns.Add("ca_temppr", GetType(Decimal))
            For Each dtr As DataRow In dttAgenda.Rows
                dtr!ca_temppr = DurataOre100(NTSCInt(dtr!xx_codattp))
            Next
            ' The computed durations would otherwise leave every row marked Modified.
            dttAgenda.AcceptChanges()
            dttDati = dttAgenda
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

#End Region

#Region "Scritture chiamate"

    ''' <summary>Closes a call with the data of the closing dialog (strChicStatus, nChicCodmsos,
    ''' strChicDatchiu, dChicOrachiu).</summary>
    Public Sub AggiornaChiamata(ByVal lCodchia As Integer)
        ' A blank closing date is written as no date. A return of 0 means no call was updated and
        ' is reported. As a Sub, its outcome reaches the form only through the ERROR event.
        Try
            If oCldGser.AggiornaChiamata(lCodchia, NTSCStr(strChicStatus), nChicCodmsos, DataONull(strChicDatchiu), dChicOrachiu) = 0 Then
                Segnala(oApp.Tr(Me, 134100000000000004, "Attenzione!" & vbCrLf & "Chiamata |" & lCodchia.ToString & "| inesistente."))
            End If
        Catch ex As Exception
            GestisciErrore(ex)
        End Try
    End Sub

    ''' <summary>Deletes the selected calls (rows of the calls list "NNCHIAM", op_codchia, or of the calls
    ''' + activities list "NNCHIAM_A", op1_codchia) that are open or to be checked and have no executed
    ''' activities, spare parts or offers, together with their planned activities.</summary>
    Public Sub CancellaChiamate(ByVal strTabella As String, ByVal drDati As DataRow())
        ' An array that is Nothing does nothing. The code column depends on which list the rows
        ' come from. Any name other than NNCHIAM_A, compared trimmed and upper-cased, reads
        ' op_codchia.
        Try
            If drDati Is Nothing Then Exit Sub
            Dim strColonna As String = If(NTSCStr(strTabella).Trim.ToUpper = "NNCHIAM_A", "op1_codchia", "op_codchia")
            Dim lFatte As New List(Of Integer)
            For Each dtr As DataRow In drDati
                Dim lCodchia As Integer = NTSCInt(dtr(strColonna))
                ' The calls + activities list has one row per activity, so a call can appear
                ' several times. Example: rows with codes 5, 5, 0, 8 lead to checks for 5 and 8
                ' only.
                If lCodchia = 0 OrElse lFatte.Contains(lCodchia) Then Continue For
                lFatte.Add(lCodchia)
                ' Calls that ChiamataCancellabile rejects are skipped without a message. An
                ' exception stops the loop, and the calls already deleted stay deleted.
                If oCldGser.ChiamataCancellabile(lCodchia) Then oCldGser.CancellaChiamata(lCodchia)
            Next
        Catch ex As Exception
            GestisciErrore(ex)
        End Try
    End Sub

#End Region

#Region "Scritture leads e contatti"

    Public Function InserisciAggiornaLead(ByVal lCodlead As Integer, ByVal strDescr1 As String, ByVal strDescr2 As String, ByVal strIndir As String, ByVal strCap As String, ByVal strCitta As String, ByVal strProv As String, ByVal strCodfis As String, ByVal strPariva As String, ByVal strTelef As String, ByVal strFaxtlx As String, ByVal strContatt As String, ByVal nZona As Integer, ByVal nCateg As Integer, ByVal nAgente As Integer, ByVal nAgente2 As Integer, ByVal strBanc1 As String, ByVal strBanc2 As String, ByVal lAbi As Integer, ByVal lCab As Integer, ByVal strNote As String, ByVal strNote2 As String, ByVal strStato As String, ByVal strEmail As String, ByVal strWebsite As String, ByVal strUsaem As String, ByVal nCodling As Integer, ByVal strStatus As String, ByVal nCodcana As Integer, ByVal strWebuid As String, ByVal strWebpwd As String, ByVal lConto As Integer, ByVal strSiglaric As String, ByVal strCell As String, ByVal strTitolo As String, ByVal nCodcptr As Integer, ByVal lCodpartn As Integer, ByVal nCodperv As Integer, ByVal nCoddest As Integer, ByVal nClascon As Integer, ByVal nListino As Integer, ByVal strPrivacy As String, ByVal bContattato As Boolean, ByVal bNonint As Boolean, ByVal strAcclead As String, ByVal bNew As Boolean, ByRef dsAnaext As DataSet) As Boolean
        ' The values are positional: the data access binds them by index. Province and country are
        ' stored upper-cased, and the country is also trimmed.
        Try
            ' In the order of CLDCSGSER.SQL_COLONNE_SCRITTURA_LEAD.
            Dim lValori As New List(Of Object) From {
                NTSCStr(strDescr1), NTSCStr(strDescr2), NTSCStr(strIndir), NTSCStr(strCap), NTSCStr(strCitta), NTSCStr(strProv).ToUpper,
                NTSCStr(strCodfis), NTSCStr(strPariva), NTSCStr(strTelef), NTSCStr(strFaxtlx), NTSCStr(strContatt),
                nZona, nCateg, nAgente, nAgente2, NTSCStr(strBanc1), NTSCStr(strBanc2), lAbi, lCab, NTSCStr(strNote), NTSCStr(strNote2),
                NTSCStr(strStato).Trim.ToUpper, NTSCStr(strEmail), NTSCStr(strWebsite), NTSCStr(strUsaem), nCodling, NTSCStr(strStatus), nCodcana,
                NTSCStr(strWebuid), NTSCStr(strWebpwd), lConto, NTSCStr(strSiglaric), NTSCStr(strCell), NTSCStr(strTitolo),
                nCodcptr, lCodpartn, nCodperv, nCoddest, nClascon, nListino, NTSCStr(strPrivacy),
                If(bContattato, "S", "N"), If(bNonint, "S", "N")}
            ' The insert array ends with the operator and then the lead code. The update array
            ' ends with the lead code alone, so on update this method passes no operator for the
            ' lead.
            If bNew Then
                ' A new lead is given to the operator of the login associated with it.
                Dim lOpinc As Integer = 0
                ' Unlike AggiornaAcclead, no check follows. Whatever the lookup returns for an
                ' unknown login is stored as the lead's operator without a message.
                If NTSCStr(strAcclead).Trim <> "" Then lOpinc = oCldGser.RitornaOperatoreDaLogin(NTSCStr(strAcclead).Trim)
                lValori.Add(lOpinc)
                lValori.Add(lCodlead)
                ' The number of rows inserted is not checked. Only an exception counts as failure.
                oCldGser.InserisciLead(lValori.ToArray)
            Else
                lValori.Add(lCodlead)
                If oCldGser.AggiornaLead(lValori.ToArray) = 0 Then
                    Segnala(oApp.Tr(Me, 134100000000000006, "Attenzione!" & vbCrLf & "Lead |" & lCodlead.ToString & "| inesistente."))
                    Return False
                End If
            End If
            ' Extra fields are saved after both an insert and an update, but only when dsAnaext
            ' carries an ANAEXT table. If this save throws, the lead row is already written, yet
            ' False is returned.
            If dsAnaext IsNot Nothing AndAlso dsAnaext.Tables.Contains("ANAEXT") Then oCldGser.SalvaAnaext(lCodlead, dsAnaext.Tables("ANAEXT"))
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    Public Function InserisciAggiornaOrganig(ByVal lProgr As Integer, ByVal strTipork As String, ByVal lConto As Integer, ByVal nCoddest As Integer, ByVal strSede As String, ByVal strDivis As String, ByVal strRep As String, ByVal strCodruaz As String, ByVal nCodcont As Integer, ByVal strTelef As String, ByVal strFax As String, ByVal strEmail As String, ByVal strDtiniz As String, ByVal strDtfine As String, ByVal strCell As String, ByVal strDescont As String, ByVal strDescont2 As String, ByVal strTitolo As String, ByVal strIndir As String, ByVal strCap As String, ByVal strCitta As String, ByVal strProv As String, ByVal strStato As String, ByVal strDatnasc As String, ByVal strSesso As String, ByVal lCodlead As Integer, ByVal strMansioni As String, ByVal strUsaem As String, ByVal bNew As Boolean) As Boolean
        ' A positional array, with lProgr last. The same array serves both insert and update. The
        ' three dates become Nothing when blank, and province and country are upper-cased.
        Try
            ' In the order of CLDCSGSER.SQL_COLONNE_SCRITTURA_ORGANIG.
            Dim lValori As New List(Of Object) From {
                NTSCStr(strTipork).Trim, lConto, nCoddest, NTSCStr(strSede), NTSCStr(strDivis), NTSCStr(strRep), NTSCStr(strCodruaz).Trim, nCodcont,
                NTSCStr(strTelef), NTSCStr(strFax), NTSCStr(strEmail), DataONull(strDtiniz), DataONull(strDtfine), NTSCStr(strCell),
                NTSCStr(strDescont), NTSCStr(strDescont2), NTSCStr(strTitolo), NTSCStr(strIndir), NTSCStr(strCap), NTSCStr(strCitta),
                NTSCStr(strProv).ToUpper, NTSCStr(strStato).Trim.ToUpper, DataONull(strDatnasc), NTSCStr(strSesso), lCodlead,
                NTSCStr(strMansioni), NTSCStr(strUsaem), lProgr}
            ' The insert count is not checked. The update count is, and 0 means the contact does
            ' not exist.
            If bNew Then
                oCldGser.InserisciOrganig(lValori.ToArray)
            ElseIf oCldGser.AggiornaOrganig(lValori.ToArray) = 0 Then
                Segnala(oApp.Tr(Me, 134100000000000007, "Attenzione!" & vbCrLf & "Contatto |" & lProgr.ToString & "| inesistente."))
                Return False
            End If
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' The operator associated with a lead (FRMCSACCL): le_opinc = the internal operator of the login,
    ' 0 when the login is blank.
    Public Function AggiornaAcclead(ByVal lCodlead As Integer, ByVal strAcclead As String) As Boolean
        ' The login is validated before anything is written. An unknown login leaves the lead
        ' untouched. A blank login writes 0, removing the lead's operator.
        Try
            Dim lOpinc As Integer = 0
            If NTSCStr(strAcclead).Trim <> "" Then
                lOpinc = oCldGser.RitornaOperatoreDaLogin(NTSCStr(strAcclead).Trim)
                If lOpinc = 0 Then
                    Segnala(oApp.Tr(Me, 134100000000000010, "Attenzione!" & vbCrLf & "L'operatore |" & NTSCStr(strAcclead).Trim & "| non è un operatore interno dell'organigramma."))
                    Return False
                End If
            End If
            If oCldGser.AggiornaOperatoreLead(lCodlead, lOpinc) = 0 Then
                Segnala(oApp.Tr(Me, 134100000000000006, "Attenzione!" & vbCrLf & "Lead |" & lCodlead.ToString & "| inesistente."))
                Return False
            End If
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' Deletes the lead with its contacts and extra fields.
    Public Function CancellaLead(ByVal lCodlead As Integer) As Boolean
        ' A return of 0 from the data access means no lead was deleted.
        Try
            If oCldGser.CancellaLead(lCodlead) = 0 Then
                Segnala(oApp.Tr(Me, 134100000000000006, "Attenzione!" & vbCrLf & "Lead |" & lCodlead.ToString & "| inesistente."))
                Return False
            End If
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A return of 0 means no contact was deleted, and this is reported.
    ''' </summary>
    Public Function CancellaOrganig(ByVal lProgr As Integer) As Boolean
        Try
            If oCldGser.CancellaOrganig(lProgr) = 0 Then
                Segnala(oApp.Tr(Me, 134100000000000007, "Attenzione!" & vbCrLf & "Contatto |" & lProgr.ToString & "| inesistente."))
                Return False
            End If
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' False when the lead is used by calls, planned or executed activities or offers (listed in strDoveUsato).
    Public Function IsLeadDeletable(ByVal lCodlead As Integer, ByRef strDoveUsato As String) As Boolean
        ' On success strDoveUsato is always set: empty when the list is empty, otherwise the
        ' places joined with ", ". After an exception the result is False and strDoveUsato may
        ' keep its old text.
        Try
            Dim lDove As List(Of String) = oCldGser.DoveUsatoLead(lCodlead)
            strDoveUsato = String.Join(", ", lDove.ToArray)
            Return lDove.Count = 0
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' New leads may be created only once every customer and destination has its lead (unless the
    ' option DisabilitaControlloLeadClienti is on).
    Public Function ControllaLeadClienti() As Boolean
        ' An error returns False, so a failed check blocks new leads rather than allowing them.
        Try
            If bDisabilitaControlloLeadClienti Then Return True
            Return oCldGser.LeadClientiGenerati()
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' True when another lead has the same tax code (strTipo "CF") or VAT number ("PI").
    Public Function CF_PIGiaEsistente(ByVal lCodlead As Integer, ByVal strCodice As String, ByVal strTipo As String) As Boolean
        ' A blank code never counts as a duplicate and is not queried. The type is compared
        ' trimmed and upper-cased. Only the two fixed column names reach the data access.
        Try
            If NTSCStr(strCodice).Trim = "" Then Return False
            Select Case NTSCStr(strTipo).Trim.ToUpper
                Case "CF" : Return oCldGser.CodiceGiaUsato(lCodlead, "le_codfis", strCodice)
                Case "PI" : Return oCldGser.CodiceGiaUsato(lCodlead, "le_pariva", strCodice)
            End Select
            Segnala(oApp.Tr(Me, 134100000000000008, "Tipo di codice |" & NTSCStr(strTipo) & "| non gestito."))
            Return False
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' The name of the bank branch ABI/CAB.
    Public Function DecodificaABICAB(ByVal lAbi As Integer, ByVal lCab As Integer, ByRef strRagSoc As String) As Boolean
        ' strRagSoc is cleared when the branch is not found. After an exception it keeps its
        ' previous value.
        Try
            Dim dttCab As DataTable = oCldGser.RitornaCab(lAbi, lCab)
            If dttCab.Rows.Count = 0 Then
                strRagSoc = ""
                Return False
            End If
            strRagSoc = NTSCStr(dttCab.Rows(0)!cb_descr)
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

#End Region

#Region "Log e numerazione"

    ' One row of the activity log: when, who, which table, what kind ("M" change, "A" delete), what.
    Public Function ScriviActLog(ByVal strDescrizione As String, ByVal strTabella As String, ByVal strTipo As String) As Boolean
        ' The user written in the log is always the login of oApp.User, not a parameter.
        Try
            oCldGser.ScriviActLog(oApp.User.Nome, NTSCStr(strDescrizione), NTSCStr(strTabella), NTSCStr(strTipo))
            Return True
        Catch ex As Exception
            GestisciErrore(ex)
            Return False
        End Try
    End Function

    ' The next number of a numbering ("C8" leads, "OG" contacts).
    Public Function LegNuma(ByVal strTipo As String, ByVal strSerie As String, ByVal nAnno As Integer) As Integer
        ' Reads the last number used and adds one, without reserving it. A missing or negative
        ' value counts as 0. Example: 41 gives 42, and -1 gives 1. Valid results start at 1, so
        ' the 0 returned on error cannot be mistaken for a number.
        Try
            Return Math.Max(oCldGser.LeggiNumeratore(strTipo, strSerie, nAnno), 0) + 1
        Catch ex As Exception
            GestisciErrore(ex)
            Return 0
        End Try
    End Function

    ''' <summary>Takes number lNumero of a numbering; when someone took it in the meantime, takes the next
    ''' free one and says so in strMsg. Returns the number taken.</summary>
    Public Function AggNuma(ByVal strTipo As String, ByVal strSerie As String, ByVal nAnno As Integer, ByVal lNumero As Integer, ByRef strMsg As String) As Integer
        ' Example: with last number 41, asking for 42 takes 42 and strMsg stays "". Asking for 40
        ' takes 42, with the warning in strMsg. Asking for 50 takes 50, leaving 42–49 unused. The
        ' number taken is written as the new last number.
        Try
            strMsg = ""
            Dim lUltimo As Integer = Math.Max(oCldGser.LeggiNumeratore(strTipo, strSerie, nAnno), 0)
            Dim lPreso As Integer = lNumero
            If lPreso <= lUltimo Then
                lPreso = lUltimo + 1
                strMsg = oApp.Tr(Me, 134100000000000009, "Attenzione!" & vbCrLf & "Il numero |" & lNumero.ToString & "| è già stato utilizzato: viene assegnato il numero |" & lPreso.ToString & "|.")
            End If
            oCldGser.ScriviNumeratore(strTipo, strSerie, nAnno, lPreso)
            Return lPreso
        Catch ex As Exception
            ' Here the error text goes into strMsg instead of a RemoteEvent, and the result is 0.
            ' Callers must check both.
            strMsg = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, False)
            Return 0
        End Try
    End Function

#End Region

End Class

