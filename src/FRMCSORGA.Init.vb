' Sets up this form part: Init takes the menu, its application object and call parameters, picks
' the current Ditta, builds the designer controls and fixes the minimum size. InitEntity
' separately stores the CLECSGSER entity the form works with.
Imports System
Imports SytaVan.CLN__STR
Imports System.Windows.Forms
Imports SytaVan.NTSCalendar

Partial Public Class FRMCSORGA
    Inherits FRM__CHIL

#Region " Variables "
#End Region

#Region " Windows Form Designer generated code "

    Public WithEvents lbTitolo As NTSLabel
    Public WithEvents lbDescont2 As NTSLabel
    Public WithEvents lbDescont As NTSLabel
    Public WithEvents lbCapCittaProv As NTSLabel
    Public WithEvents lbIndir As NTSLabel
    Public WithEvents lbStato As NTSLabel
    Public WithEvents lbMansioni As NTSLabel
    Public WithEvents lbEmail As NTSLabel
    Public WithEvents lbFax As NTSLabel
    Public WithEvents lbCell As NTSLabel
    Public WithEvents lbSesso As NTSLabel
    Public WithEvents lbDatnasc As NTSLabel
    Public WithEvents lbDtfine As NTSLabel
    Public WithEvents lbDtiniz As NTSLabel
    Public WithEvents lbUsaem As NTSLabel
#End Region

#Region " Metodi "

    Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = CType(Param, CLE__CLDP)

        ' An empty Ditta argument falls back to oApp.Ditta, so passing "" uses the application's
        ' value.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""
        InitializeComponent()
        ' Read after InitializeComponent, so the form cannot be shrunk below its designed size.
        MinimumSize = Me.Size
        Return True
    End Function

    ''' <summary>
    ''' Only keeps the reference in oCleGser; derived forms may override it.
    ''' </summary>
    Public Overridable Sub InitEntity(ByRef cleGser As CLECSGSER)
        oCleGser = cleGser
    End Sub
#End Region

End Class
