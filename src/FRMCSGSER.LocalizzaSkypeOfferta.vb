' Opens outside views for leads from this form: a Google Maps search for one lead, a localization
' form for a list of leads, a Skype form for one lead, the offers program set up for a new offer,
' and the associated-objects program. Each handler takes a lead code from the grid that has focus
' or from the active-lead field. It then builds a parameter, which is a DataTable, a CLE__CLDP
' object or a delimited string, and hands it to oMenu.RunChild or to a process launch. Every
' method catches its own exceptions and passes them to CLN__STD.GestError, so none of them
' propagate to the caller.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid


Partial Public Class FRMCSGSER
  Inherits FRM__CHIL

#Region "Dichiarazione Componenti"

#End Region

  ''' <summary>
  ''' bDaLeadAttivo picks where the lead comes from. False means the current row of grLead, and only
  ''' while that grid is visible. True means the code typed in edCodlead.
  ''' </summary>
  Public Overridable Sub LocalizzaConGoogle(ByVal bDaLeadAttivo As Boolean)
    Dim bOk As Boolean = False
    Dim dttTmp As DataTable
    Dim lCodlead As Integer = 0
    Dim strCitta, strIndir As String
    Dim strParam As String = ""
    Dim strDescrStato As String = ""
    strCitta = ""
    strIndir = ""
    dttTmp = New DataTable
    Try
      If Not bDaLeadAttivo Then
        If grLead.Visible Then
          bOk = True
          lCodlead = CLN__STD.NTSCInt(grvLead.NTSGetCurrentDataRow()!le_codlead)
        End If
      Else
        If edCodlead.Text <> "" Then
          bOk = True
          lCodlead = CLN__STD.NTSCInt(edCodlead.Text)
        End If
      End If

      ' bOk stays False when the grid is hidden or the field is empty. The early Return still runs
      ' the Finally block, which disposes dttTmp.
      If Not bOk Then
        oApp.MsgBoxInfo(oApp.Tr(Me, 129821655452924678, "Attenzione!" & vbCrLf & "Non esiste un Lead attivo valido." & vbCrLf & "Localizzazione non possibile."))
        Return
      End If

      ' The lookup checks the code against LEADS and fills dttTmp with the lead's record. Rows(0)
      ' below depends on this returning True.
      If Not oMenu.ValCodiceDb(lCodlead.ToString, DittaCorrente, "LEADS", "N", "", dttTmp, "", "", "") Then
        oApp.MsgBoxInfo(oApp.Tr(Me, 129821649838714960, "Attenzione!" & vbCrLf & "Lead inesistente." & vbCrLf & "Localizzazione non possibile."))
        Return
      End If

      ' Coordinates win over the address, but only when both are non-blank. Commas become dots, so
      ' "45,46" and "9,19" give the query "45.46,9.19".
      If CLN__STD.NTSCStr(dttTmp.Rows(0)!le_latitud).Trim <> "" And CLN__STD.NTSCStr(dttTmp.Rows(0)!le_longitud).Trim <> "" Then
        strParam = CLN__STD.NTSCStr(dttTmp.Rows(0)!le_latitud).Trim.Replace(",", ".") & "," & CLN__STD.NTSCStr(dttTmp.Rows(0)!le_longitud).Trim.Replace(",", ".")
      Else
        strCitta = CLN__STD.NTSCStr(dttTmp.Rows(0)!le_citta).Trim
        strIndir = CLN__STD.NTSCStr(dttTmp.Rows(0)!le_indir).Trim
        If strCitta = "" Then
          oApp.MsgBoxInfo(oApp.Tr(Me, 129821649865249182, "Attenzione!" & vbCrLf & "Il Lead selezionato non possiede una città in anagrafica." & vbCrLf & "Localizzazione non possibile."))
          Return
        End If
        ' strParam is still empty here, so the query starts with "%20". Spaces in the city are
        ' encoded, so "San Donato" becomes "%20San%20Donato".
        strParam = strParam & "%20" & strCitta.Replace(" ", "%20")
        ' A blank state code, or one not found in TABSTAT, falls back to "Italia". Otherwise the
        ' query uses the description that the lookup returns in strDescrStato.
        If CLN__STD.NTSCStr(dttTmp.Rows(0)!le_stato) = "" Then
          strParam &= "%20Italia"
        Else
          If Not oMenu.ValCodiceDb(CLN__STD.NTSCStr(dttTmp.Rows(0)!le_stato), DittaCorrente, "TABSTAT", "S", strDescrStato, Nothing, "", "", "") Then
            strParam &= "%20Italia"
          Else
            strParam = strParam & "%20" & strDescrStato
          End If
        End If
        ' The street address goes last, after the city and state.
        If strIndir <> "" Then strParam = strParam & "%20" & strIndir
      End If

      ' Both branches open the same maps URL. CLN__STD.IsBis only decides whether it goes through
      ' IS_ExecOnSbc or NTSProcessStart.
      If CLN__STD.IsBis() Then
        IS_ExecOnSbc("", "http://maps.google.it/maps?q=" & strParam & "&maptype=roadmap")
      Else
        NTSProcessStart("http://maps.google.it/maps?q=" & strParam & "&maptype=roadmap", "")
      End If

    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      ' Runs on every path, including the early Returns, so the temporary table is always cleared
      ' and disposed.
      dttTmp.Clear()
      dttTmp.Dispose()
    End Try
  End Sub

  ''' <summary>
  ''' Builds an in-memory table named ANAGRAFICHE with one row per lead. Each row holds "S" as the
  ''' selection flag, a 1-based order, type "L", the lead code in xx_conto and 0 as the destination.
  ''' The table is passed to FRM__LOCA as ctlPar1.
  ''' </summary>
  Public Overridable Sub tlbLocalizzaEx_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbLocalizzaEx.ItemClick
    Dim dttAnag As DataTable
    Dim nOrder As Integer
    Dim oCallParams As New CLE__CLDP
    dttAnag = New DataTable
    nOrder = 0
    Try
      dttAnag.Columns.Add("xx_sel", GetType(String))
      dttAnag.Columns.Add("xx_order", GetType(Integer))
      dttAnag.Columns.Add("xx_tipo", GetType(String))
      dttAnag.Columns.Add("xx_conto", GetType(Integer))
      dttAnag.Columns.Add("xx_coddest", GetType(Integer))
      dttAnag.TableName = "ANAGRAFICHE"

      ' Each block reads every row of the "DATI" table in dcDati.Sort order and takes the lead
      ' column that belongs to the focused grid. This first block adds rows without checking for
      ' duplicates.
      If grLead.Focused Then
        For Each dtrLead As DataRow In dsDati.Tables("DATI").Select("", dcDati.Sort)
          nOrder += 1
          dttAnag.Rows.Add(New Object() {"S", nOrder, "L", dtrLead!le_codlead, 0})
        Next
      End If

      If grChia.Focused Then
        For Each dtrChia As DataRow In dsDati.Tables("DATI").Select("", dcDati.Sort)
          ' Later blocks skip codes already in xx_conto. Rows with op_codlead 5, 5, 7 therefore
          ' give two entries, with order 1 and order 2.
          If dttAnag.Select("xx_conto = " & dtrChia!op_codlead.ToString).Length = 0 Then
            nOrder += 1
            dttAnag.Rows.Add(New Object() {"S", nOrder, "L", dtrChia!op_codlead, 0})
          End If
        Next
      End If

      If grChi1.Focused Then
        For Each dtrChi1 As DataRow In dsDati.Tables("DATI").Select("", dcDati.Sort)
          If dttAnag.Select("xx_conto = " & dtrChi1!op1_codlead.ToString).Length = 0 Then
            nOrder += 1
            dttAnag.Rows.Add(New Object() {"S", nOrder, "L", dtrChi1!op1_codlead, 0})
          End If
        Next
      End If

      If grAttp.Focused Then
        For Each dtrAttp As DataRow In dsDati.Tables("DATI").Select("", dcDati.Sort)
          If dttAnag.Select("xx_conto = " & dtrAttp!ap_codlead.ToString).Length = 0 Then
            nOrder += 1
            dttAnag.Rows.Add(New Object() {"S", nOrder, "L", dtrAttp!ap_codlead, 0})
          End If
        Next
      End If

      If grAttc.Focused Then
        For Each dtrAttc As DataRow In dsDati.Tables("DATI").Select("", dcDati.Sort)
          If dttAnag.Select("xx_conto = " & dtrAttc!ac_codlead.ToString).Length = 0 Then
            nOrder += 1
            dttAnag.Rows.Add(New Object() {"S", nOrder, "L", dtrAttc!ac_codlead, 0})
          End If
        Next
      End If

      If grToff.Focused Then
        For Each dtrToff As DataRow In dsDati.Tables("DATI").Select("", dcDati.Sort)
          If dttAnag.Select("xx_conto = " & dtrToff!td_codlead.ToString).Length = 0 Then
            nOrder += 1
            dttAnag.Rows.Add(New Object() {"S", nOrder, "L", dtrToff!td_codlead, 0})
          End If
        Next
      End If

      ' If no listed grid has focus, the table is passed with its columns but no rows.
      oCallParams.ctlPar1 = dttAnag
      oMenu.RunChild("SytaVan", "FRM__LOCA", "", DittaCorrente, "", "BN__LOCA", oCallParams, "", True, True)

    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      dttAnag.Clear()
    End Try
  End Sub

  ''' <summary>
  ''' Reads the lead code from the current row of whichever grid has focus, and each grid uses its
  ''' own column name. It returns silently if that grid has no current row.
  ''' </summary>
  Public Overridable Sub tlbSkype_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSkype.ItemClick
    Dim lCodlead As Integer
    Dim oCallParams As New CLE__CLDP
    Try
      If grLead.Focused Then
        If grvLead.NTSGetCurrentDataRow() Is Nothing Then Return
        lCodlead = CLN__STD.NTSCInt(grvLead.NTSGetCurrentDataRow()!le_codlead)
      End If
      If grChia.Focused Then
        If grvChia.NTSGetCurrentDataRow() Is Nothing Then Return
        lCodlead = CLN__STD.NTSCInt(grvChia.NTSGetCurrentDataRow()!op_codlead)
      End If
      If grChi1.Focused Then
        If grvChi1.NTSGetCurrentDataRow() Is Nothing Then Return
        lCodlead = CLN__STD.NTSCInt(grvChi1.NTSGetCurrentDataRow()!op1_codlead)
      End If
      If grAttp.Focused Then
        If grvAttp.NTSGetCurrentDataRow() Is Nothing Then Return
        lCodlead = CLN__STD.NTSCInt(grvAttp.NTSGetCurrentDataRow()!ap_codlead)
      End If
      If grAttc.Focused Then
        If grvAttc.NTSGetCurrentDataRow() Is Nothing Then Return
        lCodlead = CLN__STD.NTSCInt(grvAttc.NTSGetCurrentDataRow()!ac_codlead)
      End If
      If grToff.Focused Then
        If grvToff.NTSGetCurrentDataRow() Is Nothing Then Return
        lCodlead = CLN__STD.NTSCInt(grvToff.NTSGetCurrentDataRow()!td_codlead)
      End If

      ' lCodlead starts at the Integer default of 0, so this also stops the call when none of the
      ' grids has focus.
      If lCodlead = 0 Then Return

      ' "L" marks the code as a lead for FRM__SKYP.
      oCallParams.strPar1 = "L"
      oCallParams.dPar1 = lCodlead
      oMenu.RunChild("SytaVan", "FRM__SKYP", "", DittaCorrente, "", "BN__SKYP", oCallParams, "", False, True)

    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  Public Overridable Sub NuovaOfferta(ByVal lCodlead As Integer, ByVal lCodchia As Integer, ByVal lCodattp As Integer)
    Dim strParam As String = ""
    Try
      ' Seven fields, each followed by ";". Codes are zero-padded to 9 digits by keeping the
      ' last 9 characters, so 42 becomes "000000042". The lead field is built from
      ' lCodlead, and the second, fourth and fifth fields are always all zeros.
      strParam = "NUOV;" & "".PadLeft(9, "0"c) & ";" & _
                 Microsoft.VisualBasic.Right("".PadLeft(9, "0"c) & lCodlead.ToString, 9) & ";" & _
                 "".PadLeft(9, "0"c) & ";" & _
                 "".PadLeft(9, "0"c) & ";" & _
                 Microsoft.VisualBasic.Right("".PadLeft(9, "0"c) & lCodchia.ToString, 9) & ";" & _
                 Microsoft.VisualBasic.Right("".PadLeft(9, "0"c) & lCodattp.ToString, 9) & ";"
      ' The semicolon-separated string is passed as the command-line style argument of the offers
      ' program.
      oMenu.RunChild("BSCRGSOF", "CLSCRGSOF", "Gestione Offerte", DittaCorrente, "", "", Nothing, strParam, True, True)

      ' The offers grid is reloaded only when the grid panel is shown and the offers toolbar
      ' button is pressed, so a newly saved offer can appear.
      If Not pnGrid.Visible Then Return
      If Not tlbVisOfferte.Down Then Return

      ' If the reload fails, the toolbar toggles are cleared. On success the dataset is
      ' reassigned, grToff is bound again to dcDati and the form moves to state 6.
      If Not oCleGser.SelezionaOfferte(dsDati) Then
        TogliCheckPulsantiToolBar()
        Return
      End If
      AssegnaDataSet()
      grToff.DataSource = dcDati
      SetStato(6)

    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub

  ''' <summary>
  ''' Builds a "§"-separated string that starts with "APRI", the record type and 0, and opens the
  ''' associated-objects program with it. For example, "R" with lead 42 gives "APRI§R§0§42". "Y"
  ''' with account 1000, lead 42 and code 3 gives "APRI§Y§0§1000§42§3".
  ''' </summary>
  Public Overridable Sub RecordOle(ByVal strTipork As String, ByVal lCodlead As Integer, ByVal lCodchia As Integer)
    Dim dttTmp As DataTable
    Dim lConto, lNumord, lVers As Integer
    Dim nAnno As Integer = 0
    lConto = 0
    lVers = 0
    lNumord = 0
    Dim strParam, strSerie As String
    Dim strTipo As String = " "
    strSerie = " "
    strParam = ""
    dttTmp = New DataTable
    Try
      strParam = "APRI§" & strTipork & "§0§"
      Select Case strTipork
        Case "R"
          ' A zero lead code opens nothing.
          If lCodlead = 0 Then Return
          strParam &= lCodlead
        Case "Y"
          ' If the lead is not found in LEADS, the method returns without opening anything.
          ' Otherwise the account is read from le_conto.
          If Not oMenu.ValCodiceDb(lCodlead.ToString, DittaCorrente, "LEADS", "N", "", dttTmp, "", "", "") Then Return
          lConto = CLN__STD.NTSCInt(dttTmp.Rows(0)!le_conto)
          strParam = strParam & lConto & "§" & lCodlead & "§" & lCodchia
        Case "!"
          ' For "!", all values come from the current offer row of grToff, and the lCodlead
          ' argument is overwritten. An unlisted strTipork leaves only the "APRI§…§0§" prefix, and
          ' the program is opened anyway.
          lConto = CLN__STD.NTSCInt(grvToff.NTSGetCurrentDataRow()!td_conto)
          lCodlead = CLN__STD.NTSCInt(grvToff.NTSGetCurrentDataRow()!td_codlead)
          lVers = CLN__STD.NTSCInt(grvToff.NTSGetCurrentDataRow()!td_vers)
          strTipo = "!"
          nAnno = CLN__STD.NTSCInt(grvToff.NTSGetCurrentDataRow()!td_anno)
          strSerie = CLN__STD.NTSCStr(grvToff.NTSGetCurrentDataRow()!td_serie)
          lNumord = CLN__STD.NTSCInt(grvToff.NTSGetCurrentDataRow()!td_numord)
          strParam = strParam & lConto & "§" & lCodlead & "§" & strTipo & "§" & nAnno & "§" & strSerie & "§" & lNumord & "§" & lVers
      End Select

      ' The window title goes through oApp.Tr so it can be translated.
      oMenu.RunChild("BS__AOLE", "CLS__AOLE", oApp.Tr(Me, 129817216139375000, "Oggetti associati"), DittaCorrente, "", "", Nothing, strParam, True, True)

    Catch ex As Exception
      Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    Finally
      ' The lookup table is released on every path, including the early Returns.
      dttTmp.Clear()
      dttTmp.Dispose()
    End Try
  End Sub

End Class
