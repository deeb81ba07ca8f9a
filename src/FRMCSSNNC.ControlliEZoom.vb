' Validates the filter fields of a form that selects calls, and opens lookup windows for the
' operator fields. CheckIntervalli tests each from/to pair; when a pair is reversed it warns,
' resets both bounds to their widest defaults and focuses the start field. CheckSelection first
' commits the pending edit, then requires at least one ticked box in each status group (and, when
' exclusion is on, at least one excluded call type), and finally asks oCleGser whether any calls
' match. Zoom picks a lookup by the focused editor and writes the chosen code back.
Imports System.ComponentModel
Imports System.Data.SqlTypes
Imports System.Math
Imports SytaVan.CLN__STD
Imports SytaVan.CLE__CLDR
Imports SytaVan.CLE__BASN
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns

Partial Public Class FRMCSSNNC
    Inherits FRM__CHIL
	
	#Region " Web Form Designer Generated Code "
    #End Region
	
	''' <summary>
	''' Returns False at the first reversed range, so later pairs are not checked; equal bounds
	''' pass. If an exception is caught, no Return runs and the function yields the Boolean default
	''' False.
	''' </summary>
	Public Overridable Function CheckIntervalli _
		() _
		 As Boolean
		Try 
			
			If CLN__STD.NTSCDate(edDatchiaIni.Text) > CLN__STD.NTSCDate(edDatchiaFin.Text) Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 129811355554712512, "Attenzione!" & vbCrLf & "La data apertura chiamata iniziale non può essere superiore a quella finale."))
				edDatchiaIni.Text = CLN__STD.IntSetDate("01/01/1900")
				edDatchiaFin.Text = CLN__STD.IntSetDate("31/12/2099")
				edDatchiaIni.Focus()
				Return False
			End If
			
			' Codes are compared as integers, not as text: a start of 5 and an end of 3 fails, and
			' the pair becomes "0" and "9999" (four nines from PadLeft).
			If CLN__STD.NTSCInt(edCodtchiIni.Text) > CLN__STD.NTSCInt(edCodtchiFin.Text) Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 129811355526625496, "Attenzione!" & vbCrLf & "Il tipo chiamata chiamata iniziale non può essere superiore a quello finale."))
				edCodtchiIni.Text = "0"
				edCodtchiFin.Text = "".PadLeft(4, CChar("9"))
				edCodtchiIni.Focus()
				Return False
			End If 
			
			' The closing-date range is checked only when its checkbox is ticked; otherwise any
			' values in those fields are ignored.
			If ckDatchiu.Checked Then
				If CLN__STD.NTSCDate(edDatchiuIni.Text) > CLN__STD.NTSCDate(edDatchiuFin.Text) Then
					oApp.MsgBoxInfo(oApp.Tr(Me, 129811356324898336, "Attenzione!" & vbCrLf & "La data chiusura chiamata iniziale non può essere superiore a quella finale."))
					edDatchiuIni.Text = CLN__STD.IntSetDate("01/01/1900")
					edDatchiuFin.Text = CLN__STD.IntSetDate("31/12/2099")
					edDatchiuIni.Focus()
					Return False
				End If
			End If
			
			' The order range is checked only when ckApcommS is ticked; a failing pair is reset to
			' "0" and nine nines, 999999999.
			If ckApcommS.Checked Then
				If CLN__STD.NTSCInt(edCommecaIni.Text) > CLN__STD.NTSCInt(edCommecaFin.Text) Then
					oApp.MsgBoxInfo(oApp.Tr(Me, 129811356774134336, "Attenzione!" & vbCrLf & "La commessa iniziale non può essere superiore a quella finale."))
					edCommecaIni.Text = "0"
					edcommecafin.text = "".PadLeft(9, CChar("9"))
					edCommecaIni.Focus()
					Return False
				End If
			End If 
			
			Return True
		Catch EX As Exception
			Dim Desc As String = CLN__STD.GestError(EX, Me, "", oApp.InfoError, oApp.ErrorLogFile)
		End Try
	End Function
	
	''' <summary>
	''' Like CheckIntervalli, this yields False on a caught exception, because no Return is reached.
	''' </summary>
	Public Overridable Function CheckSelection _
		() _
		 As Boolean
		
		Dim Chiamateok As Boolean = False
		
		Try 
			
			' Runs before the checks so that the value typed in the focused editor is validated
			' and counted by the tests below.
			ValidaLastControl()
			
			' Each group needs at least one ticked box, since an empty group would match no calls;
			' focus goes to the group's first box.
			If Not ckStatusD.Checked And Not ckStatusA.Checked And Not ckStatusE.Checked And Not ckStatusH.Checked And Not ckStatusI.Checked And Not ckStatusO.Checked And Not ckStatusS.Checked And Not ckStatusQ.Checked And Not ckStatusR.Checked And Not ckStatusC.Checked And Not ckStatusZ.Checked And Not ckStatusB.Checked Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 129811359626626680, "Attenzione!" & vbCrLf & "Selezionare almeno uno status."))
				ckStatusD.Focus()
				Return False
			End If
			
			If Not ckPriorB.Checked And Not ckPriorN.Checked And Not ckPriorA.Checked Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 129811359652477282, "Attenzione!" & vbCrLf & "Selezionare almeno un tipo priorità."))
				ckPriorB.Focus()
				Return False
			End If
			
			If Not ckAssegnatoN.Checked And Not ckAssegnatoS.Checked Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 129811360145142684, "Attenzione!" & vbCrLf & "Selezionare almeno uno status di assegnazione."))
				ckAssegnatoN.Focus()
				Return False
			End If
			
			If Not ckRmaN.Checked And Not ckRmaS.Checked Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 129811361075764356, "Attenzione!" & vbCrLf & "Selezionare almeno uno status di reso merce autorizzato."))
				ckRmaN.Focus()
				Return False
			End If
			
			If Not ckArrmatN.Checked And Not ckArrmatS.Checked Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 129811361378559186, "Attenzione!" & vbCrLf & "Selezionare almeno uno status di arrivato materiale in c/lav."))
				ckArrmatN.Focus()
				Return False
			End If
			
			If Not ckRestmatN.Checked And Not ckRestmatS.Checked Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 129811361731043424, "Attenzione!" & vbCrLf & "Selezionare almeno uno status di restituito materiale in c/lav."))
				ckRestmatN.Focus()
				Return False
			End If
			
			If Not ckApcommN.Checked And Not ckApcommS.Checked Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 129811362186226918, "Attenzione!" & vbCrLf & "Selezionare almeno uno status di apertura commessa."))
				ckApcommN.Focus()
				Return False
			End If
			
			' An exclusion list whose four codes all convert to 0 is treated as empty.
			If ckEsclTchi.Checked And CLN__STD.NTSCInt(edEsclTchi1.Text) = 0 And CLN__STD.NTSCInt(edEsclTchi2.Text) = 0 And CLN__STD.NTSCInt(edEsclTchi3.Text) = 0 And CLN__STD.NTSCInt(edEsclTchi4.Text) = 0 Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 130112716075701585, "Attenzione!" & vbCrLf & "Indicare almeno un tipo chiamata da escludere se attivo il flag 'Escludi tipi chiamata'."))
				edEsclTchi1.Focus()
				Return False
			End If
			
			' The data check runs last, only after every local check has passed.
			Chiamateok = oCleGser.CheckSelezioneChiamate()
			If Not Chiamateok Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 129811382820102638, "Attenzione!" & vbCrLf & "Non esistono Chiamate da visualizzare con le caratteristiche richieste."))
				Return False
			End If
			
			Return True
		Catch EX As Exception
			Dim strError As String = CLN__STD.GestError(EX, Me, "", oApp.InfoError, oApp.ErrorLogFile)
		End Try
	End Function
	
	''' <summary>
	''' The focused control is captured first and refocused at the end, so focus returns to it after
	''' the lookup window closes.
	''' </summary>
	Public Overridable Sub Zoom _
		()
		
		Dim ActiveControl As Control
		Dim ZoomCliente As Control = Nothing
		Dim Patb As New CLE__PATB
		Dim strError As String
		
		Try 
			
			ActiveControl = NTSFindControlFocused(Me)
			If ActiveControl Is Nothing Then Exit Sub
			
			' The three branches differ only in the editor used and the strTipo passed to the
			' ZOOMORGANIG lookup; each one clears lContoCF.
			If edOpinc.Focused Then
				Call SetFastZoom(edOpinc.Text, Patb)
				NTSZOOM.strIn = edOpinc.Text
				Patb.lContoCF = 0
				Patb.strTipo = "I"
				NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, Patb)
				' The text is written back only when the lookup returned a different value;
				' ValidaLastControl then validates the edited field.
				If NTSZOOM.strIn <> edOpinc.Text Then edOpinc.Text = NTSZOOM.strIn
				ValidaLastControl()
			ElseIf edOpresp.Focused Then 
				Call SetFastZoom(edOpresp.Text, Patb)
				NTSZOOM.strIn = edOpresp.Text
				Patb.lContoCF = 0
				Patb.strTipo = "I"
				NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, Patb)
				If NTSZOOM.strIn <> edOpresp.Text Then edOpresp.Text = NTSZOOM.strIn
				ValidaLastControl()
			ElseIf edRespcl.Focused Then 
				Call SetFastZoom(edRespcl.Text, Patb)
				NTSZOOM.strIn = edRespcl.Text
				Patb.lContoCF = 0
				Patb.strTipo = "L"
				NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, Patb)
				If NTSZOOM.strIn <> edRespcl.Text Then edRespcl.Text = NTSZOOM.strIn
				ValidaLastControl()
			Else
				' Any other focused control falls back to the standard lookup.
				NTSCallStandardZoom()
			End If
			ActiveControl.Focus()
		Catch EX As Exception
			strError = CLN__STD.GestError(EX, Me, "", oApp.InfoError, oApp.ErrorLogFile)
		End Try
	End Sub
End Class
