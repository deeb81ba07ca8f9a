' Declares the fields and lifetime plumbing of a child form that inherits FRM__CHIL: panels,
' buttons, a two-page tab control, labels, check boxes, group boxes and typed text boxes for
' numbers, strings and dates. It also holds a CLECSGSER reference, a CLE__CLDP reference and a
' loading flag. Dispose releases the components container before handing off to the base form. The
' constructor only runs the base constructor.
Imports SytaVan.CLN__STD
Imports SytaVan.CLE_CONS
Imports NS = SytaVan.CLNS__STD

Partial Public Class FRMCSSATC
    Inherits FRM__CHIL

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips the Nothing check when disposing is False, so managed components are
        ' released only on an explicit Dispose, never from the finalizer path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs after the optional release in both branches, so base cleanup happens whatever the
        ' state of components.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Public components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind handlers with Handles clauses, and assigning a new control to
    ''' the field moves those handlers to it.
    ''' </summary>
    Public WithEvents pnControlli As SytaVan.NTSPanel
    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents cmdAzzera As SytaVan.NTSButton
    Public WithEvents fmOttimistico As SytaVan.NTSGroupBox
    Public WithEvents ckOttimistico As SytaVan.NTSCheckBox
    Public WithEvents tsSatc As SytaVan.NTSTabControl
    Public WithEvents NtsTabPage1 As SytaVan.NTSTabPage
    Public WithEvents pnTab1 As SytaVan.NTSPanel
    Public WithEvents NtsTabPage2 As SytaVan.NTSTabPage
    Public WithEvents pnTab2 As SytaVan.NTSPanel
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
    Public WithEvents lbDesopinc As SytaVan.NTSLabel
    Public WithEvents edOpinc As SytaVan.NTSTextBoxNum
    Public WithEvents fmSalcon As SytaVan.NTSGroupBox
    Public WithEvents ckSalconC As SytaVan.NTSCheckBox
    Public WithEvents ckSalconS As SytaVan.NTSCheckBox
    ''' <summary>
    ''' The check box and the two date boxes below, with their labels, sit together in this group
    ''' box.
    ''' </summary>
    Public WithEvents fmDataesec As SytaVan.NTSGroupBox
    Public WithEvents lbDataesecIni As SytaVan.NTSLabel
    Public WithEvents ckDataesec As SytaVan.NTSCheckBox
    Public WithEvents edDataesecIni As SytaVan.NTSTextBoxData
    Public WithEvents edDataesecFin As SytaVan.NTSTextBoxData
    Public WithEvents lbDataesecFin As SytaVan.NTSLabel
    Public WithEvents lbZona As SytaVan.NTSLabel
    Public WithEvents lbDeszona As SytaVan.NTSLabel
    Public WithEvents edZona As SytaVan.NTSTextBoxNum
    Public WithEvents lbCitta As SytaVan.NTSLabel
    Public WithEvents edCitta As SytaVan.NTSTextBoxStr
    Public WithEvents lbProv As SytaVan.NTSLabel
    Public WithEvents edProv As SytaVan.NTSTextBoxStr
    Public WithEvents lbCodprob As SytaVan.NTSLabel
    Public WithEvents lbDescodprob As SytaVan.NTSLabel

    '************************************************************************************************
    'MEMBER
    '************************************************************************************************
    Public oCleGser As CLECSGSER
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Starts False, and nothing in this file changes it.
    ''' </summary>
    Public bOnLoading As Boolean = False
    '************************************************************************************************

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' Only the base constructor runs here, so every control field stays Nothing until it is
        ' assigned.
        MyBase.New()
    End Sub

End Class
