Imports System.IO

''' <summary>
''' The jobs of the console FRMCSGSER, one test each, started as Sub Main starts it, on rows the test
''' inserts; then the rules the jobs rest on.
''' </summary>
Public Class ConsoleTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the test class for each test, so each test gets its own
    ''' Banco: a fresh database and settings folder, which Dispose below deletes afterwards.
    ''' </summary>
    Private ReadOnly oBanco As New Banco
    ''' <summary>
    ''' Set by Avvia. Every helper below reads the console through it, so Avvia must run before
    ''' Clic, Dati, Mappa or ClicVoce.
    ''' </summary>
    Private frm As FRMCSGSER

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposes every open form and deletes the bench folder, so no console or dialog from one
        ' test is left for the next.
        oBanco.Dispose()
    End Sub

#Region "Banco di prova"

    ' Lead 1 (customer 1001, a contact) and lead 2; operator 20 (login admin) with a calendar day; call 7
    ' of lead 1 (priority 2, open) with planned activity 30, executed activity 40 and offer 2025/A/15/1;
    ' call 8 of lead 2 (to be checked).
    Private Function Avvia() As FRMCSGSER
        ' The rows go into the database before the console starts, so its Load already sees them.
        ' A test that changes rows after Avvia sees the change only after the list is loaded
        ' again.
        With oBanco
            .Sql("INSERT INTO TABSTAT VALUES ('IT', 'Italia')")
            .Sql("INSERT INTO TABTCHI VALUES (5, 'Guasto')")
            .Sql("INSERT INTO TABTACO (tb_codtaco, tb_destaco) VALUES (1, 'Intervento')")
            .Sql("INSERT INTO TABMSOS VALUES (3, 'Riparato')")
            .Sql("INSERT INTO ANAGRA VALUES (1001, 'Rossi SpA', 'C')")
            .Sql("INSERT INTO LEADS (le_codlead, le_descr1, le_indir, le_cap, le_citta, le_prov, le_stato, le_conto, le_status) VALUES (1, 'Rossi SpA', 'Via Roma 1', '20100', 'Milano', 'MI', 'IT', 1001, 'A')")
            .Sql("INSERT INTO LEADS (le_codlead, le_descr1, le_citta) VALUES (2, 'Bianchi Srl', 'Torino')")
            .Sql("INSERT INTO ORGANIG (og_progr, og_tipork, og_codlead, og_descont) VALUES (10, 'L', 1, 'Mario Rossi')")
            .Sql("INSERT INTO ORGANIG (og_progr, og_tipork, og_descont, og_coperat) VALUES (20, 'I', 'Tecnico Uno', 'admin')")
            ' The current date is bound as a parameter, so the calendar day is always today,
            ' whatever day the tests run.
            .Sql("INSERT INTO CALENDARIO VALUES (50, 20, ?, 8)", Date.Today)
            .Sql("INSERT INTO NNCHIAM (op_codchia, op_datchia, op_prior, op_codlead, op_oggetto, op_codtchi, op_status) VALUES (7, ?, 2, 1, 'Stampante guasta', 5, 'A')", New Date(2025, 3, 1))
            .Sql("INSERT INTO NNCHIAM (op_codchia, op_datchia, op_codlead, op_oggetto, op_status) VALUES (8, ?, 2, 'Installazione', 'D')", New Date(2025, 3, 2))
            ' Planned activity 30 is dated today and confirmed. The map tests and the yellow
            ' colour expected on its row rely on that.
            .Sql("INSERT INTO ATTPREVC (ap_codattp, ap_dataprev, ap_oggetto, ap_codlead, ap_codtaco, ap_codchia, ap_luogo, ap_confermato) VALUES (30, ?, 'Sopralluogo', 1, 1, 7, 'Milano', 'S')", Date.Today)
            ' Its 2.30 is the time that comes back as t.2,30 in CaricoDeiTecniciNelGiorno.
            .Sql("INSERT INTO ATTPREVCD VALUES (30, 1, 2.30)")
            .Sql("INSERT INTO ATTCONSC (ac_codattc, ac_codattp, ac_dataesec, ac_oggetto, ac_codlead, ac_codchia) VALUES (40, 30, ?, 'Riparazione', 1, 7)", New Date(2025, 3, 5))
            ' The offer expires two months from today, so it counts as open in the open-offers
            ' tests until a test changes td_datscad.
            .Sql("INSERT INTO TESTOFF (td_anno, td_serie, td_numord, td_vers, td_datord, td_datscad, td_codlead, td_codchia, td_conto) VALUES (2025, 'A', 15, 1, ?, ?, 1, 7, 1001)", New Date(2025, 3, 3), Date.Today.AddMonths(2))
        End With
        frm = oBanco.Avvia()
        Return frm
    End Function

    ' Clicks a toolbar item as its ItemClick does; a list button is pressed first.
    Private Sub Clic(ByVal strVoce As String)
        ' Reads the item property by name, late bound. A misspelt name therefore fails at run time
        ' with a missing-member error, not at compile time.
        Dim oVoce As Object = CallByName(frm, strVoce, CallType.Get)
        ' A list button is pressed first because the list to load is taken from whichever tlbVis
        ' button is Down, as ApriVisGriglia_MostraLaListaDelPulsantePremuto shows.
        If strVoce.StartsWith("tlbVis") Then oVoce.Down = True
        ' Calls the handler directly, with the item as sender and no event args. The toolbar
        ' itself is bypassed; Gesti_ClicSullaBarraEDoppioClicSullaGrigliaArrivanoAiGestori checks
        ' the real path.
        CallByName(frm, strVoce & "_ItemClick", CallType.Method, oVoce, Nothing)
    End Sub

    ' What a click writes on standard output (the RunChild line).
    Private Function Lancio(ByVal strVoce As String) As String
        ' Trim drops the line break after the written line, so expectations compare the bare text.
        ' An empty result means nothing was launched.
        Return Banco.Uscita(Sub() Clic(strVoce)).Trim
    End Function

    Private Function Dati() As DataTable
        ' Every list loads into the DATI table of the console's data set, so this one accessor
        ' serves all six lists.
        Return frm.dsDati.Tables("DATI")
    End Function

    Private Function Valore(ByVal strSQL As String, ByVal ParamArray oPar() As Object) As Object
        ' Returns the first column of the first row. An empty result throws, which fails the test.
        Return oBanco.Righe(strSQL, oPar).Rows(0)(0)
    End Function

    ' Answers the next dialog of type T: the action fills and confirms it; a dialog that refused to close
    ' is closed, so that the test fails instead of waiting.
    Private Shared Sub Rispondi(Of T As Form)(ByVal azione As Action(Of T))
        ' Must be called before the click that opens the dialog. That click blocks in the modal
        ' loop, and the bench's timer finds and answers the dialog while it waits there.
        Banco.Rispondi(Of T)(Sub(d)
                                 azione(d)
                                 ' Without this, a dialog that rejected the input would keep
                                 ' ShowDialog open and the test would hang.
                                 If d.Visible Then d.Close()
                             End Sub)
    End Sub

    ' The map tab as a licensed module would have it (the program keeps it hidden: no module is licensed).
    Private Sub Mappa()
        ' Makes the tab visible and selects it, which the map tests need before they call the map
        ' handlers directly.
        frm.NtsTabPage3.Visible = True
        frm.tsGser.SelectedTabPage = frm.NtsTabPage3
    End Sub

    ' The user clicks a row of a grid: the mouse is pressed and let go on its first cell.
    Private Shared Sub ClicRiga(ByVal gr As Control, ByVal nRiga As Integer)
        ' The grid control holds a DataGridView child that receives the mouse. First throws when
        ' there is none.
        Dim dgv As DataGridView = gr.Controls.OfType(Of DataGridView).First
        Dim rc As System.Drawing.Rectangle = dgv.GetCellDisplayRectangle(0, nRiga, False)
        ' The message packs the point with y in the high word and x in the low word, 3 pixels
        ' inside the cell. A cell at X 0, Y 22 gives (25 << 16) Or 3.
        Dim lPunto As New IntPtr(((rc.Y + 3) << 16) Or (rc.X + 3))
        ' WndProc is protected, so it is reached through reflection to deliver the messages as
        ' Windows would.
        Dim miWndProc As Reflection.MethodInfo = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        ' Left button down (wParam 1: left button held), then up at the same point, so the grid
        ' moves its current row as after a real click.
        miWndProc.Invoke(dgv, {Message.Create(dgv.Handle, &H201, New IntPtr(1), lPunto)})
        miWndProc.Invoke(dgv, {Message.Create(dgv.Handle, &H202, IntPtr.Zero, lPunto)})
        ' Lets pending messages run, so the row change reaches the view before the test reads
        ' NTSGetCurrentDataRow.
        Application.DoEvents()
    End Sub

    ' The user rests the pointer on a toolbar item, its hint shows in a window of its own, which takes the
    ' focus as under a window manager, and the user clicks the item: what the click writes on standard output.
    Private Function ClicVoce(ByVal oVoce As DevExpress.XtraBars.BarItem) As String
        ' The Using disposes the temporary window right after one round of messages. The item is
        ' therefore clicked after another window has held the focus and been destroyed.
        Using frmSuggerimento As New Form With {.ShowInTaskbar = False, .Size = New System.Drawing.Size(120, 20)}
            frmSuggerimento.Show()
            Application.DoEvents()
        End Using
        ' Finds the entry by the bar item's caption among all nested ToolStrips. First throws if
        ' no entry has that text, and takes the first of several equal captions.
        Dim tsVoce As ToolStripItem = Voci(frm).First(Function(v) v.Text = oVoce.Caption)
        ' PerformClick goes through the entry's own click path, unlike Clic, which calls the
        ' handler itself.
        Return Banco.Uscita(Sub() tsVoce.PerformClick()).Trim
    End Function

    ' No error reached the user (GestError shows "FRMCSGSER: …").
    Private Sub NessunErrore()
        ' Checks every recorded message: any that starts with FRM fails the test, while other
        ' notices are allowed.
        Assert.DoesNotContain(oBanco.Messaggi, Function(s) s.StartsWith("FRM"))
    End Sub

