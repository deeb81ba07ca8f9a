Option Strict Off
Option Explicit On

Partial Public Class FRMCSCHIC
    Inherits FRM__CHIL

    Public components As System.ComponentModel.IContainer
    Public WithEvents fmStatus As SytaVan.NTSGroupBox
    Public WithEvents opStatusC As SytaVan.NTSRadioButton
    Public WithEvents opStatusZ As SytaVan.NTSRadioButton
    Public WithEvents lbCodmsos As SytaVan.NTSLabel
    Public WithEvents lbDescodmsos As SytaVan.NTSLabel
    Public WithEvents edCodmsos As SytaVan.NTSTextBoxNum
    Public WithEvents edDatchiu As SytaVan.NTSTextBoxData
    Public WithEvents lbDatchiu As SytaVan.NTSLabel
    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents pbControlli As SytaVan.NTSPanel
    Public WithEvents lbOrachiu As SytaVan.NTSLabel
    Public WithEvents edOrachiu As SytaVan.NTSTextBoxNum

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.fmStatus = New SytaVan.NTSGroupBox
        Me.opStatusC = New SytaVan.NTSRadioButton
        Me.opStatusZ = New SytaVan.NTSRadioButton
        Me.lbCodmsos = New SytaVan.NTSLabel
        Me.lbDescodmsos = New SytaVan.NTSLabel
        Me.edCodmsos = New SytaVan.NTSTextBoxNum
        Me.edDatchiu = New SytaVan.NTSTextBoxData
        Me.lbDatchiu = New SytaVan.NTSLabel
        Me.pnPulsanti = New SytaVan.NTSPanel
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdOk = New SytaVan.NTSButton
        Me.pbControlli = New SytaVan.NTSPanel
        Me.edOrachiu = New SytaVan.NTSTextBoxNum
        Me.lbOrachiu = New SytaVan.NTSLabel
        CType(Me.fmStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmStatus.SuspendLayout()
        CType(Me.opStatusC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.opStatusZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodmsos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatchiu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.pbControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pbControlli.SuspendLayout()
        CType(Me.edOrachiu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.fmStatus.Controls.Add(Me.opStatusC)
        Me.fmStatus.Controls.Add(Me.opStatusZ)
        Me.fmStatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fmStatus.Location = New System.Drawing.Point(15, 13)
        Me.fmStatus.Name = "fmStatus"
        Me.fmStatus.Size = New System.Drawing.Size(179, 70)
        Me.fmStatus.TabIndex = 90
        Me.fmStatus.Text = " STATUS CHIUSURA"
        '
        'opStatusC
        '
        Me.opStatusC.Cursor = System.Windows.Forms.Cursors.Default
        Me.opStatusC.EditValue = True
        Me.opStatusC.Location = New System.Drawing.Point(17, 23)
        Me.opStatusC.Name = "opStatusC"
        Me.opStatusC.NTSCheckValue = "S"
        Me.opStatusC.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opStatusC.Properties.Appearance.Options.UseBackColor = True
        Me.opStatusC.Properties.Caption = "Chiuso con successo"
        Me.opStatusC.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opStatusC.Size = New System.Drawing.Size(124, 19)
        Me.opStatusC.TabIndex = 90
        '
        'opStatusZ
        '
        Me.opStatusZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.opStatusZ.Location = New System.Drawing.Point(17, 43)
        Me.opStatusZ.Name = "opStatusZ"
        Me.opStatusZ.NTSCheckValue = "S"
        Me.opStatusZ.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.opStatusZ.Properties.Appearance.Options.UseBackColor = True
        Me.opStatusZ.Properties.Caption = "Chiuso/non riparato"
        Me.opStatusZ.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.opStatusZ.Size = New System.Drawing.Size(124, 19)
        Me.opStatusZ.TabIndex = 89
        '
        'lbCodmsos
        '
        Me.lbCodmsos.AutoSize = True
        Me.lbCodmsos.BackColor = System.Drawing.Color.Transparent
        Me.lbCodmsos.Location = New System.Drawing.Point(12, 99)
        Me.lbCodmsos.Name = "lbCodmsos"
        Me.lbCodmsos.NTSDbField = ""
        Me.lbCodmsos.Size = New System.Drawing.Size(88, 13)
        Me.lbCodmsos.TabIndex = 108
        Me.lbCodmsos.Text = "Causale chiusura"
        Me.lbCodmsos.Tooltip = ""
        Me.lbCodmsos.UseMnemonic = False
        '
        'lbDescodmsos
        '
        Me.lbDescodmsos.BackColor = System.Drawing.Color.Transparent
        Me.lbDescodmsos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodmsos.Location = New System.Drawing.Point(177, 95)
        Me.lbDescodmsos.Name = "lbDescodmsos"
        Me.lbDescodmsos.NTSDbField = ""
        Me.lbDescodmsos.Size = New System.Drawing.Size(398, 20)
        Me.lbDescodmsos.TabIndex = 110
        Me.lbDescodmsos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbDescodmsos.Tooltip = ""
        Me.lbDescodmsos.UseMnemonic = False
        '
        'edCodmsos
        '
        Me.edCodmsos.Cursor = System.Windows.Forms.Cursors.Default
        Me.edCodmsos.EditValue = "0"
        Me.edCodmsos.Location = New System.Drawing.Point(121, 96)
        Me.edCodmsos.Name = "edCodmsos"
        Me.edCodmsos.NTSDbField = ""
        Me.edCodmsos.NTSFormat = "0"
        Me.edCodmsos.NTSForzaVisZoom = False
        Me.edCodmsos.NTSOldValue = ""
        Me.edCodmsos.Properties.Appearance.Options.UseTextOptions = True
        Me.edCodmsos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edCodmsos.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edCodmsos.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edCodmsos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodmsos.Properties.MaxLength = 65536
        Me.edCodmsos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edCodmsos.Size = New System.Drawing.Size(49, 20)
        Me.edCodmsos.TabIndex = 109
        '
        'edDatchiu
        '
        Me.edDatchiu.Cursor = System.Windows.Forms.Cursors.Default
        Me.edDatchiu.EditValue = ""
        Me.edDatchiu.Location = New System.Drawing.Point(121, 118)
        Me.edDatchiu.Name = "edDatchiu"
        Me.edDatchiu.NTSDbField = ""
        Me.edDatchiu.NTSForzaVisZoom = False
        Me.edDatchiu.NTSOldValue = ""
        Me.edDatchiu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edDatchiu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edDatchiu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatchiu.Properties.MaxLength = 65536
        Me.edDatchiu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edDatchiu.Size = New System.Drawing.Size(85, 20)
        Me.edDatchiu.TabIndex = 567
        '
        'lbDatchiu
        '
        Me.lbDatchiu.AutoSize = True
        Me.lbDatchiu.BackColor = System.Drawing.Color.Transparent
        Me.lbDatchiu.Location = New System.Drawing.Point(12, 121)
        Me.lbDatchiu.Name = "lbDatchiu"
        Me.lbDatchiu.NTSDbField = ""
        Me.lbDatchiu.Size = New System.Drawing.Size(93, 13)
        Me.lbDatchiu.TabIndex = 568
        Me.lbDatchiu.Text = "Data/ora chiusura"
        Me.lbDatchiu.Tooltip = ""
        Me.lbDatchiu.UseMnemonic = False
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
        Me.pnPulsanti.Location = New System.Drawing.Point(580, 0)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.Size = New System.Drawing.Size(171, 152)
        Me.pnPulsanti.TabIndex = 569
        Me.pnPulsanti.Text = "NtsPanel1"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.ImageText = ""
        Me.cmdAnnulla.Location = New System.Drawing.Point(13, 43)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(146, 25)
        Me.cmdAnnulla.TabIndex = 563
        Me.cmdAnnulla.Text = "Annulla"
        '
        'cmdOk
        '
        Me.cmdOk.ImageText = ""
        Me.cmdOk.Location = New System.Drawing.Point(13, 12)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(146, 25)
        Me.cmdOk.TabIndex = 560
        Me.cmdOk.Text = "Ok"
        '
        'pbControlli
        '
        Me.pbControlli.AllowDrop = True
        Me.pbControlli.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pbControlli.Appearance.Options.UseBackColor = True
        Me.pbControlli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pbControlli.Controls.Add(Me.edOrachiu)
        Me.pbControlli.Controls.Add(Me.lbOrachiu)
        Me.pbControlli.Controls.Add(Me.fmStatus)
        Me.pbControlli.Controls.Add(Me.edCodmsos)
        Me.pbControlli.Controls.Add(Me.lbDatchiu)
        Me.pbControlli.Controls.Add(Me.lbDescodmsos)
        Me.pbControlli.Controls.Add(Me.edDatchiu)
        Me.pbControlli.Controls.Add(Me.lbCodmsos)
        Me.pbControlli.Cursor = System.Windows.Forms.Cursors.Default
        Me.pbControlli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbControlli.Location = New System.Drawing.Point(0, 0)
        Me.pbControlli.Name = "pbControlli"
        Me.pbControlli.Size = New System.Drawing.Size(580, 152)
        Me.pbControlli.TabIndex = 570
        Me.pbControlli.Text = "NtsPanel1"
        '
        'edOrachiu
        '
        Me.edOrachiu.Cursor = System.Windows.Forms.Cursors.Default
        Me.edOrachiu.EditValue = "0"
        Me.edOrachiu.Location = New System.Drawing.Point(235, 118)
        Me.edOrachiu.Name = "edOrachiu"
        Me.edOrachiu.NTSDbField = ""
        Me.edOrachiu.NTSFormat = "0"
        Me.edOrachiu.NTSForzaVisZoom = False
        Me.edOrachiu.NTSOldValue = ""
        Me.edOrachiu.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.edOrachiu.Properties.Appearance.Options.UseBackColor = True
        Me.edOrachiu.Properties.Appearance.Options.UseTextOptions = True
        Me.edOrachiu.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.edOrachiu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.edOrachiu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.edOrachiu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOrachiu.Properties.MaxLength = 65536
        Me.edOrachiu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.edOrachiu.Size = New System.Drawing.Size(59, 20)
        Me.edOrachiu.TabIndex = 570
        '
        'lbOrachiu
        '
        Me.lbOrachiu.AutoSize = True
        Me.lbOrachiu.BackColor = System.Drawing.Color.Transparent
        Me.lbOrachiu.Location = New System.Drawing.Point(212, 121)
        Me.lbOrachiu.Name = "lbOrachiu"
        Me.lbOrachiu.NTSDbField = ""
        Me.lbOrachiu.Size = New System.Drawing.Size(17, 13)
        Me.lbOrachiu.TabIndex = 569
        Me.lbOrachiu.Text = " / "
        Me.lbOrachiu.Tooltip = ""
        Me.lbOrachiu.UseMnemonic = False
        '
        'FRMCSCHIC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(751, 152)
        Me.Controls.Add(Me.pbControlli)
        Me.Controls.Add(Me.pnPulsanti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSCHIC"
        Me.Text = "DATI CHISURA CHIAMATA"
        CType(Me.fmStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmStatus.ResumeLayout(False)
        Me.fmStatus.PerformLayout()
        CType(Me.opStatusC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opStatusZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodmsos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatchiu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pbControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pbControlli.ResumeLayout(False)
        Me.pbControlli.PerformLayout()
        CType(Me.edOrachiu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
