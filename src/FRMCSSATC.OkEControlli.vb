' Filter dialog whose OK button checks the entered ranges and selections, copies every filter into
' fields of oCleGser, and closes with bSatcAnnullato set to False; Annulla closes with it set to
' True. The article and problem code boxes are validated against the ARTICO and TABPROB tables as
' they lose focus, and a valid code's description is shown beside the box. cmdAzzera restores the
' default filters, and Zoom opens a lookup for edOpinc or falls back to the standard zoom for
' other fields.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRMCSSATC
	Inherits FRM__CHIL

#Region "Dichiarazioni"
#End Region

#Region "Codice non modificabile manualmente"
#Region "Controls Declarations"
	Public WithEvents edCodprob As SytaVan.NTSTextBoxNum
	Public WithEvents lbDescodart As SytaVan.NTSLabel
	Public WithEvents edCodart As SytaVan.NTSTextBoxStr
	Public WithEvents ckStatusD As SytaVan.NTSCheckBox
	Public WithEvents ckStatusA As SytaVan.NTSCheckBox
	Public WithEvents ckStatusE As SytaVan.NTSCheckBox
	Public WithEvents ckStatusH As SytaVan.NTSCheckBox
	Public WithEvents ckStatusB As SytaVan.NTSCheckBox
	Public WithEvents ckStatusR As SytaVan.NTSCheckBox
	Public WithEvents ckStatusZ As SytaVan.NTSCheckBox
	Public WithEvents ckStatusC As SytaVan.NTSCheckBox
	Public WithEvents ckStatusI As SytaVan.NTSCheckBox
	Public WithEvents ckStatusO As SytaVan.NTSCheckBox
	Public WithEvents ckStatusS As SytaVan.NTSCheckBox
	Public WithEvents ckStatusQ As SytaVan.NTSCheckBox
	Public WithEvents edCodattp As SytaVan.NTSTextBoxNum
	Public WithEvents ckFatturatoN As SytaVan.NTSCheckBox
	Public WithEvents ckFatturatoS As SytaVan.NTSCheckBox
