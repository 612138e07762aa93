Partial Class frmArtikel
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ValueListItem61 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem62 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem63 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem64 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim ValueListItem65 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem66 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem67 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim ValueListItem68 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArtikel))
		Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim UltraTab18 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab19 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab21 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim UltraTab25 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab26 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.optKeyA = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
		Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
		Me.SdsHelpPricing = New ElroVio.sdsHelpButton()
		Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.optKeyS = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
		Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.UltraTabPricing = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
		Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
		Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
		Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.SdsHelpContainer1 = New ElroVio.sdsHelpContainer()
		Me.UltraGroupBoxPricing = New Infragistics.Win.Misc.UltraGroupBox()
		Me.UltraTabContainerP = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
		Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
		Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
		Me.UltraGroupBoxListen = New Infragistics.Win.Misc.UltraGroupBox()
		Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
		Me.GridPGP = New Infragistics.Win.UltraWinGrid.UltraGrid()
		Me.UltraCalcManager1 = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
		Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
		Me.GridArtikel = New Infragistics.Win.UltraWinGrid.UltraGrid()
		Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
		Me.LabelListArtikel = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
		Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
		Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.Bemerkung = New ElroVio.sdsUltraTextEditor()
		Me.Panel9 = New System.Windows.Forms.Panel()
		Me.DIN = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
		Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
		Me.PanelBasic = New System.Windows.Forms.Panel()
		Me.Mengeneinheit = New Infragistics.Win.UltraWinGrid.UltraCombo()
		Me.UltraLabelBasic = New Infragistics.Win.Misc.UltraLabel()
		Me.Panel6 = New System.Windows.Forms.Panel()
		Me.BestellNr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
		Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
		Me.Panel3 = New System.Windows.Forms.Panel()
		Me.Lieferant = New Infragistics.Win.UltraWinGrid.UltraCombo()
		Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
		Me.Panel8 = New System.Windows.Forms.Panel()
		Me.EAN = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
		Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
		Me.PanArtikelData = New System.Windows.Forms.Panel()
		Me.panStaffel = New System.Windows.Forms.Panel()
		Me.cmdStaffel = New Infragistics.Win.Misc.UltraButton()
		Me.panProz = New System.Windows.Forms.Panel()
		Me.VKProz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
		Me.panVK = New System.Windows.Forms.Panel()
		Me.VK = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.VKB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.LabelVK = New Infragistics.Win.Misc.UltraLabel()
		Me.panEK = New System.Windows.Forms.Panel()
		Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
		Me.EKB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.EK = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
		Me.panRW = New System.Windows.Forms.Panel()
		Me.SdsHelpRW = New ElroVio.sdsHelpButton()
		Me.RW = New Infragistics.Win.UltraWinGrid.UltraCombo()
		Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
		Me.panMWST = New System.Windows.Forms.Panel()
		Me.MWST = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.Bezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
		Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
		Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
		Me.cmdArtikelUndo = New Infragistics.Win.Misc.UltraButton()
		Me.cmdArtikelPlus = New Infragistics.Win.Misc.UltraButton()
		Me.cmdArtikelOK = New Infragistics.Win.Misc.UltraButton()
		Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
		Me.LabelAID = New Infragistics.Win.Misc.UltraLabel()
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
		Me.checkList = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.checkWork = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.dropDownPricing = New Infragistics.Win.Misc.UltraDropDownButton()
		Me.UltraPopupControlContainer4 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
		Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.GridZuAb = New Infragistics.Win.UltraWinGrid.UltraGrid()
		Me.infoAnzahlZA = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
		Me.GridRW = New Infragistics.Win.UltraWinGrid.UltraGrid()
		Me.infoAnzahlRWP = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox()
		Me.GridArtikelRW = New Infragistics.Win.UltraWinGrid.UltraGrid()
		Me.Splitter1 = New System.Windows.Forms.Splitter()
		Me.lblRwInfo = New Infragistics.Win.Misc.UltraLabel()
		Me.infoAnzahlRWA = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.UltraPanelColChooser = New Infragistics.Win.Misc.UltraPanel()
		Me.comboPG = New Infragistics.Win.UltraWinGrid.UltraCombo()
		Me.hasArtikelChanged = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.comboA = New Infragistics.Win.UltraWinGrid.UltraCombo()
		Me.comboP = New Infragistics.Win.UltraWinGrid.UltraCombo()
		Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.UltraGridRowEditTemplatePG = New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate()
		Me.UltraGroupBox13 = New Infragistics.Win.Misc.UltraGroupBox()
		Me.cmdPgCancel = New Infragistics.Win.Misc.UltraButton()
		Me.cmdPgOK = New Infragistics.Win.Misc.UltraButton()
		Me.UltraGridCellProxyPG = New Infragistics.Win.UltraWinGrid.UltraGridCellProxy()
		Me.GroupDelPG = New Infragistics.Win.Misc.UltraGroupBox()
		Me.closePanPG = New Infragistics.Win.Misc.UltraLabel()
		Me.optDelPG = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
		Me.exitPanPG = New Infragistics.Win.Misc.UltraButton()
		Me.cmdDelPG = New Infragistics.Win.Misc.UltraButton()
		Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
		Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
		Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.Artikel_Fill_Panel = New System.Windows.Forms.Panel()
		Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
		Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
		Me.UltraGroupBoxLFNR = New Infragistics.Win.Misc.UltraGroupBox()
		Me.TemplateKontaktLFNR = New ElroVio.templateKontakt()
		Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
		Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
		Me._frmArtikel_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
		Me._frmArtikel_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._frmArtikel_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._frmArtikel_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me.UltraPopupControlContainer3 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
		Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
		Me.UltraTabPageControl13.SuspendLayout()
		CType(Me.optKeyA, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl14.SuspendLayout()
		CType(Me.optKeyS, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl15.SuspendLayout()
		Me.UltraTabPageControl16.SuspendLayout()
		CType(Me.UltraTabPricing, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPricing.SuspendLayout()
		Me.UltraTabSharedControlsPage2.SuspendLayout()
		CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl17.SuspendLayout()
		CType(Me.UltraGroupBoxPricing, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraGroupBoxPricing.SuspendLayout()
		CType(Me.UltraTabContainerP, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabContainerP.SuspendLayout()
		Me.UltraTabPageControl3.SuspendLayout()
		Me.SplitContainer3.Panel1.SuspendLayout()
		Me.SplitContainer3.Panel2.SuspendLayout()
		Me.SplitContainer3.SuspendLayout()
		CType(Me.UltraGroupBoxListen, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraGroupBoxListen.SuspendLayout()
		Me.SplitContainer5.Panel1.SuspendLayout()
		Me.SplitContainer5.Panel2.SuspendLayout()
		Me.SplitContainer5.SuspendLayout()
		CType(Me.GridPGP, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraGroupBox3.SuspendLayout()
		CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraPanel2.ClientArea.SuspendLayout()
		Me.UltraPanel2.SuspendLayout()
		Me.UltraPanel3.ClientArea.SuspendLayout()
		Me.UltraPanel3.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.Panel9.SuspendLayout()
		CType(Me.DIN, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PanelBasic.SuspendLayout()
		CType(Me.Mengeneinheit, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel6.SuspendLayout()
		CType(Me.BestellNr, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel3.SuspendLayout()
		CType(Me.Lieferant, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel8.SuspendLayout()
		CType(Me.EAN, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PanArtikelData.SuspendLayout()
		Me.panStaffel.SuspendLayout()
		Me.panProz.SuspendLayout()
		CType(Me.VKProz, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panVK.SuspendLayout()
		CType(Me.VK, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.VKB, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panEK.SuspendLayout()
		CType(Me.EKB, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EK, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panRW.SuspendLayout()
		CType(Me.RW, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panMWST.SuspendLayout()
		CType(Me.MWST, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel2.SuspendLayout()
		CType(Me.Bezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TableLayoutPanel2.SuspendLayout()
		CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraGroupBox1.SuspendLayout()
		Me.TableLayoutPanel1.SuspendLayout()
		CType(Me.checkList, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.checkWork, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl4.SuspendLayout()
		CType(Me.GridZuAb, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl10.SuspendLayout()
		Me.SplitContainer1.Panel1.SuspendLayout()
		Me.SplitContainer1.Panel2.SuspendLayout()
		Me.SplitContainer1.SuspendLayout()
		CType(Me.GridRW, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraGroupBox6.SuspendLayout()
		CType(Me.GridArtikelRW, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl9.SuspendLayout()
		Me.UltraPanelColChooser.SuspendLayout()
		CType(Me.comboPG, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.hasArtikelChanged, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.comboA, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.comboP, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl11.SuspendLayout()
		CType(Me.UltraGridRowEditTemplatePG, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraGridRowEditTemplatePG.SuspendLayout()
		CType(Me.UltraGroupBox13, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraGroupBox13.SuspendLayout()
		CType(Me.GroupDelPG, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupDelPG.SuspendLayout()
		CType(Me.optDelPG, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl8.SuspendLayout()
		Me.Artikel_Fill_Panel.SuspendLayout()
		CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabControl1.SuspendLayout()
		CType(Me.UltraGroupBoxLFNR, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraGroupBoxLFNR.SuspendLayout()
		CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'UltraTabPageControl13
		'
		Me.UltraTabPageControl13.Controls.Add(Me.optKeyA)
		Me.UltraTabPageControl13.Controls.Add(Me.UltraLabel14)
		Me.UltraTabPageControl13.Controls.Add(Me.SdsHelpPricing)
		Me.UltraTabPageControl13.Location = New System.Drawing.Point(115, 21)
		Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
		Me.UltraTabPageControl13.Size = New System.Drawing.Size(240, 167)
		'
		'optKeyA
		'
		Appearance94.ForeColor = System.Drawing.Color.DimGray
		Me.optKeyA.Appearance = Appearance94
		Me.optKeyA.BackColor = System.Drawing.Color.Transparent
		Me.optKeyA.BackColorInternal = System.Drawing.Color.Transparent
		Me.optKeyA.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.optKeyA.CheckedIndex = 0
		Me.optKeyA.Dock = System.Windows.Forms.DockStyle.Top
		Me.optKeyA.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
		Me.optKeyA.ItemOrigin = New System.Drawing.Point(16, 4)
		ValueListItem61.DataValue = CType(0S, Short)
		ValueListItem61.DisplayText = "Standard (Anzahl bzw. Fläche)"
		ValueListItem61.Tag = "Standard"
		ValueListItem62.DataValue = CType(1S, Short)
		ValueListItem62.DisplayText = "Fläche"
		ValueListItem62.Tag = "Fläche"
		ValueListItem63.DataValue = CType(2S, Short)
		ValueListItem63.DisplayText = "Umfang"
		ValueListItem63.Tag = "Umfang"
		ValueListItem64.DataValue = CType(3S, Short)
		ValueListItem64.DisplayText = "Aufmass nicht berücksichtigen"
		ValueListItem64.Tag = "Aufmass ignorieren"
		Me.optKeyA.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem61, ValueListItem62, ValueListItem63, ValueListItem64})
		Me.optKeyA.ItemSpacingVertical = 5
		Me.optKeyA.Location = New System.Drawing.Point(0, 27)
		Me.optKeyA.Name = "optKeyA"
		Me.optKeyA.Size = New System.Drawing.Size(240, 89)
		Me.optKeyA.TabIndex = 11
		Me.optKeyA.Text = "Standard (Anzahl bzw. Fläche)"
		Me.optKeyA.UseAppStyling = False
		Me.optKeyA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel14
		'
		Appearance34.ForeColor = System.Drawing.Color.DimGray
		Me.UltraLabel14.Appearance = Appearance34
		Me.UltraLabel14.Dock = System.Windows.Forms.DockStyle.Top
		Me.UltraLabel14.Location = New System.Drawing.Point(0, 0)
		Me.UltraLabel14.Name = "UltraLabel14"
		Me.UltraLabel14.Size = New System.Drawing.Size(240, 27)
		Me.UltraLabel14.TabIndex = 12
		Me.UltraLabel14.Text = "Mengenermittlung:"
		Me.UltraLabel14.UseAppStyling = False
		Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'SdsHelpPricing
		'
		Me.SdsHelpPricing.BackColor = System.Drawing.Color.Transparent
		Me.SdsHelpPricing.ExtendedHelpCaption = "InfoText"
		Me.SdsHelpPricing.ExtendedHelpCaptionImage = -1
		Me.SdsHelpPricing.HelpButtonCaption = "Weitere Informationen   ?"
		Me.SdsHelpPricing.HelpImage = -1
		Me.SdsHelpPricing.HelpInfo = "Hilfe und Informationen anzeigen"
		Me.SdsHelpPricing.HelpText = "InfoText"
		Me.SdsHelpPricing.HelpUseButton = True
		Me.SdsHelpPricing.HelpUseHotTracking = True
		Me.SdsHelpPricing.HelpUseSimple = True
		Me.SdsHelpPricing.Location = New System.Drawing.Point(82, 130)
		Me.SdsHelpPricing.Name = "SdsHelpPricing"
		Me.SdsHelpPricing.Padding = New System.Windows.Forms.Padding(1)
		Me.SdsHelpPricing.Size = New System.Drawing.Size(155, 24)
		Me.SdsHelpPricing.TabIndex = 65
		Me.SdsHelpPricing.TabStop = False
		Me.SdsHelpPricing.useHelpClickAction = True
		'
		'UltraTabPageControl14
		'
		Me.UltraTabPageControl14.Controls.Add(Me.optKeyS)
		Me.UltraTabPageControl14.Controls.Add(Me.UltraLabel8)
		Me.UltraTabPageControl14.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
		Me.UltraTabPageControl14.Size = New System.Drawing.Size(240, 167)
		'
		'optKeyS
		'
		Appearance35.ForeColor = System.Drawing.Color.DimGray
		Me.optKeyS.Appearance = Appearance35
		Me.optKeyS.BackColor = System.Drawing.Color.Transparent
		Me.optKeyS.BackColorInternal = System.Drawing.Color.Transparent
		Me.optKeyS.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.optKeyS.CheckedIndex = 0
		Me.optKeyS.Dock = System.Windows.Forms.DockStyle.Top
		Me.optKeyS.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
		Me.optKeyS.ItemOrigin = New System.Drawing.Point(12, 4)
		ValueListItem65.DataValue = CType(1S, Short)
		ValueListItem65.DisplayText = "Menge"
		ValueListItem66.DataValue = CType(2S, Short)
		ValueListItem66.DisplayText = "Aufmass"
		ValueListItem67.DataValue = CType(3S, Short)
		ValueListItem67.DisplayText = "Lange Seite"
		ValueListItem68.DataValue = CType(4S, Short)
		ValueListItem68.DisplayText = "Preisgruppe"
		Me.optKeyS.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem65, ValueListItem66, ValueListItem67, ValueListItem68})
		Me.optKeyS.ItemSpacingVertical = 5
		Me.optKeyS.Location = New System.Drawing.Point(0, 27)
		Me.optKeyS.Name = "optKeyS"
		Me.optKeyS.Size = New System.Drawing.Size(240, 97)
		Me.optKeyS.TabIndex = 10
		Me.optKeyS.Text = "Menge"
		Me.optKeyS.UseAppStyling = False
		Me.optKeyS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel8
		'
		Appearance39.ForeColor = System.Drawing.Color.DimGray
		Me.UltraLabel8.Appearance = Appearance39
		Me.UltraLabel8.Dock = System.Windows.Forms.DockStyle.Top
		Me.UltraLabel8.Location = New System.Drawing.Point(0, 0)
		Me.UltraLabel8.Name = "UltraLabel8"
		Me.UltraLabel8.Size = New System.Drawing.Size(240, 27)
		Me.UltraLabel8.TabIndex = 13
		Me.UltraLabel8.Text = "Gestaffelter Stückpreis abhängig von:"
		Me.UltraLabel8.UseAppStyling = False
		Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraTabPageControl15
		'
		Me.UltraTabPageControl15.Controls.Add(Me.UltraLabel15)
		Me.UltraTabPageControl15.Controls.Add(Me.UltraLabel12)
		Me.UltraTabPageControl15.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
		Me.UltraTabPageControl15.Size = New System.Drawing.Size(240, 167)
		'
		'UltraLabel15
		'
		Appearance41.FontData.BoldAsString = "True"
		Appearance41.ForeColor = System.Drawing.Color.DimGray
		Appearance41.TextHAlignAsString = "Center"
		Me.UltraLabel15.Appearance = Appearance41
		Me.UltraLabel15.Dock = System.Windows.Forms.DockStyle.Top
		Me.UltraLabel15.Location = New System.Drawing.Point(0, 41)
		Me.UltraLabel15.Name = "UltraLabel15"
		Me.UltraLabel15.Size = New System.Drawing.Size(240, 20)
		Me.UltraLabel15.TabIndex = 15
		Me.UltraLabel15.Text = "Menge * Einheit * Richtwert"
		Me.UltraLabel15.UseAppStyling = False
		Me.UltraLabel15.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel12
		'
		Appearance42.ForeColor = System.Drawing.Color.DimGray
		Me.UltraLabel12.Appearance = Appearance42
		Me.UltraLabel12.Dock = System.Windows.Forms.DockStyle.Top
		Me.UltraLabel12.Location = New System.Drawing.Point(0, 0)
		Me.UltraLabel12.Name = "UltraLabel12"
		Me.UltraLabel12.Size = New System.Drawing.Size(240, 41)
		Me.UltraLabel12.TabIndex = 14
		Me.UltraLabel12.Text = "Berechnung aus Basispreis (=Richtwert):"
		Me.UltraLabel12.UseAppStyling = False
		Me.UltraLabel12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraTabPageControl16
		'
		Me.UltraTabPageControl16.Controls.Add(Me.UltraTabPricing)
		Me.UltraTabPageControl16.Controls.Add(Me.UltraGroupBox4)
		Me.UltraTabPageControl16.Location = New System.Drawing.Point(0, 0)
		Me.UltraTabPageControl16.Name = "UltraTabPageControl16"
		Me.UltraTabPageControl16.Size = New System.Drawing.Size(376, 235)
		'
		'UltraTabPricing
		'
		Appearance43.BackColor = System.Drawing.Color.White
		Appearance43.BackColor2 = System.Drawing.Color.Gainsboro
		Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance43.FontData.BoldAsString = "True"
		Appearance43.Image = CType(resources.GetObject("Appearance16.Image"), Object)
		Me.UltraTabPricing.ActiveTabAppearance = Appearance43
		Appearance27.BackColor = System.Drawing.Color.Transparent
		Appearance27.BackColor2 = System.Drawing.Color.WhiteSmoke
		Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.None
		Appearance27.BorderAlpha = Infragistics.Win.Alpha.Transparent
		Appearance27.BorderColor = System.Drawing.Color.Silver
		Appearance27.ForeColor = System.Drawing.Color.DimGray
		Appearance27.Image = CType(resources.GetObject("Appearance3.Image"), Object)
		Me.UltraTabPricing.Appearance = Appearance27
		Appearance28.BackColor = System.Drawing.Color.White
		Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.None
		Appearance28.BorderAlpha = Infragistics.Win.Alpha.Opaque
		Me.UltraTabPricing.ClientAreaAppearance = Appearance28
		Me.UltraTabPricing.Controls.Add(Me.UltraTabSharedControlsPage2)
		Me.UltraTabPricing.Controls.Add(Me.UltraTabPageControl13)
		Me.UltraTabPricing.Controls.Add(Me.UltraTabPageControl14)
		Me.UltraTabPricing.Controls.Add(Me.UltraTabPageControl15)
		Appearance29.BackColor = System.Drawing.Color.LightCyan
		Me.UltraTabPricing.HotTrackAppearance = Appearance29
		Me.UltraTabPricing.Location = New System.Drawing.Point(17, 32)
		Me.UltraTabPricing.MinTabWidth = 35
		Me.UltraTabPricing.Name = "UltraTabPricing"
		Me.UltraTabPricing.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.SdsHelpPricing})
		Me.UltraTabPricing.SharedControlsPage = Me.UltraTabSharedControlsPage2
		Me.UltraTabPricing.Size = New System.Drawing.Size(356, 189)
		Me.UltraTabPricing.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(15)
		Me.UltraTabPricing.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.ExcelAutoform
		Appearance89.BackColor = System.Drawing.Color.Transparent
		Me.UltraTabPricing.TabHeaderAreaAppearance = Appearance89
		Me.UltraTabPricing.TabIndex = 0
		Me.UltraTabPricing.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
		Me.UltraTabPricing.TabPadding = New System.Drawing.Size(6, 4)
		Me.UltraTabPricing.TabPageMargins.Left = 20
		Me.UltraTabPricing.TabPageMargins.Top = 20
		UltraTab18.Key = "default"
		UltraTab18.TabPage = Me.UltraTabPageControl13
		UltraTab18.Tag = CType(0S, Short)
		UltraTab18.Text = "Stückpreis"
		UltraTab19.Key = "staffel"
		UltraTab19.TabPage = Me.UltraTabPageControl14
		UltraTab19.Tag = CType(2S, Short)
		UltraTab19.Text = "Preisstaffel"
		UltraTab21.Key = "rw"
		UltraTab21.TabPage = Me.UltraTabPageControl15
		UltraTab21.Tag = CType(3S, Short)
		UltraTab21.Text = "Richtwert"
		Me.UltraTabPricing.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab18, UltraTab19, UltraTab21})
		Me.UltraTabPricing.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
		Me.UltraTabPricing.UseAppStyling = False
		Me.UltraTabPricing.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
		Me.UltraTabPricing.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraTabSharedControlsPage2
		'
		Me.UltraTabSharedControlsPage2.Controls.Add(Me.SdsHelpPricing)
		Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
		Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(240, 167)
		'
		'UltraGroupBox4
		'
		Appearance36.BackColor = System.Drawing.Color.Transparent
		Me.UltraGroupBox4.Appearance = Appearance36
		Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
		Appearance37.BackColor = System.Drawing.Color.WhiteSmoke
		Appearance37.BackColor2 = System.Drawing.Color.Lavender
		Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance37.BorderColor = System.Drawing.Color.Silver
		Me.UltraGroupBox4.ContentAreaAppearance = Appearance37
		Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
		Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 0)
		Me.UltraGroupBox4.Name = "UltraGroupBox4"
		Me.UltraGroupBox4.Size = New System.Drawing.Size(376, 26)
		Me.UltraGroupBox4.TabIndex = 1
		Me.UltraGroupBox4.UseAppStyling = False
		'
		'UltraTabPageControl17
		'
		Me.UltraTabPageControl17.Controls.Add(Me.SdsHelpContainer1)
		Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
		Me.UltraTabPageControl17.Size = New System.Drawing.Size(376, 235)
		'
		'SdsHelpContainer1
		'
		Me.SdsHelpContainer1.BackColor = System.Drawing.Color.White
		Me.SdsHelpContainer1.cmdBarHeight = 26
		Me.SdsHelpContainer1.cmdBarVisible = True
		Me.SdsHelpContainer1.cmdCloseCaption = "Zurück"
		Me.SdsHelpContainer1.cmdExitVisible = True
		Me.SdsHelpContainer1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SdsHelpContainer1.HelpImagePaddingTop = New System.Drawing.Size(8, 10)
		Me.SdsHelpContainer1.HelpImageStyle = ElroVio.sdsHelpImageStyle.upperLeft_withTitle
		Me.SdsHelpContainer1.HelpImageWidth = 52
		Me.SdsHelpContainer1.Location = New System.Drawing.Point(0, 0)
		Me.SdsHelpContainer1.Name = "SdsHelpContainer1"
		Me.SdsHelpContainer1.NavigatorStyle = ElroVio.priveVio.singleForm
		Me.SdsHelpContainer1.rightIndent = 1
		Me.SdsHelpContainer1.Size = New System.Drawing.Size(376, 235)
		Me.SdsHelpContainer1.TabIndex = 0
		Me.SdsHelpContainer1.TransparencyVal = 125
		'
		'UltraGroupBoxPricing
		'
		Appearance45.BackColor = System.Drawing.Color.Transparent
		Me.UltraGroupBoxPricing.Appearance = Appearance45
		Me.UltraGroupBoxPricing.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
		Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
		Appearance53.BorderColor = System.Drawing.Color.Silver
		Me.UltraGroupBoxPricing.ContentAreaAppearance = Appearance53
		Me.UltraGroupBoxPricing.ContentPadding.Bottom = 1
		Me.UltraGroupBoxPricing.ContentPadding.Left = 1
		Me.UltraGroupBoxPricing.ContentPadding.Right = 1
		Me.UltraGroupBoxPricing.ContentPadding.Top = 2
		Me.UltraGroupBoxPricing.Controls.Add(Me.UltraTabContainerP)
		Me.UltraGroupBoxPricing.Location = New System.Drawing.Point(378, 40)
		Me.UltraGroupBoxPricing.Name = "UltraGroupBoxPricing"
		Me.UltraGroupBoxPricing.Size = New System.Drawing.Size(382, 240)
		Me.UltraGroupBoxPricing.TabIndex = 64
		Me.UltraGroupBoxPricing.UseAppStyling = False
		Me.UltraGroupBoxPricing.Visible = False
		'
		'UltraTabContainerP
		'
		Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.UltraTabContainerP.Appearance = Appearance15
		Me.UltraTabContainerP.Controls.Add(Me.UltraTabSharedControlsPage4)
		Me.UltraTabContainerP.Controls.Add(Me.UltraTabPageControl16)
		Me.UltraTabContainerP.Controls.Add(Me.UltraTabPageControl17)
		Me.UltraTabContainerP.Dock = System.Windows.Forms.DockStyle.Fill
		Me.UltraTabContainerP.Location = New System.Drawing.Point(3, 2)
		Me.UltraTabContainerP.Name = "UltraTabContainerP"
		Me.UltraTabContainerP.SharedControlsPage = Me.UltraTabSharedControlsPage4
		Me.UltraTabContainerP.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[True]
		Me.UltraTabContainerP.Size = New System.Drawing.Size(376, 235)
		Me.UltraTabContainerP.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.RoundedTabs
		Me.UltraTabContainerP.TabIndex = 63
		UltraTab25.TabPage = Me.UltraTabPageControl16
		UltraTab25.Text = "tab1"
		UltraTab26.TabPage = Me.UltraTabPageControl17
		UltraTab26.Text = "tab2"
		Me.UltraTabContainerP.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab25, UltraTab26})
		Me.UltraTabContainerP.UseAppStyling = False
		Me.UltraTabContainerP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraTabSharedControlsPage4
		'
		Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
		Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(376, 235)
		'
		'UltraTabPageControl3
		'
		Me.UltraTabPageControl3.Controls.Add(Me.SplitContainer3)
		Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 0)
		Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
		Me.UltraTabPageControl3.Size = New System.Drawing.Size(816, 449)
		'
		'SplitContainer3
		'
		Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
		Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
		Me.SplitContainer3.Name = "SplitContainer3"
		Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
		'
		'SplitContainer3.Panel1
		'
		Me.SplitContainer3.Panel1.Controls.Add(Me.UltraGroupBoxListen)
		'
		'SplitContainer3.Panel2
		'
		Me.SplitContainer3.Panel2.Controls.Add(Me.UltraPanel2)
		Me.SplitContainer3.Size = New System.Drawing.Size(816, 449)
		Me.SplitContainer3.SplitterDistance = 154
		Me.SplitContainer3.SplitterWidth = 6
		Me.SplitContainer3.TabIndex = 5
		Me.SplitContainer3.TabStop = False
		'
		'UltraGroupBoxListen
		'
		Appearance54.BackColor = System.Drawing.Color.White
		Me.UltraGroupBoxListen.Appearance = Appearance54
		Me.UltraGroupBoxListen.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
		Me.UltraGroupBoxListen.ContentPadding.Bottom = 1
		Me.UltraGroupBoxListen.ContentPadding.Left = 1
		Me.UltraGroupBoxListen.ContentPadding.Right = 1
		Me.UltraGroupBoxListen.ContentPadding.Top = 1
		Me.UltraGroupBoxListen.Controls.Add(Me.SplitContainer5)
		Me.UltraGroupBoxListen.Controls.Add(Me.UltraStatusBar1)
		Me.UltraGroupBoxListen.Dock = System.Windows.Forms.DockStyle.Fill
		Me.UltraGroupBoxListen.Location = New System.Drawing.Point(0, 0)
		Me.UltraGroupBoxListen.Name = "UltraGroupBoxListen"
		Me.UltraGroupBoxListen.Size = New System.Drawing.Size(816, 154)
		Me.UltraGroupBoxListen.TabIndex = 4
		Me.UltraGroupBoxListen.UseAppStyling = False
		'
		'SplitContainer5
		'
		Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
		Me.SplitContainer5.Location = New System.Drawing.Point(2, 1)
		Me.SplitContainer5.Name = "SplitContainer5"
		'
		'SplitContainer5.Panel1
		'
		Me.SplitContainer5.Panel1.Controls.Add(Me.GridPGP)
		Me.SplitContainer5.Panel1.Controls.Add(Me.UltraLabel1)
		'
		'SplitContainer5.Panel2
		'
		Me.SplitContainer5.Panel2.Controls.Add(Me.GridArtikel)
		Me.SplitContainer5.Panel2.Controls.Add(Me.UltraGroupBox3)
		Me.SplitContainer5.Size = New System.Drawing.Size(812, 128)
		Me.SplitContainer5.SplitterDistance = 252
		Me.SplitContainer5.TabIndex = 10
		Me.SplitContainer5.TabStop = False
		'
		'GridPGP
		'
		Me.GridPGP.CalcManager = Me.UltraCalcManager1
		Me.UltraToolbarsManager1.SetContextMenuUltra(Me.GridPGP, "popPG")
		Me.GridPGP.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GridPGP.Location = New System.Drawing.Point(0, 27)
		Me.GridPGP.Name = "GridPGP"
		Me.GridPGP.Size = New System.Drawing.Size(252, 101)
		Me.GridPGP.TabIndex = 3
		Me.GridPGP.TabStop = False
		'
		'UltraCalcManager1
		'
		Me.UltraCalcManager1.ContainingControl = Me
		'
		'UltraLabel1
		'
		Appearance21.BackColor = System.Drawing.Color.Lavender
		Appearance21.FontData.SizeInPoints = 10.0!
		Appearance21.Image = CType(resources.GetObject("Appearance42.Image"), Object)
		Appearance21.ImageHAlign = Infragistics.Win.HAlign.Right
		Appearance21.TextHAlignAsString = "Center"
		Appearance21.TextVAlignAsString = "Middle"
		Me.UltraLabel1.Appearance = Appearance21
		Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
		Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
		Me.UltraLabel1.Name = "UltraLabel1"
		Me.UltraLabel1.Padding = New System.Drawing.Size(4, 0)
		Me.UltraLabel1.Size = New System.Drawing.Size(252, 27)
		Me.UltraLabel1.TabIndex = 5
		Me.UltraLabel1.Text = "Produktgruppen"
		Me.UltraLabel1.UseAppStyling = False
		Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.UltraLabel1.WrapText = False
		'
		'GridArtikel
		'
		Me.GridArtikel.CalcManager = Me.UltraCalcManager1
		Me.GridArtikel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GridArtikel.Location = New System.Drawing.Point(0, 27)
		Me.GridArtikel.Name = "GridArtikel"
		Me.GridArtikel.Size = New System.Drawing.Size(556, 101)
		Me.GridArtikel.TabIndex = 2
		Me.GridArtikel.TabStop = False
		'
		'UltraGroupBox3
		'
		Appearance20.BackColor = System.Drawing.Color.Lavender
		Me.UltraGroupBox3.Appearance = Appearance20
		Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
		Me.UltraGroupBox3.ContentPadding.Bottom = 2
		Me.UltraGroupBox3.ContentPadding.Left = 3
		Me.UltraGroupBox3.ContentPadding.Right = 3
		Me.UltraGroupBox3.ContentPadding.Top = 2
		Me.UltraGroupBox3.Controls.Add(Me.LabelListArtikel)
		Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
		Me.UltraGroupBox3.Location = New System.Drawing.Point(0, 0)
		Me.UltraGroupBox3.Name = "UltraGroupBox3"
		Me.UltraGroupBox3.Size = New System.Drawing.Size(556, 27)
		Me.UltraGroupBox3.TabIndex = 9
		Me.UltraGroupBox3.UseAppStyling = False
		'
		'LabelListArtikel
		'
		Appearance22.FontData.SizeInPoints = 10.0!
		Appearance22.TextHAlignAsString = "Center"
		Appearance22.TextTrimming = Infragistics.Win.TextTrimming.Word
		Appearance22.TextVAlignAsString = "Middle"
		Me.LabelListArtikel.Appearance = Appearance22
		Me.LabelListArtikel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LabelListArtikel.Location = New System.Drawing.Point(4, 2)
		Me.LabelListArtikel.Name = "LabelListArtikel"
		Me.LabelListArtikel.Padding = New System.Drawing.Size(4, 0)
		Me.LabelListArtikel.Size = New System.Drawing.Size(548, 22)
		Me.LabelListArtikel.TabIndex = 3
		Me.LabelListArtikel.Text = "Artikelliste"
		Me.LabelListArtikel.UseAppStyling = False
		Me.LabelListArtikel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.LabelListArtikel.WrapText = False
		'
		'UltraStatusBar1
		'
		Appearance19.TextHAlignAsString = "Right"
		Me.UltraStatusBar1.Appearance = Appearance19
		Me.InitializeComponentPart2()
		Me.InitializeComponentPart3()
		Me.InitializeComponentPart4()
		Me.InitializeComponentPart5()
    End Sub
End Class
