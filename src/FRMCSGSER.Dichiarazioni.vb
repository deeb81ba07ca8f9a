' Holds the state and control fields of the FRMCSGSER form, a child of FRM__CHIL. Public Boolean
' flags sit beside toolbar buttons with the same suffixes (NuovoLead, ApriLead, VisLead and so
' on). Six Int32 fields ending in _P back read-only properties of the same name without the
' suffix. Every control field is declared WithEvents, so Handles clauses in the class bind to
' whatever object the field holds at the time.
Imports SytaVan.CORE
Imports SytaVan.BSUT__CLSC
Imports SytaVan.BSUT__CLSR
Imports SytaVan.BSUT__FORM
Imports SytaVan.BSUT__STRU
Imports DevExpress.XtraBars
Partial Public Class FRMCSGSER
    Inherits FRM__CHIL

#Region "Declarations"

    ''' <summary>
    ''' Only calls the base constructor. The field initializers below run right after MyBase.New(),
    ''' so the flags are False, dcDati already exists and Moduli_P is 4096 before the rest of the
    ''' constructor runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub
    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, as on a finalizer call, managed components are left alone.
        ' MyBase.Dispose runs in every case, so the base class cleanup always happens.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' These are plain fields, and nothing here ties them to the matching toolbar buttons. Setting
    ''' one does not enable, disable or press a button.
    ''' </summary>
    Public bNuovoLead As Boolean = False
    Public bNuovaChiamata As Boolean = False
    Public bNuovaAttprevc As Boolean = False
    Public bNuovaAttconsc As Boolean = False
    Public bNuovaOfferta As Boolean = False
    Public bApriLead As Boolean = False
    Public bApriChiamata As Boolean = False
    Public bApriRiga As Boolean = False
    Public bVisLead As Boolean = False  'visualizzazione lead
    Public bVisChiamate As Boolean = False  'visualizzazione chiamate
    Public bVisChiamateAtt As Boolean = False     'visualizzazione chiamate attive (open = 1)
    Public bVisAttprevc As Boolean = False      'visualizzazione attività preventivo
    Public bVisAttconsc As Boolean = False      'visualizzazione attività consuntivo
    Public bVisOfferte As Boolean = False       'visualizzazione offerte
    Public bFiltri As Boolean = False           'visualizza filtri
    Public bLocalizza As Boolean = False        'localizza lead su indirizzo
    Public bDatiCliente As Boolean = False
    Public bLead As Boolean = False
    Public bChiamata As Boolean = False
    Public bAttprevc As Boolean = False
    Public bAttconsc As Boolean = False
    Public bOfferta As Boolean = False
    'variabile per aggiornamento dati leads dopo riordino grid per mail
    Public dcDati As New BindingSource
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so comparing or concatenating it before its
    ''' first assignment does not meet a null reference.
    ''' </summary>
    Public strLastMapsUsersShow As String = ""
    Public strMapsWhereLeads As String = ""
    Public bOnLoading As Boolean = False
    Public bInVisualizzaAttivita As Boolean = False
    ''' <summary>
    ''' This is the only module field with a nonzero default; the other five start at 0. Each
    ''' property exposes a public field, so other code can still write a value through the _P name.
    ''' </summary>
    Public Moduli_P As Int32 = 4096
    Public ReadOnly Property Moduli() As Int32
        Get
            Return Moduli_P
        End Get
    End Property
    Public ModuliExt_P As Int32 = 0
    Public ReadOnly Property ModuliExt() As Int32
        Get
            Return ModuliExt_P
        End Get
    End Property
    Public ModuliSup_P As Int32 = 0
    Public ReadOnly Property ModuliSup() As Int32
        Get
            Return ModuliSup_P
        End Get
    End Property
    Public ModuliSupExt_P As Int32 = 0
    Public ReadOnly Property ModuliSupExt() As Int32
        Get
            Return ModuliSupExt_P
        End Get
    End Property
    Public ModuliPtn_P As Int32 = 0
    Public ReadOnly Property ModuliPtn() As Int32
        Get
            Return ModuliPtn_P
        End Get
    End Property
    Public ModuliPtnExt_P As Int32 = 0
    Public ReadOnly Property ModuliPtnExt() As Int32
        Get
            Return ModuliPtnExt_P
        End Get
    End Property
