' Collects filter settings for a list of activities and hands them to oCleGser. The Validated
' handlers check codes typed into edCodart, edCodprob and edOpresp against the database or the
' organisation lookup, and show their descriptions. The check-box handlers enable, clear or
' disable the fields that depend on them. cmdOk_Click copies every filter into oCleGser
' properties, runs CheckIntervalli and CheckSelection, then clears bSatpAnnullato and closes;
' cmdAnnulla_Click sets bSatpAnnullato to True and closes. Each handler passes its exceptions to
' GestError instead of letting them escape.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__MENU

Partial Public Class FRMCSSATP
    Inherits FRM__CHIL

#Region " Eventi "

    ''' <summary>
    ''' Uppercases the article code and looks it up in ARTICO through oMenu.ValCodiceDb, which fills
    ''' sDescrizione when the code exists. The handler does nothing at all while oMenu is Nothing.
    ''' </summary>
    Public Overridable Sub edCodart_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodart.Validated
        Dim sDescrizione As String = ""
        If oMenu Is Nothing Then Exit Sub
        Try
            edCodart.Text = edCodart.Text.ToUpper
            ' An empty code means no article filter, so the description is cleared and no lookup
            ' is made.
            If edCodart.Text = "" Then
                lbDescodart.Text = ""
                Exit Sub
            End If

            ' When the user is editing, an unknown code produces a warning and the field is put
            ' back to its previous value (OldEditValue). While bOnLoading is set the field is
            ' emptied silently, so no message box appears while the form is being filled. In both
            ' cases the label keeps its old text.
            If Not (oMenu.ValCodiceDb(edCodart.Text, DittaCorrente, "ARTICO", "S", sDescrizione, Nothing, "", "", "")) Then
                'Non trovato
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129812138446439569, "Attenzione!" & vbCrLf & "Articolo inesistente."))
                    edCodart.Text = edCodart.OldEditValue.ToString
                Else
                    edCodart.Text = ""
                End If
            Else
                lbDescodart.Text = sDescrizione
            End If

        Catch ex As Exception
            Dim sMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as edCodart_Validated, but for a numeric problem code looked up in TABPROB.
    ''' Zero is the "no filter" value: it clears the description, and an unknown code is reset to
    ''' "0" during loading.
    ''' </summary>
    Public Overridable Sub edCodprob_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodprob.Validated
        Dim sDescrizione As String = ""
        If oMenu Is Nothing Then Exit Sub
        Try

            If NTSCInt(edCodprob.Text) = 0 Then
                lbDescodprob.Text = ""
                Exit Sub
            End If

            If Not (oMenu.ValCodiceDb(edCodprob.Text, DittaCorrente, "TABPROB", "N", sDescrizione, Nothing, "", "", "")) Then
                'Non trovato
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129812139042370655, "Attenzione!" & vbCrLf & "Problema inesistente."))
                    edCodprob.Text = edCodprob.OldEditValue.ToString
                Else
                    edCodprob.Text = "0"
                End If
            Else
                lbDescodprob.Text = sDescrizione
            End If

        Catch ex As Exception
            Dim sMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Checks the department manager code in two steps. First RitornaOrganig must find the code and
    ''' fill dtMyDatiTmp. Then the row's og_tipork must be "I" (compared after ToUpper, so "i" also
    ''' passes). A failure at either step warns and restores OldEditValue, or during loading
    ''' silently resets the field to "0".
    ''' </summary>
    Public Overridable Sub edOpresp_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOpresp.Validated
        Dim dtMyDatiTmp As New DataTable
        If oMenu Is Nothing Then Exit Sub
        Try

            If NTSCInt(edOpresp.Text) = 0 Then
                lbDesopresp.Text = ""
                Exit Sub
            End If

            ' RitornaOrganig reports success through its return value and the rows through
            ' dtMyDatiTmp. When it returns True, the code below reads Rows(0) directly.
            If Not (oCleGser.RitornaOrganig(NTSCInt(edOpresp.Text), dtMyDatiTmp)) Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129812139735385547, "Attenzione!" & vbCrLf & "Responsabile reparto inesistente."))
                    edOpresp.Text = edOpresp.OldEditValue.ToString
                Else
                    edOpresp.Text = "0"
                End If
                ' Leaving here still runs the Finally block, so the temporary table is released on
                ' every path.
                Exit Sub
            End If

            If NTSCStr(dtMyDatiTmp.Rows(0)("og_tipork")).ToUpper <> "I" Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129812139764556589, "Attenzione!" & vbCrLf & "Responsabile reparto non valido."))
                    edOpresp.Text = edOpresp.OldEditValue.ToString
                Else
                    edOpresp.Text = "0"
                End If
            Else
                ' Joins the two description parts, each trimmed, with one space. For example "ABC
                ' " and " DEF" give "ABC DEF"; if the second part is empty the label ends with a
                ' trailing space.
                lbDesopresp.Text = NTSCStr(dtMyDatiTmp.Rows(0)("og_descont")).Trim & " " & NTSCStr(dtMyDatiTmp.Rows(0)("og_descont2")).Trim
            End If


        Catch ex As Exception
            Dim sMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dtMyDatiTmp.Clear()
            dtMyDatiTmp.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' When checked, edOpinc is passed to GctlSetVisEnab and receives focus. When unchecked, it is
    ''' reset to "0" and disabled. cmdOk_Click stores both the check box and edOpinc, so clearing
    ''' the field keeps an old code from travelling with an unticked box.
    ''' </summary>
    Public Overridable Sub ckOpinc_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckOpinc.CheckedChanged
        Try
            If ckOpinc.Checked Then
                GctlSetVisEnab(edOpinc, False)
                edOpinc.Focus()
            Else
                edOpinc.Text = "0"
                edOpinc.Enabled = False
            End If

        Catch ex As Exception
            Dim sMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Unticking the scheduled-status box wipes the planned-date range, unticks ckDataprev and
    ''' disables all of the date controls. The date filter therefore exists only while ckSchedulateS
    ''' is checked.
    ''' </summary>
    Public Overridable Sub ckSchedulateS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSchedulateS.CheckedChanged
        Try
            If ckSchedulateS.Checked Then
                GctlSetVisEnab(ckDataprev, False)

                GctlSetVisEnab(lbDataprevIni, False)
                GctlSetVisEnab(lbDataprevFin, False)
                GctlSetVisEnab(edDataprevIni, False)
                GctlSetVisEnab(edDataprevFin, False)

                ckDataprev.Focus()
            Else
                edDataprevIni.Text = ""
                edDataprevFin.Text = ""
                ' ckDataprev is unticked before it is disabled, so oCleGser never receives a date
                ' filter that is flagged on but cannot be edited.
                ckDataprev.Checked = False

                lbDataprevIni.Enabled = False
                lbDataprevFin.Enabled = False
                edDataprevIni.Enabled = False
                edDataprevFin.Enabled = False
                ckDataprev.Enabled = False
            End If

        Catch ex As Exception
            Dim sMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Ticking the date filter prefills the widest range the form uses (from 1900 to 2099), so the
    ''' filter starts open-ended until the user narrows it. Unticking clears and disables both ends.
    ''' </summary>
    Public Overridable Sub ckDataprev_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckDataprev.CheckedChanged
        Try
            If ckDataprev.Checked Then
                GctlSetVisEnab(lbDataprevIni, False)
                GctlSetVisEnab(lbDataprevFin, False)
                GctlSetVisEnab(edDataprevIni, False)
                GctlSetVisEnab(edDataprevFin, False)

                edDataprevIni.Text = IntSetDate("01/01/1900")
                edDataprevFin.Text = IntSetDate("31/12/2099")

                edDataprevIni.Focus()

            Else
                edDataprevIni.Text = ""
                edDataprevFin.Text = ""

                lbDataprevIni.Enabled = False
                lbDataprevFin.Enabled = False
                edDataprevIni.Enabled = False
                edDataprevFin.Enabled = False
            End If

        Catch ex As Exception
            Dim sMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' Order matters here. ValidaLastControl runs first so the focused field's pending edit is
    ''' validated before any value is read. CheckIntervalli can stop the close before anything is
    ''' copied. CheckSelection runs only after all filters are stored in oCleGser, and its final
    ''' step queries oCleGser.
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            ValidaLastControl()

            edCodart.Text = edCodart.Text.ToUpper

            ' If the date range is inverted, nothing is copied to oCleGser and the form stays
            ' open.
            If Not CheckIntervalli() Then Exit Sub

            oCleGser.lSatpFiltroCodlead = NTSCInt(edCodlead.Text)
            oCleGser.lSatpFiltroCodchia = NTSCInt(edCodchia.Text)
            oCleGser.lSatpFiltroCommeca = NTSCInt(edCommeca.Text)
            oCleGser.nSatpFiltroCodtaco = NTSCInt(edCodtaco.Text)
            oCleGser.bSatpFiltroSelOpinc = ckOpinc.Checked
            oCleGser.lSatpFiltroOpinc = NTSCInt(edOpinc.Text)
            oCleGser.strSatpFiltroOggetto = edOggetto.Text
            oCleGser.bSatpFiltroSchedulateN = ckSchedulateN.Checked
            oCleGser.bSatpFiltroSchedulateS = ckSchedulateS.Checked
            oCleGser.bSatpFiltroDataprev = ckDataprev.Checked
            oCleGser.strSatpFiltroDataprevIni = edDataprevIni.Text
            oCleGser.strSatpFiltroDataprevFin = edDataprevFin.Text
            oCleGser.bSatpFiltroFlevasC = ckFlevasC.Checked
            oCleGser.bSatpFiltroFlevasS = ckFlevasS.Checked
            oCleGser.strSatpFiltroCitta = edCitta.Text
            oCleGser.strSatpFiltroProv = edProv.Text
            oCleGser.nSatpFiltroZona = NTSCInt(edZona.Text)
            oCleGser.strSatpFiltroCodart = edCodart.Text
            oCleGser.lSatpFiltroCodprob = NTSCInt(edCodprob.Text)
            oCleGser.lSatpFiltroOpresp = NTSCInt(edOpresp.Text)
            oCleGser.bSatpFiltroStatusA = ckStatusA.Checked
            oCleGser.bSatpFiltroStatusS = ckStatusS.Checked
            oCleGser.bSatpFiltroStatusO = ckStatusO.Checked
            oCleGser.bSatpFiltroStatusC = ckStatusC.Checked
            oCleGser.bSatpFiltroStatusZ = ckStatusZ.Checked
            oCleGser.bSatpFiltroStatusD = ckStatusD.Checked
            oCleGser.bSatpFiltroStatusE = ckStatusE.Checked
            oCleGser.bSatpFiltroStatusH = ckStatusH.Checked
            oCleGser.bSatpFiltroStatusI = ckStatusI.Checked
            oCleGser.bSatpFiltroStatusQ = ckStatusQ.Checked
            oCleGser.bSatpFiltroStatusR = ckStatusR.Checked
            oCleGser.bSatpFiltroStatusB = ckStatusB.Checked
            oCleGser.bSatpOttimistico = ckOttimistico.Checked
            oCleGser.strSatpAttprevcConfermato = cbConfermata.SelectedValue
            ' If this check fails, the form stays open, but oCleGser already holds the values just
            ' copied and bSatpAnnullato is left as it was.
            If Not CheckSelection() Then Exit Sub
            oCleGser.bSatpAnnullato = False
            Me.Close()


        Catch ex As Exception
            Dim sMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the dialog as cancelled in oCleGser without touching any filter value already stored
    ''' there.
    ''' </summary>
    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            oCleGser.bSatpAnnullato = True
            Me.Close()
        Catch ex As Exception
            Dim sMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the default filters: numeric codes to "0", texts to empty, and every scheduling,
    ''' closing and status box ticked, so the defaults pass CheckSelection's "at least one" checks.
    ''' Unticking ckOpinc and ckDataprev lets their handlers clear and disable the dependent fields
    ''' when the value changes. It finishes on the first tab with focus on edCodlead.
    ''' </summary>
    Public Overridable Sub cmdAzzera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAzzera.Click
        Try


            edCodlead.Text = "0"
            edCodchia.Text = "0"
            edCommeca.Text = "0"
            edCodtaco.Text = "0"
            edOggetto.Text = ""
            ckOpinc.Checked = False
            ckSchedulateN.Checked = True
            ckSchedulateS.Checked = True
            ckDataprev.Checked = False
            ckFlevasC.Checked = True
            ckFlevasS.Checked = True
            edCitta.Text = ""
            edProv.Text = ""
            edZona.Text = "0"
            edCodart.Text = ""
            edCodprob.Text = "0"
            edOpresp.Text = "0"
            ckStatusD.Checked = True
            ckStatusA.Checked = True
            ckStatusE.Checked = True
            ckStatusH.Checked = True
            ckStatusI.Checked = True
            ckStatusO.Checked = True
            ckStatusS.Checked = True
            ckStatusQ.Checked = True
            ckStatusR.Checked = True
            ckStatusC.Checked = True
            ckStatusZ.Checked = True
            ckStatusB.Checked = True
            ' "E" is the default selection for the confirmed-state combo box. It is copied to
            ' strSatpAttprevcConfermato on OK.
            cbConfermata.SelectedValue = "E"
            tsSatp.SelectedTabPageIndex = 0
            edCodlead.Focus()
        Catch ex As Exception
            Dim sMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region


