' Event handlers for a filter window whose values are kept in oCleGser. InitControls configures
' every editor and checkbox, and Load runs it, copies the stored filter values into the controls
' and may then trigger OK straight away. Each Validated handler for a code field looks up a
' non-zero code and shows its description in the matching label; if the code is not found, it puts
' back the previous value. While bOnLoading is True, a failed lookup instead sets the field to "0"
' with no message. The Ottimistico checkbox is read from the user settings on Load and written
' back on FormClosing.
Imports System.Data.OleDb
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDB
Imports SytaVan.CLN__STR
Imports SytaVan.CLE__APP

Partial Public Class FRMCSSATC
    Inherits FRM__CHIL

#Region " InitControls "

    ''' <summary>
    ''' Configures every filter control in one pass, and both Load and any override rely on it
    ''' running before values are assigned. The InitControlsBeginEndInit calls bracket the setup
    ''' with False and then True; the closing call sits after the Try block, so it still runs when
    ''' an exception is passed to GestError.
    ''' </summary>
    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        Try

            ' The numeric ID editors share the arguments "0", 9, 0, 999999999, so the zero that
            ' the caption calls "all" is the default and sits inside the allowed range.
            Me.edCodattp.NTSSetParam(oMenu, oApp.Tr(Me, 129812222739885681, "ID Attività da svolgere (0 = tutte)"), "0", 9, 0, 999999999)
            Me.edCodlead.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129812075413801817, "ID Lead (0 = tutti)"), 14)
            Me.edCodchia.NTSSetParam(oMenu, oApp.Tr(Me, 129812075577359999, "ID Chiamata (0 = tutte)"), "0", 9, 0, 999999999)
            Me.edCommeca.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129812075994293695, "Commessa (0 = tutte)"), 10)
            Me.edCodtaco.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129812121716285437, "Tipo attività (0 = tutte)"), 268)
            Me.edOggetto.NTSSetParam(oMenu, oApp.Tr(Me, 129812076284373595, "Oggetto"), 255, True)
            Me.edOpinc.NTSSetParam(oMenu, oApp.Tr(Me, 129812121883938359, "Operatore incaricato"), "0", 9, 0, 999999999)
            ' Each checkbox is given the pair "S" and "N" as its two values, matching the
            ' convention of the other flag fields in this form.
            Me.ckDataesec.NTSSetParam(oMenu, oApp.Tr(Me, 129812077687941849, "Data esecuzione"), "S", "N")
            Me.edDataesecIni.NTSSetParam(oMenu, oApp.Tr(Me, 129812078543423917, "Da data prevista esecuzione"), True)
            Me.edDataesecFin.NTSSetParam(oMenu, oApp.Tr(Me, 129812078763862069, "a data prevista esecuzione"), True)
            Me.ckSalconC.NTSSetParam(oMenu, oApp.Tr(Me, 129812117928856313, "Non chiuse"), "S", "N")
            Me.ckSalconS.NTSSetParam(oMenu, oApp.Tr(Me, 129812118094841783, "Chiuse"), "S", "N")
            Me.ckFatturatoN.NTSSetParam(oMenu, oApp.Tr(Me, 129812224327202491, "No"), "S", "N")
            Me.ckFatturatoS.NTSSetParam(oMenu, oApp.Tr(Me, 129812224344390651, "Sì"), "S", "N")
            Me.edCitta.NTSSetParam(oMenu, oApp.Tr(Me, 129812118741607028, "Città"), 50, True)
            Me.edProv.NTSSetParam(oMenu, oApp.Tr(Me, 129812119178122058, "Provincia"), 2, True)
            Me.edZona.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129812119546545743, "Zona (0 = tutte)"), 306)
            ' Unlike the other table-linked editors, the article code is set up with an extra True
            ' argument and its caption offers no "0 = all" meaning. Its Validated handler is not
            ' in this file, so no description label is filled here.
            Me.edCodart.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129812122191948233, "Articolo"), 1, True)
            Me.edCodprob.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129812122368341725, "Problema (0 = tutti)"), 349)
            Me.ckStatusD.NTSSetParam(oMenu, oApp.Tr(Me, 129812123308065309, "Da verificare"), "S", "N")
            Me.ckStatusA.NTSSetParam(oMenu, oApp.Tr(Me, 129812123328583675, "Aperto/da trattare"), "S", "N")
            Me.ckStatusE.NTSSetParam(oMenu, oApp.Tr(Me, 129812123344443659, "In esecuzione"), "S", "N")
            Me.ckStatusH.NTSSetParam(oMenu, oApp.Tr(Me, 129812123363692445, "In attesa di ricevimento apparecchio"), "S", "N")
            Me.ckStatusI.NTSSetParam(oMenu, oApp.Tr(Me, 129812123378116827, "In attesa di spedizione/riconsegna apparecchio"), "S", "N")
            Me.ckStatusO.NTSSetParam(oMenu, oApp.Tr(Me, 129812123398996535, "Sospeso in attesa di risposta"), "S", "N")
            Me.ckStatusS.NTSSetParam(oMenu, oApp.Tr(Me, 129812123413997111, "Sospeso/da riprendere"), "S", "N")
            Me.ckStatusQ.NTSSetParam(oMenu, oApp.Tr(Me, 129812123429505519, "Ordinare ricambi"), "S", "N")
            Me.ckStatusR.NTSSetParam(oMenu, oApp.Tr(Me, 129812123445375269, "In attesa di ricambi"), "S", "N")
            Me.ckStatusC.NTSSetParam(oMenu, oApp.Tr(Me, 129812123461088763, "Chiuso con successo"), "S", "N")
            Me.ckStatusZ.NTSSetParam(oMenu, oApp.Tr(Me, 129812123479058203, "Chiuso/non riparato"), "S", "N")
            Me.ckStatusB.NTSSetParam(oMenu, oApp.Tr(Me, 129812123495494381, "Altro"), "S", "N")

            Me.ckOttimistico.NTSSetParam(oMenu, oApp.Tr(Me, 129812123651857807, "Ottimistico"), "S", "N")

            ' The zoom for the operator field is attached after its numeric setup; F5 in KeyDown
            ' calls Zoom, and edOpinc_Validated checks the chosen ID against the same organisation
            ' data through RitornaOrganig.
            Me.edOpinc.NTSSetParamZoom("ZOOMORGANIG")

            ' The script hook runs last, so anything it does sees the controls already configured
            ' by the calls above.
            Me.NTSScriptExec("InitControls", Me, Nothing)
        Catch exc As Exception
            Dim nResult As String = GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

