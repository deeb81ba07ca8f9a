' Data access of the CRM service console: every SQL statement of the console. Values always go in as
' "?" parameters. The lists read the filter fields of the entity CLECSGSER they are handed.
Imports System.Text.RegularExpressions

''' <summary>
''' Every list follows one path: a Condizioni* method reads the entity's filter fields into a
''' CondizioniSQL. Its Where and Parametri are then appended to a column list and a FROM part, and
''' the result goes to OpenRecordset. The matching CheckSelezione* method sends the same conditions
''' through Esiste. The lead visibility set by ImpostaFiltroLeadVis is kept in two fields, and each
''' Condizioni* method appends it through AggiungiLeadVis.
''' </summary>
Public Class CLDCSGSER
    Inherits CLD__BASE

    ' Visibility of the leads for the CRM user (set by ImpostaFiltroLeadVis): a condition on the LEADS
    ' table seen as VL, with its parameters. Empty = every lead is visible.
    Private strFiltroLeadVis As String = ""
    ''' <summary>
    ''' Holds the values for the "?" placeholders of strFiltroLeadVis, in placeholder order.
    ''' ImpostaFiltroLeadVis replaces both fields together, so they always describe the same
    ''' condition.
    ''' </summary>
    Private oParFiltroLeadVis As New List(Of Object)

    Public Sub New(ByVal strDbFile As String)
        MyBase.New(strDbFile)
    End Sub

#Region "Condizioni di selezione"

    ''' <summary>The conditions of a WHERE clause and the values of their "?" placeholders, in order.</summary>
    Private Class CondizioniSQL
        ''' <summary>
        ''' lCond and lPar are public, so ImpostaFiltroLeadVis and GetDataAgenda can read or extend
        ''' them directly. Whoever does so must add values in the same order as the placeholders
        ''' appear in lCond, because Where only joins the conditions in list order.
        ''' </summary>
        Public lCond As New List(Of String)
        Public lPar As New List(Of Object)

        ''' <summary>
        ''' Adds a condition and its values in one step, so each condition's values follow those of
        ''' the conditions before it. A call with fixed text and no values, such as "1 = 0", passes
        ''' an empty array and adds nothing to lPar.
        ''' </summary>
        Public Sub Aggiungi(ByVal strCond As String, ByVal ParamArray oPar() As Object)
            lCond.Add(strCond)
            If oPar IsNot Nothing Then lPar.AddRange(oPar)
        End Sub

        ''' <summary>
        ''' With no conditions this returns an empty string, so the caller's SQL has no WHERE at
        ''' all. Otherwise the leading space lets the result be appended straight after a FROM part.
        ''' Example: "a = ?" and "b LIKE ?" give " WHERE a = ? AND b LIKE ?".
        ''' </summary>
        Public Function Where() As String
            If lCond.Count = 0 Then Return ""
            Return " WHERE " & String.Join(" AND ", lCond.ToArray)
        End Function

        Public Function Parametri() As Object()
            Return lPar.ToArray
        End Function
    End Class

    ' Code 0 = every code.
    Private Sub AggiungiCodice(ByVal c As CondizioniSQL, ByVal strColonna As String, ByVal lValore As Integer)
        ' Example: lValore 7 on L.le_zona adds "L.le_zona = ?" with the value 7. A negative code
        ' is applied like any other non-zero value.
        If lValore <> 0 Then c.Aggiungi(strColonna & " = ?", lValore)
    End Sub

    ' Empty text = no restriction; otherwise the column contains the text (LIKE, case-insensitive).
    Private Sub AggiungiTesto(ByVal c As CondizioniSQL, ByVal strColonna As String, ByVal strValore As String)
        ' Blank or whitespace-only text returns before anything is added. Otherwise the trimmed
        ' text is wrapped in % on both sides, so "ros" matches any value containing it. A % or _
        ' typed by the user stays a LIKE wildcard.
        If NTSCStr(strValore).Trim = "" Then Return
        c.Aggiungi(strColonna & " LIKE ?", "%" & NTSCStr(strValore).Trim & "%")
    End Sub

    ' Empty code = no restriction; otherwise the column equals the code (case-insensitive).
    Private Sub AggiungiCodiceTesto(ByVal c As CondizioniSQL, ByVal strColonna As String, ByVal strValore As String)
        If NTSCStr(strValore).Trim = "" Then Return
        ' The value is trimmed in .NET before it becomes the parameter, but the column itself is
        ' compared untrimmed, so stored leading or trailing spaces prevent a match.
        c.Aggiungi("UPPER(" & strColonna & ") = UPPER(?)", NTSCStr(strValore).Trim)
    End Sub

    ' A pair of flags on an 'S' column: both = no restriction, bS = only 'S', bAltro = only the rest.
    Private Sub AggiungiCoppia(ByVal c As CondizioniSQL, ByVal strColonna As String, ByVal bAltro As Boolean, ByVal bS As Boolean)
        ' Example: bAltro True and bS False adds COALESCE(col, '') <> 'S', so NULL and any letter
        ' other than S both count as the rest. Both False adds 1 = 0, which empties the whole list
        ' rather than ignoring the pair.
        If bAltro And bS Then Return
        If bS Then
            c.Aggiungi(strColonna & " = 'S'")
        ElseIf bAltro Then
            c.Aggiungi("COALESCE(" & strColonna & ", '') <> 'S'")
        Else
            c.Aggiungi("1 = 0")
        End If
    End Sub

    ' Status letters: all chosen = no restriction, otherwise the column is one of the chosen letters.
    Private Sub AggiungiStati(ByVal c As CondizioniSQL, ByVal strColonna As String, ByVal strLettere As String, ByVal ParamArray bStati() As Boolean)
        Dim lScelti As New List(Of Object)
        ' bStati is read by the position of each letter, so it needs at least as many flags as
        ' strLettere has letters, in the same order. Example: "AIP" with True, False, True gives A
        ' and P, then "L.le_status IN (?, ?)". All three True returns without a condition. All
        ' False reaches AggiungiElenco with no values and adds 1 = 0.
        For i As Integer = 0 To strLettere.Length - 1
            If bStati(i) Then lScelti.Add(strLettere.Substring(i, 1))
        Next
        If lScelti.Count = strLettere.Length Then Return
        AggiungiElenco(c, strColonna, lScelti)
    End Sub

    ' The column is one of the values; no value = no row.
    Private Sub AggiungiElenco(ByVal c As CondizioniSQL, ByVal strColonna As String, ByVal lValori As IEnumerable(Of Object))
        ' The values are copied once into a list, so a lazy sequence such as the one ComeOggetti
        ' returns is enumerated a single time and its count matches the placeholders. Example:
        ' three values give "col IN (?, ?, ?)". An empty choice is turned into 1 = 0, meaning no
        ' row.
        Dim lPar As New List(Of Object)(lValori)
        If lPar.Count = 0 Then
            c.Aggiungi("1 = 0")
            Return
        End If
        c.Aggiungi(strColonna & " IN (" & String.Join(", ", Enumerable.Repeat("?", lPar.Count).ToArray) & ")", lPar.ToArray)
    End Sub

    ' A date range given as text: an empty bound is not applied, and the full default range
    ' (01/01/1900 - 31/12/2099) is no restriction at all. The end day is included. bChiesto: the range
    ' of a date box the user ticked, which keeps only the rows that have a date.
    Private Sub AggiungiIntervalloDate(ByVal c As CondizioniSQL, ByVal strColonna As String, ByVal strIni As String, ByVal strFin As String, Optional ByVal bChiesto As Boolean = False)
        ' The IS NOT NULL condition is added before the early return below. A ticked date box with
        ' the full default range therefore still drops the rows without a date.
        If bChiesto Then c.Aggiungi(strColonna & " IS NOT NULL")
        Dim bIni As Boolean = NTSCStr(strIni).Trim <> ""
        Dim bFin As Boolean = NTSCStr(strFin).Trim <> ""
        ' Both texts are converted even when blank. bIni and bFin alone decide whether a bound is
        ' used.
        Dim dtIni As Date = NTSCDate(strIni).Date
        Dim dtFin As Date = NTSCDate(strFin).Date
        ' The range is skipped only when each bound is either blank or at the outer edge of the
        ' default range. Once one bound is narrowed, every non-blank bound is applied, including
        ' one that sits on the default edge.
        If (Not bIni OrElse dtIni <= New Date(1900, 1, 1)) AndAlso (Not bFin OrElse dtFin >= New Date(2099, 12, 31)) Then Return
        If bIni Then c.Aggiungi(strColonna & " >= ?", dtIni)
        ' The end bound uses "<" with the day after the end date, so values carrying a time on the
        ' last day are still inside. An end day E becomes "< E + 1 day".
        If bFin Then c.Aggiungi(strColonna & " < ?", dtFin.AddDays(1))
    End Sub

    ' Only the leads visible to the CRM user (see ImpostaFiltroLeadVis).
    Private Sub AggiungiLeadVis(ByVal c As CondizioniSQL, ByVal strColonnaLead As String)
        If strFiltroLeadVis = "" Then Return
        ' The stored condition is written on alias VL inside its own subquery, so it works
        ' whatever alias the outer table uses. Its values are appended together with it, so
        ' placeholder order holds wherever this is called.
        c.Aggiungi(strColonnaLead & " IN (SELECT VL.le_codlead FROM LEADS VL WHERE " & strFiltroLeadVis & ")", oParFiltroLeadVis.ToArray)
    End Sub

    ''' <summary>The integer codes of a list "1,2,3" or of a condition "le_codlead IN (1,2,3)".</summary>
    Public Shared Function CodiciDaElenco(ByVal strElenco As String) As List(Of Integer)
        Dim lCodici As New List(Of Integer)
        Dim strTesto As String = NTSCStr(strElenco)
        ' Example: in "le_codlead IN (1,2,3)" only the text between the first "(" and the last ")"
        ' is kept, giving "1,2,3", which splits into 1, 2 and 3. With no ")" after the "(", the
        ' text runs to the end. Commas and semicolons both separate. Pieces that are not integers
        ' are dropped, so text with no codes gives an empty list.
        Dim nApre As Integer = strTesto.IndexOf("("c)
        If nApre >= 0 Then
            Dim nChiude As Integer = strTesto.LastIndexOf(")"c)
            If nChiude < nApre Then nChiude = strTesto.Length
            strTesto = strTesto.Substring(nApre + 1, nChiude - nApre - 1)
        End If
        For Each strPezzo As String In strTesto.Split(","c, ";"c)
            Dim lCodice As Integer
            If Integer.TryParse(strPezzo.Trim, lCodice) Then lCodici.Add(lCodice)
        Next
        Return lCodici
    End Function

    ''' <summary>The values of a list of quoted SQL strings "'AB','C''D'" (or of a plain list "AB,CD").</summary>
    Public Shared Function ValoriDaElenco(ByVal strElenco As String) As List(Of String)
        Dim lValori As New List(Of String)
        ' Each run between single quotes is taken, with a doubled quote counted as part of the
        ' value and then turned back into one quote. Example: 'AB','C''D' gives AB and C'D. Only
        ' when no quoted value is found is the text split on commas, so unquoted pieces next to
        ' quoted ones are ignored.
        Dim mc As MatchCollection = Regex.Matches(NTSCStr(strElenco), "'((?:[^']|'')*)'")
        If mc.Count > 0 Then
            For Each m As Match In mc
                lValori.Add(m.Groups(1).Value.Replace("''", "'"))
            Next
        Else
            For Each strPezzo As String In NTSCStr(strElenco).Split(","c)
                If strPezzo.Trim <> "" Then lValori.Add(strPezzo.Trim)
            Next
        End If
        Return lValori
    End Function

    Private Shared Function ComeOggetti(Of T)(ByVal lValori As IEnumerable(Of T)) As IEnumerable(Of Object)
        ' Boxes each value. A List(Of Integer) cannot be passed where IEnumerable(Of Object) is
        ' expected, because variance does not apply to value types. The result is lazy and is read
        ' when AggiungiElenco copies it.
        Return lValori.Select(Function(v) CObj(v))
    End Function

    ' The name of an operator (ORGANIG seen as strAlias): surname and name.
    Private Shared Function DesOperatore(ByVal strAlias As String) As String
        ' Returns an SQL expression, not a value. The two name parts are joined by a space with
        ' ||, with each NULL part turned into '', and the result is trimmed. A missing second part
        ' leaves no trailing space, and an operator with neither part gives ''.
        Return "TRIM(COALESCE(" & strAlias & ".og_descont, '') || ' ' || COALESCE(" & strAlias & ".og_descont2, ''))"
    End Function

    Private Function Esiste(ByVal strFromWhere As String, ByVal oPar() As Object) As Boolean
        ' strFromWhere must start with FROM and is wrapped in SELECT EXISTS, so the database stops
        ' at the first matching row. The 1 or 0 it returns becomes True or False.
        Return NTSCInt(ExecuteScalar("SELECT EXISTS (SELECT 1 " & strFromWhere & ")", oPar)) <> 0
    End Function

