' Validates the operator fields of a planned activity and then saves it. Salva reads the operator
' fields edOpinc and edOpinc1 to edOpinc8 and the confirmation flag. It stops with a message at
' the first rule broken: a confirmed activity needs a main operator, support operators need a main
' operator, and no operator may appear twice. Only when every check passes does it hand the
' values, with the class field nCodattp, to oCleGser.FrmPianSaveAttprevc. It returns True only
' when that save succeeds.
Imports SytaVan.CLN__STD
Imports System.Data.SqlClient
Imports SytaVan.CLN_SQL
Imports SytaVan.CLE__STD
Partial Public Class FRMCSPIAN
    Inherits FRM__CHIL

    ''' <summary>
    ''' Returns False on any validation message, on a failed save, or after an exception is handled.
    ''' The Boolean return value defaults to False and is set to True only at the very end.
    ''' </summary>
    Public Overridable Function Salva() As Boolean
        Try
            ' VB's And does not short-circuit, so both sides are always evaluated. The check only
            ' looks at the value NTSCInt reads from edOpinc, so a zero main operator counts as
            ' missing.
            If ckConfermato.Checked And NTSCInt(edOpinc.Text) = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130511917684109181, "Se l'attività è confermata deve essere indicato l'operatore che dovrà eseguirla."))
                Return False
            End If
            ' Zero in a support slot means the slot is empty. For example, main 0 with edOpinc4 =
            ' 7 is rejected here, while main 0 with all support slots at 0 passes.
            If NTSCInt(edOpinc.Text) = 0 And (NTSCInt(edOpinc1.Text) <> 0 Or NTSCInt(edOpinc2.Text) <> 0 Or NTSCInt(edOpinc3.Text) <> 0 Or NTSCInt(edOpinc4.Text) <> 0 Or NTSCInt(edOpinc5.Text) <> 0 Or NTSCInt(edOpinc6.Text) <> 0 Or NTSCInt(edOpinc7.Text) <> 0 Or NTSCInt(edOpinc8.Text) <> 0) Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130512742731249798, "Con indicati degli operatori in supporto, l'operatore principale è obbligatorio"))
                Return False
            End If
            ' Each support check runs only when its slot is non-zero, so several empty slots all
            ' holding 0 never count as duplicates. Each check compares the slot with the main
            ' operator and all other support slots. For example, main 5 and edOpinc1 5 fails here.
            If NTSCInt(edOpinc1.Text) <> 0 Then
                If NTSCInt(edOpinc1.Text) = NTSCInt(edOpinc.Text) Or NTSCInt(edOpinc1.Text) = NTSCInt(edOpinc2.Text) Or NTSCInt(edOpinc1.Text) = NTSCInt(edOpinc3.Text) Or NTSCInt(edOpinc1.Text) = NTSCInt(edOpinc4.Text) Or NTSCInt(edOpinc1.Text) = NTSCInt(edOpinc5.Text) Or NTSCInt(edOpinc1.Text) = NTSCInt(edOpinc6.Text) Or NTSCInt(edOpinc1.Text) = NTSCInt(edOpinc7.Text) Or NTSCInt(edOpinc1.Text) = NTSCInt(edOpinc8.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 130512744854130069, "Non è possibile indicare lo stesso operatore più volte"))
                    Return False
                End If
            End If
            ' Every pair is compared from both sides, so the first slot in order that holds a
            ' repeated value reports the error. With edOpinc2 = 9 and edOpinc6 = 9, this block
            ' fires before the edOpinc6 block is reached.
            If NTSCInt(edOpinc2.Text) <> 0 Then
                If NTSCInt(edOpinc2.Text) = NTSCInt(edOpinc.Text) Or NTSCInt(edOpinc2.Text) = NTSCInt(edOpinc1.Text) Or NTSCInt(edOpinc2.Text) = NTSCInt(edOpinc3.Text) Or NTSCInt(edOpinc2.Text) = NTSCInt(edOpinc4.Text) Or NTSCInt(edOpinc2.Text) = NTSCInt(edOpinc5.Text) Or NTSCInt(edOpinc2.Text) = NTSCInt(edOpinc6.Text) Or NTSCInt(edOpinc2.Text) = NTSCInt(edOpinc7.Text) Or NTSCInt(edOpinc2.Text) = NTSCInt(edOpinc8.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 130512745325229396, "Non è possibile indicare lo stesso operatore più volte"))
                    Return False
                End If
            End If
            ' Same rule as the blocks above. Each block uses its own translation id but the same
            ' message text.
            If NTSCInt(edOpinc3.Text) <> 0 Then
                If NTSCInt(edOpinc3.Text) = NTSCInt(edOpinc.Text) Or NTSCInt(edOpinc3.Text) = NTSCInt(edOpinc1.Text) Or NTSCInt(edOpinc3.Text) = NTSCInt(edOpinc2.Text) Or NTSCInt(edOpinc3.Text) = NTSCInt(edOpinc4.Text) Or NTSCInt(edOpinc3.Text) = NTSCInt(edOpinc5.Text) Or NTSCInt(edOpinc3.Text) = NTSCInt(edOpinc6.Text) Or NTSCInt(edOpinc3.Text) = NTSCInt(edOpinc7.Text) Or NTSCInt(edOpinc3.Text) = NTSCInt(edOpinc8.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 130512745306804432, "Non è possibile indicare lo stesso operatore più volte"))
                    Return False
                End If
            End If
            If NTSCInt(edOpinc4.Text) <> 0 Then
                If NTSCInt(edOpinc4.Text) = NTSCInt(edOpinc.Text) Or NTSCInt(edOpinc4.Text) = NTSCInt(edOpinc1.Text) Or NTSCInt(edOpinc4.Text) = NTSCInt(edOpinc2.Text) Or NTSCInt(edOpinc4.Text) = NTSCInt(edOpinc3.Text) Or NTSCInt(edOpinc4.Text) = NTSCInt(edOpinc5.Text) Or NTSCInt(edOpinc4.Text) = NTSCInt(edOpinc6.Text) Or NTSCInt(edOpinc4.Text) = NTSCInt(edOpinc7.Text) Or NTSCInt(edOpinc4.Text) = NTSCInt(edOpinc8.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 130512745289973663, "Non è possibile indicare lo stesso operatore più volte"))
                    Return False
                End If
            End If
            ' A repeat of the main operator is caught only by these support-slot blocks, because
            ' no block starts from edOpinc itself.
            If NTSCInt(edOpinc5.Text) <> 0 Then
                If NTSCInt(edOpinc5.Text) = NTSCInt(edOpinc.Text) Or NTSCInt(edOpinc5.Text) = NTSCInt(edOpinc1.Text) Or NTSCInt(edOpinc5.Text) = NTSCInt(edOpinc2.Text) Or NTSCInt(edOpinc5.Text) = NTSCInt(edOpinc3.Text) Or NTSCInt(edOpinc5.Text) = NTSCInt(edOpinc4.Text) Or NTSCInt(edOpinc5.Text) = NTSCInt(edOpinc6.Text) Or NTSCInt(edOpinc5.Text) = NTSCInt(edOpinc7.Text) Or NTSCInt(edOpinc5.Text) = NTSCInt(edOpinc8.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 130512745289973665, "Non è possibile indicare lo stesso operatore più volte"))
                    Return False
                End If
            End If
            If NTSCInt(edOpinc6.Text) <> 0 Then
                If NTSCInt(edOpinc6.Text) = NTSCInt(edOpinc.Text) Or NTSCInt(edOpinc6.Text) = NTSCInt(edOpinc1.Text) Or NTSCInt(edOpinc6.Text) = NTSCInt(edOpinc2.Text) Or NTSCInt(edOpinc6.Text) = NTSCInt(edOpinc3.Text) Or NTSCInt(edOpinc6.Text) = NTSCInt(edOpinc4.Text) Or NTSCInt(edOpinc6.Text) = NTSCInt(edOpinc5.Text) Or NTSCInt(edOpinc6.Text) = NTSCInt(edOpinc7.Text) Or NTSCInt(edOpinc6.Text) = NTSCInt(edOpinc8.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 130512745289973666, "Non è possibile indicare lo stesso operatore più volte"))
                    Return False
                End If
            End If
            If NTSCInt(edOpinc7.Text) <> 0 Then
                If NTSCInt(edOpinc7.Text) = NTSCInt(edOpinc.Text) Or NTSCInt(edOpinc7.Text) = NTSCInt(edOpinc1.Text) Or NTSCInt(edOpinc7.Text) = NTSCInt(edOpinc2.Text) Or NTSCInt(edOpinc7.Text) = NTSCInt(edOpinc3.Text) Or NTSCInt(edOpinc7.Text) = NTSCInt(edOpinc4.Text) Or NTSCInt(edOpinc7.Text) = NTSCInt(edOpinc5.Text) Or NTSCInt(edOpinc7.Text) = NTSCInt(edOpinc6.Text) Or NTSCInt(edOpinc7.Text) = NTSCInt(edOpinc8.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 130512745289973667, "Non è possibile indicare lo stesso operatore più volte"))
                    Return False
                End If
            End If
            ' The last slot is compared with all eight other fields. When it is a duplicate, an
            ' earlier block has already stopped the method, so this block only fires for edOpinc8
            ' if the earlier checks let it through.
            If NTSCInt(edOpinc8.Text) <> 0 Then
                If NTSCInt(edOpinc8.Text) = NTSCInt(edOpinc.Text) Or NTSCInt(edOpinc8.Text) = NTSCInt(edOpinc1.Text) Or NTSCInt(edOpinc8.Text) = NTSCInt(edOpinc2.Text) Or NTSCInt(edOpinc8.Text) = NTSCInt(edOpinc3.Text) Or NTSCInt(edOpinc8.Text) = NTSCInt(edOpinc4.Text) Or NTSCInt(edOpinc8.Text) = NTSCInt(edOpinc5.Text) Or NTSCInt(edOpinc8.Text) = NTSCInt(edOpinc6.Text) Or NTSCInt(edOpinc8.Text) = NTSCInt(edOpinc7.Text) Then
                    oApp.MsgBoxErr(oApp.Tr(Me, 130512745289973668, "Non è possibile indicare lo stesso operatore più volte"))
                    Return False
                End If
            End If
            ' The date is passed as the raw field text, while time and duration are converted with
            ' NTSCDec. If the save reports failure, Salva returns False without showing a message
            ' here.
            If Not oCleGser.FrmPianSaveAttprevc(nCodattp, NTSCInt(edOpinc.Text), edDataprev.Text, NTSCDec(edOraprev.Text), NTSCDec(edDurata.Text), ckConfermato.Checked, edNote.Text, NTSCInt(edOpinc1.Text), NTSCInt(edOpinc2.Text), NTSCInt(edOpinc3.Text), NTSCInt(edOpinc4.Text), NTSCInt(edOpinc5.Text), NTSCInt(edOpinc6.Text), NTSCInt(edOpinc7.Text), NTSCInt(edOpinc8.Text)) Then Return False
            Salva = True
        Catch ex As Exception
            ' Exceptions are logged through GestError instead of rethrown. Because Salva was never
            ' set to True on this path, callers see False.
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

End Class
