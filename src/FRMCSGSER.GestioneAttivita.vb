' Opens the right editor for whichever list view is active, and fills the lead detail boxes with
' the lead's address and contact people. FileApri checks the view toggle buttons in a fixed order
' and hands off to a Gestione method. The activity handlers take a call code and an activity code,
' either from the current grid row or from the edCodchia filter. They pack these into a
' semicolon-separated string of nine-digit zero-padded fields and run the call-management child
' form. When that child runs modally, they reload dsDati table "DATI", rebind the grid to dcDati
' and set the form state.
Imports DevExpress.Utils
Imports SytaVan.CLN__STD

Partial Public Class FRMCSGSER
  Inherits FRM__CHIL

#Region " Dichiarazioni "

  ' Dichiarazione dataset

#End Region

#Region " Standard Form methods "

  Public Overridable Sub FileApri()
    Try

      ' With no view toggle down there is nothing to open, so the filters button is disabled too.
      If Not tlbVisLead.Down And _
         Not tlbVisChiamate.Down And _
         Not tlbVisChiamateAtt.Down And _
         Not tlbVisAttprevc.Down And _
         Not tlbVisAttconsc.Down And _
         Not tlbVisOfferte.Down Then
            tlbFiltri.Enabled = False
            Exit Sub
      End If

      ' Checks run in priority order (lead, both call views, to-do activities, done activities,
      ' offers), so if several toggles were down the first match wins.
      If tlbVisLead.Down Then
        GestioneLead(False, False)
        Exit Sub
      End If

      If tlbVisChiamate.Down Or tlbVisChiamateAtt.Down Then
        GestioneChiamata(False, False)
        Exit Sub
      End If

      If tlbVisAttprevc.Down Then
        GestioneAttprevc()
        Exit Sub
      End If

      If tlbVisAttconsc.Down Then
        GestioneAttconsc()
        Exit Sub
      End If

      If tlbVisOfferte.Down Then
        GestioneOfferte(False)
        Exit Sub
      End If


    Catch ex As Exception
      GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
    End Try
  End Sub

#End Region

