Partial Class FListe
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_pdf")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_doc")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_docx")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addLetter")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copyTask")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addLetter")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FListe))
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_pdf")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_doc")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_docx")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copyTask")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTilePanel1 = New Infragistics.Win.Misc.UltraTilePanel
        Me.UltraTileA = New Infragistics.Win.Misc.UltraTile
        Me.SdsInvoiceGridA = New ElroVio.sdsInvoiceGrid
        Me.UltraTileAB = New Infragistics.Win.Misc.UltraTile
        Me.SdsInvoiceGridAB = New ElroVio.sdsInvoiceGrid
        Me.UltraTileR = New Infragistics.Win.Misc.UltraTile
        Me.SdsInvoiceGridR = New ElroVio.sdsInvoiceGrid
        Me.UltraTileT = New Infragistics.Win.Misc.UltraTile
        Me.SplitContainerArchiv = New System.Windows.Forms.SplitContainer
        Me.Panel1_Fill_Panel = New System.Windows.Forms.Panel
        Me.UGridArchiv = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager3 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.LabelAnzahl = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cmdAdressen = New Infragistics.Win.Misc.UltraButton
        Me.cmdArtikel = New Infragistics.Win.Misc.UltraButton
        Me.cmdMW = New Infragistics.Win.Misc.UltraButton
        Me.cmdTextEditor = New Infragistics.Win.Misc.UltraButton
        Me.cmdEMail = New Infragistics.Win.Misc.UltraButton
        Me.cmdZV = New Infragistics.Win.Misc.UltraButton
        Me.cmdSerienbrief = New Infragistics.Win.Misc.UltraButton
        Me.UltraCheckProjects = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdKasse = New Infragistics.Win.Misc.UltraButton
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.cmdDruckvorlagen = New Infragistics.Win.Misc.UltraButton
        Me.cmdRechner = New Infragistics.Win.Misc.UltraButton
        Me.cmdPreisInfo = New Infragistics.Win.Misc.UltraButton
        Me.cmdLabelPrint = New Infragistics.Win.Misc.UltraButton
        Me.cmdStatistik = New Infragistics.Win.Misc.UltraButton
        Me.cmdListOP = New Infragistics.Win.Misc.UltraButton
        Me.cmdListRAB = New Infragistics.Win.Misc.UltraButton
        Me.cmdFiskal = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cfgAppDataDIR = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cfgStartwerte = New Infragistics.Win.Misc.UltraButton
        Me.cfgGlasPreis = New Infragistics.Win.Misc.UltraButton
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.cfgAllgemein = New Infragistics.Win.Misc.UltraButton
        Me.cfgFaktura = New Infragistics.Win.Misc.UltraButton
        Me.cfgPrint = New Infragistics.Win.Misc.UltraButton
        Me.cfgAdressen = New Infragistics.Win.Misc.UltraButton
        Me.cfgZVMW = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.StmCostCenter = New Infragistics.Win.Misc.UltraButton
        Me.UltraPictureBox2 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.stmZZ = New Infragistics.Win.Misc.UltraButton
        Me.stmSK = New Infragistics.Win.Misc.UltraButton
        Me.stmBank = New Infragistics.Win.Misc.UltraButton
        Me.stmMW = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.stmContactStatus = New Infragistics.Win.Misc.UltraButton
        Me.stmAnrede = New Infragistics.Win.Misc.UltraButton
        Me.stmTitel = New Infragistics.Win.Misc.UltraButton
        Me.stmKat = New Infragistics.Win.Misc.UltraButton
        Me.stmMWST = New Infragistics.Win.Misc.UltraButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.PanelProject = New System.Windows.Forms.Panel
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.UGridProjekte = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.TemplateTaskListProjects = New ElroVio.templateTaskList
        Me._PanelProject_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._PanelProject_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._PanelProject_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._PanelProject_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabData = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraGroupBoxProgress = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.TextControl2 = New TXTextControl.TextControl
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.FListe_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraPanelDateRange = New Infragistics.Win.Misc.UltraPanel
        Me.SdsDateRangeEditor1 = New ElroVio.sdsDateRangeEditor
        Me.UltraPanelMainMenu = New Infragistics.Win.Misc.UltraPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.cmdDatabaseBackup = New Infragistics.Win.Misc.UltraButton
        Me.cmdRefresh = New Infragistics.Win.Misc.UltraButton
        Me.cmdDataBase = New Infragistics.Win.Misc.UltraButton
        Me.cmdInfo = New Infragistics.Win.Misc.UltraButton
        Me.cmdACTV = New Infragistics.Win.Misc.UltraButton
        Me.LabelActivation = New Infragistics.Win.Misc.UltraLabel
        Me.LabelVersion = New Infragistics.Win.Misc.UltraLabel
        Me.LabelApplicationType = New Infragistics.Win.Misc.UltraLabel
        Me.LabelApplication = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._FListeUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._FListeUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._FListeUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._FListeUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._FListeAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ImgTypRechnung = New System.Windows.Forms.ImageList(Me.components)
        Me.ImagesOption = New System.Windows.Forms.ImageList(Me.components)
        Me.MasterPanel = New System.Windows.Forms.Panel
        Me._MasterPanel_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._MasterPanel_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MasterPanel_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MasterPanel_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._FListe_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._FListe_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._FListe_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._FListe_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.Images16 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.UltraTilePanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTilePanel1.SuspendLayout()
        Me.UltraTileA.SuspendLayout()
        Me.UltraTileAB.SuspendLayout()
        Me.UltraTileR.SuspendLayout()
        Me.UltraTileT.SuspendLayout()
        Me.SplitContainerArchiv.Panel1.SuspendLayout()
        Me.SplitContainerArchiv.Panel2.SuspendLayout()
        Me.SplitContainerArchiv.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.UGridArchiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraCheckProjects, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.PanelProject.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.UGridProjekte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabData.SuspendLayout()
        CType(Me.UltraGroupBoxProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxProgress.SuspendLayout()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FListe_Fill_Panel.SuspendLayout()
        Me.UltraPanelDateRange.ClientArea.SuspendLayout()
        Me.UltraPanelDateRange.SuspendLayout()
        Me.UltraPanelMainMenu.ClientArea.SuspendLayout()
        Me.UltraPanelMainMenu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MasterPanel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraTilePanel1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(784, 491)
        '
        'UltraTilePanel1
        '
        Me.UltraTilePanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTilePanel1.LargeTilePosition = CType(1, Infragistics.Win.Misc.LargeTilePosition)
        Me.UltraTilePanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTilePanel1.Name = "UltraTilePanel1"
        Me.UltraTilePanel1.NormalModeDimensions = New System.Drawing.Size(2, 2)
        Me.UltraTilePanel1.Size = New System.Drawing.Size(784, 491)
        Me.UltraTilePanel1.TabIndex = 0
        Me.UltraTilePanel1.Tiles.Add(Me.UltraTileA)
        Me.UltraTilePanel1.Tiles.Add(Me.UltraTileAB)
        Me.UltraTilePanel1.Tiles.Add(Me.UltraTileR)
        Me.UltraTilePanel1.Tiles.Add(Me.UltraTileT)
        Appearance11.FontData.SizeInPoints = 9.5!
        Me.UltraTilePanel1.TileSettings.HeaderAppearance = Appearance11
        Me.UltraTilePanel1.TileSettings.HeaderExtent = 21
        Me.UltraTilePanel1.TileSettings.ShowStateChangeButton = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraTilePanel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTileA
        '
        Me.UltraTileA.Caption = "Angebote"
        Me.UltraTileA.Control = Me.SdsInvoiceGridA
        Me.UltraTileA.Controls.Add(Me.SdsInvoiceGridA)
        Me.UltraTileA.Name = "UltraTileA"
        Me.UltraTileA.PositionInNormalMode = New System.Drawing.Point(0, 0)
        Me.UltraTileA.TabIndex = 0
        Me.UltraTileA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SdsInvoiceGridA
        '
        Me.SdsInvoiceGridA.activeFID = 0L
        Me.SdsInvoiceGridA.Location = New System.Drawing.Point(0, 21)
        Me.SdsInvoiceGridA.Name = "SdsInvoiceGridA"
        Me.SdsInvoiceGridA.Size = New System.Drawing.Size(180, 129)
        Me.SdsInvoiceGridA.TabIndex = 1
        '
        'UltraTileAB
        '
        Me.UltraTileAB.Caption = "Aufträge"
        Me.UltraTileAB.Control = Me.SdsInvoiceGridAB
        Me.UltraTileAB.Controls.Add(Me.SdsInvoiceGridAB)
        Me.UltraTileAB.Name = "UltraTileAB"
        Me.UltraTileAB.PositionInNormalMode = New System.Drawing.Point(1, 0)
        Me.UltraTileAB.TabIndex = 1
        Me.UltraTileAB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SdsInvoiceGridAB
        '
        Me.SdsInvoiceGridAB.activeFID = 0L
        Me.SdsInvoiceGridAB.Location = New System.Drawing.Point(0, 21)
        Me.SdsInvoiceGridAB.Name = "SdsInvoiceGridAB"
        Me.SdsInvoiceGridAB.Size = New System.Drawing.Size(180, 129)
        Me.SdsInvoiceGridAB.TabIndex = 2
        '
        'UltraTileR
        '
        Me.UltraTileR.Caption = "Rechnungen"
        Me.UltraTileR.Control = Me.SdsInvoiceGridR
        Me.UltraTileR.Controls.Add(Me.SdsInvoiceGridR)
        Me.UltraTileR.IndexInLargeTileCollection = 0
        Me.UltraTileR.Name = "UltraTileR"
        Me.UltraTileR.PositionInNormalMode = New System.Drawing.Point(0, 1)
        Me.UltraTileR.State = Infragistics.Win.Misc.TileState.Large
        Me.UltraTileR.TabIndex = 2
        Me.UltraTileR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SdsInvoiceGridR
        '
        Me.SdsInvoiceGridR.activeFID = 0L
        Me.SdsInvoiceGridR.Location = New System.Drawing.Point(0, 21)
        Me.SdsInvoiceGridR.Name = "SdsInvoiceGridR"
        Me.SdsInvoiceGridR.Size = New System.Drawing.Size(564, 450)
        Me.SdsInvoiceGridR.TabIndex = 2
        '
        'UltraTileT
        '
        Me.UltraTileT.Caption = "Archiv"
        Me.UltraTileT.Control = Me.SplitContainerArchiv
        Me.UltraTileT.Controls.Add(Me.SplitContainerArchiv)
        Me.UltraTileT.Name = "UltraTileT"
        Me.UltraTileT.PositionInNormalMode = New System.Drawing.Point(0, 0)
        Me.UltraTileT.TabIndex = 2
        '
        'SplitContainerArchiv
        '
        Me.SplitContainerArchiv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerArchiv.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainerArchiv.IsSplitterFixed = True
        Me.SplitContainerArchiv.Location = New System.Drawing.Point(0, 21)
        Me.SplitContainerArchiv.Name = "SplitContainerArchiv"
        Me.SplitContainerArchiv.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerArchiv.Panel1
        '
        Me.SplitContainerArchiv.Panel1.Controls.Add(Me.Panel1_Fill_Panel)
        Me.SplitContainerArchiv.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.SplitContainerArchiv.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.SplitContainerArchiv.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.SplitContainerArchiv.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        '
        'SplitContainerArchiv.Panel2
        '
        Me.SplitContainerArchiv.Panel2.Controls.Add(Me.LabelAnzahl)
        Me.SplitContainerArchiv.Size = New System.Drawing.Size(180, 129)
        Me.SplitContainerArchiv.SplitterDistance = 103
        Me.SplitContainerArchiv.SplitterWidth = 1
        Me.SplitContainerArchiv.TabIndex = 0
        '
        'Panel1_Fill_Panel
        '
        Me.Panel1_Fill_Panel.Controls.Add(Me.UGridArchiv)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 24)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(180, 79)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'UGridArchiv
        '
        Me.UGridArchiv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UGridArchiv.Location = New System.Drawing.Point(0, 0)
        Me.UGridArchiv.Name = "UGridArchiv"
        Me.UGridArchiv.Size = New System.Drawing.Size(180, 79)
        Me.UGridArchiv.TabIndex = 2
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 79)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager3
        '
        'UltraToolbarsManager3
        '
        Me.UltraToolbarsManager3.DesignerFlags = 1
        Me.UltraToolbarsManager3.DockWithinContainer = Me.SplitContainerArchiv.Panel1
        Me.UltraToolbarsManager3.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager3.Style = CType(7, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool23.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool23, ButtonTool41, ButtonTool22, ButtonTool29, ButtonTool30, ButtonTool36})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager3.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        ButtonTool45.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool45.SharedPropsInternal.Caption = "Brief"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        ButtonTool31.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool31.SharedPropsInternal.Caption = "Öffnen"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        ButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool32.SharedPropsInternal.Caption = "Erste Zeile"
        ButtonTool32.SharedPropsInternal.ToolTipText = "Gehe zur ersten Zeile."
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        ButtonTool37.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool37.SharedPropsInternal.Caption = "Letzte Zeile"
        ButtonTool37.SharedPropsInternal.ToolTipText = "Gehe zur letzten Zeile."
        Appearance5.Image = My.Resources.delete_vista_16
        ButtonTool38.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool38.SharedPropsInternal.Caption = "Löschen"
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        ButtonTool39.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool39.SharedPropsInternal.Caption = "E-Mail (PDF)"
        ButtonTool39.SharedPropsInternal.ToolTipText = "Text-Dokument im PDF-Format per E-Mail versenden."
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        ButtonTool40.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool40.SharedPropsInternal.Caption = "E-Mail (MS Word DOC)"
        ButtonTool40.SharedPropsInternal.ToolTipText = "Text-Dokument im DOC-Format per E-Mail versenden."
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        ButtonTool42.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool42.SharedPropsInternal.Caption = "E-Mail (MS Word DOCX)"
        ButtonTool42.SharedPropsInternal.ToolTipText = "Text-Dokument im DOCX-Format per E-Mail versenden."
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        ButtonTool43.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool43.SharedPropsInternal.Caption = "Kopie erstellen"
        Me.UltraToolbarsManager3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool45, ButtonTool31, ButtonTool32, ButtonTool37, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool42, ButtonTool43})
        Me.UltraToolbarsManager3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(180, 24)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 79)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager3
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 103)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(180, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager3
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(180, 24)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager3
        '
        'LabelAnzahl
        '
        Appearance10.BackColor = System.Drawing.Color.Lavender
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.ForeColor = System.Drawing.Color.DimGray
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.LabelAnzahl.Appearance = Appearance10
        Me.LabelAnzahl.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LabelAnzahl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelAnzahl.Location = New System.Drawing.Point(0, 0)
        Me.LabelAnzahl.Name = "LabelAnzahl"
        Me.LabelAnzahl.Padding = New System.Drawing.Size(5, 0)
        Me.LabelAnzahl.Size = New System.Drawing.Size(180, 25)
        Me.LabelAnzahl.TabIndex = 5
        Me.LabelAnzahl.Text = "Anzahl"
        Me.LabelAnzahl.UseAppStyling = False
        Me.LabelAnzahl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(784, 491)
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(784, 491)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(784, 491)
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(784, 491)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl8.Controls.Add(Me.FlowLayoutPanel1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(1, 30)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(408, 385)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.cmdAdressen)
        Me.Panel3.Controls.Add(Me.cmdArtikel)
        Me.Panel3.Controls.Add(Me.cmdMW)
        Me.Panel3.Controls.Add(Me.cmdTextEditor)
        Me.Panel3.Controls.Add(Me.cmdEMail)
        Me.Panel3.Controls.Add(Me.cmdZV)
        Me.Panel3.Controls.Add(Me.cmdSerienbrief)
        Me.Panel3.Controls.Add(Me.UltraCheckProjects)
        Me.Panel3.Controls.Add(Me.cmdKasse)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Panel3.Size = New System.Drawing.Size(408, 241)
        Me.Panel3.TabIndex = 0
        '
        'cmdAdressen
        '
        Me.cmdAdressen.AcceptsFocus = False
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdAdressen.Appearance = Appearance12
        Me.cmdAdressen.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdAdressen.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdAdressen.Location = New System.Drawing.Point(12, 8)
        Me.cmdAdressen.Name = "cmdAdressen"
        Me.cmdAdressen.Padding = New System.Drawing.Size(3, 3)
        Me.cmdAdressen.Size = New System.Drawing.Size(125, 67)
        Me.cmdAdressen.TabIndex = 0
        Me.cmdAdressen.Text = "Adressen"
        Me.cmdAdressen.UseAppStyling = False
        Me.cmdAdressen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdArtikel
        '
        Me.cmdArtikel.AcceptsFocus = False
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdArtikel.Appearance = Appearance13
        Me.cmdArtikel.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdArtikel.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdArtikel.Location = New System.Drawing.Point(142, 8)
        Me.cmdArtikel.Name = "cmdArtikel"
        Me.cmdArtikel.Padding = New System.Drawing.Size(3, 3)
        Me.cmdArtikel.Size = New System.Drawing.Size(125, 67)
        Me.cmdArtikel.TabIndex = 6
        Me.cmdArtikel.Text = "Artikel"
        Me.cmdArtikel.UseAppStyling = False
        Me.cmdArtikel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdMW
        '
        Me.cmdMW.AcceptsFocus = False
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdMW.Appearance = Appearance14
        Me.cmdMW.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdMW.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdMW.Location = New System.Drawing.Point(12, 152)
        Me.cmdMW.Name = "cmdMW"
        Me.cmdMW.Padding = New System.Drawing.Size(3, 3)
        Me.cmdMW.Size = New System.Drawing.Size(125, 67)
        Me.cmdMW.TabIndex = 3
        Me.cmdMW.Text = "Zahlungsverfolgung Mahnwesen"
        Me.cmdMW.UseAppStyling = False
        Me.cmdMW.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdTextEditor
        '
        Me.cmdTextEditor.AcceptsFocus = False
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdTextEditor.Appearance = Appearance15
        Me.cmdTextEditor.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdTextEditor.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdTextEditor.Location = New System.Drawing.Point(272, 80)
        Me.cmdTextEditor.Name = "cmdTextEditor"
        Me.cmdTextEditor.Padding = New System.Drawing.Size(3, 3)
        Me.cmdTextEditor.Size = New System.Drawing.Size(125, 67)
        Me.cmdTextEditor.TabIndex = 8
        Me.cmdTextEditor.Text = "Textverarbeitung"
        Me.cmdTextEditor.UseAppStyling = False
        Me.cmdTextEditor.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdEMail
        '
        Me.cmdEMail.AcceptsFocus = False
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdEMail.Appearance = Appearance16
        Me.cmdEMail.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdEMail.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdEMail.Location = New System.Drawing.Point(272, 8)
        Me.cmdEMail.Name = "cmdEMail"
        Me.cmdEMail.Padding = New System.Drawing.Size(3, 3)
        Me.cmdEMail.Size = New System.Drawing.Size(125, 67)
        Me.cmdEMail.TabIndex = 5
        Me.cmdEMail.Text = "E-Mail"
        Me.cmdEMail.UseAppStyling = False
        Me.cmdEMail.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdZV
        '
        Me.cmdZV.AcceptsFocus = False
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdZV.Appearance = Appearance17
        Me.cmdZV.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdZV.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdZV.Location = New System.Drawing.Point(143, 152)
        Me.cmdZV.Name = "cmdZV"
        Me.cmdZV.Padding = New System.Drawing.Size(3, 3)
        Me.cmdZV.Size = New System.Drawing.Size(125, 67)
        Me.cmdZV.TabIndex = 10
        Me.cmdZV.Text = "Zahlungsverkehr"
        Me.cmdZV.UseAppStyling = False
        Me.cmdZV.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdSerienbrief
        '
        Me.cmdSerienbrief.AcceptsFocus = False
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdSerienbrief.Appearance = Appearance18
        Me.cmdSerienbrief.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdSerienbrief.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdSerienbrief.Location = New System.Drawing.Point(142, 80)
        Me.cmdSerienbrief.Name = "cmdSerienbrief"
        Me.cmdSerienbrief.Padding = New System.Drawing.Size(3, 3)
        Me.cmdSerienbrief.Size = New System.Drawing.Size(125, 67)
        Me.cmdSerienbrief.TabIndex = 7
        Me.cmdSerienbrief.Text = "Serienbrief"
        Me.cmdSerienbrief.UseAppStyling = False
        Me.cmdSerienbrief.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCheckProjects
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.UltraCheckProjects.Appearance = Appearance19
        Me.UltraCheckProjects.AutoSize = True
        Me.UltraCheckProjects.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.UltraCheckProjects.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.UltraCheckProjects.Location = New System.Drawing.Point(303, 168)
        Me.UltraCheckProjects.Name = "UltraCheckProjects"
        Me.UltraCheckProjects.Size = New System.Drawing.Size(63, 17)
        Me.UltraCheckProjects.StyleSetName = "Special"
        Me.UltraCheckProjects.TabIndex = 29
        Me.UltraCheckProjects.TabStop = False
        Me.UltraCheckProjects.Text = "Projekte"
        Me.UltraCheckProjects.UseAppStyling = False
        Me.UltraCheckProjects.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdKasse
        '
        Me.cmdKasse.AcceptsFocus = False
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.cmdKasse.Appearance = Appearance20
        Me.cmdKasse.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdKasse.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdKasse.Location = New System.Drawing.Point(12, 80)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
