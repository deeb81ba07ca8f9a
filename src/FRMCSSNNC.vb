' Declares the event-bound controls of a child form that inherits FRM__CHIL and prepares the form
' in two separate calls. Init stores the menu, its App and the call parameters, picks
' DittaCorrente, clears GctlTipoDoc and then builds the controls. InitEntity stores the CLECSGSER
' instance in oCleGser.
Partial Public Class FRMCSSNNC
    Inherits FRM__CHIL

    ''' <summary>
    ''' Declared WithEvents so that handler methods can bind to these controls through Handles
    ''' clauses.
    ''' </summary>
    Public WithEvents lbDesrespcl As SytaVan.NTSLabel
    Public WithEvents edRespcl As SytaVan.NTSTextBoxNum
    Public WithEvents lbOpresp As SytaVan.NTSLabel
    Public WithEvents lbDesopresp As SytaVan.NTSLabel
    Public WithEvents edOpresp As SytaVan.NTSTextBoxNum
    Public WithEvents lbDatchiaIni As SytaVan.NTSLabel
    Public WithEvents edDatchiaFin As SytaVan.NTSTextBoxData
    Public WithEvents edDatchiaIni As SytaVan.NTSTextBoxData
    Public WithEvents lbDatchiaFin As SytaVan.NTSLabel
    Public WithEvents lbCodtchiFin As SytaVan.NTSLabel
    Public WithEvents lbCodtchiIni As SytaVan.NTSLabel
    Public WithEvents edCodtchiIni As SytaVan.NTSTextBoxNum
    Public WithEvents fmDatchiu As SytaVan.NTSGroupBox
    Public WithEvents ckDatchiu As SytaVan.NTSCheckBox
    Public WithEvents edDatchiuIni As SytaVan.NTSTextBoxData
    Public WithEvents lbDatchiuFin As SytaVan.NTSLabel
    Public WithEvents lbDatchiuIni As SytaVan.NTSLabel
    Public WithEvents edDatchiuFin As SytaVan.NTSTextBoxData
    Public WithEvents edCodtchiFin As SytaVan.NTSTextBoxNum
    Public WithEvents fmApcomm As SytaVan.NTSGroupBox
    Public WithEvents ckApcommS As SytaVan.NTSCheckBox
    Public WithEvents ckApcommN As SytaVan.NTSCheckBox
    Public WithEvents lbCommecaFin As SytaVan.NTSLabel
    Public WithEvents lbCommecaIni As SytaVan.NTSLabel
    Public WithEvents edCommecaIni As SytaVan.NTSTextBoxNum
    Public WithEvents edCommecaFin As SytaVan.NTSTextBoxNum
    Public WithEvents pnStatus2 As SytaVan.NTSPanel
    Public WithEvents pnStatus1 As SytaVan.NTSPanel
    Public WithEvents edEsclTchi1 As SytaVan.NTSTextBoxNum
    Public WithEvents ckEsclTchi As SytaVan.NTSCheckBox
    Public WithEvents edEsclTchi4 As SytaVan.NTSTextBoxNum
    Public WithEvents edEsclTchi3 As SytaVan.NTSTextBoxNum
    Public WithEvents edEsclTchi2 As SytaVan.NTSTextBoxNum

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, _
    Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        ' oApp is read from Menu, so Menu must not be Nothing or the next line fails.
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta (the default) falls back to the application's value: Init(menu, p) gives
        ' oApp.Ditta, while Init(menu, p, "X") gives "X".
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        ' Initialize Form Component
        Me.InitializeComponent()

        ' Runs after InitializeComponent, so Size already holds the built size and the form can
        ' never shrink below it.
        MinimumSize = Size

        Return True

    End Function

    ''' <summary>
    ''' Overridable so that derived forms can extend it; here it only keeps the reference.
    ''' </summary>
    Public Overridable Sub InitEntity(ByRef cleGser As CLECSGSER)

        oCleGser = cleGser

    End Sub

End Class
