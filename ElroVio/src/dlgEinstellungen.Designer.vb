Partial Class dlgEinstellungen
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgEinstellungen))
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Druckauftrag / Kopie hinzufügen", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Arbeitsplatzbezogene Einstellung.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Markierte Zeile löschen.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance202 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance298 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107A As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.panElmeliaOF = New System.Windows.Forms.Panel
        Me.cmdElmeliaOF3 = New Infragistics.Win.Misc.UltraButton
        Me.cmdElmeliaOF2 = New Infragistics.Win.Misc.UltraButton
        Me.cmdElmeliaOF1 = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridPrintTemplates = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.printGrid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.CopyField = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel37 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdPrintAdd = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel
        Me.printDocType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cmdPrintDel = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.checkAdressNewLineAP = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.checkAdressNewLineP = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.checkFirmenAnrede = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.comboAddressDIN = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel135 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel115 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.FakturaUseTAB = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel
        Me.DDdateRangeNavImage = New Infragistics.Win.Misc.UltraDropDownButton
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel
        Me.txFontSize = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel36 = New Infragistics.Win.Misc.UltraLabel
        Me.txFontName = New Infragistics.Win.UltraWinEditors.UltraFontNameEditor
        Me.checkAutoArchiv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel35 = New Infragistics.Win.Misc.UltraLabel
        Me.MyCountryID = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel34 = New Infragistics.Win.Misc.UltraLabel
        Me.H1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.comboDesign = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.pfdShared = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txBelegNrFormat = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.H4 = New Infragistics.Win.Misc.UltraLabel
        Me.showYNR = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.H11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.showAufmass = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.H6 = New Infragistics.Win.Misc.UltraLabel
        Me.H5 = New Infragistics.Win.Misc.UltraLabel
        Me.H3 = New Infragistics.Win.Misc.UltraLabel
        Me.H2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.stammMWST = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel146 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.comboMWST = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.showRNR = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ZR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.checkFBelegCalcNetto = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txLieferZRAB = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.txLieferZRA = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ArticlePosRateCalc3 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel120 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel53 = New Infragistics.Win.Misc.UltraLabel
        Me.DTM = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel104 = New Infragistics.Win.Misc.UltraLabel
        Me.GlasCheckMinderWert = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.ElmeliaOF = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.H7 = New Infragistics.Win.Misc.UltraLabel
        Me.stammKatA = New Infragistics.Win.Misc.UltraLabel
        Me.stammTitel = New Infragistics.Win.Misc.UltraLabel
        Me.stammMV1 = New Infragistics.Win.Misc.UltraLabel
        Me.stammZZ1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.stammAnrede = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel79 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel
        Me.adrZZ = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.adrMV = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.adrKatA = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel33 = New Infragistics.Win.Misc.UltraLabel
        Me.optCreditorUseContact = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel
        Me.FinanceReportingType = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdDatevCFG = New Infragistics.Win.Misc.UltraButton
        Me.panMahnIntervall = New System.Windows.Forms.Panel
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.Mahnlauf = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.MVorlauf = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.optMahnverfahren = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.H9 = New Infragistics.Win.Misc.UltraLabel
        Me.H8 = New Infragistics.Win.Misc.UltraLabel
        Me.stammSK = New Infragistics.Win.Misc.UltraLabel
        Me.stammBank = New Infragistics.Win.Misc.UltraLabel
        Me.stammMV2 = New Infragistics.Win.Misc.UltraLabel
        Me.stammZZ2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel
        Me.MZins = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel97 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel95 = New Infragistics.Win.Misc.UltraLabel
        Me.LabelMahnfrist = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraLabel94 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraPanelNavImage = New Infragistics.Win.Misc.UltraPanel
        Me.PanelNavImage = New System.Windows.Forms.Panel
        Me.printersCombo = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.GridPapierzufuhr = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.InfoThema = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.dlgEinstellungen_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel
        Me.PanelInfoText = New System.Windows.Forms.Panel
        Me.txcInfo = New TXTextControl.TextControl
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdCl = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me._dlgEinstellungen_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgEinstellungen_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgEinstellungen_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgEinstellungen_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.panElmeliaOF.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.GridPrintTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl10.SuspendLayout()
        CType(Me.printGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.CopyField, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.printDocType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl12.SuspendLayout()
        CType(Me.checkAdressNewLineAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkAdressNewLineP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkFirmenAnrede, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboAddressDIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.FakturaUseTAB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txFontName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkAutoArchiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MyCountryID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboDesign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pfdShared, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.txBelegNrFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.showYNR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.showAufmass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboMWST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.showRNR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkFBelegCalcNetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txLieferZRAB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txLieferZRA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.ArticlePosRateCalc3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GlasCheckMinderWert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ElmeliaOF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.adrZZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.adrMV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.adrKatA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.optCreditorUseContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinanceReportingType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panMahnIntervall.SuspendLayout()
        CType(Me.Mahnlauf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MVorlauf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optMahnverfahren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MZins, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.UltraPanelNavImage.ClientArea.SuspendLayout()
        Me.UltraPanelNavImage.SuspendLayout()
        CType(Me.printersCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPapierzufuhr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgEinstellungen_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.PanelInfoText.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panElmeliaOF
        '
        Me.panElmeliaOF.BackColor = System.Drawing.Color.White
        Me.panElmeliaOF.Controls.Add(Me.cmdElmeliaOF3)
        Me.panElmeliaOF.Controls.Add(Me.cmdElmeliaOF2)
        Me.panElmeliaOF.Controls.Add(Me.cmdElmeliaOF1)
        Me.panElmeliaOF.Location = New System.Drawing.Point(322, 302)
        Me.panElmeliaOF.Name = "panElmeliaOF"
        Me.panElmeliaOF.Padding = New System.Windows.Forms.Padding(2)
        Me.panElmeliaOF.Size = New System.Drawing.Size(205, 76)
        Me.panElmeliaOF.TabIndex = 175
        Me.panElmeliaOF.Visible = False
        '
        'cmdElmeliaOF3
        '
        Me.cmdElmeliaOF3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cmdElmeliaOF3.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdElmeliaOF3.Location = New System.Drawing.Point(2, 48)
        Me.cmdElmeliaOF3.Name = "cmdElmeliaOF3"
        Me.cmdElmeliaOF3.Size = New System.Drawing.Size(201, 23)
        Me.cmdElmeliaOF3.TabIndex = 3
        Me.cmdElmeliaOF3.Tag = "-10"
        Me.cmdElmeliaOF3.Text = "10% Abschlag Neue Bundesländer"
        Me.cmdElmeliaOF3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdElmeliaOF3.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdElmeliaOF3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdElmeliaOF2
        '
        Me.cmdElmeliaOF2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cmdElmeliaOF2.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdElmeliaOF2.Location = New System.Drawing.Point(2, 25)
        Me.cmdElmeliaOF2.Name = "cmdElmeliaOF2"
        Me.cmdElmeliaOF2.Size = New System.Drawing.Size(201, 23)
        Me.cmdElmeliaOF2.TabIndex = 2
        Me.cmdElmeliaOF2.Tag = "5"
        Me.cmdElmeliaOF2.Text = "5% Zuschlag für Ballungsgebiete"
        Me.cmdElmeliaOF2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdElmeliaOF2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdElmeliaOF2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdElmeliaOF1
        '
        Me.cmdElmeliaOF1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cmdElmeliaOF1.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdElmeliaOF1.Location = New System.Drawing.Point(2, 2)
        Me.cmdElmeliaOF1.Name = "cmdElmeliaOF1"
        Me.cmdElmeliaOF1.Size = New System.Drawing.Size(201, 23)
        Me.cmdElmeliaOF1.TabIndex = 1
        Me.cmdElmeliaOF1.Tag = "0"
        Me.cmdElmeliaOF1.Text = "Keine Sonderregelung"
        Me.cmdElmeliaOF1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdElmeliaOF1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdElmeliaOF1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.AutoScroll = True
        Me.UltraTabPageControl9.Controls.Add(Me.GridPrintTemplates)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(1, 22)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(749, 443)
        '
        'GridPrintTemplates
        '
        Me.GridPrintTemplates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPrintTemplates.Location = New System.Drawing.Point(5, 5)
        Me.GridPrintTemplates.Name = "GridPrintTemplates"
        Me.GridPrintTemplates.Size = New System.Drawing.Size(739, 433)
        Me.GridPrintTemplates.TabIndex = 188
        Me.GridPrintTemplates.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel11
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.UltraLabel11.Appearance = Appearance4
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(165, 380)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(112, 16)
        Me.UltraLabel11.TabIndex = 187
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.AutoScroll = True
        Me.UltraTabPageControl10.Controls.Add(Me.printGrid)
        Me.UltraTabPageControl10.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Padding = New System.Windows.Forms.Padding(20)
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(749, 443)
        '
        'printGrid
        '
        Me.printGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.printGrid.Location = New System.Drawing.Point(20, 179)
        Me.printGrid.Name = "printGrid"
        Me.printGrid.Size = New System.Drawing.Size(709, 244)
        Me.printGrid.TabIndex = 175
        '
        'UltraGroupBox3
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox3.Appearance = Appearance5
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded4
        Me.UltraGroupBox3.Controls.Add(Me.CopyField)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel37)
        Me.UltraGroupBox3.Controls.Add(Me.cmdPrintAdd)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel27)
        Me.UltraGroupBox3.Controls.Add(Me.printDocType)
        Me.UltraGroupBox3.Controls.Add(Me.cmdPrintDel)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox3.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(709, 159)
        Me.UltraGroupBox3.TabIndex = 179
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'CopyField
        '
        Me.CopyField.Location = New System.Drawing.Point(330, 27)
        Me.CopyField.Name = "CopyField"
        Me.CopyField.Nullable = False
        Me.CopyField.Size = New System.Drawing.Size(195, 21)
        Me.CopyField.TabIndex = 180
        Me.CopyField.TabStop = False
        Me.CopyField.Text = "Kopie"
        Me.CopyField.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel37
        '
        Me.UltraLabel37.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel37.Location = New System.Drawing.Point(11, 32)
        Me.UltraLabel37.Name = "UltraLabel37"
        Me.UltraLabel37.Size = New System.Drawing.Size(240, 16)
        Me.UltraLabel37.TabIndex = 179
        Me.UltraLabel37.Text = "Text für  das Formularfeld ""Kopievermerk"":"
        '
        'cmdPrintAdd
        '
        Appearance6.Image = CType(resources.GetObject("Appearance130.Image"), Object)
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance6.TextVAlignAsString = "Middle"
        Me.cmdPrintAdd.Appearance = Appearance6
        Me.cmdPrintAdd.Location = New System.Drawing.Point(330, 128)
        Me.cmdPrintAdd.Name = "cmdPrintAdd"
        Me.cmdPrintAdd.Size = New System.Drawing.Size(86, 25)
        Me.cmdPrintAdd.TabIndex = 177
        Me.cmdPrintAdd.Text = "Hinzufügen"
        UltraToolTipInfo1.ToolTipText = "Druckauftrag / Kopie hinzufügen"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdPrintAdd, UltraToolTipInfo1)
        Me.cmdPrintAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(11, 137)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(128, 16)
        Me.UltraLabel12.TabIndex = 178
        Me.UltraLabel12.Text = "Exemplare drucken:"
        '
        'UltraLabel27
        '
        Appearance86.BackColor = System.Drawing.Color.Transparent
        Appearance86.FontData.BoldAsString = "True"
        Appearance86.ForeColor = System.Drawing.Color.CornflowerBlue
        Appearance86.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance86.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance86.TextVAlignAsString = "Bottom"
        Me.UltraLabel27.Appearance = Appearance86
        Me.UltraLabel27.Location = New System.Drawing.Point(11, 66)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(373, 20)
        Me.UltraLabel27.TabIndex = 173
        Me.UltraLabel27.Text = "Einstellungen für den Druck von Angeboten, Rechnungen, etc.!"
        UltraToolTipInfo2.ToolTipText = "Arbeitsplatzbezogene Einstellung."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraLabel27, UltraToolTipInfo2)
        Me.UltraLabel27.UseAppStyling = False
        Me.UltraLabel27.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'printDocType
        '
        Me.printDocType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.printDocType.Location = New System.Drawing.Point(18, 100)
        Me.printDocType.Name = "printDocType"
        Me.printDocType.Size = New System.Drawing.Size(186, 21)
        Me.printDocType.TabIndex = 174
        '
        'cmdPrintDel
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextVAlignAsString = "Middle"
        Me.cmdPrintDel.Appearance = Appearance1
        Me.cmdPrintDel.Location = New System.Drawing.Point(427, 128)
        Me.cmdPrintDel.Name = "cmdPrintDel"
        Me.cmdPrintDel.Size = New System.Drawing.Size(86, 25)
        Me.cmdPrintDel.TabIndex = 176
        Me.cmdPrintDel.Text = "Löschen"
        UltraToolTipInfo3.ToolTipText = "Markierte Zeile löschen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdPrintDel, UltraToolTipInfo3)
        Me.cmdPrintDel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.AutoScroll = True
        Me.UltraTabPageControl12.Controls.Add(Me.checkAdressNewLineAP)
        Me.UltraTabPageControl12.Controls.Add(Me.checkAdressNewLineP)
        Me.UltraTabPageControl12.Controls.Add(Me.checkFirmenAnrede)
        Me.UltraTabPageControl12.Controls.Add(Me.comboAddressDIN)
        Me.UltraTabPageControl12.Controls.Add(Me.UltraLabel135)
        Me.UltraTabPageControl12.Controls.Add(Me.UltraLabel115)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(749, 443)
        '
        'checkAdressNewLineAP
        '
        Appearance89.BackColor = System.Drawing.Color.Transparent
        Me.checkAdressNewLineAP.Appearance = Appearance89
        Me.checkAdressNewLineAP.BackColor = System.Drawing.Color.Transparent
        Me.checkAdressNewLineAP.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkAdressNewLineAP.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkAdressNewLineAP.Location = New System.Drawing.Point(181, 196)
        Me.checkAdressNewLineAP.Name = "checkAdressNewLineAP"
        Me.checkAdressNewLineAP.Size = New System.Drawing.Size(288, 20)
        Me.checkAdressNewLineAP.TabIndex = 173
        Me.checkAdressNewLineAP.Text = "Ansprechpartner mit Zeilenschaltung nach Anrede."
        Me.checkAdressNewLineAP.UseAppStyling = False
        Me.checkAdressNewLineAP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'checkAdressNewLineP
        '
        Appearance91.BackColor = System.Drawing.Color.Transparent
        Me.checkAdressNewLineP.Appearance = Appearance91
        Me.checkAdressNewLineP.BackColor = System.Drawing.Color.Transparent
        Me.checkAdressNewLineP.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkAdressNewLineP.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkAdressNewLineP.Location = New System.Drawing.Point(181, 170)
        Me.checkAdressNewLineP.Name = "checkAdressNewLineP"
        Me.checkAdressNewLineP.Size = New System.Drawing.Size(288, 20)
        Me.checkAdressNewLineP.TabIndex = 172
        Me.checkAdressNewLineP.Text = "Personenanschrift mit Zeilenschaltung nach Anrede."
        Me.checkAdressNewLineP.UseAppStyling = False
        Me.checkAdressNewLineP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'checkFirmenAnrede
        '
        Appearance92.BackColor = System.Drawing.Color.Transparent
        Me.checkFirmenAnrede.Appearance = Appearance92
        Me.checkFirmenAnrede.BackColor = System.Drawing.Color.Transparent
        Me.checkFirmenAnrede.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkFirmenAnrede.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkFirmenAnrede.Location = New System.Drawing.Point(181, 144)
        Me.checkFirmenAnrede.Name = "checkFirmenAnrede"
        Me.checkFirmenAnrede.Size = New System.Drawing.Size(288, 20)
        Me.checkFirmenAnrede.TabIndex = 171
        Me.checkFirmenAnrede.Text = "Firmenanschrift ohne Anrede."
        Me.checkFirmenAnrede.UseAppStyling = False
        Me.checkFirmenAnrede.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'comboAddressDIN
        '
        Appearance93.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.comboAddressDIN.Appearance = Appearance93
        Me.comboAddressDIN.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.comboAddressDIN.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "2005"
        ValueListItem1.DisplayText = "2005: ohne Leerzeile"
        ValueListItem2.DataValue = "2001"
        ValueListItem2.DisplayText = "2001: mit Leerzeile"
        Me.comboAddressDIN.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.comboAddressDIN.Location = New System.Drawing.Point(181, 103)
        Me.comboAddressDIN.Name = "comboAddressDIN"
        Me.comboAddressDIN.Nullable = False
        Me.comboAddressDIN.Size = New System.Drawing.Size(288, 19)
        Me.comboAddressDIN.TabIndex = 170
        Me.comboAddressDIN.Text = "2005: ohne Leerzeile"
        Me.comboAddressDIN.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel135
        '
        Appearance25.TextHAlignAsString = "Right"
        Me.UltraLabel135.Appearance = Appearance25
        Me.UltraLabel135.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel135.Location = New System.Drawing.Point(53, 103)
        Me.UltraLabel135.Name = "UltraLabel135"
        Me.UltraLabel135.Size = New System.Drawing.Size(112, 16)
        Me.UltraLabel135.TabIndex = 169
        Me.UltraLabel135.Text = "Version:"
        '
        'UltraLabel115
        '
        Appearance103.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel115.Appearance = Appearance103
        Me.UltraLabel115.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel115.Location = New System.Drawing.Point(45, 57)
        Me.UltraLabel115.Name = "UltraLabel115"
        Me.UltraLabel115.Size = New System.Drawing.Size(424, 27)
        Me.UltraLabel115.TabIndex = 168
        Me.UltraLabel115.Text = "Aufbau der Adress- Anschrift nach DIN 5008: ab 2005 entfällt die Leerzeile zwisch" & _
            "en Strasse und Ortsangabe."
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.AutoScroll = True
        Me.UltraTabPageControl3.Controls.Add(Me.FakturaUseTAB)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel31)
        Me.UltraTabPageControl3.Controls.Add(Me.DDdateRangeNavImage)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel30)
        Me.UltraTabPageControl3.Controls.Add(Me.txFontSize)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel36)
        Me.UltraTabPageControl3.Controls.Add(Me.txFontName)
        Me.UltraTabPageControl3.Controls.Add(Me.checkAutoArchiv)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel35)
        Me.UltraTabPageControl3.Controls.Add(Me.MyCountryID)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel34)
        Me.UltraTabPageControl3.Controls.Add(Me.H1)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel16)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl3.Controls.Add(Me.comboDesign)
        Me.UltraTabPageControl3.Controls.Add(Me.pfdShared)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(751, 466)
        '
        'FakturaUseTAB
        '
        Appearance106.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.FakturaUseTAB.Appearance = Appearance106
        Me.FakturaUseTAB.AutoSize = True
        Me.FakturaUseTAB.BackColor = System.Drawing.Color.Transparent
        Me.FakturaUseTAB.BackColorInternal = System.Drawing.Color.Transparent
        Me.FakturaUseTAB.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.FakturaUseTAB.Location = New System.Drawing.Point(176, 59)
        Me.FakturaUseTAB.Name = "FakturaUseTAB"
        Me.FakturaUseTAB.Size = New System.Drawing.Size(272, 17)
        Me.FakturaUseTAB.TabIndex = 202
        Me.FakturaUseTAB.Text = "Register im klassischen Stil (Neustart erforderlich)"
        Me.FakturaUseTAB.UseAppStyling = False
        Me.FakturaUseTAB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel31
        '
        Appearance107.BackColor = System.Drawing.Color.Transparent
        Appearance107.TextHAlignAsString = "Right"
        Me.UltraLabel31.Appearance = Appearance107
        Me.UltraLabel31.Location = New System.Drawing.Point(29, 62)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel31.Size = New System.Drawing.Size(115, 18)
        Me.UltraLabel31.TabIndex = 201
        Me.UltraLabel31.Text = "Faktura:"
        Me.UltraLabel31.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DDdateRangeNavImage
        '
        Me.DDdateRangeNavImage.AcceptsFocus = False
        Appearance202.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance202.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance202.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.DDdateRangeNavImage.Appearance = Appearance202
        Me.DDdateRangeNavImage.AutoSize = True
        Me.DDdateRangeNavImage.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Appearance298.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.DDdateRangeNavImage.HotTrackAppearance = Appearance298
        Me.DDdateRangeNavImage.ImageSize = New System.Drawing.Size(24, 24)
        Me.DDdateRangeNavImage.Location = New System.Drawing.Point(178, 135)
        Me.DDdateRangeNavImage.Name = "DDdateRangeNavImage"
        Me.DDdateRangeNavImage.Padding = New System.Drawing.Size(3, 3)
        Me.DDdateRangeNavImage.PopupItemKey = "popDateRangeNav"
        Me.DDdateRangeNavImage.PopupItemProvider = Me.UltraToolbarsManager1
        Me.DDdateRangeNavImage.Size = New System.Drawing.Size(23, 10)
        Me.DDdateRangeNavImage.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.DDdateRangeNavImage.TabIndex = 200
        Me.DDdateRangeNavImage.UseAppStyling = False
        Me.DDdateRangeNavImage.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel30
        '
        Appearance107A.BackColor = System.Drawing.Color.Transparent
        Appearance107A.TextHAlignAsString = "Right"
        Me.UltraLabel30.Appearance = Appearance107A
        Me.UltraLabel30.Location = New System.Drawing.Point(29, 136)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel30.Size = New System.Drawing.Size(115, 18)
        Me.UltraLabel30.TabIndex = 199
        Me.UltraLabel30.Text = "Zeitraumnavigator:"
        Me.UltraLabel30.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txFontSize
        '
        Me.txFontSize.Location = New System.Drawing.Point(437, 392)
        Me.txFontSize.MaskInput = "nn.n"
        Me.txFontSize.MaxValue = 20
        Me.txFontSize.MinValue = 8
        Me.txFontSize.Name = "txFontSize"
        Me.txFontSize.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txFontSize.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txFontSize.Size = New System.Drawing.Size(72, 21)
        Me.txFontSize.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.txFontSize.TabIndex = 198
        Me.txFontSize.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.txFontSize.Value = 11.0R
        '
        'UltraLabel36
        '
        Appearance88.BackColor = System.Drawing.Color.Transparent
        Appearance88.TextHAlignAsString = "Right"
        Me.UltraLabel36.Appearance = Appearance88
        Me.UltraLabel36.Location = New System.Drawing.Point(29, 396)
        Me.UltraLabel36.Name = "UltraLabel36"
        Me.UltraLabel36.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel36.Size = New System.Drawing.Size(115, 18)
        Me.UltraLabel36.TabIndex = 197
        Me.UltraLabel36.Text = "Standard - Schriftstil:"
        Me.UltraLabel36.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txFontName
        '
        Me.txFontName.Location = New System.Drawing.Point(172, 392)
        Me.txFontName.Name = "txFontName"
        Me.txFontName.Size = New System.Drawing.Size(259, 21)
        Me.txFontName.TabIndex = 196
        Me.txFontName.Text = "Arial"
        '
        'checkAutoArchiv
        '
        Appearance116.BackColor = System.Drawing.Color.Transparent
        Appearance116.TextHAlignAsString = "Right"
        Me.checkAutoArchiv.Appearance = Appearance116
        Me.checkAutoArchiv.BackColor = System.Drawing.Color.Transparent
        Me.checkAutoArchiv.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkAutoArchiv.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkAutoArchiv.Location = New System.Drawing.Point(376, 350)
        Me.checkAutoArchiv.Name = "checkAutoArchiv"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
