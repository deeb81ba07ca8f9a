Imports SytaVan

''' <summary>
''' The rules of the entity that can go wrong, grouped: the filters as the console's lists apply them (the
''' fields set as the dialogs' OK sets them, then the list's tool bar button), and the checks that stop an
''' operation, through the form that calls it. Rows from Dialoghi.Semina.
''' </summary>
Public Class EntitaRegole

#Region "Banco di prova"

    ' The key column of each list.
    Private Shared ReadOnly dicChiavi As New Dictionary(Of String, String) From {{"Lead", "le_codlead"}, {"Chiamate", "op_codchia"},
        {"ChiamateAtt", "op1_codchia"}, {"Attprevc", "ap_codattp"}, {"Attconsc", "ac_codattc"}, {"Offerte", "td_numord"}}

    ' The console shows list strLista (its tool bar button tlbVis…) and gives back the keys of its rows.
    Private Shared Function Vedi(ByVal b As Banco, ByVal strLista As String) As String
        ' Mostra sets the button's Down state and calls its ItemClick handler, so the list is
        ' rebuilt from whatever filter fields oCleGser holds at that moment; the button name is
        ' built from strLista.
        Mostra(b, "tlbVis" & strLista)
        ' A list name missing from dicChiavi throws KeyNotFoundException; the keys come back
        ' comma-joined in row order, e.g. "1,2", or "" for an empty list.
        Return Lista(b, dicChiavi(strLista))
    End Function

    ' A date as the filter dialogs write it.
    Private Shared Function Dt(ByVal nAnno As Integer, ByVal nMese As Integer, ByVal nGiorno As Integer) As String
        ' ToShortDateString follows the thread's current culture, so the filter strings take that
        ' format; an impossible date such as Dt(2025, 2, 30) throws before any filter is set.
        Return New Date(nAnno, nMese, nGiorno).ToShortDateString
    End Function

    ' Filter pair strCampo & "S" / strCampo & strAltro: only S ticked, only the other ticked, both ticked.
    Private Shared Sub Coppia(ByVal b As Banco, ByVal strLista As String, ByVal strCampo As String, ByVal strAltro As String, ByVal strSoloS As String, ByVal strSoloAltro As String, ByVal strEntrambe As String)
        Dim oCle As Object = b.frmGser.oCleGser
        Dim strVisti As String = ""
        ' The first reading counts as "only S" because the S flag is expected to be True on entry;
        ' each call leaves both flags True, so successive pairs start from the same state.
        CallByName(oCle, strCampo & strAltro, CallType.Let, False)
        strVisti &= Vedi(b, strLista) & "|"
        CallByName(oCle, strCampo & strAltro, CallType.Let, True)
        ' The other flag is switched on before S is switched off, so no reading is taken with both
        ' boxes cleared.
        CallByName(oCle, strCampo & "S", CallType.Let, False)
        strVisti &= Vedi(b, strLista) & "|"
        CallByName(oCle, strCampo & "S", CallType.Let, True)
        strVisti &= Vedi(b, strLista)
        ' The field name prefixes both sides so a failure names the pair: Coppia(b, "Attprevc",
        ' "bSatpFiltroFlevas", "C", "2", "1", "2,1") expects "bSatpFiltroFlevas: 2|1|2,1".
        Assert.Equal(strCampo & ": " & strSoloS & "|" & strSoloAltro & "|" & strEntrambe, strCampo & ": " & strVisti)
    End Sub

    ' The messages the action shows.
    Private Shared Function Avvisi(ByVal b As Banco, ByVal azione As Action) As String
        ' The count taken before the action lets Skip return only what the action added: with 3
        ' messages already recorded and one new one, Skip(3) yields just that one, and no new
        ' message gives "".
        Dim n As Integer = b.Messaggi.Count
        azione()
        Return String.Join("|", b.Messaggi.Skip(n).ToArray)
    End Function

    ' FRMCSLEAD on lead lCodlead, as DialogLead drives it (its Load closes it as obsolete).
    Private Shared Function EditorLead(ByVal b As Banco, ByVal lCodlead As Integer) As FRMCSLEAD
        ' Same creation steps as Dialoghi.Apri but without Show, so the form's Load never runs and
        ' the tests call its handlers directly.
        Dim f As FRMCSLEAD = CType(b.frmGser.NTSNewFormModal("FRMCSLEAD"), FRMCSLEAD)
        f.Init(b.frmGser.oMenu, New CLE__CLDP, b.frmGser.DittaCorrente, Nothing)
        f.InitEntity(b.frmGser.oCleGser)
        ' Only the code field is filled; CodiceFiscaleEPartitaIva changes it later to test the
        ' lead's own codes.
        f.edCodlead.Text = lCodlead.ToString
        Return f
    End Function

#End Region

#Region "Filtri delle liste (CLDCSGSER)"

    ''' <summary>
    ''' Range bounds are inclusive: dates (time of day ignored), job orders and call types.
    ''' </summary>
    <Fact>
    Public Sub Intervalli_InizioEFineCompresi()
        Using b As New Banco
            Semina(b)
            ' Call 2 opened late in its day; call 1 closed; call 3 with a later job order and call type.
            b.Sql("UPDATE NNCHIAM SET op_datchia = ? WHERE op_codchia = 2", New Date(2025, 12, 5, 18, 30, 0))
            ' Call 1 alone gets a closing date, on 10 Dec, for the op_datchiu checks.
            b.Sql("UPDATE NNCHIAM SET op_datchiu = ? WHERE op_codchia = 1", New Date(2025, 12, 10))
            ' Call 3: 9 Dec, call type 3, job order 200, so it falls in the later ranges only.
            b.Sql("INSERT INTO NNCHIAM (op_codchia, op_datchia, op_codlead, op_codtchi, op_apcomm, op_commeca) VALUES (3, ?, 1, 3, 'S', 200)", New Date(2025, 12, 9))
            ' Planned activity 3 has no planned date, so only the date box dropping undated rows
            ' can exclude it.
            b.Sql("INSERT INTO ATTPREVC (ap_codattp, ap_codlead, ap_codchia) VALUES (3, 1, 3)")
            b.Avvia()
            With b.frmGser.oCleGser
                .strSnncFiltroDatchiaIni = Dt(2025, 12, 1) : .strSnncFiltroDatchiaFin = Dt(2025, 12, 5)
                ' Call 2, opened at 18:30 on 5 Dec, still counts when the range ends on 5 Dec;
                ' call 3 (9 Dec) is out.
                Assert.Equal("1,2", Vedi(b, "Chiamate"))
                .strSnncFiltroDatchiaIni = Dt(2025, 12, 5) : .strSnncFiltroDatchiaFin = Dt(2099, 12, 31)
                ' From 5 Dec on: call 1 (1 Dec) drops out.
                Assert.Equal("2,3", Vedi(b, "Chiamate"))
                ' The start is widened again so only the closing-date filter acts next.
                .strSnncFiltroDatchiaIni = Dt(1900, 1, 1)
                ' A date box ticked (the dialog puts the widest range) keeps the rows with a date only.
                .bSnncFiltroDatchiu = True : .strSnncFiltroDatchiuIni = Dt(1900, 1, 1) : .strSnncFiltroDatchiuFin = Dt(2099, 12, 31)
                Assert.Equal("1", Vedi(b, "Chiamate"))
                .strSnncFiltroDatchiuIni = Dt(2025, 12, 11)
                ' Call 1 closed on 10 Dec, before the new start of 11 Dec, so nothing is left.
                Assert.Equal("", Vedi(b, "Chiamate"))
                ' Box unticked and range blanked, so later checks see every call again.
                .bSnncFiltroDatchiu = False : .strSnncFiltroDatchiuIni = "" : .strSnncFiltroDatchiuFin = ""
                ' Job orders (calls with one only), then call types, in both call lists.
                .bSnncFiltroApcommN = False : .lSnncFiltroCommecaIni = 100 : .lSnncFiltroCommecaFin = 200
                ' With the no-job-order box cleared, call 1 (op_apcomm 'N') goes; 100 and 200 are
                ' both ends of the range, so calls 2 and 3 stay.
                Assert.Equal("2,3", Vedi(b, "Chiamate"))
                .lSnncFiltroCommecaIni = 101
                ' A start of 101 drops call 2 (job order 100), also in the list of calls with
                ' activities.
                Assert.Equal("3", Vedi(b, "ChiamateAtt"))
                ' Restores the widest job order range with the no-job-order box ticked.
                .bSnncFiltroApcommN = True : .lSnncFiltroCommecaIni = 0 : .lSnncFiltroCommecaFin = 999999999
                .nSnncFiltroCodtchiIni = 2 : .nSnncFiltroCodtchiFin = 3
                ' Types 2 to 3 exclude call 1, the only one of type 1.
                Assert.Equal("2,3", Vedi(b, "Chiamate"))
                .nSnncFiltroCodtchiIni = 0 : .nSnncFiltroCodtchiFin = 1
                ' Types 0 to 1 keep call 1 alone.
                Assert.Equal("1", Vedi(b, "ChiamateAtt"))
                ' Planned, execution, offer and expiry dates (activity 3 is not scheduled).
                .bSatpFiltroDataprev = True : .strSatpFiltroDataprevIni = Dt(1900, 1, 1) : .strSatpFiltroDataprevFin = Dt(2099, 12, 31)
                ' Ticking the box with the widest range still drops activity 3, which has no
                ' planned date.
                Assert.Equal("1,2", Vedi(b, "Attprevc"))
                .strSatpFiltroDataprevIni = Dt(2025, 12, 18) : .strSatpFiltroDataprevFin = Dt(2025, 12, 18)
                ' A one-day range: 18 Dec matches activity 2 only; activity 1 is on 16 Dec.
                Assert.Equal("2", Vedi(b, "Attprevc"))
                .bSatcFiltroDataesec = True : .strSatcFiltroDataesecIni = Dt(2025, 12, 1) : .strSatcFiltroDataesecFin = Dt(2025, 12, 2)
                ' Executed activity 1 ran on 2 Dec, inside the range; activity 2 ran on 6 Dec.
                Assert.Equal("1", Vedi(b, "Attconsc"))
                .strSoffFiltroDatordIni = Dt(2025, 12, 7) : .strSoffFiltroDatordFin = Dt(2025, 12, 7)
                ' The offer date range applies with no box to tick: only offer 2 is dated 7 Dec.
                Assert.Equal("2", Vedi(b, "Offerte"))
                .strSoffFiltroDatordIni = Dt(1900, 1, 1) : .strSoffFiltroDatordFin = Dt(2099, 12, 31)
                .strSoffFiltroDatscadFin = Dt(2026, 1, 3)
                ' Offer 1 expires on 3 Jan, the end of the range; offer 2 expires on 7 Jan.
                Assert.Equal("1", Vedi(b, "Offerte"))
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Each S/N pair returns only the S rows, only the others, or both.
    ''' </summary>
    <Fact>
    Public Sub CoppieSN_EntrambeTutteUnaSoloQuelle()
        Using b As New Banco
            Semina(b)
            ' Row 1 of each list has its flags on ('S'), row 2 not; call 2 has a job order.
            b.Sql("UPDATE NNCHIAM SET op_assegnato = 'S', op_rma = 'S', op_arrmat = 'S', op_restmat = 'S' WHERE op_codchia = 1")
            b.Sql("UPDATE TESTOFF SET td_flevas = 'S', td_confermato = 'S', td_rilasciato = 'S', td_flstam = 'S', td_abband = 'S', td_annull = 'S', td_chiuso = 'S' WHERE td_numord = 1")
            ' Activity 2 becomes done and unscheduled, so the done and scheduled pairs split
            ' activities 1 and 2 the opposite way.
            b.Sql("UPDATE ATTPREVC SET ap_flevas = 'S', ap_dataprev = NULL WHERE ap_codattp = 2")
            b.Sql("UPDATE ATTPREVC SET ap_confermato = 'S' WHERE ap_codattp = 1")
            b.Sql("UPDATE LEADS SET le_contattato = 'S' WHERE le_codlead = 1")
            b.Sql("UPDATE LEADS SET le_nonint = 'S' WHERE le_codlead = 2")
            ' A destination code marks lead 3 as a destination rather than a customer.
            b.Sql("UPDATE LEADS SET le_coddest = 1 WHERE le_codlead = 3")
            b.Avvia()
            For Each strCoppia As String In {"Assegnato", "Rma", "Arrmat", "Restmat"}
                ' Call 1 has every flag set to 'S', call 2 none.
                Coppia(b, "Chiamate", "bSnncFiltro" & strCoppia, "N", "1", "2", "1,2")
            Next
            ' Call 2 is the one with a job order, so the S side returns 2.
            Coppia(b, "ChiamateAtt", "bSnncFiltroApcomm", "N", "2", "1", "1,2")
            ' Expectations compare keys in the list's row order, not sorted, hence "2,1" when both
            ' boxes are ticked.
            Coppia(b, "Attprevc", "bSatpFiltroFlevas", "C", "2", "1", "2,1")
            Coppia(b, "Attprevc", "bSatpFiltroSchedulate", "N", "1", "2", "2,1")
            ' Executed activity 1 is 'C', activity 2 'S' in ac_salcon.
            Coppia(b, "Attconsc", "bSatcFiltroSalcon", "C", "2", "1", "1,2")
            Coppia(b, "Attconsc", "bSatcFiltroFatturato", "N", "2", "1", "1,2")
            For Each strCoppia As String In {"Flevas", "Confermato", "Rilasciato", "Flstam", "Abband", "Annull", "Chiuso"}
                Coppia(b, "Offerte", "bSoffFiltro" & strCoppia, "N", "1", "2", "1,2")
            Next
            With b.frmGser.oCleGser
                ' The confirmed box of planned activities: S, N, E(ither).
                For Each strScelta As String In {"S", "N", "E"}
                    .strSatpAttprevcConfermato = strScelta
                    ' Only activity 1 is confirmed: S gives 1, N gives 2, E gives both in list
                    ' order.
                    Assert.Equal(strScelta & ":" & If(strScelta = "S", "1", If(strScelta = "N", "2", "2,1")), strScelta & ":" & Vedi(b, "Attprevc"))
                Next
                ' The leads' options (2 = both): customers (0) or destinations (1), contacted (0) or not, interested (0) or not.
                Assert.Equal("1,2", Vedi(b, "Lead"))
                .nSleaFiltroTipoLead = 1
                ' Destinations only: lead 3, the lead with a destination code.
                Assert.Equal("3", Vedi(b, "Lead"))
                .nSleaFiltroTipoLead = 2
                Assert.Equal("1,2,3", Vedi(b, "Lead"))
                .nSleaFiltroContattato = 0
                ' Only lead 1 was marked as contacted.
                Assert.Equal("1", Vedi(b, "Lead"))
                .nSleaFiltroContattato = 1
                Assert.Equal("2,3", Vedi(b, "Lead"))
                ' Back to both before the interest option is checked.
                .nSleaFiltroContattato = 2
                .nSleaFiltroNonint = 0
                ' Lead 2 is the only one marked not interested.
                Assert.Equal("1,3", Vedi(b, "Lead"))
                .nSleaFiltroNonint = 1
                Assert.Equal("2", Vedi(b, "Lead"))
            End With
        End Using
    End Sub

    <Fact>
    Public Sub Stati_SoloQuelliSpuntati()
        ' Twelve status letters; call n receives the n-th.
        Const LETTERE As String = "ASOCZDEHIQRB"
        Using b As New Banco
            Semina(b)
            ' Call n has the n-th status letter, and planned activity n and executed activity n.
            b.Sql("DELETE FROM NNCHIAM")
            For n As Integer = 1 To 12
                b.Sql("INSERT INTO NNCHIAM (op_codchia, op_codlead, op_status) VALUES (?, 1, ?)", n, LETTERE.Substring(n - 1, 1))
                ' Planned and executed activities 1 and 2 already exist from the seed, linked to
                ' calls 1 and 2, so only keys 3 to 12 are added.
                If n > 2 Then
                    b.Sql("INSERT INTO ATTPREVC (ap_codattp, ap_codlead, ap_codchia) VALUES (?, 1, ?)", n, n)
                    b.Sql("INSERT INTO ATTCONSC (ac_codattc, ac_codlead, ac_codchia) VALUES (?, 1, ?)", n, n)
                End If
            Next
            b.Sql("UPDATE NNCHIAM SET op_prior = 2 WHERE op_codchia = 1")
            b.Sql("UPDATE NNCHIAM SET op_prior = 0.5 WHERE op_codchia = 2")
            b.Avvia()
            Dim oCle As Object = b.frmGser.oCleGser
            For n As Integer = 1 To 12
                For Each strLettera As Char In LETTERE
                    For Each strFiltro As String In {"Snnc", "Satp", "Satc"}
                        ' Exactly one letter is ticked in all three filters; every other letter is
                        ' cleared.
                        CallByName(oCle, "b" & strFiltro & "FiltroStatus" & strLettera, CallType.Let, strLettera = LETTERE(n - 1))
                    Next
                Next
                ' Each activity list is expected to return activity n, whose call has the ticked
                ' status.
                Assert.Equal(LETTERE(n - 1) & ":" & n & "|" & n & "|" & n,
                             LETTERE(n - 1) & ":" & Vedi(b, "Chiamate") & "|" & Vedi(b, "Attprevc") & "|" & Vedi(b, "Attconsc"))
            Next
            ' Every status but the last one.
            For Each strLettera As Char In LETTERE
                ' Every box ticked except B, the status of call 12.
                CallByName(oCle, "bSnncFiltroStatus" & strLettera, CallType.Let, strLettera <> "B"c)
            Next
            With b.frmGser.oCleGser
                Assert.Equal("1,2,3,4,5,6,7,8,9,10,11", Vedi(b, "Chiamate"))
                ' B is ticked again so only priority decides the next readings.
                .bSnncFiltroStatusB = True
                ' Priorities: A = high (2), N = normal (1), B = low (0.5).
                .bSnncFiltroPriorN = False
                ' Normal off: call 1 (priority 2) and call 2 (0.5) remain.
                Assert.Equal("1,2", Vedi(b, "Chiamate"))
                .bSnncFiltroPriorA = False
                Assert.Equal("2", Vedi(b, "Chiamate"))
                .bSnncFiltroPriorN = True : .bSnncFiltroPriorB = False
                ' Calls without a set priority count as normal here: 3 to 12 remain once low is
                ' unticked.
                Assert.Equal("3,4,5,6,7,8,9,10,11,12", Vedi(b, "Chiamate"))
                ' Leads: A active, P prospect, I inactive.
                .bSleaFiltroStatusA = False
                ' Lead 1 is the only active lead.
                Assert.Equal("2,3", Vedi(b, "Lead"))
                .bSleaFiltroStatusP = False
                ' Lead 3 is inactive, the only status still ticked.
                Assert.Equal("3", Vedi(b, "Lead"))
            End With
        End Using
    End Sub

    <Fact>
    Public Sub TipiChiamataEsclusi_NonTornano()
        Using b As New Banco
            Semina(b)
            ' Call 3 of type 3 for the second exclusion slot.
            b.Sql("INSERT INTO NNCHIAM (op_codchia, op_codlead, op_codtchi) VALUES (3, 1, 3)")
            b.Avvia()
            With b.frmGser.oCleGser
                .bSnncFiltroEsclTchi = True : .strSnncFiltroEsclTchi1 = "1"
                ' Slot 1 excludes type 1, dropping call 1.
                Assert.Equal("2,3", Vedi(b, "Chiamate"))
                .strSnncFiltroEsclTchi4 = "3"
                ' Slot 4 adds type 3, so only call 2 remains.
                Assert.Equal("2", Vedi(b, "ChiamateAtt"))
                ' Code 0 excludes nothing.
                .strSnncFiltroEsclTchi1 = "0"
                ' Slot 1 at 0 brings call 1 back; slot 4 still drops call 3.
                Assert.Equal("1,2", Vedi(b, "Chiamate"))
            End With
        End Using
    End Sub

    <Fact>
    Public Sub Codici_ZeroTuttiAltrimentiSoloQuelli()
        Using b As New Banco
            Semina(b)
            ' Activity 2 is left with operator 0, i.e. none.
            b.Sql("UPDATE ATTPREVC SET ap_opinc = 0 WHERE ap_codattp = 2")
            b.Avvia()
            Dim oCle As Object = b.frmGser.oCleGser
            ' Each case gives list, field, value, the key expected with that value, and the keys
            ' expected with the field at 0.
            For Each oCaso As Object() In {
                    New Object() {"Lead", "nSleaFiltroAgente", 6, "2", "1,2,3"},
                    New Object() {"Lead", "lSleaFiltroOpinc", 1, "1", "1,2,3"},
                    New Object() {"Chiamate", "lSnncFiltroOpinc", 2, "2", "1,2"},
                    New Object() {"Chiamate", "lSnncFiltroRespcl", 10, "1", "1,2"},
                    New Object() {"ChiamateAtt", "lSnncFiltroOpresp", 1, "1", "1,2"},
                    New Object() {"Attprevc", "nSatpFiltroZona", 2, "2", "1,2"},
                    New Object() {"Attconsc", "lSatcFiltroCodattp", 1, "1", "1,2"},
                    New Object() {"Attconsc", "lSatcFiltroOpinc", 2, "2", "1,2"},
                    New Object() {"Offerte", "nSoffFiltroCodcamp", 21, "1", "1,2"},
                    New Object() {"Offerte", "nSoffFiltroCodagen", 6, "2", "1,2"}}
                CallByName(oCle, oCaso(1), CallType.Let, oCaso(2))
                Dim strCodice As String = Vedi(b, oCaso(0))
                ' The field is reset to 0 before the second reading, so cases do not affect each
                ' other.
                CallByName(oCle, oCaso(1), CallType.Let, 0)
                Assert.Equal(oCaso(1) & ": " & oCaso(3) & "|" & oCaso(4), oCaso(1) & ": " & strCodice & "|" & Vedi(b, oCaso(0)))
            Next
            ' With the operator box ticked, operator 0 means the activities with none.
            b.frmGser.oCleGser.bSatpFiltroSelOpinc = True
            ' Unticked, operator 0 means all; ticked, it selects activity 2, the one with no
            ' operator.
            Assert.Equal("2", Vedi(b, "Attprevc"))
            b.frmGser.oCleGser.lSatpFiltroOpinc = 1
            Assert.Equal("1", Vedi(b, "Attprevc"))
        End Using
    End Sub

    <Fact>
    Public Sub Testi_DescrizioniContengonoCodiciUguali()
        Using b As New Banco
            Semina(b)
            ' Lead 3's province 'B' is a prefix of lead 1's 'BS', to tell equality from
            ' containment.
            b.Sql("UPDATE LEADS SET le_prov = 'BS', le_citta = 'Brescia' WHERE le_codlead = 1")
            b.Sql("UPDATE LEADS SET le_prov = 'B', le_citta = 'Bari' WHERE le_codlead = 3")
            b.Sql("UPDATE NNCHIAM SET op_codart = 'CALD01' WHERE op_codchia = 1")
            ' Call 2's article contains call 1's code.
            b.Sql("UPDATE NNCHIAM SET op_codart = 'CALD011' WHERE op_codchia = 2")
            b.Avvia()
            With b.frmGser.oCleGser
                ' Descriptions: contained, in any case; blank = no restriction. Codes: equal, in any case.
                .strSleaFiltroDescr1 = "IMPIANTI"
                ' Case-insensitive containment: "IMPIANTI" is found in 'Alfa Impianti'.
                Assert.Equal("1", Vedi(b, "Lead"))
                .strSleaFiltroDescr1 = "  "
                .strSleaFiltroProv = "b"
                ' "b" equals lead 3's 'B' but not lead 1's 'BS'.
                Assert.Equal("3", Vedi(b, "Lead"))
                .strSleaFiltroProv = ""
                .strSnncFiltroOggetto = "BLOCCO"
                Assert.Equal("1", Vedi(b, "Chiamate"))
                .strSnncFiltroOggetto = ""
                .strSnncFiltroCodart = "cald01"
                ' "cald01" matches CALD01 but not CALD011, so codes are compared whole.
                Assert.Equal("1", Vedi(b, "ChiamateAtt"))
                .strSatpFiltroOggetto = "SOPRA"
                Assert.Equal("1", Vedi(b, "Attprevc"))
                .strSatpFiltroOggetto = ""
                .strSatpFiltroCitta = "resc"
                ' "resc" is found in Brescia, the city of lead 1, to which activity 1 belongs.
                Assert.Equal("1", Vedi(b, "Attprevc"))
                .strSatcFiltroOggetto = "fona"
                ' "fona" is found in 'Telefonata', executed activity 2's subject.
                Assert.Equal("2", Vedi(b, "Attconsc"))
                .strSatcFiltroOggetto = ""
                .strSatcFiltroProv = "bs"
                ' The province of executed activity 1's lead, matched regardless of case.
                Assert.Equal("1", Vedi(b, "Attconsc"))
                .strSoffFiltroOggetto = "Manutenzione"
                Assert.Equal("2", Vedi(b, "Offerte"))
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Visibility follows each operator's CRM rights; administrators and non-CRM users see every
    ''' row.
    ''' </summary>
    <Fact>
    Public Sub VisibilitaCrm_SoloPropriLeadEZoneTranneAmministratore()
        Using b As New Banco
            Semina(b)
            ' mrossi (operator 1) sees only his own leads; lverdi only zone 1; admin is an administrator
            ' and sees all whatever his rights; ospite is not a CRM user.
            b.Sql("INSERT INTO CRMOP (cop_opnome, cop_accvis) VALUES ('mrossi', 'P')")
            b.Sql("INSERT INTO CRMOP (cop_opnome, cop_accvis, cop_regvis) VALUES ('lverdi', 'T', '1;')")
            b.Sql("UPDATE CRMOP SET cop_accvis = 'P', cop_regvis = '2;' WHERE cop_opnome = 'admin'")
            ' Leads, calls, calls with activities, planned and executed activities, offers.
            For Each strAttesa As String In {"mrossi=1|1|1|1|1|1", "lverdi=1,3|1|1|1|1|1", "admin=1,2,3|1,2|1,2|1,2|1,2|1,2", "ospite=1,2,3|1,2|1,2|1,2|1,2|1,2"}
                Dim strUtente As String = strAttesa.Split("="c)(0)
                ' The console is started again as each user so their rights apply.
                b.Avvia(strUtente)
                Assert.Equal(strAttesa, strUtente & "=" & String.Join("|", {"Lead", "Chiamate", "ChiamateAtt", "Attprevc", "Attconsc", "Offerte"}.Select(Function(l) Vedi(b, l)).ToArray))
            Next
        End Using
    End Sub

#End Region

#Region "Operazioni rifiutate"

    <Fact>
    Public Sub ChiusuraChiamata_NoConAttivitaDaSvolgereORicambiDaScaricare()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Mostra(b, "tlbVisChiamate")
            ' The whole row as text, to show a refused closing leaves it unchanged.
            Dim strChiamata As Func(Of String) = Function() String.Join(";", b.Righe("SELECT * FROM NNCHIAM WHERE op_codchia = 1").Rows(0).ItemArray)
            Dim strPrima As String = strChiamata()
            ' Closes call 1 (the current row); True when the closing dialog opened (it is cancelled).
            Dim bChiudi As Func(Of Boolean) = Function()
                                                  ' The closing dialog, if it opens, is cancelled so
                                                  ' no call is actually closed.
                                                  Rispondi("FRMCSCHIC", Sub(f) f.cmdAnnulla_Click(Nothing, Nothing))
                                                  b.frmGser.tlbChiamataChiudi_ItemClick(Nothing, Nothing)
                                                  Try
                                                      Verifica()
                                                      Return True
                                                  Catch ex As Exception When ex.Message.StartsWith("Non si è aperto")
                                                      Return False
                                                  End Try
                                              End Function
            ' Planned activity 1 not done yet.
            Assert.False(bChiudi())
            Assert.Contains("Esistono delle Attività da svolgere NON ancora evase collegate alla Chiamata corrente.", UltimoMessaggio(b))
            ' Done; a spare part not unloaded (the other call's pending activity and spare part don't count).
            b.Sql("UPDATE ATTPREVC SET ap_flevas = 'S' WHERE ap_codattp = 1")
            ' Call 2's spare part is also pending, to show only the current call's parts count.
            b.Sql("INSERT INTO RICAMBI (rc_codchia, rc_scaric) VALUES (1, 'N'), (2, 'N')")
            Assert.False(bChiudi())
            Assert.Contains("Esistono dei Ricambi NON ancora scaricati collegati alla Chiamata corrente.", UltimoMessaggio(b))
            ' Both refusals left call 1 unchanged.
            Assert.Equal(strPrima, strChiamata())
            ' Unloaded: the closing dialog opens.
            b.Sql("UPDATE RICAMBI SET rc_scaric = 'S' WHERE rc_codchia = 1")
            Assert.True(bChiudi())
        End Using
    End Sub

    <Fact>
    Public Sub CancellazioneLead_NoSeUsato()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            ' Leads 4-7, each used in one place only.
            Dim lCodlead As Integer = 3
            For Each strUso As String In {"Chiamate|INSERT INTO NNCHIAM (op_codchia, op_codlead) VALUES (9, 4)",
                                          "Attività da svolgere|INSERT INTO ATTPREVC (ap_codattp, ap_codlead) VALUES (9, 5)",
                                          "Attività eseguite|INSERT INTO ATTCONSC (ac_codattc, ac_codlead) VALUES (9, 6)",
                                          "Offerte|INSERT INTO TESTOFF (td_anno, td_numord, td_codlead) VALUES (2025, 9, 7)"}
                lCodlead += 1
                b.Sql("INSERT INTO LEADS (le_codlead, le_descr1) VALUES (?, 'Usato')", lCodlead)
                b.Sql(strUso.Split("|"c)(1))
                Dim f As FRMCSLEAD = EditorLead(b, lCodlead)
                Assert.Equal("Attenzione!" & vbCrLf & "Il Lead che si vuole eliminare è utilizzato nelle " & strUso.Split("|"c)(0) & "." & vbCrLf & "Cancellazione non possibile.",
                             Avvisi(b, Sub() f.tlbCancella_ItemClick(Nothing, Nothing)))
                ' Each editor is disposed before the next lead is tried.
                f.Dispose()
            Next
            ' Lead 1 is used in all four places by the seed, and the message names them in that
            ' order.
            Assert.Contains("nelle Chiamate, Attività da svolgere, Attività eseguite, Offerte.", Avvisi(b, Sub() EditorLead(b, 1).tlbCancella_ItemClick(Nothing, Nothing)))
            ' Three seeded leads plus four added: none were deleted.
            Assert.Equal(7, b.Righe("SELECT * FROM LEADS").Rows.Count)
            ' Lead 3 is used nowhere: it goes, with its contacts.
            b.Sql("INSERT INTO ORGANIG (og_progr, og_tipork, og_codlead) VALUES (11, 'L', 3)")
            EditorLead(b, 3).tlbCancella_ItemClick(Nothing, Nothing)
            Assert.Equal(0, b.Righe("SELECT * FROM LEADS WHERE le_codlead = 3").Rows.Count)
            ' Deleting a lead also removes its ORGANIG contacts.
            Assert.Equal(0, b.Righe("SELECT * FROM ORGANIG WHERE og_codlead = 3").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub CodiceFiscaleEPartitaIva_GiaDiUnAltroLead()
        Using b As New Banco
            Semina(b)
            b.Sql("UPDATE LEADS SET le_codfis = 'RSSMRA85T10A562S', le_pariva = '12345678903' WHERE le_codlead = 2")
            b.Avvia()
            Dim f As FRMCSLEAD = EditorLead(b, 1)
            ' The user types a tax code or a VAT number and leaves the field: the messages shown.
            Dim strCf As Func(Of String, String) =
                Function(s) Avvisi(b, Sub()
                                          f.edCodfis.Text = s
                                          ' Validated is called directly because the form is never
                                          ' shown.
                                          f.edCodfis_Validated(f.edCodfis, EventArgs.Empty)
                                      End Sub)
            Dim strPi As Func(Of String, String) =
                Function(s) Avvisi(b, Sub()
                                          f.edPariva.Text = s
                                          f.edPariva_Validated(f.edPariva, EventArgs.Empty)
                                      End Sub)
            ' The lowercase code still clashes with lead 2's, so the comparison ignores case.
            Assert.Equal("Attenzione!" & vbCrLf & "Codice Fiscale gia' utilizzato per un altro lead.", strCf("rssmra85t10a562s"))
            Assert.Equal("Attenzione!" & vbCrLf & "Partita Iva gia' utilizzata per un altro lead.", strPi("12345678903"))
            ' Codes used by no other lead show nothing; both empty strings join to "".
            Assert.Equal("", strCf("BNCNNA90A41B157W") & strPi("01234567897"))
            ' The lead's own codes are no duplicates.
            f.edCodlead.Text = "2"
            ' With code field 2 the form is on lead 2, so its own codes raise no warning.
            Assert.Equal("", strCf("RSSMRA85T10A562S") & strPi("12345678903"))
            f.Dispose()
        End Using
    End Sub

#End Region

End Class
