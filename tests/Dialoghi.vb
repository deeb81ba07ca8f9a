Imports SytaVan

''' <summary>
''' The dialogs as the console (or FRMCSLEAD) creates them, the user's gestures on their fields, and the
''' rows the dialog tests work on.
''' </summary>
Public Module Dialoghi

    ''' <summary>Lookup rows, operators (1, 2 internal; 10 a contact of lead 1), leads, calls, activities and offers.</summary>
    Public Sub Semina(ByVal b As Banco)
        b.Sql("INSERT INTO TABZONE VALUES (1, 'Nord'), (2, 'Sud')")
        b.Sql("INSERT INTO TABCAGE VALUES (5, 'Agente Rossi'), (6, 'Agente Bianchi')")
        b.Sql("INSERT INTO TABMSOS VALUES (1, 'Risolto'), (2, 'Non riparabile')")
        b.Sql("INSERT INTO TABPROB VALUES (8, 'Rumore')")
        b.Sql("INSERT INTO TABCAMP VALUES (21, 'Campagna estate')")
        b.Sql("INSERT INTO OPPORTUN VALUES (11, 'Rinnovo impianto')")
        b.Sql("INSERT INTO TABSTAT VALUES ('CH', 'Svizzera')")
        b.Sql("INSERT INTO TABRUAZ VALUES ('TEC', 'Tecnico')")
        b.Sql("INSERT INTO TABTACO (tb_codtaco, tb_destaco) VALUES (1, 'Intervento')")
        b.Sql("INSERT INTO ARTICO VALUES ('CALD01', 'Caldaia 24kW')")
        b.Sql("INSERT INTO ANAGRA VALUES (1001, 'Cliente Alfa', 'C'), (2001, 'Fornitore Beta', 'F')")
        b.Sql("INSERT INTO COMUNI VALUES ('C002', 'Brescia', '25100', 'BS')")
        b.Sql("INSERT INTO OPERAT VALUES ('mrossi', 'Mario Rossi', 5), ('lverdi', 'Luca Verdi', 6)")
        ' The console's user is a CRM administrator who sees every operator's offers.
        b.Sql("INSERT INTO CRMOP (cop_opnome, cop_amm, cop_accvis) VALUES ('admin', 'S', 'T')")
        b.Sql("INSERT INTO ORGANIG (og_progr, og_tipork, og_descont, og_descont2, og_coperat) VALUES (1, 'I', 'Rossi', 'Mario', 'mrossi'), (2, 'I', 'Verdi', 'Luca', 'lverdi')")
        b.Sql("INSERT INTO ORGANIG (og_progr, og_tipork, og_codlead, og_descont, og_descont2, og_codruaz, og_telef, og_dtiniz, og_dtfine) VALUES (10, 'L', 1, 'Bianchi', 'Anna', 'TEC', '035 111', ?, ?)", New Date(1900, 1, 1), New Date(2099, 12, 31))
        b.Sql("INSERT INTO LEADS (le_codlead, le_descr1, le_zona, le_agente, le_status, le_opinc) VALUES (1, 'Alfa Impianti', 1, 5, 'A', 1), (2, 'Beta Servizi', 2, 6, 'P', 2), (3, 'Gamma Spa', 1, 5, 'I', 0)")
        b.Sql("INSERT INTO NNCHIAM (op_codchia, op_datchia, op_codlead, op_oggetto, op_codtchi, op_opinc, op_opresp, op_respcl, op_status, op_commeca, op_apcomm) VALUES " &
              "(1, ?, 1, 'Caldaia in blocco', 1, 1, 1, 10, 'A', 0, 'N'), (2, ?, 2, 'Manutenzione', 2, 2, 2, 0, 'A', 100, 'S')", New Date(2025, 12, 1), New Date(2025, 12, 5))
        b.Sql("INSERT INTO ATTPREVC (ap_codattp, ap_dataprev, ap_oraprev, ap_oggetto, ap_codlead, ap_codtaco, ap_codchia, ap_flevas, ap_opinc) VALUES " &
              "(1, ?, 9.3, 'Sopralluogo', 1, 1, 1, 'C', 1), (2, ?, 14, 'Controllo', 2, 1, 2, 'C', 2)", New Date(2025, 12, 16), New Date(2025, 12, 18))
        b.Sql("INSERT INTO ATTPREVCD (apd_codattp, apd_riga, apd_quant) VALUES (1, 1, 1.3), (2, 1, 2)")
        b.Sql("INSERT INTO ATTCONSC (ac_codattc, ac_codattp, ac_dataesec, ac_oggetto, ac_codlead, ac_codtaco, ac_codchia, ac_opinc, ac_salcon, ac_fatturato) VALUES " &
              "(1, 1, ?, 'Diagnosi', 1, 1, 1, 1, 'C', 'N'), (2, 0, ?, 'Telefonata', 2, 1, 2, 2, 'S', 'S')", New Date(2025, 12, 2), New Date(2025, 12, 6))
        b.Sql("INSERT INTO TESTOFF (td_anno, td_numord, td_datord, td_datscad, td_codlead, td_codoppo, td_codcamp, td_oggetto, td_opinc, td_codagen) VALUES " &
              "(2025, 1, ?, ?, 1, 11, 21, 'Offerta caldaia', 1, 5), (2025, 2, ?, ?, 2, 0, 0, 'Offerta manutenzione', 2, 6)",
              New Date(2025, 12, 3), New Date(2026, 1, 3), New Date(2025, 12, 7), New Date(2026, 1, 7))
        b.Sql("INSERT INTO CALENDARIO VALUES (1, 1, ?, 8), (2, 2, ?, 6)", New Date(2025, 12, 16), New Date(2025, 12, 17))
    End Sub

    ''' <summary>Creates dialog T as its caller does (NTSNewFormModal, Init, InitEntity), lets the caller
    ''' set what it sets before showing it, and shows it: its Load runs.</summary>
    Public Function Apri(Of T As FRM__CHIL)(ByVal b As Banco, Optional ByVal prima As Action(Of T) = Nothing) As T
        Dim frm As Object = b.frmGser.NTSNewFormModal(GetType(T).Name)
        frm.Init(b.frmGser.oMenu, New CLE__CLDP, b.frmGser.DittaCorrente, Nothing)
        frm.InitEntity(b.frmGser.oCleGser)
        If prima IsNot Nothing Then prima(CType(frm, T))
        CType(frm, Form).Show()
        Application.DoEvents()
        Return CType(frm, T)
    End Function

    ''' <summary>The console shows list strVista (the tool bar button of that name) and opens its filter
    ''' dialog strDialogo, which azione answers.</summary>
    Public Sub FiltraLista(ByVal b As Banco, ByVal strVista As String, ByVal strDialogo As String, ByVal azione As Action(Of Object))
        Mostra(b, strVista)
        Rispondi(strDialogo, azione)
        b.frmGser.tlbFiltri_ItemClick(Nothing, Nothing)
        Verifica()
    End Sub

    ''' <summary>Answers the next modal dialog named strDialogo (as Banco.Rispondi does by type); the dialog is
    ''' closed if the answer leaves it open, and a failure in the answer is kept for Verifica.</summary>
    Public Sub Rispondi(ByVal strDialogo As String, ByVal azione As Action(Of Object))
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms
                                     If frm.GetType.Name = strDialogo AndAlso frm.Visible Then
                                         tmr.Stop()
                                         tmr.Dispose()
                                         Try
                                             azione(frm)
                                         Catch ex As Exception
                                             exRisposta = ex
                                         Finally
                                             If frm.Visible Then frm.Close()
                                         End Try
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
    End Sub

    Private exRisposta As Exception = Nothing

    ''' <summary>Throws again the failure of the last answer to a dialog, if any.</summary>
    Public Sub Verifica()
        Dim ex As Exception = exRisposta
        exRisposta = Nothing
        If ex IsNot Nothing Then Throw New Exception("Risposta al dialogo: " & ex.Message, ex)
    End Sub

    ''' <summary>The console shows list strVista (tlbVisLead, tlbVisChiamate, …).</summary>
    Public Sub Mostra(ByVal b As Banco, ByVal strVista As String)
        Dim tlb As DevExpress.XtraBars.BarButtonItem = CallByName(b.frmGser, strVista, CallType.Get)
        tlb.Down = True
        CallByName(b.frmGser, strVista & "_ItemClick", CallType.Method, Nothing, Nothing)
    End Sub

    ''' <summary>The codes in column strColonna of the console's list.</summary>
    Public Function Lista(ByVal b As Banco, ByVal strColonna As String) As String
        Return String.Join(",", b.frmGser.dsDati.Tables("DATI").Rows.Cast(Of DataRow).Select(Function(dr) NTSCStr(dr(strColonna))).ToArray)
    End Function

    ''' <summary>The user types strValore in the field and leaves it.</summary>
    Public Sub Scrivi(ByVal ed As Control, ByVal strValore As String)
        Vai(ed)
        ed.Text = strValore
        CType(ed.FindForm, FRM__CHIL).ValidaLastControl()
    End Sub

    ''' <summary>The user brings the field's tab page forward and clicks into the field.</summary>
    Public Sub Vai(ByVal ed As Control)
        Dim ctl As Control = ed
        Do While ctl IsNot Nothing
            If TypeOf ctl Is DevExpress.XtraTab.XtraTabPage Then CType(ctl.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = CType(ctl, DevExpress.XtraTab.XtraTabPage)
            ctl = ctl.Parent
        Loop
        ed.Focus()
        Application.DoEvents()
    End Sub
    ''' <summary>The user presses the zoom button of the field and picks the row of strCodice in the pick list.</summary>
    Public Sub Zoom(ByVal ed As Control, ByVal strCodice As String)
        Rispondi("FRMZOOM", Sub(z) Scegli(z, strCodice))
        PremiZoom(ed)
    End Sub

    ''' <summary>The user presses the zoom button of the field (the pick list is answered by a Rispondi).</summary>
    Public Sub PremiZoom(ByVal ed As Control)
        Vai(ed)
        ed.Controls.OfType(Of DevExpress.XtraEditors.SimpleButton).First.PerformClick()
        Application.DoEvents()
        Verifica()
    End Sub

    ''' <summary>Picks the rows of the codes in the pick list and confirms.</summary>
    Public Sub Scegli(ByVal z As FRMZOOM, ByVal ParamArray strCodici() As String)
        Dim dgrScelte As List(Of DataGridViewRow) = z.grRighe.Rows.Cast(Of DataGridViewRow).Where(Function(dgr) strCodici.Contains(NTSCStr(CType(dgr.DataBoundItem, DataRowView).Row(z.strColonna)))).ToList
        If dgrScelte.Count > 0 Then z.grRighe.CurrentCell = dgrScelte(0).Cells(0)
        z.grRighe.ClearSelection()
        For Each dgr As DataGridViewRow In dgrScelte
            dgr.Selected = True
        Next
        z.cmdOk.PerformClick()
    End Sub

    ''' <summary>The last message shown (recorded by the bench).</summary>
    Public Function UltimoMessaggio(ByVal b As Banco) As String
        Return If(b.Messaggi.Count = 0, "", b.Messaggi.Last)
    End Function

End Module