#End Region
#End Region


	''' <summary>
	''' The article code is uppercased before lookup. An empty code only clears the description.
	''' Otherwise ValCodiceDb checks the code in ARTICO and, on success, returns the description
	''' through strErrore. On failure during normal editing, a message is shown and the previous
	''' value is restored from OldEditValue. While bOnLoading is set, the box is cleared silently
	''' instead.
	''' </summary>
	Public Overridable Sub edCodart_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodart.Validated
		Dim strErrore As String = ""
		Try
			edCodart.Text = edCodart.Text.ToUpper
			If edCodart.Text = "" Then
				lbDescodart.Text = ""
			Else
				If Not oMenu.ValCodiceDb(edCodart.Text, DittaCorrente, "ARTICO", "S", strErrore, Nothing, "", "", "") Then
					If Not bOnLoading Then
						oApp.MsgBoxInfo(oApp.Tr(Me, 129812138446439569, "Attenzione!" & vbCrLf & "Articolo inesistente."))
						edCodart.Text = edCodart.OldEditValue.ToString
					Else
						edCodart.Text = ""
					End If
				Else
					lbDescodart.Text = strErrore
				End If
			End If
		Catch ex As Exception
			Dim strError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Same pattern as edCodart_Validated, but the code is numeric. A value that NTSCInt converts
	''' to 0 counts as empty. An unknown code is reset to "0" while loading, and reverted to its old
	''' value otherwise.
	''' </summary>
	Public Overridable Sub edCodprob_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles edCodprob.Validated
		Dim strErrore As String = ""
		Try
			If CLN__STD.NTSCInt(edCodprob.Text) = 0 Then
				lbDescodprob.Text = ""
			Else
				If Not oMenu.ValCodiceDb(edCodprob.Text, DittaCorrente, "TABPROB", "N", strErrore, Nothing, "", "", "") Then
					If Not bOnLoading Then
						oApp.MsgBoxInfo(oApp.Tr(Me, 129812139042370655, "Attenzione!" & vbCrLf & "Problema inesistente."))
						edCodprob.Text = edCodprob.OldEditValue.ToString
					Else
						edCodprob.Text = "0"
					End If
				Else
					lbDescodprob.Text = strErrore
				End If
			End If
		Catch ex As Exception
			Dim strError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' When checked, the date range is filled with the widest defaults, 01/01/1900 to 31/12/2099.
	''' When unchecked, both boxes are cleared and the boxes and their labels are disabled.
	''' </summary>
	Public Overridable Sub ckDataesec_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckDataesec.CheckedChanged
		Try
			If ckDataesec.Checked Then
				GctlSetVisEnab(lbDataesecIni, False)
				GctlSetVisEnab(lbDataesecFin, False)
				GctlSetVisEnab(edDataesecIni, False)
				GctlSetVisEnab(edDataesecFin, False)
				edDataesecIni.Text = CLN__STD.IntSetDate("01/01/1900")
				edDataesecFin.Text = CLN__STD.IntSetDate("31/12/2099")
				edDataesecIni.Focus()
			Else
				edDataesecIni.Text = ""
				edDataesecFin.Text = ""
				lbDataesecIni.Enabled = False
				lbDataesecFin.Enabled = False
				edDataesecIni.Enabled = False
				edDataesecFin.Enabled = False
			End If
		Catch ex As Exception
			Dim strError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' The order matters. Pending validation runs first and the date range is checked next; then
	''' every filter is written into oCleGser before CheckSelection runs, so
	''' oCleGser.CheckSelezioneAttconsc sees this form's values. If either check fails, the form
	''' stays open, bSatcAnnullato is left as it was, and the copied fields keep the new values.
	''' </summary>
	Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
		Try
			ValidaLastControl()
			edCodart.Text = edCodart.Text.ToUpper
			' A reversed date range stops here before any filter is copied.
			If Not CheckIntervalli() Then Exit Sub
			oCleGser.lSatcFiltroCodattp = CLN__STD.NTSCInt(edCodattp.Text)
			oCleGser.lSatcFiltroCodlead = CLN__STD.NTSCInt(edCodlead.Text)
			oCleGser.lSatcFiltroCodchia = CLN__STD.NTSCInt(edCodchia.Text)
			oCleGser.lSatcFiltroCommeca = CLN__STD.NTSCInt(edCommeca.Text)
			oCleGser.nSatcFiltroCodtaco = CLN__STD.NTSCInt(edCodtaco.Text)
			oCleGser.lSatcFiltroOpinc = CLN__STD.NTSCInt(edOpinc.Text)
			oCleGser.strSatcFiltroOggetto = edOggetto.Text
			oCleGser.bSatcFiltroDataesec = ckDataesec.Checked
			oCleGser.strSatcFiltroDataesecIni = edDataesecIni.Text
			oCleGser.strSatcFiltroDataesecFin = edDataesecFin.Text
			oCleGser.bSatcFiltroSalconC = ckSalconC.Checked
			oCleGser.bSatcFiltroSalconS = ckSalconS.Checked
			oCleGser.bSatcFiltroFatturatoS = ckFatturatoS.Checked
			oCleGser.bSatcFiltroFatturatoN = ckFatturatoN.Checked
			oCleGser.strSatcFiltroCitta = edCitta.Text
			oCleGser.strSatcFiltroProv = edProv.Text
			oCleGser.nSatcFiltroZona = CLN__STD.NTSCInt(edZona.Text)
			oCleGser.strSatcFiltroCodart = edCodart.Text
			oCleGser.lSatcFiltroCodprob = CLN__STD.NTSCInt(edCodprob.Text)
			oCleGser.bSatcFiltroStatusA = ckStatusA.Checked
			oCleGser.bSatcFiltroStatusS = ckStatusS.Checked
			oCleGser.bSatcFiltroStatusO = ckStatusO.Checked
			oCleGser.bSatcFiltroStatusC = ckStatusC.Checked
			oCleGser.bSatcFiltroStatusZ = ckStatusZ.Checked
			oCleGser.bSatcFiltroStatusD = ckStatusD.Checked
			oCleGser.bSatcFiltroStatusE = ckStatusE.Checked
			oCleGser.bSatcFiltroStatusH = ckStatusH.Checked
			oCleGser.bSatcFiltroStatusI = ckStatusI.Checked
			oCleGser.bSatcFiltroStatusQ = ckStatusQ.Checked
			oCleGser.bSatcFiltroStatusR = ckStatusR.Checked
			oCleGser.bSatcFiltroStatusB = ckStatusB.Checked
			oCleGser.bSatcOttimistico = ckOttimistico.Checked
			If Not CheckSelection() Then Exit Sub
			oCleGser.bSatcAnnullato = False
			Me.Close()
		Catch ex As Exception
			Dim strError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Marks the dialog as cancelled so the caller can tell the two ways of closing apart.
	''' </summary>
	Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
		Try
			oCleGser.bSatcAnnullato = True
			Me.Close()
		Catch ex As Exception
			Dim strError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Resets numeric filters to "0" and text filters to empty. It turns the date filter off and
	''' checks every status, fatturato and salcon box, so no value is excluded. It then returns to
	''' the first tab page and focuses edCodattp.
	''' </summary>
	Public Overridable Sub cmdAzzera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAzzera.Click
		Try
			edCodattp.Text = "0"
			edCodlead.Text = "0"
			edCodchia.Text = "0"
			edCommeca.Text = "0"
			edCodtaco.Text = "0"
			edOpinc.Text = "0"
			edOggetto.Text = ""
			ckDataesec.Checked = False
			ckSalconC.Checked = True
			ckSalconS.Checked = True
			ckFatturatoS.Checked = True
			ckFatturatoN.Checked = True
			edCitta.Text = ""
			edProv.Text = ""
			edZona.Text = "0"
			edCodart.Text = ""
			edCodprob.Text = "0"
			ckStatusD.Checked = True
			ckStatusA.Checked = True
			ckStatusE.Checked = True
			ckStatusH.Checked = True
			ckStatusI.Checked = True
			ckStatusO.Checked = True
			ckStatusS.Checked = True
			ckStatusQ.Checked = True
			ckStatusR.Checked = True
			ckStatusC.Checked = True
			ckStatusZ.Checked = True
			ckStatusB.Checked = True
			tsSatc.SelectedTabPageIndex = 0
			edCodattp.Focus()
		Catch ex As Exception
			Dim strError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

	''' <summary>
	''' Returns True when the date filter is off or the start date is not after the end date. For
	''' example, 10/05/2024 to 01/05/2024 fails: both dates are reset to the full default range and
	''' the end date box gets focus. If an exception is caught, the function returns False, since it
	''' was never assigned.
	''' </summary>
	Public Overridable Function CheckIntervalli() As Boolean
		Try
			If ckDataesec.Checked Then
				If CLN__STD.NTSCDate(edDataesecIni.Text) > CLN__STD.NTSCDate(edDataesecFin.Text) Then
					oApp.MsgBoxInfo(oApp.Tr(Me, 129811356324898336, "Attenzione!" & vbCrLf & "La data esecuzione iniziale non può essere superiore a quella finale."))
					edDataesecIni.Text = CLN__STD.IntSetDate("01/01/1900")
					edDataesecFin.Text = CLN__STD.IntSetDate("31/12/2099")
					edDataesecFin.Focus()
					CheckIntervalli = False
					Exit Function
				End If
			End If
			CheckIntervalli = True
		Catch ex As Exception
			Dim strError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Function

	''' <summary>
	''' Each pair or group of check boxes must have at least one box checked. A failure shows a
	''' message, focuses the group's first box and returns False. The last check asks oCleGser
	''' whether any executed activity matches the current filters. Like CheckIntervalli, it returns
	''' False after a caught exception.
	''' </summary>
	Public Overridable Function CheckSelection() As Boolean
		Dim bAttconsc As Boolean = False
		Try
			ValidaLastControl()
			' These uppercasings repeat what cmdOk_Click does, so the same values are used if this
			' function is called on its own.
			edProv.Text = edProv.Text.ToUpper
			edCodart.Text = edCodart.Text.ToUpper
			If Not ckSalconC.Checked And Not ckSalconS.Checked Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 129812146307669163, "Attenzione!" & vbCrLf & "Selezionare almeno uno status di evasione riga."))
				ckSalconC.Focus()
				CheckSelection = False
				Exit Function
			End If
			If Not ckFatturatoN.Checked And Not ckFatturatoS.Checked Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 129812237406691891, "Attenzione!" & vbCrLf & "Selezionare almeno uno status di fatturato."))
				ckFatturatoN.Focus()
				CheckSelection = False
				Exit Function
			End If
			If Not ckStatusD.Checked And Not ckStatusA.Checked And Not ckStatusE.Checked _
			   And Not ckStatusH.Checked And Not ckStatusI.Checked And Not ckStatusO.Checked And Not ckStatusS.Checked _
			   And Not ckStatusQ.Checked And Not ckStatusR.Checked And Not ckStatusC.Checked And Not ckStatusZ.Checked _
			   And Not ckStatusB.Checked Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 129811359626626680, "Attenzione!" & vbCrLf & "Selezionare almeno uno status chiamata."))
				' Switches from the second tab page to the first before focusing ckStatusD.
				If tsSatc.SelectedTabPageIndex = 1 Then tsSatc.SelectedTabPageIndex = 0
				ckStatusD.Focus()
				CheckSelection = False
				Exit Function
			End If
			bAttconsc = oCleGser.CheckSelezioneAttconsc()
			If Not bAttconsc Then
				oApp.MsgBoxInfo(oApp.Tr(Me, 129811382820102638, "Attenzione!" & vbCrLf & "Non esistono Attività eseguite da visualizzare con le caratteristiche richieste."))
				CheckSelection = False
				Exit Function
			End If
			CheckSelection = True
		Catch ex As Exception
			Dim strError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Function

	''' <summary>
	''' Remembers the focused control, returns without action if none has focus, and gives focus
	''' back to it after the lookup.
	''' </summary>
	Public Overridable Sub Zoom()
		Dim ctlWithFocus As Control
		Dim ctlWithZoom As Control = Nothing
		Dim oPars As New CLE__PATB
		Try
			ctlWithFocus = NTSFindControlFocused(Me)
			If ctlWithFocus Is Nothing Then Exit Sub
			' Only edOpinc has a custom lookup here. Every other field uses NTSCallStandardZoom.
			If edOpinc.Focused Then
				SetFastZoom(edOpinc.Text, oPars)
				NTSZOOM.strIn = edOpinc.Text
				oPars.lContoCF = 0
				oPars.strTipo = "I"
				NTSZOOM.ZoomStrIn("ZOOMORGANIG", DittaCorrente, oPars)
				' The box is written back only when the lookup changed the value.
				' ValidaLastControl then validates the new value at once.
				If NTSZOOM.strIn <> edOpinc.Text Then edOpinc.Text = NTSZOOM.strIn
				ValidaLastControl()
			Else
				NTSCallStandardZoom()
			End If
			ctlWithFocus.Focus()
		Catch ex As Exception
			Dim strError As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
		End Try
	End Sub

End Class
