Imports SytaVan.CLN__STD
Imports SytaVan.CLN_CHIAMTELEFONICHE
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Controls

Partial Public Class FRMCSGSER
    Inherits SytaVan.FRM__CHIL
#Region " Codice generato dalla Progettazione Windows Form "


    Private Sub InitializeComponentPart8()
        '
        'le_desagente
        '
        Me.le_desagente.AppearanceCell.Options.UseBackColor = True
        Me.le_desagente.AppearanceCell.Options.UseTextOptions = True
        Me.le_desagente.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_desagente.Caption = "Descr. agente"
        Me.le_desagente.Enabled = True
        Me.le_desagente.FieldName = "le_desagente"
        Me.le_desagente.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_desagente.Name = "le_desagente"
        Me.le_desagente.NTSRepositoryComboBox = Nothing
        Me.le_desagente.NTSRepositoryItemCheck = Nothing
        Me.le_desagente.NTSRepositoryItemMemo = Nothing
        Me.le_desagente.NTSRepositoryItemText = Nothing
        Me.le_desagente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_desagente.OptionsFilter.AllowFilter = False
        Me.le_desagente.Visible = True
        Me.le_desagente.VisibleIndex = 26
        '
        'le_agente2
        '
        Me.le_agente2.AppearanceCell.Options.UseBackColor = True
        Me.le_agente2.AppearanceCell.Options.UseTextOptions = True
        Me.le_agente2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_agente2.Caption = "Agente 2"
        Me.le_agente2.Enabled = True
        Me.le_agente2.FieldName = "le_agente2"
        Me.le_agente2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_agente2.Name = "le_agente2"
        Me.le_agente2.NTSRepositoryComboBox = Nothing
        Me.le_agente2.NTSRepositoryItemCheck = Nothing
        Me.le_agente2.NTSRepositoryItemMemo = Nothing
        Me.le_agente2.NTSRepositoryItemText = Nothing
        Me.le_agente2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_agente2.OptionsFilter.AllowFilter = False
        Me.le_agente2.Visible = True
        Me.le_agente2.VisibleIndex = 27
        '
        'le_desagente2
        '
        Me.le_desagente2.AppearanceCell.Options.UseBackColor = True
        Me.le_desagente2.AppearanceCell.Options.UseTextOptions = True
        Me.le_desagente2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_desagente2.Caption = "Descr. agente 2"
        Me.le_desagente2.Enabled = True
        Me.le_desagente2.FieldName = "le_desagente2"
        Me.le_desagente2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_desagente2.Name = "le_desagente2"
        Me.le_desagente2.NTSRepositoryComboBox = Nothing
        Me.le_desagente2.NTSRepositoryItemCheck = Nothing
        Me.le_desagente2.NTSRepositoryItemMemo = Nothing
        Me.le_desagente2.NTSRepositoryItemText = Nothing
        Me.le_desagente2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_desagente2.OptionsFilter.AllowFilter = False
        Me.le_desagente2.Visible = True
        Me.le_desagente2.VisibleIndex = 28
        '
        'le_abi
        '
        Me.le_abi.AppearanceCell.Options.UseBackColor = True
        Me.le_abi.AppearanceCell.Options.UseTextOptions = True
        Me.le_abi.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_abi.Caption = "ABI"
        Me.le_abi.Enabled = True
        Me.le_abi.FieldName = "le_abi"
        Me.le_abi.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_abi.Name = "le_abi"
        Me.le_abi.NTSRepositoryComboBox = Nothing
        Me.le_abi.NTSRepositoryItemCheck = Nothing
        Me.le_abi.NTSRepositoryItemMemo = Nothing
        Me.le_abi.NTSRepositoryItemText = Nothing
        Me.le_abi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_abi.OptionsFilter.AllowFilter = False
        Me.le_abi.Visible = True
        Me.le_abi.VisibleIndex = 29
        '
        'le_banc1
        '
        Me.le_banc1.AppearanceCell.Options.UseBackColor = True
        Me.le_banc1.AppearanceCell.Options.UseTextOptions = True
        Me.le_banc1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_banc1.Caption = "Banca"
        Me.le_banc1.Enabled = True
        Me.le_banc1.FieldName = "le_banc1"
        Me.le_banc1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_banc1.Name = "le_banc1"
        Me.le_banc1.NTSRepositoryComboBox = Nothing
        Me.le_banc1.NTSRepositoryItemCheck = Nothing
        Me.le_banc1.NTSRepositoryItemMemo = Nothing
        Me.le_banc1.NTSRepositoryItemText = Nothing
        Me.le_banc1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_banc1.OptionsFilter.AllowFilter = False
        Me.le_banc1.Visible = True
        Me.le_banc1.VisibleIndex = 30
        '
        'le_cab
        '
        Me.le_cab.AppearanceCell.Options.UseBackColor = True
        Me.le_cab.AppearanceCell.Options.UseTextOptions = True
        Me.le_cab.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_cab.Caption = "CAB"
        Me.le_cab.Enabled = True
        Me.le_cab.FieldName = "le_cab"
        Me.le_cab.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_cab.Name = "le_cab"
        Me.le_cab.NTSRepositoryComboBox = Nothing
        Me.le_cab.NTSRepositoryItemCheck = Nothing
        Me.le_cab.NTSRepositoryItemMemo = Nothing
        Me.le_cab.NTSRepositoryItemText = Nothing
        Me.le_cab.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_cab.OptionsFilter.AllowFilter = False
        Me.le_cab.Visible = True
        Me.le_cab.VisibleIndex = 31
        '
        'le_banc2
        '
        Me.le_banc2.AppearanceCell.Options.UseBackColor = True
        Me.le_banc2.AppearanceCell.Options.UseTextOptions = True
        Me.le_banc2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_banc2.Caption = "Filiale"
        Me.le_banc2.Enabled = True
        Me.le_banc2.FieldName = "le_banc2"
        Me.le_banc2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_banc2.Name = "le_banc2"
        Me.le_banc2.NTSRepositoryComboBox = Nothing
        Me.le_banc2.NTSRepositoryItemCheck = Nothing
        Me.le_banc2.NTSRepositoryItemMemo = Nothing
        Me.le_banc2.NTSRepositoryItemText = Nothing
        Me.le_banc2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_banc2.OptionsFilter.AllowFilter = False
        Me.le_banc2.Visible = True
        Me.le_banc2.VisibleIndex = 32
        '
        'le_note
        '
        Me.le_note.AppearanceCell.Options.UseBackColor = True
        Me.le_note.AppearanceCell.Options.UseTextOptions = True
        Me.le_note.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_note.Caption = "Note"
        Me.le_note.Enabled = True
        Me.le_note.FieldName = "le_note"
        Me.le_note.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_note.Name = "le_note"
        Me.le_note.NTSRepositoryComboBox = Nothing
        Me.le_note.NTSRepositoryItemCheck = Nothing
        Me.le_note.NTSRepositoryItemMemo = Nothing
        Me.le_note.NTSRepositoryItemText = Nothing
        Me.le_note.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_note.OptionsFilter.AllowFilter = False
        Me.le_note.Visible = True
        Me.le_note.VisibleIndex = 33
        '
        'le_note2
        '
        Me.le_note2.AppearanceCell.Options.UseBackColor = True
        Me.le_note2.AppearanceCell.Options.UseTextOptions = True
        Me.le_note2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_note2.Caption = "Note conto"
        Me.le_note2.Enabled = True
        Me.le_note2.FieldName = "le_note2"
        Me.le_note2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_note2.Name = "le_note2"
        Me.le_note2.NTSRepositoryComboBox = Nothing
        Me.le_note2.NTSRepositoryItemCheck = Nothing
        Me.le_note2.NTSRepositoryItemMemo = Nothing
        Me.le_note2.NTSRepositoryItemText = Nothing
        Me.le_note2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_note2.OptionsFilter.AllowFilter = False
        Me.le_note2.Visible = True
        Me.le_note2.VisibleIndex = 34
        '
        'le_codling
        '
        Me.le_codling.AppearanceCell.Options.UseBackColor = True
        Me.le_codling.AppearanceCell.Options.UseTextOptions = True
        Me.le_codling.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_codling.Caption = "Lingua"
        Me.le_codling.Enabled = True
        Me.le_codling.FieldName = "le_codling"
        Me.le_codling.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_codling.Name = "le_codling"
        Me.le_codling.NTSRepositoryComboBox = Nothing
        Me.le_codling.NTSRepositoryItemCheck = Nothing
        Me.le_codling.NTSRepositoryItemMemo = Nothing
        Me.le_codling.NTSRepositoryItemText = Nothing
        Me.le_codling.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_codling.OptionsFilter.AllowFilter = False
        Me.le_codling.Visible = True
        Me.le_codling.VisibleIndex = 35
        '
        'le_descodling
        '
        Me.le_descodling.AppearanceCell.Options.UseBackColor = True
        Me.le_descodling.AppearanceCell.Options.UseTextOptions = True
        Me.le_descodling.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_descodling.Caption = "Descr. lingua"
        Me.le_descodling.Enabled = True
        Me.le_descodling.FieldName = "le_descodling"
        Me.le_descodling.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_descodling.Name = "le_descodling"
        Me.le_descodling.NTSRepositoryComboBox = Nothing
        Me.le_descodling.NTSRepositoryItemCheck = Nothing
        Me.le_descodling.NTSRepositoryItemMemo = Nothing
        Me.le_descodling.NTSRepositoryItemText = Nothing
        Me.le_descodling.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_descodling.OptionsFilter.AllowFilter = False
        Me.le_descodling.Visible = True
        Me.le_descodling.VisibleIndex = 36
        '
        'le_status
        '
        Me.le_status.AppearanceCell.Options.UseBackColor = True
        Me.le_status.AppearanceCell.Options.UseTextOptions = True
        Me.le_status.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_status.Caption = "Status"
        Me.le_status.Enabled = True
        Me.le_status.FieldName = "le_status"
        Me.le_status.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_status.Name = "le_status"
        Me.le_status.NTSRepositoryComboBox = Nothing
        Me.le_status.NTSRepositoryItemCheck = Nothing
        Me.le_status.NTSRepositoryItemMemo = Nothing
        Me.le_status.NTSRepositoryItemText = Nothing
        Me.le_status.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_status.OptionsFilter.AllowFilter = False
        Me.le_status.Visible = True
        Me.le_status.VisibleIndex = 37
        '
        'le_codcana
        '
        Me.le_codcana.AppearanceCell.Options.UseBackColor = True
        Me.le_codcana.AppearanceCell.Options.UseTextOptions = True
        Me.le_codcana.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_codcana.Caption = "Canale"
        Me.le_codcana.Enabled = True
        Me.le_codcana.FieldName = "le_codcana"
        Me.le_codcana.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_codcana.Name = "le_codcana"
        Me.le_codcana.NTSRepositoryComboBox = Nothing
        Me.le_codcana.NTSRepositoryItemCheck = Nothing
        Me.le_codcana.NTSRepositoryItemMemo = Nothing
        Me.le_codcana.NTSRepositoryItemText = Nothing
        Me.le_codcana.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_codcana.OptionsFilter.AllowFilter = False
        Me.le_codcana.Visible = True
        Me.le_codcana.VisibleIndex = 38
        '
        'le_descodcana
        '
        Me.le_descodcana.AppearanceCell.Options.UseBackColor = True
        Me.le_descodcana.AppearanceCell.Options.UseTextOptions = True
        Me.le_descodcana.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_descodcana.Caption = "Descr. canale"
        Me.le_descodcana.Enabled = True
        Me.le_descodcana.FieldName = "le_descodcana"
        Me.le_descodcana.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_descodcana.Name = "le_descodcana"
        Me.le_descodcana.NTSRepositoryComboBox = Nothing
        Me.le_descodcana.NTSRepositoryItemCheck = Nothing
        Me.le_descodcana.NTSRepositoryItemMemo = Nothing
        Me.le_descodcana.NTSRepositoryItemText = Nothing
        Me.le_descodcana.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_descodcana.OptionsFilter.AllowFilter = False
        Me.le_descodcana.Visible = True
        Me.le_descodcana.VisibleIndex = 39
        '
        'le_conto
        '
        Me.le_conto.AppearanceCell.Options.UseBackColor = True
        Me.le_conto.AppearanceCell.Options.UseTextOptions = True
        Me.le_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_conto.Caption = "Conto"
        Me.le_conto.Enabled = True
        Me.le_conto.FieldName = "le_conto"
        Me.le_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_conto.Name = "le_conto"
        Me.le_conto.NTSRepositoryComboBox = Nothing
        Me.le_conto.NTSRepositoryItemCheck = Nothing
        Me.le_conto.NTSRepositoryItemMemo = Nothing
        Me.le_conto.NTSRepositoryItemText = Nothing
        Me.le_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_conto.OptionsFilter.AllowFilter = False
        Me.le_conto.Visible = True
        Me.le_conto.VisibleIndex = 40
        '
        'le_desconto
        '
        Me.le_desconto.AppearanceCell.Options.UseBackColor = True
        Me.le_desconto.AppearanceCell.Options.UseTextOptions = True
        Me.le_desconto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_desconto.Caption = "Descr. conto"
        Me.le_desconto.Enabled = True
        Me.le_desconto.FieldName = "le_desconto"
        Me.le_desconto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_desconto.Name = "le_desconto"
        Me.le_desconto.NTSRepositoryComboBox = Nothing
        Me.le_desconto.NTSRepositoryItemCheck = Nothing
        Me.le_desconto.NTSRepositoryItemMemo = Nothing
        Me.le_desconto.NTSRepositoryItemText = Nothing
        Me.le_desconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_desconto.OptionsFilter.AllowFilter = False
        Me.le_desconto.Visible = True
        Me.le_desconto.VisibleIndex = 41
        '
        'le_titolo
        '
        Me.le_titolo.AppearanceCell.Options.UseBackColor = True
        Me.le_titolo.AppearanceCell.Options.UseTextOptions = True
        Me.le_titolo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_titolo.Caption = "Titolo"
        Me.le_titolo.Enabled = True
        Me.le_titolo.FieldName = "le_titolo"
        Me.le_titolo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_titolo.Name = "le_titolo"
        Me.le_titolo.NTSRepositoryComboBox = Nothing
        Me.le_titolo.NTSRepositoryItemCheck = Nothing
        Me.le_titolo.NTSRepositoryItemMemo = Nothing
        Me.le_titolo.NTSRepositoryItemText = Nothing
        Me.le_titolo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_titolo.OptionsFilter.AllowFilter = False
        Me.le_titolo.Visible = True
        Me.le_titolo.VisibleIndex = 42
        '
        'le_codcptr
        '
        Me.le_codcptr.AppearanceCell.Options.UseBackColor = True
        Me.le_codcptr.AppearanceCell.Options.UseTextOptions = True
        Me.le_codcptr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_codcptr.Caption = "Concorrente"
        Me.le_codcptr.Enabled = True
        Me.le_codcptr.FieldName = "le_codcptr"
        Me.le_codcptr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_codcptr.Name = "le_codcptr"
        Me.le_codcptr.NTSRepositoryComboBox = Nothing
        Me.le_codcptr.NTSRepositoryItemCheck = Nothing
        Me.le_codcptr.NTSRepositoryItemMemo = Nothing
        Me.le_codcptr.NTSRepositoryItemText = Nothing
        Me.le_codcptr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_codcptr.OptionsFilter.AllowFilter = False
        Me.le_codcptr.Visible = True
        Me.le_codcptr.VisibleIndex = 43
        '
        'le_descodcptr
        '
        Me.le_descodcptr.AppearanceCell.Options.UseBackColor = True
        Me.le_descodcptr.AppearanceCell.Options.UseTextOptions = True
        Me.le_descodcptr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_descodcptr.Caption = "Descr. concorrente"
        Me.le_descodcptr.Enabled = True
        Me.le_descodcptr.FieldName = "le_descodcptr"
        Me.le_descodcptr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_descodcptr.Name = "le_descodcptr"
        Me.le_descodcptr.NTSRepositoryComboBox = Nothing
        Me.le_descodcptr.NTSRepositoryItemCheck = Nothing
        Me.le_descodcptr.NTSRepositoryItemMemo = Nothing
        Me.le_descodcptr.NTSRepositoryItemText = Nothing
        Me.le_descodcptr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_descodcptr.OptionsFilter.AllowFilter = False
        Me.le_descodcptr.Visible = True
        Me.le_descodcptr.VisibleIndex = 44
        '
        'le_codpartn
        '
        Me.le_codpartn.AppearanceCell.Options.UseBackColor = True
        Me.le_codpartn.AppearanceCell.Options.UseTextOptions = True
        Me.le_codpartn.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_codpartn.Caption = "Partner"
        Me.le_codpartn.Enabled = True
        Me.le_codpartn.FieldName = "le_codpartn"
        Me.le_codpartn.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_codpartn.Name = "le_codpartn"
        Me.le_codpartn.NTSRepositoryComboBox = Nothing
        Me.le_codpartn.NTSRepositoryItemCheck = Nothing
        Me.le_codpartn.NTSRepositoryItemMemo = Nothing
        Me.le_codpartn.NTSRepositoryItemText = Nothing
        Me.le_codpartn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_codpartn.OptionsFilter.AllowFilter = False
        Me.le_codpartn.Visible = True
        Me.le_codpartn.VisibleIndex = 45
        '
        'le_descodpartn
        '
        Me.le_descodpartn.AppearanceCell.Options.UseBackColor = True
        Me.le_descodpartn.AppearanceCell.Options.UseTextOptions = True
        Me.le_descodpartn.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_descodpartn.Caption = "Descr. partner"
        Me.le_descodpartn.Enabled = True
        Me.le_descodpartn.FieldName = "le_descodpartn"
        Me.le_descodpartn.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_descodpartn.Name = "le_descodpartn"
        Me.le_descodpartn.NTSRepositoryComboBox = Nothing
        Me.le_descodpartn.NTSRepositoryItemCheck = Nothing
        Me.le_descodpartn.NTSRepositoryItemMemo = Nothing
        Me.le_descodpartn.NTSRepositoryItemText = Nothing
        Me.le_descodpartn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_descodpartn.OptionsFilter.AllowFilter = False
        Me.le_descodpartn.Visible = True
        Me.le_descodpartn.VisibleIndex = 46
        '
        'le_opinc
        '
        Me.le_opinc.AppearanceCell.Options.UseBackColor = True
        Me.le_opinc.AppearanceCell.Options.UseTextOptions = True
        Me.le_opinc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_opinc.Caption = "Operatore"
        Me.le_opinc.Enabled = True
        Me.le_opinc.FieldName = "le_opinc"
        Me.le_opinc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_opinc.Name = "le_opinc"
        Me.le_opinc.NTSRepositoryComboBox = Nothing
        Me.le_opinc.NTSRepositoryItemCheck = Nothing
        Me.le_opinc.NTSRepositoryItemMemo = Nothing
        Me.le_opinc.NTSRepositoryItemText = Nothing
        Me.le_opinc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_opinc.OptionsFilter.AllowFilter = False
        Me.le_opinc.Visible = True
        Me.le_opinc.VisibleIndex = 47
        '
        'le_desopinc
        '
        Me.le_desopinc.AppearanceCell.Options.UseBackColor = True
        Me.le_desopinc.AppearanceCell.Options.UseTextOptions = True
        Me.le_desopinc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_desopinc.Caption = "Descr. operatore"
        Me.le_desopinc.Enabled = True
        Me.le_desopinc.FieldName = "le_desopinc"
        Me.le_desopinc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_desopinc.Name = "le_desopinc"
        Me.le_desopinc.NTSRepositoryComboBox = Nothing
        Me.le_desopinc.NTSRepositoryItemCheck = Nothing
        Me.le_desopinc.NTSRepositoryItemMemo = Nothing
        Me.le_desopinc.NTSRepositoryItemText = Nothing
        Me.le_desopinc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_desopinc.OptionsFilter.AllowFilter = False
        Me.le_desopinc.Visible = True
        Me.le_desopinc.VisibleIndex = 48
        '
        'le_codperv
        '
        Me.le_codperv.AppearanceCell.Options.UseBackColor = True
        Me.le_codperv.AppearanceCell.Options.UseTextOptions = True
        Me.le_codperv.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_codperv.Caption = "Modalità acq."
        Me.le_codperv.Enabled = True
        Me.le_codperv.FieldName = "le_codperv"
        Me.le_codperv.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_codperv.Name = "le_codperv"
        Me.le_codperv.NTSRepositoryComboBox = Nothing
        Me.le_codperv.NTSRepositoryItemCheck = Nothing
        Me.le_codperv.NTSRepositoryItemMemo = Nothing
        Me.le_codperv.NTSRepositoryItemText = Nothing
        Me.le_codperv.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_codperv.OptionsFilter.AllowFilter = False
        Me.le_codperv.Visible = True
        Me.le_codperv.VisibleIndex = 49
        '
        'le_descodperv
        '
        Me.le_descodperv.AppearanceCell.Options.UseBackColor = True
        Me.le_descodperv.AppearanceCell.Options.UseTextOptions = True
        Me.le_descodperv.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_descodperv.Caption = "Descr. modalità acq."
        Me.le_descodperv.Enabled = True
        Me.le_descodperv.FieldName = "le_descodperv"
        Me.le_descodperv.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_descodperv.Name = "le_descodperv"
        Me.le_descodperv.NTSRepositoryComboBox = Nothing
        Me.le_descodperv.NTSRepositoryItemCheck = Nothing
        Me.le_descodperv.NTSRepositoryItemMemo = Nothing
        Me.le_descodperv.NTSRepositoryItemText = Nothing
        Me.le_descodperv.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_descodperv.OptionsFilter.AllowFilter = False
        Me.le_descodperv.Visible = True
        Me.le_descodperv.VisibleIndex = 50
        '
        'le_coddest
        '
        Me.le_coddest.AppearanceCell.Options.UseBackColor = True
        Me.le_coddest.AppearanceCell.Options.UseTextOptions = True
        Me.le_coddest.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_coddest.Caption = "Destinazione"
        Me.le_coddest.Enabled = True
        Me.le_coddest.FieldName = "le_coddest"
        Me.le_coddest.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_coddest.Name = "le_coddest"
        Me.le_coddest.NTSRepositoryComboBox = Nothing
        Me.le_coddest.NTSRepositoryItemCheck = Nothing
        Me.le_coddest.NTSRepositoryItemMemo = Nothing
        Me.le_coddest.NTSRepositoryItemText = Nothing
        Me.le_coddest.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_coddest.OptionsFilter.AllowFilter = False
        Me.le_coddest.Visible = True
        Me.le_coddest.VisibleIndex = 51
        '
        'le_descoddest
        '
        Me.le_descoddest.AppearanceCell.Options.UseBackColor = True
        Me.le_descoddest.AppearanceCell.Options.UseTextOptions = True
        Me.le_descoddest.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_descoddest.Caption = "Descr. destinazione"
        Me.le_descoddest.Enabled = True
        Me.le_descoddest.FieldName = "le_descoddest"
        Me.le_descoddest.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_descoddest.Name = "le_descoddest"
        Me.le_descoddest.NTSRepositoryComboBox = Nothing
        Me.le_descoddest.NTSRepositoryItemCheck = Nothing
        Me.le_descoddest.NTSRepositoryItemMemo = Nothing
        Me.le_descoddest.NTSRepositoryItemText = Nothing
        Me.le_descoddest.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_descoddest.OptionsFilter.AllowFilter = False
        Me.le_descoddest.Visible = True
        Me.le_descoddest.VisibleIndex = 52
        '
        'le_clascon
        '
        Me.le_clascon.AppearanceCell.Options.UseBackColor = True
        Me.le_clascon.AppearanceCell.Options.UseTextOptions = True
        Me.le_clascon.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_clascon.Caption = "Classe di sconto"
        Me.le_clascon.Enabled = True
        Me.le_clascon.FieldName = "le_clascon"
        Me.le_clascon.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_clascon.Name = "le_clascon"
        Me.le_clascon.NTSRepositoryComboBox = Nothing
        Me.le_clascon.NTSRepositoryItemCheck = Nothing
        Me.le_clascon.NTSRepositoryItemMemo = Nothing
        Me.le_clascon.NTSRepositoryItemText = Nothing
        Me.le_clascon.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_clascon.OptionsFilter.AllowFilter = False
        Me.le_clascon.Visible = True
        Me.le_clascon.VisibleIndex = 53
        '
        'le_desclascon
        '
        Me.le_desclascon.AppearanceCell.Options.UseBackColor = True
        Me.le_desclascon.AppearanceCell.Options.UseTextOptions = True
        Me.le_desclascon.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_desclascon.Caption = "Descr. classe di sconto"
        Me.le_desclascon.Enabled = True
        Me.le_desclascon.FieldName = "le_desclascon"
        Me.le_desclascon.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_desclascon.Name = "le_desclascon"
        Me.le_desclascon.NTSRepositoryComboBox = Nothing
        Me.le_desclascon.NTSRepositoryItemCheck = Nothing
        Me.le_desclascon.NTSRepositoryItemMemo = Nothing
        Me.le_desclascon.NTSRepositoryItemText = Nothing
        Me.le_desclascon.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_desclascon.OptionsFilter.AllowFilter = False
        Me.le_desclascon.Visible = True
        Me.le_desclascon.VisibleIndex = 54
        '
        'le_listino
        '
        Me.le_listino.AppearanceCell.Options.UseBackColor = True
        Me.le_listino.AppearanceCell.Options.UseTextOptions = True
        Me.le_listino.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_listino.Caption = "Listino"
        Me.le_listino.Enabled = True
        Me.le_listino.FieldName = "le_listino"
        Me.le_listino.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_listino.Name = "le_listino"
        Me.le_listino.NTSRepositoryComboBox = Nothing
        Me.le_listino.NTSRepositoryItemCheck = Nothing
        Me.le_listino.NTSRepositoryItemMemo = Nothing
        Me.le_listino.NTSRepositoryItemText = Nothing
        Me.le_listino.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_listino.OptionsFilter.AllowFilter = False
        Me.le_listino.Visible = True
        Me.le_listino.VisibleIndex = 55
        '
        'le_deslistino
        '
        Me.le_deslistino.AppearanceCell.Options.UseBackColor = True
        Me.le_deslistino.AppearanceCell.Options.UseTextOptions = True
        Me.le_deslistino.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_deslistino.Caption = "Descr. listino"
        Me.le_deslistino.Enabled = True
        Me.le_deslistino.FieldName = "le_deslistino"
        Me.le_deslistino.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_deslistino.Name = "le_deslistino"
        Me.le_deslistino.NTSRepositoryComboBox = Nothing
        Me.le_deslistino.NTSRepositoryItemCheck = Nothing
        Me.le_deslistino.NTSRepositoryItemMemo = Nothing
        Me.le_deslistino.NTSRepositoryItemText = Nothing
        Me.le_deslistino.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_deslistino.OptionsFilter.AllowFilter = False
        Me.le_deslistino.Visible = True
        Me.le_deslistino.VisibleIndex = 56
        '
        'le_privacy
        '
        Me.le_privacy.AppearanceCell.Options.UseBackColor = True
        Me.le_privacy.AppearanceCell.Options.UseTextOptions = True
        Me.le_privacy.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_privacy.Caption = "Autor. privacy"
        Me.le_privacy.Enabled = True
        Me.le_privacy.FieldName = "le_privacy"
        Me.le_privacy.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_privacy.Name = "le_privacy"
        Me.le_privacy.NTSRepositoryComboBox = Nothing
        Me.le_privacy.NTSRepositoryItemCheck = Nothing
        Me.le_privacy.NTSRepositoryItemMemo = Nothing
        Me.le_privacy.NTSRepositoryItemText = Nothing
        Me.le_privacy.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_privacy.OptionsFilter.AllowFilter = False
        Me.le_privacy.Visible = True
        Me.le_privacy.VisibleIndex = 57
        '
        'le_contattato
        '
        Me.le_contattato.AppearanceCell.Options.UseBackColor = True
        Me.le_contattato.AppearanceCell.Options.UseTextOptions = True
        Me.le_contattato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_contattato.Caption = "Già contattato"
        Me.le_contattato.Enabled = True
        Me.le_contattato.FieldName = "le_contattato"
        Me.le_contattato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_contattato.Name = "le_contattato"
        Me.le_contattato.NTSRepositoryComboBox = Nothing
        Me.le_contattato.NTSRepositoryItemCheck = Nothing
        Me.le_contattato.NTSRepositoryItemMemo = Nothing
        Me.le_contattato.NTSRepositoryItemText = Nothing
        Me.le_contattato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_contattato.OptionsFilter.AllowFilter = False
        Me.le_contattato.Visible = True
        Me.le_contattato.VisibleIndex = 58
        '
        'le_nonint
        '
        Me.le_nonint.AppearanceCell.Options.UseBackColor = True
        Me.le_nonint.AppearanceCell.Options.UseTextOptions = True
        Me.le_nonint.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_nonint.Caption = "Non interessato"
        Me.le_nonint.Enabled = True
        Me.le_nonint.FieldName = "le_nonint"
        Me.le_nonint.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_nonint.Name = "le_nonint"
        Me.le_nonint.NTSRepositoryComboBox = Nothing
        Me.le_nonint.NTSRepositoryItemCheck = Nothing
        Me.le_nonint.NTSRepositoryItemMemo = Nothing
        Me.le_nonint.NTSRepositoryItemText = Nothing
        Me.le_nonint.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.le_nonint.OptionsFilter.AllowFilter = False
        Me.le_nonint.Visible = True
        Me.le_nonint.VisibleIndex = 59
        '
        'grAttc
        '
        Me.grAttc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grAttc.EmbeddedNavigator.Name = ""
        Me.grAttc.Location = New System.Drawing.Point(0, 20)
        Me.grAttc.MainView = Me.grvAttc
        Me.grAttc.Name = "grAttc"
        Me.grAttc.Size = New System.Drawing.Size(925, 218)
        Me.grAttc.TabIndex = 566
        Me.grAttc.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvAttc})
        '
        'grvAttc
        '
        Me.grvAttc.ActiveFilterEnabled = False
    End Sub

#End Region

End Class
