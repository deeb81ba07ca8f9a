Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports SytaVan.CLN__STD
Imports SytaVan.CLS__STD
Imports DevExpress.XtraLayout
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Registrator

Partial Public Class FRMCSGSER
    Inherits SytaVan.FRM__CHIL

#Region " Windows Form Designer generated code "

    Private Sub InitializeComponentPart6()

        '
        'op_codcena
        '
        Me.op_codcena.VisibleIndex = 37
        '
        'op_descodcena
        '
        Me.op_descodcena.AppearanceCell.Options.UseBackColor = True
        Me.op_descodcena.AppearanceCell.Options.UseTextOptions = True
        Me.op_descodcena.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op_descodcena.Caption = "Descr. centro C.A."
        Me.op_descodcena.Enabled = False
        Me.op_descodcena.FieldName = "op_descodcena"
        Me.op_descodcena.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op_descodcena.Name = "op_descodcena"
        Me.op_descodcena.NTSRepositoryComboBox = Nothing
        Me.op_descodcena.NTSRepositoryItemCheck = Nothing
        Me.op_descodcena.NTSRepositoryItemMemo = Nothing
        Me.op_descodcena.NTSRepositoryItemText = Nothing
        Me.op_descodcena.OptionsColumn.AllowEdit = False
        Me.op_descodcena.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.op_descodcena.OptionsColumn.ReadOnly = True
        Me.op_descodcena.OptionsFilter.AllowFilter = False
        Me.op_descodcena.Visible = True
        Me.op_descodcena.VisibleIndex = 38
        '
        'op_codcfam
        '
        Me.op_codcfam.AppearanceCell.Options.UseBackColor = True
        Me.op_codcfam.AppearanceCell.Options.UseTextOptions = True
        Me.op_codcfam.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op_codcfam.Caption = "Linea/famiglia"
        Me.op_codcfam.Enabled = False
        Me.op_codcfam.FieldName = "op_codcfam"
        Me.op_codcfam.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op_codcfam.Name = "op_codcfam"
        Me.op_codcfam.NTSRepositoryComboBox = Nothing
        Me.op_codcfam.NTSRepositoryItemCheck = Nothing
        Me.op_codcfam.NTSRepositoryItemMemo = Nothing
        Me.op_codcfam.NTSRepositoryItemText = Nothing
        Me.op_codcfam.OptionsColumn.AllowEdit = False
        Me.op_codcfam.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.op_codcfam.OptionsColumn.ReadOnly = True
        Me.op_codcfam.OptionsFilter.AllowFilter = False
        Me.op_codcfam.Visible = True
        Me.op_codcfam.VisibleIndex = 39
        '
        'op_descodcfam
        '
        Me.op_descodcfam.AppearanceCell.Options.UseBackColor = True
        Me.op_descodcfam.AppearanceCell.Options.UseTextOptions = True
        Me.op_descodcfam.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op_descodcfam.Caption = "Descr. linea/famiglia"
        Me.op_descodcfam.Enabled = False
        Me.op_descodcfam.FieldName = "op_descodcfam"
        Me.op_descodcfam.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op_descodcfam.Name = "op_descodcfam"
        Me.op_descodcfam.NTSRepositoryComboBox = Nothing
        Me.op_descodcfam.NTSRepositoryItemCheck = Nothing
        Me.op_descodcfam.NTSRepositoryItemMemo = Nothing
        Me.op_descodcfam.NTSRepositoryItemText = Nothing
        Me.op_descodcfam.OptionsColumn.AllowEdit = False
        Me.op_descodcfam.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.op_descodcfam.OptionsColumn.ReadOnly = True
        Me.op_descodcfam.OptionsFilter.AllowFilter = False
        Me.op_descodcfam.Visible = True
        Me.op_descodcfam.VisibleIndex = 40
        '
        'op_note
        '
        Me.op_note.AppearanceCell.Options.UseBackColor = True
        Me.op_note.AppearanceCell.Options.UseTextOptions = True
        Me.op_note.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op_note.Caption = "Note"
        Me.op_note.Enabled = False
        Me.op_note.FieldName = "op_note"
        Me.op_note.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op_note.Name = "op_note"
        Me.op_note.NTSRepositoryComboBox = Nothing
        Me.op_note.NTSRepositoryItemCheck = Nothing
        Me.op_note.NTSRepositoryItemMemo = Nothing
        Me.op_note.NTSRepositoryItemText = Nothing
        Me.op_note.OptionsColumn.AllowEdit = False
        Me.op_note.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.op_note.OptionsColumn.ReadOnly = True
        Me.op_note.OptionsFilter.AllowFilter = False
        Me.op_note.Visible = True
        Me.op_note.VisibleIndex = 41
        '
        'op_rma
        '
        Me.op_rma.AppearanceCell.Options.UseBackColor = True
        Me.op_rma.AppearanceCell.Options.UseTextOptions = True
        Me.op_rma.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op_rma.Caption = "Reso merce aut."
        Me.op_rma.Enabled = False
        Me.op_rma.FieldName = "op_rma"
        Me.op_rma.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op_rma.Name = "op_rma"
        Me.op_rma.NTSRepositoryComboBox = Nothing
        Me.op_rma.NTSRepositoryItemCheck = Nothing
        Me.op_rma.NTSRepositoryItemMemo = Nothing
        Me.op_rma.NTSRepositoryItemText = Nothing
        Me.op_rma.OptionsColumn.AllowEdit = False
        Me.op_rma.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.op_rma.OptionsColumn.ReadOnly = True
        Me.op_rma.OptionsFilter.AllowFilter = False
        Me.op_rma.Visible = True
        Me.op_rma.VisibleIndex = 42
        '
        'op_arrmat
        '
        Me.op_arrmat.AppearanceCell.Options.UseBackColor = True
        Me.op_arrmat.AppearanceCell.Options.UseTextOptions = True
        Me.op_arrmat.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op_arrmat.Caption = "Arr. mat. in c/lav."
        Me.op_arrmat.Enabled = False
        Me.op_arrmat.FieldName = "op_arrmat"
        Me.op_arrmat.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op_arrmat.Name = "op_arrmat"
        Me.op_arrmat.NTSRepositoryComboBox = Nothing
        Me.op_arrmat.NTSRepositoryItemCheck = Nothing
        Me.op_arrmat.NTSRepositoryItemMemo = Nothing
        Me.op_arrmat.NTSRepositoryItemText = Nothing
        Me.op_arrmat.OptionsColumn.AllowEdit = False
        Me.op_arrmat.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.op_arrmat.OptionsColumn.ReadOnly = True
        Me.op_arrmat.OptionsFilter.AllowFilter = False
        Me.op_arrmat.Visible = True
        Me.op_arrmat.VisibleIndex = 43
        '
        'op_restmat
        '
        Me.op_restmat.AppearanceCell.Options.UseBackColor = True
        Me.op_restmat.AppearanceCell.Options.UseTextOptions = True
        Me.op_restmat.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op_restmat.Caption = "Rest. mat. in c/lav."
        Me.op_restmat.Enabled = False
        Me.op_restmat.FieldName = "op_restmat"
        Me.op_restmat.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op_restmat.Name = "op_restmat"
        Me.op_restmat.NTSRepositoryComboBox = Nothing
        Me.op_restmat.NTSRepositoryItemCheck = Nothing
        Me.op_restmat.NTSRepositoryItemMemo = Nothing
        Me.op_restmat.NTSRepositoryItemText = Nothing
        Me.op_restmat.OptionsColumn.AllowEdit = False
        Me.op_restmat.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.op_restmat.OptionsColumn.ReadOnly = True
        Me.op_restmat.OptionsFilter.AllowFilter = False
        Me.op_restmat.Visible = True
        Me.op_restmat.VisibleIndex = 44
        '
        'op_datscad
        '
        Me.op_datscad.AppearanceCell.Options.UseBackColor = True
        Me.op_datscad.AppearanceCell.Options.UseTextOptions = True
        Me.op_datscad.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op_datscad.Caption = "Data scadenza"
        Me.op_datscad.Enabled = False
        Me.op_datscad.FieldName = "op_datscad"
        Me.op_datscad.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op_datscad.Name = "op_datscad"
        Me.op_datscad.NTSRepositoryComboBox = Nothing
        Me.op_datscad.NTSRepositoryItemCheck = Nothing
        Me.op_datscad.NTSRepositoryItemMemo = Nothing
        Me.op_datscad.NTSRepositoryItemText = Nothing
        Me.op_datscad.OptionsColumn.AllowEdit = False
        Me.op_datscad.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.op_datscad.OptionsColumn.ReadOnly = True
        Me.op_datscad.OptionsFilter.AllowFilter = False
        Me.op_datscad.Visible = True
        Me.op_datscad.VisibleIndex = 45
        '
        'op_orascad
        '
        Me.op_orascad.AppearanceCell.Options.UseBackColor = True
        Me.op_orascad.AppearanceCell.Options.UseTextOptions = True
        Me.op_orascad.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.op_orascad.Caption = "Ora scadenza"
        Me.op_orascad.Enabled = False
        Me.op_orascad.FieldName = "op_orascad"
        Me.op_orascad.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.op_orascad.Name = "op_orascad"
        Me.op_orascad.NTSRepositoryComboBox = Nothing
        Me.op_orascad.NTSRepositoryItemCheck = Nothing
        Me.op_orascad.NTSRepositoryItemMemo = Nothing
        Me.op_orascad.NTSRepositoryItemText = Nothing
        Me.op_orascad.OptionsColumn.AllowEdit = False
        Me.op_orascad.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.op_orascad.OptionsColumn.ReadOnly = True
        Me.op_orascad.OptionsFilter.AllowFilter = False
        Me.op_orascad.Visible = True
        Me.op_orascad.VisibleIndex = 46
        '
        'grToff
        '
        Me.grToff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grToff.EmbeddedNavigator.Name = ""
        Me.grToff.Location = New System.Drawing.Point(0, 20)
        Me.grToff.MainView = Me.grvToff
        Me.grToff.Name = "grToff"
        Me.grToff.Size = New System.Drawing.Size(925, 218)
        Me.grToff.TabIndex = 567
        Me.grToff.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvToff})
        '
        'grvToff
        '
        Me.grvToff.ActiveFilterEnabled = False
        Me.grvToff.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.td_datord, Me.td_anno, Me.td_serie, Me.td_numord, Me.td_vers, Me.td_codlead, Me.td_descodlead, Me.td_ca, Me.td_oggetto, Me.td_riferim, Me.td_opinc, Me.td_desopinc, Me.td_datcons, Me.td_consggconf, Me.td_codagen, Me.td_descodagen, Me.td_codagen2, Me.td_descodagen2, Me.td_conto, Me.td_desconto, Me.td_flevas, Me.td_flstam, Me.td_confermato, Me.td_rilasciato, Me.td_abband, Me.td_annull, Me.td_chiuso, Me.td_totmerce, Me.td_codchia})
        Me.grvToff.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvToff.Enabled = True
        Me.grvToff.GridControl = Me.grToff
        Me.grvToff.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvToff.MinRowHeight = 14
        Me.grvToff.Name = "grvToff"
        Me.grvToff.NTSAllowDelete = True
        Me.grvToff.NTSAllowInsert = True
        Me.grvToff.NTSAllowUpdate = True
        Me.grvToff.NTSMenuContext = Nothing
        Me.grvToff.OptionsCustomization.AllowRowSizing = True
        Me.grvToff.OptionsFilter.AllowFilterEditor = False
        Me.grvToff.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvToff.OptionsNavigation.UseTabKey = False
        Me.grvToff.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvToff.OptionsView.ColumnAutoWidth = False
        Me.grvToff.OptionsView.EnableAppearanceEvenRow = True
        Me.grvToff.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvToff.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvToff.OptionsView.ShowGroupPanel = False
        Me.grvToff.RowHeight = 16
        '
        'td_datord
        '
        Me.td_datord.AppearanceCell.Options.UseBackColor = True
        Me.td_datord.AppearanceCell.Options.UseTextOptions = True
        Me.td_datord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_datord.Caption = "Data offerta"
        Me.td_datord.Enabled = True
        Me.td_datord.FieldName = "td_datord"
        Me.td_datord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_datord.Name = "td_datord"
        Me.td_datord.NTSRepositoryComboBox = Nothing
        Me.td_datord.NTSRepositoryItemCheck = Nothing
        Me.td_datord.NTSRepositoryItemMemo = Nothing
        Me.td_datord.NTSRepositoryItemText = Nothing
        Me.td_datord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_datord.OptionsFilter.AllowFilter = False
        Me.td_datord.Visible = True
        Me.td_datord.VisibleIndex = 0
        '
        'td_anno
        '
        Me.td_anno.AppearanceCell.Options.UseBackColor = True
        Me.td_anno.AppearanceCell.Options.UseTextOptions = True
        Me.td_anno.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_anno.Caption = "Anno"
        Me.td_anno.Enabled = True
        Me.td_anno.FieldName = "td_anno"
        Me.td_anno.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_anno.Name = "td_anno"
        Me.td_anno.NTSRepositoryComboBox = Nothing
        Me.td_anno.NTSRepositoryItemCheck = Nothing
        Me.td_anno.NTSRepositoryItemMemo = Nothing
        Me.td_anno.NTSRepositoryItemText = Nothing
        Me.td_anno.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_anno.OptionsFilter.AllowFilter = False
        Me.td_anno.Visible = True
        Me.td_anno.VisibleIndex = 1
        '
        'td_serie
        '
        Me.td_serie.AppearanceCell.Options.UseBackColor = True
        Me.td_serie.AppearanceCell.Options.UseTextOptions = True
        Me.td_serie.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_serie.Caption = "Serie"
        Me.td_serie.Enabled = True
        Me.td_serie.FieldName = "td_serie"
        Me.td_serie.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_serie.Name = "td_serie"
        Me.td_serie.NTSRepositoryComboBox = Nothing
        Me.td_serie.NTSRepositoryItemCheck = Nothing
        Me.td_serie.NTSRepositoryItemMemo = Nothing
        Me.td_serie.NTSRepositoryItemText = Nothing
        Me.td_serie.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_serie.OptionsFilter.AllowFilter = False
        Me.td_serie.Visible = True
        Me.td_serie.VisibleIndex = 2
        '
        'td_numord
        '
        Me.td_numord.AppearanceCell.Options.UseBackColor = True
        Me.td_numord.AppearanceCell.Options.UseTextOptions = True
        Me.td_numord.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_numord.Caption = "Numero"
        Me.td_numord.Enabled = True
        Me.td_numord.FieldName = "td_numord"
        Me.td_numord.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_numord.Name = "td_numord"
        Me.td_numord.NTSRepositoryComboBox = Nothing
        Me.td_numord.NTSRepositoryItemCheck = Nothing
        Me.td_numord.NTSRepositoryItemMemo = Nothing
        Me.td_numord.NTSRepositoryItemText = Nothing
        Me.td_numord.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_numord.OptionsFilter.AllowFilter = False
        Me.td_numord.Visible = True
        Me.td_numord.VisibleIndex = 3
        '
        'td_vers
        '
        Me.td_vers.AppearanceCell.Options.UseBackColor = True
        Me.td_vers.AppearanceCell.Options.UseTextOptions = True
        Me.td_vers.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_vers.Caption = "Versione"
        Me.td_vers.Enabled = True
        Me.td_vers.FieldName = "td_vers"
        Me.td_vers.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_vers.Name = "td_vers"
        Me.td_vers.NTSRepositoryComboBox = Nothing
        Me.td_vers.NTSRepositoryItemCheck = Nothing
        Me.td_vers.NTSRepositoryItemMemo = Nothing
        Me.td_vers.NTSRepositoryItemText = Nothing
        Me.td_vers.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_vers.OptionsFilter.AllowFilter = False
        Me.td_vers.Visible = True
        Me.td_vers.VisibleIndex = 4
        '
        'td_codlead
        '
        Me.td_codlead.AppearanceCell.Options.UseBackColor = True
        Me.td_codlead.AppearanceCell.Options.UseTextOptions = True
        Me.td_codlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_codlead.Caption = "Lead"
        Me.td_codlead.Enabled = True
        Me.td_codlead.FieldName = "td_codlead"
        Me.td_codlead.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_codlead.Name = "td_codlead"
        Me.td_codlead.NTSRepositoryComboBox = Nothing
        Me.td_codlead.NTSRepositoryItemCheck = Nothing
        Me.td_codlead.NTSRepositoryItemMemo = Nothing
        Me.td_codlead.NTSRepositoryItemText = Nothing
        Me.td_codlead.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_codlead.OptionsFilter.AllowFilter = False
        Me.td_codlead.Visible = True
        Me.td_codlead.VisibleIndex = 5
        '
        'td_descodlead
        '
        Me.td_descodlead.AppearanceCell.Options.UseBackColor = True
        Me.td_descodlead.AppearanceCell.Options.UseTextOptions = True
        Me.td_descodlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_descodlead.Caption = "Descr. Lead"
        Me.td_descodlead.Enabled = True
        Me.td_descodlead.FieldName = "td_descodlead"
        Me.td_descodlead.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_descodlead.Name = "td_descodlead"
        Me.td_descodlead.NTSRepositoryComboBox = Nothing
        Me.td_descodlead.NTSRepositoryItemCheck = Nothing
        Me.td_descodlead.NTSRepositoryItemMemo = Nothing
        Me.td_descodlead.NTSRepositoryItemText = Nothing
        Me.td_descodlead.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_descodlead.OptionsFilter.AllowFilter = False
        Me.td_descodlead.Visible = True
        Me.td_descodlead.VisibleIndex = 6
        '
        'td_ca
        '
        Me.td_ca.AppearanceCell.Options.UseBackColor = True
        Me.td_ca.AppearanceCell.Options.UseTextOptions = True
        Me.td_ca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_ca.Caption = "Alla C.A. di"
        Me.td_ca.Enabled = True
        Me.td_ca.FieldName = "td_ca"
        Me.td_ca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_ca.Name = "td_ca"
        Me.td_ca.NTSRepositoryComboBox = Nothing
        Me.td_ca.NTSRepositoryItemCheck = Nothing
        Me.td_ca.NTSRepositoryItemMemo = Nothing
        Me.td_ca.NTSRepositoryItemText = Nothing
        Me.td_ca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_ca.OptionsFilter.AllowFilter = False
        Me.td_ca.Visible = True
        Me.td_ca.VisibleIndex = 7
        '
        'td_oggetto
        '
        Me.td_oggetto.AppearanceCell.Options.UseBackColor = True
        Me.td_oggetto.AppearanceCell.Options.UseTextOptions = True
        Me.td_oggetto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_oggetto.Caption = "Oggetto"
        Me.td_oggetto.Enabled = True
        Me.td_oggetto.FieldName = "td_oggetto"
        Me.td_oggetto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_oggetto.Name = "td_oggetto"
        Me.td_oggetto.NTSRepositoryComboBox = Nothing
        Me.td_oggetto.NTSRepositoryItemCheck = Nothing
        Me.td_oggetto.NTSRepositoryItemMemo = Nothing
        Me.td_oggetto.NTSRepositoryItemText = Nothing
        Me.td_oggetto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_oggetto.OptionsFilter.AllowFilter = False
        Me.td_oggetto.Visible = True
        Me.td_oggetto.VisibleIndex = 8
        '
        'td_riferim
        '
        Me.td_riferim.AppearanceCell.Options.UseBackColor = True
        Me.td_riferim.AppearanceCell.Options.UseTextOptions = True
        Me.td_riferim.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_riferim.Caption = "Riferimenti"
        Me.td_riferim.Enabled = True
        Me.td_riferim.FieldName = "td_riferim"
        Me.td_riferim.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_riferim.Name = "td_riferim"
        Me.td_riferim.NTSRepositoryComboBox = Nothing
        Me.td_riferim.NTSRepositoryItemCheck = Nothing
        Me.td_riferim.NTSRepositoryItemMemo = Nothing
        Me.td_riferim.NTSRepositoryItemText = Nothing
        Me.td_riferim.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_riferim.OptionsFilter.AllowFilter = False
        Me.td_riferim.Visible = True
        Me.td_riferim.VisibleIndex = 9
        '
        'td_opinc
        '
        Me.td_opinc.AppearanceCell.Options.UseBackColor = True
        Me.td_opinc.AppearanceCell.Options.UseTextOptions = True
        Me.td_opinc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_opinc.Caption = "Op. incaricato"
        Me.td_opinc.Enabled = True
        Me.td_opinc.FieldName = "td_opinc"
        Me.td_opinc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_opinc.Name = "td_opinc"
        Me.td_opinc.NTSRepositoryComboBox = Nothing
        Me.td_opinc.NTSRepositoryItemCheck = Nothing
        Me.td_opinc.NTSRepositoryItemMemo = Nothing
        Me.td_opinc.NTSRepositoryItemText = Nothing
        Me.td_opinc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_opinc.OptionsFilter.AllowFilter = False
        Me.td_opinc.Visible = True
        Me.td_opinc.VisibleIndex = 10
        '
        'td_desopinc
        '
        Me.td_desopinc.AppearanceCell.Options.UseBackColor = True
        Me.td_desopinc.AppearanceCell.Options.UseTextOptions = True
        Me.td_desopinc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_desopinc.Caption = "Descr. op. incaricato"
        Me.td_desopinc.Enabled = True
        Me.td_desopinc.FieldName = "td_desopinc"
        Me.td_desopinc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_desopinc.Name = "td_desopinc"
        Me.td_desopinc.NTSRepositoryComboBox = Nothing
        Me.td_desopinc.NTSRepositoryItemCheck = Nothing
        Me.td_desopinc.NTSRepositoryItemMemo = Nothing
        Me.td_desopinc.NTSRepositoryItemText = Nothing
        Me.td_desopinc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_desopinc.OptionsFilter.AllowFilter = False
        Me.td_desopinc.Visible = True
        Me.td_desopinc.VisibleIndex = 11
        '
        'td_datcons
        '
        Me.td_datcons.AppearanceCell.Options.UseBackColor = True
        Me.td_datcons.AppearanceCell.Options.UseTextOptions = True
        Me.td_datcons.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_datcons.Caption = "Data consegna"
        Me.td_datcons.Enabled = True
        Me.td_datcons.FieldName = "td_datcons"
        Me.td_datcons.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_datcons.Name = "td_datcons"
        Me.td_datcons.NTSRepositoryComboBox = Nothing
        Me.td_datcons.NTSRepositoryItemCheck = Nothing
        Me.td_datcons.NTSRepositoryItemMemo = Nothing
        Me.td_datcons.NTSRepositoryItemText = Nothing
        Me.td_datcons.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_datcons.OptionsFilter.AllowFilter = False
        Me.td_datcons.Visible = True
        Me.td_datcons.VisibleIndex = 12
        '
        'td_consggconf
        '
        Me.td_consggconf.AppearanceCell.Options.UseBackColor = True
        Me.td_consggconf.AppearanceCell.Options.UseTextOptions = True
        Me.td_consggconf.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_consggconf.Caption = "GG cons. da conf."
        Me.td_consggconf.Enabled = True
        Me.td_consggconf.FieldName = "td_consggconf"
        Me.td_consggconf.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_consggconf.Name = "td_consggconf"
        Me.td_consggconf.NTSRepositoryComboBox = Nothing
        Me.td_consggconf.NTSRepositoryItemCheck = Nothing
        Me.td_consggconf.NTSRepositoryItemMemo = Nothing
        Me.td_consggconf.NTSRepositoryItemText = Nothing
        Me.td_consggconf.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_consggconf.OptionsFilter.AllowFilter = False
        Me.td_consggconf.Visible = True
        Me.td_consggconf.VisibleIndex = 13
        '
        'td_codagen
        '
        Me.td_codagen.AppearanceCell.Options.UseBackColor = True
        Me.td_codagen.AppearanceCell.Options.UseTextOptions = True
        Me.td_codagen.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_codagen.Caption = "Agente 1"
        Me.td_codagen.Enabled = True
        Me.td_codagen.FieldName = "td_codagen"
        Me.td_codagen.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_codagen.Name = "td_codagen"
        Me.td_codagen.NTSRepositoryComboBox = Nothing
        Me.td_codagen.NTSRepositoryItemCheck = Nothing
        Me.td_codagen.NTSRepositoryItemMemo = Nothing
        Me.td_codagen.NTSRepositoryItemText = Nothing
        Me.td_codagen.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_codagen.OptionsFilter.AllowFilter = False
        Me.td_codagen.Visible = True
        Me.td_codagen.VisibleIndex = 14
        '
        'td_descodagen
        '
        Me.td_descodagen.AppearanceCell.Options.UseBackColor = True
        Me.td_descodagen.AppearanceCell.Options.UseTextOptions = True
        Me.td_descodagen.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_descodagen.Caption = "Descr. agente 1"
        Me.td_descodagen.Enabled = True
        Me.td_descodagen.FieldName = "td_descodagen"
        Me.td_descodagen.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_descodagen.Name = "td_descodagen"
        Me.td_descodagen.NTSRepositoryComboBox = Nothing
        Me.td_descodagen.NTSRepositoryItemCheck = Nothing
        Me.td_descodagen.NTSRepositoryItemMemo = Nothing
        Me.td_descodagen.NTSRepositoryItemText = Nothing
        Me.td_descodagen.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_descodagen.OptionsFilter.AllowFilter = False
        Me.td_descodagen.Visible = True
        Me.td_descodagen.VisibleIndex = 15
        '
        'td_codagen2
        '
        Me.td_codagen2.AppearanceCell.Options.UseBackColor = True
        Me.td_codagen2.AppearanceCell.Options.UseTextOptions = True
        Me.td_codagen2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_codagen2.Caption = "Agente 2"
        Me.td_codagen2.Enabled = True
        Me.td_codagen2.FieldName = "td_codagen2"
        Me.td_codagen2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_codagen2.Name = "td_codagen2"
        Me.td_codagen2.NTSRepositoryComboBox = Nothing
        Me.td_codagen2.NTSRepositoryItemCheck = Nothing
        Me.td_codagen2.NTSRepositoryItemMemo = Nothing
        Me.td_codagen2.NTSRepositoryItemText = Nothing
        Me.td_codagen2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_codagen2.OptionsFilter.AllowFilter = False
        Me.td_codagen2.Visible = True
        Me.td_codagen2.VisibleIndex = 16
        '
        'td_descodagen2
        '
        Me.td_descodagen2.AppearanceCell.Options.UseBackColor = True
        Me.td_descodagen2.AppearanceCell.Options.UseTextOptions = True
        Me.td_descodagen2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_descodagen2.Caption = "Descr. agente 2"
        Me.td_descodagen2.Enabled = True
        Me.td_descodagen2.FieldName = "td_descodagen2"
        Me.td_descodagen2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_descodagen2.Name = "td_descodagen2"
        Me.td_descodagen2.NTSRepositoryComboBox = Nothing
        Me.td_descodagen2.NTSRepositoryItemCheck = Nothing
        Me.td_descodagen2.NTSRepositoryItemMemo = Nothing
        Me.td_descodagen2.NTSRepositoryItemText = Nothing
        Me.td_descodagen2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_descodagen2.OptionsFilter.AllowFilter = False
        Me.td_descodagen2.Visible = True
        Me.td_descodagen2.VisibleIndex = 17
        '
        'td_conto
        '
        Me.td_conto.AppearanceCell.Options.UseBackColor = True
        Me.td_conto.AppearanceCell.Options.UseTextOptions = True
        Me.td_conto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_conto.Caption = "Cliente"
        Me.td_conto.Enabled = True
        Me.td_conto.FieldName = "td_conto"
        Me.td_conto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_conto.Name = "td_conto"
        Me.td_conto.NTSRepositoryComboBox = Nothing
        Me.td_conto.NTSRepositoryItemCheck = Nothing
        Me.td_conto.NTSRepositoryItemMemo = Nothing
        Me.td_conto.NTSRepositoryItemText = Nothing
        Me.td_conto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_conto.OptionsFilter.AllowFilter = False
        Me.td_conto.Visible = True
        Me.td_conto.VisibleIndex = 18
        '
        'td_desconto
        '
        Me.td_desconto.AppearanceCell.Options.UseBackColor = True
        Me.td_desconto.AppearanceCell.Options.UseTextOptions = True
        Me.td_desconto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_desconto.Caption = "Descr. cliente"
        Me.td_desconto.Enabled = True
        Me.td_desconto.FieldName = "td_desconto"
        Me.td_desconto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_desconto.Name = "td_desconto"
        Me.td_desconto.NTSRepositoryComboBox = Nothing
        Me.td_desconto.NTSRepositoryItemCheck = Nothing
        Me.td_desconto.NTSRepositoryItemMemo = Nothing
        Me.td_desconto.NTSRepositoryItemText = Nothing
        Me.td_desconto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_desconto.OptionsFilter.AllowFilter = False
        Me.td_desconto.Visible = True
        Me.td_desconto.VisibleIndex = 19
        '
        'td_flevas
        '
        Me.td_flevas.AppearanceCell.Options.UseBackColor = True
        Me.td_flevas.AppearanceCell.Options.UseTextOptions = True
        Me.td_flevas.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_flevas.Caption = "Evaso"
        Me.td_flevas.Enabled = True
        Me.td_flevas.FieldName = "td_flevas"
        Me.td_flevas.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_flevas.Name = "td_flevas"
        Me.td_flevas.NTSRepositoryComboBox = Nothing
        Me.td_flevas.NTSRepositoryItemCheck = Nothing
        Me.td_flevas.NTSRepositoryItemMemo = Nothing
        Me.td_flevas.NTSRepositoryItemText = Nothing
        Me.td_flevas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_flevas.OptionsFilter.AllowFilter = False
        Me.td_flevas.Visible = True
        Me.td_flevas.VisibleIndex = 20
        '
        'td_flstam
        '
        Me.td_flstam.AppearanceCell.Options.UseBackColor = True
        Me.td_flstam.AppearanceCell.Options.UseTextOptions = True
        Me.td_flstam.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_flstam.Caption = "Stampato"
        Me.td_flstam.Enabled = True
        Me.td_flstam.FieldName = "td_flstam"
        Me.td_flstam.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_flstam.Name = "td_flstam"
        Me.td_flstam.NTSRepositoryComboBox = Nothing
        Me.td_flstam.NTSRepositoryItemCheck = Nothing
        Me.td_flstam.NTSRepositoryItemMemo = Nothing
        Me.td_flstam.NTSRepositoryItemText = Nothing
        Me.td_flstam.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.td_flstam.OptionsFilter.AllowFilter = False
        Me.td_flstam.Visible = True
        Me.td_flstam.VisibleIndex = 21
        '
        'td_confermato
        '
        Me.td_confermato.AppearanceCell.Options.UseBackColor = True
        Me.td_confermato.AppearanceCell.Options.UseTextOptions = True
        Me.td_confermato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.td_confermato.Caption = "Confermato"
        Me.td_confermato.Enabled = True
        Me.td_confermato.FieldName = "td_confermato"
        Me.td_confermato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_confermato.Name = "td_confermato"
        Me.td_confermato.NTSRepositoryComboBox = Nothing
    End Sub

#End Region

End Class