#End Region

#Region "Visibilità leads"

    ''' <summary>Sets which leads every list shows: bSoloPropri = only the leads of operator lCodorgaOperat,
    ''' lZone (when not empty) = only the leads of those zones. bAttivo False = every lead.</summary>
    Public Sub ImpostaFiltroLeadVis(ByVal bAttivo As Boolean, ByVal bSoloPropri As Boolean, ByVal lCodorgaOperat As Integer, ByVal lZone As List(Of Integer))
        ' Example: bAttivo True, bSoloPropri True, operator 12 and zones 3 and 5 give "VL.le_opinc
        ' = ? AND VL.le_zona IN (?, ?)" with 12, 3, 5. bAttivo False, or True with neither
        ' restriction, leaves the filter empty, which AggiungiLeadVis treats as every lead
        ' visible. An empty zone list adds nothing here, unlike an empty list given to
        ' AggiungiElenco.
        Dim c As New CondizioniSQL
        If bAttivo Then
            If bSoloPropri Then c.Aggiungi("VL.le_opinc = ?", lCodorgaOperat)
            If lZone IsNot Nothing AndAlso lZone.Count > 0 Then AggiungiElenco(c, "VL.le_zona", ComeOggetti(lZone))
        End If
        ' The conditions are joined with AND but without WHERE, because AggiungiLeadVis places
        ' them inside its own subquery.
        strFiltroLeadVis = String.Join(" AND ", c.lCond.ToArray)
        oParFiltroLeadVis = c.lPar
    End Sub

#End Region