#Region " Sub/Function "


    ''' <summary>
    ''' The result starts as False, so an exception caught below also makes the function return
    ''' False. The date range is checked only while ckDataprev is ticked.
    ''' </summary>
    Public Overridable Function CheckIntervalli() As Boolean
        Try
            CheckIntervalli = False

            If ckDataprev.Checked Then
                ' A start later than the end shows a warning and resets both ends to the full
                ' range. Focus moves to the end date and the function returns False.
                If NTSCDate(edDataprevIni.Text) > NTSCDate(edDataprevFin.Text) Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129811356324898336, "Attenzione!" & vbCrLf & "La data prevista esecuzione iniziale non può essere superiore a quella finale."))
                    edDataprevIni.Text = IntSetDate("01/01/1900")
                    edDataprevFin.Text = IntSetDate("31/12/2099")
                    edDataprevFin.Focus()
                    Exit Function
                End If
            End If

            Return True

        Catch ex As Exception
            Dim sMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' Runs four checks in order and stops at the first failure. Each failure shows a message,
    ''' usually moves focus to the group concerned, and returns False. The result starts as False,
    ''' so an exception also returns False. Uppercasing edProv and edCodart happens here, after
    ''' cmdOk_Click has already copied them.
    ''' </summary>
    Public Overridable Function CheckSelection() As Boolean
        Dim bAttPrev As Boolean = False 'per controllo sull'esistenza di almeno un valore
        Try
            CheckSelection = False
            ValidaLastControl()

            edProv.Text = edProv.Text.ToUpper
            edCodart.Text = edCodart.Text.ToUpper

            ' At least one scheduling state (N or S) must be ticked, otherwise the filter would
            ' exclude every record.
            If Not ckSchedulateN.Checked And Not ckSchedulateS.Checked Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129812145575141035, "Attenzione!" & vbCrLf & _
                                                                "Selezionare almeno uno status di schedulazione."))
                ckSchedulateN.Focus()
                Exit Function
            End If

            If Not ckFlevasC.Checked And Not ckFlevasS.Checked Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129812146307669163, "Attenzione!" & vbCrLf & _
                                                                "Selezionare almeno uno status di chiusura."))
                ckFlevasC.Focus()
                Exit Function
            End If

            ' All twelve status boxes are tested; the check fails only when none is ticked.
            If Not ckStatusD.Checked And Not ckStatusA.Checked And Not ckStatusE.Checked And _
               Not ckStatusH.Checked And Not ckStatusI.Checked And Not ckStatusO.Checked And _
               Not ckStatusS.Checked And Not ckStatusQ.Checked And Not ckStatusR.Checked And _
               Not ckStatusC.Checked And Not ckStatusZ.Checked And Not ckStatusB.Checked Then

                oApp.MsgBoxInfo(oApp.Tr(Me, 129811359626626680, "Attenzione!" & vbCrLf & _
                                                                "Selezionare almeno uno status chiamata."))

                ' Switches from page 1 back to page 0 before focusing ckStatusD.
                If tsSatp.SelectedTabPageIndex = 1 Then tsSatp.SelectedTabPageIndex = 0

                ckStatusD.Focus()
                Exit Function
            End If

            ' The final check asks oCleGser whether the stored selection matches any activities.
            ' When it finds none, the user is told and the form stays open.
            bAttPrev = oCleGser.CheckSelezioneAttprevc()

            If Not bAttPrev Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129811382820102638, "Attenzione!" & vbCrLf & _
                        "Non esistono Attività da svolgere da visualizzare con le caratteristiche richieste."))
                Exit Function
            End If

            Return True

        Catch ex As Exception
            Dim sMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' Opens a lookup for the focused field. edOpinc and edOpresp both use ZOOMORGANIG with
    ''' lContoCF 0 and strTipo "I", the same type edOpresp_Validated requires in og_tipork. Any
    ''' other field gets the standard zoom. Focus returns afterwards to the control that had it.
    ''' </summary>
    Public Overridable Sub Zoom()
        Dim ctlFocused As Control
        Dim ctlLastControlFocused As Control = Nothing
        ' A fresh CLE__PATB is built on each call, so no lookup settings carry over between zooms.
        Dim zoomSt As New CLE__PATB

        Try
            ctlFocused = NTSFindControlFocused(Me)
            ' With no focused control there is nothing to zoom on.
            If ctlFocused Is Nothing Then Exit Sub

            If edOpinc.Focused Then
                SetFastZoom(edOpinc.Text, zoomSt)
                NTSZOOM.strIn = edOpinc.Text

                zoomSt.lContoCF = 0
                zoomSt.strTipo = "I"

                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, zoomSt)

                ' The text is written back only when the lookup changed it. ValidaLastControl then
                ' runs validation, so a value picked in the lookup goes through the same checks as
                ' a typed one.
                If NTSZOOM.strIn <> edOpinc.Text Then
                    edOpinc.Text = NTSZOOM.strIn
                End If

                ValidaLastControl()

            ElseIf edOpresp.Focused Then
                SetFastZoom(edOpresp.Text, zoomSt)
                NTSZOOM.strIn = edOpresp.Text

                zoomSt.lContoCF = 0
                zoomSt.strTipo = "I"

                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, zoomSt)

                If NTSZOOM.strIn <> edOpresp.Text Then
                    edOpresp.Text = NTSZOOM.strIn
                End If

                ValidaLastControl()

            Else
                NTSCallStandardZoom()
            End If

            ctlFocused.Focus()

        Catch ex As Exception
            Dim sMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


#End Region

End Class
