' Shows a dialog that collects the closing details for a record: a status (closed successfully or
' closed/not repaired), a closing reason code checked against the TABMSOS table, a closing date
' and a closing time. Init sets the menu, application and company context and builds the controls.
' InitEntity must supply the shared CLECSGSER object before the form loads, because Load and OK
' both write to it. Load marks the operation as cancelled and preloads the last used reason code.
' Only a successful OK clears that flag and copies the entered values into the entity.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRMCSCHIC
#Region "Dichiarazioni"
    ''' <summary>
    ''' Receives the dialog's results. If it is not set before Load, Load fails inside its error
    ''' handler.
    ''' </summary>
    Public oCleGser As CLECSGSER
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Last used reason code, read in Load. It is 0 when the saved code does not validate. OK puts
    ''' it back into the field when the user leaves the code at 0.
    ''' </summary>
    Public nCodice As Integer = 0
    Public strDescrizione As String = ""

#End Region

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        ' An empty Ditta falls back to the application's current company.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""
        InitializeComponent()
        ' Uses the designer size as the minimum, so the form can grow but never shrink below its
        ' layout.
        Me.MinimumSize = Me.Size

        Init = True
    End Function

    Public Overridable Sub InitEntity(ByRef cleGser As CLECSGSER)
        oCleGser = cleGser
    End Sub

    '-----------------------------------------------------------------------------------------------------
    Public Overridable Sub InitControls()

        Me.InitControlsBeginEndInit(Me, False)
        Try

            opStatusC.NTSSetParam(oMenu, oApp.Tr(Me, 129822331672665834, "Chiuso con successo"), "S")
            opStatusZ.NTSSetParam(oMenu, oApp.Tr(Me, 129822331823902110, "Chiuso/non riparato"), "S")
            edCodmsos.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129812075413801817, "Causale chiusura"), 206)
            edDatchiu.NTSSetParam(oMenu, oApp.Tr(Me, 129812078543423917, "Da chiusura"), False)
            ' Time is entered as hours and minutes in a decimal field formatted 00.00, capped at
            ' 23.59.
            edOrachiu.NTSSetParam(oMenu, oApp.Tr(Me, 129431272798255123, "Ora chiusura"), "00.00", 5, 0, NTSCDec(23.59))

            Me.NTSScriptExec("InitControls", Me, Nothing)

        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        Me.InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub FRMCSCHIC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            Dim dtb2 As DataTable
            Me.InitControls()
            ' Set first, so an error or any close other than a valid OK reports the operation as
            ' cancelled.
            oCleGser.bChicAnnullato = True

            ' Reads the code saved by the previous OK, with "0" as the default when nothing was
            ' saved.
            nCodice = NTSCInt(oMenu.GetSettingBus("BSCSCHIC", "RECENT", ".", "Codmsos", "0", " ", "0"))
            If oMenu.ValCodiceDb(nCodice.ToString, DittaCorrente, "TABMSOS", "N", strDescrizione, dtb2, "", "", "") = False Then
                nCodice = 0
                strDescrizione = ""
            Else
                edCodmsos.Text = nCodice.ToString
                lbDescodmsos.Text = strDescrizione
            End If

            edDatchiu.Text = Now.ToShortDateString
            ' Replaces a dot separator in the short time with a comma, so "14.30" becomes "14,30"
            ' for the decimal field.
            edOrachiu.Text = Now.ToShortTimeString.Replace(".", ",")

            If oCleGser.bReturnAsOk Then
                Me.AcceptButton = cmdOk
            End If

            GctlSetRoules()

        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMCSCHIC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case True
                ' Only a plain F5, with no Ctrl, Alt or Shift, opens the zoom.
                Case e.KeyCode = Keys.F5 And e.Control = False And e.Alt = False And e.Shift = False
                    Zoom()
                    e.Handled = True
            End Select
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub edCodmsos_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodmsos.Validated
        Dim strDescri As String = ""
        Try
            ' A code of 0 only clears the description, with no table lookup.
            If NTSCInt(edCodmsos.Text) = 0 Then
                Me.lbDescodmsos.Text = ""
            Else
                If oMenu.ValCodiceDb(edCodmsos.Text, DittaCorrente, "TABMSOS", "N", strDescri, Nothing, "", "", "") = False Then
                    oApp.MsgBoxInfo(oApp.Tr(Me, 129822338574701808, "Attenzione!" & vbCrLf & "Codice causale chiusura inesistente."))
                    ' An unknown code is reverted to the value the field held before editing.
                    edCodmsos.Text = edCodmsos.OldEditValue.ToString

                Else
                    Me.lbDescodmsos.Text = strDescri
                End If
            End If

        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            ' Validates the focused control first, so a code just typed is checked before it is
            ' read here.
            Me.ValidaLastControl()

            If NTSCInt(edCodmsos.Text) = 0 Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129812234347411471, "Attenzione!" & vbCrLf & "Indicare una causale chiusura valida."))
                If nCodice <> 0 Then
                    edCodmsos.Text = nCodice.ToString
                End If
                edCodmsos.Focus()
                ' Leaves the dialog open and skips saving, so the entity stays cancelled.
                Exit Try
            End If
            ' Remembers this code, so Load proposes it the next time the dialog opens.
            oMenu.SaveSettingBus("BSCSCHIC", "RECENT", ".", "Codmsos", edCodmsos.Text, " ", "NS.", "...", "...")

            oCleGser.strChicStatus = IIf(opStatusC.Checked = True, "C", "Z").ToString
            oCleGser.nChicCodmsos = NTSCInt(edCodmsos.Text)
            oCleGser.strChicDatchiu = edDatchiu.Text
            ' ConvOra60Ora100 converts the entered time using the application's decimal setting
            ' for times before it is stored.
            oCleGser.dChicOrachiu = ConvOra60Ora100(NTSCDec(edOrachiu.Text), oApp.NDecSuTempiDiba)
            oCleGser.bChicAnnullato = False
            Me.Close()
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            ' Closing here leaves bChicAnnullato True, as Load set it.
            Me.Close()
        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub Zoom()
        Try

            Me.NTSCallStandardZoom()

        Catch ex As Exception
            Dim strRis As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub


End Class
