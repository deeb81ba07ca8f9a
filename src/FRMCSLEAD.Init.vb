' Prepares the lead form for use: Init links it to the caller's menu, application and call
' parameters, chooses the company it works on, builds its controls and fixes the starting size as
' the minimum. InitEntity then hands it the entity object kept in oCleGser. Init reads Menu.App on
' its second statement, so Menu must be set before the call.
Partial Public Class FRMCSLEAD
    Inherits SytaVan.FRM__CHIL

#Region " Controlli "
    ''' <summary>
    ''' Each control is declared WithEvents so that handler methods in the other parts of this
    ''' partial class can bind to its events with Handles clauses.
    ''' </summary>
    Public WithEvents lbDesagente2 As NTSLabel
    Public WithEvents edAgente2 As NTSTextBoxNum
    Public WithEvents lbCodcana As NTSLabel
    Public WithEvents lbDescodcana As NTSLabel
    Public WithEvents edCodcana As NTSTextBoxNum
    Public WithEvents lbCodcptr As NTSLabel
    Public WithEvents lbDescodcptr As NTSLabel
    Public WithEvents edCodcptr As NTSTextBoxNum
    Public WithEvents lbCodpartn As NTSLabel
    Public WithEvents lbDescodpartn As NTSLabel
    Public WithEvents edCodpartn As NTSTextBoxNum
    Public WithEvents lbCodperv As NTSLabel
    Public WithEvents lbDescodperv As NTSLabel
    Public WithEvents edCodperv As NTSTextBoxNum
    Public WithEvents lbCodling As NTSLabel
    Public WithEvents lbDescodling As NTSLabel
    Public WithEvents edCodling As NTSTextBoxNum
    Public WithEvents edNote As NTSTextBoxStr
    Public WithEvents lbNote As NTSLabel
    Public WithEvents edBanc2 As NTSTextBoxStr
    Public WithEvents lbCab As NTSLabel
    Public WithEvents edCab As NTSTextBoxNum
    Public WithEvents edBanc1 As NTSTextBoxStr
    Public WithEvents lbAbi As NTSLabel
    Public WithEvents edAbi As NTSTextBoxNum
    Public WithEvents lbListino As NTSLabel
    Public WithEvents lbDeslistino As NTSLabel
    Public WithEvents edListino As NTSTextBoxNum
    Public WithEvents lbClascon As NTSLabel
    Public WithEvents lbDesclascon As NTSLabel
    Public WithEvents edClascon As NTSTextBoxNum
    Public WithEvents fmSitoWeb As NTSGroupBox
    Public WithEvents edWebsite As NTSTextBoxStr
    Public WithEvents lbWebsite As NTSLabel
    Public WithEvents edWebuid As NTSTextBoxStr
    Public WithEvents lbWebuid As NTSLabel
    Public WithEvents edWebpwd As NTSTextBoxStr
    Public WithEvents lbWebpwd As NTSLabel
    Public WithEvents edNote2 As NTSMemoBox
    Public WithEvents pnTab1Left As NTSPanel
    Public WithEvents cmdAcclead As NTSButton
    Public WithEvents lbPariva As NTSLabel
    Public WithEvents edPariva As NTSTextBoxStr
    Public WithEvents lbCodfis As NTSLabel
    Public WithEvents edCodfis As NTSTextBoxStr
    Public WithEvents lbDesstato As NTSLabel
    Public WithEvents edStato As NTSTextBoxStr
    Public WithEvents lbStato As NTSLabel
    Public WithEvents edProv As NTSTextBoxStr
    Public WithEvents edCitta As NTSTextBoxStr
    Public WithEvents edCap As NTSTextBoxStr
    Public WithEvents lbCAPCittaProv As NTSLabel
    Public WithEvents edIndir As NTSTextBoxStr
    Public WithEvents lbIndir As NTSLabel
    Public WithEvents edDescr2 As NTSTextBoxStr
    Public WithEvents edDescr1 As NTSTextBoxStr
    Public WithEvents lbDescr1 As NTSLabel
    Public WithEvents lbTitolo As NTSLabel
    Public WithEvents edTitolo As NTSTextBoxStr
    Public WithEvents lbCodlead As NTSLabel
    Public WithEvents edCodlead As NTSTextBoxNum
    Public WithEvents pnTab2Right As NTSPanel
    Public WithEvents edAcclead As NTSTextBoxStr
    Public WithEvents lbAcclead As NTSLabel
    Public WithEvents tlbSitoWeb As NTSBarButtonItem
#End Region

    ''' <summary>
    ''' Fields are assigned before InitializeComponent runs, and MinimumSize is copied from Size
    ''' only afterwards, so the size the components set becomes the smallest the user can shrink the
    ''' form to.
    ''' </summary>
    Public Function Init(ByRef Menu As CLE__MENU, _
                         ByRef Param As CLE__CLDP, _
                Optional ByVal Ditta As String = "", _
                Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        ' The application object is taken from the menu on the next line, so a Nothing menu fails
        ' here with a NullReferenceException.
        Me.oMenu = Menu
        Me.oApp = Me.oMenu.App
        Me.oCallParams = Param

        ' Only a non-empty company argument overrides the default; passing "" or omitting it uses
        ' the application's current company.
        If Ditta <> "" Then
            Me.DittaCorrente = Ditta
        Else
            Me.DittaCorrente = Me.oApp.Ditta
        End If

        ' assegno tipo documento deafult
        Me.GctlTipoDoc = ""

        ' inizializzazioni diverse
        InitializeComponent()

        ' assegnazione dimensione minima iniziale
        Me.MinimumSize = Me.Size

        ' No step sets the result to False, so callers always receive True once the method
        ' returns.
        Init = True
    End Function

    ''' <summary>
    ''' Only the reference is stored. Because the method is Overridable, a derived form can extend
    ''' this binding step.
    ''' </summary>
    Public Overridable Sub InitEntity(ByRef cleGser As CLECSGSER)
        Me.oCleGser = cleGser
    End Sub

End Class
