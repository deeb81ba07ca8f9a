Option Strict Off
Option Explicit On

Partial Public Class FRMCSACCL
    Inherits FRM__CHIL

    Private components As System.ComponentModel.IContainer
    Public WithEvents pnControlli As SytaVan.NTSPanel
    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents lbDescodlead As SytaVan.NTSLabel
    Public WithEvents lbAcclead As SytaVan.NTSLabel
    Public WithEvents edAcclead As SytaVan.NTSTextBoxStr
    Public WithEvents lbDesacclead As SytaVan.NTSLabel
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.pnControlli = New SytaVan.NTSPanel
        Me.pnPulsanti = New SytaVan.NTSPanel
        Me.lbDescodlead = New SytaVan.NTSLabel
        Me.lbAcclead = New SytaVan.NTSLabel
        Me.edAcclead = New SytaVan.NTSTextBoxStr
        Me.lbDesacclead = New SytaVan.NTSLabel
        Me.cmdOk = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.edAcclead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnControlli
        '
        Me.pnControlli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnControlli.Controls.Add(Me.lbDescodlead)
        Me.pnControlli.Controls.Add(Me.lbAcclead)
        Me.pnControlli.Controls.Add(Me.edAcclead)
        Me.pnControlli.Controls.Add(Me.lbDesacclead)
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.Size = New System.Drawing.Size(430, 76)
        Me.pnControlli.TabIndex = 0
        '
        'pnPulsanti
        '
        Me.pnPulsanti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPulsanti.Controls.Add(Me.cmdOk)
        Me.pnPulsanti.Controls.Add(Me.cmdAnnulla)
        Me.pnPulsanti.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPulsanti.Location = New System.Drawing.Point(430, 0)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.Size = New System.Drawing.Size(170, 76)
        Me.pnPulsanti.TabIndex = 1
        '
        'lbDescodlead
        '
        Me.lbDescodlead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodlead.Location = New System.Drawing.Point(8, 8)
        Me.lbDescodlead.Name = "lbDescodlead"
        Me.lbDescodlead.Size = New System.Drawing.Size(414, 20)
        Me.lbDescodlead.TabIndex = 0
        Me.lbDescodlead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbAcclead
        '
        Me.lbAcclead.AutoSize = True
        Me.lbAcclead.Location = New System.Drawing.Point(8, 43)
        Me.lbAcclead.Name = "lbAcclead"
        Me.lbAcclead.Size = New System.Drawing.Size(80, 13)
        Me.lbAcclead.TabIndex = 1
        Me.lbAcclead.Text = "Operatore associato"
        '
        'edAcclead
        '
        Me.edAcclead.EditValue = ""
        Me.edAcclead.Location = New System.Drawing.Point(120, 40)
        Me.edAcclead.Name = "edAcclead"
        Me.edAcclead.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edAcclead.Size = New System.Drawing.Size(120, 20)
        Me.edAcclead.TabIndex = 2
        '
        'lbDesacclead
        '
        Me.lbDesacclead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesacclead.Location = New System.Drawing.Point(245, 40)
        Me.lbDesacclead.Name = "lbDesacclead"
        Me.lbDesacclead.Size = New System.Drawing.Size(172, 20)
        Me.lbDesacclead.TabIndex = 3
        Me.lbDesacclead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(12, 8)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(146, 25)
        Me.cmdOk.TabIndex = 0
        Me.cmdOk.Text = "Ok"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Location = New System.Drawing.Point(12, 39)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(146, 25)
        Me.cmdAnnulla.TabIndex = 1
        Me.cmdAnnulla.Text = "Annulla"
        '
        'FRMCSACCL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(600, 76)
        Me.Controls.Add(Me.pnControlli)
        Me.Controls.Add(Me.pnPulsanti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSACCL"
        Me.Text = "OPERATORE ASSOCIATO AL LEAD"
        CType(Me.edAcclead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
