Partial Class FRMCSPIAN
    Inherits FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    Private Sub InitializeComponent()
        Me.pnPulsanti = New SytaVan.NTSPanel
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdOk = New SytaVan.NTSButton
        Me.pbControlli = New SytaVan.NTSPanel
        Me.fmSupporto = New SytaVan.NTSGroupBox
        Me.edOpinc1 = New SytaVan.NTSTextBoxNum
        Me.cmdZoomOpinc8 = New SytaVan.NTSButton
        Me.edOpinc2 = New SytaVan.NTSTextBoxNum
        Me.lbDesopinc8 = New SytaVan.NTSLabel
        Me.edOpinc3 = New SytaVan.NTSTextBoxNum
        Me.cmdZoomOpinc7 = New SytaVan.NTSButton
        Me.edOpinc8 = New SytaVan.NTSTextBoxNum
        Me.lbDesopinc7 = New SytaVan.NTSLabel
        Me.edOpinc4 = New SytaVan.NTSTextBoxNum
        Me.cmdZoomOpinc6 = New SytaVan.NTSButton
        Me.edOpinc5 = New SytaVan.NTSTextBoxNum
        Me.lbDesopinc6 = New SytaVan.NTSLabel
        Me.edOpinc6 = New SytaVan.NTSTextBoxNum
        Me.cmdZoomOpinc5 = New SytaVan.NTSButton
        Me.edOpinc7 = New SytaVan.NTSTextBoxNum
        Me.lbDesopinc5 = New SytaVan.NTSLabel
        Me.lbDesopinc1 = New SytaVan.NTSLabel
        Me.cmdZoomOpinc4 = New SytaVan.NTSButton
        Me.cmdZoomOpinc1 = New SytaVan.NTSButton
        Me.lbDesopinc4 = New SytaVan.NTSLabel
        Me.lbDesopinc2 = New SytaVan.NTSLabel
        Me.cmdZoomOpinc3 = New SytaVan.NTSButton
        Me.cmdZoomOpinc2 = New SytaVan.NTSButton
        Me.lbDesopinc3 = New SytaVan.NTSLabel
        Me.edDurata = New SytaVan.NTSTextBoxNum
        Me.NtsLabel1 = New SytaVan.NTSLabel
        Me.ckConfermato = New SytaVan.NTSCheckBox
        Me.edNote = New SytaVan.NTSMemoBox
        Me.lbNote = New SytaVan.NTSLabel
        Me.cmdZoomOpinc = New SytaVan.NTSButton
        Me.lbOpinc = New SytaVan.NTSLabel
        Me.lbDesopinc = New SytaVan.NTSLabel
        Me.edOpinc = New SytaVan.NTSTextBoxNum
        Me.edOraprev = New SytaVan.NTSTextBoxNum
        Me.lbDataprev = New SytaVan.NTSLabel
        Me.edDataprev = New SytaVan.NTSTextBoxData
        Me.lbAp_oraprev = New SytaVan.NTSLabel
        Me.lbOpsupp = New SytaVan.NTSLabel
        Me.lbAttsupp = New SytaVan.NTSLabel
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.pbControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pbControlli.SuspendLayout()
        CType(Me.fmSupporto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmSupporto.SuspendLayout()
        CType(Me.edOpinc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDurata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckConfermato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOraprev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataprev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmPopup
        '
        Me.frmPopup.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.frmPopup.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmPopup.Appearance.Options.UseBackColor = True
        Me.frmPopup.Appearance.Options.UseImage = True
        '
        'frmAuto
        '
        Me.frmAuto.Appearance.BackColor = System.Drawing.Color.Black
        Me.frmAuto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.frmAuto.Appearance.Options.UseBackColor = True
        Me.frmAuto.Appearance.Options.UseImage = True
        '
        'pnPulsanti
        '
        Me.pnPulsanti.AllowDrop = True
        Me.pnPulsanti.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPulsanti.Appearance.Options.UseBackColor = True
        Me.pnPulsanti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPulsanti.Controls.Add(Me.cmdAnnulla)
        Me.pnPulsanti.Controls.Add(Me.cmdOk)
        Me.pnPulsanti.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPulsanti.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPulsanti.Location = New System.Drawing.Point(603, 0)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(121, 458)
        Me.pnPulsanti.TabIndex = 569
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(13, 43)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(97, 26)
        Me.cmdAnnulla.TabIndex = 563
        Me.cmdAnnulla.Text = "Annulla"
        '
        'cmdOk
        '
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(13, 12)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.NTSContextMenu = Nothing
        Me.cmdOk.Size = New System.Drawing.Size(97, 26)
        Me.cmdOk.TabIndex = 560
        Me.cmdOk.Text = "Ok"
        '
        'pbControlli
        '
        Me.pbControlli.AllowDrop = True
        Me.pbControlli.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pbControlli.Appearance.Options.UseBackColor = True
        Me.pbControlli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pbControlli.Controls.Add(Me.fmSupporto)
        Me.pbControlli.Controls.Add(Me.edDurata)
        Me.pbControlli.Controls.Add(Me.NtsLabel1)
        Me.pbControlli.Controls.Add(Me.ckConfermato)
        Me.pbControlli.Controls.Add(Me.edNote)
        Me.pbControlli.Controls.Add(Me.lbNote)
        Me.pbControlli.Controls.Add(Me.cmdZoomOpinc)
        Me.pbControlli.Controls.Add(Me.lbOpinc)
        Me.pbControlli.Controls.Add(Me.lbDesopinc)
        Me.pbControlli.Controls.Add(Me.edOpinc)
        Me.pbControlli.Controls.Add(Me.edOraprev)
        Me.pbControlli.Controls.Add(Me.lbDataprev)
        Me.pbControlli.Controls.Add(Me.edDataprev)
        Me.pbControlli.Controls.Add(Me.lbAp_oraprev)
        Me.pbControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pbControlli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbControlli.Location = New System.Drawing.Point(0, 0)
        Me.pbControlli.Name = "pbControlli"
        Me.pbControlli.NTSActiveTrasparency = True
        Me.pbControlli.Size = New System.Drawing.Size(603, 458)
        Me.pbControlli.TabIndex = 570
        Me.pbControlli.Text = "NtsPanel1"
        '
        'fmSupporto
        '
        Me.fmSupporto.AllowDrop = True
        Me.fmSupporto.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmSupporto.Appearance.Options.UseBackColor = True
        Me.fmSupporto.Controls.Add(Me.lbAttsupp)
        Me.fmSupporto.Controls.Add(Me.lbOpsupp)
        Me.fmSupporto.Controls.Add(Me.edOpinc1)
        Me.fmSupporto.Controls.Add(Me.cmdZoomOpinc8)
        Me.fmSupporto.Controls.Add(Me.edOpinc2)
        Me.fmSupporto.Controls.Add(Me.lbDesopinc8)
        Me.fmSupporto.Controls.Add(Me.edOpinc3)
        Me.fmSupporto.Controls.Add(Me.cmdZoomOpinc7)
        Me.fmSupporto.Controls.Add(Me.edOpinc8)
        Me.fmSupporto.Controls.Add(Me.lbDesopinc7)
        Me.fmSupporto.Controls.Add(Me.edOpinc4)
        Me.fmSupporto.Controls.Add(Me.cmdZoomOpinc6)
        Me.fmSupporto.Controls.Add(Me.edOpinc5)
        Me.fmSupporto.Controls.Add(Me.lbDesopinc6)
        Me.fmSupporto.Controls.Add(Me.edOpinc6)
        Me.fmSupporto.Controls.Add(Me.cmdZoomOpinc5)
        Me.fmSupporto.Controls.Add(Me.edOpinc7)
        Me.fmSupporto.Controls.Add(Me.lbDesopinc5)
        Me.fmSupporto.Controls.Add(Me.lbDesopinc1)
        Me.fmSupporto.Controls.Add(Me.cmdZoomOpinc4)
        Me.fmSupporto.Controls.Add(Me.cmdZoomOpinc1)
        Me.fmSupporto.Controls.Add(Me.lbDesopinc4)
        Me.fmSupporto.Controls.Add(Me.lbDesopinc2)
        Me.fmSupporto.Controls.Add(Me.cmdZoomOpinc3)
        Me.fmSupporto.Controls.Add(Me.cmdZoomOpinc2)
        Me.fmSupporto.Controls.Add(Me.lbDesopinc3)
        Me.fmSupporto.Location = New System.Drawing.Point(15, 92)
        Me.fmSupporto.Name = "fmSupporto"
        Me.fmSupporto.ShowCaption = False
        Me.fmSupporto.Size = New System.Drawing.Size(581, 232)
        Me.fmSupporto.TabIndex = 616
        '
        'edOpinc1
        '
        Me.edOpinc1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc1.EditValue = "0"
        Me.edOpinc1.Location = New System.Drawing.Point(14, 23)
        Me.edOpinc1.Name = "edOpinc1"
        Me.edOpinc1.NTSDbField = ""
        Me.edOpinc1.NTSFormat = "0"
        Me.edOpinc1.NTSForzaVisZoom = False
        Me.edOpinc1.NTSOldValue = ""
        Me.edOpinc1.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc1.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc1.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc1.Properties.AutoHeight = False
        Me.edOpinc1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOpinc1.Properties.MaxLength = 65536
        Me.edOpinc1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc1.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc1.TabIndex = 586
        Me.edOpinc1.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc1.TextInt = 0
        '
        'cmdZoomOpinc8
        '
        Me.cmdZoomOpinc8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZoomOpinc8.Appearance.Options.UseFont = True
        Me.cmdZoomOpinc8.ImageText = ""
        Me.cmdZoomOpinc8.Location = New System.Drawing.Point(407, 207)
        Me.cmdZoomOpinc8.Name = "cmdZoomOpinc8"
        Me.cmdZoomOpinc8.NTSContextMenu = Nothing
        Me.cmdZoomOpinc8.Size = New System.Drawing.Size(30, 21)
        Me.cmdZoomOpinc8.TabIndex = 615
        Me.cmdZoomOpinc8.Text = "..."
        '
        'edOpinc2
        '
        Me.edOpinc2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc2.EditValue = "0"
        Me.edOpinc2.Location = New System.Drawing.Point(14, 47)
        Me.edOpinc2.Name = "edOpinc2"
        Me.edOpinc2.NTSDbField = ""
        Me.edOpinc2.NTSFormat = "0"
        Me.edOpinc2.NTSForzaVisZoom = False
        Me.edOpinc2.NTSOldValue = ""
        Me.edOpinc2.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc2.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc2.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc2.Properties.AutoHeight = False
        Me.edOpinc2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOpinc2.Properties.MaxLength = 65536
        Me.edOpinc2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc2.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc2.TabIndex = 590
        Me.edOpinc2.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc2.TextInt = 0
        '
        'lbDesopinc8
        '
        Me.lbDesopinc8.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc8.Location = New System.Drawing.Point(78, 208)
        Me.lbDesopinc8.Name = "lbDesopinc8"
        Me.lbDesopinc8.NTSDbField = ""
        Me.lbDesopinc8.Size = New System.Drawing.Size(320, 20)
        Me.lbDesopinc8.TabIndex = 613
        Me.lbDesopinc8.Tooltip = ""
        Me.lbDesopinc8.UseMnemonic = False
        '
        'edOpinc3
        '
        Me.edOpinc3.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc3.EditValue = "0"
        Me.edOpinc3.Location = New System.Drawing.Point(14, 71)
        Me.edOpinc3.Name = "edOpinc3"
        Me.edOpinc3.NTSDbField = ""
        Me.edOpinc3.NTSFormat = "0"
        Me.edOpinc3.NTSForzaVisZoom = False
        Me.edOpinc3.NTSOldValue = ""
        Me.edOpinc3.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc3.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc3.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc3.Properties.AutoHeight = False
        Me.edOpinc3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOpinc3.Properties.MaxLength = 65536
        Me.edOpinc3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc3.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc3.TabIndex = 594
        Me.edOpinc3.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc3.TextInt = 0
        '
        'cmdZoomOpinc7
        '
        Me.cmdZoomOpinc7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZoomOpinc7.Appearance.Options.UseFont = True
        Me.cmdZoomOpinc7.ImageText = ""
        Me.cmdZoomOpinc7.Location = New System.Drawing.Point(407, 183)
        Me.cmdZoomOpinc7.Name = "cmdZoomOpinc7"
        Me.cmdZoomOpinc7.NTSContextMenu = Nothing
        Me.cmdZoomOpinc7.Size = New System.Drawing.Size(30, 21)
        Me.cmdZoomOpinc7.TabIndex = 611
        Me.cmdZoomOpinc7.Text = "..."
        '
        'edOpinc8
        '
        Me.edOpinc8.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc8.EditValue = "0"
        Me.edOpinc8.Location = New System.Drawing.Point(14, 207)
        Me.edOpinc8.Name = "edOpinc8"
        Me.edOpinc8.NTSDbField = ""
        Me.edOpinc8.NTSFormat = "0"
        Me.edOpinc8.NTSForzaVisZoom = False
        Me.edOpinc8.NTSOldValue = ""
        Me.edOpinc8.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc8.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc8.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc8.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc8.Properties.AutoHeight = False
        Me.edOpinc8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOpinc8.Properties.MaxLength = 65536
        Me.edOpinc8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc8.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc8.TabIndex = 614
        Me.edOpinc8.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc8.TextInt = 0
        '
        'lbDesopinc7
        '
        Me.lbDesopinc7.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc7.Location = New System.Drawing.Point(78, 184)
        Me.lbDesopinc7.Name = "lbDesopinc7"
        Me.lbDesopinc7.NTSDbField = ""
        Me.lbDesopinc7.Size = New System.Drawing.Size(320, 20)
        Me.lbDesopinc7.TabIndex = 609
        Me.lbDesopinc7.Tooltip = ""
        Me.lbDesopinc7.UseMnemonic = False
        '
        'edOpinc4
        '
        Me.edOpinc4.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc4.EditValue = "0"
        Me.edOpinc4.Location = New System.Drawing.Point(14, 95)
        Me.edOpinc4.Name = "edOpinc4"
        Me.edOpinc4.NTSDbField = ""
        Me.edOpinc4.NTSFormat = "0"
        Me.edOpinc4.NTSForzaVisZoom = False
        Me.edOpinc4.NTSOldValue = ""
        Me.edOpinc4.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc4.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc4.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc4.Properties.AutoHeight = False
        Me.edOpinc4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOpinc4.Properties.MaxLength = 65536
        Me.edOpinc4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc4.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc4.TabIndex = 598
        Me.edOpinc4.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc4.TextInt = 0
        '
        'cmdZoomOpinc6
        '
        Me.cmdZoomOpinc6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZoomOpinc6.Appearance.Options.UseFont = True
        Me.cmdZoomOpinc6.ImageText = ""
        Me.cmdZoomOpinc6.Location = New System.Drawing.Point(407, 159)
        Me.cmdZoomOpinc6.Name = "cmdZoomOpinc6"
        Me.cmdZoomOpinc6.NTSContextMenu = Nothing
        Me.cmdZoomOpinc6.Size = New System.Drawing.Size(30, 21)
        Me.cmdZoomOpinc6.TabIndex = 607
        Me.cmdZoomOpinc6.Text = "..."
        '
        'edOpinc5
        '
        Me.edOpinc5.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc5.EditValue = "0"
        Me.edOpinc5.Location = New System.Drawing.Point(14, 135)
        Me.edOpinc5.Name = "edOpinc5"
        Me.edOpinc5.NTSDbField = ""
        Me.edOpinc5.NTSFormat = "0"
        Me.edOpinc5.NTSForzaVisZoom = False
        Me.edOpinc5.NTSOldValue = ""
        Me.edOpinc5.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc5.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc5.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc5.Properties.AutoHeight = False
        Me.edOpinc5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOpinc5.Properties.MaxLength = 65536
        Me.edOpinc5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc5.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc5.TabIndex = 602
        Me.edOpinc5.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc5.TextInt = 0
        '
        'lbDesopinc6
        '
        Me.lbDesopinc6.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc6.Location = New System.Drawing.Point(78, 160)
        Me.lbDesopinc6.Name = "lbDesopinc6"
        Me.lbDesopinc6.NTSDbField = ""
        Me.lbDesopinc6.Size = New System.Drawing.Size(320, 20)
        Me.lbDesopinc6.TabIndex = 605
        Me.lbDesopinc6.Tooltip = ""
        Me.lbDesopinc6.UseMnemonic = False
        '
        'edOpinc6
        '
        Me.edOpinc6.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc6.EditValue = "0"
        Me.edOpinc6.Location = New System.Drawing.Point(14, 159)
        Me.edOpinc6.Name = "edOpinc6"
        Me.edOpinc6.NTSDbField = ""
        Me.edOpinc6.NTSFormat = "0"
        Me.edOpinc6.NTSForzaVisZoom = False
        Me.edOpinc6.NTSOldValue = ""
        Me.edOpinc6.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc6.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc6.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc6.Properties.AutoHeight = False
        Me.edOpinc6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOpinc6.Properties.MaxLength = 65536
        Me.edOpinc6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc6.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc6.TabIndex = 606
        Me.edOpinc6.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc6.TextInt = 0
        '
        'cmdZoomOpinc5
        '
        Me.cmdZoomOpinc5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZoomOpinc5.Appearance.Options.UseFont = True
        Me.cmdZoomOpinc5.ImageText = ""
        Me.cmdZoomOpinc5.Location = New System.Drawing.Point(407, 135)
        Me.cmdZoomOpinc5.Name = "cmdZoomOpinc5"
        Me.cmdZoomOpinc5.NTSContextMenu = Nothing
        Me.cmdZoomOpinc5.Size = New System.Drawing.Size(30, 21)
        Me.cmdZoomOpinc5.TabIndex = 603
        Me.cmdZoomOpinc5.Text = "..."
        '
        'edOpinc7
        '
        Me.edOpinc7.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc7.EditValue = "0"
        Me.edOpinc7.Location = New System.Drawing.Point(14, 183)
        Me.edOpinc7.Name = "edOpinc7"
        Me.edOpinc7.NTSDbField = ""
        Me.edOpinc7.NTSFormat = "0"
        Me.edOpinc7.NTSForzaVisZoom = False
        Me.edOpinc7.NTSOldValue = ""
        Me.edOpinc7.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc7.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc7.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc7.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc7.Properties.AutoHeight = False
        Me.edOpinc7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOpinc7.Properties.MaxLength = 65536
        Me.edOpinc7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc7.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc7.TabIndex = 610
        Me.edOpinc7.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc7.TextInt = 0
        '
        'lbDesopinc5
        '
        Me.lbDesopinc5.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc5.Location = New System.Drawing.Point(78, 136)
        Me.lbDesopinc5.Name = "lbDesopinc5"
        Me.lbDesopinc5.NTSDbField = ""
        Me.lbDesopinc5.Size = New System.Drawing.Size(320, 20)
        Me.lbDesopinc5.TabIndex = 601
        Me.lbDesopinc5.Tooltip = ""
        Me.lbDesopinc5.UseMnemonic = False
        '
        'lbDesopinc1
        '
        Me.lbDesopinc1.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc1.Location = New System.Drawing.Point(78, 24)
        Me.lbDesopinc1.Name = "lbDesopinc1"
        Me.lbDesopinc1.NTSDbField = ""
        Me.lbDesopinc1.Size = New System.Drawing.Size(320, 20)
        Me.lbDesopinc1.TabIndex = 585
        Me.lbDesopinc1.Tooltip = ""
        Me.lbDesopinc1.UseMnemonic = False
        '
        'cmdZoomOpinc4
        '
        Me.cmdZoomOpinc4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZoomOpinc4.Appearance.Options.UseFont = True
        Me.cmdZoomOpinc4.ImageText = ""
        Me.cmdZoomOpinc4.Location = New System.Drawing.Point(407, 95)
        Me.cmdZoomOpinc4.Name = "cmdZoomOpinc4"
        Me.cmdZoomOpinc4.NTSContextMenu = Nothing
        Me.cmdZoomOpinc4.Size = New System.Drawing.Size(30, 21)
        Me.cmdZoomOpinc4.TabIndex = 599
        Me.cmdZoomOpinc4.Text = "..."
        '
        'cmdZoomOpinc1
        '
        Me.cmdZoomOpinc1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZoomOpinc1.Appearance.Options.UseFont = True
        Me.cmdZoomOpinc1.ImageText = ""
        Me.cmdZoomOpinc1.Location = New System.Drawing.Point(407, 23)
        Me.cmdZoomOpinc1.Name = "cmdZoomOpinc1"
        Me.cmdZoomOpinc1.NTSContextMenu = Nothing
        Me.cmdZoomOpinc1.Size = New System.Drawing.Size(30, 21)
        Me.cmdZoomOpinc1.TabIndex = 587
        Me.cmdZoomOpinc1.Text = "..."
        '
        'lbDesopinc4
        '
        Me.lbDesopinc4.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc4.Location = New System.Drawing.Point(78, 96)
        Me.lbDesopinc4.Name = "lbDesopinc4"
        Me.lbDesopinc4.NTSDbField = ""
        Me.lbDesopinc4.Size = New System.Drawing.Size(320, 20)
        Me.lbDesopinc4.TabIndex = 597
        Me.lbDesopinc4.Tooltip = ""
        Me.lbDesopinc4.UseMnemonic = False
        '
        'lbDesopinc2
        '
        Me.lbDesopinc2.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc2.Location = New System.Drawing.Point(78, 48)
        Me.lbDesopinc2.Name = "lbDesopinc2"
        Me.lbDesopinc2.NTSDbField = ""
        Me.lbDesopinc2.Size = New System.Drawing.Size(320, 20)
        Me.lbDesopinc2.TabIndex = 589
        Me.lbDesopinc2.Tooltip = ""
        Me.lbDesopinc2.UseMnemonic = False
        '
        'cmdZoomOpinc3
        '
        Me.cmdZoomOpinc3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZoomOpinc3.Appearance.Options.UseFont = True
        Me.cmdZoomOpinc3.ImageText = ""
        Me.cmdZoomOpinc3.Location = New System.Drawing.Point(407, 71)
        Me.cmdZoomOpinc3.Name = "cmdZoomOpinc3"
        Me.cmdZoomOpinc3.NTSContextMenu = Nothing
        Me.cmdZoomOpinc3.Size = New System.Drawing.Size(30, 21)
        Me.cmdZoomOpinc3.TabIndex = 595
        Me.cmdZoomOpinc3.Text = "..."
        '
        'cmdZoomOpinc2
        '
        Me.cmdZoomOpinc2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZoomOpinc2.Appearance.Options.UseFont = True
        Me.cmdZoomOpinc2.ImageText = ""
        Me.cmdZoomOpinc2.Location = New System.Drawing.Point(407, 47)
        Me.cmdZoomOpinc2.Name = "cmdZoomOpinc2"
        Me.cmdZoomOpinc2.NTSContextMenu = Nothing
        Me.cmdZoomOpinc2.Size = New System.Drawing.Size(30, 21)
        Me.cmdZoomOpinc2.TabIndex = 591
        Me.cmdZoomOpinc2.Text = "..."
        '
        'lbDesopinc3
        '
        Me.lbDesopinc3.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc3.Location = New System.Drawing.Point(78, 72)
        Me.lbDesopinc3.Name = "lbDesopinc3"
        Me.lbDesopinc3.NTSDbField = ""
        Me.lbDesopinc3.Size = New System.Drawing.Size(320, 20)
        Me.lbDesopinc3.TabIndex = 593
        Me.lbDesopinc3.Tooltip = ""
        Me.lbDesopinc3.UseMnemonic = False
        '
        'edDurata
        '
        Me.edDurata.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDurata.EditValue = "0"
        Me.edDurata.Location = New System.Drawing.Point(353, 21)
        Me.edDurata.Name = "edDurata"
        Me.edDurata.NTSDbField = ""
        Me.edDurata.NTSFormat = "0"
        Me.edDurata.NTSForzaVisZoom = False
        Me.edDurata.NTSOldValue = ""
        Me.edDurata.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDurata.Properties.Appearance.Options.UseBackColor = True
        Me.edDurata.Properties.Appearance.Options.UseTextOptions = True
        Me.edDurata.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edDurata.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDurata.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDurata.Properties.AutoHeight = False
        Me.edDurata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDurata.Properties.MaxLength = 65536
        Me.edDurata.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDurata.Size = New System.Drawing.Size(60, 20)
        Me.edDurata.TabIndex = 583
        Me.edDurata.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edDurata.TextInt = 0
        '
        'NtsLabel1
        '
        Me.NtsLabel1.AutoSize = True
        Me.NtsLabel1.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel1.Location = New System.Drawing.Point(336, 24)
        Me.NtsLabel1.Name = "NtsLabel1"
        Me.NtsLabel1.NTSDbField = ""
        Me.NtsLabel1.Size = New System.Drawing.Size(11, 13)
        Me.NtsLabel1.TabIndex = 582
        Me.NtsLabel1.Text = "/"
        Me.NtsLabel1.Tooltip = ""
        Me.NtsLabel1.UseMnemonic = False
        '
        'ckConfermato
        '
        Me.ckConfermato.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckConfermato.Location = New System.Drawing.Point(480, 18)
        Me.ckConfermato.Name = "ckConfermato"
        Me.ckConfermato.NTSCheckValue = "S"
        Me.ckConfermato.NTSUnCheckValue = "N"
        Me.ckConfermato.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckConfermato.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckConfermato.Properties.Appearance.Options.UseBackColor = True
        Me.ckConfermato.Properties.Appearance.Options.UseFont = True
        Me.ckConfermato.Properties.AutoHeight = False
        Me.ckConfermato.Properties.Caption = "Confermata"
        Me.ckConfermato.Size = New System.Drawing.Size(119, 19)
        Me.ckConfermato.TabIndex = 575
        '
        'edNote
        '
        Me.edNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.edNote.Location = New System.Drawing.Point(48, 336)
        Me.edNote.Name = "edNote"
        Me.edNote.NTSDbField = ""
        Me.edNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edNote.Size = New System.Drawing.Size(548, 115)
        Me.edNote.TabIndex = 581
        '
        'lbNote
        '
        Me.lbNote.AutoSize = True
        Me.lbNote.BackColor = System.Drawing.Color.Transparent
        Me.lbNote.Location = New System.Drawing.Point(12, 338)
        Me.lbNote.Name = "lbNote"
        Me.lbNote.NTSDbField = ""
        Me.lbNote.Size = New System.Drawing.Size(30, 13)
        Me.lbNote.TabIndex = 580
        Me.lbNote.Text = "Note"
        Me.lbNote.Tooltip = ""
        Me.lbNote.UseMnemonic = False
        '
        'cmdZoomOpinc
        '
        Me.cmdZoomOpinc.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZoomOpinc.Appearance.Options.UseFont = True
        Me.cmdZoomOpinc.ImageText = ""
        Me.cmdZoomOpinc.Location = New System.Drawing.Point(419, 49)
        Me.cmdZoomOpinc.Name = "cmdZoomOpinc"
        Me.cmdZoomOpinc.NTSContextMenu = Nothing
        Me.cmdZoomOpinc.Size = New System.Drawing.Size(30, 21)
        Me.cmdZoomOpinc.TabIndex = 579
        Me.cmdZoomOpinc.Text = "..."
        '
        'lbOpinc
        '
        Me.lbOpinc.AutoSize = True
        Me.lbOpinc.BackColor = System.Drawing.Color.Transparent
        Me.lbOpinc.Location = New System.Drawing.Point(12, 52)
        Me.lbOpinc.Name = "lbOpinc"
        Me.lbOpinc.NTSDbField = ""
        Me.lbOpinc.Size = New System.Drawing.Size(105, 13)
        Me.lbOpinc.TabIndex = 576
        Me.lbOpinc.Text = "Operatore principale"
        Me.lbOpinc.Tooltip = ""
        Me.lbOpinc.UseMnemonic = False
        '
        'lbDesopinc
        '
        Me.lbDesopinc.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc.Location = New System.Drawing.Point(228, 49)
        Me.lbDesopinc.Name = "lbDesopinc"
        Me.lbDesopinc.NTSDbField = ""
        Me.lbDesopinc.Size = New System.Drawing.Size(185, 20)
        Me.lbDesopinc.TabIndex = 577
        Me.lbDesopinc.Tooltip = ""
        Me.lbDesopinc.UseMnemonic = False
        '
        'edOpinc
        '
        Me.edOpinc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc.EditValue = "0"
        Me.edOpinc.Location = New System.Drawing.Point(164, 49)
        Me.edOpinc.Name = "edOpinc"
        Me.edOpinc.NTSDbField = ""
        Me.edOpinc.NTSFormat = "0"
        Me.edOpinc.NTSForzaVisZoom = False
        Me.edOpinc.NTSOldValue = ""
        Me.edOpinc.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOpinc.Properties.Appearance.Options.UseBackColor = True
        Me.edOpinc.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc.Properties.AutoHeight = False
        Me.edOpinc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOpinc.Properties.MaxLength = 65536
        Me.edOpinc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc.Size = New System.Drawing.Size(58, 20)
        Me.edOpinc.TabIndex = 578
        Me.edOpinc.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc.TextInt = 0
        '
        'edOraprev
        '
        Me.edOraprev.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOraprev.EditValue = "0"
        Me.edOraprev.Location = New System.Drawing.Point(266, 21)
        Me.edOraprev.Name = "edOraprev"
        Me.edOraprev.NTSDbField = ""
        Me.edOraprev.NTSFormat = "0"
        Me.edOraprev.NTSForzaVisZoom = False
        Me.edOraprev.NTSOldValue = ""
        Me.edOraprev.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOraprev.Properties.Appearance.Options.UseBackColor = True
        Me.edOraprev.Properties.Appearance.Options.UseTextOptions = True
        Me.edOraprev.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOraprev.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOraprev.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOraprev.Properties.AutoHeight = False
        Me.edOraprev.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOraprev.Properties.MaxLength = 65536
        Me.edOraprev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOraprev.Size = New System.Drawing.Size(60, 20)
        Me.edOraprev.TabIndex = 573
        Me.edOraprev.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOraprev.TextInt = 0
        '
        'lbDataprev
        '
        Me.lbDataprev.AutoSize = True
        Me.lbDataprev.BackColor = System.Drawing.Color.Transparent
        Me.lbDataprev.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDataprev.ForeColor = System.Drawing.Color.Black
        Me.lbDataprev.Location = New System.Drawing.Point(12, 24)
        Me.lbDataprev.Name = "lbDataprev"
        Me.lbDataprev.NTSDbField = ""
        Me.lbDataprev.Size = New System.Drawing.Size(131, 13)
        Me.lbDataprev.TabIndex = 571
        Me.lbDataprev.Text = "Data/Ora Prevista/Durata"
        Me.lbDataprev.Tooltip = ""
        Me.lbDataprev.UseMnemonic = False
        '
        'edDataprev
        '
        Me.edDataprev.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataprev.EditValue = "01/01/2008"
        Me.edDataprev.Location = New System.Drawing.Point(164, 21)
        Me.edDataprev.Name = "edDataprev"
        Me.edDataprev.NTSDbField = ""
        Me.edDataprev.NTSForzaVisZoom = False
        Me.edDataprev.NTSOldValue = ""
        Me.edDataprev.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edDataprev.Properties.Appearance.Options.UseBackColor = True
        Me.edDataprev.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataprev.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDataprev.Properties.AutoHeight = False
        Me.edDataprev.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDataprev.Properties.MaxLength = 65536
        Me.edDataprev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataprev.Size = New System.Drawing.Size(79, 20)
        Me.edDataprev.TabIndex = 572
        Me.edDataprev.TextData = New Date(2008, 1, 1, 0, 0, 0, 0)
        '
        'lbAp_oraprev
        '
        Me.lbAp_oraprev.AutoSize = True
        Me.lbAp_oraprev.BackColor = System.Drawing.Color.Transparent
        Me.lbAp_oraprev.Location = New System.Drawing.Point(249, 24)
        Me.lbAp_oraprev.Name = "lbAp_oraprev"
        Me.lbAp_oraprev.NTSDbField = ""
        Me.lbAp_oraprev.Size = New System.Drawing.Size(11, 13)
        Me.lbAp_oraprev.TabIndex = 574
        Me.lbAp_oraprev.Text = "/"
        Me.lbAp_oraprev.Tooltip = ""
        Me.lbAp_oraprev.UseMnemonic = False
        '
        'lbOpsupp
        '
        Me.lbOpsupp.AutoSize = True
        Me.lbOpsupp.BackColor = System.Drawing.Color.Transparent
        Me.lbOpsupp.Location = New System.Drawing.Point(11, 7)
        Me.lbOpsupp.Name = "lbOpsupp"
        Me.lbOpsupp.NTSDbField = ""
        Me.lbOpsupp.Size = New System.Drawing.Size(110, 13)
        Me.lbOpsupp.TabIndex = 616
        Me.lbOpsupp.Text = "Operatori in supporto"
        Me.lbOpsupp.Tooltip = ""
        Me.lbOpsupp.UseMnemonic = False
        '
        'lbAttsupp
        '
        Me.lbAttsupp.AutoSize = True
        Me.lbAttsupp.BackColor = System.Drawing.Color.Transparent
        Me.lbAttsupp.Location = New System.Drawing.Point(11, 117)
        Me.lbAttsupp.Name = "lbAttsupp"
        Me.lbAttsupp.NTSDbField = ""
        Me.lbAttsupp.Size = New System.Drawing.Size(68, 13)
        Me.lbAttsupp.TabIndex = 617
        Me.lbAttsupp.Text = "Attrezzatura"
        Me.lbAttsupp.Tooltip = ""
        Me.lbAttsupp.UseMnemonic = False
        '
        'FRMCSPIAN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(724, 458)
        Me.Controls.Add(Me.pbControlli)
        Me.Controls.Add(Me.pnPulsanti)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSPIAN"
        Me.Text = "PIANIFICA ATTIVITA'"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pbControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pbControlli.ResumeLayout(False)
        Me.pbControlli.PerformLayout()
        CType(Me.fmSupporto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmSupporto.ResumeLayout(False)
        Me.fmSupporto.PerformLayout()
        CType(Me.edOpinc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDurata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckConfermato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOraprev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataprev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