#Region " Metodi di Aggiorna maschera e Dati "

  ''' <summary>
  ''' Returns True on success, and also when the lead is not found, which leaves both boxes empty;
  ''' after an exception GestError runs and the function falls through to the default False.
  ''' </summary>
  Public Overridable Function CompilaBoxLeadOrganig(ByVal lCodlead As Integer) As Boolean
    Dim dtTemp As New DataTable
    Dim loContPos As Integer = 0
    Dim sTemp As String = ""
    Dim sIndiriz As String = ""
    Dim sProv As String = ""
    Try

      edLead.Text = ""
      edOrganig.Text = ""

      If oMenu.ValCodiceDb(lCodlead.ToString, DittaCorrente, "LEADS", "N", "", dtTemp) Then
        ' The description found for le_stato in TABSTAT goes into sProv, and it is appended to the
        ' city line below.
        oMenu.ValCodiceDb(NTSCStr(dtTemp.Rows(0).Item("le_stato")), DittaCorrente, "TABSTAT", "S", sProv)

        With dtTemp.Rows(0)
          '------------------------
          ' Ditta - Descrizione
          '------------------------
          lbLead.Text = oApp.Tr(Me, 129815704251250000, "ID LEAD --> '") & NTSCStr(.Item("le_codlead")) & "'"

          '----------------------------
          ' Ditta - Indirizzo completo
          '----------------------------
          loContPos = NTSCInt(.Item("le_conto"))
          ' The address text is built as one line per non-empty field, joined with vbCrLf.
          sIndiriz = NTSCStr(.Item("le_descr1"))

          If NTSCStr(.Item("le_descr2")) <> "" Then
            sIndiriz &= vbCrLf & NTSCStr(.Item("le_descr2"))
          End If


          If NTSCStr(.Item("le_indir")) <> "" Then
            sIndiriz &= vbCrLf & NTSCStr(.Item("le_indir"))
          End If

          ' The city line appears if any part is non-empty. For example, cap "20100", city
          ' "Milano", prov "MI" and an empty status give "20100 Milano (MI) ", which Trim reduces
          ' to "20100 Milano (MI)".
          If NTSCStr(.Item("LE_CAP")) <> "" Or _
             NTSCStr(.Item("LE_CITTA")) <> "" Or _
             NTSCStr(.Item("LE_PROV")) <> "" Or _
             NTSCStr(sProv) <> "" Then

            sTemp = NTSCStr(.Item("le_cap")) + " " + NTSCStr(.Item("le_citta")) + " "
            If NTSCStr(.Item("le_prov")) <> "" Then
              sTemp = sTemp & "(" + NTSCStr(.Item("le_prov")) + ") "
            End If
            sTemp &= sProv
            sIndiriz &= vbCrLf & sTemp.Trim
          End If

          If NTSCStr(.Item("le_telef")) <> "" Then
            sIndiriz &= vbCrLf & oApp.Tr(Me, 129815704892861329, "Telefono: ") & NTSCStr(.Item("le_telef"))
          End If

          If NTSCStr(.Item("le_faxtlx")) <> "" Then
            sIndiriz &= vbCrLf & oApp.Tr(Me, 129815704914501954, "Fax: ") & NTSCStr(.Item("le_faxtlx"))
          End If

          If NTSCStr(.Item("le_email")) <> "" Then
            sIndiriz &= vbCrLf & oApp.Tr(Me, 129815704933525391, "E-mail: ") & NTSCStr(.Item("le_email"))
          End If

          If NTSCStr(.Item("le_cell")) <> "" Then
            sIndiriz &= vbCrLf & oApp.Tr(Me, 129815704951914063, "Cellulare: ") & NTSCStr(.Item("le_cell"))
          End If

          If NTSCStr(.Item("le_contatt")) <> "" Then
            sIndiriz &= vbCrLf & oApp.Tr(Me, 129815704973046875, "Contatto: ") & NTSCStr(.Item("le_contatt"))
          End If

        End With
      End If

      dtTemp.Clear()
      dtTemp.Dispose()

      edLead.Text = sIndiriz


      ' sIndiriz is reset and reused for the contact list, one line per row returned for the lead.
      sIndiriz = ""

      If oCleGser.RitornaOrganigDaLead(lCodlead, dtTemp) Then

        For Ciclo As Integer = 0 To dtTemp.Rows.Count - 1
          ' A line break goes before every row except the first.
          If sIndiriz <> "" Then
            sIndiriz &= vbCrLf
          End If

          With dtTemp.Rows(Ciclo)
            ' Each line starts with Chr(169) and og_progr right-aligned in nine characters, so
            ' progr 12 becomes seven spaces plus "12". Every appended field carries a trailing
            ' space.
            sIndiriz &= Chr(169) & Strings.Right("".PadLeft(9) & NTSCStr(.Item("og_progr")), 9) & " "
            If NTSCStr(.Item("og_titolo")) <> "" Then
              sIndiriz &= NTSCStr(.Item("og_titolo")) & " "
            End If
            If NTSCStr(.Item("og_descont")) <> "" Then
              sIndiriz &= NTSCStr(.Item("og_descont")) & " "
            End If
            If NTSCStr(.Item("og_descont2")) <> "" Then
              sIndiriz &= NTSCStr(.Item("og_descont2")) & " "
            End If

            If NTSCStr(.Item("tb_desruaz")) <> "" Then
              sIndiriz &= oApp.Tr(Me, 129815705017353516, "Ruolo: ") & NTSCStr(.Item("tb_desruaz")) & " "
            End If

            If NTSCStr(.Item("og_telef")) <> "" Then
              sIndiriz &= oApp.Tr(Me, 129815705038007813, "Telefono: ") & NTSCStr(.Item("og_telef")) & " "
            End If

            If NTSCStr(.Item("og_cell")) <> "" Then
              sIndiriz &= oApp.Tr(Me, 129815705078515625, "Cellulare: ") & NTSCStr(.Item("og_cell")) & " "
            End If

            If NTSCStr(.Item("og_email")) <> "" Then
              sIndiriz &= oApp.Tr(Me, 129815705102988282, "E-mail: ") & NTSCStr(.Item("og_email")) & " "
            End If

          End With
        Next

      End If

      dtTemp.Clear()
      dtTemp.Dispose()
      edOrganig.Text = sIndiriz

      Return True

    Catch ex As Exception
      GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
    End Try
  End Function

