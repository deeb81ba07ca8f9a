Imports System.ComponentModel

Partial Public Class FRMCSSATC
    Inherits FRM__CHIL

#Region " Windows Form Designer generated code "

	Private Sub InitializeComponent()
        Me.pnControlli = New SytaVan.NTSPanel()
        Me.fmFatturato = New SytaVan.NTSGroupBox()
        Me.ckFatturatoN = New SytaVan.NTSCheckBox()
        Me.ckFatturatoS = New SytaVan.NTSCheckBox()
        Me.lbCodattp = New SytaVan.NTSLabel()
        Me.lbDescodattp = New SytaVan.NTSLabel()
        Me.edCodattp = New SytaVan.NTSTextBoxNum()
        Me.lbOpinc = New SytaVan.NTSLabel()
        Me.lbDesopinc = New SytaVan.NTSLabel()
        Me.fmDataesec = New SytaVan.NTSGroupBox()
        Me.edDataesecFin = New SytaVan.NTSTextBoxData()
        Me.lbDataesecFin = New SytaVan.NTSLabel()
        Me.edDataesecIni = New SytaVan.NTSTextBoxData()
        Me.lbDataesecIni = New SytaVan.NTSLabel()
        Me.ckDataesec = New SytaVan.NTSCheckBox()
        Me.edOpinc = New SytaVan.NTSTextBoxNum()
        Me.fmSalcon = New SytaVan.NTSGroupBox()
        Me.ckSalconS = New SytaVan.NTSCheckBox()
        Me.ckSalconC = New SytaVan.NTSCheckBox()
        Me.lbOggetto = New SytaVan.NTSLabel()
        Me.edOggetto = New SytaVan.NTSTextBoxStr()
        Me.lbCodtaco = New SytaVan.NTSLabel()
        Me.lbDescodtaco = New SytaVan.NTSLabel()
        Me.edCodtaco = New SytaVan.NTSTextBoxNum()
        Me.lbCommeca = New SytaVan.NTSLabel()
        Me.lbDescommeca = New SytaVan.NTSLabel()
        Me.edCommeca = New SytaVan.NTSTextBoxNum()
        Me.lbCodchia = New SytaVan.NTSLabel()
        Me.lbDescodchia = New SytaVan.NTSLabel()
        Me.edCodchia = New SytaVan.NTSTextBoxNum()
        Me.lbCodlead = New SytaVan.NTSLabel()
        Me.lbDescodlead = New SytaVan.NTSLabel()
        Me.edCodlead = New SytaVan.NTSTextBoxNum()
        Me.tsSatc = New SytaVan.NTSTabControl()
        Me.NtsTabPage1 = New SytaVan.NTSTabPage()
        Me.pnTab1 = New SytaVan.NTSPanel()
        Me.lbProv = New SytaVan.NTSLabel()
        Me.edProv = New SytaVan.NTSTextBoxStr()
        Me.lbZona = New SytaVan.NTSLabel()
        Me.lbDeszona = New SytaVan.NTSLabel()
        Me.edZona = New SytaVan.NTSTextBoxNum()
        Me.lbCitta = New SytaVan.NTSLabel()
        Me.edCitta = New SytaVan.NTSTextBoxStr()
        Me.NtsTabPage2 = New SytaVan.NTSTabPage()
        Me.pnTab2 = New SytaVan.NTSPanel()
        Me.fmStatus = New SytaVan.NTSGroupBox()
        Me.NtsPanel1 = New SytaVan.NTSPanel()
        Me.ckStatusS = New SytaVan.NTSCheckBox()
        Me.ckStatusQ = New SytaVan.NTSCheckBox()
        Me.ckStatusI = New SytaVan.NTSCheckBox()
        Me.ckStatusO = New SytaVan.NTSCheckBox()
        Me.pnStatus2 = New SytaVan.NTSPanel()
        Me.ckStatusB = New SytaVan.NTSCheckBox()
        Me.ckStatusR = New SytaVan.NTSCheckBox()
        Me.ckStatusZ = New SytaVan.NTSCheckBox()
        Me.ckStatusC = New SytaVan.NTSCheckBox()
        Me.pnStatus1 = New SytaVan.NTSPanel()
        Me.ckStatusD = New SytaVan.NTSCheckBox()
        Me.ckStatusA = New SytaVan.NTSCheckBox()
        Me.ckStatusE = New SytaVan.NTSCheckBox()
        Me.ckStatusH = New SytaVan.NTSCheckBox()
        Me.lbCodprob = New SytaVan.NTSLabel()
        Me.lbDescodprob = New SytaVan.NTSLabel()
        Me.edCodprob = New SytaVan.NTSTextBoxNum()
        Me.lbDescodart = New SytaVan.NTSLabel()
        Me.lbCodart = New SytaVan.NTSLabel()
        Me.edCodart = New SytaVan.NTSTextBoxStr()
        Me.pnPulsanti = New SytaVan.NTSPanel()
        Me.cmdAnnulla = New SytaVan.NTSButton()
        Me.cmdOk = New SytaVan.NTSButton()
        Me.cmdAzzera = New SytaVan.NTSButton()
        Me.fmOttimistico = New SytaVan.NTSGroupBox()
        Me.ckOttimistico = New SytaVan.NTSCheckBox()
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.fmFatturato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFatturato.SuspendLayout()
        CType(Me.ckFatturatoN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFatturatoS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodattp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDataesec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmDataesec.SuspendLayout()
        CType(Me.edDataesecFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataesecIni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDataesec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSalcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmSalcon.SuspendLayout()
        CType(Me.ckSalconS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSalconC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOggetto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodtaco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCommeca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodchia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodlead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsSatc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsSatc.SuspendLayout()
        Me.NtsTabPage1.SuspendLayout()
        CType(Me.pnTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab1.SuspendLayout()
        CType(Me.edProv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edZona.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCitta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsTabPage2.SuspendLayout()
        CType(Me.pnTab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab2.SuspendLayout()
        CType(Me.fmStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmStatus.SuspendLayout()
        CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NtsPanel1.SuspendLayout()
        CType(Me.ckStatusS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStatusQ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStatusI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStatusO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnStatus2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnStatus2.SuspendLayout()
        CType(Me.ckStatusB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStatusR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStatusZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStatusC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnStatus1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnStatus1.SuspendLayout()
        CType(Me.ckStatusD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStatusA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStatusE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStatusH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodprob.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnControlli
        '
        Me.pnControlli.AllowDrop = True
        Me.pnControlli.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnControlli.Appearance.Options.UseBackColor = True
        Me.pnControlli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnControlli.Controls.Add(Me.fmFatturato)
        Me.pnControlli.Controls.Add(Me.lbCodattp)
        Me.pnControlli.Controls.Add(Me.lbDescodattp)
        Me.pnControlli.Controls.Add(Me.edCodattp)
        Me.pnControlli.Controls.Add(Me.lbOpinc)
        Me.pnControlli.Controls.Add(Me.lbDesopinc)
        Me.pnControlli.Controls.Add(Me.fmDataesec)
        Me.pnControlli.Controls.Add(Me.edOpinc)
        Me.pnControlli.Controls.Add(Me.fmSalcon)
        Me.pnControlli.Controls.Add(Me.lbOggetto)
        Me.pnControlli.Controls.Add(Me.edOggetto)
        Me.pnControlli.Controls.Add(Me.lbCodtaco)
        Me.pnControlli.Controls.Add(Me.lbDescodtaco)
        Me.pnControlli.Controls.Add(Me.edCodtaco)
        Me.pnControlli.Controls.Add(Me.lbCommeca)
        Me.pnControlli.Controls.Add(Me.lbDescommeca)
        Me.pnControlli.Controls.Add(Me.edCommeca)
        Me.pnControlli.Controls.Add(Me.lbCodchia)
        Me.pnControlli.Controls.Add(Me.lbDescodchia)
        Me.pnControlli.Controls.Add(Me.edCodchia)
        Me.pnControlli.Controls.Add(Me.lbCodlead)
        Me.pnControlli.Controls.Add(Me.lbDescodlead)
        Me.pnControlli.Controls.Add(Me.edCodlead)
        Me.pnControlli.Controls.Add(Me.tsSatc)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(701, 453)
        Me.pnControlli.TabIndex = 95
        Me.pnControlli.Text = "NtsPanel1"
        '
        'fmFatturato
        '
        Me.fmFatturato.AllowDrop = True
        Me.fmFatturato.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFatturato.Appearance.Options.UseBackColor = True
        Me.fmFatturato.Controls.Add(Me.ckFatturatoN)
        Me.fmFatturato.Controls.Add(Me.ckFatturatoS)
        Me.fmFatturato.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmFatturato.Location = New System.Drawing.Point(466, 170)
        Me.fmFatturato.Name = "fmFatturato"
        Me.fmFatturato.Size = New System.Drawing.Size(131, 68)
        Me.fmFatturato.TabIndex = 142
        Me.fmFatturato.Text = " FATTURATO"
        '
        'ckFatturatoN
        '
        Me.ckFatturatoN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckFatturatoN.EditValue = True
        Me.ckFatturatoN.Location = New System.Drawing.Point(17, 43)
        Me.ckFatturatoN.Name = "ckFatturatoN"
        Me.ckFatturatoN.NTSCheckValue = "S"
        Me.ckFatturatoN.NTSUnCheckValue = "N"
        Me.ckFatturatoN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckFatturatoN.Properties.Appearance.Options.UseBackColor = True
        Me.ckFatturatoN.Properties.AutoHeight = False
        Me.ckFatturatoN.Properties.Caption = "No"
        Me.ckFatturatoN.Size = New System.Drawing.Size(39, 19)
        Me.ckFatturatoN.TabIndex = 85
        '
        'ckFatturatoS
        '
        Me.ckFatturatoS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckFatturatoS.EditValue = True
        Me.ckFatturatoS.Location = New System.Drawing.Point(17, 23)
        Me.ckFatturatoS.Name = "ckFatturatoS"
        Me.ckFatturatoS.NTSCheckValue = "S"
        Me.ckFatturatoS.NTSUnCheckValue = "N"
        Me.ckFatturatoS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckFatturatoS.Properties.Appearance.Options.UseBackColor = True
        Me.ckFatturatoS.Properties.AutoHeight = False
        Me.ckFatturatoS.Properties.Caption = "Sì"
        Me.ckFatturatoS.Size = New System.Drawing.Size(39, 19)
        Me.ckFatturatoS.TabIndex = 84
        '
        'lbCodattp
        '
        Me.lbCodattp.AutoSize = True
        Me.lbCodattp.BackColor = System.Drawing.Color.Transparent
        Me.lbCodattp.Location = New System.Drawing.Point(19, 16)
        Me.lbCodattp.Name = "lbCodattp"
        Me.lbCodattp.NTSDbField = ""
        Me.lbCodattp.Size = New System.Drawing.Size(142, 13)
        Me.lbCodattp.TabIndex = 139
        Me.lbCodattp.Text = "ID Att. da svolg. (0 = tutte)"
        Me.lbCodattp.Tooltip = ""
        Me.lbCodattp.UseMnemonic = False
        '
        'lbDescodattp
        '
        Me.lbDescodattp.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodattp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodattp.Location = New System.Drawing.Point(263, 12)
        Me.lbDescodattp.Name = "lbDescodattp"
        Me.lbDescodattp.NTSDbField = ""
        Me.lbDescodattp.Size = New System.Drawing.Size(432, 20)
        Me.lbDescodattp.TabIndex = 141
        Me.lbDescodattp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodattp.Tooltip = ""
        Me.lbDescodattp.UseMnemonic = False
        '
        'edCodattp
        '
        Me.edCodattp.EditValue = "0"
        Me.edCodattp.Location = New System.Drawing.Point(172, 12)
        Me.edCodattp.Name = "edCodattp"
        Me.edCodattp.NTSDbField = ""
        Me.edCodattp.NTSFormat = "0"
        Me.edCodattp.NTSForzaVisZoom = False
        Me.edCodattp.NTSOldValue = ""
        Me.edCodattp.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodattp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodattp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodattp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodattp.Properties.AutoHeight = False
        Me.edCodattp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodattp.Properties.MaxLength = 65536
        Me.edCodattp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodattp.Size = New System.Drawing.Size(85, 20)
        Me.edCodattp.TabIndex = 140
        '
        'lbOpinc
        '
        Me.lbOpinc.AutoSize = True
        Me.lbOpinc.BackColor = System.Drawing.Color.Transparent
        Me.lbOpinc.Location = New System.Drawing.Point(18, 125)
        Me.lbOpinc.Name = "lbOpinc"
        Me.lbOpinc.NTSDbField = ""
        Me.lbOpinc.Size = New System.Drawing.Size(106, 13)
        Me.lbOpinc.TabIndex = 138
        Me.lbOpinc.Text = "Operatore incaricato"
        Me.lbOpinc.Tooltip = ""
        Me.lbOpinc.UseMnemonic = False
        '
        'lbDesopinc
        '
        Me.lbDesopinc.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc.Location = New System.Drawing.Point(263, 122)
        Me.lbDesopinc.Name = "lbDesopinc"
        Me.lbDesopinc.NTSDbField = ""
        Me.lbDesopinc.Size = New System.Drawing.Size(432, 20)
        Me.lbDesopinc.TabIndex = 125
        Me.lbDesopinc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDesopinc.Tooltip = ""
        Me.lbDesopinc.UseMnemonic = False
        '
        'fmDataesec
        '
        Me.fmDataesec.AllowDrop = True
        Me.fmDataesec.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmDataesec.Appearance.Options.UseBackColor = True
        Me.fmDataesec.Controls.Add(Me.edDataesecFin)
        Me.fmDataesec.Controls.Add(Me.lbDataesecFin)
        Me.fmDataesec.Controls.Add(Me.edDataesecIni)
        Me.fmDataesec.Controls.Add(Me.lbDataesecIni)
        Me.fmDataesec.Controls.Add(Me.ckDataesec)
        Me.fmDataesec.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmDataesec.Location = New System.Drawing.Point(12, 170)
        Me.fmDataesec.Name = "fmDataesec"
        Me.fmDataesec.Size = New System.Drawing.Size(277, 68)
        Me.fmDataesec.TabIndex = 137
        '
        'edDataesecFin
        '
        Me.edDataesecFin.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataesecFin.EditValue = ""
        Me.edDataesecFin.Enabled = False
        Me.edDataesecFin.Location = New System.Drawing.Point(160, 32)
        Me.edDataesecFin.Name = "edDataesecFin"
        Me.edDataesecFin.NTSDbField = ""
        Me.edDataesecFin.NTSForzaVisZoom = False
        Me.edDataesecFin.NTSOldValue = ""
        Me.edDataesecFin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataesecFin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDataesecFin.Properties.AutoHeight = False
        Me.edDataesecFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDataesecFin.Properties.MaxLength = 65536
        Me.edDataesecFin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataesecFin.Size = New System.Drawing.Size(85, 20)
        Me.edDataesecFin.TabIndex = 568
        '
        'lbDataesecFin
        '
        Me.lbDataesecFin.AutoSize = True
        Me.lbDataesecFin.BackColor = System.Drawing.Color.Transparent
        Me.lbDataesecFin.Enabled = False
        Me.lbDataesecFin.Location = New System.Drawing.Point(141, 35)
        Me.lbDataesecFin.Name = "lbDataesecFin"
        Me.lbDataesecFin.NTSDbField = ""
        Me.lbDataesecFin.Size = New System.Drawing.Size(13, 13)
        Me.lbDataesecFin.TabIndex = 567
        Me.lbDataesecFin.Text = "a"
        Me.lbDataesecFin.Tooltip = ""
        Me.lbDataesecFin.UseMnemonic = False
        '
        'edDataesecIni
        '
        Me.edDataesecIni.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataesecIni.EditValue = ""
        Me.edDataesecIni.Enabled = False
        Me.edDataesecIni.Location = New System.Drawing.Point(43, 32)
        Me.edDataesecIni.Name = "edDataesecIni"
        Me.edDataesecIni.NTSDbField = ""
        Me.edDataesecIni.NTSForzaVisZoom = False
        Me.edDataesecIni.NTSOldValue = ""
        Me.edDataesecIni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataesecIni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDataesecIni.Properties.AutoHeight = False
        Me.edDataesecIni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edDataesecIni.Properties.MaxLength = 65536
        Me.edDataesecIni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataesecIni.Size = New System.Drawing.Size(85, 20)
        Me.edDataesecIni.TabIndex = 566
        '
        'lbDataesecIni
        '
        Me.lbDataesecIni.AutoSize = True
        Me.lbDataesecIni.BackColor = System.Drawing.Color.Transparent
        Me.lbDataesecIni.Enabled = False
        Me.lbDataesecIni.Location = New System.Drawing.Point(17, 35)
        Me.lbDataesecIni.Name = "lbDataesecIni"
        Me.lbDataesecIni.NTSDbField = ""
        Me.lbDataesecIni.Size = New System.Drawing.Size(20, 13)
        Me.lbDataesecIni.TabIndex = 135
        Me.lbDataesecIni.Text = "Da"
        Me.lbDataesecIni.Tooltip = ""
        Me.lbDataesecIni.UseMnemonic = False
        '
        'ckDataesec
        '
        Me.ckDataesec.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckDataesec.Location = New System.Drawing.Point(18, 0)
        Me.ckDataesec.Name = "ckDataesec"
        Me.ckDataesec.NTSCheckValue = "S"
        Me.ckDataesec.NTSUnCheckValue = "N"
        Me.ckDataesec.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDataesec.Properties.Appearance.Options.UseBackColor = True
        Me.ckDataesec.Properties.AutoHeight = False
        Me.ckDataesec.Properties.Caption = "Data esecuzione"
        Me.ckDataesec.Size = New System.Drawing.Size(110, 19)
        Me.ckDataesec.TabIndex = 88
        '
        'edOpinc
        '
        Me.edOpinc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc.EditValue = "0"
        Me.edOpinc.Location = New System.Drawing.Point(172, 122)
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
        Me.edOpinc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOpinc.Properties.MaxLength = 65536
        Me.edOpinc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpinc.Size = New System.Drawing.Size(85, 20)
        Me.edOpinc.TabIndex = 124
        '
        'fmSalcon
        '
        Me.fmSalcon.AllowDrop = True
        Me.fmSalcon.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmSalcon.Appearance.Options.UseBackColor = True
        Me.fmSalcon.Controls.Add(Me.ckSalconS)
        Me.fmSalcon.Controls.Add(Me.ckSalconC)
        Me.fmSalcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmSalcon.Location = New System.Drawing.Point(306, 170)
        Me.fmSalcon.Name = "fmSalcon"
        Me.fmSalcon.Size = New System.Drawing.Size(144, 68)
        Me.fmSalcon.TabIndex = 136
        Me.fmSalcon.Text = " EVASIONE RIGA"
        '
        'ckSalconS
        '
        Me.ckSalconS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckSalconS.EditValue = True
        Me.ckSalconS.Location = New System.Drawing.Point(17, 43)
        Me.ckSalconS.Name = "ckSalconS"
        Me.ckSalconS.NTSCheckValue = "S"
        Me.ckSalconS.NTSUnCheckValue = "N"
        Me.ckSalconS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckSalconS.Properties.Appearance.Options.UseBackColor = True
        Me.ckSalconS.Properties.AutoHeight = False
        Me.ckSalconS.Properties.Caption = "Chiuse"
        Me.ckSalconS.Size = New System.Drawing.Size(65, 19)
        Me.ckSalconS.TabIndex = 85
        '
        'ckSalconC
        '
        Me.ckSalconC.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckSalconC.EditValue = True
        Me.ckSalconC.Location = New System.Drawing.Point(17, 23)
        Me.ckSalconC.Name = "ckSalconC"
        Me.ckSalconC.NTSCheckValue = "S"
        Me.ckSalconC.NTSUnCheckValue = "N"
        Me.ckSalconC.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckSalconC.Properties.Appearance.Options.UseBackColor = True
        Me.ckSalconC.Properties.AutoHeight = False
        Me.ckSalconC.Properties.Caption = "Non chiuse"
        Me.ckSalconC.Size = New System.Drawing.Size(78, 19)
        Me.ckSalconC.TabIndex = 84
        '
        'lbOggetto
        '
        Me.lbOggetto.AutoSize = True
        Me.lbOggetto.BackColor = System.Drawing.Color.Transparent
        Me.lbOggetto.Location = New System.Drawing.Point(18, 147)
        Me.lbOggetto.Name = "lbOggetto"
        Me.lbOggetto.NTSDbField = ""
        Me.lbOggetto.Size = New System.Drawing.Size(47, 13)
        Me.lbOggetto.TabIndex = 134
        Me.lbOggetto.Text = "Oggetto"
        Me.lbOggetto.Tooltip = ""
        Me.lbOggetto.UseMnemonic = False
        '
        'edOggetto
        '
        Me.edOggetto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOggetto.Location = New System.Drawing.Point(172, 144)
        Me.edOggetto.Name = "edOggetto"
        Me.edOggetto.NTSDbField = ""
        Me.edOggetto.NTSForzaVisZoom = False
        Me.edOggetto.NTSOldValue = ""
        Me.edOggetto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOggetto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOggetto.Properties.AutoHeight = False
        Me.edOggetto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edOggetto.Properties.MaxLength = 65536
        Me.edOggetto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOggetto.Size = New System.Drawing.Size(523, 20)
        Me.edOggetto.TabIndex = 133
        '
        'lbCodtaco
        '
        Me.lbCodtaco.AutoSize = True
        Me.lbCodtaco.BackColor = System.Drawing.Color.Transparent
        Me.lbCodtaco.Location = New System.Drawing.Point(18, 103)
        Me.lbCodtaco.Name = "lbCodtaco"
        Me.lbCodtaco.NTSDbField = ""
        Me.lbCodtaco.Size = New System.Drawing.Size(119, 13)
        Me.lbCodtaco.TabIndex = 130
        Me.lbCodtaco.Text = "Tipo attività (0 = tutte)"
        Me.lbCodtaco.Tooltip = ""
        Me.lbCodtaco.UseMnemonic = False
        '
        'lbDescodtaco
        '
        Me.lbDescodtaco.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodtaco.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodtaco.Location = New System.Drawing.Point(234, 100)
        Me.lbDescodtaco.Name = "lbDescodtaco"
        Me.lbDescodtaco.NTSDbField = ""
        Me.lbDescodtaco.Size = New System.Drawing.Size(461, 20)
        Me.lbDescodtaco.TabIndex = 132
        Me.lbDescodtaco.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodtaco.Tooltip = ""
        Me.lbDescodtaco.UseMnemonic = False
        '
        'edCodtaco
        '
        Me.edCodtaco.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodtaco.EditValue = "0"
        Me.edCodtaco.Location = New System.Drawing.Point(172, 100)
        Me.edCodtaco.Name = "edCodtaco"
        Me.edCodtaco.NTSDbField = ""
        Me.edCodtaco.NTSFormat = "0"
        Me.edCodtaco.NTSForzaVisZoom = False
        Me.edCodtaco.NTSOldValue = ""
        Me.edCodtaco.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodtaco.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodtaco.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodtaco.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodtaco.Properties.AutoHeight = False
        Me.edCodtaco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodtaco.Properties.MaxLength = 65536
        Me.edCodtaco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodtaco.Size = New System.Drawing.Size(56, 20)
        Me.edCodtaco.TabIndex = 131
        '
        'lbCommeca
        '
        Me.lbCommeca.AutoSize = True
        Me.lbCommeca.BackColor = System.Drawing.Color.Transparent
        Me.lbCommeca.Location = New System.Drawing.Point(18, 81)
        Me.lbCommeca.Name = "lbCommeca"
        Me.lbCommeca.NTSDbField = ""
        Me.lbCommeca.Size = New System.Drawing.Size(113, 13)
        Me.lbCommeca.TabIndex = 127
        Me.lbCommeca.Text = "Commessa (0 = tutte)"
        Me.lbCommeca.Tooltip = ""
        Me.lbCommeca.UseMnemonic = False
        '
        'lbDescommeca
        '
        Me.lbDescommeca.BackColor = System.Drawing.Color.Transparent
        Me.lbDescommeca.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescommeca.Location = New System.Drawing.Point(263, 77)
        Me.lbDescommeca.Name = "lbDescommeca"
        Me.lbDescommeca.NTSDbField = ""
        Me.lbDescommeca.Size = New System.Drawing.Size(432, 20)
        Me.lbDescommeca.TabIndex = 129
        Me.lbDescommeca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescommeca.Tooltip = ""
        Me.lbDescommeca.UseMnemonic = False
        '
        'edCommeca
        '
        Me.edCommeca.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCommeca.EditValue = "0"
        Me.edCommeca.Location = New System.Drawing.Point(172, 78)
        Me.edCommeca.Name = "edCommeca"
        Me.edCommeca.NTSDbField = ""
        Me.edCommeca.NTSFormat = "0"
        Me.edCommeca.NTSForzaVisZoom = False
        Me.edCommeca.NTSOldValue = ""
        Me.edCommeca.Properties.Appearance.Options.UseTextOptions = True
        Me.edCommeca.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCommeca.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCommeca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCommeca.Properties.AutoHeight = False
        Me.edCommeca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCommeca.Properties.MaxLength = 65536
        Me.edCommeca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCommeca.Size = New System.Drawing.Size(85, 20)
        Me.edCommeca.TabIndex = 128
        '
        'lbCodchia
        '
        Me.lbCodchia.AutoSize = True
        Me.lbCodchia.BackColor = System.Drawing.Color.Transparent
        Me.lbCodchia.Location = New System.Drawing.Point(19, 59)
        Me.lbCodchia.Name = "lbCodchia"
        Me.lbCodchia.NTSDbField = ""
        Me.lbCodchia.Size = New System.Drawing.Size(121, 13)
        Me.lbCodchia.TabIndex = 124
        Me.lbCodchia.Text = "ID Chiamata (0 = tutte)"
        Me.lbCodchia.Tooltip = ""
        Me.lbCodchia.UseMnemonic = False
        '
        'lbDescodchia
        '
        Me.lbDescodchia.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodchia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodchia.Location = New System.Drawing.Point(263, 56)
        Me.lbDescodchia.Name = "lbDescodchia"
        Me.lbDescodchia.NTSDbField = ""
        Me.lbDescodchia.Size = New System.Drawing.Size(432, 20)
        Me.lbDescodchia.TabIndex = 126
        Me.lbDescodchia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodchia.Tooltip = ""
        Me.lbDescodchia.UseMnemonic = False
        '
        'edCodchia
        '
        Me.edCodchia.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodchia.EditValue = "0"
        Me.edCodchia.Location = New System.Drawing.Point(172, 56)
        Me.edCodchia.Name = "edCodchia"
        Me.edCodchia.NTSDbField = ""
        Me.edCodchia.NTSFormat = "0"
        Me.edCodchia.NTSForzaVisZoom = False
        Me.edCodchia.NTSOldValue = ""
        Me.edCodchia.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodchia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodchia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodchia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodchia.Properties.AutoHeight = False
        Me.edCodchia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodchia.Properties.MaxLength = 65536
        Me.edCodchia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodchia.Size = New System.Drawing.Size(85, 20)
        Me.edCodchia.TabIndex = 125
        '
        'lbCodlead
        '
        Me.lbCodlead.AutoSize = True
        Me.lbCodlead.BackColor = System.Drawing.Color.Transparent
        Me.lbCodlead.Location = New System.Drawing.Point(18, 37)
        Me.lbCodlead.Name = "lbCodlead"
        Me.lbCodlead.NTSDbField = ""
        Me.lbCodlead.Size = New System.Drawing.Size(95, 13)
        Me.lbCodlead.TabIndex = 121
        Me.lbCodlead.Text = "ID Lead (0 = tutti)"
        Me.lbCodlead.Tooltip = ""
        Me.lbCodlead.UseMnemonic = False
        '
        'lbDescodlead
        '
        Me.lbDescodlead.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodlead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodlead.Location = New System.Drawing.Point(263, 34)
        Me.lbDescodlead.Name = "lbDescodlead"
        Me.lbDescodlead.NTSDbField = ""
        Me.lbDescodlead.Size = New System.Drawing.Size(432, 20)
        Me.lbDescodlead.TabIndex = 123
        Me.lbDescodlead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodlead.Tooltip = ""
        Me.lbDescodlead.UseMnemonic = False
        '
        'edCodlead
        '
        Me.edCodlead.EditValue = "0"
        Me.edCodlead.Location = New System.Drawing.Point(172, 34)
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
        Me.edCodlead.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodlead.Properties.MaxLength = 65536
        Me.edCodlead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodlead.Size = New System.Drawing.Size(85, 20)
        Me.edCodlead.TabIndex = 122
        '
        'tsSatc
        '
        Me.tsSatc.Location = New System.Drawing.Point(12, 244)
        Me.tsSatc.Name = "tsSatc"
        Me.tsSatc.SelectedTabPage = Me.NtsTabPage1
        Me.tsSatc.Size = New System.Drawing.Size(671, 200)
        Me.tsSatc.TabIndex = 90
        Me.tsSatc.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.NtsTabPage1, Me.NtsTabPage2})
        Me.tsSatc.Text = "NtsTabControl1"
        '
        'NtsTabPage1
        '
        Me.NtsTabPage1.AllowDrop = True
        Me.NtsTabPage1.Controls.Add(Me.pnTab1)
        Me.NtsTabPage1.Enable = True
        Me.NtsTabPage1.Name = "NtsTabPage1"
        Me.NtsTabPage1.Size = New System.Drawing.Size(662, 170)
        Me.NtsTabPage1.Text = "&1- Dati Lead"
        '
        'pnTab1
        '
        Me.pnTab1.AllowDrop = True
        Me.pnTab1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTab1.Appearance.Options.UseBackColor = True
        Me.pnTab1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab1.Controls.Add(Me.lbProv)
        Me.pnTab1.Controls.Add(Me.edProv)
        Me.pnTab1.Controls.Add(Me.lbZona)
        Me.pnTab1.Controls.Add(Me.lbDeszona)
        Me.pnTab1.Controls.Add(Me.edZona)
        Me.pnTab1.Controls.Add(Me.lbCitta)
        Me.pnTab1.Controls.Add(Me.edCitta)
        Me.pnTab1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTab1.Location = New System.Drawing.Point(0, 0)
        Me.pnTab1.Name = "pnTab1"
        Me.pnTab1.NTSActiveTrasparency = True
        Me.pnTab1.Size = New System.Drawing.Size(662, 170)
        Me.pnTab1.TabIndex = 54
        Me.pnTab1.Text = "NtsPanel1"
        '
        'lbProv
        '
        Me.lbProv.AutoSize = True
        Me.lbProv.BackColor = System.Drawing.Color.Transparent
        Me.lbProv.Location = New System.Drawing.Point(557, 24)
        Me.lbProv.Name = "lbProv"
        Me.lbProv.NTSDbField = ""
        Me.lbProv.Size = New System.Drawing.Size(50, 13)
        Me.lbProv.TabIndex = 141
        Me.lbProv.Text = "Provincia"
        Me.lbProv.Tooltip = ""
        Me.lbProv.UseMnemonic = False
        '
        'edProv
        '
        Me.edProv.Cursor = System.Windows.Forms.Cursors.Default
        Me.edProv.Location = New System.Drawing.Point(613, 21)
        Me.edProv.Name = "edProv"
        Me.edProv.NTSDbField = ""
        Me.edProv.NTSForzaVisZoom = False
        Me.edProv.NTSOldValue = ""
        Me.edProv.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edProv.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edProv.Properties.AutoHeight = False
        Me.edProv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edProv.Properties.MaxLength = 65536
        Me.edProv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edProv.Size = New System.Drawing.Size(34, 20)
        Me.edProv.TabIndex = 140
        '
        'lbZona
        '
        Me.lbZona.AutoSize = True
        Me.lbZona.BackColor = System.Drawing.Color.Transparent
        Me.lbZona.Location = New System.Drawing.Point(12, 47)
        Me.lbZona.Name = "lbZona"
        Me.lbZona.NTSDbField = ""
        Me.lbZona.Size = New System.Drawing.Size(86, 13)
        Me.lbZona.TabIndex = 137
        Me.lbZona.Text = "Zona (0 = tutte)"
        Me.lbZona.Tooltip = ""
        Me.lbZona.UseMnemonic = False
        '
        'lbDeszona
        '
        Me.lbDeszona.BackColor = System.Drawing.Color.Transparent
        Me.lbDeszona.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDeszona.Location = New System.Drawing.Point(172, 43)
        Me.lbDeszona.Name = "lbDeszona"
        Me.lbDeszona.NTSDbField = ""
        Me.lbDeszona.Size = New System.Drawing.Size(475, 20)
        Me.lbDeszona.TabIndex = 139
        Me.lbDeszona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDeszona.Tooltip = ""
        Me.lbDeszona.UseMnemonic = False
        '
        'edZona
        '
        Me.edZona.Cursor = System.Windows.Forms.Cursors.Default
        Me.edZona.EditValue = "0"
        Me.edZona.Location = New System.Drawing.Point(110, 43)
        Me.edZona.Name = "edZona"
        Me.edZona.NTSDbField = ""
        Me.edZona.NTSFormat = "0"
        Me.edZona.NTSForzaVisZoom = False
        Me.edZona.NTSOldValue = ""
        Me.edZona.Properties.Appearance.Options.UseTextOptions = True
        Me.edZona.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edZona.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edZona.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edZona.Properties.AutoHeight = False
        Me.edZona.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edZona.Properties.MaxLength = 65536
        Me.edZona.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edZona.Size = New System.Drawing.Size(56, 20)
        Me.edZona.TabIndex = 138
        '
        'lbCitta
        '
        Me.lbCitta.AutoSize = True
        Me.lbCitta.BackColor = System.Drawing.Color.Transparent
        Me.lbCitta.Location = New System.Drawing.Point(12, 24)
        Me.lbCitta.Name = "lbCitta"
        Me.lbCitta.NTSDbField = ""
        Me.lbCitta.Size = New System.Drawing.Size(30, 13)
        Me.lbCitta.TabIndex = 136
        Me.lbCitta.Text = "Città"
        Me.lbCitta.Tooltip = ""
        Me.lbCitta.UseMnemonic = False
        '
        'edCitta
        '
        Me.edCitta.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCitta.Location = New System.Drawing.Point(110, 21)
        Me.edCitta.Name = "edCitta"
        Me.edCitta.NTSDbField = ""
        Me.edCitta.NTSForzaVisZoom = False
        Me.edCitta.NTSOldValue = ""
        Me.edCitta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCitta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCitta.Properties.AutoHeight = False
        Me.edCitta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCitta.Properties.MaxLength = 65536
        Me.edCitta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCitta.Size = New System.Drawing.Size(434, 20)
        Me.edCitta.TabIndex = 135
        '
        'NtsTabPage2
        '
        Me.NtsTabPage2.AllowDrop = True
        Me.NtsTabPage2.Controls.Add(Me.pnTab2)
        Me.NtsTabPage2.Enable = True
        Me.NtsTabPage2.Name = "NtsTabPage2"
        Me.NtsTabPage2.Size = New System.Drawing.Size(662, 170)
        Me.NtsTabPage2.Text = "&2 - Dati Chiamata"
        '
        'pnTab2
        '
        Me.pnTab2.AllowDrop = True
        Me.pnTab2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTab2.Appearance.Options.UseBackColor = True
        Me.pnTab2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab2.Controls.Add(Me.fmStatus)
        Me.pnTab2.Controls.Add(Me.lbCodprob)
        Me.pnTab2.Controls.Add(Me.lbDescodprob)
        Me.pnTab2.Controls.Add(Me.edCodprob)
        Me.pnTab2.Controls.Add(Me.lbDescodart)
        Me.pnTab2.Controls.Add(Me.lbCodart)
        Me.pnTab2.Controls.Add(Me.edCodart)
        Me.pnTab2.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTab2.Location = New System.Drawing.Point(0, 0)
        Me.pnTab2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnTab2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnTab2.Name = "pnTab2"
        Me.pnTab2.NTSActiveTrasparency = True
        Me.pnTab2.Size = New System.Drawing.Size(662, 170)
        Me.pnTab2.TabIndex = 0
        Me.pnTab2.Text = "NtsPanel1"
        '
        'fmStatus
        '
        Me.fmStatus.AllowDrop = True
        Me.fmStatus.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmStatus.Appearance.Options.UseBackColor = True
        Me.fmStatus.Controls.Add(Me.NtsPanel1)
        Me.fmStatus.Controls.Add(Me.pnStatus2)
        Me.fmStatus.Controls.Add(Me.pnStatus1)
        Me.fmStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmStatus.Location = New System.Drawing.Point(13, 53)
        Me.fmStatus.Name = "fmStatus"
        Me.fmStatus.Size = New System.Drawing.Size(634, 108)
        Me.fmStatus.TabIndex = 144
        Me.fmStatus.Text = " STATUS CHIAMATA"
        '
        'NtsPanel1
        '
        Me.NtsPanel1.AllowDrop = True
        Me.NtsPanel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.NtsPanel1.Appearance.Options.UseBackColor = True
        Me.NtsPanel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.NtsPanel1.Controls.Add(Me.ckStatusS)
        Me.NtsPanel1.Controls.Add(Me.ckStatusQ)
        Me.NtsPanel1.Controls.Add(Me.ckStatusI)
        Me.NtsPanel1.Controls.Add(Me.ckStatusO)
        Me.NtsPanel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NtsPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NtsPanel1.Location = New System.Drawing.Point(219, 20)
        Me.NtsPanel1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.NtsPanel1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.NtsPanel1.Name = "NtsPanel1"
        Me.NtsPanel1.NTSActiveTrasparency = True
        Me.NtsPanel1.Size = New System.Drawing.Size(266, 86)
        Me.NtsPanel1.TabIndex = 579
        Me.NtsPanel1.Text = "NtsPanel1"
        '
        'ckStatusS
        '
        Me.ckStatusS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusS.EditValue = True
        Me.ckStatusS.Location = New System.Drawing.Point(6, 43)
        Me.ckStatusS.Name = "ckStatusS"
        Me.ckStatusS.NTSCheckValue = "S"
        Me.ckStatusS.NTSUnCheckValue = "N"
        Me.ckStatusS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusS.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusS.Properties.AutoHeight = False
        Me.ckStatusS.Properties.Caption = "Sospeso/da riprendere"
        Me.ckStatusS.Size = New System.Drawing.Size(136, 19)
        Me.ckStatusS.TabIndex = 92
        '
        'ckStatusQ
        '
        Me.ckStatusQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusQ.EditValue = True
        Me.ckStatusQ.Location = New System.Drawing.Point(6, 63)
        Me.ckStatusQ.Name = "ckStatusQ"
        Me.ckStatusQ.NTSCheckValue = "S"
        Me.ckStatusQ.NTSUnCheckValue = "N"
        Me.ckStatusQ.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusQ.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusQ.Properties.AutoHeight = False
        Me.ckStatusQ.Properties.Caption = "Ordinare ricambi"
        Me.ckStatusQ.Size = New System.Drawing.Size(108, 19)
        Me.ckStatusQ.TabIndex = 93
        '
        'ckStatusI
        '
        Me.ckStatusI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusI.EditValue = True
        Me.ckStatusI.Location = New System.Drawing.Point(6, 3)
        Me.ckStatusI.Name = "ckStatusI"
        Me.ckStatusI.NTSCheckValue = "S"
        Me.ckStatusI.NTSUnCheckValue = "N"
        Me.ckStatusI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusI.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusI.Properties.AutoHeight = False
        Me.ckStatusI.Properties.Caption = "In attesa di spedizione/riconsegna apparecchio"
        Me.ckStatusI.Size = New System.Drawing.Size(254, 19)
        Me.ckStatusI.TabIndex = 90
        '
        'ckStatusO
        '
        Me.ckStatusO.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusO.EditValue = True
        Me.ckStatusO.Location = New System.Drawing.Point(6, 23)
        Me.ckStatusO.Name = "ckStatusO"
        Me.ckStatusO.NTSCheckValue = "S"
        Me.ckStatusO.NTSUnCheckValue = "N"
        Me.ckStatusO.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusO.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusO.Properties.AutoHeight = False
        Me.ckStatusO.Properties.Caption = "Sospeso in attesa di risposta"
        Me.ckStatusO.Size = New System.Drawing.Size(165, 19)
        Me.ckStatusO.TabIndex = 91
        '
        'pnStatus2
        '
        Me.pnStatus2.AllowDrop = True
        Me.pnStatus2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnStatus2.Appearance.Options.UseBackColor = True
        Me.pnStatus2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnStatus2.Controls.Add(Me.ckStatusB)
        Me.pnStatus2.Controls.Add(Me.ckStatusR)
        Me.pnStatus2.Controls.Add(Me.ckStatusZ)
        Me.pnStatus2.Controls.Add(Me.ckStatusC)
        Me.pnStatus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnStatus2.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnStatus2.Location = New System.Drawing.Point(485, 20)
        Me.pnStatus2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnStatus2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnStatus2.Name = "pnStatus2"
        Me.pnStatus2.NTSActiveTrasparency = True
        Me.pnStatus2.Size = New System.Drawing.Size(147, 86)
        Me.pnStatus2.TabIndex = 578
        Me.pnStatus2.Text = "NtsPanel1"
        '
        'ckStatusB
        '
        Me.ckStatusB.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusB.EditValue = True
        Me.ckStatusB.Location = New System.Drawing.Point(3, 63)
        Me.ckStatusB.Name = "ckStatusB"
        Me.ckStatusB.NTSCheckValue = "S"
        Me.ckStatusB.NTSUnCheckValue = "N"
        Me.ckStatusB.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusB.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusB.Properties.AutoHeight = False
        Me.ckStatusB.Properties.Caption = "Altro"
        Me.ckStatusB.Size = New System.Drawing.Size(54, 19)
        Me.ckStatusB.TabIndex = 95
        '
        'ckStatusR
        '
        Me.ckStatusR.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusR.EditValue = True
        Me.ckStatusR.Location = New System.Drawing.Point(3, 3)
        Me.ckStatusR.Name = "ckStatusR"
        Me.ckStatusR.NTSCheckValue = "S"
        Me.ckStatusR.NTSUnCheckValue = "N"
        Me.ckStatusR.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusR.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusR.Properties.AutoHeight = False
        Me.ckStatusR.Properties.Caption = "In attesa di ricambi"
        Me.ckStatusR.Size = New System.Drawing.Size(118, 19)
        Me.ckStatusR.TabIndex = 92
        '
        'ckStatusZ
        '
        Me.ckStatusZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusZ.EditValue = True
        Me.ckStatusZ.Location = New System.Drawing.Point(3, 43)
        Me.ckStatusZ.Name = "ckStatusZ"
        Me.ckStatusZ.NTSCheckValue = "S"
        Me.ckStatusZ.NTSUnCheckValue = "N"
        Me.ckStatusZ.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusZ.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusZ.Properties.AutoHeight = False
        Me.ckStatusZ.Properties.Caption = "Chiuso/non riparato"
        Me.ckStatusZ.Size = New System.Drawing.Size(118, 19)
        Me.ckStatusZ.TabIndex = 94
        '
        'ckStatusC
        '
        Me.ckStatusC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ckStatusC.EditValue = True
        Me.ckStatusC.Location = New System.Drawing.Point(3, 23)
        Me.ckStatusC.Name = "ckStatusC"
        Me.ckStatusC.NTSCheckValue = "S"
        Me.ckStatusC.NTSUnCheckValue = "N"
        Me.ckStatusC.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusC.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusC.Properties.AutoHeight = False
        Me.ckStatusC.Properties.Caption = "Chiuso con successo"
        Me.ckStatusC.Size = New System.Drawing.Size(126, 19)
        Me.ckStatusC.TabIndex = 93
        '
        'pnStatus1
        '
        Me.pnStatus1.AllowDrop = True
        Me.pnStatus1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnStatus1.Appearance.Options.UseBackColor = True
        Me.pnStatus1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnStatus1.Controls.Add(Me.ckStatusD)
        Me.pnStatus1.Controls.Add(Me.ckStatusA)
        Me.pnStatus1.Controls.Add(Me.ckStatusE)
        Me.pnStatus1.Controls.Add(Me.ckStatusH)
        Me.pnStatus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnStatus1.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnStatus1.Location = New System.Drawing.Point(2, 20)
        Me.pnStatus1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnStatus1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnStatus1.Name = "pnStatus1"
        Me.pnStatus1.NTSActiveTrasparency = True
        Me.pnStatus1.Size = New System.Drawing.Size(217, 86)
        Me.pnStatus1.TabIndex = 577
        Me.pnStatus1.Text = "NtsPanel1"
        '
        'ckStatusD
        '
        Me.ckStatusD.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusD.EditValue = True
        Me.ckStatusD.Location = New System.Drawing.Point(15, 3)
        Me.ckStatusD.Name = "ckStatusD"
        Me.ckStatusD.NTSCheckValue = "S"
        Me.ckStatusD.NTSUnCheckValue = "N"
        Me.ckStatusD.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusD.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusD.Properties.AutoHeight = False
        Me.ckStatusD.Properties.Caption = "Da verificare"
        Me.ckStatusD.Size = New System.Drawing.Size(86, 19)
        Me.ckStatusD.TabIndex = 84
        '
        'ckStatusA
        '
        Me.ckStatusA.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusA.EditValue = True
        Me.ckStatusA.Location = New System.Drawing.Point(15, 23)
        Me.ckStatusA.Name = "ckStatusA"
        Me.ckStatusA.NTSCheckValue = "S"
        Me.ckStatusA.NTSUnCheckValue = "N"
        Me.ckStatusA.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusA.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusA.Properties.AutoHeight = False
        Me.ckStatusA.Properties.Caption = "Aperto/da trattare"
        Me.ckStatusA.Size = New System.Drawing.Size(117, 19)
        Me.ckStatusA.TabIndex = 85
        '
        'ckStatusE
        '
        Me.ckStatusE.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusE.EditValue = True
        Me.ckStatusE.Location = New System.Drawing.Point(15, 43)
        Me.ckStatusE.Name = "ckStatusE"
        Me.ckStatusE.NTSCheckValue = "S"
        Me.ckStatusE.NTSUnCheckValue = "N"
        Me.ckStatusE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusE.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusE.Properties.AutoHeight = False
        Me.ckStatusE.Properties.Caption = "In esecuzione"
        Me.ckStatusE.Size = New System.Drawing.Size(95, 19)
        Me.ckStatusE.TabIndex = 86
        '
        'ckStatusH
        '
        Me.ckStatusH.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusH.EditValue = True
        Me.ckStatusH.Location = New System.Drawing.Point(15, 63)
        Me.ckStatusH.Name = "ckStatusH"
        Me.ckStatusH.NTSCheckValue = "S"
        Me.ckStatusH.NTSUnCheckValue = "N"
        Me.ckStatusH.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusH.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusH.Properties.AutoHeight = False
        Me.ckStatusH.Properties.Caption = "In attesa di ricevimento apparecchio"
        Me.ckStatusH.Size = New System.Drawing.Size(199, 19)
        Me.ckStatusH.TabIndex = 87
        '
        'lbCodprob
        '
        Me.lbCodprob.AutoSize = True
        Me.lbCodprob.BackColor = System.Drawing.Color.Transparent
        Me.lbCodprob.Location = New System.Drawing.Point(14, 31)
        Me.lbCodprob.Name = "lbCodprob"
        Me.lbCodprob.NTSDbField = ""
        Me.lbCodprob.Size = New System.Drawing.Size(102, 13)
        Me.lbCodprob.TabIndex = 138
        Me.lbCodprob.Text = "Problema (0 = tutti)"
        Me.lbCodprob.Tooltip = ""
        Me.lbCodprob.UseMnemonic = False
        '
        'lbDescodprob
        '
        Me.lbDescodprob.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodprob.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodprob.Location = New System.Drawing.Point(180, 27)
        Me.lbDescodprob.Name = "lbDescodprob"
        Me.lbDescodprob.NTSDbField = ""
        Me.lbDescodprob.Size = New System.Drawing.Size(467, 20)
        Me.lbDescodprob.TabIndex = 140
        Me.lbDescodprob.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodprob.Tooltip = ""
        Me.lbDescodprob.UseMnemonic = False
        '
        'edCodprob
        '
        Me.edCodprob.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodprob.EditValue = "0"
        Me.edCodprob.Location = New System.Drawing.Point(118, 27)
        Me.edCodprob.Name = "edCodprob"
        Me.edCodprob.NTSDbField = ""
        Me.edCodprob.NTSFormat = "0"
        Me.edCodprob.NTSForzaVisZoom = False
        Me.edCodprob.NTSOldValue = ""
        Me.edCodprob.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodprob.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodprob.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodprob.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodprob.Properties.AutoHeight = False
        Me.edCodprob.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodprob.Properties.MaxLength = 65536
        Me.edCodprob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodprob.Size = New System.Drawing.Size(56, 20)
        Me.edCodprob.TabIndex = 139
        '
        'lbDescodart
        '
        Me.lbDescodart.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodart.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodart.Location = New System.Drawing.Point(291, 5)
        Me.lbDescodart.Name = "lbDescodart"
        Me.lbDescodart.NTSDbField = ""
        Me.lbDescodart.Size = New System.Drawing.Size(356, 20)
        Me.lbDescodart.TabIndex = 137
        Me.lbDescodart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodart.Tooltip = ""
        Me.lbDescodart.UseMnemonic = False
        '
        'lbCodart
        '
        Me.lbCodart.AutoSize = True
        Me.lbCodart.BackColor = System.Drawing.Color.Transparent
        Me.lbCodart.Location = New System.Drawing.Point(14, 9)
        Me.lbCodart.Name = "lbCodart"
        Me.lbCodart.NTSDbField = ""
        Me.lbCodart.Size = New System.Drawing.Size(43, 13)
        Me.lbCodart.TabIndex = 136
        Me.lbCodart.Text = "Articolo"
        Me.lbCodart.Tooltip = ""
        Me.lbCodart.UseMnemonic = False
        '
        'edCodart
        '
        Me.edCodart.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodart.Location = New System.Drawing.Point(118, 5)
        Me.edCodart.Name = "edCodart"
        Me.edCodart.NTSDbField = ""
        Me.edCodart.NTSForzaVisZoom = False
        Me.edCodart.NTSOldValue = ""
        Me.edCodart.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodart.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodart.Properties.AutoHeight = False
        Me.edCodart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.edCodart.Properties.MaxLength = 65536
        Me.edCodart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodart.Size = New System.Drawing.Size(168, 20)
        Me.edCodart.TabIndex = 135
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
        Me.pnPulsanti.Location = New System.Drawing.Point(701, 0)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(171, 453)
        Me.pnPulsanti.TabIndex = 96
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
        Me.cmdAzzera.Location = New System.Drawing.Point(13, 78)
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
        'FRMCSSATC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(872, 453)
        Me.Controls.Add(Me.pnPulsanti)
        Me.Controls.Add(Me.pnControlli)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSSATC"
        Me.Text = "FILTRI ATTIVITA' ESEGUITE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.pnControlli.PerformLayout()
        CType(Me.fmFatturato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmFatturato.ResumeLayout(False)
        Me.fmFatturato.PerformLayout()
        CType(Me.ckFatturatoN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFatturatoS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodattp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmDataesec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmDataesec.ResumeLayout(False)
        Me.fmDataesec.PerformLayout()
        CType(Me.edDataesecFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataesecIni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDataesec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmSalcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmSalcon.ResumeLayout(False)
        Me.fmSalcon.PerformLayout()
        CType(Me.ckSalconS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSalconC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOggetto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodtaco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCommeca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodchia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodlead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsSatc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsSatc.ResumeLayout(False)
        Me.NtsTabPage1.ResumeLayout(False)
        CType(Me.pnTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab1.ResumeLayout(False)
        Me.pnTab1.PerformLayout()
        CType(Me.edProv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edZona.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCitta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsTabPage2.ResumeLayout(False)
        CType(Me.pnTab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab2.ResumeLayout(False)
        Me.pnTab2.PerformLayout()
        CType(Me.fmStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmStatus.ResumeLayout(False)
        CType(Me.NtsPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsPanel1.ResumeLayout(False)
        Me.NtsPanel1.PerformLayout()
        CType(Me.ckStatusS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStatusQ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStatusI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStatusO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnStatus2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnStatus2.ResumeLayout(False)
        Me.pnStatus2.PerformLayout()
        CType(Me.ckStatusB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStatusR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStatusZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStatusC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnStatus1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnStatus1.ResumeLayout(False)
        Me.pnStatus1.PerformLayout()
        CType(Me.ckStatusD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStatusA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStatusE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStatusH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodprob.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.fmOttimistico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmOttimistico.ResumeLayout(False)
        Me.fmOttimistico.PerformLayout()
        CType(Me.ckOttimistico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
