' Handles the operator fields and the time fields on this form. Operator fields 7 and 8 are
' checked against the ORGANIG table when validated: a match fills the matching label with the two
' description columns, and an unknown code resets the field to "0" with an error message. 'Ora
' prevista' and 'Durata' take a decimal whose whole part is hours and whose fraction is minutes.
' The cmdZoomOpinc buttons open the ZOOMCALENDARIO lookup. Zoom opens ZOOMORGANIG for whichever
' operator field has focus. Both paths write the picked code back and then call that field's
' Validated handler directly, so the label is refreshed the same way as after typing.
Partial Public Class FRMCSPIAN
    Inherits FRM__CHIL

#Region " Dichiarazioni Variabili "
#End Region

#Region " Codice generato da Progettazione Windows Form "
#End Region


#Region " Routine di gestione "

    ''' <summary>
    ''' Resolves the code typed in operator field 7 to its description. A value that converts to 0
    ''' means no operator: the label is cleared and no lookup runs. Any other value must match a row
    ''' in ORGANIG, or the field is reset.
    ''' </summary>
    Public Overridable Sub edOpinc7_Validated( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
       ) Handles edOpinc7.Validated
        Dim dtbTemp As New DataTable()
        Try
            ' This early exit still goes through the Finally block, so dtbTemp is cleared on every
            ' path out.
            If CLN__STD.NTSCInt(edOpinc7.Text) = 0 Then
                lbDesopinc7.Text = ""
                Exit Sub
            End If
            ' A successful lookup fills dtbTemp, and the description is then read from its first
            ' row. If the lookup fails, nothing in the table is read.
            If Not oMenu.ValCodiceDb(edOpinc7.Text, _
                                       DittaCorrente, _
                                       "ORGANIG", _
                                       "N", _
                                       , _
                                       dtbTemp, _
                                       ) Then
                ' Resetting to "0" puts the field back on the value that means no operator, which
                ' matches the empty label set on the next line.
                edOpinc7.Text = "0"
                lbDesopinc7.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, _
                    130512739249597377, _
                    "Operatore in supporto 7 inesistente"))
                Exit Sub
            End If
            ' The two description columns are joined with a single space. For example, "A" and "B"
            ' give "A B". If the second column is empty, the label ends with a trailing space.
            lbDesopinc7.Text = CLN__STD.NTSCStr(dtbTemp.Rows(0)("og_descont")) + " " + CLN__STD.NTSCStr(dtbTemp.Rows(0)("og_descont2"))
        Catch ex As Exception
            ' Any exception is passed to GestError along with the form and the log file, so a
            ' failed lookup is reported and does not escape the event.
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dtbTemp.Clear()
        End Try

    End Sub
    ''' <summary>
    ''' Same steps as field 7, applied to edOpinc8, lbDesopinc8 and field 8's own message key.
    ''' </summary>
    Public Overridable Sub edOpinc8_Validated( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
       ) Handles edOpinc8.Validated
        Dim dtbTemp As New DataTable()
        Try
            If CLN__STD.NTSCInt(edOpinc8.Text) = 0 Then
                lbDesopinc8.Text = ""
                Exit Sub
            End If
            If Not oMenu.ValCodiceDb(edOpinc8.Text, _
                                       DittaCorrente, _
                                       "ORGANIG", _
                                       "N", _
                                       , _
                                       dtbTemp, _
                                       ) Then
                edOpinc8.Text = "0"
                lbDesopinc8.Text = ""
                oApp.MsgBoxErr(oApp.Tr(Me, _
                    130212739249997375, _
                    "Operatore in supporto 8 inesistente"))
                Exit Sub
            End If
            lbDesopinc8.Text = CLN__STD.NTSCStr(dtbTemp.Rows(0)("og_descont")) + " " + CLN__STD.NTSCStr(dtbTemp.Rows(0)("og_descont2"))
        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dtbTemp.Clear()
        End Try
    End Sub
    ''' <summary>
    ''' Checks a time of day written as hours.minutes, where 14.30 means 14:30. The two checks run
    ''' independently, so 25.70 shows both messages before the field is set to "0". A value of 0 is
    ''' accepted without any check.
    ''' </summary>
    Public Overridable Sub edOraprev_Validated( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
       ) Handles edOraprev.Validated
        Dim OreP As Decimal = 0
        Dim MinutiP As Decimal = 0

        Try
            If CLN__STD.NTSCDec(edOraprev.Text) = 0 Then
                Exit Sub
            End If

            ' Truncation splits the value into hours and fraction: 9.45 gives OreP 9 and MinutiP
            ' 0.45. For negative input, -1.5 gives OreP -1 and MinutiP -0.5, so both checks reject
            ' it.
            OreP = Math.Truncate(CLN__STD.NTSCDec(edOraprev.Text))
            MinutiP = CLN__STD.NTSCDec(edOraprev.Text) - OreP

            If OreP < 0 Or OreP > 23 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130511958255043753, "Le ore indicate nel campo 'Ora prevista' devono essere un numero tra 0 e 23"))
                edOraprev.Text = "0"
            End If

            ' The fraction holds the minutes as two decimal digits, so 0.59 is the largest allowed
            ' value. For example, 9.75 is rejected, while 9.5 passes and reads as 9:50.
            If MinutiP < 0 Or MinutiP > 0.59 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130511959006892957, "I minuti indicati nel campo 'Ora prevista' devono essere un numero tra 0 e 59"))
                edOraprev.Text = "0"
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Checks a duration in hours.minutes. Unlike 'Ora prevista', the hours have no upper limit, so
    ''' 30.45 passes and 2.60 is reset to "0". A value of 0 skips the check.
    ''' </summary>
    Public Overridable Sub edDurata_Validated( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
       ) Handles edDurata.Validated
        Dim OreP As Decimal = 0
        Dim MinutiP As Decimal = 0

        Try
            If CLN__STD.NTSCDec(edDurata.Text) = 0 Then
                Exit Sub
            End If

            OreP = Math.Truncate(CLN__STD.NTSCDec(edDurata.Text))
            MinutiP = CLN__STD.NTSCDec(edDurata.Text) - OreP

            If MinutiP < 0 Or MinutiP > 0.59 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130511959302082157, "I minuti indicati nel campo 'Durata' devono essere un numero tra 0 e 59"))
                edDurata.Text = "0"
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the ZOOMCALENDARIO lookup with the main operator code as its starting value. If the
    ''' code comes back changed, it is written to edOpinc and validated. Besides the code, a
    ''' non-blank Patb.strTipo returned by the zoom is copied into edDataprev.
    ''' </summary>
    Public Overridable Sub cmdZoomOpinc_Click( _
      ByVal sender As Object, _
        ByVal e As System.EventArgs _
       ) Handles cmdZoomOpinc.Click

        Dim Patb As New CLE__PATB

        Try
            ' SetFastZoom receives the current text and Patb before ZoomStrIn runs, so Patb is
            ' prepared before the zoom reads it.
            SetFastZoom(edOpinc.Text, Patb)
            NTSZOOM.strIn = edOpinc.Text
            NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, Patb)

            ' Validation runs again only when the zoom returned a different code. If the zoom is
            ' closed without a new pick, the field and its label stay as they were.
            If NTSZOOM.strIn <> edOpinc.Text Then
                edOpinc.Text = NTSZOOM.strIn
                edOpinc_Validated(edOpinc, Nothing)
            End If

            ' Patb.strTipo is read after the zoom returns, so its contents come from the zoom. The
            ' edDataprev copy happens even if the operator code did not change.
            If Not Patb.strTipo.Trim = "" Then
                edDataprev.Text = Patb.strTipo
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same zoom-and-revalidate flow for support operator 1. Unlike the main operator button, it
    ''' does not copy anything into edDataprev.
    ''' </summary>
    Public Overridable Sub cmdZoomOpinc1_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
     ) Handles cmdZoomOpinc1.Click

        Dim Patb As New CLE__PATB

        Try
            SetFastZoom(edOpinc1.Text, Patb)
            NTSZOOM.strIn = edOpinc1.Text
            NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, Patb)

            If NTSZOOM.strIn <> edOpinc1.Text Then
                edOpinc1.Text = NTSZOOM.strIn
                edOpinc1_Validated(edOpinc1, Nothing)
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as support operator 1, for field 2. The picked code is revalidated through
    ''' edOpinc2_Validated.
    ''' </summary>
    Public Overridable Sub cmdZoomOpinc2_Click( _
           ByVal sender As Object, _
           ByVal e As System.EventArgs _
        ) Handles cmdZoomOpinc2.Click

        Dim Patb As New CLE__PATB

        Try
            SetFastZoom(edOpinc2.Text, Patb)
            NTSZOOM.strIn = edOpinc2.Text
            NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, Patb)

            If NTSZOOM.strIn <> edOpinc2.Text Then
                edOpinc2.Text = NTSZOOM.strIn
                edOpinc2_Validated(edOpinc2, Nothing)
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow for support operator 3. A changed code is written back and revalidated.
    ''' </summary>
    Public Overridable Sub cmdZoomOpinc3_Click( _
          ByVal sender As Object, _
          ByVal e As System.EventArgs _
       ) Handles cmdZoomOpinc3.Click

        Dim Patb As New CLE__PATB

        Try
            SetFastZoom(edOpinc3.Text, Patb)
            NTSZOOM.strIn = edOpinc3.Text
            NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, Patb)

            If NTSZOOM.strIn <> edOpinc3.Text Then
                edOpinc3.Text = NTSZOOM.strIn
                edOpinc3_Validated(edOpinc3, Nothing)
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow for support operator 4.
    ''' </summary>
    Public Overridable Sub cmdZoomOpinc4_Click( _
             ByVal sender As Object, _
             ByVal e As System.EventArgs _
          ) Handles cmdZoomOpinc4.Click

        Dim Patb As New CLE__PATB

        Try
            SetFastZoom(edOpinc4.Text, Patb)
            NTSZOOM.strIn = edOpinc4.Text
            NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, Patb)

            If NTSZOOM.strIn <> edOpinc4.Text Then
                edOpinc4.Text = NTSZOOM.strIn
                edOpinc4_Validated(edOpinc4, Nothing)
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow for support operator 5.
    ''' </summary>
    Public Overridable Sub cmdZoomOpinc5_Click( _
      ByVal sender As Object, _
      ByVal e As System.EventArgs _
   ) Handles cmdZoomOpinc5.Click

        Dim Patb As New CLE__PATB

        Try
            SetFastZoom(edOpinc5.Text, Patb)
            NTSZOOM.strIn = edOpinc5.Text
            NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, Patb)

            If NTSZOOM.strIn <> edOpinc5.Text Then
                edOpinc5.Text = NTSZOOM.strIn
                edOpinc5_Validated(edOpinc5, Nothing)
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow for support operator 6.
    ''' </summary>
    Public Overridable Sub cmdZoomOpinc6_Click( _
      ByVal sender As Object, _
      ByVal e As System.EventArgs _
   ) Handles cmdZoomOpinc6.Click

        Dim Patb As New CLE__PATB

        Try
            SetFastZoom(edOpinc6.Text, Patb)
            NTSZOOM.strIn = edOpinc6.Text
            NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, Patb)

            If NTSZOOM.strIn <> edOpinc6.Text Then
                edOpinc6.Text = NTSZOOM.strIn
                edOpinc6_Validated(edOpinc6, Nothing)
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow for support operator 7. Revalidating here runs the ORGANIG lookup above, which
    ''' fills lbDesopinc7 or resets the field.
    ''' </summary>
    Public Overridable Sub cmdZoomOpinc7_Click( _
     ByVal sender As Object, _
     ByVal e As System.EventArgs _
  ) Handles cmdZoomOpinc7.Click

        Dim Patb As New CLE__PATB

        Try
            SetFastZoom(edOpinc7.Text, Patb)
            NTSZOOM.strIn = edOpinc7.Text
            NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, Patb)

            If NTSZOOM.strIn <> edOpinc7.Text Then
                edOpinc7.Text = NTSZOOM.strIn
                edOpinc7_Validated(edOpinc7, Nothing)
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow for support operator 8, ending in edOpinc8_Validated.
    ''' </summary>
    Public Overridable Sub cmdZoomOpinc8_Click( _
      ByVal sender As Object, _
      ByVal e As System.EventArgs _
   ) Handles cmdZoomOpinc8.Click

        Dim Patb As New CLE__PATB

        Try
            SetFastZoom(edOpinc8.Text, Patb)
            NTSZOOM.strIn = edOpinc8.Text
            NTSZOOM.ZoomStrIn("ZOOMCALENDARIO", DittaCorrente, Patb)

            If NTSZOOM.strIn <> edOpinc8.Text Then
                edOpinc8.Text = NTSZOOM.strIn
                edOpinc8_Validated(edOpinc8, Nothing)
            End If

        Catch ex As Exception
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

#Region " Gestione caratteristiche generali della scheda "

    ''' <summary>
    ''' Overrides the form's zoom so an operator field with focus gets the ZOOMORGANIG lookup. The
    ''' fields are tested in order from edOpinc to edOpinc8, and only the first one containing focus
    ''' is handled.
    ''' </summary>
    Public Overridable Overloads Sub Zoom()
        Dim Patb As New CLE__PATB

        Try
            If edOpinc.ContainsFocus Then
                SetFastZoom(edOpinc.Text, Patb)
                NTSZOOM.strIn = edOpinc.Text
                ' These two values are set after SetFastZoom, so they are the ones ZoomStrIn
                ' receives for any operator field.
                Patb.lContoCF = 0
                Patb.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, Patb)
                If NTSZOOM.strIn <> edOpinc.Text Then
                    edOpinc.Text = NTSZOOM.strIn
                End If
                ' Unlike the button handlers, this call runs even when the code did not change. A
                ' closed zoom still re-runs validation, so the description is refreshed and an
                ' unknown code is reset.
                edOpinc_Validated(edOpinc, Nothing)
            ElseIf edOpinc1.ContainsFocus Then
                SetFastZoom(edOpinc1.Text, Patb)
                NTSZOOM.strIn = edOpinc1.Text
                Patb.lContoCF = 0
                Patb.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, Patb)
                If NTSZOOM.strIn <> edOpinc1.Text Then
                    edOpinc1.Text = NTSZOOM.strIn
                End If
                edOpinc1_Validated(edOpinc1, Nothing)
            ElseIf edOpinc2.ContainsFocus Then
                SetFastZoom(edOpinc2.Text, Patb)
                NTSZOOM.strIn = edOpinc2.Text
                Patb.lContoCF = 0
                Patb.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, Patb)
                If NTSZOOM.strIn <> edOpinc2.Text Then
                    edOpinc2.Text = NTSZOOM.strIn
                End If
                edOpinc2_Validated(edOpinc2, Nothing)
            ElseIf edOpinc3.ContainsFocus Then
                SetFastZoom(edOpinc3.Text, Patb)
                NTSZOOM.strIn = edOpinc3.Text
                Patb.lContoCF = 0
                Patb.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, Patb)
                If NTSZOOM.strIn <> edOpinc3.Text Then
                    edOpinc3.Text = NTSZOOM.strIn
                End If
                edOpinc3_Validated(edOpinc3, Nothing)
            ElseIf edOpinc4.ContainsFocus Then
                SetFastZoom(edOpinc4.Text, Patb)
                NTSZOOM.strIn = edOpinc4.Text
                Patb.lContoCF = 0
                Patb.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, Patb)
                If NTSZOOM.strIn <> edOpinc4.Text Then
                    edOpinc4.Text = NTSZOOM.strIn
                End If
                edOpinc4_Validated(edOpinc4, Nothing)
            ElseIf edOpinc5.ContainsFocus Then
                SetFastZoom(edOpinc5.Text, Patb)
                NTSZOOM.strIn = edOpinc5.Text
                Patb.lContoCF = 0
                Patb.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, Patb)
                If NTSZOOM.strIn <> edOpinc5.Text Then
                    edOpinc5.Text = NTSZOOM.strIn
                End If
                edOpinc5_Validated(edOpinc5, Nothing)
            ElseIf edOpinc6.ContainsFocus Then
                SetFastZoom(edOpinc6.Text, Patb)
                NTSZOOM.strIn = edOpinc6.Text
                Patb.lContoCF = 0
                Patb.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, Patb)
                If NTSZOOM.strIn <> edOpinc6.Text Then
                    edOpinc6.Text = NTSZOOM.strIn
                End If
                edOpinc6_Validated(edOpinc6, Nothing)
            ElseIf edOpinc7.ContainsFocus Then
                SetFastZoom(edOpinc7.Text, Patb)
                NTSZOOM.strIn = edOpinc7.Text
                Patb.lContoCF = 0
                Patb.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, Patb)
                If NTSZOOM.strIn <> edOpinc7.Text Then
                    edOpinc7.Text = NTSZOOM.strIn
                End If
                edOpinc7_Validated(edOpinc7, Nothing)
            ElseIf edOpinc8.ContainsFocus Then
                SetFastZoom(edOpinc8.Text, Patb)
                NTSZOOM.strIn = edOpinc8.Text
                Patb.lContoCF = 0
                Patb.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, Patb)
                If NTSZOOM.strIn <> edOpinc8.Text Then
                    edOpinc8.Text = NTSZOOM.strIn
                End If
                edOpinc8_Validated(edOpinc8, Nothing)
            Else
                ' When none of the operator fields has focus, the form's standard zoom runs
                ' instead.
                NTSCallStandardZoom()
            End If
        Catch ex As Exception
            ' Errors from any branch, including the standard zoom, are reported through GestError
            ' and do not leave the method.
            Dim strErr As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

#End Region

End Class
