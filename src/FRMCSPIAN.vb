' Declares the controls and public state of a child form derived from SytaVan.FRM__CHIL: an
' OK/Cancel button panel, a confirmation check box, date and time fields, a duration, notes, and
' nine numeric edOpinc editors, each with a zoom button and a description label, plus a support
' group box. Public fields hold a CLECSGSER object, a CLE__CLDP object, a Boolean flag and an
' integer code. Dispose releases the component container before the base form cleans up.
Partial Public Class FRMCSPIAN
    Inherits SytaVan.FRM__CHIL

    'Richiesto da Progettazione Windows Form
    Public components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is public and declared WithEvents, so Handles clauses can bind its events and
    ''' code outside the form can reach it directly.
    ''' </summary>
    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents pbControlli As SytaVan.NTSPanel
    Public WithEvents ckConfermato As SytaVan.NTSCheckBox
    Public WithEvents edOraprev As SytaVan.NTSTextBoxNum
    Public WithEvents lbDataprev As SytaVan.NTSLabel
    Public WithEvents edDataprev As SytaVan.NTSTextBoxData
    Public WithEvents lbAp_oraprev As SytaVan.NTSLabel
    Public WithEvents cmdZoomOpinc As SytaVan.NTSButton
    Public WithEvents lbOpinc As SytaVan.NTSLabel
    Public WithEvents lbDesopinc As SytaVan.NTSLabel
    Public WithEvents edOpinc As SytaVan.NTSTextBoxNum
    Public WithEvents edNote As SytaVan.NTSMemoBox
    Public WithEvents lbNote As SytaVan.NTSLabel
    Public WithEvents edDurata As SytaVan.NTSTextBoxNum
    Public WithEvents NtsLabel1 As SytaVan.NTSLabel
    ''' <summary>
    ''' Editors 1 to 8 repeat the triple of edOpinc, cmdZoomOpinc and lbDesopinc above: a numeric
    ''' text box, its zoom button and its description label.
    ''' </summary>
    Public WithEvents cmdZoomOpinc4 As SytaVan.NTSButton
    Public WithEvents lbDesopinc4 As SytaVan.NTSLabel
    Public WithEvents edOpinc4 As SytaVan.NTSTextBoxNum
    Public WithEvents cmdZoomOpinc3 As SytaVan.NTSButton
    Public WithEvents lbDesopinc3 As SytaVan.NTSLabel
    Public WithEvents edOpinc3 As SytaVan.NTSTextBoxNum
    Public WithEvents cmdZoomOpinc2 As SytaVan.NTSButton
    Public WithEvents lbDesopinc2 As SytaVan.NTSLabel
    Public WithEvents edOpinc2 As SytaVan.NTSTextBoxNum
    Public WithEvents cmdZoomOpinc1 As SytaVan.NTSButton
    Public WithEvents lbDesopinc1 As SytaVan.NTSLabel
    Public WithEvents edOpinc1 As SytaVan.NTSTextBoxNum
    Public WithEvents cmdZoomOpinc8 As SytaVan.NTSButton
    Public WithEvents lbDesopinc8 As SytaVan.NTSLabel
    Public WithEvents edOpinc8 As SytaVan.NTSTextBoxNum
    Public WithEvents cmdZoomOpinc7 As SytaVan.NTSButton
    Public WithEvents lbDesopinc7 As SytaVan.NTSLabel
    Public WithEvents edOpinc7 As SytaVan.NTSTextBoxNum
    Public WithEvents cmdZoomOpinc6 As SytaVan.NTSButton
    Public WithEvents lbDesopinc6 As SytaVan.NTSLabel
    Public WithEvents edOpinc6 As SytaVan.NTSTextBoxNum
    Public WithEvents cmdZoomOpinc5 As SytaVan.NTSButton
    Public WithEvents lbDesopinc5 As SytaVan.NTSLabel
    Public WithEvents edOpinc5 As SytaVan.NTSTextBoxNum
    Public WithEvents fmSupporto As SytaVan.NTSGroupBox
    Public WithEvents lbAttsupp As SytaVan.NTSLabel

#Region " Dichiarazione variabili "
    Public oCleGser As CLECSGSER
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Starts False, so a reader sees False until something assigns it.
    ''' </summary>
    Public bOk As Boolean = False
    ''' <summary>
    ''' Starts at 0 and is a plain public field, so callers set or read it with no property logic in
    ''' between.
    ''' </summary>
    Public nCodattp As Integer = 0
#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose (disposing True), not from a
        ' finalizer, and a Nothing container is skipped without error.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs in every case, after the container, so the inherited cleanup
        ' happens even when components is Nothing or disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