#End Region

#Region "A. Apertura e chiusura"

    <Fact>
    Public Sub LaConsoleSiApreVuotaEConLaMappaNascosta()
        ' Nothing is loaded until a list button is pressed. The grid panel is hidden, the filters
        ' are disabled, the map tab is hidden and the technicians' date is set to today.
        Avvia()
        Assert.False(frm.pnGrid.Visible)
        Assert.False(frm.tlbFiltri.Enabled)
        Assert.False(frm.NtsTabPage3.Visible)
        Assert.Equal(Date.Today.ToShortDateString, frm.edTecDtAttiv.Text)
        NessunErrore()
    End Sub

    <Fact>
    Public Sub LaChiusuraSalvaIFiltriCheLaRiaperturaRilegge()
        Avvia()
        ' Filters set on the console's logic object before Close must reach a second console
        ' started on the same settings file.
        frm.oCleGser.strSleaFiltroDescr1 = "Rossi"
        frm.oCleGser.bSnncFiltroApcommS = False
        frm.oCleGser.lSatpFiltroCodlead = 1
        frm.Close()
        ' The second start reads the settings file that the first console wrote while closing.
        Dim frm2 As FRMCSGSER = oBanco.Avvia()
        Assert.Equal("Rossi", frm2.oCleGser.strSleaFiltroDescr1)
        Assert.False(frm2.oCleGser.bSnncFiltroApcommS)
        Assert.Equal(1, frm2.oCleGser.lSatpFiltroCodlead)
    End Sub

    <Fact>
    Public Sub NonModaleLaListaNonSiAggiorna()
        Avvia()
        Clic("tlbVisChiamate")
        ' With the non-modal option on, the child runs on its own and the list keeps the old
        ' subject. With it off, the list is loaded again after the child returns and shows the new
        ' subject.
        frm.tlbNoModal.Checked = True
        oBanco.Sql("UPDATE NNCHIAM SET op_oggetto = 'Cambiato' WHERE op_codchia = 7")
        Assert.StartsWith("RunChild BSCSGCHI CLSCSGCHI APRI;", Lancio("tlbApriRiga"))
        Assert.Equal("Stampante guasta", Dati.Rows(0)("op_oggetto"))
        frm.tlbNoModal.Checked = False
        Clic("tlbApriRiga")
        Assert.Equal("Cambiato", Dati.Rows(0)("op_oggetto"))
    End Sub

    <Fact>
    Public Sub GuidaChiedeLAiutoDellaConsole()
        ' The item presses F1, the help of the host, which is not part of this program.
        Avvia()
        ' The launch is written as Help FRMCSGSER, and the only message recorded is the one saying
        ' the console's guide is not installed.
        Assert.Equal("Help FRMCSGSER", ClicVoce(frm.tlbGuida))
        Assert.Equal({"La guida di FRMCSGSER non è installata."}, oBanco.Messaggi.ToArray)
    End Sub

    <Fact>
    Public Sub EsciChiudeESalva()
        Avvia()
        Clic("tlbEsci")
        ' Either outcome passes: the exit may dispose the form or only hide it.
        Assert.True(frm.IsDisposed OrElse Not frm.Visible)
        ' The settings file must then hold the non-modal key. Upper-casing the file makes the
        ' match ignore the key's case.
        Assert.Contains("CHILDNOMODAL", File.ReadAllText(oBanco.strSettingsFile).ToUpper)
    End Sub

#End Region