#Region "Leads"

    ''' <summary>
    ''' Every lookup is a LEFT JOIN, so a lead with a missing or unmatched code still appears.
    ''' ColonneLeads reads the aliases defined here, so an alias renamed in one place must be
    ''' renamed in the other. DD needs both the lead's account and its destination code to match.
    ''' </summary>
    Private Const SQL_FROM_LEADS As String = " FROM LEADS L" &
        " LEFT JOIN TABSTAT ST ON ST.tb_codstat = L.le_stato" &
        " LEFT JOIN TABZONE ZO ON ZO.tb_codzone = L.le_zona" &
        " LEFT JOIN TABCATE CT ON CT.tb_codcate = L.le_categ" &
        " LEFT JOIN TABCAGE AG ON AG.tb_codcage = L.le_agente" &
        " LEFT JOIN TABCAGE AG2 ON AG2.tb_codcage = L.le_agente2" &
        " LEFT JOIN TABLING LI ON LI.tb_codling = L.le_codling" &
        " LEFT JOIN TABCANA CA ON CA.tb_codcana = L.le_codcana" &
        " LEFT JOIN ANAGRA AN ON AN.an_conto = L.le_conto" &
        " LEFT JOIN TABCPTR CP ON CP.tb_codcptr = L.le_codcptr" &
        " LEFT JOIN ANAGRA PA ON PA.an_conto = L.le_codpartn" &
        " LEFT JOIN ORGANIG OG ON OG.og_progr = L.le_opinc" &
        " LEFT JOIN TABPERV PV ON PV.tb_codperv = L.le_codperv" &
        " LEFT JOIN DESTDIV DD ON DD.dd_conto = L.le_conto AND DD.dd_coddest = L.le_coddest" &
        " LEFT JOIN TABCSCL CS ON CS.tb_codcscl = L.le_clascon" &
        " LEFT JOIN TABLIST LS ON LS.tb_codlist = L.le_listino"

    ''' <summary>
    ''' Each lookup description is wrapped in COALESCE, so a code with no matching row comes back as
    ''' '' rather than NULL. le_desopinc is built with DesOperatore on alias OG.
    ''' </summary>
    Private Function ColonneLeads() As String
        Return "SELECT L.le_codlead, L.le_descr1, L.le_descr2, L.le_siglaric, L.le_indir, L.le_cap, L.le_citta, L.le_prov," &
            " L.le_stato, COALESCE(ST.tb_desstat, '') AS le_desstato, L.le_codfis, L.le_pariva, L.le_telef, L.le_cell," &
            " L.le_faxtlx, L.le_email, L.le_website, L.le_webuid, L.le_webpwd, L.le_usaem, L.le_contatt," &
            " L.le_zona, COALESCE(ZO.tb_deszone, '') AS le_deszona, L.le_categ, COALESCE(CT.tb_descate, '') AS le_descateg," &
            " L.le_agente, COALESCE(AG.tb_descage, '') AS le_desagente, L.le_agente2, COALESCE(AG2.tb_descage, '') AS le_desagente2," &
            " L.le_abi, L.le_banc1, L.le_cab, L.le_banc2, L.le_note, L.le_note2," &
            " L.le_codling, COALESCE(LI.tb_desling, '') AS le_descodling, L.le_status," &
            " L.le_codcana, COALESCE(CA.tb_descana, '') AS le_descodcana, L.le_conto, COALESCE(AN.an_descr1, '') AS le_desconto," &
            " L.le_titolo, L.le_codcptr, COALESCE(CP.tb_descptr, '') AS le_descodcptr," &
            " L.le_codpartn, COALESCE(PA.an_descr1, '') AS le_descodpartn, L.le_opinc, " & DesOperatore("OG") & " AS le_desopinc," &
            " L.le_codperv, COALESCE(PV.tb_desperv, '') AS le_descodperv, L.le_coddest, COALESCE(DD.dd_nomdest, '') AS le_descoddest," &
            " L.le_clascon, COALESCE(CS.tb_descscl, '') AS le_desclascon, L.le_listino, COALESCE(LS.tb_deslist, '') AS le_deslistino," &
            " L.le_privacy, L.le_contattato, L.le_nonint"
    End Function

    Private Function CondizioniLeads(ByVal oCle As CLECSGSER) As CondizioniSQL
        Dim c As New CondizioniSQL
        With oCle
            AggiungiStati(c, "L.le_status", "AIP", .bSleaFiltroStatusA, .bSleaFiltroStatusI, .bSleaFiltroStatusP)
            ' 0 keeps only the contacted leads, and 1 keeps the others, NULL included. Any other
            ' value adds nothing.
            Select Case .nSleaFiltroContattato
                Case 0 : c.Aggiungi("L.le_contattato = 'S'")
                Case 1 : c.Aggiungi("COALESCE(L.le_contattato, '') <> 'S'")
            End Select
            ' Here the sense is reversed: 0 hides the leads marked not interested, 1 shows only
            ' those, and any other value shows all.
            Select Case .nSleaFiltroNonint
                Case 0 : c.Aggiungi("COALESCE(L.le_nonint, '') <> 'S'")
                Case 1 : c.Aggiungi("L.le_nonint = 'S'")
            End Select
            ' le_coddest 0 is the value LeadClientiGenerati expects on a customer's own lead, and
            ' non-zero values are destination codes. 0 and 1 pick one kind; any other value keeps
            ' both.
            Select Case .nSleaFiltroTipoLead
                Case 0 : c.Aggiungi("L.le_coddest = 0")
                Case 1 : c.Aggiungi("L.le_coddest <> 0")
            End Select
            AggiungiTesto(c, "L.le_descr1", .strSleaFiltroDescr1)
            AggiungiTesto(c, "L.le_siglaric", .strSleaFiltroSiglaric)
            AggiungiCodice(c, "L.le_codcana", .nSleaFiltroCodcana)
            AggiungiCodice(c, "L.le_agente", .nSleaFiltroAgente)
            AggiungiCodice(c, "L.le_agente2", .nSleaFiltroAgente2)
            AggiungiTesto(c, "L.le_citta", .strSleaFiltroCitta)
            AggiungiCodiceTesto(c, "L.le_prov", .strSleaFiltroProv)
            AggiungiCodiceTesto(c, "L.le_cap", .strSleaFiltroCap)
            AggiungiCodice(c, "L.le_zona", .nSleaFiltroZona)
            AggiungiCodice(c, "L.le_categ", .nSleaFiltroCateg)
            AggiungiCodice(c, "L.le_codpartn", .lSleaFiltroCodpartn)
            AggiungiCodice(c, "L.le_codperv", .nSleaFiltroCodperv)
            AggiungiCodice(c, "L.le_opinc", .lSleaFiltroOpinc)
            ' With the privacy box on, a blank choice keeps only the leads whose privacy is NULL
            ' or blank after trimming. Elsewhere in this class blank text means no restriction.
            If .bSleaFiltroAbilPrivacy Then
                If NTSCStr(.strSleaFiltroPrivacy).Trim = "" Then
                    c.Aggiungi("TRIM(COALESCE(L.le_privacy, '')) = ''")
                Else
                    c.Aggiungi("L.le_privacy = ?", NTSCStr(.strSleaFiltroPrivacy).Trim)
                End If
            End If
            ' A non-blank strWhereFxax is reduced to its integer codes. If it holds none,
            ' AggiungiElenco adds 1 = 0 and the list comes back empty.
            If NTSCStr(.strWhereFxax).Trim <> "" Then AggiungiElenco(c, "L.le_codlead", ComeOggetti(CodiciDaElenco(.strWhereFxax)))
        End With
        ' CheckSelezioneLeads reuses these same conditions, visibility included, so the check and
        ' the list agree on which leads count.
        AggiungiLeadVis(c, "L.le_codlead")
        Return c
    End Function

    Public Function SelezionaLeads(ByVal oCle As CLECSGSER) As DataTable
        Dim c As CondizioniSQL = CondizioniLeads(oCle)
        ' With no filters and no visibility filter, Where is empty and every lead is returned in
        ' code order.
        Return OpenRecordset(ColonneLeads() & SQL_FROM_LEADS & c.Where & " ORDER BY L.le_codlead", "DATI", c.Parametri)
    End Function

    Public Function CheckSelezioneLeads(ByVal oCle As CLECSGSER) As Boolean
        Dim c As CondizioniSQL = CondizioniLeads(oCle)
        ' LEADS L alone is enough here, because every condition from CondizioniLeads refers to L
        ' or to the VL subquery, not to the lookup joins.
        Return Esiste("FROM LEADS L" & c.Where, c.Parametri)
    End Function

    Public Function SelezionaElencoLeads(ByVal lCodici As List(Of Integer)) As DataTable
        Dim c As New CondizioniSQL
        ' An empty code list gives 1 = 0 and an empty table. Lead visibility is not applied to an
        ' explicit list of codes.
        AggiungiElenco(c, "L.le_codlead", ComeOggetti(lCodici))
        Return OpenRecordset(ColonneLeads() & SQL_FROM_LEADS & c.Where & " ORDER BY L.le_codlead", "DATI", c.Parametri)
    End Function

    ' Where a lead is used, as the names the delete message shows.
    Public Function DoveUsatoLead(ByVal lCodlead As Integer) As List(Of String)
        ' Each table is checked separately through Esiste. An empty result means the lead is
        ' referenced in none of the four tables.
        Dim lDove As New List(Of String)
        If Esiste("FROM NNCHIAM WHERE op_codlead = ?", New Object() {lCodlead}) Then lDove.Add("Chiamate")
        If Esiste("FROM ATTPREVC WHERE ap_codlead = ?", New Object() {lCodlead}) Then lDove.Add("Attività da svolgere")
        If Esiste("FROM ATTCONSC WHERE ac_codlead = ?", New Object() {lCodlead}) Then lDove.Add("Attività eseguite")
        If Esiste("FROM TESTOFF WHERE td_codlead = ?", New Object() {lCodlead}) Then lDove.Add("Offerte")
        Return lDove
    End Function

    ''' <summary>Deletes a lead with its contacts and extra fields; returns the lead rows deleted.</summary>
    Public Function CancellaLead(ByVal lCodlead As Integer) As Integer
        ' Contacts and extra fields are deleted first, then the lead itself. The calls, activities
        ' and offers that DoveUsatoLead looks for are not touched here. The return value is the
        ' count from the last DELETE, so 0 means no lead had that code.
        Execute("DELETE FROM ORGANIG WHERE og_codlead = ?", lCodlead)
        Execute("DELETE FROM ANAEXT WHERE ax_codlead = ?", lCodlead)
        Return Execute("DELETE FROM LEADS WHERE le_codlead = ?", lCodlead)
    End Function

    ' True when every customer and every destination of a customer has its lead.
    Public Function LeadClientiGenerati() As Boolean
        ' The checks stop at the first gap. First comes a customer (an_tipo 'C') with no lead
        ' whose le_coddest is 0. Then comes a destination of a customer with no lead carrying that
        ' destination code. With no customers and no destinations, the result is True.
        If Esiste("FROM ANAGRA A WHERE A.an_tipo = 'C' AND NOT EXISTS (SELECT 1 FROM LEADS L WHERE L.le_conto = A.an_conto AND L.le_coddest = 0)", Nothing) Then Return False
        If Esiste("FROM DESTDIV D INNER JOIN ANAGRA A ON A.an_conto = D.dd_conto AND A.an_tipo = 'C'" &
                  " WHERE NOT EXISTS (SELECT 1 FROM LEADS L WHERE L.le_conto = D.dd_conto AND L.le_coddest = D.dd_coddest)", Nothing) Then Return False
        Return True
    End Function

    ' strColonna is le_codfis or le_pariva (fixed by the entity, never a user value).
    Public Function CodiceGiaUsato(ByVal lCodlead As Integer, ByVal strColonna As String, ByVal strCodice As String) As Boolean
        ' Both sides are trimmed and upper-cased, so " abc" and "ABC" clash. The lead's own code
        ' is excluded, so re-saving a lead with its unchanged code reports nothing. The column
        ' name is pasted into the SQL text, so it must stay one of the two fixed names. A blank
        ' strCodice matches every other lead whose column trims to ''.
        Return Esiste("FROM LEADS WHERE UPPER(TRIM(" & strColonna & ")) = UPPER(?) AND le_codlead <> ?", New Object() {NTSCStr(strCodice).Trim, lCodlead})
    End Function

    Public Function RitornaCab(ByVal lAbi As Integer, ByVal lCab As Integer) As DataTable
        Return OpenRecordset("SELECT cb_descr FROM CAB WHERE cb_abi = ? AND cb_cab = ?", "CAB", lAbi, lCab)
    End Function

    ' The internal operator (og_progr) of a login; 0 when there is none.
    Public Function RitornaOperatoreDaLogin(ByVal strOpnome As String) As Integer
        ' Only internal rows (og_tipork 'I') are searched. When several rows share one login, the
        ' lowest og_progr wins.
        Return NTSCInt(ExecuteScalar("SELECT og_progr FROM ORGANIG WHERE og_tipork = 'I' AND og_coperat = ? ORDER BY og_progr LIMIT 1", strOpnome))
    End Function

    Public Function AggiornaOperatoreLead(ByVal lCodlead As Integer, ByVal lOpinc As Integer) As Integer
        Return Execute("UPDATE LEADS SET le_opinc = ? WHERE le_codlead = ?", lOpinc, lCodlead)
    End Function

    Public Function InserisciLead(ByVal oValori As Object()) As Integer
        ' oValori holds the 43 columns of SQL_COLONNE_SCRITTURA_LEAD in order, then le_opinc, then
        ' le_codlead, 45 values in all. The placeholder count comes from oValori.Length, so any
        ' other length makes the column and value counts differ and the insert fails.
        Return Execute("INSERT INTO LEADS (" & SQL_COLONNE_SCRITTURA_LEAD & ", le_opinc, le_codlead) VALUES (" &
                       String.Join(", ", Enumerable.Repeat("?", oValori.Length).ToArray) & ")", oValori)
    End Function

    Public Function AggiornaLead(ByVal oValori As Object()) As Integer
        ' Each listed name becomes "name = ?", so oValori needs the same 43 values in the same
        ' order plus le_codlead last, 44 in all. Unlike InserisciLead, this does not write
        ' le_opinc; AggiornaOperatoreLead writes that column.
        Dim strSet As String = String.Join(", ", SQL_COLONNE_SCRITTURA_LEAD.Split(","c).Select(Function(s) s.Trim & " = ?").ToArray)
        Return Execute("UPDATE LEADS SET " & strSet & " WHERE le_codlead = ?", oValori)
    End Function

    ' The columns InserisciAggiornaLead writes, in the order of its values.
    Public Const SQL_COLONNE_SCRITTURA_LEAD As String = "le_descr1, le_descr2, le_indir, le_cap, le_citta, le_prov, le_codfis, le_pariva," &
        " le_telef, le_faxtlx, le_contatt, le_zona, le_categ, le_agente, le_agente2, le_banc1, le_banc2, le_abi, le_cab, le_note, le_note2," &
        " le_stato, le_email, le_website, le_usaem, le_codling, le_status, le_codcana, le_webuid, le_webpwd, le_conto, le_siglaric," &
        " le_cell, le_titolo, le_codcptr, le_codpartn, le_codperv, le_coddest, le_clascon, le_listino, le_privacy, le_contattato, le_nonint"

    Public Function RitornaAnaext(ByVal lCodlead As Integer) As DataTable
        Return OpenRecordset("SELECT ax_codlead, ax_campo, ax_valore FROM ANAEXT WHERE ax_codlead = ? ORDER BY ax_campo", "ANAEXT", lCodlead)
    End Function

    Public Sub SalvaAnaext(ByVal lCodlead As Integer, ByVal dttAnaext As DataTable)
        ' The lead's extra fields are replaced as a whole: all are deleted, then each remaining
        ' row of dttAnaext is written. Rows marked Deleted are skipped first, because their
        ' current values cannot be read. Rows with a blank field name are dropped. The field name
        ' is trimmed, but the value is not.
        Execute("DELETE FROM ANAEXT WHERE ax_codlead = ?", lCodlead)
        For Each dtr As DataRow In dttAnaext.Rows
            If dtr.RowState = DataRowState.Deleted Then Continue For
            If NTSCStr(dtr!ax_campo).Trim = "" Then Continue For
            Execute("INSERT OR REPLACE INTO ANAEXT (ax_codlead, ax_campo, ax_valore) VALUES (?, ?, ?)", lCodlead, NTSCStr(dtr!ax_campo).Trim, NTSCStr(dtr!ax_valore))
        Next
    End Sub

#End Region

