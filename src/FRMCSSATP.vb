' Declares the controls and shared fields of a child form built on FRM__CHIL. It has a control
' panel and a button panel with OK, cancel and reset buttons. A two-page tab control holds
' numeric, text and date boxes with their labels, plus group boxes of check boxes and a combo box.
' Every control is declared WithEvents, so event handlers can bind to it with Handles clauses. The
' class also holds a CLECSGSER object, the incoming parameter object and a loading flag, and its
' Dispose releases the component container before the base form cleans up.
Partial Public Class FRMCSSATP
    Inherits SytaVan.FRM__CHIL

    'Richiesto da Progettazione Windows Form
    Public components As System.ComponentModel.IContainer
    Public WithEvents pnControlli As SytaVan.NTSPanel
    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents cmdAzzera As SytaVan.NTSButton
    ''' <summary>
    ''' The optimistic option is a single check box inside its own group box, separate from the tab
    ''' pages.
    ''' </summary>
    Public WithEvents fmOttimistico As SytaVan.NTSGroupBox
    Public WithEvents ckOttimistico As SytaVan.NTSCheckBox
    Public WithEvents tsSatp As SytaVan.NTSTabControl
    Public WithEvents NtsTabPage1 As SytaVan.NTSTabPage
    Public WithEvents pnTab1 As SytaVan.NTSPanel
    Public WithEvents NtsTabPage2 As SytaVan.NTSTabPage
    Public WithEvents pnTab2 As SytaVan.NTSPanel
    ''' <summary>
    ''' Each numeric code box sits between two labels: a caption label before it and a description
    ''' label after it.
    ''' </summary>
    Public WithEvents lbCodchia As SytaVan.NTSLabel
    Public WithEvents lbDescodchia As SytaVan.NTSLabel
    Public WithEvents edCodchia As SytaVan.NTSTextBoxNum
    Public WithEvents lbCodlead As SytaVan.NTSLabel
    Public WithEvents lbDescodlead As SytaVan.NTSLabel
    Public WithEvents edCodlead As SytaVan.NTSTextBoxNum
    Public WithEvents lbCommeca As SytaVan.NTSLabel
    Public WithEvents lbDescommeca As SytaVan.NTSLabel
    Public WithEvents edCommeca As SytaVan.NTSTextBoxNum
    Public WithEvents lbCodtaco As SytaVan.NTSLabel
    Public WithEvents lbDescodtaco As SytaVan.NTSLabel
    Public WithEvents edCodtaco As SytaVan.NTSTextBoxNum
    Public WithEvents lbOggetto As SytaVan.NTSLabel
    Public WithEvents edOggetto As SytaVan.NTSTextBoxStr
    Public WithEvents fmOpinc As SytaVan.NTSGroupBox
    Public WithEvents ckOpinc As SytaVan.NTSCheckBox
    Public WithEvents lbDesopinc As SytaVan.NTSLabel
    Public WithEvents edOpinc As SytaVan.NTSTextBoxNum
    ''' <summary>
    ''' Two check boxes, suffixed C and S, let each of these two values be chosen on its own.
    ''' </summary>
    Public WithEvents fmFlevas As SytaVan.NTSGroupBox
    Public WithEvents ckFlevasC As SytaVan.NTSCheckBox
    Public WithEvents ckFlevasS As SytaVan.NTSCheckBox
    Public WithEvents fmSchedulate As SytaVan.NTSGroupBox
    ''' <summary>
    ''' The schedule group mixes S and N check boxes with a date range. Its start and end boxes are
    ''' NTSTextBoxData fields, and the ckDataprev check box sits beside them.
    ''' </summary>
    Public WithEvents lbDataprevIni As SytaVan.NTSLabel
    Public WithEvents ckDataprev As SytaVan.NTSCheckBox
    Public WithEvents ckSchedulateS As SytaVan.NTSCheckBox
    Public WithEvents ckSchedulateN As SytaVan.NTSCheckBox
    Public WithEvents edDataprevIni As SytaVan.NTSTextBoxData
    Public WithEvents edDataprevFin As SytaVan.NTSTextBoxData
    Public WithEvents lbDataprevFin As SytaVan.NTSLabel
    Public WithEvents lbZona As SytaVan.NTSLabel
    Public WithEvents lbDeszona As SytaVan.NTSLabel
    Public WithEvents edZona As SytaVan.NTSTextBoxNum
    Public WithEvents lbCitta As SytaVan.NTSLabel
    Public WithEvents edCitta As SytaVan.NTSTextBoxStr
    Public WithEvents lbProv As SytaVan.NTSLabel
    Public WithEvents edProv As SytaVan.NTSTextBoxStr
    Public WithEvents lbOpresp As SytaVan.NTSLabel
    Public WithEvents lbDesopresp As SytaVan.NTSLabel
    Public WithEvents edOpresp As SytaVan.NTSTextBoxNum
    Public WithEvents lbCodprob As SytaVan.NTSLabel
    Public WithEvents lbDescodprob As SytaVan.NTSLabel
    Public WithEvents edCodprob As SytaVan.NTSTextBoxNum
    Public WithEvents lbDescodart As SytaVan.NTSLabel
    Public WithEvents lbCodart As SytaVan.NTSLabel
    Public WithEvents edCodart As SytaVan.NTSTextBoxStr
    ''' <summary>
    ''' The status check boxes are split across two panels, pnStatus1 and pnStatus2, within one
    ''' group box. Each box is named by a single-letter suffix.
    ''' </summary>
    Public WithEvents fmStatus As SytaVan.NTSGroupBox
    Public WithEvents pnStatus1 As SytaVan.NTSPanel
    Public WithEvents ckStatusD As SytaVan.NTSCheckBox
    Public WithEvents ckStatusA As SytaVan.NTSCheckBox
    Public WithEvents ckStatusE As SytaVan.NTSCheckBox
    Public WithEvents ckStatusH As SytaVan.NTSCheckBox
    Public WithEvents NtsPanel1 As SytaVan.NTSPanel
    Public WithEvents pnStatus2 As SytaVan.NTSPanel
    Public WithEvents ckStatusB As SytaVan.NTSCheckBox
    Public WithEvents ckStatusR As SytaVan.NTSCheckBox
    Public WithEvents ckStatusZ As SytaVan.NTSCheckBox
    Public WithEvents ckStatusC As SytaVan.NTSCheckBox
    Public WithEvents ckStatusI As SytaVan.NTSCheckBox
    Public WithEvents ckStatusO As SytaVan.NTSCheckBox
    Public WithEvents ckStatusS As SytaVan.NTSCheckBox
    Public WithEvents ckStatusQ As SytaVan.NTSCheckBox
    Public WithEvents lbConfermata As SytaVan.NTSLabel
    Public WithEvents cbConfermata As SytaVan.NTSComboBox

    ''' <summary>
    ''' A public field, so any code that holds the form can read or replace this object.
    ''' </summary>
    Public oCleGser As CLECSGSER
    ''' <summary>
    ''' classe dei parametri in entrata
    ''' </summary>
    ''' <remarks></remarks>
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' variabile per determinare la diamica dello sviluppo del form (AZZERA, ESEGUI)
    ''' </summary>
    ''' <remarks></remarks>
    Public bOnLoading As Boolean = False

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' Only the base constructor runs here; no control is created or laid out in this method.
        MyBase.New()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, meaning Dispose was called
        ' rather than the finalizer. The Nothing check covers a container that was never assigned.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs whether or not the container existed, so the form's own resources
        ' are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
