Option Strict Off
Option Explicit On

Partial Public Class FRMCSORGA
    Inherits FRM__CHIL

    Private Sub InitializeComponent()
        Me.NtsBarManager1 = New SytaVan.NTSBarManager
        Me.tlbMain = New SytaVan.NTSBar
        Me.tlbSalvaNuovo = New SytaVan.NTSBarButtonItem
        Me.tlbSalva = New SytaVan.NTSBarButtonItem
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem
        Me.tlbCancella = New SytaVan.NTSBarButtonItem
        Me.tlbZoom = New SytaVan.NTSBarButtonItem
        Me.tlbImpostaStampante = New SytaVan.NTSBarButtonItem
        Me.tlbGuida = New SytaVan.NTSBarButtonItem
        Me.tlbEsci = New SytaVan.NTSBarButtonItem
        Me.pnRight = New SytaVan.NTSPanel
        Me.pnLeft = New SytaVan.NTSPanel
        Me.pnBottom = New SytaVan.NTSPanel
        Me.pnTop = New SytaVan.NTSPanel
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.lbProgr = New SytaVan.NTSLabel
        Me.edProgr = New SytaVan.NTSTextBoxNum
        Me.edTipork = New SytaVan.NTSTextBoxStr
        Me.lbDescodlead = New SytaVan.NTSLabel
        Me.lbConto = New SytaVan.NTSLabel
        Me.edConto = New SytaVan.NTSTextBoxNum
        Me.lbDesconto = New SytaVan.NTSLabel
        Me.lbCoddest = New SytaVan.NTSLabel
        Me.edCoddest = New SytaVan.NTSTextBoxNum
        Me.lbDescoddest = New SytaVan.NTSLabel
        Me.lbSede = New SytaVan.NTSLabel
        Me.edSede = New SytaVan.NTSTextBoxStr
        Me.lbDivis = New SytaVan.NTSLabel
        Me.edDivis = New SytaVan.NTSTextBoxStr
        Me.lbRep = New SytaVan.NTSLabel
        Me.edRep = New SytaVan.NTSTextBoxStr
        Me.lbCodruaz = New SytaVan.NTSLabel
        Me.edCodruaz = New SytaVan.NTSTextBoxStr
        Me.lbDescodruaz = New SytaVan.NTSLabel
        Me.lbCodcont = New SytaVan.NTSLabel
        Me.edCodcont = New SytaVan.NTSTextBoxNum
        Me.lbDescodcont = New SytaVan.NTSLabel
        Me.lbTelef = New SytaVan.NTSLabel
        Me.edTelef = New SytaVan.NTSTextBoxStr
        Me.lbCell = New SytaVan.NTSLabel
        Me.edCell = New SytaVan.NTSTextBoxStr
        Me.lbFax = New SytaVan.NTSLabel
        Me.edFax = New SytaVan.NTSTextBoxStr
        Me.lbEmail = New SytaVan.NTSLabel
        Me.edEmail = New SytaVan.NTSTextBoxStr
        Me.lbDtiniz = New SytaVan.NTSLabel
        Me.edDtiniz = New SytaVan.NTSTextBoxData
        Me.lbDtfine = New SytaVan.NTSLabel
        Me.edDtfine = New SytaVan.NTSTextBoxData
        Me.lbTitolo = New SytaVan.NTSLabel
        Me.edTitolo = New SytaVan.NTSTextBoxStr
        Me.lbDescont = New SytaVan.NTSLabel
        Me.edDescont = New SytaVan.NTSTextBoxStr
        Me.lbDescont2 = New SytaVan.NTSLabel
        Me.edDescont2 = New SytaVan.NTSTextBoxStr
        Me.lbIndir = New SytaVan.NTSLabel
        Me.edIndir = New SytaVan.NTSTextBoxStr
        Me.lbCapCittaProv = New SytaVan.NTSLabel
        Me.edCap = New SytaVan.NTSTextBoxStr
        Me.edCitta = New SytaVan.NTSTextBoxStr
        Me.edProv = New SytaVan.NTSTextBoxStr
        Me.lbStato = New SytaVan.NTSLabel
        Me.edStato = New SytaVan.NTSTextBoxStr
        Me.lbDesstato = New SytaVan.NTSLabel
        Me.lbDatnasc = New SytaVan.NTSLabel
        Me.edDatnasc = New SytaVan.NTSTextBoxData
        Me.lbSesso = New SytaVan.NTSLabel
        Me.cbSesso = New SytaVan.NTSComboBox
        Me.lbUsaem = New SytaVan.NTSLabel
        Me.cbUsaem = New SytaVan.NTSComboBox
        Me.lbMansioni = New SytaVan.NTSLabel
        Me.edMansioni = New SytaVan.NTSMemoBox
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnRight.SuspendLayout()
        CType(Me.pnLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnLeft.SuspendLayout()
        CType(Me.pnBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnBottom.SuspendLayout()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        CType(Me.edProgr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTipork.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edConto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCoddest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSede.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDivis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edRep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodruaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodcont.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTelef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCell.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDtiniz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDtfine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTitolo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDescont.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDescont2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edIndir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCitta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edProv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edStato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDatnasc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbSesso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbUsaem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edMansioni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NtsBarManager1
        '
        Me.NtsBarManager1.AllowCustomization = False
        Me.NtsBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.tlbMain})
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.NtsBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.NtsBarManager1.Form = Me
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbSalvaNuovo, Me.tlbSalva, Me.tlbRipristina, Me.tlbCancella, Me.tlbZoom, Me.tlbImpostaStampante, Me.tlbGuida, Me.tlbEsci})
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalvaNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImpostaStampante, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbSalvaNuovo
        '
        Me.tlbSalvaNuovo.Caption = "Salva e nuovo"
        Me.tlbSalvaNuovo.GlyphPath = ""
        Me.tlbSalvaNuovo.Name = "tlbSalvaNuovo"
        Me.tlbSalvaNuovo.Visible = True
        '
        'tlbSalva
        '
        Me.tlbSalva.Caption = "Salva"
        Me.tlbSalva.GlyphPath = ""
        Me.tlbSalva.Name = "tlbSalva"
        Me.tlbSalva.Visible = True
        '
        'tlbRipristina
        '
        Me.tlbRipristina.Caption = "Ripristina"
        Me.tlbRipristina.GlyphPath = ""
        Me.tlbRipristina.Name = "tlbRipristina"
        Me.tlbRipristina.Visible = True
        '
        'tlbCancella
        '
        Me.tlbCancella.Caption = "Cancella"
        Me.tlbCancella.GlyphPath = ""
        Me.tlbCancella.Name = "tlbCancella"
        Me.tlbCancella.Visible = True
        '
        'tlbZoom
        '
        Me.tlbZoom.Caption = "Zoom"
        Me.tlbZoom.GlyphPath = ""
        Me.tlbZoom.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.tlbZoom.Name = "tlbZoom"
        Me.tlbZoom.Visible = True
        '
        'tlbImpostaStampante
        '
        Me.tlbImpostaStampante.Caption = "Imposta stampante"
        Me.tlbImpostaStampante.GlyphPath = ""
        Me.tlbImpostaStampante.Name = "tlbImpostaStampante"
        Me.tlbImpostaStampante.Visible = True
        '
        'tlbGuida
        '
        Me.tlbGuida.Caption = "Guida"
        Me.tlbGuida.GlyphPath = ""
        Me.tlbGuida.Name = "tlbGuida"
        Me.tlbGuida.Visible = True
        '
        'tlbEsci
        '
        Me.tlbEsci.Caption = "Esci"
        Me.tlbEsci.GlyphPath = ""
        Me.tlbEsci.Name = "tlbEsci"
        Me.tlbEsci.Visible = True
        '
        'pnRight
        '
        Me.pnRight.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnRight.Controls.Add(Me.lbTitolo)
        Me.pnRight.Controls.Add(Me.edTitolo)
        Me.pnRight.Controls.Add(Me.lbDescont)
        Me.pnRight.Controls.Add(Me.edDescont)
        Me.pnRight.Controls.Add(Me.lbDescont2)
        Me.pnRight.Controls.Add(Me.edDescont2)
        Me.pnRight.Controls.Add(Me.lbIndir)
        Me.pnRight.Controls.Add(Me.edIndir)
        Me.pnRight.Controls.Add(Me.lbCapCittaProv)
        Me.pnRight.Controls.Add(Me.edCap)
        Me.pnRight.Controls.Add(Me.edCitta)
        Me.pnRight.Controls.Add(Me.edProv)
        Me.pnRight.Controls.Add(Me.lbStato)
        Me.pnRight.Controls.Add(Me.edStato)
        Me.pnRight.Controls.Add(Me.lbDesstato)
        Me.pnRight.Controls.Add(Me.lbDatnasc)
        Me.pnRight.Controls.Add(Me.edDatnasc)
        Me.pnRight.Controls.Add(Me.lbSesso)
        Me.pnRight.Controls.Add(Me.cbSesso)
        Me.pnRight.Controls.Add(Me.lbUsaem)
        Me.pnRight.Controls.Add(Me.cbUsaem)
        Me.pnRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnRight.Location = New System.Drawing.Point(390, 66)
        Me.pnRight.Name = "pnRight"
        Me.pnRight.Size = New System.Drawing.Size(390, 304)
        Me.pnRight.TabIndex = 0
        '
        'pnLeft
        '
        Me.pnLeft.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnLeft.Controls.Add(Me.lbConto)
        Me.pnLeft.Controls.Add(Me.edConto)
        Me.pnLeft.Controls.Add(Me.lbDesconto)
        Me.pnLeft.Controls.Add(Me.lbCoddest)
        Me.pnLeft.Controls.Add(Me.edCoddest)
        Me.pnLeft.Controls.Add(Me.lbDescoddest)
        Me.pnLeft.Controls.Add(Me.lbSede)
        Me.pnLeft.Controls.Add(Me.edSede)
        Me.pnLeft.Controls.Add(Me.lbDivis)
        Me.pnLeft.Controls.Add(Me.edDivis)
        Me.pnLeft.Controls.Add(Me.lbRep)
        Me.pnLeft.Controls.Add(Me.edRep)
        Me.pnLeft.Controls.Add(Me.lbCodruaz)
        Me.pnLeft.Controls.Add(Me.edCodruaz)
        Me.pnLeft.Controls.Add(Me.lbDescodruaz)
        Me.pnLeft.Controls.Add(Me.lbCodcont)
        Me.pnLeft.Controls.Add(Me.edCodcont)
        Me.pnLeft.Controls.Add(Me.lbDescodcont)
        Me.pnLeft.Controls.Add(Me.lbTelef)
        Me.pnLeft.Controls.Add(Me.edTelef)
        Me.pnLeft.Controls.Add(Me.lbCell)
        Me.pnLeft.Controls.Add(Me.edCell)
        Me.pnLeft.Controls.Add(Me.lbFax)
        Me.pnLeft.Controls.Add(Me.edFax)
        Me.pnLeft.Controls.Add(Me.lbEmail)
        Me.pnLeft.Controls.Add(Me.edEmail)
        Me.pnLeft.Controls.Add(Me.lbDtiniz)
        Me.pnLeft.Controls.Add(Me.edDtiniz)
        Me.pnLeft.Controls.Add(Me.lbDtfine)
        Me.pnLeft.Controls.Add(Me.edDtfine)
        Me.pnLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnLeft.Location = New System.Drawing.Point(0, 66)
        Me.pnLeft.Name = "pnLeft"
        Me.pnLeft.Size = New System.Drawing.Size(390, 304)
        Me.pnLeft.TabIndex = 1
        '
        'pnBottom
        '
        Me.pnBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnBottom.Controls.Add(Me.lbMansioni)
        Me.pnBottom.Controls.Add(Me.edMansioni)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 370)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(780, 100)
        Me.pnBottom.TabIndex = 2
        '
        'pnTop
        '
        Me.pnTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTop.Controls.Add(Me.lbProgr)
        Me.pnTop.Controls.Add(Me.edProgr)
        Me.pnTop.Controls.Add(Me.edTipork)
        Me.pnTop.Controls.Add(Me.lbDescodlead)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 30)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(780, 36)
        Me.pnTop.TabIndex = 3
        '
        'lbProgr
        '
        Me.lbProgr.AutoSize = True
        Me.lbProgr.Location = New System.Drawing.Point(8, 11)
        Me.lbProgr.Name = "lbProgr"
        Me.lbProgr.Size = New System.Drawing.Size(60, 13)
        Me.lbProgr.TabIndex = 0
        Me.lbProgr.Text = "ID Contatto"
        '
        'edProgr
        '
        Me.edProgr.EditValue = "0"
        Me.edProgr.Enabled = False
        Me.edProgr.Location = New System.Drawing.Point(110, 8)
        Me.edProgr.Name = "edProgr"
        Me.edProgr.NTSFormat = "0"
        Me.edProgr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edProgr.Size = New System.Drawing.Size(80, 20)
        Me.edProgr.TabIndex = 1
        '
        'edTipork
        '
        Me.edTipork.EditValue = ""
        Me.edTipork.Location = New System.Drawing.Point(195, 8)
        Me.edTipork.Name = "edTipork"
        Me.edTipork.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edTipork.Size = New System.Drawing.Size(30, 20)
        Me.edTipork.TabIndex = 2
        Me.edTipork.Visible = False
        '
        'lbDescodlead
        '
        Me.lbDescodlead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodlead.Location = New System.Drawing.Point(230, 8)
        Me.lbDescodlead.Name = "lbDescodlead"
        Me.lbDescodlead.Size = New System.Drawing.Size(540, 20)
        Me.lbDescodlead.TabIndex = 3
        Me.lbDescodlead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbConto
        '
        Me.lbConto.AutoSize = True
        Me.lbConto.Location = New System.Drawing.Point(8, 11)
        Me.lbConto.Name = "lbConto"
        Me.lbConto.Size = New System.Drawing.Size(80, 13)
        Me.lbConto.TabIndex = 0
        Me.lbConto.Text = "Conto"
        '
        'edConto
        '
        Me.edConto.EditValue = "0"
        Me.edConto.Location = New System.Drawing.Point(110, 8)
        Me.edConto.Name = "edConto"
        Me.edConto.NTSFormat = "0"
        Me.edConto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edConto.Size = New System.Drawing.Size(80, 20)
        Me.edConto.TabIndex = 1
        '
        'lbDesconto
        '
        Me.lbDesconto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesconto.Location = New System.Drawing.Point(195, 8)
        Me.lbDesconto.Name = "lbDesconto"
        Me.lbDesconto.Size = New System.Drawing.Size(185, 20)
        Me.lbDesconto.TabIndex = 2
        Me.lbDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCoddest
        '
        Me.lbCoddest.AutoSize = True
        Me.lbCoddest.Location = New System.Drawing.Point(8, 35)
        Me.lbCoddest.Name = "lbCoddest"
        Me.lbCoddest.Size = New System.Drawing.Size(80, 13)
        Me.lbCoddest.TabIndex = 3
        Me.lbCoddest.Text = "Destinazione"
        '
        'edCoddest
        '
        Me.edCoddest.EditValue = "0"
        Me.edCoddest.Location = New System.Drawing.Point(110, 32)
        Me.edCoddest.Name = "edCoddest"
        Me.edCoddest.NTSFormat = "0"
        Me.edCoddest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCoddest.Size = New System.Drawing.Size(80, 20)
        Me.edCoddest.TabIndex = 4
        '
        'lbDescoddest
        '
        Me.lbDescoddest.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescoddest.Location = New System.Drawing.Point(195, 32)
        Me.lbDescoddest.Name = "lbDescoddest"
        Me.lbDescoddest.Size = New System.Drawing.Size(185, 20)
        Me.lbDescoddest.TabIndex = 5
        Me.lbDescoddest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSede
        '
        Me.lbSede.AutoSize = True
        Me.lbSede.Location = New System.Drawing.Point(8, 59)
        Me.lbSede.Name = "lbSede"
        Me.lbSede.Size = New System.Drawing.Size(80, 13)
        Me.lbSede.TabIndex = 6
        Me.lbSede.Text = "Sede"
        '
        'edSede
        '
        Me.edSede.EditValue = ""
        Me.edSede.Location = New System.Drawing.Point(110, 56)
        Me.edSede.Name = "edSede"
        Me.edSede.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edSede.Size = New System.Drawing.Size(270, 20)
        Me.edSede.TabIndex = 7
        '
        'lbDivis
        '
        Me.lbDivis.AutoSize = True
        Me.lbDivis.Location = New System.Drawing.Point(8, 83)
        Me.lbDivis.Name = "lbDivis"
        Me.lbDivis.Size = New System.Drawing.Size(80, 13)
        Me.lbDivis.TabIndex = 8
        Me.lbDivis.Text = "Divisione"
        '
        'edDivis
        '
        Me.edDivis.EditValue = ""
        Me.edDivis.Location = New System.Drawing.Point(110, 80)
        Me.edDivis.Name = "edDivis"
        Me.edDivis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDivis.Size = New System.Drawing.Size(270, 20)
        Me.edDivis.TabIndex = 9
        '
        'lbRep
        '
        Me.lbRep.AutoSize = True
        Me.lbRep.Location = New System.Drawing.Point(8, 107)
        Me.lbRep.Name = "lbRep"
        Me.lbRep.Size = New System.Drawing.Size(80, 13)
        Me.lbRep.TabIndex = 10
        Me.lbRep.Text = "Reparto"
        '
        'edRep
        '
        Me.edRep.EditValue = ""
        Me.edRep.Location = New System.Drawing.Point(110, 104)
        Me.edRep.Name = "edRep"
        Me.edRep.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edRep.Size = New System.Drawing.Size(270, 20)
        Me.edRep.TabIndex = 11
        '
        'lbCodruaz
        '
        Me.lbCodruaz.AutoSize = True
        Me.lbCodruaz.Location = New System.Drawing.Point(8, 131)
        Me.lbCodruaz.Name = "lbCodruaz"
        Me.lbCodruaz.Size = New System.Drawing.Size(80, 13)
        Me.lbCodruaz.TabIndex = 12
        Me.lbCodruaz.Text = "Ruolo aziendale"
        '
        'edCodruaz
        '
        Me.edCodruaz.EditValue = ""
        Me.edCodruaz.Location = New System.Drawing.Point(110, 128)
        Me.edCodruaz.Name = "edCodruaz"
        Me.edCodruaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodruaz.Size = New System.Drawing.Size(80, 20)
        Me.edCodruaz.TabIndex = 13
        '
        'lbDescodruaz
        '
        Me.lbDescodruaz.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodruaz.Location = New System.Drawing.Point(195, 128)
        Me.lbDescodruaz.Name = "lbDescodruaz"
        Me.lbDescodruaz.Size = New System.Drawing.Size(185, 20)
        Me.lbDescodruaz.TabIndex = 14
        Me.lbDescodruaz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCodcont
        '
        Me.lbCodcont.AutoSize = True
        Me.lbCodcont.Location = New System.Drawing.Point(8, 155)
        Me.lbCodcont.Name = "lbCodcont"
        Me.lbCodcont.Size = New System.Drawing.Size(80, 13)
        Me.lbCodcont.TabIndex = 15
        Me.lbCodcont.Text = "Risorsa/contatto"
        '
        'edCodcont
        '
        Me.edCodcont.EditValue = "0"
        Me.edCodcont.Location = New System.Drawing.Point(110, 152)
        Me.edCodcont.Name = "edCodcont"
        Me.edCodcont.NTSFormat = "0"
        Me.edCodcont.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodcont.Size = New System.Drawing.Size(80, 20)
        Me.edCodcont.TabIndex = 16
        '
        'lbDescodcont
        '
        Me.lbDescodcont.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodcont.Location = New System.Drawing.Point(195, 152)
        Me.lbDescodcont.Name = "lbDescodcont"
        Me.lbDescodcont.Size = New System.Drawing.Size(185, 20)
        Me.lbDescodcont.TabIndex = 17
        Me.lbDescodcont.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTelef
        '
        Me.lbTelef.AutoSize = True
        Me.lbTelef.Location = New System.Drawing.Point(8, 179)
        Me.lbTelef.Name = "lbTelef"
        Me.lbTelef.Size = New System.Drawing.Size(80, 13)
        Me.lbTelef.TabIndex = 18
        Me.lbTelef.Text = "Telefono"
        '
        'edTelef
        '
        Me.edTelef.EditValue = ""
        Me.edTelef.Location = New System.Drawing.Point(110, 176)
        Me.edTelef.Name = "edTelef"
        Me.edTelef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edTelef.Size = New System.Drawing.Size(180, 20)
        Me.edTelef.TabIndex = 19
        '
        'lbCell
        '
        Me.lbCell.AutoSize = True
        Me.lbCell.Location = New System.Drawing.Point(8, 203)
        Me.lbCell.Name = "lbCell"
        Me.lbCell.Size = New System.Drawing.Size(80, 13)
        Me.lbCell.TabIndex = 20
        Me.lbCell.Text = "Cellulare"
        '
        'edCell
        '
        Me.edCell.EditValue = ""
        Me.edCell.Location = New System.Drawing.Point(110, 200)
        Me.edCell.Name = "edCell"
        Me.edCell.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCell.Size = New System.Drawing.Size(180, 20)
        Me.edCell.TabIndex = 21
        '
        'lbFax
        '
        Me.lbFax.AutoSize = True
        Me.lbFax.Location = New System.Drawing.Point(8, 227)
        Me.lbFax.Name = "lbFax"
        Me.lbFax.Size = New System.Drawing.Size(80, 13)
        Me.lbFax.TabIndex = 22
        Me.lbFax.Text = "Fax"
        '
        'edFax
        '
        Me.edFax.EditValue = ""
        Me.edFax.Location = New System.Drawing.Point(110, 224)
        Me.edFax.Name = "edFax"
        Me.edFax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edFax.Size = New System.Drawing.Size(180, 20)
        Me.edFax.TabIndex = 23
        '
        'lbEmail
        '
        Me.lbEmail.AutoSize = True
        Me.lbEmail.Location = New System.Drawing.Point(8, 251)
        Me.lbEmail.Name = "lbEmail"
        Me.lbEmail.Size = New System.Drawing.Size(80, 13)
        Me.lbEmail.TabIndex = 24
        Me.lbEmail.Text = "E-mail"
        '
        'edEmail
        '
        Me.edEmail.EditValue = ""
        Me.edEmail.Location = New System.Drawing.Point(110, 248)
        Me.edEmail.Name = "edEmail"
        Me.edEmail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEmail.Size = New System.Drawing.Size(270, 20)
        Me.edEmail.TabIndex = 25
        '
        'lbDtiniz
        '
        Me.lbDtiniz.AutoSize = True
        Me.lbDtiniz.Location = New System.Drawing.Point(8, 275)
        Me.lbDtiniz.Name = "lbDtiniz"
        Me.lbDtiniz.Size = New System.Drawing.Size(80, 13)
        Me.lbDtiniz.TabIndex = 26
        Me.lbDtiniz.Text = "Validità dal"
        '
        'edDtiniz
        '
        Me.edDtiniz.EditValue = ""
        Me.edDtiniz.Location = New System.Drawing.Point(110, 272)
        Me.edDtiniz.Name = "edDtiniz"
        Me.edDtiniz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDtiniz.Size = New System.Drawing.Size(90, 20)
        Me.edDtiniz.TabIndex = 27
        '
        'lbDtfine
        '
        Me.lbDtfine.AutoSize = True
        Me.lbDtfine.Location = New System.Drawing.Point(210, 275)
        Me.lbDtfine.Name = "lbDtfine"
        Me.lbDtfine.Size = New System.Drawing.Size(20, 13)
        Me.lbDtfine.TabIndex = 28
        Me.lbDtfine.Text = "al"
        '
        'edDtfine
        '
        Me.edDtfine.EditValue = ""
        Me.edDtfine.Location = New System.Drawing.Point(235, 272)
        Me.edDtfine.Name = "edDtfine"
        Me.edDtfine.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDtfine.Size = New System.Drawing.Size(90, 20)
        Me.edDtfine.TabIndex = 29
        '
        'lbTitolo
        '
        Me.lbTitolo.AutoSize = True
        Me.lbTitolo.Location = New System.Drawing.Point(8, 11)
        Me.lbTitolo.Name = "lbTitolo"
        Me.lbTitolo.Size = New System.Drawing.Size(80, 13)
        Me.lbTitolo.TabIndex = 0
        Me.lbTitolo.Text = "Titolo"
        '
        'edTitolo
        '
        Me.edTitolo.EditValue = ""
        Me.edTitolo.Location = New System.Drawing.Point(100, 8)
        Me.edTitolo.Name = "edTitolo"
        Me.edTitolo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edTitolo.Size = New System.Drawing.Size(80, 20)
        Me.edTitolo.TabIndex = 1
        '
        'lbDescont
        '
        Me.lbDescont.AutoSize = True
        Me.lbDescont.Location = New System.Drawing.Point(8, 35)
        Me.lbDescont.Name = "lbDescont"
        Me.lbDescont.Size = New System.Drawing.Size(80, 13)
        Me.lbDescont.TabIndex = 2
        Me.lbDescont.Text = "Cognome"
        '
        'edDescont
        '
        Me.edDescont.EditValue = ""
        Me.edDescont.Location = New System.Drawing.Point(100, 32)
        Me.edDescont.Name = "edDescont"
        Me.edDescont.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDescont.Size = New System.Drawing.Size(270, 20)
        Me.edDescont.TabIndex = 3
        '
        'lbDescont2
        '
        Me.lbDescont2.AutoSize = True
        Me.lbDescont2.Location = New System.Drawing.Point(8, 59)
        Me.lbDescont2.Name = "lbDescont2"
        Me.lbDescont2.Size = New System.Drawing.Size(80, 13)
        Me.lbDescont2.TabIndex = 4
        Me.lbDescont2.Text = "Nome"
        '
        'edDescont2
        '
        Me.edDescont2.EditValue = ""
        Me.edDescont2.Location = New System.Drawing.Point(100, 56)
        Me.edDescont2.Name = "edDescont2"
        Me.edDescont2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDescont2.Size = New System.Drawing.Size(270, 20)
        Me.edDescont2.TabIndex = 5
        '
        'lbIndir
        '
        Me.lbIndir.AutoSize = True
        Me.lbIndir.Location = New System.Drawing.Point(8, 83)
        Me.lbIndir.Name = "lbIndir"
        Me.lbIndir.Size = New System.Drawing.Size(80, 13)
        Me.lbIndir.TabIndex = 6
        Me.lbIndir.Text = "Indirizzo"
        '
        'edIndir
        '
        Me.edIndir.EditValue = ""
        Me.edIndir.Location = New System.Drawing.Point(100, 80)
        Me.edIndir.Name = "edIndir"
        Me.edIndir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edIndir.Size = New System.Drawing.Size(270, 20)
        Me.edIndir.TabIndex = 7
        '
        'lbCapCittaProv
        '
        Me.lbCapCittaProv.AutoSize = True
        Me.lbCapCittaProv.Location = New System.Drawing.Point(8, 107)
        Me.lbCapCittaProv.Name = "lbCapCittaProv"
        Me.lbCapCittaProv.Size = New System.Drawing.Size(80, 13)
        Me.lbCapCittaProv.TabIndex = 8
        Me.lbCapCittaProv.Text = "CAP/Città/Prov."
        '
        'edCap
        '
        Me.edCap.EditValue = ""
        Me.edCap.Location = New System.Drawing.Point(100, 104)
        Me.edCap.Name = "edCap"
        Me.edCap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCap.Size = New System.Drawing.Size(55, 20)
        Me.edCap.TabIndex = 9
        '
        'edCitta
        '
        Me.edCitta.EditValue = ""
        Me.edCitta.Location = New System.Drawing.Point(160, 104)
        Me.edCitta.Name = "edCitta"
        Me.edCitta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCitta.Size = New System.Drawing.Size(170, 20)
        Me.edCitta.TabIndex = 10
        '
        'edProv
        '
        Me.edProv.EditValue = ""
        Me.edProv.Location = New System.Drawing.Point(335, 104)
        Me.edProv.Name = "edProv"
        Me.edProv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edProv.Size = New System.Drawing.Size(35, 20)
        Me.edProv.TabIndex = 11
        '
        'lbStato
        '
        Me.lbStato.AutoSize = True
        Me.lbStato.Location = New System.Drawing.Point(8, 131)
        Me.lbStato.Name = "lbStato"
        Me.lbStato.Size = New System.Drawing.Size(80, 13)
        Me.lbStato.TabIndex = 12
        Me.lbStato.Text = "Stato"
        '
        'edStato
        '
        Me.edStato.EditValue = ""
        Me.edStato.Location = New System.Drawing.Point(100, 128)
        Me.edStato.Name = "edStato"
        Me.edStato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edStato.Size = New System.Drawing.Size(50, 20)
        Me.edStato.TabIndex = 13
        '
        'lbDesstato
        '
        Me.lbDesstato.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesstato.Location = New System.Drawing.Point(155, 128)
        Me.lbDesstato.Name = "lbDesstato"
        Me.lbDesstato.Size = New System.Drawing.Size(215, 20)
        Me.lbDesstato.TabIndex = 14
        Me.lbDesstato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbDatnasc
        '
        Me.lbDatnasc.AutoSize = True
        Me.lbDatnasc.Location = New System.Drawing.Point(8, 155)
        Me.lbDatnasc.Name = "lbDatnasc"
        Me.lbDatnasc.Size = New System.Drawing.Size(80, 13)
        Me.lbDatnasc.TabIndex = 15
        Me.lbDatnasc.Text = "Data di nascita"
        '
        'edDatnasc
        '
        Me.edDatnasc.EditValue = ""
        Me.edDatnasc.Location = New System.Drawing.Point(100, 152)
        Me.edDatnasc.Name = "edDatnasc"
        Me.edDatnasc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDatnasc.Size = New System.Drawing.Size(90, 20)
        Me.edDatnasc.TabIndex = 16
        '
        'lbSesso
        '
        Me.lbSesso.AutoSize = True
        Me.lbSesso.Location = New System.Drawing.Point(8, 179)
        Me.lbSesso.Name = "lbSesso"
        Me.lbSesso.Size = New System.Drawing.Size(80, 13)
        Me.lbSesso.TabIndex = 17
        Me.lbSesso.Text = "Sesso"
        '
        'cbSesso
        '
        Me.cbSesso.DataSource = Nothing
        Me.cbSesso.DisplayMember = ""
        Me.cbSesso.Location = New System.Drawing.Point(100, 176)
        Me.cbSesso.Name = "cbSesso"
        Me.cbSesso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbSesso.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbSesso.SelectedValue = ""
        Me.cbSesso.Size = New System.Drawing.Size(120, 20)
        Me.cbSesso.TabIndex = 18
        '
        'lbUsaem
        '
        Me.lbUsaem.AutoSize = True
        Me.lbUsaem.Location = New System.Drawing.Point(8, 203)
        Me.lbUsaem.Name = "lbUsaem"
        Me.lbUsaem.Size = New System.Drawing.Size(80, 13)
        Me.lbUsaem.TabIndex = 19
        Me.lbUsaem.Text = "Corrispondenza"
        '
        'cbUsaem
        '
        Me.cbUsaem.DataSource = Nothing
        Me.cbUsaem.DisplayMember = ""
        Me.cbUsaem.Location = New System.Drawing.Point(100, 200)
        Me.cbUsaem.Name = "cbUsaem"
        Me.cbUsaem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbUsaem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbUsaem.SelectedValue = ""
        Me.cbUsaem.Size = New System.Drawing.Size(180, 20)
        Me.cbUsaem.TabIndex = 20
        '
        'lbMansioni
        '
        Me.lbMansioni.AutoSize = True
        Me.lbMansioni.Location = New System.Drawing.Point(8, 11)
        Me.lbMansioni.Name = "lbMansioni"
        Me.lbMansioni.Size = New System.Drawing.Size(60, 13)
        Me.lbMansioni.TabIndex = 0
        Me.lbMansioni.Text = "Mansioni"
        '
        'edMansioni
        '
        Me.edMansioni.EditValue = ""
        Me.edMansioni.Location = New System.Drawing.Point(110, 8)
        Me.edMansioni.Name = "edMansioni"
        Me.edMansioni.Size = New System.Drawing.Size(660, 84)
        Me.edMansioni.TabIndex = 1
        '
        'FRMCSORGA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(780, 470)
        Me.Controls.Add(Me.pnRight)
        Me.Controls.Add(Me.pnLeft)
        Me.Controls.Add(Me.pnBottom)
        Me.Controls.Add(Me.pnTop)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRMCSORGA"
        Me.Text = "GESTIONE CONTATTO"
        CType(Me.edMansioni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbUsaem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbSesso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDatnasc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edStato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edProv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCitta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edIndir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDescont2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDescont.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTitolo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDtfine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDtiniz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCell.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTelef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodcont.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodruaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edRep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDivis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSede.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCoddest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edConto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTipork.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edProgr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        CType(Me.pnBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnBottom.ResumeLayout(False)
        CType(Me.pnLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnLeft.ResumeLayout(False)
        CType(Me.pnRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnRight.ResumeLayout(False)
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