#Region "B. Liste e filtri"

    <Fact>
    Public Sub ListaLead()
        Avvia()
        Clic("tlbVisLead")
        Assert.True(frm.grLead.Visible)
        Assert.True(frm.tlbLead.Visible)
        Assert.Equal(2, Dati.Rows.Count)
        ' The description label ends with the table name of the list shown.
        Assert.EndsWith("LEADS", frm.lbDescr.Text)
        NessunErrore()
    End Sub

    <Fact>
    Public Sub ListaChiamateColorataPerPriorita()
        Avvia()
        Clic("tlbVisChiamate")
        Assert.True(frm.grChia.Visible)
        Assert.Equal({7, 8}, Dati.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("op_codchia"))).ToArray)
        ' Call 7 has priority 2. Its colour column holds Red as ARGB integer text, which the
        ' view's colour lookup parses as a number.
        Assert.Equal(System.Drawing.Color.Red.ToArgb.ToString, Dati.Rows(0)("backcolor_op_prior").ToString)
        NessunErrore()
    End Sub

    <Fact>
    Public Sub ListaChiamateConAttivita()
        Avvia()
        Clic("tlbVisChiamateAtt")
        Assert.True(frm.grChi1.Visible)
        Assert.True(frm.tlbChiamataApriAttprevc.Visible)
        ' The row is picked by call code, not by position. Call 7's row carries its planned
        ' activity 30.
        Assert.Equal(30, CInt(Dati.Select("op1_codchia = 7")(0)("op1_apcodattp")))
        NessunErrore()
    End Sub

    <Fact>
    Public Sub ListaAttivitaDaSvolgereColorataPerScadenza()
        Avvia()
        Clic("tlbVisAttprevc")
        Assert.True(frm.grAttp.Visible)
        Assert.Equal(30, CInt(Dati.Rows(0)("ap_codattp")))
        Assert.Equal(System.Drawing.Color.Yellow.ToArgb.ToString, Dati.Rows(0)("backcolor_ap_dataprev").ToString)
        NessunErrore()
    End Sub

    <Fact>
    Public Sub ListaAttivitaEseguite()
        Avvia()
        Clic("tlbVisAttconsc")
        Assert.True(frm.grAttc.Visible)
        Assert.Equal(40, CInt(Dati.Rows(0)("ac_codattc")))
        NessunErrore()
    End Sub

    <Fact>
    Public Sub ListaOfferte()
        Avvia()
        Clic("tlbVisOfferte")
        Assert.True(frm.grToff.Visible)
        Assert.Equal(15, CInt(Dati.Rows(0)("td_numord")))
        NessunErrore()
    End Sub

    <Fact>
    Public Sub FiltriApreIlFiltroDellaListaERicarica()
        ' The list narrows under its current row (the second) and keeps working after.
        Avvia()
        Clic("tlbVisChiamate")
        ' Moves to the second row (call 8) before filtering, so the filter runs while the current
        ' row is one it will remove.
        ClicRiga(frm.grChia, 1)
        Dim dgvChia As DataGridView = frm.grChia.Controls.OfType(Of DataGridView).First
        ' The first pass filters on lead 1. The second passes lead 0, after which both calls are
        ' listed again.
        For Each strLead As String In {"1", "0"}
            ' Registered again before each Clic, since each Clic opens the modal filter dialog
            ' anew.
            Rispondi(Of FRMCSSNNC)(Sub(d)
                                              d.edCodlead.Text = strLead
                                              d.cmdOk.PerformClick()
                                          End Sub)
            Clic("tlbFiltri")
            If strLead = "1" Then
                Assert.Equal({7}, Dati.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("op_codchia"))).ToArray)
                ' After narrowing, the view's current row must be the remaining call 7, and the
                ' row's colour must still be computed.
                Assert.Equal(7, CInt(frm.grvChia.NTSGetCurrentDataRow()("op_codchia")))
                Assert.Equal(System.Drawing.Color.Red.ToArgb.ToString, Dati.Rows(0)("backcolor_op_prior").ToString)
            End If
        Next
        ' The grid's own rows, not only DATI, must show both calls again.
        Assert.Equal(2, dgvChia.Rows.Count)
        NessunErrore()
    End Sub

    <Fact>
    Public Sub ChiamateDelLeadDellaRiga()
        Avvia()
        ' With this flag set, the following list clicks open no filter dialog, so no answer is
        ' registered.
        frm.oCleGser.bSaltaFinestraFiltri = True
        Clic("tlbVisAttconsc")
        ' Starting from executed activity 40, the call list narrows to call 7 of the same lead,
        ' and bDaMenuPrincipale must end True.
        Clic("tlbAttconscVisualizzaChiamate")
        Assert.True(frm.grChia.Visible)
        Assert.Equal({7}, Dati.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("op_codchia"))).ToArray)
        Assert.True(frm.oCleGser.bDaMenuPrincipale)
        NessunErrore()
    End Sub

    <Fact>
    Public Sub AttivitaDaSvolgereDelLeadEChiamataDellOfferta()
        Avvia()
        ' Activity 31 belongs to lead 2 and must not appear. The list follows the lead of the
        ' offer row, lead 1.
        oBanco.Sql("INSERT INTO ATTPREVC (ap_codattp, ap_dataprev, ap_codlead, ap_codchia) VALUES (31, ?, 2, 8)", Date.Today)
        frm.oCleGser.bSaltaFinestraFiltri = True
        Clic("tlbVisOfferte")
        Clic("tlbOffertaVisualizzaAttprevc")
        Assert.True(frm.grAttp.Visible)
        Assert.Equal({30}, Dati.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("ap_codattp"))).ToArray)
        NessunErrore()
    End Sub

    <Fact>
    Public Sub AttivitaEseguiteDelLeadDellaChiamata()
        Avvia()
        ' Executed activity 41 belongs to lead 2, so only activity 40 of the call row's lead 1 may
        ' be listed.
        oBanco.Sql("INSERT INTO ATTCONSC (ac_codattc, ac_dataesec, ac_codlead, ac_codchia) VALUES (41, ?, 2, 8)", Date.Today)
        frm.oCleGser.bSaltaFinestraFiltri = True
        Clic("tlbVisChiamate")
        Clic("tlbChiamataVisualizzaAttconsc")
        Assert.True(frm.grAttc.Visible)
        Assert.Equal({40}, Dati.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("ac_codattc"))).ToArray)
        NessunErrore()
    End Sub

    <Fact>
    Public Sub OfferteDelLeadSenzaOfferteLoDice()
        Avvia()
        frm.oCleGser.bSaltaFinestraFiltri = True
        ' Moves every executed activity to lead 2 and call 8, which have no offer. The offers jump
        ' finds nothing, says so and leaves the executed list on screen.
        oBanco.Sql("UPDATE ATTCONSC SET ac_codlead = 2, ac_codchia = 8")
        Clic("tlbVisAttconsc")
        Clic("tlbAttconscVisualizzaOfferte")
        Assert.Contains(oBanco.Messaggi, Function(s) s.Contains("Non esistono Offerte"))
        Assert.True(frm.grAttc.Visible)
    End Sub

    <Fact>
    Public Sub ListaLeadDaUnMenuConIlSuoFiltro()
        Avvia()
        Dim bFiltro As Boolean = False
        ' Without bSaltaFinestraFiltri, the lead list opens its filter dialog. The flag proves the
        ' dialog was shown and confirmed.
        Rispondi(Of FRMCSSLEA)(Sub(d)
                                          bFiltro = True
                                          d.cmdOk.PerformClick()
                                      End Sub)
        Clic("tlbVisOfferte")
        Clic("tlbOffertaVisualizzaLead")
        Assert.True(bFiltro)
        Assert.True(frm.grLead.Visible)
        Assert.Equal(2, Dati.Rows.Count)
    End Sub

    <Fact>
    Public Sub OfferteAperteDelLeadAttivo()
        Avvia()
        ' Offer 16 of lead 1 is closed and offer 17 belongs to lead 2, so only offer 15 may be
        ' listed as open for lead 1.
        oBanco.Sql("INSERT INTO TESTOFF (td_anno, td_serie, td_numord, td_datord, td_datscad, td_codlead, td_chiuso) VALUES (2025, 'A', 16, ?, ?, 1, 'S')", Date.Today, Date.Today.AddMonths(2))
        oBanco.Sql("INSERT INTO TESTOFF (td_anno, td_serie, td_numord, td_datord, td_datscad, td_codlead) VALUES (2025, 'A', 17, ?, ?, 2)", Date.Today, Date.Today.AddMonths(2))
        Clic("tlbVisLead")
        Clic("tlbLeadImposta")
        Assert.True(frm.cmdOfferteAperte.Enabled)
        frm.cmdOfferteAperte.PerformClick()
        Assert.True(frm.grToff.Visible)
        Assert.Equal({15}, Dati.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("td_numord"))).ToArray)
        NessunErrore()
    End Sub

