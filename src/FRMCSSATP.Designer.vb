Partial Class FRMCSSATP
    Inherits SytaVan.FRM__CHIL

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnControlli = New SytaVan.NTSPanel
        Me.fmSchedulate = New SytaVan.NTSGroupBox
        Me.lbConfermata = New SytaVan.NTSLabel
        Me.cbConfermata = New SytaVan.NTSComboBox
        Me.edDataprevFin = New SytaVan.NTSTextBoxData
        Me.lbDataprevFin = New SytaVan.NTSLabel
        Me.edDataprevIni = New SytaVan.NTSTextBoxData
        Me.lbDataprevIni = New SytaVan.NTSLabel
        Me.ckDataprev = New SytaVan.NTSCheckBox
        Me.ckSchedulateS = New SytaVan.NTSCheckBox
        Me.ckSchedulateN = New SytaVan.NTSCheckBox
        Me.fmFlevas = New SytaVan.NTSGroupBox
        Me.ckFlevasS = New SytaVan.NTSCheckBox
        Me.ckFlevasC = New SytaVan.NTSCheckBox
        Me.fmOpinc = New SytaVan.NTSGroupBox
        Me.lbDesopinc = New SytaVan.NTSLabel
        Me.edOpinc = New SytaVan.NTSTextBoxNum
        Me.ckOpinc = New SytaVan.NTSCheckBox
        Me.lbOggetto = New SytaVan.NTSLabel
        Me.edOggetto = New SytaVan.NTSTextBoxStr
        Me.lbCodtaco = New SytaVan.NTSLabel
        Me.lbDescodtaco = New SytaVan.NTSLabel
        Me.edCodtaco = New SytaVan.NTSTextBoxNum
        Me.lbCommeca = New SytaVan.NTSLabel
        Me.lbDescommeca = New SytaVan.NTSLabel
        Me.edCommeca = New SytaVan.NTSTextBoxNum
        Me.lbCodchia = New SytaVan.NTSLabel
        Me.lbDescodchia = New SytaVan.NTSLabel
        Me.edCodchia = New SytaVan.NTSTextBoxNum
        Me.lbCodlead = New SytaVan.NTSLabel
        Me.lbDescodlead = New SytaVan.NTSLabel
        Me.edCodlead = New SytaVan.NTSTextBoxNum
        Me.tsSatp = New SytaVan.NTSTabControl
        Me.NtsTabPage1 = New SytaVan.NTSTabPage
        Me.pnTab1 = New SytaVan.NTSPanel
        Me.lbProv = New SytaVan.NTSLabel
        Me.edProv = New SytaVan.NTSTextBoxStr
        Me.lbZona = New SytaVan.NTSLabel
        Me.lbDeszona = New SytaVan.NTSLabel
        Me.edZona = New SytaVan.NTSTextBoxNum
        Me.lbCitta = New SytaVan.NTSLabel
        Me.edCitta = New SytaVan.NTSTextBoxStr
        Me.NtsTabPage2 = New SytaVan.NTSTabPage
        Me.pnTab2 = New SytaVan.NTSPanel
        Me.fmStatus = New SytaVan.NTSGroupBox
        Me.NtsPanel1 = New SytaVan.NTSPanel
        Me.ckStatusS = New SytaVan.NTSCheckBox
        Me.ckStatusQ = New SytaVan.NTSCheckBox
        Me.ckStatusI = New SytaVan.NTSCheckBox
        Me.ckStatusO = New SytaVan.NTSCheckBox
        Me.pnStatus2 = New SytaVan.NTSPanel
        Me.ckStatusB = New SytaVan.NTSCheckBox
        Me.ckStatusR = New SytaVan.NTSCheckBox
        Me.ckStatusZ = New SytaVan.NTSCheckBox
        Me.ckStatusC = New SytaVan.NTSCheckBox
        Me.pnStatus1 = New SytaVan.NTSPanel
        Me.ckStatusD = New SytaVan.NTSCheckBox
        Me.ckStatusA = New SytaVan.NTSCheckBox
        Me.ckStatusE = New SytaVan.NTSCheckBox
        Me.ckStatusH = New SytaVan.NTSCheckBox
        Me.lbOpresp = New SytaVan.NTSLabel
        Me.lbDesopresp = New SytaVan.NTSLabel
        Me.edOpresp = New SytaVan.NTSTextBoxNum
        Me.lbCodprob = New SytaVan.NTSLabel
        Me.lbDescodprob = New SytaVan.NTSLabel
        Me.edCodprob = New SytaVan.NTSTextBoxNum
        Me.lbDescodart = New SytaVan.NTSLabel
        Me.lbCodart = New SytaVan.NTSLabel
        Me.edCodart = New SytaVan.NTSTextBoxStr
        Me.pnPulsanti = New SytaVan.NTSPanel
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdOk = New SytaVan.NTSButton
        Me.cmdAzzera = New SytaVan.NTSButton
        Me.fmOttimistico = New SytaVan.NTSGroupBox
        Me.ckOttimistico = New SytaVan.NTSCheckBox
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.fmSchedulate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmSchedulate.SuspendLayout()
        CType(Me.cbConfermata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataprevFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDataprevIni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDataprev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSchedulateS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSchedulateN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFlevas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmFlevas.SuspendLayout()
        CType(Me.ckFlevasS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckFlevasC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmOpinc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmOpinc.SuspendLayout()
        CType(Me.edOpinc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckOpinc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOggetto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodtaco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCommeca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodchia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodlead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsSatp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsSatp.SuspendLayout()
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
        CType(Me.edOpresp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnControlli.Controls.Add(Me.fmSchedulate)
        Me.pnControlli.Controls.Add(Me.fmFlevas)
        Me.pnControlli.Controls.Add(Me.fmOpinc)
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
        Me.pnControlli.Controls.Add(Me.tsSatp)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(683, 512)
        Me.pnControlli.TabIndex = 95
        Me.pnControlli.Text = "NtsPanel1"
        '
        'fmSchedulate
        '
        Me.fmSchedulate.AllowDrop = True
        Me.fmSchedulate.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmSchedulate.Appearance.Options.UseBackColor = True
        Me.fmSchedulate.Controls.Add(Me.lbConfermata)
        Me.fmSchedulate.Controls.Add(Me.cbConfermata)
        Me.fmSchedulate.Controls.Add(Me.edDataprevFin)
        Me.fmSchedulate.Controls.Add(Me.lbDataprevFin)
        Me.fmSchedulate.Controls.Add(Me.edDataprevIni)
        Me.fmSchedulate.Controls.Add(Me.lbDataprevIni)
        Me.fmSchedulate.Controls.Add(Me.ckDataprev)
        Me.fmSchedulate.Controls.Add(Me.ckSchedulateS)
        Me.fmSchedulate.Controls.Add(Me.ckSchedulateN)
        Me.fmSchedulate.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmSchedulate.Location = New System.Drawing.Point(12, 186)
        Me.fmSchedulate.Name = "fmSchedulate"
        Me.fmSchedulate.Size = New System.Drawing.Size(523, 92)
        Me.fmSchedulate.TabIndex = 137
        Me.fmSchedulate.Text = " STATUS SCHEDULAZIONE"
        '
        'lbConfermata
        '
        Me.lbConfermata.AutoSize = True
        Me.lbConfermata.BackColor = System.Drawing.Color.Transparent
        Me.lbConfermata.Location = New System.Drawing.Point(15, 70)
        Me.lbConfermata.Name = "lbConfermata"
        Me.lbConfermata.NTSDbField = ""
        Me.lbConfermata.Size = New System.Drawing.Size(100, 13)
        Me.lbConfermata.TabIndex = 570
        Me.lbConfermata.Text = "Attività confermata"
        Me.lbConfermata.Tooltip = ""
        Me.lbConfermata.UseMnemonic = False
        '
        'cbConfermata
        '
        Me.cbConfermata.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbConfermata.DataSource = Nothing
        Me.cbConfermata.DisplayMember = ""
        Me.cbConfermata.Location = New System.Drawing.Point(141, 67)
        Me.cbConfermata.Name = "cbConfermata"
        Me.cbConfermata.NTSDbField = ""
        Me.cbConfermata.Properties.AutoHeight = False
        Me.cbConfermata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbConfermata.Properties.DropDownRows = 30
        Me.cbConfermata.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbConfermata.SelectedValue = ""
        Me.cbConfermata.Size = New System.Drawing.Size(85, 20)
        Me.cbConfermata.TabIndex = 569
        Me.cbConfermata.ValueMember = ""
        '
        'edDataprevFin
        '
        Me.edDataprevFin.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDataprevFin.EditValue = "01/01/1900"
        Me.edDataprevFin.Enabled = False
        Me.edDataprevFin.Location = New System.Drawing.Point(427, 42)
        Me.edDataprevFin.Name = "edDataprevFin"
        Me.edDataprevFin.NTSDbField = ""
        Me.edDataprevFin.NTSForzaVisZoom = False
        Me.edDataprevFin.NTSOldValue = ""
        Me.edDataprevFin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataprevFin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDataprevFin.Properties.AutoHeight = False
        Me.edDataprevFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDataprevFin.Properties.MaxLength = 65536
        Me.edDataprevFin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataprevFin.Size = New System.Drawing.Size(85, 20)
        Me.edDataprevFin.TabIndex = 568
        Me.edDataprevFin.TextData = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'lbDataprevFin
        '
        Me.lbDataprevFin.AutoSize = True
        Me.lbDataprevFin.BackColor = System.Drawing.Color.Transparent
        Me.lbDataprevFin.Enabled = False
        Me.lbDataprevFin.Location = New System.Drawing.Point(407, 45)
        Me.lbDataprevFin.Name = "lbDataprevFin"
        Me.lbDataprevFin.NTSDbField = ""
        Me.lbDataprevFin.Size = New System.Drawing.Size(13, 13)
        Me.lbDataprevFin.TabIndex = 567
        Me.lbDataprevFin.Text = "a"
        Me.lbDataprevFin.Tooltip = ""
        Me.lbDataprevFin.UseMnemonic = False
        '
        'edDataprevIni
        '
        Me.edDataprevIni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.edDataprevIni.EditValue = "01/01/1900"
        Me.edDataprevIni.Enabled = False
        Me.edDataprevIni.Location = New System.Drawing.Point(316, 42)
        Me.edDataprevIni.Name = "edDataprevIni"
        Me.edDataprevIni.NTSDbField = ""
        Me.edDataprevIni.NTSForzaVisZoom = False
        Me.edDataprevIni.NTSOldValue = ""
        Me.edDataprevIni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDataprevIni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDataprevIni.Properties.AutoHeight = False
        Me.edDataprevIni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDataprevIni.Properties.MaxLength = 65536
        Me.edDataprevIni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDataprevIni.Size = New System.Drawing.Size(85, 20)
        Me.edDataprevIni.TabIndex = 566
        Me.edDataprevIni.TextData = New Date(1900, 1, 1, 0, 0, 0, 0)
        '
        'lbDataprevIni
        '
        Me.lbDataprevIni.AutoSize = True
        Me.lbDataprevIni.BackColor = System.Drawing.Color.Transparent
        Me.lbDataprevIni.Enabled = False
        Me.lbDataprevIni.Location = New System.Drawing.Point(290, 45)
        Me.lbDataprevIni.Name = "lbDataprevIni"
        Me.lbDataprevIni.NTSDbField = ""
        Me.lbDataprevIni.Size = New System.Drawing.Size(20, 13)
        Me.lbDataprevIni.TabIndex = 135
        Me.lbDataprevIni.Text = "Da"
        Me.lbDataprevIni.Tooltip = ""
        Me.lbDataprevIni.UseMnemonic = False
        '
        'ckDataprev
        '
        Me.ckDataprev.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckDataprev.Location = New System.Drawing.Point(138, 42)
        Me.ckDataprev.Name = "ckDataprev"
        Me.ckDataprev.NTSCheckValue = "S"
        Me.ckDataprev.NTSUnCheckValue = "N"
        Me.ckDataprev.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDataprev.Properties.Appearance.Options.UseBackColor = True
        Me.ckDataprev.Properties.AutoHeight = False
        Me.ckDataprev.Properties.Caption = "Data prevista esecuzione"
        Me.ckDataprev.Size = New System.Drawing.Size(154, 19)
        Me.ckDataprev.TabIndex = 88
        '
        'ckSchedulateS
        '
        Me.ckSchedulateS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckSchedulateS.EditValue = True
        Me.ckSchedulateS.Location = New System.Drawing.Point(16, 43)
        Me.ckSchedulateS.Name = "ckSchedulateS"
        Me.ckSchedulateS.NTSCheckValue = "S"
        Me.ckSchedulateS.NTSUnCheckValue = "N"
        Me.ckSchedulateS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckSchedulateS.Properties.Appearance.Options.UseBackColor = True
        Me.ckSchedulateS.Properties.AutoHeight = False
        Me.ckSchedulateS.Properties.Caption = "Schedulate"
        Me.ckSchedulateS.Size = New System.Drawing.Size(85, 19)
        Me.ckSchedulateS.TabIndex = 87
        '
        'ckSchedulateN
        '
        Me.ckSchedulateN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckSchedulateN.EditValue = True
        Me.ckSchedulateN.Location = New System.Drawing.Point(16, 23)
        Me.ckSchedulateN.Name = "ckSchedulateN"
        Me.ckSchedulateN.NTSCheckValue = "S"
        Me.ckSchedulateN.NTSUnCheckValue = "N"
        Me.ckSchedulateN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckSchedulateN.Properties.Appearance.Options.UseBackColor = True
        Me.ckSchedulateN.Properties.AutoHeight = False
        Me.ckSchedulateN.Properties.Caption = "Non schedulate"
        Me.ckSchedulateN.Size = New System.Drawing.Size(103, 19)
        Me.ckSchedulateN.TabIndex = 86
        '
        'fmFlevas
        '
        Me.fmFlevas.AllowDrop = True
        Me.fmFlevas.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmFlevas.Appearance.Options.UseBackColor = True
        Me.fmFlevas.Controls.Add(Me.ckFlevasS)
        Me.fmFlevas.Controls.Add(Me.ckFlevasC)
        Me.fmFlevas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fmFlevas.Location = New System.Drawing.Point(541, 186)
        Me.fmFlevas.Name = "fmFlevas"
        Me.fmFlevas.Size = New System.Drawing.Size(136, 73)
        Me.fmFlevas.TabIndex = 136
        Me.fmFlevas.Text = " STATUS CHIUSURA"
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
        Me.ckFlevasS.Properties.Caption = "Chiuse"
        Me.ckFlevasS.Size = New System.Drawing.Size(65, 19)
        Me.ckFlevasS.TabIndex = 85
        '
        'ckFlevasC
        '
        Me.ckFlevasC.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckFlevasC.EditValue = True
        Me.ckFlevasC.Location = New System.Drawing.Point(17, 23)
        Me.ckFlevasC.Name = "ckFlevasC"
        Me.ckFlevasC.NTSCheckValue = "S"
        Me.ckFlevasC.NTSUnCheckValue = "N"
        Me.ckFlevasC.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckFlevasC.Properties.Appearance.Options.UseBackColor = True
        Me.ckFlevasC.Properties.AutoHeight = False
        Me.ckFlevasC.Properties.Caption = "Non chiuse"
        Me.ckFlevasC.Size = New System.Drawing.Size(78, 19)
        Me.ckFlevasC.TabIndex = 84
        '
        'fmOpinc
        '
        Me.fmOpinc.AllowDrop = True
        Me.fmOpinc.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmOpinc.Appearance.Options.UseBackColor = True
        Me.fmOpinc.Controls.Add(Me.lbDesopinc)
        Me.fmOpinc.Controls.Add(Me.edOpinc)
        Me.fmOpinc.Controls.Add(Me.ckOpinc)
        Me.fmOpinc.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmOpinc.Location = New System.Drawing.Point(12, 126)
        Me.fmOpinc.Name = "fmOpinc"
        Me.fmOpinc.Size = New System.Drawing.Size(665, 54)
        Me.fmOpinc.TabIndex = 135
        '
        'lbDesopinc
        '
        Me.lbDesopinc.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc.Location = New System.Drawing.Point(109, 25)
        Me.lbDesopinc.Name = "lbDesopinc"
        Me.lbDesopinc.NTSDbField = ""
        Me.lbDesopinc.Size = New System.Drawing.Size(541, 20)
        Me.lbDesopinc.TabIndex = 125
        Me.lbDesopinc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDesopinc.Tooltip = ""
        Me.lbDesopinc.UseMnemonic = False
        '
        'edOpinc
        '
        Me.edOpinc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc.EditValue = "0"
        Me.edOpinc.Enabled = False
        Me.edOpinc.Location = New System.Drawing.Point(18, 25)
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
        Me.edOpinc.TabIndex = 124
        Me.edOpinc.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpinc.TextInt = 0
        '
        'ckOpinc
        '
        Me.ckOpinc.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckOpinc.EditValue = True
        Me.ckOpinc.Location = New System.Drawing.Point(16, 0)
        Me.ckOpinc.Name = "ckOpinc"
        Me.ckOpinc.NTSCheckValue = "S"
        Me.ckOpinc.NTSUnCheckValue = "N"
        Me.ckOpinc.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckOpinc.Properties.Appearance.Options.UseBackColor = True
        Me.ckOpinc.Properties.AutoHeight = False
        Me.ckOpinc.Properties.Caption = "Seleziona operatore incaricato"
        Me.ckOpinc.Size = New System.Drawing.Size(171, 19)
        Me.ckOpinc.TabIndex = 84
        '
        'lbOggetto
        '
        Me.lbOggetto.AutoSize = True
        Me.lbOggetto.BackColor = System.Drawing.Color.Transparent
        Me.lbOggetto.Location = New System.Drawing.Point(18, 103)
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
        Me.edOggetto.EditValue = ""
        Me.edOggetto.Location = New System.Drawing.Point(153, 100)
        Me.edOggetto.Name = "edOggetto"
        Me.edOggetto.NTSDbField = ""
        Me.edOggetto.NTSForzaVisZoom = False
        Me.edOggetto.NTSOldValue = ""
        Me.edOggetto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOggetto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOggetto.Properties.AutoHeight = False
        Me.edOggetto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOggetto.Properties.MaxLength = 65536
        Me.edOggetto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOggetto.Size = New System.Drawing.Size(524, 20)
        Me.edOggetto.TabIndex = 133
        Me.edOggetto.TextStr = ""
        '
        'lbCodtaco
        '
        Me.lbCodtaco.AutoSize = True
        Me.lbCodtaco.BackColor = System.Drawing.Color.Transparent
        Me.lbCodtaco.Location = New System.Drawing.Point(18, 81)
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
        Me.lbDescodtaco.Location = New System.Drawing.Point(215, 77)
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
        Me.edCodtaco.Location = New System.Drawing.Point(153, 78)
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
        Me.edCodtaco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodtaco.Properties.MaxLength = 65536
        Me.edCodtaco.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodtaco.Size = New System.Drawing.Size(56, 20)
        Me.edCodtaco.TabIndex = 131
        Me.edCodtaco.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edCodtaco.TextInt = 0
        '
        'lbCommeca
        '
        Me.lbCommeca.AutoSize = True
        Me.lbCommeca.BackColor = System.Drawing.Color.Transparent
        Me.lbCommeca.Location = New System.Drawing.Point(18, 59)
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
        Me.lbDescommeca.Location = New System.Drawing.Point(244, 56)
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
        Me.edCommeca.Location = New System.Drawing.Point(153, 56)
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
        Me.edCommeca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCommeca.Properties.MaxLength = 65536
        Me.edCommeca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCommeca.Size = New System.Drawing.Size(85, 20)
        Me.edCommeca.TabIndex = 128
        Me.edCommeca.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edCommeca.TextInt = 0
        '
        'lbCodchia
        '
        Me.lbCodchia.AutoSize = True
        Me.lbCodchia.BackColor = System.Drawing.Color.Transparent
        Me.lbCodchia.Location = New System.Drawing.Point(19, 37)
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
        Me.lbDescodchia.Location = New System.Drawing.Point(244, 34)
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
        Me.edCodchia.Location = New System.Drawing.Point(153, 34)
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
        Me.edCodchia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodchia.Properties.MaxLength = 65536
        Me.edCodchia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodchia.Size = New System.Drawing.Size(85, 20)
        Me.edCodchia.TabIndex = 125
        Me.edCodchia.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edCodchia.TextInt = 0
        '
        'lbCodlead
        '
        Me.lbCodlead.AutoSize = True
        Me.lbCodlead.BackColor = System.Drawing.Color.Transparent
        Me.lbCodlead.Location = New System.Drawing.Point(18, 15)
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
        Me.lbDescodlead.Location = New System.Drawing.Point(244, 12)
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
        Me.edCodlead.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodlead.EditValue = "0"
        Me.edCodlead.Location = New System.Drawing.Point(153, 12)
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
        Me.edCodlead.TabIndex = 122
        Me.edCodlead.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edCodlead.TextInt = 0
        '
        'tsSatp
        '
        Me.tsSatp.Location = New System.Drawing.Point(12, 284)
        Me.tsSatp.Name = "tsSatp"
        Me.tsSatp.SelectedTabPage = Me.NtsTabPage1
        Me.tsSatp.Size = New System.Drawing.Size(671, 221)
        Me.tsSatp.TabIndex = 90
        Me.tsSatp.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.NtsTabPage1, Me.NtsTabPage2})
        Me.tsSatp.Text = "NtsTabControl1"
        '
        'NtsTabPage1
        '
        Me.NtsTabPage1.AllowDrop = True
        Me.NtsTabPage1.Controls.Add(Me.pnTab1)
        Me.NtsTabPage1.Enable = True
        Me.NtsTabPage1.Name = "NtsTabPage1"
        Me.NtsTabPage1.Size = New System.Drawing.Size(662, 191)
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
        Me.pnTab1.Size = New System.Drawing.Size(662, 191)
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
        Me.edProv.EditValue = ""
        Me.edProv.Location = New System.Drawing.Point(613, 21)
        Me.edProv.Name = "edProv"
        Me.edProv.NTSDbField = ""
        Me.edProv.NTSForzaVisZoom = False
        Me.edProv.NTSOldValue = ""
        Me.edProv.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edProv.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edProv.Properties.AutoHeight = False
        Me.edProv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edProv.Properties.MaxLength = 65536
        Me.edProv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edProv.Size = New System.Drawing.Size(34, 20)
        Me.edProv.TabIndex = 140
        Me.edProv.TextStr = ""
        '
        'lbZona
        '
        Me.lbZona.AutoSize = True
        Me.lbZona.BackColor = System.Drawing.Color.Transparent
        Me.lbZona.Location = New System.Drawing.Point(12, 46)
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
        Me.edZona.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edZona.Properties.MaxLength = 65536
        Me.edZona.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edZona.Size = New System.Drawing.Size(56, 20)
        Me.edZona.TabIndex = 138
        Me.edZona.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edZona.TextInt = 0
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
        Me.edCitta.EditValue = ""
        Me.edCitta.Location = New System.Drawing.Point(110, 21)
        Me.edCitta.Name = "edCitta"
        Me.edCitta.NTSDbField = ""
        Me.edCitta.NTSForzaVisZoom = False
        Me.edCitta.NTSOldValue = ""
        Me.edCitta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCitta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCitta.Properties.AutoHeight = False
        Me.edCitta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCitta.Properties.MaxLength = 65536
        Me.edCitta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCitta.Size = New System.Drawing.Size(434, 20)
        Me.edCitta.TabIndex = 135
        Me.edCitta.TextStr = ""
        '
        'NtsTabPage2
        '
        Me.NtsTabPage2.AllowDrop = True
        Me.NtsTabPage2.Controls.Add(Me.pnTab2)
        Me.NtsTabPage2.Enable = True
        Me.NtsTabPage2.Name = "NtsTabPage2"
        Me.NtsTabPage2.Size = New System.Drawing.Size(662, 191)
        Me.NtsTabPage2.Text = "&2 - Dati Chiamata"
        '
        'pnTab2
        '
        Me.pnTab2.AllowDrop = True
        Me.pnTab2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTab2.Appearance.Options.UseBackColor = True
        Me.pnTab2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab2.Controls.Add(Me.fmStatus)
        Me.pnTab2.Controls.Add(Me.lbOpresp)
        Me.pnTab2.Controls.Add(Me.lbDesopresp)
        Me.pnTab2.Controls.Add(Me.edOpresp)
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
        Me.pnTab2.Size = New System.Drawing.Size(662, 191)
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
        Me.fmStatus.Location = New System.Drawing.Point(13, 75)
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
        Me.NtsPanel1.Cursor = System.Windows.Forms.Cursors.Default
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
        'lbOpresp
        '
        Me.lbOpresp.AutoSize = True
        Me.lbOpresp.BackColor = System.Drawing.Color.Transparent
        Me.lbOpresp.Location = New System.Drawing.Point(10, 52)
        Me.lbOpresp.Name = "lbOpresp"
        Me.lbOpresp.NTSDbField = ""
        Me.lbOpresp.Size = New System.Drawing.Size(95, 13)
        Me.lbOpresp.TabIndex = 141
        Me.lbOpresp.Text = "Resp. rep. tecnico"
        Me.lbOpresp.Tooltip = ""
        Me.lbOpresp.UseMnemonic = False
        '
        'lbDesopresp
        '
        Me.lbDesopresp.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopresp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopresp.Location = New System.Drawing.Point(209, 49)
        Me.lbDesopresp.Name = "lbDesopresp"
        Me.lbDesopresp.NTSDbField = ""
        Me.lbDesopresp.Size = New System.Drawing.Size(438, 20)
        Me.lbDesopresp.TabIndex = 143
        Me.lbDesopresp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDesopresp.Tooltip = ""
        Me.lbDesopresp.UseMnemonic = False
        '
        'edOpresp
        '
        Me.edOpresp.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpresp.EditValue = "0"
        Me.edOpresp.Location = New System.Drawing.Point(118, 49)
        Me.edOpresp.Name = "edOpresp"
        Me.edOpresp.NTSDbField = ""
        Me.edOpresp.NTSFormat = "0"
        Me.edOpresp.NTSForzaVisZoom = False
        Me.edOpresp.NTSOldValue = ""
        Me.edOpresp.Properties.Appearance.Options.UseTextOptions = True
        Me.edOpresp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOpresp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOpresp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOpresp.Properties.AutoHeight = False
        Me.edOpresp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOpresp.Properties.MaxLength = 65536
        Me.edOpresp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOpresp.Size = New System.Drawing.Size(85, 20)
        Me.edOpresp.TabIndex = 142
        Me.edOpresp.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edOpresp.TextInt = 0
        '
        'lbCodprob
        '
        Me.lbCodprob.AutoSize = True
        Me.lbCodprob.BackColor = System.Drawing.Color.Transparent
        Me.lbCodprob.Location = New System.Drawing.Point(10, 30)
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
        Me.edCodprob.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodprob.Properties.MaxLength = 65536
        Me.edCodprob.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodprob.Size = New System.Drawing.Size(56, 20)
        Me.edCodprob.TabIndex = 139
        Me.edCodprob.TextDec = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edCodprob.TextInt = 0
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
        Me.lbCodart.Location = New System.Drawing.Point(10, 9)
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
        Me.edCodart.EditValue = ""
        Me.edCodart.Location = New System.Drawing.Point(117, 5)
        Me.edCodart.Name = "edCodart"
        Me.edCodart.NTSDbField = ""
        Me.edCodart.NTSForzaVisZoom = False
        Me.edCodart.NTSOldValue = ""
        Me.edCodart.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodart.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodart.Properties.AutoHeight = False
        Me.edCodart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodart.Properties.MaxLength = 65536
        Me.edCodart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodart.Size = New System.Drawing.Size(168, 20)
        Me.edCodart.TabIndex = 135
        Me.edCodart.TextStr = ""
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
        Me.pnPulsanti.Location = New System.Drawing.Point(683, 0)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(173, 512)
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
        Me.cmdAzzera.Location = New System.Drawing.Point(13, 77)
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
        Me.fmOttimistico.Location = New System.Drawing.Point(13, 126)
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
        'FRMCSSATP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(856, 512)
        Me.Controls.Add(Me.pnPulsanti)
        Me.Controls.Add(Me.pnControlli)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSSATP"
        Me.Text = "FILTRI ATTIVITA' DA SVOLGERE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.pnControlli.PerformLayout()
        CType(Me.fmSchedulate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmSchedulate.ResumeLayout(False)
        Me.fmSchedulate.PerformLayout()
        CType(Me.cbConfermata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataprevFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDataprevIni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDataprev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSchedulateS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSchedulateN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmFlevas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmFlevas.ResumeLayout(False)
        Me.fmFlevas.PerformLayout()
        CType(Me.ckFlevasS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckFlevasC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmOpinc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmOpinc.ResumeLayout(False)
        Me.fmOpinc.PerformLayout()
        CType(Me.edOpinc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckOpinc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOggetto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodtaco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCommeca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodchia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodlead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsSatp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsSatp.ResumeLayout(False)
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
        CType(Me.edOpresp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
End Class
