Partial Class FRMCSGSER
    Inherits FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    Private Sub InitializeComponentPart9()
        Me.grvAttc.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ac_codattc, Me.ac_codattp, Me.ac_descodattp, Me.ac_dataesec, Me.ac_oraesec, Me.ac_oggetto, Me.ac_codlead, Me.ac_descodlead, Me.ac_codtaco, Me.ac_descodtaco, Me.ac_codchia, Me.ac_descodchia, Me.ac_commeca, Me.ac_descommeca, Me.ac_salcon, Me.ac_opinc, Me.ac_desopinc, Me.ac_codcena, Me.ac_descodcena, Me.ac_persona, Me.ac_luogo, Me.ac_note, Me.ac_unmis, Me.ac_unmisfa, Me.ac_paprogr, Me.ac_fatturato})
        Me.grvAttc.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvAttc.Enabled = True
        Me.grvAttc.GridControl = Me.grAttc
        Me.grvAttc.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvAttc.MinRowHeight = 14
        Me.grvAttc.Name = "grvAttc"
        Me.grvAttc.NTSAllowDelete = True
        Me.grvAttc.NTSAllowInsert = True
        Me.grvAttc.NTSAllowUpdate = True
        Me.grvAttc.NTSMenuContext = Nothing
        Me.grvAttc.OptionsCustomization.AllowRowSizing = True
        Me.grvAttc.OptionsFilter.AllowFilterEditor = False
        Me.grvAttc.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvAttc.OptionsNavigation.UseTabKey = False
        Me.grvAttc.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvAttc.OptionsView.ColumnAutoWidth = False
        Me.grvAttc.OptionsView.EnableAppearanceEvenRow = True
        Me.grvAttc.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvAttc.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvAttc.OptionsView.ShowGroupPanel = False
        Me.grvAttc.RowHeight = 16
        '
        'ac_codattc
        '
        Me.ac_codattc.AppearanceCell.Options.UseBackColor = True
        Me.ac_codattc.AppearanceCell.Options.UseTextOptions = True
        Me.ac_codattc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_codattc.Caption = "ID Attività"
        Me.ac_codattc.Enabled = True
        Me.ac_codattc.FieldName = "ac_codattc"
        Me.ac_codattc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_codattc.Name = "ac_codattc"
        Me.ac_codattc.NTSRepositoryComboBox = Nothing
        Me.ac_codattc.NTSRepositoryItemCheck = Nothing
        Me.ac_codattc.NTSRepositoryItemMemo = Nothing
        Me.ac_codattc.NTSRepositoryItemText = Nothing
        Me.ac_codattc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_codattc.OptionsFilter.AllowFilter = False
        Me.ac_codattc.Visible = True
        Me.ac_codattc.VisibleIndex = 0
        '
        'ac_codattp
        '
        Me.ac_codattp.AppearanceCell.Options.UseBackColor = True
        Me.ac_codattp.AppearanceCell.Options.UseTextOptions = True
        Me.ac_codattp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_codattp.Caption = "ID Att. prev."
        Me.ac_codattp.Enabled = True
        Me.ac_codattp.FieldName = "ac_codattp"
        Me.ac_codattp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_codattp.Name = "ac_codattp"
        Me.ac_codattp.NTSRepositoryComboBox = Nothing
        Me.ac_codattp.NTSRepositoryItemCheck = Nothing
        Me.ac_codattp.NTSRepositoryItemMemo = Nothing
        Me.ac_codattp.NTSRepositoryItemText = Nothing
        Me.ac_codattp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_codattp.OptionsFilter.AllowFilter = False
        Me.ac_codattp.Visible = True
        Me.ac_codattp.VisibleIndex = 1
        '
        'ac_descodattp
        '
        Me.ac_descodattp.AppearanceCell.Options.UseBackColor = True
        Me.ac_descodattp.AppearanceCell.Options.UseTextOptions = True
        Me.ac_descodattp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_descodattp.Caption = "Descr. att. prev."
        Me.ac_descodattp.Enabled = True
        Me.ac_descodattp.FieldName = "ac_descodattp"
        Me.ac_descodattp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_descodattp.Name = "ac_descodattp"
        Me.ac_descodattp.NTSRepositoryComboBox = Nothing
        Me.ac_descodattp.NTSRepositoryItemCheck = Nothing
        Me.ac_descodattp.NTSRepositoryItemMemo = Nothing
        Me.ac_descodattp.NTSRepositoryItemText = Nothing
        Me.ac_descodattp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_descodattp.OptionsFilter.AllowFilter = False
        Me.ac_descodattp.Visible = True
        Me.ac_descodattp.VisibleIndex = 2
        '
        'ac_dataesec
        '
        Me.ac_dataesec.AppearanceCell.Options.UseBackColor = True
        Me.ac_dataesec.AppearanceCell.Options.UseTextOptions = True
        Me.ac_dataesec.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_dataesec.Caption = "Data"
        Me.ac_dataesec.Enabled = True
        Me.ac_dataesec.FieldName = "ac_dataesec"
        Me.ac_dataesec.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_dataesec.Name = "ac_dataesec"
        Me.ac_dataesec.NTSRepositoryComboBox = Nothing
        Me.ac_dataesec.NTSRepositoryItemCheck = Nothing
        Me.ac_dataesec.NTSRepositoryItemMemo = Nothing
        Me.ac_dataesec.NTSRepositoryItemText = Nothing
        Me.ac_dataesec.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_dataesec.OptionsFilter.AllowFilter = False
        Me.ac_dataesec.Visible = True
        Me.ac_dataesec.VisibleIndex = 3
        '
        'ac_oraesec
        '
        Me.ac_oraesec.AppearanceCell.Options.UseBackColor = True
        Me.ac_oraesec.AppearanceCell.Options.UseTextOptions = True
        Me.ac_oraesec.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_oraesec.Caption = "Ora"
        Me.ac_oraesec.Enabled = True
        Me.ac_oraesec.FieldName = "ac_oraesec"
        Me.ac_oraesec.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_oraesec.Name = "ac_oraesec"
        Me.ac_oraesec.NTSRepositoryComboBox = Nothing
        Me.ac_oraesec.NTSRepositoryItemCheck = Nothing
        Me.ac_oraesec.NTSRepositoryItemMemo = Nothing
        Me.ac_oraesec.NTSRepositoryItemText = Nothing
        Me.ac_oraesec.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_oraesec.OptionsFilter.AllowFilter = False
        Me.ac_oraesec.Visible = True
        Me.ac_oraesec.VisibleIndex = 4
        '
        'ac_oggetto
        '
        Me.ac_oggetto.AppearanceCell.Options.UseBackColor = True
        Me.ac_oggetto.AppearanceCell.Options.UseTextOptions = True
        Me.ac_oggetto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_oggetto.Caption = "Oggetto"
        Me.ac_oggetto.Enabled = True
        Me.ac_oggetto.FieldName = "ac_oggetto"
        Me.ac_oggetto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_oggetto.Name = "ac_oggetto"
        Me.ac_oggetto.NTSRepositoryComboBox = Nothing
        Me.ac_oggetto.NTSRepositoryItemCheck = Nothing
        Me.ac_oggetto.NTSRepositoryItemMemo = Nothing
        Me.ac_oggetto.NTSRepositoryItemText = Nothing
        Me.ac_oggetto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_oggetto.OptionsFilter.AllowFilter = False
        Me.ac_oggetto.Visible = True
        Me.ac_oggetto.VisibleIndex = 5
        '
        'ac_codlead
        '
        Me.ac_codlead.AppearanceCell.Options.UseBackColor = True
        Me.ac_codlead.AppearanceCell.Options.UseTextOptions = True
        Me.ac_codlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_codlead.Caption = "ID Lead"
        Me.ac_codlead.Enabled = True
        Me.ac_codlead.FieldName = "ac_codlead"
        Me.ac_codlead.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_codlead.Name = "ac_codlead"
        Me.ac_codlead.NTSRepositoryComboBox = Nothing
        Me.ac_codlead.NTSRepositoryItemCheck = Nothing
        Me.ac_codlead.NTSRepositoryItemMemo = Nothing
        Me.ac_codlead.NTSRepositoryItemText = Nothing
        Me.ac_codlead.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_codlead.OptionsFilter.AllowFilter = False
        Me.ac_codlead.Visible = True
        Me.ac_codlead.VisibleIndex = 6
        '
        'ac_descodlead
        '
        Me.ac_descodlead.AppearanceCell.Options.UseBackColor = True
        Me.ac_descodlead.AppearanceCell.Options.UseTextOptions = True
        Me.ac_descodlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_descodlead.Caption = "Descr. Lead"
        Me.ac_descodlead.Enabled = True
        Me.ac_descodlead.FieldName = "ac_descodlead"
        Me.ac_descodlead.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_descodlead.Name = "ac_descodlead"
        Me.ac_descodlead.NTSRepositoryComboBox = Nothing
        Me.ac_descodlead.NTSRepositoryItemCheck = Nothing
        Me.ac_descodlead.NTSRepositoryItemMemo = Nothing
        Me.ac_descodlead.NTSRepositoryItemText = Nothing
        Me.ac_descodlead.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_descodlead.OptionsFilter.AllowFilter = False
        Me.ac_descodlead.Visible = True
        Me.ac_descodlead.VisibleIndex = 7
        '
        'ac_codtaco
        '
        Me.ac_codtaco.AppearanceCell.Options.UseBackColor = True
        Me.ac_codtaco.AppearanceCell.Options.UseTextOptions = True
        Me.ac_codtaco.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_codtaco.Caption = "Tipo attività"
        Me.ac_codtaco.Enabled = True
        Me.ac_codtaco.FieldName = "ac_codtaco"
        Me.ac_codtaco.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_codtaco.Name = "ac_codtaco"
        Me.ac_codtaco.NTSRepositoryComboBox = Nothing
        Me.ac_codtaco.NTSRepositoryItemCheck = Nothing
        Me.ac_codtaco.NTSRepositoryItemMemo = Nothing
        Me.ac_codtaco.NTSRepositoryItemText = Nothing
        Me.ac_codtaco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_codtaco.OptionsFilter.AllowFilter = False
        Me.ac_codtaco.Visible = True
        Me.ac_codtaco.VisibleIndex = 8
        '
        'ac_descodtaco
        '
        Me.ac_descodtaco.AppearanceCell.Options.UseBackColor = True
        Me.ac_descodtaco.AppearanceCell.Options.UseTextOptions = True
        Me.ac_descodtaco.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_descodtaco.Caption = "Descr. tipo attività"
        Me.ac_descodtaco.Enabled = True
        Me.ac_descodtaco.FieldName = "ac_descodtaco"
        Me.ac_descodtaco.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_descodtaco.Name = "ac_descodtaco"
        Me.ac_descodtaco.NTSRepositoryComboBox = Nothing
        Me.ac_descodtaco.NTSRepositoryItemCheck = Nothing
        Me.ac_descodtaco.NTSRepositoryItemMemo = Nothing
        Me.ac_descodtaco.NTSRepositoryItemText = Nothing
        Me.ac_descodtaco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_descodtaco.OptionsFilter.AllowFilter = False
        Me.ac_descodtaco.Visible = True
        Me.ac_descodtaco.VisibleIndex = 9
        '
        'ac_codchia
        '
        Me.ac_codchia.AppearanceCell.Options.UseBackColor = True
        Me.ac_codchia.AppearanceCell.Options.UseTextOptions = True
        Me.ac_codchia.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_codchia.Caption = "Chiamata"
        Me.ac_codchia.Enabled = True
        Me.ac_codchia.FieldName = "ac_codchia"
        Me.ac_codchia.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_codchia.Name = "ac_codchia"
        Me.ac_codchia.NTSRepositoryComboBox = Nothing
        Me.ac_codchia.NTSRepositoryItemCheck = Nothing
        Me.ac_codchia.NTSRepositoryItemMemo = Nothing
        Me.ac_codchia.NTSRepositoryItemText = Nothing
        Me.ac_codchia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_codchia.OptionsFilter.AllowFilter = False
        Me.ac_codchia.Visible = True
        Me.ac_codchia.VisibleIndex = 10
        '
        'ac_descodchia
        '
        Me.ac_descodchia.AppearanceCell.Options.UseBackColor = True
        Me.ac_descodchia.AppearanceCell.Options.UseTextOptions = True
        Me.ac_descodchia.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_descodchia.Caption = "Descr. chiamata"
        Me.ac_descodchia.Enabled = True
        Me.ac_descodchia.FieldName = "ac_descodchia"
        Me.ac_descodchia.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_descodchia.Name = "ac_descodchia"
        Me.ac_descodchia.NTSRepositoryComboBox = Nothing
        Me.ac_descodchia.NTSRepositoryItemCheck = Nothing
        Me.ac_descodchia.NTSRepositoryItemMemo = Nothing
        Me.ac_descodchia.NTSRepositoryItemText = Nothing
        Me.ac_descodchia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_descodchia.OptionsFilter.AllowFilter = False
        Me.ac_descodchia.Visible = True
        Me.ac_descodchia.VisibleIndex = 11
        '
        'ac_commeca
        '
        Me.ac_commeca.AppearanceCell.Options.UseBackColor = True
        Me.ac_commeca.AppearanceCell.Options.UseTextOptions = True
        Me.ac_commeca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_commeca.Caption = "Commessa"
        Me.ac_commeca.Enabled = True
        Me.ac_commeca.FieldName = "ac_commeca"
        Me.ac_commeca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_commeca.Name = "ac_commeca"
        Me.ac_commeca.NTSRepositoryComboBox = Nothing
        Me.ac_commeca.NTSRepositoryItemCheck = Nothing
        Me.ac_commeca.NTSRepositoryItemMemo = Nothing
        Me.ac_commeca.NTSRepositoryItemText = Nothing
        Me.ac_commeca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_commeca.OptionsFilter.AllowFilter = False
        Me.ac_commeca.Visible = True
        Me.ac_commeca.VisibleIndex = 12
        '
        'ac_descommeca
        '
        Me.ac_descommeca.AppearanceCell.Options.UseBackColor = True
        Me.ac_descommeca.AppearanceCell.Options.UseTextOptions = True
        Me.ac_descommeca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_descommeca.Caption = "Descr. commessa"
        Me.ac_descommeca.Enabled = True
        Me.ac_descommeca.FieldName = "ac_descommeca"
        Me.ac_descommeca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_descommeca.Name = "ac_descommeca"
        Me.ac_descommeca.NTSRepositoryComboBox = Nothing
        Me.ac_descommeca.NTSRepositoryItemCheck = Nothing
        Me.ac_descommeca.NTSRepositoryItemMemo = Nothing
        Me.ac_descommeca.NTSRepositoryItemText = Nothing
        Me.ac_descommeca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_descommeca.OptionsFilter.AllowFilter = False
        Me.ac_descommeca.Visible = True
        Me.ac_descommeca.VisibleIndex = 13
        '
        'ac_salcon
        '
        Me.ac_salcon.AppearanceCell.Options.UseBackColor = True
        Me.ac_salcon.AppearanceCell.Options.UseTextOptions = True
        Me.ac_salcon.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_salcon.Caption = "A saldo"
        Me.ac_salcon.Enabled = True
        Me.ac_salcon.FieldName = "ac_salcon"
        Me.ac_salcon.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_salcon.Name = "ac_salcon"
        Me.ac_salcon.NTSRepositoryComboBox = Nothing
        Me.ac_salcon.NTSRepositoryItemCheck = Nothing
        Me.ac_salcon.NTSRepositoryItemMemo = Nothing
        Me.ac_salcon.NTSRepositoryItemText = Nothing
        Me.ac_salcon.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_salcon.OptionsFilter.AllowFilter = False
        Me.ac_salcon.Visible = True
        Me.ac_salcon.VisibleIndex = 14
        '
        'ac_opinc
        '
        Me.ac_opinc.AppearanceCell.Options.UseBackColor = True
        Me.ac_opinc.AppearanceCell.Options.UseTextOptions = True
        Me.ac_opinc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_opinc.Caption = "Op. incatricato"
        Me.ac_opinc.Enabled = True
        Me.ac_opinc.FieldName = "ac_opinc"
        Me.ac_opinc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_opinc.Name = "ac_opinc"
        Me.ac_opinc.NTSRepositoryComboBox = Nothing
        Me.ac_opinc.NTSRepositoryItemCheck = Nothing
        Me.ac_opinc.NTSRepositoryItemMemo = Nothing
        Me.ac_opinc.NTSRepositoryItemText = Nothing
        Me.ac_opinc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_opinc.OptionsFilter.AllowFilter = False
        Me.ac_opinc.Visible = True
        Me.ac_opinc.VisibleIndex = 15
        '
        'ac_desopinc
        '
        Me.ac_desopinc.AppearanceCell.Options.UseBackColor = True
        Me.ac_desopinc.AppearanceCell.Options.UseTextOptions = True
        Me.ac_desopinc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_desopinc.Caption = "Descr. op. incatricato"
        Me.ac_desopinc.Enabled = True
        Me.ac_desopinc.FieldName = "ac_desopinc"
        Me.ac_desopinc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_desopinc.Name = "ac_desopinc"
        Me.ac_desopinc.NTSRepositoryComboBox = Nothing
        Me.ac_desopinc.NTSRepositoryItemCheck = Nothing
        Me.ac_desopinc.NTSRepositoryItemMemo = Nothing
        Me.ac_desopinc.NTSRepositoryItemText = Nothing
        Me.ac_desopinc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_desopinc.OptionsFilter.AllowFilter = False
        Me.ac_desopinc.Visible = True
        Me.ac_desopinc.VisibleIndex = 16
        '
        'ac_codcena
        '
        Me.ac_codcena.AppearanceCell.Options.UseBackColor = True
        Me.ac_codcena.AppearanceCell.Options.UseTextOptions = True
        Me.ac_codcena.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_codcena.Caption = "Centro C.A."
        Me.ac_codcena.Enabled = True
        Me.ac_codcena.FieldName = "ac_codcena"
        Me.ac_codcena.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_codcena.Name = "ac_codcena"
        Me.ac_codcena.NTSRepositoryComboBox = Nothing
        Me.ac_codcena.NTSRepositoryItemCheck = Nothing
        Me.ac_codcena.NTSRepositoryItemMemo = Nothing
        Me.ac_codcena.NTSRepositoryItemText = Nothing
        Me.ac_codcena.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_codcena.OptionsFilter.AllowFilter = False
        Me.ac_codcena.Visible = True
        Me.ac_codcena.VisibleIndex = 17
        '
        'ac_descodcena
        '
        Me.ac_descodcena.AppearanceCell.Options.UseBackColor = True
        Me.ac_descodcena.AppearanceCell.Options.UseTextOptions = True
        Me.ac_descodcena.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_descodcena.Caption = "Descr. centro C.A."
        Me.ac_descodcena.Enabled = True
        Me.ac_descodcena.FieldName = "ac_descodcena"
        Me.ac_descodcena.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_descodcena.Name = "ac_descodcena"
        Me.ac_descodcena.NTSRepositoryComboBox = Nothing
        Me.ac_descodcena.NTSRepositoryItemCheck = Nothing
        Me.ac_descodcena.NTSRepositoryItemMemo = Nothing
        Me.ac_descodcena.NTSRepositoryItemText = Nothing
        Me.ac_descodcena.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_descodcena.OptionsFilter.AllowFilter = False
        Me.ac_descodcena.Visible = True
        Me.ac_descodcena.VisibleIndex = 18
        '
        'ac_persona
        '
        Me.ac_persona.AppearanceCell.Options.UseBackColor = True
        Me.ac_persona.AppearanceCell.Options.UseTextOptions = True
        Me.ac_persona.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_persona.Caption = "Persona"
        Me.ac_persona.Enabled = True
        Me.ac_persona.FieldName = "ac_persona"
        Me.ac_persona.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_persona.Name = "ac_persona"
        Me.ac_persona.NTSRepositoryComboBox = Nothing
        Me.ac_persona.NTSRepositoryItemCheck = Nothing
        Me.ac_persona.NTSRepositoryItemMemo = Nothing
        Me.ac_persona.NTSRepositoryItemText = Nothing
        Me.ac_persona.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_persona.OptionsFilter.AllowFilter = False
        Me.ac_persona.Visible = True
        Me.ac_persona.VisibleIndex = 19
        '
        'ac_luogo
        '
        Me.ac_luogo.AppearanceCell.Options.UseBackColor = True
        Me.ac_luogo.AppearanceCell.Options.UseTextOptions = True
        Me.ac_luogo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_luogo.Caption = "Luogo"
        Me.ac_luogo.Enabled = True
        Me.ac_luogo.FieldName = "ac_luogo"
        Me.ac_luogo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_luogo.Name = "ac_luogo"
        Me.ac_luogo.NTSRepositoryComboBox = Nothing
        Me.ac_luogo.NTSRepositoryItemCheck = Nothing
        Me.ac_luogo.NTSRepositoryItemMemo = Nothing
        Me.ac_luogo.NTSRepositoryItemText = Nothing
        Me.ac_luogo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_luogo.OptionsFilter.AllowFilter = False
        Me.ac_luogo.Visible = True
        Me.ac_luogo.VisibleIndex = 20
        '
        'ac_note
        '
        Me.ac_note.AppearanceCell.Options.UseBackColor = True
        Me.ac_note.AppearanceCell.Options.UseTextOptions = True
        Me.ac_note.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_note.Caption = "Note"
        Me.ac_note.Enabled = True
        Me.ac_note.FieldName = "ac_note"
        Me.ac_note.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_note.Name = "ac_note"
        Me.ac_note.NTSRepositoryComboBox = Nothing
        Me.ac_note.NTSRepositoryItemCheck = Nothing
        Me.ac_note.NTSRepositoryItemMemo = Nothing
        Me.ac_note.NTSRepositoryItemText = Nothing
        Me.ac_note.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_note.OptionsFilter.AllowFilter = False
        Me.ac_note.Visible = True
        Me.ac_note.VisibleIndex = 21
        '
        'ac_unmis
        '
        Me.ac_unmis.AppearanceCell.Options.UseBackColor = True
        Me.ac_unmis.AppearanceCell.Options.UseTextOptions = True
        Me.ac_unmis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_unmis.Caption = "UM"
        Me.ac_unmis.Enabled = True
        Me.ac_unmis.FieldName = "ac_unmis"
        Me.ac_unmis.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_unmis.Name = "ac_unmis"
        Me.ac_unmis.NTSRepositoryComboBox = Nothing
        Me.ac_unmis.NTSRepositoryItemCheck = Nothing
        Me.ac_unmis.NTSRepositoryItemMemo = Nothing
        Me.ac_unmis.NTSRepositoryItemText = Nothing
        Me.ac_unmis.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_unmis.OptionsFilter.AllowFilter = False
        Me.ac_unmis.Visible = True
        Me.ac_unmis.VisibleIndex = 22
        '
        'ac_unmisfa
        '
        Me.ac_unmisfa.AppearanceCell.Options.UseBackColor = True
        Me.ac_unmisfa.AppearanceCell.Options.UseTextOptions = True
        Me.ac_unmisfa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_unmisfa.Caption = "UM fatt."
        Me.ac_unmisfa.Enabled = True
        Me.ac_unmisfa.FieldName = "ac_unmisfa"
        Me.ac_unmisfa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_unmisfa.Name = "ac_unmisfa"
        Me.ac_unmisfa.NTSRepositoryComboBox = Nothing
        Me.ac_unmisfa.NTSRepositoryItemCheck = Nothing
        Me.ac_unmisfa.NTSRepositoryItemMemo = Nothing
        Me.ac_unmisfa.NTSRepositoryItemText = Nothing
        Me.ac_unmisfa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_unmisfa.OptionsFilter.AllowFilter = False
        Me.ac_unmisfa.Visible = True
        Me.ac_unmisfa.VisibleIndex = 23
        '
        'ac_paprogr
        '
        Me.ac_paprogr.AppearanceCell.Options.UseBackColor = True
        Me.ac_paprogr.AppearanceCell.Options.UseTextOptions = True
        Me.ac_paprogr.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_paprogr.Caption = "ID riga C.A."
        Me.ac_paprogr.Enabled = True
        Me.ac_paprogr.FieldName = "ac_paprogr"
        Me.ac_paprogr.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_paprogr.Name = "ac_paprogr"
        Me.ac_paprogr.NTSRepositoryComboBox = Nothing
        Me.ac_paprogr.NTSRepositoryItemCheck = Nothing
        Me.ac_paprogr.NTSRepositoryItemMemo = Nothing
        Me.ac_paprogr.NTSRepositoryItemText = Nothing
        Me.ac_paprogr.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_paprogr.OptionsFilter.AllowFilter = False
        Me.ac_paprogr.Visible = True
        Me.ac_paprogr.VisibleIndex = 24
        '
        'ac_fatturato
        '
        Me.ac_fatturato.AppearanceCell.Options.UseBackColor = True
        Me.ac_fatturato.AppearanceCell.Options.UseTextOptions = True
        Me.ac_fatturato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ac_fatturato.Caption = "Fatturato"
        Me.ac_fatturato.Enabled = True
        Me.ac_fatturato.FieldName = "ac_fatturato"
        Me.ac_fatturato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ac_fatturato.Name = "ac_fatturato"
        Me.ac_fatturato.NTSRepositoryComboBox = Nothing
        Me.ac_fatturato.NTSRepositoryItemCheck = Nothing
        Me.ac_fatturato.NTSRepositoryItemMemo = Nothing
        Me.ac_fatturato.NTSRepositoryItemText = Nothing
        Me.ac_fatturato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ac_fatturato.OptionsFilter.AllowFilter = False
        Me.ac_fatturato.Visible = True
        Me.ac_fatturato.VisibleIndex = 25
        '
        'grAttp
        '
        Me.grAttp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grAttp.EmbeddedNavigator.Name = ""
        Me.grAttp.Location = New System.Drawing.Point(0, 20)
        Me.grAttp.MainView = Me.grvAttp
        Me.grAttp.Name = "grAttp"
        Me.grAttp.Size = New System.Drawing.Size(925, 218)
        Me.grAttp.TabIndex = 565
        Me.grAttp.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvAttp})
        '
        'grvAttp
        '
        Me.grvAttp.ActiveFilterEnabled = False
        Me.grvAttp.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ap_codattp, Me.ap_dataprev, Me.ap_oraprev, Me.ap_oggetto, Me.ap_codlead, Me.ap_descodlead, Me.ap_codtaco, Me.ap_descodtaco, Me.ap_codchia, Me.ap_descodchia, Me.ap_commeca, Me.ap_descommeca, Me.ap_flevas, Me.ap_opinc, Me.ap_desopinc, Me.ap_codcena, Me.ap_descodcena, Me.ap_persona, Me.ap_luogo, Me.ap_note, Me.ap_unmis, Me.ap_unmisfa, Me.ap_seqgiro, Me.ap_conferm, Me.ap_color, Me.ap_confermato})
        Me.grvAttp.CustomizationFormBounds = New System.Drawing.Rectangle(680, 326, 208, 170)
        Me.grvAttp.Enabled = True
        Me.grvAttp.GridControl = Me.grAttp
        Me.grvAttp.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.grvAttp.MinRowHeight = 14
        Me.grvAttp.Name = "grvAttp"
        Me.grvAttp.NTSAllowDelete = True
        Me.grvAttp.NTSAllowInsert = True
        Me.grvAttp.NTSAllowUpdate = True
        Me.grvAttp.NTSMenuContext = Nothing
        Me.grvAttp.OptionsCustomization.AllowRowSizing = True
        Me.grvAttp.OptionsFilter.AllowFilterEditor = False
        Me.grvAttp.OptionsNavigation.EnterMoveNextColumn = True
        Me.grvAttp.OptionsNavigation.UseTabKey = False
        Me.grvAttp.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.grvAttp.OptionsView.ColumnAutoWidth = False
        Me.grvAttp.OptionsView.EnableAppearanceEvenRow = True
        Me.grvAttp.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grvAttp.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grvAttp.OptionsView.ShowGroupPanel = False
        Me.grvAttp.RowHeight = 16
        '
        'ap_codattp
        '
        Me.ap_codattp.AppearanceCell.Options.UseBackColor = True
        Me.ap_codattp.AppearanceCell.Options.UseTextOptions = True
        Me.ap_codattp.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ap_codattp.Caption = "ID Attività"
        Me.ap_codattp.Enabled = True
        Me.ap_codattp.FieldName = "ap_codattp"
        Me.ap_codattp.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_codattp.Name = "ap_codattp"
        Me.ap_codattp.NTSRepositoryComboBox = Nothing
        Me.ap_codattp.NTSRepositoryItemCheck = Nothing
        Me.ap_codattp.NTSRepositoryItemMemo = Nothing
        Me.ap_codattp.NTSRepositoryItemText = Nothing
        Me.ap_codattp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ap_codattp.OptionsFilter.AllowFilter = False
        Me.ap_codattp.Visible = True
        Me.ap_codattp.VisibleIndex = 0
        '
        'ap_dataprev
        '
        Me.ap_dataprev.AppearanceCell.Options.UseBackColor = True
        Me.ap_dataprev.AppearanceCell.Options.UseTextOptions = True
        Me.ap_dataprev.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ap_dataprev.Caption = "Data"
        Me.ap_dataprev.Enabled = True
        Me.ap_dataprev.FieldName = "ap_dataprev"
        Me.ap_dataprev.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_dataprev.Name = "ap_dataprev"
        Me.ap_dataprev.NTSRepositoryComboBox = Nothing
        Me.ap_dataprev.NTSRepositoryItemCheck = Nothing
        Me.ap_dataprev.NTSRepositoryItemMemo = Nothing
        Me.ap_dataprev.NTSRepositoryItemText = Nothing
        Me.ap_dataprev.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ap_dataprev.OptionsFilter.AllowFilter = False
        Me.ap_dataprev.Visible = True
        Me.ap_dataprev.VisibleIndex = 1
        '
        'ap_oraprev
        '
        Me.ap_oraprev.AppearanceCell.Options.UseBackColor = True
        Me.ap_oraprev.AppearanceCell.Options.UseTextOptions = True
        Me.ap_oraprev.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ap_oraprev.Caption = "Ora"
        Me.ap_oraprev.Enabled = True
        Me.ap_oraprev.FieldName = "ap_oraprev"
        Me.ap_oraprev.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_oraprev.Name = "ap_oraprev"
        Me.ap_oraprev.NTSRepositoryComboBox = Nothing
        Me.ap_oraprev.NTSRepositoryItemCheck = Nothing
        Me.ap_oraprev.NTSRepositoryItemMemo = Nothing
        Me.ap_oraprev.NTSRepositoryItemText = Nothing
        Me.ap_oraprev.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ap_oraprev.OptionsFilter.AllowFilter = False
        Me.ap_oraprev.Visible = True
        Me.ap_oraprev.VisibleIndex = 2
        '
        'ap_oggetto
        '
        Me.ap_oggetto.AppearanceCell.Options.UseBackColor = True
        Me.ap_oggetto.AppearanceCell.Options.UseTextOptions = True
        Me.ap_oggetto.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ap_oggetto.Caption = "Oggetto"
        Me.ap_oggetto.Enabled = True
        Me.ap_oggetto.FieldName = "ap_oggetto"
        Me.ap_oggetto.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_oggetto.Name = "ap_oggetto"
        Me.ap_oggetto.NTSRepositoryComboBox = Nothing
        Me.ap_oggetto.NTSRepositoryItemCheck = Nothing
        Me.ap_oggetto.NTSRepositoryItemMemo = Nothing
        Me.ap_oggetto.NTSRepositoryItemText = Nothing
        Me.ap_oggetto.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ap_oggetto.OptionsFilter.AllowFilter = False
        Me.ap_oggetto.Visible = True
        Me.ap_oggetto.VisibleIndex = 3
        '
        'ap_codlead
        '
        Me.ap_codlead.AppearanceCell.Options.UseBackColor = True
        Me.ap_codlead.AppearanceCell.Options.UseTextOptions = True
        Me.ap_codlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ap_codlead.Caption = "ID Lead"
        Me.ap_codlead.Enabled = True
        Me.ap_codlead.FieldName = "ap_codlead"
        Me.ap_codlead.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_codlead.Name = "ap_codlead"
        Me.ap_codlead.NTSRepositoryComboBox = Nothing
        Me.ap_codlead.NTSRepositoryItemCheck = Nothing
        Me.ap_codlead.NTSRepositoryItemMemo = Nothing
    End Sub
End Class
