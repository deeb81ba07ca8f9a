' Declares the public WithEvents menu fields of a partial form class that inherits FRM__CHIL. The
' fields fall into three groups by prefix: tlbLead, tlbChiamata and tlbAttprevc. Each group mixes
' NTSBarMenuItem entries with NTSBarSubItem or NTSBarButtonItem entries, and nothing here creates,
' arranges or wires them.
Imports System
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Runtime.InteropServices.Marshal

Imports SytaVan.CFN

Imports SytaVan.CLN__STD
Imports SytaVan.CLS__CPAK
Imports SytaVan.CLS__CPALL

Imports SytaVan.CLS__CONTROLLIERRORE

Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports DevExpress.XtraBars

#Region "Partial FRMCSGSER"
Partial Public Class FRMCSGSER
    Inherits FRM__CHIL

#Region " Codice generato dal Progettazione Windows Form "

    ''' <summary>
    ''' WithEvents ties any Handles clause in the class to whatever instance the field holds, so
    ''' assigning a new item moves those handlers and leaves the old item unhandled.
    ''' </summary>
    Public WithEvents tlbLeadNuovaChiamata As NTSBarMenuItem
    Public WithEvents tlbLeadNuovaAttprevc As NTSBarMenuItem
    Public WithEvents tlbLeadNuovaAttconsc As NTSBarMenuItem
    Public WithEvents tlbLeadNuovaOfferta As NTSBarMenuItem
    Public WithEvents tlbLeadOle As NTSBarMenuItem
    Public WithEvents tlbLeadGoogle As NTSBarMenuItem
    Public WithEvents tlbLeadDatiAssistenza As NTSBarMenuItem
    ''' <summary>
    ''' Typed NTSBarSubItem, unlike the menu items above it; the four button items after it repeat
    ''' its Visualizza naming.
    ''' </summary>
    Public WithEvents tlbLeadVisualizza As NTSBarSubItem
    Public WithEvents tlbLeadVisualizzaChiamate As NTSBarButtonItem
    Public WithEvents tlbLeadVisualizzaAttprevc As NTSBarButtonItem
    Public WithEvents tlbLeadVisualizzaAttconsc As NTSBarButtonItem
    Public WithEvents tlbLeadVisualizzaOfferte As NTSBarButtonItem

    ''' <summary>
    ''' This group adds Apri, selection and Cancella items to the Nuova entries that the tlbLead
    ''' group also has.
    ''' </summary>
    Public WithEvents tlbChiamata As NTSBarSubItem
    Public WithEvents tlbChiamataApriChiamata As NTSBarMenuItem
    Public WithEvents tlbChiamataApriAttprevc As NTSBarMenuItem
    Public WithEvents tlbChiamataNuovaChiamata As NTSBarMenuItem
    Public WithEvents tlbChiamataNuovaAttprevc As NTSBarMenuItem
    Public WithEvents tlbChiamataNuovaAttconsc As NTSBarMenuItem
    Public WithEvents tlbChiamataNuovaOfferta As NTSBarMenuItem
    Public WithEvents tlbChiamataOle As NTSBarMenuItem
    Public WithEvents tlbChiamataAssegna As NTSBarMenuItem
    Public WithEvents tlbChiamataChiudi As NTSBarMenuItem
    Public WithEvents tlbChiamataSellAll As NTSBarMenuItem
    Public WithEvents tlbChiamataDesAll As NTSBarMenuItem
    Public WithEvents tlbChiamataCancella As NTSBarMenuItem
    ''' <summary>
    ''' Mirrors the tlbLead Visualizza set, with tlbChiamataVisualizzaLead where tlbLead has
    ''' Chiamate.
    ''' </summary>
    Public WithEvents tlbChiamataVisualizza As NTSBarSubItem
    Public WithEvents tlbChiamataVisualizzaLead As NTSBarButtonItem
    Public WithEvents tlbChiamataVisualizzaAttprevc As NTSBarButtonItem
    Public WithEvents tlbChiamataVisualizzaAttconsc As NTSBarButtonItem
    Public WithEvents tlbChiamataVisualizzaOfferte As NTSBarButtonItem

    ''' <summary>
    ''' Smallest group, with three menu items and no Visualizza sub-item.
    ''' </summary>
    Public WithEvents tlbAttprevc As NTSBarSubItem
    Public WithEvents tlbAttprevcApriAttprevc As NTSBarMenuItem
    Public WithEvents tlbAttprevcNuovaAttprevc As NTSBarMenuItem
    Public WithEvents tlbAttprevcNuovaAttconsc As NTSBarMenuItem
#End Region

End Class
#End Region
