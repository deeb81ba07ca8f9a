Partial Class FRMCSGSER
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla all'interno dell'editor del codice.
    Private Sub InitializeComponentPart7()
        Me.td_confermato.NTSRepositoryItemCheck = Nothing
        Me.td_confermato.NTSRepositoryItemMemo = Nothing
        Me.td_confermato.NTSRepositoryItemText = Nothing
        Me.td_confermato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.td_confermato.OptionsFilter.AllowFilter = False
        Me.td_confermato.Visible = True
        Me.td_confermato.VisibleIndex = 22
        '
        'td_rilasciato
        '
        Me.td_rilasciato.AppearanceCell.Options.UseBackColor = True
        Me.td_rilasciato.AppearanceCell.Options.UseTextOptions = True
        Me.td_rilasciato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_rilasciato.Caption = "Rilasciato"
        Me.td_rilasciato.Enabled = True
        Me.td_rilasciato.FieldName = "td_rilasciato"
        Me.td_rilasciato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_rilasciato.Name = "td_rilasciato"
        Me.td_rilasciato.NTSRepositoryComboBox = Nothing
        Me.td_rilasciato.NTSRepositoryItemCheck = Nothing
        Me.td_rilasciato.NTSRepositoryItemMemo = Nothing
        Me.td_rilasciato.NTSRepositoryItemText = Nothing
        Me.td_rilasciato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.td_rilasciato.OptionsFilter.AllowFilter = False
        Me.td_rilasciato.Visible = True
        Me.td_rilasciato.VisibleIndex = 23
        '
        'td_abband
        '
        Me.td_abband.AppearanceCell.Options.UseBackColor = True
        Me.td_abband.AppearanceCell.Options.UseTextOptions = True
        Me.td_abband.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_abband.Caption = "Rifiutato"
        Me.td_abband.Enabled = True
        Me.td_abband.FieldName = "td_abband"
        Me.td_abband.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_abband.Name = "td_abband"
        Me.td_abband.NTSRepositoryComboBox = Nothing
        Me.td_abband.NTSRepositoryItemCheck = Nothing
        Me.td_abband.NTSRepositoryItemMemo = Nothing
        Me.td_abband.NTSRepositoryItemText = Nothing
        Me.td_abband.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.td_abband.OptionsFilter.AllowFilter = False
        Me.td_abband.Visible = True
        Me.td_abband.VisibleIndex = 24
        '
        'td_annull
        '
        Me.td_annull.AppearanceCell.Options.UseBackColor = True
        Me.td_annull.AppearanceCell.Options.UseTextOptions = True
        Me.td_annull.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_annull.Caption = "Annullato"
        Me.td_annull.Enabled = True
        Me.td_annull.FieldName = "td_annull"
        Me.td_annull.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_annull.Name = "td_annull"
        Me.td_annull.NTSRepositoryComboBox = Nothing
        Me.td_annull.NTSRepositoryItemCheck = Nothing
        Me.td_annull.NTSRepositoryItemMemo = Nothing
        Me.td_annull.NTSRepositoryItemText = Nothing
        Me.td_annull.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.td_annull.OptionsFilter.AllowFilter = False
        Me.td_annull.Visible = True
        Me.td_annull.VisibleIndex = 25
        '
        'td_chiuso
        '
        Me.td_chiuso.AppearanceCell.Options.UseBackColor = True
        Me.td_chiuso.AppearanceCell.Options.UseTextOptions = True
        Me.td_chiuso.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_chiuso.Caption = "Chiuso"
        Me.td_chiuso.Enabled = True
        Me.td_chiuso.FieldName = "td_chiuso"
        Me.td_chiuso.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_chiuso.Name = "td_chiuso"
        Me.td_chiuso.NTSRepositoryComboBox = Nothing
        Me.td_chiuso.NTSRepositoryItemCheck = Nothing
        Me.td_chiuso.NTSRepositoryItemMemo = Nothing
        Me.td_chiuso.NTSRepositoryItemText = Nothing
        Me.td_chiuso.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.td_chiuso.OptionsFilter.AllowFilter = False
        Me.td_chiuso.Visible = True
        Me.td_chiuso.VisibleIndex = 26
        '
        'td_totmerce
        '
        Me.td_totmerce.AppearanceCell.Options.UseBackColor = True
        Me.td_totmerce.AppearanceCell.Options.UseTextOptions = True
        Me.td_totmerce.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_totmerce.Caption = "Totale offerta"
        Me.td_totmerce.Enabled = True
        Me.td_totmerce.FieldName = "td_totmerce"
        Me.td_totmerce.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_totmerce.Name = "td_totmerce"
        Me.td_totmerce.NTSRepositoryComboBox = Nothing
        Me.td_totmerce.NTSRepositoryItemCheck = Nothing
        Me.td_totmerce.NTSRepositoryItemMemo = Nothing
        Me.td_totmerce.NTSRepositoryItemText = Nothing
        Me.td_totmerce.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.td_totmerce.OptionsFilter.AllowFilter = False
        Me.td_totmerce.Visible = True
        Me.td_totmerce.VisibleIndex = 27
        '
        'td_codchia
        '
        Me.td_codchia.AppearanceCell.Options.UseBackColor = True
        Me.td_codchia.AppearanceCell.Options.UseTextOptions = True
        Me.td_codchia.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.td_codchia.Caption = "Codice chiamata"
        Me.td_codchia.Enabled = False
        Me.td_codchia.FieldName = "td_codchia"
        Me.td_codchia.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.td_codchia.Name = "td_codchia"
        Me.td_codchia.NTSRepositoryComboBox = Nothing
        Me.td_codchia.NTSRepositoryItemCheck = Nothing
        Me.td_codchia.NTSRepositoryItemMemo = Nothing
        Me.td_codchia.NTSRepositoryItemText = Nothing
        Me.td_codchia.OptionsColumn.AllowEdit = False
        Me.td_codchia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.td_codchia.OptionsColumn.ReadOnly = True
        Me.td_codchia.OptionsFilter.AllowFilter = False
        '
        'grLead
        '
        Me.grLead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grLead.EmbeddedNavigator.Name = ""
        Me.grLead.Location = New System.Drawing.Point(0, 20)
        Me.grLead.MainView = Me.grvLead
        Me.grLead.Name = "grLead"
        Me.grLead.Size = New System.Drawing.Size(925, 218)
        Me.grLead.TabIndex = 562
        Me.grLead.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvLead})
        '
        'grvLead
        '
        Me.grvLead.ActiveFilterEnabled = False
        Me.grvLead.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.le_codlead, Me.le_descr1, Me.le_descr2, Me.le_siglaric, Me.le_indir, Me.le_cap, Me.le_citta, Me.le_prov, Me.le_stato, Me.le_desstato, Me.le_codfis, Me.le_pariva, Me.le_telef, Me.le_cell, Me.le_faxtlx, Me.le_email, Me.le_website, Me.le_webuid, Me.le_webpwd, Me.le_usaem, Me.le_contatt, Me.le_zona, Me.le_deszona, Me.le_categ, Me.le_descateg, Me.le_agente, Me.le_desagente, Me.le_agente2, Me.le_desagente2, Me.le_abi, Me.le_banc1, Me.le_cab, Me.le_banc2, Me.le_note, Me.le_note2, Me.le_codling, Me.le_descodling, Me.le_status, Me.le_codcana, Me.le_descodcana, Me.le_conto, Me.le_desconto, Me.le_titolo, Me.le_codcptr, Me.le_descodcptr, Me.le_codpartn, Me.le_descodpartn, Me.le_opinc, Me.le_desopinc, Me.le_codperv, Me.le_descodperv, Me.le_coddest, Me.le_descoddest, Me.le_clascon, Me.le_desclascon, Me.le_listino, Me.le_deslistino, Me.le_privacy, Me.le_contattato, Me.le_nonint})
        Me.grvLead.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvLead.Enabled = True
        Me.grvLead.GridControl = Me.grLead
        Me.grvLead.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvLead.MinRowHeight = 14
        Me.grvLead.Name = "grvLead"
        Me.grvLead.NTSAllowDelete = True
        Me.grvLead.NTSAllowInsert = True
        Me.grvLead.NTSAllowUpdate = True
        Me.grvLead.NTSMenuContext = Nothing
        Me.grvLead.OptionsCustomization.AllowRowSizing = True
        Me.grvLead.OptionsFilter.AllowFilterEditor = False
        Me.grvLead.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvLead.OptionsNavigation.UseTabKey = False
        Me.grvLead.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvLead.OptionsView.ColumnAutoWidth = False
        Me.grvLead.OptionsView.EnableAppearanceEvenRow = True
        Me.grvLead.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvLead.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvLead.OptionsView.ShowGroupPanel = False
        Me.grvLead.RowHeight = 16
        '
        'le_codlead
        '
        Me.le_codlead.AppearanceCell.Options.UseBackColor = True
        Me.le_codlead.AppearanceCell.Options.UseTextOptions = True
        Me.le_codlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_codlead.Caption = "ID Lead"
        Me.le_codlead.Enabled = True
        Me.le_codlead.FieldName = "le_codlead"
        Me.le_codlead.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_codlead.Name = "le_codlead"
        Me.le_codlead.NTSRepositoryComboBox = Nothing
        Me.le_codlead.NTSRepositoryItemCheck = Nothing
        Me.le_codlead.NTSRepositoryItemMemo = Nothing
        Me.le_codlead.NTSRepositoryItemText = Nothing
        Me.le_codlead.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_codlead.OptionsFilter.AllowFilter = False
        Me.le_codlead.Visible = True
        Me.le_codlead.VisibleIndex = 0
        '
        'le_descr1
        '
        Me.le_descr1.AppearanceCell.Options.UseBackColor = True
        Me.le_descr1.AppearanceCell.Options.UseTextOptions = True
        Me.le_descr1.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_descr1.Caption = "Rag. sociale/descr. 1"
        Me.le_descr1.Enabled = True
        Me.le_descr1.FieldName = "le_descr1"
        Me.le_descr1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_descr1.Name = "le_descr1"
        Me.le_descr1.NTSRepositoryComboBox = Nothing
        Me.le_descr1.NTSRepositoryItemCheck = Nothing
        Me.le_descr1.NTSRepositoryItemMemo = Nothing
        Me.le_descr1.NTSRepositoryItemText = Nothing
        Me.le_descr1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_descr1.OptionsFilter.AllowFilter = False
        Me.le_descr1.Visible = True
        Me.le_descr1.VisibleIndex = 1
        '
        'le_descr2
        '
        Me.le_descr2.AppearanceCell.Options.UseBackColor = True
        Me.le_descr2.AppearanceCell.Options.UseTextOptions = True
        Me.le_descr2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_descr2.Caption = "Rag. sociale/descr. 2"
        Me.le_descr2.Enabled = True
        Me.le_descr2.FieldName = "le_descr2"
        Me.le_descr2.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_descr2.Name = "le_descr2"
        Me.le_descr2.NTSRepositoryComboBox = Nothing
        Me.le_descr2.NTSRepositoryItemCheck = Nothing
        Me.le_descr2.NTSRepositoryItemMemo = Nothing
        Me.le_descr2.NTSRepositoryItemText = Nothing
        Me.le_descr2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_descr2.OptionsFilter.AllowFilter = False
        Me.le_descr2.Visible = True
        Me.le_descr2.VisibleIndex = 2
        '
        'le_siglaric
        '
        Me.le_siglaric.AppearanceCell.Options.UseBackColor = True
        Me.le_siglaric.AppearanceCell.Options.UseTextOptions = True
        Me.le_siglaric.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_siglaric.Caption = "Sigla di ricerca"
        Me.le_siglaric.Enabled = True
        Me.le_siglaric.FieldName = "le_siglaric"
        Me.le_siglaric.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_siglaric.Name = "le_siglaric"
        Me.le_siglaric.NTSRepositoryComboBox = Nothing
        Me.le_siglaric.NTSRepositoryItemCheck = Nothing
        Me.le_siglaric.NTSRepositoryItemMemo = Nothing
        Me.le_siglaric.NTSRepositoryItemText = Nothing
        Me.le_siglaric.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_siglaric.OptionsFilter.AllowFilter = False
        Me.le_siglaric.Visible = True
        Me.le_siglaric.VisibleIndex = 3
        '
        'le_indir
        '
        Me.le_indir.AppearanceCell.Options.UseBackColor = True
        Me.le_indir.AppearanceCell.Options.UseTextOptions = True
        Me.le_indir.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_indir.Caption = "Indirizzo"
        Me.le_indir.Enabled = True
        Me.le_indir.FieldName = "le_indir"
        Me.le_indir.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_indir.Name = "le_indir"
        Me.le_indir.NTSRepositoryComboBox = Nothing
        Me.le_indir.NTSRepositoryItemCheck = Nothing
        Me.le_indir.NTSRepositoryItemMemo = Nothing
        Me.le_indir.NTSRepositoryItemText = Nothing
        Me.le_indir.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_indir.OptionsFilter.AllowFilter = False
        Me.le_indir.Visible = True
        Me.le_indir.VisibleIndex = 4
        '
        'le_cap
        '
        Me.le_cap.AppearanceCell.Options.UseBackColor = True
        Me.le_cap.AppearanceCell.Options.UseTextOptions = True
        Me.le_cap.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_cap.Caption = "C.A.P."
        Me.le_cap.Enabled = True
        Me.le_cap.FieldName = "le_cap"
        Me.le_cap.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_cap.Name = "le_cap"
        Me.le_cap.NTSRepositoryComboBox = Nothing
        Me.le_cap.NTSRepositoryItemCheck = Nothing
        Me.le_cap.NTSRepositoryItemMemo = Nothing
        Me.le_cap.NTSRepositoryItemText = Nothing
        Me.le_cap.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_cap.OptionsFilter.AllowFilter = False
        Me.le_cap.Visible = True
        Me.le_cap.VisibleIndex = 5
        '
        'le_citta
        '
        Me.le_citta.AppearanceCell.Options.UseBackColor = True
        Me.le_citta.AppearanceCell.Options.UseTextOptions = True
        Me.le_citta.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_citta.Caption = "Città"
        Me.le_citta.Enabled = True
        Me.le_citta.FieldName = "le_citta"
        Me.le_citta.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_citta.Name = "le_citta"
        Me.le_citta.NTSRepositoryComboBox = Nothing
        Me.le_citta.NTSRepositoryItemCheck = Nothing
        Me.le_citta.NTSRepositoryItemMemo = Nothing
        Me.le_citta.NTSRepositoryItemText = Nothing
        Me.le_citta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_citta.OptionsFilter.AllowFilter = False
        Me.le_citta.Visible = True
        Me.le_citta.VisibleIndex = 6
        '
        'le_prov
        '
        Me.le_prov.AppearanceCell.Options.UseBackColor = True
        Me.le_prov.AppearanceCell.Options.UseTextOptions = True
        Me.le_prov.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_prov.Caption = "Provincia"
        Me.le_prov.Enabled = True
        Me.le_prov.FieldName = "le_prov"
        Me.le_prov.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_prov.Name = "le_prov"
        Me.le_prov.NTSRepositoryComboBox = Nothing
        Me.le_prov.NTSRepositoryItemCheck = Nothing
        Me.le_prov.NTSRepositoryItemMemo = Nothing
        Me.le_prov.NTSRepositoryItemText = Nothing
        Me.le_prov.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_prov.OptionsFilter.AllowFilter = False
        Me.le_prov.Visible = True
        Me.le_prov.VisibleIndex = 7
        '
        'le_stato
        '
        Me.le_stato.AppearanceCell.Options.UseBackColor = True
        Me.le_stato.AppearanceCell.Options.UseTextOptions = True
        Me.le_stato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_stato.Caption = "Stato"
        Me.le_stato.Enabled = True
        Me.le_stato.FieldName = "le_stato"
        Me.le_stato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_stato.Name = "le_stato"
        Me.le_stato.NTSRepositoryComboBox = Nothing
        Me.le_stato.NTSRepositoryItemCheck = Nothing
        Me.le_stato.NTSRepositoryItemMemo = Nothing
        Me.le_stato.NTSRepositoryItemText = Nothing
        Me.le_stato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_stato.OptionsFilter.AllowFilter = False
        Me.le_stato.Visible = True
        Me.le_stato.VisibleIndex = 8
        '
        'le_desstato
        '
        Me.le_desstato.AppearanceCell.Options.UseBackColor = True
        Me.le_desstato.AppearanceCell.Options.UseTextOptions = True
        Me.le_desstato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_desstato.Caption = "Descr. stato"
        Me.le_desstato.Enabled = True
        Me.le_desstato.FieldName = "le_desstato"
        Me.le_desstato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_desstato.Name = "le_desstato"
        Me.le_desstato.NTSRepositoryComboBox = Nothing
        Me.le_desstato.NTSRepositoryItemCheck = Nothing
        Me.le_desstato.NTSRepositoryItemMemo = Nothing
        Me.le_desstato.NTSRepositoryItemText = Nothing
        Me.le_desstato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_desstato.OptionsFilter.AllowFilter = False
        Me.le_desstato.Visible = True
        Me.le_desstato.VisibleIndex = 9
        '
        'le_codfis
        '
        Me.le_codfis.AppearanceCell.Options.UseBackColor = True
        Me.le_codfis.AppearanceCell.Options.UseTextOptions = True
        Me.le_codfis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_codfis.Caption = "Codice Fiscale"
        Me.le_codfis.Enabled = True
        Me.le_codfis.FieldName = "le_codfis"
        Me.le_codfis.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_codfis.Name = "le_codfis"
        Me.le_codfis.NTSRepositoryComboBox = Nothing
        Me.le_codfis.NTSRepositoryItemCheck = Nothing
        Me.le_codfis.NTSRepositoryItemMemo = Nothing
        Me.le_codfis.NTSRepositoryItemText = Nothing
        Me.le_codfis.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_codfis.OptionsFilter.AllowFilter = False
        Me.le_codfis.Visible = True
        Me.le_codfis.VisibleIndex = 10
        '
        'le_pariva
        '
        Me.le_pariva.AppearanceCell.Options.UseBackColor = True
        Me.le_pariva.AppearanceCell.Options.UseTextOptions = True
        Me.le_pariva.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_pariva.Caption = "Partita Iva"
        Me.le_pariva.Enabled = True
        Me.le_pariva.FieldName = "le_pariva"
        Me.le_pariva.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_pariva.Name = "le_pariva"
        Me.le_pariva.NTSRepositoryComboBox = Nothing
        Me.le_pariva.NTSRepositoryItemCheck = Nothing
        Me.le_pariva.NTSRepositoryItemMemo = Nothing
        Me.le_pariva.NTSRepositoryItemText = Nothing
        Me.le_pariva.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_pariva.OptionsFilter.AllowFilter = False
        Me.le_pariva.Visible = True
        Me.le_pariva.VisibleIndex = 11
        '
        'le_telef
        '
        Me.le_telef.AppearanceCell.Options.UseBackColor = True
        Me.le_telef.AppearanceCell.Options.UseTextOptions = True
        Me.le_telef.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_telef.Caption = "Telefono"
        Me.le_telef.Enabled = True
        Me.le_telef.FieldName = "le_telef"
        Me.le_telef.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_telef.Name = "le_telef"
        Me.le_telef.NTSRepositoryComboBox = Nothing
        Me.le_telef.NTSRepositoryItemCheck = Nothing
        Me.le_telef.NTSRepositoryItemMemo = Nothing
        Me.le_telef.NTSRepositoryItemText = Nothing
        Me.le_telef.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_telef.OptionsFilter.AllowFilter = False
        Me.le_telef.Visible = True
        Me.le_telef.VisibleIndex = 12
        '
        'le_cell
        '
        Me.le_cell.AppearanceCell.Options.UseBackColor = True
        Me.le_cell.AppearanceCell.Options.UseTextOptions = True
        Me.le_cell.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_cell.Caption = "Cellulare"
        Me.le_cell.Enabled = True
        Me.le_cell.FieldName = "le_cell"
        Me.le_cell.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_cell.Name = "le_cell"
        Me.le_cell.NTSRepositoryComboBox = Nothing
        Me.le_cell.NTSRepositoryItemCheck = Nothing
        Me.le_cell.NTSRepositoryItemMemo = Nothing
        Me.le_cell.NTSRepositoryItemText = Nothing
        Me.le_cell.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_cell.OptionsFilter.AllowFilter = False
        Me.le_cell.Visible = True
        Me.le_cell.VisibleIndex = 13
        '
        'le_faxtlx
        '
        Me.le_faxtlx.AppearanceCell.Options.UseBackColor = True
        Me.le_faxtlx.AppearanceCell.Options.UseTextOptions = True
        Me.le_faxtlx.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_faxtlx.Caption = "Fax"
        Me.le_faxtlx.Enabled = True
        Me.le_faxtlx.FieldName = "le_faxtlx"
        Me.le_faxtlx.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_faxtlx.Name = "le_faxtlx"
        Me.le_faxtlx.NTSRepositoryComboBox = Nothing
        Me.le_faxtlx.NTSRepositoryItemCheck = Nothing
        Me.le_faxtlx.NTSRepositoryItemMemo = Nothing
        Me.le_faxtlx.NTSRepositoryItemText = Nothing
        Me.le_faxtlx.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_faxtlx.OptionsFilter.AllowFilter = False
        Me.le_faxtlx.Visible = True
        Me.le_faxtlx.VisibleIndex = 14
        '
        'le_email
        '
        Me.le_email.AppearanceCell.Options.UseBackColor = True
        Me.le_email.AppearanceCell.Options.UseTextOptions = True
        Me.le_email.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_email.Caption = "Indirizzo e-mail"
        Me.le_email.Enabled = True
        Me.le_email.FieldName = "le_email"
        Me.le_email.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_email.Name = "le_email"
        Me.le_email.NTSRepositoryComboBox = Nothing
        Me.le_email.NTSRepositoryItemCheck = Nothing
        Me.le_email.NTSRepositoryItemMemo = Nothing
        Me.le_email.NTSRepositoryItemText = Nothing
        Me.le_email.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_email.OptionsFilter.AllowFilter = False
        Me.le_email.Visible = True
        Me.le_email.VisibleIndex = 15
        '
        'le_website
        '
        Me.le_website.AppearanceCell.Options.UseBackColor = True
        Me.le_website.AppearanceCell.Options.UseTextOptions = True
        Me.le_website.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_website.Caption = "Web-site"
        Me.le_website.Enabled = True
        Me.le_website.FieldName = "le_website"
        Me.le_website.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_website.Name = "le_website"
        Me.le_website.NTSRepositoryComboBox = Nothing
        Me.le_website.NTSRepositoryItemCheck = Nothing
        Me.le_website.NTSRepositoryItemMemo = Nothing
        Me.le_website.NTSRepositoryItemText = Nothing
        Me.le_website.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_website.OptionsFilter.AllowFilter = False
        Me.le_website.Visible = True
        Me.le_website.VisibleIndex = 16
        '
        'le_webuid
        '
        Me.le_webuid.AppearanceCell.Options.UseBackColor = True
        Me.le_webuid.AppearanceCell.Options.UseTextOptions = True
        Me.le_webuid.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_webuid.Caption = "UserID web-site"
        Me.le_webuid.Enabled = True
        Me.le_webuid.FieldName = "le_webuid"
        Me.le_webuid.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_webuid.Name = "le_webuid"
        Me.le_webuid.NTSRepositoryComboBox = Nothing
        Me.le_webuid.NTSRepositoryItemCheck = Nothing
        Me.le_webuid.NTSRepositoryItemMemo = Nothing
        Me.le_webuid.NTSRepositoryItemText = Nothing
        Me.le_webuid.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_webuid.OptionsFilter.AllowFilter = False
        Me.le_webuid.Visible = True
        Me.le_webuid.VisibleIndex = 17
        '
        'le_webpwd
        '
        Me.le_webpwd.AppearanceCell.Options.UseBackColor = True
        Me.le_webpwd.AppearanceCell.Options.UseTextOptions = True
        Me.le_webpwd.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_webpwd.Caption = "Password Web-Site"
        Me.le_webpwd.Enabled = True
        Me.le_webpwd.FieldName = "le_webpwd"
        Me.le_webpwd.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_webpwd.Name = "le_webpwd"
        Me.le_webpwd.NTSRepositoryComboBox = Nothing
        Me.le_webpwd.NTSRepositoryItemCheck = Nothing
        Me.le_webpwd.NTSRepositoryItemMemo = Nothing
        Me.le_webpwd.NTSRepositoryItemText = Nothing
        Me.le_webpwd.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_webpwd.OptionsFilter.AllowFilter = False
        Me.le_webpwd.Visible = True
        Me.le_webpwd.VisibleIndex = 18
        '
        'le_usaem
        '
        Me.le_usaem.AppearanceCell.Options.UseBackColor = True
        Me.le_usaem.AppearanceCell.Options.UseTextOptions = True
        Me.le_usaem.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_usaem.Caption = "Mod. corrisp."
        Me.le_usaem.Enabled = True
        Me.le_usaem.FieldName = "le_usaem"
        Me.le_usaem.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_usaem.Name = "le_usaem"
        Me.le_usaem.NTSRepositoryComboBox = Nothing
        Me.le_usaem.NTSRepositoryItemCheck = Nothing
        Me.le_usaem.NTSRepositoryItemMemo = Nothing
        Me.le_usaem.NTSRepositoryItemText = Nothing
        Me.le_usaem.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_usaem.OptionsFilter.AllowFilter = False
        Me.le_usaem.Visible = True
        Me.le_usaem.VisibleIndex = 19
        '
        'le_contatt
        '
        Me.le_contatt.AppearanceCell.Options.UseBackColor = True
        Me.le_contatt.AppearanceCell.Options.UseTextOptions = True
        Me.le_contatt.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_contatt.Caption = "Contatto"
        Me.le_contatt.Enabled = True
        Me.le_contatt.FieldName = "le_contatt"
        Me.le_contatt.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_contatt.Name = "le_contatt"
        Me.le_contatt.NTSRepositoryComboBox = Nothing
        Me.le_contatt.NTSRepositoryItemCheck = Nothing
        Me.le_contatt.NTSRepositoryItemMemo = Nothing
        Me.le_contatt.NTSRepositoryItemText = Nothing
        Me.le_contatt.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_contatt.OptionsFilter.AllowFilter = False
        Me.le_contatt.Visible = True
        Me.le_contatt.VisibleIndex = 20
        '
        'le_zona
        '
        Me.le_zona.AppearanceCell.Options.UseBackColor = True
        Me.le_zona.AppearanceCell.Options.UseTextOptions = True
        Me.le_zona.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_zona.Caption = "Zona"
        Me.le_zona.Enabled = True
        Me.le_zona.FieldName = "le_zona"
        Me.le_zona.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_zona.Name = "le_zona"
        Me.le_zona.NTSRepositoryComboBox = Nothing
        Me.le_zona.NTSRepositoryItemCheck = Nothing
        Me.le_zona.NTSRepositoryItemMemo = Nothing
        Me.le_zona.NTSRepositoryItemText = Nothing
        Me.le_zona.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_zona.OptionsFilter.AllowFilter = False
        Me.le_zona.Visible = True
        Me.le_zona.VisibleIndex = 21
        '
        'le_deszona
        '
        Me.le_deszona.AppearanceCell.Options.UseBackColor = True
        Me.le_deszona.AppearanceCell.Options.UseTextOptions = True
        Me.le_deszona.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_deszona.Caption = "Descr. zona"
        Me.le_deszona.Enabled = True
        Me.le_deszona.FieldName = "le_deszona"
        Me.le_deszona.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_deszona.Name = "le_deszona"
        Me.le_deszona.NTSRepositoryComboBox = Nothing
        Me.le_deszona.NTSRepositoryItemCheck = Nothing
        Me.le_deszona.NTSRepositoryItemMemo = Nothing
        Me.le_deszona.NTSRepositoryItemText = Nothing
        Me.le_deszona.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_deszona.OptionsFilter.AllowFilter = False
        Me.le_deszona.Visible = True
        Me.le_deszona.VisibleIndex = 22
        '
        'le_categ
        '
        Me.le_categ.AppearanceCell.Options.UseBackColor = True
        Me.le_categ.AppearanceCell.Options.UseTextOptions = True
        Me.le_categ.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_categ.Caption = "Categoria"
        Me.le_categ.Enabled = True
        Me.le_categ.FieldName = "le_categ"
        Me.le_categ.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_categ.Name = "le_categ"
        Me.le_categ.NTSRepositoryComboBox = Nothing
        Me.le_categ.NTSRepositoryItemCheck = Nothing
        Me.le_categ.NTSRepositoryItemMemo = Nothing
        Me.le_categ.NTSRepositoryItemText = Nothing
        Me.le_categ.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_categ.OptionsFilter.AllowFilter = False
        Me.le_categ.Visible = True
        Me.le_categ.VisibleIndex = 23
        '
        'le_descateg
        '
        Me.le_descateg.AppearanceCell.Options.UseBackColor = True
        Me.le_descateg.AppearanceCell.Options.UseTextOptions = True
        Me.le_descateg.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_descateg.Caption = "Descr. categoria"
        Me.le_descateg.Enabled = True
        Me.le_descateg.FieldName = "le_descateg"
        Me.le_descateg.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_descateg.Name = "le_descateg"
        Me.le_descateg.NTSRepositoryComboBox = Nothing
        Me.le_descateg.NTSRepositoryItemCheck = Nothing
        Me.le_descateg.NTSRepositoryItemMemo = Nothing
        Me.le_descateg.NTSRepositoryItemText = Nothing
        Me.le_descateg.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_descateg.OptionsFilter.AllowFilter = False
        Me.le_descateg.Visible = True
        Me.le_descateg.VisibleIndex = 24
        '
        'le_agente
        '
        Me.le_agente.AppearanceCell.Options.UseBackColor = True
        Me.le_agente.AppearanceCell.Options.UseTextOptions = True
        Me.le_agente.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.le_agente.Caption = "Agente"
        Me.le_agente.Enabled = True
        Me.le_agente.FieldName = "le_agente"
        Me.le_agente.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.le_agente.Name = "le_agente"
        Me.le_agente.NTSRepositoryComboBox = Nothing
        Me.le_agente.NTSRepositoryItemCheck = Nothing
        Me.le_agente.NTSRepositoryItemMemo = Nothing
        Me.le_agente.NTSRepositoryItemText = Nothing
        Me.le_agente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.le_agente.OptionsFilter.AllowFilter = False
        Me.le_agente.Visible = True
        Me.le_agente.VisibleIndex = 25
    End Sub

End Class
