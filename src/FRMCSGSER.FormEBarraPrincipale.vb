' Runs the load and close lifecycle of the FRMCSGSER form, reacts to its toolbar buttons and
' manages the grid views. Loading reads the operator and company settings into the shared oCleGser
' entity, restores the saved recent values, sets state 0 and rules, opens the grid, and rearranges
' or hides toolbar links depending on IsBis, oApp.SO_TYPE and two module flags. A group of toggle
' buttons (tlbVisLead, tlbVisChiamate, tlbVisChiamateAtt, tlbVisAttprevc, tlbVisAttconsc,
' tlbVisOfferte) is kept so that pressing one releases the others, and their Down state decides
' which data VisualizzaDati shows, which filter dialog tlbFiltri opens and where a new offer is
' routed. Filter dialogs exchange values with this form only through oCleGser, whose per-dialog
' cancel flags decide whether the grid is reloaded. Closing saves the recent values, then detaches
' the map handler and disposes the data objects.
#Region "Imports"
Imports System.Data.OleDb
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports SytaVan.CLN__STD
Imports SytaVan.CLC__DFLT
Imports SytaVan.CLE__APP
Imports SytaVan.FLEX_DIAL
Imports SytaVan.CLE__ERR
Imports SytaVan.CLN__LICENZA
Imports SytaVan.CLE__MENU
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__EVNT
Imports SytaVan.CLN__MAIL
Imports SytaVan.CLE__MAIL
Imports SytaVan.SQM__MAIL

Imports SytaVan.CLE__RESOC
Imports SytaVan.CLE__IFAC
Imports SytaVan.CLE__DOCM

Imports SytaVan.CLE__CAAG
Imports SytaVan.CLE__CLFR
Imports SytaVan.CLE__LEAD
Imports SytaVan.CLE__CHIA
Imports SytaVan.CLE__ATPR
Imports SytaVan.CLE__ATCO
Imports SytaVan.CLE__NOTE
Imports SytaVan.CLE__OFFE
#End Region

Partial Public Class FRMCSGSER

    Inherits FRM__CHIL

