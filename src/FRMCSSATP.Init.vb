' Init stores the menu, its application, the call parameters and DittaCorrente, then builds the
' controls, while InitEntity separately attaches the entity object.
Option Strict Off
Option Explicit On

Imports SytaVan.CLN__STD
Partial Public Class FRMCSSATP
	Inherits FRM__CHIL

#Region "Codice generato da Progettazione Windows Form"
#End Region

	Public Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
		oMenu = Menu
		oApp = oMenu.App
		oCallParams = Param
		' An empty Ditta falls back to oApp.Ditta.
		If Ditta <> "" Then
			DittaCorrente = Ditta
		Else
			DittaCorrente = oApp.Ditta
		End If
		GctlTipoDoc = ""
		'Inserire qui le operazioni di inizializzazione del programma
		InitializeComponent()
		' This must follow InitializeComponent so that the designed size becomes the minimum size.
		Me.MinimumSize = Me.Size
		Return True
	End Function

	Public Overridable Sub InitEntity(ByRef cleGser As CLECSGSER)
		oCleGser = cleGser
	End Sub

End Class
