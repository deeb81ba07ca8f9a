Option Strict Off
Option Explicit On

''' <summary>
''' The operators associated with a lead (opened by FRMCSLEAD from cmdAcclead): lists them, adds an
''' operator of OPERAT or removes one, and on OK writes the list through the entity.
''' </summary>
Partial Public Class FRMCSACCL

#Region "Dichiarazioni"
    Public oCleGser As CLECSGSER
    Public oCallParams As CLE__CLDP
    Public lCodlead As Integer = 0
    Public dttAcclead As DataTable = Nothing
#End Region

#Region "Inizializzazione"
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
        Me.MinimumSize = Me.Size

        Return True
    End Function

    Public Overridable Sub InitEntity(ByRef cleGser As CLECSGSER)
        oCleGser = cleGser
    End Sub

    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        Try
            edOpnome.NTSSetParam(oMenu, oApp.Tr(Me, 134110000000000001, "Operatore"), 20, True)
            DirectCast(edOpnome, NTSTextBox).NTSSetParamZoom("ZOOMOPERAT")

            grvAccl.NTSSetParam(oMenu, "Griglia Operatori associati")
            acl_opnome.NTSSetParamSTR(oMenu, oApp.Tr(Me, 134110000000000002, "Operatore"), 0, True)
            xx_opnome.NTSSetParamSTR(oMenu, oApp.Tr(Me, 134110000000000003, "Descrizione"), 0, True)
            grvAccl.NTSAllowInsert = False
            grvAccl.NTSAllowUpdate = False
            grvAccl.NTSAllowDelete = False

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
        Try
            InitControls()

            If oMenu.ValCodiceDb(lCodlead.ToString, DittaCorrente, "LEADS", "N", "", dttLead, "", "", "") Then
                lbDescodlead.Text = oApp.Tr(Me, 134110000000000004, "ID LEAD") & " --> '" & lCodlead.ToString & "' - " & NTSCStr(dttLead.Rows(0)("le_descr1"))
            End If

            If Not oCleGser.RitornaAcclead(lCodlead, dttAcclead) Then Return
            grAccl.DataSource = dttAcclead

            GctlSetRoules()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            dttLead.Dispose()
        End Try
    End Sub

    Public Overridable Sub FRMCSACCL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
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
    Public Overridable Sub edOpnome_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edOpnome.Validated
        Dim strDescr As String = ""
        Try
            If edOpnome.Text.Trim = "" Then
                lbDesopnome.Text = ""
                Exit Sub
            End If
            If Not oMenu.ValCodiceDb(edOpnome.Text.Trim, DittaCorrente, "OPERAT", "S", strDescr, Nothing, "", "", "") Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 134110000000000005, "Attenzione!" & vbCrLf & "Operatore inesistente."))
                edOpnome.Text = ""
                lbDesopnome.Text = ""
                edOpnome.Focus()
                Exit Sub
            End If
            lbDesopnome.Text = strDescr
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAggiungi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAggiungi.Click
        Dim strOpnome As String = ""
        Dim strDescr As String = ""
        Dim drAcclead As DataRow = Nothing
        Try
            ValidaLastControl()
            strOpnome = edOpnome.Text.Trim
            If strOpnome = "" OrElse Not oMenu.ValCodiceDb(strOpnome, DittaCorrente, "OPERAT", "S", strDescr, Nothing, "", "", "") Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 134110000000000006, "Attenzione!" & vbCrLf & "Indicare un operatore associato valido."))
                edOpnome.Focus()
                Exit Sub
            End If
            If dttAcclead.Select("acl_opnome = " & CStrSQL(strOpnome)).Length > 0 Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 134110000000000007, "Attenzione!" & vbCrLf & "Operatore già associato al lead."))
                Exit Sub
            End If
            drAcclead = dttAcclead.NewRow
            drAcclead!acl_opnome = strOpnome
            drAcclead!xx_opnome = strDescr
            dttAcclead.Rows.Add(drAcclead)
            edOpnome.Text = ""
            lbDesopnome.Text = ""
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdRimuovi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRimuovi.Click
        Dim drAcclead As DataRow = Nothing
        Try
            ' The row leaves the table, so the list handed to the entity on OK no longer holds it.
            drAcclead = grvAccl.NTSGetCurrentDataRow()
            If drAcclead Is Nothing Then Exit Sub
            dttAcclead.Rows.Remove(drAcclead)
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            If Not oCleGser.SalvaAcclead(lCodlead, dttAcclead) Then Exit Sub
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            Me.Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

End Class