#End Region

#Region "C. Lead e chiamata attivi"

    <Fact>
    Public Sub ImpostaLeadAttivo()
        Avvia()
        Clic("tlbVisLead")
        Clic("tlbLeadImposta")
        ' Setting the lead from the row puts the code in the label and the address and contact in
        ' the summaries.
        Assert.Equal("ID LEAD --> '1'", frm.lbLead.Text)
        Assert.Contains("20100 Milano (MI) Italia", frm.edLead.Text)
        Assert.Contains("Mario Rossi", frm.edOrganig.Text)
        Assert.True(frm.tlbDatiCliente.Enabled)
        NessunErrore()
    End Sub

    <Fact>
    Public Sub ImpostaLeadEChiamataDaUnAttivitaEseguita()
        Avvia()
        Clic("tlbVisAttconsc")
        Clic("tlbAttconscImposta")
        ' From executed activity 40, both its lead 1 and its call 7 become active. The call
        ' summary shows the subject and the status text.
        Assert.Equal("1", frm.edCodlead.Text)
        Assert.Equal("ID CHIAMATA --> '7'", frm.lbChiamata.Text)
        Assert.Contains("Oggetto: Stampante guasta", frm.edChiamata.Text)
        Assert.Contains("Status: Aperto/da trattare", frm.edChiamata.Text)
        Assert.True(frm.tlbApriChiamata.Enabled)
        NessunErrore()
    End Sub

    <Fact>
    Public Sub AzzeraFiltroLeadLasciaLaChiamata()
        Avvia()
        Clic("tlbVisAttconsc")
        Clic("tlbAttconscImposta")
        frm.cmdAzzeraFiltroLead.PerformClick()
        Assert.Equal("ID LEAD", frm.lbLead.Text)
        ' The concatenation is empty only if all three fields are empty. The Or asserts that all
        ' three commands are disabled.
        Assert.Equal("", frm.edCodlead.Text & frm.edLead.Text & frm.edOrganig.Text)
        Assert.False(frm.cmdOfferteAperte.Enabled Or frm.tlbApriLead.Enabled Or frm.tlbDatiCliente.Enabled)
        Assert.Equal("7", frm.edCodchia.Text)
    End Sub

    <Fact>
    Public Sub AzzeraFiltroChiamataLasciaIlLead()
        Avvia()
        Clic("tlbVisAttconsc")
        Clic("tlbAttconscImposta")
        frm.cmdAzzeraFiltroChiamata.PerformClick()
        Assert.Equal("ID CHIAMATA", frm.lbChiamata.Text)
        Assert.Equal("", frm.edCodchia.Text & frm.edChiamata.Text)
        Assert.False(frm.tlbApriChiamata.Enabled)
        Assert.Equal("1", frm.edCodlead.Text)
    End Sub

#End Region

#Region "D. Apertura in modifica"

    <Fact>
    Public Sub ApriLeadAttivo()
        Avvia()
        Clic("tlbVisLead")
        Clic("tlbLeadImposta")
        Assert.Equal("RunChild SytaVan FRMCRLEAD APRI;1", Lancio("tlbApriLead"))
    End Sub

    <Fact>
    Public Sub ApriChiamataAttiva()
        Avvia()
        Clic("tlbVisAttconsc")
        Clic("tlbAttconscImposta")
        ' What the call's editor saves shows in the call's summary when it closes.
        oBanco.Sql("UPDATE NNCHIAM SET op_oggetto = 'Toner esaurito' WHERE op_codchia = 7")
        ' After APRI come four 9-digit codes, here lead 0 and call 7. Other launches carry planned
        ' activity 30 in the third field and executed activity 40 in the fourth.
        Assert.Equal("RunChild BSCSGCHI CLSCSGCHI APRI;000000000;000000007;000000000;000000000;", Lancio("tlbApriChiamata"))
        Assert.Contains("Oggetto: Toner esaurito", frm.edChiamata.Text)
    End Sub

    <Fact>
    Public Sub InvioSullaListaLeadApreLaRiga()
        Avvia()
        Clic("tlbVisLead")
        Dim eGiu As New KeyEventArgs(Keys.Down), eInvio As New KeyEventArgs(Keys.Enter)
        ' A key other than Enter writes nothing and leaves Handled False, so the grid keeps its
        ' normal navigation.
        Assert.Equal("", Banco.Uscita(Sub() frm.grLead_KeyDown(frm.grLead, eGiu)))
        Assert.False(eGiu.Handled)
        ' Enter opens the current lead, code 1, and marks the key handled.
        Assert.Equal("RunChild SytaVan FRMCRLEAD APRI;1", Banco.Uscita(Sub() frm.grLead_KeyDown(frm.grLead, eInvio)).Trim)
        Assert.True(eInvio.Handled)
    End Sub

    <Fact>
    Public Sub DoppioClicSullaChiamataLaApre()
        Avvia()
        Clic("tlbVisChiamateAtt")
        Assert.Equal("RunChild BSCSGCHI CLSCSGCHI APRI;000000000;000000007;000000000;000000000;",
                     Banco.Uscita(Sub() frm.grChi1_MouseDoubleClick(frm.grChi1, New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))).Trim)
    End Sub

    <Fact>
    Public Sub ApriAttivitaDellaChiamataConAttivita()
        Avvia()
        Clic("tlbVisChiamateAtt")
        Assert.Equal("RunChild BSCSGCHI CLSCSGCHI APAP;000000000;000000007;000000030;000000000;", Lancio("tlbChiamataApriAttprevc"))
    End Sub

    <Fact>
    Public Sub DoppioClicSullAttivitaDaSvolgereLaApre()
        Avvia()
        Clic("tlbVisAttprevc")
        ' The handler gets no mouse args and still opens planned activity 30 of call 7.
        Assert.Equal("RunChild BSCSGCHI CLSCSGCHI APAP;000000000;000000007;000000030;000000000;",
                     Banco.Uscita(Sub() frm.grAttp_MouseDoubleClick(frm.grAttp, Nothing)).Trim)
    End Sub

    <Fact>
    Public Sub ApriAttivitaEseguita()
        Avvia()
        Clic("tlbVisAttconsc")
        ' APAC opens executed activity 40, carried in the fourth field, with its call 7 in the
        ' second.
        Assert.Equal("RunChild BSCSGCHI CLSCSGCHI APAC;000000000;000000007;000000000;000000040;", Lancio("tlbAttconscApriAttconsc"))
    End Sub

    <Fact>
    Public Sub ApriOfferta()
        Avvia()
        Clic("tlbVisOfferte")
        ' Offers are keyed by year, series, number and version, with the last two padded to 9
        ' digits.
        Assert.Equal("RunChild BSCRGSOF CLSCRGSOF APRI;2025;A;000000015;000000001;", Lancio("tlbOffertaApriOfferta"))
    End Sub

