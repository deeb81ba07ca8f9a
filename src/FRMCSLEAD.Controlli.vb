' Declares the controls of a form derived from FRM__CHIL: toolbar buttons, a tab control with
' three pages, panels, string and numeric text boxes with labels, combo boxes, check boxes, and a
' grid with its view and columns. Every field is WithEvents, so any method of the class that names
' one in a Handles clause is attached to that control when the field is assigned and detached when
' the field is reassigned. The fields hold Nothing until a control is assigned, so they can be
' used only after the controls have been created.
Partial Public Class FRMCSLEAD
    Inherits FRM__CHIL

    ''' <summary>
    ''' The toolbar buttons are Public, so code outside the form can reach them, not just the form's
    ''' own handlers.
    ''' </summary>
    Public WithEvents tlbSalvaEsci As SytaVan.NTSBarButtonItem
    Public WithEvents tlbApri As SytaVan.NTSBarButtonItem
    Public WithEvents tlbEstensioni As SytaVan.NTSBarButtonItem
    Public WithEvents tlbOle As SytaVan.NTSBarButtonItem
    ''' <summary>
    ''' The tab control is declared next to three page fields, and each page is paired by number
    ''' with one panel field.
    ''' </summary>
    Public WithEvents tsLead As SytaVan.NTSTabControl
    Public WithEvents NtsTabPage1 As SytaVan.NTSTabPage
    Public WithEvents pnTab1Top As SytaVan.NTSPanel
    Public WithEvents NtsTabPage2 As SytaVan.NTSTabPage
    Public WithEvents pnTab2 As SytaVan.NTSPanel
    Public WithEvents NtsTabPage3 As SytaVan.NTSTabPage
    Public WithEvents pnTab3 As SytaVan.NTSPanel
    ''' <summary>
    ''' Free-text entries use NTSTextBoxStr, while the code fields further down use the separate
    ''' NTSTextBoxNum type. The control type, not the name, decides which kind of box a field holds.
    ''' </summary>
    Public WithEvents edSiglaric As SytaVan.NTSTextBoxStr
    Public WithEvents lbSiglaric As SytaVan.NTSLabel
    Public WithEvents edTelef As SytaVan.NTSTextBoxStr
    Public WithEvents lbTelef As SytaVan.NTSLabel
    Public WithEvents edFaxtlx As SytaVan.NTSTextBoxStr
    Public WithEvents lbFaxtlx As SytaVan.NTSLabel
    Public WithEvents edCell As SytaVan.NTSTextBoxStr
    Public WithEvents lbCell As SytaVan.NTSLabel
    Public WithEvents edEmail As SytaVan.NTSTextBoxStr
    Public WithEvents lbEmail As SytaVan.NTSLabel
    Public WithEvents lbUsaem As SytaVan.NTSLabel
    Public WithEvents cbUsaem As SytaVan.NTSComboBox
    Public WithEvents edContatt As SytaVan.NTSTextBoxStr
    Public WithEvents lbContatt As SytaVan.NTSLabel
    Public WithEvents lbPrivacy As SytaVan.NTSLabel
    Public WithEvents cbPrivacy As SytaVan.NTSComboBox
    Public WithEvents ckNonint As SytaVan.NTSCheckBox
    Public WithEvents ckContattato As SytaVan.NTSCheckBox
    Public WithEvents pnTab1Grid As SytaVan.NTSPanel
    Public WithEvents fmGrid As SytaVan.NTSGroupBox
    ''' <summary>
    ''' grOrga is the grid and grvOrga its view. The NTSGridColumn fields after them follow in
    ''' declaration order, and the codruaz, coddest and stato columns each appear twice, once with
    ''' the og_ prefix and once with the xx_ prefix.
    ''' </summary>
    Public WithEvents grOrga As SytaVan.NTSGrid
    Public WithEvents grvOrga As SytaVan.NTSGridView
    Public WithEvents og_progr As SytaVan.NTSGridColumn
    Public WithEvents og_titolo As SytaVan.NTSGridColumn
    Public WithEvents og_descont As SytaVan.NTSGridColumn
    Public WithEvents og_descont2 As SytaVan.NTSGridColumn
    Public WithEvents og_telef As SytaVan.NTSGridColumn
    Public WithEvents og_cell As SytaVan.NTSGridColumn
    Public WithEvents og_fax As SytaVan.NTSGridColumn
    Public WithEvents og_email As SytaVan.NTSGridColumn
    Public WithEvents og_codruaz As SytaVan.NTSGridColumn
    Public WithEvents xx_codruaz As SytaVan.NTSGridColumn
    Public WithEvents og_mansioni As SytaVan.NTSGridColumn
    Public WithEvents og_sede As SytaVan.NTSGridColumn
    Public WithEvents og_divis As SytaVan.NTSGridColumn
    Public WithEvents og_rep As SytaVan.NTSGridColumn
    Public WithEvents og_coddest As SytaVan.NTSGridColumn
    Public WithEvents xx_coddest As SytaVan.NTSGridColumn
    Public WithEvents og_indir As SytaVan.NTSGridColumn
    Public WithEvents og_cap As SytaVan.NTSGridColumn
    Public WithEvents og_citta As SytaVan.NTSGridColumn
    Public WithEvents og_prov As SytaVan.NTSGridColumn
    Public WithEvents og_stato As SytaVan.NTSGridColumn
    Public WithEvents xx_stato As SytaVan.NTSGridColumn
    Public WithEvents og_datnasc As SytaVan.NTSGridColumn
    Public WithEvents xx_sesso As SytaVan.NTSGridColumn
    Public WithEvents og_dtiniz As SytaVan.NTSGridColumn
    Public WithEvents og_dtfine As SytaVan.NTSGridColumn
    Public WithEvents og_codcont As SytaVan.NTSGridColumn
    Public WithEvents og_usaem As SytaVan.NTSGridColumn
    Public WithEvents lbStatus As SytaVan.NTSLabel
    Public WithEvents cbStatus As SytaVan.NTSComboBox
    Public WithEvents lbConto As SytaVan.NTSLabel
    Public WithEvents lbDesconto As SytaVan.NTSLabel
    ''' <summary>
    ''' From here on, each NTSTextBoxNum field is declared with two NTSLabel fields: one named after
    ''' the box and one whose name adds Des.
    ''' </summary>
    Public WithEvents edConto As SytaVan.NTSTextBoxNum
    Public WithEvents lbCoddest As SytaVan.NTSLabel
    Public WithEvents lbDescoddest As SytaVan.NTSLabel
    Public WithEvents edCoddest As SytaVan.NTSTextBoxNum
    Public WithEvents lbZona As SytaVan.NTSLabel
    Public WithEvents lbDeszona As SytaVan.NTSLabel
    Public WithEvents edZona As SytaVan.NTSTextBoxNum
    Public WithEvents lbCateg As SytaVan.NTSLabel
    Public WithEvents lbDescateg As SytaVan.NTSLabel
    Public WithEvents edCateg As SytaVan.NTSTextBoxNum
    Public WithEvents lbAgente As SytaVan.NTSLabel
    Public WithEvents lbDesagente As SytaVan.NTSLabel
    Public WithEvents edAgente As SytaVan.NTSTextBoxNum
    Public WithEvents lbAgente2 As SytaVan.NTSLabel
End Class
