' Sets up a filter window whose checkboxes and range fields choose calls by status, priority,
' assignment, dates, call type, job and operator, and validates the codes typed into it. Load
' first runs InitControls, then copies the current filter values from the shared oCleGser object
' into the controls, and restores the Ottimistico checkbox from a stored setting that FormClosing
' writes back. The bOnLoading flag is True only during Load. While it is set, the Validated
' handlers replace a bad code with its empty value without showing a message. F5 opens Zoom.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLISR
Partial Public Class FRMCSSNNC
    Inherits FRM__CHIL

#Region " Windows Form Designer generated code "

#End Region

    '--- GESTIONE DEFAULT DEI CONTROLLI -------------------------------------------
    Overridable Sub InitControls()
        ' Called with False here and with True after the Try block, so every parameter call below
        ' runs between the two.
        Me.InitControlsBeginEndInit(Me, False)
        Try
            With Me
                ' Each checkbox gets a translated caption and the pair "S"/"N" as its two values.
                ckStatusD.NTSSetParam(oMenu, oApp.Tr(Me, 129811314175616588, "Da verificare"), "S", "N")
                ckStatusA.NTSSetParam(oMenu, oApp.Tr(Me, 129811314361756548, "Aperto/da trattare"), "S", "N")
                ckStatusE.NTSSetParam(oMenu, oApp.Tr(Me, 129811314520571240, "In esecuzione"), "S", "N")
                ckStatusH.NTSSetParam(oMenu, oApp.Tr(Me, 129811314707707332, "In attesa di ricevimento apparecchio"), "S", "N")
                ckStatusI.NTSSetParam(oMenu, oApp.Tr(Me, 129811314918975210, "In attesa di spedizione/riconsegna apparecchio"), "S", "N")
                ckStatusO.NTSSetParam(oMenu, oApp.Tr(Me, 129811315146698798, "Sospeso in attesa di risposta"), "S", "N")
                ckStatusS.NTSSetParam(oMenu, oApp.Tr(Me, 129811315349548384, "Sospeso/da riprendere"), "S", "N")
                ckStatusQ.NTSSetParam(oMenu, oApp.Tr(Me, 129811315528305248, "Ordinare ricambi"), "S", "N")
                ckStatusR.NTSSetParam(oMenu, oApp.Tr(Me, 129811315666142572, "In attesa di ricambi"), "S", "N")
                ckStatusC.NTSSetParam(oMenu, oApp.Tr(Me, 129811315828932026, "Chiuso con successo"), "S", "N")
                ckStatusZ.NTSSetParam(oMenu, oApp.Tr(Me, 129811315988840510, "Chiuso/non riparato"), "S", "N")
                ckStatusB.NTSSetParam(oMenu, oApp.Tr(Me, 129811316136004364, "Altro"), "S", "N")
                ckPriorB.NTSSetParam(oMenu, oApp.Tr(Me, 129811316328990290, "Bassa"), "S", "N")
                ckPriorN.NTSSetParam(oMenu, oApp.Tr(Me, 129811316433759938, "Normale"), "S", "N")
                ckPriorA.NTSSetParam(oMenu, oApp.Tr(Me, 129811316524583738, "Alta"), "S", "N")
                ckAssegnatoN.NTSSetParam(oMenu, oApp.Tr(Me, 129811316677314212, "No"), "S", "N")
                ckAssegnatoS.NTSSetParam(oMenu, oApp.Tr(Me, 129811316757815350, "Sì"), "S", "N")
                ckRmaN.NTSSetParam(oMenu, oApp.Tr(Me, 129811316925771018, "No"), "S", "N")
                ckRmaS.NTSSetParam(oMenu, oApp.Tr(Me, 129811316943398648, "Sì"), "S", "N")
                ckArrmatN.NTSSetParam(oMenu, oApp.Tr(Me, 129811317083189172, "No"), "S", "N")
                ckArrmatS.NTSSetParam(oMenu, oApp.Tr(Me, 129811317100035522, "Sì"), "S", "N")
                ckRestmatN.NTSSetParam(oMenu, oApp.Tr(Me, 129811317278391980, "No"), "S", "N")
                ckRestmatS.NTSSetParam(oMenu, oApp.Tr(Me, 129811317295228564, "Sì"), "S", "N")
                ' The lead, article, call-type and job fields are tied to a lookup table through
                ' NTSSetParamTabe, which is the same table their Validated handlers or ranges
                ' refer to.
                edCodlead.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129811317531184890, "ID Lead (0 = tutti)"), LEADS)
                edCodart.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129811317798568204, "Articolo"), ARTICO, True)
                edOggetto.NTSSetParam(oMenu, oApp.Tr(Me, 129811318043675272, "Oggetto"), 255, True)
                ' The three operator-code fields take "0" as their first value and are bounded
                ' from 0 to 999999999, which fits in nine digits. A value of 0 means no operator
                ' filter; see edOpinc_Validated.
                edOpinc.NTSSetParam(oMenu, oApp.Tr(Me, 129811318402224196, "Operatore incaricato"), "0", 9, 0, 999999999)
                edOpresp.NTSSetParam(oMenu, oApp.Tr(Me, 129811318512267484, "Operatore responsabile"), "0", 9, 0, 999999999)
                edRespcl.NTSSetParam(oMenu, oApp.Tr(Me, 129811318678309016, "Operatore responsabile del cliente"), "0", 9, 0, 999999999)
                edDatchiaIni.NTSSetParam(oMenu, oApp.Tr(Me, 129811319286027664, "Dalla data apertura chiamata"), False)
                edDatchiaFin.NTSSetParam(oMenu, oApp.Tr(Me, 129811319543830532, "alla data apertura chiamata"), False)
                edCodtchiIni.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129811319714725766, "Dal tipo chiamata"), TCHI)
                edCodtchiFin.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129811319890972768, "al tipo chiamata"), TCHI)
                ckDatchiu.NTSSetParam(oMenu, oApp.Tr(Me, 129811320057024066, "Data chiusura chiamata"), "S", "N")
                edDatchiuIni.NTSSetParam(oMenu, oApp.Tr(Me, 129811320438093386, "Dalla data chiusura chiamata"), True)
                edDatchiuFin.NTSSetParam(oMenu, oApp.Tr(Me, 129811320583811872, "alla data chiusura chiamata"), True)
                ckApcommN.NTSSetParam(oMenu, oApp.Tr(Me, 129811320710623382, "No"), "S", "N")
                ckApcommS.NTSSetParam(oMenu, oApp.Tr(Me, 129811320807941572, "Sì"), "S", "N")
                edCommecaIni.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129811321032784190, "Dalla commessa"), COMMECA)
                edCommecaFin.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129811321266474804, "alla commessa"), COMMECA)
                ckOttimistico.NTSSetParam(oMenu, oApp.Tr(Me, 129811321403315996, "Ottimistico"), "S", "N")
                edEsclTchi4.NTSSetParamTabe(oMenu, oApp.Tr(Me, 130112808950768019, "Escludi tipi chiamata4"), TCHI)
                edEsclTchi3.NTSSetParamTabe(oMenu, oApp.Tr(Me, 130112808950924272, "Escludi tipi chiamata3"), TCHI)
                edEsclTchi2.NTSSetParamTabe(oMenu, oApp.Tr(Me, 130112808951080525, "Escludi tipi chiamata2"), TCHI)
                edEsclTchi1.NTSSetParamTabe(oMenu, oApp.Tr(Me, 130112808951236778, "Escludi tipi chiamata1"), TCHI)
                ckEsclTchi.NTSSetParam(oMenu, oApp.Tr(Me, 130112808951393031, "Escludi tipi chiamata"), "S", "N")
                ' The cast is needed to reach NTSSetParamZoom. It gives the three operator fields
                ' the ZOOMORGANIG zoom, so F5 in FRMCSSNNC_KeyDown can open it on them.
                CType(edOpinc, NTSTextBox).NTSSetParamZoom("ZOOMORGANIG")
                CType(edOpresp, NTSTextBox).NTSSetParamZoom("ZOOMORGANIG")
                CType(edRespcl, NTSTextBox).NTSSetParamZoom("ZOOMORGANIG")
                ' The four exclusion fields start disabled whatever ckEsclTchi holds. Load still
                ' writes their text from oCleGser.
                edEsclTchi1.Enabled = False
                edEsclTchi2.Enabled = False
                edEsclTchi3.Enabled = False
                edEsclTchi4.Enabled = False

				' Runs after the built-in setup, so a script sees the controls already configured
				' and can change them.
				.NTSScriptExec("InitControls", Me, Nothing)
            End With
        Catch ex As Exception
            ' An error is reported through GestError. Execution then still reaches the closing
            ' InitControlsBeginEndInit call.
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        Me.InitControlsBeginEndInit(Me, True)
    End Sub

    Overridable Sub FRMCSSNNC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Must come first: the controls need their parameters before the filter values are
            ' assigned to them.
            InitControls()

            ' Set after InitControls, so the Validated handlers that fire while values are loaded
            ' replace invalid codes silently instead of showing messages.
            bOnLoading = True

            ' Set to True on the shared oCleGser object at every load.
            oCleGser.bSnncAnnullato = True

            'Preleviamo l'ottimistico
            Me.ckOttimistico.Checked = CBool(oMenu.GetSettingBus("BSCSSNNC", "RECENT", ".", "Ottimistico", "0", " ", "0"))

            ' The filter values are copied one by one from oCleGser. Numeric filters are shown
            ' through ToString, so a stored 0 appears as "0", which the Validated handlers treat
            ' as no filter.
            ckStatusA.Checked = oCleGser.bSnncFiltroStatusA
            ckStatusS.Checked = oCleGser.bSnncFiltroStatusS
            ckStatusO.Checked = oCleGser.bSnncFiltroStatusO
            ckStatusC.Checked = oCleGser.bSnncFiltroStatusC
            ckStatusZ.Checked = oCleGser.bSnncFiltroStatusZ
            ckStatusD.Checked = oCleGser.bSnncFiltroStatusD
            ckStatusE.Checked = oCleGser.bSnncFiltroStatusE
            ckStatusH.Checked = oCleGser.bSnncFiltroStatusH
            ckStatusI.Checked = oCleGser.bSnncFiltroStatusI
            ckStatusQ.Checked = oCleGser.bSnncFiltroStatusQ
            ckStatusR.Checked = oCleGser.bSnncFiltroStatusR
            ckStatusB.Checked = oCleGser.bSnncFiltroStatusB
            ckPriorB.Checked = oCleGser.bSnncFiltroPriorB
            ckPriorN.Checked = oCleGser.bSnncFiltroPriorN
            ckPriorA.Checked = oCleGser.bSnncFiltroPriorA
            ckAssegnatoN.Checked = oCleGser.bSnncFiltroAssegnatoN
            ckAssegnatoS.Checked = oCleGser.bSnncFiltroAssegnatoS
            ckRmaN.Checked = oCleGser.bSnncFiltroRmaN
            ckRmaS.Checked = oCleGser.bSnncFiltroRmaS
            ckArrmatN.Checked = oCleGser.bSnncFiltroArrmatN
            ckArrmatS.Checked = oCleGser.bSnncFiltroArrmatS
            ckRestmatN.Checked = oCleGser.bSnncFiltroRestmatN
            ckRestmatS.Checked = oCleGser.bSnncFiltroRestmatS
            edCodlead.Text = oCleGser.lSnncFiltroCodlead.ToString()
            edCodart.Text = oCleGser.strSnncFiltroCodart
            edOggetto.Text = oCleGser.strSnncFiltroOggetto
            edOpinc.Text = oCleGser.lSnncFiltroOpinc.ToString()
            edOpresp.Text = oCleGser.lSnncFiltroOpresp.ToString()
            edRespcl.Text = oCleGser.lSnncFiltroRespcl.ToString()
            edDatchiaIni.Text = oCleGser.strSnncFiltroDatchiaIni
            edDatchiaFin.Text = oCleGser.strSnncFiltroDatchiaFin
            ckDatchiu.Checked = oCleGser.bSnncFiltroDatchiu
            edDatchiuIni.Text = oCleGser.strSnncFiltroDatchiuIni
            edDatchiuFin.Text = oCleGser.strSnncFiltroDatchiuFin
            ckApcommN.Checked = oCleGser.bSnncFiltroApcommN
            ckApcommS.Checked = oCleGser.bSnncFiltroApcommS
            edCommecaIni.Text = oCleGser.lSnncFiltroCommecaIni.ToString()
            edCommecaFin.Text = oCleGser.lSnncFiltroCommecaFin.ToString()
            edCodtchiIni.Text = oCleGser.nSnncFiltroCodtchiIni.ToString()
            edCodtchiFin.Text = oCleGser.nSnncFiltroCodtchiFin.ToString()
            ckEsclTchi.Checked = oCleGser.bSnncFiltroEsclTchi
            edEsclTchi1.Text = oCleGser.strSnncFiltroEsclTchi1
            edEsclTchi2.Text = oCleGser.strSnncFiltroEsclTchi2
            edEsclTchi3.Text = oCleGser.strSnncFiltroEsclTchi3
            edEsclTchi4.Text = oCleGser.strSnncFiltroEsclTchi4

            ' Runs after every control has its value.
            GctlSetRoules()

            ' When the filter window should be skipped and the form was not opened from the main
            ' menu, OK is pressed at once. This happens inside the Try, so cmdOk_Click runs while
            ' bOnLoading is still True.
            If oCleGser.bSaltaFinestraFiltri And Not oCleGser.bDaMenuPrincipale Then cmdOk_Click(Me, Nothing)
            ' Makes Enter trigger cmdOk.
            If oCleGser.bReturnAsOk Then Me.AcceptButton = cmdOk

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' In Finally, so the flag is cleared even if loading failed. Otherwise later
            ' validations would keep replacing bad input silently.
            bOnLoading = False
        End Try
    End Sub

    Overridable Sub FRMCSSNNC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Reacts only to bare F5. With Ctrl, Alt or Shift held, the key passes through
            ' untouched.
            If e.KeyCode = Keys.F5 And Not e.Control And Not e.Alt And Not e.Shift Then
                Zoom()
                ' Marks the key as consumed after Zoom has run.
                e.Handled = True
            End If
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Overridable Sub FRMCSSNNC_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' IIf returns an Object, and ToString gives "-1" or "0", the two strings that CBool in
            ' Load reads back.
            oMenu.SaveSettingBus("BSCSSNNC", "RECENT", ".", "Ottimistico", IIf(Me.ckOttimistico.Checked, "-1", "0").ToString, " ", "NS.", "...", "...")
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Overridable Sub edCodlead_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodlead.Validated
        Dim RowToSearch As String = ""
        Dim dt As DataTable = Nothing

        Try

            ' 0 means all leads, so there is nothing to look up. The description label is simply
            ' cleared.
            If NTSCInt(edCodlead.Text) = 0 Then
                lbDescodlead.Text = ""
                Exit Sub
            End If

            ' Looks the code up in LEADS for the current company. On success RowToSearch carries
            ' the text shown in lbDescodlead.
            If Not oMenu.ValCodiceDb(edCodlead.Text, DittaCorrente, "LEADS", "N", RowToSearch, dt, "", "", "") Then

				' During loading, an unknown stored lead becomes "0", meaning no filter. After
				' loading, the user is warned and the previous value is put back.
				If Not bOnLoading Then
					oApp.MsgBoxInfo(oApp.Tr(Me, 129811335839287802, "Attenzione!" + ControlChars.CrLf + "ID Lead inesistente."))
				    edCodlead.Text = edCodlead.OldEditValue.ToString
				Else
					edCodlead.Text = "0"
				End If
            Else
                lbDescodlead.Text = RowToSearch
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Overridable Sub edCodart_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodart.Validated
        Dim RowToSearch As String = ""
        Dim dt As DataTable = Nothing

        Try
            ' The code is upper-cased before the lookup, so "abc" is searched as "ABC".
            edCodart.Text = edCodart.Text.ToUpper

            ' A blank article means no article filter, so the label is cleared and nothing is
            ' looked up.
            If edCodart.Text.Trim = "" Then
                lbDescodart.Text = ""
                Exit Sub
            End If

            ' Same check as for leads, against ARTICO.
            If Not oMenu.ValCodiceDb(edCodart.Text, DittaCorrente, "ARTICO", "S", RowToSearch, dt, "", "", "") Then

				' An unknown article loaded from oCleGser becomes blank. One typed by the user is
				' reverted to its previous value after a warning.
				If Not bOnLoading Then
					oApp.MsgBoxInfo(oApp.Tr(Me, 129811336812368042, "Attenzione!" + ControlChars.CrLf + "Articolo inesistente."))
				    edCodart.Text = edCodart.OldEditValue.ToString
				Else
					edCodart.Text = ""
				End If
            Else
                lbDescodart.Text = RowToSearch
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Overridable Sub edOpinc_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOpinc.Validated
        ' Created up front so the Finally block can always clear and dispose it, including on the
        ' early exits.
        Dim dt As New DataTable

        Try
            ' 0 means no operator filter.
            If NTSCInt(edOpinc.Text) = 0 Then
                lbDesopinc.Text = ""
                Exit Sub
            End If

            ' Fills dt with the operator's record. False means no such operator.
            If Not oCleGser.RitornaOrganig(NTSCInt(edOpinc.Text), dt) Then

				If Not bOnLoading Then
					oApp.MsgBoxInfo(oApp.Tr(Me, 129811337371532794, "Attenzione!" + ControlChars.CrLf + "Operatore incaricato inesistente."))
				    edOpinc.Text = edOpinc.OldEditValue.ToString
				Else
					edOpinc.Text = "0"
				End If
                ' Leaves here so the row read at the next check never touches an empty table.
                ' Finally still runs.
                Exit Sub
            End If

            ' Only operators whose og_tipork is "I", in either case, are accepted. A row with "i"
            ' passes, and one with any other letter is rejected like an unknown code.
            If NTSCStr(dt.Rows(0)("og_tipork")).ToUpper <> "I" Then

				If Not bOnLoading Then
					oApp.MsgBoxInfo(oApp.Tr(Me, 129811337398188514, "Attenzione!" + ControlChars.CrLf + "Operatore incaricato non valido."))
				    edOpinc.Text = edOpinc.OldEditValue.ToString
				Else
					edOpinc.Text = "0"
				End If
            Else
                ' The label joins the two trimmed description fields with a space. For example,
                ' "Rossi " and " Mario" give "Rossi Mario".
                lbDesopinc.Text = NTSCStr(dt.Rows(0)("og_descont")).Trim & " " & NTSCStr(dt.Rows(0)("og_descont2")).Trim
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Runs after both the normal path and the early exits.
            dt.Clear()
            dt.Dispose()
        End Try
    End Sub


End Class
