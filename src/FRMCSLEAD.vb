' Partial form class derived from FRM__CHIL that holds the window's public state (flags, a lead
' code, datasets and a binding source) and its toolbar fields, and releases its component
' container on disposal.
Partial Public Class FRMCSLEAD
    Inherits SytaVan.FRM__CHIL

    'AREA DICHIARAIZONI CAMPI PRIVATI DELLA FINESTRA

    Public oCleGser As CLECSGSER
    Public oCallParams As CLE__CLDP
    Public bNew As Boolean = False
    Public bDisattivaMessaggioPrivacy As Boolean = False
    Public bInUscita As Boolean = False
    Public bEntratoInAnaext As Boolean = False
    Public bOnLoading As Boolean = False
    Public bLeadCancellato As Boolean = False

    ''' <summary>
    ''' Starts at 0 and stays 0 until code assigns a lead code.
    ''' </summary>
    Public lCodlead As Integer = 0
    Public strOpnomeIncDefault As String = ""

    Public dsAnaext As System.Data.DataSet
    'Qui defininsco il dataset del Grid
    Public dsOrga As System.Data.DataSet

    ''' <summary>
    ''' Created along with the form, unlike the two datasets above, which stay Nothing until
    ''' assigned.
    ''' </summary>
    Public dcOrga As New System.Windows.Forms.BindingSource

    Private components As System.ComponentModel.IContainer

    Public Sub New()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose, and the null check covers a form
        ' whose container was never created.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' The base dispose runs in both cases, after the container.
        MyBase.Dispose(disposing)
    End Sub

    'AREA DICHIARAZIONE VARIABILI MAPPATE SU CONTROLLI DEL FORM
    Public WithEvents NtsBarManager1 As NTSBarManager
    ''' <summary>
    ''' WithEvents lets Handles clauses attach toolbar handlers.
    ''' </summary>
    Public WithEvents tlbMain As NTSBar
    Public WithEvents tlbNuovo As NTSBarButtonItem
    Public WithEvents tlbSalva As NTSBarButtonItem
    Public WithEvents tlbRipristina As NTSBarButtonItem
    Public WithEvents tlbCancella As NTSBarButtonItem
    Public WithEvents tlbZoom As NTSBarButtonItem
    Public WithEvents tlbImpostaStampante As NTSBarButtonItem
    Public WithEvents tlbGuida As NTSBarButtonItem
    Public WithEvents tlbEsci As NTSBarButtonItem
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl

End Class 'FRMCSLEAD