#Region "Contatti (ORGANIG)"

    Public Function RitornaOrganig(ByVal lProgr As Integer) As DataTable
        Return OpenRecordset("SELECT * FROM ORGANIG WHERE og_progr = ?", "ORGANIG", lProgr)
    End Function

    Public Function ApriDataTableOrganig(ByVal lProgr As Integer) As DataTable
        ' Adds the linked TABCONT row's fields under their tb_ names. Each text field falls back
        ' to '' when no row matches, but tb_datnasc stays NULL.
        Return OpenRecordset("SELECT O.*, COALESCE(T.tb_descont, '') AS tb_descont, COALESCE(T.tb_descont2, '') AS tb_descont2," &
            " COALESCE(T.tb_titolo, '') AS tb_titolo, COALESCE(T.tb_indir, '') AS tb_indir, COALESCE(T.tb_cap, '') AS tb_cap," &
            " COALESCE(T.tb_citta, '') AS tb_citta, COALESCE(T.tb_prov, '') AS tb_prov, COALESCE(T.tb_stato, '') AS tb_stato," &
            " T.tb_datnasc, COALESCE(T.tb_sesso, '') AS tb_sesso" &
            " FROM ORGANIG O LEFT JOIN TABCONT T ON T.tb_codcont = O.og_codcont WHERE O.og_progr = ?", "ORGANIG", lProgr)
    End Function

    Public Function RitornaOrganigDaLead(ByVal lCodlead As Integer) As DataTable
        Return OpenRecordset("SELECT O.*, COALESCE(R.tb_desruaz, '') AS tb_desruaz FROM ORGANIG O" &
            " LEFT JOIN TABRUAZ R ON R.tb_codruaz = O.og_codruaz WHERE O.og_codlead = ? ORDER BY O.og_progr", "ORGANIG", lCodlead)
    End Function

    ' The contacts of a lead as the contacts grid of the lead editor shows them.
    Public Function SelezionaOrganig(ByVal lCodlead As Integer) As DataTable
        ' The xx_ columns carry lookup descriptions for the grid. og_sesso M and F are turned into
        ' words, and any other value gives ''.
        Return OpenRecordset("SELECT O.og_progr, O.og_titolo, O.og_descont, O.og_descont2, O.og_telef, O.og_cell, O.og_fax, O.og_email," &
            " O.og_codruaz, COALESCE(R.tb_desruaz, '') AS xx_codruaz, O.og_mansioni, O.og_sede, O.og_divis, O.og_rep," &
            " O.og_coddest, COALESCE(D.dd_nomdest, '') AS xx_coddest, O.og_indir, O.og_cap, O.og_citta, O.og_prov," &
            " O.og_stato, COALESCE(S.tb_desstat, '') AS xx_stato, O.og_datnasc," &
            " CASE O.og_sesso WHEN 'M' THEN 'Maschio' WHEN 'F' THEN 'Femmina' ELSE '' END AS xx_sesso," &
            " O.og_dtiniz, O.og_dtfine, O.og_codcont, O.og_usaem" &
            " FROM ORGANIG O" &
            " LEFT JOIN TABRUAZ R ON R.tb_codruaz = O.og_codruaz" &
            " LEFT JOIN DESTDIV D ON D.dd_conto = O.og_conto AND D.dd_coddest = O.og_coddest" &
            " LEFT JOIN TABSTAT S ON S.tb_codstat = O.og_stato" &
            " WHERE O.og_codlead = ? ORDER BY O.og_progr", "ORGANIG", lCodlead)
    End Function

    Public Function RitornaContoDaOrganig(ByVal lCodlead As Integer) As Integer
        ' Returns the account of the lead's first contact, in og_progr order, that has a non-zero
        ' account. Contacts with account 0 are passed over.
        Return NTSCInt(ExecuteScalar("SELECT og_conto FROM ORGANIG WHERE og_codlead = ? AND og_conto <> 0 ORDER BY og_progr LIMIT 1", lCodlead))
    End Function

    ' The columns InserisciAggiornaOrganig writes, in the order of its values.
    Public Const SQL_COLONNE_SCRITTURA_ORGANIG As String = "og_tipork, og_conto, og_coddest, og_sede, og_divis, og_rep, og_codruaz, og_codcont," &
        " og_telef, og_fax, og_email, og_dtiniz, og_dtfine, og_cell, og_descont, og_descont2, og_titolo, og_indir, og_cap, og_citta," &
        " og_prov, og_stato, og_datnasc, og_sesso, og_codlead, og_mansioni, og_usaem"

    Public Function InserisciOrganig(ByVal oValori As Object()) As Integer
        Return Execute("INSERT INTO ORGANIG (" & SQL_COLONNE_SCRITTURA_ORGANIG & ", og_progr) VALUES (" &
                       String.Join(", ", Enumerable.Repeat("?", oValori.Length).ToArray) & ")", oValori)
    End Function

    Public Function AggiornaOrganig(ByVal oValori As Object()) As Integer
        ' Splits the list the same way as AggiornaLead: one "name = ?" per listed column, then
        ' og_progr for the WHERE. og_progr itself is never changed here.
        Dim strSet As String = String.Join(", ", SQL_COLONNE_SCRITTURA_ORGANIG.Split(","c).Select(Function(s) s.Trim & " = ?").ToArray)
        Return Execute("UPDATE ORGANIG SET " & strSet & " WHERE og_progr = ?", oValori)
    End Function

    Public Function CancellaOrganig(ByVal lProgr As Integer) As Integer
        Return Execute("DELETE FROM ORGANIG WHERE og_progr = ?", lProgr)
    End Function

#End Region

