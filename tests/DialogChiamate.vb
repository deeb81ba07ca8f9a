Imports SytaVan

''' <summary>
''' The dialogs the console opens on a call and on a planned activity: FRMCSCHIC (close the call) and
''' FRMCSPIAN (plan the activity).
''' </summary>
Public Class DialogChiamate

#Region "FRMCSCHIC"
    ''' <summary>
    ''' The remembered causal code "1" is saved under BSCSCHIC/RECENT before the dialog opens. The
    ''' dialog then starts with that code and its description, today's closing date and status C.
    ''' bChicAnnullato is already true while the dialog is open and nothing is confirmed yet.
    ''' </summary>
    <Fact>
    Public Sub Chic_ApreConLaCausaleRicordata()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            b.frmGser.oMenu.SaveSettingBus("BSCSCHIC", "RECENT", ".", "Codmsos", "1", " ", "NS.", "...", "...")
            Dim f As FRMCSCHIC = Apri(Of FRMCSCHIC)(b)
            Assert.Equal("1", f.edCodmsos.Text)
            Assert.Equal("Risolto", f.lbDescodmsos.Text)
            Assert.Equal(Date.Today, NTSCDate(f.edDatchiu.Text))
            Assert.True(f.opStatusC.Checked)
            Assert.Equal("Chiuso con successo", f.opStatusC.Properties.Caption)
            Assert.True(b.frmGser.oCleGser.bChicAnnullato)
        End Using
    End Sub

    <Fact>
    Public Sub Chic_CausaleConDescrizione()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSCHIC = Apri(Of FRMCSCHIC)(b)
            ' The zoom fills code 2 and its description. The code "9" is then rejected with a
            ' message, and the field goes back to the last valid code, "2", instead of keeping the
            ' invalid entry.
            Zoom(f.edCodmsos, "2")
            Assert.Equal("Non riparabile", f.lbDescodmsos.Text)
            Scrivi(f.edCodmsos, "9")
            Assert.Contains("Codice causale chiusura inesistente", UltimoMessaggio(b))
            Assert.Equal("2", f.edCodmsos.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Chic_ChiudeLaChiamata()
        Using b As New Banco
            Semina(b)
            ' Call 1's ATTPREVC rows get ap_flevas = 'S' before start-up. Both tests that reach
            ' the dialog through the close command seed this.
            b.Sql("UPDATE ATTPREVC SET ap_flevas = 'S' WHERE ap_codchia = 1")
            b.Avvia()
            Mostra(b, "tlbVisChiamate")
            ' The handler for the modal FRMCSCHIC is registered before the toolbar command that
            ' opens it. Verifica runs after the command returns.
            Rispondi("FRMCSCHIC", Sub(f)
                                      f.opStatusZ.Checked = True
                                      Scrivi(f.edCodmsos, "2")
                                      ' "10,30" is typed with a comma and is read back from
                                      ' op_orachiu as 10.5. The planning dialog stores the same
                                      ' text as 10.3.
                                      Scrivi(f.edOrachiu, "10,30")
                                      f.cmdOk_Click(Nothing, Nothing)
                                  End Sub)
            b.frmGser.tlbChiamataChiudi_ItemClick(Nothing, Nothing)
            Verifica()
            Dim dr As DataRow = b.Righe("SELECT * FROM NNCHIAM WHERE op_codchia = 1").Rows(0)
            Assert.Equal("Z", NTSCStr(dr!op_status))
            Assert.Equal(2, NTSCInt(dr!op_codmsos))
            Assert.Equal(Date.Today, NTSCDate(dr!op_datchiu).Date)
            Assert.Equal(10.5D, NTSCDec(dr!op_orachiu))
            ' A confirmed close stores the chosen code 2 as the new remembered causal code. It is
            ' read back with a default of "0", so an unsaved setting would fail the check.
            Assert.Equal("2", b.frmGser.oMenu.GetSettingBus("BSCSCHIC", "RECENT", ".", "Codmsos", "0", " ", "0"))
        End Using
    End Sub

    <Fact>
    Public Sub Chic_AnnullaLasciaLaChiamataAperta()
        Using b As New Banco
            Semina(b)
            b.Sql("UPDATE ATTPREVC SET ap_flevas = 'S' WHERE ap_codchia = 1")
            b.Avvia()
            Mostra(b, "tlbVisChiamate")
            Rispondi("FRMCSCHIC", Sub(f)
                                      Scrivi(f.edCodmsos, "1")
                                      ' Cancelling after picking code 1 leaves the flag true and
                                      ' the call in status "A". It also records no closing data.
                                      f.cmdAnnulla_Click(Nothing, Nothing)
                                  End Sub)
            b.frmGser.tlbChiamataChiudi_ItemClick(Nothing, Nothing)
            Verifica()
            Assert.True(b.frmGser.oCleGser.bChicAnnullato)
            Assert.Equal("A", NTSCStr(b.Righe("SELECT op_status FROM NNCHIAM WHERE op_codchia = 1").Rows(0)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub Chic_CausaleObbligatoria()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSCHIC = Apri(Of FRMCSCHIC)(b)
            ' OK with no causal code shows a message and keeps the dialog visible. The cancelled
            ' flag stays true.
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("Indicare una causale chiusura valida", UltimoMessaggio(b))
            Assert.True(f.Visible)
            Assert.True(b.frmGser.oCleGser.bChicAnnullato)
        End Using
    End Sub
#End Region

#Region "FRMCSPIAN"
    ' As the console opens it: the entity is handed over before Init, which listens to it.
    Private Function ApriPian(ByVal b As Banco, ByVal nCodattp As Integer) As FRMCSPIAN
        Dim f As FRMCSPIAN = CType(b.frmGser.NTSNewFormModal("FRMCSPIAN"), FRMCSPIAN)
        f.oCleGser = b.frmGser.oCleGser
        ' Init comes before nCodattp is set, and nCodattp is set before Show. The tests find the
        ' activity's fields filled once Show and DoEvents have run.
        f.Init(b.frmGser.oMenu, Nothing, b.frmGser.DittaCorrente, Nothing)
        f.nCodattp = nCodattp
        f.Show()
        ' DoEvents lets the window messages queued by Show run before the test reads the controls.
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub Pian_ApreLAttivita()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSPIAN = ApriPian(b, 1)
            ' Activity 1's seeded values read back in hours.minutes. 9.3 is a start time of 9:30
            ' and 1.3 is a duration of 1 hour 30.
            Assert.Equal("1", f.edOpinc.Text)
            Assert.Equal("Rossi Mario", f.lbDesopinc.Text)
            Assert.Equal(New Date(2025, 12, 16), NTSCDate(f.edDataprev.Text))
            Assert.Equal(9.3D, NTSCDec(f.edOraprev.Text))
            Assert.Equal(1.3D, NTSCDec(f.edDurata.Text))
        End Using
    End Sub

    <Fact>
    Public Sub Pian_OperatoreDalCalendario()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSPIAN = ApriPian(b, 1)
            Rispondi("FRMZOOM", Sub(z) Scegli(z, "2"))
            ' The calendar zoom sets operator 2, its name and a new planned date of 17 December,
            ' one day after the stored one. Picking from the calendar therefore moves the date as
            ' well as the operator.
            f.cmdZoomOpinc_Click(Nothing, Nothing)
            Verifica()
            Assert.Equal("2", f.edOpinc.Text)
            Assert.Equal("Verdi Luca", f.lbDesopinc.Text)
            Assert.Equal(New Date(2025, 12, 17), NTSCDate(f.edDataprev.Text))
        End Using
    End Sub

    <Fact>
    Public Sub Pian_ZoomOperatore()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSPIAN = ApriPian(b, 1)
            ' The plain zoom on a secondary operator field only fills code and description. The
            ' planned date is not checked here.
            Zoom(f.edOpinc3, "2")
            Assert.Equal("2", f.edOpinc3.Text)
            Assert.Equal("Verdi Luca", f.lbDesopinc3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Pian_SalvaLaPianificazione()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Mostra(b, "tlbVisAttprevc")
            Rispondi("FRMCSPIAN", Sub(f)
                                      ' Only the first secondary operator is typed. ap_opinc keeps
                                      ' its stored 1, which the assertion below confirms.
                                      Scrivi(f.edOpinc1, "2")
                                      Scrivi(f.edOraprev, "10,30")
                                      Scrivi(f.edDurata, "2,15")
                                      f.ckConfermato.Checked = True
                                      f.edNote.Text = "Portare ricambi"
                                      f.cmdOk_Click(Nothing, Nothing)
                                  End Sub)
            b.frmGser.tlbAttprevcPianifica_ItemClick(Nothing, Nothing)
            Verifica()
            Dim dr As DataRow = b.Righe("SELECT * FROM ATTPREVC WHERE ap_codattp = 1").Rows(0)
            Assert.Equal(1, NTSCInt(dr!ap_opinc))
            Assert.Equal(2, NTSCInt(dr!ap_opinc1))
            ' The time "10,30" is stored as 10.3, meaning 10:30. The confirm tick is stored as
            ' 'S'.
            Assert.Equal(10.3D, NTSCDec(dr!ap_oraprev))
            Assert.Equal("S", NTSCStr(dr!ap_confermato))
            Assert.Equal("Portare ricambi", NTSCStr(dr!ap_note))
            ' The duration "2,15" is not read from ATTPREVC. It is stored as apd_quant 2.15 in the
            ' ATTPREVCD row of the same activity.
            Assert.Equal(2.15D, NTSCDec(b.Righe("SELECT apd_quant FROM ATTPREVCD WHERE apd_codattp = 1").Rows(0)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub Pian_AnnullaNonSalva()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSPIAN = ApriPian(b, 1)
            Scrivi(f.edOpinc1, "2")
            ' Here the button's click is raised through PerformClick instead of calling the
            ' handler directly. This shows that cancel hides the form with bOk false and leaves
            ' ap_opinc1 at 0 in the table.
            f.cmdAnnulla.PerformClick()
            Assert.False(f.Visible)
            Assert.False(f.bOk)
            Assert.Equal(0, NTSCInt(b.Righe("SELECT ap_opinc1 FROM ATTPREVC WHERE ap_codattp = 1").Rows(0)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub Pian_Regole()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSPIAN = ApriPian(b, 2)
            ' Times and durations in hours.minutes.
            Scrivi(f.edOraprev, "25")
            ' 25 is outside the hours range. A message is shown, and the field does not keep 25.
            Assert.Contains("Ora inizio attività", UltimoMessaggio(b))
            Assert.NotEqual(25D, NTSCDec(f.edOraprev.Text))
            Scrivi(f.edOraprev, "10,75")
            ' In "10,75" the minutes part is 75, outside 0–59, so it is rejected. "1,80" fails the
            ' same way for the duration.
            Assert.Contains("tra 0 e 59", UltimoMessaggio(b))
            Scrivi(f.edDurata, "1,80")
            Assert.Contains("'Durata'", UltimoMessaggio(b))
            ' Operators.
            Scrivi(f.edOpinc4, "99")
            Assert.Contains("inesistente", UltimoMessaggio(b))
            ' An operator code that does not exist, such as 99, is reset to "0" after its message.
            Assert.Equal("0", f.edOpinc4.Text)
            Scrivi(f.edOpinc, "0")
            f.ckConfermato.Checked = True
            ' With no main operator and the activity confirmed, OK is refused with a message
            ' asking for the operator.
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("deve essere indicato l'operatore", UltimoMessaggio(b))
            f.ckConfermato.Checked = False
            Scrivi(f.edOpinc1, "1")
            ' With confirm off and only a secondary operator, the main operator is still required.
            f.cmdOk_Click(Nothing, Nothing)
            Assert.Contains("l'operatore principale è obbligatorio", UltimoMessaggio(b))
            Scrivi(f.edOpinc, "1")
            f.cmdOk_Click(Nothing, Nothing)
            ' Main and first secondary both set to 1 is refused as a duplicate. None of the
            ' refused attempts saved, so ap_opinc for activity 2 is still 2.
            Assert.Contains("stesso operatore più volte", UltimoMessaggio(b))
            Assert.False(f.bOk)
            Assert.Equal(2, NTSCInt(b.Righe("SELECT ap_opinc FROM ATTPREVC WHERE ap_codattp = 2").Rows(0)(0)))
        End Using
    End Sub
#End Region

End Class
