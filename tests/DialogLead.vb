Imports SytaVan

''' <summary>
''' The older editors of a lead: FRMCSLEAD (obsolete: tells so and closes), FRMCSORGA (a contact of the
''' lead) and FRMCSACCL (the operator associated with the lead), opened as FRMCSLEAD opens them.
''' </summary>
Public Class DialogLead

#Region "FRMCSLEAD"
    <Fact>
    Public Sub Lead_ObsoletaSiChiudeSenzaScrivere()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            ' The snapshot is every LEADS row, columns joined with ";" and rows with "|"; the
            ' table must still match it after the editor closes.
            Dim strPrima As String = String.Join("|", b.Righe("SELECT * FROM LEADS").Rows.Cast(Of DataRow).Select(Function(dr) String.Join(";", dr.ItemArray)).ToArray)
            Dim f As FRMCSLEAD = Apri(Of FRMCSLEAD)(b)
            ' The obsolescence message must be the only one shown.
            Assert.Equal({"Obsoleta, chiamare BNCRLEAD"}, b.Messaggi.ToArray)
            Assert.False(f.Visible)
            Assert.Equal(strPrima, String.Join("|", b.Righe("SELECT * FROM LEADS").Rows.Cast(Of DataRow).Select(Function(dr) String.Join(";", dr.ItemArray)).ToArray))
            ' Nothing is written to ACTLOG either.
            Assert.Equal(0, b.Righe("SELECT * FROM ACTLOG").Rows.Count)
        End Using
    End Sub

    ' The country's description goes beside the country (the editor's fields, on the form as Init creates it).
    <Fact>
    Public Sub Lead_StatoConDescrizione()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            ' Built by hand with NTSNewFormModal, Init and InitEntity instead of Apri, which in
            ' the test above leaves the editor closed, so the country field can be exercised
            ' directly.
            Dim f As FRMCSLEAD = CType(b.frmGser.NTSNewFormModal("FRMCSLEAD"), FRMCSLEAD)
            f.Init(b.frmGser.oMenu, New CLE__CLDP, b.frmGser.DittaCorrente, Nothing)
            f.InitEntity(b.frmGser.oCleGser)
            f.edStato.Text = "ch"
            ' The Validated handler is called directly, and the lower-case code is expected to
            ' resolve to its country.
            f.edStato_Validated(f.edStato, EventArgs.Empty)
            Assert.Equal("Svizzera", f.lbDesstato.Text)
            Assert.Equal("", f.lbDescodling.Text)
            ' The form was created outside Apri, so the test disposes of it itself.
            f.Dispose()
        End Using
    End Sub
#End Region

#Region "FRMCSORGA"
    ' As FRMCSLEAD.GestioneOrganig opens it, on lead 1 (no account).
    Private Function ApriOrga(ByVal b As Banco, ByVal bNuovo As Boolean, Optional ByVal lProgr As Integer = 0) As FRMCSORGA
        ' The setup action gives the form what the editor would pass: new or existing, the
        ' progressive, lead 1, and zero account and destination.
        Return Apri(Of FRMCSORGA)(b, Sub(f)
                                         f.bOrgaNew = bNuovo
                                         f.lOrgaProgr = lProgr
                                         f.lOrgaCodlead = 1
                                         f.lOrgaConto = 0
                                         f.lOrgaCoddest = 0
                                     End Sub)
    End Function

    Private Function Contatto(ByVal b As Banco, ByVal lProgr As Integer) As DataRow
        ' Returns Nothing when the progressive has no row, which Orga_CancellaIlContatto relies on
        ' to prove the deletion.
        Dim dtt As DataTable = b.Righe("SELECT * FROM ORGANIG WHERE og_progr = ?", lProgr)
        Return If(dtt.Rows.Count = 0, Nothing, dtt.Rows(0))
    End Function

    <Fact>
    Public Sub Orga_ApreIlContatto()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSORGA = ApriOrga(b, False, 10)
            Assert.Equal("10", f.edProgr.Text)
            Assert.Equal("Bianchi", f.edDescont.Text)
            Assert.Equal("Anna", f.edDescont2.Text)
            Assert.Equal("TEC", f.edCodruaz.Text)
            Assert.Equal("035 111", f.edTelef.Text)
            Assert.Equal("ID LEAD --> '1' - Alfa Impianti", f.lbDescodlead.Text)
            Assert.Empty(b.Messaggi)
        End Using
    End Sub

    <Fact>
    Public Sub Orga_SalvaLeModifiche()
        Using b As New Banco
            Semina(b)
            ' Contact code 3 is put in TABCONT and bGesttabcont is turned on, so code 3 passes the
            ' contact-code check that refuses code 7 in Orga_Regole.
            b.Sql("INSERT INTO TABCONT (tb_codcont, tb_descont) VALUES (3, 'Bianchi')")
            b.Avvia()
            b.frmGser.oCleGser.bGesttabcont = True
            Dim f As FRMCSORGA = ApriOrga(b, False, 10)
            Scrivi(f.edTelef, "035 222")
            f.tlbSalva_ItemClick(Nothing, Nothing)
            Assert.Equal("035 222", NTSCStr(Contatto(b, 10)!og_telef))
            ' Only the telephone changes; the name stays, and exactly one 'M' row for organig is
            ' logged.
            Assert.Equal("Bianchi", NTSCStr(Contatto(b, 10)!og_descont))
            Assert.Equal(1, b.Righe("SELECT * FROM ACTLOG WHERE al_tabella = 'organig' AND al_tipo = 'M'").Rows.Count)
            ' Only the contact code changes, and the user leaves its field before saving.
            Scrivi(f.edCodcont, "3")
            Vai(f.edTelef)
            f.tlbSalva_ItemClick(Nothing, Nothing)
            Assert.Equal(3, NTSCInt(Contatto(b, 10)!og_codcont))
        End Using
    End Sub

    <Fact>
    Public Sub Orga_InserisceUnNuovoContatto()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSORGA = ApriOrga(b, True)
            ' A new contact gets progressive 11, one past the existing contact 10 of lead 1.
            Assert.Equal("11", f.edProgr.Text)
            Scrivi(f.edDescont, "Neri")
            Scrivi(f.edCodruaz, "TEC")
            f.tlbSalva_ItemClick(Nothing, Nothing)
            Dim dr As DataRow = Contatto(b, 11)
            Assert.Equal("Neri", NTSCStr(dr!og_descont))
            ' The new row is tied to lead 1 with og_tipork "L", and after saving bOrgaNew is
            ' False.
            Assert.Equal(1, NTSCInt(dr!og_codlead))
            Assert.Equal("L", NTSCStr(dr!og_tipork))
            Assert.False(f.bOrgaNew)
        End Using
    End Sub

    <Fact>
    Public Sub Orga_SalvaENuovo()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSORGA = ApriOrga(b, True)
            Scrivi(f.edDescont, "Neri")
            Scrivi(f.edCodruaz, "TEC")
            ' Salva e nuovo stores the row, then leaves the form in new mode on progressive 12
            ' with an empty name.
            f.tlbSalvaNuovo_ItemClick(Nothing, Nothing)
            Assert.Equal("Neri", NTSCStr(Contatto(b, 11)!og_descont))
            Assert.Equal("12", f.edProgr.Text)
            Assert.Equal("", f.edDescont.Text.Trim)
            Assert.True(f.bOrgaNew)
        End Using
    End Sub

    <Fact>
    Public Sub Orga_SalvaAllaChiusura()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSORGA = ApriOrga(b, False, 10)
            Scrivi(f.edEmail, "anna@alfa.it")
            ' Closing with unsaved changes asks to confirm; the change is then found saved and the
            ' progressive kept.
            f.Close()
            Assert.Contains("Confermare le modifiche apportate al Conatto prima di uscire?", b.Messaggi)
            Assert.Equal("anna@alfa.it", NTSCStr(Contatto(b, 10)!og_email))
            Assert.Equal(10, f.lOrgaProgr)
        End Using
    End Sub

    <Fact>
    Public Sub Orga_CancellaIlContatto()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSORGA = ApriOrga(b, False, 10)
            ' Delete removes the row, closes the form and logs exactly one 'A' row.
            f.tlbCancella_ItemClick(Nothing, Nothing)
            Assert.Null(Contatto(b, 10))
            Assert.False(f.Visible)
            Assert.Equal(1, b.Righe("SELECT * FROM ACTLOG WHERE al_tabella = 'organig' AND al_tipo = 'A'").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Orga_Ripristina()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            Dim f As FRMCSORGA = ApriOrga(b, False, 10)
            ' Ripristina reloads the field from the stored row, and the database keeps its value.
            Scrivi(f.edTelef, "000")
            f.tlbRipristina_ItemClick(Nothing, Nothing)
            Assert.Equal("035 111", f.edTelef.Text)
            Assert.Equal("035 111", NTSCStr(Contatto(b, 10)!og_telef))
        End Using
    End Sub

    <Fact>
    Public Sub Orga_Zoom()
        Using b As New Banco
            Semina(b)
            ' Destination 1 of account 1001 gives the destination zoom a row to choose after that
            ' account is picked.
            b.Sql("INSERT INTO DESTDIV VALUES (1001, 1, 'Magazzino')")
            b.Avvia()
            Dim f As FRMCSORGA = ApriOrga(b, False, 10)
            ' The zoom button of a field with a lookup table (F5 for the tool bar's zoom).
            Zoom(f.edConto, "1001")
            Assert.Equal("Cliente Alfa", f.lbDesconto.Text)
            Zoom(f.edCoddest, "1")
            Assert.Equal("Magazzino", f.lbDescoddest.Text)
            ' The tool bar's zoom on the town: CAP, town and province together.
            Vai(f.edCitta)
            Rispondi("FRMZOOM", Sub(z) Scegli(z, "C002"))
            f.tlbZoom_ItemClick(Nothing, Nothing)
            Verifica()
            Assert.Equal("25100", f.edCap.Text)
            Assert.Equal("Brescia", f.edCitta.Text)
            Assert.Equal("BS", f.edProv.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Orga_Regole()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            b.frmGser.oCleGser.bGesttabcont = True
            Dim f As FRMCSORGA = ApriOrga(b, False, 10)
            ' An unknown role is refused and the field returns to the stored "TEC".
            Scrivi(f.edCodruaz, "XXX")
            Assert.Contains("Ruolo aziendale inesistente", UltimoMessaggio(b))
            Assert.Equal("TEC", f.edCodruaz.Text)
            ' "CH" is accepted and described; "ZZ" is then refused.
            Scrivi(f.edStato, "CH")
            Assert.Equal("Svizzera", f.lbDesstato.Text)
            Scrivi(f.edStato, "ZZ")
            Assert.Contains("Stato inesistente", UltimoMessaggio(b))
            ' With bGesttabcont on, contact code 7 is refused.
            Scrivi(f.edCodcont, "7")
            Assert.Contains("Risorsa/contatto inesistente", UltimoMessaggio(b))
            ' An empty role is refused on save, and the stored row keeps "TEC".
            Scrivi(f.edCodruaz, "")
            f.tlbSalva_ItemClick(Nothing, Nothing)
            Assert.Contains("Indicare un ruolo aziendale valido", UltimoMessaggio(b))
            Assert.Equal("TEC", NTSCStr(Contatto(b, 10)!og_codruaz))
        End Using
    End Sub
#End Region

#Region "FRMCSACCL"
    ' As FRMCSLEAD's cmdAcclead opens it, on the lead in edCodlead.
    Private Sub ApriAccl(ByVal b As Banco, ByVal azione As Action(Of Object))
        ' Opens FRMCSLEAD by hand, as in Lead_StatoConDescrizione, sets lead 1 and presses
        ' cmdAcclead. The action is registered for FRMCSACCL beforehand and runs while that dialog
        ' is open. Then Verifica is called and the lead editor disposed.
        Dim l As FRMCSLEAD = CType(b.frmGser.NTSNewFormModal("FRMCSLEAD"), FRMCSLEAD)
        l.Init(b.frmGser.oMenu, New CLE__CLDP, b.frmGser.DittaCorrente, Nothing)
        l.InitEntity(b.frmGser.oCleGser)
        l.edCodlead.Text = "1"
        Rispondi("FRMCSACCL", azione)
        l.cmdAcclead_Click(Nothing, Nothing)
        Verifica()
        l.Dispose()
    End Sub

    ''' <summary>
    ''' Reads the operator number stored on lead 1; it is 1 until a confirmed change.
    ''' </summary>
    Private Function Opinc(ByVal b As Banco) As Integer
        Return NTSCInt(b.Righe("SELECT le_opinc FROM LEADS WHERE le_codlead = 1").Rows(0)(0))
    End Function

    <Fact>
    Public Sub Accl_MostraLOperatoreAssociato()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            ApriAccl(b, Sub(f)
                            ' The dialog opens on the login associated with lead 1, its
                            ' description and the lead's label.
                            Assert.Equal("mrossi", f.edAcclead.Text)
                            Assert.Equal("Mario Rossi", f.lbDesacclead.Text)
                            Assert.Equal("ID LEAD --> '1' - Alfa Impianti", f.lbDescodlead.Text)
                        End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Accl_OkAssociaLOperatore()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            ApriAccl(b, Sub(f)
                            ' Choosing another login through the zoom and confirming stores that
                            ' login's operator number, 2, in le_opinc.
                            Zoom(f.edAcclead, "lverdi")
                            Assert.Equal("Luca Verdi", f.lbDesacclead.Text)
                            f.cmdOk_Click(Nothing, Nothing)
                        End Sub)
            Assert.Equal(2, Opinc(b))
        End Using
    End Sub

    <Fact>
    Public Sub Accl_AnnullaLasciaLOperatore()
        Using b As New Banco
            Semina(b)
            b.Avvia()
            ApriAccl(b, Sub(f)
                            Scrivi(f.edAcclead, "lverdi")
                            ' Annulla leaves le_opinc at 1 even though a different login was
                            ' typed.
                            f.cmdAnnulla_Click(Nothing, Nothing)
                        End Sub)
            Assert.Equal(1, Opinc(b))
        End Using
    End Sub

    <Fact>
    Public Sub Accl_Regole()
        Using b As New Banco
            Semina(b)
            ' Adds a login whose OPERAT row carries 0, the case described below.
            b.Sql("INSERT INTO OPERAT VALUES ('ospite', 'Ospite', 0)")
            b.Avvia()
            ApriAccl(b, Sub(f)
                            ' A login that is no operator.
                            Scrivi(f.edAcclead, "nessuno")
                            Assert.Contains("Indicare un operatore associato valido", UltimoMessaggio(b))
                            Assert.Equal("mrossi", f.edAcclead.Text)
                            ' A login with no internal operator of its own.
                            Scrivi(f.edAcclead, "ospite")
                            f.cmdOk_Click(Nothing, Nothing)
                            Assert.True(f.Visible)
                        End Sub)
            Assert.Equal(1, Opinc(b))
        End Using
    End Sub
#End Region

End Class
