Partial Class FRMCSSOFF
    Inherits FRM__CHIL

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Public components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.lbCodlead = New NTSLabel
        Me.lbDescodlead = New NTSLabel
        Me.edCodlead = New NTSTextBoxNum
        Me.lbCodoppo = New NTSLabel
        Me.lbDescodoppo = New NTSLabel
        Me.edCodoppo = New NTSTextBoxNum
        Me.edDatordFin = New NTSTextBoxData
        Me.lbDatordFin = New NTSLabel
        Me.edDatordIni = New NTSTextBoxData
        Me.lbDatordIni = New NTSLabel
        Me.edDatscadFin = New NTSTextBoxData
        Me.lbDatscadFin = New NTSLabel
        Me.edDatscadIni = New NTSTextBoxData
        Me.lbDatscadIni = New NTSLabel
        Me.lbOpinc = New NTSLabel
        Me.lbDesopinc = New NTSLabel
        Me.edOpinc = New NTSTextBoxNum
        Me.lbCodagen = New NTSLabel
        Me.lbDescodagen = New NTSLabel
        Me.edCodagen = New NTSTextBoxNum
        Me.lbCodagen2 = New NTSLabel
        Me.lbDescodagen2 = New NTSLabel
        Me.edCodagen2 = New NTSTextBoxNum
        Me.lbOggetto = New NTSLabel
        Me.edOggetto = New NTSMemoBox
        Me.pnControlli = New NTSPanel
        Me.fmChiuso = New NTSGroupBox
        Me.ckChiusoS = New NTSCheckBox
        Me.ckChiusoN = New NTSCheckBox
        Me.fmAnnull = New NTSGroupBox
        Me.ckAnnullS = New NTSCheckBox
        Me.ckAnnullN = New NTSCheckBox
        Me.fmAbband = New NTSGroupBox
        Me.ckAbbandS = New NTSCheckBox
        Me.ckAbbandN = New NTSCheckBox
        Me.fmFlstam = New NTSGroupBox
        Me.ckFlstamS = New NTSCheckBox
        Me.ckFlstamN = New NTSCheckBox
        Me.fmRilasciato = New NTSGroupBox
        Me.ckRilaciatoS = New NTSCheckBox
        Me.ckRilaciatoN = New NTSCheckBox
        Me.fmConfermato = New NTSGroupBox
        Me.ckConfermatoS = New NTSCheckBox
        Me.ckConfermatoN = New NTSCheckBox
        Me.fmFlevas = New NTSGroupBox
        Me.ckFlevasS = New NTSCheckBox
        Me.ckFlevasN = New NTSCheckBox
        Me.fmCodcamp = New NTSGroupBox
        Me.lbCodcamp = New NTSLabel
        Me.lbDescodcamp = New NTSLabel
        Me.edCodcamp = New NTSTextBoxNum
        Me.pnPulsanti = New NTSPanel
        Me.cmdAnnulla = New NTSButton
        Me.cmdOk = New NTSButton
        Me.cmdAzzera = New NTSButton
        Me.fmOttimistico = New NTSGroupBox
        Me.ckOttimistico = New NTSCheckBox
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodlead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodoppo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatordFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatordIni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatscadFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatscadIni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodagen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodagen2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOggetto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.fmChiuso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmChiuso.SuspendLayout()
        CType(Me.ckChiusoS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckChiusoN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmAnnull, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmAnnull.SuspendLayout()
        CType(Me.ckAnnullS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAnnullN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmAbband, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmAbband.SuspendLayout()
        CType(Me.ckAbbandS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAbbandN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFlstam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFlstam.SuspendLayout()
        CType(Me.ckFlstamS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFlstamN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmRilasciato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmRilasciato.SuspendLayout()
        CType(Me.ckRilaciatoS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckRilaciatoN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmConfermato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmConfermato.SuspendLayout()
        CType(Me.ckConfermatoS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckConfermatoN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFlevas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFlevas.SuspendLayout()
        CType(Me.ckFlevasS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFlevasN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCodcamp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmCodcamp.SuspendLayout()
        CType(Me.edCodcamp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.fmOttimistico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmOttimistico.SuspendLayout()
        CType(Me.ckOttimistico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'lbCodlead
        '
        Me.lbCodlead.AutoSize = True
        Me.lbCodlead.BackColor = System.Drawing.Color.Transparent
        Me.lbCodlead.Location = New System.Drawing.Point(14, 15)
        Me.lbCodlead.Name = "lbCodlead"
        Me.lbCodlead.NTSDbField = ""
        Me.lbCodlead.Size = New System.Drawing.Size(95, 13)
        Me.lbCodlead.TabIndex = 124
        Me.lbCodlead.Text = "ID Lead (0 = tutti)"
        Me.lbCodlead.Tooltip = ""
        Me.lbCodlead.UseMnemonic = False
        '
        'lbDescodlead
        '
        Me.lbDescodlead.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodlead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodlead.Location = New System.Drawing.Point(258, 12)
        Me.lbDescodlead.Name = "lbDescodlead"
        Me.lbDescodlead.NTSDbField = ""
        Me.lbDescodlead.Size = New System.Drawing.Size(420, 20)
        Me.lbDescodlead.TabIndex = 126
        Me.lbDescodlead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodlead.Tooltip = ""
        Me.lbDescodlead.UseMnemonic = False
        '
        'edCodlead
        '
        Me.edCodlead.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodlead.EditValue = "0"
        Me.edCodlead.Location = New System.Drawing.Point(167, 12)
        Me.edCodlead.Name = "edCodlead"
        Me.edCodlead.NTSDbField = ""
        Me.edCodlead.NTSFormat = "0"
        Me.edCodlead.NTSForzaVisZoom = False
        Me.edCodlead.NTSOldValue = ""
        Me.edCodlead.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodlead.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodlead.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodlead.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodlead.Properties.AutoHeight = False
        Me.edCodlead.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodlead.Properties.MaxLength = 65536
        Me.edCodlead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodlead.Size = New System.Drawing.Size(85, 20)
        Me.edCodlead.TabIndex = 125
        '
        'lbCodoppo
        '
        Me.lbCodoppo.AutoSize = True
        Me.lbCodoppo.BackColor = System.Drawing.Color.Transparent
        Me.lbCodoppo.Location = New System.Drawing.Point(14, 37)
        Me.lbCodoppo.Name = "lbCodoppo"
        Me.lbCodoppo.NTSDbField = ""
        Me.lbCodoppo.Size = New System.Drawing.Size(134, 13)
        Me.lbCodoppo.TabIndex = 127
        Me.lbCodoppo.Text = "ID Opportunità (0 = tutte)"
        Me.lbCodoppo.Tooltip = ""
        Me.lbCodoppo.UseMnemonic = False
        '
        'lbDescodoppo
        '
        Me.lbDescodoppo.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodoppo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodoppo.Location = New System.Drawing.Point(258, 33)
        Me.lbDescodoppo.Name = "lbDescodoppo"
        Me.lbDescodoppo.NTSDbField = ""
        Me.lbDescodoppo.Size = New System.Drawing.Size(420, 20)
        Me.lbDescodoppo.TabIndex = 129
        Me.lbDescodoppo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodoppo.Tooltip = ""
        Me.lbDescodoppo.UseMnemonic = False
        '
        'edCodoppo
        '
        Me.edCodoppo.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodoppo.EditValue = "0"
        Me.edCodoppo.Location = New System.Drawing.Point(167, 34)
        Me.edCodoppo.Name = "edCodoppo"
        Me.edCodoppo.NTSDbField = ""
        Me.edCodoppo.NTSFormat = "0"
        Me.edCodoppo.NTSForzaVisZoom = False
        Me.edCodoppo.NTSOldValue = ""
        Me.edCodoppo.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodoppo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodoppo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodoppo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodoppo.Properties.AutoHeight = False
        Me.edCodoppo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodoppo.Properties.MaxLength = 65536
        Me.edCodoppo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodoppo.Size = New System.Drawing.Size(85, 20)
        Me.edCodoppo.TabIndex = 128
        '
        'edDatordFin
        '
        Me.edDatordFin.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatordFin.EditValue = ""
        Me.edDatordFin.Location = New System.Drawing.Point(396, 56)
        Me.edDatordFin.Name = "edDatordFin"
        Me.edDatordFin.NTSDbField = ""
        Me.edDatordFin.NTSForzaVisZoom = False
        Me.edDatordFin.NTSOldValue = ""
        Me.edDatordFin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatordFin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatordFin.Properties.AutoHeight = False
        Me.edDatordFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatordFin.Properties.MaxLength = 65536
        Me.edDatordFin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatordFin.Size = New System.Drawing.Size(85, 20)
        Me.edDatordFin.TabIndex = 572
        '
        'lbDatordFin
        '
        Me.lbDatordFin.AutoSize = True
        Me.lbDatordFin.BackColor = System.Drawing.Color.Transparent
        Me.lbDatordFin.Location = New System.Drawing.Point(280, 59)
        Me.lbDatordFin.Name = "lbDatordFin"
        Me.lbDatordFin.NTSDbField = ""
        Me.lbDatordFin.Size = New System.Drawing.Size(85, 13)
        Me.lbDatordFin.TabIndex = 571
        Me.lbDatordFin.Text = "alla data offerta"
        Me.lbDatordFin.Tooltip = ""
        Me.lbDatordFin.UseMnemonic = False
        '
        'edDatordIni
        '
        Me.edDatordIni.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatordIni.EditValue = ""
        Me.edDatordIni.Location = New System.Drawing.Point(167, 56)
        Me.edDatordIni.Name = "edDatordIni"
        Me.edDatordIni.NTSDbField = ""
        Me.edDatordIni.NTSForzaVisZoom = False
        Me.edDatordIni.NTSOldValue = ""
        Me.edDatordIni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatordIni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatordIni.Properties.AutoHeight = False
        Me.edDatordIni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatordIni.Properties.MaxLength = 65536
        Me.edDatordIni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatordIni.Size = New System.Drawing.Size(85, 20)
        Me.edDatordIni.TabIndex = 570
        '
        'lbDatordIni
        '
        Me.lbDatordIni.AutoSize = True
        Me.lbDatordIni.BackColor = System.Drawing.Color.Transparent
        Me.lbDatordIni.Location = New System.Drawing.Point(14, 59)
        Me.lbDatordIni.Name = "lbDatordIni"
        Me.lbDatordIni.NTSDbField = ""
        Me.lbDatordIni.Size = New System.Drawing.Size(92, 13)
        Me.lbDatordIni.TabIndex = 569
        Me.lbDatordIni.Text = "Dalla data offerta"
        Me.lbDatordIni.Tooltip = ""
        Me.lbDatordIni.UseMnemonic = False
        '
        'edDatscadFin
        '
        Me.edDatscadFin.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatscadFin.EditValue = ""
        Me.edDatscadFin.Location = New System.Drawing.Point(396, 78)
        Me.edDatscadFin.Name = "edDatscadFin"
        Me.edDatscadFin.NTSDbField = ""
        Me.edDatscadFin.NTSForzaVisZoom = False
        Me.edDatscadFin.NTSOldValue = ""
        Me.edDatscadFin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatscadFin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatscadFin.Properties.AutoHeight = False
        Me.edDatscadFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatscadFin.Properties.MaxLength = 65536
        Me.edDatscadFin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatscadFin.Size = New System.Drawing.Size(85, 20)
        Me.edDatscadFin.TabIndex = 576
        '
        'lbDatscadFin
        '
        Me.lbDatscadFin.AutoSize = True
        Me.lbDatscadFin.BackColor = System.Drawing.Color.Transparent
        Me.lbDatscadFin.Location = New System.Drawing.Point(280, 81)
        Me.lbDatscadFin.Name = "lbDatscadFin"
        Me.lbDatscadFin.NTSDbField = ""
        Me.lbDatscadFin.Size = New System.Drawing.Size(96, 13)
        Me.lbDatscadFin.TabIndex = 575
        Me.lbDatscadFin.Text = "alla data scadenza"
        Me.lbDatscadFin.Tooltip = ""
        Me.lbDatscadFin.UseMnemonic = False
        '
        'edDatscadIni
        '
        Me.edDatscadIni.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatscadIni.EditValue = ""
        Me.edDatscadIni.Location = New System.Drawing.Point(167, 78)
        Me.edDatscadIni.Name = "edDatscadIni"
        Me.edDatscadIni.NTSDbField = ""
        Me.edDatscadIni.NTSForzaVisZoom = False
        Me.edDatscadIni.NTSOldValue = ""
        Me.edDatscadIni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatscadIni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatscadIni.Properties.AutoHeight = False
        Me.edDatscadIni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatscadIni.Properties.MaxLength = 65536
        Me.edDatscadIni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatscadIni.Size = New System.Drawing.Size(85, 20)
        Me.edDatscadIni.TabIndex = 574
        '
        'lbDatscadIni
        '
        Me.lbDatscadIni.AutoSize = True
        Me.lbDatscadIni.BackColor = System.Drawing.Color.Transparent
        Me.lbDatscadIni.Location = New System.Drawing.Point(14, 81)
        Me.lbDatscadIni.Name = "lbDatscadIni"
        Me.lbDatscadIni.NTSDbField = ""
        Me.lbDatscadIni.Size = New System.Drawing.Size(103, 13)
        Me.lbDatscadIni.TabIndex = 573
        Me.lbDatscadIni.Text = "Dalla data scadenza"
        Me.lbDatscadIni.Tooltip = ""
        Me.lbDatscadIni.UseMnemonic = False
        '
        'lbOpinc
        '
        Me.lbOpinc.AutoSize = True
        Me.lbOpinc.BackColor = System.Drawing.Color.Transparent
        Me.lbOpinc.Location = New System.Drawing.Point(14, 103)
        Me.lbOpinc.Name = "lbOpinc"
        Me.lbOpinc.NTSDbField = ""
        Me.lbOpinc.Size = New System.Drawing.Size(106, 13)
        Me.lbOpinc.TabIndex = 579
        Me.lbOpinc.Text = "Operatore incaricato"
        Me.lbOpinc.Tooltip = ""
        Me.lbOpinc.UseMnemonic = False
        '
        'lbDesopinc
        '
        Me.lbDesopinc.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc.Location = New System.Drawing.Point(258, 99)
        Me.lbDesopinc.Name = "lbDesopinc"
        Me.lbDesopinc.NTSDbField = ""
        Me.lbDesopinc.Size = New System.Drawing.Size(420, 20)
        Me.lbDesopinc.TabIndex = 578
        Me.lbDesopinc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDesopinc.Tooltip = ""
        Me.lbDesopinc.UseMnemonic = False
        '
        'edOpinc
        '
        Me.edOpinc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc.EditValue = "0"
        Me.edOpinc.Location = New System.Drawing.Point(167, 100)
        Me.edOpinc.Name = "edOpinc"
        Me.edOpinc.NTSDbField = ""
        Me.edOpinc.NTSFormat = "0"
        Me.edOpinc.NTSForzaVisZoom = False
        Me.edOpinc.NTSOldValue = ""
        Me.edOpinc.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpinc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpinc.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpinc.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpinc.Properties.AutoHeight = False
        Me.edOpinc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOpinc.Properties.MaxLength = 65536
        Me.edOpinc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc.Size = New System.Drawing.Size(85, 20)
        Me.edOpinc.TabIndex = 577
        '
        'lbCodagen
        '
        Me.lbCodagen.AutoSize = True
        Me.lbCodagen.BackColor = System.Drawing.Color.Transparent
        Me.lbCodagen.Location = New System.Drawing.Point(14, 125)
        Me.lbCodagen.Name = "lbCodagen"
        Me.lbCodagen.NTSDbField = ""
        Me.lbCodagen.Size = New System.Drawing.Size(102, 13)
        Me.lbCodagen.TabIndex = 580
        Me.lbCodagen.Text = "Agente 1 (0 = tutti)"
        Me.lbCodagen.Tooltip = ""
        Me.lbCodagen.UseMnemonic = False
        '
        'lbDescodagen
        '
        Me.lbDescodagen.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodagen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodagen.Location = New System.Drawing.Point(228, 122)
        Me.lbDescodagen.Name = "lbDescodagen"
        Me.lbDescodagen.NTSDbField = ""
        Me.lbDescodagen.Size = New System.Drawing.Size(450, 20)
        Me.lbDescodagen.TabIndex = 582
        Me.lbDescodagen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodagen.Tooltip = ""
        Me.lbDescodagen.UseMnemonic = False
        '
        'edCodagen
        '
        Me.edCodagen.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodagen.EditValue = "0"
        Me.edCodagen.Location = New System.Drawing.Point(167, 122)
        Me.edCodagen.Name = "edCodagen"
        Me.edCodagen.NTSDbField = ""
        Me.edCodagen.NTSFormat = "0"
        Me.edCodagen.NTSForzaVisZoom = False
        Me.edCodagen.NTSOldValue = ""
        Me.edCodagen.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodagen.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodagen.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodagen.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodagen.Properties.AutoHeight = False
        Me.edCodagen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodagen.Properties.MaxLength = 65536
        Me.edCodagen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodagen.Size = New System.Drawing.Size(55, 20)
        Me.edCodagen.TabIndex = 581
        '
        'lbCodagen2
        '
        Me.lbCodagen2.AutoSize = True
        Me.lbCodagen2.BackColor = System.Drawing.Color.Transparent
        Me.lbCodagen2.Location = New System.Drawing.Point(14, 147)
        Me.lbCodagen2.Name = "lbCodagen2"
        Me.lbCodagen2.NTSDbField = ""
        Me.lbCodagen2.Size = New System.Drawing.Size(102, 13)
        Me.lbCodagen2.TabIndex = 583
        Me.lbCodagen2.Text = "Agente 2 (0 = tutti)"
        Me.lbCodagen2.Tooltip = ""
        Me.lbCodagen2.UseMnemonic = False
        '
        'lbDescodagen2
        '
        Me.lbDescodagen2.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodagen2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodagen2.Location = New System.Drawing.Point(228, 144)
        Me.lbDescodagen2.Name = "lbDescodagen2"
        Me.lbDescodagen2.NTSDbField = ""
        Me.lbDescodagen2.Size = New System.Drawing.Size(450, 20)
        Me.lbDescodagen2.TabIndex = 585
        Me.lbDescodagen2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodagen2.Tooltip = ""
        Me.lbDescodagen2.UseMnemonic = False
        '
        'edCodagen2
        '
        Me.edCodagen2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodagen2.EditValue = "0"
        Me.edCodagen2.Location = New System.Drawing.Point(167, 144)
        Me.edCodagen2.Name = "edCodagen2"
        Me.edCodagen2.NTSDbField = ""
        Me.edCodagen2.NTSFormat = "0"
        Me.edCodagen2.NTSForzaVisZoom = False
        Me.edCodagen2.NTSOldValue = ""
        Me.edCodagen2.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodagen2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodagen2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodagen2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodagen2.Properties.AutoHeight = False
        Me.edCodagen2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodagen2.Properties.MaxLength = 65536
        Me.edCodagen2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodagen2.Size = New System.Drawing.Size(55, 20)
        Me.edCodagen2.TabIndex = 584
        '
        'lbOggetto
        '
        Me.lbOggetto.AutoSize = True
        Me.lbOggetto.BackColor = System.Drawing.Color.Transparent
        Me.lbOggetto.Location = New System.Drawing.Point(14, 168)
        Me.lbOggetto.Name = "lbOggetto"
        Me.lbOggetto.NTSDbField = ""
        Me.lbOggetto.Size = New System.Drawing.Size(47, 13)
        Me.lbOggetto.TabIndex = 587
        Me.lbOggetto.Text = "Oggetto"
        Me.lbOggetto.Tooltip = ""
        Me.lbOggetto.UseMnemonic = False
        '
        'edOggetto
        '
        Me.edOggetto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOggetto.EditValue = ""
        Me.edOggetto.Location = New System.Drawing.Point(167, 166)
        Me.edOggetto.Name = "edOggetto"
        Me.edOggetto.NTSDbField = ""
        Me.edOggetto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOggetto.Size = New System.Drawing.Size(511, 64)
        Me.edOggetto.TabIndex = 588
        '
        'pnControlli
        '
        Me.pnControlli.AllowDrop = True
        Me.pnControlli.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnControlli.Appearance.Options.UseBackColor = True
        Me.pnControlli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnControlli.Controls.Add(Me.fmChiuso)
        Me.pnControlli.Controls.Add(Me.fmAnnull)
        Me.pnControlli.Controls.Add(Me.fmAbband)
        Me.pnControlli.Controls.Add(Me.fmFlstam)
        Me.pnControlli.Controls.Add(Me.fmRilasciato)
        Me.pnControlli.Controls.Add(Me.fmConfermato)
        Me.pnControlli.Controls.Add(Me.fmFlevas)
        Me.pnControlli.Controls.Add(Me.fmCodcamp)
        Me.pnControlli.Controls.Add(Me.edCodlead)
        Me.pnControlli.Controls.Add(Me.edOggetto)
        Me.pnControlli.Controls.Add(Me.lbDescodlead)
        Me.pnControlli.Controls.Add(Me.lbOggetto)
        Me.pnControlli.Controls.Add(Me.lbCodlead)
        Me.pnControlli.Controls.Add(Me.lbCodagen2)
        Me.pnControlli.Controls.Add(Me.edCodoppo)
        Me.pnControlli.Controls.Add(Me.lbDescodagen2)
        Me.pnControlli.Controls.Add(Me.lbDescodoppo)
        Me.pnControlli.Controls.Add(Me.edCodagen2)
        Me.pnControlli.Controls.Add(Me.lbCodoppo)
        Me.pnControlli.Controls.Add(Me.lbCodagen)
        Me.pnControlli.Controls.Add(Me.lbDatordIni)
        Me.pnControlli.Controls.Add(Me.lbDescodagen)
        Me.pnControlli.Controls.Add(Me.edDatordIni)
        Me.pnControlli.Controls.Add(Me.edCodagen)
        Me.pnControlli.Controls.Add(Me.lbDatordFin)
        Me.pnControlli.Controls.Add(Me.lbOpinc)
        Me.pnControlli.Controls.Add(Me.edDatordFin)
        Me.pnControlli.Controls.Add(Me.lbDesopinc)
        Me.pnControlli.Controls.Add(Me.lbDatscadIni)
        Me.pnControlli.Controls.Add(Me.edOpinc)
        Me.pnControlli.Controls.Add(Me.edDatscadIni)
        Me.pnControlli.Controls.Add(Me.edDatscadFin)
        Me.pnControlli.Controls.Add(Me.lbDatscadFin)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(680, 382)
        Me.pnControlli.TabIndex = 589
        Me.pnControlli.Text = "NtsPanel1"
        '
        'fmChiuso
        '
        Me.fmChiuso.AllowDrop = True
        Me.fmChiuso.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmChiuso.Appearance.Options.UseBackColor = True
        Me.fmChiuso.Controls.Add(Me.ckChiusoS)
        Me.fmChiuso.Controls.Add(Me.ckChiusoN)
        Me.fmChiuso.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmChiuso.Location = New System.Drawing.Point(588, 303)
        Me.fmChiuso.Name = "fmChiuso"
        Me.fmChiuso.Size = New System.Drawing.Size(90, 68)
        Me.fmChiuso.TabIndex = 596
        Me.fmChiuso.Text = " CHIUSO"
        '
        'ckChiusoS
        '
        Me.ckChiusoS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckChiusoS.EditValue = True
        Me.ckChiusoS.Location = New System.Drawing.Point(17, 43)
        Me.ckChiusoS.Name = "ckChiusoS"
        Me.ckChiusoS.NTSCheckValue = "S"
        Me.ckChiusoS.NTSUnCheckValue = "N"
        Me.ckChiusoS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckChiusoS.Properties.Appearance.Options.UseBackColor = True
        Me.ckChiusoS.Properties.AutoHeight = False
        Me.ckChiusoS.Properties.Caption = "Sì"
        Me.ckChiusoS.Size = New System.Drawing.Size(41, 19)
        Me.ckChiusoS.TabIndex = 85
        '
        'ckChiusoN
        '
        Me.ckChiusoN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckChiusoN.EditValue = True
        Me.ckChiusoN.Location = New System.Drawing.Point(17, 23)
        Me.ckChiusoN.Name = "ckChiusoN"
        Me.ckChiusoN.NTSCheckValue = "S"
        Me.ckChiusoN.NTSUnCheckValue = "N"
        Me.ckChiusoN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckChiusoN.Properties.Appearance.Options.UseBackColor = True
        Me.ckChiusoN.Properties.AutoHeight = False
        Me.ckChiusoN.Properties.Caption = "No"
        Me.ckChiusoN.Size = New System.Drawing.Size(41, 19)
        Me.ckChiusoN.TabIndex = 84
        '
        'fmAnnull
        '
        Me.fmAnnull.AllowDrop = True
        Me.fmAnnull.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmAnnull.Appearance.Options.UseBackColor = True
        Me.fmAnnull.Controls.Add(Me.ckAnnullS)
        Me.fmAnnull.Controls.Add(Me.ckAnnullN)
        Me.fmAnnull.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmAnnull.Location = New System.Drawing.Point(492, 303)
        Me.fmAnnull.Name = "fmAnnull"
        Me.fmAnnull.Size = New System.Drawing.Size(90, 68)
        Me.fmAnnull.TabIndex = 595
        Me.fmAnnull.Text = " ANNULLATO"
        '
        'ckAnnullS
        '
        Me.ckAnnullS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckAnnullS.EditValue = True
        Me.ckAnnullS.Location = New System.Drawing.Point(17, 43)
        Me.ckAnnullS.Name = "ckAnnullS"
        Me.ckAnnullS.NTSCheckValue = "S"
        Me.ckAnnullS.NTSUnCheckValue = "N"
        Me.ckAnnullS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckAnnullS.Properties.Appearance.Options.UseBackColor = True
        Me.ckAnnullS.Properties.AutoHeight = False
        Me.ckAnnullS.Properties.Caption = "Sì"
        Me.ckAnnullS.Size = New System.Drawing.Size(41, 19)
        Me.ckAnnullS.TabIndex = 85
        '
        'ckAnnullN
        '
        Me.ckAnnullN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckAnnullN.EditValue = True
        Me.ckAnnullN.Location = New System.Drawing.Point(17, 23)
        Me.ckAnnullN.Name = "ckAnnullN"
        Me.ckAnnullN.NTSCheckValue = "S"
        Me.ckAnnullN.NTSUnCheckValue = "N"
        Me.ckAnnullN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckAnnullN.Properties.Appearance.Options.UseBackColor = True
        Me.ckAnnullN.Properties.AutoHeight = False
        Me.ckAnnullN.Properties.Caption = "No"
        Me.ckAnnullN.Size = New System.Drawing.Size(41, 19)
        Me.ckAnnullN.TabIndex = 84
        '
        'fmAbband
        '
        Me.fmAbband.AllowDrop = True
        Me.fmAbband.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmAbband.Appearance.Options.UseBackColor = True
        Me.fmAbband.Controls.Add(Me.ckAbbandS)
        Me.fmAbband.Controls.Add(Me.ckAbbandN)
        Me.fmAbband.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmAbband.Location = New System.Drawing.Point(396, 303)
        Me.fmAbband.Name = "fmAbband"
        Me.fmAbband.Size = New System.Drawing.Size(90, 68)
        Me.fmAbband.TabIndex = 594
        Me.fmAbband.Text = " RIFIUTATO"
        '
        'ckAbbandS
        '
        Me.ckAbbandS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckAbbandS.EditValue = True
        Me.ckAbbandS.Location = New System.Drawing.Point(17, 43)
        Me.ckAbbandS.Name = "ckAbbandS"
        Me.ckAbbandS.NTSCheckValue = "S"
        Me.ckAbbandS.NTSUnCheckValue = "N"
        Me.ckAbbandS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckAbbandS.Properties.Appearance.Options.UseBackColor = True
        Me.ckAbbandS.Properties.AutoHeight = False
        Me.ckAbbandS.Properties.Caption = "Sì"
        Me.ckAbbandS.Size = New System.Drawing.Size(41, 19)
        Me.ckAbbandS.TabIndex = 85
        '
        'ckAbbandN
        '
        Me.ckAbbandN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckAbbandN.EditValue = True
        Me.ckAbbandN.Location = New System.Drawing.Point(17, 23)
        Me.ckAbbandN.Name = "ckAbbandN"
        Me.ckAbbandN.NTSCheckValue = "S"
        Me.ckAbbandN.NTSUnCheckValue = "N"
        Me.ckAbbandN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckAbbandN.Properties.Appearance.Options.UseBackColor = True
        Me.ckAbbandN.Properties.AutoHeight = False
        Me.ckAbbandN.Properties.Caption = "No"
        Me.ckAbbandN.Size = New System.Drawing.Size(41, 19)
        Me.ckAbbandN.TabIndex = 84
        '
        'fmFlstam
        '
        Me.fmFlstam.AllowDrop = True
        Me.fmFlstam.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFlstam.Appearance.Options.UseBackColor = True
        Me.fmFlstam.Controls.Add(Me.ckFlstamS)
        Me.fmFlstam.Controls.Add(Me.ckFlstamN)
        Me.fmFlstam.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmFlstam.Location = New System.Drawing.Point(300, 303)
        Me.fmFlstam.Name = "fmFlstam"
        Me.fmFlstam.Size = New System.Drawing.Size(90, 68)
        Me.fmFlstam.TabIndex = 593
        Me.fmFlstam.Text = " STAMPATO"
        '
        'ckFlstamS
        '
        Me.ckFlstamS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckFlstamS.EditValue = True
        Me.ckFlstamS.Location = New System.Drawing.Point(17, 43)
        Me.ckFlstamS.Name = "ckFlstamS"
        Me.ckFlstamS.NTSCheckValue = "S"
        Me.ckFlstamS.NTSUnCheckValue = "N"
        Me.ckFlstamS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckFlstamS.Properties.Appearance.Options.UseBackColor = True
        Me.ckFlstamS.Properties.AutoHeight = False
        Me.ckFlstamS.Properties.Caption = "Sì"
        Me.ckFlstamS.Size = New System.Drawing.Size(41, 19)
        Me.ckFlstamS.TabIndex = 85
        '
        'ckFlstamN
        '
        Me.ckFlstamN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckFlstamN.EditValue = True
        Me.ckFlstamN.Location = New System.Drawing.Point(17, 23)
        Me.ckFlstamN.Name = "ckFlstamN"
        Me.ckFlstamN.NTSCheckValue = "S"
        Me.ckFlstamN.NTSUnCheckValue = "N"
        Me.ckFlstamN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckFlstamN.Properties.Appearance.Options.UseBackColor = True
        Me.ckFlstamN.Properties.AutoHeight = False
        Me.ckFlstamN.Properties.Caption = "No"
        Me.ckFlstamN.Size = New System.Drawing.Size(41, 19)
        Me.ckFlstamN.TabIndex = 84
        '
        'fmRilasciato
        '
        Me.fmRilasciato.AllowDrop = True
        Me.fmRilasciato.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmRilasciato.Appearance.Options.UseBackColor = True
        Me.fmRilasciato.Controls.Add(Me.ckRilaciatoS)
        Me.fmRilasciato.Controls.Add(Me.ckRilaciatoN)
        Me.fmRilasciato.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmRilasciato.Location = New System.Drawing.Point(204, 304)
        Me.fmRilasciato.Name = "fmRilasciato"
        Me.fmRilasciato.Size = New System.Drawing.Size(90, 68)
        Me.fmRilasciato.TabIndex = 592
        Me.fmRilasciato.Text = " RILASCIATO"
        '
        'ckRilaciatoS
        '
        Me.ckRilaciatoS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckRilaciatoS.EditValue = True
        Me.ckRilaciatoS.Location = New System.Drawing.Point(17, 43)
        Me.ckRilaciatoS.Name = "ckRilaciatoS"
        Me.ckRilaciatoS.NTSCheckValue = "S"
        Me.ckRilaciatoS.NTSUnCheckValue = "N"
        Me.ckRilaciatoS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckRilaciatoS.Properties.Appearance.Options.UseBackColor = True
        Me.ckRilaciatoS.Properties.AutoHeight = False
        Me.ckRilaciatoS.Properties.Caption = "Sì"
        Me.ckRilaciatoS.Size = New System.Drawing.Size(41, 19)
        Me.ckRilaciatoS.TabIndex = 85
        '
        'ckRilaciatoN
        '
        Me.ckRilaciatoN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckRilaciatoN.EditValue = True
        Me.ckRilaciatoN.Location = New System.Drawing.Point(17, 23)
        Me.ckRilaciatoN.Name = "ckRilaciatoN"
        Me.ckRilaciatoN.NTSCheckValue = "S"
        Me.ckRilaciatoN.NTSUnCheckValue = "N"
        Me.ckRilaciatoN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckRilaciatoN.Properties.Appearance.Options.UseBackColor = True
        Me.ckRilaciatoN.Properties.AutoHeight = False
        Me.ckRilaciatoN.Properties.Caption = "No"
        Me.ckRilaciatoN.Size = New System.Drawing.Size(41, 19)
        Me.ckRilaciatoN.TabIndex = 84
        '
        'fmConfermato
        '
        Me.fmConfermato.AllowDrop = True
        Me.fmConfermato.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmConfermato.Appearance.Options.UseBackColor = True
        Me.fmConfermato.Controls.Add(Me.ckConfermatoS)
        Me.fmConfermato.Controls.Add(Me.ckConfermatoN)
        Me.fmConfermato.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmConfermato.Location = New System.Drawing.Point(108, 303)
        Me.fmConfermato.Name = "fmConfermato"
        Me.fmConfermato.Size = New System.Drawing.Size(90, 68)
        Me.fmConfermato.TabIndex = 591
        Me.fmConfermato.Text = " CONFERMATO"
        '
        'ckConfermatoS
        '
        Me.ckConfermatoS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckConfermatoS.EditValue = True
        Me.ckConfermatoS.Location = New System.Drawing.Point(17, 43)
        Me.ckConfermatoS.Name = "ckConfermatoS"
        Me.ckConfermatoS.NTSCheckValue = "S"
        Me.ckConfermatoS.NTSUnCheckValue = "N"
        Me.ckConfermatoS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckConfermatoS.Properties.Appearance.Options.UseBackColor = True
        Me.ckConfermatoS.Properties.AutoHeight = False
        Me.ckConfermatoS.Properties.Caption = "Sì"
        Me.ckConfermatoS.Size = New System.Drawing.Size(41, 19)
        Me.ckConfermatoS.TabIndex = 85
        '
        'ckConfermatoN
        '
        Me.ckConfermatoN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckConfermatoN.EditValue = True
        Me.ckConfermatoN.Location = New System.Drawing.Point(17, 23)
        Me.ckConfermatoN.Name = "ckConfermatoN"
        Me.ckConfermatoN.NTSCheckValue = "S"
        Me.ckConfermatoN.NTSUnCheckValue = "N"
        Me.ckConfermatoN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckConfermatoN.Properties.Appearance.Options.UseBackColor = True
        Me.ckConfermatoN.Properties.AutoHeight = False
        Me.ckConfermatoN.Properties.Caption = "No"
        Me.ckConfermatoN.Size = New System.Drawing.Size(41, 19)
        Me.ckConfermatoN.TabIndex = 84
        '
        'fmFlevas
        '
        Me.fmFlevas.AllowDrop = True
        Me.fmFlevas.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFlevas.Appearance.Options.UseBackColor = True
        Me.fmFlevas.Controls.Add(Me.ckFlevasS)
        Me.fmFlevas.Controls.Add(Me.ckFlevasN)
        Me.fmFlevas.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmFlevas.Location = New System.Drawing.Point(12, 303)
        Me.fmFlevas.Name = "fmFlevas"
        Me.fmFlevas.Size = New System.Drawing.Size(90, 68)
        Me.fmFlevas.TabIndex = 590
        Me.fmFlevas.Text = " EVASO"
        '
        'ckFlevasS
        '
        Me.ckFlevasS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckFlevasS.EditValue = True
        Me.ckFlevasS.Location = New System.Drawing.Point(17, 43)
        Me.ckFlevasS.Name = "ckFlevasS"
        Me.ckFlevasS.NTSCheckValue = "S"
        Me.ckFlevasS.NTSUnCheckValue = "N"
        Me.ckFlevasS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckFlevasS.Properties.Appearance.Options.UseBackColor = True
        Me.ckFlevasS.Properties.AutoHeight = False
        Me.ckFlevasS.Properties.Caption = "Sì"
        Me.ckFlevasS.Size = New System.Drawing.Size(41, 19)
        Me.ckFlevasS.TabIndex = 85
        '
        'ckFlevasN
        '
        Me.ckFlevasN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckFlevasN.EditValue = True
        Me.ckFlevasN.Location = New System.Drawing.Point(17, 23)
        Me.ckFlevasN.Name = "ckFlevasN"
        Me.ckFlevasN.NTSCheckValue = "S"
        Me.ckFlevasN.NTSUnCheckValue = "N"
        Me.ckFlevasN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckFlevasN.Properties.Appearance.Options.UseBackColor = True
        Me.ckFlevasN.Properties.AutoHeight = False
        Me.ckFlevasN.Properties.Caption = "No"
        Me.ckFlevasN.Size = New System.Drawing.Size(41, 19)
        Me.ckFlevasN.TabIndex = 84
        '
        'fmCodcamp
        '
        Me.fmCodcamp.AllowDrop = True
        Me.fmCodcamp.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmCodcamp.Appearance.Options.UseBackColor = True
        Me.fmCodcamp.Controls.Add(Me.lbCodcamp)
        Me.fmCodcamp.Controls.Add(Me.lbDescodcamp)
        Me.fmCodcamp.Controls.Add(Me.edCodcamp)
        Me.fmCodcamp.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmCodcamp.Location = New System.Drawing.Point(12, 237)
        Me.fmCodcamp.Name = "fmCodcamp"
        Me.fmCodcamp.Size = New System.Drawing.Size(666, 60)
        Me.fmCodcamp.TabIndex = 589
        Me.fmCodcamp.Text = " DATI OPPORTUNITA'"
        '
        'lbCodcamp
        '
        Me.lbCodcamp.AutoSize = True
        Me.lbCodcamp.BackColor = System.Drawing.Color.Transparent
        Me.lbCodcamp.Location = New System.Drawing.Point(13, 31)
        Me.lbCodcamp.Name = "lbCodcamp"
        Me.lbCodcamp.NTSDbField = ""
        Me.lbCodcamp.Size = New System.Drawing.Size(174, 13)
        Me.lbCodcamp.TabIndex = 583
        Me.lbCodcamp.Text = "Campagna commerciale (0 = tutte)"
        Me.lbCodcamp.Tooltip = ""
        Me.lbCodcamp.UseMnemonic = False
        '
        'lbDescodcamp
        '
        Me.lbDescodcamp.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodcamp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodcamp.Location = New System.Drawing.Point(254, 27)
        Me.lbDescodcamp.Name = "lbDescodcamp"
        Me.lbDescodcamp.NTSDbField = ""
        Me.lbDescodcamp.Size = New System.Drawing.Size(399, 20)
        Me.lbDescodcamp.TabIndex = 585
        Me.lbDescodcamp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodcamp.Tooltip = ""
        Me.lbDescodcamp.UseMnemonic = False
        '
        'edCodcamp
        '
        Me.edCodcamp.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodcamp.EditValue = "0"
        Me.edCodcamp.Location = New System.Drawing.Point(193, 28)
        Me.edCodcamp.Name = "edCodcamp"
        Me.edCodcamp.NTSDbField = ""
        Me.edCodcamp.NTSFormat = "0"
        Me.edCodcamp.NTSForzaVisZoom = False
        Me.edCodcamp.NTSOldValue = ""
        Me.edCodcamp.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodcamp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodcamp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodcamp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodcamp.Properties.AutoHeight = False
        Me.edCodcamp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodcamp.Properties.MaxLength = 65536
        Me.edCodcamp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodcamp.Size = New System.Drawing.Size(55, 20)
        Me.edCodcamp.TabIndex = 584
        '
        'pnPulsanti
        '
        Me.pnPulsanti.AllowDrop = True
        Me.pnPulsanti.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPulsanti.Appearance.Options.UseBackColor = True
        Me.pnPulsanti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPulsanti.Controls.Add(Me.cmdAnnulla)
        Me.pnPulsanti.Controls.Add(Me.cmdOk)
        Me.pnPulsanti.Controls.Add(Me.cmdAzzera)
        Me.pnPulsanti.Controls.Add(Me.fmOttimistico)
        Me.pnPulsanti.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPulsanti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPulsanti.Location = New System.Drawing.Point(680, 0)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(175, 382)
        Me.pnPulsanti.TabIndex = 590
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(13, 43)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(146, 25)
        Me.cmdAnnulla.TabIndex = 563
        Me.cmdAnnulla.Text = "Annulla"
        '
        'cmdOk
        '
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(13, 12)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.NTSContextMenu = Nothing
        Me.cmdOk.Size = New System.Drawing.Size(146, 25)
        Me.cmdOk.TabIndex = 560
        Me.cmdOk.Text = "Ok"
        '
        'cmdAzzera
        '
        Me.cmdAzzera.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdAzzera.Appearance.Options.UseFont = True
        Me.cmdAzzera.ImageText = ""
        Me.cmdAzzera.Location = New System.Drawing.Point(13, 81)
        Me.cmdAzzera.Name = "cmdAzzera"
        Me.cmdAzzera.NTSContextMenu = Nothing
        Me.cmdAzzera.Size = New System.Drawing.Size(146, 25)
        Me.cmdAzzera.TabIndex = 559
        Me.cmdAzzera.Text = "Azzera filtri"
        '
        'fmOttimistico
        '
        Me.fmOttimistico.AllowDrop = True
        Me.fmOttimistico.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmOttimistico.Appearance.Options.UseBackColor = True
        Me.fmOttimistico.Controls.Add(Me.ckOttimistico)
        Me.fmOttimistico.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmOttimistico.Location = New System.Drawing.Point(13, 122)
        Me.fmOttimistico.Name = "fmOttimistico"
        Me.fmOttimistico.ShowCaption = False
        Me.fmOttimistico.Size = New System.Drawing.Size(146, 34)
        Me.fmOttimistico.TabIndex = 88
        '
        'ckOttimistico
        '
        Me.ckOttimistico.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckOttimistico.Location = New System.Drawing.Point(16, 8)
        Me.ckOttimistico.Name = "ckOttimistico"
        Me.ckOttimistico.NTSCheckValue = "S"
        Me.ckOttimistico.NTSUnCheckValue = "N"
        Me.ckOttimistico.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckOttimistico.Properties.Appearance.Options.UseBackColor = True
        Me.ckOttimistico.Properties.AutoHeight = False
        Me.ckOttimistico.Properties.Caption = "Ottimistico"
        Me.ckOttimistico.Size = New System.Drawing.Size(89, 19)
        Me.ckOttimistico.TabIndex = 84
        '
        'FRMCSSOFF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(855, 382)
        Me.Controls.Add(Me.pnPulsanti)
        Me.Controls.Add(Me.pnControlli)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSSOFF"
        Me.Text = "FILTRI OFFERTE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodlead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodoppo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatordFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatordIni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatscadFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatscadIni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodagen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodagen2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOggetto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.pnControlli.PerformLayout()
        CType(Me.fmChiuso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmChiuso.ResumeLayout(False)
        Me.fmChiuso.PerformLayout()
        CType(Me.ckChiusoS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckChiusoN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmAnnull, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmAnnull.ResumeLayout(False)
        Me.fmAnnull.PerformLayout()
        CType(Me.ckAnnullS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAnnullN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmAbband, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmAbband.ResumeLayout(False)
        Me.fmAbband.PerformLayout()
        CType(Me.ckAbbandS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAbbandN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmFlstam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmFlstam.ResumeLayout(False)
        Me.fmFlstam.PerformLayout()
        CType(Me.ckFlstamS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFlstamN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmRilasciato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmRilasciato.ResumeLayout(False)
        Me.fmRilasciato.PerformLayout()
        CType(Me.ckRilaciatoS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckRilaciatoN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmConfermato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmConfermato.ResumeLayout(False)
        Me.fmConfermato.PerformLayout()
        CType(Me.ckConfermatoS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckConfermatoN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmFlevas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmFlevas.ResumeLayout(False)
        Me.fmFlevas.PerformLayout()
        CType(Me.ckFlevasS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFlevasN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCodcamp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmCodcamp.ResumeLayout(False)
        Me.fmCodcamp.PerformLayout()
        CType(Me.edCodcamp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.fmOttimistico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmOttimistico.ResumeLayout(False)
        Me.fmOttimistico.PerformLayout()
        CType(Me.ckOttimistico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents lbCodlead As NTSLabel
    Public WithEvents lbDescodlead As NTSLabel
    Public WithEvents edCodlead As NTSTextBoxNum
    Public WithEvents lbCodoppo As NTSLabel
    Public WithEvents lbDescodoppo As NTSLabel
    Public WithEvents edCodoppo As NTSTextBoxNum
    Public WithEvents edDatordFin As NTSTextBoxData
    Public WithEvents lbDatordFin As NTSLabel
    Public WithEvents edDatordIni As NTSTextBoxData
    Public WithEvents lbDatordIni As NTSLabel
    Public WithEvents edDatscadFin As NTSTextBoxData
    Public WithEvents lbDatscadFin As NTSLabel
    Public WithEvents edDatscadIni As NTSTextBoxData
    Public WithEvents lbDatscadIni As NTSLabel
    Public WithEvents lbOpinc As NTSLabel
    Public WithEvents lbDesopinc As NTSLabel
    Public WithEvents edOpinc As NTSTextBoxNum
    Public WithEvents lbCodagen As NTSLabel
    Public WithEvents lbDescodagen As NTSLabel
    Public WithEvents edCodagen As NTSTextBoxNum
    Public WithEvents lbCodagen2 As NTSLabel
    Public WithEvents lbDescodagen2 As NTSLabel
    Public WithEvents edCodagen2 As NTSTextBoxNum
    Public WithEvents lbOggetto As NTSLabel
    Public WithEvents edOggetto As NTSMemoBox
    Public WithEvents pnControlli As NTSPanel
    Public WithEvents fmCodcamp As NTSGroupBox
    Public WithEvents lbCodcamp As NTSLabel
    Public WithEvents lbDescodcamp As NTSLabel
    Public WithEvents edCodcamp As NTSTextBoxNum
    Public WithEvents fmFlevas As NTSGroupBox
    Public WithEvents ckFlevasS As NTSCheckBox
    Public WithEvents ckFlevasN As NTSCheckBox
    Public WithEvents fmRilasciato As NTSGroupBox
    Public WithEvents ckRilaciatoS As NTSCheckBox
    Public WithEvents ckRilaciatoN As NTSCheckBox
    Public WithEvents fmConfermato As NTSGroupBox
    Public WithEvents ckConfermatoS As NTSCheckBox
    Public WithEvents ckConfermatoN As NTSCheckBox
    Public WithEvents fmChiuso As NTSGroupBox
    Public WithEvents ckChiusoS As NTSCheckBox
    Public WithEvents ckChiusoN As NTSCheckBox
    Public WithEvents fmAnnull As NTSGroupBox
    Public WithEvents ckAnnullS As NTSCheckBox
    Public WithEvents ckAnnullN As NTSCheckBox
    Public WithEvents fmAbband As NTSGroupBox
    Public WithEvents ckAbbandS As NTSCheckBox
    Public WithEvents ckAbbandN As NTSCheckBox
    Public WithEvents fmFlstam As NTSGroupBox
    Public WithEvents ckFlstamS As NTSCheckBox
    Public WithEvents ckFlstamN As NTSCheckBox
    Public WithEvents pnPulsanti As NTSPanel
    Public WithEvents cmdAnnulla As NTSButton
    Public WithEvents cmdOk As NTSButton
    Public WithEvents cmdAzzera As NTSButton
    Public WithEvents fmOttimistico As NTSGroupBox
    Public WithEvents ckOttimistico As NTSCheckBox
End Class
