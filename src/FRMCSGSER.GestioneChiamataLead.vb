' Opens the call-management and lead-management child windows from this form, then refreshes the
' form once the child returns. GestioneChiamata and GestioneLead follow the same path. First they
' check that there is something to open or a lead to attach to. Then they build a parameter for
' the child and run it. If the child runs modally, they re-validate the filter code, reload the
' DATI table of dsDati with the ids already shown plus the newly inserted one, and rebind through
' AssegnaDataSet and dcDati. Last, they write a text summary into edChiamata or edOrganig. The
' toolbar toggles tlbVisChiamate, tlbVisChiamateAtt and tlbVisLead choose which grid and column
' prefix (op_, op1_, le_) apply, and tlbNoModal stops each method right after the child is
' launched.
Imports System.Math
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__LOG
Imports SytaVan.CLE__STD
Imports SytaVan.CLE__MENU

Partial Public Class FRMCSGSER
    Inherits SytaVan.FRM__CHIL
#Region " Dichiarazioni Variabili "

#End Region

#Region " GestioneChiamata è"
    ''' <summary>
    ''' Opens an existing call (bNew False) or starts a new one for the lead in edCodlead (bNew
    ''' True). When bVisualizzaFiltro is set and edCodchia is filled, the call id comes from that
    ''' filter box rather than from the current grid row.
    ''' </summary>
    Public Overridable Sub GestioneChiamata(ByVal bNew As Boolean, ByVal bVisualizzaFiltro As Boolean)
        Dim bOk As Boolean = True
        Dim bChiamataInserita As Boolean = False
        Dim dtReso As DataTable
        Dim i, iNumchiaNew As Integer
        Dim iNumchia As Integer = 0
        iNumchiaNew = 0
        Dim iNumchiaApri As Integer = 0
        i = 0
        Dim strAppoggioChia As String
        Dim cParam As String = ""
        strAppoggioChia = ""
        Dim strAppoggioAaa As String = ""
        dtReso = New DataTable()
        Dim drArray() As DataRow
        Dim dr As DataRow
        Dim dr1 As DataRow
        Try
            '--------------------------------------------------------------------
            'SE SIAMO IN MODIFICA E C'è IL GRID BOOKMARKO IL VALORE
            '--------------------------------------------------------------------
            If Not bNew And (grChia.Visible Or grChi1.Visible) Then
                ' When opening with a call grid visible, an empty DATI table means there is no
                ' current row to read, so the method stops.
                If dsDati.Tables("DATI").Rows.Count = 0 Then Exit Sub
                If tlbVisChiamate.Down Then
                    ' The calls view reads the op_ columns and the call-activities view reads the
                    ' op1_ columns of the same DATI table.
                    iNumchia = CLN__STD.NTSCInt(grvChia.NTSGetCurrentDataRow()("op_codchia"))
                ElseIf tlbVisChiamateAtt.Down Then
                    iNumchia = CLN__STD.NTSCInt(grvChi1.NTSGetCurrentDataRow()("op1_codchia"))
                End If
            End If

            ' The empty Then branch skips every precondition when an existing call is opened from
            ' a filled call filter. Otherwise, opening needs one of the two call views toggled,
            ' and a new call needs a lead filter.
            If Not edCodchia.Text = "" And Not bNew Then
            Else
                If Not bNew And Not tlbVisChiamate.Down And Not tlbVisChiamateAtt.Down Then
                    Exit Sub
                End If
                If grChia.Visible Or grChi1.Visible Then
                    If Not bNew And dsDati.Tables("DATI").Rows.Count = 0 Then
                        Exit Sub
                    End If
                End If
                ' A new call must be tied to a lead, so edCodlead has to hold a value before the
                ' child is launched.
                If bNew And edCodlead.Text = "" Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129820791028446299, "Indicare un filtro Lead valido prima di passare all'inserimento di una nuova Chiamata."))
                    Exit Sub
                End If
            End If

            ' Picks the call id passed to the child: the filter value, else the current row of the
            ' toggled view, else 0. bOk is never changed from True, so the third branch is taken
            ' for a new call. With the grid panel hidden, the id is always 0.
            If pnGrid.Visible Then
                If bVisualizzaFiltro And Not edCodchia.Text = "" Then
                    iNumchiaApri = CLN__STD.NTSCInt(edCodchia.Text)
                ElseIf Not bNew Then
                    If tlbVisChiamate.Down Then
                        iNumchiaApri = CLN__STD.NTSCInt(grvChia.NTSGetCurrentDataRow()("op_codchia"))
                    ElseIf tlbVisChiamateAtt.Down Then
                        iNumchiaApri = CLN__STD.NTSCInt(grvChi1.NTSGetCurrentDataRow()("op1_codchia"))
                    End If
                ElseIf bNew = bOk Then
                    iNumchiaApri = 0
                End If
            Else
                iNumchiaApri = 0
            End If

            ' Builds five semicolon-terminated fields. New call for lead 123 gives
            ' "NUOV;000000123;000000000;000000000;000000000;". Opening call 45 gives
            ' "APRI;000000000;000000045;000000000;000000000;". Right keeps only the last 9
            ' characters, so longer values lose their leading digits.
            cParam = IIf(bNew, "NUOV", "APRI").ToString & ";" & Microsoft.VisualBasic.Right("".PadLeft(9, "0") & IIf(bNew, edCodlead.Text, "").ToString, 9) & ";" & Microsoft.VisualBasic.Right("".PadLeft(9, "0") & IIf(Not bNew, iNumchiaApri, "").ToString, 9) & ";" & "".PadLeft(9, "0") & ";" & "".PadLeft(9, "0") & ";"
            ' The last two arguments make the child modal unless tlbNoModal is checked; the
            ' refresh below relies on the child having already closed.
            oMenu.RunChild("BSCSGCHI", "CLSCSGCHI", "Gestione Chiamate", DittaCorrente, "", "", Nothing, cParam, Not tlbNoModal.Checked, Not tlbNoModal.Checked)

            ' In non-modal mode the child may still be open, so nothing is refreshed here.
            If tlbNoModal.Checked Then
                Exit Sub
            End If

            If Not edCodchia.Text = "" Then
                ' If the code in edCodchia no longer validates against NNCHIAM, the label is
                ' restored and both call boxes are emptied. That empty filter then affects which
                ' summary branch runs below.
                If Not oMenu.ValCodiceDb(edCodchia.Text, DittaCorrente, "NNCHIAM", "N", "", Nothing, "", "", "") Then
                    lbChiamata.Text = oApp.Tr(Me, 129820800744387539, "ID CHIAMATA")
                    edCodchia.Text = ""
                    edChiamata.Text = ""
                End If
            End If

            '******************************************************************************************************
            'Carica Griglia Chiamate
            '******************************************************************************************************
            If Not pnGrid.Visible Or (Not tlbVisChiamate.Down And Not tlbVisChiamateAtt.Down) Then
            Else
                ' Collects the ids currently in the grid as a comma list so that the reload shows
                ' the same rows; rows with id 0 are left out.
                If tlbVisChiamate.Down Or tlbVisChiamateAtt.Down Then
                    If Not dsDati.Tables("DATI").Rows.Count = 0 Then
                        drArray = Nothing
                        If tlbVisChiamate.Down Then
                            drArray = dsDati.Tables("DATI").Select("op_codchia <> 0")
                        Else
                            drArray = dsDati.Tables("DATI").Select("op1_codchia <> 0")
                        End If
                        If Not drArray.Length = 0 Then
                            For i = 0 To drArray.Length - 1
                                If tlbVisChiamate.Down Then
                                    strAppoggioChia = strAppoggioChia & NTSCStr(drArray(i)("op_codchia")) & ","
                                Else
                                    strAppoggioChia = strAppoggioChia & NTSCStr(drArray(i)("op1_codchia")) & ","
                                End If
                            Next
                        End If
                    End If

                    ' Appends the last inserted call id so the new call appears in the reloaded
                    ' grid. iNumchiaNew is set only here, so it stays 0 when the grid panel is
                    ' hidden or no call view is toggled.
                    If bNew Then
                        'salvo il nuovo record nella stringa che utilizzerò per estrapolare l'elenco dei record da evidenziare
                        If oCleGser.RitornaUltimaChiamataInserita(iNumchiaNew) Then
                            strAppoggioChia = strAppoggioChia & NTSCStr(iNumchiaNew) & ","
                        End If
                    End If

                    'levo la virgola finale
                    If Not strAppoggioChia = "" Then
                        ' Drops the trailing comma, e.g. "12,45," becomes "12,45"; an empty list
                        ' stays empty.
                        strAppoggioChia = Mid(strAppoggioChia, 1, strAppoggioChia.Length - 1)
                    End If

                    ' Reloads DATI from the id list for the active view, then AssegnaDataSet
                    ' refreshes dcDati before the grid is bound to it again.
                    If tlbVisChiamate.Down Then
                        oCleGser.SelezionaElencoChiamate(strAppoggioChia, dsDati)
                        AssegnaDataSet()
                        grChia.DataSource = dcDati
                    Else
                        oCleGser.SelezionaElencoChiamateAttivita(strAppoggioChia, dsDati)
                        AssegnaDataSet()
                        grChi1.DataSource = dcDati
                    End If
                End If

                'aggiorno i colori delle righe della vista corrente
                If tlbVisChiamate.Down Then
                    ' State 2 belongs to the calls view and state 3 to the activities view; every
                    ' reloaded row is recoloured through the matching routine.
                    SetStato(2)
                    For Each dr In dsDati.Tables("DATI").Rows
                        AssegnaColoriGrigliaChia(dr)
                    Next
                Else
                    SetStato(3)
                    For Each dr1 In dsDati.Tables("DATI").Rows
                        AssegnaColoriGrigliaChi1(dr1)
                    Next
                End If
            End If
            '******************************************************************************************************
            'FINE - Carica Griglia Chiamate
            '******************************************************************************************************

            If bNew And (Not iNumchiaNew = 0) And (Not edCodlead.Text = "") And (edCodchia.Text = "") Then
                'solo in quello appena inserito
                bChiamataInserita = True
            End If

            ' Opening an existing call takes its id from the call filter box. The summary is built
            ' only when a lead filter is also set.
            If Not bNew And (Not edCodchia.Text = "") Then iNumchiaNew = NTSCInt(edCodchia.Text)
            ' For a new call, the summary needs a nonzero new id, a lead filter and an empty call
            ' filter. For an open call, it needs both filters set.
            If Not bNew And (Not iNumchiaNew = 0) And (Not edCodlead.Text = "") And (Not edCodchia.Text = "") Then
                'Modifica già inserita
                bChiamataInserita = True
            End If

            If bChiamataInserita = True Then

                ' The label shows the id between pipes, e.g. "ID CHIAMATA --> '|45|'", and
                ' edCodchia is overwritten with that id.
                lbChiamata.Text = oApp.Tr(Me, 129820820193206023, "ID CHIAMATA --> '|" & NTSCStr(iNumchiaNew) & "|'")
                edCodchia.Text = iNumchiaNew.ToString
                ' RitornaChiamata fills dtReso, and only its first row feeds the summary.
                If oCleGser.RitornaChiamata(NTSCInt(edCodchia.Text), dtReso) Then
                    Dim drRow As System.Data.DataRow
                    drRow = dtReso.Rows(0)
                    ' The summary reads "Tipo: code description", then "Oggetto:" if present, then
                    ' "Status:", then "Note:" if present, each on its own CRLF line. A
                    ' description, subject or note that is empty is left out.
                    strAppoggioAaa = oApp.Tr(Me, 129820820231273891, "Tipo: ") & NTSCStr(drRow("op_codtchi"))
                    If Not NTSCStr(drRow("tb_destchi")) = "" Then
                        strAppoggioAaa = strAppoggioAaa & " " & NTSCStr(drRow("tb_destchi"))
                    End If
                    strAppoggioAaa = strAppoggioAaa & Chr(13) & Chr(10)

                    If Not NTSCStr(drRow("op_oggetto")) = "" Then
                        strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820367529123, "Oggetto: ") & NTSCStr(drRow("op_oggetto")) & Chr(13) & Chr(10)
                    End If

                    strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820397012677, "Status: ")

                    ' Maps the one-letter op_status to its translated text. Any other code leaves
                    ' "Status: " followed only by the line break.
                    Select Case NTSCStr(drRow("op_status"))
                        Case "A"
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820434055115, "Aperto/da trattare")
                        Case "O"
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820450569421, "Sospeso in attesa di risposta")
                        Case "S"
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820467337643, "Sospeso/da riprendere")
                        Case "C"
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820485004337, "Chiuso con successo")
                        Case "Z"
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820499624039, "Chiuso/non riparato")
                        Case "D"
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820516421559, "Da verificare")
                        Case "E"
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820531051027, "In esecuzione")
                        Case "H"
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820546969607, "In attesa di ricevimento apparecchio")
                        Case "I"
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820587127399, "In attesa di spedizione apparecchio")
                        Case "Q"
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820602616275, "Ordinare ricambi")
                        Case "R"
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820617050423, "In attesa di ricambi")
                        Case "B"
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820637207447, "Altro")
                    End Select

                    strAppoggioAaa = strAppoggioAaa & Chr(13) & Chr(10)

                    If Not NTSCStr(drRow("op_note")) = "" Then
                        strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129820820665460485, "Note: ") & NTSCStr(drRow("op_note"))
                    End If

                    edChiamata.Text = strAppoggioAaa

                    drRow = Nothing
                End If
            End If

        Catch ex As Exception
            Dim strMessage As String
            ' Any exception is passed to GestError, which uses the application's error info and
            ' log file, and the form stays open.
            strMessage = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' The Finally block runs on every exit, including the Exit Sub statements inside the
            ' Try, so dtReso is always cleared and disposed.
            dtReso.Clear()
            dtReso.Dispose()
        End Try
    End Sub
#End Region

#Region "GestioneLead()"

    ''' <summary>
    ''' Opens the lead child form for a new lead or an existing one. If that child runs modally, it
    ''' then reloads the lead grid and rebuilds the organigram text of the filtered lead.
    ''' </summary>
    Public Overridable Sub GestioneLead(ByVal bNew As Boolean, ByVal bVisualizzaFiltro As Boolean)
        Dim dtReso As DataTable
        Dim i As Integer = 0
        Dim iNumLead As Integer
        Dim oParam As CLE__CLDP
        Dim strAppoggioLead As String = ""
        Dim strAppoggioAaa As String = ""
        oParam = New CLE__CLDP
        dtReso = New DataTable()
        Try
            Dim drArray() As DataRow
            ' Opening with the lead grid visible but empty leaves no row to open, so the method
            ' stops.
            If Not bNew And grLead.Visible Then
                If dsDati.Tables("DATI").Rows.Count = 0 Then Exit Sub
            End If
            ' With a lead filter set, the checks are skipped. Without one, opening needs the lead
            ' view toggled and a grid that is not empty.
            If Not edCodlead.Text = "" Then
            Else
                If Not bNew And Not tlbVisLead.Down Then
                    Exit Sub
                End If
                If grLead.Visible Then
                    If Not bNew And dsDati.Tables("DATI").Rows.Count = 0 Then
                        Exit Sub
                    End If
                End If
            End If

            iNumLead = 0
            If bNew Then
                ' Unlike the call parameter, the lead id is appended unpadded: "NUOV;0" for a new
                ' lead, "APRI;57" for lead 57. When opening with the grid panel hidden, the id
                ' stays 0.
                oParam.strParam = "NUOV;"
            Else
                oParam.strParam = "APRI;"
                If pnGrid.Visible Then
                    If bVisualizzaFiltro And Not edCodlead.Text = "" Then
                        iNumLead = NTSCInt(edCodlead.Text)
                    ElseIf tlbVisLead.Down Then
                        iNumLead = NTSCInt(grvLead.NTSGetCurrentDataRow()("le_codlead"))
                    End If
                End If
            End If

            oParam.strParam += CStr(iNumLead)
            ' The child gets oParam as an object instead of a string, so values it stores there
            ' can be read back after a modal run.
            oMenu.RunChild("SytaVan", "FRMCRLEAD", "", DittaCorrente, "", "BNCRLEAD", oParam, "", Not tlbNoModal.Checked, Not tlbNoModal.Checked)

            If tlbNoModal.Checked Then
                Exit Sub
            End If

            If Not edCodlead.Text = "" Then
                ' If the lead code no longer validates against LEADS, the lead boxes and
                ' organigram are emptied and the open-offers button is disabled.
                If Not oMenu.ValCodiceDb(edCodlead.Text, DittaCorrente, "LEADS", "N", "", Nothing, "", "", "") Then
                    lbLead.Text = oApp.Tr(Me, 129818090133367318, "ID LEAD")
                    edCodlead.Text = ""
                    edLead.Text = ""
                    cmdOfferteAperte.Enabled = False
                    edOrganig.Text = ""
                End If
            End If

            '******************************************************************************************************
            'Carico Griglia LEAD
            '******************************************************************************************************
            If Not Me.pnGrid.Visible Or Not tlbVisLead.Down Then
                ' With the grid panel hidden or the lead view off, the method ends here, so
                ' edOrganig is not rebuilt.
                Exit Sub
            End If

            If tlbVisLead.Down Then
                If Not dsDati.Tables("DATI").Rows.Count = 0 Then
                    drArray = Nothing
                    ' Collects the le_codlead values already shown, skipping zero ids, so the
                    ' reload keeps the same rows.
                    drArray = dsDati.Tables("DATI").Select("le_codlead <> 0")
                    If Not drArray.Length = 0 Then
                        For i = 0 To drArray.Length - 1
                            strAppoggioLead = strAppoggioLead & NTSCStr(drArray(i)("le_codlead")) & ","
                        Next
                    End If
                End If

                ' After a new lead, oParam.dPar1 is read back from the object given to the child.
                ' When it is nonzero, it is added to the list so that lead appears in the reloaded
                ' grid.
                If bNew And Not oParam.dPar1 = 0 Then
                    strAppoggioLead += oParam.dPar1.ToString & ","
                End If

                'levo la virgola finale
                If Not strAppoggioLead = "" Then
                    strAppoggioLead = Mid(strAppoggioLead, 1, strAppoggioLead.Length - 1)
                End If

                ' The comma list loses its trailing comma first. SelezionaElencoLeads then reloads
                ' DATI, and the grid is rebound to the refreshed dcDati.
                Call oCleGser.SelezionaElencoLeads(strAppoggioLead, dsDati)
                AssegnaDataSet()
                grLead.DataSource = dcDati
            End If
            ' State 1 belongs to the lead view.
            SetStato(1)

            '******************************************************************************************************
            'Fine - Carico Griglia LEAD
            '******************************************************************************************************

            If Not edCodlead.Text = "" Then
                edOrganig.Text = ""

                ' Builds one organigram line per dtReso row, separated by CRLF. Each line starts
                ' with the Chr(169) character and og_progr right-aligned in 9 spaces (3 becomes
                ' eight spaces then "3"). After it come title, contact names, role, phone, mobile
                ' and e-mail, each followed by a space and each left out when empty.
                If oCleGser.RitornaOrganigDaLead(NTSCInt(edCodlead.Text), dtReso) Then
                    For i = 0 To dtReso.Rows.Count - 1
                        If Not strAppoggioAaa = "" Then strAppoggioAaa = strAppoggioAaa & Chr(13) & Chr(10)

                        Dim drRow As System.Data.DataRow
                        drRow = dtReso.Rows(i)

                        strAppoggioAaa = strAppoggioAaa & Microsoft.VisualBasic.Chr(169) & Microsoft.VisualBasic.Right("".PadLeft(9) & NTSCStr(drRow("og_progr")), 9) & " "

                        If Not NTSCStr(drRow("og_titolo")) = "" Then
                            strAppoggioAaa = strAppoggioAaa & NTSCStr(drRow("og_titolo")) & " "
                        End If

                        If Not NTSCStr(drRow("og_descont")) = "" Then
                            strAppoggioAaa = strAppoggioAaa & NTSCStr(drRow("og_descont")) & " "
                        End If

                        If Not NTSCStr(drRow("og_descont2")) = "" Then
                            strAppoggioAaa = strAppoggioAaa & NTSCStr(drRow("og_descont2")) & " "
                        End If

                        If Not NTSCStr(drRow("tb_desruaz")) = "" Then
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129818090201407040, "Ruolo: ") & NTSCStr(drRow("tb_desruaz")) & " "
                        End If

                        If Not NTSCStr(drRow("og_telef")) = "" Then
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129818090223009432, "Telefono: ") & NTSCStr(drRow("og_telef")) & " "
                        End If
                        If Not NTSCStr(drRow("og_cell")) = "" Then
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129818090244768080, "Cellulare: ") & NTSCStr(drRow("og_cell")) & " "
                        End If
                        If Not NTSCStr(drRow("og_email")) = "" Then
                            strAppoggioAaa = strAppoggioAaa & oApp.Tr(Me, 129818090266614622, "E-mail: ") & NTSCStr(drRow("og_email")) & " "
                        End If

                        drRow = Nothing
                    Next
                End If

                ' dtReso is released here and again in the Finally block, which also covers the
                ' paths that exit early.
                dtReso.Clear()
                dtReso.Dispose()

                edOrganig.Text = strAppoggioAaa
            End If

        Catch ex As Exception
            Dim strMessage As String
            strMessage = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dtReso.Clear()
            dtReso.Dispose()
        End Try
    End Sub

#End Region

End Class