#End Region

#Region "E. Nuovi"

    <Fact>
    Public Sub NuovoLead()
        Avvia()
        ' A new lead carries code 0.
        Assert.Equal("RunChild SytaVan FRMCRLEAD NUOV;0", Lancio("tlbNuovoLead"))
    End Sub

    <Fact>
    Public Sub NuovaChiamataVuoleUnLeadAttivo()
        Avvia()
        ' Without an active lead, nothing is launched and the user is asked for a valid lead
        ' filter. Once lead 1 is set, its code fills the first field.
        Assert.Equal("", Lancio("tlbNuovaChiamata"))
        Assert.Contains(oBanco.Messaggi, Function(s) s.StartsWith("Indicare un filtro Lead valido"))
        Clic("tlbVisLead")
        Clic("tlbLeadImposta")
        Assert.Equal("RunChild BSCSGCHI CLSCSGCHI NUOV;000000001;000000000;000000000;000000000;", Lancio("tlbNuovaChiamata"))
    End Sub

    <Fact>
    Public Sub NuovaAttivitaDaSvolgereDallOfferta()
        Avvia()
        Clic("tlbVisOfferte")
        ' From the offer row, the new activity takes the offer's call 7, and the offer's lead 1
        ' becomes the active lead.
        Assert.Equal("RunChild BSCSGCHI CLSCSGCHI NUAP;000000000;000000007;000000000;000000000;", Lancio("tlbOffertaNuovaAttprevc"))
        Assert.Equal("1", frm.edCodlead.Text)
    End Sub

    <Fact>
    Public Sub NuovaAttivitaEseguitaDallAttivitaEseguita()
        Avvia()
        Clic("tlbVisAttconsc")
        Assert.Equal("RunChild BSCSGCHI CLSCSGCHI NUAC;000000000;000000007;000000000;000000000;", Lancio("tlbAttconscNuovaAttconsc"))
    End Sub

    <Fact>
    Public Sub EseguiAttivitaDaSvolgere()
        Avvia()
        Clic("tlbVisAttprevc")
        Assert.Equal("RunChild BSCSGCHI CLSCSGCHI NUEV;000000000;000000007;000000030;000000000;", Lancio("tlbAttprevcEsegui"))
    End Sub

    <Fact>
    Public Sub NuovaOffertaSullaListaAttivitaEseguite()
        Avvia()
        Clic("tlbVisAttconsc")
        ' The new offer takes lead 1, call 7 and the row's planned activity 30, in the second,
        ' fifth and sixth fields.
        Assert.Equal("RunChild BSCRGSOF CLSCRGSOF NUOV;000000000;000000001;000000000;000000000;000000007;000000030;", Lancio("tlbNuovaOfferta"))
    End Sub

#End Region

#Region "F. G. Chiamate e attività da svolgere"

    <Fact>
    Public Sub AssegnaOperatoreAllaChiamata()
        Avvia()
        Clic("tlbVisChiamate")
        ' OK on the calendar zoom assigns operator 20 to call 7, both in the database and in the
        ' row on screen.
        Rispondi(Of FRMZOOM)(Sub(z) z.cmdOk.PerformClick())
        Clic("tlbChiamataAssegna")
        Assert.Equal(20, CInt(Valore("SELECT op_opinc FROM NNCHIAM WHERE op_codchia = 7")))
        Assert.Equal(20, CInt(Dati.Rows(0)("op_opinc")))
        ' On another row the user leaves the calendar with Annulla: nothing is assigned, nothing said.
        ClicRiga(frm.grChia, 1)
        Rispondi(Of FRMZOOM)(Sub(z) z.cmdAnnulla.PerformClick())
        Clic("tlbChiamataAssegna")
        Assert.Equal(0, CInt(Valore("SELECT op_opinc FROM NNCHIAM WHERE op_codchia = 8")))
        Assert.Empty(oBanco.Messaggi)
    End Sub

    <Fact>
    Public Sub ChiudiChiamata()
        Avvia()
        ' Sets ap_flevas to S on every planned activity. The close dialog is then answered with
        ' reason 3, and the call's status must become C.
        oBanco.Sql("UPDATE ATTPREVC SET ap_flevas = 'S'")
        Clic("tlbVisChiamate")
        Rispondi(Of FRMCSCHIC)(Sub(d)
                                          d.edCodmsos.Text = "3"
                                          d.cmdOk.PerformClick()
                                      End Sub)
        Clic("tlbChiamataChiudi")
        Assert.Equal("C", Valore("SELECT op_status FROM NNCHIAM WHERE op_codchia = 7"))
        Assert.Equal(3, CInt(Valore("SELECT op_codmsos FROM NNCHIAM WHERE op_codchia = 7")))
        NessunErrore()
    End Sub

    <Fact>
    Public Sub SelezionaEDeselezionaTutte()
        Avvia()
        Clic("tlbVisChiamate")
        Clic("tlbChiamataSellAll")
        ' Every row's op_sel becomes S, then N after deselecting.
        Assert.All(Dati.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("S", r("op_sel")))
        Clic("tlbChiamataDesAll")
        Assert.All(Dati.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("N", r("op_sel")))
    End Sub

    <Fact>
    Public Sub CancellaLeChiamateSelezionateCancellabili()
        Avvia()
        Clic("tlbVisChiamate")
        Clic("tlbChiamataSellAll")
        Clic("tlbChiamataCancella")
        ' Call 7 has an executed activity and stays.
        Assert.Equal({7}, Dati.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("op_codchia"))).ToArray)
        ' The deletion must reach the database, not only the list.
        Assert.Equal(0, CInt(Valore("SELECT COUNT(*) FROM NNCHIAM WHERE op_codchia = 8")))
    End Sub

    <Fact>
    Public Sub AssegnaOperatoreAllAttivita()
        Avvia()
        Clic("tlbVisAttprevc")
        Rispondi(Of FRMZOOM)(Sub(z) z.cmdOk.PerformClick())
        Clic("tlbAttprevcAssegna")
        Assert.Equal(20, CInt(Valore("SELECT ap_opinc FROM ATTPREVC WHERE ap_codattp = 30")))
        ' Assegna again, left with Annulla: nothing more is assigned, nothing said.
        Rispondi(Of FRMZOOM)(Sub(z) z.cmdAnnulla.PerformClick())
        Clic("tlbAttprevcAssegna")
        ' A second assignment left with Annulla must leave ap_opinc1 at 0 and record no message.
        Assert.Equal(0, CInt(Valore("SELECT ap_opinc1 FROM ATTPREVC WHERE ap_codattp = 30")))
        Assert.Empty(oBanco.Messaggi)
    End Sub

    <Fact>
    Public Sub PianificaAttivitaERicarica()
        Avvia()
        Clic("tlbVisAttprevc")
        ' The planning dialog sets operator 20 and a note. The note must reach both the table and
        ' the reloaded row.
        Rispondi(Of FRMCSPIAN)(Sub(d)
                                          d.edOpinc.Text = "20"
                                          d.edNote.Text = "Portare scala"
                                          d.cmdOk.PerformClick()
                                      End Sub)
        Clic("tlbAttprevcPianifica")
        Assert.Equal("Portare scala", Valore("SELECT ap_note FROM ATTPREVC WHERE ap_codattp = 30"))
        Assert.Equal("Portare scala", Dati.Rows(0)("ap_note"))
        NessunErrore()
    End Sub