#Region "Chiamate"

    ' The columns of the calls grid; "{p}" becomes op (calls) or op1 (calls + planned activity).
    Private Const SQL_COLONNE_CHIAMATE As String = "SELECT 'N' AS {p}_sel, C.op_codchia AS {p}_codchia, C.op_datchia AS {p}_datchia, C.op_prior AS {p}_prior," &
        " C.op_codlead AS {p}_codlead, COALESCE(LE.le_descr1, '') AS {p}_descodlead, C.op_numcontr AS {p}_numcontr," &
        " C.op_respcl AS {p}_respcl, {RC} AS {p}_desrespcl, C.op_persona AS {p}_persona, C.op_oggetto AS {p}_oggetto," &
        " C.op_codart AS {p}_codart, COALESCE(AR.ar_descr, '') AS {p}_descodart, C.op_quant AS {p}_quant," &
        " C.op_codtchi AS {p}_codtchi, COALESCE(TC.tb_destchi, '') AS {p}_descodtchi, C.op_codprob AS {p}_codprob, COALESCE(PB.tb_desprob, '') AS {p}_descodprob," &
        " C.op_codperv AS {p}_codperv, COALESCE(PV.tb_desperv, '') AS {p}_descodperv, C.op_opresp AS {p}_opresp, {OR} AS {p}_desopresp," &
        " C.op_assegnato AS {p}_assegnato, C.op_opinc AS {p}_opinc, {OI} AS {p}_desopinc, C.op_apcomm AS {p}_apcomm," &
        " C.op_commeca AS {p}_commeca, COALESCE(CM.cm_descr, '') AS {p}_descommeca, C.op_status AS {p}_status," &
        " C.op_codmsos AS {p}_codmsos, COALESCE(MS.tb_desmsos, '') AS {p}_descodmsos, C.op_datchiu AS {p}_datchiu," &
        " C.op_contofat AS {p}_contofat, COALESCE(AF.an_descr1, '') AS {p}_descontofat, C.op_contofatf AS {p}_contofatf, COALESCE(AFF.an_descr1, '') AS {p}_descontofatf," &
        " C.op_idprepag AS {p}_idprepag, C.op_codcena AS {p}_codcena, COALESCE(CE.tb_descena, '') AS {p}_descodcena," &
        " C.op_codcfam AS {p}_codcfam, COALESCE(CF.tb_descfam, '') AS {p}_descodcfam, C.op_note AS {p}_note," &
        " C.op_rma AS {p}_rma, C.op_arrmat AS {p}_arrmat, C.op_restmat AS {p}_restmat, C.op_datscad AS {p}_datscad, C.op_orascad AS {p}_orascad"

    ''' <summary>
    ''' Used only together with the activity join. COALESCE gives 0 or '' when a call has no planned
    ''' activity, while the date and time stay NULL. {OA} becomes the name expression on alias ORA.
    ''' </summary>
    Private Const SQL_COLONNE_ATTIVITA_CHIAMATA As String = ", COALESCE(A.ap_codattp, 0) AS op1_apcodattp, COALESCE(A.ap_oggetto, '') AS op1_apoggetto," &
        " A.ap_dataprev AS op1_apdataprev, A.ap_oraprev AS op1_aporaprev, COALESCE(A.ap_opinc, 0) AS op1_apopinc, {OA} AS op1_apdesopinc," &
        " COALESCE(A.ap_persona, '') AS op1_appersona, COALESCE(A.ap_luogo, '') AS op1_apluogo, COALESCE(A.ap_unmis, '') AS op1_apunmis," &
        " COALESCE(A.ap_seqgiro, 0) AS op1_apseqgiro, COALESCE(A.ap_note, '') AS op1_apnote, COALESCE(A.ap_confermato, '') AS op1_apconfermato"

    Private Const SQL_FROM_CHIAMATE As String = " FROM NNCHIAM C" &
        " LEFT JOIN LEADS LE ON LE.le_codlead = C.op_codlead" &
        " LEFT JOIN ORGANIG ORC ON ORC.og_progr = C.op_respcl" &
        " LEFT JOIN ARTICO AR ON AR.ar_codart = C.op_codart" &
        " LEFT JOIN TABTCHI TC ON TC.tb_codtchi = C.op_codtchi" &
        " LEFT JOIN TABPROB PB ON PB.tb_codprob = C.op_codprob" &
        " LEFT JOIN TABPERV PV ON PV.tb_codperv = C.op_codperv" &
        " LEFT JOIN ORGANIG ORR ON ORR.og_progr = C.op_opresp" &
        " LEFT JOIN ORGANIG ORI ON ORI.og_progr = C.op_opinc" &
        " LEFT JOIN COMMESS CM ON CM.cm_commeca = C.op_commeca" &
        " LEFT JOIN TABMSOS MS ON MS.tb_codmsos = C.op_codmsos" &
        " LEFT JOIN ANAGRA AF ON AF.an_conto = C.op_contofat" &
        " LEFT JOIN ANAGRA AFF ON AFF.an_conto = C.op_contofatf" &
        " LEFT JOIN TABCENA CE ON CE.tb_codcena = C.op_codcena" &
        " LEFT JOIN TABCFAM CF ON CF.tb_codcfam = C.op_codcfam"

    ''' <summary>
    ''' Being a LEFT JOIN, this yields one row per activity for a call with several planned
    ''' activities. A call with none still yields one row.
    ''' </summary>
    Private Const SQL_FROM_ATTIVITA_CHIAMATA As String = " LEFT JOIN ATTPREVC A ON A.ap_codchia = C.op_codchia" &
        " LEFT JOIN ORGANIG ORA ON ORA.og_progr = A.ap_opinc"

    ' The SELECT … FROM of a calls list: bConAttivita = one row per call and planned activity, op1_ columns.
    Private Function SelectChiamate(ByVal bConAttivita As Boolean) As String
        ' Example: bConAttivita False gives op_codchia, op_datchia and so on, with no activity
        ' columns or joins. True gives op1_codchia and so on, plus the op1_ap columns and the
        ' ATTPREVC and ORA joins. The column block and its joins are added under the same flag, so
        ' one never appears without the other.
        Dim strSQL As String = SQL_COLONNE_CHIAMATE.Replace("{p}", If(bConAttivita, "op1", "op")) _
            .Replace("{RC}", DesOperatore("ORC")).Replace("{OR}", DesOperatore("ORR")).Replace("{OI}", DesOperatore("ORI"))
        If bConAttivita Then strSQL &= SQL_COLONNE_ATTIVITA_CHIAMATA.Replace("{OA}", DesOperatore("ORA"))
        strSQL &= SQL_FROM_CHIAMATE
        If bConAttivita Then strSQL &= SQL_FROM_ATTIVITA_CHIAMATA
        Return strSQL
    End Function

    Private Function OrdineChiamate(ByVal bConAttivita As Boolean) As String
        ' With activities, A.ap_codattp keeps each call's activity rows together and in code
        ' order.
        Return If(bConAttivita, " ORDER BY C.op_codchia, A.ap_codattp", " ORDER BY C.op_codchia")
    End Function

    Private Function CondizioniChiamate(ByVal oCle As CLECSGSER) As CondizioniSQL
        Dim c As New CondizioniSQL
        With oCle
            ' There are twelve letters and twelve flags, matched by position, so a status added to
            ' one must be added to the other in the same place.
            AggiungiStati(c, "C.op_status", "ASOCZDEHIQRB", .bSnncFiltroStatusA, .bSnncFiltroStatusS, .bSnncFiltroStatusO, .bSnncFiltroStatusC,
                          .bSnncFiltroStatusZ, .bSnncFiltroStatusD, .bSnncFiltroStatusE, .bSnncFiltroStatusH, .bSnncFiltroStatusI,
                          .bSnncFiltroStatusQ, .bSnncFiltroStatusR, .bSnncFiltroStatusB)
            ' Priority: A = high (2), N = normal (1), B = low (0.5).
            If Not (.bSnncFiltroPriorA And .bSnncFiltroPriorN And .bSnncFiltroPriorB) Then
                ' The values are Decimal 2, 1 and 0.5, the numbers of the comment above. Example:
                ' only A and B ticked gives "C.op_prior IN (?, ?)" with 2 and 0.5. None ticked
                ' gives 1 = 0.
                Dim lPrior As New List(Of Object)
                If .bSnncFiltroPriorA Then lPrior.Add(2D)
                If .bSnncFiltroPriorN Then lPrior.Add(1D)
                If .bSnncFiltroPriorB Then lPrior.Add(0.5D)
                AggiungiElenco(c, "C.op_prior", lPrior)
            End If
            AggiungiCoppia(c, "C.op_assegnato", .bSnncFiltroAssegnatoN, .bSnncFiltroAssegnatoS)
            AggiungiCoppia(c, "C.op_rma", .bSnncFiltroRmaN, .bSnncFiltroRmaS)
            AggiungiCoppia(c, "C.op_arrmat", .bSnncFiltroArrmatN, .bSnncFiltroArrmatS)
            AggiungiCoppia(c, "C.op_restmat", .bSnncFiltroRestmatN, .bSnncFiltroRestmatS)
            ' Open job order: N = calls without one; S = calls with one, in the job-order range.
            If .bSnncFiltroApcommN And .bSnncFiltroApcommS Then
                ' With both ticked, this keeps the calls without an open job order plus those
                ' whose op_commeca falls in the range. The OR is bracketed so it does not mix with
                ' the other ANDed conditions. With S alone the range is required; with neither, 1
                ' = 0 empties the list.
                c.Aggiungi("(COALESCE(C.op_apcomm, '') <> 'S' OR C.op_commeca BETWEEN ? AND ?)", .lSnncFiltroCommecaIni, .lSnncFiltroCommecaFin)
            ElseIf .bSnncFiltroApcommS Then
                c.Aggiungi("C.op_apcomm = 'S' AND C.op_commeca BETWEEN ? AND ?", .lSnncFiltroCommecaIni, .lSnncFiltroCommecaFin)
            ElseIf .bSnncFiltroApcommN Then
                c.Aggiungi("COALESCE(C.op_apcomm, '') <> 'S'")
            Else
                c.Aggiungi("1 = 0")
            End If
            AggiungiCodice(c, "C.op_codlead", .lSnncFiltroCodlead)
            AggiungiCodiceTesto(c, "C.op_codart", .strSnncFiltroCodart)
            AggiungiTesto(c, "C.op_oggetto", .strSnncFiltroOggetto)
            AggiungiCodice(c, "C.op_opinc", .lSnncFiltroOpinc)
            AggiungiCodice(c, "C.op_opresp", .lSnncFiltroOpresp)
            AggiungiCodice(c, "C.op_respcl", .lSnncFiltroRespcl)
            ' The call-date range is always passed, but blank or default bounds add nothing. The
            ' close-date range is used only when its box is ticked, and then it also drops calls
            ' with no close date.
            AggiungiIntervalloDate(c, "C.op_datchia", .strSnncFiltroDatchiaIni, .strSnncFiltroDatchiaFin)
            If .bSnncFiltroDatchiu Then AggiungiIntervalloDate(c, "C.op_datchiu", .strSnncFiltroDatchiuIni, .strSnncFiltroDatchiuFin, True)
            ' The call-type range is applied unconditionally, so both bounds must span the wanted
            ' types. For example, 0 to 0 keeps only type 0.
            c.Aggiungi("C.op_codtchi BETWEEN ? AND ?", .nSnncFiltroCodtchiIni, .nSnncFiltroCodtchiFin)
            If .bSnncFiltroEsclTchi Then
                Dim lEscl As New List(Of Object)
                ' The four exclusion fields are text. Each is converted with NTSCInt and a result
                ' of 0 is skipped, so a blank field excludes nothing. If all four give 0, no NOT
                ' IN is added.
                For Each strTchi As String In {.strSnncFiltroEsclTchi1, .strSnncFiltroEsclTchi2, .strSnncFiltroEsclTchi3, .strSnncFiltroEsclTchi4}
                    If NTSCInt(strTchi) <> 0 Then lEscl.Add(NTSCInt(strTchi))
                Next
                If lEscl.Count > 0 Then c.Aggiungi("C.op_codtchi NOT IN (" & String.Join(", ", Enumerable.Repeat("?", lEscl.Count).ToArray) & ")", lEscl.ToArray)
            End If
        End With
        AggiungiLeadVis(c, "C.op_codlead")
        Return c
    End Function

    Public Function SelezionaChiamate(ByVal oCle As CLECSGSER, ByVal bConAttivita As Boolean) As DataTable
        Dim c As CondizioniSQL = CondizioniChiamate(oCle)
        ' The conditions use only C and the visibility subquery, so they are the same with or
        ' without the activity join. Only the number of rows per call changes.
        Return OpenRecordset(SelectChiamate(bConAttivita) & c.Where & OrdineChiamate(bConAttivita), "DATI", c.Parametri)
    End Function

    Public Function CheckSelezioneChiamate(ByVal oCle As CLECSGSER) As Boolean
        Dim c As CondizioniSQL = CondizioniChiamate(oCle)
        ' Without the activity join each call counts once, and the existence answer is the same as
        ' for either list.
        Return Esiste("FROM NNCHIAM C" & c.Where, c.Parametri)
    End Function

    Public Function SelezionaElencoChiamate(ByVal lCodici As List(Of Integer), ByVal bConAttivita As Boolean) As DataTable
        Dim c As New CondizioniSQL
        ' An empty code list gives 1 = 0 and an empty table. Lead visibility is not applied to an
        ' explicit list of calls.
        AggiungiElenco(c, "C.op_codchia", ComeOggetti(lCodici))
        Return OpenRecordset(SelectChiamate(bConAttivita) & c.Where & OrdineChiamate(bConAttivita), "DATI", c.Parametri)
    End Function

    Public Function RitornaChiamata(ByVal lCodchia As Integer) As DataTable
        Return OpenRecordset("SELECT C.*, COALESCE(TC.tb_destchi, '') AS tb_destchi FROM NNCHIAM C" &
                             " LEFT JOIN TABTCHI TC ON TC.tb_codtchi = C.op_codtchi WHERE C.op_codchia = ?", "NNCHIAM", lCodchia)
    End Function

    Public Function RitornaChiamataDaLead(ByVal lCodchia As Integer, ByVal lCodlead As Integer) As Boolean
        ' Returns True only when the call exists and belongs to that lead.
        Return Esiste("FROM NNCHIAM WHERE op_codchia = ? AND op_codlead = ?", New Object() {lCodchia, lCodlead})
    End Function

    Public Function RitornaUltimaChiamata() As Integer
        ' MAX yields NULL on an empty table, and the result goes through NTSCInt in every case.
        Return NTSCInt(ExecuteScalar("SELECT MAX(op_codchia) FROM NNCHIAM"))
    End Function

    Public Function CheckEsistenzaChiamate(ByVal lCodlead As Integer) As Boolean
        Dim c As New CondizioniSQL
        ' A lead code of 0 adds no condition, so the question becomes whether any call exists at
        ' all.
        AggiungiCodice(c, "op_codlead", lCodlead)
        Return Esiste("FROM NNCHIAM" & c.Where, c.Parametri)
    End Function

    Public Function CheckEsistenzaRicambi(ByVal lCodchia As Integer, ByVal strFlag As String) As Boolean
        Dim c As New CondizioniSQL
        c.Aggiungi("rc_codchia = ?", lCodchia)
        ' A blank flag leaves the spare-part state out, so any spare part of the call counts.
        If NTSCStr(strFlag).Trim <> "" Then c.Aggiungi("rc_scaric = ?", NTSCStr(strFlag).Trim)
        Return Esiste("FROM RICAMBI" & c.Where, c.Parametri)
    End Function

    Public Function AggiornaChiamata(ByVal lCodchia As Integer, ByVal strStatus As String, ByVal nCodmsos As Integer, ByVal oDatchiu As Object, ByVal dOrachiu As Decimal) As Integer
        ' oDatchiu is typed Object and handed straight to its parameter, so either a date or an
        ' empty value can be stored. All four fields are written in one statement, and the return
        ' value is the number of rows changed.
        Return Execute("UPDATE NNCHIAM SET op_status = ?, op_codmsos = ?, op_datchiu = ?, op_orachiu = ? WHERE op_codchia = ?",
                       strStatus, nCodmsos, oDatchiu, dOrachiu, lCodchia)
    End Function

    Public Function AggiornaOperatoreChiamata(ByVal lCodchia As Integer, ByVal lOpinc As Integer) As Integer
        ' Assigning an operator also sets op_assegnato to 'S', the column that the assigned-flag
        ' pair in CondizioniChiamate tests.
        Return Execute("UPDATE NNCHIAM SET op_opinc = ?, op_assegnato = 'S' WHERE op_codchia = ?", lOpinc, lCodchia)
    End Function

    ' A call may be deleted when it is open or to be checked and has no executed activities,
    ' spare parts or offers.
    Public Function ChiamataCancellabile(ByVal lCodchia As Integer) As Boolean
        ' A single query checks everything: the call must exist, have status A or D, and appear in
        ' none of the three other tables. A call code that does not exist therefore also gives
        ' False.
        Return Esiste("FROM NNCHIAM C WHERE C.op_codchia = ? AND C.op_status IN ('A', 'D')" &
                      " AND NOT EXISTS (SELECT 1 FROM ATTCONSC WHERE ac_codchia = C.op_codchia)" &
                      " AND NOT EXISTS (SELECT 1 FROM RICAMBI WHERE rc_codchia = C.op_codchia)" &
                      " AND NOT EXISTS (SELECT 1 FROM TESTOFF WHERE td_codchia = C.op_codchia)", New Object() {lCodchia})
    End Function

    ' Deletes a call with its planned activities.
    Public Function CancellaChiamata(ByVal lCodchia As Integer) As Integer
        ' Activity details are deleted first, through a subquery on ATTPREVC. Once the activities
        ' are gone that subquery would find nothing, so the order of the three deletes matters.
        ' Executed activities, spare parts and offers are not deleted here; ChiamataCancellabile
        ' requires them to be absent.
        Execute("DELETE FROM ATTPREVCD WHERE apd_codattp IN (SELECT ap_codattp FROM ATTPREVC WHERE ap_codchia = ?)", lCodchia)
        Execute("DELETE FROM ATTPREVC WHERE ap_codchia = ?", lCodchia)
        Return Execute("DELETE FROM NNCHIAM WHERE op_codchia = ?", lCodchia)
    End Function

#End Region

