' Loads one planned activity into a small dialog for editing, then saves it on confirmation.
' InitControls configures the date, time, duration, note, confirmation and operator fields. The
' Load handler fills the dataset, sets defaults, then overwrites them from the first ATTPREVC and
' ATTPREVCD rows. It then runs the operator Validated handlers so each code shows its name from
' the ORGANIG table. OK runs ValidaLastControl and Salva and sets bOk only when the save succeeds.
' Cancel closes without touching bOk.
Partial Public Class FRMCSPIAN
    Inherits SytaVan.FRM__CHIL

    '--------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------
    Public Overridable Sub InitControls()
        ' Opens an init bracket on the form's controls; the matching call with True sits after the
        ' Try block, so it still runs when the setup throws and the error is reported.
        Me.InitControlsBeginEndInit(Me, False)
    Try

        ' The checkbox stores "S" when checked and "N" when not; the Load handler maps "S" back to
        ' Checked in the same way.
        ckConfermato.NTSSetParam(oMenu, oApp.Tr(Me, 130511900901774100, "Attività confermata"), "S", "N")
        edDataprev.NTSSetParam(oMenu, oApp.Tr(Me, 130511899225193349, "Data inizio attività"), False)
        ' The time uses the "00.00" mask and is limited to 0 through 23.59, so the part after the
        ' point acts as minutes, for example 14.30 for half past two.
        edOraprev.NTSSetParam(oMenu, oApp.Tr(Me, 130511899242446204, "Ora inizio attività"), "00.00", 5, 0, CLN__STD.NTSCDec(23.59))
        ' The duration uses the same "00.00" mask, with up to 6 digits and a maximum of 999999.
        edDurata.NTSSetParam(oMenu, oApp.Tr(Me, 130511899512157666, "Durata attività"), "00.00", 6, 0, 999999)
        ' The operator codes are integers of up to 9 digits between 0 and 999999999. Zero means no
        ' operator, and the Validated handlers treat it that way.
        edOpinc.NTSSetParam(oMenu, oApp.Tr(Me, 130512874710588944, "Operatore principale"), "0", 9, 0, 999999999)
        edOpinc1.NTSSetParam(oMenu, oApp.Tr(Me, 130512874764811493, "Operatore in supporto 1"), "0", 9, 0, 999999999)
        edOpinc2.NTSSetParam(oMenu, oApp.Tr(Me, 130512738348468182, "Operatore in supporto 2"), "0", 9, 0, 999999999)
        edOpinc3.NTSSetParam(oMenu, oApp.Tr(Me, 130512738361620113, "Operatore in supporto 3"), "0", 9, 0, 999999999)
        edOpinc4.NTSSetParam(oMenu, oApp.Tr(Me, 130512738373514508, "Operatore in supporto 4"), "0", 9, 0, 999999999)

        edOpinc5.NTSSetParam(oMenu, oApp.Tr(Me, 130512874764811495, "Operatore in supporto 5"), "0", 9, 0, 999999999)
        edOpinc6.NTSSetParam(oMenu, oApp.Tr(Me, 130512738348468186, "Operatore in supporto 6"), "0", 9, 0, 999999999)
        edOpinc7.NTSSetParam(oMenu, oApp.Tr(Me, 130512738361620117, "Operatore in supporto 7"), "0", 9, 0, 999999999)
        edOpinc8.NTSSetParam(oMenu, oApp.Tr(Me, 130512738373514509, "Operatore in supporto 8"), "0", 9, 0, 999999999)

        edNote.NTSSetParam(oMenu, oApp.Tr(Me, 130511900241626647, "Note"), 0, True)

        ' NTSForzaVisZoom is set to True on the main operator field and on all eight support
        ' fields.
        edOpinc.NTSForzaVisZoom = True
        edOpinc1.NTSForzaVisZoom = True
        edOpinc2.NTSForzaVisZoom = True
        edOpinc3.NTSForzaVisZoom = True
        edOpinc4.NTSForzaVisZoom = True
        edOpinc5.NTSForzaVisZoom = True
        edOpinc6.NTSForzaVisZoom = True
        edOpinc7.NTSForzaVisZoom = True
        edOpinc8.NTSForzaVisZoom = True

        ' Runs the script hook named "InitControls" after all controls are configured, so a script
        ' can change the setup made above.
        NTSScriptExec("InitControls", Me, Nothing)

    Catch ex As Exception
        Dim sMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
        Me.InitControlsBeginEndInit(Me, True)
