' Shows one of six lists (leads, two kinds of calls, two kinds of activities, offers) in a single
' panel, driven by which view toggle on the toolbar is pressed. VisualizzaDati checks the toggles
' in a fixed order and calls one loader. Each loader asks oCleGser to fill dsDati; if that fails
' it releases the toggles and stops. Otherwise it calls AssegnaDataSet, binds the matching grid to
' dcDati, switches the screen with SetStato and, for call lists, fills a color column per row.
' CheckOfferteAperte saves oCleGser's offer filters, runs a fixed query and restores them
' afterwards.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN__CFG
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__LOGIN
Imports SytaVan.CLE__MENU
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Public Class FRMCSGSER
    Inherits FRM__CHIL

    ''' <summary>
    ''' Maps a state number to the screen layout: 0 hides the panel and all six grids and disables
    ''' the row and filter buttons, 1 to 6 each show one grid and its toolbar group. Any other
    ''' number only hides the toolbar groups.
    ''' </summary>
    Public Overridable Sub SetStato(ByVal nStato As Integer)
        Try
            ' All five toolbar groups are hidden first, so after any call at most one group is
            ' shown again by the Select below.
            tlbLead.Visible = False
            tlbChiamata.Visible = False
            tlbAttprevc.Visible = False
            tlbAttconsc.Visible = False
            tlbOfferta.Visible = False

            Select Case nStato

                Case 0
                    pnGrid.Visible = False
                    grLead.Visible = False
                    grChia.Visible = False
                    grChi1.Visible = False
                    grAttp.Visible = False
                    grAttc.Visible = False
                    grToff.Visible = False

                    tlbApriLead.Enabled = False
                    tlbApriChiamata.Enabled = False
                    tlbApriRiga.Enabled = False
                    tlbFiltri.Enabled = False
                    tlbDatiCliente.Enabled = False
                Case 1
                    GctlSetVisEnab(pnGrid, True)
                    GctlSetVisEnab(grLead, True)
                    GctlSetVisEnab(tlbLead, True)

                ' States 2 and 3 share tlbChiamata and differ only in its caption and in whether
                ' tlbChiamataApriAttprevc is shown.
                Case 2
                    GctlSetVisEnab(pnGrid, True)
                    GctlSetVisEnab(grChia, True)
                    GctlSetVisEnab(tlbChiamata, True)
                    tlbChiamataApriAttprevc.Visible = False
                    tlbChiamata.Caption = oApp.Tr(Me, 129821684363363542, "Chiamata")
                Case 3
                    GctlSetVisEnab(pnGrid, True)
                    GctlSetVisEnab(grChi1, True)
                    GctlSetVisEnab(tlbChiamata, True)
                    GctlSetVisEnab(tlbChiamataApriAttprevc, True)
                    tlbChiamata.Caption = oApp.Tr(Me, 129821684463074402, "Chiamata + Attività da svolgere")
                Case 4
                    GctlSetVisEnab(pnGrid, True)
                    GctlSetVisEnab(grAttp, True)
                    GctlSetVisEnab(tlbAttprevc, True)
                Case 5
                    GctlSetVisEnab(pnGrid, True)
                    GctlSetVisEnab(grAttc, True)
                    GctlSetVisEnab(tlbAttconsc, True)
                Case 6
                    GctlSetVisEnab(pnGrid, True)
                    GctlSetVisEnab(grToff, True)
                    GctlSetVisEnab(tlbOfferta, True)
            End Select

            ' The heading starts from the same base text each call and gets a suffix and colors
            ' per state: red for 1, lime green for 2 and 3, dodger blue for 4 and 5, gold with
            ' dodger blue text for 6. State 0 or an unknown state keeps whatever back color an
            ' earlier call left.
            lbDescr.Text = oApp.Tr(Me, 129814751750736160, "VISUALIZZAZIONE DATI ")
            lbDescr.ForeColor = Color.Yellow

            Select Case nStato
                Case 1
                    lbDescr.BackColor = Color.Red
                    lbDescr.Text &= oApp.Tr(Me, 129814750760327036, "LEADS")
                Case 2
                    lbDescr.BackColor = Color.LimeGreen
                    lbDescr.Text &= oApp.Tr(Me, 129814750858612060, "CHIAMATE")
                Case 3
                    lbDescr.BackColor = Color.LimeGreen
                    lbDescr.Text &= oApp.Tr(Me, 129814751032319902, "CHIAMATE + ATTIVITA' DA SVOLGERE")
                Case 4
                    lbDescr.BackColor = Color.DodgerBlue
                    lbDescr.Text &= oApp.Tr(Me, 129814751128222022, "ATTIVITA' DA SVOLGERE")
                Case 5
                    lbDescr.BackColor = Color.DodgerBlue
                    lbDescr.Text &= oApp.Tr(Me, 129814751261479092, "ATTIVITA' ESEGUITE")
                Case 6
                    lbDescr.BackColor = Color.Gold
                    lbDescr.ForeColor = Color.DodgerBlue
                    lbDescr.Text &= oApp.Tr(Me, 129814751399511736, "OFFERTE")
            End Select

            ' Only a state that shows data passes tlbApriRiga and tlbFiltri to GctlSetVisEnab with
            ' False; state 0 disables them directly above.
            If nStato <> 0 Then
                GctlSetVisEnab(tlbApriRiga, False)
                GctlSetVisEnab(tlbFiltri, False)
            End If

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Checks whether offers match a fixed set of criteria for the lead in edCodlead. It returns
    ''' True only when the query succeeds and returns at least one row. It returns False on a failed
    ''' query, on no rows, or after an exception, since an unset Boolean function result is False.
    ''' </summary>
    Public Overridable Function CheckOfferteAperte(ByVal bCheck As Boolean) As Boolean
        Dim dsApp As New DataSet

        ' These locals hold a copy of every offer filter on oCleGser, so the Finally block can put
        ' them back after the temporary query.
        Dim lCodleadOld As Integer = 0
        Dim lCodOppoOld As Integer = 0

        Dim strDataOrdinativoDaOld As String = ""
        Dim strDataOrdinativoAOld As String = ""

        Dim strDataScadenzaDaOld As String = ""
        Dim strDataScadenzaAOld As String = ""
        Dim lOperatoreCommercialeOld As Integer = 0

        Dim nRifaOld As Integer = 0
        Dim nRifaOld2 As Integer = 0

        Dim oggettoOld As String = ""
        Dim nCodCamp As Integer = 0

        Dim flevasN As Boolean = True
        Dim flevasS As Boolean = True
        Dim confermatoN As Boolean = True
        Dim confermatoS As Boolean = True
        Dim rilasciatoN As Boolean = True
        Dim rilasciatoS As Boolean = True
        Dim flstamN As Boolean = True
        Dim flstamS As Boolean = True
        Dim abbandN As Boolean = True
        Dim abbandS As Boolean = True
        Dim annullN As Boolean = True
        Dim annullS As Boolean = True
        Dim chiusoN As Boolean = True
        Dim chiusoS As Boolean = True

        Dim bTipoVis As Boolean = True

        ' Saving must happen before the overwrite below, otherwise the Finally block would restore
        ' the fixed criteria instead of the user's.
        Try
            'Salvo le condizioni di ricerca

            lCodleadOld = oCleGser.lSoffFiltroCodlead
            lCodOppoOld = oCleGser.lSoffFiltroCodoppo

            strDataOrdinativoDaOld = oCleGser.strSoffFiltroDatordIni
            strDataOrdinativoAOld = oCleGser.strSoffFiltroDatordFin

            strDataScadenzaDaOld = oCleGser.strSoffFiltroDatscadIni
            strDataScadenzaAOld = oCleGser.strSoffFiltroDatscadFin
            lOperatoreCommercialeOld = oCleGser.lSoffFiltroOpinc
            nRifaOld = oCleGser.nSoffFiltroCodagen
            nRifaOld2 = oCleGser.nSoffFiltroCodagen2
            oggettoOld = oCleGser.strSoffFiltroOggetto
            nCodCamp = oCleGser.nSoffFiltroCodcamp

            flevasN = oCleGser.bSoffFiltroFlevasN
            flevasS = oCleGser.bSoffFiltroFlevasS
            confermatoN = oCleGser.bSoffFiltroConfermatoN
            confermatoS = oCleGser.bSoffFiltroConfermatoS
            rilasciatoN = oCleGser.bSoffFiltroRilasciatoN
            rilasciatoS = oCleGser.bSoffFiltroRilasciatoS
            flstamN = oCleGser.bSoffFiltroFlstamN
            flstamS = oCleGser.bSoffFiltroFlstamS
            abbandN = oCleGser.bSoffFiltroAbbandN
            abbandS = oCleGser.bSoffFiltroAbbandS
            annullN = oCleGser.bSoffFiltroAnnullN
            annullS = oCleGser.bSoffFiltroAnnullS
            chiusoN = oCleGser.bSoffFiltroChiusoN
            chiusoS = oCleGser.bSoffFiltroChiusoS

            bTipoVis = oCleGser.bSoffOttimistico


            'Imposto le condizioni di ricerca
            oCleGser.lSoffFiltroCodlead = NTSCInt(edCodlead.Text)
            ' The fixed criteria cover all order dates and due dates from one month ago onward.
            ' AddMonths(-1) clamps the day to the end of a shorter month, and the result is in the
            ' current culture's short date format. Flag pairs set to N True and S False exclude
            ' rows with that flag set, and both True accept either value.
            oCleGser.lSoffFiltroCodoppo = 0
            oCleGser.strSoffFiltroDatordIni = IntSetDate("01/01/1900")
            oCleGser.strSoffFiltroDatordFin = IntSetDate("31/12/2099")
            oCleGser.strSoffFiltroDatscadIni = Date.Now.AddMonths(-1).ToShortDateString
            oCleGser.strSoffFiltroDatscadFin = IntSetDate("31/12/2099")
            oCleGser.lSoffFiltroOpinc = 0
            oCleGser.nSoffFiltroCodagen = 0
            oCleGser.nSoffFiltroCodagen2 = 0
            oCleGser.strSoffFiltroOggetto = ""
            oCleGser.nSoffFiltroCodcamp = 0

            oCleGser.bSoffFiltroFlevasN = True
            oCleGser.bSoffFiltroFlevasS = False
            oCleGser.bSoffFiltroConfermatoN = True
            oCleGser.bSoffFiltroConfermatoS = True
            oCleGser.bSoffFiltroRilasciatoN = True
            oCleGser.bSoffFiltroRilasciatoS = True
            oCleGser.bSoffFiltroFlstamN = True
            oCleGser.bSoffFiltroFlstamS = True
            oCleGser.bSoffFiltroAbbandN = True
            oCleGser.bSoffFiltroAbbandS = False
            oCleGser.bSoffFiltroAnnullN = True
            oCleGser.bSoffFiltroAnnullS = False
            oCleGser.bSoffFiltroChiusoN = True
            oCleGser.bSoffFiltroChiusoS = False

            oCleGser.bSoffOttimistico = True


            ' With bCheck False the function returns True without querying, and the fixed criteria
            ' stay on oCleGser, because the Finally block restores only when bCheck is True.
            If Not bCheck Then
                CheckOfferteAperte = True
                Exit Function
            End If

            ' The button is disabled before querying and stays disabled when no rows or an error
            ' occur.
            cmdOfferteAperte.Enabled = False

            If Not oCleGser.SelezionaOfferte(dsApp) Then
                CheckOfferteAperte = False
                Exit Function
            End If

            ' An empty DATI table counts as no open offers.
            If dsApp.Tables("DATI").Rows.Count = 0 Then
                CheckOfferteAperte = False
                Exit Function
            End If

            GctlSetVisEnab(cmdOfferteAperte, False)
            CheckOfferteAperte = True

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Runs on every exit path, including the early Exit Function lines and exceptions, so
            ' a successful or failed check leaves oCleGser's filters as they were.
            If bCheck Then

                oCleGser.lSoffFiltroCodlead = lCodleadOld
                oCleGser.lSoffFiltroCodoppo = lCodOppoOld

                oCleGser.strSoffFiltroDatordIni = strDataOrdinativoDaOld
                oCleGser.strSoffFiltroDatordFin = strDataOrdinativoAOld

                oCleGser.strSoffFiltroDatscadIni = strDataScadenzaDaOld
                oCleGser.strSoffFiltroDatscadFin = strDataScadenzaAOld
                oCleGser.lSoffFiltroOpinc = lOperatoreCommercialeOld
                oCleGser.nSoffFiltroCodagen = nRifaOld
                oCleGser.nSoffFiltroCodagen2 = nRifaOld2
                oCleGser.strSoffFiltroOggetto = oggettoOld
                oCleGser.nSoffFiltroCodcamp = nCodCamp

                oCleGser.bSoffFiltroFlevasN = flevasN
                oCleGser.bSoffFiltroFlevasS = flevasS
                oCleGser.bSoffFiltroConfermatoN = confermatoN
                oCleGser.bSoffFiltroConfermatoS = confermatoS
                oCleGser.bSoffFiltroRilasciatoN = rilasciatoN
                oCleGser.bSoffFiltroRilasciatoS = rilasciatoS
                oCleGser.bSoffFiltroFlstamN = flstamN
                oCleGser.bSoffFiltroFlstamS = flstamS
                oCleGser.bSoffFiltroAbbandN = abbandN
                oCleGser.bSoffFiltroAbbandS = abbandS
                oCleGser.bSoffFiltroAnnullN = annullN
                oCleGser.bSoffFiltroAnnullS = annullS
                oCleGser.bSoffFiltroChiusoN = chiusoN
                oCleGser.bSoffFiltroChiusoS = chiusoS

                oCleGser.bSoffOttimistico = bTipoVis

            End If

            ' dsApp is cleared on every exit path, with or without bCheck.
            dsApp.Clear()
        End Try
    End Function


    ''' <summary>
    ''' Releases all six view toggles, so a later VisualizzaDati finds none pressed. When
    ''' oCleGser.bPremutoTastoFiltri is True the toggles are left untouched.
    ''' </summary>
    Public Overridable Sub TogliCheckPulsantiToolBar()
        Try
            If oCleGser.bPremutoTastoFiltri Then
                Exit Sub
            End If

            tlbVisLead.Down = False
            tlbVisChiamate.Down = False
            tlbVisChiamateAtt.Down = False
            tlbVisAttprevc.Down = False
            tlbVisAttconsc.Down = False
            tlbVisOfferte.Down = False

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#Region "Selezione Dati e assegnazione Viste relative"

    ''' <summary>
    ''' Only the first pressed toggle is handled, in the order leads, calls, calls with activities,
    ''' planned activities, done activities, offers. If none is down, nothing is loaded. Focus moves
    ''' to the grid view of the loaded list.
    ''' </summary>
    Public Overridable Sub VisualizzaDati()
        Try
            If tlbVisLead.Down Then
                VisualizzaLeads()
                grvLead.Focus()
                Exit Sub
            End If
            If tlbVisChiamate.Down Then
                ' strSnncTabella gets the same name that VisualizzaChiamate receives, before the
                ' load runs.
                oCleGser.strSnncTabella = "CHIAMATA"
                VisualizzaChiamate("CHIAMATA")
                grvChia.Focus()
                Exit Sub
            End If
            If tlbVisChiamateAtt.Down Then
                oCleGser.strSnncTabella = "CHIAMATA_1"
                VisualizzaChiamate("CHIAMATA_1")
                grvChi1.Focus()
                Exit Sub
            End If
            If tlbVisAttprevc.Down Then
                VisualizzaAttprevc()
                grvAttp.Focus()
                Exit Sub
            End If
            If tlbVisAttconsc.Down Then
                VisualizzaAttconsc()
                grvAttc.Focus()
                Exit Sub
            End If
            If tlbVisOfferte.Down Then
                VisualizzaOfferte()
                grvToff.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try


    End Sub

    ''' <summary>
    ''' Each loader uses the same sequence: select into dsDati, call AssegnaDataSet, then bind the
    ''' grid to dcDati. dcDati is therefore expected to reflect the new dsDati once AssegnaDataSet
    ''' returns.
    ''' </summary>
    Public Overridable Sub VisualizzaAttconsc()
        Try
            If Not oCleGser.SelezionaAttconsc(dsDati) Then
                TogliCheckPulsantiToolBar()
                Exit Sub
            End If
            AssegnaDataSet()
            grAttc.DataSource = dcDati
            SetStato(5)

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' SetStato(4) runs before the per-row color pass, so the grid layout is already switched while
    ''' AssegnaColoriGrigliaAttp processes each row of DATI.
    ''' </summary>
    Public Overridable Sub VisualizzaAttprevc()
        Try
            If Not oCleGser.SelezionaAttprevc(dsDati) Then
                TogliCheckPulsantiToolBar()
                Exit Sub
            End If
            AssegnaDataSet()
            grAttp.DataSource = dcDati
            SetStato(4)


            For Each dtrT As DataRow In dsDati.Tables("DATI").Rows
                AssegnaColoriGrigliaAttp(dtrT)
            Next

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' strTabella picks both the state (2 or 3) and which grid and color helper are used. Any other
    ''' value still loads and assigns the data, but binds no grid and leaves the state unchanged.
    ''' </summary>
    Public Overridable Sub VisualizzaChiamate(ByVal strTabella As String)
        Try
            TraceStart()
            If Not oCleGser.SelezionaChiamate(dsDati) Then
                TogliCheckPulsantiToolBar()
                Exit Sub
            End If
            TraceNow("Dati caricati")
            AssegnaDataSet()

            TraceNow("Dati assegnati")


            ' SetStato comes before the color loop because the color helpers return without
            ' writing anything while their grid's Visible is False.
            Select Case strTabella
                Case "CHIAMATA"
                    SetStato(2)
                    grChia.DataSource = dcDati

                    For Each dtrT As DataRow In dsDati.Tables("DATI").Rows
                        AssegnaColoriGrigliaChia(dtrT)
                    Next
                Case "CHIAMATA_1"
                    SetStato(3)
                    grChi1.DataSource = dcDati
                    For Each dtrT As DataRow In dsDati.Tables("DATI").Rows
                        AssegnaColoriGrigliaChi1(dtrT)
                    Next
            End Select

            TraceNow("Dati colorazione")
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the call and activity lists, leads get no per-row color pass; the grid is bound and
    ''' refreshed before the state switch.
    ''' </summary>
    Public Overridable Sub VisualizzaLeads()
        Try
            If Not oCleGser.SelezionaLeads(dsDati) Then
                TogliCheckPulsantiToolBar()
                Exit Sub
            End If

            AssegnaDataSet()


            grLead.DataSource = dcDati
            grLead.Refresh()


            SetStato(1)

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Offers reuse oCleGser.SelezionaOfferte with whatever filters are set on oCleGser at the
    ''' time, which may be the fixed ones if CheckOfferteAperte ran with bCheck False.
    ''' </summary>
    Public Overridable Sub VisualizzaOfferte()
        Try
            If Not oCleGser.SelezionaOfferte(dsDati) Then
                TogliCheckPulsantiToolBar()
                Exit Sub
            End If
            AssegnaDataSet()
            grToff.DataSource = dcDati
            SetStato(6)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region
