Option Strict Off
Option Explicit On

Partial Public Class FRMCSACCL
    Inherits FRM__CHIL

    Private components As System.ComponentModel.IContainer
    Public WithEvents pnControlli As SytaVan.NTSPanel
    Public WithEvents pnPulsanti As SytaVan.NTSPanel
    Public WithEvents lbDescodlead As SytaVan.NTSLabel
    Public WithEvents lbOpnome As SytaVan.NTSLabel
    Public WithEvents edOpnome As SytaVan.NTSTextBoxStr
    Public WithEvents lbDesopnome As SytaVan.NTSLabel
    Public WithEvents grAccl As SytaVan.NTSGrid
    Public WithEvents grvAccl As SytaVan.NTSGridView
    Public WithEvents acl_opnome As SytaVan.NTSGridColumn
    Public WithEvents xx_opnome As SytaVan.NTSGridColumn
    Public WithEvents cmdOk As SytaVan.NTSButton
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents cmdAggiungi As SytaVan.NTSButton
    Public WithEvents cmdRimuovi As SytaVan.NTSButton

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
        Me.lbOpnome = New SytaVan.NTSLabel
        Me.edOpnome = New SytaVan.NTSTextBoxStr
        Me.lbDesopnome = New SytaVan.NTSLabel
        Me.grAccl = New SytaVan.NTSGrid
        Me.grvAccl = New SytaVan.NTSGridView
        Me.acl_opnome = New SytaVan.NTSGridColumn
        Me.xx_opnome = New SytaVan.NTSGridColumn
        Me.cmdOk = New SytaVan.NTSButton
        Me.cmdAnnulla = New SytaVan.NTSButton
        Me.cmdAggiungi = New SytaVan.NTSButton
        Me.cmdRimuovi = New SytaVan.NTSButton
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnControlli.SuspendLayout()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPulsanti.SuspendLayout()
        CType(Me.edOpnome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grAccl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvAccl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnControlli
        '
        Me.pnControlli.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnControlli.Controls.Add(Me.lbDescodlead)
        Me.pnControlli.Controls.Add(Me.lbOpnome)
        Me.pnControlli.Controls.Add(Me.edOpnome)
        Me.pnControlli.Controls.Add(Me.lbDesopnome)
        Me.pnControlli.Controls.Add(Me.grAccl)
        Me.pnControlli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnControlli.Location = New System.Drawing.Point(0, 0)
        Me.pnControlli.Name = "pnControlli"
        Me.pnControlli.Size = New System.Drawing.Size(430, 300)
        Me.pnControlli.TabIndex = 0
        '
        'pnPulsanti
        '
        Me.pnPulsanti.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnPulsanti.Controls.Add(Me.cmdOk)
        Me.pnPulsanti.Controls.Add(Me.cmdAnnulla)
        Me.pnPulsanti.Controls.Add(Me.cmdAggiungi)
        Me.pnPulsanti.Controls.Add(Me.cmdRimuovi)
        Me.pnPulsanti.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPulsanti.Location = New System.Drawing.Point(430, 0)
        Me.pnPulsanti.Name = "pnPulsanti"
        Me.pnPulsanti.Size = New System.Drawing.Size(170, 300)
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
        'lbOpnome
        '
        Me.lbOpnome.AutoSize = True
        Me.lbOpnome.Location = New System.Drawing.Point(8, 39)
        Me.lbOpnome.Name = "lbOpnome"
        Me.lbOpnome.Size = New System.Drawing.Size(80, 13)
        Me.lbOpnome.TabIndex = 1
        Me.lbOpnome.Text = "Operatore"
        '
        'edOpnome
        '
        Me.edOpnome.EditValue = ""
        Me.edOpnome.Location = New System.Drawing.Point(80, 36)
        Me.edOpnome.Name = "edOpnome"
        Me.edOpnome.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edOpnome.Size = New System.Drawing.Size(120, 20)
        Me.edOpnome.TabIndex = 2
        '
        'lbDesopnome
        '
        Me.lbDesopnome.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesopnome.Location = New System.Drawing.Point(205, 36)
        Me.lbDesopnome.Name = "lbDesopnome"
        Me.lbDesopnome.Size = New System.Drawing.Size(212, 20)
        Me.lbDesopnome.TabIndex = 3
        Me.lbDesopnome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grAccl
        '
        Me.grAccl.Location = New System.Drawing.Point(8, 64)
        Me.grAccl.MainView = Me.grvAccl
        Me.grAccl.Name = "grAccl"
        Me.grAccl.Size = New System.Drawing.Size(414, 220)
        Me.grAccl.TabIndex = 4
        Me.grAccl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvAccl})
        '
        'grvAccl
        '
        Me.grvAccl.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.acl_opnome, Me.xx_opnome})
        Me.grvAccl.GridControl = Me.grAccl
        Me.grvAccl.Name = "grvAccl"
        Me.grvAccl.OptionsView.ColumnAutoWidth = False
        '
        'acl_opnome
        '
        Me.acl_opnome.Caption = "Operatore"
        Me.acl_opnome.FieldName = "acl_opnome"
        Me.acl_opnome.Name = "acl_opnome"
        Me.acl_opnome.Visible = True
        Me.acl_opnome.VisibleIndex = 0
        '
        'xx_opnome
        '
        Me.xx_opnome.Caption = "Descrizione"
        Me.xx_opnome.FieldName = "xx_opnome"
        Me.xx_opnome.Name = "xx_opnome"
        Me.xx_opnome.Visible = True
        Me.xx_opnome.VisibleIndex = 1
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
        'cmdAggiungi
        '
        Me.cmdAggiungi.Location = New System.Drawing.Point(12, 86)
        Me.cmdAggiungi.Name = "cmdAggiungi"
        Me.cmdAggiungi.Size = New System.Drawing.Size(146, 25)
        Me.cmdAggiungi.TabIndex = 2
        Me.cmdAggiungi.Text = "Aggiungi"
        '
        'cmdRimuovi
        '
        Me.cmdRimuovi.Location = New System.Drawing.Point(12, 117)
        Me.cmdRimuovi.Name = "cmdRimuovi"
        Me.cmdRimuovi.Size = New System.Drawing.Size(146, 25)
        Me.cmdRimuovi.TabIndex = 3
        Me.cmdRimuovi.Text = "Rimuovi"
        '
        'FRMCSACCL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(600, 300)
        Me.Controls.Add(Me.pnControlli)
        Me.Controls.Add(Me.pnPulsanti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRMCSACCL"
        Me.Text = "OPERATORI ASSOCIATI AL LEAD"
        CType(Me.grvAccl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grAccl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOpnome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnPulsanti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPulsanti.ResumeLayout(False)
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
