Imports SytaVan

''' <summary>
''' The five filter dialogs of the console (FRMCSSLEA, FRMCSSNNC, FRMCSSATP, FRMCSSATC, FRMCSSOFF): each job
''' through the dialog as the console creates it, then the rules that refuse a filter.
''' </summary>
Public Class DialogFiltri

#Region "Per tutti i filtri"
    ' OK writes the filter into the entity and the console's list follows it.
    <Theory>
    <InlineData("FRMCSSLEA", "tlbVisLead", "edZona", "2", "nSleaFiltroZona", "le_codlead", "2")>
    <InlineData("FRMCSSNNC", "tlbVisChiamate", "edCodlead", "2", "lSnncFiltroCodlead", "op_codchia", "2")>
    <InlineData("FRMCSSATP", "tlbVisAttprevc", "edCodchia", "2", "lSatpFiltroCodchia", "ap_codattp", "2")>
    <InlineData("FRMCSSATC", "tlbVisAttconsc", "edCodprob", "8", "lSatcFiltroCodprob", "ac_codattc", "1")>
    <InlineData("FRMCSSOFF", "tlbVisOfferte", "edCodoppo", "11", "lSoffFiltroCodoppo", "td_numord", "1")>
    Public Sub Ok_ScriveIlFiltroELaListaLoSegue(ByVal strDialogo As String, ByVal strVista As String, ByVal strCampo As String, ByVal strValore As String, ByVal strFiltro As String, ByVal strColonna As String, ByVal strAttesa As String)
        Using b As New Banco
            Semina(b)
            b.Avvia()
            b.Sql("UPDATE NNCHIAM SET op_codprob = 8 WHERE op_codchia = 1")
            FiltraLista(b, strVista, strDialogo, Sub(f)
                                                     Scrivi(CallByName(f, strCampo, CallType.Get), strValore)
                                                     f.cmdOk_Click(Nothing, Nothing)
                                                 End Sub)
            Assert.Equal(NTSCInt(strValore), NTSCInt(CallByName(b.frmGser.oCleGser, strFiltro, CallType.Get)))
            Assert.Equal(strAttesa, Lista(b, strColonna))
        End Using
    End Sub

    ' Cancel leaves the filter and the list as they were.
    <Theory>
    <InlineData("FRMCSSLEA", "tlbVisLead", "edZona", "nSleaFiltroZona", "bSleaAnnullato")>
    <InlineData("FRMCSSNNC", "tlbVisChiamate", "edCodlead", "lSnncFiltroCodlead", "bSnncAnnullato")>
    <InlineData("FRMCSSATP", "tlbVisAttprevc", "edCodlead", "lSatpFiltroCodlead", "bSatpAnnullato")>
    <InlineData("FRMCSSATC", "tlbVisAttconsc", "edCodlead", "lSatcFiltroCodlead", "bSatcAnnullato")>
    <InlineData("FRMCSSOFF", "tlbVisOfferte", "edCodlead", "lSoffFiltroCodlead", "bSoffAnnullato")>
    Public Sub Annulla_LasciaFiltroELista(ByVal strDialogo As String, ByVal strVista As String, ByVal strCampo As String, ByVal strFiltro As String, ByVal strAnnullato As String)
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Mostra(b, strVista)
            Dim strPrima As String = Lista(b, b.frmGser.dsDati.Tables("DATI").Columns(0).ColumnName)
            FiltraLista(b, strVista, strDialogo, Sub(f)
                                                     Scrivi(CallByName(f, strCampo, CallType.Get), "2")
                                                     f.cmdAnnulla_Click(Nothing, Nothing)
                                                 End Sub)
            Assert.True(CallByName(b.frmGser.oCleGser, strAnnullato, CallType.Get))
            Assert.Equal(0, NTSCInt(CallByName(b.frmGser.oCleGser, strFiltro, CallType.Get)))
            Assert.Equal(strPrima, Lista(b, b.frmGser.dsDati.Tables("DATI").Columns(0).ColumnName))
        End Using
    End Sub

    ' "Ottimistico" is remembered from one opening to the next.
    <Theory>
    <InlineData("FRMCSSLEA")>
    <InlineData("FRMCSSNNC")>
    <InlineData("FRMCSSATP")>
    <InlineData("FRMCSSATC")>
    <InlineData("FRMCSSOFF")>
    Public Sub Ottimistico_RicordatoTraUnaAperturaELAltra(ByVal strDialogo As String)
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As Object = ApriPerNome(b, strDialogo)
            f.ckOttimistico.Checked = True
            f.cmdAnnulla_Click(Nothing, Nothing)
            f = ApriPerNome(b, strDialogo)
            Assert.True(f.ckOttimistico.Checked)
        End Using
    End Sub

    Private Function ApriPerNome(ByVal b As Banco, ByVal strDialogo As String) As Object
        Select Case strDialogo
            Case "FRMCSSLEA" : Return Apri(Of FRMCSSLEA)(b)
            Case "FRMCSSNNC" : Return Apri(Of FRMCSSNNC)(b)
            Case "FRMCSSATP" : Return Apri(Of FRMCSSATP)(b)
            Case "FRMCSSATC" : Return Apri(Of FRMCSSATC)(b)
            Case Else : Return Apri(Of FRMCSSOFF)(b)
        End Select
    End Function
