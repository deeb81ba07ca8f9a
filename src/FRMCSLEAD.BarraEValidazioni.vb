' Toolbar actions and field validation for the lead editing form. The toolbar handlers restore
' fields, run field-specific lookups, open child forms for extensions and associated objects, and
' launch the web site. The Validated handlers check each code against its database table through
' oMenu.ValCodiceDb and show the matching description. When a code is rejected, the handler
' reverts the field to its previous value, switches to the tab page holding it and moves focus
' there. The handlers share the form state bNew, bOnLoading, bEntratoInAnaext and strIn, and all
' but the help and exit handlers send exceptions to GestError.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public Class FRMCSLEAD
    Inherits FRM__CHIL

    ''' <summary>
    ''' Restores the form without saving: an existing record is refilled through RiempiCampi and a
    ''' new one through SetFields. Either way bEntratoInAnaext is cleared, since that flag is set by
    ''' tlbEstensioni_ItemClick after the extensions form has been opened.
    ''' </summary>
    Public Overridable Sub tlbRipristina_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRipristina.ItemClick
        Try
            Select Case bNew
                Case False
                    RiempiCampi()
                Case True
                    SetFields()
            End Select
            bEntratoInAnaext = False
        Catch ex As Exception
            ' GestError logs the exception against this form and shows it; the returned name is
            ' not used afterwards.
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a lookup chosen by the focused field: city, postcode, notes and CAB each get their own
    ''' lookup, and every other field falls back to NTSCallStandardZoom.
    ''' </summary>
    Public Overridable Sub tlbZoom_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbZoom.ItemClick
        Dim c As Control = Me.NTSFindControlForZoom
        ' If no control is eligible for a lookup, nothing is created and the handler returns.
        If c Is Nothing Then Exit Sub

        ' oAppoZoom carries extra lookup parameters, such as the account or the ABI code, into
        ' ZoomStrIn.
        Dim oAppoZoom As New CLE__PATB
        Dim oAppoCodice As String = ""
        ' rowsZoom receives the row found by ValCodiceDb and is released in the Finally block,
        ' even after the early Exit Sub branches.
        Dim rowsZoom As DataTable = New DataTable

        Try
            ' Postcode and city share one lookup, and the selected code comes back in the shared
            ' field strIn. After the code is confirmed in the database, a single row fills
            ' postcode, city and province together, so the three fields stay consistent with each
            ' other.
            If CType(Me.edCap, Control).ContainsFocus = True Or CType(Me.edCitta, Control).ContainsFocus = True Then
                Call ZoomStrIn("ZOOMCOMUNI", DittaCorrente, oAppoZoom)
                oAppoCodice = strIn
                If oAppoCodice.Trim <> "" Then
                    'Procedura di verifica sull'esistenza del record letto in ZOOM
                    If oMenu.ValCodiceDb(oAppoCodice, DittaCorrente, "COMUNI", "S", "", rowsZoom, "", "", "") = True Then
                        ' Reading Rows(0) relies on ValCodiceDb having filled rowsZoom with the
                        ' matching row whenever it returns True.
                        Me.edCap.Text = NTSCStr(rowsZoom.Rows(0).Item("co_cap"))
                        Me.edCitta.Text = NTSCStr(rowsZoom.Rows(0).Item("co_denom"))
                        Me.edProv.Text = NTSCStr(rowsZoom.Rows(0).Item("co_prov"))
                    End If
                End If
                Exit Sub
            End If

            ' Note texts are looked up per account, so the account code goes in lContoCF and the
            ' lookup is refused while the account is 0.
            If CType(Me.edNote2, Control).ContainsFocus = True Then
                If NTSCInt(Me.edConto.Text) = 0 Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129818041541599732, "Attenzione!" & vbCrLf & "Indicare il conto prima di passare alla selezione di un testo note."))
                    Exit Sub
                End If
                oAppoZoom.lContoCF = NTSCInt(Me.edConto.Text)
                ' strIn is emptied first, so an empty result means nothing was picked and the
                ' existing note is left untouched.
                strIn = ""
                Call ZoomStrIn("ZOOMNOTE", DittaCorrente, oAppoZoom)
                If strIn <> "" Then Me.edNote2.Text = strIn
                Exit Sub
            End If

            ' CAB codes depend on the ABI code, so an ABI of 0 blocks the lookup. The ABI is
            ' passed in strDescr as the filter.
            If CType(Me.edCab, Control).ContainsFocus = True Then
                If NTSCInt(Me.edAbi.Text) = 0 Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129818042954731942, "Attenzione!" & vbCrLf & "Indicare il codice ABI prima di selezionare il codice CAB."))
                    Exit Sub
                End If
                Me.SetFastZoom(Me.edCab.Text, oAppoZoom)
                oAppoZoom.strDescr = Me.edAbi.Text
                ' strIn is preloaded with the current CAB; the field is written only when the
                ' lookup returns a different value.
                strIn = Me.edCab.Text
                Call ZoomStrIn("ZOOMABICAB", DittaCorrente, oAppoZoom)
                If strIn <> Me.edCab.Text Then Me.edCab.Text = strIn
                Exit Sub
            End If

            Call NTSCallStandardZoom()
            Exit Sub

        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Runs on every exit path, including the early returns inside the Try.
            rowsZoom.Clear()
            rowsZoom.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' New and Open share GestioneOrganig; the argument is True for a new lead and False to open an
    ''' existing one.
    ''' </summary>
    Public Overridable Sub tlbNuovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbNuovo.ItemClick
        Try
            GestioneOrganig(True)
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbApri_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbApri.ItemClick
        Try
            GestioneOrganig(False)
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the extensions child form in lead mode and hands it the ANAEXT table of dsAnaext.
    ''' bAddNew mirrors bNew, so the child knows whether the lead is unsaved.
    ''' </summary>
    Public Overridable Sub tlbEstensioni_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEstensioni.ItemClick
        Dim appoDp As New CLE__CLDP
        Try
            appoDp.Ditta = DittaCorrente
            appoDp.bAddNew = Me.bNew
            appoDp.strNomProg = "BNCRLEAD"
            appoDp.strPar1 = "L" 'mandiamo in modalità Lead
            appoDp.dPar1 = 0
            appoDp.ctlPar1 = dsAnaext.Tables("ANAEXT")
            oMenu.RunChild("SytaVan", "FRM__ANEX", "", DittaCorrente, "", "BN__ANEX", appoDp, "", True, True)
            ' Set only after RunChild returns without an exception; tlbRipristina_ItemClick clears
            ' it again.
            bEntratoInAnaext = True
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbOle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbOle.ItemClick
        Dim strParametri As String = ""
        Try
            ' Associated objects are keyed by the lead code, so an unsaved new lead has nothing to
            ' attach them to.
            If Me.bNew = True Then
                Call oApp.MsgBoxInfo(oApp.Tr(Me, 129817210835937500, "Attenzione!" & vbCrLf & "Aggiornare il nuovo Lead inserito prima di passare alla gestione degli oggetti associati."))
                Exit Sub
            End If

            ' Parameters are separated by "§", with the lead code as the last item.
            strParametri = "APRI§R§0§" & Me.edCodlead.Text
            oMenu.RunChild("BS__AOLE", "CLS__AOLE", oApp.Tr(Me, 129817216139375000, "Oggetti associati"), DittaCorrente, "", "", Nothing, strParametri, True, True)
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbSitoWeb_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbSitoWeb.ItemClick
        Dim strInternet As String = ""

        Try
            ' At least four characters are required so that Substring(0, 4) below cannot throw.
            If Me.edWebsite.Text.Length < 4 Then
                Call oApp.MsgBoxInfo(oApp.Tr(Me, 129817221158183594, "Attenzione!" & vbCrLf & "Manca sito Web oppure nome sito non valido."))
                Exit Sub
            End If
            If Me.edWebsite.Text.Substring(0, 4).ToLower = "http" Then
                strInternet = Me.edWebsite.Text
            Else
                strInternet = "http://" & Me.edWebsite.Text
            End If
            NTSProcessStart(strInternet, "")
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
        ' Simulates the F1 key, so help opens through the form's usual F1 handling.
        SendKeys.Send("{F1}")
    End Sub

    Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' An ABI of 0 clears the bank description. An unknown ABI reverts to OldEditValue and focuses
    ''' the field on tab page 1.
    ''' </summary>
    Public Overridable Sub edAbi_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edAbi.Validated
        Dim strDescrizione As String = ""

        Try
            If NTSCInt(Me.edAbi.Text) = 0 Then
                Me.edBanc1.Text = ""
                Exit Sub
            End If
            ' On success, ValCodiceDb returns the bank description through strDescrizione.
            If oMenu.ValCodiceDb(Me.edAbi.Text, DittaCorrente, "ABI", "N", strDescrizione, Nothing, "", "", "") = False Then
                Call oApp.MsgBoxInfo(oApp.Tr(Me, 129817249427070313, "Attenzione!" & vbCrLf & "Codice ABI Banca inesistente."))
                Me.edAbi.Text = Me.edAbi.OldEditValue.ToString()

                Me.tsLead.SelectedTabPageIndex = 1
                Me.edAbi.Focus()
                Exit Sub
            End If
            Me.edBanc1.Text = strDescrizione
            ' Any accepted non-zero ABI resets the CAB and its description, even when the ABI is
            ' unchanged, because the branch belongs to the previous bank.
            Me.edCab.Text = "0" 'Mettiamo cab a zero in modo da azzerare banca associata
            Me.edBanc2.Text = "" 'Azzeriamo la descrizione della banca associata
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' The operator is checked only on new leads and only while the field is visible. An empty
    ''' value and an unknown code get the same message and are handled the same way on tab page 0.
    ''' </summary>
    Public Overridable Sub edAcclead_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edAcclead.Validated
        Try
            If bNew = False Or Me.edAcclead.Visible = False Then Exit Sub
            If Me.edAcclead.Text.Trim = "" Then
                Call oApp.MsgBoxInfo(oApp.Tr(Me, 129817207174921875, "Attenzione!" & vbCrLf & "Indicare un operatore associato valido."))
                Me.edAcclead.Text = Me.edAcclead.OldEditValue.ToString
                Me.tsLead.SelectedTabPageIndex = 0
                Me.edAcclead.Focus()
                Exit Sub
            End If
            If oMenu.ValCodiceDb(Me.edAcclead.Text, DittaCorrente, "OPERAT", "S", "", Nothing, "", "", "") = False Then
                Call oApp.MsgBoxInfo(oApp.Tr(Me, 129817208568466797, "Attenzione!" & vbCrLf & "Indicare un operatore associato valido."))
                Me.edAcclead.Text = Me.edAcclead.OldEditValue.ToString
                Me.tsLead.SelectedTabPageIndex = 0
                Me.edAcclead.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Agent code 0 means no agent and clears the label. Any other code must exist in TABCAGE, or
    ''' the old value is restored on tab page 1.
    ''' </summary>
    Public Overridable Sub edAgente_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edAgente.Validated
        Dim strDescrizione As String = ""

        Try
            If NTSCInt(Me.edAgente.Text) = 0 Then
                Me.lbDesagente.Text = ""
                Exit Sub
            End If
            If oMenu.ValCodiceDb(Me.edAgente.Text, DittaCorrente, "TABCAGE", "N", strDescrizione, Nothing, "", "", "") = False Then
                Call oApp.MsgBoxInfo(oApp.Tr(Me, 129817255276933594, "Attenzione!" & vbCrLf & "Agente inesistente."))
                Me.edAgente.Text = Me.edAgente.OldEditValue.ToString
                Me.tsLead.SelectedTabPageIndex = 1
                Me.edAgente.Focus()
            Else
                Me.lbDesagente.Text = strDescrizione
            End If
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same check as the first agent against the same table, but it writes its own label
    ''' lbDesagente2.
    ''' </summary>
    Public Overridable Sub edAgente2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edAgente2.Validated
        Dim strDescrizione As String = ""

        Try
            If NTSCInt(Me.edAgente2.Text) = 0 Then
                Me.lbDesagente2.Text = ""
                Exit Sub
            End If
            If oMenu.ValCodiceDb(Me.edAgente2.Text, DittaCorrente, "TABCAGE", "N", strDescrizione, Nothing, "", "", "") = False Then
                Call oApp.MsgBoxInfo(oApp.Tr(Me, 129817255779189453, "Attenzione!" & vbCrLf & "Agente 2 inesistente."))
                Me.edAgente2.Text = Me.edAgente2.OldEditValue.ToString
                Me.tsLead.SelectedTabPageIndex = 1
                Me.edAgente2.Focus()
            Else
                Me.lbDesagente2.Text = strDescrizione
            End If
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' A CAB of 0 clears the branch name. A non-zero CAB needs a non-zero ABI; otherwise the CAB is
    ''' forced back to 0 and focus moves to the ABI field.
    ''' </summary>
    Public Overridable Sub edCab_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCab.Validated
        Dim strRagSoc As String = ""

        Try
            If NTSCInt(Me.edCab.Text) = 0 Then
                Me.edBanc2.Text = ""
                Exit Sub
            End If
            '---------> Controllo ABI Lead Visibile solo se CAB valorizzato
            If NTSCInt(Me.edAbi.Text) = 0 Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129817259537568359, "Attenzione!" & vbCrLf & "Indicare il codice ABI prima di selezionare un codice CAB."))
                Me.edCab.Text = "0"
                Me.edBanc2.Text = ""
                Me.tsLead.SelectedTabPageIndex = 1
                Me.edAbi.Focus()
                Exit Sub
            End If
            ' DecodificaABICAB resolves the ABI and CAB pair and returns the branch name in
            ' strRagSoc. On failure the CAB reverts, but focus goes to the ABI field rather than
            ' the CAB field.
            If Me.oCleGser.DecodificaABICAB(NTSCInt(Me.edAbi.Text), NTSCInt(Me.edCab.Text), strRagSoc) = False Then
                Call oApp.MsgBoxInfo(oApp.Tr(Me, 129817260892714844, "Attenzione!" & vbCrLf & "Codice CAB Filiale inesistente."))
                Me.edCab.Text = Me.edCab.OldEditValue.ToString
                Me.tsLead.SelectedTabPageIndex = 1
                Me.edAbi.Focus()
            Else
                Me.edBanc2.Text = strRagSoc
            End If
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Category follows the common pattern: 0 clears the description, and an unknown code in
    ''' TABCATE is reverted on tab page 1.
    ''' </summary>
    Public Overridable Sub edCateg_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCateg.Validated
        Dim strDescrizione As String = ""

        Try
            If NTSCInt(Me.edCateg.Text) = 0 Then
                Me.lbDescateg.Text = ""
                Exit Sub
            End If
            If oMenu.ValCodiceDb(Me.edCateg.Text, DittaCorrente, "TABCATE", "N", strDescrizione, Nothing, "", "", "") = False Then
                Call oApp.MsgBoxInfo(oApp.Tr(Me, 129817262135869141, "Attenzione!" & vbCrLf & "Categoria inesistente."))
                Me.edCateg.Text = Me.edCateg.OldEditValue.ToString
                Me.tsLead.SelectedTabPageIndex = 1
                Me.edCateg.Focus()
            Else
                Me.lbDescateg.Text = strDescrizione
            End If
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Discount class is validated against TABCSCL with the same revert-and-focus behaviour.
    ''' </summary>
    Public Overridable Sub edClascon_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edClascon.Validated
        Dim strDescrizione As String = ""

        Try
            If NTSCInt(Me.edClascon.Text) = 0 Then
                Me.lbDesclascon.Text = ""
                Exit Sub
            End If
            If oMenu.ValCodiceDb(Me.edClascon.Text, DittaCorrente, "TABCSCL", "N", strDescrizione, Nothing, "", "", "") = False Then
                Call oApp.MsgBoxInfo(oApp.Tr(Me, 129817252158955078, "Attenzione!" & vbCrLf & "Classe di sconto inesistente."))
                Me.edClascon.Text = Me.edClascon.OldEditValue.ToString
                Me.tsLead.SelectedTabPageIndex = 1
                Me.edClascon.Focus()
            Else
                Me.lbDesclascon.Text = strDescrizione
            End If
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sales channel is validated against TABCANA; a valid code shows its description in
    ''' lbDescodcana.
    ''' </summary>
    Public Overridable Sub edCodcana_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodcana.Validated
        Dim strDescrizione As String = ""

        Try
            If NTSCInt(Me.edCodcana.Text) = 0 Then
                Me.lbDescodcana.Text = ""
                Exit Sub
            End If
            If oMenu.ValCodiceDb(Me.edCodcana.Text, DittaCorrente, "TABCANA", "N", strDescrizione, Nothing, "", "", "") = False Then
                Call oApp.MsgBoxInfo(oApp.Tr(Me, 129817263355302734, "Attenzione!" & vbCrLf & "Canale di vendita inesistente."))
                Me.edCodcana.Text = Me.edCodcana.OldEditValue.ToString
                Me.tsLead.SelectedTabPageIndex = 1
                Me.edCodcana.Focus()
            Else
                Me.lbDescodcana.Text = strDescrizione
            End If
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Main competitor is validated against TABCPTR in the same way as the other codes.
    ''' </summary>
    Public Overridable Sub edCodcptr_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodcptr.Validated
        Dim strDescrizione As String = ""

        Try
            If NTSCInt(Me.edCodcptr.Text) = 0 Then
                Me.lbDescodcptr.Text = ""
                Exit Sub
            End If
            If oMenu.ValCodiceDb(Me.edCodcptr.Text, DittaCorrente, "TABCPTR", "N", strDescrizione, Nothing, "", "", "") = False Then
                Call oApp.MsgBoxInfo(oApp.Tr(Me, 129818005923733096, "Attenzione!" & vbCrLf & "Concorrente principale inesistente."))
                Me.edCodcptr.Text = Me.edCodcptr.OldEditValue.ToString
                Me.tsLead.SelectedTabPageIndex = 1
                Me.edCodcptr.Focus()
            Else
                Me.lbDescodcptr.Text = strDescrizione
            End If
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other validations, this one only warns: the tax code is never reverted and focus
    ''' is not moved.
    ''' </summary>
    Public Overridable Sub edCodfis_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodfis.Validated
        Try
            If bOnLoading = True Then Exit Sub 'Se stiamo caricando il record non facciamo il controllo
            If Me.edCodfis.Text = "" Then Exit Sub 'Se non scritto nulla non facciamo il controllo
            ' The checks run only when edStato is "I" or empty; any other value skips both
            ' warnings.
            If Me.edStato.Text = "I" Or Me.edStato.Text = "" Then
                ' The text is upper-cased only for the check; the field keeps what was typed.
                If oApp.CheckCfpi(3, Me.edCodfis.Text.ToUpper) = False Then
                    Call oApp.MsgBoxInfo(oApp.Tr(Me, 129818011106128174, "Attenzione!" & vbCrLf & "Codice Fiscale non corretto."))
                End If
                ' The current lead code is passed so the duplicate search can tell this lead's own
                ' tax code apart from one used by a different lead.
                If oCleGser.CF_PIGiaEsistente(NTSCInt(Me.edCodlead.Text), Me.edCodfis.Text, "CF") = True Then
                    Call oApp.MsgBoxInfo(oApp.Tr(Me, 129818011153488424, "Attenzione!" & vbCrLf & "Codice Fiscale gia' utilizzato per un altro lead."))
                End If
            End If
        Catch ex As Exception
            Dim strNomeFunzione As String = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

End Class