#Region "Function / Sub..."
    '=======================================================================================================
    Public Overridable Sub FRMCSGSER_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every load step runs inside one Try, so an exception in any step skips all the steps
        ' after it. The exception is reported through GestError and the form still opens.
        Try

            '---------------------------------------------------------
            'Controls 
            Me.InitControls()
            ' The form always opens on the first tab page, whatever tab was selected at design
            ' time.
            CType(tsGser, DevExpress.XtraTab.XtraTabControl).SelectedTabPageIndex = 0
            '---------------------------------------------------------
            oCleGser.lCodorgaOperat = oMenu.RitornaCodorgaDaOpnome(DittaCorrente, oCleGser.nCodcageOperat)
            ' bModTCO is true only when the bit with value 4 is set in the company module flags.
            ' For example, flags 6 give 6 And 4 = 4, so the result is True. Flags 3 give 3 And 4 =
            ' 0, so the result is False.
            oCleGser.bModTCO = (oMenu.ModuliDittaDitt(DittaCorrente) And 4) <> 0
            ' This call comes after lCodorgaOperat and bModTCO have been assigned on oCleGser in
            ' the two lines above.
            oCleGser.RitornaCodtacoPerInvioEMail()

            '---------------------------------------------------------
            'Carico del Recent Default
            Me.LeggiRegistro()

            '---------------------------------------------------------
            Me.SetStato(0)

            '---------------------------------------------------------
            Me.GctlSetRoules()
            ' Default values are applied only after GctlSetRoules has set the control rules, and
            ' only after LeggiRegistro has loaded the recent values.
            Me.GctlApplicaDefaultValue(False)

            '---------------------------------------------------------
            Me.ApriVisGriglia()
            ' The activity date editor is preset to today's date, written in the short date format
            ' of the current culture.
            edTecDtAttiv.Text = Date.Now.ToShortDateString()

            '---------------------------------------------------------
            If IsBis() Then
                ' In IsBis mode, tab page 3 is hidden. The no-modal toggle is unchecked before it
                ' is hidden, so it cannot stay active while the user can no longer see it.
                NtsTabPage3.Visible = False
                tlbNoModal.Checked = False
                tlbNoModal.Visible = False

                'Se iPad il Toolbar deve essere rimosso
                If oApp.SO_TYPE = "WIN" Then
                    ' When oApp.SO_TYPE is "WIN", the whole tlbStrumenti item is hidden and
                    ' tlbMain keeps all its links. On any other value, the links below are moved
                    ' from tlbMain into tlbStrumenti instead.
                    tlbStrumenti.Visible = False
                Else
                    '============================================================
                    'gestito elimino il menu lead - chiamata - offerta 
                    '============================================================
                    For i As Integer = tlbMain.ItemLinks.Count - 1 To 0 Step -1

                        'lead
                        If tlbMain.ItemLinks(i).Item.Name = tlbNuovoLead.Name Then
                            ' The loop runs from the last index down to 0, so a RemoveAt never
                            ' shifts an index that has not been visited yet. Continue For stops
                            ' position i from being tested again after a removal, because it would
                            ' then point to an already visited link or past the end of the list.
                            ' The last test needs no Continue because it ends the loop body.
                            tlbMain.ItemLinks.RemoveAt(i)
                            Continue For
                        End If

                        'attività
                        If tlbMain.ItemLinks(i).Item.Name = tlbNuovaAttprevc.Name Then
                            ' The activity links tlbNuovaAttprevc and tlbNuovaAttconsc are matched
                            ' separately, one link name per test.
                            tlbMain.ItemLinks.RemoveAt(i)
                            Continue For
                        End If

                        'attività
                        If tlbMain.ItemLinks(i).Item.Name = tlbNuovaAttconsc.Name Then
                            tlbMain.ItemLinks.RemoveAt(i)
                            Continue For
                        End If

                        'chiamata
                        If tlbMain.ItemLinks(i).Item.Name = tlbNuovaChiamata.Name Then
                            tlbMain.ItemLinks.RemoveAt(i)
                            Continue For
                        End If

                        'offerta
                        If tlbMain.ItemLinks(i).Item.Name = tlbNuovaOfferta.Name Then
                            ' Links are compared by item Name. Two links that point to the same
                            ' item would both be removed, and links to any other item stay in
                            ' tlbMain.
                            tlbMain.ItemLinks.RemoveAt(i)
                            Continue For
                        End If

                        'skype
                        If tlbMain.ItemLinks(i).Item.Name = tlbSkype.Name Then
                            tlbMain.ItemLinks.RemoveAt(i)
                            Continue For
                        End If

                        'localizza
                        If tlbMain.ItemLinks(i).Item.Name = tlbLocalizza.Name Then
                            tlbMain.ItemLinks.RemoveAt(i)
                            Continue For
                        End If

                        'localizza esteso
                        If tlbMain.ItemLinks(i).Item.Name = tlbLocalizzaEx.Name Then
                            tlbMain.ItemLinks.RemoveAt(i)
                            Continue For
                        End If

                        'dati cliente
                        If tlbMain.ItemLinks(i).Item.Name = tlbDatiCliente.Name Then
                            tlbMain.ItemLinks.RemoveAt(i)
                        End If
                    Next

                    '============================================================
                    'Aggiungo
                    '============================================================
                    CType(tlbStrumenti, BarCustomContainerItem).ItemLinks.Add(tlbNuovoLead)
                    ' These Add calls, starting with the lead link on the line above, relink into
                    ' tlbStrumenti the same nine items whose links were removed from tlbMain. They
                    ' are added in this fixed order, whatever their order in tlbMain was.
                    CType(tlbStrumenti, BarCustomContainerItem).ItemLinks.Add(tlbNuovaAttprevc)
                    CType(tlbStrumenti, BarCustomContainerItem).ItemLinks.Add(tlbNuovaAttconsc)
                    CType(tlbStrumenti, BarCustomContainerItem).ItemLinks.Add(tlbNuovaChiamata)
                    CType(tlbStrumenti, BarCustomContainerItem).ItemLinks.Add(tlbNuovaOfferta)
                    CType(tlbStrumenti, BarCustomContainerItem).ItemLinks.Add(tlbSkype)
                    CType(tlbStrumenti, BarCustomContainerItem).ItemLinks.Add(tlbLocalizza)
                    CType(tlbStrumenti, BarCustomContainerItem).ItemLinks.Add(tlbLocalizzaEx)
                    CType(tlbStrumenti, BarCustomContainerItem).ItemLinks.Add(tlbDatiCliente)
                End If
            End If

            '---------------------------------------------------------
            If (oMenu.ModuliSupDittaDitt(DittaCorrente) And 16777216) = 0 Then
                ' Tab page 3 stays visible only if the bit with value 16777216 (2^24) is set in
                ' the company's supplementary module flags. For example, 16777217 And 16777216
                ' gives 16777216, so the page is kept. This check also runs when IsBis is false,
                ' so it can hide the page by itself.
                Me.NtsTabPage3.Visible = False
            End If

        Catch ex As Exception
            ' The error text returned by GestError is not used further. The handler only makes
            ' sure that a load failure does not escape the event.
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    Public Overridable Sub FRMCSGSER_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' This saves the recent values that LeggiRegistro restored at load time. It runs in
            ' FormClosing, before the data objects are disposed in FormClosed.
            Me.SalvaRecent()
        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    Public Overridable Sub FRMCSGSER_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            '-----------------------------------------------------------
            If Not ceMaps Is Nothing Then
                ' Removing the handler means the ceMaps event no longer holds a delegate pointing
                ' at this closed form. The Nothing check covers the case where the map object was
                ' never created.
                RemoveHandler ceMaps.Job_Click, AddressOf ceMaps_Job_Click
            End If

            '-----------------------------------------------------------
            dcDati.Dispose()
            ' dsDati is checked for Nothing before it is disposed, because it may never have been
            ' filled. dcDati above is disposed without that check.
            If Not dsDati Is Nothing Then
                dsDati.Dispose()
            End If

        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    '=======================================================================================================
    Public Overridable Sub tlbNuovoLead_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovoLead.ItemClick
        Try
            ' The two Boolean arguments separate this new-record call from tlbApriLead_ItemClick,
            ' which calls GestioneLead with the values reversed (False, True).
            Me.GestioneLead(True, False)
        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    Public Overridable Sub tlbNuovaChiamata_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovaChiamata.ItemClick
        Try
            ' This follows the same new/open pattern as the lead buttons.
            ' tlbApriChiamata_ItemClick passes (False, True).
            Me.GestioneChiamata(True, False)
        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    Public Overridable Sub tlbNuovaAttprevc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovaAttprevc.ItemClick
        Try
            ' Unlike the lead and call handlers, the activity methods take a single flag, set to
            ' True here for a new record.
            Me.GestioneAttprevc(True)
        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    Public Overridable Sub tlbNuovaAttconsc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovaAttconsc.ItemClick
        Try
            ' This uses the same single-flag call, here for the GestioneAttconsc activity kind.
            Me.GestioneAttconsc(True)
        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    Public Overridable Sub tlbNuovaOfferta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovaOfferta.ItemClick
        Try
            ' A new offer is routed to the handler of whichever view toggle is pressed, tested in
            ' this order, and that handler runs with a Nothing event argument. When no toggle is
            ' down, NuovaOfferta receives the number in edCodlead and zeros for the other two
            ' arguments. For example, "125" gives (125, 0, 0), and an empty editor gives (0, 0,
            ' 0).
            If tlbVisLead.Down Then
                tlbLeadNuovaOfferta_ItemClick(Me, Nothing)
                Exit Sub
            ElseIf tlbVisChiamate.Down Or tlbVisChiamateAtt.Down Then
                tlbChiamataNuovaOfferta_ItemClick(Me, Nothing)
                Exit Sub
            ElseIf tlbVisAttprevc.Down Then
                tlbAttprevcNuovaOfferta_ItemClick(Me, Nothing)
                Exit Sub
            ElseIf tlbVisAttconsc.Down Then
                tlbAttconscNuovaOfferta_ItemClick(Me, Nothing)
                Exit Sub
            ElseIf tlbVisOfferte.Down Then
                tlbOffertaNuovaOfferta_ItemClick(Me, Nothing)
                Exit Sub
            End If

            '---------------------------------------------------------------
            'Gestione senza griglia
            NuovaOfferta(NTSCInt(IIf(edCodlead.Text <> "", NTSCInt(edCodlead.Text), 0)), 0, 0)

        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    Public Overridable Sub tlbApriLead_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApriLead.ItemClick
        Try
            ' Passing (False, True) opens an existing lead instead of creating one, mirroring
            ' tlbNuovoLead_ItemClick.
            Me.GestioneLead(False, True)
        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    Public Overridable Sub tlbApriChiamata_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApriChiamata.ItemClick
        Try
            ' Passing (False, True) opens an existing call, mirroring the new-call handler.
            Me.GestioneChiamata(False, True)
        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    Public Overridable Sub tlbApriRiga_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApriRiga.ItemClick
        Try
            ' The generic open button hands over to FileApri, which works on the current view.
            Me.FileApri()
        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    ' Gestione Folder
    '=======================================================================================================
    Public Overridable Sub tlbVisLead_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbVisLead.ItemClick
        ' Each view toggle first exits while bOnLoading is set, so Down changes made during
        ' loading do not reload data. SetStato(0) then runs on every click. Only when the button
        ' ends up pressed are the other toggles released and the data reloaded. Clicking a pressed
        ' button to release it resets the state but reloads nothing, and leaves no view pressed.
        Try
            '---------------------------------------------------------
            If bOnLoading Then Exit Sub

            '-----------------------------------------------------
            SetStato(0)

            '-----------------------------------------------------
            If tlbVisLead.Down Then
                ' The five other view toggles are released so that only one view is down.
                ' tlbFiltri and the new-offer routing depend on this.
                tlbVisChiamate.Down = False
                tlbVisChiamateAtt.Down = False
                tlbVisAttprevc.Down = False
                tlbVisAttconsc.Down = False
                tlbVisOfferte.Down = False
                VisualizzaDati()
            End If
        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    ' Gestione Folder
    '=======================================================================================================
    Public Overridable Sub tlbVisChiamate_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbVisChiamate.ItemClick
        Try
            '---------------------------------------------------------
            If bOnLoading Then Exit Sub

            '-----------------------------------------------------
            SetStato(0)
            If tlbVisChiamate.Down Then
                ' The call view releases the other five toggles, including the tlbVisChiamateAtt
                ' variant that shares its filter dialog.
                tlbVisLead.Down = False
                tlbVisChiamateAtt.Down = False
                tlbVisAttprevc.Down = False
                tlbVisAttconsc.Down = False
                tlbVisOfferte.Down = False
                VisualizzaDati()
            End If
        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    ' Gestione Folder
    '=======================================================================================================
    Public Overridable Sub tlbVisChiamateAtt_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbVisChiamateAtt.ItemClick
        Try
            '---------------------------------------------------------
            If bOnLoading Then Exit Sub

            '-----------------------------------------------------
            SetStato(0)
            If tlbVisChiamateAtt.Down Then
                ' This variant releases tlbVisChiamate. Otherwise tlbFiltri could not tell which
                ' table to pass as strSnncTabella.
                tlbVisLead.Down = False
                tlbVisChiamate.Down = False
                tlbVisAttprevc.Down = False
                tlbVisAttconsc.Down = False
                tlbVisOfferte.Down = False
                VisualizzaDati()
            End If

        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    Public Overridable Sub tlbVisAttprevc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbVisAttprevc.ItemClick
        Try
            '---------------------------------------------------------
            If bOnLoading Then Exit Sub

            '-----------------------------------------------------
            SetStato(0)
            If tlbVisAttprevc.Down Then
                ' The pattern is the same for the tlbVisAttprevc view: release the others, then
                ' reload.
                tlbVisLead.Down = False
                tlbVisChiamate.Down = False
                tlbVisChiamateAtt.Down = False
                tlbVisAttconsc.Down = False
                tlbVisOfferte.Down = False
                VisualizzaDati()
            End If
        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    Public Overridable Sub tlbVisAttconsc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbVisAttconsc.ItemClick
        Try
            '---------------------------------------------------------
            If bOnLoading Then Exit Sub

            '-----------------------------------------------------
            SetStato(0)
            If tlbVisAttconsc.Down Then
                ' The pattern is the same for the tlbVisAttconsc view.
                tlbVisLead.Down = False
                tlbVisChiamate.Down = False
                tlbVisChiamateAtt.Down = False
                tlbVisAttprevc.Down = False
                tlbVisOfferte.Down = False
                VisualizzaDati()
            End If

        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    Public Overridable Sub tlbVisOfferte_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbVisOfferte.ItemClick
        Try
            '---------------------------------------------------------
            If bOnLoading Then Exit Sub

            '-----------------------------------------------------
            SetStato(0)
            If tlbVisOfferte.Down Then
                ' The pattern is the same for the offer view, which is also the view tested last
                ' in the new-offer routing.
                tlbVisLead.Down = False
                tlbVisChiamate.Down = False
                tlbVisChiamateAtt.Down = False
                tlbVisAttprevc.Down = False
                tlbVisAttconsc.Down = False
                VisualizzaDati()
            End If
        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    '=======================================================================================================
    Public Overridable Sub tlbFiltri_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbFiltri.ItemClick
        ' The dialog variables are declared outside the Try, so the Finally block can dispose
        ' whichever dialog is still referenced after an early exit or an exception.
        Dim fmGestFiltroSleaModal As FRMCSSLEA = Nothing
        Dim fmGestFiltroSoffModal As FRMCSSOFF = Nothing
        Dim fmGestFiltroSnncModal As FRMCSSNNC = Nothing
        Dim fmGestFiltroSatpModal As FRMCSSATP = Nothing
        Dim fmGestFiltroSatcModal As FRMCSSATC = Nothing
        ' One CLE__CLDP instance is created per click and passed to whichever filter dialog gets
        ' opened.
        Dim oApplication As New CLE__CLDP

        Try
            ' Filters apply only while the grid panel is shown. Otherwise the click does nothing.
            If Not pnGrid.Visible Then Exit Sub

            '-----------------------------------------------------------------------
            If tlbVisLead.Down Then
                ' Each dialog is bound to oCleGser through InitEntity, and its choices come back
                ' on that entity rather than from the dialog itself.
                fmGestFiltroSleaModal = CType(NTSNewFormModal("FRMCSSLEA"), FRMCSSLEA)
                fmGestFiltroSleaModal.Init(Me.oMenu, oApplication, DittaCorrente, Nothing)
                fmGestFiltroSleaModal.InitEntity(oCleGser)
                fmGestFiltroSleaModal.ShowDialog()
                ' If the lead filter was cancelled, the handler returns without reloading. Finally
                ' still resets bPremutoTastoFiltri and disposes the dialog that was skipped here.
                If oCleGser.bSleaAnnullato Then Exit Sub
                If Not fmGestFiltroSleaModal Is Nothing Then fmGestFiltroSleaModal.Dispose()
                fmGestFiltroSleaModal = Nothing
            End If

            '-----------------------------------------------------------------------
            If tlbVisOfferte.Down Then
                ' The lead filter is preset from edCodlead only when the editor is not blank.
                ' Otherwise lSoffFiltroCodlead keeps whatever value it already had.
                If edCodlead.Text.Trim <> "" Then
                    oCleGser.lSoffFiltroCodlead = NTSCInt(edCodlead.Text)
                End If

                fmGestFiltroSoffModal = CType(NTSNewFormModal("FRMCSSOFF"), FRMCSSOFF)
                fmGestFiltroSoffModal.Init(Me.oMenu, oApplication, DittaCorrente, Nothing)
                fmGestFiltroSoffModal.InitEntity(oCleGser)
                fmGestFiltroSoffModal.ShowDialog()
                If oCleGser.bSoffAnnullato Then Exit Sub
                If Not fmGestFiltroSoffModal Is Nothing Then fmGestFiltroSoffModal.Dispose()
                fmGestFiltroSoffModal = Nothing
            End If

            '-----------------------------------------------------------------------
            If tlbVisChiamate.Down Or tlbVisChiamateAtt.Down Then
                If edCodlead.Text.Trim <> "" Then
                    ' The call filter receives the lead code under the same non-blank rule.
                    oCleGser.lSnncFiltroCodlead = NTSCInt(edCodlead.Text)
                End If

                ' FRMCSSNNC serves both call views. strSnncTabella passes "CHIAMATA" when
                ' tlbVisChiamate is down and "CHIAMATA_1" for tlbVisChiamateAtt.
                If tlbVisChiamate.Down Then
                    oCleGser.strSnncTabella = "CHIAMATA"
                Else
                    oCleGser.strSnncTabella = "CHIAMATA_1"
                End If

                fmGestFiltroSnncModal = CType(NTSNewFormModal("FRMCSSNNC"), FRMCSSNNC)
                fmGestFiltroSnncModal.Init(Me.oMenu, oApplication, DittaCorrente, Nothing)
                fmGestFiltroSnncModal.InitEntity(oCleGser)
                fmGestFiltroSnncModal.ShowDialog()
                ' A cancelled call filter ends the click without reloading either call view.
                If oCleGser.bSnncAnnullato Then Exit Sub
                If Not fmGestFiltroSnncModal Is Nothing Then fmGestFiltroSnncModal.Dispose()
                fmGestFiltroSnncModal = Nothing
            End If

            '-----------------------------------------------------------------------
            If tlbVisAttprevc.Down Then
                If edCodlead.Text.Trim <> "" Then
                    oCleGser.lSatpFiltroCodlead = NTSCInt(edCodlead.Text)
                End If

                ' The tlbVisAttprevc filter is the only one that is also preset with the value of
                ' edCodchia, under the same non-blank rule.
                If edCodchia.Text.Trim <> "" Then
                    oCleGser.lSatpFiltroCodchia = NTSCInt(edCodchia.Text)
                End If

                fmGestFiltroSatpModal = CType(NTSNewFormModal("FRMCSSATP"), FRMCSSATP)
                fmGestFiltroSatpModal.Init(Me.oMenu, oApplication, DittaCorrente, Nothing)
                fmGestFiltroSatpModal.InitEntity(oCleGser)
                fmGestFiltroSatpModal.ShowDialog()
                If oCleGser.bSatpAnnullato Then Exit Sub
                If Not fmGestFiltroSatpModal Is Nothing Then fmGestFiltroSatpModal.Dispose()
                fmGestFiltroSatpModal = Nothing
            End If

            '-----------------------------------------------------------------------
            If tlbVisAttconsc.Down Then
                If edCodlead.Text.Trim <> "" Then
                    ' The tlbVisAttconsc filter receives only the lead code.
                    oCleGser.lSatcFiltroCodlead = NTSCInt(edCodlead.Text)
                End If

                fmGestFiltroSatcModal = CType(NTSNewFormModal("FRMCSSATC"), FRMCSSATC)
                fmGestFiltroSatcModal.Init(Me.oMenu, oApplication, DittaCorrente, Nothing)
                fmGestFiltroSatcModal.InitEntity(oCleGser)
                fmGestFiltroSatcModal.ShowDialog()
                ' On cancel, the explicit Dispose just below is skipped, and the Finally block
                ' disposes the dialog instead.
                If oCleGser.bSatcAnnullato Then Exit Sub
                If Not fmGestFiltroSatcModal Is Nothing Then fmGestFiltroSatcModal.Dispose()
                fmGestFiltroSatcModal = Nothing
            End If

            '-----------------------------------------------------------------------
            oCleGser.bPremutoTastoFiltri = True
            ' The reload runs only when the dialog for the active view was not cancelled, or when
            ' no view toggle is down.
            VisualizzaDati()

        Catch ex As Exception
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Finally runs after a normal end, after a cancel exit and after an exception. It
            ' clears the filter flag and disposes any dialog that was not already disposed and set
            ' to Nothing in the Try.
            oCleGser.bPremutoTastoFiltri = False
            If Not fmGestFiltroSleaModal Is Nothing Then fmGestFiltroSleaModal.Dispose()
            fmGestFiltroSleaModal = Nothing

            If Not fmGestFiltroSoffModal Is Nothing Then fmGestFiltroSoffModal.Dispose()
            fmGestFiltroSoffModal = Nothing

            If Not fmGestFiltroSnncModal Is Nothing Then fmGestFiltroSnncModal.Dispose()
            fmGestFiltroSnncModal = Nothing

            If Not fmGestFiltroSatpModal Is Nothing Then fmGestFiltroSatpModal.Dispose()
            fmGestFiltroSatpModal = Nothing

            If Not fmGestFiltroSatcModal Is Nothing Then fmGestFiltroSatcModal.Dispose()
            fmGestFiltroSatcModal = Nothing
        End Try
    End Sub

    '=======================================================================================================
    Public Overridable Sub tlbLeadImposta_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLeadImposta.ItemClick
        Try
            '---------------------------------------------------
            If grvLead.NTSGetCurrentDataRow Is Nothing Then
                ' Without a current lead grid row, the user gets a translated error message and
                ' DatiLead is not called.
                oApp.MsgBoxErr(oApp.Tr(Me, 130715985648770064, "Posizionarsi prima su una riga di griglia"))
                Exit Sub
            End If

            '---------------------------------------------------
            DatiLead()

        Catch ex As Exception
            ' A failure inside DatiLead is reported here and does not propagate to the toolbar.
            Dim strBuildError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    '=======================================================================================================
#End Region


End Class
