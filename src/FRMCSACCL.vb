Option Strict Off
Option Explicit On

''' <summary>
''' The operator associated with a lead (opened by FRMCSLEAD from cmdAcclead): shows the login of the
''' lead's operator and, on OK, associates the lead with the operator of the login entered.
''' </summary>
Partial Public Class FRMCSACCL

#Region "Dichiarazioni"
    ''' <summary>
    ''' Set only by InitEntity. Load and OK both call methods on it, so InitEntity must run before
    ''' the form is shown.
    ''' </summary>
    Public oCleGser As CLECSGSER
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' The caller sets this before showing the form. Load looks the code up as text in LEADS, so a
    ''' lead that does not exist, 0 included, shows a message and closes the form.
    ''' </summary>
    Public lCodlead As Integer = 0
#End Region

#Region "Inizializzazione"
    ''' <summary>
    ''' An empty Ditta falls back to oApp.Ditta. The function returns True on every path, so callers
    ''' cannot tell a failed setup from this result.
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
        ' This is set after InitializeComponent, so the designed size becomes the smallest size
        ' the user can resize to.
        Me.MinimumSize = Me.Size

        Return True
    End Function

    Public Overridable Sub InitEntity(ByRef cleGser As CLECSGSER)
        oCleGser = cleGser
    End Sub

    Public Overridable Sub InitControls()
        ' The closing call with True sits outside the Try, so it still runs when parameter setup
        ' throws.
        InitControlsBeginEndInit(Me, False)
        Try
            edAcclead.NTSSetParam(oMenu, oApp.Tr(Me, 134110000000000001, "Operatore associato"), 20, True)
            DirectCast(edAcclead, NTSTextBox).NTSSetParamZoom("ZOOMOPERAT")

            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub
#End Region

#Region "Eventi Form"
    Public Overridable Sub FRMCSACCL_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dttLead As New DataTable
        Dim dttOrganig As New DataTable
        Try
            InitControls()

            ' Only row 0 of dttLead is read below, so a True result is taken to mean the table
            ' holds the lead's row.
            If Not oMenu.ValCodiceDb(lCodlead.ToString, DittaCorrente, "LEADS", "N", "", dttLead, "", "", "") Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 134110000000000002, "Attenzione!" & vbCrLf & "Lead inesistente."))
                ' The Return stops the code below from reading a dttLead row that does not exist.
                ' The Finally block still disposes both tables.
                Me.Close()
                Return
            End If
            lbDescodlead.Text = oApp.Tr(Me, 134110000000000003, "ID LEAD") & " --> '" & lCodlead.ToString & "' - " & NTSCStr(dttLead.Rows(0)!le_descr1)

            ' The lead's operator (le_opinc) is shown by its login.
            If NTSCInt(dttLead.Rows(0)!le_opinc) <> 0 AndAlso oCleGser.RitornaOrganig(NTSCInt(dttLead.Rows(0)!le_opinc), dttOrganig) Then
                ' Setting Text from code does not raise Validated, so the handler is called
                ' directly to fill the operator description.
                edAcclead.Text = NTSCStr(dttOrganig.Rows(0)!og_coperat)
                edAcclead_Validated(edAcclead, Nothing)
            End If

            GctlSetRoules()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dttLead.Dispose()
            dttOrganig.Dispose()
        End Try
    End Sub

    Public Overridable Sub FRMCSACCL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Only F5 with no Ctrl, Alt or Shift opens the standard zoom. Handled stops the key
            ' from being processed further.
            If e.KeyCode = Keys.F5 And e.Control = False And e.Alt = False And e.Shift = False Then
                NTSCallStandardZoom()
                e.Handled = True
            End If
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

#Region "Eventi Controlli"
    Public Overridable Sub edAcclead_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edAcclead.Validated
        Dim strDescr As String = ""
        Try
            ' A blank login clears the description and is accepted, matching OK, which saves a
            ' blank as no operator.
            If edAcclead.Text.Trim = "" Then
                lbDesacclead.Text = ""
                Exit Sub
            End If
            If Not oMenu.ValCodiceDb(edAcclead.Text.Trim, DittaCorrente, "OPERAT", "S", strDescr, Nothing, "", "", "") Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 134110000000000004, "Attenzione!" & vbCrLf & "Indicare un operatore associato valido."))
                ' On an invalid login, the box goes back to its last value and keeps focus, so the
                ' description label still matches that value.
                edAcclead.Text = edAcclead.OldEditValue.ToString
                edAcclead.Focus()
                Exit Sub
            End If
            lbDesacclead.Text = strDescr
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            ' The login is checked again here even though Validated checks it.
            ValidaLastControl()
            ' A blank login leaves the lead with no operator.
            If edAcclead.Text.Trim <> "" AndAlso Not oMenu.ValCodiceDb(edAcclead.Text.Trim, DittaCorrente, "OPERAT", "S", "", Nothing, "", "", "") Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 134110000000000004, "Attenzione!" & vbCrLf & "Indicare un operatore associato valido."))
                edAcclead.Focus()
                Exit Sub
            End If
            ' When the update fails, the form stays open with the entered login, so the user can
            ' retry or cancel.
            If Not oCleGser.AggiornaAcclead(lCodlead, edAcclead.Text.Trim) Then Exit Sub
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            ' Closes without calling AggiornaAcclead, so the lead keeps its operator.
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

End Class