#End Region

#Region "FRMCSSLEA"
    <Fact>
    Public Sub Slea_ApreColFiltroCorrente()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            With b.frmGser.oCleGser
                .strSleaFiltroDescr1 = "Alfa"
                .nSleaFiltroZona = 1
                .bSleaFiltroStatusI = False
                .nSleaFiltroContattato = 1
            End With
            Dim f As FRMCSSLEA = Apri(Of FRMCSSLEA)(b)
            Assert.Equal("Alfa", f.edDescr1.Text)
            Assert.Equal("1", f.edZona.Text)
            Assert.False(f.ckStatusI.Checked)
            Assert.True(f.opContattatiN.Checked)
            Assert.True(b.frmGser.oCleGser.bSleaAnnullato)
        End Using
    End Sub

    <Fact>
    Public Sub Slea_CodiciConDescrizione()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSLEA = Apri(Of FRMCSSLEA)(b)
            Scrivi(f.edZona, "2")
            Scrivi(f.edCodpartn, "1001")
            Scrivi(f.edOpinc, "1")
            Assert.Equal("Sud", f.lbDeszona.Text)
            Assert.Equal("Cliente Alfa", f.lbDescodpartn.Text)
            Assert.Equal("Rossi Mario", f.lbDesopinc.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Slea_ZoomApreLaListaDiScelta()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSLEA = Apri(Of FRMCSSLEA)(b)
            Zoom(f.edAgente, "6")
            Zoom(f.edOpinc, "2")
            Zoom(f.edCodpartn, "1001")
            Assert.Equal("Agente Bianchi", f.lbDesagente.Text)
            Assert.Equal("Verdi Luca", f.lbDesopinc.Text)
            Assert.Equal("1001", f.edCodpartn.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Slea_SelezionaLeadsDallaLista()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            FiltraLista(b, "tlbVisLead", "FRMCSSLEA", Sub(f)
                                                          Rispondi("FRMZOOM", Sub(z) Scegli(z, "1", "3"))
                                                          f.cmdSelLeads_Click(Nothing, Nothing)
                                                      End Sub)
            Assert.Matches("^le_codlead IN \((1,3|3,1)\)$", b.frmGser.oCleGser.strWhereFxax)
            Assert.Equal("1,3", Lista(b, "le_codlead"))
        End Using
    End Sub

    <Fact>
    Public Sub Slea_Privacy()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSLEA = Apri(Of FRMCSSLEA)(b)
            Assert.False(f.cbPrivacy.Enabled)
            f.ckPrivacy.Checked = True
            Assert.True(f.cbPrivacy.Enabled)
            b.Sql("UPDATE LEADS SET le_privacy = 'N' WHERE le_codlead = 2")
            f.cbPrivacy.SelectedValue = "N"
            f.cmdOk_Click(Nothing, Nothing)
            Assert.True(b.frmGser.oCleGser.bSleaFiltroAbilPrivacy)
            Assert.Equal("N", b.frmGser.oCleGser.strSleaFiltroPrivacy)
        End Using
    End Sub

    <Fact>
    Public Sub Slea_AzzeraRiportaIFiltriAiValoriIniziali()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSLEA = Apri(Of FRMCSSLEA)(b)
            Scrivi(f.edZona, "2")
            f.edDescr1.Text = "Beta"
            f.ckStatusA.Checked = False
            f.cmdAzzera_Click(Nothing, Nothing)
            Assert.Equal("0", f.edZona.Text)
            Assert.Equal("", f.edDescr1.Text)
            Assert.True(f.ckStatusA.Checked)
            Assert.True(f.opContattatiE.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Slea_Regole()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSLEA = Apri(Of FRMCSSLEA)(b)
            ' Only an internal operator.
            Scrivi(f.edOpinc, "10")
            Assert.Contains("Operatore incaricato non valido", UltimoMessaggio(b))
            Assert.Equal("0", f.edOpinc.Text)
            ' At least one status.
            f.ckStatusA.Checked = False : f.ckStatusI.Checked = False : f.ckStatusP.Checked = False
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("Selezionare almeno uno status", UltimoMessaggio(b))
            ' An empty selection.
            f.ckStatusA.Checked = True
            f.edDescr1.Text = "Nessuno"
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("Non esistono Leads", UltimoMessaggio(b))
            Assert.True(f.Visible)
            Assert.True(b.frmGser.oCleGser.bSleaAnnullato)
        End Using
    End Sub
#End Region

#Region "FRMCSSNNC"
    <Fact>
    Public Sub Snnc_ApreColFiltroCorrente()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            With b.frmGser.oCleGser
                .lSnncFiltroCodlead = 1
                .bSnncFiltroStatusC = False
                .bSnncFiltroDatchiu = True
                .strSnncFiltroDatchiuIni = "01/12/2025"
                .strSnncFiltroDatchiuFin = "31/12/2025"
            End With
            Dim f As FRMCSSNNC = Apri(Of FRMCSSNNC)(b)
            Assert.Equal("1", f.edCodlead.Text)
            Assert.False(f.ckStatusC.Checked)
            Assert.True(f.ckDatchiu.Checked)
            Assert.Equal("01/12/2025", f.edDatchiuIni.Text)
            Assert.True(b.frmGser.oCleGser.bSnncAnnullato)
        End Using
    End Sub

    <Fact>
    Public Sub Snnc_CodiciConDescrizione()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSNNC = Apri(Of FRMCSSNNC)(b)
            Scrivi(f.edCodlead, "1")
            Scrivi(f.edCodart, "CALD01")
            Scrivi(f.edOpinc, "1")
            Scrivi(f.edOpresp, "2")
            Scrivi(f.edRespcl, "10")
            Assert.Equal("Alfa Impianti", f.lbDescodlead.Text)
            Assert.Equal("Caldaia 24kW", f.lbDescodart.Text)
            Assert.Equal("Rossi Mario", f.lbDesopinc.Text)
            Assert.Equal("Verdi Luca", f.lbDesopresp.Text)
            Assert.Equal("Bianchi Anna", f.lbDesrespcl.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Snnc_CommessaFinaleSegueLIniziale()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSNNC = Apri(Of FRMCSSNNC)(b)
            f.ckApcommS.Checked = True
            Scrivi(f.edCommecaIni, "100")
            Assert.Equal("100", f.edCommecaFin.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Snnc_AttivaEDisattivaChiusuraCommessaEsclusioni()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSNNC = Apri(Of FRMCSSNNC)(b)
            f.ckDatchiu.Checked = True
            Assert.True(f.lbDatchiuIni.Enabled And f.lbDatchiuFin.Enabled And f.edDatchiuIni.Enabled)
            Assert.Equal("01/01/1900", f.edDatchiuIni.Text)
            Assert.Equal("31/12/2099", f.edDatchiuFin.Text)
            f.ckDatchiu.Checked = False
            Assert.False(f.lbDatchiuIni.Enabled Or f.lbDatchiuFin.Enabled Or f.edDatchiuIni.Enabled)
            Assert.True(f.lbDatchiaIni.Enabled)
            Assert.Equal("", f.edDatchiuIni.Text)
            f.ckApcommS.Checked = False
            Assert.False(f.edCommecaIni.Enabled)
            Assert.Equal("999999999", f.edCommecaFin.Text)
            f.ckEsclTchi.Checked = True
            Assert.True(f.edEsclTchi1.Enabled)
            f.ckEsclTchi.Checked = False
            Assert.False(f.edEsclTchi1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Snnc_ZoomApreLaListaDiScelta()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSNNC = Apri(Of FRMCSSNNC)(b)
            Dim strTipi As String = ""
            Rispondi("FRMZOOM", Sub(z)
                                    Dim dgv As DataGridView = z.grRighe
                                    strTipi = String.Join(",", dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) NTSCStr(CType(r.DataBoundItem, DataRowView).Row("og_tipork"))).Distinct.ToArray)
                                    Scegli(z, "10")
                                End Sub)
            PremiZoom(f.edRespcl)
            Assert.Equal("L", strTipi)
            Assert.Equal("Bianchi Anna", f.lbDesrespcl.Text)
            Zoom(f.edOpresp, "2")
            Assert.Equal("Verdi Luca", f.lbDesopresp.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Snnc_AzzeraRiportaIFiltriAiValoriIniziali()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSNNC = Apri(Of FRMCSSNNC)(b)
            Scrivi(f.edCodlead, "1")
            f.ckPriorA.Checked = False
            f.ckDatchiu.Checked = True
            f.cmdAzzera_Click(Nothing, Nothing)
            Assert.Equal("0", f.edCodlead.Text)
            Assert.True(f.ckPriorA.Checked)
            Assert.False(f.ckDatchiu.Checked)
            Assert.Equal("9999", f.edCodtchiFin.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Snnc_Regole()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSNNC = Apri(Of FRMCSSNNC)(b)
            ' Operator types: internal for the technical manager, customer side for the lead's manager.
            Scrivi(f.edOpresp, "10")
            Assert.Contains("Operatore responsabile non valido", UltimoMessaggio(b))
            Scrivi(f.edRespcl, "1")
            Assert.Contains("Operatore responsabile del cliente non valido", UltimoMessaggio(b))
            ' Reversed ranges.
            f.edDatchiaIni.Text = "31/12/2025" : f.edDatchiaFin.Text = "01/12/2025"
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("data apertura chiamata iniziale", UltimoMessaggio(b))
            Assert.Equal("01/01/1900", f.edDatchiaIni.Text)
            f.edCodtchiIni.Text = "5" : f.edCodtchiFin.Text = "2"
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("tipo chiamata chiamata iniziale", UltimoMessaggio(b))
            f.ckDatchiu.Checked = True
            f.edDatchiuIni.Text = "31/12/2025" : f.edDatchiuFin.Text = "01/12/2025"
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("data chiusura chiamata iniziale", UltimoMessaggio(b))
            f.ckDatchiu.Checked = False
            f.ckApcommS.Checked = True
            f.edCommecaIni.Text = "200" : f.edCommecaFin.Text = "100"
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("commessa iniziale", UltimoMessaggio(b))
            ' S/N pairs that may not both be off.
            f.ckPriorA.Checked = False : f.ckPriorB.Checked = False : f.ckPriorN.Checked = False
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("Selezionare almeno un tipo priorità", UltimoMessaggio(b))
            f.cmdAzzera_Click(Nothing, Nothing)
            For Each strCoppia As String In {"Assegnato", "Rma", "Arrmat", "Restmat", "Apcomm"}
                CallByName(f, "ck" & strCoppia & "N", CallType.Get).Checked = False
                CallByName(f, "ck" & strCoppia & "S", CallType.Get).Checked = False
                f.cmdOk_Click(Nothing, Nothing)
                Assert.Contains("Selezionare almeno uno status di", UltimoMessaggio(b))
                f.cmdAzzera_Click(Nothing, Nothing)
            Next
            ' Excluded call types on, none given.
            f.ckEsclTchi.Checked = True
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("Indicare almeno un tipo chiamata da escludere", UltimoMessaggio(b))
            f.ckEsclTchi.Checked = False
            ' An empty selection.
            f.edOggetto.Text = "Nessuna"
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("Non esistono Chiamate", UltimoMessaggio(b))
            Assert.True(b.frmGser.oCleGser.bSnncAnnullato)
        End Using
    End Sub
#End Region

#Region "FRMCSSATP"
    <Fact>
    Public Sub Satp_ApreColFiltroCorrente()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            With b.frmGser.oCleGser
                .lSatpFiltroCodchia = 1
                .bSatpFiltroSelOpinc = True
                .lSatpFiltroOpinc = 2
                .strSatpAttprevcConfermato = "S"
            End With
            Dim f As FRMCSSATP = Apri(Of FRMCSSATP)(b)
            Assert.Equal("1", f.edCodchia.Text)
            Assert.True(f.ckOpinc.Checked)
            Assert.Equal("2", f.edOpinc.Text)
            Assert.Equal("S", f.cbConfermata.SelectedValue)
        End Using
    End Sub

    <Fact>
    Public Sub Satp_CodiciConDescrizione()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSATP = Apri(Of FRMCSSATP)(b)
            Scrivi(f.edCodchia, "1")
            Scrivi(f.edCodtaco, "1")
            Scrivi(f.edCodprob, "8")
            Scrivi(f.edOpresp, "1")
            Assert.Equal("Caldaia in blocco", f.lbDescodchia.Text)
            Assert.Equal("Intervento", f.lbDescodtaco.Text)
            Assert.Equal("Rumore", f.lbDescodprob.Text)
            Assert.Equal("Rossi Mario", f.lbDesopresp.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Satp_OperatoreEDataPrevista()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSATP = Apri(Of FRMCSSATP)(b)
            f.ckOpinc.Checked = True
            Assert.True(f.edOpinc.Enabled)
            Scrivi(f.edOpinc, "2")
            f.ckOpinc.Checked = False
            Assert.Equal("0", f.edOpinc.Text)
            Assert.False(f.edOpinc.Enabled)
            f.ckDataprev.Checked = True
            Assert.Equal("01/01/1900", f.edDataprevIni.Text)
            f.ckSchedulateS.Checked = False
            Assert.False(f.ckDataprev.Checked Or f.ckDataprev.Enabled Or f.edDataprevIni.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Satp_ZoomApreLaListaDiScelta()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSATP = Apri(Of FRMCSSATP)(b)
            f.ckOpinc.Checked = True
            Zoom(f.edOpinc, "2")
            Zoom(f.edZona, "2")
            Assert.Equal("Verdi Luca", f.lbDesopinc.Text)
            Assert.Equal("Sud", f.lbDeszona.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Satp_AzzeraRiportaIFiltriAiValoriIniziali()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSATP = Apri(Of FRMCSSATP)(b)
            Scrivi(f.edCodlead, "1")
            f.ckFlevasS.Checked = False
            f.cbConfermata.SelectedValue = "N"
            f.cmdAzzera_Click(Nothing, Nothing)
            Assert.Equal("0", f.edCodlead.Text)
            Assert.True(f.ckFlevasS.Checked)
            Assert.Equal("E", f.cbConfermata.SelectedValue)
        End Using
    End Sub

    <Fact>
    Public Sub Satp_Regole()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSATP = Apri(Of FRMCSSATP)(b)
            f.ckOpinc.Checked = True
            Scrivi(f.edOpinc, "10")
            Assert.Contains("non valido", UltimoMessaggio(b))
            f.ckDataprev.Checked = True
            f.edDataprevIni.Text = "31/12/2025" : f.edDataprevFin.Text = "01/12/2025"
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("data prevista esecuzione iniziale", UltimoMessaggio(b))
            f.ckSchedulateN.Checked = False : f.ckSchedulateS.Checked = False
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("status di schedulazione", UltimoMessaggio(b))
            f.cmdAzzera_Click(Nothing, Nothing)
            f.ckFlevasC.Checked = False : f.ckFlevasS.Checked = False
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("status di chiusura", UltimoMessaggio(b))
            f.cmdAzzera_Click(Nothing, Nothing)
            For Each ck As NTSCheckBox In {f.ckStatusD, f.ckStatusA, f.ckStatusE, f.ckStatusH, f.ckStatusI, f.ckStatusO, f.ckStatusS, f.ckStatusQ, f.ckStatusR, f.ckStatusC, f.ckStatusZ, f.ckStatusB}
                ck.Checked = False
            Next
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("status chiamata", UltimoMessaggio(b))
            f.cmdAzzera_Click(Nothing, Nothing)
            f.edOggetto.Text = "Nessuna"
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("Non esistono Attività da svolgere", UltimoMessaggio(b))
            Assert.True(b.frmGser.oCleGser.bSatpAnnullato)
        End Using
    End Sub
#End Region

#Region "FRMCSSATC"
    <Fact>
    Public Sub Satc_ApreColFiltroCorrente()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            With b.frmGser.oCleGser
                .lSatcFiltroCodattp = 1
                .bSatcFiltroFatturatoS = False
                .bSatcFiltroDataesec = True
                .strSatcFiltroDataesecIni = "01/12/2025"
            End With
            Dim f As FRMCSSATC = Apri(Of FRMCSSATC)(b)
            Assert.Equal("1", f.edCodattp.Text)
            Assert.False(f.ckFatturatoS.Checked)
            Assert.True(f.ckDataesec.Checked)
            Assert.Equal("01/12/2025", f.edDataesecIni.Text)
            Assert.Equal("Sì", f.ckFatturatoS.Properties.Caption)
            Assert.Equal("No", f.ckFatturatoN.Properties.Caption)
        End Using
    End Sub

    <Fact>
    Public Sub Satc_CodiciConDescrizione()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSATC = Apri(Of FRMCSSATC)(b)
            Scrivi(f.edCodattp, "1")
            Scrivi(f.edCodprob, "8")
            Scrivi(f.edOpinc, "2")
            Assert.Equal("Sopralluogo", f.lbDescodattp.Text)
            Assert.Equal("Rumore", f.lbDescodprob.Text)
            Assert.Equal("Verdi Luca", f.lbDesopinc.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Satc_DataEsecuzione()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSATC = Apri(Of FRMCSSATC)(b)
            f.ckDataesec.Checked = True
            Assert.True(f.edDataesecIni.Enabled)
            Assert.Equal("31/12/2099", f.edDataesecFin.Text)
            f.ckDataesec.Checked = False
            Assert.False(f.edDataesecIni.Enabled)
            Assert.Equal("", f.edDataesecIni.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Satc_ZoomApreLaListaDiScelta()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSATC = Apri(Of FRMCSSATC)(b)
            Zoom(f.edOpinc, "1")
            Zoom(f.edCodprob, "8")
            Assert.Equal("Rossi Mario", f.lbDesopinc.Text)
            Assert.Equal("Rumore", f.lbDescodprob.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Satc_AzzeraRiportaIFiltriAiValoriIniziali()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSATC = Apri(Of FRMCSSATC)(b)
            Scrivi(f.edCodprob, "8")
            f.ckSalconS.Checked = False
            f.ckDataesec.Checked = True
            f.cmdAzzera_Click(Nothing, Nothing)
            Assert.Equal("0", f.edCodprob.Text)
            Assert.True(f.ckSalconS.Checked)
            Assert.False(f.ckDataesec.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Satc_Regole()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSATC = Apri(Of FRMCSSATC)(b)
            Scrivi(f.edOpinc, "10")
            Assert.Contains("non valido", UltimoMessaggio(b))
            f.ckDataesec.Checked = True
            f.edDataesecIni.Text = "31/12/2025" : f.edDataesecFin.Text = "01/12/2025"
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("iniziale", UltimoMessaggio(b))
            f.cmdAzzera_Click(Nothing, Nothing)
            f.ckSalconC.Checked = False : f.ckSalconS.Checked = False
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("status di evasione riga", UltimoMessaggio(b))
            f.cmdAzzera_Click(Nothing, Nothing)
            f.ckFatturatoN.Checked = False : f.ckFatturatoS.Checked = False
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("status di fatturato", UltimoMessaggio(b))
            f.cmdAzzera_Click(Nothing, Nothing)
            f.edOggetto.Text = "Nessuna"
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("Non esistono Attività eseguite", UltimoMessaggio(b))
            Assert.True(b.frmGser.oCleGser.bSatcAnnullato)
        End Using
    End Sub
#End Region

#Region "FRMCSSOFF"
    <Fact>
    Public Sub Soff_ApreColFiltroCorrente()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            With b.frmGser.oCleGser
                .lSoffFiltroCodlead = 1
                .nSoffFiltroCodcamp = 21
                .bSoffFiltroChiusoS = False
            End With
            Dim f As FRMCSSOFF = Apri(Of FRMCSSOFF)(b)
            Assert.Equal("1", f.edCodlead.Text)
            Assert.Equal("21", f.edCodcamp.Text)
            Assert.False(f.ckChiusoS.Checked)
            Assert.True(f.edOpinc.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Soff_CodiciConDescrizione()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSOFF = Apri(Of FRMCSSOFF)(b)
            Scrivi(f.edCodlead, "2")
            Scrivi(f.edCodoppo, "11")
            Scrivi(f.edCodagen, "5")
            Scrivi(f.edCodcamp, "21")
            Scrivi(f.edOpinc, "1")
            Assert.Equal("Beta Servizi", f.lbDescodlead.Text)
            Assert.Equal("Rinnovo impianto", f.lbDescodoppo.Text)
            Assert.Equal("Agente Rossi", f.lbDescodagen.Text)
            Assert.Equal("Campagna estate", f.lbDescodcamp.Text)
            Assert.Equal("Rossi Mario", f.lbDesopinc.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Soff_ZoomApreLaListaDiScelta()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSOFF = Apri(Of FRMCSSOFF)(b)
            Zoom(f.edOpinc, "2")
            Zoom(f.edCodoppo, "11")
            Assert.Equal("Verdi Luca", f.lbDesopinc.Text)
            Assert.Equal("Rinnovo impianto", f.lbDescodoppo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Soff_AzzeraRiportaIFiltriAiValoriIniziali()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSOFF = Apri(Of FRMCSSOFF)(b)
            Scrivi(f.edCodoppo, "11")
            f.ckAnnullS.Checked = False
            f.cmdAzzera_Click(Nothing, Nothing)
            Assert.Equal("0", f.edCodoppo.Text)
            Assert.True(f.ckAnnullS.Checked)
            Assert.Equal("01/01/1900", f.edDatordIni.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Soff_OperatoreBloccatoPerChiVedeSoloISuoi()
        Using b As New Banco
            Semina(b)
            b.Sql("INSERT INTO CRMOP (cop_opnome, cop_accvis) VALUES ('mrossi', 'P')")
            b.Avvia("mrossi")
            b.frmGser.oCleGser.lSoffFiltroOpinc = 1
            Dim f As FRMCSSOFF = Apri(Of FRMCSSOFF)(b)
            Assert.Equal("1", f.edOpinc.Text)
            Assert.False(f.edOpinc.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Soff_Regole()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSSOFF = Apri(Of FRMCSSOFF)(b)
            Scrivi(f.edOpinc, "10")
            Assert.Contains("non valido", UltimoMessaggio(b))
            f.edDatordIni.Text = "31/12/2025" : f.edDatordFin.Text = "01/12/2025"
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("data offerta iniziale", UltimoMessaggio(b))
            f.edDatscadIni.Text = "31/12/2025" : f.edDatscadFin.Text = "01/12/2025"
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("data scadenza iniziale", UltimoMessaggio(b))
            For Each strCoppia As String In {"Flevas", "Confermato", "Rilaciato", "Flstam", "Abband", "Annull", "Chiuso"}
                CallByName(f, "ck" & strCoppia & "N", CallType.Get).Checked = False
                CallByName(f, "ck" & strCoppia & "S", CallType.Get).Checked = False
                f.cmdOk_Click(Nothing, Nothing)
                Assert.Contains("Selezionare almeno uno status di", UltimoMessaggio(b))
                f.cmdAzzera_Click(Nothing, Nothing)
            Next
            f.edOggetto.Text = "Nessuna"
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("Non esistono Offerte", UltimoMessaggio(b))
            Assert.True(b.frmGser.oCleGser.bSoffAnnullato)
        End Using
    End Sub
#End Region

End Class
