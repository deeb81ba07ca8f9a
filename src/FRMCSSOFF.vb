' Runs a filter dialog for offers. Load copies the last filters stored on oCleGser into the
' editors and checkbox pairs, and reads the operator's access rights. Each Validated handler
' checks a typed code and shows its description. OK writes the controls back onto oCleGser and
' validates them, then clears bSoffAnnullato only when every check passes. Init and InitEntity
' must both run before the form is shown, because Load dereferences oMenu, oApp and oCleGser. The
' "Ottimistico" checkbox is the one value kept in menu settings rather than on the entity.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN__STR
Imports SytaVan.CLNFUNZ
Imports System.Web.HttpUtility


Partial Public Class FRMCSSOFF
    Inherits FRM__CHIL

    ''' <summary>
    ''' Entity shared with the caller. Load reads the filter fields from it, cmdOk_Click writes them
    ''' back, and bSoffAnnullato tells the caller whether the dialog ended with a confirmed
    ''' selection.
    ''' </summary>
    Public oCleGser As CLECSGSER
    ''' <summary>
    ''' Stores the Param object passed to Init; the methods here do not read it again.
    ''' </summary>
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Set during Load only when RitornaCrmop succeeds, from cop_amm being "S"; otherwise it stays
    ''' False.
    ''' </summary>
    Public bAccessiAmministr As Boolean = False
    ''' <summary>
    ''' True only while Load populates the form. Each Validated handler checks it: an invalid code
    ''' is then reset silently to "0" instead of showing a message and restoring OldEditValue.
    ''' </summary>
    Public bOnLoading As Boolean = False

    'Gestione degli accessi
    Public strAccvis As String = "P"
    ''' <summary>
    ''' strAccvis defaults to "P", which Load treats as restricted, so an operator with no
    ''' RitornaCrmop row keeps the operator field locked. strRegvis is filled from cop_regvis with
    ''' ";" turned into ",".
    ''' </summary>
    Public strRegvis As String = ""

    ''' <summary>
    ''' Stores the menu, application and parameters. An empty Ditta falls back to oApp.Ditta. It
    ''' clears GctlTipoDoc and builds the designer controls, and it always returns True.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""
        InitializeComponent()
        ' Must follow InitializeComponent so the designer size is known; the window can then grow
        ' but never shrink below its laid-out size.
        Me.MinimumSize = Me.Size
        Return True
    End Function

    ''' <summary>
    ''' Must be called before the form loads. Every handler dereferences oCleGser without a null
    ''' check, so a missing entity ends in GestError on the first access.
    ''' </summary>
    Public Overridable Sub InitEntity(ByRef cleGser As CLECSGSER)
        oCleGser = cleGser
    End Sub

    ''' <summary>
    ''' Wraps all setup between InitControlsBeginEndInit False and True. Each editor gets a
    ''' translated label and its table or range, and each checkbox gets "S"/"N" as its
    ''' checked/unchecked values. An exception is logged and the end call still runs, because it
    ''' sits after the Try.
    ''' </summary>
    Public Overridable Sub InitControls()
        Call InitControlsBeginEndInit(Me, False)
        Try
            Call edCodlead.NTSSetParamTabe(oMenu, Me.oApp.Tr(Me, 129812075413801817, "ID Lead (0 = tutti)"), 14)

            Call edCodoppo.NTSSetParamTabe(oMenu, Me.oApp.Tr(Me, 129812075577359999, "ID Opportunità (0 = tutte)"), 312)

            Call edDatordIni.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814584855651041, "Dalla data offerta"), False)
            Call edDatordFin.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814585060785871, "alla data offerta"), False)

            Call edDatscadIni.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814585235499611, "Dalla data scadenza"), False)
            Call edDatscadFin.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814585278069605, "alla data scadenza"), False)

            ' The operator editor is numeric, defaults to "0", allows up to 9 digits and accepts
            ' the range 0 to 999999999. Its zoom, set below, is the same "ZOOMORGANIG" that Zoom
            ' opens by hand.
            Call edOpinc.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129812121883938359, "Operatore incaricato"), "0", 9, 0, 999999999)

            Call edCodagen.NTSSetParamTabe(oMenu, Me.oApp.Tr(Me, 129814585750206875, "Agente 1 (0 = tutti)"), 69)
            Call edCodagen2.NTSSetParamTabe(oMenu, Me.oApp.Tr(Me, 129814585895915595, "Agente 2 (0 = tutti)"), 69)

            Call edOggetto.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129812076284373595, "Oggetto"), 255, True)

            Call edCodcamp.NTSSetParamTabe(oMenu, Me.oApp.Tr(Me, 129814586378189973, "Campagna commerciale (0 = tutte)"), 74)

            ' Each status appears as an N and an S checkbox copied one-to-one to
            ' bSoffFiltro...N/S. CheckSelection rejects any pair with both boxes cleared, and
            ' cmdAzzera_Click ticks both.
            Call ckFlevasN.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129812077687941849, "No"), "S", "N")
            Call ckFlevasS.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814586872603489, "Sì"), "S", "N")

            Call ckConfermatoN.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814587062972127, "No"), "S", "N")
            Call ckConfermatoS.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814587166687047, "Sì"), "S", "N")

            Call ckRilaciatoN.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814587332943431, "No"), "S", "N")
            Call ckRilaciatoS.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814587393990697, "Sì"), "S", "N")

            Call ckFlstamN.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814587535597697, "No"), "S", "N")
            Call ckFlstamS.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814587615063639, "Sì"), "S", "N")

            Call ckAbbandN.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814587750295911, "No"), "S", "N")
            Call ckAbbandS.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814587824209391, "Sì"), "S", "N")

            Call ckAnnullN.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814589007205867, "No"), "S", "N")
            Call ckAnnullS.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814589063378159, "Sì"), "S", "N")

            Call ckChiusoN.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814589159436391, "No"), "S", "N")
            Call ckChiusoS.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129814589218557411, "Sì"), "S", "N")

            Call ckOttimistico.NTSSetParam(oMenu, Me.oApp.Tr(Me, 129812123651857807, "Ottimistico"), "S", "N")

            ' The zoom is set after NTSSetParam, so the editor already has its parameters when the
            ' zoom is attached.
            Call edOpinc.NTSSetParamZoom("ZOOMORGANIG")

            'Personalizzazioni
            Call NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        Call InitControlsBeginEndInit(Me, True)
    End Sub

    ''' <summary>
    ''' Order matters: controls are configured first, then bOnLoading is raised while the stored
    ''' values are copied in. The access rules come next and the optional automatic OK runs last,
    ''' after every control holds its value.
    ''' </summary>
    Public Overridable Sub FRMCSSOFF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtbCrmop As New DataTable
        Try
            Call InitControls()
            bOnLoading = True
            ' Marks the dialog as cancelled up front. Closing the window by any route other than a
            ' successful cmdOk_Click then reports cancellation to the caller.
            oCleGser.bSoffAnnullato = True

            ' A missing setting yields "0", so CBool gives False. FormClosing saves "-1" for a
            ' ticked box, and CBool("-1") gives True.
            ckOttimistico.Checked = CBool(oMenu.GetSettingBus("BSCSSOFF", "RECENT", ".", "Ottimistico", "0", " ", "0"))

            ' Reopens the dialog with the filters left on the entity by the previous OK or by the
            ' caller.
            edCodlead.Text = oCleGser.lSoffFiltroCodlead.ToString
            edCodoppo.Text = oCleGser.lSoffFiltroCodoppo.ToString
            edDatordIni.Text = oCleGser.strSoffFiltroDatordIni
            edDatordFin.Text = oCleGser.strSoffFiltroDatordFin
            edDatscadIni.Text = oCleGser.strSoffFiltroDatscadIni
            edDatscadFin.Text = oCleGser.strSoffFiltroDatscadFin
            edOpinc.Text = oCleGser.lSoffFiltroOpinc.ToString
            edCodagen.Text = oCleGser.nSoffFiltroCodagen.ToString
            edCodagen2.Text = oCleGser.nSoffFiltroCodagen2.ToString
            edOggetto.Text = oCleGser.strSoffFiltroOggetto
            edCodcamp.Text = oCleGser.nSoffFiltroCodcamp.ToString

            ckFlevasN.Checked = oCleGser.bSoffFiltroFlevasN
            ckFlevasS.Checked = oCleGser.bSoffFiltroFlevasS
            ckConfermatoN.Checked = oCleGser.bSoffFiltroConfermatoN
            ckConfermatoS.Checked = oCleGser.bSoffFiltroConfermatoS
            ckRilaciatoN.Checked = oCleGser.bSoffFiltroRilasciatoN
            ckRilaciatoS.Checked = oCleGser.bSoffFiltroRilasciatoS
            ckFlstamN.Checked = oCleGser.bSoffFiltroFlstamN
            ckFlstamS.Checked = oCleGser.bSoffFiltroFlstamS
            ckAbbandN.Checked = oCleGser.bSoffFiltroAbbandN
            ckAbbandS.Checked = oCleGser.bSoffFiltroAbbandS
            ckAnnullN.Checked = oCleGser.bSoffFiltroAnnullN
            ckAnnullS.Checked = oCleGser.bSoffFiltroAnnullS
            ckChiusoN.Checked = oCleGser.bSoffFiltroChiusoN
            ckChiusoS.Checked = oCleGser.bSoffFiltroChiusoS

            'Gestione degli accessi e degli operatori che sono abilitati per utente
            If oCleGser.RitornaCrmop(dtbCrmop) Then
                ' IIf yields an Object, which is converted to Boolean on assignment; any cop_amm
                ' other than "S" gives False.
                bAccessiAmministr = IIf(CLN__STD.NTSCStr(dtbCrmop.Rows(0).Item("cop_amm")) = "S", True, False)
                strAccvis = CLN__STD.NTSCStr(dtbCrmop.Rows(0).Item("cop_accvis"))
                strRegvis = CLN__STD.NTSCStr(dtbCrmop.Rows(0).Item("cop_regvis")).Trim

                'Gestione delle regioni abilitate
                If strRegvis <> "" Then
                    'Elimino l'ultimo carattere di ; se presente
                    If Microsoft.VisualBasic.Right(strRegvis, 1) = ";" Then
                        ' Mid from 1 for Length-1 drops the trailing separator. For example "A;B;"
                        ' becomes "A;B", and the Replace below turns it into "A,B".
                        strRegvis = Microsoft.VisualBasic.Mid(strRegvis, 1, strRegvis.Length - 1)
                    End If
                    'Sostituisco il ; separatore di stringa con , perchè database diversi danno risultati diversi
                    strRegvis = strRegvis.Replace(";", ",")
                End If
            End If

            'Gestione degli accessi
            If strAccvis = "P" Then
                ' Rewrites the operator from the entity and disables the editor, so a restricted
                ' user cannot widen the filter to other operators.
                edOpinc.Text = oCleGser.lSoffFiltroOpinc.ToString
                edOpinc.Enabled = False
            End If

            GctlSetRoules()

            'Verifica del controllo del periodo
            If oCleGser.bSaltaFinestraFiltri And Not oCleGser.bDaMenuPrincipale Then
                ' Skips user interaction unless the form was opened from the main menu. The OK
                ' path still runs CheckIntervalli and CheckSelection, so a failing check leaves
                ' the form open with its message.
                Call cmdOk_Click(Me, Nothing)
            End If

            ' With cmdOk as AcceptButton, pressing Enter anywhere on the form confirms the
            ' filters.
            If oCleGser.bReturnAsOk Then
                'Abilito il pulsante di ok
                Me.AcceptButton = cmdOk
            End If
        Catch ex As Exception
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Runs even after an error, so later validations show messages again. The temporary
            ' table is released in every case.
            bOnLoading = False
            dtbCrmop.Clear()
            dtbCrmop.Dispose()
        End Try
    End Sub

    Public Overridable Sub FRMCSSOFF_KeyDown(ByVal sender As System.Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Only plain F5, with no Ctrl, Alt or Shift, opens the zoom. Setting Handled stops the
            ' key from being processed further.
            If e.KeyCode = Keys.F5 And e.Control = False And e.Alt = False And e.Shift = False Then
                Call Zoom()
                e.Handled = True
            End If
        Catch ex As Exception
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMCSSOFF_FormClosing(ByVal sender As System.Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Saves "-1" or "0", the two values CBool reads back in Load. The setting is written
            ' on every close, including a cancel.
            oMenu.SaveSettingBus("BSCSSOFF", "RECENT", ".", "Ottimistico", IIf(ckOttimistico.Checked, "-1", "0").ToString, " ", "NS.", "...", "...")
        Catch ex As Exception
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' A value of 0 means no lead filter, so the description is cleared. Otherwise ValCodiceDb
    ''' looks the code up in "LEADS" for DittaCorrente and returns the description in KeyCod. An
    ''' unknown code is reverted to OldEditValue after a message, or set to "0" silently during
    ''' loading.
    ''' </summary>
    Public Overridable Sub edCodlead_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodlead.Validated
        Dim KeyCod As String = ""
        Try
            If NTSCInt(edCodlead.Text) = 0 Then
                lbDescodlead.Text = ""
                Exit Sub
            End If
            If oMenu.ValCodiceDb(edCodlead.Text, DittaCorrente, "LEADS", "N", KeyCod, Nothing, "", "", "") = False Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129811335839287802, "Attenzione!" & vbCrLf _
                                    & "ID Lead inesistente."))
                    ' Restoring the previous value, rather than clearing it, keeps the last valid
                    ' code the user had.
                    edCodlead.Text = edCodlead.OldEditValue.ToString
                Else
                    edCodlead.Text = "0"
                End If
                Exit Sub
            End If

            lbDescodlead.Text = KeyCod

        Catch ex As Exception
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Follows the same zero, lookup and revert pattern as the lead handler, against the "OPPORTUN"
    ''' table.
    ''' </summary>
    Public Overridable Sub edCodoppo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodoppo.Validated
        Dim KeyCod As String = ""
        Try
            If NTSCInt(edCodoppo.Text) = 0 Then
                lbDescodoppo.Text = ""
                Exit Sub
            End If
            If oMenu.ValCodiceDb(edCodoppo.Text, DittaCorrente, "OPPORTUN", "N", KeyCod, Nothing, "", "", "") = False Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129814615565597325, "Attenzione!" & vbCrLf _
                                    & "ID Opportunità inesistente."))
                    edCodoppo.Text = edCodoppo.OldEditValue.ToString
                Else
                    edCodoppo.Text = "0"
                End If
                Exit Sub
            End If

            lbDescodoppo.Text = KeyCod

        Catch ex As Exception
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Looks the operator up with RitornaOrganig instead of ValCodiceDb. The code must exist and
    ''' its og_tipork must be "I"; failing either check reverts it like the other code fields.
    ''' </summary>
    Public Overridable Sub edOpinc_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOpinc.Validated
        Dim dtbTemp As New DataTable
        Try
            If NTSCInt(edOpinc.Text) = 0 Then
                lbDesopinc.Text = ""
                Exit Sub
            End If
            If oCleGser.RitornaOrganig(NTSCInt(edOpinc.Text), dtbTemp) = False Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129811337371532794, "Attenzione!" & vbCrLf _
                                    & "Operatore incaricato inesistente."))
                    edOpinc.Text = edOpinc.OldEditValue.ToString
                Else
                    edOpinc.Text = "0"
                End If
                Exit Sub
            End If

            'Deve essere solo un'utente interno
            If Not NTSCStr(dtbTemp.Rows(0).Item("og_tipork")).ToUpper = "I" Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129811337398188514, "Attenzione!" & vbCrLf _
                                    & "Operatore incaricato non valido."))
                    edOpinc.Text = edOpinc.OldEditValue.ToString
                Else
                    edOpinc.Text = "0"
                End If
                Exit Sub
            End If

            ' Joins the two trimmed name fields with one space; for example "ABC " and " DEF" give
            ' "ABC DEF".
            lbDesopinc.Text = CLN__STD.NTSCStr(dtbTemp.Rows(0).Item("og_descont")).Trim & " " & CLN__STD.NTSCStr(dtbTemp.Rows(0).Item("og_descont2")).Trim

        Catch ex As Exception
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' The lookup table is cleared and disposed on every exit path, including the early
            ' Exit Sub returns.
            dtbTemp.Clear()
            dtbTemp.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the lead handler, against "TABCAGE".
    ''' </summary>
    Public Overridable Sub edCodagen_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodagen.Validated
        Dim KeyCod As String = ""
        Try
            If NTSCInt(edCodagen.Text) = 0 Then
                lbDescodagen.Text = ""
                Exit Sub
            End If
            If oMenu.ValCodiceDb(edCodagen.Text, DittaCorrente, "TABCAGE", "N", KeyCod, Nothing, "", "", "") = False Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129812137710542171, "Attenzione!" & vbCrLf _
                                    & "Agente 1 inesistente."))
                    edCodagen.Text = edCodagen.OldEditValue.ToString
                Else
                    edCodagen.Text = "0"
                End If
                Exit Sub
            End If

            lbDescodagen.Text = KeyCod

        Catch ex As Exception
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same "TABCAGE" table as agent 1; the two agent filters differ only in which entity
    ''' field they fill.
    ''' </summary>
    Public Overridable Sub edCodagen2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodagen2.Validated
        Dim KeyCod As String = ""
        Try
            If NTSCInt(edCodagen2.Text) = 0 Then
                lbDescodagen2.Text = ""
                Exit Sub
            End If
            If oMenu.ValCodiceDb(edCodagen2.Text, DittaCorrente, "TABCAGE", "N", KeyCod, Nothing, "", "", "") = False Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129814608635502208, "Attenzione!" & vbCrLf _
                                    & "Agente 2 inesistente."))
                    edCodagen2.Text = edCodagen2.OldEditValue.ToString
                Else
                    edCodagen2.Text = "0"
                End If
                Exit Sub
            End If

            lbDescodagen2.Text = KeyCod

        Catch ex As Exception
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the lead handler, against "TABCAMP".
    ''' </summary>
    Public Overridable Sub edCodcamp_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodcamp.Validated
        Dim KeyCod As String = ""
        Try
            If NTSCInt(edCodcamp.Text) = 0 Then
                lbDescodcamp.Text = ""
                Exit Sub
            End If
            If oMenu.ValCodiceDb(edCodcamp.Text, DittaCorrente, "TABCAMP", "N", KeyCod, Nothing, "", "", "") = False Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129814609112883696, "Attenzione!" & vbCrLf _
                                    & "Campagna commerciale inesistente."))
                    edCodcamp.Text = edCodcamp.OldEditValue.ToString
                Else
                    edCodcamp.Text = "0"
                End If
                Exit Sub
            End If

            lbDescodcamp.Text = KeyCod

        Catch ex As Exception
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Steps run in order: validate the focused control, check the date ranges, copy every filter
    ''' to the entity, then run CheckSelection. Only when all pass is bSoffAnnullato cleared and the
    ''' form closed.
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            'Validazione dell'ultimo controllo con Tab
            ValidaLastControl()

            'Controlla la correttezza degli intervalli
            If Not CheckIntervalli() Then
                ' The dates were already reset by CheckIntervalli, so the user can press OK again
                ' with the full range.
                Exit Sub
            End If

            ' The filters are written before CheckSelection, so the entity already holds the
            ' on-screen values when CheckSelezioneOfferte, which takes no arguments, runs. A
            ' rejected selection leaves these values on the entity while bSoffAnnullato stays
            ' True.
            oCleGser.lSoffFiltroCodlead = CLN__STD.NTSCInt(edCodlead.Text)
            oCleGser.lSoffFiltroCodoppo = CLN__STD.NTSCInt(edCodoppo.Text)
            oCleGser.strSoffFiltroDatordIni = edDatordIni.Text
            oCleGser.strSoffFiltroDatordFin = edDatordFin.Text
            oCleGser.strSoffFiltroDatscadIni = edDatscadIni.Text
            oCleGser.strSoffFiltroDatscadFin = edDatscadFin.Text
            oCleGser.lSoffFiltroOpinc = CLN__STD.NTSCInt(edOpinc.Text)
            oCleGser.nSoffFiltroCodagen = CLN__STD.NTSCInt(edCodagen.Text)
            oCleGser.nSoffFiltroCodagen2 = CLN__STD.NTSCInt(edCodagen2.Text)
            oCleGser.strSoffFiltroOggetto = edOggetto.Text
            oCleGser.nSoffFiltroCodcamp = CLN__STD.NTSCInt(edCodcamp.Text)

            oCleGser.bSoffFiltroFlevasN = ckFlevasN.Checked
            oCleGser.bSoffFiltroFlevasS = ckFlevasS.Checked
            oCleGser.bSoffFiltroConfermatoN = ckConfermatoN.Checked
            oCleGser.bSoffFiltroConfermatoS = ckConfermatoS.Checked
            oCleGser.bSoffFiltroRilasciatoN = ckRilaciatoN.Checked
            oCleGser.bSoffFiltroRilasciatoS = ckRilaciatoS.Checked
            oCleGser.bSoffFiltroFlstamN = ckFlstamN.Checked
            oCleGser.bSoffFiltroFlstamS = ckFlstamS.Checked
            oCleGser.bSoffFiltroAbbandN = ckAbbandN.Checked
            oCleGser.bSoffFiltroAbbandS = ckAbbandS.Checked
            oCleGser.bSoffFiltroAnnullN = ckAnnullN.Checked
            oCleGser.bSoffFiltroAnnullS = ckAnnullS.Checked
            oCleGser.bSoffFiltroChiusoN = ckChiusoN.Checked
            oCleGser.bSoffFiltroChiusoS = ckChiusoS.Checked
            ' Unlike the other filters, bSoffOttimistico is only written here and never read back
            ' in Load, which takes the checkbox from menu settings instead.
            oCleGser.bSoffOttimistico = ckOttimistico.Checked

            ' On failure the form stays open and bSoffAnnullato keeps the True set in Load.
            If Not CheckSelection() Then Exit Sub

            ' This is the only place that marks the dialog as confirmed.
            oCleGser.bSoffAnnullato = False

            Me.Close()

        Catch ex As Exception
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            oCleGser.bSoffAnnullato = True

            Me.Close()
        Catch ex As Exception
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every filter to its widest form: codes to "0", both date ranges to 01/01/1900 through
    ''' 31/12/2099, and both boxes of every status pair ticked. ckOttimistico is left as it was.
    ''' </summary>
    Public Overridable Sub cmdAzzera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAzzera.Click
        Try
            edCodlead.Text = "0"
            edCodoppo.Text = "0"
            edDatordIni.Text = CLN__STD.IntSetDate("01/01/1900")
            edDatordFin.Text = CLN__STD.IntSetDate("31/12/2099")
            edDatscadIni.Text = CLN__STD.IntSetDate("01/01/1900")
            edDatscadFin.Text = CLN__STD.IntSetDate("31/12/2099")
            edOpinc.Text = "0"
            edCodagen.Text = "0"
            edCodagen2.Text = "0"
            edOggetto.Text = ""
            edCodcamp.Text = "0"

            ckFlevasN.Checked = True
            ckFlevasS.Checked = True
            ckConfermatoN.Checked = True
            ckConfermatoS.Checked = True
            ckRilaciatoN.Checked = True
            ckRilaciatoS.Checked = True
            ckFlstamN.Checked = True
            ckFlstamS.Checked = True
            ckAbbandN.Checked = True
            ckAbbandS.Checked = True
            ckAnnullN.Checked = True
            ckAnnullS.Checked = True
            ckChiusoN.Checked = True
            ckChiusoS.Checked = True

            edCodlead.Focus()
        Catch ex As Exception
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Compares each start date with its end date. On the first inverted range it shows a message,
    ''' resets that pair to 01/01/1900 through 31/12/2099, focuses the start field and returns
    ''' False. The offer range is checked first, so when both are inverted only that one is reset on
    ''' the first press.
    ''' </summary>
    Public Overridable Function CheckIntervalli() As Boolean
        Try
            'Verifica della data offerta 
            If CLN__STD.NTSCDate(edDatordIni.Text) > CLN__STD.NTSCDate(edDatordFin.Text) Then
                ' For example, a start of 10/05 and an end of 01/05 for the same year land here,
                ' and both fields are widened to the full range.
                oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129811356324898336, "Attenzione!" & vbCrLf _
                                & "La data offerta iniziale non può essere superiore a quella finale."))
                edDatordIni.Text = CLN__STD.IntSetDate("01/01/1900")
                edDatordFin.Text = CLN__STD.IntSetDate("31/12/2099")
                edDatordIni.Focus()
                Return False
            End If

            'Verifica della data scadenza 
            If CLN__STD.NTSCDate(edDatscadIni.Text) > CLN__STD.NTSCDate(edDatscadFin.Text) Then
                oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129814610591114240, "Attenzione!" & vbCrLf _
                                & "La data scadenza iniziale non può essere superiore a quella finale."))
                edDatscadIni.Text = CLN__STD.IntSetDate("01/01/1900")
                edDatscadFin.Text = CLN__STD.IntSetDate("31/12/2099")
                edDatscadIni.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            ' After logging, the function ends without a Return, so Visual Basic gives the default
            ' False and the OK is blocked.
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' Checks the seven status pairs in a fixed order and stops at the first with neither box
    ''' ticked, focusing its N box. After that, the entity's CheckSelezioneOfferte decides whether
    ''' any offer matches.
    ''' </summary>
    Public Overridable Function CheckSelection() As Boolean
        Dim bRet As Boolean = False
        Try
            ValidaLastControl()

            'Gestione degli status
            If Not ckFlevasN.Checked And Not ckFlevasS.Checked Then
                oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129812146307669163, "Attenzione!" & vbCrLf _
                                & "Selezionare almeno uno status di evasione."))
                ckFlevasN.Focus()
                Return False
            End If

            If Not ckConfermatoN.Checked And Not ckConfermatoS.Checked Then
                oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129812237406691891, "Attenzione!" & vbCrLf _
                                & "Selezionare almeno uno status di conferma."))
                ckConfermatoN.Focus()
                Return False
            End If

            If Not ckRilaciatoN.Checked And Not ckRilaciatoS.Checked Then
                oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129814630726738120, "Attenzione!" & vbCrLf _
                                & "Selezionare almeno uno status di rilascio."))
                ckRilaciatoN.Focus()
                Return False
            End If

            If Not ckFlstamN.Checked And Not ckFlstamS.Checked Then
                oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129814631139354802, "Attenzione!" & vbCrLf _
                                & "Selezionare almeno uno status di stampa."))
                ckFlstamN.Focus()
                Return False
            End If

            If Not ckAbbandN.Checked And Not ckAbbandS.Checked Then
                oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129814631420038848, "Attenzione!" & vbCrLf _
                                & "Selezionare almeno uno status di rifiuto."))
                ckAbbandN.Focus()
                Return False
            End If

            If Not ckAnnullN.Checked And Not ckAnnullS.Checked Then
                oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129814631962136671, "Attenzione!" & vbCrLf _
                                & "Selezionare almeno uno status di annullamento."))
                ckAnnullN.Focus()
                Return False
            End If

            If Not ckChiusoN.Checked And Not ckChiusoS.Checked Then
                oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129814632210681371, "Attenzione!" & vbCrLf _
                                & "Selezionare almeno uno status di chiusura."))
                ckChiusoN.Focus()
                Return False
            End If

            ' False here means the filters are valid but match nothing, so the user gets a
            ' specific message instead of an empty result.
            bRet = oCleGser.CheckSelezioneOfferte()
            If Not bRet Then
                oApp.MsgBoxInfo(Me.oApp.Tr(Me, 129811382820102638, "Attenzione!" & vbCrLf _
                                & "Non esistono Offerte da visualizzare con le caratteristiche richieste."))
                Return False
            End If

            Return True

        Catch ex As Exception
            ' As in CheckIntervalli, an exception falls through to the default False and keeps the
            ' form open.
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

    ''' <summary>
    ''' Only the operator editor gets a custom zoom, limited to internal records with no CF account.
    ''' Every other focused control uses the standard zoom. Focus returns to the control that had
    ''' it.
    ''' </summary>
    Public Overridable Sub Zoom()
        Dim objCtlFocused As System.Windows.Forms.Control
        Dim rifcntr As System.Windows.Forms.Control = Nothing
        'Inizializzo il patb
        Dim cleAnag As New CLE__PATB
        Try
            objCtlFocused = NTSFindControlFocused(Me)
            'Controllo di avere il fuoco su una textbox
            If objCtlFocused Is Nothing Then Exit Sub
            If edOpinc.Focused Then
                ' SetFastZoom receives the current text and the cleAnag object before strIn and
                ' the two filter fields below are set on them.
                Call SetFastZoom(edOpinc.Text, cleAnag)

                NTSZOOM.strIn = edOpinc.Text
                cleAnag.lContoCF = 0
                ' Type "I" matches the og_tipork check in edOpinc_Validated, so a record picked
                ' here passes that test.
                cleAnag.strTipo = "I"
                Call NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, cleAnag)
                'Controlla se la variabile è cambiata al ritorno dello zoom
                If Not edOpinc.Text = NTSZOOM.strIn Then edOpinc.Text = NTSZOOM.strIn
                ' Called after a possible change of the code, as cmdOk_Click does before it reads
                ' the fields.
                ValidaLastControl()
            Else
                ' Any focused control other than the operator editor is handed to the standard
                ' zoom.
                NTSCallStandardZoom()
            End If

            'Reimposta il focus 
            objCtlFocused.Focus()
        Catch ex As Exception
            ' Errors during the zoom are logged, and the form stays open in its current state.
            Dim sret As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
