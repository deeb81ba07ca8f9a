Partial Class FRMCSSNNC
    Inherits SytaVan.FRM__CHIL

    Private Sub InitializeComponent()
        Me.pnControlli = New SytaVan.NTSPanel
        Me.edEsclTchi4 = New SytaVan.NTSTextBoxNum
        Me.edEsclTchi3 = New SytaVan.NTSTextBoxNum
        Me.edEsclTchi2 = New SytaVan.NTSTextBoxNum
        Me.edEsclTchi1 = New SytaVan.NTSTextBoxNum
        Me.ckEsclTchi = New SytaVan.NTSCheckBox
        Me.edCodtchiFin = New SytaVan.NTSTextBoxNum
        Me.fmApcomm = New SytaVan.NTSGroupBox
        Me.edCommecaFin = New SytaVan.NTSTextBoxNum
        Me.edCommecaIni = New SytaVan.NTSTextBoxNum
        Me.ckApcommS = New SytaVan.NTSCheckBox
        Me.ckApcommN = New SytaVan.NTSCheckBox
        Me.lbCommecaFin = New SytaVan.NTSLabel
        Me.lbCommecaIni = New SytaVan.NTSLabel
        Me.fmDatchiu = New SytaVan.NTSGroupBox
        Me.edDatchiuFin = New SytaVan.NTSTextBoxData
        Me.edDatchiuIni = New SytaVan.NTSTextBoxData
        Me.lbDatchiuFin = New SytaVan.NTSLabel
        Me.lbDatchiuIni = New SytaVan.NTSLabel
        Me.ckDatchiu = New SytaVan.NTSCheckBox
        Me.lbCodtchiFin = New SytaVan.NTSLabel
        Me.lbCodtchiIni = New SytaVan.NTSLabel
        Me.edCodtchiIni = New SytaVan.NTSTextBoxNum
        Me.lbDatchiaFin = New SytaVan.NTSLabel
        Me.lbDatchiaIni = New SytaVan.NTSLabel
        Me.edDatchiaFin = New SytaVan.NTSTextBoxData
        Me.edDatchiaIni = New SytaVan.NTSTextBoxData
        Me.lbRespcl = New SytaVan.NTSLabel
        Me.lbDesrespcl = New SytaVan.NTSLabel
        Me.edRespcl = New SytaVan.NTSTextBoxNum
        Me.lbOpresp = New SytaVan.NTSLabel
        Me.lbDesopresp = New SytaVan.NTSLabel
        Me.edOpresp = New SytaVan.NTSTextBoxNum
        Me.lbOpinc = New SytaVan.NTSLabel
        Me.lbDesopinc = New SytaVan.NTSLabel
        Me.edOpinc = New SytaVan.NTSTextBoxNum
        Me.lbOggetto = New SytaVan.NTSLabel
        Me.edOggetto = New SytaVan.NTSMemoBox
        Me.lbDescodart = New SytaVan.NTSLabel
        Me.lbCodart = New SytaVan.NTSLabel
        Me.edCodart = New SytaVan.NTSTextBoxStr
        Me.lbCodlead = New SytaVan.NTSLabel
        Me.lbDescodlead = New SytaVan.NTSLabel
        Me.edCodlead = New SytaVan.NTSTextBoxNum
        Me.fmRestmat = New SytaVan.NTSGroupBox
        Me.ckRestmatS = New SytaVan.NTSCheckBox
        Me.ckRestmatN = New SytaVan.NTSCheckBox
        Me.fmArrmat = New SytaVan.NTSGroupBox
        Me.ckArrmatS = New SytaVan.NTSCheckBox
        Me.ckArrmatN = New SytaVan.NTSCheckBox
        Me.fmRma = New SytaVan.NTSGroupBox
        Me.ckRmaS = New SytaVan.NTSCheckBox
        Me.ckRmaN = New SytaVan.NTSCheckBox
        Me.fmAssegnato = New SytaVan.NTSGroupBox
        Me.ckAssegnatoS = New SytaVan.NTSCheckBox
        Me.ckAssegnatoN = New SytaVan.NTSCheckBox
        Me.fmPrior = New SytaVan.NTSGroupBox
        Me.ckPriorA = New SytaVan.NTSCheckBox
        Me.ckPriorN = New SytaVan.NTSCheckBox
        Me.ckPriorB = New SytaVan.NTSCheckBox
        Me.fmStatus = New SytaVan.NTSGroupBox
        Me.pnStatus2 = New SytaVan.NTSPanel
        Me.ckStatusS = New SytaVan.NTSCheckBox
        Me.ckStatusQ = New SytaVan.NTSCheckBox
        Me.ckStatusB = New SytaVan.NTSCheckBox
        Me.ckStatusR = New SytaVan.NTSCheckBox
        Me.ckStatusZ = New SytaVan.NTSCheckBox
        Me.ckStatusC = New SytaVan.NTSCheckBox
        Me.pnStatus1 = New SytaVan.NTSPanel
        Me.ckStatusD = New SytaVan.NTSCheckBox
        Me.ckStatusA = New SytaVan.NTSCheckBox
        Me.ckStatusE = New SytaVan.NTSCheckBox
        Me.ckStatusH = New SytaVan.NTSCheckBox
        Me.ckStatusI = New SytaVan.NTSCheckBox
        Me.ckStatusO = New SytaVan.NTSCheckBox
        Me.pnPulsanti = New SytaVan.NTSPanel
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdOk = New SytaVan.NTSButton
        Me.cmdAzzera = New SytaVan.NTSButton
        Me.fmOttimistico = New SytaVan.NTSGroupBox
        Me.ckOttimistico = New SytaVan.NTSCheckBox
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.edEsclTchi4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEsclTchi3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEsclTchi2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEsclTchi1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckEsclTchi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodtchiFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmApcomm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmApcomm.SuspendLayout()
        CType(Me.edCommecaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCommecaIni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckApcommS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckApcommN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDatchiu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmDatchiu.SuspendLayout()
        CType(Me.edDatchiuFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatchiuIni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckDatchiu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodtchiIni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatchiaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatchiaIni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edRespcl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpresp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOggetto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodlead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmRestmat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmRestmat.SuspendLayout()
        CType(Me.ckRestmatS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckRestmatN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmArrmat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmArrmat.SuspendLayout()
        CType(Me.ckArrmatS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckArrmatN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmRma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmRma.SuspendLayout()
        CType(Me.ckRmaS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckRmaN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmAssegnato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmAssegnato.SuspendLayout()
        CType(Me.ckAssegnatoS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckAssegnatoN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPrior, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmPrior.SuspendLayout()
        CType(Me.ckPriorA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPriorN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPriorB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmStatus.SuspendLayout()
        CType(Me.pnStatus2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnStatus2.SuspendLayout()
        CType(Me.ckStatusS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStatusQ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.ckStatusI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStatusO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnControlli.Controls.Add(Me.edEsclTchi4)
        Me.pnControlli.Controls.Add(Me.edEsclTchi3)
        Me.pnControlli.Controls.Add(Me.edEsclTchi2)
        Me.pnControlli.Controls.Add(Me.edEsclTchi1)
        Me.pnControlli.Controls.Add(Me.ckEsclTchi)
        Me.pnControlli.Controls.Add(Me.edCodtchiFin)
        Me.pnControlli.Controls.Add(Me.fmApcomm)
        Me.pnControlli.Controls.Add(Me.fmDatchiu)
        Me.pnControlli.Controls.Add(Me.lbCodtchiFin)
        Me.pnControlli.Controls.Add(Me.lbCodtchiIni)
        Me.pnControlli.Controls.Add(Me.edCodtchiIni)
        Me.pnControlli.Controls.Add(Me.lbDatchiaFin)
        Me.pnControlli.Controls.Add(Me.lbDatchiaIni)
        Me.pnControlli.Controls.Add(Me.edDatchiaFin)
        Me.pnControlli.Controls.Add(Me.edDatchiaIni)
        Me.pnControlli.Controls.Add(Me.lbRespcl)
        Me.pnControlli.Controls.Add(Me.lbDesrespcl)
        Me.pnControlli.Controls.Add(Me.edRespcl)
        Me.pnControlli.Controls.Add(Me.lbOpresp)
        Me.pnControlli.Controls.Add(Me.lbDesopresp)
        Me.pnControlli.Controls.Add(Me.edOpresp)
        Me.pnControlli.Controls.Add(Me.lbOpinc)
        Me.pnControlli.Controls.Add(Me.lbDesopinc)
        Me.pnControlli.Controls.Add(Me.edOpinc)
        Me.pnControlli.Controls.Add(Me.lbOggetto)
        Me.pnControlli.Controls.Add(Me.edOggetto)
        Me.pnControlli.Controls.Add(Me.lbDescodart)
        Me.pnControlli.Controls.Add(Me.lbCodart)
        Me.pnControlli.Controls.Add(Me.edCodart)
        Me.pnControlli.Controls.Add(Me.lbCodlead)
        Me.pnControlli.Controls.Add(Me.lbDescodlead)
        Me.pnControlli.Controls.Add(Me.edCodlead)
        Me.pnControlli.Controls.Add(Me.fmRestmat)
        Me.pnControlli.Controls.Add(Me.fmArrmat)
        Me.pnControlli.Controls.Add(Me.fmRma)
        Me.pnControlli.Controls.Add(Me.fmAssegnato)
        Me.pnControlli.Controls.Add(Me.fmPrior)
        Me.pnControlli.Controls.Add(Me.fmStatus)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(735, 543)
        Me.pnControlli.TabIndex = 95
        Me.pnControlli.Text = "NtsPanel1"
        '
        'edEsclTchi4
        '
        Me.edEsclTchi4.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEsclTchi4.EditValue = "0"
        Me.edEsclTchi4.Location = New System.Drawing.Point(471, 439)
        Me.edEsclTchi4.Name = "edEsclTchi4"
        Me.edEsclTchi4.NTSDbField = ""
        Me.edEsclTchi4.NTSFormat = "0"
        Me.edEsclTchi4.NTSForzaVisZoom = False
        Me.edEsclTchi4.NTSOldValue = ""
        Me.edEsclTchi4.Properties.Appearance.Options.UseTextOptions = True
        Me.edEsclTchi4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEsclTchi4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEsclTchi4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEsclTchi4.Properties.AutoHeight = False
        Me.edEsclTchi4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEsclTchi4.Properties.MaxLength = 65536
        Me.edEsclTchi4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEsclTchi4.Size = New System.Drawing.Size(85, 20)
        Me.edEsclTchi4.TabIndex = 580
        '
        'edEsclTchi3
        '
        Me.edEsclTchi3.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEsclTchi3.EditValue = "0"
        Me.edEsclTchi3.Location = New System.Drawing.Point(380, 439)
        Me.edEsclTchi3.Name = "edEsclTchi3"
        Me.edEsclTchi3.NTSDbField = ""
        Me.edEsclTchi3.NTSFormat = "0"
        Me.edEsclTchi3.NTSForzaVisZoom = False
        Me.edEsclTchi3.NTSOldValue = ""
        Me.edEsclTchi3.Properties.Appearance.Options.UseTextOptions = True
        Me.edEsclTchi3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEsclTchi3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEsclTchi3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEsclTchi3.Properties.AutoHeight = False
        Me.edEsclTchi3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEsclTchi3.Properties.MaxLength = 65536
        Me.edEsclTchi3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEsclTchi3.Size = New System.Drawing.Size(85, 20)
        Me.edEsclTchi3.TabIndex = 579
        '
        'edEsclTchi2
        '
        Me.edEsclTchi2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEsclTchi2.EditValue = "0"
        Me.edEsclTchi2.Location = New System.Drawing.Point(289, 439)
        Me.edEsclTchi2.Name = "edEsclTchi2"
        Me.edEsclTchi2.NTSDbField = ""
        Me.edEsclTchi2.NTSFormat = "0"
        Me.edEsclTchi2.NTSForzaVisZoom = False
        Me.edEsclTchi2.NTSOldValue = ""
        Me.edEsclTchi2.Properties.Appearance.Options.UseTextOptions = True
        Me.edEsclTchi2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEsclTchi2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEsclTchi2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEsclTchi2.Properties.AutoHeight = False
        Me.edEsclTchi2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEsclTchi2.Properties.MaxLength = 65536
        Me.edEsclTchi2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEsclTchi2.Size = New System.Drawing.Size(85, 20)
        Me.edEsclTchi2.TabIndex = 578
        '
        'edEsclTchi1
        '
        Me.edEsclTchi1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edEsclTchi1.EditValue = "0"
        Me.edEsclTchi1.Location = New System.Drawing.Point(198, 439)
        Me.edEsclTchi1.Name = "edEsclTchi1"
        Me.edEsclTchi1.NTSDbField = ""
        Me.edEsclTchi1.NTSFormat = "0"
        Me.edEsclTchi1.NTSForzaVisZoom = False
        Me.edEsclTchi1.NTSOldValue = ""
        Me.edEsclTchi1.Properties.Appearance.Options.UseTextOptions = True
        Me.edEsclTchi1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edEsclTchi1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edEsclTchi1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edEsclTchi1.Properties.AutoHeight = False
        Me.edEsclTchi1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEsclTchi1.Properties.MaxLength = 65536
        Me.edEsclTchi1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edEsclTchi1.Size = New System.Drawing.Size(85, 20)
        Me.edEsclTchi1.TabIndex = 577
        '
        'ckEsclTchi
        '
        Me.ckEsclTchi.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckEsclTchi.Location = New System.Drawing.Point(18, 440)
        Me.ckEsclTchi.Name = "ckEsclTchi"
        Me.ckEsclTchi.NTSCheckValue = "S"
        Me.ckEsclTchi.NTSUnCheckValue = "N"
        Me.ckEsclTchi.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckEsclTchi.Properties.Appearance.Options.UseBackColor = True
        Me.ckEsclTchi.Properties.AutoHeight = False
        Me.ckEsclTchi.Properties.Caption = "Escludi tipi chiamata"
        Me.ckEsclTchi.Size = New System.Drawing.Size(128, 19)
        Me.ckEsclTchi.TabIndex = 576
        '
        'edCodtchiFin
        '
        Me.edCodtchiFin.EditValue = "9999"
        Me.edCodtchiFin.Location = New System.Drawing.Point(485, 413)
        Me.edCodtchiFin.Name = "edCodtchiFin"
        Me.edCodtchiFin.NTSDbField = ""
        Me.edCodtchiFin.NTSFormat = "0"
        Me.edCodtchiFin.NTSForzaVisZoom = False
        Me.edCodtchiFin.NTSOldValue = "9999"
        Me.edCodtchiFin.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodtchiFin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodtchiFin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodtchiFin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodtchiFin.Properties.AutoHeight = False
        Me.edCodtchiFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodtchiFin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodtchiFin.Size = New System.Drawing.Size(84, 20)
        Me.edCodtchiFin.TabIndex = 575
        '
        'fmApcomm
        '
        Me.fmApcomm.AllowDrop = True
        Me.fmApcomm.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmApcomm.Appearance.Options.UseBackColor = True
        Me.fmApcomm.Controls.Add(Me.edCommecaFin)
        Me.fmApcomm.Controls.Add(Me.edCommecaIni)
        Me.fmApcomm.Controls.Add(Me.ckApcommS)
        Me.fmApcomm.Controls.Add(Me.ckApcommN)
        Me.fmApcomm.Controls.Add(Me.lbCommecaFin)
        Me.fmApcomm.Controls.Add(Me.lbCommecaIni)
        Me.fmApcomm.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmApcomm.Location = New System.Drawing.Point(334, 465)
        Me.fmApcomm.Name = "fmApcomm"
        Me.fmApcomm.Size = New System.Drawing.Size(394, 50)
        Me.fmApcomm.TabIndex = 574
        Me.fmApcomm.Text = " APERTURA COMMESSA"
        '
        'edCommecaFin
        '
        Me.edCommecaFin.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCommecaFin.EditValue = "999999999"
        Me.edCommecaFin.Location = New System.Drawing.Point(270, 22)
        Me.edCommecaFin.Name = "edCommecaFin"
        Me.edCommecaFin.NTSDbField = ""
        Me.edCommecaFin.NTSFormat = "0"
        Me.edCommecaFin.NTSForzaVisZoom = False
        Me.edCommecaFin.NTSOldValue = "999999999"
        Me.edCommecaFin.Properties.Appearance.Options.UseTextOptions = True
        Me.edCommecaFin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCommecaFin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCommecaFin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCommecaFin.Properties.AutoHeight = False
        Me.edCommecaFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCommecaFin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCommecaFin.Size = New System.Drawing.Size(85, 20)
        Me.edCommecaFin.TabIndex = 572
        '
        'edCommecaIni
        '
        Me.edCommecaIni.EditValue = "0"
        Me.edCommecaIni.Location = New System.Drawing.Point(151, 22)
        Me.edCommecaIni.Name = "edCommecaIni"
        Me.edCommecaIni.NTSDbField = ""
        Me.edCommecaIni.NTSFormat = "0"
        Me.edCommecaIni.NTSForzaVisZoom = False
        Me.edCommecaIni.NTSOldValue = ""
        Me.edCommecaIni.Properties.Appearance.Options.UseTextOptions = True
        Me.edCommecaIni.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCommecaIni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCommecaIni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCommecaIni.Properties.AutoHeight = False
        Me.edCommecaIni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCommecaIni.Properties.MaxLength = 65536
        Me.edCommecaIni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCommecaIni.Size = New System.Drawing.Size(84, 20)
        Me.edCommecaIni.TabIndex = 571
        '
        'ckApcommS
        '
        Me.ckApcommS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckApcommS.EditValue = True
        Me.ckApcommS.Location = New System.Drawing.Point(83, 23)
        Me.ckApcommS.Name = "ckApcommS"
        Me.ckApcommS.NTSCheckValue = "S"
        Me.ckApcommS.NTSUnCheckValue = "N"
        Me.ckApcommS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckApcommS.Properties.Appearance.Options.UseBackColor = True
        Me.ckApcommS.Properties.AutoHeight = False
        Me.ckApcommS.Properties.Caption = "Sì"
        Me.ckApcommS.Size = New System.Drawing.Size(37, 19)
        Me.ckApcommS.TabIndex = 569
        '
        'ckApcommN
        '
        Me.ckApcommN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckApcommN.EditValue = True
        Me.ckApcommN.Location = New System.Drawing.Point(17, 23)
        Me.ckApcommN.Name = "ckApcommN"
        Me.ckApcommN.NTSCheckValue = "S"
        Me.ckApcommN.NTSUnCheckValue = "N"
        Me.ckApcommN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckApcommN.Properties.Appearance.Options.UseBackColor = True
        Me.ckApcommN.Properties.AutoHeight = False
        Me.ckApcommN.Properties.Caption = "No"
        Me.ckApcommN.Size = New System.Drawing.Size(37, 19)
        Me.ckApcommN.TabIndex = 568
        '
        'lbCommecaFin
        '
        Me.lbCommecaFin.AutoSize = True
        Me.lbCommecaFin.BackColor = System.Drawing.Color.Transparent
        Me.lbCommecaFin.Location = New System.Drawing.Point(251, 25)
        Me.lbCommecaFin.Name = "lbCommecaFin"
        Me.lbCommecaFin.NTSDbField = ""
        Me.lbCommecaFin.Size = New System.Drawing.Size(13, 13)
        Me.lbCommecaFin.TabIndex = 127
        Me.lbCommecaFin.Text = "a"
        Me.lbCommecaFin.Tooltip = ""
        Me.lbCommecaFin.UseMnemonic = False
        '
        'lbCommecaIni
        '
        Me.lbCommecaIni.AutoSize = True
        Me.lbCommecaIni.BackColor = System.Drawing.Color.Transparent
        Me.lbCommecaIni.Location = New System.Drawing.Point(125, 25)
        Me.lbCommecaIni.Name = "lbCommecaIni"
        Me.lbCommecaIni.NTSDbField = ""
        Me.lbCommecaIni.Size = New System.Drawing.Size(20, 13)
        Me.lbCommecaIni.TabIndex = 126
        Me.lbCommecaIni.Text = "Da"
        Me.lbCommecaIni.Tooltip = ""
        Me.lbCommecaIni.UseMnemonic = False
        '
        'fmDatchiu
        '
        Me.fmDatchiu.AllowDrop = True
        Me.fmDatchiu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmDatchiu.Appearance.Options.UseBackColor = True
        Me.fmDatchiu.Controls.Add(Me.edDatchiuFin)
        Me.fmDatchiu.Controls.Add(Me.edDatchiuIni)
        Me.fmDatchiu.Controls.Add(Me.lbDatchiuFin)
        Me.fmDatchiu.Controls.Add(Me.lbDatchiuIni)
        Me.fmDatchiu.Controls.Add(Me.ckDatchiu)
        Me.fmDatchiu.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmDatchiu.Location = New System.Drawing.Point(12, 465)
        Me.fmDatchiu.Name = "fmDatchiu"
        Me.fmDatchiu.Size = New System.Drawing.Size(306, 50)
        Me.fmDatchiu.TabIndex = 573
        '
        'edDatchiuFin
        '
        Me.edDatchiuFin.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatchiuFin.Enabled = False
        Me.edDatchiuFin.Location = New System.Drawing.Point(186, 25)
        Me.edDatchiuFin.Name = "edDatchiuFin"
        Me.edDatchiuFin.NTSDbField = ""
        Me.edDatchiuFin.NTSForzaVisZoom = False
        Me.edDatchiuFin.NTSOldValue = ""
        Me.edDatchiuFin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatchiuFin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatchiuFin.Properties.AutoHeight = False
        Me.edDatchiuFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatchiuFin.Properties.MaxLength = 65536
        Me.edDatchiuFin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatchiuFin.Size = New System.Drawing.Size(85, 20)
        Me.edDatchiuFin.TabIndex = 567
        '
        'edDatchiuIni
        '
        Me.edDatchiuIni.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatchiuIni.Enabled = False
        Me.edDatchiuIni.Location = New System.Drawing.Point(49, 25)
        Me.edDatchiuIni.Name = "edDatchiuIni"
        Me.edDatchiuIni.NTSDbField = ""
        Me.edDatchiuIni.NTSForzaVisZoom = False
        Me.edDatchiuIni.NTSOldValue = ""
        Me.edDatchiuIni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatchiuIni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatchiuIni.Properties.AutoHeight = False
        Me.edDatchiuIni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatchiuIni.Properties.MaxLength = 65536
        Me.edDatchiuIni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatchiuIni.Size = New System.Drawing.Size(85, 20)
        Me.edDatchiuIni.TabIndex = 566
        '
        'lbDatchiuFin
        '
        Me.lbDatchiuFin.AutoSize = True
        Me.lbDatchiuFin.BackColor = System.Drawing.Color.Transparent
        Me.lbDatchiuFin.Enabled = False
        Me.lbDatchiuFin.Location = New System.Drawing.Point(154, 28)
        Me.lbDatchiuFin.Name = "lbDatchiuFin"
        Me.lbDatchiuFin.NTSDbField = ""
        Me.lbDatchiuFin.Size = New System.Drawing.Size(13, 13)
        Me.lbDatchiuFin.TabIndex = 127
        Me.lbDatchiuFin.Text = "a"
        Me.lbDatchiuFin.Tooltip = ""
        Me.lbDatchiuFin.UseMnemonic = False
        '
        'lbDatchiuIni
        '
        Me.lbDatchiuIni.AutoSize = True
        Me.lbDatchiuIni.BackColor = System.Drawing.Color.Transparent
        Me.lbDatchiuIni.Enabled = False
        Me.lbDatchiuIni.Location = New System.Drawing.Point(14, 28)
        Me.lbDatchiuIni.Name = "lbDatchiuIni"
        Me.lbDatchiuIni.NTSDbField = ""
        Me.lbDatchiuIni.Size = New System.Drawing.Size(20, 13)
        Me.lbDatchiuIni.TabIndex = 126
        Me.lbDatchiuIni.Text = "Da"
        Me.lbDatchiuIni.Tooltip = ""
        Me.lbDatchiuIni.UseMnemonic = False
        '
        'ckDatchiu
        '
        Me.ckDatchiu.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckDatchiu.Location = New System.Drawing.Point(6, 0)
        Me.ckDatchiu.Name = "ckDatchiu"
        Me.ckDatchiu.NTSCheckValue = "S"
        Me.ckDatchiu.NTSUnCheckValue = "N"
        Me.ckDatchiu.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckDatchiu.Properties.Appearance.Options.UseBackColor = True
        Me.ckDatchiu.Properties.AutoHeight = False
        Me.ckDatchiu.Properties.Caption = "Data chiusura chiamata"
        Me.ckDatchiu.Size = New System.Drawing.Size(146, 19)
        Me.ckDatchiu.TabIndex = 85
        '
        'lbCodtchiFin
        '
        Me.lbCodtchiFin.AutoSize = True
        Me.lbCodtchiFin.BackColor = System.Drawing.Color.Transparent
        Me.lbCodtchiFin.Location = New System.Drawing.Point(331, 416)
        Me.lbCodtchiFin.Name = "lbCodtchiFin"
        Me.lbCodtchiFin.NTSDbField = ""
        Me.lbCodtchiFin.Size = New System.Drawing.Size(82, 13)
        Me.lbCodtchiFin.TabIndex = 572
        Me.lbCodtchiFin.Text = "al tipo chiamata"
        Me.lbCodtchiFin.Tooltip = ""
        Me.lbCodtchiFin.UseMnemonic = False
        '
        'lbCodtchiIni
        '
        Me.lbCodtchiIni.AutoSize = True
        Me.lbCodtchiIni.BackColor = System.Drawing.Color.Transparent
        Me.lbCodtchiIni.Location = New System.Drawing.Point(15, 416)
        Me.lbCodtchiIni.Name = "lbCodtchiIni"
        Me.lbCodtchiIni.NTSDbField = ""
        Me.lbCodtchiIni.Size = New System.Drawing.Size(89, 13)
        Me.lbCodtchiIni.TabIndex = 569
        Me.lbCodtchiIni.Text = "Dal tipo chiamata"
        Me.lbCodtchiIni.Tooltip = ""
        Me.lbCodtchiIni.UseMnemonic = False
        '
        'edCodtchiIni
        '
        Me.edCodtchiIni.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodtchiIni.EditValue = "0"
        Me.edCodtchiIni.Location = New System.Drawing.Point(198, 413)
        Me.edCodtchiIni.Name = "edCodtchiIni"
        Me.edCodtchiIni.NTSDbField = ""
        Me.edCodtchiIni.NTSFormat = "0"
        Me.edCodtchiIni.NTSForzaVisZoom = False
        Me.edCodtchiIni.NTSOldValue = ""
        Me.edCodtchiIni.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodtchiIni.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodtchiIni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodtchiIni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodtchiIni.Properties.AutoHeight = False
        Me.edCodtchiIni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodtchiIni.Properties.MaxLength = 65536
        Me.edCodtchiIni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodtchiIni.Size = New System.Drawing.Size(85, 20)
        Me.edCodtchiIni.TabIndex = 570
        '
        'lbDatchiaFin
        '
        Me.lbDatchiaFin.AutoSize = True
        Me.lbDatchiaFin.BackColor = System.Drawing.Color.Transparent
        Me.lbDatchiaFin.Location = New System.Drawing.Point(331, 393)
        Me.lbDatchiaFin.Name = "lbDatchiaFin"
        Me.lbDatchiaFin.NTSDbField = ""
        Me.lbDatchiaFin.Size = New System.Drawing.Size(139, 13)
        Me.lbDatchiaFin.TabIndex = 568
        Me.lbDatchiaFin.Text = "alla data apertura chiamata"
        Me.lbDatchiaFin.Tooltip = ""
        Me.lbDatchiaFin.UseMnemonic = False
        '
        'lbDatchiaIni
        '
        Me.lbDatchiaIni.AutoSize = True
        Me.lbDatchiaIni.BackColor = System.Drawing.Color.Transparent
        Me.lbDatchiaIni.Location = New System.Drawing.Point(15, 393)
        Me.lbDatchiaIni.Name = "lbDatchiaIni"
        Me.lbDatchiaIni.NTSDbField = ""
        Me.lbDatchiaIni.Size = New System.Drawing.Size(146, 13)
        Me.lbDatchiaIni.TabIndex = 567
        Me.lbDatchiaIni.Text = "Dalla data apertura chiamata"
        Me.lbDatchiaIni.Tooltip = ""
        Me.lbDatchiaIni.UseMnemonic = False
        '
        'edDatchiaFin
        '
        Me.edDatchiaFin.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatchiaFin.EditValue = "31/12/2099"
        Me.edDatchiaFin.Location = New System.Drawing.Point(485, 390)
        Me.edDatchiaFin.Name = "edDatchiaFin"
        Me.edDatchiaFin.NTSDbField = ""
        Me.edDatchiaFin.NTSForzaVisZoom = False
        Me.edDatchiaFin.NTSOldValue = ""
        Me.edDatchiaFin.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatchiaFin.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatchiaFin.Properties.AutoHeight = False
        Me.edDatchiaFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatchiaFin.Properties.MaxLength = 65536
        Me.edDatchiaFin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatchiaFin.Size = New System.Drawing.Size(84, 20)
        Me.edDatchiaFin.TabIndex = 566
        '
        'edDatchiaIni
        '
        Me.edDatchiaIni.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatchiaIni.EditValue = "01/01/1900"
        Me.edDatchiaIni.Location = New System.Drawing.Point(198, 390)
        Me.edDatchiaIni.Name = "edDatchiaIni"
        Me.edDatchiaIni.NTSDbField = ""
        Me.edDatchiaIni.NTSForzaVisZoom = False
        Me.edDatchiaIni.NTSOldValue = ""
        Me.edDatchiaIni.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatchiaIni.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatchiaIni.Properties.AutoHeight = False
        Me.edDatchiaIni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatchiaIni.Properties.MaxLength = 65536
        Me.edDatchiaIni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatchiaIni.Size = New System.Drawing.Size(85, 20)
        Me.edDatchiaIni.TabIndex = 565
        '
        'lbRespcl
        '
        Me.lbRespcl.AutoSize = True
        Me.lbRespcl.BackColor = System.Drawing.Color.Transparent
        Me.lbRespcl.Location = New System.Drawing.Point(15, 370)
        Me.lbRespcl.Name = "lbRespcl"
        Me.lbRespcl.NTSDbField = ""
        Me.lbRespcl.Size = New System.Drawing.Size(171, 13)
        Me.lbRespcl.TabIndex = 562
        Me.lbRespcl.Text = "Operatore responsabile del cliente"
        Me.lbRespcl.Tooltip = ""
        Me.lbRespcl.UseMnemonic = False
        '
        'lbDesrespcl
        '
        Me.lbDesrespcl.BackColor = System.Drawing.Color.Transparent
        Me.lbDesrespcl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesrespcl.Location = New System.Drawing.Point(289, 367)
        Me.lbDesrespcl.Name = "lbDesrespcl"
        Me.lbDesrespcl.NTSDbField = ""
        Me.lbDesrespcl.Size = New System.Drawing.Size(439, 20)
        Me.lbDesrespcl.TabIndex = 564
        Me.lbDesrespcl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDesrespcl.Tooltip = ""
        Me.lbDesrespcl.UseMnemonic = False
        '
        'edRespcl
        '
        Me.edRespcl.Cursor = System.Windows.Forms.Cursors.Default
        Me.edRespcl.EditValue = "0"
        Me.edRespcl.Location = New System.Drawing.Point(198, 367)
        Me.edRespcl.Name = "edRespcl"
        Me.edRespcl.NTSDbField = ""
        Me.edRespcl.NTSFormat = "0"
        Me.edRespcl.NTSForzaVisZoom = False
        Me.edRespcl.NTSOldValue = ""
        Me.edRespcl.Properties.Appearance.Options.UseTextOptions = True
        Me.edRespcl.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edRespcl.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edRespcl.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edRespcl.Properties.AutoHeight = False
        Me.edRespcl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edRespcl.Properties.MaxLength = 65536
        Me.edRespcl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edRespcl.Size = New System.Drawing.Size(85, 20)
        Me.edRespcl.TabIndex = 563
        '
        'lbOpresp
        '
        Me.lbOpresp.AutoSize = True
        Me.lbOpresp.BackColor = System.Drawing.Color.Transparent
        Me.lbOpresp.Location = New System.Drawing.Point(15, 347)
        Me.lbOpresp.Name = "lbOpresp"
        Me.lbOpresp.NTSDbField = ""
        Me.lbOpresp.Size = New System.Drawing.Size(120, 13)
        Me.lbOpresp.TabIndex = 559
        Me.lbOpresp.Text = "Operatore responsabile"
        Me.lbOpresp.Tooltip = ""
        Me.lbOpresp.UseMnemonic = False
        '
        'lbDesopresp
        '
        Me.lbDesopresp.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopresp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopresp.Location = New System.Drawing.Point(289, 344)
        Me.lbDesopresp.Name = "lbDesopresp"
        Me.lbDesopresp.NTSDbField = ""
        Me.lbDesopresp.Size = New System.Drawing.Size(439, 20)
        Me.lbDesopresp.TabIndex = 561
        Me.lbDesopresp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDesopresp.Tooltip = ""
        Me.lbDesopresp.UseMnemonic = False
        '
        'edOpresp
        '
        Me.edOpresp.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpresp.EditValue = "0"
        Me.edOpresp.Location = New System.Drawing.Point(198, 344)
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
        Me.edOpresp.TabIndex = 560
        '
        'lbOpinc
        '
        Me.lbOpinc.AutoSize = True
        Me.lbOpinc.BackColor = System.Drawing.Color.Transparent
        Me.lbOpinc.Location = New System.Drawing.Point(15, 324)
        Me.lbOpinc.Name = "lbOpinc"
        Me.lbOpinc.NTSDbField = ""
        Me.lbOpinc.Size = New System.Drawing.Size(106, 13)
        Me.lbOpinc.TabIndex = 556
        Me.lbOpinc.Text = "Operatore incaricato"
        Me.lbOpinc.Tooltip = ""
        Me.lbOpinc.UseMnemonic = False
        '
        'lbDesopinc
        '
        Me.lbDesopinc.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc.Location = New System.Drawing.Point(289, 321)
        Me.lbDesopinc.Name = "lbDesopinc"
        Me.lbDesopinc.NTSDbField = ""
        Me.lbDesopinc.Size = New System.Drawing.Size(439, 20)
        Me.lbDesopinc.TabIndex = 558
        Me.lbDesopinc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDesopinc.Tooltip = ""
        Me.lbDesopinc.UseMnemonic = False
        '
        'edOpinc
        '
        Me.edOpinc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc.EditValue = "0"
        Me.edOpinc.Location = New System.Drawing.Point(198, 321)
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
        Me.edOpinc.TabIndex = 557
        '
        'lbOggetto
        '
        Me.lbOggetto.AutoSize = True
        Me.lbOggetto.BackColor = System.Drawing.Color.Transparent
        Me.lbOggetto.Location = New System.Drawing.Point(15, 272)
        Me.lbOggetto.Name = "lbOggetto"
        Me.lbOggetto.NTSDbField = ""
        Me.lbOggetto.Size = New System.Drawing.Size(47, 13)
        Me.lbOggetto.TabIndex = 555
        Me.lbOggetto.Text = "Oggetto"
        Me.lbOggetto.Tooltip = ""
        Me.lbOggetto.UseMnemonic = False
        '
        'edOggetto
        '
        Me.edOggetto.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOggetto.EditValue = ""
        Me.edOggetto.Location = New System.Drawing.Point(198, 269)
        Me.edOggetto.Name = "edOggetto"
        Me.edOggetto.NTSDbField = ""
        Me.edOggetto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOggetto.Size = New System.Drawing.Size(530, 49)
        Me.edOggetto.TabIndex = 554
        '
        'lbDescodart
        '
        Me.lbDescodart.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodart.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodart.Location = New System.Drawing.Point(373, 246)
        Me.lbDescodart.Name = "lbDescodart"
        Me.lbDescodart.NTSDbField = ""
        Me.lbDescodart.Size = New System.Drawing.Size(355, 20)
        Me.lbDescodart.TabIndex = 126
        Me.lbDescodart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodart.Tooltip = ""
        Me.lbDescodart.UseMnemonic = False
        '
        'lbCodart
        '
        Me.lbCodart.AutoSize = True
        Me.lbCodart.BackColor = System.Drawing.Color.Transparent
        Me.lbCodart.Location = New System.Drawing.Point(15, 249)
        Me.lbCodart.Name = "lbCodart"
        Me.lbCodart.NTSDbField = ""
        Me.lbCodart.Size = New System.Drawing.Size(43, 13)
        Me.lbCodart.TabIndex = 125
        Me.lbCodart.Text = "Articolo"
        Me.lbCodart.Tooltip = ""
        Me.lbCodart.UseMnemonic = False
        '
        'edCodart
        '
        Me.edCodart.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodart.Location = New System.Drawing.Point(198, 246)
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
        Me.edCodart.Size = New System.Drawing.Size(169, 20)
        Me.edCodart.TabIndex = 124
        '
        'lbCodlead
        '
        Me.lbCodlead.AutoSize = True
        Me.lbCodlead.BackColor = System.Drawing.Color.Transparent
        Me.lbCodlead.Location = New System.Drawing.Point(15, 226)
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
        Me.lbDescodlead.Location = New System.Drawing.Point(289, 223)
        Me.lbDescodlead.Name = "lbDescodlead"
        Me.lbDescodlead.NTSDbField = ""
        Me.lbDescodlead.Size = New System.Drawing.Size(439, 20)
        Me.lbDescodlead.TabIndex = 123
        Me.lbDescodlead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodlead.Tooltip = ""
        Me.lbDescodlead.UseMnemonic = False
        '
        'edCodlead
        '
        Me.edCodlead.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodlead.EditValue = "0"
        Me.edCodlead.Location = New System.Drawing.Point(198, 223)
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
        '
        'fmRestmat
        '
        Me.fmRestmat.AllowDrop = True
        Me.fmRestmat.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmRestmat.Appearance.Options.UseBackColor = True
        Me.fmRestmat.Controls.Add(Me.ckRestmatS)
        Me.fmRestmat.Controls.Add(Me.ckRestmatN)
        Me.fmRestmat.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmRestmat.Location = New System.Drawing.Point(533, 166)
        Me.fmRestmat.Name = "fmRestmat"
        Me.fmRestmat.Size = New System.Drawing.Size(195, 51)
        Me.fmRestmat.TabIndex = 93
        Me.fmRestmat.Text = " RESTITUITO MATERIALE IN C/LAV"
        '
        'ckRestmatS
        '
        Me.ckRestmatS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckRestmatS.EditValue = True
        Me.ckRestmatS.Location = New System.Drawing.Point(66, 23)
        Me.ckRestmatS.Name = "ckRestmatS"
        Me.ckRestmatS.NTSCheckValue = "S"
        Me.ckRestmatS.NTSUnCheckValue = "N"
        Me.ckRestmatS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckRestmatS.Properties.Appearance.Options.UseBackColor = True
        Me.ckRestmatS.Properties.AutoHeight = False
        Me.ckRestmatS.Properties.Caption = "Sì"
        Me.ckRestmatS.Size = New System.Drawing.Size(46, 19)
        Me.ckRestmatS.TabIndex = 85
        '
        'ckRestmatN
        '
        Me.ckRestmatN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckRestmatN.EditValue = True
        Me.ckRestmatN.Location = New System.Drawing.Point(17, 23)
        Me.ckRestmatN.Name = "ckRestmatN"
        Me.ckRestmatN.NTSCheckValue = "S"
        Me.ckRestmatN.NTSUnCheckValue = "N"
        Me.ckRestmatN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckRestmatN.Properties.Appearance.Options.UseBackColor = True
        Me.ckRestmatN.Properties.AutoHeight = False
        Me.ckRestmatN.Properties.Caption = "No"
        Me.ckRestmatN.Size = New System.Drawing.Size(46, 19)
        Me.ckRestmatN.TabIndex = 84
        '
        'fmArrmat
        '
        Me.fmArrmat.AllowDrop = True
        Me.fmArrmat.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmArrmat.Appearance.Options.UseBackColor = True
        Me.fmArrmat.Controls.Add(Me.ckArrmatS)
        Me.fmArrmat.Controls.Add(Me.ckArrmatN)
        Me.fmArrmat.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmArrmat.Location = New System.Drawing.Point(334, 166)
        Me.fmArrmat.Name = "fmArrmat"
        Me.fmArrmat.Size = New System.Drawing.Size(181, 51)
        Me.fmArrmat.TabIndex = 92
        Me.fmArrmat.Text = " ARRIVATO MATERIALE IN C/LAV"
        '
        'ckArrmatS
        '
        Me.ckArrmatS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckArrmatS.EditValue = True
        Me.ckArrmatS.Location = New System.Drawing.Point(66, 23)
        Me.ckArrmatS.Name = "ckArrmatS"
        Me.ckArrmatS.NTSCheckValue = "S"
        Me.ckArrmatS.NTSUnCheckValue = "N"
        Me.ckArrmatS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckArrmatS.Properties.Appearance.Options.UseBackColor = True
        Me.ckArrmatS.Properties.AutoHeight = False
        Me.ckArrmatS.Properties.Caption = "Sì"
        Me.ckArrmatS.Size = New System.Drawing.Size(46, 19)
        Me.ckArrmatS.TabIndex = 85
        '
        'ckArrmatN
        '
        Me.ckArrmatN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckArrmatN.EditValue = True
        Me.ckArrmatN.Location = New System.Drawing.Point(17, 23)
        Me.ckArrmatN.Name = "ckArrmatN"
        Me.ckArrmatN.NTSCheckValue = "S"
        Me.ckArrmatN.NTSUnCheckValue = "N"
        Me.ckArrmatN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckArrmatN.Properties.Appearance.Options.UseBackColor = True
        Me.ckArrmatN.Properties.AutoHeight = False
        Me.ckArrmatN.Properties.Caption = "No"
        Me.ckArrmatN.Size = New System.Drawing.Size(46, 19)
        Me.ckArrmatN.TabIndex = 84
        '
        'fmRma
        '
        Me.fmRma.AllowDrop = True
        Me.fmRma.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmRma.Appearance.Options.UseBackColor = True
        Me.fmRma.Controls.Add(Me.ckRmaS)
        Me.fmRma.Controls.Add(Me.ckRmaN)
        Me.fmRma.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmRma.Location = New System.Drawing.Point(152, 166)
        Me.fmRma.Name = "fmRma"
        Me.fmRma.Size = New System.Drawing.Size(166, 51)
        Me.fmRma.TabIndex = 91
        Me.fmRma.Text = " RESO MERCE AUTORIZZATO"
        '
        'ckRmaS
        '
        Me.ckRmaS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckRmaS.EditValue = True
        Me.ckRmaS.Location = New System.Drawing.Point(69, 23)
        Me.ckRmaS.Name = "ckRmaS"
        Me.ckRmaS.NTSCheckValue = "S"
        Me.ckRmaS.NTSUnCheckValue = "N"
        Me.ckRmaS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckRmaS.Properties.Appearance.Options.UseBackColor = True
        Me.ckRmaS.Properties.AutoHeight = False
        Me.ckRmaS.Properties.Caption = "Sì"
        Me.ckRmaS.Size = New System.Drawing.Size(46, 19)
        Me.ckRmaS.TabIndex = 85
        '
        'ckRmaN
        '
        Me.ckRmaN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckRmaN.EditValue = True
        Me.ckRmaN.Location = New System.Drawing.Point(17, 23)
        Me.ckRmaN.Name = "ckRmaN"
        Me.ckRmaN.NTSCheckValue = "S"
        Me.ckRmaN.NTSUnCheckValue = "N"
        Me.ckRmaN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckRmaN.Properties.Appearance.Options.UseBackColor = True
        Me.ckRmaN.Properties.AutoHeight = False
        Me.ckRmaN.Properties.Caption = "No"
        Me.ckRmaN.Size = New System.Drawing.Size(46, 19)
        Me.ckRmaN.TabIndex = 84
        '
        'fmAssegnato
        '
        Me.fmAssegnato.AllowDrop = True
        Me.fmAssegnato.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmAssegnato.Appearance.Options.UseBackColor = True
        Me.fmAssegnato.Controls.Add(Me.ckAssegnatoS)
        Me.fmAssegnato.Controls.Add(Me.ckAssegnatoN)
        Me.fmAssegnato.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmAssegnato.Location = New System.Drawing.Point(12, 166)
        Me.fmAssegnato.Name = "fmAssegnato"
        Me.fmAssegnato.Size = New System.Drawing.Size(123, 51)
        Me.fmAssegnato.TabIndex = 90
        Me.fmAssegnato.Text = " ASSEGNATO"
        '
        'ckAssegnatoS
        '
        Me.ckAssegnatoS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckAssegnatoS.EditValue = True
        Me.ckAssegnatoS.Location = New System.Drawing.Point(65, 23)
        Me.ckAssegnatoS.Name = "ckAssegnatoS"
        Me.ckAssegnatoS.NTSCheckValue = "S"
        Me.ckAssegnatoS.NTSUnCheckValue = "N"
        Me.ckAssegnatoS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckAssegnatoS.Properties.Appearance.Options.UseBackColor = True
        Me.ckAssegnatoS.Properties.AutoHeight = False
        Me.ckAssegnatoS.Properties.Caption = "Sì"
        Me.ckAssegnatoS.Size = New System.Drawing.Size(44, 19)
        Me.ckAssegnatoS.TabIndex = 85
        '
        'ckAssegnatoN
        '
        Me.ckAssegnatoN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckAssegnatoN.EditValue = True
        Me.ckAssegnatoN.Location = New System.Drawing.Point(17, 23)
        Me.ckAssegnatoN.Name = "ckAssegnatoN"
        Me.ckAssegnatoN.NTSCheckValue = "S"
        Me.ckAssegnatoN.NTSUnCheckValue = "N"
        Me.ckAssegnatoN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckAssegnatoN.Properties.Appearance.Options.UseBackColor = True
        Me.ckAssegnatoN.Properties.AutoHeight = False
        Me.ckAssegnatoN.Properties.Caption = "No"
        Me.ckAssegnatoN.Size = New System.Drawing.Size(44, 19)
        Me.ckAssegnatoN.TabIndex = 84
        '
        'fmPrior
        '
        Me.fmPrior.AllowDrop = True
        Me.fmPrior.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmPrior.Appearance.Options.UseBackColor = True
        Me.fmPrior.Controls.Add(Me.ckPriorA)
        Me.fmPrior.Controls.Add(Me.ckPriorN)
        Me.fmPrior.Controls.Add(Me.ckPriorB)
        Me.fmPrior.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmPrior.Location = New System.Drawing.Point(533, 12)
        Me.fmPrior.Name = "fmPrior"
        Me.fmPrior.Size = New System.Drawing.Size(195, 89)
        Me.fmPrior.TabIndex = 89
        Me.fmPrior.Text = " PRIORITA'"
        '
        'ckPriorA
        '
        Me.ckPriorA.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckPriorA.EditValue = True
        Me.ckPriorA.Location = New System.Drawing.Point(17, 63)
        Me.ckPriorA.Name = "ckPriorA"
        Me.ckPriorA.NTSCheckValue = "S"
        Me.ckPriorA.NTSUnCheckValue = "N"
        Me.ckPriorA.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckPriorA.Properties.Appearance.Options.UseBackColor = True
        Me.ckPriorA.Properties.AutoHeight = False
        Me.ckPriorA.Properties.Caption = "Alta"
        Me.ckPriorA.Size = New System.Drawing.Size(72, 19)
        Me.ckPriorA.TabIndex = 86
        '
        'ckPriorN
        '
        Me.ckPriorN.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckPriorN.EditValue = True
        Me.ckPriorN.Location = New System.Drawing.Point(17, 43)
        Me.ckPriorN.Name = "ckPriorN"
        Me.ckPriorN.NTSCheckValue = "S"
        Me.ckPriorN.NTSUnCheckValue = "N"
        Me.ckPriorN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckPriorN.Properties.Appearance.Options.UseBackColor = True
        Me.ckPriorN.Properties.AutoHeight = False
        Me.ckPriorN.Properties.Caption = "Normale"
        Me.ckPriorN.Size = New System.Drawing.Size(60, 19)
        Me.ckPriorN.TabIndex = 85
        '
        'ckPriorB
        '
        Me.ckPriorB.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckPriorB.EditValue = True
        Me.ckPriorB.Location = New System.Drawing.Point(17, 23)
        Me.ckPriorB.Name = "ckPriorB"
        Me.ckPriorB.NTSCheckValue = "S"
        Me.ckPriorB.NTSUnCheckValue = "N"
        Me.ckPriorB.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckPriorB.Properties.Appearance.Options.UseBackColor = True
        Me.ckPriorB.Properties.AutoHeight = False
        Me.ckPriorB.Properties.Caption = "Bassa"
        Me.ckPriorB.Size = New System.Drawing.Size(60, 19)
        Me.ckPriorB.TabIndex = 84
        '
        'fmStatus
        '
        Me.fmStatus.AllowDrop = True
        Me.fmStatus.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmStatus.Appearance.Options.UseBackColor = True
        Me.fmStatus.Controls.Add(Me.pnStatus2)
        Me.fmStatus.Controls.Add(Me.pnStatus1)
        Me.fmStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmStatus.Location = New System.Drawing.Point(12, 12)
        Me.fmStatus.Name = "fmStatus"
        Me.fmStatus.Size = New System.Drawing.Size(503, 148)
        Me.fmStatus.TabIndex = 88
        Me.fmStatus.Text = " STATUS"
        '
        'pnStatus2
        '
        Me.pnStatus2.AllowDrop = True
        Me.pnStatus2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnStatus2.Appearance.Options.UseBackColor = True
        Me.pnStatus2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnStatus2.Controls.Add(Me.ckStatusS)
        Me.pnStatus2.Controls.Add(Me.ckStatusQ)
        Me.pnStatus2.Controls.Add(Me.ckStatusB)
        Me.pnStatus2.Controls.Add(Me.ckStatusR)
        Me.pnStatus2.Controls.Add(Me.ckStatusZ)
        Me.pnStatus2.Controls.Add(Me.ckStatusC)
        Me.pnStatus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnStatus2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnStatus2.Location = New System.Drawing.Point(331, 20)
        Me.pnStatus2.Name = "pnStatus2"
        Me.pnStatus2.NTSActiveTrasparency = True
        Me.pnStatus2.Size = New System.Drawing.Size(170, 126)
        Me.pnStatus2.TabIndex = 577
        Me.pnStatus2.Text = "NtsPanel1"
        '
        'ckStatusS
        '
        Me.ckStatusS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusS.EditValue = True
        Me.ckStatusS.Location = New System.Drawing.Point(6, 3)
        Me.ckStatusS.Name = "ckStatusS"
        Me.ckStatusS.NTSCheckValue = "S"
        Me.ckStatusS.NTSUnCheckValue = "N"
        Me.ckStatusS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusS.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusS.Properties.AutoHeight = False
        Me.ckStatusS.Properties.Caption = "Sospeso/da riprendere"
        Me.ckStatusS.Size = New System.Drawing.Size(136, 19)
        Me.ckStatusS.TabIndex = 90
        '
        'ckStatusQ
        '
        Me.ckStatusQ.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusQ.EditValue = True
        Me.ckStatusQ.Location = New System.Drawing.Point(6, 23)
        Me.ckStatusQ.Name = "ckStatusQ"
        Me.ckStatusQ.NTSCheckValue = "S"
        Me.ckStatusQ.NTSUnCheckValue = "N"
        Me.ckStatusQ.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusQ.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusQ.Properties.AutoHeight = False
        Me.ckStatusQ.Properties.Caption = "Ordinare ricambi"
        Me.ckStatusQ.Size = New System.Drawing.Size(108, 19)
        Me.ckStatusQ.TabIndex = 91
        '
        'ckStatusB
        '
        Me.ckStatusB.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusB.EditValue = True
        Me.ckStatusB.Location = New System.Drawing.Point(6, 103)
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
        Me.ckStatusR.Location = New System.Drawing.Point(6, 43)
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
        Me.ckStatusZ.Location = New System.Drawing.Point(6, 83)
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
        Me.ckStatusC.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusC.EditValue = True
        Me.ckStatusC.Location = New System.Drawing.Point(6, 63)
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
        Me.pnStatus1.Controls.Add(Me.ckStatusI)
        Me.pnStatus1.Controls.Add(Me.ckStatusO)
        Me.pnStatus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnStatus1.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnStatus1.Location = New System.Drawing.Point(2, 20)
        Me.pnStatus1.Name = "pnStatus1"
        Me.pnStatus1.NTSActiveTrasparency = True
        Me.pnStatus1.Size = New System.Drawing.Size(329, 126)
        Me.pnStatus1.TabIndex = 576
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
        'ckStatusI
        '
        Me.ckStatusI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusI.EditValue = True
        Me.ckStatusI.Location = New System.Drawing.Point(15, 83)
        Me.ckStatusI.Name = "ckStatusI"
        Me.ckStatusI.NTSCheckValue = "S"
        Me.ckStatusI.NTSUnCheckValue = "N"
        Me.ckStatusI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusI.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusI.Properties.AutoHeight = False
        Me.ckStatusI.Properties.Caption = "In attesa di spedizione/riconsegna apparecchio"
        Me.ckStatusI.Size = New System.Drawing.Size(254, 19)
        Me.ckStatusI.TabIndex = 88
        '
        'ckStatusO
        '
        Me.ckStatusO.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusO.EditValue = True
        Me.ckStatusO.Location = New System.Drawing.Point(15, 103)
        Me.ckStatusO.Name = "ckStatusO"
        Me.ckStatusO.NTSCheckValue = "S"
        Me.ckStatusO.NTSUnCheckValue = "N"
        Me.ckStatusO.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusO.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusO.Properties.AutoHeight = False
        Me.ckStatusO.Properties.Caption = "Sospeso in attesa di risposta"
        Me.ckStatusO.Size = New System.Drawing.Size(165, 19)
        Me.ckStatusO.TabIndex = 89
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
        Me.pnPulsanti.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPulsanti.Location = New System.Drawing.Point(735, 0)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(167, 543)
        Me.pnPulsanti.TabIndex = 96
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(9, 43)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(146, 25)
        Me.cmdAnnulla.TabIndex = 563
        Me.cmdAnnulla.Text = "Annulla"
        '
        'cmdOk
        '
        Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(9, 12)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.NTSContextMenu = Nothing
        Me.cmdOk.Size = New System.Drawing.Size(146, 25)
        Me.cmdOk.TabIndex = 560
        Me.cmdOk.Text = "Ok"
        '
        'cmdAzzera
        '
        Me.cmdAzzera.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAzzera.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdAzzera.Appearance.Options.UseFont = True
        Me.cmdAzzera.ImageText = ""
        Me.cmdAzzera.Location = New System.Drawing.Point(9, 89)
        Me.cmdAzzera.Name = "cmdAzzera"
        Me.cmdAzzera.NTSContextMenu = Nothing
        Me.cmdAzzera.Size = New System.Drawing.Size(146, 25)
        Me.cmdAzzera.TabIndex = 559
        Me.cmdAzzera.Text = "Azzera filtri"
        '
        'fmOttimistico
        '
        Me.fmOttimistico.AllowDrop = True
        Me.fmOttimistico.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fmOttimistico.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmOttimistico.Appearance.Options.UseBackColor = True
        Me.fmOttimistico.Controls.Add(Me.ckOttimistico)
        Me.fmOttimistico.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmOttimistico.Location = New System.Drawing.Point(9, 126)
        Me.fmOttimistico.Name = "fmOttimistico"
        Me.fmOttimistico.ShowCaption = False
        Me.fmOttimistico.Size = New System.Drawing.Size(146, 34)
        Me.fmOttimistico.TabIndex = 88
        '
        'ckOttimistico
        '
        Me.ckOttimistico.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        'FRMCSSNNC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(902, 543)
        Me.Controls.Add(Me.pnPulsanti)
        Me.Controls.Add(Me.pnControlli)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSSNNC"
        Me.Text = "FILTRI CHIAMATE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.pnControlli.PerformLayout()
        CType(Me.edEsclTchi4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEsclTchi3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEsclTchi2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEsclTchi1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckEsclTchi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodtchiFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmApcomm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmApcomm.ResumeLayout(False)
        Me.fmApcomm.PerformLayout()
        CType(Me.edCommecaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCommecaIni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckApcommS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckApcommN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmDatchiu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmDatchiu.ResumeLayout(False)
        Me.fmDatchiu.PerformLayout()
        CType(Me.edDatchiuFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatchiuIni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckDatchiu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodtchiIni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatchiaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatchiaIni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edRespcl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpresp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOggetto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodlead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmRestmat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmRestmat.ResumeLayout(False)
        Me.fmRestmat.PerformLayout()
        CType(Me.ckRestmatS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckRestmatN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmArrmat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmArrmat.ResumeLayout(False)
        Me.fmArrmat.PerformLayout()
        CType(Me.ckArrmatS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckArrmatN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmRma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmRma.ResumeLayout(False)
        Me.fmRma.PerformLayout()
        CType(Me.ckRmaS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckRmaN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmAssegnato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmAssegnato.ResumeLayout(False)
        Me.fmAssegnato.PerformLayout()
        CType(Me.ckAssegnatoS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAssegnatoN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmPrior, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmPrior.ResumeLayout(False)
        Me.fmPrior.PerformLayout()
        CType(Me.ckPriorA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPriorN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPriorB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmStatus.ResumeLayout(False)
        CType(Me.pnStatus2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnStatus2.ResumeLayout(False)
        Me.pnStatus2.PerformLayout()
        CType(Me.ckStatusS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStatusQ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.ckStatusI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStatusO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.fmOttimistico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmOttimistico.ResumeLayout(False)
        Me.fmOttimistico.PerformLayout()
        CType(Me.ckOttimistico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
