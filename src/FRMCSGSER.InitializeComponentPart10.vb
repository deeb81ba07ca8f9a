Partial Public Class FRMCSGSER
    Inherits SytaVan.FRM__CHIL
    Private Sub InitializeComponentPart10()
        '
        'ap_codlead
        '
        Me.ap_codlead.NTSRepositoryItemText = Nothing
        Me.ap_codlead.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_codlead.OptionsFilter.AllowFilter = False
        Me.ap_codlead.Visible = True
        Me.ap_codlead.VisibleIndex = 4
        '
        'ap_descodlead
        '
        Me.ap_descodlead.AppearanceCell.Options.UseBackColor = True
        Me.ap_descodlead.AppearanceCell.Options.UseTextOptions = True
        Me.ap_descodlead.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_descodlead.Caption = "Descr. Lead"
        Me.ap_descodlead.Enabled = True
        Me.ap_descodlead.FieldName = "ap_descodlead"
        Me.ap_descodlead.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_descodlead.Name = "ap_descodlead"
        Me.ap_descodlead.NTSRepositoryComboBox = Nothing
        Me.ap_descodlead.NTSRepositoryItemCheck = Nothing
        Me.ap_descodlead.NTSRepositoryItemMemo = Nothing
        Me.ap_descodlead.NTSRepositoryItemText = Nothing
        Me.ap_descodlead.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_descodlead.OptionsFilter.AllowFilter = False
        Me.ap_descodlead.Visible = True
        Me.ap_descodlead.VisibleIndex = 5
        '
        'ap_codtaco
        '
        Me.ap_codtaco.AppearanceCell.Options.UseBackColor = True
        Me.ap_codtaco.AppearanceCell.Options.UseTextOptions = True
        Me.ap_codtaco.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_codtaco.Caption = "Tipo attività"
        Me.ap_codtaco.Enabled = True
        Me.ap_codtaco.FieldName = "ap_codtaco"
        Me.ap_codtaco.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_codtaco.Name = "ap_codtaco"
        Me.ap_codtaco.NTSRepositoryComboBox = Nothing
        Me.ap_codtaco.NTSRepositoryItemCheck = Nothing
        Me.ap_codtaco.NTSRepositoryItemMemo = Nothing
        Me.ap_codtaco.NTSRepositoryItemText = Nothing
        Me.ap_codtaco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_codtaco.OptionsFilter.AllowFilter = False
        Me.ap_codtaco.Visible = True
        Me.ap_codtaco.VisibleIndex = 6
        '
        'ap_descodtaco
        '
        Me.ap_descodtaco.AppearanceCell.Options.UseBackColor = True
        Me.ap_descodtaco.AppearanceCell.Options.UseTextOptions = True
        Me.ap_descodtaco.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_descodtaco.Caption = "Descr. tipo attività"
        Me.ap_descodtaco.Enabled = True
        Me.ap_descodtaco.FieldName = "ap_descodtaco"
        Me.ap_descodtaco.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_descodtaco.Name = "ap_descodtaco"
        Me.ap_descodtaco.NTSRepositoryComboBox = Nothing
        Me.ap_descodtaco.NTSRepositoryItemCheck = Nothing
        Me.ap_descodtaco.NTSRepositoryItemMemo = Nothing
        Me.ap_descodtaco.NTSRepositoryItemText = Nothing
        Me.ap_descodtaco.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_descodtaco.OptionsFilter.AllowFilter = False
        Me.ap_descodtaco.Visible = True
        Me.ap_descodtaco.VisibleIndex = 7
        '
        'ap_codchia
        '
        Me.ap_codchia.AppearanceCell.Options.UseBackColor = True
        Me.ap_codchia.AppearanceCell.Options.UseTextOptions = True
        Me.ap_codchia.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_codchia.Caption = "Chiamata"
        Me.ap_codchia.Enabled = True
        Me.ap_codchia.FieldName = "ap_codchia"
        Me.ap_codchia.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_codchia.Name = "ap_codchia"
        Me.ap_codchia.NTSRepositoryComboBox = Nothing
        Me.ap_codchia.NTSRepositoryItemCheck = Nothing
        Me.ap_codchia.NTSRepositoryItemMemo = Nothing
        Me.ap_codchia.NTSRepositoryItemText = Nothing
        Me.ap_codchia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_codchia.OptionsFilter.AllowFilter = False
        Me.ap_codchia.Visible = True
        Me.ap_codchia.VisibleIndex = 8
        '
        'ap_descodchia
        '
        Me.ap_descodchia.AppearanceCell.Options.UseBackColor = True
        Me.ap_descodchia.AppearanceCell.Options.UseTextOptions = True
        Me.ap_descodchia.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_descodchia.Caption = "Descr. chiamata"
        Me.ap_descodchia.Enabled = True
        Me.ap_descodchia.FieldName = "ap_descodchia"
        Me.ap_descodchia.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_descodchia.Name = "ap_descodchia"
        Me.ap_descodchia.NTSRepositoryComboBox = Nothing
        Me.ap_descodchia.NTSRepositoryItemCheck = Nothing
        Me.ap_descodchia.NTSRepositoryItemMemo = Nothing
        Me.ap_descodchia.NTSRepositoryItemText = Nothing
        Me.ap_descodchia.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_descodchia.OptionsFilter.AllowFilter = False
        Me.ap_descodchia.Visible = True
        Me.ap_descodchia.VisibleIndex = 9
        '
        'ap_commeca
        '
        Me.ap_commeca.AppearanceCell.Options.UseBackColor = True
        Me.ap_commeca.AppearanceCell.Options.UseTextOptions = True
        Me.ap_commeca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_commeca.Caption = "Commessa"
        Me.ap_commeca.Enabled = True
        Me.ap_commeca.FieldName = "ap_commeca"
        Me.ap_commeca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_commeca.Name = "ap_commeca"
        Me.ap_commeca.NTSRepositoryComboBox = Nothing
        Me.ap_commeca.NTSRepositoryItemCheck = Nothing
        Me.ap_commeca.NTSRepositoryItemMemo = Nothing
        Me.ap_commeca.NTSRepositoryItemText = Nothing
        Me.ap_commeca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_commeca.OptionsFilter.AllowFilter = False
        Me.ap_commeca.Visible = True
        Me.ap_commeca.VisibleIndex = 10
        '
        'ap_descommeca
        '
        Me.ap_descommeca.AppearanceCell.Options.UseBackColor = True
        Me.ap_descommeca.AppearanceCell.Options.UseTextOptions = True
        Me.ap_descommeca.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_descommeca.Caption = "Descr. commessa"
        Me.ap_descommeca.Enabled = True
        Me.ap_descommeca.FieldName = "ap_descommeca"
        Me.ap_descommeca.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_descommeca.Name = "ap_descommeca"
        Me.ap_descommeca.NTSRepositoryComboBox = Nothing
        Me.ap_descommeca.NTSRepositoryItemCheck = Nothing
        Me.ap_descommeca.NTSRepositoryItemMemo = Nothing
        Me.ap_descommeca.NTSRepositoryItemText = Nothing
        Me.ap_descommeca.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_descommeca.OptionsFilter.AllowFilter = False
        Me.ap_descommeca.Visible = True
        Me.ap_descommeca.VisibleIndex = 11
        '
        'ap_flevas
        '
        Me.ap_flevas.AppearanceCell.Options.UseBackColor = True
        Me.ap_flevas.AppearanceCell.Options.UseTextOptions = True
        Me.ap_flevas.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_flevas.Caption = "Evaso"
        Me.ap_flevas.Enabled = True
        Me.ap_flevas.FieldName = "ap_flevas"
        Me.ap_flevas.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_flevas.Name = "ap_flevas"
        Me.ap_flevas.NTSRepositoryComboBox = Nothing
        Me.ap_flevas.NTSRepositoryItemCheck = Nothing
        Me.ap_flevas.NTSRepositoryItemMemo = Nothing
        Me.ap_flevas.NTSRepositoryItemText = Nothing
        Me.ap_flevas.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_flevas.OptionsFilter.AllowFilter = False
        Me.ap_flevas.Visible = True
        Me.ap_flevas.VisibleIndex = 12
        '
        'ap_opinc
        '
        Me.ap_opinc.AppearanceCell.Options.UseBackColor = True
        Me.ap_opinc.AppearanceCell.Options.UseTextOptions = True
        Me.ap_opinc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_opinc.Caption = "Op. incatricato"
        Me.ap_opinc.Enabled = True
        Me.ap_opinc.FieldName = "ap_opinc"
        Me.ap_opinc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_opinc.Name = "ap_opinc"
        Me.ap_opinc.NTSRepositoryComboBox = Nothing
        Me.ap_opinc.NTSRepositoryItemCheck = Nothing
        Me.ap_opinc.NTSRepositoryItemMemo = Nothing
        Me.ap_opinc.NTSRepositoryItemText = Nothing
        Me.ap_opinc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_opinc.OptionsFilter.AllowFilter = False
        Me.ap_opinc.Visible = True
        Me.ap_opinc.VisibleIndex = 13
        '
        'ap_desopinc
        '
        Me.ap_desopinc.AppearanceCell.Options.UseBackColor = True
        Me.ap_desopinc.AppearanceCell.Options.UseTextOptions = True
        Me.ap_desopinc.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_desopinc.Caption = "Descr. op. incatricato"
        Me.ap_desopinc.Enabled = True
        Me.ap_desopinc.FieldName = "ap_desopinc"
        Me.ap_desopinc.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_desopinc.Name = "ap_desopinc"
        Me.ap_desopinc.NTSRepositoryComboBox = Nothing
        Me.ap_desopinc.NTSRepositoryItemCheck = Nothing
        Me.ap_desopinc.NTSRepositoryItemMemo = Nothing
        Me.ap_desopinc.NTSRepositoryItemText = Nothing
        Me.ap_desopinc.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_desopinc.OptionsFilter.AllowFilter = False
        Me.ap_desopinc.Visible = True
        Me.ap_desopinc.VisibleIndex = 14
        '
        'ap_codcena
        '
        Me.ap_codcena.AppearanceCell.Options.UseBackColor = True
        Me.ap_codcena.AppearanceCell.Options.UseTextOptions = True
        Me.ap_codcena.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_codcena.Caption = "Centro C.A."
        Me.ap_codcena.Enabled = True
        Me.ap_codcena.FieldName = "ap_codcena"
        Me.ap_codcena.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_codcena.Name = "ap_codcena"
        Me.ap_codcena.NTSRepositoryComboBox = Nothing
        Me.ap_codcena.NTSRepositoryItemCheck = Nothing
        Me.ap_codcena.NTSRepositoryItemMemo = Nothing
        Me.ap_codcena.NTSRepositoryItemText = Nothing
        Me.ap_codcena.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_codcena.OptionsFilter.AllowFilter = False
        Me.ap_codcena.Visible = True
        Me.ap_codcena.VisibleIndex = 15
        '
        'ap_descodcena
        '
        Me.ap_descodcena.AppearanceCell.Options.UseBackColor = True
        Me.ap_descodcena.AppearanceCell.Options.UseTextOptions = True
        Me.ap_descodcena.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_descodcena.Caption = "Descr. centro C.A."
        Me.ap_descodcena.Enabled = True
        Me.ap_descodcena.FieldName = "ap_descodcena"
        Me.ap_descodcena.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_descodcena.Name = "ap_descodcena"
        Me.ap_descodcena.NTSRepositoryComboBox = Nothing
        Me.ap_descodcena.NTSRepositoryItemCheck = Nothing
        Me.ap_descodcena.NTSRepositoryItemMemo = Nothing
        Me.ap_descodcena.NTSRepositoryItemText = Nothing
        Me.ap_descodcena.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_descodcena.OptionsFilter.AllowFilter = False
        Me.ap_descodcena.Visible = True
        Me.ap_descodcena.VisibleIndex = 16
        '
        'ap_persona
        '
        Me.ap_persona.AppearanceCell.Options.UseBackColor = True
        Me.ap_persona.AppearanceCell.Options.UseTextOptions = True
        Me.ap_persona.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_persona.Caption = "Persona"
        Me.ap_persona.Enabled = True
        Me.ap_persona.FieldName = "ap_persona"
        Me.ap_persona.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_persona.Name = "ap_persona"
        Me.ap_persona.NTSRepositoryComboBox = Nothing
        Me.ap_persona.NTSRepositoryItemCheck = Nothing
        Me.ap_persona.NTSRepositoryItemMemo = Nothing
        Me.ap_persona.NTSRepositoryItemText = Nothing
        Me.ap_persona.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_persona.OptionsFilter.AllowFilter = False
        Me.ap_persona.Visible = True
        Me.ap_persona.VisibleIndex = 17
        '
        'ap_luogo
        '
        Me.ap_luogo.AppearanceCell.Options.UseBackColor = True
        Me.ap_luogo.AppearanceCell.Options.UseTextOptions = True
        Me.ap_luogo.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_luogo.Caption = "Luogo"
        Me.ap_luogo.Enabled = True
        Me.ap_luogo.FieldName = "ap_luogo"
        Me.ap_luogo.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_luogo.Name = "ap_luogo"
        Me.ap_luogo.NTSRepositoryComboBox = Nothing
        Me.ap_luogo.NTSRepositoryItemCheck = Nothing
        Me.ap_luogo.NTSRepositoryItemMemo = Nothing
        Me.ap_luogo.NTSRepositoryItemText = Nothing
        Me.ap_luogo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_luogo.OptionsFilter.AllowFilter = False
        Me.ap_luogo.Visible = True
        Me.ap_luogo.VisibleIndex = 18
        '
        'ap_note
        '
        Me.ap_note.AppearanceCell.Options.UseBackColor = True
        Me.ap_note.AppearanceCell.Options.UseTextOptions = True
        Me.ap_note.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_note.Caption = "Note"
        Me.ap_note.Enabled = True
        Me.ap_note.FieldName = "ap_note"
        Me.ap_note.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_note.Name = "ap_note"
        Me.ap_note.NTSRepositoryComboBox = Nothing
        Me.ap_note.NTSRepositoryItemCheck = Nothing
        Me.ap_note.NTSRepositoryItemMemo = Nothing
        Me.ap_note.NTSRepositoryItemText = Nothing
        Me.ap_note.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_note.OptionsFilter.AllowFilter = False
        Me.ap_note.Visible = True
        Me.ap_note.VisibleIndex = 19
        '
        'ap_unmis
        '
        Me.ap_unmis.AppearanceCell.Options.UseBackColor = True
        Me.ap_unmis.AppearanceCell.Options.UseTextOptions = True
        Me.ap_unmis.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_unmis.Caption = "UM"
        Me.ap_unmis.Enabled = True
        Me.ap_unmis.FieldName = "ap_unmis"
        Me.ap_unmis.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_unmis.Name = "ap_unmis"
        Me.ap_unmis.NTSRepositoryComboBox = Nothing
        Me.ap_unmis.NTSRepositoryItemCheck = Nothing
        Me.ap_unmis.NTSRepositoryItemMemo = Nothing
        Me.ap_unmis.NTSRepositoryItemText = Nothing
        Me.ap_unmis.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_unmis.OptionsFilter.AllowFilter = False
        Me.ap_unmis.Visible = True
        Me.ap_unmis.VisibleIndex = 20
        '
        'ap_unmisfa
        '
        Me.ap_unmisfa.AppearanceCell.Options.UseBackColor = True
        Me.ap_unmisfa.AppearanceCell.Options.UseTextOptions = True
        Me.ap_unmisfa.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_unmisfa.Caption = "UM fatt."
        Me.ap_unmisfa.Enabled = True
        Me.ap_unmisfa.FieldName = "ap_unmisfa"
        Me.ap_unmisfa.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_unmisfa.Name = "ap_unmisfa"
        Me.ap_unmisfa.NTSRepositoryComboBox = Nothing
        Me.ap_unmisfa.NTSRepositoryItemCheck = Nothing
        Me.ap_unmisfa.NTSRepositoryItemMemo = Nothing
        Me.ap_unmisfa.NTSRepositoryItemText = Nothing
        Me.ap_unmisfa.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_unmisfa.OptionsFilter.AllowFilter = False
        Me.ap_unmisfa.Visible = True
        Me.ap_unmisfa.VisibleIndex = 21
        '
        'ap_seqgiro
        '
        Me.ap_seqgiro.AppearanceCell.Options.UseBackColor = True
        Me.ap_seqgiro.AppearanceCell.Options.UseTextOptions = True
        Me.ap_seqgiro.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_seqgiro.Caption = "N. seq. giro"
        Me.ap_seqgiro.Enabled = True
        Me.ap_seqgiro.FieldName = "ap_seqgiro"
        Me.ap_seqgiro.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_seqgiro.Name = "ap_seqgiro"
        Me.ap_seqgiro.NTSRepositoryComboBox = Nothing
        Me.ap_seqgiro.NTSRepositoryItemCheck = Nothing
        Me.ap_seqgiro.NTSRepositoryItemMemo = Nothing
        Me.ap_seqgiro.NTSRepositoryItemText = Nothing
        Me.ap_seqgiro.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_seqgiro.OptionsFilter.AllowFilter = False
        Me.ap_seqgiro.Visible = True
        Me.ap_seqgiro.VisibleIndex = 22
        '
        'ap_conferm
        '
        Me.ap_conferm.AppearanceCell.Options.UseBackColor = True
        Me.ap_conferm.AppearanceCell.Options.UseTextOptions = True
        Me.ap_conferm.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_conferm.Caption = "Offerta conf."
        Me.ap_conferm.Enabled = True
        Me.ap_conferm.FieldName = "ap_conferm"
        Me.ap_conferm.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_conferm.Name = "ap_conferm"
        Me.ap_conferm.NTSRepositoryComboBox = Nothing
        Me.ap_conferm.NTSRepositoryItemCheck = Nothing
        Me.ap_conferm.NTSRepositoryItemMemo = Nothing
        Me.ap_conferm.NTSRepositoryItemText = Nothing
        Me.ap_conferm.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_conferm.OptionsFilter.AllowFilter = False
        Me.ap_conferm.Visible = True
        Me.ap_conferm.VisibleIndex = 23
        '
        'ap_color
        '
        Me.ap_color.AppearanceCell.Options.UseBackColor = True
        Me.ap_color.AppearanceCell.Options.UseTextOptions = True
        Me.ap_color.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_color.Enabled = False
        Me.ap_color.FieldName = "ap_color"
        Me.ap_color.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_color.Name = "ap_color"
        Me.ap_color.NTSRepositoryComboBox = Nothing
        Me.ap_color.NTSRepositoryItemCheck = Nothing
        Me.ap_color.NTSRepositoryItemMemo = Nothing
        Me.ap_color.NTSRepositoryItemText = Nothing
        Me.ap_color.OptionsColumn.AllowEdit = False
        Me.ap_color.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_color.OptionsColumn.ReadOnly = True
        Me.ap_color.OptionsFilter.AllowFilter = False
        '
        'ap_confermato
        '
        Me.ap_confermato.AppearanceCell.Options.UseBackColor = True
        Me.ap_confermato.AppearanceCell.Options.UseTextOptions = True
        Me.ap_confermato.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ap_confermato.Caption = "Confermata"
        Me.ap_confermato.Enabled = True
        Me.ap_confermato.FieldName = "ap_confermato"
        Me.ap_confermato.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.ap_confermato.Name = "ap_confermato"
        Me.ap_confermato.NTSRepositoryComboBox = Nothing
        Me.ap_confermato.NTSRepositoryItemCheck = Nothing
        Me.ap_confermato.NTSRepositoryItemMemo = Nothing
        Me.ap_confermato.NTSRepositoryItemText = Nothing
        Me.ap_confermato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
        Me.ap_confermato.OptionsFilter.AllowFilter = False
        Me.ap_confermato.Visible = True
        Me.ap_confermato.VisibleIndex = 24
        '
        'lbDescr
        '
        Me.lbDescr.BackColor = System.Drawing.Color.DodgerBlue
        Me.lbDescr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescr.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbDescr.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbDescr.ForeColor = System.Drawing.Color.Yellow
        Me.lbDescr.Location = New System.Drawing.Point(0, 0)
        Me.lbDescr.Name = "lbDescr"
        Me.lbDescr.NTSDbField = ""
        Me.lbDescr.Size = New System.Drawing.Size(925, 20)
        Me.lbDescr.TabIndex = 561
        Me.lbDescr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbDescr.Tooltip = ""
        Me.lbDescr.UseMnemonic = False
        '
        'pnTop
        '
        Me.pnTop.AllowDrop = True
        Me.pnTop.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTop.Appearance.Options.UseBackColor = True
        Me.pnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTop.Controls.Add(Me.cmdOfferteAperte)
        Me.pnTop.Controls.Add(Me.edCodchia)
        Me.pnTop.Controls.Add(Me.edCodlead)
        Me.pnTop.Controls.Add(Me.lbLead)
        Me.pnTop.Controls.Add(Me.edLead)
        Me.pnTop.Controls.Add(Me.lbOrganig)
        Me.pnTop.Controls.Add(Me.cmdAzzeraFiltroLead)
        Me.pnTop.Controls.Add(Me.edOrganig)
        Me.pnTop.Controls.Add(Me.edChiamata)
        Me.pnTop.Controls.Add(Me.cmdAzzeraFiltroChiamata)
        Me.pnTop.Controls.Add(Me.lbChiamata)
        Me.pnTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnTop.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnTop.Name = "pnTop"
        Me.pnTop.NTSActiveTrasparency = True
        Me.pnTop.Size = New System.Drawing.Size(925, 222)
        Me.pnTop.TabIndex = 562
        Me.pnTop.Text = "NtsPanel1"
        '
        'cmdOfferteAperte
        '
        Me.cmdOfferteAperte.Enabled = False
        Me.cmdOfferteAperte.ImagePath = ""
        Me.cmdOfferteAperte.ImageText = ""
        Me.cmdOfferteAperte.Location = New System.Drawing.Point(253, 0)
        Me.cmdOfferteAperte.Name = "cmdOfferteAperte"
        Me.cmdOfferteAperte.NTSContextMenu = Nothing
        Me.cmdOfferteAperte.Size = New System.Drawing.Size(97, 20)
        Me.cmdOfferteAperte.TabIndex = 565
        Me.cmdOfferteAperte.Text = "Offerte aperte"
        '
        'edCodchia
        '
        Me.edCodchia.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodchia.EditValue = ""
        Me.edCodchia.Enabled = False
        Me.edCodchia.Location = New System.Drawing.Point(517, 138)
        Me.edCodchia.Name = "edCodchia"
        Me.edCodchia.NTSDbField = ""
        Me.edCodchia.NTSForzaVisZoom = False
        Me.edCodchia.NTSOldValue = ""
        Me.edCodchia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodchia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodchia.Properties.AutoHeight = False
        Me.edCodchia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodchia.Properties.MaxLength = 65536
        Me.edCodchia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodchia.Size = New System.Drawing.Size(41, 20)
        Me.edCodchia.TabIndex = 564
        Me.edCodchia.TabStop = False
        Me.edCodchia.Visible = False
        '
        'edCodlead
        '
        Me.edCodlead.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodlead.EditValue = ""
        Me.edCodlead.Enabled = False
        Me.edCodlead.Location = New System.Drawing.Point(470, 138)
        Me.edCodlead.Name = "edCodlead"
        Me.edCodlead.NTSDbField = ""
        Me.edCodlead.NTSForzaVisZoom = False
        Me.edCodlead.NTSOldValue = ""
        Me.edCodlead.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodlead.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodlead.Properties.AutoHeight = False
        Me.edCodlead.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodlead.Properties.MaxLength = 65536
        Me.edCodlead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodlead.Size = New System.Drawing.Size(41, 20)
        Me.edCodlead.TabIndex = 563
        Me.edCodlead.TabStop = False
        Me.edCodlead.Visible = False
        '
        'lbLead
        '
        Me.lbLead.BackColor = System.Drawing.Color.Red
        Me.lbLead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbLead.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbLead.ForeColor = System.Drawing.Color.Yellow
        Me.lbLead.Location = New System.Drawing.Point(5, 0)
        Me.lbLead.Name = "lbLead"
        Me.lbLead.NTSDbField = ""
        Me.lbLead.Size = New System.Drawing.Size(254, 20)
        Me.lbLead.TabIndex = 554
        Me.lbLead.Text = "ID LEAD"
        Me.lbLead.Tooltip = ""
        Me.lbLead.UseMnemonic = False
        '
        'edLead
        '
        Me.edLead.Cursor = System.Windows.Forms.Cursors.Default
        Me.edLead.EditValue = ""
        Me.edLead.Location = New System.Drawing.Point(5, 23)
        Me.edLead.Name = "edLead"
        Me.edLead.NTSDbField = ""
        Me.edLead.Properties.ReadOnly = True
        Me.edLead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edLead.Size = New System.Drawing.Size(448, 112)
        Me.edLead.TabIndex = 553
        '
        'lbOrganig
        '
        Me.lbOrganig.BackColor = System.Drawing.Color.DarkOrange
        Me.lbOrganig.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbOrganig.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbOrganig.ForeColor = System.Drawing.Color.Yellow
        Me.lbOrganig.Location = New System.Drawing.Point(5, 138)
        Me.lbOrganig.Name = "lbOrganig"
        Me.lbOrganig.NTSDbField = ""
        Me.lbOrganig.Size = New System.Drawing.Size(448, 20)
        Me.lbOrganig.TabIndex = 560
        Me.lbOrganig.Text = "CONTATTI RELATIVI AL LEAD"
        Me.lbOrganig.Tooltip = ""
        Me.lbOrganig.UseMnemonic = False
        '
        'cmdAzzeraFiltroLead
        '
        Me.cmdAzzeraFiltroLead.ImagePath = ""
        Me.cmdAzzeraFiltroLead.ImageText = ""
        Me.cmdAzzeraFiltroLead.Location = New System.Drawing.Point(356, 0)
        Me.cmdAzzeraFiltroLead.Name = "cmdAzzeraFiltroLead"
        Me.cmdAzzeraFiltroLead.NTSContextMenu = Nothing
        Me.cmdAzzeraFiltroLead.Size = New System.Drawing.Size(97, 20)
        Me.cmdAzzeraFiltroLead.TabIndex = 555
        Me.cmdAzzeraFiltroLead.Text = "Azzera filtro"
        '
        'edOrganig
        '
        Me.edOrganig.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOrganig.EditValue = ""
        Me.edOrganig.Location = New System.Drawing.Point(5, 161)
        Me.edOrganig.Name = "edOrganig"
        Me.edOrganig.NTSDbField = ""
        Me.edOrganig.Properties.ReadOnly = True
        Me.edOrganig.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOrganig.Size = New System.Drawing.Size(913, 50)
        Me.edOrganig.TabIndex = 559
        '
        'edChiamata
        '
        Me.edChiamata.Cursor = System.Windows.Forms.Cursors.Default
        Me.edChiamata.EditValue = ""
        Me.edChiamata.Location = New System.Drawing.Point(470, 23)
        Me.edChiamata.Name = "edChiamata"
        Me.edChiamata.NTSDbField = ""
        Me.edChiamata.Properties.ReadOnly = True
        Me.edChiamata.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edChiamata.Size = New System.Drawing.Size(448, 112)
        Me.edChiamata.TabIndex = 556
        '
        'cmdAzzeraFiltroChiamata
        '
        Me.cmdAzzeraFiltroChiamata.ImagePath = ""
        Me.cmdAzzeraFiltroChiamata.ImageText = ""
        Me.cmdAzzeraFiltroChiamata.Location = New System.Drawing.Point(773, 0)
        Me.cmdAzzeraFiltroChiamata.Name = "cmdAzzeraFiltroChiamata"
        Me.cmdAzzeraFiltroChiamata.NTSContextMenu = Nothing
        Me.cmdAzzeraFiltroChiamata.Size = New System.Drawing.Size(145, 20)
        Me.cmdAzzeraFiltroChiamata.TabIndex = 558
        Me.cmdAzzeraFiltroChiamata.Text = "Azzera filtro"
        '
        'lbChiamata
        '
        Me.lbChiamata.BackColor = System.Drawing.Color.LimeGreen
        Me.lbChiamata.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbChiamata.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lbChiamata.ForeColor = System.Drawing.Color.Yellow
        Me.lbChiamata.Location = New System.Drawing.Point(470, 0)
        Me.lbChiamata.Name = "lbChiamata"
        Me.lbChiamata.NTSDbField = ""
        Me.lbChiamata.Size = New System.Drawing.Size(297, 20)
        Me.lbChiamata.TabIndex = 557
        Me.lbChiamata.Text = "ID CHIAMATA"
        Me.lbChiamata.Tooltip = ""
        Me.lbChiamata.UseMnemonic = False
        '
        'tsGser
        '
        Me.tsGser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsGser.Location = New System.Drawing.Point(0, 30)
        Me.tsGser.Name = "tsGser"
        Me.tsGser.SelectedTabPage = Me.NtsTabPage3
        Me.tsGser.Size = New System.Drawing.Size(934, 490)
        Me.tsGser.TabIndex = 95
        Me.tsGser.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.NtsTabPage1, Me.NtsTabPage2, Me.NtsTabPage3})
        Me.tsGser.Text = "NtsTabControl1"
        '
        'NtsTabPage3
        '
        Me.NtsTabPage3.AllowDrop = True
        Me.NtsTabPage3.Controls.Add(Me.pnPage3)
        Me.NtsTabPage3.Enable = True
        Me.NtsTabPage3.Name = "NtsTabPage3"
        Me.NtsTabPage3.Size = New System.Drawing.Size(925, 460)
        Me.NtsTabPage3.Text = "&3 - Mappa"
        '
        'pnPage3
        '
        Me.pnPage3.AllowDrop = True
        Me.pnPage3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPage3.Appearance.Options.UseBackColor = True
        Me.pnPage3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPage3.Controls.Add(Me.ceMaps)
        Me.pnPage3.Controls.Add(Me.pnMappaDx)
        Me.pnPage3.Controls.Add(Me.pnMappaSx)
        Me.pnPage3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPage3.Location = New System.Drawing.Point(0, 0)
        Me.pnPage3.Name = "pnPage3"
        Me.pnPage3.NTSActiveTrasparency = True
        Me.pnPage3.Size = New System.Drawing.Size(925, 460)
        Me.pnPage3.TabIndex = 0
        Me.pnPage3.Text = "NtsPanel1"
        '
        'ceMaps
        '
        Me.ceMaps.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ceMaps.Location = New System.Drawing.Point(164, 0)
        Me.ceMaps.MinimumSize = New System.Drawing.Size(509, 341)
        Me.ceMaps.Name = "ceMaps"
        Me.ceMaps.Size = New System.Drawing.Size(597, 460)
        Me.ceMaps.strNomeCampo = ""
        Me.ceMaps.TabIndex = 2
        '
        'pnMappaDx
        '
        Me.pnMappaDx.AllowDrop = True
        Me.pnMappaDx.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnMappaDx.Appearance.Options.UseBackColor = True
        Me.pnMappaDx.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnMappaDx.Controls.Add(Me.edTecDtAttiv)
        Me.pnMappaDx.Controls.Add(Me.lbTecDtAttiv)
        Me.pnMappaDx.Controls.Add(Me.ckTecSel)
        Me.pnMappaDx.Controls.Add(Me.ckTecVis)
        Me.pnMappaDx.Controls.Add(Me.liTecnici)
        Me.pnMappaDx.Controls.Add(Me.lbTecnici)
        Me.pnMappaDx.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnMappaDx.Location = New System.Drawing.Point(761, 0)
        Me.pnMappaDx.Name = "pnMappaDx"
        Me.pnMappaDx.NTSActiveTrasparency = True
        Me.pnMappaDx.Size = New System.Drawing.Size(164, 460)
        Me.pnMappaDx.TabIndex = 1
        Me.pnMappaDx.Text = "NtsPanel1"
        '
        'edTecDtAttiv
        '
        Me.edTecDtAttiv.EditValue = "07/10/2014"
        Me.edTecDtAttiv.Location = New System.Drawing.Point(79, 65)
        Me.edTecDtAttiv.Name = "edTecDtAttiv"
        Me.edTecDtAttiv.NTSDbField = ""
        Me.edTecDtAttiv.NTSForzaVisZoom = False
        Me.edTecDtAttiv.NTSOldValue = ""
        Me.edTecDtAttiv.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edTecDtAttiv.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edTecDtAttiv.Properties.AutoHeight = False
        Me.edTecDtAttiv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edTecDtAttiv.Properties.MaxLength = 65536
        Me.edTecDtAttiv.RightToLeft = System.Windows.Forms.RightToLeft.No
    End Sub

End Class
