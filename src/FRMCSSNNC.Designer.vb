Partial Class FRMCSSNNC
    Inherits FRM__CHIL

#Region " Codice generato da Progettazione Windows Form "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Public components As System.ComponentModel.IContainer

    Public WithEvents pnControlli As SytaVan.NTSPanel
    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents cmdAzzera As NTSButton
    Public WithEvents fmOttimistico As SytaVan.NTSGroupBox
    Public WithEvents ckOttimistico As SytaVan.NTSCheckBox
    Public WithEvents fmStatus As SytaVan.NTSGroupBox
    Public WithEvents ckStatusB As SytaVan.NTSCheckBox
    Public WithEvents ckStatusZ As SytaVan.NTSCheckBox
    Public WithEvents ckStatusC As SytaVan.NTSCheckBox
    Public WithEvents ckStatusR As SytaVan.NTSCheckBox
    Public WithEvents ckStatusQ As SytaVan.NTSCheckBox
    Public WithEvents ckStatusS As SytaVan.NTSCheckBox
    Public WithEvents ckStatusO As SytaVan.NTSCheckBox
    Public WithEvents ckStatusI As SytaVan.NTSCheckBox
    Public WithEvents ckStatusH As SytaVan.NTSCheckBox
    Public WithEvents ckStatusE As SytaVan.NTSCheckBox
    Public WithEvents ckStatusA As SytaVan.NTSCheckBox
    Public WithEvents ckStatusD As SytaVan.NTSCheckBox
    Public WithEvents fmPrior As SytaVan.NTSGroupBox
    Public WithEvents ckPriorA As SytaVan.NTSCheckBox
    Public WithEvents ckPriorN As SytaVan.NTSCheckBox
    Public WithEvents ckPriorB As SytaVan.NTSCheckBox
    Public WithEvents fmAssegnato As SytaVan.NTSGroupBox
    Public WithEvents ckAssegnatoS As SytaVan.NTSCheckBox
    Public WithEvents ckAssegnatoN As SytaVan.NTSCheckBox
    Public WithEvents fmRma As SytaVan.NTSGroupBox
    Public WithEvents ckRmaS As SytaVan.NTSCheckBox
    Public WithEvents ckRmaN As SytaVan.NTSCheckBox
    Public WithEvents fmArrmat As SytaVan.NTSGroupBox
    Public WithEvents ckArrmatS As SytaVan.NTSCheckBox
    Public WithEvents ckArrmatN As SytaVan.NTSCheckBox
    Public WithEvents fmRestmat As SytaVan.NTSGroupBox
    Public WithEvents ckRestmatS As SytaVan.NTSCheckBox
    Public WithEvents ckRestmatN As SytaVan.NTSCheckBox
    Public WithEvents lbCodlead As SytaVan.NTSLabel
    Public WithEvents lbDescodlead As SytaVan.NTSLabel
    Public WithEvents edCodlead As SytaVan.NTSTextBoxNum
    Public WithEvents lbDescodart As SytaVan.NTSLabel
    Public WithEvents lbCodart As SytaVan.NTSLabel
    Public WithEvents edCodart As SytaVan.NTSTextBoxStr
    Public WithEvents edOggetto As SytaVan.NTSMemoBox
    Public WithEvents lbOggetto As SytaVan.NTSLabel
    Public WithEvents lbOpinc As SytaVan.NTSLabel
    Public WithEvents lbDesopinc As SytaVan.NTSLabel
    Public WithEvents edOpinc As SytaVan.NTSTextBoxNum
    Public WithEvents lbRespcl As SytaVan.NTSLabel

    Public oCleGser As CLECSGSER

    '---------------------------------------------------------------------------------------------------
    Public oCallParams As CLE__CLDP
    Public bOnLoading As Boolean = False

#End Region

End Class