#End Region

    ''' <summary>
    ''' Loads the window in a fixed order: configure the controls, raise bOnLoading, fill the fields
    ''' from oCleGser, apply GctlSetRoules, and only then possibly run OK. The outer Finally clears
    ''' bOnLoading even if an error occurs, so later validations behave interactively again.
    ''' </summary>
    Public Overridable Sub FRMCSSATC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Try
                Me.InitControls()

                ' bOnLoading is raised only after InitControls, so the setup itself runs with the
                ' flag at its previous value.
                bOnLoading = True

                ' The cancelled flag is set to True before any filter is restored, so the flag
                ' reads True unless something later in the flow changes it.
                Me.oCleGser.bSatcAnnullato = True
                ' The setting is stored as "-1" or "0" by FormClosing; CBool turns "-1" into True
                ' and the default "0" into False.
                Me.ckOttimistico.Checked = CBool(oMenu.GetSettingBus("BSCSSATC", "RECENT", ".", "Ottimistico", "0", " ", "0"))

                ' Numeric filters are written as text with ToString, so an unset filter of 0
                ' appears as "0", which is the value the Validated handlers treat as "all".
                Me.edCodattp.Text = oCleGser.lSatcFiltroCodattp.ToString
                Me.edCodlead.Text = oCleGser.lSatcFiltroCodlead.ToString
                Me.edCodchia.Text = oCleGser.lSatcFiltroCodchia.ToString
                Me.edCommeca.Text = oCleGser.lSatcFiltroCommeca.ToString
                Me.edCodtaco.Text = oCleGser.nSatcFiltroCodtaco.ToString
                Me.edOpinc.Text = oCleGser.lSatcFiltroOpinc.ToString
                Me.edOggetto.Text = oCleGser.strSatcFiltroOggetto
                Me.ckSalconC.Checked = oCleGser.bSatcFiltroSalconC
                Me.ckSalconS.Checked = oCleGser.bSatcFiltroSalconS
                Me.ckFatturatoS.Checked = oCleGser.bSatcFiltroFatturatoS
                Me.ckFatturatoN.Checked = oCleGser.bSatcFiltroFatturatoN
                Me.ckDataesec.Checked = oCleGser.bSatcFiltroDataesec
                Me.edDataesecIni.Text = oCleGser.strSatcFiltroDataesecIni
                Me.edDataesecFin.Text = oCleGser.strSatcFiltroDataesecFin
                Me.edCitta.Text = oCleGser.strSatcFiltroCitta
                Me.edProv.Text = oCleGser.strSatcFiltroProv
                Me.edZona.Text = oCleGser.nSatcFiltroZona.ToString
                Me.edCodart.Text = oCleGser.strSatcFiltroCodart
                Me.edCodprob.Text = oCleGser.lSatcFiltroCodprob.ToString
                Me.ckStatusA.Checked = oCleGser.bSatcFiltroStatusA
                Me.ckStatusS.Checked = oCleGser.bSatcFiltroStatusS
                Me.ckStatusO.Checked = oCleGser.bSatcFiltroStatusO
                Me.ckStatusC.Checked = oCleGser.bSatcFiltroStatusC
                Me.ckStatusZ.Checked = oCleGser.bSatcFiltroStatusZ
                Me.ckStatusD.Checked = oCleGser.bSatcFiltroStatusD
                Me.ckStatusE.Checked = oCleGser.bSatcFiltroStatusE
                Me.ckStatusH.Checked = oCleGser.bSatcFiltroStatusH
                Me.ckStatusI.Checked = oCleGser.bSatcFiltroStatusI
                Me.ckStatusQ.Checked = oCleGser.bSatcFiltroStatusQ
                Me.ckStatusR.Checked = oCleGser.bSatcFiltroStatusR
                Me.ckStatusB.Checked = oCleGser.bSatcFiltroStatusB

                ' Rules are applied after all values are in place, so they act on the restored
                ' filter state rather than on empty controls.
                Me.GctlSetRoules()
                ' When the filter window is meant to be skipped and the call does not come from
                ' the main menu, OK is run directly with Nothing as the event arguments. The
                ' restored filters are then used without the user seeing them.
                If Me.oCleGser.bSaltaFinestraFiltri And Not Me.oCleGser.bDaMenuPrincipale Then
                    Me.cmdOk_Click(Me, Nothing)
                End If
                ' Making cmdOk the AcceptButton lets Enter confirm the window.
                If Me.oCleGser.bReturnAsOk Then
                    Me.AcceptButton = Me.cmdOk
                End If
            Catch exc As Exception
                Dim nResult As String = GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            End Try
        Finally
            bOnLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' Handles only a bare F5: Control, Alt or Shift held with it leaves the key unhandled.
    ''' </summary>
    Public Overridable Sub FRMCSSATC_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F5 And Not e.Control And Not e.Alt And Not e.Shift Then
                Me.Zoom()
                ' Marking the key handled stops further processing of this F5 press after Zoom has
                ' run.
                e.Handled = True
            End If
        Catch exc As Exception
            Dim nResult As String = GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Persists only the Ottimistico choice. It writes "-1" for checked and "0" for unchecked,
    ''' which CBool in Load maps back to True and False.
    ''' </summary>
    Public Overridable Sub FRMCSSATC_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            '---salvataggio ultime impostazioni
            oMenu.SaveSettingBus("BSCSSATC", "RECENT", ".", "Ottimistico", IIf(Me.ckOttimistico.Checked, "-1", "0").ToString, " ", "NS.", "...", "...")
        Catch exc As Exception
            Dim nResult As String = GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the description of the chosen activity-to-do ID, or rejects an ID that RitornaAttprevc
    ''' does not find. Zero clears the label and exits, and the Finally still clears and disposes
    ''' the DataTable on that path.
    ''' </summary>
    Public Overridable Sub edCodattp_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodattp.Validated
        Dim dttDati As New DataTable
        Try
            If NTSCInt(edCodattp.Text) = 0 Then
                lbDescodattp.Text = ""
                Exit Sub
            End If
            ' RitornaAttprevc reports success and fills dttDati. The success branch reads row 0,
            ' so a True result is expected to come with at least one row.
            If Not oCleGser.RitornaAttprevc(NTSCInt(edCodattp.Text), dttDati) Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129812234347411471, "Attenzione!" & vbCrLf & "ID Attività da svolgere inesistente."))
                    ' Outside loading, the user is told and the editor returns to OldEditValue.
                    ' During loading there is no earlier value worth restoring, so the field drops
                    ' to "0" and no message is shown.
                    Me.edCodattp.Text = Me.edCodattp.OldEditValue.ToString
                Else
                    edCodattp.Text = "0"
                End If
            Else
                lbDescodattp.Text = NTSCStr(dttDati.Rows(0)("ap_oggetto"))
            End If
        Catch exc As Exception
            Dim nResult As String = GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dttDati.Clear()
            dttDati.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the other code fields: zero clears the label, otherwise ValCodiceDb checks
    ''' the lead ID against LEADS for DittaCorrente. The description comes back through
    ''' strValoreCampoRiferimento for the label.
    ''' </summary>
    Public Overridable Sub edCodlead_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodlead.Validated
        Dim strValoreCampoRiferimento As String = ""
        Try
            If NTSCInt(edCodlead.Text) = 0 Then
                lbDescodlead.Text = ""
                Exit Sub
            End If
            ' The description argument starts empty and is read only on success, so a failed
            ' lookup leaves the label showing whatever it had before.
            If Not oMenu.ValCodiceDb(edCodlead.Text, DittaCorrente, "LEADS", "N", strValoreCampoRiferimento, Nothing, "", "", "") Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129811335839287802, "Attenzione!" & vbCrLf & "ID Lead inesistente."))
                    Me.edCodlead.Text = Me.edCodlead.OldEditValue.ToString
                Else
                    edCodlead.Text = "0"
                End If
            Else
                lbDescodlead.Text = strValoreCampoRiferimento
            End If
        Catch exc As Exception
            Dim nResult As String = GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the call ID against NNCHIAM for DittaCorrente. It shares the zero, not-found and
    ''' loading rules of edCodlead_Validated.
    ''' </summary>
    Public Overridable Sub edCodchia_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodchia.Validated
        Dim strValoreCampoRiferimento As String = ""
        Try
            If NTSCInt(edCodchia.Text) = 0 Then
                lbDescodchia.Text = ""
                Exit Sub
            End If
            If Not oMenu.ValCodiceDb(edCodchia.Text, DittaCorrente, "NNCHIAM", "N", strValoreCampoRiferimento, Nothing, "", "", "") Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129812133785147301, "Attenzione!" & vbCrLf & "ID Chiamata inesistente."))
                    Me.edCodchia.Text = Me.edCodchia.OldEditValue.ToString
                Else
                    edCodchia.Text = "0"
                End If
            Else
                lbDescodchia.Text = strValoreCampoRiferimento
            End If
        Catch exc As Exception
            Dim nResult As String = GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the job code against COMMESS for DittaCorrente. Zero means all, and a missing code is
    ''' reverted, or set to "0" while loading.
    ''' </summary>
    Public Overridable Sub edCommeca_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCommeca.Validated
        Dim strValoreCampoRiferimento As String = ""
        Try
            If NTSCInt(edCommeca.Text) = 0 Then
                lbDescommeca.Text = ""
                Exit Sub
            End If
            If Not oMenu.ValCodiceDb(edCommeca.Text, DittaCorrente, "COMMESS", "N", strValoreCampoRiferimento, Nothing, "", "", "") Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129812136186753191, "Attenzione!" & vbCrLf & "Commessa inesistente."))
                    Me.edCommeca.Text = Me.edCommeca.OldEditValue.ToString
                Else
                    edCommeca.Text = "0"
                End If
            Else
                lbDescommeca.Text = strValoreCampoRiferimento
            End If
        Catch exc As Exception
            Dim nResult As String = GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the activity type against TABTACO for DittaCorrente with the same zero, not-found and
    ''' loading rules as the other code fields.
    ''' </summary>
    Public Overridable Sub edCodtaco_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodtaco.Validated
        Dim strValoreCampoRiferimento As String = ""
        Try
            If NTSCInt(edCodtaco.Text) = 0 Then
                lbDescodtaco.Text = ""
                Exit Sub
            End If
            If Not oMenu.ValCodiceDb(edCodtaco.Text, DittaCorrente, "TABTACO", "N", strValoreCampoRiferimento, Nothing, "", "", "") Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129812136869787231, "Attenzione!" & vbCrLf & "Tipo attività inesistente."))
                    Me.edCodtaco.Text = Me.edCodtaco.OldEditValue.ToString
                Else
                    edCodtaco.Text = "0"
                End If
            Else
                lbDescodtaco.Text = strValoreCampoRiferimento
            End If
        Catch exc As Exception
            Dim nResult As String = GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ''' <summary>
    ''' Validates the assigned operator in two stages. First the ID must exist through
    ''' RitornaOrganig, then its og_tipork must be "I". A record that exists with any other type is
    ''' rejected with a different message but reverted the same way.
    ''' </summary>
    Public Overridable Sub edOpinc_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOpinc.Validated
        Dim dttOrganig As New DataTable
        Try
            If NTSCInt(edOpinc.Text) = 0 Then
                lbDesopinc.Text = ""
                Exit Sub
            End If
            If Not oCleGser.RitornaOrganig(NTSCInt(edOpinc.Text), dttOrganig) Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129811337371532794, "Attenzione!" & vbCrLf & "Operatore incaricato inesistente."))
                    Me.edOpinc.Text = Me.edOpinc.OldEditValue.ToString
                Else
                    edOpinc.Text = "0"
                End If
            Else
                ' ToUpper makes the type check ignore case, so a stored "i" passes as well.
                If NTSCStr(dttOrganig.Rows(0)("og_tipork")).ToUpper <> "I" Then
                    If Not bOnLoading Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129811337398188514, "Attenzione!" & vbCrLf & "Operatore incaricato non valido."))
                        Me.edOpinc.Text = Me.edOpinc.OldEditValue.ToString
                    Else
                        edOpinc.Text = "0"
                    End If
                Else
                    ' The label joins the two trimmed description fields with one space, e.g. "ABC
                    ' " and " XYZ" give "ABC XYZ". If the second field is empty, a trailing space
                    ' remains.
                    lbDesopinc.Text = NTSCStr(dttOrganig.Rows(0)("og_descont")).Trim & _
                        " " & NTSCStr(dttOrganig.Rows(0)("og_descont2")).Trim
                End If
            End If
        Catch exc As Exception
            Dim nResult As String = GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' The organisation table is cleared and disposed in Finally, so this also happens on
            ' the zero exit and on errors.
            dttOrganig.Clear()
            dttOrganig.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Checks the zone against TABZONE for DittaCorrente. Zero clears the label, and an unknown
    ''' zone is reverted, or set to "0" while loading.
    ''' </summary>
    Public Overridable Sub edZona_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edZona.Validated
        Dim strValoreCampoRiferimento As String = ""
        Try
            If NTSCInt(edZona.Text) = 0 Then
                lbDeszona.Text = ""
                Exit Sub
            End If
            If Not oMenu.ValCodiceDb(edZona.Text, DittaCorrente, "TABZONE", "N", strValoreCampoRiferimento, Nothing, "", "", "") Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129812137710542171, "Attenzione!" & vbCrLf & "Zona inesistente."))
                    Me.edZona.Text = Me.edZona.OldEditValue.ToString
                Else
                    edZona.Text = "0"
                End If
            Else
                lbDeszona.Text = strValoreCampoRiferimento
            End If
        Catch exc As Exception
            Dim nResult As String = GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Only normalises case, with no lookup. The province editor is limited to two characters in
    ''' InitControls, so "mi" becomes "MI".
    ''' </summary>
    Public Overridable Sub edProv_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edProv.Validated
        Try
            Me.edProv.Text = Me.edProv.Text.ToUpper
        Catch exc As Exception
            Dim nResult As String = GestError(exc, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
