Partial Class FRMCSSLEA
    Inherits SytaVan.FRM__CHIL

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Public components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.fmStatus = New SytaVan.NTSGroupBox
        Me.ckStatusP = New SytaVan.NTSCheckBox
        Me.ckStatusI = New SytaVan.NTSCheckBox
        Me.ckStatusA = New SytaVan.NTSCheckBox
        Me.pnControlli = New SytaVan.NTSPanel
        Me.edCap = New SytaVan.NTSTextBoxStr
        Me.NtsLabel19 = New SytaVan.NTSLabel
        Me.cbPrivacy = New SytaVan.NTSComboBox
        Me.ckPrivacy = New SytaVan.NTSCheckBox
        Me.lbOpinc = New SytaVan.NTSLabel
        Me.lbDesopinc = New SytaVan.NTSLabel
        Me.edOpinc = New SytaVan.NTSTextBoxNum
        Me.lbCodpartn = New SytaVan.NTSLabel
        Me.lbDescodpartn = New SytaVan.NTSLabel
        Me.edCodpartn = New SytaVan.NTSTextBoxNum
        Me.lbCateg = New SytaVan.NTSLabel
        Me.lbDescateg = New SytaVan.NTSLabel
        Me.edCateg = New SytaVan.NTSTextBoxNum
        Me.lbZona = New SytaVan.NTSLabel
        Me.lbDeszona = New SytaVan.NTSLabel
        Me.edZona = New SytaVan.NTSTextBoxNum
        Me.lbProv = New SytaVan.NTSLabel
        Me.edProv = New SytaVan.NTSTextBoxStr
        Me.lbCitta = New SytaVan.NTSLabel
        Me.edCitta = New SytaVan.NTSTextBoxStr
        Me.lbAgente2 = New SytaVan.NTSLabel
        Me.lbDesagente2 = New SytaVan.NTSLabel
        Me.edAgente2 = New SytaVan.NTSTextBoxNum
        Me.lbAgente = New SytaVan.NTSLabel
        Me.lbDesagente = New SytaVan.NTSLabel
        Me.edAgente = New SytaVan.NTSTextBoxNum
        Me.lbCodcana = New SytaVan.NTSLabel
        Me.lbDescodcana = New SytaVan.NTSLabel
        Me.edCodcana = New SytaVan.NTSTextBoxNum
        Me.lbCodperv = New SytaVan.NTSLabel
        Me.lbDescodperv = New SytaVan.NTSLabel
        Me.edCodperv = New SytaVan.NTSTextBoxNum
        Me.lbSiglaric = New SytaVan.NTSLabel
        Me.edSiglaric = New SytaVan.NTSTextBoxStr
        Me.lbDescr1 = New SytaVan.NTSLabel
        Me.edDescr1 = New SytaVan.NTSTextBoxStr
        Me.fmTipoLead = New SytaVan.NTSGroupBox
        Me.opTipoLeadE = New SytaVan.NTSRadioButton
        Me.opTipoLeadD = New SytaVan.NTSRadioButton
        Me.opTipoLeadL = New SytaVan.NTSRadioButton
        Me.fmNonint = New SytaVan.NTSGroupBox
        Me.opNonintE = New SytaVan.NTSRadioButton
        Me.opNonintS = New SytaVan.NTSRadioButton
        Me.opNonintN = New SytaVan.NTSRadioButton
        Me.fmContattato = New SytaVan.NTSGroupBox
        Me.opContattatiE = New SytaVan.NTSRadioButton
        Me.opContattatiN = New SytaVan.NTSRadioButton
        Me.opContattatiS = New SytaVan.NTSRadioButton
        Me.pnPulsanti = New SytaVan.NTSPanel
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdSelLeads = New SytaVan.NTSButton
        Me.cmdOk = New SytaVan.NTSButton
        Me.cmdAzzera = New SytaVan.NTSButton
        Me.fmOttimistico = New SytaVan.NTSGroupBox
        Me.ckOttimistico = New SytaVan.NTSCheckBox
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmStatus.SuspendLayout()
        CType(Me.ckStatusP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStatusI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckStatusA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.edCap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPrivacy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckPrivacy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edOpinc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodpartn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCateg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edZona.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edProv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCitta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAgente2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAgente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodcana.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodperv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSiglaric.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDescr1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmTipoLead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmTipoLead.SuspendLayout()
        CType(Me.opTipoLeadE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opTipoLeadD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opTipoLeadL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmNonint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmNonint.SuspendLayout()
        CType(Me.opNonintE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opNonintS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opNonintN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmContattato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmContattato.SuspendLayout()
        CType(Me.opContattatiE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opContattatiN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opContattatiS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'fmStatus
        '
        Me.fmStatus.AllowDrop = True
        Me.fmStatus.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmStatus.Appearance.Options.UseBackColor = True
        Me.fmStatus.Controls.Add(Me.ckStatusP)
        Me.fmStatus.Controls.Add(Me.ckStatusI)
        Me.fmStatus.Controls.Add(Me.ckStatusA)
        Me.fmStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmStatus.Location = New System.Drawing.Point(12, 12)
        Me.fmStatus.Name = "fmStatus"
        Me.fmStatus.Size = New System.Drawing.Size(146, 89)
        Me.fmStatus.TabIndex = 87
        Me.fmStatus.Text = " STATUS"
        '
        'ckStatusP
        '
        Me.ckStatusP.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusP.EditValue = True
        Me.ckStatusP.Location = New System.Drawing.Point(17, 63)
        Me.ckStatusP.Name = "ckStatusP"
        Me.ckStatusP.NTSCheckValue = "S"
        Me.ckStatusP.NTSUnCheckValue = "N"
        Me.ckStatusP.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusP.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusP.Properties.AutoHeight = False
        Me.ckStatusP.Properties.Caption = "Potenziale"
        Me.ckStatusP.Size = New System.Drawing.Size(72, 19)
        Me.ckStatusP.TabIndex = 86
        '
        'ckStatusI
        '
        Me.ckStatusI.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusI.EditValue = True
        Me.ckStatusI.Location = New System.Drawing.Point(17, 43)
        Me.ckStatusI.Name = "ckStatusI"
        Me.ckStatusI.NTSCheckValue = "S"
        Me.ckStatusI.NTSUnCheckValue = "N"
        Me.ckStatusI.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusI.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusI.Properties.AutoHeight = False
        Me.ckStatusI.Properties.Caption = "Inattivo"
        Me.ckStatusI.Size = New System.Drawing.Size(60, 19)
        Me.ckStatusI.TabIndex = 85
        '
        'ckStatusA
        '
        Me.ckStatusA.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckStatusA.EditValue = True
        Me.ckStatusA.Location = New System.Drawing.Point(17, 23)
        Me.ckStatusA.Name = "ckStatusA"
        Me.ckStatusA.NTSCheckValue = "S"
        Me.ckStatusA.NTSUnCheckValue = "N"
        Me.ckStatusA.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckStatusA.Properties.Appearance.Options.UseBackColor = True
        Me.ckStatusA.Properties.AutoHeight = False
        Me.ckStatusA.Properties.Caption = "Attivo"
        Me.ckStatusA.Size = New System.Drawing.Size(60, 19)
        Me.ckStatusA.TabIndex = 84
        '
        'pnControlli
        '
        Me.pnControlli.AllowDrop = True
        Me.pnControlli.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnControlli.Appearance.Options.UseBackColor = True
        Me.pnControlli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnControlli.Controls.Add(Me.edCap)
        Me.pnControlli.Controls.Add(Me.NtsLabel19)
        Me.pnControlli.Controls.Add(Me.cbPrivacy)
        Me.pnControlli.Controls.Add(Me.ckPrivacy)
        Me.pnControlli.Controls.Add(Me.lbOpinc)
        Me.pnControlli.Controls.Add(Me.lbDesopinc)
        Me.pnControlli.Controls.Add(Me.edOpinc)
        Me.pnControlli.Controls.Add(Me.lbCodpartn)
        Me.pnControlli.Controls.Add(Me.lbDescodpartn)
        Me.pnControlli.Controls.Add(Me.edCodpartn)
        Me.pnControlli.Controls.Add(Me.lbCateg)
        Me.pnControlli.Controls.Add(Me.lbDescateg)
        Me.pnControlli.Controls.Add(Me.edCateg)
        Me.pnControlli.Controls.Add(Me.lbZona)
        Me.pnControlli.Controls.Add(Me.lbDeszona)
        Me.pnControlli.Controls.Add(Me.edZona)
        Me.pnControlli.Controls.Add(Me.lbProv)
        Me.pnControlli.Controls.Add(Me.edProv)
        Me.pnControlli.Controls.Add(Me.lbCitta)
        Me.pnControlli.Controls.Add(Me.edCitta)
        Me.pnControlli.Controls.Add(Me.lbAgente2)
        Me.pnControlli.Controls.Add(Me.lbDesagente2)
        Me.pnControlli.Controls.Add(Me.edAgente2)
        Me.pnControlli.Controls.Add(Me.lbAgente)
        Me.pnControlli.Controls.Add(Me.lbDesagente)
        Me.pnControlli.Controls.Add(Me.edAgente)
        Me.pnControlli.Controls.Add(Me.lbCodcana)
        Me.pnControlli.Controls.Add(Me.lbDescodcana)
        Me.pnControlli.Controls.Add(Me.edCodcana)
        Me.pnControlli.Controls.Add(Me.lbCodperv)
        Me.pnControlli.Controls.Add(Me.lbDescodperv)
        Me.pnControlli.Controls.Add(Me.edCodperv)
        Me.pnControlli.Controls.Add(Me.lbSiglaric)
        Me.pnControlli.Controls.Add(Me.edSiglaric)
        Me.pnControlli.Controls.Add(Me.lbDescr1)
        Me.pnControlli.Controls.Add(Me.edDescr1)
        Me.pnControlli.Controls.Add(Me.fmTipoLead)
        Me.pnControlli.Controls.Add(Me.fmNonint)
        Me.pnControlli.Controls.Add(Me.fmContattato)
        Me.pnControlli.Controls.Add(Me.fmStatus)
        Me.pnControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.NTSActiveTrasparency = True
        Me.pnControlli.Size = New System.Drawing.Size(655, 380)
        Me.pnControlli.TabIndex = 94
        Me.pnControlli.Text = "NtsPanel1"
        '
        'edCap
        '
        Me.edCap.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCap.Location = New System.Drawing.Point(475, 217)
        Me.edCap.Name = "edCap"
        Me.edCap.NTSDbField = ""
        Me.edCap.NTSForzaVisZoom = False
        Me.edCap.NTSOldValue = ""
        Me.edCap.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edCap.Properties.Appearance.Options.UseBackColor = True
        Me.edCap.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCap.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCap.Properties.AutoHeight = False
        Me.edCap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCap.Properties.MaxLength = 65536
        Me.edCap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCap.Size = New System.Drawing.Size(59, 20)
        Me.edCap.TabIndex = 127
        '
        'NtsLabel19
        '
        Me.NtsLabel19.AutoSize = True
        Me.NtsLabel19.BackColor = System.Drawing.Color.Transparent
        Me.NtsLabel19.Location = New System.Drawing.Point(438, 220)
        Me.NtsLabel19.Name = "NtsLabel19"
        Me.NtsLabel19.NTSDbField = ""
        Me.NtsLabel19.Size = New System.Drawing.Size(26, 13)
        Me.NtsLabel19.TabIndex = 126
        Me.NtsLabel19.Text = "Cap"
        Me.NtsLabel19.Tooltip = ""
        Me.NtsLabel19.UseMnemonic = False
        '
        'cbPrivacy
        '
        Me.cbPrivacy.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbPrivacy.DataSource = Nothing
        Me.cbPrivacy.DisplayMember = ""
        Me.cbPrivacy.Enabled = False
        Me.cbPrivacy.Location = New System.Drawing.Point(192, 349)
        Me.cbPrivacy.Name = "cbPrivacy"
        Me.cbPrivacy.NTSDbField = ""
        Me.cbPrivacy.Properties.AutoHeight = False
        Me.cbPrivacy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPrivacy.Properties.DropDownRows = 30
        Me.cbPrivacy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPrivacy.SelectedValue = ""
        Me.cbPrivacy.Size = New System.Drawing.Size(154, 20)
        Me.cbPrivacy.TabIndex = 125
        Me.cbPrivacy.ValueMember = ""
        '
        'ckPrivacy
        '
        Me.ckPrivacy.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckPrivacy.Location = New System.Drawing.Point(12, 350)
        Me.ckPrivacy.Name = "ckPrivacy"
        Me.ckPrivacy.NTSCheckValue = "S"
        Me.ckPrivacy.NTSUnCheckValue = "N"
        Me.ckPrivacy.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckPrivacy.Properties.Appearance.Options.UseBackColor = True
        Me.ckPrivacy.Properties.AutoHeight = False
        Me.ckPrivacy.Properties.Caption = "Autorizzazione privacy"
        Me.ckPrivacy.Size = New System.Drawing.Size(141, 19)
        Me.ckPrivacy.TabIndex = 124
        '
        'lbOpinc
        '
        Me.lbOpinc.AutoSize = True
        Me.lbOpinc.BackColor = System.Drawing.Color.Transparent
        Me.lbOpinc.Location = New System.Drawing.Point(9, 330)
        Me.lbOpinc.Name = "lbOpinc"
        Me.lbOpinc.NTSDbField = ""
        Me.lbOpinc.Size = New System.Drawing.Size(106, 13)
        Me.lbOpinc.TabIndex = 121
        Me.lbOpinc.Text = "Operatore incaricato"
        Me.lbOpinc.Tooltip = ""
        Me.lbOpinc.UseMnemonic = False
        '
        'lbDesopinc
        '
        Me.lbDesopinc.BackColor = System.Drawing.Color.Transparent
        Me.lbDesopinc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopinc.Location = New System.Drawing.Point(283, 327)
        Me.lbDesopinc.Name = "lbDesopinc"
        Me.lbDesopinc.NTSDbField = ""
        Me.lbDesopinc.Size = New System.Drawing.Size(362, 20)
        Me.lbDesopinc.TabIndex = 123
        Me.lbDesopinc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDesopinc.Tooltip = ""
        Me.lbDesopinc.UseMnemonic = False
        '
        'edOpinc
        '
        Me.edOpinc.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOpinc.EditValue = "0"
        Me.edOpinc.Location = New System.Drawing.Point(192, 327)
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
        Me.edOpinc.TabIndex = 122
        '
        'lbCodpartn
        '
        Me.lbCodpartn.AutoSize = True
        Me.lbCodpartn.BackColor = System.Drawing.Color.Transparent
        Me.lbCodpartn.Location = New System.Drawing.Point(9, 286)
        Me.lbCodpartn.Name = "lbCodpartn"
        Me.lbCodpartn.NTSDbField = ""
        Me.lbCodpartn.Size = New System.Drawing.Size(94, 13)
        Me.lbCodpartn.TabIndex = 118
        Me.lbCodpartn.Text = "Partner (0 = tutti)"
        Me.lbCodpartn.Tooltip = ""
        Me.lbCodpartn.UseMnemonic = False
        '
        'lbDescodpartn
        '
        Me.lbDescodpartn.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodpartn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodpartn.Location = New System.Drawing.Point(283, 283)
        Me.lbDescodpartn.Name = "lbDescodpartn"
        Me.lbDescodpartn.NTSDbField = ""
        Me.lbDescodpartn.Size = New System.Drawing.Size(362, 20)
        Me.lbDescodpartn.TabIndex = 120
        Me.lbDescodpartn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodpartn.Tooltip = ""
        Me.lbDescodpartn.UseMnemonic = False
        '
        'edCodpartn
        '
        Me.edCodpartn.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodpartn.EditValue = "0"
        Me.edCodpartn.Location = New System.Drawing.Point(192, 283)
        Me.edCodpartn.Name = "edCodpartn"
        Me.edCodpartn.NTSDbField = ""
        Me.edCodpartn.NTSFormat = "0"
        Me.edCodpartn.NTSForzaVisZoom = False
        Me.edCodpartn.NTSOldValue = ""
        Me.edCodpartn.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodpartn.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodpartn.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodpartn.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodpartn.Properties.AutoHeight = False
        Me.edCodpartn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodpartn.Properties.MaxLength = 65536
        Me.edCodpartn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodpartn.Size = New System.Drawing.Size(85, 20)
        Me.edCodpartn.TabIndex = 119
        '
        'lbCateg
        '
        Me.lbCateg.AutoSize = True
        Me.lbCateg.BackColor = System.Drawing.Color.Transparent
        Me.lbCateg.Location = New System.Drawing.Point(9, 264)
        Me.lbCateg.Name = "lbCateg"
        Me.lbCateg.NTSDbField = ""
        Me.lbCateg.Size = New System.Drawing.Size(109, 13)
        Me.lbCateg.TabIndex = 115
        Me.lbCateg.Text = "Categoria (0 = tutte)"
        Me.lbCateg.Tooltip = ""
        Me.lbCateg.UseMnemonic = False
        '
        'lbDescateg
        '
        Me.lbDescateg.BackColor = System.Drawing.Color.Transparent
        Me.lbDescateg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescateg.Location = New System.Drawing.Point(247, 261)
        Me.lbDescateg.Name = "lbDescateg"
        Me.lbDescateg.NTSDbField = ""
        Me.lbDescateg.Size = New System.Drawing.Size(398, 20)
        Me.lbDescateg.TabIndex = 117
        Me.lbDescateg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescateg.Tooltip = ""
        Me.lbDescateg.UseMnemonic = False
        '
        'edCateg
        '
        Me.edCateg.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCateg.EditValue = "0"
        Me.edCateg.Location = New System.Drawing.Point(192, 261)
        Me.edCateg.Name = "edCateg"
        Me.edCateg.NTSDbField = ""
        Me.edCateg.NTSFormat = "0"
        Me.edCateg.NTSForzaVisZoom = False
        Me.edCateg.NTSOldValue = ""
        Me.edCateg.Properties.Appearance.Options.UseTextOptions = True
        Me.edCateg.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCateg.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCateg.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCateg.Properties.AutoHeight = False
        Me.edCateg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCateg.Properties.MaxLength = 65536
        Me.edCateg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCateg.Size = New System.Drawing.Size(49, 20)
        Me.edCateg.TabIndex = 116
        '
        'lbZona
        '
        Me.lbZona.AutoSize = True
        Me.lbZona.BackColor = System.Drawing.Color.Transparent
        Me.lbZona.Location = New System.Drawing.Point(9, 243)
        Me.lbZona.Name = "lbZona"
        Me.lbZona.NTSDbField = ""
        Me.lbZona.Size = New System.Drawing.Size(86, 13)
        Me.lbZona.TabIndex = 112
        Me.lbZona.Text = "Zona (0 = tutte)"
        Me.lbZona.Tooltip = ""
        Me.lbZona.UseMnemonic = False
        '
        'lbDeszona
        '
        Me.lbDeszona.BackColor = System.Drawing.Color.Transparent
        Me.lbDeszona.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDeszona.Location = New System.Drawing.Point(247, 239)
        Me.lbDeszona.Name = "lbDeszona"
        Me.lbDeszona.NTSDbField = ""
        Me.lbDeszona.Size = New System.Drawing.Size(398, 20)
        Me.lbDeszona.TabIndex = 114
        Me.lbDeszona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDeszona.Tooltip = ""
        Me.lbDeszona.UseMnemonic = False
        '
        'edZona
        '
        Me.edZona.Cursor = System.Windows.Forms.Cursors.Default
        Me.edZona.EditValue = "0"
        Me.edZona.Location = New System.Drawing.Point(192, 239)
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
        Me.edZona.Size = New System.Drawing.Size(49, 20)
        Me.edZona.TabIndex = 113
        '
        'lbProv
        '
        Me.lbProv.AutoSize = True
        Me.lbProv.BackColor = System.Drawing.Color.Transparent
        Me.lbProv.Location = New System.Drawing.Point(540, 220)
        Me.lbProv.Name = "lbProv"
        Me.lbProv.NTSDbField = ""
        Me.lbProv.Size = New System.Drawing.Size(50, 13)
        Me.lbProv.TabIndex = 111
        Me.lbProv.Text = "Provincia"
        Me.lbProv.Tooltip = ""
        Me.lbProv.UseMnemonic = False
        '
        'edProv
        '
        Me.edProv.Cursor = System.Windows.Forms.Cursors.Default
        Me.edProv.Location = New System.Drawing.Point(596, 217)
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
        Me.edProv.Size = New System.Drawing.Size(49, 20)
        Me.edProv.TabIndex = 110
        '
        'lbCitta
        '
        Me.lbCitta.AutoSize = True
        Me.lbCitta.BackColor = System.Drawing.Color.Transparent
        Me.lbCitta.Location = New System.Drawing.Point(9, 220)
        Me.lbCitta.Name = "lbCitta"
        Me.lbCitta.NTSDbField = ""
        Me.lbCitta.Size = New System.Drawing.Size(30, 13)
        Me.lbCitta.TabIndex = 109
        Me.lbCitta.Text = "Città"
        Me.lbCitta.Tooltip = ""
        Me.lbCitta.UseMnemonic = False
        '
        'edCitta
        '
        Me.edCitta.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCitta.Location = New System.Drawing.Point(192, 217)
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
        Me.edCitta.Size = New System.Drawing.Size(240, 20)
        Me.edCitta.TabIndex = 108
        '
        'lbAgente2
        '
        Me.lbAgente2.AutoSize = True
        Me.lbAgente2.BackColor = System.Drawing.Color.Transparent
        Me.lbAgente2.Location = New System.Drawing.Point(9, 198)
        Me.lbAgente2.Name = "lbAgente2"
        Me.lbAgente2.NTSDbField = ""
        Me.lbAgente2.Size = New System.Drawing.Size(102, 13)
        Me.lbAgente2.TabIndex = 105
        Me.lbAgente2.Text = "Agente 2 (0 = tutti)"
        Me.lbAgente2.Tooltip = ""
        Me.lbAgente2.UseMnemonic = False
        '
        'lbDesagente2
        '
        Me.lbDesagente2.BackColor = System.Drawing.Color.Transparent
        Me.lbDesagente2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesagente2.Location = New System.Drawing.Point(247, 194)
        Me.lbDesagente2.Name = "lbDesagente2"
        Me.lbDesagente2.NTSDbField = ""
        Me.lbDesagente2.Size = New System.Drawing.Size(398, 20)
        Me.lbDesagente2.TabIndex = 107
        Me.lbDesagente2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDesagente2.Tooltip = ""
        Me.lbDesagente2.UseMnemonic = False
        '
        'edAgente2
        '
        Me.edAgente2.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAgente2.EditValue = "0"
        Me.edAgente2.Location = New System.Drawing.Point(191, 195)
        Me.edAgente2.Name = "edAgente2"
        Me.edAgente2.NTSDbField = ""
        Me.edAgente2.NTSFormat = "0"
        Me.edAgente2.NTSForzaVisZoom = False
        Me.edAgente2.NTSOldValue = ""
        Me.edAgente2.Properties.Appearance.Options.UseTextOptions = True
        Me.edAgente2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAgente2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAgente2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAgente2.Properties.AutoHeight = False
        Me.edAgente2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edAgente2.Properties.MaxLength = 65536
        Me.edAgente2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAgente2.Size = New System.Drawing.Size(49, 20)
        Me.edAgente2.TabIndex = 106
        '
        'lbAgente
        '
        Me.lbAgente.AutoSize = True
        Me.lbAgente.BackColor = System.Drawing.Color.Transparent
        Me.lbAgente.Location = New System.Drawing.Point(9, 176)
        Me.lbAgente.Name = "lbAgente"
        Me.lbAgente.NTSDbField = ""
        Me.lbAgente.Size = New System.Drawing.Size(93, 13)
        Me.lbAgente.TabIndex = 102
        Me.lbAgente.Text = "Agente (0 = tutti)"
        Me.lbAgente.Tooltip = ""
        Me.lbAgente.UseMnemonic = False
        '
        'lbDesagente
        '
        Me.lbDesagente.BackColor = System.Drawing.Color.Transparent
        Me.lbDesagente.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesagente.Location = New System.Drawing.Point(247, 173)
        Me.lbDesagente.Name = "lbDesagente"
        Me.lbDesagente.NTSDbField = ""
        Me.lbDesagente.Size = New System.Drawing.Size(398, 20)
        Me.lbDesagente.TabIndex = 104
        Me.lbDesagente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDesagente.Tooltip = ""
        Me.lbDesagente.UseMnemonic = False
        '
        'edAgente
        '
        Me.edAgente.Cursor = System.Windows.Forms.Cursors.Default
        Me.edAgente.EditValue = "0"
        Me.edAgente.Location = New System.Drawing.Point(191, 173)
        Me.edAgente.Name = "edAgente"
        Me.edAgente.NTSDbField = ""
        Me.edAgente.NTSFormat = "0"
        Me.edAgente.NTSForzaVisZoom = False
        Me.edAgente.NTSOldValue = ""
        Me.edAgente.Properties.Appearance.Options.UseTextOptions = True
        Me.edAgente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edAgente.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edAgente.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edAgente.Properties.AutoHeight = False
        Me.edAgente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edAgente.Properties.MaxLength = 65536
        Me.edAgente.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edAgente.Size = New System.Drawing.Size(49, 20)
        Me.edAgente.TabIndex = 103
        '
        'lbCodcana
        '
        Me.lbCodcana.AutoSize = True
        Me.lbCodcana.BackColor = System.Drawing.Color.Transparent
        Me.lbCodcana.Location = New System.Drawing.Point(9, 154)
        Me.lbCodcana.Name = "lbCodcana"
        Me.lbCodcana.NTSDbField = ""
        Me.lbCodcana.Size = New System.Drawing.Size(91, 13)
        Me.lbCodcana.TabIndex = 99
        Me.lbCodcana.Text = "Canale (0 = tutti)"
        Me.lbCodcana.Tooltip = ""
        Me.lbCodcana.UseMnemonic = False
        '
        'lbDescodcana
        '
        Me.lbDescodcana.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodcana.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodcana.Location = New System.Drawing.Point(247, 151)
        Me.lbDescodcana.Name = "lbDescodcana"
        Me.lbDescodcana.NTSDbField = ""
        Me.lbDescodcana.Size = New System.Drawing.Size(398, 20)
        Me.lbDescodcana.TabIndex = 101
        Me.lbDescodcana.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodcana.Tooltip = ""
        Me.lbDescodcana.UseMnemonic = False
        '
        'edCodcana
        '
        Me.edCodcana.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodcana.EditValue = "0"
        Me.edCodcana.Location = New System.Drawing.Point(191, 151)
        Me.edCodcana.Name = "edCodcana"
        Me.edCodcana.NTSDbField = ""
        Me.edCodcana.NTSFormat = "0"
        Me.edCodcana.NTSForzaVisZoom = False
        Me.edCodcana.NTSOldValue = ""
        Me.edCodcana.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodcana.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodcana.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodcana.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodcana.Properties.AutoHeight = False
        Me.edCodcana.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodcana.Properties.MaxLength = 65536
        Me.edCodcana.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodcana.Size = New System.Drawing.Size(49, 20)
        Me.edCodcana.TabIndex = 100
        '
        'lbCodperv
        '
        Me.lbCodperv.AutoSize = True
        Me.lbCodperv.BackColor = System.Drawing.Color.Transparent
        Me.lbCodperv.Location = New System.Drawing.Point(9, 308)
        Me.lbCodperv.Name = "lbCodperv"
        Me.lbCodperv.NTSDbField = ""
        Me.lbCodperv.Size = New System.Drawing.Size(173, 13)
        Me.lbCodperv.TabIndex = 96
        Me.lbCodperv.Text = "Modalità di acquisizione (0 = tutte)"
        Me.lbCodperv.Tooltip = ""
        Me.lbCodperv.UseMnemonic = False
        '
        'lbDescodperv
        '
        Me.lbDescodperv.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodperv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodperv.Location = New System.Drawing.Point(247, 305)
        Me.lbDescodperv.Name = "lbDescodperv"
        Me.lbDescodperv.NTSDbField = ""
        Me.lbDescodperv.Size = New System.Drawing.Size(398, 20)
        Me.lbDescodperv.TabIndex = 98
        Me.lbDescodperv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodperv.Tooltip = ""
        Me.lbDescodperv.UseMnemonic = False
        '
        'edCodperv
        '
        Me.edCodperv.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodperv.EditValue = "0"
        Me.edCodperv.Location = New System.Drawing.Point(192, 305)
        Me.edCodperv.Name = "edCodperv"
        Me.edCodperv.NTSDbField = ""
        Me.edCodperv.NTSFormat = "0"
        Me.edCodperv.NTSForzaVisZoom = False
        Me.edCodperv.NTSOldValue = ""
        Me.edCodperv.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodperv.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodperv.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodperv.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodperv.Properties.AutoHeight = False
        Me.edCodperv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodperv.Properties.MaxLength = 65536
        Me.edCodperv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodperv.Size = New System.Drawing.Size(49, 20)
        Me.edCodperv.TabIndex = 97
        '
        'lbSiglaric
        '
        Me.lbSiglaric.AutoSize = True
        Me.lbSiglaric.BackColor = System.Drawing.Color.Transparent
        Me.lbSiglaric.Location = New System.Drawing.Point(9, 132)
        Me.lbSiglaric.Name = "lbSiglaric"
        Me.lbSiglaric.NTSDbField = ""
        Me.lbSiglaric.Size = New System.Drawing.Size(75, 13)
        Me.lbSiglaric.TabIndex = 95
        Me.lbSiglaric.Text = "Sigla di ricerca"
        Me.lbSiglaric.Tooltip = ""
        Me.lbSiglaric.UseMnemonic = False
        '
        'edSiglaric
        '
        Me.edSiglaric.Cursor = System.Windows.Forms.Cursors.Default
        Me.edSiglaric.Location = New System.Drawing.Point(191, 129)
        Me.edSiglaric.Name = "edSiglaric"
        Me.edSiglaric.NTSDbField = ""
        Me.edSiglaric.NTSForzaVisZoom = False
        Me.edSiglaric.NTSOldValue = ""
        Me.edSiglaric.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edSiglaric.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edSiglaric.Properties.AutoHeight = False
        Me.edSiglaric.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edSiglaric.Properties.MaxLength = 65536
        Me.edSiglaric.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edSiglaric.Size = New System.Drawing.Size(454, 20)
        Me.edSiglaric.TabIndex = 94
        '
        'lbDescr1
        '
        Me.lbDescr1.AutoSize = True
        Me.lbDescr1.BackColor = System.Drawing.Color.Transparent
        Me.lbDescr1.Location = New System.Drawing.Point(9, 110)
        Me.lbDescr1.Name = "lbDescr1"
        Me.lbDescr1.NTSDbField = ""
        Me.lbDescr1.Size = New System.Drawing.Size(81, 13)
        Me.lbDescr1.TabIndex = 93
        Me.lbDescr1.Text = "Ragione sociale"
        Me.lbDescr1.Tooltip = ""
        Me.lbDescr1.UseMnemonic = False
        '
        'edDescr1
        '
        Me.edDescr1.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDescr1.Location = New System.Drawing.Point(191, 107)
        Me.edDescr1.Name = "edDescr1"
        Me.edDescr1.NTSDbField = ""
        Me.edDescr1.NTSForzaVisZoom = False
        Me.edDescr1.NTSOldValue = ""
        Me.edDescr1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDescr1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDescr1.Properties.AutoHeight = False
        Me.edDescr1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDescr1.Properties.MaxLength = 65536
        Me.edDescr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDescr1.Size = New System.Drawing.Size(454, 20)
        Me.edDescr1.TabIndex = 92
        '
        'fmTipoLead
        '
        Me.fmTipoLead.AllowDrop = True
        Me.fmTipoLead.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmTipoLead.Appearance.Options.UseBackColor = True
        Me.fmTipoLead.Controls.Add(Me.opTipoLeadE)
        Me.fmTipoLead.Controls.Add(Me.opTipoLeadD)
        Me.fmTipoLead.Controls.Add(Me.opTipoLeadL)
        Me.fmTipoLead.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fmTipoLead.Location = New System.Drawing.Point(499, 12)
        Me.fmTipoLead.Name = "fmTipoLead"
        Me.fmTipoLead.Size = New System.Drawing.Size(146, 89)
        Me.fmTipoLead.TabIndex = 91
        Me.fmTipoLead.Text = " VISUALIZZA"
        '
        'opTipoLeadE
        '
        Me.opTipoLeadE.Cursor = System.Windows.Forms.Cursors.Default
        Me.opTipoLeadE.Location = New System.Drawing.Point(17, 63)
        Me.opTipoLeadE.Name = "opTipoLeadE"
        Me.opTipoLeadE.NTSCheckValue = "S"
        Me.opTipoLeadE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opTipoLeadE.Properties.Appearance.Options.UseBackColor = True
        Me.opTipoLeadE.Properties.AutoHeight = False
        Me.opTipoLeadE.Properties.Caption = "Entrambi"
        Me.opTipoLeadE.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opTipoLeadE.Size = New System.Drawing.Size(75, 19)
        Me.opTipoLeadE.TabIndex = 90
        '
        'opTipoLeadD
        '
        Me.opTipoLeadD.Cursor = System.Windows.Forms.Cursors.Default
        Me.opTipoLeadD.Location = New System.Drawing.Point(17, 43)
        Me.opTipoLeadD.Name = "opTipoLeadD"
        Me.opTipoLeadD.NTSCheckValue = "S"
        Me.opTipoLeadD.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opTipoLeadD.Properties.Appearance.Options.UseBackColor = True
        Me.opTipoLeadD.Properties.AutoHeight = False
        Me.opTipoLeadD.Properties.Caption = "Destinazioni"
        Me.opTipoLeadD.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opTipoLeadD.Size = New System.Drawing.Size(84, 19)
        Me.opTipoLeadD.TabIndex = 89
        '
        'opTipoLeadL
        '
        Me.opTipoLeadL.Cursor = System.Windows.Forms.Cursors.Default
        Me.opTipoLeadL.EditValue = True
        Me.opTipoLeadL.Location = New System.Drawing.Point(17, 23)
        Me.opTipoLeadL.Name = "opTipoLeadL"
        Me.opTipoLeadL.NTSCheckValue = "S"
        Me.opTipoLeadL.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opTipoLeadL.Properties.Appearance.Options.UseBackColor = True
        Me.opTipoLeadL.Properties.AutoHeight = False
        Me.opTipoLeadL.Properties.Caption = "Clienti/Leads"
        Me.opTipoLeadL.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opTipoLeadL.Size = New System.Drawing.Size(93, 19)
        Me.opTipoLeadL.TabIndex = 88
        '
        'fmNonint
        '
        Me.fmNonint.AllowDrop = True
        Me.fmNonint.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmNonint.Appearance.Options.UseBackColor = True
        Me.fmNonint.Controls.Add(Me.opNonintE)
        Me.fmNonint.Controls.Add(Me.opNonintS)
        Me.fmNonint.Controls.Add(Me.opNonintN)
        Me.fmNonint.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmNonint.Location = New System.Drawing.Point(338, 12)
        Me.fmNonint.Name = "fmNonint"
        Me.fmNonint.Size = New System.Drawing.Size(146, 89)
        Me.fmNonint.TabIndex = 90
        Me.fmNonint.Text = " INTERESSATI"
        '
        'opNonintE
        '
        Me.opNonintE.Cursor = System.Windows.Forms.Cursors.Default
        Me.opNonintE.EditValue = True
        Me.opNonintE.Location = New System.Drawing.Point(17, 63)
        Me.opNonintE.Name = "opNonintE"
        Me.opNonintE.NTSCheckValue = "S"
        Me.opNonintE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opNonintE.Properties.Appearance.Options.UseBackColor = True
        Me.opNonintE.Properties.AutoHeight = False
        Me.opNonintE.Properties.Caption = "Entrambi"
        Me.opNonintE.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opNonintE.Size = New System.Drawing.Size(75, 19)
        Me.opNonintE.TabIndex = 90
        '
        'opNonintS
        '
        Me.opNonintS.Cursor = System.Windows.Forms.Cursors.Default
        Me.opNonintS.Location = New System.Drawing.Point(17, 43)
        Me.opNonintS.Name = "opNonintS"
        Me.opNonintS.NTSCheckValue = "S"
        Me.opNonintS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opNonintS.Properties.Appearance.Options.UseBackColor = True
        Me.opNonintS.Properties.AutoHeight = False
        Me.opNonintS.Properties.Caption = "Non interessati"
        Me.opNonintS.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opNonintS.Size = New System.Drawing.Size(106, 19)
        Me.opNonintS.TabIndex = 89
        '
        'opNonintN
        '
        Me.opNonintN.Cursor = System.Windows.Forms.Cursors.Default
        Me.opNonintN.Location = New System.Drawing.Point(17, 23)
        Me.opNonintN.Name = "opNonintN"
        Me.opNonintN.NTSCheckValue = "S"
        Me.opNonintN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opNonintN.Properties.Appearance.Options.UseBackColor = True
        Me.opNonintN.Properties.AutoHeight = False
        Me.opNonintN.Properties.Caption = "Interessati"
        Me.opNonintN.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opNonintN.Size = New System.Drawing.Size(75, 19)
        Me.opNonintN.TabIndex = 88
        '
        'fmContattato
        '
        Me.fmContattato.AllowDrop = True
        Me.fmContattato.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.fmContattato.Appearance.Options.UseBackColor = True
        Me.fmContattato.Controls.Add(Me.opContattatiE)
        Me.fmContattato.Controls.Add(Me.opContattatiN)
        Me.fmContattato.Controls.Add(Me.opContattatiS)
        Me.fmContattato.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmContattato.Location = New System.Drawing.Point(174, 12)
        Me.fmContattato.Name = "fmContattato"
        Me.fmContattato.Size = New System.Drawing.Size(146, 89)
        Me.fmContattato.TabIndex = 89
        Me.fmContattato.Text = " CONTATTATI"
        '
        'opContattatiE
        '
        Me.opContattatiE.Cursor = System.Windows.Forms.Cursors.Default
        Me.opContattatiE.EditValue = True
        Me.opContattatiE.Location = New System.Drawing.Point(17, 63)
        Me.opContattatiE.Name = "opContattatiE"
        Me.opContattatiE.NTSCheckValue = "S"
        Me.opContattatiE.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opContattatiE.Properties.Appearance.Options.UseBackColor = True
        Me.opContattatiE.Properties.AutoHeight = False
        Me.opContattatiE.Properties.Caption = "Entrambi"
        Me.opContattatiE.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opContattatiE.Size = New System.Drawing.Size(75, 19)
        Me.opContattatiE.TabIndex = 90
        '
        'opContattatiN
        '
        Me.opContattatiN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opContattatiN.Location = New System.Drawing.Point(17, 43)
        Me.opContattatiN.Name = "opContattatiN"
        Me.opContattatiN.NTSCheckValue = "S"
        Me.opContattatiN.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opContattatiN.Properties.Appearance.Options.UseBackColor = True
        Me.opContattatiN.Properties.AutoHeight = False
        Me.opContattatiN.Properties.Caption = "Non contattati"
        Me.opContattatiN.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opContattatiN.Size = New System.Drawing.Size(93, 19)
        Me.opContattatiN.TabIndex = 89
        '
        'opContattatiS
        '
        Me.opContattatiS.Cursor = System.Windows.Forms.Cursors.Default
        Me.opContattatiS.Location = New System.Drawing.Point(17, 23)
        Me.opContattatiS.Name = "opContattatiS"
        Me.opContattatiS.NTSCheckValue = "S"
        Me.opContattatiS.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opContattatiS.Properties.Appearance.Options.UseBackColor = True
        Me.opContattatiS.Properties.AutoHeight = False
        Me.opContattatiS.Properties.Caption = "Contattati"
        Me.opContattatiS.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.opContattatiS.Size = New System.Drawing.Size(75, 19)
        Me.opContattatiS.TabIndex = 88
        '
        'pnPulsanti
        '
        Me.pnPulsanti.AllowDrop = True
        Me.pnPulsanti.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnPulsanti.Appearance.Options.UseBackColor = True
        Me.pnPulsanti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPulsanti.Controls.Add(Me.cmdAnnulla)
        Me.pnPulsanti.Controls.Add(Me.cmdSelLeads)
        Me.pnPulsanti.Controls.Add(Me.cmdOk)
        Me.pnPulsanti.Controls.Add(Me.cmdAzzera)
        Me.pnPulsanti.Controls.Add(Me.fmOttimistico)
        Me.pnPulsanti.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnPulsanti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPulsanti.Location = New System.Drawing.Point(655, 0)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.NTSActiveTrasparency = True
        Me.pnPulsanti.Size = New System.Drawing.Size(172, 380)
        Me.pnPulsanti.TabIndex = 95
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(13, 66)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.NTSContextMenu = Nothing
        Me.cmdAnnulla.Size = New System.Drawing.Size(146, 25)
        Me.cmdAnnulla.TabIndex = 563
        Me.cmdAnnulla.Text = "Annulla"
        '
        'cmdSelLeads
        '
        Me.cmdSelLeads.ImageText = ""
        Me.cmdSelLeads.Location = New System.Drawing.Point(13, 39)
        Me.cmdSelLeads.Name = "cmdSelLeads"
        Me.cmdSelLeads.NTSContextMenu = Nothing
        Me.cmdSelLeads.Size = New System.Drawing.Size(146, 25)
        Me.cmdSelLeads.TabIndex = 561
        Me.cmdSelLeads.Text = "Seleziona Leads"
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
        Me.cmdAzzera.Location = New System.Drawing.Point(13, 107)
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
        Me.fmOttimistico.Location = New System.Drawing.Point(13, 151)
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
        'FRMCSSLEA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(827, 380)
        Me.Controls.Add(Me.pnPulsanti)
        Me.Controls.Add(Me.pnControlli)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSSLEA"
        Me.Text = "FILTRI LEADS"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmStatus.ResumeLayout(False)
        Me.fmStatus.PerformLayout()
        CType(Me.ckStatusP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStatusI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckStatusA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.pnControlli.PerformLayout()
        CType(Me.edCap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbPrivacy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckPrivacy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpinc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodpartn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCateg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edZona.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edProv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCitta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAgente2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAgente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodcana.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodperv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSiglaric.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDescr1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmTipoLead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmTipoLead.ResumeLayout(False)
        Me.fmTipoLead.PerformLayout()
        CType(Me.opTipoLeadE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opTipoLeadD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opTipoLeadL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmNonint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmNonint.ResumeLayout(False)
        Me.fmNonint.PerformLayout()
        CType(Me.opNonintE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opNonintS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opNonintN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmContattato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmContattato.ResumeLayout(False)
        Me.fmContattato.PerformLayout()
        CType(Me.opContattatiE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opContattatiN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opContattatiS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.fmOttimistico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmOttimistico.ResumeLayout(False)
        Me.fmOttimistico.PerformLayout()
        CType(Me.ckOttimistico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents fmStatus As SytaVan.NTSGroupBox
    Public WithEvents pnControlli As SytaVan.NTSPanel
    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents ckStatusP As SytaVan.NTSCheckBox
    Public WithEvents ckStatusI As SytaVan.NTSCheckBox
    Public WithEvents ckStatusA As SytaVan.NTSCheckBox
    Public WithEvents fmContattato As SytaVan.NTSGroupBox
    Public WithEvents opContattatiE As SytaVan.NTSRadioButton
    Public WithEvents opContattatiN As SytaVan.NTSRadioButton
    Public WithEvents opContattatiS As SytaVan.NTSRadioButton
    Public WithEvents fmNonint As SytaVan.NTSGroupBox
    Public WithEvents opNonintE As SytaVan.NTSRadioButton
    Public WithEvents opNonintS As SytaVan.NTSRadioButton
    Public WithEvents opNonintN As SytaVan.NTSRadioButton
    Public WithEvents fmTipoLead As SytaVan.NTSGroupBox
    Public WithEvents opTipoLeadE As SytaVan.NTSRadioButton
    Public WithEvents opTipoLeadD As SytaVan.NTSRadioButton
    Public WithEvents opTipoLeadL As SytaVan.NTSRadioButton
    Public WithEvents lbSiglaric As SytaVan.NTSLabel
    Public WithEvents edSiglaric As SytaVan.NTSTextBoxStr
    Public WithEvents lbDescr1 As SytaVan.NTSLabel
    Public WithEvents edDescr1 As SytaVan.NTSTextBoxStr
    Public WithEvents lbCodperv As SytaVan.NTSLabel
    Public WithEvents lbDescodperv As SytaVan.NTSLabel
    Public WithEvents edCodperv As SytaVan.NTSTextBoxNum
    Public WithEvents lbCodcana As SytaVan.NTSLabel
    Public WithEvents lbDescodcana As SytaVan.NTSLabel
    Public WithEvents edCodcana As SytaVan.NTSTextBoxNum
    Public WithEvents lbAgente As SytaVan.NTSLabel
    Public WithEvents lbDesagente As SytaVan.NTSLabel
    Public WithEvents edAgente As SytaVan.NTSTextBoxNum
    Public WithEvents lbAgente2 As SytaVan.NTSLabel
    Public WithEvents lbDesagente2 As SytaVan.NTSLabel
    Public WithEvents edAgente2 As SytaVan.NTSTextBoxNum
    Public WithEvents lbProv As SytaVan.NTSLabel
    Public WithEvents edProv As SytaVan.NTSTextBoxStr
    Public WithEvents lbCitta As SytaVan.NTSLabel
    Public WithEvents edCitta As SytaVan.NTSTextBoxStr
    Public WithEvents lbZona As SytaVan.NTSLabel
    Public WithEvents lbDeszona As SytaVan.NTSLabel
    Public WithEvents edZona As SytaVan.NTSTextBoxNum
    Public WithEvents lbCateg As SytaVan.NTSLabel
    Public WithEvents lbDescateg As SytaVan.NTSLabel
    Public WithEvents edCateg As SytaVan.NTSTextBoxNum
    Public WithEvents lbCodpartn As SytaVan.NTSLabel
    Public WithEvents lbDescodpartn As SytaVan.NTSLabel
    Public WithEvents edCodpartn As SytaVan.NTSTextBoxNum
    Public WithEvents lbOpinc As SytaVan.NTSLabel
    Public WithEvents lbDesopinc As SytaVan.NTSLabel
    Public WithEvents edOpinc As SytaVan.NTSTextBoxNum
    Public WithEvents ckPrivacy As SytaVan.NTSCheckBox
    Public WithEvents cbPrivacy As SytaVan.NTSComboBox
    Public WithEvents fmOttimistico As SytaVan.NTSGroupBox
    Public WithEvents ckOttimistico As SytaVan.NTSCheckBox
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents cmdSelLeads As SytaVan.NTSButton
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents cmdAzzera As SytaVan.NTSButton
    Public WithEvents edCap As SytaVan.NTSTextBoxStr
    Public WithEvents NtsLabel19 As SytaVan.NTSLabel
End Class