End Sub

    ' ------------------------------------------------------------------------
    Public Overridable Sub FRMCSPIAN_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The dataset is filled by reference in FrmPianGetAttprevc and is expected to hold the
        ' ATTPREVC and ATTPREVCD tables used below.
        Dim ds As New DataSet
        Try
            ' Controls must be configured before any Text is assigned, so that the masks and
            ' ranges set in InitControls apply to the values loaded here.
            Me.InitControls()

            ' --------------------------- carico il dizionario e le tabelle
            If Not oCleGser.FrmPianGetAttprevc(nCodattp, ds) Then
                ' If the activity with code nCodattp cannot be read, the form closes at once and
                ' none of the fields below are filled.
                Me.Close()
                Return
            End If

            ' These defaults (today, 00.00, operator 0, empty names and note, not confirmed)
            ' remain only when the matching table below has no rows.
            edDataprev.Text = System.DateTime.Now.ToShortDateString
            edOraprev.Text = "00.00"
            edDurata.Text = "00.00"
            edOpinc.Text = "0"
            edOpinc1.Text = "0"
            edOpinc2.Text = "0"
            edOpinc3.Text = "0"
            edOpinc4.Text = "0"
            edOpinc5.Text = "0"
            edOpinc6.Text = "0"
            edOpinc7.Text = "0"
            edOpinc8.Text = "0"
            lbDesopinc.Text = ""
            lbDesopinc1.Text = ""
            lbDesopinc2.Text = ""
            lbDesopinc3.Text = ""
            lbDesopinc4.Text = ""
            lbDesopinc5.Text = ""
            lbDesopinc6.Text = ""
            lbDesopinc7.Text = ""
            lbDesopinc8.Text = ""
            edNote.Text = ""
            ckConfermato.Checked = False


            ' ----------------------------- carica tabella attprevc
            If ds.Tables("ATTPREVC").Rows.Count > 0 Then
                edDataprev.Text = CLN__STD.NTSCDate(ds.Tables("ATTPREVC").Rows(0).Item("ap_dataprev")).ToString
                edOraprev.Text = CLN__STD.NTSCDec(ds.Tables("ATTPREVC").Rows(0).Item("ap_oraprev")).ToString
                edOpinc.Text = CLN__STD.NTSCStr(ds.Tables("ATTPREVC").Rows(0).Item("ap_opinc"))
                edOpinc1.Text = CLN__STD.NTSCStr(ds.Tables("ATTPREVC").Rows(0).Item("ap_opinc1"))
                edOpinc2.Text = CLN__STD.NTSCStr(ds.Tables("ATTPREVC").Rows(0).Item("ap_opinc2"))
                edOpinc3.Text = CLN__STD.NTSCStr(ds.Tables("ATTPREVC").Rows(0).Item("ap_opinc3"))
                edOpinc4.Text = CLN__STD.NTSCStr(ds.Tables("ATTPREVC").Rows(0).Item("ap_opinc4"))
                edOpinc5.Text = CLN__STD.NTSCStr(ds.Tables("ATTPREVC").Rows(0).Item("ap_opinc5"))
                edOpinc6.Text = CLN__STD.NTSCStr(ds.Tables("ATTPREVC").Rows(0).Item("ap_opinc6"))
                edOpinc7.Text = CLN__STD.NTSCStr(ds.Tables("ATTPREVC").Rows(0).Item("ap_opinc7"))
                edOpinc8.Text = CLN__STD.NTSCStr(ds.Tables("ATTPREVC").Rows(0).Item("ap_opinc8"))
                edNote.Text = CLN__STD.NTSCStr(ds.Tables("ATTPREVC").Rows(0).Item("ap_note"))
                ' Any value other than "S", including an empty one, leaves the box unchecked.
                ckConfermato.Checked = IIf(CLN__STD.NTSCStr(ds.Tables("ATTPREVC").Rows(0).Item("ap_confermato")) = "S", True, False)
            End If

            ' ----------------------------- carica tabella attprevcd
            If ds.Tables("ATTPREVCD").Rows.Count > 0 Then
                edDurata.Text = CLN__STD.NTSCDec(ds.Tables("ATTPREVCD").Rows(0).Item("apd_quant")).ToString
            End If

            ' Calling the Validated handlers directly fills the name labels for the loaded codes.
            ' The handlers read their own text boxes, so the sender and event arguments passed
            ' here are not used. An unknown loaded code is reset to 0 and an error message is
            ' shown while the form loads.
            edOpinc_Validated(edOpinc, Nothing)
            edOpinc1_Validated(edOpinc1, Nothing)
            edOpinc2_Validated(edOpinc2, Nothing)
            edOpinc3_Validated(edOpinc3, Nothing)
            edOpinc4_Validated(edOpinc4, Nothing)
            edOpinc5_Validated(edOpinc5, Nothing)
            edOpinc6_Validated(edOpinc6, Nothing)
            edOpinc7_Validated(edOpinc7, Nothing)
            edOpinc8_Validated(edOpinc8, Nothing)

            ' Called last, once every field holds its final loaded value.
            GctlSetRoules()

        Catch ex As Exception
            Dim sMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


    ' ------------------------------------------------------------------------
    Public Overridable Sub FRMCSPIAN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Only plain F5 triggers Zoom; any Ctrl, Alt or Shift modifier skips it. Handled stops
            ' further processing of the key.
            If e.KeyCode = Keys.F5 And Not e.Control And Not e.Alt And Not e.Shift Then
                Me.Zoom()
                e.Handled = True
            End If

        Catch ex As Exception
            Dim sMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ' ------------------------------------------------------------------------
    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            ' Validates the control that still has focus first, so a code typed but not yet left
            ' still goes through its Validated check before saving.
            ValidaLastControl()
            ' When Salva returns False the form stays open and bOk keeps its previous value.
            If Not Salva() Then Return
            ' bOk is set only on a successful save, so the caller can tell OK from Cancel after
            ' the form closes.
            bOk = True
            Me.Close()
        Catch ex As Exception
            Dim sMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ' ------------------------------------------------------------------------
    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            ' Closes without saving and without setting bOk.
            Me.Close()
        Catch ex As Exception
            Dim sMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ' ------------------------------------------------------------------------
    Public Overridable Sub edOpinc_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edOpinc.Validated
        ' dt1 receives the ORGANIG row found by ValCodiceDb and is cleared in Finally, whatever
        ' path the method takes.
        Dim dt1 As New DataTable
        Try
            ' Code 0 means no operator: the name label is cleared and no lookup is made.
            If CLN__STD.NTSCInt(edOpinc.Text) = 0 Then
                lbDesopinc.Text = ""
                Return
            End If
            ' Looks up the code in ORGANIG for the current company. On success dt1 holds the
            ' matching row that is read below.
            If Not oMenu.ValCodiceDb(edOpinc.Text, DittaCorrente, "ORGANIG", "N", "", dt1, "", "", "") Then
                ' An unknown code is reset to "0", so the field never keeps a code that failed the
                ' lookup. A message then reports the error.
                edOpinc.Text = "0"
                lbDesopinc.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, 130511917159748015, "Operatore incaricato inesistente"))
                Return
            End If
            ' The label joins the two name parts with a space. For example, parts "Rossi" and
            ' "Mario" give "Rossi Mario".
            lbDesopinc.Text = CLN__STD.NTSCStr(dt1.Rows(0).Item("og_descont")) & " " & CLN__STD.NTSCStr(dt1.Rows(0).Item("og_descont2"))
        Catch ex As Exception
            Dim sMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dt1.Clear()
        End Try
    End Sub

    ' ------------------------------------------------------------------------
    Public Overridable Sub edOpinc1_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edOpinc1.Validated
        ' Same steps as the main operator handler, applied to support operator 1 and its label.
        Dim dt1 As New DataTable
        Try
            If CLN__STD.NTSCInt(edOpinc1.Text) = 0 Then
                lbDesopinc1.Text = ""
                Return
            End If
            If Not oMenu.ValCodiceDb(edOpinc1.Text, DittaCorrente, "ORGANIG", "N", "", dt1, "", "", "") Then
                edOpinc1.Text = "0"
                lbDesopinc1.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, 130512739249997372, "Operatore in supporto 1 inesistente"))
                Return
            End If
            lbDesopinc1.Text = CLN__STD.NTSCStr(dt1.Rows(0).Item("og_descont")) & " " & CLN__STD.NTSCStr(dt1.Rows(0).Item("og_descont2"))
        Catch ex As Exception
            Dim sMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dt1.Clear()
        End Try
    End Sub

    ' ------------------------------------------------------------------------
    Public Overridable Sub edOpinc2_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edOpinc2.Validated
        ' Same lookup as the main operator handler, for support operator 2 with its own error
        ' message.
        Dim dt1 As New DataTable
        Try
            If CLN__STD.NTSCInt(edOpinc2.Text) = 0 Then
                lbDesopinc2.Text = ""
                Return
            End If
            If Not oMenu.ValCodiceDb(edOpinc2.Text, DittaCorrente, "ORGANIG", "N", "", dt1, "", "", "") Then
                edOpinc2.Text = "0"
                lbDesopinc2.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, 130512739694183832, "Operatore in supporto 2 inesistente"))
                Return
            End If
            lbDesopinc2.Text = CLN__STD.NTSCStr(dt1.Rows(0).Item("og_descont")) & " " & CLN__STD.NTSCStr(dt1.Rows(0).Item("og_descont2"))
        Catch ex As Exception
            Dim sMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dt1.Clear()
        End Try
    End Sub

    ' ------------------------------------------------------------------------
    Public Overridable Sub edOpinc3_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edOpinc3.Validated
        ' Same lookup as the main operator handler, for support operator 3.
        Dim dt1 As New DataTable
        Try
            If CLN__STD.NTSCInt(edOpinc3.Text) = 0 Then
                lbDesopinc3.Text = ""
                Return
            End If
            If Not oMenu.ValCodiceDb(edOpinc3.Text, DittaCorrente, "ORGANIG", "N", "", dt1, "", "", "") Then
                edOpinc3.Text = "0"
                lbDesopinc3.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, 130512739992145355, "Operatore in supporto 3 inesistente"))
                Return
            End If
            lbDesopinc3.Text = CLN__STD.NTSCStr(dt1.Rows(0).Item("og_descont")) & " " & CLN__STD.NTSCStr(dt1.Rows(0).Item("og_descont2"))
        Catch ex As Exception
            Dim sMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dt1.Clear()
        End Try
    End Sub

    ' ------------------------------------------------------------------------
    Public Overridable Sub edOpinc4_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edOpinc4.Validated
        ' Same lookup as the main operator handler, for support operator 4.
        Dim dt1 As New DataTable
        Try
            If CLN__STD.NTSCInt(edOpinc4.Text) = 0 Then
                lbDesopinc4.Text = ""
                Return
            End If
            If Not oMenu.ValCodiceDb(edOpinc4.Text, DittaCorrente, "ORGANIG", "N", "", dt1, "", "", "") Then
                edOpinc4.Text = "0"
                lbDesopinc4.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, 130512740247834953, "Operatore in supporto 4 inesistente"))
                Return
            End If
            lbDesopinc4.Text = CLN__STD.NTSCStr(dt1.Rows(0).Item("og_descont")) & " " & CLN__STD.NTSCStr(dt1.Rows(0).Item("og_descont2"))
        Catch ex As Exception
            Dim sMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dt1.Clear()
        End Try
    End Sub

    ' ------------------------------------------------------------------------
    Public Overridable Sub edOpinc5_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edOpinc5.Validated
        ' Same lookup as the main operator handler, for support operator 5.
        Dim dt1 As New DataTable
        Try
            If CLN__STD.NTSCInt(edOpinc5.Text) = 0 Then
                lbDesopinc5.Text = ""
                Return
            End If
            If Not oMenu.ValCodiceDb(edOpinc5.Text, DittaCorrente, "ORGANIG", "N", "", dt1, "", "", "") Then
                edOpinc5.Text = "0"
                lbDesopinc5.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, 130512739243997376, "Operatore in supporto 5 inesistente"))
                Return
            End If
            lbDesopinc5.Text = CLN__STD.NTSCStr(dt1.Rows(0).Item("og_descont")) & " " & CLN__STD.NTSCStr(dt1.Rows(0).Item("og_descont2"))
        Catch ex As Exception
            Dim sMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dt1.Clear()
        End Try
    End Sub
    ' ------------------------------------------------------------------------
    Public Overridable Sub edOpinc6_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles edOpinc6.Validated
        ' Same lookup as the main operator handler, for support operator 6. Code 0 clears
        ' lbDesopinc6, and an unknown code is reset to "0".
        Dim dt1 As New DataTable
        Try
            If CLN__STD.NTSCInt(edOpinc6.Text) = 0 Then
                lbDesopinc6.Text = ""
                Return
            End If
            If Not oMenu.ValCodiceDb(edOpinc6.Text, DittaCorrente, "ORGANIG", "N", "", dt1, "", "", "") Then
                edOpinc6.Text = "0"
                lbDesopinc6.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, 130512739244997376, "Operatore in supporto 6 inesistente"))
                Return
            End If
            lbDesopinc6.Text = CLN__STD.NTSCStr(dt1.Rows(0).Item("og_descont")) & " " & CLN__STD.NTSCStr(dt1.Rows(0).Item("og_descont2"))
        Catch ex As Exception
            Dim sMsg As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Clearing in Finally runs after both early Returns and after any error handled by
            ' GestError.
            dt1.Clear()
        End Try
    End Sub

End Class