#Region "Attività da svolgere"

    ''' <summary>
    ''' {O0} is replaced with the name expression on alias O0, which only SQL_LOOKUP_ATTPREVC joins.
    ''' A query using this column list needs both FROM parts. ap_color falls back to a fixed number
    ''' when the activity type has no colour.
    ''' </summary>
    Private Const SQL_COLONNE_ATTPREVC As String = "SELECT A.ap_codattp, A.ap_dataprev, A.ap_oraprev, A.ap_oggetto," &
        " A.ap_codlead, COALESCE(LE.le_descr1, '') AS ap_descodlead, A.ap_codtaco, COALESCE(TA.tb_destaco, '') AS ap_descodtaco," &
        " A.ap_codchia, COALESCE(C.op_oggetto, '') AS ap_descodchia, A.ap_commeca, COALESCE(CM.cm_descr, '') AS ap_descommeca," &
        " A.ap_flevas, A.ap_opinc, {O0} AS ap_desopinc, A.ap_codcena, COALESCE(CE.tb_descena, '') AS ap_descodcena," &
        " A.ap_persona, A.ap_luogo, A.ap_note, A.ap_unmis, A.ap_unmisfa, A.ap_seqgiro, A.ap_conferm," &
        " COALESCE(TA.tb_color, 16777215) AS ap_color, A.ap_confermato"

    ''' <summary>
    ''' LE and C are kept apart from the lookups because CondizioniAttprevc filters on lead and call
    ''' columns. CheckSelezioneAttprevc uses this part alone.
    ''' </summary>
    Private Const SQL_FROM_ATTPREVC As String = " FROM ATTPREVC A" &
        " LEFT JOIN LEADS LE ON LE.le_codlead = A.ap_codlead" &
        " LEFT JOIN NNCHIAM C ON C.op_codchia = A.ap_codchia"

    Private Const SQL_LOOKUP_ATTPREVC As String = " LEFT JOIN TABTACO TA ON TA.tb_codtaco = A.ap_codtaco" &
        " LEFT JOIN COMMESS CM ON CM.cm_commeca = A.ap_commeca" &
        " LEFT JOIN TABCENA CE ON CE.tb_codcena = A.ap_codcena" &
        " LEFT JOIN ORGANIG O0 ON O0.og_progr = A.ap_opinc"

    Private Function CondizioniAttprevc(ByVal oCle As CLECSGSER) As CondizioniSQL
        Dim c As New CondizioniSQL
        With oCle
            AggiungiCodice(c, "A.ap_codlead", .lSatpFiltroCodlead)
            AggiungiCodice(c, "A.ap_codchia", .lSatpFiltroCodchia)
            AggiungiCodice(c, "A.ap_commeca", .lSatpFiltroCommeca)
            AggiungiCodice(c, "A.ap_codtaco", .nSatpFiltroCodtaco)
            ' With the operator selection on, code 0 means the activities with no operator.
            If .bSatpFiltroSelOpinc Then c.Aggiungi("A.ap_opinc = ?", .lSatpFiltroOpinc)
            AggiungiTesto(c, "A.ap_oggetto", .strSatpFiltroOggetto)
            ' Scheduled = with a planned date.
            If Not (.bSatpFiltroSchedulateN And .bSatpFiltroSchedulateS) Then
                ' With both ticked no condition is added; with neither ticked, 1 = 0 is added.
                If .bSatpFiltroSchedulateS Then
                    c.Aggiungi("A.ap_dataprev IS NOT NULL")
                ElseIf .bSatpFiltroSchedulateN Then
                    c.Aggiungi("A.ap_dataprev IS NULL")
                Else
                    c.Aggiungi("1 = 0")
                End If
            End If
            ' A ticked date box also drops the activities with no planned date, even when the
            ' Scheduled filter above allows them.
            If .bSatpFiltroDataprev Then AggiungiIntervalloDate(c, "A.ap_dataprev", .strSatpFiltroDataprevIni, .strSatpFiltroDataprevFin, True)
            ' Closed: S = done, C = not done.
            AggiungiCoppia(c, "A.ap_flevas", .bSatpFiltroFlevasC, .bSatpFiltroFlevasS)
            ' These filters read the lead's and the call's columns through the LE and C joins. An
            ' activity with no lead or no call has NULLs there, so any of these filters that adds
            ' a condition drops it.
            AggiungiTesto(c, "LE.le_citta", .strSatpFiltroCitta)
            AggiungiCodiceTesto(c, "LE.le_prov", .strSatpFiltroProv)
            AggiungiCodice(c, "LE.le_zona", .nSatpFiltroZona)
            AggiungiCodiceTesto(c, "C.op_codart", .strSatpFiltroCodart)
            AggiungiCodice(c, "C.op_codprob", .lSatpFiltroCodprob)
            AggiungiCodice(c, "C.op_opresp", .lSatpFiltroOpresp)
            AggiungiStati(c, "C.op_status", "ASOCZDEHIQRB", .bSatpFiltroStatusA, .bSatpFiltroStatusS, .bSatpFiltroStatusO, .bSatpFiltroStatusC,
                          .bSatpFiltroStatusZ, .bSatpFiltroStatusD, .bSatpFiltroStatusE, .bSatpFiltroStatusH, .bSatpFiltroStatusI,
                          .bSatpFiltroStatusQ, .bSatpFiltroStatusR, .bSatpFiltroStatusB)
            ' S keeps the confirmed activities, and N keeps every other value, NULL included. Any
            ' other text adds nothing.
            Select Case NTSCStr(.strSatpAttprevcConfermato).Trim
                Case "S" : c.Aggiungi("A.ap_confermato = 'S'")
                Case "N" : c.Aggiungi("COALESCE(A.ap_confermato, '') <> 'S'")
            End Select
        End With
        AggiungiLeadVis(c, "A.ap_codlead")
        Return c
    End Function

    Public Function SelezionaAttprevc(ByVal oCle As CLECSGSER) As DataTable
        Dim c As CondizioniSQL = CondizioniAttprevc(oCle)
        ' Rows are ordered by planned date, then time, with ties broken by the activity code.
        Return OpenRecordset(SQL_COLONNE_ATTPREVC.Replace("{O0}", DesOperatore("O0")) & SQL_FROM_ATTPREVC & SQL_LOOKUP_ATTPREVC &
                             c.Where & " ORDER BY A.ap_dataprev, A.ap_oraprev, A.ap_codattp", "DATI", c.Parametri)
    End Function

    ''' <summary>The planned activities for the map: the list's columns plus the support operators, the
    ''' lead's address, the call's article and priority (as text) and, when asked, whether the lead's
    ''' customer has open orders (xx_ord S/N) and how many unpaid items (xx_inso).</summary>
    Public Function SelezionaAttprevcMappa(ByVal oCle As CLECSGSER, ByVal lLeads As List(Of Integer), ByVal bLeadConOrdini As Boolean, ByVal bLeadConInsoluti As Boolean) As DataTable
        Dim c As CondizioniSQL = CondizioniAttprevc(oCle)
        ' lLeads Nothing means no extra restriction. An empty list means no row, because
        ' AggiungiElenco adds 1 = 0.
        If lLeads IsNot Nothing Then AggiungiElenco(c, "A.ap_codlead", ComeOggetti(lLeads))
        Dim strSQL As String = SQL_COLONNE_ATTPREVC.Replace("{O0}", DesOperatore("O0")) & ", COALESCE(C.op_codart, '') AS ap_codart"
        Dim strJoin As String = ""
        ' Support operators 1 to 8 each get their own ORGANIG alias, O1 to O8, and a name column.
        ' Their joins are collected in strJoin and appended after the lookups, because the name
        ' columns point at those aliases.
        For n As Integer = 1 To 8
            strSQL &= ", A.ap_opinc" & n & ", " & DesOperatore("O" & n) & " AS ap_desopinc" & n
            strJoin &= " LEFT JOIN ORGANIG O" & n & " ON O" & n & ".og_progr = A.ap_opinc" & n
        Next
        ' The lead's address fields come back as '' when the activity has no lead. printf('%g')
        ' writes the priority without trailing zeros, so 2 gives "2" and 0.5 gives "0.5"; a NULL
        ' priority gives ''.
        strSQL &= ", COALESCE(LE.le_indir, '') AS le_indir, COALESCE(LE.le_citta, '') AS le_citta, COALESCE(LE.le_prov, '') AS le_prov," &
            " COALESCE(LE.le_telef, '') AS le_telef, COALESCE(LE.le_cell, '') AS le_cell," &
            " COALESCE(LE.le_latitud, '') AS le_latitud, COALESCE(LE.le_longitud, '') AS le_longitud," &
            " CASE WHEN C.op_prior IS NULL THEN '' ELSE printf('%g', C.op_prior) END AS op_prior"
        ' The orders subquery runs only when asked for, and a lead with account 0 always gets N.
        ' Without the flag the column still exists with the value N, so the table has the same
        ' shape either way.
        If bLeadConOrdini Then
            strSQL &= ", CASE WHEN LE.le_conto <> 0 AND EXISTS (SELECT 1 FROM ORDINI WHERE or_conto = LE.le_conto AND or_flevas <> 'S') THEN 'S' ELSE 'N' END AS xx_ord"
        Else
            strSQL &= ", 'N' AS xx_ord"
        End If
        ' xx_inso counts the unpaid items of the lead's account. It is 0 for account 0 and when
        ' the count is not asked for, so the column is always present.
        If bLeadConInsoluti Then
            strSQL &= ", CASE WHEN LE.le_conto <> 0 THEN (SELECT COUNT(*) FROM INSOLUTI WHERE is_conto = LE.le_conto) ELSE 0 END AS xx_inso"
        Else
            strSQL &= ", 0 AS xx_inso"
        End If
        Return OpenRecordset(strSQL & SQL_FROM_ATTPREVC & SQL_LOOKUP_ATTPREVC & strJoin &
                             c.Where & " ORDER BY A.ap_dataprev, A.ap_oraprev, A.ap_codattp", "DATI", c.Parametri)
    End Function

    Public Function CheckSelezioneAttprevc(ByVal oCle As CLECSGSER) As Boolean
        Dim c As CondizioniSQL = CondizioniAttprevc(oCle)
        ' The lookup joins are left out, because no condition from CondizioniAttprevc uses TA, CM,
        ' CE or O0.
        Return Esiste(SQL_FROM_ATTPREVC & c.Where, c.Parametri)
    End Function

    Public Function CheckEsistenzaAttprevc(ByVal lCodlead As Integer, ByVal lCodchia As Integer, ByVal strFlevas As String) As Boolean
        Dim c As New CondizioniSQL
        ' A code of 0 and a blank flag each add nothing. With all three empty, the question is
        ' whether any planned activity exists.
        AggiungiCodice(c, "ap_codlead", lCodlead)
        AggiungiCodice(c, "ap_codchia", lCodchia)
        If NTSCStr(strFlevas).Trim <> "" Then c.Aggiungi("ap_flevas = ?", NTSCStr(strFlevas).Trim)
        Return Esiste("FROM ATTPREVC" & c.Where, c.Parametri)
    End Function

    Public Function RitornaAttprevc(ByVal lCodattp As Integer) As DataTable
        Return OpenRecordset("SELECT * FROM ATTPREVC WHERE ap_codattp = ?", "ATTPREVC", lCodattp)
    End Function

    Public Function RitornaAttprevcd(ByVal lCodattp As Integer) As DataTable
        Return OpenRecordset("SELECT * FROM ATTPREVCD WHERE apd_codattp = ? ORDER BY apd_riga", "ATTPREVCD", lCodattp)
    End Function

    Public Function FrmPianSaveAttprevc(ByVal lCodattp As Integer, ByVal oValori As Object()) As Integer
        ' oValori must hold 13 values in the order of the SET list: main operator, date, time,
        ' confirmed, notes, then support operators 1 to 8. The activity code is appended as the
        ' last parameter, for the WHERE.
        Return Execute("UPDATE ATTPREVC SET ap_opinc = ?, ap_dataprev = ?, ap_oraprev = ?, ap_confermato = ?, ap_note = ?," &
                       " ap_opinc1 = ?, ap_opinc2 = ?, ap_opinc3 = ?, ap_opinc4 = ?, ap_opinc5 = ?, ap_opinc6 = ?, ap_opinc7 = ?, ap_opinc8 = ?" &
                       " WHERE ap_codattp = ?", oValori.Concat({CObj(lCodattp)}).ToArray)
    End Function

    ' The duration is kept on the first detail row of the activity.
    Public Sub SalvaDurataAttprevc(ByVal lCodattp As Integer, ByVal dDurata As Decimal)
        ' The lowest detail row number is looked up first. When the lookup returns Nothing, a row
        ' numbered 1 is inserted with the duration. Otherwise only that first row's apd_quant is
        ' overwritten, and the other rows are left alone.
        Dim oRiga As Object = ExecuteScalar("SELECT MIN(apd_riga) FROM ATTPREVCD WHERE apd_codattp = ?", lCodattp)
        If oRiga Is Nothing Then
            Execute("INSERT INTO ATTPREVCD (apd_codattp, apd_riga, apd_quant) VALUES (?, 1, ?)", lCodattp, dDurata)
        Else
            Execute("UPDATE ATTPREVCD SET apd_quant = ? WHERE apd_codattp = ? AND apd_riga = ?", dDurata, lCodattp, NTSCInt(oRiga))
        End If
    End Sub

    ' strColonna is ap_opinc … ap_opinc8 (fixed by the entity). oDataprev Nothing = date left as it is.
    Public Function AggiornaOperatoreAttprevc(ByVal lCodattp As Integer, ByVal strColonna As String, ByVal lOpinc As Integer, ByVal oDataprev As Object) As Integer
        ' strColonna is pasted into the SQL text, so only the fixed operator column names may
        ' reach it. When a date is given, the operator slot and the planned date change in one
        ' statement.
        If oDataprev Is Nothing Then
            Return Execute("UPDATE ATTPREVC SET " & strColonna & " = ? WHERE ap_codattp = ?", lOpinc, lCodattp)
        End If
        Return Execute("UPDATE ATTPREVC SET " & strColonna & " = ?, ap_dataprev = ? WHERE ap_codattp = ?", lOpinc, oDataprev, lCodattp)
    End Function

    ' The planned activities of some days whose operators (main or support) include one of the logins;
    ' xx_operat … xx_operat8 = the logins of the operators.
    Public Function GetDataAgenda(ByVal dtIni As Date, ByVal dtFin As Date, ByVal lOperatori As List(Of String)) As DataTable
        Dim c As New CondizioniSQL
        ' Example: dtIni and dtFin on the same day D give "ap_dataprev >= D" and "< D + 1 day", so
        ' the whole day is included at any time. The time parts of both arguments are dropped
        ' first.
        c.Aggiungi("A.ap_dataprev >= ?", dtIni.Date)
        c.Aggiungi("A.ap_dataprev < ?", dtFin.Date.AddDays(1))
        Dim strSQL As String = "SELECT A.ap_codattp AS xx_codattp, COALESCE(O0.og_coperat, '') AS xx_operat"
        Dim strJoin As String = " LEFT JOIN ORGANIG O0 ON O0.og_progr = A.ap_opinc"
        ' lSlot lists the login column of the main operator and of the eight support operators,
        ' nine in all, in the same order as the joins.
        Dim lSlot As New List(Of String) From {"O0.og_coperat"}
        For n As Integer = 1 To 8
            strSQL &= ", COALESCE(O" & n & ".og_coperat, '') AS xx_operat" & n
            strJoin &= " LEFT JOIN ORGANIG O" & n & " ON O" & n & ".og_progr = A.ap_opinc" & n
            lSlot.Add("O" & n & ".og_coperat")
        Next
        ' Each slot gets its own IN list, so the logins are added to the parameters once per slot.
        ' Two logins give 9 × 2 = 18 values after the two dates. The ORs are bracketed so they do
        ' not mix with the date conditions. Nothing or an empty list means every operator.
        If lOperatori IsNot Nothing AndAlso lOperatori.Count > 0 Then
            Dim strIn As String = " IN (" & String.Join(", ", Enumerable.Repeat("?", lOperatori.Count).ToArray) & ")"
            Dim lCond As New List(Of String)
            For Each strSlot As String In lSlot
                lCond.Add(strSlot & strIn)
                c.lPar.AddRange(ComeOggetti(lOperatori))
            Next
            c.lCond.Add("(" & String.Join(" OR ", lCond.ToArray) & ")")
        End If
        ' Only the activity code and the nine logins are returned. A slot with no matching
        ' operator gives ''.
        Return OpenRecordset(strSQL & " FROM ATTPREVC A" & strJoin & c.Where & " ORDER BY A.ap_dataprev, A.ap_oraprev, A.ap_codattp", "AGENDA", c.Parametri)
    End Function