#End Region

#Region " Gestion Righe "

  ''' <summary>
  ''' With bNew it inserts a done activity for the call in edCodchia; without it, it opens the
  ''' activity in the current grAttc row.
  ''' </summary>
  Public Overridable Sub GestioneAttconsc(Optional ByVal bNew As Boolean = False)

    Dim lCodchia As Integer = 0
    Dim sParamGser As String = ""

    Try

      ' Opening an existing activity needs a non-empty grid and the done-activities toggle down;
      ' these guards are skipped when inserting.
      If Not bNew And grAttc.Visible AndAlso dsDati.Tables("DATI").Rows.Count = 0 Then
        Exit Sub
      End If

      If Not bNew And Not tlbVisAttconsc.Down Then
        Exit Sub
      End If

      If grAttc.Visible Then
        If Not bNew And dsDati.Tables("DATI").Rows.Count = 0 Then Exit Sub
      End If


      If bNew Then
        ' An empty filter is first passed to DatiAttconsc, which may fill edCodchia; if it is
        ' still empty, the user must set a call filter.
        If edCodchia.Text = "" Then DatiAttconsc()

        If edCodchia.Text = "" Then
          oApp.MsgBoxInfo(oApp.Tr(Me, 129821483960452570, "Indicare un filtro Chiamata valido prima di passare all'inserimento di una nuova Attività eseguita."))
          Exit Sub
        End If

        lCodchia = NTSCInt(edCodchia.Text)
      Else
        lCodchia = NTSCInt(grvAttc.NTSGetCurrentDataRow.Item("ac_codchia"))
      End If

      ' The layout is the action (NUAC new, APAC open), then zeros, call code, zeros, activity
      ' code, each nine digits. Opening call 345, activity 7 gives
      ' "APAC;000000000;000000345;000000000;000000007;". Strings.Right keeps only the last nine
      ' digits.
      sParamGser = IIf(bNew, "NUAC", "APAC").ToString & ";" & _
                   "".PadLeft(9, "0"c) & ";" & _
                   Strings.Right("".PadLeft(9, "0"c) & NTSCStr(lCodchia), 9) & ";" & _
                   "".PadLeft(9, "0"c) & ";"

      If bNew Then
        sParamGser &= "".PadLeft(9, "0"c) & ";"
      Else
        sParamGser &= Strings.Right("".PadLeft(9, "0"c) & NTSCStr(grvAttc.NTSGetCurrentDataRow.Item("ac_codattc")), 9) & ";"
      End If

      ' The child is modal only when tlbNoModal is unchecked; both trailing arguments follow that
      ' toggle.
      oMenu.RunChild("BSCSGCHI", "CLSCSGCHI", "Gestione Chiamate", DittaCorrente, _
                     "", "", Nothing, sParamGser, _
                     Not tlbNoModal.Checked, Not tlbNoModal.Checked)

      If tlbNoModal.Checked Then
        ' Se Gestione Chiamate lanciata senza vincolo di modalità non eseguo l'aggiornamento qui ,
        ' ma delego l'evento "OnDataSaved" di FLDDCHIA.
        Exit Sub
      End If

      ' The reload happens only if the grid panel is shown and this view is still active once the
      ' child closes.
      If Not pnGrid.Visible Or Not tlbVisAttconsc.Down Then Exit Sub

      ' If the reload fails, the toolbar toggles are cleared and the grid is left unbound.
      If Not oCleGser.SelezionaAttconsc(dsDati) Then
        TogliCheckPulsantiToolBar()
        Exit Sub
      End If

      AssegnaDataSet()
      grAttc.DataSource = dcDati

      ' In this file, state 5 goes with done activities, 4 with to-do activities and 3 with the
      ' call-activity grid.
      SetStato(5)

    Catch ex As Exception
      GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
    End Try

  End Sub

  ''' <summary>
  ''' Same flow as GestioneAttconsc, but for to-do activities on grAttp, using DatiAttprevc as the
  ''' filter fallback.
  ''' </summary>
  Public Overridable Sub GestioneAttprevc(Optional ByVal bNew As Boolean = False)

    Dim lCodchia As Integer = 0
    Dim sParamGser As String = ""

    Try

      If Not bNew And grAttp.Visible AndAlso dsDati.Tables("DATI").Rows.Count = 0 Then
        Exit Sub
      End If

      If Not bNew And Not tlbVisAttprevc.Down Then
        Exit Sub
      End If

      If grAttp.Visible Then
        If Not bNew And dsDati.Tables("DATI").Rows.Count = 0 Then Exit Sub
      End If

      If bNew Then
        If edCodchia.Text = "" Then DatiAttprevc()

        If edCodchia.Text = "" Then
          oApp.MsgBoxInfo(oApp.Tr(Me, 129821466036927151, "Indicare un filtro Chiamata valido prima di passare all'inserimento di una nuova Attività da svolgere."))
          Exit Sub
        End If

        lCodchia = NTSCInt(edCodchia.Text)
      Else
        lCodchia = NTSCInt(grvAttp.NTSGetCurrentDataRow.Item("ap_codchia"))
      End If

      ' Here the activity code sits in the third numeric slot, not the fourth. Opening call 345,
      ' activity 12 gives "APAP;000000000;000000345;000000012;000000000;".
      sParamGser = IIf(bNew, "NUAP", "APAP").ToString & ";" & _
                   "".PadLeft(9, "0"c) & ";" & _
                   Strings.Right("".PadLeft(9, "0"c) & NTSCStr(lCodchia), 9) & ";"
      If bNew Then
        sParamGser &= "".PadLeft(9, "0"c) & ";"
      Else
        sParamGser &= Strings.Right("".PadLeft(9, "0"c) & NTSCStr(grvAttp.NTSGetCurrentDataRow.Item("ap_codattp")), 9) & ";"
      End If
      sParamGser &= "".PadLeft(9, "0"c) & ";"

      oMenu.RunChild("BSCSGCHI", "CLSCSGCHI", "Gestione Chiamate", DittaCorrente, _
                     "", "", Nothing, sParamGser, _
                     Not tlbNoModal.Checked, Not tlbNoModal.Checked)

      If tlbNoModal.Checked Then
        ' Se Gestione Chiamate lanciata senza vincolo di modalità non eseguo l'aggiornamento qui ,
        ' ma delego l'evento "OnDataSaved" di FLDDCHIA.
        Exit Sub
      End If

      If Not pnGrid.Visible Or Not tlbVisAttprevc.Down Then Exit Sub

      If Not oCleGser.SelezionaAttprevc(dsDati) Then
        TogliCheckPulsantiToolBar()
        Exit Sub
      End If

      AssegnaDataSet()
      grAttp.DataSource = dcDati

      SetStato(4)

      ' Row colours are applied after binding, one call per reloaded row.
      For Each oRow As DataRow In dsDati.Tables("DATI").Rows
        AssegnaColoriGrigliaAttp(oRow)
      Next

    Catch ex As Exception
      GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
    End Try

  End Sub

  ''' <summary>
  ''' Opens the to-do activity referenced by the current grChi1 row, then reloads the call list
  ''' rather than the activity list.
  ''' </summary>
  Public Overridable Sub GestioneAttprevc_A(Optional ByVal bNew As Boolean = False)

    Dim lCodchia As Integer = 0
    Dim sParamGser As String = ""

    Try

      If Not tlbVisLead.Down And _
         Not tlbVisChiamate.Down And _
         Not tlbVisChiamateAtt.Down And _
         Not tlbVisAttprevc.Down And _
         Not tlbVisAttconsc.Down And _
         Not tlbVisOfferte.Down Then
            tlbFiltri.Enabled = False
            Exit Sub
      End If

      If Not bNew And grChi1.Visible AndAlso dsDati.Tables("DATI").Rows.Count = 0 Then
        Exit Sub
      End If

      If Not bNew And Not tlbVisChiamateAtt.Down Then
        Exit Sub
      End If

      If grChi1.Visible Then
        If Not bNew And dsDati.Tables("DATI").Rows.Count = 0 Then Exit Sub
      End If

      ' This check runs before the bNew branch. Even an insert needs a current row whose
      ' op1_apcodattp is non-zero; zero means the row carries no activity.
      If NTSCInt(grvChi1.NTSGetCurrentDataRow.Item("op1_apcodattp")) = 0 Then
        oApp.MsgBoxInfo(oApp.Tr(Me, 129821694887107482, "Attenzione!" & vbCrLf & "L'Attività da svolgere di riga non è valida." & vbCrLf & "Apertura Attività da svolgere non possibile."))
        Exit Sub
      End If

      If bNew Then
        ' The fallback for an empty filter is DatiChiamata_1(False), not DatiAttprevc.
        If edCodchia.Text = "" Then DatiChiamata_1(False)

        If edCodchia.Text = "" Then
          oApp.MsgBoxInfo(oApp.Tr(Me, 129821695654207250, "Indicare un filtro Chiamata valido prima di passare all'inserimento di una nuova Attività da svolgere."))
          Exit Sub
        End If

        lCodchia = NTSCInt(edCodchia.Text)
      Else
        lCodchia = NTSCInt(grvChi1.NTSGetCurrentDataRow.Item("op1_codchia"))
      End If

      sParamGser = IIf(bNew, "NUAP", "APAP").ToString & ";" & _
                   "".PadLeft(9, "0"c) & ";" & _
                   Strings.Right("".PadLeft(9, "0"c) & NTSCStr(lCodchia), 9) & ";"

      If bNew Then
        sParamGser &= "".PadLeft(9, "0"c) & ";"
      Else
        sParamGser &= Strings.Right("".PadLeft(9, "0"c) & NTSCStr(grvChi1.NTSGetCurrentDataRow.Item("op1_apcodattp")), 9) & ";"
      End If

      sParamGser &= "".PadLeft(9, "0"c) & ";"

      ' Unlike the other two handlers, this one always runs the child modally. The refresh below
      ' therefore follows every run, whatever tlbNoModal says.
      oMenu.RunChild("BSCSGCHI", "CLSCSGCHI", "Gestione Chiamate", DittaCorrente, _
                     "", "", Nothing, sParamGser, True, True)

      If Not pnGrid.Visible Or Not tlbVisChiamateAtt.Down Then Exit Sub

      ' The reload uses SelezionaChiamate, and each row is then coloured with
      ' AssegnaColoriGrigliaChi1.
      If Not oCleGser.SelezionaChiamate(dsDati) Then
        TogliCheckPulsantiToolBar()
        Exit Sub
      End If

      AssegnaDataSet()
      grChi1.DataSource = dcDati

      SetStato(3)

      For Each oRow As DataRow In dsDati.Tables("DATI").Rows
        AssegnaColoriGrigliaChi1(oRow)
      Next
    Catch ex As Exception
      GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
    End Try

  End Sub

#End Region

End Class
