' Initialization of the child form: Init stores the menu, its application and the call parameters,
' chooses the Ditta value, clears GctlTipoDoc, builds the controls and fixes the minimum size,
' while InitEntity attaches the CLECSGSER object.
Imports SytaVan.CLN__STD
Imports System.Data.OleDb
Imports SytaVan.CLE__CLDP
Imports SytaVan.CLE__MENU
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__LOG

Partial Public Class FRMCSSATC
    Inherits FRM__CHIL

#Region "Dichiarazione Controlli"
    Public WithEvents lbCodart As SytaVan.NTSLabel
    Public WithEvents fmStatus As SytaVan.NTSGroupBox
    Public WithEvents pnStatus1 As SytaVan.NTSPanel
    Public WithEvents NtsPanel1 As SytaVan.NTSPanel
    Public WithEvents pnStatus2 As SytaVan.NTSPanel
    Public WithEvents lbOpinc As SytaVan.NTSLabel
    Public WithEvents lbCodattp As SytaVan.NTSLabel
    Public WithEvents lbDescodattp As SytaVan.NTSLabel
    Public WithEvents fmFatturato As SytaVan.NTSGroupBox
#End Region

#Region "Init"
    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        'imposta la ditta passata, altrimenti quella di default
        If Not Ditta = "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        ' Chiamata necessaria per la gestione controlli in Windows Form
        InitializeComponent()

        'Imposta le dimensioni minime
        MinimumSize = Size

        ' Always returns True; no step reports failure.
        Return True
    End Function

    Public Overridable Sub InitEntity(ByRef cleGser As CLECSGSER)
        oCleGser = cleGser
    End Sub

#End Region


End Class