#End Region


#Region "Bars Definition"
    ''' <summary>
    ''' Assigning a new object to a WithEvents field detaches its Handles methods from the old
    ''' object and attaches them to the new one.
    ''' </summary>
    Public WithEvents NtsBarManager1 As SytaVan.NTSBarManager
    Public WithEvents tlbMain As SytaVan.NTSBar
    Public WithEvents tlbImpostaStampante As SytaVan.NTSBarButtonItem
    Public WithEvents tlbStampaWordRaggr As SytaVan.NTSBarMenuItem
    Public WithEvents tlbGuida As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEsci As SytaVan.NTSBarButtonItem
    ''' <summary>
    ''' DevExpress dock areas where the bar manager docks bars along each edge of the form.
    ''' </summary>
    Public WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Public WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents tlbNuovoLead As SytaVan.NTSBarButtonItem
    Public WithEvents tlbNuovaChiamata As SytaVan.NTSBarButtonItem
    Public WithEvents tlbNuovaAttprevc As SytaVan.NTSBarButtonItem
    Public WithEvents tlbNuovaAttconsc As SytaVan.NTSBarButtonItem
    Public WithEvents tlbNuovaOfferta As SytaVan.NTSBarButtonItem
    '
    Public WithEvents tlbApriLead As SytaVan.NTSBarButtonItem
    Public WithEvents tlbApriChiamata As SytaVan.NTSBarButtonItem
    Public WithEvents tlbApriRiga As SytaVan.NTSBarButtonItem
    '
    Public WithEvents tlbVisLead As SytaVan.NTSBarButtonItem
    Public WithEvents tlbVisChiamate As SytaVan.NTSBarButtonItem
    Public WithEvents tlbVisChiamateAtt As SytaVan.NTSBarButtonItem
    Public WithEvents tlbVisAttprevc As SytaVan.NTSBarButtonItem
    Public WithEvents tlbVisAttconsc As SytaVan.NTSBarButtonItem
    Public WithEvents tlbVisOfferte As SytaVan.NTSBarButtonItem
    '
    Public WithEvents tlbFiltri As SytaVan.NTSBarButtonItem
    Public WithEvents tlbLocalizza As SytaVan.NTSBarButtonItem
    '
    Public WithEvents pnControlli As NTSPanel
    Public WithEvents edLead As NTSMemoBox
    Public WithEvents lbLead As NTSLabel
    Public WithEvents cmdAzzeraFiltroLead As SytaVan.NTSButton
    Public WithEvents cmdAzzeraFiltroChiamata As SytaVan.NTSButton
    Public WithEvents lbChiamata As SytaVan.NTSLabel
    Public WithEvents edChiamata As SytaVan.NTSMemoBox
    Public WithEvents lbOrganig As SytaVan.NTSLabel
    Public WithEvents edOrganig As SytaVan.NTSMemoBox
    Public WithEvents lbDescr As SytaVan.NTSLabel
    Public WithEvents pnTop As SytaVan.NTSPanel
    Public WithEvents pnGrid As SytaVan.NTSPanel
    ''' <summary>
    ''' The grid shows its data through the grvLead view. The le_ fields are the view's columns,
    ''' declared here so code can refer to them by name.
    ''' </summary>
    Public WithEvents grLead As SytaVan.NTSGrid
    Public WithEvents grvLead As SytaVan.NTSGridView
    Public WithEvents le_codlead As SytaVan.NTSGridColumn
    Public WithEvents le_descr1 As SytaVan.NTSGridColumn
    Public WithEvents le_descr2 As SytaVan.NTSGridColumn
    Public WithEvents le_siglaric As SytaVan.NTSGridColumn
    Public WithEvents le_indir As SytaVan.NTSGridColumn
    Public WithEvents le_cap As SytaVan.NTSGridColumn
    Public WithEvents le_citta As SytaVan.NTSGridColumn
    Public WithEvents le_prov As SytaVan.NTSGridColumn

#End Region

End Class