#End Region

#Region "H. Oggetti collegati e programmi esterni"

    <Fact>
    Public Sub OggettiDelLead()
        Avvia()
        Clic("tlbVisAttconsc")
        ' Each §-separated string names what the linked objects belong to. Here it is lead 1; the
        ' call's string adds customer 1001, lead 1 and call 7; the offer's adds year, series,
        ' number and version.
        Assert.Equal("RunChild BS__AOLE CLS__AOLE APRI§R§0§1", Lancio("tlbAttconscOleLead"))
    End Sub

    <Fact>
    Public Sub OggettiDellaChiamata()
        Avvia()
        Clic("tlbVisAttconsc")
        Assert.Equal("RunChild BS__AOLE CLS__AOLE APRI§Y§0§1001§1§7", Lancio("tlbAttconscOleChiamate"))
    End Sub

    <Fact>
    Public Sub OggettiDellOfferta()
        Avvia()
        Clic("tlbVisOfferte")
        Assert.Equal("RunChild BS__AOLE CLS__AOLE APRI§!§0§1001§1§!§2025§A§15§1", Lancio("tlbOffertaOle"))
    End Sub

    <Fact>
    Public Sub LocalizzaIlLeadAttivo()
        Avvia()
        Clic("tlbVisLead")
        Clic("tlbLeadImposta")
        ' The address is built from the lead's city, country and street. Only the start of the
        ' text is checked.
        Assert.StartsWith("ProcessStart http://maps.google.it/maps?q=%20Milano%20Italia%20Via Roma 1&maptype=roadmap", Lancio("tlbLocalizza"))
    End Sub

    <Fact>
    Public Sub LocalizzaTuttiILeadDellaLista()
        Avvia()
        Clic("tlbVisLead")
        ' The list action takes the current row, here the second lead, so its code 2 is passed.
        ClicRiga(frm.grLead, 1)
        Assert.Equal("RunChild SytaVan FRM__LOCA ctlPar1=ANAGRAFICHE(2)", ClicVoce(frm.tlbLocalizzaEx))
    End Sub

    <Fact>
    Public Sub SkypeAlLeadDellaRiga()
        Avvia()
        Clic("tlbVisChiamate")
        ClicRiga(frm.grChia, 1)
        ' The current row is call 8, so the call goes to its lead 2.
        Assert.Equal("RunChild SytaVan FRM__SKYP strPar1=L dPar1=2", ClicVoce(frm.tlbSkype))
    End Sub

    <Fact>
    Public Sub ContrattiDelCliente()
        Avvia()
        Clic("tlbVisLead")
        ' The lead row's customer 1001 is passed on to contracts, serial numbers and service data
        ' alike.
        Assert.Equal("RunChild BSCSSTAA CLSCSSTAA APRI;CONTRATTI;1001", Lancio("tlbContratti"))
    End Sub

    <Fact>
    Public Sub MatricoleDelCliente()
        Avvia()
        Clic("tlbVisLead")
        Assert.Equal("RunChild BSCSAMAT CLSCSAMAT APRI;CONTO;1001", Lancio("tlbMatricole"))
    End Sub

    <Fact>
    Public Sub DatiAssistenzaDelCliente()
        Avvia()
        Clic("tlbVisLead")
        Assert.Equal("RunChild BSCSSTAA CLSCSSTAA APRI;ASSISTENZA;1001", Lancio("tlbLeadDatiAssistenza"))
    End Sub

    <Fact>
    Public Sub DatiGestionaliDelClienteDelLeadAttivo()
        Avvia()
        Clic("tlbVisLead")
        Clic("tlbLeadImposta")
        Assert.Equal("RunChild BS__CLIE CLS__CLIE APRI;1001", Lancio("tlbDatiCliente"))
    End Sub

    <Fact>
    Public Sub DocumentoDellOfferta()
        Avvia()
        Clic("tlbVisOfferte")
        Assert.Equal("RunChild BSCRGSOF CLSCRGSOF DOCU;2025;A;000000015;000000001;", Lancio("tlbOffertaDocumento"))
    End Sub

    <Fact>
    Public Sub FlussoDocumentaleDellOfferta()
        Avvia()
        Clic("tlbVisOfferte")
        Assert.Equal("RunChild BSCRGSOF CLSCRGSOF FLUS;2025;A;000000015;000000001;", Lancio("tlbOffertaFlusso"))
    End Sub

#End Region

