' Declares the controls and public state of a child form derived from FRM__CHIL: panels, labels,
' numeric and string text boxes, and a DevExpress-style bar manager with toolbar buttons. The
' public Integer and Boolean fields hold values that other code can set and read, and the
' component container is released when the form is disposed.
Option Explicit On

Imports SytaVan.CLN__STD
Imports SytaVan.CLN_STRINGS
Partial Public Class FRMCSORGA
    Inherits FRM__CHIL

    ''' <summary>
    ''' Container for designer-created components; Dispose releases it only on the explicit
    ''' disposing path and only when it has been created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses in other parts of this partial class attach to these
    ''' controls' events, and Public makes each control reachable from outside the form.
    ''' </summary>
    Public WithEvents pnTop As SytaVan.NTSPanel
    Public WithEvents lbDescodlead As SytaVan.NTSLabel
    Public WithEvents lbProgr As SytaVan.NTSLabel
    Public WithEvents edProgr As SytaVan.NTSTextBoxNum
    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbSalvaNuovo As SytaVan.NTSBarButtonItem
    Public WithEvents tlbSalva As SytaVan.NTSBarButtonItem
    Public WithEvents tlbRipristina As SytaVan.NTSBarButtonItem
    Public WithEvents tlbCancella As SytaVan.NTSBarButtonItem
    Public WithEvents tlbZoom As SytaVan.NTSBarButtonItem
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    ''' <summary>
    ''' The four BarDockControl fields are the docking areas along each edge of the form where the
    ''' bar manager places its bars.
    ''' </summary>
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbImpostaStampante As SytaVan.NTSBarButtonItem
    Public WithEvents edCoddest As SytaVan.NTSTextBoxNum
    Public WithEvents lbDescoddest As SytaVan.NTSLabel
    Public WithEvents lbCoddest As SytaVan.NTSLabel
    Public WithEvents edConto As SytaVan.NTSTextBoxNum
    Public WithEvents lbDesconto As SytaVan.NTSLabel
    Public WithEvents lbConto As SytaVan.NTSLabel
    Public WithEvents pnRight As SytaVan.NTSPanel
    Public WithEvents pnLeft As SytaVan.NTSPanel
    Public WithEvents pnBottom As SytaVan.NTSPanel
    Public WithEvents edRep As SytaVan.NTSTextBoxStr
    Public WithEvents lbRep As SytaVan.NTSLabel
    Public WithEvents edDivis As SytaVan.NTSTextBoxStr
    Public WithEvents lbDivis As SytaVan.NTSLabel
    Public WithEvents edSede As SytaVan.NTSTextBoxStr
    Public WithEvents lbSede As SytaVan.NTSLabel
    Public WithEvents lbDescodruaz As SytaVan.NTSLabel
    Public WithEvents edCodruaz As SytaVan.NTSTextBoxStr
    Public WithEvents lbCodruaz As SytaVan.NTSLabel
    Public WithEvents edTelef As SytaVan.NTSTextBoxStr
    Public WithEvents lbTelef As SytaVan.NTSLabel
    Public WithEvents lbDescodcont As SytaVan.NTSLabel
    Public WithEvents lbCodcont As SytaVan.NTSLabel

    ''' <summary>
    ''' These object references start as Nothing, so code must assign them before using them.
    ''' </summary>
    Public oCleGser As CLECSGSER
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' The flags start as False and the Integer fields start at zero until other code assigns them.
    ''' </summary>
    Public bOrgaCancellato As Boolean = False
    Public bOrgaNew As Boolean = False
    Public lConto As Integer = 0
    Public lOrgaCodlead As Integer = 0
    Public lOrgaConto As Integer = 0
    Public lOrgaCoddest As Integer = 0
    Public lOrgaProgr As Integer = 0

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from finalization, so managed components are
        ' left alone; the Nothing check skips the call when no container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on every path, so the form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
