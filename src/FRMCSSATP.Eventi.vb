' Runs the filter window for activity selection. InitControls first builds the confirmed-status
' list and sets up every edit and check box. The Load handler then copies the saved filter values
' held in oCleGser into those controls. While bOnLoading is set, the Validated handlers quietly
' reset a bad code to "0" instead of warning the user. F5 opens a zoom, and closing the window
' saves only the Ottimistico choice through oMenu's settings. Load must call InitControls before
' it assigns any values, because the combo's data source and each control's parameters have to
' exist first.
Imports SytaVan.CLN__STD
Imports System.Drawing.Printing
Imports SytaVan.CLE__APP

Partial Public Class FRMCSSATP
    Inherits FRM__CHIL

#Region " Font Control "
    ''' <summary>
    ''' Prepares every control before Load assigns values to them. The begin/end init calls wrap all
    ''' the setup, and the end call sits outside the Try, so it still runs after an exception has
    ''' been caught and logged.
    ''' </summary>
    Public Overridable Sub InitControls()
        ' Three-row lookup table for cbConfermata: code E (both), S (yes), N (no). Load later
        ' selects a row by code, so oCleGser.strSatpAttprevcConfermato has to hold one of these
        ' three codes for a row to match.
        Dim dtStatus As New DataTable()
        InitControlsBeginEndInit(Me, False)
        Try
            dtStatus.Columns.Add("cod", GetType(System.String))
            dtStatus.Columns.Add("val", GetType(System.String))
            dtStatus.Rows.Add(New Object() {"E", "Entrambe"})
            dtStatus.Rows.Add(New Object() {"S", "Si"})
            dtStatus.Rows.Add(New Object() {"N", "No"})
            ' Accepting the rows marks them unchanged before the table is bound to the combo.
            dtStatus.AcceptChanges()
            cbConfermata.DataSource = dtStatus
            ' The combo stores the one-letter code as its value and shows the Italian label as its
            ' text.
            cbConfermata.ValueMember = "cod"
            cbConfermata.DisplayMember = "val"

            edCodlead.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129812075413801817, "ID Lead (0 = tutti)"), 14)
            ' Numeric identifier edits get a default of "0" and a range of 0 to 999999999. The
            ' label text treats 0 as "all", and the Validated handlers below skip the lookup when
            ' the value is 0.
            edCodchia.NTSSetParam(oMenu, oApp.Tr(Me, 129812075577359999, "ID Chiamata (0 = tutte)"), "0", 9, 0, 999999999)
            edCommeca.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129812075994293695, "Commessa (0 = tutte)"), 10)
            edCodtaco.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129812121716285437, "Tipo attività (0 = tutte)"), 268)
            edOggetto.NTSSetParam(oMenu, oApp.Tr(Me, 129812076284373595, "Oggetto"), 255, True)
            ' Each check box is given the same "S"/"N" pair of strings.
            ckOpinc.NTSSetParam(oMenu, oApp.Tr(Me, 129812076670432075, "Seleziona operatore incaricato"), "S", "N")
            edOpinc.NTSSetParam(oMenu, oApp.Tr(Me, 129812121883938359, "Operatore incaricato"), "0", 9, 0, 999999999)
            ckSchedulateN.NTSSetParam(oMenu, oApp.Tr(Me, 129812077017505949, "Non schedulate"), "S", "N")
            ckSchedulateS.NTSSetParam(oMenu, oApp.Tr(Me, 129812077152999433, "Schedulate"), "S", "N")
            ckDataprev.NTSSetParam(oMenu, oApp.Tr(Me, 129812077687941849, "Data prevista esecuzione"), "S", "N")
            edDataprevIni.NTSSetParam(oMenu, oApp.Tr(Me, 129812078543423917, "Da data prevista esecuzione"), True)
            edDataprevFin.NTSSetParam(oMenu, oApp.Tr(Me, 129812078763862069, "a data prevista esecuzione"), True)
            ckFlevasC.NTSSetParam(oMenu, oApp.Tr(Me, 129812117928856313, "Non chiuse"), "S", "N")
            ckFlevasS.NTSSetParam(oMenu, oApp.Tr(Me, 129812118094841783, "Chiuse"), "S", "N")
            edCitta.NTSSetParam(oMenu, oApp.Tr(Me, 129812118741607028, "Città"), 50, True)
            edProv.NTSSetParam(oMenu, oApp.Tr(Me, 129812119178122058, "Provincia"), 2, True)
            edZona.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129812119546545743, "Zona (0 = tutte)"), 306)
            edCodart.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129812122191948233, "Articolo"), 1, True)
            edCodprob.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129812122368341725, "Problema (0 = tutti)"), 349)
            edOpresp.NTSSetParam(oMenu, oApp.Tr(Me, 129812123070233911, "Responsabile reparto tecnico"), "0", 9, 0, 999999999)
            ckStatusD.NTSSetParam(oMenu, oApp.Tr(Me, 129812123308065309, "Da verificare"), "S", "N")
            ckStatusA.NTSSetParam(oMenu, oApp.Tr(Me, 129812123328583675, "Aperto/da trattare"), "S", "N")
            ckStatusE.NTSSetParam(oMenu, oApp.Tr(Me, 129812123344443659, "In esecuzione"), "S", "N")
            ckStatusH.NTSSetParam(oMenu, oApp.Tr(Me, 129812123363692445, "In attesa di ricevimento apparecchio"), "S", "N")
            ckStatusI.NTSSetParam(oMenu, oApp.Tr(Me, 129812123378116827, "In attesa di spedizione/riconsegna apparecchio"), "S", "N")
            ckStatusO.NTSSetParam(oMenu, oApp.Tr(Me, 129812123398996535, "Sospeso in attesa di risposta"), "S", "N")
            ckStatusS.NTSSetParam(oMenu, oApp.Tr(Me, 129812123413997111, "Sospeso/da riprendere"), "S", "N")
            ckStatusQ.NTSSetParam(oMenu, oApp.Tr(Me, 129812123429505519, "Ordinare ricambi"), "S", "N")
            ckStatusR.NTSSetParam(oMenu, oApp.Tr(Me, 129812123445375269, "In attesa di ricambi"), "S", "N")
            ckStatusC.NTSSetParam(oMenu, oApp.Tr(Me, 129812123461088763, "Chiuso con successo"), "S", "N")
            ckStatusZ.NTSSetParam(oMenu, oApp.Tr(Me, 129812123479058203, "Chiuso/non riparato"), "S", "N")
            ckStatusB.NTSSetParam(oMenu, oApp.Tr(Me, 129812123495494381, "Altro"), "S", "N")
            ckOttimistico.NTSSetParam(oMenu, oApp.Tr(Me, 129812123651857807, "Ottimistico"), "S", "N")
            cbConfermata.NTSSetParam(oApp.Tr(Me, 130511870250093694, "Attività confermata"))

            ' Both operator edits use the same zoom, which matches edOpinc_Validated checking the
            ' operator through RitornaOrganig.
            edOpinc.NTSSetParamZoom("ZOOMORGANIG")
            edOpresp.NTSSetParamZoom("ZOOMORGANIG")

            ' The script hook runs last, so it sees controls that already have their parameters.
            NTSScriptExec("InitControls", Me, Nothing)
        Catch Ex As Exception
            Dim strErr As String = CLN__STD.GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub
#End Region

#Region "Form Events"

    ''' <summary>
    ''' Load order matters here. Controls are initialised, bOnLoading is raised, saved filters are
    ''' copied in, rules are applied, and then the window may confirm itself at once. The Finally
    ''' clears bOnLoading even if an exception is caught.
    ''' </summary>
    Public Overridable Sub FRMCSSATP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            InitControls()

            bOnLoading = True

            ' The selection is marked as cancelled as soon as the window loads, before the user
            ' has done anything.
            oCleGser.bSatpAnnullato = True

            ' The setting is stored as "-1" or "0" (see FormClosing). CBool("-1") gives True and
            ' CBool("0") gives False, and "0" is the default when nothing has been saved.
            ckOttimistico.Checked = CBool(oMenu.GetSettingBus("BSCSSATP", "RECENT", ".", "Ottimistico", "0", " ", "0"))
            ' Numeric filters are turned into text. A stored 0 shows as "0", which means "all" for
            ' these fields.
            edCodlead.Text = oCleGser.lSatpFiltroCodlead.ToString()
            edCodchia.Text = oCleGser.lSatpFiltroCodchia.ToString()
            edCommeca.Text = oCleGser.lSatpFiltroCommeca.ToString()
            edCodtaco.Text = oCleGser.nSatpFiltroCodtaco.ToString()
            edOggetto.Text = oCleGser.strSatpFiltroOggetto
            ckOpinc.Checked = oCleGser.bSatpFiltroSelOpinc
            edOpinc.Text = oCleGser.lSatpFiltroOpinc.ToString()
            ckSchedulateN.Checked = oCleGser.bSatpFiltroSchedulateN
            ckSchedulateS.Checked = oCleGser.bSatpFiltroSchedulateS
            ckDataprev.Checked = oCleGser.bSatpFiltroDataprev
            edDataprevIni.Text = oCleGser.strSatpFiltroDataprevIni
            edDataprevFin.Text = oCleGser.strSatpFiltroDataprevFin
            ckFlevasC.Checked = oCleGser.bSatpFiltroFlevasC
            ckFlevasS.Checked = oCleGser.bSatpFiltroFlevasS
            edCitta.Text = oCleGser.strSatpFiltroCitta
            edProv.Text = oCleGser.strSatpFiltroProv
            edZona.Text = oCleGser.nSatpFiltroZona.ToString()
            edCodart.Text = oCleGser.strSatpFiltroCodart
            edCodprob.Text = oCleGser.lSatpFiltroCodprob.ToString()
            edOpresp.Text = oCleGser.lSatpFiltroOpresp.ToString()
            ckStatusA.Checked = oCleGser.bSatpFiltroStatusA
            ckStatusS.Checked = oCleGser.bSatpFiltroStatusS
            ckStatusO.Checked = oCleGser.bSatpFiltroStatusO
            ckStatusC.Checked = oCleGser.bSatpFiltroStatusC
            ckStatusZ.Checked = oCleGser.bSatpFiltroStatusZ
            ckStatusD.Checked = oCleGser.bSatpFiltroStatusD
            ckStatusE.Checked = oCleGser.bSatpFiltroStatusE
            ckStatusH.Checked = oCleGser.bSatpFiltroStatusH
            ckStatusI.Checked = oCleGser.bSatpFiltroStatusI
            ckStatusQ.Checked = oCleGser.bSatpFiltroStatusQ
            ckStatusR.Checked = oCleGser.bSatpFiltroStatusR
            ckStatusB.Checked = oCleGser.bSatpFiltroStatusB
            ' Selects a combo row by its code (E, S or N) from the table built in InitControls.
            cbConfermata.SelectedValue = oCleGser.strSatpAttprevcConfermato

            ' Runs after all the values are set, so the rules work on the restored filters.
            GctlSetRoules()

            ' When filters are set to be skipped and the window was not opened from the main menu,
            ' OK runs at once. This happens while bOnLoading is still True, so any validation it
            ' triggers follows the quiet reset path.
            If oCleGser.bSaltaFinestraFiltri And Not oCleGser.bDaMenuPrincipale Then
                cmdOk_Click(Me, Nothing)
            End If
            ' Makes Enter act as the OK button.
            If oCleGser.bReturnAsOk Then
                Me.AcceptButton = cmdOk
            End If

        Catch Ex As Exception
            Dim strErr As String = CLN__STD.GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            bOnLoading = False
        End Try

    End Sub

    ''' <summary>
    ''' Handles plain F5 only. In VB, Not binds tighter than And, so Ctrl+F5, Alt+F5 and Shift+F5
    ''' all fall through untouched.
    ''' </summary>
    Public Overridable Sub FRMCSSATP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            Select Case e.KeyCode
                Case Keys.F5
                    If Not e.Control And Not e.Alt And Not e.Shift Then
                        Zoom()
                        ' Marking the key as handled stops it from being processed further after
                        ' Zoom.
                        e.Handled = True
                    End If
            End Select

        Catch Ex As Exception
            Dim strErr As String = CLN__STD.GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves only the Ottimistico check box. The other filters are not written here. Checked is
    ''' stored as "-1" so that CBool in Load reads it back as True.
    ''' </summary>
    Public Overridable Sub FRMCSSATP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            oMenu.SaveSettingBus("BSCSSATP", "RECENT", ".", "Ottimistico", IIf(ckOttimistico.Checked, "-1", "0").ToString(), " ", "NS.", "...", "...")
        Catch Ex As Exception
            Dim strErr As String = CLN__STD.GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

