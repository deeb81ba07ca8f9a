' Prepares a child form. It declares the form's grid columns, tabs, panels, lists, buttons and
' toolbar items as event-bound fields. Init must run before the form is used: it stores the menu,
' application and call parameters, picks the Ditta value, builds the controls, then creates the
' entity by name and connects it. Init returns False if the entity cannot be created or its own
' Init fails.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__APP
Imports System.Xml.Serialization
Imports System.Data.SqlClient

Partial Public Class FRMCSGSER
    Inherits FRM__CHIL

#Region "   Declare"

#End Region
#Region "Proprieta"
    ''' <summary>
    ''' WithEvents lets this class's methods bind to these controls' events through Handles clauses.
    ''' </summary>
    Public WithEvents op_sel As NTSGridColumn
    Public WithEvents op1_sel As NTSGridColumn
    Public WithEvents tsGser As NTSTabControl
    Public WithEvents NtsTabPage2 As NTSTabPage
    Public WithEvents pnTab2 As NTSPanel
    Public WithEvents NtsTabPage1 As NTSTabPage
    Public WithEvents pnTab1 As NTSPanel
    Public WithEvents cePlan As NTSXXPLAN
    Public WithEvents tlbLocalizzaEx As NTSBarButtonItem
    Public WithEvents op1_datscad As NTSGridColumn
    Public WithEvents op1_orascad As NTSGridColumn
    Public WithEvents op_datscad As NTSGridColumn
    Public WithEvents op_orascad As NTSGridColumn
    Public WithEvents tlbSkype As NTSBarButtonItem
    Public WithEvents tlbContratti As NTSBarMenuItem
    Public WithEvents tlbMatricole As NTSBarMenuItem
    Public WithEvents cmdOfferteAperte As NTSButton
    Public WithEvents op1_apconfermato As NTSGridColumn
    Public WithEvents ap_confermato As NTSGridColumn
    Public WithEvents tlbAttprevcPianifica As NTSBarMenuItem
    Public WithEvents NtsTabPage3 As NTSTabPage
    Public WithEvents pnPage3 As NTSPanel
    Public WithEvents pnMappaDx As NTSPanel
    Public WithEvents pnMappaSx As NTSPanel
    Public WithEvents ceMaps As NTSXXMAPS
    Public WithEvents liTecnici As NTSListBox
    Public WithEvents lbTecnici As NTSLabel
    Public WithEvents ckTecSel As NTSCheckBox
    Public WithEvents ckTecVis As NTSCheckBox
    Public WithEvents edTecDtAttiv As NTSTextBoxData
    Public WithEvents lbTecDtAttiv As NTSLabel
    Public WithEvents ckAttNonConf As NTSCheckBox
    Public WithEvents lbAttività As NTSLabel
    Public WithEvents cmdZoomLead As NTSButton
    Public WithEvents cmdZoomAtt As NTSButton
    Public WithEvents cmdAggMappa As NTSButton
    Public WithEvents liAttprevc As NTSListBox
    Public WithEvents ckLeadOrd As NTSCheckBox
    Public WithEvents ckLeadInso As NTSCheckBox
    Public WithEvents cmdAttPianifica As NTSButton
    Public WithEvents cmdAttApri As NTSButton
    Public WithEvents cbAttAssegn As NTSComboBox
    Public WithEvents tlbStrumenti As NTSBarSubItem
    Public WithEvents tlbNoModal As NTSBarMenuItem
    Public WithEvents tlbLeadImposta As NTSBarMenuItem
    Public WithEvents tlbChiamataImposta As NTSBarMenuItem
    Public WithEvents tlbAttprevcImposta As NTSBarMenuItem
    Public WithEvents tlbAttconscImposta As NTSBarMenuItem
    Public WithEvents tlbOffertaImposta As NTSBarMenuItem
    Public WithEvents tlbDatiCliente As NTSBarButtonItem
#End Region

#Region " Init "

    ''' <summary>
    ''' Returns True only when the entity is created and its Init succeeds; the first failure ends
    ''' the call.
    ''' </summary>
    Public Overloads Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        ' An empty Ditta argument, which is also the default, falls back to oApp.Ditta.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""

        InitializeComponent()
        ' This must follow InitializeComponent so the minimum equals the designed size; set
        ' earlier, it would take the size from before layout.
        Me.MinimumSize = Me.Size

        Dim strErrore As String = ""
        Dim oTmp As Object = Nothing

        ' The entity comes back late-bound in oTmp; on failure strErrore holds the reason, which
        ' the message shows between pipes.
        If Not NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNCSGSER", "BECSGSER", oTmp, strErrore) Then
            oApp.MsgBoxErr(oApp.Tr(Me, 128496233436616000, _
                                    "ERRORE in fase di creazione Entity:" & vbCrLf & _
                                    "|" & strErrore & "|"))
            Return False
        End If

        oCleGser = oTmp
        ' Remoting reports whether the entity is remote and fills the server and port later passed
        ' to the entity's Init.
        bRemoting = Menu.Remoting("BNCSGSER", strRemoteServer, strRemotePort)

        ' The handler is attached before the entity's Init, so events raised during that Init
        ' already reach GestisciEventiEntity.
        AddHandler oCleGser.RemoteEvent, AddressOf GestisciEventiEntity
        ' A failure here returns False without a message of its own, and the handler stays
        ' attached.
        If Not oCleGser.Init(oApp, oScript, oMenu.oCleComm, "", bRemoting, strRemoteServer, strRemotePort) Then
            Return False
        End If

        Return True
    End Function

#End Region

End Class
