Partial Class sdsDateRangeEditor
    Inherits System.Windows.Forms.UserControl

    'ACHTUNG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sdsDateRangeEditor))
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim optionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("RNG")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim StateButtonTool13 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("year", "RNG")
        Dim StateButtonTool19 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("month", "RNG")
        Dim StateButtonTool20 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("quarter", "RNG")
        Dim StateButtonTool18 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("range", "RNG")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("year", "RNG")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("month", "RNG")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("quarter", "RNG")
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("range", "RNG")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popRangeType")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pyear")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pquarter")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pmonth")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prange")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pyear")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pquarter")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pmonth")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prange")
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim optionSet2 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("opt1")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim StateButtonTool15 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Monate", "opt1")
        Dim StateButtonTool16 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Quartale", "opt1")
        Dim StateButtonTool17 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Years", "opt1")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Monate", "opt1")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Quartale", "opt1")
        Dim StateButtonTool9 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Years", "opt1")
        Me.UltraTabPageMonth = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.m1 = New Infragistics.Win.Misc.UltraButton()
        Me.m2 = New Infragistics.Win.Misc.UltraButton()
        Me.m3 = New Infragistics.Win.Misc.UltraButton()
        Me.m4 = New Infragistics.Win.Misc.UltraButton()
        Me.m5 = New Infragistics.Win.Misc.UltraButton()
        Me.m6 = New Infragistics.Win.Misc.UltraButton()
        Me.m7 = New Infragistics.Win.Misc.UltraButton()
        Me.m8 = New Infragistics.Win.Misc.UltraButton()
        Me.m9 = New Infragistics.Win.Misc.UltraButton()
        Me.m10 = New Infragistics.Win.Misc.UltraButton()
        Me.m11 = New Infragistics.Win.Misc.UltraButton()
        Me.m12 = New Infragistics.Win.Misc.UltraButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdMenuPrev = New Infragistics.Win.Misc.UltraButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cmdMenuNext = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageQuarter = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Q1 = New Infragistics.Win.Misc.UltraButton()
        Me.Q2 = New Infragistics.Win.Misc.UltraButton()
        Me.Q3 = New Infragistics.Win.Misc.UltraButton()
        Me.Q4 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageFreeRange = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraDateTimeBis = New ElroVio.sdsDateEditor()
        Me.UltraDateTimeVon = New ElroVio.sdsDateEditor()
        Me.cmdFreeOK = New Infragistics.Win.Misc.UltraButton()
        Me.LabelFreeRange = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmdYearSelect = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.PanelYear = New Infragistics.Win.Misc.UltraGroupBox()
        Me.mYNext = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.mYPrev = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.cmdYearOK = New Infragistics.Win.Misc.UltraButton()
        Me.mYear = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.statisticYear = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.cmdStatisticOK = New Infragistics.Win.Misc.UltraButton()
        Me.statisticPrev = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.statisticNext = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.statisticRange = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ImageListDropDown = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageNavLeft32 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageNavRight32 = New System.Windows.Forms.ImageList(Me.components)
        Me.Image16 = New System.Windows.Forms.ImageList(Me.components)
        Me.EditorTimer = New System.Windows.Forms.Timer(Me.components)
        Me.mRangeTimer = New System.Windows.Forms.Timer(Me.components)
        Me.mYearTimer = New System.Windows.Forms.Timer(Me.components)
        Me.UltraPanelSelector = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelSelectorContainer = New System.Windows.Forms.Panel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.PanelMenu = New Infragistics.Win.Misc.UltraGroupBox()
        Me.DropDownRangeType = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraPanelRange = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmdRangeNow = New Infragistics.Win.Misc.UltraButton()
        Me.rangeDown = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.r0 = New Infragistics.Win.Misc.UltraLabel()
        Me.r1 = New Infragistics.Win.Misc.UltraLabel()
        Me.r2 = New Infragistics.Win.Misc.UltraLabel()
        Me.r3 = New Infragistics.Win.Misc.UltraLabel()
        Me.r4 = New Infragistics.Win.Misc.UltraLabel()
        Me.r5 = New Infragistics.Win.Misc.UltraLabel()
        Me.r6 = New Infragistics.Win.Misc.UltraLabel()
        Me.rangeUp = New Infragistics.Win.Misc.UltraButton()
        Me.UltraPanelWheel = New Infragistics.Win.Misc.UltraPanel()
        Me.cmdWheelExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdWheelOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdWheel = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraPopupControlWheel = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraPopupControlSelector = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraPopupControlRange = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraFlowLayoutManager2 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DateRangeCaption = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dropDownSelector = New Infragistics.Win.Misc.UltraButton()
        Me.nextRange = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.prevRange = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraFlowLayoutManager3 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraPanelStatistic = New Infragistics.Win.Misc.UltraPanel()
        Me.ClientArea_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraTabStatisticSelector = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me._ClientArea_Toolbars_Dock_Area_1_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._ClientArea_Toolbars_Dock_Area_1_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_1_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraPopupControlStatistic = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.statisticTimer = New System.Windows.Forms.Timer(Me.components)
        Me.UltraTabPageMonth.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.UltraTabPageQuarter.SuspendLayout()
        Me.UltraTabPageFreeRange.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.PanelYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelYear.SuspendLayout()
        CType(Me.mYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.statisticYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.statisticRange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanelSelector.ClientArea.SuspendLayout()
        Me.UltraPanelSelector.SuspendLayout()
        Me.PanelSelectorContainer.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.PanelMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMenu.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanelRange.ClientArea.SuspendLayout()
        Me.UltraPanelRange.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.UltraPanelWheel.ClientArea.SuspendLayout()
        Me.UltraPanelWheel.SuspendLayout()
        CType(Me.cmdWheel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFlowLayoutManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraFlowLayoutManager3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanelStatistic.ClientArea.SuspendLayout()
        Me.UltraPanelStatistic.SuspendLayout()
        Me.ClientArea_Fill_Panel.ClientArea.SuspendLayout()
        Me.ClientArea_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabStatisticSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabStatisticSelector.SuspendLayout()
        Me.UltraTabSharedControlsPage2.SuspendLayout()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageMonth
        '
        Me.UltraTabPageMonth.Controls.Add(Me.m1)
        Me.UltraTabPageMonth.Controls.Add(Me.m2)
        Me.UltraTabPageMonth.Controls.Add(Me.m3)
        Me.UltraTabPageMonth.Controls.Add(Me.m4)
        Me.UltraTabPageMonth.Controls.Add(Me.m5)
        Me.UltraTabPageMonth.Controls.Add(Me.m6)
        Me.UltraTabPageMonth.Controls.Add(Me.m7)
        Me.UltraTabPageMonth.Controls.Add(Me.m8)
        Me.UltraTabPageMonth.Controls.Add(Me.m9)
        Me.UltraTabPageMonth.Controls.Add(Me.m10)
        Me.UltraTabPageMonth.Controls.Add(Me.m11)
        Me.UltraTabPageMonth.Controls.Add(Me.m12)
        Me.UltraTabPageMonth.Controls.Add(Me.Panel3)
        Me.UltraTabPageMonth.Controls.Add(Me.Panel5)
        Me.UltraTabPageMonth.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageMonth.Name = "UltraTabPageMonth"
        Me.UltraTabPageMonth.Size = New System.Drawing.Size(342, 112)
        '
        'm1
        '
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance1.ForeColor = System.Drawing.Color.DimGray
        Me.m1.Appearance = Appearance1
        Me.m1.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m1.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m1.HotTrackAppearance = Appearance2
        Me.m1.Location = New System.Drawing.Point(55, 3)
        Me.m1.Name = "m1"
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m1.PressedAppearance = Appearance3
        Me.m1.Size = New System.Drawing.Size(75, 21)
        Me.m1.TabIndex = 0
        Me.m1.Tag = "1"
        Me.m1.Text = "Jan"
        Me.m1.UseAppStyling = False
        Me.m1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm2
        '
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance4.ForeColor = System.Drawing.Color.DimGray
        Me.m2.Appearance = Appearance4
        Me.m2.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m2.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m2.HotTrackAppearance = Appearance5
        Me.m2.Location = New System.Drawing.Point(133, 3)
        Me.m2.Name = "m2"
        Appearance6.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m2.PressedAppearance = Appearance6
        Me.m2.Size = New System.Drawing.Size(75, 21)
        Me.m2.TabIndex = 1
        Me.m2.Tag = "2"
        Me.m2.Text = "Feb"
        Me.m2.UseAppStyling = False
        Me.m2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm3
        '
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.ForeColor = System.Drawing.Color.DimGray
        Me.m3.Appearance = Appearance7
        Me.m3.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m3.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance8.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m3.HotTrackAppearance = Appearance8
        Me.m3.Location = New System.Drawing.Point(211, 3)
        Me.m3.Name = "m3"
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m3.PressedAppearance = Appearance9
        Me.m3.Size = New System.Drawing.Size(75, 21)
        Me.m3.TabIndex = 2
        Me.m3.Tag = "3"
        Me.m3.Text = "Mrz"
        Me.m3.UseAppStyling = False
        Me.m3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm4
        '
        Appearance10.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance10.ForeColor = System.Drawing.Color.DimGray
        Me.m4.Appearance = Appearance10
        Me.m4.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m4.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance11.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m4.HotTrackAppearance = Appearance11
        Me.m4.Location = New System.Drawing.Point(55, 27)
        Me.m4.Name = "m4"
        Appearance12.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m4.PressedAppearance = Appearance12
        Me.m4.Size = New System.Drawing.Size(75, 21)
        Me.m4.TabIndex = 3
        Me.m4.Tag = "4"
        Me.m4.Text = "Apr"
        Me.m4.UseAppStyling = False
        Me.m4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm5
        '
        Appearance13.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance13.ForeColor = System.Drawing.Color.DimGray
        Me.m5.Appearance = Appearance13
        Me.m5.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m5.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance14.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m5.HotTrackAppearance = Appearance14
        Me.m5.Location = New System.Drawing.Point(133, 27)
        Me.m5.Name = "m5"
        Appearance15.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m5.PressedAppearance = Appearance15
        Me.m5.Size = New System.Drawing.Size(75, 21)
        Me.m5.TabIndex = 4
        Me.m5.Tag = "5"
        Me.m5.Text = "Mai"
        Me.m5.UseAppStyling = False
        Me.m5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm6
        '
        Appearance16.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance16.ForeColor = System.Drawing.Color.DimGray
        Me.m6.Appearance = Appearance16
        Me.m6.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m6.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance17.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m6.HotTrackAppearance = Appearance17
        Me.m6.Location = New System.Drawing.Point(211, 27)
        Me.m6.Name = "m6"
        Appearance18.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m6.PressedAppearance = Appearance18
        Me.m6.Size = New System.Drawing.Size(75, 21)
        Me.m6.TabIndex = 5
        Me.m6.Tag = "6"
        Me.m6.Text = "Jun"
        Me.m6.UseAppStyling = False
        Me.m6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm7
        '
        Appearance19.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance19.ForeColor = System.Drawing.Color.DimGray
        Me.m7.Appearance = Appearance19
        Me.m7.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m7.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance20.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m7.HotTrackAppearance = Appearance20
        Me.m7.Location = New System.Drawing.Point(55, 51)
        Me.m7.Name = "m7"
        Appearance21.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m7.PressedAppearance = Appearance21
        Me.m7.Size = New System.Drawing.Size(75, 21)
        Me.m7.TabIndex = 6
        Me.m7.Tag = "7"
        Me.m7.Text = "Jul"
        Me.m7.UseAppStyling = False
        Me.m7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm8
        '
        Appearance22.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance22.ForeColor = System.Drawing.Color.DimGray
        Me.m8.Appearance = Appearance22
        Me.m8.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m8.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance23.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m8.HotTrackAppearance = Appearance23
        Me.m8.Location = New System.Drawing.Point(133, 51)
        Me.m8.Name = "m8"
        Appearance24.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m8.PressedAppearance = Appearance24
        Me.m8.Size = New System.Drawing.Size(75, 21)
        Me.m8.TabIndex = 7
        Me.m8.Tag = "8"
        Me.m8.Text = "Aug"
        Me.m8.UseAppStyling = False
        Me.m8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm9
        '
        Appearance25.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance25.ForeColor = System.Drawing.Color.DimGray
        Me.m9.Appearance = Appearance25
        Me.m9.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m9.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance26.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m9.HotTrackAppearance = Appearance26
        Me.m9.Location = New System.Drawing.Point(211, 51)
        Me.m9.Name = "m9"
        Appearance27.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m9.PressedAppearance = Appearance27
        Me.m9.Size = New System.Drawing.Size(75, 21)
        Me.m9.TabIndex = 8
        Me.m9.Tag = "9"
        Me.m9.Text = "Sep"
        Me.m9.UseAppStyling = False
        Me.m9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm10
        '
        Appearance28.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance28.ForeColor = System.Drawing.Color.DimGray
        Me.m10.Appearance = Appearance28
        Me.m10.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m10.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance29.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m10.HotTrackAppearance = Appearance29
        Me.m10.Location = New System.Drawing.Point(55, 75)
        Me.m10.Name = "m10"
        Appearance30.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m10.PressedAppearance = Appearance30
        Me.m10.Size = New System.Drawing.Size(75, 21)
        Me.m10.TabIndex = 9
        Me.m10.Tag = "10"
        Me.m10.Text = "Okt"
        Me.m10.UseAppStyling = False
        Me.m10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm11
        '
        Appearance31.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance31.ForeColor = System.Drawing.Color.DimGray
        Me.m11.Appearance = Appearance31
        Me.m11.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m11.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance32.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m11.HotTrackAppearance = Appearance32
        Me.m11.Location = New System.Drawing.Point(133, 75)
        Me.m11.Name = "m11"
        Appearance33.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m11.PressedAppearance = Appearance33
        Me.m11.Size = New System.Drawing.Size(75, 21)
        Me.m11.TabIndex = 10
        Me.m11.Tag = "11"
        Me.m11.Text = "Nov"
        Me.m11.UseAppStyling = False
        Me.m11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'm12
        '
        Appearance34.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance34.ForeColor = System.Drawing.Color.DimGray
        Me.m12.Appearance = Appearance34
        Me.m12.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.m12.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance35.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m12.HotTrackAppearance = Appearance35
        Me.m12.Location = New System.Drawing.Point(211, 75)
        Me.m12.Name = "m12"
        Appearance36.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.m12.PressedAppearance = Appearance36
        Me.m12.Size = New System.Drawing.Size(75, 21)
        Me.m12.TabIndex = 11
        Me.m12.Tag = "12"
        Me.m12.Text = "Dez"
        Me.m12.UseAppStyling = False
        Me.m12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.cmdMenuPrev)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(33, 112)
        Me.Panel3.TabIndex = 3
        '
        'cmdMenuPrev
        '
        Me.cmdMenuPrev.AcceptsFocus = False
        Appearance37.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance37.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance37.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        Appearance37.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance37.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdMenuPrev.Appearance = Appearance37
        Me.cmdMenuPrev.AutoSize = True
        Me.cmdMenuPrev.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.cmdMenuPrev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMenuPrev.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance38.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.cmdMenuPrev.HotTrackAppearance = Appearance38
        Me.cmdMenuPrev.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdMenuPrev.Location = New System.Drawing.Point(0, 0)
        Me.cmdMenuPrev.Name = "cmdMenuPrev"
        Me.cmdMenuPrev.Size = New System.Drawing.Size(33, 112)
        Me.cmdMenuPrev.TabIndex = 2
        Me.cmdMenuPrev.TabStop = False
        Me.cmdMenuPrev.UseAppStyling = False
        Me.cmdMenuPrev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.cmdMenuNext)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(309, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(33, 112)
        Me.Panel5.TabIndex = 4
        '
        'cmdMenuNext
        '
        Me.cmdMenuNext.AcceptsFocus = False
        Appearance39.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance39.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance39.Image = CType(resources.GetObject("Appearance44.Image"), Object)
        Appearance39.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance39.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdMenuNext.Appearance = Appearance39
        Me.cmdMenuNext.AutoSize = True
        Me.cmdMenuNext.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.cmdMenuNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMenuNext.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance40.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Me.cmdMenuNext.HotTrackAppearance = Appearance40
        Me.cmdMenuNext.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdMenuNext.Location = New System.Drawing.Point(0, 0)
        Me.cmdMenuNext.Name = "cmdMenuNext"
        Me.cmdMenuNext.Size = New System.Drawing.Size(33, 112)
        Me.cmdMenuNext.TabIndex = 0
        Me.cmdMenuNext.TabStop = False
        Me.cmdMenuNext.UseAppStyling = False
        Me.cmdMenuNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageQuarter
        '
        Me.UltraTabPageQuarter.Controls.Add(Me.Q1)
        Me.UltraTabPageQuarter.Controls.Add(Me.Q2)
        Me.UltraTabPageQuarter.Controls.Add(Me.Q3)
        Me.UltraTabPageQuarter.Controls.Add(Me.Q4)
        Me.UltraTabPageQuarter.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageQuarter.Name = "UltraTabPageQuarter"
        Me.UltraTabPageQuarter.Size = New System.Drawing.Size(342, 112)
        '
        'Q1
        '
        Appearance41.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance41.ForeColor = System.Drawing.Color.DimGray
        Me.Q1.Appearance = Appearance41
        Me.Q1.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.Q1.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance42.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.Q1.HotTrackAppearance = Appearance42
        Me.Q1.Location = New System.Drawing.Point(77, 20)
        Me.Q1.Name = "Q1"
        Me.Q1.Padding = New System.Drawing.Size(5, 0)
        Appearance43.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.Q1.PressedAppearance = Appearance43
        Me.Q1.Size = New System.Drawing.Size(90, 28)
        Me.Q1.TabIndex = 1
        Me.Q1.Tag = "1"
        Me.Q1.Text = "1. Quartal"
        Me.Q1.UseAppStyling = False
        Me.Q1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Q2
        '
        Appearance44.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance44.ForeColor = System.Drawing.Color.DimGray
        Me.Q2.Appearance = Appearance44
        Me.Q2.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.Q2.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance45.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.Q2.HotTrackAppearance = Appearance45
        Me.Q2.Location = New System.Drawing.Point(175, 20)
        Me.Q2.Name = "Q2"
        Me.Q2.Padding = New System.Drawing.Size(5, 0)
        Appearance46.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.Q2.PressedAppearance = Appearance46
        Me.Q2.Size = New System.Drawing.Size(90, 28)
        Me.Q2.TabIndex = 2
        Me.Q2.Tag = "4"
        Me.Q2.Text = "2. Quartal"
        Me.Q2.UseAppStyling = False
        Me.Q2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Q3
        '
        Appearance47.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance47.ForeColor = System.Drawing.Color.DimGray
        Me.Q3.Appearance = Appearance47
        Me.Q3.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.Q3.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance48.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.Q3.HotTrackAppearance = Appearance48
        Me.Q3.Location = New System.Drawing.Point(77, 58)
        Me.Q3.Name = "Q3"
        Me.Q3.Padding = New System.Drawing.Size(5, 0)
        Appearance49.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.Q3.PressedAppearance = Appearance49
        Me.Q3.Size = New System.Drawing.Size(90, 28)
        Me.Q3.TabIndex = 3
        Me.Q3.Tag = "7"
        Me.Q3.Text = "3. Quartal"
        Me.Q3.UseAppStyling = False
        Me.Q3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Q4
        '
        Appearance50.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance50.ForeColor = System.Drawing.Color.DimGray
        Me.Q4.Appearance = Appearance50
        Me.Q4.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.Q4.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance51.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.Q4.HotTrackAppearance = Appearance51
        Me.Q4.Location = New System.Drawing.Point(175, 58)
        Me.Q4.Name = "Q4"
        Me.Q4.Padding = New System.Drawing.Size(5, 0)
        Appearance52.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.Q4.PressedAppearance = Appearance52
        Me.Q4.Size = New System.Drawing.Size(90, 28)
        Me.Q4.TabIndex = 4
        Me.Q4.Tag = "10"
        Me.Q4.Text = "4. Quartal"
        Me.Q4.UseAppStyling = False
        Me.Q4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageFreeRange
        '
        Me.UltraTabPageFreeRange.Controls.Add(Me.UltraDateTimeBis)
        Me.UltraTabPageFreeRange.Controls.Add(Me.UltraDateTimeVon)
        Me.UltraTabPageFreeRange.Controls.Add(Me.cmdFreeOK)
        Me.UltraTabPageFreeRange.Controls.Add(Me.LabelFreeRange)
        Me.UltraTabPageFreeRange.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageFreeRange.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageFreeRange.Name = "UltraTabPageFreeRange"
        Me.UltraTabPageFreeRange.Size = New System.Drawing.Size(342, 112)
        '
        'UltraDateTimeBis
        '
        Me.UltraDateTimeBis.AutoSize = True
        Me.UltraDateTimeBis.BackColor = System.Drawing.Color.Transparent
        Me.UltraDateTimeBis.Location = New System.Drawing.Point(194, 0)
        Me.UltraDateTimeBis.Name = "UltraDateTimeBis"
        Me.UltraDateTimeBis.Nullable = True
        Me.UltraDateTimeBis.Size = New System.Drawing.Size(113, 24)
        Me.UltraDateTimeBis.TabIndex = 20
        Me.UltraDateTimeBis.Value = New Date(2012, 6, 21, 0, 0, 0, 0)
        '
        'UltraDateTimeVon
        '
        Me.UltraDateTimeVon.AutoSize = True
        Me.UltraDateTimeVon.BackColor = System.Drawing.Color.Transparent
        Me.UltraDateTimeVon.Location = New System.Drawing.Point(51, 0)
        Me.UltraDateTimeVon.Name = "UltraDateTimeVon"
        Me.UltraDateTimeVon.Nullable = True
        Me.UltraDateTimeVon.Size = New System.Drawing.Size(113, 24)
        Me.UltraDateTimeVon.TabIndex = 19
        Me.UltraDateTimeVon.Value = New Date(2012, 6, 21, 0, 0, 0, 0)
        '
        'cmdFreeOK
        '
        Me.cmdFreeOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdFreeOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdFreeOK.Location = New System.Drawing.Point(221, 72)
        Me.cmdFreeOK.Name = "cmdFreeOK"
        Me.cmdFreeOK.Padding = New System.Drawing.Size(5, 0)
        Me.cmdFreeOK.Size = New System.Drawing.Size(83, 21)
        Me.cmdFreeOK.TabIndex = 2
        Me.cmdFreeOK.Text = "OK"
        Me.cmdFreeOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelFreeRange
        '
        Appearance53.AlphaLevel = CType(175, Short)
        Appearance53.BackColor = System.Drawing.Color.Transparent
        Appearance53.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance53.BorderColor = System.Drawing.Color.LightGray
        Appearance53.FontData.SizeInPoints = 7.0!
        Appearance53.TextHAlignAsString = "Center"
        Appearance53.TextVAlignAsString = "Top"
        Me.LabelFreeRange.Appearance = Appearance53
        Me.LabelFreeRange.Location = New System.Drawing.Point(47, 30)
        Me.LabelFreeRange.Name = "LabelFreeRange"
        Me.LabelFreeRange.Size = New System.Drawing.Size(257, 20)
        Me.LabelFreeRange.TabIndex = 14
        Me.LabelFreeRange.Text = "von:"
        '
        'UltraLabel2
        '
        Appearance54.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance54
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(174, 4)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(8, 14)
        Me.UltraLabel2.TabIndex = 18
        Me.UltraLabel2.Text = "-"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.cmdYearSelect)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(342, 112)
        '
        'cmdYearSelect
        '
        Appearance55.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance55.FontData.SizeInPoints = 14.0!
        Appearance55.ForeColor = System.Drawing.Color.Gray
        Appearance55.TextVAlignAsString = "Bottom"
        Me.cmdYearSelect.Appearance = Appearance55
        Me.cmdYearSelect.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdYearSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdYearSelect.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance56.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.cmdYearSelect.HotTrackAppearance = Appearance56
        Me.cmdYearSelect.Location = New System.Drawing.Point(0, 12)
        Me.cmdYearSelect.Name = "cmdYearSelect"
        Me.cmdYearSelect.Padding = New System.Drawing.Size(5, 5)
        Appearance57.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.cmdYearSelect.PressedAppearance = Appearance57
        Me.cmdYearSelect.Size = New System.Drawing.Size(342, 47)
        Me.cmdYearSelect.TabIndex = 6
        Me.cmdYearSelect.TabStop = False
        Me.cmdYearSelect.Tag = "4"
        Me.cmdYearSelect.Text = "Jahr"
        Me.cmdYearSelect.UseAppStyling = False
        Me.cmdYearSelect.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance58.BackColor = System.Drawing.Color.Transparent
        Appearance58.ForeColor = System.Drawing.Color.Gray
        Appearance58.TextHAlignAsString = "Center"
        Appearance58.TextVAlignAsString = "Top"
        Me.UltraLabel4.Appearance = Appearance58
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 59)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(0, 2)
        Me.UltraLabel4.Size = New System.Drawing.Size(342, 53)
        Me.UltraLabel4.TabIndex = 5
        Me.UltraLabel4.Text = "01. Januar bis 31. Dezember"
        Me.UltraLabel4.UseAppStyling = False
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.PanelYear)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(342, 65)
        '
        'PanelYear
        '
        Appearance59.BackColor = System.Drawing.Color.Transparent
        Me.PanelYear.Appearance = Appearance59
        Me.PanelYear.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance60.BorderColor = System.Drawing.Color.LightGray
        Me.PanelYear.ContentAreaAppearance = Appearance60
        Me.PanelYear.Controls.Add(Me.mYNext)
        Me.PanelYear.Controls.Add(Me.mYPrev)
        Me.PanelYear.Controls.Add(Me.cmdYearOK)
        Me.PanelYear.Controls.Add(Me.mYear)
        Me.PanelYear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelYear.Location = New System.Drawing.Point(0, 0)
        Me.PanelYear.Name = "PanelYear"
        Me.PanelYear.Size = New System.Drawing.Size(342, 65)
        Me.PanelYear.TabIndex = 24
        Me.PanelYear.UseAppStyling = False
        '
        'mYNext
        '
        Appearance61.BackColor = System.Drawing.Color.Transparent
        Me.mYNext.Appearance = Appearance61
        Me.mYNext.AutoSize = True
        Me.mYNext.BorderShadowColor = System.Drawing.Color.Empty
        Me.mYNext.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.mYNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mYNext.Image = CType(resources.GetObject("mYNext.Image"), Object)
        Me.mYNext.Location = New System.Drawing.Point(146, 25)
        Me.mYNext.Name = "mYNext"
        Me.mYNext.Padding = New System.Drawing.Size(1, 1)
        Me.mYNext.Size = New System.Drawing.Size(18, 18)
        Me.mYNext.TabIndex = 10
        Me.mYNext.UseAppStyling = False
        Me.mYNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'mYPrev
        '
        Appearance62.BackColor = System.Drawing.Color.Transparent
        Me.mYPrev.Appearance = Appearance62
        Me.mYPrev.AutoSize = True
        Me.mYPrev.BorderShadowColor = System.Drawing.Color.Empty
        Me.mYPrev.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.mYPrev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mYPrev.Image = CType(resources.GetObject("mYPrev.Image"), Object)
        Me.mYPrev.Location = New System.Drawing.Point(35, 25)
        Me.mYPrev.Name = "mYPrev"
        Me.mYPrev.Padding = New System.Drawing.Size(1, 1)
        Me.mYPrev.Size = New System.Drawing.Size(18, 18)
        Me.mYPrev.TabIndex = 11
        Me.mYPrev.UseAppStyling = False
        Me.mYPrev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdYearOK
        '
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Appearance63.ForeColor = System.Drawing.Color.DimGray
        Me.cmdYearOK.Appearance = Appearance63
        Me.cmdYearOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdYearOK.Location = New System.Drawing.Point(259, 22)
        Me.cmdYearOK.Name = "cmdYearOK"
        Me.cmdYearOK.Size = New System.Drawing.Size(61, 21)
        Me.cmdYearOK.TabIndex = 9
        Me.cmdYearOK.Text = "OK"
        Me.cmdYearOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'mYear
        '
        Appearance64.BackColor = System.Drawing.Color.Transparent
        Appearance64.FontData.BoldAsString = "True"
        Appearance64.FontData.SizeInPoints = 10.0!
        Appearance64.TextHAlignAsString = "Center"
        Appearance64.TextVAlignAsString = "Middle"
        Me.mYear.Appearance = Appearance64
        Me.mYear.BackColor = System.Drawing.Color.Transparent
        Me.mYear.Location = New System.Drawing.Point(59, 22)
        Me.mYear.MaskInput = "nnnn"
        Me.mYear.MaxValue = 9999
        Me.mYear.MinValue = 1
        Me.mYear.Name = "mYear"
        Me.mYear.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.mYear.Size = New System.Drawing.Size(81, 24)
        Me.mYear.TabIndex = 0
        Me.mYear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.mYear.Value = 2000
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraPictureBox1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Padding = New System.Windows.Forms.Padding(10, 0, 0, 20)
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(342, 65)
        '
        'UltraLabel1
        '
        Appearance65.BackColor = System.Drawing.Color.Transparent
        Appearance65.FontData.SizeInPoints = 10.5!
        Appearance65.ForeColor = System.Drawing.Color.Gray
        Appearance65.TextHAlignAsString = "Left"
        Appearance65.TextVAlignAsString = "Bottom"
        Me.UltraLabel1.Appearance = Appearance65
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(63, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(0, 2)
        Me.UltraLabel1.Size = New System.Drawing.Size(279, 37)
        Me.UltraLabel1.TabIndex = 6
        Me.UltraLabel1.Text = "Frei definerte Zeitspanne"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPictureBox1
        '
        Appearance66.AlphaLevel = CType(100, Short)
        Appearance66.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.Appearance = Appearance66
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(10, 0)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Padding = New System.Drawing.Size(10, 0)
        Me.UltraPictureBox1.Size = New System.Drawing.Size(53, 45)
        Me.UltraPictureBox1.TabIndex = 0
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.statisticYear)
        Me.UltraTabPageControl1.Controls.Add(Me.cmdStatisticOK)
        Me.UltraTabPageControl1.Controls.Add(Me.statisticPrev)
        Me.UltraTabPageControl1.Controls.Add(Me.statisticNext)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(316, 73)
        '
        'statisticYear
        '
        Appearance67.BackColor = System.Drawing.Color.Transparent
        Appearance67.FontData.SizeInPoints = 10.0!
        Appearance67.TextHAlignAsString = "Center"
        Appearance67.TextVAlignAsString = "Middle"
        Me.statisticYear.Appearance = Appearance67
        Me.statisticYear.BackColor = System.Drawing.Color.Transparent
        Me.statisticYear.Location = New System.Drawing.Point(59, 26)
        Me.statisticYear.MaskInput = "nnnn"
        Me.statisticYear.MaxValue = 9999
        Me.statisticYear.MinValue = 1
        Me.statisticYear.Name = "statisticYear"
        Me.statisticYear.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.statisticYear.Size = New System.Drawing.Size(120, 24)
        Me.statisticYear.TabIndex = 1
        Me.statisticYear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.statisticYear.Value = 2000
        '
        'cmdStatisticOK
        '
        Appearance68.BorderColor = System.Drawing.Color.Silver
        Appearance68.ForeColor = System.Drawing.Color.DimGray
        Me.cmdStatisticOK.Appearance = Appearance68
        Me.cmdStatisticOK.Location = New System.Drawing.Point(251, 27)
        Me.cmdStatisticOK.Name = "cmdStatisticOK"
        Me.cmdStatisticOK.Size = New System.Drawing.Size(41, 21)
        Me.cmdStatisticOK.TabIndex = 12
        Me.cmdStatisticOK.Text = "OK"
        Me.cmdStatisticOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'statisticPrev
        '
        Appearance69.BackColor = System.Drawing.Color.Transparent
        Me.statisticPrev.Appearance = Appearance69
        Me.statisticPrev.AutoSize = True
        Me.statisticPrev.BorderShadowColor = System.Drawing.Color.Empty
        Me.statisticPrev.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.statisticPrev.Image = CType(resources.GetObject("statisticPrev.Image"), Object)
        Me.statisticPrev.Location = New System.Drawing.Point(27, 27)
        Me.statisticPrev.Name = "statisticPrev"
        Me.statisticPrev.Padding = New System.Drawing.Size(1, 1)
        Me.statisticPrev.Size = New System.Drawing.Size(18, 18)
        Me.statisticPrev.TabIndex = 14
        Me.statisticPrev.UseAppStyling = False
        Me.statisticPrev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'statisticNext
        '
        Appearance70.BackColor = System.Drawing.Color.Transparent
        Me.statisticNext.Appearance = Appearance70
        Me.statisticNext.AutoSize = True
        Me.statisticNext.BorderShadowColor = System.Drawing.Color.Empty
        Me.statisticNext.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.statisticNext.Image = CType(resources.GetObject("statisticNext.Image"), Object)
        Me.statisticNext.Location = New System.Drawing.Point(199, 27)
        Me.statisticNext.Name = "statisticNext"
        Me.statisticNext.Padding = New System.Drawing.Size(1, 1)
        Me.statisticNext.Size = New System.Drawing.Size(18, 18)
        Me.statisticNext.TabIndex = 13
        Me.statisticNext.UseAppStyling = False
        Me.statisticNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.statisticRange)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(316, 73)
        '
        'statisticRange
        '
        Appearance71.FontData.SizeInPoints = 10.0!
        Appearance71.TextHAlignAsString = "Center"
        Appearance71.TextVAlignAsString = "Middle"
        Me.statisticRange.Appearance = Appearance71
        Me.statisticRange.AutoSize = False
        Me.statisticRange.Location = New System.Drawing.Point(62, 27)
        Me.statisticRange.Name = "statisticRange"
        Me.statisticRange.Size = New System.Drawing.Size(120, 25)
        Me.statisticRange.TabIndex = 0
        Me.statisticRange.Text = "1999 - 2012"
        Me.statisticRange.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.statisticRange.WordWrap = False
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.AutoPopDelay = 15000
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = CType(3, Infragistics.Win.ToolTipDisplayStyle)
        Me.UltraToolTipManager1.InitialDelay = 1000
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'ImageListDropDown
        '
        Me.ImageListDropDown.ImageStream = CType(resources.GetObject("ImageListDropDown.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListDropDown.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListDropDown.Images.SetKeyName(0, "adobe_down_white_small.png")
        '
        'ImageNavLeft32
        '
        Me.ImageNavLeft32.ImageStream = CType(resources.GetObject("ImageNavLeft32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageNavLeft32.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageNavLeft32.Images.SetKeyName(0, "Arrow Left.png")
        Me.ImageNavLeft32.Images.SetKeyName(1, "Arrow Left Prof Black.png")
        Me.ImageNavLeft32.Images.SetKeyName(2, "Arrow Left Prof DarkBlue.png")
        Me.ImageNavLeft32.Images.SetKeyName(3, "Arrow Left Prof DarkGreen.png")
        Me.ImageNavLeft32.Images.SetKeyName(4, "Arrow Left Prof Green.png")
        Me.ImageNavLeft32.Images.SetKeyName(5, "Glossy1LeftGreen.png")
        Me.ImageNavLeft32.Images.SetKeyName(6, "MixerPrev.png")
        Me.ImageNavLeft32.Images.SetKeyName(7, "MooreLeft.png")
        Me.ImageNavLeft32.Images.SetKeyName(8, "nav arrow left glossy black.png")
        Me.ImageNavLeft32.Images.SetKeyName(9, "nav GlossyLeftBlue.png")
        Me.ImageNavLeft32.Images.SetKeyName(10, "nav go left milky blue.png")
        Me.ImageNavLeft32.Images.SetKeyName(11, "nav left milky blue.png")
        Me.ImageNavLeft32.Images.SetKeyName(12, "nav left version1 black.png")
        Me.ImageNavLeft32.Images.SetKeyName(13, "prev.png")
        Me.ImageNavLeft32.Images.SetKeyName(14, "VistaLeft.png")
        Me.ImageNavLeft32.Images.SetKeyName(15, "OxygenBlueLeft.png")
        Me.ImageNavLeft32.Images.SetKeyName(16, "OxygenGreenLeft.png")
        Me.ImageNavLeft32.Images.SetKeyName(17, "OxygenLeft.png")
        Me.ImageNavLeft32.Images.SetKeyName(18, "PT Black.png")
        Me.ImageNavLeft32.Images.SetKeyName(19, "PT Grey.png")
        '
        'ImageNavRight32
        '
        Me.ImageNavRight32.ImageStream = CType(resources.GetObject("ImageNavRight32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageNavRight32.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageNavRight32.Images.SetKeyName(0, "Arrow Right.png")
        Me.ImageNavRight32.Images.SetKeyName(1, "Arrow Right Prof Black.png")
        Me.ImageNavRight32.Images.SetKeyName(2, "Arrow Right Prof DarkBlue.png")
        Me.ImageNavRight32.Images.SetKeyName(3, "Arrow Right Prof DarkGreen.png")
        Me.ImageNavRight32.Images.SetKeyName(4, "Arrow Right Prof Green.png")
        Me.ImageNavRight32.Images.SetKeyName(5, "Glossy1RightGreen.png")
        Me.ImageNavRight32.Images.SetKeyName(6, "MixerNext.png")
        Me.ImageNavRight32.Images.SetKeyName(7, "MooreRight.png")
        Me.ImageNavRight32.Images.SetKeyName(8, "nav arrow right glossy black.png")
        Me.ImageNavRight32.Images.SetKeyName(9, "nav GlossyRightBlue.png")
        Me.ImageNavRight32.Images.SetKeyName(10, "nav go right milky blue.png")
        Me.ImageNavRight32.Images.SetKeyName(11, "nav right milky blue.png")
        Me.ImageNavRight32.Images.SetKeyName(12, "nav right version1 black.png")
        Me.ImageNavRight32.Images.SetKeyName(13, "next.png")
        Me.ImageNavRight32.Images.SetKeyName(14, "VistaRight.png")
        Me.ImageNavRight32.Images.SetKeyName(15, "OxygenBlueRight.png")
        Me.ImageNavRight32.Images.SetKeyName(16, "OxygenGreenRight.png")
        Me.ImageNavRight32.Images.SetKeyName(17, "OxygenRight.png")
        Me.ImageNavRight32.Images.SetKeyName(18, "PT Black.png")
        Me.ImageNavRight32.Images.SetKeyName(19, "PT Grey.png")
        '
        'Image16
        '
        Me.Image16.ImageStream = CType(resources.GetObject("Image16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Image16.TransparentColor = System.Drawing.Color.Transparent
        Me.Image16.Images.SetKeyName(0, "left.ico")
        Me.Image16.Images.SetKeyName(1, "right.ico")
        Me.Image16.Images.SetKeyName(2, "white_left.ico")
        Me.Image16.Images.SetKeyName(3, "white_right.ico")
        Me.Image16.Images.SetKeyName(4, "butt_up_red.ico")
        Me.Image16.Images.SetKeyName(5, "butt_down_red.ico")
        Me.Image16.Images.SetKeyName(6, "white_up.ico")
        Me.Image16.Images.SetKeyName(7, "white_down.ico")
        Me.Image16.Images.SetKeyName(8, "vista connector black left.ico")
        Me.Image16.Images.SetKeyName(9, "vista connector black right.ico")
        '
        'EditorTimer
        '
        Me.EditorTimer.Interval = 250
        Me.EditorTimer.Tag = "0"
        '
        'mRangeTimer
        '
        Me.mRangeTimer.Interval = 200
        Me.mRangeTimer.Tag = "0"
        '
        'mYearTimer
        '
        Me.mYearTimer.Interval = 180
        Me.mYearTimer.Tag = "0"
        '
        'UltraPanelSelector
        '
        Appearance72.BackColor = System.Drawing.Color.White
        Appearance72.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanelSelector.Appearance = Appearance72
        Me.UltraPanelSelector.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        '
        'UltraPanelSelector.ClientArea
        '
        Me.UltraPanelSelector.ClientArea.Controls.Add(Me.PanelSelectorContainer)
        Me.UltraPanelSelector.Location = New System.Drawing.Point(21, 56)
        Me.UltraPanelSelector.Name = "UltraPanelSelector"
        Me.UltraPanelSelector.Size = New System.Drawing.Size(363, 222)
        Me.UltraPanelSelector.TabIndex = 10
        Me.UltraPanelSelector.UseAppStyling = False
        Me.UltraPanelSelector.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraPanelSelector.Visible = False
        '
        'PanelSelectorContainer
        '
        Me.PanelSelectorContainer.AutoSize = True
        Me.PanelSelectorContainer.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelSelectorContainer.BackColor = System.Drawing.Color.Transparent
        Me.PanelSelectorContainer.Controls.Add(Me.UltraTabControl1)
        Me.PanelSelectorContainer.Controls.Add(Me.UltraTabControl2)
        Me.PanelSelectorContainer.Controls.Add(Me.PanelMenu)
        Me.PanelSelectorContainer.Controls.Add(Me._PanelSelectorContainer_Toolbars_Dock_Area_Left)
        Me.PanelSelectorContainer.Controls.Add(Me._PanelSelectorContainer_Toolbars_Dock_Area_Right)
        Me.PanelSelectorContainer.Controls.Add(Me._PanelSelectorContainer_Toolbars_Dock_Area_Bottom)
        Me.PanelSelectorContainer.Controls.Add(Me._PanelSelectorContainer_Toolbars_Dock_Area_Top)
        Me.PanelSelectorContainer.Location = New System.Drawing.Point(1, 1)
        Me.PanelSelectorContainer.MinimumSize = New System.Drawing.Size(342, 0)
        Me.PanelSelectorContainer.Name = "PanelSelectorContainer"
        Me.PanelSelectorContainer.Size = New System.Drawing.Size(342, 196)
        Me.PanelSelectorContainer.TabIndex = 16
        '
        'UltraTabControl1
        '
        Appearance73.BackColor = System.Drawing.Color.White
        Me.UltraTabControl1.Appearance = Appearance73
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageMonth)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageQuarter)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageFreeRange)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 84)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.Panel3, Me.Panel5})
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(342, 112)
        Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 25
        UltraTab2.Key = "M"
        UltraTab2.TabPage = Me.UltraTabPageMonth
        UltraTab2.Text = "tab1"
        UltraTab3.Key = "Q"
        UltraTab3.TabPage = Me.UltraTabPageQuarter
        UltraTab3.Text = "tab2"
        UltraTab5.Key = "F"
        UltraTab5.TabPage = Me.UltraTabPageFreeRange
        UltraTab5.Text = "tab3"
        UltraTab1.Key = "Y"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "tab4"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3, UltraTab5, UltraTab1})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.Panel3)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.Panel5)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(342, 112)
        '
        'UltraTabControl2
        '
        Appearance74.BackColor = System.Drawing.Color.White
        Me.UltraTabControl2.Appearance = Appearance74
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 19)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl2.Size = New System.Drawing.Size(342, 65)
        Me.UltraTabControl2.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl2.TabIndex = 30
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "tab1"
        UltraTab7.TabPage = Me.UltraTabPageControl5
        UltraTab7.Text = "tab2"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab7})
        Me.UltraTabControl2.UseAppStyling = False
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(342, 65)
        '
        'PanelMenu
        '
        Appearance75.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelMenu.Appearance = Appearance75
        Me.PanelMenu.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.PanelMenu.Controls.Add(Me.DropDownRangeType)
        Me.PanelMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelMenu.Location = New System.Drawing.Point(0, 0)
        Me.PanelMenu.Name = "PanelMenu"
        Me.PanelMenu.Size = New System.Drawing.Size(342, 19)
        Me.PanelMenu.TabIndex = 23
        Me.PanelMenu.UseAppStyling = False
        Me.PanelMenu.Visible = False
        '
        'DropDownRangeType
        '
        Me.DropDownRangeType.AcceptsFocus = False
        Appearance76.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance76.ForeColor = System.Drawing.Color.DimGray
        Me.DropDownRangeType.Appearance = Appearance76
        Me.DropDownRangeType.AutoSize = True
        Me.DropDownRangeType.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.DropDownRangeType.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DropDownRangeType.Dock = System.Windows.Forms.DockStyle.Right
        Appearance77.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.DropDownRangeType.HotTrackAppearance = Appearance77
        Me.DropDownRangeType.Location = New System.Drawing.Point(282, 0)
        Me.DropDownRangeType.Name = "DropDownRangeType"
        Me.DropDownRangeType.Padding = New System.Drawing.Size(8, 0)
        Me.DropDownRangeType.PopupItemKey = "popRangeType"
        Me.DropDownRangeType.PopupItemProvider = Me.UltraToolbarsManager1
        Appearance78.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.DropDownRangeType.PressedAppearance = Appearance78
        Me.DropDownRangeType.Size = New System.Drawing.Size(59, 18)
        Me.DropDownRangeType.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.DropDownRangeType.TabIndex = 1
        Me.DropDownRangeType.TabStop = False
        Me.DropDownRangeType.Text = "Jahr"
        Me.DropDownRangeType.UseAppStyling = False
        Me.DropDownRangeType.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.UltraPanelSelector.ClientArea
        optionSet1.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(optionSet1)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        StateButtonTool13.Checked = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool1, StateButtonTool13, StateButtonTool19, StateButtonTool20, StateButtonTool18})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "UltraToolbar1"
        UltraToolbar1.Visible = False
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        StateButtonTool1.Checked = True
        StateButtonTool1.OptionSetKey = "RNG"
        StateButtonTool1.SharedProps.Caption = "Jahr"
        StateButtonTool1.SharedProps.Category = "select"
        StateButtonTool1.SharedProps.Tag = CType(2, Short)
        StateButtonTool3.OptionSetKey = "RNG"
        StateButtonTool3.SharedProps.Caption = "Monat"
        StateButtonTool3.SharedProps.Category = "select"
        StateButtonTool3.SharedProps.Tag = CType(0, Short)
        StateButtonTool5.OptionSetKey = "RNG"
        StateButtonTool5.SharedProps.Caption = "Quartal"
        StateButtonTool5.SharedProps.Category = "select"
        StateButtonTool5.SharedProps.Tag = CType(1, Short)
        StateButtonTool8.OptionSetKey = "RNG"
        StateButtonTool8.SharedProps.Caption = "Von ... bis"
        StateButtonTool8.SharedProps.Category = "select"
        StateButtonTool8.SharedProps.Tag = CType(3, Short)
        LabelTool2.SharedProps.Spring = True
        PopupMenuTool1.SharedProps.Caption = "Jahr"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20})
        ButtonTool21.SharedProps.Caption = "Jahr"
        ButtonTool21.SharedProps.Category = "selectp"
        ButtonTool21.SharedProps.Tag = CType(2, Short)
        ButtonTool22.SharedProps.Caption = "Quartal"
        ButtonTool22.SharedProps.Category = "selectp"
        ButtonTool22.SharedProps.Tag = CType(1, Short)
        ButtonTool1.SharedProps.Caption = "Monat"
        ButtonTool1.SharedProps.Category = "selectp"
        ButtonTool1.SharedProps.Tag = CType(0, Short)
        ButtonTool2.SharedProps.Caption = "Von ... bis"
        ButtonTool2.SharedProps.Category = "selectp"
        ButtonTool2.SharedProps.Tag = CType(3, Short)
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool1, StateButtonTool3, StateButtonTool5, StateButtonTool8, LabelTool2, PopupMenuTool1, ButtonTool21, ButtonTool22, ButtonTool1, ButtonTool2})
        '
        '_PanelSelectorContainer_Toolbars_Dock_Area_Left
        '
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.White
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Left.Name = "_PanelSelectorContainer_Toolbars_Dock_Area_Left"
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 196)
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_PanelSelectorContainer_Toolbars_Dock_Area_Right
        '
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.White
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(342, 0)
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Right.Name = "_PanelSelectorContainer_Toolbars_Dock_Area_Right"
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 196)
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_PanelSelectorContainer_Toolbars_Dock_Area_Bottom
        '
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.White
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 196)
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Bottom.Name = "_PanelSelectorContainer_Toolbars_Dock_Area_Bottom"
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(342, 0)
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_PanelSelectorContainer_Toolbars_Dock_Area_Top
        '
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.White
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Top.Name = "_PanelSelectorContainer_Toolbars_Dock_Area_Top"
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(342, 0)
        Me._PanelSelectorContainer_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraPanelRange
        '
        Appearance79.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanelRange.Appearance = Appearance79
        Me.UltraPanelRange.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        '
        'UltraPanelRange.ClientArea
        '
        Me.UltraPanelRange.ClientArea.Controls.Add(Me.Panel4)
        Me.UltraPanelRange.ClientArea.Controls.Add(Me.rangeDown)
        Me.UltraPanelRange.ClientArea.Controls.Add(Me.UltraGroupBox3)
        Me.UltraPanelRange.ClientArea.Controls.Add(Me.rangeUp)
        Me.UltraPanelRange.Location = New System.Drawing.Point(478, 105)
        Me.UltraPanelRange.Name = "UltraPanelRange"
        Me.UltraPanelRange.Size = New System.Drawing.Size(247, 253)
        Me.UltraPanelRange.TabIndex = 13
        Me.UltraPanelRange.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.cmdRangeNow)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 210)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Panel4.Size = New System.Drawing.Size(245, 41)
        Me.Panel4.TabIndex = 3
        '
        'cmdRangeNow
        '
        Me.cmdRangeNow.AutoSize = True
        Me.cmdRangeNow.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdRangeNow.Location = New System.Drawing.Point(91, 8)
        Me.cmdRangeNow.Name = "cmdRangeNow"
        Me.cmdRangeNow.Padding = New System.Drawing.Size(10, 0)
        Me.cmdRangeNow.Size = New System.Drawing.Size(62, 22)
        Me.cmdRangeNow.StyleSetName = "Special"
        Me.cmdRangeNow.TabIndex = 9
        Me.cmdRangeNow.Text = "Heute"
        Me.cmdRangeNow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'rangeDown
        '
        Appearance80.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(233, Byte), Integer))
        Appearance80.BorderColor = System.Drawing.Color.Silver
        Appearance80.Image = "butt_down_red.ico"
        Appearance80.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance80.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.rangeDown.Appearance = Appearance80
        Me.rangeDown.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.rangeDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rangeDown.Dock = System.Windows.Forms.DockStyle.Top
        Me.rangeDown.ImageList = Me.Image16
        Me.rangeDown.Location = New System.Drawing.Point(0, 188)
        Me.rangeDown.Name = "rangeDown"
        Me.rangeDown.ShowFocusRect = False
        Me.rangeDown.Size = New System.Drawing.Size(245, 22)
        Me.rangeDown.TabIndex = 2
        Me.rangeDown.TabStop = False
        Me.rangeDown.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox3
        '
        Appearance81.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox3.Appearance = Appearance81
        Me.UltraGroupBox3.BorderStyle = CType(12, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance82.BackColor = System.Drawing.Color.White
        Appearance82.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance82
        Me.UltraGroupBox3.Controls.Add(Me.r0)
        Me.UltraGroupBox3.Controls.Add(Me.r1)
        Me.UltraGroupBox3.Controls.Add(Me.r2)
        Me.UltraGroupBox3.Controls.Add(Me.r3)
        Me.UltraGroupBox3.Controls.Add(Me.r4)
        Me.UltraGroupBox3.Controls.Add(Me.r5)
        Me.UltraGroupBox3.Controls.Add(Me.r6)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox3.Location = New System.Drawing.Point(0, 22)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(245, 166)
        Me.UltraGroupBox3.TabIndex = 2
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'r0
        '
        Appearance83.BackColor = System.Drawing.Color.Transparent
        Appearance83.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance83.FontData.SizeInPoints = 9.0!
        Appearance83.ForeColor = System.Drawing.Color.DimGray
        Appearance83.TextHAlignAsString = "Left"
        Appearance83.TextVAlignAsString = "Middle"
        Me.r0.Appearance = Appearance83
        Me.r0.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.r0.Dock = System.Windows.Forms.DockStyle.Top
        Appearance84.BackColor = System.Drawing.Color.Azure
        Appearance84.BackColor2 = System.Drawing.Color.LightCyan
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance84.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance84.BorderColor = System.Drawing.Color.PowderBlue
        Me.r0.HotTrackAppearance = Appearance84
        Me.r0.Location = New System.Drawing.Point(2, 138)
        Me.r0.Name = "r0"
        Me.r0.Padding = New System.Drawing.Size(12, 0)
        Me.r0.Size = New System.Drawing.Size(241, 23)
        Me.r0.TabIndex = 9
        Me.r0.Tag = "0"
        Me.r0.Text = "0"
        Me.r0.UseAppStyling = False
        Me.r0.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.r0.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'r1
        '
        Appearance85.BackColor = System.Drawing.Color.Transparent
        Appearance85.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance85.FontData.SizeInPoints = 9.0!
        Appearance85.ForeColor = System.Drawing.Color.DimGray
        Appearance85.TextHAlignAsString = "Left"
        Appearance85.TextVAlignAsString = "Middle"
        Me.r1.Appearance = Appearance85
        Me.r1.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.r1.Dock = System.Windows.Forms.DockStyle.Top
        Appearance86.BackColor = System.Drawing.Color.Azure
        Appearance86.BackColor2 = System.Drawing.Color.LightCyan
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance86.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance86.BorderColor = System.Drawing.Color.PowderBlue
        Me.r1.HotTrackAppearance = Appearance86
        Me.r1.Location = New System.Drawing.Point(2, 115)
        Me.r1.Name = "r1"
        Me.r1.Padding = New System.Drawing.Size(12, 0)
        Me.r1.Size = New System.Drawing.Size(241, 23)
        Me.r1.TabIndex = 8
        Me.r1.Tag = "1"
        Me.r1.Text = "1"
        Me.r1.UseAppStyling = False
        Me.r1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.r1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'r2
        '
        Appearance87.BackColor = System.Drawing.Color.Transparent
        Appearance87.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance87.FontData.SizeInPoints = 9.0!
        Appearance87.ForeColor = System.Drawing.Color.DimGray
        Appearance87.TextHAlignAsString = "Left"
        Appearance87.TextVAlignAsString = "Middle"
        Me.r2.Appearance = Appearance87
        Me.r2.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.r2.Dock = System.Windows.Forms.DockStyle.Top
        Appearance88.BackColor = System.Drawing.Color.Azure
        Appearance88.BackColor2 = System.Drawing.Color.LightCyan
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance88.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance88.BorderColor = System.Drawing.Color.PowderBlue
        Me.r2.HotTrackAppearance = Appearance88
        Me.r2.Location = New System.Drawing.Point(2, 92)
        Me.r2.Name = "r2"
        Me.r2.Padding = New System.Drawing.Size(12, 0)
        Me.r2.Size = New System.Drawing.Size(241, 23)
        Me.r2.TabIndex = 7
        Me.r2.Tag = "2"
        Me.r2.Text = "2"
        Me.r2.UseAppStyling = False
        Me.r2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.r2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'r3
        '
        Appearance89.BackColor = System.Drawing.Color.Transparent
        Appearance89.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance89.FontData.SizeInPoints = 9.0!
        Appearance89.ForeColor = System.Drawing.Color.DimGray
        Appearance89.TextHAlignAsString = "Left"
        Appearance89.TextVAlignAsString = "Middle"
        Me.r3.Appearance = Appearance89
        Me.r3.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.r3.Dock = System.Windows.Forms.DockStyle.Top
        Appearance90.BackColor = System.Drawing.Color.Azure
        Appearance90.BackColor2 = System.Drawing.Color.LightCyan
        Appearance90.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance90.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance90.BorderColor = System.Drawing.Color.PowderBlue
        Me.r3.HotTrackAppearance = Appearance90
        Me.r3.Location = New System.Drawing.Point(2, 69)
        Me.r3.Name = "r3"
        Me.r3.Padding = New System.Drawing.Size(12, 0)
        Me.r3.Size = New System.Drawing.Size(241, 23)
        Me.r3.TabIndex = 6
        Me.r3.Tag = "3"
        Me.r3.Text = "3"
        Me.r3.UseAppStyling = False
        Me.r3.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.r3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'r4
        '
        Appearance91.BackColor = System.Drawing.Color.Transparent
        Appearance91.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance91.FontData.SizeInPoints = 9.0!
        Appearance91.ForeColor = System.Drawing.Color.DimGray
        Appearance91.TextHAlignAsString = "Left"
        Appearance91.TextVAlignAsString = "Middle"
        Me.r4.Appearance = Appearance91
        Me.r4.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.r4.Dock = System.Windows.Forms.DockStyle.Top
        Appearance92.BackColor = System.Drawing.Color.Azure
        Appearance92.BackColor2 = System.Drawing.Color.LightCyan
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance92.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance92.BorderColor = System.Drawing.Color.PowderBlue
        Me.r4.HotTrackAppearance = Appearance92
        Me.r4.Location = New System.Drawing.Point(2, 46)
        Me.r4.Name = "r4"
        Me.r4.Padding = New System.Drawing.Size(12, 0)
        Me.r4.Size = New System.Drawing.Size(241, 23)
        Me.r4.TabIndex = 5
        Me.r4.Tag = "4"
        Me.r4.Text = "4"
        Me.r4.UseAppStyling = False
        Me.r4.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.r4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'r5
        '
        Appearance93.BackColor = System.Drawing.Color.Transparent
        Appearance93.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance93.FontData.SizeInPoints = 9.0!
        Appearance93.ForeColor = System.Drawing.Color.DimGray
        Appearance93.TextHAlignAsString = "Left"
        Appearance93.TextVAlignAsString = "Middle"
        Me.r5.Appearance = Appearance93
        Me.r5.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.r5.Dock = System.Windows.Forms.DockStyle.Top
        Appearance94.BackColor = System.Drawing.Color.Azure
        Appearance94.BackColor2 = System.Drawing.Color.LightCyan
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance94.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance94.BorderColor = System.Drawing.Color.PowderBlue
        Me.r5.HotTrackAppearance = Appearance94
        Me.r5.Location = New System.Drawing.Point(2, 23)
        Me.r5.Name = "r5"
        Me.r5.Padding = New System.Drawing.Size(12, 0)
        Me.r5.Size = New System.Drawing.Size(241, 23)
        Me.r5.TabIndex = 4
        Me.r5.Tag = "5"
        Me.r5.Text = "5"
        Me.r5.UseAppStyling = False
        Me.r5.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.r5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'r6
        '
        Appearance95.BackColor = System.Drawing.Color.Azure
        Appearance95.BackColor2 = System.Drawing.Color.LightCyan
        Appearance95.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance95.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance95.BorderColor = System.Drawing.Color.PowderBlue
        Appearance95.FontData.SizeInPoints = 9.0!
        Appearance95.ForeColor = System.Drawing.Color.DimGray
        Appearance95.TextHAlignAsString = "Left"
        Appearance95.TextVAlignAsString = "Middle"
        Me.r6.Appearance = Appearance95
        Me.r6.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.r6.Dock = System.Windows.Forms.DockStyle.Top
        Appearance96.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance96.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Me.r6.HotTrackAppearance = Appearance96
        Me.r6.Location = New System.Drawing.Point(2, 0)
        Me.r6.Name = "r6"
        Me.r6.Padding = New System.Drawing.Size(12, 0)
        Me.r6.Size = New System.Drawing.Size(241, 23)
        Me.r6.TabIndex = 3
        Me.r6.Tag = "6"
        Me.r6.Text = "Dezember 2999 - Dezember 2999"
        Me.r6.UseAppStyling = False
        Me.r6.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.r6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'rangeUp
        '
        Appearance97.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(233, Byte), Integer))
        Appearance97.BorderColor = System.Drawing.Color.Silver
        Appearance97.Image = "butt_up_red.ico"
        Appearance97.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance97.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.rangeUp.Appearance = Appearance97
        Me.rangeUp.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.rangeUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rangeUp.Dock = System.Windows.Forms.DockStyle.Top
        Me.rangeUp.ImageList = Me.Image16
        Me.rangeUp.Location = New System.Drawing.Point(0, 0)
        Me.rangeUp.Name = "rangeUp"
        Me.rangeUp.ShowFocusRect = False
        Me.rangeUp.Size = New System.Drawing.Size(245, 22)
        Me.rangeUp.TabIndex = 1
        Me.rangeUp.TabStop = False
        Me.rangeUp.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanelWheel
        '
        Appearance98.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanelWheel.Appearance = Appearance98
        Me.UltraPanelWheel.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        '
        'UltraPanelWheel.ClientArea
        '
        Me.UltraPanelWheel.ClientArea.Controls.Add(Me.cmdWheelExit)
        Me.UltraPanelWheel.ClientArea.Controls.Add(Me.cmdWheelOK)
        Me.UltraPanelWheel.ClientArea.Controls.Add(Me.cmdWheel)
        Me.UltraPanelWheel.Location = New System.Drawing.Point(478, 8)
        Me.UltraPanelWheel.Name = "UltraPanelWheel"
        Me.UltraPanelWheel.Size = New System.Drawing.Size(338, 91)
        Me.UltraPanelWheel.TabIndex = 12
        Me.UltraPanelWheel.Visible = False
        '
        'cmdWheelExit
        '
        Appearance99.FontData.SizeInPoints = 9.0!
        Appearance99.ForeColor = System.Drawing.Color.DimGray
        Appearance99.TextHAlignAsString = "Center"
        Appearance99.TextVAlignAsString = "Bottom"
        Me.cmdWheelExit.Appearance = Appearance99
        Me.cmdWheelExit.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.cmdWheelExit.Location = New System.Drawing.Point(315, 2)
        Me.cmdWheelExit.Name = "cmdWheelExit"
        Me.cmdWheelExit.Size = New System.Drawing.Size(19, 19)
        Me.cmdWheelExit.TabIndex = 9
        Me.cmdWheelExit.TabStop = False
        Me.cmdWheelExit.Text = "x"
        Me.cmdWheelExit.UseAppStyling = False
        Me.cmdWheelExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdWheelOK
        '
        Me.cmdWheelOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdWheelOK.Location = New System.Drawing.Point(234, 58)
        Me.cmdWheelOK.Name = "cmdWheelOK"
        Me.cmdWheelOK.Size = New System.Drawing.Size(80, 21)
        Me.cmdWheelOK.TabIndex = 8
        Me.cmdWheelOK.Text = "Übernehmen"
        Me.cmdWheelOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdWheel
        '
        Appearance100.FontData.SizeInPoints = 12.0!
        Appearance100.TextHAlignAsString = "Center"
        Appearance100.TextVAlignAsString = "Middle"
        Me.cmdWheel.Appearance = Appearance100
        Me.cmdWheel.Location = New System.Drawing.Point(32, 23)
        Me.cmdWheel.Name = "cmdWheel"
        Me.cmdWheel.ReadOnly = True
        Me.cmdWheel.Size = New System.Drawing.Size(282, 28)
        Me.cmdWheel.TabIndex = 7
        Me.cmdWheel.TabStop = False
        Me.cmdWheel.Text = "Dezember 2999 - Dezember 2999"
        Me.cmdWheel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdWheel.WordWrap = False
        '
        'UltraPopupControlWheel
        '
        Me.UltraPopupControlWheel.DropDownResizeHandleStyle = CType(1, Infragistics.Win.DropDownResizeHandleStyle)
        Me.UltraPopupControlWheel.PopupControl = Me.UltraPanelWheel
        '
        'UltraPopupControlSelector
        '
        Me.UltraPopupControlSelector.DropDownResizeHandleStyle = CType(1, Infragistics.Win.DropDownResizeHandleStyle)
        Me.UltraPopupControlSelector.PopupControl = Me.UltraPanelSelector
        '
        'UltraPopupControlRange
        '
        Me.UltraPopupControlRange.DropDownResizeHandleStyle = CType(1, Infragistics.Win.DropDownResizeHandleStyle)
        Me.UltraPopupControlRange.PopupControl = Me.UltraPanelRange
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.UltraTabPageQuarter
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Center
        Me.UltraFlowLayoutManager1.HorizontalGap = 8
        Me.UltraFlowLayoutManager1.Margins.Left = 40
        Me.UltraFlowLayoutManager1.Margins.Right = 40
        Me.UltraFlowLayoutManager1.Margins.Top = 10
        Me.UltraFlowLayoutManager1.VerticalGap = 10
        '
        'UltraFlowLayoutManager2
        '
        Me.UltraFlowLayoutManager2.ContainerControl = Me.UltraTabPageMonth
        Me.UltraFlowLayoutManager2.HorizontalGap = 3
        Me.UltraFlowLayoutManager2.Margins.Left = 30
        Me.UltraFlowLayoutManager2.Margins.Right = 30
        Me.UltraFlowLayoutManager2.VerticalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Center
        Me.UltraFlowLayoutManager2.VerticalGap = 3
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.DateRangeCaption)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.nextRange)
        Me.Panel1.Controls.Add(Me.prevRange)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(221, 33)
        Me.Panel1.TabIndex = 14
        '
        'DateRangeCaption
        '
        Appearance101.AlphaLevel = CType(200, Short)
        Appearance101.BackColor = System.Drawing.Color.Transparent
        Appearance101.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance101.FontData.SizeInPoints = 12.0!
        Appearance101.TextVAlignAsString = "Middle"
        Me.DateRangeCaption.Appearance = Appearance101
        Me.DateRangeCaption.AutoSize = True
        Me.DateRangeCaption.Dock = System.Windows.Forms.DockStyle.Left
        Appearance102.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Me.DateRangeCaption.HotTrackAppearance = Appearance102
        Me.DateRangeCaption.Location = New System.Drawing.Point(112, 0)
        Me.DateRangeCaption.Name = "DateRangeCaption"
        Me.DateRangeCaption.Padding = New System.Drawing.Size(5, 0)
        Me.DateRangeCaption.Size = New System.Drawing.Size(81, 33)
        Me.DateRangeCaption.TabIndex = 0
        Me.DateRangeCaption.Text = "Zeitraum"
        Me.DateRangeCaption.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DateRangeCaption.WrapText = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.dropDownSelector)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(92, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 8, 0, 0)
        Me.Panel2.Size = New System.Drawing.Size(20, 33)
        Me.Panel2.TabIndex = 6
        '
        'dropDownSelector
        '
        Appearance103.Image = "adobe_down_white_small.png"
        Appearance103.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance103.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.dropDownSelector.Appearance = Appearance103
        Me.dropDownSelector.AutoSize = True
        Me.dropDownSelector.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dropDownSelector.Dock = System.Windows.Forms.DockStyle.Left
        Me.dropDownSelector.ImageList = Me.ImageListDropDown
        Me.dropDownSelector.Location = New System.Drawing.Point(0, 8)
        Me.dropDownSelector.Name = "dropDownSelector"
        Me.dropDownSelector.ShowFocusRect = False
        Me.dropDownSelector.ShowOutline = False
        Me.dropDownSelector.Size = New System.Drawing.Size(18, 25)
        Me.dropDownSelector.TabIndex = 4
        Me.dropDownSelector.TabStop = False
        Me.dropDownSelector.UseAppStyling = False
        Me.dropDownSelector.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nextRange
        '
        Appearance104.BackColor = System.Drawing.Color.Transparent
        Me.nextRange.Appearance = Appearance104
        Me.nextRange.BorderShadowColor = System.Drawing.Color.Empty
        Me.nextRange.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.nextRange.Dock = System.Windows.Forms.DockStyle.Left
        Me.nextRange.Image = CType(resources.GetObject("nextRange.Image"), Object)
        Me.nextRange.Location = New System.Drawing.Point(45, 0)
        Me.nextRange.Name = "nextRange"
        Me.nextRange.Padding = New System.Drawing.Size(1, 1)
        Me.nextRange.Size = New System.Drawing.Size(47, 33)
        Me.nextRange.TabIndex = 7
        Me.nextRange.UseAppStyling = False
        Me.nextRange.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'prevRange
        '
        Appearance105.BackColor = System.Drawing.Color.Transparent
        Me.prevRange.Appearance = Appearance105
        Me.prevRange.BorderShadowColor = System.Drawing.Color.Empty
        Me.prevRange.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.prevRange.Dock = System.Windows.Forms.DockStyle.Left
        Me.prevRange.Image = CType(resources.GetObject("prevRange.Image"), Object)
        Me.prevRange.Location = New System.Drawing.Point(0, 0)
        Me.prevRange.Name = "prevRange"
        Me.prevRange.Padding = New System.Drawing.Size(1, 1)
        Me.prevRange.Size = New System.Drawing.Size(45, 33)
        Me.prevRange.TabIndex = 8
        Me.prevRange.UseAppStyling = False
        Me.prevRange.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraFlowLayoutManager3
        '
        Me.UltraFlowLayoutManager3.ContainerControl = Me.Panel4
        Me.UltraFlowLayoutManager3.WrapItems = False
        '
        'UltraPanelStatistic
        '
        Appearance106.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanelStatistic.Appearance = Appearance106
        Me.UltraPanelStatistic.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        '
        'UltraPanelStatistic.ClientArea
        '
        Me.UltraPanelStatistic.ClientArea.Controls.Add(Me.ClientArea_Fill_Panel)
        Me.UltraPanelStatistic.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_1_Left)
        Me.UltraPanelStatistic.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_1_Right)
        Me.UltraPanelStatistic.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_1_Bottom)
        Me.UltraPanelStatistic.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_1_Top)
        Me.UltraPanelStatistic.Location = New System.Drawing.Point(112, 321)
        Me.UltraPanelStatistic.Name = "UltraPanelStatistic"
        Me.UltraPanelStatistic.Size = New System.Drawing.Size(318, 98)
        Me.UltraPanelStatistic.TabIndex = 15
        Me.UltraPanelStatistic.Visible = False
        '
        'ClientArea_Fill_Panel
        '
        '
        'ClientArea_Fill_Panel.ClientArea
        '
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabStatisticSelector)
        Me.ClientArea_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientArea_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientArea_Fill_Panel.Location = New System.Drawing.Point(0, 23)
        Me.ClientArea_Fill_Panel.Name = "ClientArea_Fill_Panel"
        Me.ClientArea_Fill_Panel.Size = New System.Drawing.Size(316, 73)
        Me.ClientArea_Fill_Panel.TabIndex = 0
        '
        'UltraTabStatisticSelector
        '
        Appearance107.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabStatisticSelector.Appearance = Appearance107
        Me.UltraTabStatisticSelector.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabStatisticSelector.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabStatisticSelector.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabStatisticSelector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabStatisticSelector.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabStatisticSelector.Name = "UltraTabStatisticSelector"
        Me.UltraTabStatisticSelector.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.cmdStatisticOK, Me.statisticPrev, Me.statisticNext})
        Me.UltraTabStatisticSelector.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabStatisticSelector.Size = New System.Drawing.Size(316, 73)
        Me.UltraTabStatisticSelector.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabStatisticSelector.TabIndex = 1
        UltraTab8.TabPage = Me.UltraTabPageControl1
        UltraTab8.Text = "tab1"
        UltraTab10.TabPage = Me.UltraTabPageControl4
        UltraTab10.Text = "tab2"
        Me.UltraTabStatisticSelector.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8, UltraTab10})
        Me.UltraTabStatisticSelector.UseAppStyling = False
        Me.UltraTabStatisticSelector.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.cmdStatisticOK)
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.statisticPrev)
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.statisticNext)
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(316, 73)
        '
        '_ClientArea_Toolbars_Dock_Area_1_Left
        '
        Me._ClientArea_Toolbars_Dock_Area_1_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_1_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ClientArea_Toolbars_Dock_Area_1_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ClientArea_Toolbars_Dock_Area_1_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_1_Left.Location = New System.Drawing.Point(0, 23)
        Me._ClientArea_Toolbars_Dock_Area_1_Left.Name = "_ClientArea_Toolbars_Dock_Area_1_Left"
        Me._ClientArea_Toolbars_Dock_Area_1_Left.Size = New System.Drawing.Size(0, 73)
        Me._ClientArea_Toolbars_Dock_Area_1_Left.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraToolbarsManager2
        '
        Me.UltraToolbarsManager2.DesignerFlags = 1
        Me.UltraToolbarsManager2.DockWithinContainer = Me.UltraPanelStatistic.ClientArea
        optionSet2.AllowAllUp = False
        Me.UltraToolbarsManager2.OptionSets.Add(optionSet2)
        Me.UltraToolbarsManager2.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager2.Style = CType(8, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.IsMainMenuBar = True
        StateButtonTool15.Checked = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool15, StateButtonTool16, StateButtonTool17})
        UltraToolbar2.Text = "UltraToolbar1"
        Me.UltraToolbarsManager2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.UltraToolbarsManager2.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager2.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager2.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Me.UltraToolbarsManager2.ToolbarSettings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        StateButtonTool2.Checked = True
        StateButtonTool2.OptionSetKey = "opt1"
        StateButtonTool2.SharedProps.Caption = "Monate"
        StateButtonTool2.SharedProps.Category = "opt1"
        StateButtonTool2.SharedProps.Tag = CType(0, Short)
        StateButtonTool6.OptionSetKey = "opt1"
        StateButtonTool6.SharedProps.Caption = "Quartale"
        StateButtonTool6.SharedProps.Category = "opt1"
        StateButtonTool6.SharedProps.Tag = CType(1, Short)
        StateButtonTool9.OptionSetKey = "opt1"
        StateButtonTool9.SharedProps.Caption = "5 Jahre"
        StateButtonTool9.SharedProps.Category = "opt1"
        StateButtonTool9.SharedProps.Tag = CType(2, Short)
        Me.UltraToolbarsManager2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool2, StateButtonTool6, StateButtonTool9})
        Me.UltraToolbarsManager2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_ClientArea_Toolbars_Dock_Area_1_Right
        '
        Me._ClientArea_Toolbars_Dock_Area_1_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_1_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ClientArea_Toolbars_Dock_Area_1_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ClientArea_Toolbars_Dock_Area_1_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_1_Right.Location = New System.Drawing.Point(316, 23)
        Me._ClientArea_Toolbars_Dock_Area_1_Right.Name = "_ClientArea_Toolbars_Dock_Area_1_Right"
        Me._ClientArea_Toolbars_Dock_Area_1_Right.Size = New System.Drawing.Size(0, 73)
        Me._ClientArea_Toolbars_Dock_Area_1_Right.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_ClientArea_Toolbars_Dock_Area_1_Bottom
        '
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.Location = New System.Drawing.Point(0, 96)
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.Name = "_ClientArea_Toolbars_Dock_Area_1_Bottom"
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.Size = New System.Drawing.Size(316, 0)
        Me._ClientArea_Toolbars_Dock_Area_1_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_ClientArea_Toolbars_Dock_Area_1_Top
        '
        Me._ClientArea_Toolbars_Dock_Area_1_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ClientArea_Toolbars_Dock_Area_1_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ClientArea_Toolbars_Dock_Area_1_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ClientArea_Toolbars_Dock_Area_1_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ClientArea_Toolbars_Dock_Area_1_Top.Location = New System.Drawing.Point(0, 0)
        Me._ClientArea_Toolbars_Dock_Area_1_Top.Name = "_ClientArea_Toolbars_Dock_Area_1_Top"
        Me._ClientArea_Toolbars_Dock_Area_1_Top.Size = New System.Drawing.Size(316, 23)
        Me._ClientArea_Toolbars_Dock_Area_1_Top.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraPopupControlStatistic
        '
        Me.UltraPopupControlStatistic.DropDownResizeHandleStyle = CType(1, Infragistics.Win.DropDownResizeHandleStyle)
        Me.UltraPopupControlStatistic.PopupControl = Me.UltraPanelStatistic
        '
        'statisticTimer
        '
        Me.statisticTimer.Interval = 220
        Me.statisticTimer.Tag = "0"
        '
        'sdsDateRangeEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.UltraPanelSelector)
        Me.Controls.Add(Me.UltraPanelStatistic)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UltraPanelRange)
        Me.Controls.Add(Me.UltraPanelWheel)
        Me.Name = "sdsDateRangeEditor"
        Me.Size = New System.Drawing.Size(221, 33)
        Me.UltraTabPageMonth.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.UltraTabPageQuarter.ResumeLayout(False)
        Me.UltraTabPageFreeRange.ResumeLayout(False)
        Me.UltraTabPageFreeRange.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.PanelYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelYear.ResumeLayout(False)
        Me.PanelYear.PerformLayout()
        CType(Me.mYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.statisticYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.statisticRange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanelSelector.ClientArea.ResumeLayout(False)
        Me.UltraPanelSelector.ClientArea.PerformLayout()
        Me.UltraPanelSelector.ResumeLayout(False)
        Me.PanelSelectorContainer.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.PanelMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMenu.ResumeLayout(False)
        Me.PanelMenu.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanelRange.ClientArea.ResumeLayout(False)
        Me.UltraPanelRange.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraPanelWheel.ClientArea.ResumeLayout(False)
        Me.UltraPanelWheel.ClientArea.PerformLayout()
        Me.UltraPanelWheel.ResumeLayout(False)
        CType(Me.cmdWheel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFlowLayoutManager2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.UltraFlowLayoutManager3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanelStatistic.ClientArea.ResumeLayout(False)
        Me.UltraPanelStatistic.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabStatisticSelector, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabStatisticSelector.ResumeLayout(False)
        Me.UltraTabSharedControlsPage2.ResumeLayout(False)
        Me.UltraTabSharedControlsPage2.PerformLayout()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
