Partial Class MW
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MW))
        Dim Appearance2174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance275 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2204 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2214 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2224 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2234 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2244 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2254 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2264 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2274 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Menu")
        Dim MnuFil_Drucken11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBL")
        Dim MnuFil_MS_Excel2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("msXLS")
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printM")
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim RibbonTab44 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Offene Posten")
        Dim RibbonGroup14 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("MVL", "Menu")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("MLA", "Menu")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("OPL", "Menu")
        Dim RibbonGroup15 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup2")
        Dim MnuFil_DoMahnliste2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("doML")
        Dim MnuFil_DoMahnlisteEinzel2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("doMLE")
        Dim MnuFil_NoMahn2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("noM")
        Dim MnuFil_OkMahn2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("okM")
        Dim RibbonGroup17 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup4")
        Dim MnuFil_Drucken1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printM")
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("msXLS")
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBL")
        Dim RibbonGroup20 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup3")
        Dim DelFilText1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RNR")
        Dim DelFilText7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("YNR")
        Dim DelFilDate1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Mahnbeginn")
        Dim DelFilDate3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZZ")
        Dim DelFilDate4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Datum")
        Dim DelFilText4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PRID")
        Dim RibbonGroup19 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup6")
        Dim DelFilText41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim DelFilText5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim DefaultDropDown1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showSum")
        Dim DelFilText52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("a_row")
        Dim DefaultDropDown9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Layout")
        Dim DefaultDropDown17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("autowidth")
        Dim RibbonGroup18 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup5")
        Dim DefaultDropDown15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("kStatus")
        Dim DefaultDropDown2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Einstellungen")
        Dim RibbonTab1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("MK")
        Dim RibbonGroup1 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim DelFilText4121 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim DelFilText51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim DelFilText521 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("a_row")
        Dim DefaultDropDown16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("msXLS")
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBL")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("doML")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("doMLE")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons19 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("OPL", "Menu")
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons21 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("MVL", "Menu")
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons22 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("MLA", "Menu")
        Dim DelFilDate2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Mahnbeginn")
        Dim DelFilDate31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZZ")
        Dim DelFilDate5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Datum")
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("msXLS")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("noM")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("okM")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printM")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RNR")
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim Appearance2161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim Appearance2171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Layout")
        Dim Appearance2181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Einstellungen")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("helpMW")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showSum")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("a_row")
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("YNR")
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("kStatus")
        Dim Appearance22411 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("autowidth")
        Dim UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PRID")
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraCalcManager1 = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGrid3 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdDelete = New Infragistics.Win.Misc.UltraButton
        Me.cmdEdit = New Infragistics.Win.Misc.UltraButton
        Me.cmdPreview = New Infragistics.Win.Misc.UltraButton
        Me.cmdPrint = New Infragistics.Win.Misc.UltraButton
        Me.LabelFID = New Infragistics.Win.Misc.UltraLabel
        Me.UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGridMK = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.LabelCountMK = New Infragistics.Win.Misc.UltraLabel
        Me.SdsDateRangeMK = New sdsDateRangeEditor
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LabelMS1 = New Infragistics.Win.Misc.UltraLabel
        Me.MS = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LabelWarning = New Infragistics.Win.Misc.UltraLabel
        Me.ZV_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me._ZV_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._ZV_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ZV_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ZV_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UltraTabPageControl2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraStatusBar1.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGridMK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.MS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZV_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraProgressBar1
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.UltraProgressBar1.Appearance = Appearance1
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Appearance12.BackColor = System.Drawing.Color.MintCream
        Appearance12.BackColor2 = System.Drawing.Color.LimeGreen
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraProgressBar1.FillAppearance = Appearance12
        Me.UltraProgressBar1.Location = New System.Drawing.Point(537, 10)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(142, 10)
        Me.UltraProgressBar1.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        Me.UltraProgressBar1.TabIndex = 4
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.TextVisible = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.SplitContainer1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraStatusBar1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Padding = New System.Windows.Forms.Padding(4)
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(776, 396)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(4, 34)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGrid1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraGroupBox3)
        Me.SplitContainer1.Size = New System.Drawing.Size(768, 358)
        Me.SplitContainer1.SplitterDistance = 580
        Me.SplitContainer1.TabIndex = 4
        Me.SplitContainer1.TabStop = False
        '
        'UltraGrid1
        '
        Me.UltraGrid1.CalcManager = Me.UltraCalcManager1
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(580, 358)
        Me.UltraGrid1.TabIndex = 3
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraCalcManager1
        '
        Me.UltraCalcManager1.ContainingControl = Me
        '
        'UltraGroupBox3
        '
        Appearance2.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.UltraGroupBox3.Appearance = Appearance2
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.UnderlinedHeader
        Me.UltraGroupBox3.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Left
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.LightGray
        Appearance3.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance3
        Me.UltraGroupBox3.ContentPadding.Bottom = 2
        Me.UltraGroupBox3.ContentPadding.Left = 2
        Me.UltraGroupBox3.ContentPadding.Right = 2
        Me.UltraGroupBox3.ContentPadding.Top = 3
        Me.UltraGroupBox3.Controls.Add(Me.SplitContainer2)
        Me.UltraGroupBox3.Controls.Add(Me.UltraGroupBox1)
        Me.UltraGroupBox3.Controls.Add(Me.LabelFID)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(184, 358)
        Me.UltraGroupBox3.TabIndex = 13
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 72)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.UltraGrid2)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.UltraGrid3)
        Me.SplitContainer2.Size = New System.Drawing.Size(178, 283)
        Me.SplitContainer2.SplitterDistance = 116
        Me.SplitContainer2.TabIndex = 10
        '
        'UltraGrid2
        '
        Me.UltraGrid2.CalcManager = Me.UltraCalcManager1
        Me.UltraGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(178, 116)
        Me.UltraGrid2.TabIndex = 4
        Me.UltraGrid2.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraGrid3
        '
        Me.UltraGrid3.CalcManager = Me.UltraCalcManager1
        Me.UltraGrid3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid3.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid3.Name = "UltraGrid3"
        Me.UltraGrid3.Size = New System.Drawing.Size(178, 163)
        Me.UltraGrid3.TabIndex = 11
        Me.UltraGrid3.Text = "Projektüberblick"
        Me.UltraGrid3.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraGroupBox1
        '
        Appearance59.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance59
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.LightGray
        Appearance5.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance5
        Me.UltraGroupBox1.ContentPadding.Bottom = 1
        Me.UltraGroupBox1.ContentPadding.Left = 1
        Me.UltraGroupBox1.ContentPadding.Top = 3
        Me.UltraGroupBox1.Controls.Add(Me.cmdDelete)
        Me.UltraGroupBox1.Controls.Add(Me.cmdEdit)
        Me.UltraGroupBox1.Controls.Add(Me.cmdPreview)
        Me.UltraGroupBox1.Controls.Add(Me.cmdPrint)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 42)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(178, 30)
        Me.UltraGroupBox1.TabIndex = 8
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'cmdDelete
        '
        Appearance17.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.cmdDelete.Appearance = Appearance17
        Me.cmdDelete.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdDelete.Location = New System.Drawing.Point(94, 3)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(30, 23)
        Me.cmdDelete.TabIndex = 6
        '
        'cmdEdit
        '
        Appearance25.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.cmdEdit.Appearance = Appearance25
        Me.cmdEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdEdit.Location = New System.Drawing.Point(64, 3)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(30, 23)
        Me.cmdEdit.TabIndex = 7
        '
        'cmdPreview
        '
        Appearance26.Image = My.Resources.Resources.Preview
        Me.cmdPreview.Appearance = Appearance26
        Me.cmdPreview.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdPreview.Location = New System.Drawing.Point(34, 3)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Size = New System.Drawing.Size(30, 23)
        Me.cmdPreview.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.cmdPreview, "Druckvorschau")
        '
        'cmdPrint
        '
        Appearance35.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.cmdPrint.Appearance = Appearance35
        Me.cmdPrint.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdPrint.Location = New System.Drawing.Point(4, 3)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(30, 23)
        Me.cmdPrint.TabIndex = 5
        '
        'LabelFID
        '
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Appearance36.FontData.SizeInPoints = 11.0!
        Appearance36.ForeColor = System.Drawing.Color.DimGray
        Appearance36.TextHAlignAsString = "Center"
        Appearance36.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance36.TextVAlignAsString = "Middle"
        Me.LabelFID.Appearance = Appearance36
        Me.LabelFID.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelFID.Location = New System.Drawing.Point(3, 3)
        Me.LabelFID.Name = "LabelFID"
        Me.LabelFID.Size = New System.Drawing.Size(178, 39)
        Me.LabelFID.TabIndex = 0
        Me.LabelFID.UseAppStyling = False
        Me.LabelFID.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.LabelFID.WrapText = False
        '
        'UltraStatusBar1
        '
        Appearance43.BackColor = System.Drawing.Color.White
        Appearance43.BackColor2 = System.Drawing.Color.Silver
        Me.UltraStatusBar1.Appearance = Appearance43
        Me.UltraStatusBar1.BorderStylePanel = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.UltraStatusBar1.Controls.Add(Me.UltraProgressBar1)
        Me.UltraStatusBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraStatusBar1.Location = New System.Drawing.Point(4, 4)
        Me.UltraStatusBar1.Name = "UltraStatusBar1"
        Me.UltraStatusBar1.Padding = New Infragistics.Win.UltraWinStatusBar.UIElementMargins(2, 2, 2, 2)
        Appearance41.BackColor = System.Drawing.Color.White
        Appearance41.BackColor2 = System.Drawing.Color.LightGray
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.ForeColor = System.Drawing.Color.DimGray
        Me.UltraStatusBar1.PanelAppearance = Appearance41
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Appearance23.TextHAlignAsString = "Right"
        UltraStatusPanel1.Appearance = Appearance23
        UltraStatusPanel1.Key = "Info"
        UltraStatusPanel1.MarqueeInfo.MarqueeStyle = Infragistics.Win.UltraWinStatusBar.MarqueeStyle.View
        UltraStatusPanel1.MinWidth = 100
        UltraStatusPanel1.Padding = New System.Drawing.Size(6, 0)
        UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel2.Control = Me.UltraProgressBar1
        UltraStatusPanel2.Key = "Prog"
        UltraStatusPanel2.Padding = New System.Drawing.Size(2, 5)
        UltraStatusPanel2.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.ControlContainer
        UltraStatusPanel2.Width = 150
        UltraStatusPanel3.Key = "Anzahl"
        UltraStatusPanel3.MinWidth = 80
        UltraStatusPanel3.Padding = New System.Drawing.Size(2, 0)
        UltraStatusPanel3.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel3.Text = "0"
        UltraStatusPanel3.ToolTipText = "Anzahl Datensätze"
        UltraStatusPanel3.Width = 80
        Me.UltraStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2, UltraStatusPanel3})
        Me.UltraStatusBar1.Size = New System.Drawing.Size(768, 30)
        Me.UltraStatusBar1.TabIndex = 0
        Me.UltraStatusBar1.UseAppStyling = False
        Me.UltraStatusBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.UltraStatusBar1.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGridMK)
        Me.UltraTabPageControl3.Controls.Add(Me.TableLayoutPanel1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(776, 396)
        '
        'UltraGridMK
        '
        Me.UltraGridMK.CalcManager = Me.UltraCalcManager1
        Me.UltraGridMK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGridMK.Location = New System.Drawing.Point(0, 49)
        Me.UltraGridMK.Name = "UltraGridMK"
        Me.UltraGridMK.Size = New System.Drawing.Size(776, 347)
        Me.UltraGridMK.TabIndex = 4
        Me.UltraGridMK.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LabelCountMK, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SdsDateRangeMK, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(5, 5, 15, 5)
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(776, 49)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'LabelCountMK
        '
        Me.LabelCountMK.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LabelCountMK.AutoSize = True
        Me.LabelCountMK.Location = New System.Drawing.Point(723, 17)
        Me.LabelCountMK.Name = "LabelCountMK"
        Me.LabelCountMK.Size = New System.Drawing.Size(35, 14)
        Me.LabelCountMK.TabIndex = 0
        Me.LabelCountMK.Text = "Zeilen"
        Me.LabelCountMK.UseAppStyling = False
        Me.LabelCountMK.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.LabelCountMK.WrapText = False
        '
        'SdsDateRangeMK
        '
        Me.SdsDateRangeMK.BackColor = System.Drawing.Color.White
        Me.SdsDateRangeMK.CaptionFontSize = 12.0!
        Me.SdsDateRangeMK.CMDButtonNavImage = CType(0, Short)
        Me.SdsDateRangeMK.CMDButtonPadding = New System.Drawing.Size(1, 1)
        Me.SdsDateRangeMK.CMDButtonWidth = 40
        Me.SdsDateRangeMK.CMDWheelEnablead = True
        Me.SdsDateRangeMK.DateRangeType = sdsDateRangeEditor.TypeDateRange.Jahr
        Me.SdsDateRangeMK.Dock = System.Windows.Forms.DockStyle.Left
        Me.SdsDateRangeMK.Location = New System.Drawing.Point(8, 8)
        Me.SdsDateRangeMK.Name = "SdsDateRangeMK"
        Me.SdsDateRangeMK.Size = New System.Drawing.Size(221, 33)
        Me.SdsDateRangeMK.SupportFreeRange = False
        Me.SdsDateRangeMK.SupportMonth = False
        Me.SdsDateRangeMK.SupportQuarter = False
        Me.SdsDateRangeMK.SupportYear = True
        Me.SdsDateRangeMK.TabIndex = 1
        Me.SdsDateRangeMK.ToolBarUseDropDown = False
        Me.SdsDateRangeMK.UseStatisticSequence = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.LabelMS1)
        Me.UltraTabPageControl1.Controls.Add(Me.MS)
        Me.UltraTabPageControl1.Controls.Add(Me.LabelWarning)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(776, 396)
        '
        'LabelMS1
        '
        Appearance28.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        Me.LabelMS1.Appearance = Appearance28
        Me.LabelMS1.Location = New System.Drawing.Point(22, 59)
        Me.LabelMS1.Name = "LabelMS1"
        Me.LabelMS1.Size = New System.Drawing.Size(100, 23)
        Me.LabelMS1.TabIndex = 18
        '
        'MS
        '
        Me.MS.CalcManager = Me.UltraCalcManager1
        Appearance2174.BackColor = System.Drawing.SystemColors.Window
        Appearance2174.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.MS.DisplayLayout.Appearance = Appearance2174
        Me.MS.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.MS.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance2184.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2184.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2184.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2184.BorderColor = System.Drawing.SystemColors.Window
        Me.MS.DisplayLayout.GroupByBox.Appearance = Appearance2184
        Appearance275.ForeColor = System.Drawing.SystemColors.GrayText
        Me.MS.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance275
        Me.MS.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2194.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance2194.BackColor2 = System.Drawing.SystemColors.Control
        Appearance2194.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance2194.ForeColor = System.Drawing.SystemColors.GrayText
        Me.MS.DisplayLayout.GroupByBox.PromptAppearance = Appearance2194
        Me.MS.DisplayLayout.MaxColScrollRegions = 1
        Me.MS.DisplayLayout.MaxRowScrollRegions = 1
        Appearance2204.BackColor = System.Drawing.SystemColors.Window
        Appearance2204.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MS.DisplayLayout.Override.ActiveCellAppearance = Appearance2204
        Appearance2214.BackColor = System.Drawing.SystemColors.Highlight
        Appearance2214.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.MS.DisplayLayout.Override.ActiveRowAppearance = Appearance2214
        Me.MS.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.MS.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance2224.BackColor = System.Drawing.SystemColors.Window
        Me.MS.DisplayLayout.Override.CardAreaAppearance = Appearance2224
        Appearance2234.BorderColor = System.Drawing.Color.Silver
        Appearance2234.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.MS.DisplayLayout.Override.CellAppearance = Appearance2234
        Me.MS.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.MS.DisplayLayout.Override.CellPadding = 0
        Appearance2244.BackColor = System.Drawing.SystemColors.Control
        Appearance2244.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2244.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance2244.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance2244.BorderColor = System.Drawing.SystemColors.Window
        Me.MS.DisplayLayout.Override.GroupByRowAppearance = Appearance2244
        Appearance2254.TextHAlignAsString = "Left"
        Me.MS.DisplayLayout.Override.HeaderAppearance = Appearance2254
        Me.MS.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.MS.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance2264.BackColor = System.Drawing.SystemColors.Window
        Appearance2264.BorderColor = System.Drawing.Color.Silver
        Me.MS.DisplayLayout.Override.RowAppearance = Appearance2264
        Me.MS.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance2274.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MS.DisplayLayout.Override.TemplateAddRowAppearance = Appearance2274
        Me.MS.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.MS.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.MS.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.MS.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.MS.Location = New System.Drawing.Point(163, 19)
        Me.MS.Name = "MS"
        Me.MS.Size = New System.Drawing.Size(136, 22)
        Me.MS.TabIndex = 17
        '
        'LabelWarning
        '
        Appearance37.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        Me.LabelWarning.Appearance = Appearance37
        Me.LabelWarning.Location = New System.Drawing.Point(22, 19)
        Me.LabelWarning.Name = "LabelWarning"
        Me.LabelWarning.Size = New System.Drawing.Size(100, 23)
        Me.LabelWarning.TabIndex = 0
        '
        'ZV_Fill_Panel
        '
        Me.ZV_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ZV_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.ZV_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZV_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZV_Fill_Panel.Location = New System.Drawing.Point(8, 162)
        Me.ZV_Fill_Panel.Name = "ZV_Fill_Panel"
        Me.ZV_Fill_Panel.Size = New System.Drawing.Size(776, 396)
        Me.ZV_Fill_Panel.TabIndex = 8
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(776, 396)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.UltraTabControl1.TabIndex = 1
        UltraTab3.Key = "OP"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "tab2"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "tab3"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "tab1"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab2})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(776, 396)
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "leer_16_16.ico")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        '
        '_ZV_Toolbars_Dock_Area_Right
        '
        Me._ZV_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ZV_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ZV_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ZV_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ZV_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._ZV_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(784, 162)
        Me._ZV_Toolbars_Dock_Area_Right.Name = "_ZV_Toolbars_Dock_Area_Right"
        Me._ZV_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 396)
        Me._ZV_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        Me._ZV_Toolbars_Dock_Area_Right.UseAppStyling = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.ImageListSmall = Me.ImageList1
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        OptionSet1.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MnuFil_Drucken11, MnuFil_MS_Excel2, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons26, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons27})
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.False
        RibbonTab44.Caption = "Offene Posten"
        RibbonGroup14.Caption = "Anzeigen"
        RibbonGroup14.Settings.CanCollapse = Infragistics.Win.DefaultableBoolean.False
        StateButtonTool3.Checked = True
        RibbonGroup14.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool3, StateButtonTool6, StateButtonTool7})
        RibbonGroup15.Caption = "Mahnung"
        RibbonGroup15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MnuFil_DoMahnliste2, MnuFil_DoMahnlisteEinzel2, MnuFil_NoMahn2, MnuFil_OkMahn2})
        RibbonGroup17.Caption = "Drucken"
        RibbonGroup17.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MnuFil_Drucken1, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons9, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons29})
        RibbonGroup20.Caption = "Spalten"
        RibbonGroup20.Settings.CanCollapse = Infragistics.Win.DefaultableBoolean.False
        RibbonGroup20.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {DelFilText1, DelFilText7, DelFilDate1, DelFilDate3, DelFilDate4, DelFilText4})
        RibbonGroup19.Caption = "Liste"
        DelFilText41.InstanceProps.ButtonGroup = "nav"
        DelFilText5.InstanceProps.ButtonGroup = "nav"
        DelFilText52.InstanceProps.ButtonGroup = "nav"
        DefaultDropDown9.InstanceProps.ButtonGroup = "nav"
        DefaultDropDown9.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.ImageOnly
        RibbonGroup19.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {DelFilText41, DelFilText5, DefaultDropDown1, DelFilText52, DefaultDropDown9, DefaultDropDown17})
        RibbonGroup18.Caption = "Extras"
        RibbonGroup18.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {DefaultDropDown15, DefaultDropDown2})
        RibbonTab44.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup14, RibbonGroup15, RibbonGroup17, RibbonGroup20, RibbonGroup19, RibbonGroup18})
        RibbonTab1.Caption = "Mahnkosten"
        RibbonGroup1.Caption = ""
        DelFilText4121.InstanceProps.ButtonGroup = "nav"
        DelFilText51.InstanceProps.ButtonGroup = "nav"
        DelFilText521.InstanceProps.ButtonGroup = "nav"
        RibbonGroup1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {DelFilText4121, DelFilText51, DelFilText521, DefaultDropDown16})
        RibbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup1})
        Me.UltraToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab44, RibbonTab1})
        Me.UltraToolbarsManager1.Ribbon.TabItemToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons28})
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        Appearance16.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons1.SharedPropsInternal.Caption = "Schliessen"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance15.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons3.SharedPropsInternal.Caption = "Bildschirmliste"
        Appearance38.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons4.SharedPropsInternal.Caption = "Mahnlauf durchführen"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance52.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance52
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons5.SharedPropsInternal.Caption = "Rechnung einzeln mahnen"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons19.OptionSetKey = "Menu"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons19.SharedPropsInternal.Caption = "Alle Offenen Posten"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons19.SharedPropsInternal.Category = "listMV"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons21.Checked = True
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons21.OptionSetKey = "Menu"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons21.SharedPropsInternal.Caption = "Mahnvorschlagsliste"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons21.SharedPropsInternal.Category = "listMV"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons22.OptionSetKey = "Menu"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons22.SharedPropsInternal.Caption = "Mahnung ausgesetzt"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons22.SharedPropsInternal.Category = "listMV"
        DelFilDate2.SharedPropsInternal.Caption = "Mahnbeginn"
        DelFilDate2.SharedPropsInternal.Category = "colOP"
        DelFilDate2.SharedPropsInternal.ToolTipText = "Mahnung ab Datum (berücksichtigt die Mahn- Vorlauffrist nach Fälligkeit)"
        DelFilDate31.SharedPropsInternal.Caption = "Fälligkeit"
        DelFilDate31.SharedPropsInternal.Category = "colOP"
        DelFilDate31.SharedPropsInternal.ToolTipText = "Fälligkeitsdatum ein-ausblenden."
        DelFilDate5.SharedPropsInternal.Caption = "R-Datum"
        DelFilDate5.SharedPropsInternal.Category = "colOP"
        DelFilDate5.SharedPropsInternal.ToolTipText = "Rechnungsdatum ein-ausblenden."
        Appearance46.Image = My.Resources.Resources.file_extension_xls
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance46
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons18.SharedPropsInternal.Caption = "Excel-Export"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons18.SharedPropsInternal.ToolTipText = "Bildschirmliste in eine MS Excel Mappe exportieren."
        Appearance62.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance62
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons20.SharedPropsInternal.Caption = "Mahnung aussetzen"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons20.SharedPropsInternal.ToolTipText = "Rechnungsbeleg solange nicht mahnen, bis diese Einstellung zurückgesetzt wird. "
        Appearance63.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance63
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons6.SharedPropsInternal.Caption = "Zurücksetzen"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons6.SharedPropsInternal.ToolTipText = "Rechnungsbeleg ab sofort wieder mahnen."
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons6.SharedPropsInternal.Visible = False
        Appearance22.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons2.SharedPropsInternal.Caption = "Mahnungen"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons2.SharedPropsInternal.ToolTipTextFormatted = resources.GetString("resource.ToolTipTextFormatted")
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons2.SharedPropsInternal.ToolTipTitle = "Mahnungen drucken:"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons15.SharedPropsInternal.Caption = "RNr. intern"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons15.SharedPropsInternal.Category = "colOP"
        Appearance2161.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2161
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons10.SharedPropsInternal.Caption = "Gehe zur ersten Zeile"
        Appearance2171.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2171
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons11.SharedPropsInternal.Caption = "Gehe zur letzten Zeile"
        Appearance2181.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons16.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2181
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons16.SharedPropsInternal.Caption = "Layout"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons16.SharedPropsInternal.ToolTipText = "Standard-Layout wiederherstellen."
        Appearance48.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance48
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons17.SharedPropsInternal.Caption = "Einstellungen"
        Appearance64.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance64
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons14.SharedPropsInternal.Caption = "Mahnwesen"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons14.SharedPropsInternal.ToolTipText = "Hilfethema Mahnwesen anzeigen."
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons14.SharedPropsInternal.ToolTipTitle = "Kurz-Info:"
        Appearance65.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance65
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons7.SharedPropsInternal.Caption = "Summenzeile"
        Appearance74.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance74
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons12.SharedPropsInternal.Caption = "Aktuelle Zeile anzeigen."
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons12.SharedPropsInternal.ToolTipText = "Zur aktuellen Zeile scrollen."
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons13.SharedPropsInternal.Caption = "Jahreskennziffer"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons13.SharedPropsInternal.Category = "colOP"
        Appearance22411.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22411
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons8.SharedPropsInternal.Caption = "Kundenstatus"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons8.SharedPropsInternal.ToolTipText = "Kundenstatus ändern"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons24.SharedPropsInternal.Caption = "Autobreite"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons24.SharedPropsInternal.ToolTipText = "Spaltenbreite automatisch an die Bildschirmgröße anpassen"
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons25.SharedPropsInternal.Caption = "Projekt-Nr."
        UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons25.SharedPropsInternal.Category = "colOP"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons1, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons3, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons4, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons5, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons19, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons21, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons22, DelFilDate2, DelFilDate31, DelFilDate5, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons18, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons20, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons6, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons2, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons15, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons10, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons11, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons16, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons17, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons14, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons7, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons12, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons13, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons8, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons24, UltraToolbarsManager_DefaultToolbar_Tools_DefaultButtons25})
        Me.UltraToolbarsManager1.UseAppStyling = False
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        '_ZV_Toolbars_Dock_Area_Left
        '
        Me._ZV_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ZV_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ZV_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ZV_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ZV_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._ZV_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 162)
        Me._ZV_Toolbars_Dock_Area_Left.Name = "_ZV_Toolbars_Dock_Area_Left"
        Me._ZV_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 396)
        Me._ZV_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        Me._ZV_Toolbars_Dock_Area_Left.UseAppStyling = False
        '
        '_ZV_Toolbars_Dock_Area_Top
        '
        Me._ZV_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ZV_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ZV_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ZV_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ZV_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ZV_Toolbars_Dock_Area_Top.Name = "_ZV_Toolbars_Dock_Area_Top"
        Me._ZV_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(792, 162)
        Me._ZV_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        Me._ZV_Toolbars_Dock_Area_Top.UseAppStyling = False
        '
        '_ZV_Toolbars_Dock_Area_Bottom
        '
        Me._ZV_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ZV_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ZV_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ZV_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ZV_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._ZV_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 558)
        Me._ZV_Toolbars_Dock_Area_Bottom.Name = "_ZV_Toolbars_Dock_Area_Bottom"
        Me._ZV_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(792, 8)
        Me._ZV_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        Me._ZV_Toolbars_Dock_Area_Bottom.UseAppStyling = False
        '
        'MW
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.ZV_Fill_Panel)
        Me.Controls.Add(Me._ZV_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ZV_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ZV_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ZV_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MW"
        Me.Text = "Mahnwesen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraStatusBar1.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGridMK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.MS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZV_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