#Region "Assegnazione campo colore"


    ''' <summary>
    ''' Writes an ARGB color into backcolor_op_prior from op_prior: 0.5 gives lime green, 1 gives
    ''' yellow, 2 gives red. Any other value leaves the column as it is, DBNull for a new column.
    ''' The function returns True when it runs or skips, and False after an exception.
    ''' </summary>
    Public Overridable Function AssegnaColoriGrigliaChia(ByRef dtrT As DataRow) As Boolean
        Try
            If Not grChia.Visible Then
                Return True
            End If

            If dtrT Is Nothing Then Return True

            ' The row state is read before any write, so the color assignment can be hidden from
            ' change tracking below.
            Dim nState As DataRowState = dtrT.RowState

            ' The column is created on first use and then exists for every row of the table. Added
            ' without a type it is a String column, so Color.Red.ToArgb (-65536) is stored as the
            ' text "-65536".
            If Not dtrT.Table.Columns.Contains("backcolor_op_prior") Then
                dtrT.Table.Columns.Add("backcolor_op_prior")
            End If

            Dim op_prior As Decimal = NTSCDec(dtrT.Item("op_prior"))


            If op_prior = NTSCDec(0.5) Then
                dtrT.Item("backcolor_op_prior") = Color.LimeGreen.ToArgb
            ElseIf op_prior = 1 Then
                dtrT.Item("backcolor_op_prior") = Color.Yellow.ToArgb
            ElseIf op_prior = 2 Then
                dtrT.Item("backcolor_op_prior") = Color.Red.ToArgb
            End If

            ' A row that was Unchanged before is accepted again, so setting the color does not
            ' mark it Modified. Rows that were Added or Modified keep their state and their
            ' pending changes.
            If nState = DataRowState.Unchanged Then dtrT.AcceptChanges()

            Return True

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function


    ''' <summary>
    ''' Same rules as AssegnaColoriGrigliaChia, applied to op1_prior and backcolor_op1_prior, and
    ''' skipped while grChi1 is not visible.
    ''' </summary>
    Public Overridable Function AssegnaColoriGrigliaChi1(ByRef dtrT As DataRow) As Boolean
        Try

            If Not grChi1.Visible Then Return True
            If dtrT Is Nothing Then Return True

            Dim nState As DataRowState = dtrT.RowState

            If Not dtrT.Table.Columns.Contains("backcolor_op1_prior") Then
                dtrT.Table.Columns.Add("backcolor_op1_prior")
            End If

            Dim op1_prior As Decimal = NTSCDec(dtrT.Item("op1_prior"))


            If op1_prior = NTSCDec(0.5) Then
                dtrT.Item("backcolor_op1_prior") = Color.LimeGreen.ToArgb
            ElseIf op1_prior = 1 Then
                dtrT.Item("backcolor_op1_prior") = Color.Yellow.ToArgb
            ElseIf op1_prior = 2 Then
                dtrT.Item("backcolor_op1_prior") = Color.Red.ToArgb
            End If

            ' Restoring Unchanged keeps the color write out of the row's pending changes, so a row
            ' that was not edited still reads as not edited.
            If nState = DataRowState.Unchanged Then dtrT.AcceptChanges()

            Return True

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function


#End Region

End Class