#Region "I. Agenda e mappa (dietro la licenza: i gestori chiamati direttamente)"

    <Fact>
    Public Sub AgendaDeiTecnici()
        Avvia()
        ' The agenda list has one entry per operator with a login, showing the login and the
        ' description.
        Dim lsOperatori As ListBox = frm.cePlan.Controls.OfType(Of ListBox).Single
        Assert.Equal({"admin – Tecnico Uno"}, lsOperatori.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray)
    End Sub

    <Fact>
    Public Sub AggiornaMappa()
        Avvia()
        Mappa()
        ' The handler is called directly. Only activity 30, confirmed and dated today, becomes a
        ' map job, and it also fills the activity list.
        frm.cmdAggMappa_Click(frm.cmdAggMappa, EventArgs.Empty)
        Assert.Equal({"30"}, frm.ceMaps.dttJobs.Rows.Cast(Of DataRow).Select(Function(r) r("xx_key").ToString).ToArray)
        Assert.Equal(1, CType(frm.liAttprevc.DataSource, DataTable).Rows.Count)
        NessunErrore()
    End Sub

    <Fact>
    Public Sub FiltroLeadDellaMappa()
        Avvia()
        ' The zoom's first row is lead 2, so the map's lead filter becomes an IN list with that
        ' one code.
        Rispondi(Of FRMZOOM)(Sub(z)
                                        z.grRighe.ClearSelection()
                                        z.grRighe.Rows(0).Selected = True
                                        z.cmdOk.PerformClick()
                                    End Sub)
        frm.cmdZoomLead_Click(frm.cmdZoomLead, EventArgs.Empty)
        Assert.Equal("le_codlead IN (2)", frm.strMapsWhereLeads)
    End Sub

    <Fact>
    Public Sub FiltroAttivitaDellaMappa()
        Avvia()
        Rispondi(Of FRMCSSATP)(Sub(d)
                                          d.ckStatusD.Checked = False
                                          d.cmdOk.PerformClick()
                                      End Sub)
        ' Clearing the D status box in the dialog must reach the logic object's filter.
        frm.cmdZoomAtt_Click(frm.cmdZoomAtt, EventArgs.Empty)
        Assert.False(frm.oCleGser.bSatpFiltroStatusD)
    End Sub

    <Fact>
    Public Sub PosizioneDeiTecnici()
        Avvia()
        Mappa()
        frm.tsGser.SelectedTabPage = frm.NtsTabPage3
        ' With both boxes on, the technicians shown are given as quoted logins, each followed by a
        ' comma.
        frm.ckTecVis.Checked = True
        frm.ckTecSel.Checked = True
        Assert.Equal("'admin',", frm.strLastMapsUsersShow)
    End Sub

    <Fact>
    Public Sub CaricoDeiTecniciNelGiorno()
        Avvia()
        Mappa()
        ' Moves the activity to tomorrow for operator 20. Typing that date must list admin with
        ' one activity and its 2,30 time.
        oBanco.Sql("UPDATE ATTPREVC SET ap_opinc = 20, ap_dataprev = ?", Date.Today.AddDays(1))
        Scrivi(frm.edTecDtAttiv, Date.Today.AddDays(1).ToShortDateString)
        Assert.Equal("admin: n.1, t.2,30", frm.liTecnici.Controls.OfType(Of ListBox).First.Items(0))
    End Sub

    <Fact>
    Public Sub ClicSullaMappaSelezionaLAttivita()
        Avvia()
        Mappa()
        ' Adds a second confirmed activity, 31, of call 8 for today. The job text names call 8 and
        ' activity 31, and the click must select 31 in the list.
        oBanco.Sql("INSERT INTO ATTPREVC (ap_codattp, ap_dataprev, ap_codlead, ap_codchia, ap_confermato) VALUES (31, ?, 2, 8, 'S')", Date.Today)
        frm.cmdAggMappa_Click(frm.cmdAggMappa, EventArgs.Empty)
        Dim ev As New NTSEventArgs("CLICK_SX", "Installazione *Chiamata: 8, attività 31*")
        frm.ceMaps_Job_Click(frm.ceMaps, ev)
        Assert.Equal(31, CInt(frm.liAttprevc.SelectedValue))
    End Sub

    <Fact>
    Public Sub ApriAttivitaDallaListaDellaMappa()
        Avvia()
        Mappa()
        frm.cmdAggMappa_Click(frm.cmdAggMappa, EventArgs.Empty)
        ' The first list entry is activity 30, so the open writes its call 7 and activity 30.
        frm.liAttprevc.SelectedIndex = 0
        Assert.Equal("RunChild SytaVan FRMCSGCHI APAP;000000000;000000007;000000030;",
                     Banco.Uscita(Sub() frm.cmdAttApri_Click(frm.cmdAttApri, EventArgs.Empty)).Trim)
    End Sub

#End Region

