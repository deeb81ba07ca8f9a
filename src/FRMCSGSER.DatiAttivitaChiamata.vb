' Fills the lead and call detail boxes on the form from the row currently selected in one of three
' grids: grvAttc, grvAttp or grvChia. The first two methods read a lead code and a call code from
' the activity row. They fill the lead box through CompilaBoxLeadOrganig and CheckOfferteAperte,
' then fetch the call through oCleGser.RitornaChiamata and build a multi-line summary for
' edChiamata. DatiChiamata builds the same summary straight from the call grid row, with no
' lookup. All three write to the same edit boxes, labels and toolbar items, so whichever runs last
' decides what the panel shows.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Controls

Imports SytaVan.CLN__STD

Partial Public Class FRMCSGSER
    Inherits SytaVan.FRM__CHIL

#Region "Declare"

#End Region

#Region "Function&Sub"
    ''' <summary>
    ''' Runs only when pnGrid and grAttc are visible and the DATI table has rows; otherwise the
    ''' panels keep what they showed before. Any exception goes to GestError for reporting and
    ''' logging, and controls updated before the failure keep their new values.
    ''' </summary>
    Public Overridable Sub DatiAttconsc()

        Dim dtChiamata As New DataTable
        Dim nLOrg As Integer = 0
        Dim sLead As String = ""
        Dim sNote As String = ""
        Dim sChiamata As String = ""

        Try
            If Not pnGrid.Visible Then
                Exit Sub
            End If

            If Not grAttc.Visible Then
                Exit Sub
            End If

            If dsDati.Tables("DATI").Rows.Count = 0 Then
                Exit Sub
            End If

            ' The lead filter is reset before the new lead code is written. edLead and
            ' cmdOfferteAperte start cleared and disabled for every row, so a row with no lead
            ' leaves them that way.
            cmdAzzeraFiltroLead_Click(Me, Nothing)
            ' NTSGetCurrentDataRow reads ac_codlead from the focused grvAttc row; NTSCStr turns it
            ' into text here, and NTSCInt turns that text into a number for the zero test below.
            edCodlead.Text = NTSCStr(grvAttc.NTSGetCurrentDataRow("ac_codlead"))
            edLead.Text = ""
            cmdOfferteAperte.Enabled = False
            ' A row with a lead code of 0 skips the lead part, and the call part below still runs
            ' for it.
            If NTSCInt(edCodlead.Text) <> 0 Then
                Call CompilaBoxLeadOrganig(NTSCInt(edCodlead.Text))
                Call CheckOfferteAperte(True)
                Call GctlSetVisEnab(tlbApriLead, False)
                If nLOrg <> 0 Then
                    Call GctlSetVisEnab(tlbDatiCliente, False)
                Else
                    tlbDatiCliente.Enabled = False
                End If
            End If

            ' The call part mirrors the lead part: the call filter is reset, edCodchia gets
            ' ac_codchia and edChiamata is cleared. A row with call code 0 therefore ends with an
            ' empty call box, and lbChiamata keeps its earlier text.
            Call cmdAzzeraFiltroChiamata_Click(Me, Nothing)
            edCodchia.Text = NTSCStr(grvAttc.NTSGetCurrentDataRow("ac_codchia"))
            edChiamata.Text = ""
            sLead = ""
            If NTSCInt(grvAttc.NTSGetCurrentDataRow("ac_codchia")) <> 0 Then
                ' The label shows the call ID before the lookup, so it stays set even when
                ' RitornaChiamata returns False and edChiamata stays empty.
                lbChiamata.Text = oApp.Tr(Me, 129815704585468750, "ID CHIAMATA --> '|" & NTSCStr(grvAttc.NTSGetCurrentDataRow("ac_codchia")) & "|'")
                ' A True result is taken to mean dtChiamata holds at least one row, and only the
                ' first row is read.
                If oCleGser.RitornaChiamata(NTSCInt(edCodchia.Text), dtChiamata) Then
                    With CType(dtChiamata.Rows(0), DataRow)
                        ' Layout with the default texts: op_codtchi X1, tb_destchi Repair, empty
                        ' op_oggetto, status A and note "call back" give "Tipo: X1 Repair",
                        ' "Status: Aperto/da trattare" and "Note: call back" on three
                        ' CRLF-separated lines.
                        sLead = oApp.Tr(Me, 129815704614492188, "Tipo: ") & NTSCStr(.Item("op_codtchi"))
                        If NTSCStr(.Item("tb_destchi")) <> "" Then
                            sLead += " " & NTSCStr(.Item("tb_destchi"))
                        End If
                        sLead += Chr(13) & Chr(10)

                        If NTSCStr(.Item("op_oggetto")) <> "" Then
                            sLead += oApp.Tr(Me, 129815704638964844, "Oggetto: ") & NTSCStr(.Item("op_oggetto")) & Chr(13) & Chr(10)
                        End If

                        sLead += oApp.Tr(Me, 129815704664306641, "Status: ")
                        ' A status letter not listed here leaves the line as "Status: " with
                        ' nothing after it; the line break below is added either way.
                        Select Case NTSCStr(.Item("op_status"))
                            Case "A" : sLead += oApp.Tr(Me, 129815705152734375, "Aperto/da trattare")
                            Case "O" : sLead += oApp.Tr(Me, 129815705167109375, "Sospeso in attesa di risposta")
                            Case "S" : sLead += oApp.Tr(Me, 129815705181298829, "Sospeso/da riprendere")
                            Case "C" : sLead += oApp.Tr(Me, 129815705197226563, "Chiuso con successo")
                            Case "Z" : sLead += oApp.Tr(Me, 129815705211982422, "Chiuso/non riparato")
                            Case "D" : sLead += oApp.Tr(Me, 129815705225800782, "Da verificare")
                            Case "E" : sLead += oApp.Tr(Me, 129815705239785157, "In esecuzione")
                            Case "H" : sLead += oApp.Tr(Me, 129815705255507813, "In attesa di ricevimento apparecchio")
                            Case "I" : sLead += oApp.Tr(Me, 129815705273720704, "In attesa di spedizione apparecchio")
                            Case "Q" : sLead += oApp.Tr(Me, 129815705288115235, "Ordinare ricambi")
                            Case "R" : sLead += oApp.Tr(Me, 129815705302705079, "In attesa di ricambi")
                            Case "B" : sLead += oApp.Tr(Me, 129815705319492188, "Altro")
                        End Select
                        sLead += Chr(13) & Chr(10)
                        ' The note comes last and gets no trailing line break.
                        If NTSCStr(.Item("op_note")) <> "" Then
                            sLead += oApp.Tr(Me, 129815705357304688, "Note: ") & NTSCStr(.Item("op_note"))
                        End If
                        edChiamata.Text = sLead
                    End With
                End If
                ' The table is cleared and disposed only in the nonzero-call branch, after the
                ' summary has been copied into edChiamata.
                dtChiamata.Clear()
                dtChiamata.Dispose()

                Call GctlSetVisEnab(tlbApriChiamata, False)
            End If

            Me.Refresh()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as DatiAttconsc, but gated on grAttp and reading the ap_codlead and ap_codchia
    ''' columns of grvAttp. Keep the two in step when changing the summary format.
    ''' </summary>
    Public Overridable Sub DatiAttprevc()

        Dim dtChiamata As New DataTable
        Dim nLOrg As Integer = 0
        Dim sLead As String = ""
        Dim sNote As String = ""
        Dim sChiamata As String = ""

        Try
            If Not pnGrid.Visible Then
                Exit Sub
            End If

            If Not grAttp.Visible Then
                Exit Sub
            End If

            If dsDati.Tables("DATI").Rows.Count = 0 Then
                Exit Sub
            End If

            cmdAzzeraFiltroLead_Click(Me, Nothing)
            edCodlead.Text = NTSCStr(grvAttp.NTSGetCurrentDataRow("ap_codlead"))
            edLead.Text = ""
            cmdOfferteAperte.Enabled = False
            ' A row with a lead code of 0 skips the lead part, and the call part below still runs
            ' for it.
            If NTSCInt(edCodlead.Text) <> 0 Then
                Call CompilaBoxLeadOrganig(NTSCInt(edCodlead.Text))
                Call CheckOfferteAperte(True)
                Call GctlSetVisEnab(tlbApriLead, False)
                If nLOrg <> 0 Then
                    Call GctlSetVisEnab(tlbDatiCliente, False)
                Else
                    tlbDatiCliente.Enabled = False
                End If
            End If

            Call cmdAzzeraFiltroChiamata_Click(Me, Nothing)
            edCodchia.Text = NTSCStr(grvAttp.NTSGetCurrentDataRow("ap_codchia"))
            edChiamata.Text = ""
            sLead = ""
            ' Call code 0 skips the label update, the lookup and the tlbApriChiamata change.
            If NTSCInt(grvAttp.NTSGetCurrentDataRow("ap_codchia")) <> 0 Then
                lbChiamata.Text = oApp.Tr(Me, 129815449309560547, "ID CHIAMATA --> '|" & NTSCStr(grvAttp.NTSGetCurrentDataRow("ap_codchia")) & "|'")
                ' As in DatiAttconsc, only the first row of dtChiamata is used, and a False result
                ' leaves edChiamata empty.
                If oCleGser.RitornaChiamata(NTSCInt(edCodchia.Text), dtChiamata) Then
                    With CType(dtChiamata.Rows(0), DataRow)
                        sLead = oApp.Tr(Me, 129815454168544922, "Tipo: ") & NTSCStr(.Item("op_codtchi"))
                        If NTSCStr(.Item("tb_destchi")) <> "" Then
                            sLead += " " & NTSCStr(.Item("tb_destchi"))
                        End If
                        sLead += Chr(13) & Chr(10)

                        If NTSCStr(.Item("op_oggetto")) <> "" Then
                            sLead += oApp.Tr(Me, 129815454820634766, "Oggetto: ") & NTSCStr(.Item("op_oggetto")) & Chr(13) & Chr(10)
                        End If

                        sLead += oApp.Tr(Me, 129815455174443360, "Status: ")
                        Select Case NTSCStr(.Item("op_status"))
                            Case "A" : sLead += oApp.Tr(Me, 129815456372197266, "Aperto/da trattare")
                            Case "O" : sLead += oApp.Tr(Me, 129815456390976563, "Sospeso in attesa di risposta")
                            Case "S" : sLead += oApp.Tr(Me, 129815456411298829, "Sospeso/da riprendere")
                            Case "C" : sLead += oApp.Tr(Me, 129815456427500000, "Chiuso con successo")
                            Case "Z" : sLead += oApp.Tr(Me, 129815456449033204, "Chiuso/non riparato")
                            Case "D" : sLead += oApp.Tr(Me, 129815456470859375, "Da verificare")
                            Case "E" : sLead += oApp.Tr(Me, 129815456489521485, "In esecuzione")
                            Case "H" : sLead += oApp.Tr(Me, 129815456504882813, "In attesa di ricevimento apparecchio")
                            Case "I" : sLead += oApp.Tr(Me, 129815456520351563, "In attesa di spedizione apparecchio")
                            Case "Q" : sLead += oApp.Tr(Me, 129815456536669922, "Ordinare ricambi")
                            Case "R" : sLead += oApp.Tr(Me, 129815456554960938, "In attesa di ricambi")
                            Case "B" : sLead += oApp.Tr(Me, 129815456571894532, "Altro")
                        End Select
                        sLead += Chr(13) & Chr(10)
                        If NTSCStr(.Item("op_note")) <> "" Then
                            sLead += oApp.Tr(Me, 129815457009335938, "Note: ") & NTSCStr(.Item("op_note"))
                        End If
                        edChiamata.Text = sLead
                    End With
                End If
                dtChiamata.Clear()
                dtChiamata.Dispose()

                Call GctlSetVisEnab(tlbApriChiamata, False)
            End If

            Me.Refresh()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the activity variants, this checks only pnGrid and not the visibility of a specific
    ''' grid. It calls CompilaBoxLeadOrganig and CheckOfferteAperte even when op_codlead is 0. With
    ''' bNoDatiChimata True, edChiamata is still cleared but the built summary is not written, so
    ''' the box ends empty while the label, lead box and toolbar items are refreshed.
    ''' </summary>
    Public Overridable Sub DatiChiamata(ByVal bNoDatiChimata As Boolean)

        Dim dtChiamata As New DataTable
        Dim nLOrg As Integer = 0
        Dim sLead As String = ""
        Dim sNote As String = ""
        Dim sChiamata As String = ""

        Try
            If Not pnGrid.Visible Then
                Exit Sub
            End If
            If dsDati.Tables("DATI").Rows.Count = 0 Then
                Exit Sub
            End If

            cmdAzzeraFiltroLead_Click(Me, Nothing)
            edCodlead.Text = NTSCStr(grvChia.NTSGetCurrentDataRow("op_codlead"))
            Call CompilaBoxLeadOrganig(NTSCInt(edCodlead.Text))
            Call CheckOfferteAperte(True)

            lbChiamata.Text = oApp.Tr(Me, 129814845563017006, "ID CHIAMATA --> '|" & NTSCStr(grvChia.NTSGetCurrentDataRow("op_codchia")) & "|'")
            edCodchia.Text = NTSCStr(grvChia.NTSGetCurrentDataRow("op_codchia"))
            edChiamata.Text = ""
            sLead = ""
            ' The text comes from the grvChia row itself, using op_descodtchi for the type
            ' description. Each field is trimmed, so a value of only spaces counts as empty here,
            ' while the activity variants test untrimmed values from the query result.
            sLead = oApp.Tr(Me, 129815398367070313, "Tipo: ") & NTSCStr(grvChia.NTSGetCurrentDataRow("op_codtchi"))
            If NTSCStr(grvChia.NTSGetCurrentDataRow("op_descodtchi")).Trim <> "" Then
                sLead += " " & NTSCStr(grvChia.NTSGetCurrentDataRow("op_descodtchi"))
            End If
            sLead += Chr(13) & Chr(10)

            If NTSCStr(grvChia.NTSGetCurrentDataRow("op_oggetto")).Trim <> "" Then
                sLead += oApp.Tr(Me, 129815403135019532, "Oggetto: ") & NTSCStr(grvChia.NTSGetCurrentDataRow("op_oggetto")).Trim & Chr(13) & Chr(10)
            End If

            sLead += oApp.Tr(Me, 129815403501474610, "Status: ")
            ' Same status letters as in the other methods, with D tested first; an unlisted letter
            ' leaves "Status: " bare.
            Select Case NTSCStr(grvChia.NTSGetCurrentDataRow("op_status"))
                Case "D" : sLead += oApp.Tr(Me, 129815404442207032, "Da verificare")
                Case "A" : sLead += oApp.Tr(Me, 129815404461708985, "Aperto/da trattare")
                Case "O" : sLead += oApp.Tr(Me, 129815404477812500, "Sospeso in attesa di risposta")
                Case "S" : sLead += oApp.Tr(Me, 129815404493457032, "Sospeso/da riprendere")
                Case "C" : sLead += oApp.Tr(Me, 129815404554521485, "Chiuso con successo")
                Case "Z" : sLead += oApp.Tr(Me, 129815404572988282, "Chiuso/non riparato")
                Case "E" : sLead += oApp.Tr(Me, 129815404592001954, "In esecuzione")
                Case "H" : sLead += oApp.Tr(Me, 129815404610214844, "In attesa di ricevimento apparecchio")
                Case "I" : sLead += oApp.Tr(Me, 129815404627177735, "In attesa di spedizione apparecchio")
                Case "Q" : sLead += oApp.Tr(Me, 129815404642812500, "Ordinare ricambi")
                Case "R" : sLead += oApp.Tr(Me, 129815404684814454, "In attesa di ricambi")
                Case "B" : sLead += oApp.Tr(Me, 129815404701435547, "Altro")
            End Select
            sLead += Chr(13) & Chr(10)
            If NTSCStr(grvChia.NTSGetCurrentDataRow("op_note")).Trim <> "" Then
                sLead += oApp.Tr(Me, 129815405679042969, "Note: ") & NTSCStr(grvChia.NTSGetCurrentDataRow("op_note")).Trim
            End If
            If Not bNoDatiChimata Then
                edChiamata.Text = sLead
            End If

            ' These toolbar updates run for every row here, not only when a lead or call code is
            ' nonzero.
            Call GctlSetVisEnab(tlbApriLead, False)
            Call GctlSetVisEnab(tlbApriChiamata, False)
            If nLOrg <> 0 Then
                Call GctlSetVisEnab(tlbDatiCliente, False)
            Else
                tlbDatiCliente.Enabled = False
            End If

            Me.Refresh()
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Finally runs on normal exit, on the early Exit Sub returns inside Try and after an
            ' error, so the local table is always cleared and disposed.
            dtChiamata.Clear()
            dtChiamata.Dispose()
        End Try
    End Sub

#End Region

End Class
