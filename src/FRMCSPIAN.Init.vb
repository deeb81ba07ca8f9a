' Init keeps the menu, its App and the call parameters, chooses DittaCorrente, builds the
' controls, locks the minimum size, then hooks oCleGser.RemoteEvent to GestisciEventiEntity and
' always returns True.
Imports System.Data.OleDb
Imports SytaVan.CLOB
Imports SytaVan.CLN__STD


Partial Public Class FRMCSPIAN
    Inherits SytaVan.FRM__CHIL

    Public WithEvents lbOpsupp As NTSLabel

    Public Overloads Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta argument falls back to oApp.Ditta.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        InitializeComponent()

        ' Placed after InitializeComponent so Size already holds the designed size, which becomes
        ' the smallest size the form allows.
        MinimumSize = Size

        AddHandler oCleGser.RemoteEvent, AddressOf GestisciEventiEntity

        Return True

    End Function

End Class