#Region "Regole su cui i lavori poggiano"

    <Fact>
    Public Sub SetStato_MostraSoloLaListaEIlMenuDelPulsanteEAbilitaRigaEFiltri()
        Avvia()
        Dim voci As String() = {"tlbVisLead", "tlbVisChiamate", "tlbVisChiamateAtt", "tlbVisAttprevc", "tlbVisAttconsc", "tlbVisOfferte"}
        ' The two call lists share tlbChiamata, so menus are compared by reference, not by index.
        Dim menu As Object() = {frm.tlbLead, frm.tlbChiamata, frm.tlbChiamata, frm.tlbAttprevc, frm.tlbAttconsc, frm.tlbOfferta}
        Dim griglie As Control() = {frm.grLead, frm.grChia, frm.grChi1, frm.grAttp, frm.grAttc, frm.grToff}
        For n As Integer = 0 To 5
            ' Each list button must show only its own grid and menu, and must enable row opening
            ' and filters.
            Clic(voci(n))
            For i As Integer = 0 To 5
                Assert.Equal(i = n, griglie(i).Visible)
                Assert.Equal(menu(i) Is menu(n), CBool(menu(i).Visible))
            Next
            Assert.True(frm.tlbApriRiga.Enabled And frm.tlbFiltri.Enabled)
        Next
        ' State 0 hides the panel and every grid, and disables the open, filter and customer
        ' commands.
        frm.SetStato(0)
        Assert.False(frm.pnGrid.Visible Or griglie.Any(Function(g) g.Visible))
        Assert.False(frm.tlbApriLead.Enabled Or frm.tlbApriChiamata.Enabled Or frm.tlbApriRiga.Enabled Or frm.tlbFiltri.Enabled Or frm.tlbDatiCliente.Enabled)
    End Sub

    <Fact>
    Public Sub ApriVisGriglia_MostraLaListaDelPulsantePremuto()
        Avvia()
        ' The button is pressed without its handler: ApriVisGriglia picks the list from the Down
        ' button alone.
        frm.tlbVisOfferte.Down = True
        frm.ApriVisGriglia()
        Assert.True(frm.grToff.Visible)
        Assert.Equal(1, Dati.Rows.Count)
    End Sub

    <Fact>
    Public Sub LeadAttivo_LaChiamataAttivaRestaSoloSeEDelLead()
        Avvia()
        Clic("tlbVisAttconsc")
        ' Active call 7 comes from the executed activity. Setting lead 1 keeps it, since the call
        ' belongs to that lead.
        Clic("tlbAttconscImposta")
        Clic("tlbVisLead")
        Clic("tlbLeadImposta")
        Assert.Equal("7", frm.edCodchia.Text)
        ' Once call 7 belongs to lead 2, setting lead 1 again clears the active call and resets
        ' its label.
        oBanco.Sql("UPDATE NNCHIAM SET op_codlead = 2 WHERE op_codchia = 7")
        Clic("tlbLeadImposta")
        Assert.Equal("", frm.edCodchia.Text)
        Assert.Equal("ID CHIAMATA", frm.lbChiamata.Text)
    End Sub

    <Fact>
    Public Sub OfferteAperte_SoloOfferteNonChiuseNonScaduteEIlFiltroDellUtenteResta()
        Avvia()
        ' A user's subject filter is set first, to prove that the open-offers check leaves it
        ' alone.
        frm.oCleGser.strSoffFiltroOggetto = "ricambi"
        ' An expired offer leaves the button disabled. A closed offer due today still leaves it
        ' disabled. Reopened and due today, it enables the button.
        oBanco.Sql("UPDATE TESTOFF SET td_datscad = ?", Date.Today.AddMonths(-2))
        Clic("tlbVisLead")
        Clic("tlbLeadImposta")
        Assert.False(frm.cmdOfferteAperte.Enabled)
        oBanco.Sql("UPDATE TESTOFF SET td_datscad = ?, td_chiuso = 'S'", Date.Today)
        Clic("tlbLeadImposta")
        Assert.False(frm.cmdOfferteAperte.Enabled)
        oBanco.Sql("UPDATE TESTOFF SET td_chiuso = 'N'")
        Clic("tlbLeadImposta")
        Assert.True(frm.cmdOfferteAperte.Enabled)
        Assert.Equal("ricambi", frm.oCleGser.strSoffFiltroOggetto)
        ' The check leaves the lead filter at 0 rather than storing the active lead there.
        Assert.Equal(0, frm.oCleGser.lSoffFiltroCodlead)
    End Sub

    <Fact>
    Public Sub NuovoDaRiga_ConUnAltroLeadAttivoAvvisaEUsaIlLeadAttivo()
        Avvia()
        ' Active lead 2 and call 8 come from the executed row. The offer row is lead 1, so the new
        ' offer warns and uses lead 2 and call 8.
        oBanco.Sql("UPDATE ATTCONSC SET ac_codlead = 2, ac_codchia = 8")
        Clic("tlbVisAttconsc")
        Clic("tlbAttconscImposta")
        Clic("tlbVisOfferte")
        Assert.Equal("RunChild BSCRGSOF CLSCRGSOF NUOV;000000000;000000002;000000000;000000000;000000008;000000000;", Lancio("tlbOffertaNuovaOfferta"))
        Assert.Contains(oBanco.Messaggi, Function(s) s.Contains("non è quello attualmente attivo"))
        ' The same from the list of calls, on call 7 of lead 1.
        Clic("tlbVisChiamate")
        ' The call list opens on call 7 of lead 1, and its new offer must likewise carry lead 2
        ' and call 8.
        Assert.Equal(7, NTSCInt(frm.grvChia.NTSGetCurrentDataRow("op_codchia")))
        Assert.Equal("RunChild BSCRGSOF CLSCRGSOF NUOV;000000000;000000002;000000000;000000000;000000008;000000000;", Lancio("tlbChiamataNuovaOfferta"))
    End Sub

    ' An activity without a lead shows its own call, not the call of the row set before it.
    <Fact>
    Public Sub RigaDiAttivitaSenzaLead_MostraLaSuaChiamata()
        Avvia()
        ' Activity 31 and executed activity 41 have lead 0 and call 8. Each row, once clicked and
        ' set, must show its own call in the label and the summary.
        oBanco.Sql("INSERT INTO ATTPREVC (ap_codattp, ap_dataprev, ap_oggetto, ap_codlead, ap_codtaco, ap_codchia, ap_confermato) VALUES (31, ?, 'Telefonata', 0, 1, 8, 'S')", Date.Today)
        oBanco.Sql("INSERT INTO ATTCONSC (ac_codattc, ac_codattp, ac_dataesec, ac_oggetto, ac_codlead, ac_codchia) VALUES (41, 31, ?, 'Telefonata', 0, 8)", New Date(2025, 3, 6))
        For Each strLista As String In {"Attprevc", "Attconsc"}
            Clic("tlbVis" & strLista)
            Dim gr As Control = If(strLista = "Attprevc", frm.grAttp, frm.grAttc)
            Dim grv As Object = If(strLista = "Attprevc", frm.grvAttp, frm.grvAttc)
            Assert.Equal(2, Dati.Rows.Count)
            For nRiga As Integer = 0 To 1
                ClicRiga(gr, nRiga)
                Clic("tlb" & strLista & "Imposta")
                ' The expected call is read from the current row after the click, so both rows are
                ' checked whatever their order.
                Dim strChiamata As String = NTSCStr(grv.NTSGetCurrentDataRow(If(strLista = "Attprevc", "ap_codchia", "ac_codchia")))
                Assert.Equal("ID CHIAMATA --> '" & strChiamata & "'", frm.lbChiamata.Text)
                Assert.Contains("Status: ", frm.edChiamata.Text)
            Next
        Next
        NessunErrore()
    End Sub

    ' The user's gestures reach the console's handlers through the controls: a click on the toolbar entry
    ' raises the item's ItemClick, a double-click on the grid raises the grid's MouseDoubleClick.
    <Fact>
    Public Sub Gesti_ClicSullaBarraEDoppioClicSullaGrigliaArrivanoAiGestori()
        Avvia()
        ' Through the real toolbar entry, the click must press the list button and load the two
        ' leads into the grid.
        Dim tsVoce As ToolStripItem = Voci(frm).First(Function(v) v.Text = frm.tlbVisLead.Caption)
        tsVoce.PerformClick()
        Assert.True(frm.tlbVisLead.Down)
        Dim dgvLead As DataGridView = frm.grLead.Controls.OfType(Of DataGridView).First
        Assert.Equal(2, dgvLead.Rows.Count)
        ' OnMouseDoubleClick is protected, so it is raised through reflection the way a real
        ' double click reaches the grid's handler.
        Dim miDoppio As Reflection.MethodInfo = GetType(DataGridView).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Assert.Equal("RunChild SytaVan FRMCRLEAD APRI;1", Banco.Uscita(Sub() miDoppio.Invoke(dgvLead, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})).Trim)
    End Sub

    ''' <summary>
    ''' Collects the items of every ToolStrip in the control tree, depth first. Only each strip's
    ''' own Items are taken, not the entries of its drop-down menus.
    ''' </summary>
    Private Shared Function Voci(ByVal ctl As Control) As IEnumerable(Of ToolStripItem)
        Dim lVoci As IEnumerable(Of ToolStripItem) = If(TypeOf ctl Is ToolStrip, CType(ctl, ToolStrip).Items.Cast(Of ToolStripItem), Enumerable.Empty(Of ToolStripItem))
        ' Recurses into every child control. A control that is not a ToolStrip adds no items of
        ' its own.
        Return lVoci.Concat(ctl.Controls.Cast(Of Control).SelectMany(Function(c) Voci(c)))
    End Function

#End Region

End Class