#Region "Validazione Campi"

    ''' <summary>
    ''' Checks the lead ID against the LEADS table through oMenu.ValCodiceDb, which fills Desc with
    ''' the description. The exit when oMenu is Nothing keeps the check from running before the form
    ''' is wired to its menu.
    ''' </summary>
    Public Overridable Sub edCodlead_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edCodlead.Validated
        Dim Desc As String = ""
        Dim rs As DataTable = Nothing

        If oMenu Is Nothing Then Exit Sub

        Try
            ' A value of 0, or anything NTSCInt turns into 0, means "all leads". The description
            ' is cleared and no lookup is made.
            If NTSCInt(edCodlead.Text) = 0 Then
                lbDescodlead.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edCodlead.Text, DittaCorrente, "LEADS", "N", Desc, rs, "", "", "") Then
                ' A bad code entered by the user brings up a message and restores the previous
                ' value. During load there is no message, and the filter is reset to "0" (all).
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129811335839287802, "Attenzione!" & vbCrLf & "ID Lead inesistente."))
                    edCodlead.Text = edCodlead.OldEditValue.ToString()
                Else
                    edCodlead.Text = "0"
                End If
            Else
                lbDescodlead.Text = Desc
            End If
        Catch Ex As Exception
            Dim strErr As String = CLN__STD.GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as edCodlead_Validated, checked against NNCHIAM. A zero ID clears the
    ''' description and skips the check.
    ''' </summary>
    Public Overridable Sub edCodchia_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edCodchia.Validated
        Dim Desc As String = ""
        Dim rs As DataTable = Nothing

        If oMenu Is Nothing Then Exit Sub

        Try
            If NTSCInt(edCodchia.Text) = 0 Then
                lbDescodchia.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edCodchia.Text, DittaCorrente, "NNCHIAM", "N", Desc, rs, "", "", "") Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129812133785147301, "Attenzione!" & vbCrLf & "ID Chiamata inesistente."))
                    edCodchia.Text = edCodchia.OldEditValue.ToString()
                Else
                    edCodchia.Text = "0"
                End If
            Else
                lbDescodchia.Text = Desc
            End If
        Catch Ex As Exception
            Dim strErr As String = CLN__STD.GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, checked against COMMESS. A failed lookup either restores the old value or,
    ''' during load, resets the field to "0".
    ''' </summary>
    Public Overridable Sub edCommeca_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edCommeca.Validated
        Dim Desc As String = ""
        Dim rs As DataTable = Nothing

        If oMenu Is Nothing Then Exit Sub

        Try
            If NTSCInt(edCommeca.Text) = 0 Then
                lbDescommeca.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edCommeca.Text, DittaCorrente, "COMMESS", "N", Desc, rs, "", "", "") Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129812136186753191, "Attenzione!" & vbCrLf & "Commessa inesistente."))
                    edCommeca.Text = edCommeca.OldEditValue.ToString()
                Else
                    edCommeca.Text = "0"
                End If
            Else
                lbDescommeca.Text = Desc
            End If
        Catch Ex As Exception
            Dim strErr As String = CLN__STD.GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, checked against TABTACO. The description label is filled only when the lookup
    ''' succeeds.
    ''' </summary>
    Public Overridable Sub edCodtaco_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edCodtaco.Validated
        Dim Desc As String = ""
        Dim rs As DataTable = Nothing

        If oMenu Is Nothing Then Exit Sub

        Try
            If NTSCInt(edCodtaco.Text) = 0 Then
                lbDescodtaco.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edCodtaco.Text, DittaCorrente, "TABTACO", "N", Desc, rs, "", "", "") Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129812136869787231, "Attenzione!" & vbCrLf & "Tipo attività inesistente."))
                    edCodtaco.Text = edCodtaco.OldEditValue.ToString()
                Else
                    edCodtaco.Text = "0"
                End If
            Else
                lbDescodtaco.Text = Desc
            End If
        Catch Ex As Exception
            Dim strErr As String = CLN__STD.GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' The operator must exist, and its og_tipork must be "I". The comparison ignores case, so "i"
    ''' also passes. Any other type is rejected, with the same restore-or-reset rule the other
    ''' fields use.
    ''' </summary>
    Public Overridable Sub edOpinc_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edOpinc.Validated
        ' The table is created here and disposed in Finally. That Finally still runs on the early
        ' Exit Sub for a zero value.
        Dim rs As New DataTable

        If oMenu Is Nothing Then Exit Sub
        Try
            If NTSCInt(edOpinc.Text) = 0 Then
                lbDesopinc.Text = ""
                Exit Sub
            End If

            If Not oCleGser.RitornaOrganig(NTSCInt(edOpinc.Text), rs) Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129811337371532794, "Attenzione!" & vbCrLf & "Operatore incaricato inesistente."))
                    edOpinc.Text = edOpinc.OldEditValue.ToString()
                Else
                    edOpinc.Text = "0"
                End If
            Else
                ' Only the first row returned by RitornaOrganig is checked.
                If NTSCStr(rs.Rows(0)("og_tipork")).ToUpper() <> "I" Then
                    If Not bOnLoading Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129811337398188514, "Attenzione!" & vbCrLf & "Operatore incaricato non valido."))
                        edOpinc.Text = edOpinc.OldEditValue.ToString()
                    Else
                        edOpinc.Text = "0"
                    End If
                Else
                    ' The two description parts are trimmed and joined with a space. For example,
                    ' "ABC " and "" give "ABC " with a trailing space.
                    lbDesopinc.Text = NTSCStr(rs.Rows(0)("og_descont")).Trim() & " " & NTSCStr(rs.Rows(0)("og_descont2")).Trim()
                End If
            End If
        Catch Ex As Exception
            Dim strErr As String = CLN__STD.GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            rs.Clear()
            rs.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the other code fields, checked against TABZONE. A value of 0 means every
    ''' zone.
    ''' </summary>
    Public Overridable Sub edZona_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edZona.Validated
        Dim Desc As String = ""
        Dim rs As DataTable = Nothing

        If oMenu Is Nothing Then Exit Sub

        Try
            If NTSCInt(edZona.Text) = 0 Then
                lbDeszona.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edZona.Text, DittaCorrente, "TABZONE", "N", Desc, rs, "", "", "") Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129812137710542171, "Attenzione!" & vbCrLf & "Zona inesistente."))
                    edZona.Text = edZona.OldEditValue.ToString()
                Else
                    edZona.Text = "0"
                End If
            Else
                lbDeszona.Text = Desc
            End If
        Catch Ex As Exception
            Dim strErr As String = CLN__STD.GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Upper-cases the province code after the user leaves the field. For example, "mi" becomes
    ''' "MI".
    ''' </summary>
    Public Overridable Sub edProv_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edProv.Validated
        Try
            edProv.Text = edProv.Text.ToUpper()
        Catch Ex As Exception
            Dim strErr As String = CLN__STD.GestError(Ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

End Class
