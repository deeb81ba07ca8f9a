' Validation handlers for the lead form's coded fields check each entered code against a company
' table through oMenu.ValCodiceDb with DittaCorrente. On success they fill the matching
' description label; on failure they warn, restore the previous value and send focus back to the
' field. A code that converts to zero clears the label without any lookup. The VAT-number handler
' and the cmdAcclead dialog both work with oCleGser and edCodlead, and ApriOrganig has
' oCleGser.SelezionaOrganig fill dsOrga and dsAnaext before binding the ORGANIG table to grOrga.
' Every handler sends exceptions to GestError instead of letting them escape.
Partial Public Class FRMCSLEAD
    Inherits FRM__CHIL

    Public Overridable Sub edCodling_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodling.Validated
        Dim sDescr As String = ""

        Try
            ' A code that converts to zero counts as no code, so the description label is cleared
            ' and the lookup is skipped.
            If NTSCInt(edCodling.Text) = 0 Then
                Me.lbDescodling.Text = ""
                Exit Sub
            End If

            ' sDescr is read as the description once the lookup succeeds. A rejected code is
            ' replaced with OldEditValue, the tab control moves to page index 1 and focus returns
            ' to the field.
            If Not oMenu.ValCodiceDb(edCodling.Text, DittaCorrente, "TABLING", "N", sDescr, Nothing, "", "", "") Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129818012210666854, "Attenzione!" & vbCrLf & _
                       "Lingua inesistente."))

                edCodling.Text = edCodling.OldEditValue.ToString
                tsLead.SelectedTabPageIndex = 1
                edCodling.Focus()
            Else
                Me.lbDescodling.Text = sDescr
            End If

        Catch ex As Exception
            Dim sErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub edCodpartn_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodpartn.Validated

        ' Receives the ANAGRA record from the lookup so its an_tipo and an_descr1 columns can be
        ' read. The Finally block clears and disposes it, and Finally also runs on the early Exit
        ' Sub.
        Dim oRectbnk As New DataTable

        Try
            If NTSCInt(edCodpartn.Text) = 0 Then
                Me.lbDescodpartn.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edCodpartn.Text, DittaCorrente, "ANAGRA", "N", "", oRectbnk, "", "", "") Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129818013509851279, "Attenzione!" & vbCrLf & _
                       "Partner inesistente."))
                edCodpartn.Text = edCodpartn.OldEditValue.ToString
                tsLead.SelectedTabPageIndex = 1
                edCodpartn.Focus()
            Else
                ' Rows(0) relies on a successful lookup having put at least one row in oRectbnk.
                ' Only records whose an_tipo is "C" are accepted, and any other type gets the same
                ' revert-and-focus steps as a missing code.
                If Not NTSCStr(oRectbnk.Rows(0).Item("an_tipo")) = "C" Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129818014140328504, "Attenzione!" & vbCrLf & _
                                  "Il Partner indicato deve fare parte dei Clienti."))
                    edCodpartn.Text = edCodpartn.OldEditValue.ToString
                    tsLead.SelectedTabPageIndex = 1
                    edCodpartn.Focus()
                Else
                    Me.lbDescodpartn.Text = NTSCStr(oRectbnk.Rows(0).Item("an_descr1")).Trim
                End If
            End If
        Catch ex As Exception
            Dim sErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            oRectbnk.Clear() : oRectbnk.Dispose()
        End Try
    End Sub

    Public Overridable Sub edCodperv_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodperv.Validated
        Dim sDescr As String = ""

        Try
            If NTSCInt(edCodperv.Text) = 0 Then
                Me.lbDescodperv.Text = ""
                Exit Sub
            End If

            ' Same pattern as the language code, checked against TABPERV.
            If Not oMenu.ValCodiceDb(edCodperv.Text, DittaCorrente, "TABPERV", "N", sDescr, Nothing, "", "", "") Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129818014832647474, "Attenzione!" & vbCrLf & _
                       "Modalità di acquisizione inesistente."))
                edCodperv.Text = edCodperv.OldEditValue.ToString
                tsLead.SelectedTabPageIndex = 1
                edCodperv.Focus()
            Else
                Me.lbDescodperv.Text = sDescr
            End If

        Catch ex As Exception
            Dim sErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub edDescr1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edDescr1.Validated
        Try
            ' A blank or whitespace-only name is refused and the previous value is restored, but
            ' unlike the code fields focus is not moved back.
            If edDescr1.Text.Trim = "" Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129817224751953125, "Attenzione!" & vbCrLf & "Ragione sociale obbligatoria."))
                edDescr1.Text = edDescr1.OldEditValue.ToString
                Exit Sub
            End If

        Catch ex As Exception
            Dim sErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub edListino_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edListino.Validated
        Dim sDescr As String = ""

        Try
            If NTSCInt(edListino.Text) = 0 Then
                Me.lbDeslistino.Text = ""
                Exit Sub
            End If

            ' The lookup result is not tested, so an unknown list code is neither reverted nor
            ' reported. The label shows whatever sDescr holds afterwards, which starts as an empty
            ' string.
            oMenu.ValCodiceDb(edListino.Text, DittaCorrente, "TABLIST", "N", sDescr, Nothing, "", "", "")
            Me.lbDeslistino.Text = sDescr

        Catch ex As Exception
            Dim sErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub edPariva_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edPariva.Validated
        Try

            ' No checks run while bOnLoading is set or when the field is empty, so filling the
            ' form produces no warnings.
            If bOnLoading Then Exit Sub

            If edPariva.Text = "" Then
                Exit Sub
            End If

            ' The format check receives the upper-cased text, and its failure only stops the
            ' handler when the current currency is not "CHF". Because And does not short-circuit,
            ' CheckCfpi is called in every case.
            If Not oApp.CheckCfpi(2, edPariva.Text.ToUpper) And Not oApp.ValutaCorrente = "CHF" Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129818019904526182, "Attenzione!" & vbCrLf & _
                              "Partita Iva non corretta."))
                Exit Sub
            End If

            ' Passes the current lead code and the "PI" kind to oCleGser. A duplicate only
            ' produces a warning, and the value stays in the field, just as an invalid one does
            ' above.
            If oCleGser.CF_PIGiaEsistente(NTSCInt(edCodlead.Text), edPariva.Text, "PI") Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129818022139065110, "Attenzione!" & vbCrLf & _
                              "Partita Iva gia' utilizzata per un altro lead."))
            End If

        Catch ex As Exception
            Dim sErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub edProv_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edProv.Validated
        Try
            Me.edProv.Text = Me.edProv.Text.ToUpper

        Catch ex As Exception
            Dim sErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub edStato_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edStato.Validated
        Dim sDescr As String = ""

        Try
            ' Upper-casing happens first, so the lookup and the stored text both use the
            ' upper-case code. An unknown country code only blanks the label, with no message,
            ' revert or focus change.
            Me.edStato.Text = Me.edStato.Text.ToUpper

            If Me.edStato.Text = "" Then
                Me.lbDesstato.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edStato.Text, DittaCorrente, "TABSTAT", "S", sDescr, Nothing, "", "", "") Then
                Me.lbDesstato.Text = ""
            Else
                Me.lbDesstato.Text = sDescr
            End If

        Catch ex As Exception
            Dim sErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub edZona_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edZona.Validated
        Dim sDescr As String = ""

        Try
            If NTSCInt(edZona.Text) = 0 Then
                Me.lbDeszona.Text = ""
                Exit Sub
            End If

            If Not oMenu.ValCodiceDb(edZona.Text, DittaCorrente, "TABZONE", "N", sDescr, Nothing, "", "", "") Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129818025002163330, "Attenzione!" & vbCrLf & _
                       "Zona inesistente."))
                ' Unknown zone: same revert, tab switch and focus steps as the other code fields.
                edZona.Text = edZona.OldEditValue.ToString
                tsLead.SelectedTabPageIndex = 1
                edZona.Focus()
            Else
                Me.lbDeszona.Text = sDescr
            End If

        Catch ex As Exception
            Dim sErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAcclead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAcclead.Click

        Dim frmAccLead As FRMCSACCL = Nothing
        Dim clsDoc As CLE__CLDP = Nothing
        Dim clsEvnt As CLE__EVNT = Nothing

        Try
            ' Once ValidaLastControl has run, only a positive lead code opens the dialog, and zero
            ' or negative codes return silently.
            ValidaLastControl()
            If NTSCInt(edCodlead.Text) <= 0 Then
                Exit Sub
            End If

            ' The modal form receives the lead code and shares oCleGser, while clsDoc and clsEvnt
            ' are passed as Nothing. Finally disposes it whether ShowDialog returns normally or
            ' throws.
            frmAccLead = CType(NTSNewFormModal("FRMCSACCL"), FRMCSACCL)
            frmAccLead.Init(oMenu, clsDoc, DittaCorrente, clsEvnt)
            frmAccLead.lCodlead = NTSCInt(edCodlead.Text)
            frmAccLead.InitEntity(oCleGser)
            frmAccLead.ShowDialog()

        Catch ex As Exception
            Dim sErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            If Not frmAccLead Is Nothing Then
                frmAccLead.Dispose()
            End If
            frmAccLead = Nothing

        End Try
    End Sub

    Public Overridable Sub grOrga_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grOrga.MouseDoubleClick
        Try
            ' Double-clicking the grid calls GestioneOrganig with False.
            GestioneOrganig(False)
        Catch ex As Exception
            Dim sErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Function ApriOrganig() As Boolean
        Try
            ' Returns False without touching any bindings when SelezionaOrganig fails. On success
            ' AcceptChanges marks the loaded rows unchanged, so only later edits in grOrga count
            ' as pending changes.
            If Not oCleGser.SelezionaOrganig(lCodlead, bNew, dsOrga, dsAnaext) Then
                Return False
            End If

            dcOrga.DataSource = dsOrga.Tables("ORGANIG")
            dsOrga.AcceptChanges()
            grOrga.DataSource = dcOrga
            Return True

        Catch ex As Exception
            ' After an exception the function reaches End Function and returns its default value,
            ' False.
            Dim sErr As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Function

End Class
