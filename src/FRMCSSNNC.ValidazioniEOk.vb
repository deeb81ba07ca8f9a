' Validates the fields of a filter form and publishes the user's choices to oCleGser. Operator
' fields are checked through oCleGser.RitornaOrganig and must have a specific og_tipork. Call-type
' fields are checked through oMenu.ValCodiceDb against TABTCHI. Checkboxes toggle their range
' editors. cmdOk copies every control into oCleGser's Snnc filter fields between CheckIntervalli
' and CheckSelection, clears bSnncAnnullato and closes the form. cmdAnnulla sets that flag
' instead, and cmdAzzera restores the default filters.
Imports System
Imports SytaVan.CLN__STD
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System.Math

Partial Public Class FRMCSSNNC
    Inherits FRM__CHIL


    ''' <summary>
    ''' Resolves the responsible-operator code to its description and accepts only operators whose
    ''' og_tipork is "I", compared case-insensitively through ToUpper. A bad code is reverted to
    ''' OldEditValue with a message in interactive use, but is silently set to "0" while bOnLoading
    ''' is True, so loading never shows a dialog. On any rejection the description label is left
    ''' untouched by this handler.
    ''' </summary>
    Public Overridable Sub edOpresp_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOpresp.Validated

        Dim dt As New DataTable

        Try

            ' A zero code means no filter, so only the label is cleared; the Finally block still
            ' runs and disposes dt after Exit Sub.
            If NTSCInt(edOpresp.Text) = 0 Then
                lbDesopresp.Text = ""
                Exit Sub
            End If

            ' RitornaOrganig fills dt and returns False when the code is not found; only the first
            ' row is read afterwards.
            If Not oCleGser.RitornaOrganig(NTSCInt(edOpresp.Text), dt) Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129811338013076414, "Attenzione!" & vbCrLf & "Operatore responsabile inesistente."))
                    edOpresp.Text = edOpresp.OldEditValue.ToString
                Else
                    edOpresp.Text = "0"
                End If

            Else

                If NTSCStr(dt.Rows(0)("og_tipork")).ToUpper <> "I" Then
                    If Not bOnLoading Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129811338219770530, "Attenzione!" & vbCrLf & "Operatore responsabile non valido."))
                        edOpresp.Text = edOpresp.OldEditValue.ToString
                    Else
                        edOpresp.Text = "0"
                    End If
                Else
                    ' Description is og_descont and og_descont2, each trimmed and joined by one
                    ' space, e.g. "ROSSI " and " MARIO" give "ROSSI MARIO".
                    lbDesopresp.Text = NTSCStr(dt.Rows(0)("og_descont")).Trim & " " & NTSCStr(dt.Rows(0)("og_descont2")).Trim
                End If

            End If


        Catch ex As Exception

            ' Exceptions are routed to GestError with the application's error info and log file,
            ' so no exception propagates back to the control raising the event; the same pattern
            ' ends every handler below.
            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            dt.Clear()
            dt.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Same flow as edOpresp_Validated, but for the customer's responsible operator, whose
    ''' og_tipork must be "L" rather than "I".
    ''' </summary>
    Public Overridable Sub edRespcl_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edRespcl.Validated

        Dim dt As New DataTable

        Try

            If NTSCInt(edRespcl.Text) = 0 Then
                lbDesrespcl.Text = ""
                Exit Sub
            End If

            If Not oCleGser.RitornaOrganig(NTSCInt(edRespcl.Text), dt) Then
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129811338879998122, "Attenzione!" & vbCrLf & "Operatore responsabile del cliente inesistente."))
                    edRespcl.Text = edRespcl.OldEditValue.ToString
                Else
                    edRespcl.Text = "0"
                End If

            Else

                ' A code that exists in the organigram but belongs to another type is rejected
                ' with a different message from a missing code.
                If NTSCStr(dt.Rows(0)("og_tipork")).ToUpper <> "L" Then
                    If Not bOnLoading Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129811339098685297, "Attenzione!" & vbCrLf & "Operatore responsabile del cliente non valido."))
                        edRespcl.Text = edRespcl.OldEditValue.ToString
                    Else
                        edRespcl.Text = "0"
                    End If
                Else
                    lbDesrespcl.Text = NTSCStr(dt.Rows(0)("og_descont")).Trim & " " & NTSCStr(dt.Rows(0)("og_descont2")).Trim
                End If

            End If


        Catch ex As Exception

            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        Finally

            dt.Clear()
            dt.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Runs only when the start value was validated and actually changed. A non-zero start is
    ''' copied into the end, collapsing the range to a single value, e.g. start 1250 makes the range
    ''' 1250–1250.
    ''' </summary>
    Public Overridable Sub edCommecaIni_ValidatedAndChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCommecaIni.ValidatedAndChanged

        Try

            ' A zero start leaves the end untouched, so the default 0–999999999 range set
            ' elsewhere survives.
            If NTSCInt(edCommecaIni.Text) = NTSCInt(0) Then
            Else
                edCommecaFin.Text = edCommecaIni.Text
            End If

        Catch ex As Exception

            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' First of four identical validators for call types to exclude; zero means the slot is unused
    ''' and skips the database check.
    ''' </summary>
    Public Overridable Sub edEsclTchi1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edEsclTchi1.Validated

        Try

            If NTSCInt(edEsclTchi1.Text) = 0 Then Exit Sub

            ' ValCodiceDb checks the code in TABTCHI for the current company (DittaCorrente); only
            ' a False result is acted on here.
            If Not oMenu.ValCodiceDb(edEsclTchi1.Text, DittaCorrente, "TABTCHI", "N", "", Nothing, "", "", "") Then

                ' As with the operator fields, an invalid code reverts to its previous value
                ' interactively but is reset to "0" during loading.
                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 130112807227766188, "Attenzione!" & vbCrLf & "Tipo chiamata 1 da escludere inesistente."))
                    edEsclTchi1.Text = edEsclTchi1.OldEditValue.ToString
                Else
                    edEsclTchi1.Text = "0"
                End If

            End If

        Catch ex As Exception

            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Same check as edEsclTchi1_Validated for the second exclusion slot.
    ''' </summary>
    Public Overridable Sub edEsclTchi2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edEsclTchi2.Validated

        Try

            If NTSCInt(edEsclTchi2.Text) = 0 Then Exit Sub

            If Not oMenu.ValCodiceDb(edEsclTchi2.Text, DittaCorrente, "TABTCHI", "N", "", Nothing, "", "", "") Then

                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 130112807157452338, "Attenzione!" & vbCrLf & "Tipo chiamata 2 da escludere inesistente."))
                    edEsclTchi2.Text = edEsclTchi2.OldEditValue.ToString
                Else
                    edEsclTchi2.Text = "0"
                End If

            End If

        Catch ex As Exception

            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Same check as edEsclTchi1_Validated for the third exclusion slot.
    ''' </summary>
    Public Overridable Sub edEsclTchi3_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edEsclTchi3.Validated

        Try

            If NTSCInt(edEsclTchi3.Text) = 0 Then Exit Sub

            If Not oMenu.ValCodiceDb(edEsclTchi3.Text, DittaCorrente, "TABTCHI", "N", "", Nothing, "", "", "") Then

                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 130112807484333614, "Attenzione!" & vbCrLf & "Tipo chiamata 3 da escludere inesistente."))
                    edEsclTchi3.Text = edEsclTchi3.OldEditValue.ToString
                Else
                    edEsclTchi3.Text = "0"
                End If

            End If

        Catch ex As Exception

            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Same check as edEsclTchi1_Validated for the fourth exclusion slot.
    ''' </summary>
    Public Overridable Sub edEsclTchi4_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edEsclTchi4.Validated

        Try

            If NTSCInt(edEsclTchi4.Text) = 0 Then Exit Sub

            If Not oMenu.ValCodiceDb(edEsclTchi4.Text, DittaCorrente, "TABTCHI", "N", "", Nothing, "", "", "") Then

                If Not bOnLoading Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 130112807871059789, "Attenzione!" & vbCrLf & "Tipo chiamata 4 da escludere inesistente."))
                    edEsclTchi4.Text = edEsclTchi4.OldEditValue.ToString
                Else
                    edEsclTchi4.Text = "0"
                End If

            End If

        Catch ex As Exception

            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Switches the closing-date range on or off; the two branches also decide what dates cmdOk
    ''' later copies into strSnncFiltroDatchiuIni/Fin.
    ''' </summary>
    Public Overridable Sub ckDatchiu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckDatchiu.CheckedChanged

        Try

            If ckDatchiu.Checked Then
                GctlSetVisEnab(lbDatchiuIni, False)
                GctlSetVisEnab(lbDatchiuFin, False)
                GctlSetVisEnab(edDatchiuIni, False)
                GctlSetVisEnab(edDatchiuFin, False)
                ' Checking fills the range with the widest bounds, 01/01/1900 to 31/12/2099, the
                ' same ones cmdAzzera uses for the call date.
                edDatchiuIni.Text = IntSetDate("01/01/1900")
                edDatchiuFin.Text = IntSetDate("31/12/2099")
                edDatchiuIni.Focus()

            Else
                ' Unchecking empties both dates and disables the labels and editors, so cmdOk
                ' passes empty strings alongside bSnncFiltroDatchiu = False.
                edDatchiuIni.Text = ""
                edDatchiuFin.Text = ""

                lbDatchiuIni.Enabled = False
                lbDatchiuFin.Enabled = False
                edDatchiuIni.Enabled = False
                edDatchiuFin.Enabled = False

            End If

        Catch ex As Exception

            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Switches the commessa range editors; focus moves to the start field when the option is
    ''' checked.
    ''' </summary>
    Public Overridable Sub ckApcommS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckApcommS.CheckedChanged

        Try

            If ckApcommS.Checked Then
                GctlSetVisEnab(lbCommecaIni, False)
                GctlSetVisEnab(lbCommecaFin, False)
                GctlSetVisEnab(edCommecaIni, False)
                GctlSetVisEnab(edCommecaFin, False)
                edCommecaIni.Focus()

            Else
                edCommecaIni.Text = "0"
                ' PadLeft on an empty string yields "999999999", the upper bound, so unchecking
                ' restores the range 0–999999999.
                edCommecaFin.Text = "".PadLeft(9, "9"c)

                lbCommecaIni.Enabled = False
                lbCommecaFin.Enabled = False
                edCommecaIni.Enabled = False
                edCommecaFin.Enabled = False

            End If

        Catch ex As Exception

            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Switches the four call-type exclusion slots; unchecking resets them all to "0", which their
    ''' validators treat as unused.
    ''' </summary>
    Public Overridable Sub ckEsclTchi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckEsclTchi.CheckedChanged

        Try

            If ckEsclTchi.Checked Then
                GctlSetVisEnab(edEsclTchi1, False)
                GctlSetVisEnab(edEsclTchi2, False)
                GctlSetVisEnab(edEsclTchi3, False)
                GctlSetVisEnab(edEsclTchi4, False)
                edEsclTchi1.Focus()

            Else
                edEsclTchi1.Text = "0"
                edEsclTchi2.Text = "0"
                edEsclTchi3.Text = "0"
                edEsclTchi4.Text = "0"

                edEsclTchi1.Enabled = False
                edEsclTchi2.Enabled = False
                edEsclTchi3.Enabled = False
                edEsclTchi4.Enabled = False

            End If

        Catch ex As Exception

            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Confirms the filter. The order matters: pending validation, interval check, copy into
    ''' oCleGser, selection check, and only then clearing the cancel flag and closing.
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        Try

            ' Runs before any value is read, so whatever its processing changes in the controls is
            ' what gets copied.
            ValidaLastControl()

            ' The article code is uppercased in the control itself, so the copied filter and the
            ' visible text match.
            edCodart.Text = edCodart.Text.ToUpper

            ' A failed interval check exits before anything is copied and keeps the form open.
            If Not CheckIntervalli() Then Exit Sub

            oCleGser.bSnncFiltroStatusA = ckStatusA.Checked
            oCleGser.bSnncFiltroStatusB = ckStatusB.Checked
            oCleGser.bSnncFiltroStatusC = ckStatusC.Checked
            oCleGser.bSnncFiltroStatusD = ckStatusD.Checked
            oCleGser.bSnncFiltroStatusE = ckStatusE.Checked
            oCleGser.bSnncFiltroStatusH = ckStatusH.Checked
            oCleGser.bSnncFiltroStatusI = ckStatusI.Checked
            oCleGser.bSnncFiltroStatusO = ckStatusO.Checked
            oCleGser.bSnncFiltroStatusQ = ckStatusQ.Checked
            oCleGser.bSnncFiltroStatusR = ckStatusR.Checked
            oCleGser.bSnncFiltroStatusS = ckStatusS.Checked
            oCleGser.bSnncFiltroStatusZ = ckStatusZ.Checked

            oCleGser.bSnncFiltroPriorA = ckPriorA.Checked
            oCleGser.bSnncFiltroPriorB = ckPriorB.Checked
            oCleGser.bSnncFiltroPriorN = ckPriorN.Checked

            oCleGser.bSnncFiltroAssegnatoN = ckAssegnatoN.Checked
            oCleGser.bSnncFiltroAssegnatoS = ckAssegnatoS.Checked

            oCleGser.bSnncFiltroRmaN = ckRmaN.Checked
            oCleGser.bSnncFiltroRmaS = ckRmaS.Checked

            oCleGser.bSnncFiltroArrmatN = ckArrmatN.Checked
            oCleGser.bSnncFiltroArrmatS = ckArrmatS.Checked

            oCleGser.bSnncFiltroRestmatN = ckRestmatN.Checked
            oCleGser.bSnncFiltroRestmatS = ckRestmatS.Checked

            ' Numeric codes go through NTSCInt, while dates, article, object text and exclusion
            ' codes are passed as the raw text of their controls.
            oCleGser.lSnncFiltroCodlead = NTSCInt(edCodlead.Text)
            oCleGser.strSnncFiltroCodart = edCodart.Text
            oCleGser.strSnncFiltroOggetto = edOggetto.Text
            oCleGser.lSnncFiltroOpinc = NTSCInt(edOpinc.Text)
            oCleGser.lSnncFiltroOpresp = NTSCInt(edOpresp.Text)
            oCleGser.lSnncFiltroRespcl = NTSCInt(edRespcl.Text)
            oCleGser.strSnncFiltroDatchiaIni = edDatchiaIni.Text
            oCleGser.strSnncFiltroDatchiaFin = edDatchiaFin.Text
            oCleGser.nSnncFiltroCodtchiIni = NTSCInt(edCodtchiIni.Text)
            oCleGser.nSnncFiltroCodtchiFin = NTSCInt(edCodtchiFin.Text)
            oCleGser.bSnncFiltroDatchiu = ckDatchiu.Checked
            oCleGser.strSnncFiltroDatchiuIni = edDatchiuIni.Text
            oCleGser.strSnncFiltroDatchiuFin = edDatchiuFin.Text

            oCleGser.bSnncFiltroApcommN = ckApcommN.Checked
            oCleGser.bSnncFiltroApcommS = ckApcommS.Checked
            oCleGser.lSnncFiltroCommecaIni = NTSCInt(edCommecaIni.Text)
            oCleGser.lSnncFiltroCommecaFin = NTSCInt(edCommecaFin.Text)

            oCleGser.bSnncOttimistico = ckOttimistico.Checked

            oCleGser.bSnncFiltroEsclTchi = ckEsclTchi.Checked
            oCleGser.strSnncFiltroEsclTchi1 = edEsclTchi1.Text
            oCleGser.strSnncFiltroEsclTchi2 = edEsclTchi2.Text
            oCleGser.strSnncFiltroEsclTchi3 = edEsclTchi3.Text
            oCleGser.strSnncFiltroEsclTchi4 = edEsclTchi4.Text

            ' CheckSelection runs after the copy, so on failure oCleGser already holds the new
            ' filters while bSnncAnnullato keeps its previous value and the form stays open.
            If Not CheckSelection() Then Exit Sub

            ' The cancel flag is cleared only once both checks have passed.
            oCleGser.bSnncAnnullato = False

            Me.Close()

        Catch ex As Exception

            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Marks the selection as cancelled and closes; the Snnc filter fields on oCleGser are not
    ''' touched here.
    ''' </summary>
    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click

        Try

            oCleGser.bSnncAnnullato = True
            Me.Close()

        Catch ex As Exception

            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

    ''' <summary>
    ''' Restores defaults: every status, priority and yes/no flag checked, codes 0, empty texts, and
    ''' widest ranges for dates, call types (0–9999) and commessa (0–999999999).
    ''' </summary>
    Public Overridable Sub cmdAzzera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAzzera.Click

        Try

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
            ckPriorB.Checked = True
            ckPriorN.Checked = True
            ckPriorA.Checked = True
            ckAssegnatoN.Checked = True
            ckAssegnatoS.Checked = True
            ckRmaN.Checked = True
            ckRmaS.Checked = True
            ckArrmatN.Checked = True
            ckArrmatS.Checked = True
            ckRestmatN.Checked = True
            ckRestmatS.Checked = True
            edCodlead.Text = "0"
            edCodart.Text = ""
            edOggetto.Text = ""
            edOpinc.Text = "0"
            edOpresp.Text = "0"
            edRespcl.Text = "0"
            edDatchiaIni.Text = IntSetDate("01/01/1900")
            edDatchiaFin.Text = IntSetDate("31/12/2099")
            edCodtchiIni.Text = "0"
            edCodtchiFin.Text = "".PadLeft(4, "9"c)
            ' Setting these checkboxes raises their CheckedChanged handlers when the value
            ' changes, which clears and disables the closing-date editors and resets the exclusion
            ' slots to "0".
            ckDatchiu.Checked = False
            ' Both commessa checkboxes are checked, and the range is set explicitly afterwards, so
            ' it ends at 0–999999999 whatever ckApcommS_CheckedChanged did.
            ckApcommN.Checked = True
            ckApcommS.Checked = True
            edCommecaIni.Text = "0"
            edCommecaFin.Text = "".PadLeft(9, "9"c)
            ckEsclTchi.Checked = False
            ckStatusD.Focus()

        Catch ex As Exception

            Dim strMsgErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)

        End Try

    End Sub

End Class
