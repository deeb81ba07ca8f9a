Partial Class FRMCSGSER
    Inherits FRM__CHIL

    Private Sub InitializeComponentPart11()
        '
        'edTecDtAttiv
        '
        Me.edTecDtAttiv.Size = New System.Drawing.Size(82, 20)
        Me.edTecDtAttiv.TabIndex = 5
        '
        'lbTecDtAttiv
        '
        Me.lbTecDtAttiv.AutoSize = True
        Me.lbTecDtAttiv.BackColor = System.Drawing.Color.Transparent
        Me.lbTecDtAttiv.Location = New System.Drawing.Point(9, 68)
        Me.lbTecDtAttiv.Name = "lbTecDtAttiv"
        Me.lbTecDtAttiv.NTSDbField = ""
        Me.lbTecDtAttiv.Size = New System.Drawing.Size(67, 13)
        Me.lbTecDtAttiv.TabIndex = 4
        Me.lbTecDtAttiv.Text = "Data attività"
        Me.lbTecDtAttiv.Tooltip = ""
        Me.lbTecDtAttiv.UseMnemonic = False
        '
        'ckTecSel
        '
        Me.ckTecSel.Location = New System.Drawing.Point(9, 47)
        Me.ckTecSel.Name = "ckTecSel"
        Me.ckTecSel.NTSCheckValue = "S"
        Me.ckTecSel.NTSUnCheckValue = "N"
        Me.ckTecSel.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckTecSel.Properties.Appearance.Options.UseBackColor = True
        Me.ckTecSel.Properties.AutoHeight = False
        Me.ckTecSel.Properties.Caption = "Seleziona/desel. tutti"
        Me.ckTecSel.Size = New System.Drawing.Size(136, 14)
        Me.ckTecSel.TabIndex = 3
        '
        'ckTecVis
        '
        Me.ckTecVis.Location = New System.Drawing.Point(9, 27)
        Me.ckTecVis.Name = "ckTecVis"
        Me.ckTecVis.NTSCheckValue = "S"
        Me.ckTecVis.NTSUnCheckValue = "N"
        Me.ckTecVis.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckTecVis.Properties.Appearance.Options.UseBackColor = True
        Me.ckTecVis.Properties.AutoHeight = False
        Me.ckTecVis.Properties.Caption = "Visualizza/Nascondi"
        Me.ckTecVis.Size = New System.Drawing.Size(149, 14)
        Me.ckTecVis.TabIndex = 2
        '
        'liTecnici
        '
        Me.liTecnici.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.liTecnici.ItemHeight = 14
        Me.liTecnici.Location = New System.Drawing.Point(3, 91)
        Me.liTecnici.Name = "liTecnici"
        Me.liTecnici.NTSDbField = ""
        Me.liTecnici.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.liTecnici.Size = New System.Drawing.Size(158, 366)
        Me.liTecnici.TabIndex = 1
        '
        'lbTecnici
        '
        Me.lbTecnici.AutoSize = True
        Me.lbTecnici.BackColor = System.Drawing.Color.Transparent
        Me.lbTecnici.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTecnici.Location = New System.Drawing.Point(6, 7)
        Me.lbTecnici.Name = "lbTecnici"
        Me.lbTecnici.NTSDbField = ""
        Me.lbTecnici.Size = New System.Drawing.Size(51, 16)
        Me.lbTecnici.TabIndex = 0
        Me.lbTecnici.Text = "Tecnici"
        Me.lbTecnici.Tooltip = ""
        Me.lbTecnici.UseMnemonic = False
        '
        'pnMappaSx
        '
        Me.pnMappaSx.AllowDrop = True
        Me.pnMappaSx.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnMappaSx.Appearance.Options.UseBackColor = True
        Me.pnMappaSx.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnMappaSx.Controls.Add(Me.cbAttAssegn)
        Me.pnMappaSx.Controls.Add(Me.cmdAttPianifica)
        Me.pnMappaSx.Controls.Add(Me.cmdAttApri)
        Me.pnMappaSx.Controls.Add(Me.ckLeadOrd)
        Me.pnMappaSx.Controls.Add(Me.ckLeadInso)
        Me.pnMappaSx.Controls.Add(Me.liAttprevc)
        Me.pnMappaSx.Controls.Add(Me.cmdAggMappa)
        Me.pnMappaSx.Controls.Add(Me.cmdZoomAtt)
        Me.pnMappaSx.Controls.Add(Me.cmdZoomLead)
        Me.pnMappaSx.Controls.Add(Me.ckAttNonConf)
        Me.pnMappaSx.Controls.Add(Me.lbAttività)
        Me.pnMappaSx.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnMappaSx.Location = New System.Drawing.Point(0, 0)
        Me.pnMappaSx.Name = "pnMappaSx"
        Me.pnMappaSx.NTSActiveTrasparency = True
        Me.pnMappaSx.Size = New System.Drawing.Size(164, 460)
        Me.pnMappaSx.TabIndex = 0
        Me.pnMappaSx.Text = "NtsPanel1"
        '
        'cbAttAssegn
        '
        Me.cbAttAssegn.DataSource = Nothing
        Me.cbAttAssegn.DisplayMember = ""
        Me.cbAttAssegn.Location = New System.Drawing.Point(3, 28)
        Me.cbAttAssegn.Name = "cbAttAssegn"
        Me.cbAttAssegn.NTSDbField = ""
        Me.cbAttAssegn.Properties.AutoHeight = False
        Me.cbAttAssegn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbAttAssegn.Properties.DropDownRows = 30
        Me.cbAttAssegn.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbAttAssegn.SelectedValue = ""
        Me.cbAttAssegn.Size = New System.Drawing.Size(158, 20)
        Me.cbAttAssegn.TabIndex = 14
        Me.cbAttAssegn.ValueMember = ""
        '
        'cmdAttPianifica
        '
        Me.cmdAttPianifica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAttPianifica.ImagePath = ""
        Me.cmdAttPianifica.ImageText = ""
        Me.cmdAttPianifica.Location = New System.Drawing.Point(94, 434)
        Me.cmdAttPianifica.Name = "cmdAttPianifica"
        Me.cmdAttPianifica.NTSContextMenu = Nothing
        Me.cmdAttPianifica.Size = New System.Drawing.Size(64, 23)
        Me.cmdAttPianifica.TabIndex = 13
        Me.cmdAttPianifica.Text = "Pianifica"
        '
        'cmdAttApri
        '
        Me.cmdAttApri.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAttApri.ImagePath = ""
        Me.cmdAttApri.ImageText = ""
        Me.cmdAttApri.Location = New System.Drawing.Point(3, 434)
        Me.cmdAttApri.Name = "cmdAttApri"
        Me.cmdAttApri.NTSContextMenu = Nothing
        Me.cmdAttApri.Size = New System.Drawing.Size(64, 23)
        Me.cmdAttApri.TabIndex = 12
        Me.cmdAttApri.Text = "Apri"
        '
        'ckLeadOrd
        '
        Me.ckLeadOrd.Location = New System.Drawing.Point(3, 93)
        Me.ckLeadOrd.Name = "ckLeadOrd"
        Me.ckLeadOrd.NTSCheckValue = "S"
        Me.ckLeadOrd.NTSUnCheckValue = "N"
        Me.ckLeadOrd.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckLeadOrd.Properties.Appearance.Options.UseBackColor = True
        Me.ckLeadOrd.Properties.AutoHeight = False
        Me.ckLeadOrd.Properties.Caption = "Evidenzia ordini in essere"
        Me.ckLeadOrd.Size = New System.Drawing.Size(155, 20)
        Me.ckLeadOrd.TabIndex = 11
        '
        'ckLeadInso
        '
        Me.ckLeadInso.Location = New System.Drawing.Point(3, 74)
        Me.ckLeadInso.Name = "ckLeadInso"
        Me.ckLeadInso.NTSCheckValue = "S"
        Me.ckLeadInso.NTSUnCheckValue = "N"
        Me.ckLeadInso.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckLeadInso.Properties.Appearance.Options.UseBackColor = True
        Me.ckLeadInso.Properties.AutoHeight = False
        Me.ckLeadInso.Properties.Caption = "Evidenzia insoluti"
        Me.ckLeadInso.Size = New System.Drawing.Size(155, 20)
        Me.ckLeadInso.TabIndex = 10
        '
        'liAttprevc
        '
        Me.liAttprevc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.liAttprevc.ItemHeight = 14
        Me.liAttprevc.Location = New System.Drawing.Point(3, 180)
        Me.liAttprevc.Name = "liAttprevc"
        Me.liAttprevc.NTSDbField = ""
        Me.liAttprevc.Size = New System.Drawing.Size(158, 248)
        Me.liAttprevc.TabIndex = 9
        '
        'cmdAggMappa
        '
        Me.cmdAggMappa.ImagePath = ""
        Me.cmdAggMappa.ImageText = ""
        Me.cmdAggMappa.Location = New System.Drawing.Point(3, 151)
        Me.cmdAggMappa.Name = "cmdAggMappa"
        Me.cmdAggMappa.NTSContextMenu = Nothing
        Me.cmdAggMappa.Size = New System.Drawing.Size(158, 23)
        Me.cmdAggMappa.TabIndex = 8
        Me.cmdAggMappa.Text = "Aggiorna mappa"
        '
        'cmdZoomAtt
        '
        Me.cmdZoomAtt.ImagePath = ""
        Me.cmdZoomAtt.ImageText = ""
        Me.cmdZoomAtt.Location = New System.Drawing.Point(69, 122)
        Me.cmdZoomAtt.Name = "cmdZoomAtt"
        Me.cmdZoomAtt.NTSContextMenu = Nothing
        Me.cmdZoomAtt.Size = New System.Drawing.Size(92, 23)
        Me.cmdZoomAtt.TabIndex = 7
        Me.cmdZoomAtt.Text = "Filtro attività"
        '
        'cmdZoomLead
        '
        Me.cmdZoomLead.ImagePath = ""
        Me.cmdZoomLead.ImageText = ""
        Me.cmdZoomLead.Location = New System.Drawing.Point(3, 122)
        Me.cmdZoomLead.Name = "cmdZoomLead"
        Me.cmdZoomLead.NTSContextMenu = Nothing
        Me.cmdZoomLead.Size = New System.Drawing.Size(64, 23)
        Me.cmdZoomLead.TabIndex = 6
        Me.cmdZoomLead.Text = "Filtro lead"
        '
        'ckAttNonConf
        '
        Me.ckAttNonConf.Location = New System.Drawing.Point(3, 54)
        Me.ckAttNonConf.Name = "ckAttNonConf"
        Me.ckAttNonConf.NTSCheckValue = "S"
        Me.ckAttNonConf.NTSUnCheckValue = "N"
        Me.ckAttNonConf.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ckAttNonConf.Properties.Appearance.Options.UseBackColor = True
        Me.ckAttNonConf.Properties.AutoHeight = False
        Me.ckAttNonConf.Properties.Caption = "Visualizza non confermate"
        Me.ckAttNonConf.Size = New System.Drawing.Size(155, 20)
        Me.ckAttNonConf.TabIndex = 5
        '
        'lbAttività
        '
        Me.lbAttività.AutoSize = True
        Me.lbAttività.BackColor = System.Drawing.Color.Transparent
        Me.lbAttività.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAttività.Location = New System.Drawing.Point(9, 7)
        Me.lbAttività.Name = "lbAttività"
        Me.lbAttività.NTSDbField = ""
        Me.lbAttività.Size = New System.Drawing.Size(58, 16)
        Me.lbAttività.TabIndex = 1
        Me.lbAttività.Text = "Attività"
        Me.lbAttività.Tooltip = ""
        Me.lbAttività.UseMnemonic = False
        '
        'NtsTabPage1
        '
        Me.NtsTabPage1.AllowDrop = True
        Me.NtsTabPage1.Controls.Add(Me.pnTab1)
        Me.NtsTabPage1.Enable = True
        Me.NtsTabPage1.Name = "NtsTabPage1"
        Me.NtsTabPage1.Size = New System.Drawing.Size(925, 460)
        Me.NtsTabPage1.Text = "&1- Generale"
        '
        'pnTab1
        '
        Me.pnTab1.AllowDrop = True
        Me.pnTab1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTab1.Appearance.Options.UseBackColor = True
        Me.pnTab1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab1.Controls.Add(Me.pnControlli)
        Me.pnTab1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTab1.Location = New System.Drawing.Point(0, 0)
        Me.pnTab1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnTab1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnTab1.Name = "pnTab1"
        Me.pnTab1.NTSActiveTrasparency = True
        Me.pnTab1.Size = New System.Drawing.Size(925, 460)
        Me.pnTab1.TabIndex = 54
        Me.pnTab1.Text = "NtsPanel1"
        '
        'NtsTabPage2
        '
        Me.NtsTabPage2.AllowDrop = True
        Me.NtsTabPage2.Controls.Add(Me.pnTab2)
        Me.NtsTabPage2.Enable = True
        Me.NtsTabPage2.Name = "NtsTabPage2"
        Me.NtsTabPage2.Size = New System.Drawing.Size(925, 460)
        Me.NtsTabPage2.Text = "&2 - Agenda"
        '
        'pnTab2
        '
        Me.pnTab2.AllowDrop = True
        Me.pnTab2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnTab2.Appearance.Options.UseBackColor = True
        Me.pnTab2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab2.Controls.Add(Me.cePlan)
        Me.pnTab2.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnTab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTab2.Location = New System.Drawing.Point(0, 0)
        Me.pnTab2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.pnTab2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnTab2.Name = "pnTab2"
        Me.pnTab2.NTSActiveTrasparency = True
        Me.pnTab2.Size = New System.Drawing.Size(925, 460)
        Me.pnTab2.TabIndex = 0
        Me.pnTab2.Text = "NtsPanel1"
        '
        'cePlan
        '
        Me.cePlan.Cursor = System.Windows.Forms.Cursors.Default
        Me.cePlan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cePlan.Location = New System.Drawing.Point(0, 0)
        Me.cePlan.MinimumSize = New System.Drawing.Size(504, 294)
        Me.cePlan.Name = "cePlan"
        Me.cePlan.Size = New System.Drawing.Size(925, 460)
        Me.cePlan.strNomeCampo = ""
        Me.cePlan.TabIndex = 3
        '
        'FRMCSGSER
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(934, 520)
        Me.Controls.Add(Me.tsGser)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "FRMCSGSER"
        Me.Text = "GESTIONE CUSTOMER SERVICE"
        CType(Me.dttSmartArt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnControlli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnControlli.ResumeLayout(False)
        CType(Me.pnGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnGrid.ResumeLayout(False)
        CType(Me.grChi1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvChi1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grChia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvChia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grToff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvToff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grLead, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvLead, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grAttc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvAttc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grAttp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvAttp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        CType(Me.edCodchia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodlead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edLead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edOrganig.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edChiamata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tsGser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsGser.ResumeLayout(False)
        Me.NtsTabPage3.ResumeLayout(False)
        CType(Me.pnPage3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPage3.ResumeLayout(False)
        CType(Me.pnMappaDx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMappaDx.ResumeLayout(False)
        Me.pnMappaDx.PerformLayout()
        CType(Me.edTecDtAttiv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckTecSel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckTecVis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.liTecnici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnMappaSx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMappaSx.ResumeLayout(False)
        Me.pnMappaSx.PerformLayout()
        CType(Me.cbAttAssegn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckLeadOrd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckLeadInso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.liAttprevc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckAttNonConf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NtsTabPage1.ResumeLayout(False)
        CType(Me.pnTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab1.ResumeLayout(False)
        Me.NtsTabPage2.ResumeLayout(False)
        CType(Me.pnTab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
