' Declares, on the FRMCSGSER form derived from SytaVan.FRM__CHIL, the menu and toolbar item fields
' for three groups of commands, prefixed tlbAttprevc, tlbOfferta and tlbAttconsc, plus two text
' boxes. Every field is WithEvents, so a method marked Handles on one is bound or unbound whenever
' that field is assigned.
Partial Public Class FRMCSGSER
    Inherits SytaVan.FRM__CHIL

#Region " Components "

    ''' <summary>
    ''' Assigning a new item to any of these fields moves its Handles bindings from the old item to
    ''' the new one, and assigning Nothing removes them.
    ''' </summary>
    Public WithEvents tlbAttprevcNuovaOfferta As SytaVan.NTSBarMenuItem
    Public WithEvents tlbAttprevcEsegui As SytaVan.NTSBarMenuItem
    Public WithEvents tlbAttprevcOleLead As SytaVan.NTSBarMenuItem
    Public WithEvents tlbAttprevcOleChiamata As SytaVan.NTSBarMenuItem
    Public WithEvents tlbAttprevcAssegna As SytaVan.NTSBarMenuItem
    ''' <summary>
    ''' Sub items are typed NTSBarSubItem, unlike the NTSBarMenuItem and NTSBarButtonItem entries.
    ''' </summary>
    Public WithEvents tlbAttprevcVisualizza As SytaVan.NTSBarSubItem
    Public WithEvents tlbAttprevcVisualizzaLead As SytaVan.NTSBarButtonItem
    Public WithEvents tlbAttprevcVisualizzaChiamate As SytaVan.NTSBarButtonItem
    Public WithEvents tlbAttprevcVisualizzaAttconsc As SytaVan.NTSBarButtonItem
    Public WithEvents tlbAttprevcVisualizzaOfferte As SytaVan.NTSBarButtonItem
    Public WithEvents tlbOfferta As SytaVan.NTSBarSubItem
    Public WithEvents tlbOffertaApriOfferta As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOffertaNuovaOfferta As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOffertaNuovaAttprevc As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOffertaNuovaAttconsc As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOffertaVisualizza As SytaVan.NTSBarSubItem
    Public WithEvents tlbOffertaOle As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOffertaDocumento As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOffertaFlusso As SytaVan.NTSBarMenuItem
    Public WithEvents tlbOffertaVisualizzaLead As SytaVan.NTSBarButtonItem
    Public WithEvents tlbOffertaVisualizzaChiamate As SytaVan.NTSBarButtonItem
    Public WithEvents tlbOffertaVisualizzaAttprevc As SytaVan.NTSBarButtonItem
    Public WithEvents tlbOffertaVisualizzaAttconsc As SytaVan.NTSBarButtonItem
    Public WithEvents tlbAttconsc As SytaVan.NTSBarSubItem
    Public WithEvents tlbAttconscApriAttconsc As SytaVan.NTSBarMenuItem
    Public WithEvents tlbAttconscNuovaAttconsc As SytaVan.NTSBarMenuItem
    Public WithEvents tlbAttconscNuovaOfferta As SytaVan.NTSBarMenuItem
    ''' <summary>
    ''' This field alone does not follow the tlb prefix naming.
    ''' </summary>
    Public WithEvents NtsBarSubItem1 As SytaVan.NTSBarSubItem
    Public WithEvents tlbAttconscVisualizzaLead As SytaVan.NTSBarButtonItem
    Public WithEvents tlbAttconscVisualizzaChiamate As SytaVan.NTSBarButtonItem
    Public WithEvents tlbAttconscVisualizzaOfferte As SytaVan.NTSBarButtonItem
    Public WithEvents tlbAttconscOleLead As SytaVan.NTSBarMenuItem
    Public WithEvents tlbAttconscOleChiamate As SytaVan.NTSBarMenuItem
    ''' <summary>
    ''' These two text boxes are the only fields that are not menu or toolbar items.
    ''' </summary>
    Public WithEvents edCodchia As SytaVan.NTSTextBoxStr
    Public WithEvents edCodlead As SytaVan.NTSTextBoxStr
#End Region

End Class
