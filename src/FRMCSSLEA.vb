' Presents a filter dialog for selecting leads and keeps its values in the shared oCleGser object,
' which the caller supplies through InitEntity before the form loads. On load the form fills its
' controls from that object's filter fields. OK validates the fields, writes them back, asks the
' object whether any lead matches, and clears bSleaAnnullato only on success. Cancel, or any other
' way of closing, leaves bSleaAnnullato True. Each code field is checked against the database when
' it loses focus, and F5 opens a lookup for the focused field.
Imports SytaVan.CLN__STD
Partial Public Class FRMCSSLEA

    ''' <summary>
    ''' Holds the filters both read and written by this form; Load dereferences it, so InitEntity
    ''' must run before the form is shown.
    ''' </summary>
    Public oCleGser As CLECSGSER
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' True only for the duration of Load. While set, the Validated handlers replace an unknown
    ''' code with 0 silently instead of showing a message and restoring the previous value.
    ''' </summary>
    Public bOnLoading As Boolean = False

    ''' <summary>
    ''' Must run before the form is shown, because InitControls and every handler use oMenu and oApp
    ''' set here. Returns True on every path that gets past the assignments.
    ''' </summary>
    Public Overloads Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, _
                                                    Optional ByVal Ditta As String = "", _
                                                    Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App

        oCallParams = Param

        ' An empty Ditta means the application's current company is used for all code lookups made
        ' through DittaCorrente.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        InitializeComponent()

        ' Taken after InitializeComponent so the designed size becomes the smallest size the user
        ' can resize the form to.
        Me.MinimumSize = Size

        Return True

    End Function

    Public Overridable Sub InitEntity(ByRef cleGser As CLECSGSER)
        oCleGser = cleGser
    End Sub

    ''' <summary>
    ''' Sets captions and parameters on every control between the two InitControlsBeginEndInit
    ''' calls, and binds the privacy combo to a fixed three-row table.
    ''' </summary>
    Public Overridable Sub InitControls()
        Dim dsT As New DataTable

        InitControlsBeginEndInit(Me, False)

        Try
            ' Column cod holds the value stored in strSleaFiltroPrivacy and val holds the text
            ' shown. The single-space row is the neutral choice that ckPrivacy_CheckedChanged
            ' selects.
            dsT.Columns.Add("cod", GetType(String))
            dsT.Columns.Add("val", GetType(String))
            dsT.Rows.Add(New Object() {" ", "(Non definita)"})
            dsT.Rows.Add(New Object() {"S", "Concessa"})
            dsT.Rows.Add(New Object() {"N", "Non concessa"})
            dsT.AcceptChanges()

            ckStatusA.NTSSetParam(oMenu, oApp.Tr(Me, 129810389502352263, "Attivo"), "S", "N")
            ckStatusI.NTSSetParam(oMenu, oApp.Tr(Me, 129810389589533345, "Inattivo"), "S", "N")
            ckStatusP.NTSSetParam(oMenu, oApp.Tr(Me, 128595426228437500, "Potenziale"), "S", "N")

            opContattatiS.NTSSetParam(oMenu, oApp.Tr(Me, 129810389903432117, "Contattati"), "S")
            opContattatiN.NTSSetParam(oMenu, oApp.Tr(Me, 129810390030810055, "Non contattati"), "S")
            opContattatiE.NTSSetParam(oMenu, oApp.Tr(Me, 129810390167202011, "Entrambi"), "S")

            opNonintN.NTSSetParam(oMenu, oApp.Tr(Me, 129810390378958189, "Interessati"), "S")
            opNonintS.NTSSetParam(oMenu, oApp.Tr(Me, 129810390655707097, "Non interessati"), "S")
            opNonintE.NTSSetParam(oMenu, oApp.Tr(Me, 129810390754070249, "Entrambi"), "S")

            opTipoLeadL.NTSSetParam(oMenu, oApp.Tr(Me, 129810390967564775, "Clienti/Leads"), "S")
            opTipoLeadD.NTSSetParam(oMenu, oApp.Tr(Me, 129810391096280655, "Destinazioni"), "S")
            opTipoLeadE.NTSSetParam(oMenu, oApp.Tr(Me, 129810391271043225, "Entrambi"), "S")

            edDescr1.NTSSetParam(oMenu, oApp.Tr(Me, 129810391561816109, "Ragione sociale"), 50, True)
            edSiglaric.NTSSetParam(oMenu, oApp.Tr(Me, 129810391978316477, "Sigla di ricerca"), 20, True)

            edCodcana.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129810392202289921, "Canale (0 = tutti)"), 75)
            edAgente.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129810392534304623, "Agente (0 = tutti)"), 69)
            edAgente2.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129810392655276065, "Agente 2 (0 = tutti)"), 69)
            edCitta.NTSSetParam(oMenu, oApp.Tr(Me, 129810392872550033, "Città"), 50, True)
            edProv.NTSSetParam(oMenu, oApp.Tr(Me, 129810392991226465, "Provincia"), 2, True)
            edCap.NTSSetParam(oMenu, oApp.Tr(Me, 128230023419789260, "codice CAP"), 9, True)
            edZona.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129810393275319405, "Zona (0 = tutte)"), 306)
            edCateg.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129810393505748175, "Categoria (0 = tutte)"), 81)

            edCodpartn.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129810393678987249, "Partner (0 = tutti)"), 3)
            edCodperv.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129810394187424741, "Modalità di acquisizione (0 = tutte)"), 223)

            edOpinc.NTSSetParam(oMenu, oApp.Tr(Me, 129810394403458427, "Operatore incaricato"), "0", 9, 0, 999999999)
            cbPrivacy.NTSSetParam(oApp.Tr(Me, 129810396791079405, "Privacy"))

            ' The DataSource is set before ValueMember and DisplayMember, so SelectedValue returns
            ' the cod column, for example "S" for the row shown as Concessa.
            cbPrivacy.DataSource = dsT
            cbPrivacy.ValueMember = "cod"
            cbPrivacy.DisplayMember = "val"

            ckOttimistico.NTSSetParam(oMenu, oApp.Tr(Me, 129810397114011727, "Ottimistico"), "S", "N")

            ' Binds the operator field to the same lookup that Zoom opens for it.
            edOpinc.NTSSetParamZoom("ZOOMORGANIG")

            NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

        InitControlsBeginEndInit(Me, True)

    End Sub

    ''' <summary>
    ''' Fills the controls from oCleGser with bOnLoading raised, so that cascading validation of
    ''' preloaded codes cannot open message boxes. The Finally block lowers the flag even if loading
    ''' fails.
    ''' </summary>
    Public Overridable Sub FRMCSSLEA_Load(ByVal sender As Object, _
                                                    ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            InitControls()

            bOnLoading = True

            ' Marks the dialog as cancelled from the start, so only a successful cmdOk_Click can
            ' clear it. A lead selection left over from an earlier use is discarded.
            oCleGser.bSleaAnnullato = True
            oCleGser.strWhereFxax = ""

            ' Restores the last saved state of the optimistic option, which defaults to "0" when
            ' nothing has been stored. FormClosing writes it back.
            ckOttimistico.Checked = oMenu.GetSettingBus("BSCSSLEA", _
                                "RECENT", ".", "Ottimistico", "0", " ", "0")

            ckStatusA.Checked = oCleGser.bSleaFiltroStatusA
            ckStatusI.Checked = oCleGser.bSleaFiltroStatusI
            ckStatusP.Checked = oCleGser.bSleaFiltroStatusP

            ' Turns the stored codes into radio choices, and cmdOk_Click applies the reverse
            ' mapping. For example, 1 selects Non contattati, and any value other than 0 or 1
            ' falls back to Entrambi.
            Select Case oCleGser.nSleaFiltroContattato
                Case 0 : opContattatiS.Checked = True
                Case 1 : opContattatiN.Checked = True
                Case Else
                    opContattatiE.Checked = True
            End Select

            ' The order here is reversed from the control names. Code 0 selects opNonintN
            ' (Interessati) and code 1 selects opNonintS (Non interessati).
            Select Case oCleGser.nSleaFiltroNonint
                Case 0 : opNonintN.Checked = True
                Case 1 : opNonintS.Checked = True
                Case Else
                    opNonintE.Checked = True
            End Select

            Select Case oCleGser.nSleaFiltroTipoLead
                Case 0 : opTipoLeadL.Checked = True
                Case 1 : opTipoLeadD.Checked = True
                Case Else
                    opTipoLeadE.Checked = True
            End Select

            edDescr1.Text = oCleGser.strSleaFiltroDescr1
            edSiglaric.Text = oCleGser.strSleaFiltroSiglaric
            edCodcana.Text = oCleGser.nSleaFiltroCodcana.ToString
            edAgente.Text = oCleGser.nSleaFiltroAgente.ToString
            edAgente2.Text = oCleGser.nSleaFiltroAgente2.ToString


            edCitta.Text = oCleGser.strSleaFiltroCitta
            edProv.Text = oCleGser.strSleaFiltroProv
            edCap.Text = oCleGser.strSleaFiltroCap
            edZona.Text = oCleGser.nSleaFiltroZona.ToString

            edCateg.Text = oCleGser.nSleaFiltroCateg.ToString

            edCodpartn.Text = oCleGser.lSleaFiltroCodpartn.ToString
            edCodperv.Text = oCleGser.nSleaFiltroCodperv.ToString
            edOpinc.Text = oCleGser.lSleaFiltroOpinc.ToString

            ' This must stay before the SelectedValue assignment. Changing ckPrivacy raises
            ' CheckedChanged, which resets the combo to " ", so assigning the saved value
            ' afterwards keeps it.
            ckPrivacy.Checked = oCleGser.bSleaFiltroAbilPrivacy
            cbPrivacy.SelectedValue = oCleGser.strSleaFiltroPrivacy

            ' When the caller asks for it, Enter triggers OK.
            If oCleGser.bReturnAsOk Then Me.AcceptButton = cmdOk

            GctlSetRoules()

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            bOnLoading = False
        End Try

    End Sub

    Public Overridable Sub FRMCSSLEA_KeyDown(ByVal sender As Object, _
                                                    ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Only a bare F5 opens the lookup. Ctrl, Alt or Shift with F5 is left to other
            ' handling, and Handled stops further processing of the key.
            If e.KeyCode = Keys.F5 And Not e.Control And Not e.Alt And Not e.Shift Then

                Zoom()

                e.Handled = True

            End If
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Runs however the form closes, including OK, Cancel and the window's close box, so the
    ''' optimistic option is always saved. It is stored as "-1" when checked and "0" otherwise.
    ''' </summary>
    Public Overridable Sub FRMCSSLEA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            oMenu.SaveSettingBus("BSCSSLEA", _
                "RECENT", ".", "Ottimistico", _
                IIf(ckOttimistico.Checked, "-1", "0").ToString, " ", _
                "NS.", "...", "...")

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Zero means no agent filter and clears the description. Any other value must exist in TABCAGE
    ''' for DittaCorrente. On success the looked-up description fills lbDesagente. On failure during
    ''' normal use the user is warned and the previous value comes back; during Load the field
    ''' becomes "0".
    ''' </summary>
    Public Overridable Sub edAgente_Validated(ByVal sender As Object, _
                                                    ByVal e As System.EventArgs) Handles edAgente.Validated

        Dim strDescr, strErrore As String
        Dim dstControllo As DataTable

        strDescr = ""

        Try
            If NTSCInt(edAgente.Text) = 0 Then
                lbDesagente.Text = ""
            Else
                dstControllo = Nothing
                If Not oMenu.ValCodiceDb(edAgente.Text, DittaCorrente, "TABCAGE", "N", strDescr, dstControllo, "", "", "") Then
                    If Not bOnLoading Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129810517515625780, "Attenzione!" & vbCrLf & "Agente inesistente."))
                        ' OldEditValue holds the value the field had before this edit, so the user
                        ' returns to the last accepted code.
                        edAgente.Text = edAgente.OldEditValue.ToString
                    Else
                        edAgente.Text = "0"
                        Exit Sub
                    End If

                Else
                    lbDesagente.Text = strDescr
                End If
            End If

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same rule as edAgente_Validated against the same TABCAGE table, but for the
    ''' second agent and its own label.
    ''' </summary>
    Public Overridable Sub edAgente2_Validated(ByVal sender As Object, _
                                                ByVal e As System.EventArgs) Handles edAgente2.Validated

        Dim strDescr, strErrore As String
        Dim dstControllo As DataTable

        strDescr = ""

        Try
            If NTSCInt(edAgente2.Text) = 0 Then
                lbDesagente2.Text = ""
            Else
                dstControllo = Nothing
                If Not oMenu.ValCodiceDb(edAgente2.Text, DittaCorrente, "TABCAGE", "N", strDescr, dstControllo, "", "", "") Then
                    If Not bOnLoading Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129810517951437730, "Attenzione!" & vbCrLf & "Agente 2 inesistente."))
                        edAgente2.Text = edAgente2.OldEditValue.ToString
                    Else
                        edAgente2.Text = "0"
                        Exit Sub
                    End If
                Else
                    lbDesagente2.Text = strDescr
                End If
            End If

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Checks the category code against TABCATE. Zero clears the label, an unknown code is reverted
    ''' or zeroed, and a known code shows its description.
    ''' </summary>
    Public Overridable Sub edCateg_Validated(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) Handles edCateg.Validated

        Dim strDescr, strErrore As String
        Dim dstControllo As DataTable

        strDescr = ""

        Try
            If NTSCInt(edCateg.Text) = 0 Then
                lbDescateg.Text = ""
            Else
                dstControllo = Nothing
                If Not oMenu.ValCodiceDb(edCateg.Text, DittaCorrente, "TABCATE", "N", strDescr, dstControllo, "", "", "") Then
                    If Not bOnLoading Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129810427776092829, "Attenzione!" & vbCrLf & "Categoria inesistente."))
                        edCateg.Text = edCateg.OldEditValue.ToString
                    Else
                        edCateg.Text = "0"
                        Exit Sub
                    End If
                Else
                    lbDescateg.Text = strDescr
                End If
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Checks the channel code against TABCANA with the same zero, revert and description rules as
    ''' the other code fields.
    ''' </summary>
    Public Overridable Sub edCodcana_Validated(ByVal sender As Object, _
                                                 ByVal e As System.EventArgs) Handles edCodcana.Validated

        Dim strDescr, strErrore As String
        Dim dstControllo As DataTable

        strDescr = ""

        Try
            If NTSCInt(edCodcana.Text) = 0 Then
                lbDescodcana.Text = ""
            Else
                dstControllo = Nothing
                If Not oMenu.ValCodiceDb(edCodcana.Text, DittaCorrente, "TABCANA", "N", strDescr, dstControllo, "", "", "") Then
                    If Not bOnLoading Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129810425762081707, "Attenzione!" & vbCrLf & "Codice canale inesistente."))
                        edCodcana.Text = edCodcana.OldEditValue.ToString
                    Else
                        edCodcana.Text = "0"
                        Exit Sub
                    End If
                Else
                    lbDescodcana.Text = strDescr
                End If
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Two checks run in sequence. The code must exist in ANAGRA, and its first returned row must
    ''' have an_tipo equal to "C". Only then is an_descr1 shown. A known account of any other type
    ''' is treated like an unknown one: it is reverted, or zeroed while loading.
    ''' </summary>
    Public Overridable Sub edCodpartn_Validated(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) Handles edCodpartn.Validated

        Dim strDescr, strErrore As String
        ' Created here rather than left as Nothing, because the Finally block clears and disposes
        ' it on every path, including the zero branch where no lookup runs.
        Dim dstControllo As New DataTable

        strDescr = ""

        Try
            If NTSCInt(edCodpartn.Text) = 0 Then
                lbDescodpartn.Text = ""
            Else
                If Not oMenu.ValCodiceDb(edCodpartn.Text, DittaCorrente, "ANAGRA", "N", strDescr, dstControllo, "", "", "") Then
                    If Not bOnLoading Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129810428660879949, "Attenzione!" & vbCrLf & "Partner inesistente."))
                        edCodpartn.Text = edCodpartn.OldEditValue.ToString
                    Else
                        edCodpartn.Text = "0"
                    End If
                    Exit Sub
                End If

                If NTSCStr(dstControllo.Rows(0).Item("an_tipo")) <> "C" Then
                    If Not bOnLoading Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129810429803814609, "Attenzione!" & vbCrLf & "Il conto indicato deve far parte dei 'Clienti'."))
                        edCodpartn.Text = edCodpartn.OldEditValue.ToString
                    Else
                        edCodpartn.Text = "0"
                    End If

                Else
                    lbDescodpartn.Text = NTSCStr(dstControllo.Rows(0).Item("an_descr1"))
                End If
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dstControllo.Clear()
            dstControllo.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Checks the acquisition mode code against TABPERV. Unlike its neighbours it does not leave
    ''' early, but nothing follows the If block, so the outcome is the same.
    ''' </summary>
    Public Overridable Sub edCodperv_Validated(ByVal sender As Object, _
                                                ByVal e As System.EventArgs) Handles edCodperv.Validated

        Dim strDescr, strErrore As String
        Dim dstControllo As DataTable

        strDescr = ""

        Try
            If NTSCInt(edCodperv.Text) = 0 Then
                lbDescodperv.Text = ""
            Else
                dstControllo = Nothing
                If Not oMenu.ValCodiceDb(edCodperv.Text, DittaCorrente, "TABPERV", "N", strDescr, dstControllo, "", "", "") Then
                    If Not bOnLoading Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129810430913870514, "Attenzione!" & vbCrLf & "Modalità di acquisizione inesistente."))
                        edCodperv.Text = edCodperv.OldEditValue.ToString
                    Else
                        edCodperv.Text = "0"
                    End If
                Else
                    lbDescodperv.Text = strDescr
                End If
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up the operator with oCleGser.RitornaOrganig instead of a table check. The operator
    ''' must exist, and its og_tipork must be "I" in any letter case. On success the label joins the
    ''' two trimmed name parts with one space: "A " and " B" give "A B".
    ''' </summary>
    Public Overridable Sub edOpinc_Validated(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) Handles edOpinc.Validated

        Dim dstControllo As New DataTable

        Try
            If NTSCInt(edOpinc.Text) = 0 Then
                lbDesopinc.Text = ""
            Else
                If Not oCleGser.RitornaOrganig(NTSCInt(edOpinc.Text), dstControllo) Then
                    If Not bOnLoading Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129810438379320429, "Attenzione!" & vbCrLf & "Operatore incaricato inesistente."))
                        edOpinc.Text = edOpinc.OldEditValue.ToString
                    Else
                        edOpinc.Text = "0"
                    End If
                    Exit Sub
                End If

                If NTSCStr(dstControllo.Rows(0).Item("og_tipork")).ToUpper <> "I" Then
                    If Not bOnLoading Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129810439000218189, "Attenzione!" & vbCrLf & "Operatore incaricato non valido."))
                        edOpinc.Text = edOpinc.OldEditValue.ToString
                    Else
                        edOpinc.Text = "0"
                    End If

                Else
                    lbDesopinc.Text = NTSCStr(dstControllo.Rows(0).Item("og_descont")).Trim & " " & NTSCStr(dstControllo.Rows(0).Item("og_descont2")).Trim
                End If
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dstControllo.Clear()
            dstControllo.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Uppercases the province while the user edits. cmdOk_Click repeats this in case the field was
    ''' never validated.
    ''' </summary>
    Public Overridable Sub edProv_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edProv.Validated
        Try
            edProv.Text = edProv.Text.ToUpper()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub edZona_Validated(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) Handles edZona.Validated

        Dim strDescr, strErrore As String
        Dim dstControllo As DataTable

        strDescr = ""

        Try
            If NTSCInt(edZona.Text) = 0 Then
                lbDeszona.Text = ""
            Else
                dstControllo = Nothing
                If Not oMenu.ValCodiceDb(edZona.Text, DittaCorrente, "TABZONE", "N", strDescr, dstControllo, "", "", "") Then
                    If Not bOnLoading Then
                        oApp.MsgBoxInfo(oApp.Tr(Me, 129810518806265830, "Attenzione!" & vbCrLf & "Zona inesistente."))
                        edZona.Text = edZona.OldEditValue.ToString
                    Else
                        edZona.Text = "0"
                        Exit Sub
                    End If
                Else
                    lbDeszona.Text = strDescr
                End If
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Runs ValidaLastControl first so the field still holding focus goes through its Validated
    ''' check before its text is read. Every filter is then written to oCleGser before
    ''' CheckSelection runs, so the object already carries the new values when it is checked. If the
    ''' check fails, the form stays open, the object keeps the new values, and bSleaAnnullato stays
    ''' True.
    ''' </summary>
    Public Overridable Sub cmdOk_Click(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles cmdOk.Click

        Try
            ValidaLastControl()

            edProv.Text = edProv.Text.ToUpper

            oCleGser.bSleaFiltroStatusA = ckStatusA.Checked
            oCleGser.bSleaFiltroStatusI = ckStatusI.Checked
            oCleGser.bSleaFiltroStatusP = ckStatusP.Checked

            ' Reverses the mapping done in Load. Each group sets a value only for its checked
            ' option, so the previous value remains if no option in a group is checked.
            If opContattatiS.Checked Then oCleGser.nSleaFiltroContattato = 0
            If opContattatiN.Checked Then oCleGser.nSleaFiltroContattato = 1
            If opContattatiE.Checked Then oCleGser.nSleaFiltroContattato = 2

            If opNonintN.Checked Then oCleGser.nSleaFiltroNonint = 0
            If opNonintS.Checked Then oCleGser.nSleaFiltroNonint = 1
            If opNonintE.Checked Then oCleGser.nSleaFiltroNonint = 2

            If opTipoLeadL.Checked Then oCleGser.nSleaFiltroTipoLead = 0
            If opTipoLeadD.Checked Then oCleGser.nSleaFiltroTipoLead = 1
            If opTipoLeadE.Checked Then oCleGser.nSleaFiltroTipoLead = 2

            oCleGser.strSleaFiltroDescr1 = edDescr1.Text
            oCleGser.strSleaFiltroSiglaric = edSiglaric.Text
            ' NTSCInt converts empty or non-numeric text, so a blank code field is stored as a
            ' number. The value 0 stands for no filter, as the captions set in InitControls
            ' indicate.
            oCleGser.nSleaFiltroCodcana = NTSCInt(edCodcana.Text)
            oCleGser.nSleaFiltroAgente = NTSCInt(edAgente.Text)
            oCleGser.nSleaFiltroAgente2 = NTSCInt(edAgente2.Text)
            oCleGser.strSleaFiltroCitta = edCitta.Text
            oCleGser.strSleaFiltroProv = edProv.Text
            oCleGser.strSleaFiltroCap = edCap.Text
            oCleGser.nSleaFiltroZona = NTSCInt(edZona.Text)
            oCleGser.nSleaFiltroCateg = NTSCInt(edCateg.Text)
            oCleGser.lSleaFiltroCodpartn = NTSCInt(edCodpartn.Text)
            oCleGser.nSleaFiltroCodperv = NTSCInt(edCodperv.Text)
            oCleGser.lSleaFiltroOpinc = NTSCInt(edOpinc.Text)
            oCleGser.bSleaFiltroAbilPrivacy = ckPrivacy.Checked
            ' Stores the cod column of the chosen row, for example " " for (Non definita).
            oCleGser.strSleaFiltroPrivacy = NTSCStr(cbPrivacy.SelectedValue)
            oCleGser.bSleaOttimistico = ckOttimistico.Checked

            If Not CheckSelection() Then
                Exit Sub
            End If

            ' Cleared only here, after the status check and the existence check have both passed;
            ' closing then tells the caller to apply the filters.
            oCleGser.bSleaAnnullato = False

            Me.Close()

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the cancel flag again even though Load already set it, because a failed OK attempt does
    ''' not change it.
    ''' </summary>
    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            oCleGser.bSleaAnnullato = True
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Restores the default filters. All statuses are selected and both yes/no groups are set to
    ''' Entrambi, but the lead type goes back to Clienti/Leads, not Entrambi. Codes become "0" and
    ''' text filters become empty. Unchecking ckPrivacy also resets and disables the combo through
    ''' its CheckedChanged handler, but only if it was checked before.
    ''' </summary>
    Public Overridable Sub cmdAzzera_Click(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) Handles cmdAzzera.Click

        Try

            ckStatusA.Checked = True
            ckStatusI.Checked = True
            ckStatusP.Checked = True

            opContattatiE.Checked = True
            opNonintE.Checked = True
            opTipoLeadL.Checked = True

            edDescr1.Text = ""
            edSiglaric.Text = ""
            edCodcana.Text = "0"
            edAgente.Text = "0"
            edAgente2.Text = "0"

            edCitta.Text = ""
            edProv.Text = ""
            edCap.Text = ""
            edZona.Text = "0"

            edCateg.Text = "0"

            edCodpartn.Text = "0"
            edCodperv.Text = "0"
            edOpinc.Text = "0"

            ckPrivacy.Checked = False

            ckStatusA.Focus()

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the lead lookup with its grid hidden and takes its output as an extra condition for
    ''' oCleGser. A non-empty result immediately runs the whole OK path, so the other filters are
    ''' saved and checked too. An empty result leaves the form open with no condition.
    ''' </summary>
    Public Overridable Sub cmdSelLeads_Click(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) Handles cmdSelLeads.Click

        Dim cleParGri As CLE__PATB = Nothing

        Try

            cleParGri = New CLE__PATB

            cleParGri.bVisGriglia = False

            ' strIn is cleared first so the lookup does not start from a value left by an earlier
            ' zoom.
            NTSZOOM.strIn = ""
            NTSZOOM.ZoomStrIn("ZOOMLEADS", DittaCorrente, cleParGri)

            oCleGser.strWhereFxax = cleParGri.strOut.Trim

            If oCleGser.strWhereFxax.Trim <> "" Then cmdOk_Click(Me, Nothing)

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Both branches reset the combo to the neutral " " row, so turning the privacy filter on or
    ''' off never keeps an earlier choice. Only the unchecked branch disables the combo explicitly,
    ''' and the checked branch also moves focus there.
    ''' </summary>
    Public Overridable Sub ckPrivacy_CheckedChanged(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) Handles ckPrivacy.CheckedChanged
        Try

            If ckPrivacy.Checked Then
                GctlSetVisEnab(cbPrivacy, False)

                cbPrivacy.SelectedValue = " "
                cbPrivacy.Focus()
            Else
                cbPrivacy.SelectedValue = " "
                cbPrivacy.Enabled = False
            End If

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when at least one status box is checked and oCleGser.CheckSelezioneLeads
    ''' returns True. Each failure shows its own message. After an exception the function returns
    ''' the default value False, so OK keeps the form open.
    ''' </summary>
    Public Overridable Function CheckSelection() As Boolean
        Dim bErrore As Boolean = False

        Try
            ' Runs the pending validation again, because callers other than OK would otherwise
            ' check an unvalidated value.
            ValidaLastControl()

            If Not ckStatusA.Checked And _
                Not ckStatusI.Checked And _
                Not ckStatusP.Checked Then

                oApp.MsgBoxInfo(oApp.Tr(Me, 129810441312482304, "Attenzione!" & _
                    vbCrLf & "Selezionare almeno uno status."))

                CheckSelection = False
                Exit Function
            End If

            ' A False result from CheckSelezioneLeads is the case reported as having no leads that
            ' match the filters.
            bErrore = oCleGser.CheckSelezioneLeads()

            If Not bErrore Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129811214192794812, "Attenzione!" & _
                    vbCrLf & "Non esistono Leads da visualizzare " & _
                    "con le caratteristiche richieste."))

                CheckSelection = False
                Exit Function
            End If

            CheckSelection = True

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Function

    ''' <summary>
    ''' Chooses a lookup from the focused field. The partner field gets the account lookup, the
    ''' operator field gets the organisation lookup filtered to type "I", and every other control
    ''' gets the standard zoom. Focus then returns to the control that had it before.
    ''' </summary>
    Public Overridable Sub Zoom()

        Dim ctlGlobal, ctlFocus As Control
        Dim clePar As New CLE__PATB

        Try
            ctlFocus = NTSFindControlFocused(Me)

            ' With no focused control there is nothing to fill or refocus, so the method returns
            ' before opening any lookup.
            If ctlFocus Is Nothing Then Exit Sub

            If edCodpartn.Focused Then

                SetFastZoom(edCodpartn.Text, clePar)

                clePar.bVisGriglia = True
                clePar.bTipoProposto = False

                NTSZOOM.strIn = NTSCStr(edCodpartn.Text)
                NTSZOOM.ZoomStrIn("ZOOMANAGRAC", DittaCorrente, clePar)

                ' The field is written only when the lookup returns a different value, so
                ' cancelling the lookup leaves the text unchanged.
                If NTSZOOM.strIn <> NTSCStr(edCodpartn.Text) Then
                    edCodpartn.Text = NTSZOOM.strIn

                End If

            ElseIf edOpinc.Focused Then

                SetFastZoom(edOpinc.Text, clePar)

                NTSZOOM.strIn = edOpinc.Text
                clePar.lContoCF = 0
                ' This uses the same type as edOpinc_Validated requires, so a pick made here also
                ' passes that check.
                clePar.strTipo = "I"
                NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, clePar)

                If NTSZOOM.strIn <> edOpinc.Text Then
                    edOpinc.Text = NTSZOOM.strIn

                End If

                ' Runs the operator validation right away, so the description label follows the
                ' value picked in the lookup.
                ValidaLastControl()

            Else
                NTSCallStandardZoom()

            End If

            ' Restores the focus that the lookup window took away, so the next Validated event
            ' belongs to the field the user was editing.
            ctlFocus.Focus()

        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub


End Class
