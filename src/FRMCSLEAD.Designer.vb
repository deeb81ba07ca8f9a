Option Strict Off
Option Explicit On

Partial Public Class FRMCSLEAD
    Inherits FRM__CHIL

    Private Sub InitializeComponent()
        Me.NtsBarManager1 = New SytaVan.NTSBarManager
        Me.tlbMain = New SytaVan.NTSBar
        Me.tlbNuovo = New SytaVan.NTSBarButtonItem
        Me.tlbApri = New SytaVan.NTSBarButtonItem
        Me.tlbSalva = New SytaVan.NTSBarButtonItem
        Me.tlbSalvaEsci = New SytaVan.NTSBarButtonItem
        Me.tlbRipristina = New SytaVan.NTSBarButtonItem
        Me.tlbCancella = New SytaVan.NTSBarButtonItem
        Me.tlbZoom = New SytaVan.NTSBarButtonItem
        Me.tlbEstensioni = New SytaVan.NTSBarButtonItem
        Me.tlbOle = New SytaVan.NTSBarButtonItem
        Me.tlbSitoWeb = New SytaVan.NTSBarButtonItem
        Me.tlbImpostaStampante = New SytaVan.NTSBarButtonItem
        Me.tlbGuida = New SytaVan.NTSBarButtonItem
        Me.tlbEsci = New SytaVan.NTSBarButtonItem
        Me.tsLead = New SytaVan.NTSTabControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.NtsTabPage1 = New SytaVan.NTSTabPage
        Me.NtsTabPage2 = New SytaVan.NTSTabPage
        Me.NtsTabPage3 = New SytaVan.NTSTabPage
        Me.pnTab1Grid = New SytaVan.NTSPanel
        Me.pnTab1Top = New SytaVan.NTSPanel
        Me.fmGrid = New SytaVan.NTSGroupBox
        Me.grOrga = New SytaVan.NTSGrid
        Me.grvOrga = New SytaVan.NTSGridView
        Me.og_progr = New SytaVan.NTSGridColumn
        Me.og_titolo = New SytaVan.NTSGridColumn
        Me.og_descont = New SytaVan.NTSGridColumn
        Me.og_descont2 = New SytaVan.NTSGridColumn
        Me.og_telef = New SytaVan.NTSGridColumn
        Me.og_cell = New SytaVan.NTSGridColumn
        Me.og_fax = New SytaVan.NTSGridColumn
        Me.og_email = New SytaVan.NTSGridColumn
        Me.og_codruaz = New SytaVan.NTSGridColumn
        Me.xx_codruaz = New SytaVan.NTSGridColumn
        Me.og_mansioni = New SytaVan.NTSGridColumn
        Me.og_sede = New SytaVan.NTSGridColumn
        Me.og_divis = New SytaVan.NTSGridColumn
        Me.og_rep = New SytaVan.NTSGridColumn
        Me.og_coddest = New SytaVan.NTSGridColumn
        Me.xx_coddest = New SytaVan.NTSGridColumn
        Me.og_indir = New SytaVan.NTSGridColumn
        Me.og_cap = New SytaVan.NTSGridColumn
        Me.og_citta = New SytaVan.NTSGridColumn
        Me.og_prov = New SytaVan.NTSGridColumn
        Me.og_stato = New SytaVan.NTSGridColumn
        Me.xx_stato = New SytaVan.NTSGridColumn
        Me.og_datnasc = New SytaVan.NTSGridColumn
        Me.xx_sesso = New SytaVan.NTSGridColumn
        Me.og_dtiniz = New SytaVan.NTSGridColumn
        Me.og_dtfine = New SytaVan.NTSGridColumn
        Me.og_codcont = New SytaVan.NTSGridColumn
        Me.og_usaem = New SytaVan.NTSGridColumn
        Me.pnTab1Left = New SytaVan.NTSPanel
        Me.lbCodlead = New SytaVan.NTSLabel
        Me.edCodlead = New SytaVan.NTSTextBoxNum
        Me.lbTitolo = New SytaVan.NTSLabel
        Me.edTitolo = New SytaVan.NTSTextBoxStr
        Me.lbDescr1 = New SytaVan.NTSLabel
        Me.edDescr1 = New SytaVan.NTSTextBoxStr
        Me.edDescr2 = New SytaVan.NTSTextBoxStr
        Me.lbIndir = New SytaVan.NTSLabel
        Me.edIndir = New SytaVan.NTSTextBoxStr
        Me.lbCAPCittaProv = New SytaVan.NTSLabel
        Me.edCap = New SytaVan.NTSTextBoxStr
        Me.edCitta = New SytaVan.NTSTextBoxStr
        Me.edProv = New SytaVan.NTSTextBoxStr
        Me.lbStato = New SytaVan.NTSLabel
        Me.edStato = New SytaVan.NTSTextBoxStr
        Me.lbDesstato = New SytaVan.NTSLabel
        Me.lbCodfis = New SytaVan.NTSLabel
        Me.edCodfis = New SytaVan.NTSTextBoxStr
        Me.lbPariva = New SytaVan.NTSLabel
        Me.edPariva = New SytaVan.NTSTextBoxStr
        Me.lbAcclead = New SytaVan.NTSLabel
        Me.edAcclead = New SytaVan.NTSTextBoxStr
        Me.cmdAcclead = New SytaVan.NTSButton
        Me.lbSiglaric = New SytaVan.NTSLabel
        Me.edSiglaric = New SytaVan.NTSTextBoxStr
        Me.lbTelef = New SytaVan.NTSLabel
        Me.edTelef = New SytaVan.NTSTextBoxStr
        Me.lbFaxtlx = New SytaVan.NTSLabel
        Me.edFaxtlx = New SytaVan.NTSTextBoxStr
        Me.lbCell = New SytaVan.NTSLabel
        Me.edCell = New SytaVan.NTSTextBoxStr
        Me.lbEmail = New SytaVan.NTSLabel
        Me.edEmail = New SytaVan.NTSTextBoxStr
        Me.lbUsaem = New SytaVan.NTSLabel
        Me.cbUsaem = New SytaVan.NTSComboBox
        Me.lbContatt = New SytaVan.NTSLabel
        Me.edContatt = New SytaVan.NTSTextBoxStr
        Me.lbPrivacy = New SytaVan.NTSLabel
        Me.cbPrivacy = New SytaVan.NTSComboBox
        Me.ckContattato = New SytaVan.NTSCheckBox
        Me.ckNonint = New SytaVan.NTSCheckBox
        Me.pnTab2 = New SytaVan.NTSPanel
        Me.pnTab2Right = New SytaVan.NTSPanel
        Me.lbStatus = New SytaVan.NTSLabel
        Me.cbStatus = New SytaVan.NTSComboBox
        Me.lbConto = New SytaVan.NTSLabel
        Me.edConto = New SytaVan.NTSTextBoxNum
        Me.lbDesconto = New SytaVan.NTSLabel
        Me.lbCoddest = New SytaVan.NTSLabel
        Me.edCoddest = New SytaVan.NTSTextBoxNum
        Me.lbDescoddest = New SytaVan.NTSLabel
        Me.lbZona = New SytaVan.NTSLabel
        Me.edZona = New SytaVan.NTSTextBoxNum
        Me.lbDeszona = New SytaVan.NTSLabel
        Me.lbCateg = New SytaVan.NTSLabel
        Me.edCateg = New SytaVan.NTSTextBoxNum
        Me.lbDescateg = New SytaVan.NTSLabel
        Me.lbAgente = New SytaVan.NTSLabel
        Me.edAgente = New SytaVan.NTSTextBoxNum
        Me.lbDesagente = New SytaVan.NTSLabel
        Me.lbAgente2 = New SytaVan.NTSLabel
        Me.edAgente2 = New SytaVan.NTSTextBoxNum
        Me.lbDesagente2 = New SytaVan.NTSLabel
        Me.lbCodcana = New SytaVan.NTSLabel
        Me.edCodcana = New SytaVan.NTSTextBoxNum
        Me.lbDescodcana = New SytaVan.NTSLabel
        Me.lbCodcptr = New SytaVan.NTSLabel
        Me.edCodcptr = New SytaVan.NTSTextBoxNum
        Me.lbDescodcptr = New SytaVan.NTSLabel
        Me.lbCodpartn = New SytaVan.NTSLabel
        Me.edCodpartn = New SytaVan.NTSTextBoxNum
        Me.lbDescodpartn = New SytaVan.NTSLabel
        Me.lbCodperv = New SytaVan.NTSLabel
        Me.edCodperv = New SytaVan.NTSTextBoxNum
        Me.lbDescodperv = New SytaVan.NTSLabel
        Me.lbCodling = New SytaVan.NTSLabel
        Me.edCodling = New SytaVan.NTSTextBoxNum
        Me.lbDescodling = New SytaVan.NTSLabel
        Me.lbListino = New SytaVan.NTSLabel
        Me.edListino = New SytaVan.NTSTextBoxNum
        Me.lbDeslistino = New SytaVan.NTSLabel
        Me.lbClascon = New SytaVan.NTSLabel
        Me.edClascon = New SytaVan.NTSTextBoxNum
        Me.lbDesclascon = New SytaVan.NTSLabel
        Me.lbAbi = New SytaVan.NTSLabel
        Me.edAbi = New SytaVan.NTSTextBoxNum
        Me.edBanc1 = New SytaVan.NTSTextBoxStr
        Me.lbCab = New SytaVan.NTSLabel
        Me.edCab = New SytaVan.NTSTextBoxNum
        Me.edBanc2 = New SytaVan.NTSTextBoxStr
        Me.lbNote = New SytaVan.NTSLabel
        Me.edNote = New SytaVan.NTSTextBoxStr
        Me.pnTab3 = New SytaVan.NTSPanel
        Me.fmSitoWeb = New SytaVan.NTSGroupBox
        Me.lbWebsite = New SytaVan.NTSLabel
        Me.edWebsite = New SytaVan.NTSTextBoxStr
        Me.lbWebuid = New SytaVan.NTSLabel
        Me.edWebuid = New SytaVan.NTSTextBoxStr
        Me.lbWebpwd = New SytaVan.NTSLabel
        Me.edWebpwd = New SytaVan.NTSTextBoxStr
        Me.edNote2 = New SytaVan.NTSMemoBox
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tsLead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsLead.SuspendLayout()
        Me.NtsTabPage1.SuspendLayout()
        Me.NtsTabPage2.SuspendLayout()
        Me.NtsTabPage3.SuspendLayout()
        CType(Me.pnTab1Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab1Grid.SuspendLayout()
        CType(Me.pnTab1Top, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab1Top.SuspendLayout()
        CType(Me.fmGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmGrid.SuspendLayout()
        CType(Me.grOrga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvOrga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTab1Left, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab1Left.SuspendLayout()
        CType(Me.edCodlead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTitolo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDescr1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edDescr2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edIndir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCitta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edProv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edStato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodfis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edPariva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAcclead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edSiglaric.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edTelef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edFaxtlx.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCell.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbUsaem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edContatt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPrivacy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckContattato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckNonint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab2.SuspendLayout()
        CType(Me.pnTab2Right, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab2Right.SuspendLayout()
        CType(Me.cbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edConto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCoddest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edZona.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCateg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAgente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAgente2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodcana.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodcptr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodpartn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodperv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCodling.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edListino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edClascon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edAbi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBanc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edCab.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edBanc2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnTab3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTab3.SuspendLayout()
        CType(Me.fmSitoWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fmSitoWeb.SuspendLayout()
        CType(Me.edWebsite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edWebuid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edWebpwd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.edNote2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.NtsBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.tlbNuovo, Me.tlbApri, Me.tlbSalva, Me.tlbSalvaEsci, Me.tlbRipristina, Me.tlbCancella, Me.tlbZoom, Me.tlbEstensioni, Me.tlbOle, Me.tlbSitoWeb, Me.tlbImpostaStampante, Me.tlbGuida, Me.tlbEsci})
        '
        'tlbMain
        '
        Me.tlbMain.BarName = "tlbMain"
        Me.tlbMain.DockCol = 0
        Me.tlbMain.DockRow = 0
        Me.tlbMain.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.tlbMain.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.tlbNuovo), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbApri), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalva, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSalvaEsci), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbRipristina), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbCancella), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbZoom, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEstensioni, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbOle), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbSitoWeb), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbImpostaStampante, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbGuida, True), New DevExpress.XtraBars.LinkPersistInfo(Me.tlbEsci)})
        Me.tlbMain.OptionsBar.AllowQuickCustomization = False
        Me.tlbMain.OptionsBar.DisableClose = True
        Me.tlbMain.OptionsBar.DrawDragBorder = False
        Me.tlbMain.OptionsBar.UseWholeRow = True
        Me.tlbMain.Text = "tlbMain"
        '
        'tlbNuovo
        '
        Me.tlbNuovo.Caption = "Nuovo contatto"
        Me.tlbNuovo.GlyphPath = ""
        Me.tlbNuovo.Name = "tlbNuovo"
        Me.tlbNuovo.Visible = True
        '
        'tlbApri
        '
        Me.tlbApri.Caption = "Apri contatto"
        Me.tlbApri.GlyphPath = ""
        Me.tlbApri.Name = "tlbApri"
        Me.tlbApri.Visible = True
        '
        'tlbSalva
        '
        Me.tlbSalva.Caption = "Salva"
        Me.tlbSalva.GlyphPath = ""
        Me.tlbSalva.Name = "tlbSalva"
        Me.tlbSalva.Visible = True
        '
        'tlbSalvaEsci
        '
        Me.tlbSalvaEsci.Caption = "Salva ed esci"
        Me.tlbSalvaEsci.GlyphPath = ""
        Me.tlbSalvaEsci.Name = "tlbSalvaEsci"
        Me.tlbSalvaEsci.Visible = True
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
        'tlbEstensioni
        '
        Me.tlbEstensioni.Caption = "Dati estesi"
        Me.tlbEstensioni.GlyphPath = ""
        Me.tlbEstensioni.Name = "tlbEstensioni"
        Me.tlbEstensioni.Visible = True
        '
        'tlbOle
        '
        Me.tlbOle.Caption = "Oggetti associati"
        Me.tlbOle.GlyphPath = ""
        Me.tlbOle.Name = "tlbOle"
        Me.tlbOle.Visible = True
        '
        'tlbSitoWeb
        '
        Me.tlbSitoWeb.Caption = "Sito Web"
        Me.tlbSitoWeb.GlyphPath = ""
        Me.tlbSitoWeb.Name = "tlbSitoWeb"
        Me.tlbSitoWeb.Visible = True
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
        'tsLead
        '
        Me.tsLead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsLead.Location = New System.Drawing.Point(0, 30)
        Me.tsLead.Name = "tsLead"
        Me.tsLead.SelectedTabPage = Me.NtsTabPage1
        Me.tsLead.Size = New System.Drawing.Size(820, 570)
        Me.tsLead.TabIndex = 0
        Me.tsLead.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.NtsTabPage1, Me.NtsTabPage2, Me.NtsTabPage3})
        '
        'NtsTabPage1
        '
        Me.NtsTabPage1.Controls.Add(Me.pnTab1Grid)
        Me.NtsTabPage1.Controls.Add(Me.pnTab1Top)
        Me.NtsTabPage1.Name = "NtsTabPage1"
        Me.NtsTabPage1.Size = New System.Drawing.Size(811, 540)
        Me.NtsTabPage1.Text = "&1 - Anagrafica"
        '
        'NtsTabPage2
        '
        Me.NtsTabPage2.Controls.Add(Me.pnTab2)
        Me.NtsTabPage2.Controls.Add(Me.pnTab2Right)
        Me.NtsTabPage2.Name = "NtsTabPage2"
        Me.NtsTabPage2.Size = New System.Drawing.Size(811, 540)
        Me.NtsTabPage2.Text = "&2 - Dati commerciali"
        '
        'NtsTabPage3
        '
        Me.NtsTabPage3.Controls.Add(Me.pnTab3)
        Me.NtsTabPage3.Name = "NtsTabPage3"
        Me.NtsTabPage3.Size = New System.Drawing.Size(811, 540)
        Me.NtsTabPage3.Text = "&3 - Web e note"
        '
        'pnTab1Grid
        '
        Me.pnTab1Grid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab1Grid.Controls.Add(Me.fmGrid)
        Me.pnTab1Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTab1Grid.Location = New System.Drawing.Point(0, 232)
        Me.pnTab1Grid.Name = "pnTab1Grid"
        Me.pnTab1Grid.Size = New System.Drawing.Size(811, 308)
        Me.pnTab1Grid.TabIndex = 0
        '
        'pnTab1Top
        '
        Me.pnTab1Top.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab1Top.Controls.Add(Me.pnTab1Left)
        Me.pnTab1Top.Controls.Add(Me.lbSiglaric)
        Me.pnTab1Top.Controls.Add(Me.edSiglaric)
        Me.pnTab1Top.Controls.Add(Me.lbTelef)
        Me.pnTab1Top.Controls.Add(Me.edTelef)
        Me.pnTab1Top.Controls.Add(Me.lbFaxtlx)
        Me.pnTab1Top.Controls.Add(Me.edFaxtlx)
        Me.pnTab1Top.Controls.Add(Me.lbCell)
        Me.pnTab1Top.Controls.Add(Me.edCell)
        Me.pnTab1Top.Controls.Add(Me.lbEmail)
        Me.pnTab1Top.Controls.Add(Me.edEmail)
        Me.pnTab1Top.Controls.Add(Me.lbUsaem)
        Me.pnTab1Top.Controls.Add(Me.cbUsaem)
        Me.pnTab1Top.Controls.Add(Me.lbContatt)
        Me.pnTab1Top.Controls.Add(Me.edContatt)
        Me.pnTab1Top.Controls.Add(Me.lbPrivacy)
        Me.pnTab1Top.Controls.Add(Me.cbPrivacy)
        Me.pnTab1Top.Controls.Add(Me.ckContattato)
        Me.pnTab1Top.Controls.Add(Me.ckNonint)
        Me.pnTab1Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTab1Top.Location = New System.Drawing.Point(0, 0)
        Me.pnTab1Top.Name = "pnTab1Top"
        Me.pnTab1Top.Size = New System.Drawing.Size(811, 232)
        Me.pnTab1Top.TabIndex = 1
        '
        'fmGrid
        '
        Me.fmGrid.Controls.Add(Me.grOrga)
        Me.fmGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fmGrid.Location = New System.Drawing.Point(0, 0)
        Me.fmGrid.Name = "fmGrid"
        Me.fmGrid.Size = New System.Drawing.Size(811, 308)
        Me.fmGrid.TabIndex = 0
        Me.fmGrid.Text = "Contatti"
        '
        'grOrga
        '
        Me.grOrga.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grOrga.Location = New System.Drawing.Point(0, 0)
        Me.grOrga.MainView = Me.grvOrga
        Me.grOrga.Name = "grOrga"
        Me.grOrga.Size = New System.Drawing.Size(807, 285)
        Me.grOrga.TabIndex = 0
        Me.grOrga.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvOrga})
        '
        'grvOrga
        '
        Me.grvOrga.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.og_progr, Me.og_titolo, Me.og_descont, Me.og_descont2, Me.og_telef, Me.og_cell, Me.og_fax, Me.og_email, Me.og_codruaz, Me.xx_codruaz, Me.og_mansioni, Me.og_sede, Me.og_divis, Me.og_rep, Me.og_coddest, Me.xx_coddest, Me.og_indir, Me.og_cap, Me.og_citta, Me.og_prov, Me.og_stato, Me.xx_stato, Me.og_datnasc, Me.xx_sesso, Me.og_dtiniz, Me.og_dtfine, Me.og_codcont, Me.og_usaem})
        Me.grvOrga.GridControl = Me.grOrga
        Me.grvOrga.Name = "grvOrga"
        Me.grvOrga.OptionsView.ColumnAutoWidth = False
        '
        'og_progr
        '
        Me.og_progr.Caption = "Progressivo"
        Me.og_progr.FieldName = "og_progr"
        Me.og_progr.Name = "og_progr"
        Me.og_progr.Visible = True
        Me.og_progr.VisibleIndex = 0
        '
        'og_titolo
        '
        Me.og_titolo.Caption = "Titolo"
        Me.og_titolo.FieldName = "og_titolo"
        Me.og_titolo.Name = "og_titolo"
        Me.og_titolo.Visible = True
        Me.og_titolo.VisibleIndex = 1
        '
        'og_descont
        '
        Me.og_descont.Caption = "Cognome"
        Me.og_descont.FieldName = "og_descont"
        Me.og_descont.Name = "og_descont"
        Me.og_descont.Visible = True
        Me.og_descont.VisibleIndex = 2
        '
        'og_descont2
        '
        Me.og_descont2.Caption = "Nome"
        Me.og_descont2.FieldName = "og_descont2"
        Me.og_descont2.Name = "og_descont2"
        Me.og_descont2.Visible = True
        Me.og_descont2.VisibleIndex = 3
        '
        'og_telef
        '
        Me.og_telef.Caption = "Telefono"
        Me.og_telef.FieldName = "og_telef"
        Me.og_telef.Name = "og_telef"
        Me.og_telef.Visible = True
        Me.og_telef.VisibleIndex = 4
        '
        'og_cell
        '
        Me.og_cell.Caption = "Cellulare"
        Me.og_cell.FieldName = "og_cell"
        Me.og_cell.Name = "og_cell"
        Me.og_cell.Visible = True
        Me.og_cell.VisibleIndex = 5
        '
        'og_fax
        '
        Me.og_fax.Caption = "Fax"
        Me.og_fax.FieldName = "og_fax"
        Me.og_fax.Name = "og_fax"
        Me.og_fax.Visible = True
        Me.og_fax.VisibleIndex = 6
        '
        'og_email
        '
        Me.og_email.Caption = "E-mail"
        Me.og_email.FieldName = "og_email"
        Me.og_email.Name = "og_email"
        Me.og_email.Visible = True
        Me.og_email.VisibleIndex = 7
        '
        'og_codruaz
        '
        Me.og_codruaz.Caption = "Ruolo"
        Me.og_codruaz.FieldName = "og_codruaz"
        Me.og_codruaz.Name = "og_codruaz"
        Me.og_codruaz.Visible = True
        Me.og_codruaz.VisibleIndex = 8
        '
        'xx_codruaz
        '
        Me.xx_codruaz.Caption = "Descrizione ruolo"
        Me.xx_codruaz.FieldName = "xx_codruaz"
        Me.xx_codruaz.Name = "xx_codruaz"
        Me.xx_codruaz.Visible = True
        Me.xx_codruaz.VisibleIndex = 9
        '
        'og_mansioni
        '
        Me.og_mansioni.Caption = "Mansioni"
        Me.og_mansioni.FieldName = "og_mansioni"
        Me.og_mansioni.Name = "og_mansioni"
        Me.og_mansioni.Visible = True
        Me.og_mansioni.VisibleIndex = 10
        '
        'og_sede
        '
        Me.og_sede.Caption = "Sede"
        Me.og_sede.FieldName = "og_sede"
        Me.og_sede.Name = "og_sede"
        Me.og_sede.Visible = True
        Me.og_sede.VisibleIndex = 11
        '
        'og_divis
        '
        Me.og_divis.Caption = "Divisione"
        Me.og_divis.FieldName = "og_divis"
        Me.og_divis.Name = "og_divis"
        Me.og_divis.Visible = True
        Me.og_divis.VisibleIndex = 12
        '
        'og_rep
        '
        Me.og_rep.Caption = "Reparto"
        Me.og_rep.FieldName = "og_rep"
        Me.og_rep.Name = "og_rep"
        Me.og_rep.Visible = True
        Me.og_rep.VisibleIndex = 13
        '
        'og_coddest
        '
        Me.og_coddest.Caption = "Destinazione"
        Me.og_coddest.FieldName = "og_coddest"
        Me.og_coddest.Name = "og_coddest"
        Me.og_coddest.Visible = True
        Me.og_coddest.VisibleIndex = 14
        '
        'xx_coddest
        '
        Me.xx_coddest.Caption = "Descrizione destinazione"
        Me.xx_coddest.FieldName = "xx_coddest"
        Me.xx_coddest.Name = "xx_coddest"
        Me.xx_coddest.Visible = True
        Me.xx_coddest.VisibleIndex = 15
        '
        'og_indir
        '
        Me.og_indir.Caption = "Indirizzo"
        Me.og_indir.FieldName = "og_indir"
        Me.og_indir.Name = "og_indir"
        Me.og_indir.Visible = True
        Me.og_indir.VisibleIndex = 16
        '
        'og_cap
        '
        Me.og_cap.Caption = "C.A.P."
        Me.og_cap.FieldName = "og_cap"
        Me.og_cap.Name = "og_cap"
        Me.og_cap.Visible = True
        Me.og_cap.VisibleIndex = 17
        '
        'og_citta
        '
        Me.og_citta.Caption = "Città"
        Me.og_citta.FieldName = "og_citta"
        Me.og_citta.Name = "og_citta"
        Me.og_citta.Visible = True
        Me.og_citta.VisibleIndex = 18
        '
        'og_prov
        '
        Me.og_prov.Caption = "Provincia"
        Me.og_prov.FieldName = "og_prov"
        Me.og_prov.Name = "og_prov"
        Me.og_prov.Visible = True
        Me.og_prov.VisibleIndex = 19
        '
        'og_stato
        '
        Me.og_stato.Caption = "Stato"
        Me.og_stato.FieldName = "og_stato"
        Me.og_stato.Name = "og_stato"
        Me.og_stato.Visible = True
        Me.og_stato.VisibleIndex = 20
        '
        'xx_stato
        '
        Me.xx_stato.Caption = "Descrizione stato"
        Me.xx_stato.FieldName = "xx_stato"
        Me.xx_stato.Name = "xx_stato"
        Me.xx_stato.Visible = True
        Me.xx_stato.VisibleIndex = 21
        '
        'og_datnasc
        '
        Me.og_datnasc.Caption = "Data di nascita"
        Me.og_datnasc.FieldName = "og_datnasc"
        Me.og_datnasc.Name = "og_datnasc"
        Me.og_datnasc.Visible = True
        Me.og_datnasc.VisibleIndex = 22
        '
        'xx_sesso
        '
        Me.xx_sesso.Caption = "Sesso"
        Me.xx_sesso.FieldName = "xx_sesso"
        Me.xx_sesso.Name = "xx_sesso"
        Me.xx_sesso.Visible = True
        Me.xx_sesso.VisibleIndex = 23
        '
        'og_dtiniz
        '
        Me.og_dtiniz.Caption = "Data inizio validità"
        Me.og_dtiniz.FieldName = "og_dtiniz"
        Me.og_dtiniz.Name = "og_dtiniz"
        Me.og_dtiniz.Visible = True
        Me.og_dtiniz.VisibleIndex = 24
        '
        'og_dtfine
        '
        Me.og_dtfine.Caption = "Data fine validità"
        Me.og_dtfine.FieldName = "og_dtfine"
        Me.og_dtfine.Name = "og_dtfine"
        Me.og_dtfine.Visible = True
        Me.og_dtfine.VisibleIndex = 25
        '
        'og_codcont
        '
        Me.og_codcont.Caption = "Risorsa"
        Me.og_codcont.FieldName = "og_codcont"
        Me.og_codcont.Name = "og_codcont"
        Me.og_codcont.Visible = True
        Me.og_codcont.VisibleIndex = 26
        '
        'og_usaem
        '
        Me.og_usaem.Caption = "Modalità di corrispondenza"
        Me.og_usaem.FieldName = "og_usaem"
        Me.og_usaem.Name = "og_usaem"
        Me.og_usaem.Visible = True
        Me.og_usaem.VisibleIndex = 27
        '
        'pnTab1Left
        '
        Me.pnTab1Left.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab1Left.Controls.Add(Me.lbCodlead)
        Me.pnTab1Left.Controls.Add(Me.edCodlead)
        Me.pnTab1Left.Controls.Add(Me.lbTitolo)
        Me.pnTab1Left.Controls.Add(Me.edTitolo)
        Me.pnTab1Left.Controls.Add(Me.lbDescr1)
        Me.pnTab1Left.Controls.Add(Me.edDescr1)
        Me.pnTab1Left.Controls.Add(Me.edDescr2)
        Me.pnTab1Left.Controls.Add(Me.lbIndir)
        Me.pnTab1Left.Controls.Add(Me.edIndir)
        Me.pnTab1Left.Controls.Add(Me.lbCAPCittaProv)
        Me.pnTab1Left.Controls.Add(Me.edCap)
        Me.pnTab1Left.Controls.Add(Me.edCitta)
        Me.pnTab1Left.Controls.Add(Me.edProv)
        Me.pnTab1Left.Controls.Add(Me.lbStato)
        Me.pnTab1Left.Controls.Add(Me.edStato)
        Me.pnTab1Left.Controls.Add(Me.lbDesstato)
        Me.pnTab1Left.Controls.Add(Me.lbCodfis)
        Me.pnTab1Left.Controls.Add(Me.edCodfis)
        Me.pnTab1Left.Controls.Add(Me.lbPariva)
        Me.pnTab1Left.Controls.Add(Me.edPariva)
        Me.pnTab1Left.Controls.Add(Me.lbAcclead)
        Me.pnTab1Left.Controls.Add(Me.edAcclead)
        Me.pnTab1Left.Controls.Add(Me.cmdAcclead)
        Me.pnTab1Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnTab1Left.Location = New System.Drawing.Point(0, 0)
        Me.pnTab1Left.Name = "pnTab1Left"
        Me.pnTab1Left.Size = New System.Drawing.Size(470, 232)
        Me.pnTab1Left.TabIndex = 0
        '
        'lbCodlead
        '
        Me.lbCodlead.AutoSize = True
        Me.lbCodlead.Location = New System.Drawing.Point(8, 11)
        Me.lbCodlead.Name = "lbCodlead"
        Me.lbCodlead.Size = New System.Drawing.Size(80, 13)
        Me.lbCodlead.TabIndex = 0
        Me.lbCodlead.Text = "ID Lead"
        '
        'edCodlead
        '
        Me.edCodlead.EditValue = "0"
        Me.edCodlead.Location = New System.Drawing.Point(115, 8)
        Me.edCodlead.Name = "edCodlead"
        Me.edCodlead.NTSFormat = "0"
        Me.edCodlead.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodlead.Size = New System.Drawing.Size(80, 20)
        Me.edCodlead.TabIndex = 1
        '
        'lbTitolo
        '
        Me.lbTitolo.AutoSize = True
        Me.lbTitolo.Location = New System.Drawing.Point(230, 11)
        Me.lbTitolo.Name = "lbTitolo"
        Me.lbTitolo.Size = New System.Drawing.Size(40, 13)
        Me.lbTitolo.TabIndex = 2
        Me.lbTitolo.Text = "Titolo"
        '
        'edTitolo
        '
        Me.edTitolo.EditValue = ""
        Me.edTitolo.Location = New System.Drawing.Point(275, 8)
        Me.edTitolo.Name = "edTitolo"
        Me.edTitolo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edTitolo.Size = New System.Drawing.Size(100, 20)
        Me.edTitolo.TabIndex = 3
        '
        'lbDescr1
        '
        Me.lbDescr1.AutoSize = True
        Me.lbDescr1.Location = New System.Drawing.Point(8, 35)
        Me.lbDescr1.Name = "lbDescr1"
        Me.lbDescr1.Size = New System.Drawing.Size(80, 13)
        Me.lbDescr1.TabIndex = 4
        Me.lbDescr1.Text = "Ragione sociale"
        '
        'edDescr1
        '
        Me.edDescr1.EditValue = ""
        Me.edDescr1.Location = New System.Drawing.Point(115, 32)
        Me.edDescr1.Name = "edDescr1"
        Me.edDescr1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDescr1.Size = New System.Drawing.Size(345, 20)
        Me.edDescr1.TabIndex = 5
        '
        'edDescr2
        '
        Me.edDescr2.EditValue = ""
        Me.edDescr2.Location = New System.Drawing.Point(115, 56)
        Me.edDescr2.Name = "edDescr2"
        Me.edDescr2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edDescr2.Size = New System.Drawing.Size(345, 20)
        Me.edDescr2.TabIndex = 6
        '
        'lbIndir
        '
        Me.lbIndir.AutoSize = True
        Me.lbIndir.Location = New System.Drawing.Point(8, 83)
        Me.lbIndir.Name = "lbIndir"
        Me.lbIndir.Size = New System.Drawing.Size(80, 13)
        Me.lbIndir.TabIndex = 7
        Me.lbIndir.Text = "Indirizzo"
        '
        'edIndir
        '
        Me.edIndir.EditValue = ""
        Me.edIndir.Location = New System.Drawing.Point(115, 80)
        Me.edIndir.Name = "edIndir"
        Me.edIndir.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edIndir.Size = New System.Drawing.Size(345, 20)
        Me.edIndir.TabIndex = 8
        '
        'lbCAPCittaProv
        '
        Me.lbCAPCittaProv.AutoSize = True
        Me.lbCAPCittaProv.Location = New System.Drawing.Point(8, 107)
        Me.lbCAPCittaProv.Name = "lbCAPCittaProv"
        Me.lbCAPCittaProv.Size = New System.Drawing.Size(80, 13)
        Me.lbCAPCittaProv.TabIndex = 9
        Me.lbCAPCittaProv.Text = "CAP/Città/Prov."
        '
        'edCap
        '
        Me.edCap.EditValue = ""
        Me.edCap.Location = New System.Drawing.Point(115, 104)
        Me.edCap.Name = "edCap"
        Me.edCap.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCap.Size = New System.Drawing.Size(60, 20)
        Me.edCap.TabIndex = 10
        '
        'edCitta
        '
        Me.edCitta.EditValue = ""
        Me.edCitta.Location = New System.Drawing.Point(180, 104)
        Me.edCitta.Name = "edCitta"
        Me.edCitta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCitta.Size = New System.Drawing.Size(235, 20)
        Me.edCitta.TabIndex = 11
        '
        'edProv
        '
        Me.edProv.EditValue = ""
        Me.edProv.Location = New System.Drawing.Point(420, 104)
        Me.edProv.Name = "edProv"
        Me.edProv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edProv.Size = New System.Drawing.Size(40, 20)
        Me.edProv.TabIndex = 12
        '
        'lbStato
        '
        Me.lbStato.AutoSize = True
        Me.lbStato.Location = New System.Drawing.Point(8, 131)
        Me.lbStato.Name = "lbStato"
        Me.lbStato.Size = New System.Drawing.Size(80, 13)
        Me.lbStato.TabIndex = 13
        Me.lbStato.Text = "Stato"
        '
        'edStato
        '
        Me.edStato.EditValue = ""
        Me.edStato.Location = New System.Drawing.Point(115, 128)
        Me.edStato.Name = "edStato"
        Me.edStato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edStato.Size = New System.Drawing.Size(50, 20)
        Me.edStato.TabIndex = 14
        '
        'lbDesstato
        '
        Me.lbDesstato.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesstato.Location = New System.Drawing.Point(170, 128)
        Me.lbDesstato.Name = "lbDesstato"
        Me.lbDesstato.Size = New System.Drawing.Size(290, 20)
        Me.lbDesstato.TabIndex = 15
        Me.lbDesstato.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCodfis
        '
        Me.lbCodfis.AutoSize = True
        Me.lbCodfis.Location = New System.Drawing.Point(8, 155)
        Me.lbCodfis.Name = "lbCodfis"
        Me.lbCodfis.Size = New System.Drawing.Size(80, 13)
        Me.lbCodfis.TabIndex = 16
        Me.lbCodfis.Text = "Codice fiscale"
        '
        'edCodfis
        '
        Me.edCodfis.EditValue = ""
        Me.edCodfis.Location = New System.Drawing.Point(115, 152)
        Me.edCodfis.Name = "edCodfis"
        Me.edCodfis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodfis.Size = New System.Drawing.Size(140, 20)
        Me.edCodfis.TabIndex = 17
        '
        'lbPariva
        '
        Me.lbPariva.AutoSize = True
        Me.lbPariva.Location = New System.Drawing.Point(265, 155)
        Me.lbPariva.Name = "lbPariva"
        Me.lbPariva.Size = New System.Drawing.Size(60, 13)
        Me.lbPariva.TabIndex = 18
        Me.lbPariva.Text = "Partita IVA"
        '
        'edPariva
        '
        Me.edPariva.EditValue = ""
        Me.edPariva.Location = New System.Drawing.Point(340, 152)
        Me.edPariva.Name = "edPariva"
        Me.edPariva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edPariva.Size = New System.Drawing.Size(120, 20)
        Me.edPariva.TabIndex = 19
        '
        'lbAcclead
        '
        Me.lbAcclead.AutoSize = True
        Me.lbAcclead.Location = New System.Drawing.Point(8, 179)
        Me.lbAcclead.Name = "lbAcclead"
        Me.lbAcclead.Size = New System.Drawing.Size(80, 13)
        Me.lbAcclead.TabIndex = 20
        Me.lbAcclead.Text = "Operatore associato"
        '
        'edAcclead
        '
        Me.edAcclead.EditValue = ""
        Me.edAcclead.Location = New System.Drawing.Point(115, 176)
        Me.edAcclead.Name = "edAcclead"
        Me.edAcclead.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edAcclead.Size = New System.Drawing.Size(140, 20)
        Me.edAcclead.TabIndex = 21
        '
        'cmdAcclead
        '
        Me.cmdAcclead.Location = New System.Drawing.Point(115, 200)
        Me.cmdAcclead.Name = "cmdAcclead"
        Me.cmdAcclead.Size = New System.Drawing.Size(200, 23)
        Me.cmdAcclead.TabIndex = 22
        Me.cmdAcclead.Text = "Operatori associati al lead"
        '
        'lbSiglaric
        '
        Me.lbSiglaric.AutoSize = True
        Me.lbSiglaric.Location = New System.Drawing.Point(480, 11)
        Me.lbSiglaric.Name = "lbSiglaric"
        Me.lbSiglaric.Size = New System.Drawing.Size(80, 13)
        Me.lbSiglaric.TabIndex = 1
        Me.lbSiglaric.Text = "Sigla di ricerca"
        '
        'edSiglaric
        '
        Me.edSiglaric.EditValue = ""
        Me.edSiglaric.Location = New System.Drawing.Point(580, 8)
        Me.edSiglaric.Name = "edSiglaric"
        Me.edSiglaric.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edSiglaric.Size = New System.Drawing.Size(220, 20)
        Me.edSiglaric.TabIndex = 2
        '
        'lbTelef
        '
        Me.lbTelef.AutoSize = True
        Me.lbTelef.Location = New System.Drawing.Point(480, 35)
        Me.lbTelef.Name = "lbTelef"
        Me.lbTelef.Size = New System.Drawing.Size(80, 13)
        Me.lbTelef.TabIndex = 3
        Me.lbTelef.Text = "Telefono"
        '
        'edTelef
        '
        Me.edTelef.EditValue = ""
        Me.edTelef.Location = New System.Drawing.Point(580, 32)
        Me.edTelef.Name = "edTelef"
        Me.edTelef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edTelef.Size = New System.Drawing.Size(220, 20)
        Me.edTelef.TabIndex = 4
        '
        'lbFaxtlx
        '
        Me.lbFaxtlx.AutoSize = True
        Me.lbFaxtlx.Location = New System.Drawing.Point(480, 59)
        Me.lbFaxtlx.Name = "lbFaxtlx"
        Me.lbFaxtlx.Size = New System.Drawing.Size(80, 13)
        Me.lbFaxtlx.TabIndex = 5
        Me.lbFaxtlx.Text = "Fax"
        '
        'edFaxtlx
        '
        Me.edFaxtlx.EditValue = ""
        Me.edFaxtlx.Location = New System.Drawing.Point(580, 56)
        Me.edFaxtlx.Name = "edFaxtlx"
        Me.edFaxtlx.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edFaxtlx.Size = New System.Drawing.Size(220, 20)
        Me.edFaxtlx.TabIndex = 6
        '
        'lbCell
        '
        Me.lbCell.AutoSize = True
        Me.lbCell.Location = New System.Drawing.Point(480, 83)
        Me.lbCell.Name = "lbCell"
        Me.lbCell.Size = New System.Drawing.Size(80, 13)
        Me.lbCell.TabIndex = 7
        Me.lbCell.Text = "Cellulare"
        '
        'edCell
        '
        Me.edCell.EditValue = ""
        Me.edCell.Location = New System.Drawing.Point(580, 80)
        Me.edCell.Name = "edCell"
        Me.edCell.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCell.Size = New System.Drawing.Size(220, 20)
        Me.edCell.TabIndex = 8
        '
        'lbEmail
        '
        Me.lbEmail.AutoSize = True
        Me.lbEmail.Location = New System.Drawing.Point(480, 107)
        Me.lbEmail.Name = "lbEmail"
        Me.lbEmail.Size = New System.Drawing.Size(80, 13)
        Me.lbEmail.TabIndex = 9
        Me.lbEmail.Text = "E-mail"
        '
        'edEmail
        '
        Me.edEmail.EditValue = ""
        Me.edEmail.Location = New System.Drawing.Point(580, 104)
        Me.edEmail.Name = "edEmail"
        Me.edEmail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edEmail.Size = New System.Drawing.Size(220, 20)
        Me.edEmail.TabIndex = 10
        '
        'lbUsaem
        '
        Me.lbUsaem.AutoSize = True
        Me.lbUsaem.Location = New System.Drawing.Point(480, 131)
        Me.lbUsaem.Name = "lbUsaem"
        Me.lbUsaem.Size = New System.Drawing.Size(80, 13)
        Me.lbUsaem.TabIndex = 11
        Me.lbUsaem.Text = "Corrispondenza"
        '
        'cbUsaem
        '
        Me.cbUsaem.DataSource = Nothing
        Me.cbUsaem.DisplayMember = ""
        Me.cbUsaem.Location = New System.Drawing.Point(580, 128)
        Me.cbUsaem.Name = "cbUsaem"
        Me.cbUsaem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbUsaem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbUsaem.SelectedValue = ""
        Me.cbUsaem.Size = New System.Drawing.Size(220, 20)
        Me.cbUsaem.TabIndex = 12
        '
        'lbContatt
        '
        Me.lbContatt.AutoSize = True
        Me.lbContatt.Location = New System.Drawing.Point(480, 155)
        Me.lbContatt.Name = "lbContatt"
        Me.lbContatt.Size = New System.Drawing.Size(80, 13)
        Me.lbContatt.TabIndex = 13
        Me.lbContatt.Text = "Contatto"
        '
        'edContatt
        '
        Me.edContatt.EditValue = ""
        Me.edContatt.Location = New System.Drawing.Point(580, 152)
        Me.edContatt.Name = "edContatt"
        Me.edContatt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edContatt.Size = New System.Drawing.Size(220, 20)
        Me.edContatt.TabIndex = 14
        '
        'lbPrivacy
        '
        Me.lbPrivacy.AutoSize = True
        Me.lbPrivacy.Location = New System.Drawing.Point(480, 179)
        Me.lbPrivacy.Name = "lbPrivacy"
        Me.lbPrivacy.Size = New System.Drawing.Size(80, 13)
        Me.lbPrivacy.TabIndex = 15
        Me.lbPrivacy.Text = "Privacy"
        '
        'cbPrivacy
        '
        Me.cbPrivacy.DataSource = Nothing
        Me.cbPrivacy.DisplayMember = ""
        Me.cbPrivacy.Location = New System.Drawing.Point(580, 176)
        Me.cbPrivacy.Name = "cbPrivacy"
        Me.cbPrivacy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbPrivacy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbPrivacy.SelectedValue = ""
        Me.cbPrivacy.Size = New System.Drawing.Size(220, 20)
        Me.cbPrivacy.TabIndex = 16
        '
        'ckContattato
        '
        Me.ckContattato.Location = New System.Drawing.Point(580, 200)
        Me.ckContattato.Name = "ckContattato"
        Me.ckContattato.NTSCheckValue = "S"
        Me.ckContattato.NTSUnCheckValue = "N"
        Me.ckContattato.Properties.Caption = "Contattato"
        Me.ckContattato.Size = New System.Drawing.Size(100, 19)
        Me.ckContattato.TabIndex = 17
        Me.ckContattato.Text = "Contattato"
        '
        'ckNonint
        '
        Me.ckNonint.Location = New System.Drawing.Point(685, 200)
        Me.ckNonint.Name = "ckNonint"
        Me.ckNonint.NTSCheckValue = "S"
        Me.ckNonint.NTSUnCheckValue = "N"
        Me.ckNonint.Properties.Caption = "Non interessato"
        Me.ckNonint.Size = New System.Drawing.Size(115, 19)
        Me.ckNonint.TabIndex = 18
        Me.ckNonint.Text = "Non interessato"
        '
        'pnTab2
        '
        Me.pnTab2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab2.Controls.Add(Me.lbStatus)
        Me.pnTab2.Controls.Add(Me.cbStatus)
        Me.pnTab2.Controls.Add(Me.lbConto)
        Me.pnTab2.Controls.Add(Me.edConto)
        Me.pnTab2.Controls.Add(Me.lbDesconto)
        Me.pnTab2.Controls.Add(Me.lbCoddest)
        Me.pnTab2.Controls.Add(Me.edCoddest)
        Me.pnTab2.Controls.Add(Me.lbDescoddest)
        Me.pnTab2.Controls.Add(Me.lbZona)
        Me.pnTab2.Controls.Add(Me.edZona)
        Me.pnTab2.Controls.Add(Me.lbDeszona)
        Me.pnTab2.Controls.Add(Me.lbCateg)
        Me.pnTab2.Controls.Add(Me.edCateg)
        Me.pnTab2.Controls.Add(Me.lbDescateg)
        Me.pnTab2.Controls.Add(Me.lbAgente)
        Me.pnTab2.Controls.Add(Me.edAgente)
        Me.pnTab2.Controls.Add(Me.lbDesagente)
        Me.pnTab2.Controls.Add(Me.lbAgente2)
        Me.pnTab2.Controls.Add(Me.edAgente2)
        Me.pnTab2.Controls.Add(Me.lbDesagente2)
        Me.pnTab2.Controls.Add(Me.lbCodcana)
        Me.pnTab2.Controls.Add(Me.edCodcana)
        Me.pnTab2.Controls.Add(Me.lbDescodcana)
        Me.pnTab2.Controls.Add(Me.lbCodcptr)
        Me.pnTab2.Controls.Add(Me.edCodcptr)
        Me.pnTab2.Controls.Add(Me.lbDescodcptr)
        Me.pnTab2.Controls.Add(Me.lbCodpartn)
        Me.pnTab2.Controls.Add(Me.edCodpartn)
        Me.pnTab2.Controls.Add(Me.lbDescodpartn)
        Me.pnTab2.Controls.Add(Me.lbCodperv)
        Me.pnTab2.Controls.Add(Me.edCodperv)
        Me.pnTab2.Controls.Add(Me.lbDescodperv)
        Me.pnTab2.Controls.Add(Me.lbCodling)
        Me.pnTab2.Controls.Add(Me.edCodling)
        Me.pnTab2.Controls.Add(Me.lbDescodling)
        Me.pnTab2.Controls.Add(Me.lbListino)
        Me.pnTab2.Controls.Add(Me.edListino)
        Me.pnTab2.Controls.Add(Me.lbDeslistino)
        Me.pnTab2.Controls.Add(Me.lbClascon)
        Me.pnTab2.Controls.Add(Me.edClascon)
        Me.pnTab2.Controls.Add(Me.lbDesclascon)
        Me.pnTab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTab2.Location = New System.Drawing.Point(0, 0)
        Me.pnTab2.Name = "pnTab2"
        Me.pnTab2.Size = New System.Drawing.Size(481, 540)
        Me.pnTab2.TabIndex = 0
        '
        'pnTab2Right
        '
        Me.pnTab2Right.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab2Right.Controls.Add(Me.lbAbi)
        Me.pnTab2Right.Controls.Add(Me.edAbi)
        Me.pnTab2Right.Controls.Add(Me.edBanc1)
        Me.pnTab2Right.Controls.Add(Me.lbCab)
        Me.pnTab2Right.Controls.Add(Me.edCab)
        Me.pnTab2Right.Controls.Add(Me.edBanc2)
        Me.pnTab2Right.Controls.Add(Me.lbNote)
        Me.pnTab2Right.Controls.Add(Me.edNote)
        Me.pnTab2Right.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnTab2Right.Location = New System.Drawing.Point(481, 0)
        Me.pnTab2Right.Name = "pnTab2Right"
        Me.pnTab2Right.Size = New System.Drawing.Size(330, 540)
        Me.pnTab2Right.TabIndex = 1
        '
        'lbStatus
        '
        Me.lbStatus.AutoSize = True
        Me.lbStatus.Location = New System.Drawing.Point(8, 11)
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.Size = New System.Drawing.Size(80, 13)
        Me.lbStatus.TabIndex = 0
        Me.lbStatus.Text = "Status"
        '
        'cbStatus
        '
        Me.cbStatus.DataSource = Nothing
        Me.cbStatus.DisplayMember = ""
        Me.cbStatus.Location = New System.Drawing.Point(130, 8)
        Me.cbStatus.Name = "cbStatus"
        Me.cbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbStatus.SelectedValue = ""
        Me.cbStatus.Size = New System.Drawing.Size(120, 20)
        Me.cbStatus.TabIndex = 1
        '
        'lbConto
        '
        Me.lbConto.AutoSize = True
        Me.lbConto.Location = New System.Drawing.Point(8, 35)
        Me.lbConto.Name = "lbConto"
        Me.lbConto.Size = New System.Drawing.Size(80, 13)
        Me.lbConto.TabIndex = 2
        Me.lbConto.Text = "Conto cliente"
        '
        'edConto
        '
        Me.edConto.EditValue = "0"
        Me.edConto.Location = New System.Drawing.Point(130, 32)
        Me.edConto.Name = "edConto"
        Me.edConto.NTSFormat = "0"
        Me.edConto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edConto.Size = New System.Drawing.Size(80, 20)
        Me.edConto.TabIndex = 3
        '
        'lbDesconto
        '
        Me.lbDesconto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesconto.Location = New System.Drawing.Point(215, 32)
        Me.lbDesconto.Name = "lbDesconto"
        Me.lbDesconto.Size = New System.Drawing.Size(250, 20)
        Me.lbDesconto.TabIndex = 4
        Me.lbDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCoddest
        '
        Me.lbCoddest.AutoSize = True
        Me.lbCoddest.Location = New System.Drawing.Point(8, 59)
        Me.lbCoddest.Name = "lbCoddest"
        Me.lbCoddest.Size = New System.Drawing.Size(80, 13)
        Me.lbCoddest.TabIndex = 5
        Me.lbCoddest.Text = "Destinazione"
        '
        'edCoddest
        '
        Me.edCoddest.EditValue = "0"
        Me.edCoddest.Location = New System.Drawing.Point(130, 56)
        Me.edCoddest.Name = "edCoddest"
        Me.edCoddest.NTSFormat = "0"
        Me.edCoddest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCoddest.Size = New System.Drawing.Size(80, 20)
        Me.edCoddest.TabIndex = 6
        '
        'lbDescoddest
        '
        Me.lbDescoddest.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescoddest.Location = New System.Drawing.Point(215, 56)
        Me.lbDescoddest.Name = "lbDescoddest"
        Me.lbDescoddest.Size = New System.Drawing.Size(250, 20)
        Me.lbDescoddest.TabIndex = 7
        Me.lbDescoddest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbZona
        '
        Me.lbZona.AutoSize = True
        Me.lbZona.Location = New System.Drawing.Point(8, 83)
        Me.lbZona.Name = "lbZona"
        Me.lbZona.Size = New System.Drawing.Size(80, 13)
        Me.lbZona.TabIndex = 8
        Me.lbZona.Text = "Zona"
        '
        'edZona
        '
        Me.edZona.EditValue = "0"
        Me.edZona.Location = New System.Drawing.Point(130, 80)
        Me.edZona.Name = "edZona"
        Me.edZona.NTSFormat = "0"
        Me.edZona.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edZona.Size = New System.Drawing.Size(80, 20)
        Me.edZona.TabIndex = 9
        '
        'lbDeszona
        '
        Me.lbDeszona.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDeszona.Location = New System.Drawing.Point(215, 80)
        Me.lbDeszona.Name = "lbDeszona"
        Me.lbDeszona.Size = New System.Drawing.Size(250, 20)
        Me.lbDeszona.TabIndex = 10
        Me.lbDeszona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCateg
        '
        Me.lbCateg.AutoSize = True
        Me.lbCateg.Location = New System.Drawing.Point(8, 107)
        Me.lbCateg.Name = "lbCateg"
        Me.lbCateg.Size = New System.Drawing.Size(80, 13)
        Me.lbCateg.TabIndex = 11
        Me.lbCateg.Text = "Categoria"
        '
        'edCateg
        '
        Me.edCateg.EditValue = "0"
        Me.edCateg.Location = New System.Drawing.Point(130, 104)
        Me.edCateg.Name = "edCateg"
        Me.edCateg.NTSFormat = "0"
        Me.edCateg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCateg.Size = New System.Drawing.Size(80, 20)
        Me.edCateg.TabIndex = 12
        '
        'lbDescateg
        '
        Me.lbDescateg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescateg.Location = New System.Drawing.Point(215, 104)
        Me.lbDescateg.Name = "lbDescateg"
        Me.lbDescateg.Size = New System.Drawing.Size(250, 20)
        Me.lbDescateg.TabIndex = 13
        Me.lbDescateg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbAgente
        '
        Me.lbAgente.AutoSize = True
        Me.lbAgente.Location = New System.Drawing.Point(8, 131)
        Me.lbAgente.Name = "lbAgente"
        Me.lbAgente.Size = New System.Drawing.Size(80, 13)
        Me.lbAgente.TabIndex = 14
        Me.lbAgente.Text = "Agente"
        '
        'edAgente
        '
        Me.edAgente.EditValue = "0"
        Me.edAgente.Location = New System.Drawing.Point(130, 128)
        Me.edAgente.Name = "edAgente"
        Me.edAgente.NTSFormat = "0"
        Me.edAgente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edAgente.Size = New System.Drawing.Size(80, 20)
        Me.edAgente.TabIndex = 15
        '
        'lbDesagente
        '
        Me.lbDesagente.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesagente.Location = New System.Drawing.Point(215, 128)
        Me.lbDesagente.Name = "lbDesagente"
        Me.lbDesagente.Size = New System.Drawing.Size(250, 20)
        Me.lbDesagente.TabIndex = 16
        Me.lbDesagente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbAgente2
        '
        Me.lbAgente2.AutoSize = True
        Me.lbAgente2.Location = New System.Drawing.Point(8, 155)
        Me.lbAgente2.Name = "lbAgente2"
        Me.lbAgente2.Size = New System.Drawing.Size(80, 13)
        Me.lbAgente2.TabIndex = 17
        Me.lbAgente2.Text = "Agente 2"
        '
        'edAgente2
        '
        Me.edAgente2.EditValue = "0"
        Me.edAgente2.Location = New System.Drawing.Point(130, 152)
        Me.edAgente2.Name = "edAgente2"
        Me.edAgente2.NTSFormat = "0"
        Me.edAgente2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edAgente2.Size = New System.Drawing.Size(80, 20)
        Me.edAgente2.TabIndex = 18
        '
        'lbDesagente2
        '
        Me.lbDesagente2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesagente2.Location = New System.Drawing.Point(215, 152)
        Me.lbDesagente2.Name = "lbDesagente2"
        Me.lbDesagente2.Size = New System.Drawing.Size(250, 20)
        Me.lbDesagente2.TabIndex = 19
        Me.lbDesagente2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCodcana
        '
        Me.lbCodcana.AutoSize = True
        Me.lbCodcana.Location = New System.Drawing.Point(8, 179)
        Me.lbCodcana.Name = "lbCodcana"
        Me.lbCodcana.Size = New System.Drawing.Size(80, 13)
        Me.lbCodcana.TabIndex = 20
        Me.lbCodcana.Text = "Canale"
        '
        'edCodcana
        '
        Me.edCodcana.EditValue = "0"
        Me.edCodcana.Location = New System.Drawing.Point(130, 176)
        Me.edCodcana.Name = "edCodcana"
        Me.edCodcana.NTSFormat = "0"
        Me.edCodcana.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodcana.Size = New System.Drawing.Size(80, 20)
        Me.edCodcana.TabIndex = 21
        '
        'lbDescodcana
        '
        Me.lbDescodcana.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodcana.Location = New System.Drawing.Point(215, 176)
        Me.lbDescodcana.Name = "lbDescodcana"
        Me.lbDescodcana.Size = New System.Drawing.Size(250, 20)
        Me.lbDescodcana.TabIndex = 22
        Me.lbDescodcana.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCodcptr
        '
        Me.lbCodcptr.AutoSize = True
        Me.lbCodcptr.Location = New System.Drawing.Point(8, 203)
        Me.lbCodcptr.Name = "lbCodcptr"
        Me.lbCodcptr.Size = New System.Drawing.Size(80, 13)
        Me.lbCodcptr.TabIndex = 23
        Me.lbCodcptr.Text = "Concorrente princ."
        '
        'edCodcptr
        '
        Me.edCodcptr.EditValue = "0"
        Me.edCodcptr.Location = New System.Drawing.Point(130, 200)
        Me.edCodcptr.Name = "edCodcptr"
        Me.edCodcptr.NTSFormat = "0"
        Me.edCodcptr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodcptr.Size = New System.Drawing.Size(80, 20)
        Me.edCodcptr.TabIndex = 24
        '
        'lbDescodcptr
        '
        Me.lbDescodcptr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodcptr.Location = New System.Drawing.Point(215, 200)
        Me.lbDescodcptr.Name = "lbDescodcptr"
        Me.lbDescodcptr.Size = New System.Drawing.Size(250, 20)
        Me.lbDescodcptr.TabIndex = 25
        Me.lbDescodcptr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCodpartn
        '
        Me.lbCodpartn.AutoSize = True
        Me.lbCodpartn.Location = New System.Drawing.Point(8, 227)
        Me.lbCodpartn.Name = "lbCodpartn"
        Me.lbCodpartn.Size = New System.Drawing.Size(80, 13)
        Me.lbCodpartn.TabIndex = 26
        Me.lbCodpartn.Text = "Partner"
        '
        'edCodpartn
        '
        Me.edCodpartn.EditValue = "0"
        Me.edCodpartn.Location = New System.Drawing.Point(130, 224)
        Me.edCodpartn.Name = "edCodpartn"
        Me.edCodpartn.NTSFormat = "0"
        Me.edCodpartn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodpartn.Size = New System.Drawing.Size(80, 20)
        Me.edCodpartn.TabIndex = 27
        '
        'lbDescodpartn
        '
        Me.lbDescodpartn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodpartn.Location = New System.Drawing.Point(215, 224)
        Me.lbDescodpartn.Name = "lbDescodpartn"
        Me.lbDescodpartn.Size = New System.Drawing.Size(250, 20)
        Me.lbDescodpartn.TabIndex = 28
        Me.lbDescodpartn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCodperv
        '
        Me.lbCodperv.AutoSize = True
        Me.lbCodperv.Location = New System.Drawing.Point(8, 251)
        Me.lbCodperv.Name = "lbCodperv"
        Me.lbCodperv.Size = New System.Drawing.Size(80, 13)
        Me.lbCodperv.TabIndex = 29
        Me.lbCodperv.Text = "Mod. acquisizione"
        '
        'edCodperv
        '
        Me.edCodperv.EditValue = "0"
        Me.edCodperv.Location = New System.Drawing.Point(130, 248)
        Me.edCodperv.Name = "edCodperv"
        Me.edCodperv.NTSFormat = "0"
        Me.edCodperv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodperv.Size = New System.Drawing.Size(80, 20)
        Me.edCodperv.TabIndex = 30
        '
        'lbDescodperv
        '
        Me.lbDescodperv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodperv.Location = New System.Drawing.Point(215, 248)
        Me.lbDescodperv.Name = "lbDescodperv"
        Me.lbDescodperv.Size = New System.Drawing.Size(250, 20)
        Me.lbDescodperv.TabIndex = 31
        Me.lbDescodperv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbCodling
        '
        Me.lbCodling.AutoSize = True
        Me.lbCodling.Location = New System.Drawing.Point(8, 275)
        Me.lbCodling.Name = "lbCodling"
        Me.lbCodling.Size = New System.Drawing.Size(80, 13)
        Me.lbCodling.TabIndex = 32
        Me.lbCodling.Text = "Lingua"
        '
        'edCodling
        '
        Me.edCodling.EditValue = "0"
        Me.edCodling.Location = New System.Drawing.Point(130, 272)
        Me.edCodling.Name = "edCodling"
        Me.edCodling.NTSFormat = "0"
        Me.edCodling.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCodling.Size = New System.Drawing.Size(80, 20)
        Me.edCodling.TabIndex = 33
        '
        'lbDescodling
        '
        Me.lbDescodling.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDescodling.Location = New System.Drawing.Point(215, 272)
        Me.lbDescodling.Name = "lbDescodling"
        Me.lbDescodling.Size = New System.Drawing.Size(250, 20)
        Me.lbDescodling.TabIndex = 34
        Me.lbDescodling.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbListino
        '
        Me.lbListino.AutoSize = True
        Me.lbListino.Location = New System.Drawing.Point(8, 299)
        Me.lbListino.Name = "lbListino"
        Me.lbListino.Size = New System.Drawing.Size(80, 13)
        Me.lbListino.TabIndex = 35
        Me.lbListino.Text = "Listino"
        '
        'edListino
        '
        Me.edListino.EditValue = "0"
        Me.edListino.Location = New System.Drawing.Point(130, 296)
        Me.edListino.Name = "edListino"
        Me.edListino.NTSFormat = "0"
        Me.edListino.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edListino.Size = New System.Drawing.Size(80, 20)
        Me.edListino.TabIndex = 36
        '
        'lbDeslistino
        '
        Me.lbDeslistino.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDeslistino.Location = New System.Drawing.Point(215, 296)
        Me.lbDeslistino.Name = "lbDeslistino"
        Me.lbDeslistino.Size = New System.Drawing.Size(250, 20)
        Me.lbDeslistino.TabIndex = 37
        Me.lbDeslistino.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbClascon
        '
        Me.lbClascon.AutoSize = True
        Me.lbClascon.Location = New System.Drawing.Point(8, 323)
        Me.lbClascon.Name = "lbClascon"
        Me.lbClascon.Size = New System.Drawing.Size(80, 13)
        Me.lbClascon.TabIndex = 38
        Me.lbClascon.Text = "Classe di sconto"
        '
        'edClascon
        '
        Me.edClascon.EditValue = "0"
        Me.edClascon.Location = New System.Drawing.Point(130, 320)
        Me.edClascon.Name = "edClascon"
        Me.edClascon.NTSFormat = "0"
        Me.edClascon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edClascon.Size = New System.Drawing.Size(80, 20)
        Me.edClascon.TabIndex = 39
        '
        'lbDesclascon
        '
        Me.lbDesclascon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbDesclascon.Location = New System.Drawing.Point(215, 320)
        Me.lbDesclascon.Name = "lbDesclascon"
        Me.lbDesclascon.Size = New System.Drawing.Size(250, 20)
        Me.lbDesclascon.TabIndex = 40
        Me.lbDesclascon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbAbi
        '
        Me.lbAbi.AutoSize = True
        Me.lbAbi.Location = New System.Drawing.Point(8, 11)
        Me.lbAbi.Name = "lbAbi"
        Me.lbAbi.Size = New System.Drawing.Size(80, 13)
        Me.lbAbi.TabIndex = 0
        Me.lbAbi.Text = "ABI"
        '
        'edAbi
        '
        Me.edAbi.EditValue = "0"
        Me.edAbi.Location = New System.Drawing.Point(60, 8)
        Me.edAbi.Name = "edAbi"
        Me.edAbi.NTSFormat = "0"
        Me.edAbi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edAbi.Size = New System.Drawing.Size(60, 20)
        Me.edAbi.TabIndex = 1
        '
        'edBanc1
        '
        Me.edBanc1.EditValue = ""
        Me.edBanc1.Location = New System.Drawing.Point(125, 8)
        Me.edBanc1.Name = "edBanc1"
        Me.edBanc1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edBanc1.Size = New System.Drawing.Size(195, 20)
        Me.edBanc1.TabIndex = 2
        '
        'lbCab
        '
        Me.lbCab.AutoSize = True
        Me.lbCab.Location = New System.Drawing.Point(8, 35)
        Me.lbCab.Name = "lbCab"
        Me.lbCab.Size = New System.Drawing.Size(80, 13)
        Me.lbCab.TabIndex = 3
        Me.lbCab.Text = "CAB"
        '
        'edCab
        '
        Me.edCab.EditValue = "0"
        Me.edCab.Location = New System.Drawing.Point(60, 32)
        Me.edCab.Name = "edCab"
        Me.edCab.NTSFormat = "0"
        Me.edCab.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edCab.Size = New System.Drawing.Size(60, 20)
        Me.edCab.TabIndex = 4
        '
        'edBanc2
        '
        Me.edBanc2.EditValue = ""
        Me.edBanc2.Location = New System.Drawing.Point(125, 32)
        Me.edBanc2.Name = "edBanc2"
        Me.edBanc2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edBanc2.Size = New System.Drawing.Size(195, 20)
        Me.edBanc2.TabIndex = 5
        '
        'lbNote
        '
        Me.lbNote.AutoSize = True
        Me.lbNote.Location = New System.Drawing.Point(8, 59)
        Me.lbNote.Name = "lbNote"
        Me.lbNote.Size = New System.Drawing.Size(80, 13)
        Me.lbNote.TabIndex = 6
        Me.lbNote.Text = "Note"
        '
        'edNote
        '
        Me.edNote.EditValue = ""
        Me.edNote.Location = New System.Drawing.Point(60, 56)
        Me.edNote.Name = "edNote"
        Me.edNote.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edNote.Size = New System.Drawing.Size(260, 20)
        Me.edNote.TabIndex = 7
        '
        'pnTab3
        '
        Me.pnTab3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnTab3.Controls.Add(Me.fmSitoWeb)
        Me.pnTab3.Controls.Add(Me.edNote2)
        Me.pnTab3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTab3.Location = New System.Drawing.Point(0, 0)
        Me.pnTab3.Name = "pnTab3"
        Me.pnTab3.Size = New System.Drawing.Size(811, 540)
        Me.pnTab3.TabIndex = 0
        '
        'fmSitoWeb
        '
        Me.fmSitoWeb.Controls.Add(Me.lbWebsite)
        Me.fmSitoWeb.Controls.Add(Me.edWebsite)
        Me.fmSitoWeb.Controls.Add(Me.lbWebuid)
        Me.fmSitoWeb.Controls.Add(Me.edWebuid)
        Me.fmSitoWeb.Controls.Add(Me.lbWebpwd)
        Me.fmSitoWeb.Controls.Add(Me.edWebpwd)
        Me.fmSitoWeb.Location = New System.Drawing.Point(8, 8)
        Me.fmSitoWeb.Name = "fmSitoWeb"
        Me.fmSitoWeb.Size = New System.Drawing.Size(500, 100)
        Me.fmSitoWeb.TabIndex = 0
        Me.fmSitoWeb.Text = "Sito Web"
        '
        'lbWebsite
        '
        Me.lbWebsite.AutoSize = True
        Me.lbWebsite.Location = New System.Drawing.Point(8, 27)
        Me.lbWebsite.Name = "lbWebsite"
        Me.lbWebsite.Size = New System.Drawing.Size(80, 13)
        Me.lbWebsite.TabIndex = 0
        Me.lbWebsite.Text = "Sito Web"
        '
        'edWebsite
        '
        Me.edWebsite.EditValue = ""
        Me.edWebsite.Location = New System.Drawing.Point(115, 24)
        Me.edWebsite.Name = "edWebsite"
        Me.edWebsite.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edWebsite.Size = New System.Drawing.Size(370, 20)
        Me.edWebsite.TabIndex = 1
        '
        'lbWebuid
        '
        Me.lbWebuid.AutoSize = True
        Me.lbWebuid.Location = New System.Drawing.Point(8, 51)
        Me.lbWebuid.Name = "lbWebuid"
        Me.lbWebuid.Size = New System.Drawing.Size(80, 13)
        Me.lbWebuid.TabIndex = 2
        Me.lbWebuid.Text = "UserID"
        '
        'edWebuid
        '
        Me.edWebuid.EditValue = ""
        Me.edWebuid.Location = New System.Drawing.Point(115, 48)
        Me.edWebuid.Name = "edWebuid"
        Me.edWebuid.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edWebuid.Size = New System.Drawing.Size(150, 20)
        Me.edWebuid.TabIndex = 3
        '
        'lbWebpwd
        '
        Me.lbWebpwd.AutoSize = True
        Me.lbWebpwd.Location = New System.Drawing.Point(8, 75)
        Me.lbWebpwd.Name = "lbWebpwd"
        Me.lbWebpwd.Size = New System.Drawing.Size(80, 13)
        Me.lbWebpwd.TabIndex = 4
        Me.lbWebpwd.Text = "Password"
        '
        'edWebpwd
        '
        Me.edWebpwd.EditValue = ""
        Me.edWebpwd.Location = New System.Drawing.Point(115, 72)
        Me.edWebpwd.Name = "edWebpwd"
        Me.edWebpwd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.edWebpwd.Size = New System.Drawing.Size(150, 20)
        Me.edWebpwd.TabIndex = 5
        '
        'edNote2
        '
        Me.edNote2.EditValue = ""
        Me.edNote2.Location = New System.Drawing.Point(8, 116)
        Me.edNote2.Name = "edNote2"
        Me.edNote2.Size = New System.Drawing.Size(795, 410)
        Me.edNote2.TabIndex = 1
        '
        'FRMCSLEAD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(820, 600)
        Me.Controls.Add(Me.tsLead)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "FRMCSLEAD"
        Me.Text = "GESTIONE LEAD"
        CType(Me.edNote2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edWebpwd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edWebuid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edWebsite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmSitoWeb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmSitoWeb.ResumeLayout(False)
        CType(Me.pnTab3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab3.ResumeLayout(False)
        CType(Me.edNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBanc2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCab.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edBanc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAbi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edClascon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edListino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodling.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodperv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodpartn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodcptr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodcana.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAgente2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAgente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCateg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edZona.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCoddest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edConto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTab2Right, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab2Right.ResumeLayout(False)
        CType(Me.pnTab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab2.ResumeLayout(False)
        CType(Me.ckNonint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckContattato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbPrivacy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edContatt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbUsaem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCell.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edFaxtlx.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTelef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edSiglaric.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edAcclead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edPariva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodfis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edStato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edProv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCitta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edIndir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDescr2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edDescr1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edTitolo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.edCodlead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnTab1Left, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab1Left.ResumeLayout(False)
        CType(Me.grvOrga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grOrga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fmGrid.ResumeLayout(False)
        CType(Me.pnTab1Top, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab1Top.ResumeLayout(False)
        CType(Me.pnTab1Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTab1Grid.ResumeLayout(False)
        Me.NtsTabPage3.ResumeLayout(False)
        Me.NtsTabPage2.ResumeLayout(False)
        Me.NtsTabPage1.ResumeLayout(False)
        CType(Me.tsLead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsLead.ResumeLayout(False)
        CType(Me.NtsBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