#End Region

#Region "Attività eseguite"

    ''' <summary>
    ''' As for the planned activities, {O0} becomes the name expression on O0, which
    ''' SQL_LOOKUP_ATTCONSC joins. ac_descodattp is the subject of the planned activity this row
    ''' refers to, or '' when there is none.
    ''' </summary>
    Private Const SQL_COLONNE_ATTCONSC As String = "SELECT AC.ac_codattc, AC.ac_codattp, COALESCE(AP.ap_oggetto, '') AS ac_descodattp," &
        " AC.ac_dataesec, AC.ac_oraesec, AC.ac_oggetto, AC.ac_codlead, COALESCE(LE.le_descr1, '') AS ac_descodlead," &
        " AC.ac_codtaco, COALESCE(TA.tb_destaco, '') AS ac_descodtaco, AC.ac_codchia, COALESCE(C.op_oggetto, '') AS ac_descodchia," &
        " AC.ac_commeca, COALESCE(CM.cm_descr, '') AS ac_descommeca, AC.ac_salcon, AC.ac_opinc, {O0} AS ac_desopinc," &
        " AC.ac_codcena, COALESCE(CE.tb_descena, '') AS ac_descodcena, AC.ac_persona, AC.ac_luogo, AC.ac_note," &
        " AC.ac_unmis, AC.ac_unmisfa, AC.ac_paprogr, AC.ac_fatturato"

    ''' <summary>
    ''' LE and C hold the columns CondizioniAttconsc filters on. The lookups, including the planned
    ''' activity AP, are kept in a separate part.
    ''' </summary>
    Private Const SQL_FROM_ATTCONSC As String = " FROM ATTCONSC AC" &
        " LEFT JOIN LEADS LE ON LE.le_codlead = AC.ac_codlead" &
        " LEFT JOIN NNCHIAM C ON C.op_codchia = AC.ac_codchia"

    Private Const SQL_LOOKUP_ATTCONSC As String = " LEFT JOIN ATTPREVC AP ON AP.ap_codattp = AC.ac_codattp" &
        " LEFT JOIN TABTACO TA ON TA.tb_codtaco = AC.ac_codtaco" &
        " LEFT JOIN COMMESS CM ON CM.cm_commeca = AC.ac_commeca" &
        " LEFT JOIN TABCENA CE ON CE.tb_codcena = AC.ac_codcena" &
        " LEFT JOIN ORGANIG O0 ON O0.og_progr = AC.ac_opinc"

    Private Function CondizioniAttconsc(ByVal oCle As CLECSGSER) As CondizioniSQL
        Dim c As New CondizioniSQL
        With oCle
            AggiungiCodice(c, "AC.ac_codattp", .lSatcFiltroCodattp)
            AggiungiCodice(c, "AC.ac_codlead", .lSatcFiltroCodlead)
            AggiungiCodice(c, "AC.ac_codchia", .lSatcFiltroCodchia)
            AggiungiCodice(c, "AC.ac_commeca", .lSatcFiltroCommeca)
            AggiungiCodice(c, "AC.ac_codtaco", .nSatcFiltroCodtaco)
            AggiungiCodice(c, "AC.ac_opinc", .lSatcFiltroOpinc)
            AggiungiTesto(c, "AC.ac_oggetto", .strSatcFiltroOggetto)
            ' The date range applies only when its box is ticked, and then it also drops
            ' activities with no execution date.
            If .bSatcFiltroDataesec Then AggiungiIntervalloDate(c, "AC.ac_dataesec", .strSatcFiltroDataesecIni, .strSatcFiltroDataesecFin, True)
            ' Balance: S = closed, C = not closed.
            AggiungiCoppia(c, "AC.ac_salcon", .bSatcFiltroSalconC, .bSatcFiltroSalconS)
            ' In each AggiungiCoppia call the rest flag comes first and the S flag second, so here
            ' N keeps the rows not marked S, NULL included.
            AggiungiCoppia(c, "AC.ac_fatturato", .bSatcFiltroFatturatoN, .bSatcFiltroFatturatoS)
            AggiungiTesto(c, "LE.le_citta", .strSatcFiltroCitta)
            AggiungiCodiceTesto(c, "LE.le_prov", .strSatcFiltroProv)
            AggiungiCodice(c, "LE.le_zona", .nSatcFiltroZona)
            AggiungiCodiceTesto(c, "C.op_codart", .strSatcFiltroCodart)
            AggiungiCodice(c, "C.op_codprob", .lSatcFiltroCodprob)
            ' These filters apply to the activity's call. An activity with no call has a NULL
            ' status and is dropped whenever not all twelve letters are ticked.
            AggiungiStati(c, "C.op_status", "ASOCZDEHIQRB", .bSatcFiltroStatusA, .bSatcFiltroStatusS, .bSatcFiltroStatusO, .bSatcFiltroStatusC,
                          .bSatcFiltroStatusZ, .bSatcFiltroStatusD, .bSatcFiltroStatusE, .bSatcFiltroStatusH, .bSatcFiltroStatusI,
                          .bSatcFiltroStatusQ, .bSatcFiltroStatusR, .bSatcFiltroStatusB)
        End With
        AggiungiLeadVis(c, "AC.ac_codlead")
        Return c
    End Function

    Public Function SelezionaAttconsc(ByVal oCle As CLECSGSER) As DataTable
        Dim c As CondizioniSQL = CondizioniAttconsc(oCle)
        Return OpenRecordset(SQL_COLONNE_ATTCONSC.Replace("{O0}", DesOperatore("O0")) & SQL_FROM_ATTCONSC & SQL_LOOKUP_ATTCONSC &
                             c.Where & " ORDER BY AC.ac_dataesec, AC.ac_oraesec, AC.ac_codattc", "DATI", c.Parametri)
    End Function

    Public Function CheckSelezioneAttconsc(ByVal oCle As CLECSGSER) As Boolean
        Dim c As CondizioniSQL = CondizioniAttconsc(oCle)
        ' Uses the same FROM as the list, without the lookups, because the conditions reach LE and
        ' C but not AP, TA, CM, CE or O0.
        Return Esiste(SQL_FROM_ATTCONSC & c.Where, c.Parametri)
    End Function

    Public Function CheckEsistenzaAttconsc(ByVal lCodlead As Integer) As Boolean
        Dim c As New CondizioniSQL
        ' A lead code of 0 adds no condition, so the answer is whether any executed activity
        ' exists.
        AggiungiCodice(c, "ac_codlead", lCodlead)
        Return Esiste("FROM ATTCONSC" & c.Where, c.Parametri)
    End Function

#End Region

#Region "Offerte"

    ''' <summary>
    ''' Unlike the other lists, the FROM part and its joins are inside this constant, so
    ''' SelezionaOfferte appends the conditions straight after it. Every lookup falls back to '',
    ''' and the operator name does so through DesOperatore.
    ''' </summary>
    Private Const SQL_COLONNE_OFFERTE As String = "SELECT T.td_datord, T.td_anno, T.td_serie, T.td_numord, T.td_vers," &
        " T.td_codlead, COALESCE(LE.le_descr1, '') AS td_descodlead, T.td_ca, T.td_oggetto, T.td_riferim," &
        " T.td_opinc, {O0} AS td_desopinc, T.td_datcons, T.td_consggconf," &
        " T.td_codagen, COALESCE(AG.tb_descage, '') AS td_descodagen, T.td_codagen2, COALESCE(AG2.tb_descage, '') AS td_descodagen2," &
        " T.td_conto, COALESCE(AN.an_descr1, '') AS td_desconto, T.td_flevas, T.td_flstam, T.td_confermato, T.td_rilasciato," &
        " T.td_abband, T.td_annull, T.td_chiuso, T.td_totmerce, T.td_codchia" &
        " FROM TESTOFF T" &
        " LEFT JOIN LEADS LE ON LE.le_codlead = T.td_codlead" &
        " LEFT JOIN ORGANIG O0 ON O0.og_progr = T.td_opinc" &
        " LEFT JOIN TABCAGE AG ON AG.tb_codcage = T.td_codagen" &
        " LEFT JOIN TABCAGE AG2 ON AG2.tb_codcage = T.td_codagen2" &
        " LEFT JOIN ANAGRA AN ON AN.an_conto = T.td_conto"

    Private Function CondizioniOfferte(ByVal oCle As CLECSGSER) As CondizioniSQL
        Dim c As New CondizioniSQL
        With oCle
            AggiungiCodice(c, "T.td_codlead", .lSoffFiltroCodlead)
            AggiungiCodice(c, "T.td_codoppo", .lSoffFiltroCodoppo)
            ' Both date ranges are always passed and need no ticked box. Blank or default bounds
            ' add nothing, so offers without a date are kept unless a bound is actually applied.
            AggiungiIntervalloDate(c, "T.td_datord", .strSoffFiltroDatordIni, .strSoffFiltroDatordFin)
            AggiungiIntervalloDate(c, "T.td_datscad", .strSoffFiltroDatscadIni, .strSoffFiltroDatscadFin)
            AggiungiCodice(c, "T.td_opinc", .lSoffFiltroOpinc)
            AggiungiCodice(c, "T.td_codagen", .nSoffFiltroCodagen)
            AggiungiCodice(c, "T.td_codagen2", .nSoffFiltroCodagen2)
            AggiungiTesto(c, "T.td_oggetto", .strSoffFiltroOggetto)
            AggiungiCodice(c, "T.td_codcamp", .nSoffFiltroCodcamp)
            ' There are seven flag pairs on offer states. In each, the N flag is the rest and the
            ' S flag the 'S' side, and a pair left fully unticked empties the list.
            AggiungiCoppia(c, "T.td_flevas", .bSoffFiltroFlevasN, .bSoffFiltroFlevasS)
            AggiungiCoppia(c, "T.td_confermato", .bSoffFiltroConfermatoN, .bSoffFiltroConfermatoS)
            AggiungiCoppia(c, "T.td_rilasciato", .bSoffFiltroRilasciatoN, .bSoffFiltroRilasciatoS)
            AggiungiCoppia(c, "T.td_flstam", .bSoffFiltroFlstamN, .bSoffFiltroFlstamS)
            AggiungiCoppia(c, "T.td_abband", .bSoffFiltroAbbandN, .bSoffFiltroAbbandS)
            AggiungiCoppia(c, "T.td_annull", .bSoffFiltroAnnullN, .bSoffFiltroAnnullS)
            AggiungiCoppia(c, "T.td_chiuso", .bSoffFiltroChiusoN, .bSoffFiltroChiusoS)
        End With
        AggiungiLeadVis(c, "T.td_codlead")
        Return c
    End Function

    Public Function SelezionaOfferte(ByVal oCle As CLECSGSER) As DataTable
        Dim c As CondizioniSQL = CondizioniOfferte(oCle)
        Return OpenRecordset(SQL_COLONNE_OFFERTE.Replace("{O0}", DesOperatore("O0")) & c.Where &
                             " ORDER BY T.td_datord, T.td_anno, T.td_serie, T.td_numord, T.td_vers", "DATI", c.Parametri)
    End Function

    Public Function CheckSelezioneOfferte(ByVal oCle As CLECSGSER) As Boolean
        Dim c As CondizioniSQL = CondizioniOfferte(oCle)
        ' The conditions use only T, so the check runs on TESTOFF without the joins.
        Return Esiste("FROM TESTOFF T" & c.Where, c.Parametri)
    End Function

    Public Function CheckEsistenzaOfferte(ByVal lCodlead As Integer, ByVal lCodchia As Integer) As Boolean
        Dim c As New CondizioniSQL
        ' Either code at 0 is left out; with both at 0, the question is whether any offer exists.
        AggiungiCodice(c, "td_codlead", lCodlead)
        AggiungiCodice(c, "td_codchia", lCodchia)
        Return Esiste("FROM TESTOFF" & c.Where, c.Parametri)
    End Function

#End Region

#Region "Operatori, agenda, calendario"

    Public Function RitornaCrmop(ByVal strOpnome As String) As DataTable
        Return OpenRecordset("SELECT * FROM CRMOP WHERE cop_opnome = ?", "CRMOP", strOpnome)
    End Function

    ' CRM operators: cod = login, val = name.
    Public Function GetUserAgenda() As DataTable
        ' NULLIF turns an empty description into NULL, so COALESCE falls back to the login both
        ' when OPERAT has no row and when its description is empty.
        Return OpenRecordset("SELECT CR.cop_opnome AS cod, COALESCE(NULLIF(OP.ope_descr, ''), CR.cop_opnome) AS val" &
                             " FROM CRMOP CR LEFT JOIN OPERAT OP ON OP.ope_opnome = CR.cop_opnome ORDER BY CR.cop_opnome", "TECNICI")
    End Function

    ' Internal operators with a login: cod = login, val = name.
    Public Function GetUserAgendaNoCRM() As DataTable
        ' Rows with a NULL login are also left out, because NULL <> '' is never true.
        Return OpenRecordset("SELECT O.og_coperat AS cod, " & DesOperatore("O") & " AS val FROM ORGANIG O" &
                             " WHERE O.og_tipork = 'I' AND O.og_coperat <> '' ORDER BY O.og_coperat", "TECNICI")
    End Function

    ' Colour of the internal operators with the given logins ("*" = none).
    Public Function GetUsersColor(ByVal lOperatori As List(Of String)) As DataTable
        Dim c As New CondizioniSQL
        c.Aggiungi("O.og_tipork = 'I'")
        ' An empty list of logins gives 1 = 0 and an empty table.
        AggiungiElenco(c, "O.og_coperat", ComeOggetti(lOperatori))
        ' Only a colour that trims to '' becomes "*". A NULL colour comes back as NULL, because
        ' TRIM(NULL) = '' is not true.
        Return OpenRecordset("SELECT O.og_progr, CASE WHEN TRIM(O.og_color) = '' THEN '*' ELSE O.og_color END AS tb_color, O.og_coperat" &
                             " FROM ORGANIG O" & c.Where & " ORDER BY O.og_progr", "USERSCOLOR", c.Parametri)
    End Function

    Public Function RitornaCalendario(ByVal lCodcale As Integer) As DataTable
        Return OpenRecordset("SELECT * FROM CALENDARIO WHERE ca_codcale = ?", "CALENDARIO", lCodcale)
    End Function

    Public Function RitornaCodtacoPerInvioEMail() As Integer
        ' When no activity type is flagged there is no row, and the result still goes through
        ' NTSCInt.
        Return NTSCInt(ExecuteScalar("SELECT tb_codtaco FROM TABTACO WHERE tb_invemail = 'S' ORDER BY tb_codtaco LIMIT 1"))
    End Function

#End Region

#Region "Log e numeratori"

    Public Function ScriviActLog(ByVal strOpnome As String, ByVal strDescrizione As String, ByVal strTabella As String, ByVal strTipo As String) As Integer
        ' The timestamp is the local clock at the moment of the call. strDescrizione is the second
        ' argument but goes into al_descr, the last column, so the argument order differs from the
        ' column order.
        Return Execute("INSERT INTO ACTLOG (al_data, al_opnome, al_tabella, al_tipo, al_descr) VALUES (?, ?, ?, ?, ?)",
                       DateTime.Now, strOpnome, strTabella, strTipo, strDescrizione)
    End Function

    ' The last number given of a numbering; -1 when it has none yet.
    Public Function LeggiNumeratore(ByVal strTipo As String, ByVal strSerie As String, ByVal nAnno As Integer) As Integer
        Dim oNum As Object = ExecuteScalar("SELECT nu_numero FROM NUMERAT WHERE nu_tipo = ? AND nu_serie = ? AND nu_anno = ?", strTipo, strSerie, nAnno)
        ' Checking for Nothing before NTSCInt tells a missing row apart from a stored 0, which is
        ' why a missing row returns -1.
        If oNum Is Nothing Then Return -1
        Return NTSCInt(oNum)
    End Function

    Public Sub ScriviNumeratore(ByVal strTipo As String, ByVal strSerie As String, ByVal nAnno As Integer, ByVal lNumero As Integer)
        ' INSERT OR REPLACE writes the given number. When a row with the same type, series and
        ' year exists and the table has a unique key over those three columns, the old row is
        ' replaced; otherwise a new row is added.
        Execute("INSERT OR REPLACE INTO NUMERAT (nu_tipo, nu_serie, nu_anno, nu_numero) VALUES (?, ?, ?, ?)", strTipo, strSerie, nAnno, lNumero)
    End Sub

#End Region

End Class

