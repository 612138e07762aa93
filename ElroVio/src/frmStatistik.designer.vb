Partial Class frmStatistik
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStatistik))
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Zoom", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("main")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("statistic")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popIntervallS")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printTXT")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UserStatistik")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popHelp")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Beenden")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("list")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popIntervallL")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printXLS")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printTXT")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menSpalten")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popHelp")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Beenden")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("report")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popIntervallR")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popHelp")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Beenden")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popActiveInfo")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popIntervallS")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallSY")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallSQ")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallSM")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popHelp")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("helpChart")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("helpDef")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("helpChart")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("helpDef")
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popIntervallL")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallLY")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallLQ")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallLM")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallLR")
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popIntervallR")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallRY")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallRQ")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallRM")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallSY")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallSQ")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallSM")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallLY")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallLQ")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallLM")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallLR")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallRY")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallRQ")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("intervallRM")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printXLS")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Beenden")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printTXT")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UserStatistik")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menSpalten")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("labelcolhide")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("colKNR")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("colDebitor")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("colAnschrift")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Netto")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("colFällig")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("colkeyB")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("saveLayout")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("resetLayoutListen")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("colKNR")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("colDebitor")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("colAnschrift")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("colFällig")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("colkeyB")
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("saveLayout")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("labelcolhide")
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("resetLayoutListen")
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Netto")
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("8538041b-f0f0-4877-9966-ec147da185c3"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("68f908e1-34e7-4ebc-95c3-c50790537c5c"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("8538041b-f0f0-4877-9966-ec147da185c3"), -1)
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("02f85421-5b94-4a81-af98-5fadfbee9ea5"))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("b8dabb58-3e8c-4d1a-ab19-9f22c685f1b8"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("02f85421-5b94-4a81-af98-5fadfbee9ea5"), -1)
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.checkStatistikTE = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.OptionStatistikNetto = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraGroupCustomerTOP = New Infragistics.Win.Misc.UltraGroupBox
        Me.statistikTOP = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraExplorerStatistik = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraExplorerListen = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraCalcManager1 = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextControl1 = New TXTextControl.TextControl
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ZoomBar = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraComboStatistik = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraTabNavigator = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.TemplateUltraChart1 = New ElroVio.templateUltraChart
        Me.LabelAnzahl = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.frmStatistik_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.SdsDateRangeEditor1 = New ElroVio.sdsDateRangeEditor
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.SdsHelpButton1 = New ElroVio.sdsHelpButton
        Me.LabelHead = New Infragistics.Win.Misc.UltraLabel
        Me._frmStatistik_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmStatistik_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmStatistik_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmStatistik_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmStatistikUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmStatistikUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmStatistikUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmStatistikUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmStatistikAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.checkStatistikTE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionStatistikNetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupCustomerTOP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupCustomerTOP.SuspendLayout()
        CType(Me.statistikTOP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.UltraExplorerStatistik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerStatistik.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.UltraExplorerListen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.ZoomBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraComboStatistik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabNavigator.SuspendLayout()
        Me.frmStatistik_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraExplorerBarContainerControl1
        '
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.checkStatistikTE)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.OptionStatistikNetto)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraGroupCustomerTOP)
        Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(18, 47)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(204, 178)
        Me.UltraExplorerBarContainerControl1.TabIndex = 0
        '
        'checkStatistikTE
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.checkStatistikTE.Appearance = Appearance1
        Me.checkStatistikTE.BackColor = System.Drawing.Color.Transparent
        Me.checkStatistikTE.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkStatistikTE.Checked = True
        Me.checkStatistikTE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkStatistikTE.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkStatistikTE.Location = New System.Drawing.Point(3, 60)
        Me.checkStatistikTE.Name = "checkStatistikTE"
        Me.checkStatistikTE.Size = New System.Drawing.Size(168, 20)
        Me.checkStatistikTE.TabIndex = 8
        Me.checkStatistikTE.Text = "in Tausend Euro anzeigen"
        Me.checkStatistikTE.UseAppStyling = False
        Me.checkStatistikTE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'OptionStatistikNetto
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.OptionStatistikNetto.Appearance = Appearance2
        Me.OptionStatistikNetto.BackColor = System.Drawing.Color.Transparent
        Me.OptionStatistikNetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.OptionStatistikNetto.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.OptionStatistikNetto.CheckedIndex = 1
        Me.OptionStatistikNetto.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        ValueListItem1.DataValue = False
        ValueListItem1.DisplayText = "Brutto"
        ValueListItem2.DataValue = True
        ValueListItem2.DisplayText = "Netto"
        Me.OptionStatistikNetto.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.OptionStatistikNetto.ItemSpacingVertical = 8
        Me.OptionStatistikNetto.Location = New System.Drawing.Point(3, 4)
        Me.OptionStatistikNetto.Name = "OptionStatistikNetto"
        Me.OptionStatistikNetto.Size = New System.Drawing.Size(73, 50)
        Me.OptionStatistikNetto.TabIndex = 7
        Me.OptionStatistikNetto.Text = "Netto"
        Me.OptionStatistikNetto.UseAppStyling = False
        Me.OptionStatistikNetto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupCustomerTOP
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupCustomerTOP.Appearance = Appearance3
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupCustomerTOP.ContentAreaAppearance = Appearance4
        Me.UltraGroupCustomerTOP.ContentPadding.Bottom = 5
        Me.UltraGroupCustomerTOP.ContentPadding.Left = 5
        Me.UltraGroupCustomerTOP.ContentPadding.Right = 5
        Me.UltraGroupCustomerTOP.ContentPadding.Top = 5
        Me.UltraGroupCustomerTOP.Controls.Add(Me.statistikTOP)
        Me.UltraGroupCustomerTOP.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupCustomerTOP.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupCustomerTOP.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupCustomerTOP.Location = New System.Drawing.Point(0, 99)
        Me.UltraGroupCustomerTOP.Name = "UltraGroupCustomerTOP"
        Me.UltraGroupCustomerTOP.Size = New System.Drawing.Size(204, 79)
        Me.UltraGroupCustomerTOP.TabIndex = 3
        Me.UltraGroupCustomerTOP.Text = "Kundenstatistik"
        Me.UltraGroupCustomerTOP.UseAppStyling = False
        '
        'statistikTOP
        '
        Me.statistikTOP.Location = New System.Drawing.Point(66, 48)
        Me.statistikTOP.MaskInput = "nnn"
        Me.statistikTOP.MaxValue = 100
        Me.statistikTOP.MinValue = 1
        Me.statistikTOP.Name = "statistikTOP"
        Me.statistikTOP.NullText = "1"
        Me.statistikTOP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.statistikTOP.Size = New System.Drawing.Size(70, 21)
        Me.statistikTOP.SpinButtonDisplayStyle = CType(2, Infragistics.Win.ButtonDisplayStyle)
        Me.statistikTOP.TabIndex = 11
        Me.statistikTOP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.statistikTOP.Value = 20
        '
        'UltraLabel1
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.ForeColor = System.Drawing.Color.DimGray
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel1.Location = New System.Drawing.Point(8, 42)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(40, 29)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "TOP"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.ForeColor = System.Drawing.Color.DimGray
        Appearance6.TextVAlignAsString = "Bottom"
        Me.UltraLabel2.Appearance = Appearance6
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(8, 21)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(188, 21)
        Me.UltraLabel2.TabIndex = 12
        Me.UltraLabel2.Text = "Anzahl Kundendaten einlesen:"
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.UltraExplorerStatistik)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(1, 30)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(233, 484)
        '
        'UltraExplorerStatistik
        '
        Me.UltraExplorerStatistik.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.UltraExplorerStatistik.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup1.Key = "options"
        UltraExplorerBarGroup1.Settings.ContainerHeight = 178
        UltraExplorerBarGroup1.Settings.Style = CType(6, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        UltraExplorerBarGroup1.Text = "Optionen"
        UltraExplorerBarGroup2.Key = "total"
        UltraExplorerBarGroup2.Text = "Gesamt-Statistik"
        UltraExplorerBarGroup3.Key = "customer"
        UltraExplorerBarGroup3.Settings.ContainerHeight = 240
        UltraExplorerBarGroup3.Text = "Kunden-Statistik"
        UltraExplorerBarGroup4.Expanded = False
        UltraExplorerBarGroup4.Key = "org"
        UltraExplorerBarGroup4.Settings.ContainerHeight = 131
        UltraExplorerBarGroup4.Text = "Organisation"
        Me.UltraExplorerStatistik.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4})
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        Me.UltraExplorerStatistik.ItemSettings.AppearancesSmall.Appearance = Appearance28
        Me.UltraExplorerStatistik.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerStatistik.Margins.Left = 5
        Me.UltraExplorerStatistik.Margins.Right = 5
        Me.UltraExplorerStatistik.Name = "UltraExplorerStatistik"
        Me.UltraExplorerStatistik.Size = New System.Drawing.Size(233, 484)
        Me.UltraExplorerStatistik.TabIndex = 1
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraExplorerListen)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(233, 484)
        '
        'UltraExplorerListen
        '
        Me.UltraExplorerListen.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        UltraExplorerBarGroup5.ItemSettings.AppearancesSmall.Appearance = Appearance25
        UltraExplorerBarGroup5.Key = "list"
        UltraExplorerBarGroup5.Text = "Listen"
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        UltraExplorerBarGroup6.ItemSettings.AppearancesSmall.Appearance = Appearance26
        UltraExplorerBarGroup6.Key = "report"
        UltraExplorerBarGroup6.Settings.ContainerHeight = 131
        UltraExplorerBarGroup6.Text = "Berichte"
        Me.UltraExplorerListen.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup5, UltraExplorerBarGroup6})
        Me.UltraExplorerListen.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerListen.Margins.Left = 5
        Me.UltraExplorerListen.Margins.Right = 5
        Me.UltraExplorerListen.Name = "UltraExplorerListen"
        Me.UltraExplorerListen.Size = New System.Drawing.Size(233, 484)
        Me.UltraExplorerListen.TabIndex = 0
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(525, 111)
        '
        'UltraGrid1
        '
        Me.UltraGrid1.CalcManager = Me.UltraCalcManager1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance7
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance9
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance10.BackColor2 = System.Drawing.SystemColors.Control
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance10
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance12
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance13
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance14
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance15.BackColor = System.Drawing.SystemColors.Control
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance15
        Appearance16.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance16
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance17
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance18
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(525, 111)
        Me.UltraGrid1.TabIndex = 0
        '
        'UltraCalcManager1
        '
        Me.UltraCalcManager1.ContainingControl = Me
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.TextControl1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(525, 111)
        '
        'TextControl1
        '
        Me.TextControl1.BorderStyle = TXTextControl.BorderStyle.FixedSingle
        Me.TextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl1.Location = New System.Drawing.Point(0, 0)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.Size = New System.Drawing.Size(525, 81)
        Me.TextControl1.TabIndex = 1
        Me.TextControl1.ViewMode = TXTextControl.ViewMode.PageView
        Me.TextControl1.ZoomFactor = 80
        '
        'UltraGroupBox2
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance19
        Me.UltraGroupBox2.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance20.BackColor = System.Drawing.Color.Lavender
        Appearance20.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance20.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance20
        Me.UltraGroupBox2.ContentPadding.Bottom = 2
        Me.UltraGroupBox2.ContentPadding.Left = 1
        Me.UltraGroupBox2.ContentPadding.Right = 25
        Me.UltraGroupBox2.ContentPadding.Top = 3
        Me.UltraGroupBox2.Controls.Add(Me.Panel1)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 81)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(525, 30)
        Me.UltraGroupBox2.TabIndex = 0
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ZoomBar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(385, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(114, 23)
        Me.Panel1.TabIndex = 2
        '
        'ZoomBar
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Me.ZoomBar.Appearance = Appearance21
        Me.ZoomBar.BackColor = System.Drawing.Color.Transparent
        Me.ZoomBar.BackColorInternal = System.Drawing.Color.Transparent
        Me.ZoomBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.ZoomBar.Location = New System.Drawing.Point(0, 0)
        Me.ZoomBar.MaxValue = 250
        Me.ZoomBar.MinValue = 55
        Me.ZoomBar.Name = "ZoomBar"
        Me.ZoomBar.Size = New System.Drawing.Size(114, 23)
        Me.ZoomBar.TabIndex = 1
        Me.ZoomBar.TabStop = False
        UltraToolTipInfo1.ToolTipText = "Zoom"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.ZoomBar, UltraToolTipInfo1)
        Me.ZoomBar.UseAppStyling = False
        Me.ZoomBar.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ZoomBar.Value = 80
        Me.ZoomBar.ValueObject = 80
        Me.ZoomBar.ViewStyle = CType(3, Infragistics.Win.UltraWinEditors.TrackBarViewStyle)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraComboStatistik)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(525, 111)
        '
        'UltraComboStatistik
        '
        Me.UltraComboStatistik.CalcManager = Me.UltraCalcManager1
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraComboStatistik.DisplayLayout.Appearance = Appearance22
        Me.UltraComboStatistik.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraComboStatistik.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance23.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraComboStatistik.DisplayLayout.GroupByBox.Appearance = Appearance23
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraComboStatistik.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance24
        Me.UltraComboStatistik.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraComboStatistik.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.UltraComboStatistik.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraComboStatistik.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraComboStatistik.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraComboStatistik.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.UltraComboStatistik.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraComboStatistik.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.UltraComboStatistik.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraComboStatistik.DisplayLayout.Override.CellAppearance = Appearance32
        Me.UltraComboStatistik.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraComboStatistik.DisplayLayout.Override.CellPadding = 0
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraComboStatistik.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance34.TextHAlignAsString = "Left"
        Me.UltraComboStatistik.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.UltraComboStatistik.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraComboStatistik.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.UltraComboStatistik.DisplayLayout.Override.RowAppearance = Appearance35
        Me.UltraComboStatistik.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraComboStatistik.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.UltraComboStatistik.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraComboStatistik.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraComboStatistik.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraComboStatistik.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.UltraComboStatistik.Location = New System.Drawing.Point(284, 47)
        Me.UltraComboStatistik.Name = "UltraComboStatistik"
        Me.UltraComboStatistik.NullText = "- Fehler -"
        Me.UltraComboStatistik.Size = New System.Drawing.Size(100, 22)
        Me.UltraComboStatistik.TabIndex = 8
        '
        'UltraTabNavigator
        '
        Me.UltraTabNavigator.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabNavigator.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabNavigator.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabNavigator.Location = New System.Drawing.Point(0, 18)
        Me.UltraTabNavigator.Name = "UltraTabNavigator"
        Me.UltraTabNavigator.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabNavigator.Size = New System.Drawing.Size(235, 515)
        Me.UltraTabNavigator.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.UltraTabNavigator.Style = CType(13, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabNavigator.TabIndex = 4
        Me.UltraTabNavigator.TabLayoutStyle = CType(8, Infragistics.Win.UltraWinTabs.TabLayoutStyle)
        Me.UltraTabNavigator.TabOrientation = CType(1, Infragistics.Win.UltraWinTabs.TabOrientation)
        Me.UltraTabNavigator.TabPadding = New System.Drawing.Size(6, 5)
        UltraTab1.TabPage = Me.UltraTabPageControl8
        UltraTab1.Text = "Statistiken"
        UltraTab2.TabPage = Me.UltraTabPageControl7
        UltraTab2.Text = "Berichte und Listen"
        Me.UltraTabNavigator.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabNavigator.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraTabNavigator.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabNavigator.ViewStyle = CType(4, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(233, 484)
        '
        'TemplateUltraChart1
        '
        Me.TemplateUltraChart1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TemplateUltraChart1.Location = New System.Drawing.Point(0, 18)
        Me.TemplateUltraChart1.Name = "TemplateUltraChart1"
        Me.TemplateUltraChart1.showInThousand = True
        Me.TemplateUltraChart1.Size = New System.Drawing.Size(525, 336)
        Me.TemplateUltraChart1.TabIndex = 1
        '
        'LabelAnzahl
        '
        Appearance37.BackColor = System.Drawing.Color.Transparent
        Appearance37.ForeColor = System.Drawing.Color.DimGray
        Appearance37.TextHAlignAsString = "Right"
        Appearance37.TextVAlignAsString = "Middle"
        Me.LabelAnzahl.Appearance = Appearance37
        Me.LabelAnzahl.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelAnzahl.Location = New System.Drawing.Point(378, 0)
        Me.LabelAnzahl.Name = "LabelAnzahl"
        Me.LabelAnzahl.Padding = New System.Drawing.Size(8, 0)
        Me.LabelAnzahl.Size = New System.Drawing.Size(147, 34)
        Me.LabelAnzahl.TabIndex = 2
        Me.LabelAnzahl.Text = "Anzahl"
        Me.LabelAnzahl.UseAppStyling = False
        Me.LabelAnzahl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(180, 154)
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(180, 154)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(180, 154)
        '
        'frmStatistik_Fill_Panel
        '
        Me.frmStatistik_Fill_Panel.BackColor = System.Drawing.Color.Transparent
        Me.frmStatistik_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.frmStatistik_Fill_Panel.Controls.Add(Me.UltraPanel1)
        Me.frmStatistik_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmStatistik_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmStatistik_Fill_Panel.Location = New System.Drawing.Point(248, 173)
        Me.frmStatistik_Fill_Panel.Name = "frmStatistik_Fill_Panel"
        Me.frmStatistik_Fill_Panel.Size = New System.Drawing.Size(525, 174)
        Me.frmStatistik_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Appearance38.BackColor = System.Drawing.Color.White
        Me.UltraTabControl1.Appearance = Appearance38
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 63)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(525, 111)
        Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 0
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Listen"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "Berichte"
        UltraTab5.TabPage = Me.UltraTabPageControl3
        UltraTab5.Text = "Statistik"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab5})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(525, 111)
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Panel4)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Panel3)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(525, 63)
        Me.UltraPanel1.TabIndex = 5
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.SdsDateRangeEditor1)
        Me.Panel4.Controls.Add(Me.LabelAnzahl)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 29)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(525, 34)
        Me.Panel4.TabIndex = 1
        '
        'SdsDateRangeEditor1
        '
        Me.SdsDateRangeEditor1.BackColor = System.Drawing.Color.Transparent
        Me.SdsDateRangeEditor1.CaptionFontSize = 12.0!
        Me.SdsDateRangeEditor1.CMDButtonNavImage = 0
        Me.SdsDateRangeEditor1.CMDButtonPadding = New System.Drawing.Size(1, 1)
        Me.SdsDateRangeEditor1.CMDButtonWidth = 35
        Me.SdsDateRangeEditor1.CMDWheelEnablead = True
        Me.SdsDateRangeEditor1.DateRangeType = ElroVio.sdsDateRangeEditor.TypeDateRange.Jahr
        Me.SdsDateRangeEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SdsDateRangeEditor1.Location = New System.Drawing.Point(0, 0)
        Me.SdsDateRangeEditor1.Name = "SdsDateRangeEditor1"
        Me.SdsDateRangeEditor1.Padding = New System.Windows.Forms.Padding(10, 1, 0, 5)
        Me.SdsDateRangeEditor1.Size = New System.Drawing.Size(378, 34)
        Me.SdsDateRangeEditor1.SupportFreeRange = False
        Me.SdsDateRangeEditor1.SupportMonth = True
        Me.SdsDateRangeEditor1.SupportQuarter = False
        Me.SdsDateRangeEditor1.SupportYear = False
        Me.SdsDateRangeEditor1.TabIndex = 3
        Me.SdsDateRangeEditor1.ToolBarUseDropDown = False
        Me.SdsDateRangeEditor1.UseStatisticSequence = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.SdsHelpButton1)
        Me.Panel3.Controls.Add(Me.LabelHead)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(525, 29)
        Me.Panel3.TabIndex = 0
        '
        'SdsHelpButton1
        '
        Me.SdsHelpButton1.BackColor = System.Drawing.Color.Transparent
        Me.SdsHelpButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.SdsHelpButton1.ExtendedHelpCaption = "InfoText"
        Me.SdsHelpButton1.ExtendedHelpCaptionImage = -1
        Me.SdsHelpButton1.HelpButtonCaption = "?"
        Me.SdsHelpButton1.HelpImage = 0
        Me.SdsHelpButton1.HelpInfo = ""
        Me.SdsHelpButton1.HelpText = "Keine Auswahl."
        Me.SdsHelpButton1.HelpUseButton = False
        Me.SdsHelpButton1.HelpUseHotTracking = True
        Me.SdsHelpButton1.HelpUseSimple = True
        Me.SdsHelpButton1.Location = New System.Drawing.Point(498, 0)
        Me.SdsHelpButton1.Name = "SdsHelpButton1"
        Me.SdsHelpButton1.Padding = New System.Windows.Forms.Padding(1)
        Me.SdsHelpButton1.Size = New System.Drawing.Size(27, 29)
        Me.SdsHelpButton1.TabIndex = 4
        Me.SdsHelpButton1.useHelpClickAction = False
        '
        'LabelHead
        '
        Appearance39.FontData.SizeInPoints = 12.0!
        Appearance39.ForeColor = System.Drawing.Color.RoyalBlue
        Appearance39.TextHAlignAsString = "Center"
        Appearance39.TextVAlignAsString = "Bottom"
        Me.LabelHead.Appearance = Appearance39
        Me.LabelHead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelHead.Location = New System.Drawing.Point(0, 0)
        Me.LabelHead.Name = "LabelHead"
        Me.LabelHead.Padding = New System.Drawing.Size(8, 2)
        Me.LabelHead.Size = New System.Drawing.Size(525, 29)
        Me.LabelHead.TabIndex = 3
        Me.LabelHead.Text = "Keine Auswahl"
        Me.LabelHead.UseAppStyling = False
        Me.LabelHead.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_frmStatistik_Toolbars_Dock_Area_Right
        '
        Me._frmStatistik_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmStatistik_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmStatistik_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmStatistik_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmStatistik_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmStatistik_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(773, 173)
        Me._frmStatistik_Toolbars_Dock_Area_Right.Name = "_frmStatistik_Toolbars_Dock_Area_Right"
        Me._frmStatistik_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 533)
        Me._frmStatistik_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraToolbarsManager1.ImageSizeLarge = New System.Drawing.Size(24, 24)
        OptionSet1.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, ButtonTool2, ButtonTool3, PopupMenuTool2, ButtonTool4})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        UltraToolbar1.Text = "Statistik"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        PopupMenuTool5.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, ButtonTool5, ButtonTool6, ButtonTool7, PopupMenuTool4, ButtonTool8, ButtonTool9, PopupMenuTool5, ButtonTool10})
        UltraToolbar2.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar2.Text = "Listen"
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 2
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool6, ButtonTool11, ButtonTool12, PopupMenuTool7, ButtonTool13})
        UltraToolbar3.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar3.Text = "Berichte"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.CaptionPlacement = CType(2, Infragistics.Win.TextPlacement)
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingBottom = 3
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Me.UltraToolbarsManager1.ToolbarSettings.ToolSpacing = 2
        PopupControlContainerTool1.DropDownArrowStyle = CType(1, Infragistics.Win.UltraWinToolbars.DropDownArrowStyle)
        PopupControlContainerTool1.SharedPropsInternal.Caption = "Aktuelle Statistik"
        PopupMenuTool8.DropDownArrowStyle = CType(1, Infragistics.Win.UltraWinToolbars.DropDownArrowStyle)
        Appearance61.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        PopupMenuTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance61
        PopupMenuTool8.SharedPropsInternal.Caption = "Zeitintervall"
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14, ButtonTool15, ButtonTool16})
        PopupMenuTool9.DropDownArrowStyle = CType(1, Infragistics.Win.UltraWinToolbars.DropDownArrowStyle)
        Appearance64.Image = CType(resources.GetObject("Appearance64.Image"), Object)
        PopupMenuTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance64
        PopupMenuTool9.SharedPropsInternal.Caption = "Hilfe und Informationen"
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17, ButtonTool18})
        ButtonTool19.SharedPropsInternal.Caption = "Diagramme anzeigen und konfigurieren."
        ButtonTool20.SharedPropsInternal.Caption = "Statistik: Definitionen."
        PopupMenuTool10.DropDownArrowStyle = CType(1, Infragistics.Win.UltraWinToolbars.DropDownArrowStyle)
        Appearance62.Image = CType(resources.GetObject("Appearance62.Image"), Object)
        PopupMenuTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance62
        PopupMenuTool10.SharedPropsInternal.Caption = "Zeitintervall"
        PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24})
        PopupMenuTool11.DropDownArrowStyle = CType(1, Infragistics.Win.UltraWinToolbars.DropDownArrowStyle)
        Appearance63.Image = CType(resources.GetObject("Appearance63.Image"), Object)
        PopupMenuTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance63
        PopupMenuTool11.SharedPropsInternal.Caption = "Zeitintervall"
        PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool25, ButtonTool26, ButtonTool27})
        ButtonTool28.SharedPropsInternal.Caption = "5 Jahre"
        ButtonTool28.SharedPropsInternal.Category = "intervallS"
        ButtonTool28.SharedPropsInternal.Tag = "Y"
        ButtonTool28.Tag = "Y"
        ButtonTool29.SharedPropsInternal.Caption = "Quartale"
        ButtonTool29.SharedPropsInternal.Category = "intervallS"
        ButtonTool29.SharedPropsInternal.Tag = "Q"
        ButtonTool29.Tag = "Q"
        ButtonTool30.SharedPropsInternal.Caption = "Monate"
        ButtonTool30.SharedPropsInternal.Category = "intervallS"
        ButtonTool30.SharedPropsInternal.Tag = "M"
        ButtonTool30.Tag = "M"
        ButtonTool31.SharedPropsInternal.Caption = "Jahr"
        ButtonTool31.SharedPropsInternal.Category = "intervallL"
        ButtonTool31.SharedPropsInternal.Tag = "Y"
        ButtonTool31.Tag = "Y"
        ButtonTool32.SharedPropsInternal.Caption = "Quartal"
        ButtonTool32.SharedPropsInternal.Category = "intervallL"
        ButtonTool32.SharedPropsInternal.Tag = "Q"
        ButtonTool32.Tag = "Q"
        ButtonTool33.SharedPropsInternal.Caption = "Monat"
        ButtonTool33.SharedPropsInternal.Category = "intervallL"
        ButtonTool33.SharedPropsInternal.Tag = "M"
        ButtonTool33.Tag = "M"
        ButtonTool34.SharedPropsInternal.Caption = "Von... bis..."
        ButtonTool34.SharedPropsInternal.Category = "intervallL"
        ButtonTool34.SharedPropsInternal.Tag = "R"
        ButtonTool34.Tag = "R"
        ButtonTool35.SharedPropsInternal.Caption = "Jahr"
        ButtonTool35.SharedPropsInternal.Category = "intervallR"
        ButtonTool35.SharedPropsInternal.Tag = "Y"
        ButtonTool35.Tag = "Y"
        ButtonTool36.SharedPropsInternal.Caption = "Quartal"
        ButtonTool36.SharedPropsInternal.Category = "intervallR"
        ButtonTool36.SharedPropsInternal.Tag = "Q"
        ButtonTool36.Tag = "Q"
        ButtonTool37.SharedPropsInternal.Caption = "Monat"
        ButtonTool37.SharedPropsInternal.Category = "intervallR"
        ButtonTool37.SharedPropsInternal.Tag = "M"
        ButtonTool37.Tag = "M"
        Appearance42.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        ButtonTool38.SharedPropsInternal.AppearancesSmall.Appearance = Appearance42
        ButtonTool38.SharedPropsInternal.Caption = "MS Excel Export"
        ButtonTool38.SharedPropsInternal.ToolTipText = "Tabelle als MS Excel-Datei speichern."
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        ButtonTool39.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        ButtonTool39.SharedPropsInternal.Caption = "Drucken"
        Appearance40.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        ButtonTool40.SharedPropsInternal.AppearancesSmall.Appearance = Appearance40
        ButtonTool40.SharedPropsInternal.Caption = "Textverarbeitung"
        ButtonTool40.SharedPropsInternal.ToolTipText = "Mit der Textverarbeitung weiterbearbeiten."
        Appearance44.Image = My.Resources.Resources.Arrow_Left_Prof_Green_24
        ButtonTool41.SharedPropsInternal.AppearancesSmall.Appearance = Appearance44
        ButtonTool41.SharedPropsInternal.Caption = "Beenden"
        Appearance43.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        ButtonTool42.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
        ButtonTool42.SharedPropsInternal.Caption = "Textverarbeitung"
        ButtonTool42.SharedPropsInternal.ToolTipText = "In die Textverarbeitung exportieren."
        Appearance60.Image = CType(resources.GetObject("Appearance60.Image"), Object)
        ButtonTool43.SharedPropsInternal.AppearancesSmall.Appearance = Appearance60
        ButtonTool43.SharedPropsInternal.Caption = "Portfolio"
        ButtonTool43.SharedPropsInternal.ToolTipText = "Benutzerdefinierte Statistiken erstellen und verwalten."
        Appearance67.Image = CType(resources.GetObject("Appearance67.Image"), Object)
        ButtonTool44.SharedPropsInternal.AppearancesSmall.Appearance = Appearance67
        ButtonTool44.SharedPropsInternal.Caption = "Erste Zeile"
        ButtonTool44.SharedPropsInternal.Category = "moveGrid"
        ButtonTool44.SharedPropsInternal.ToolTipText = "Erste Zeile aktivieren."
        Appearance66.Image = CType(resources.GetObject("Appearance66.Image"), Object)
        ButtonTool45.SharedPropsInternal.AppearancesSmall.Appearance = Appearance66
        ButtonTool45.SharedPropsInternal.Caption = "Letzte Zeile"
        ButtonTool45.SharedPropsInternal.Category = "moveGrid"
        ButtonTool45.SharedPropsInternal.ToolTipText = "Letzte Zeile aktivieren."
        Appearance45.Image = My.Resources.Resources.OP10_Gears_24
        PopupMenuTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance45
        PopupMenuTool12.SharedPropsInternal.Caption = "Ansicht"
        ButtonTool52.InstanceProps.IsFirstInGroup = True
        PopupMenuTool12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool1, ButtonTool46, ButtonTool47, ButtonTool48, ButtonTool49, ButtonTool50, ButtonTool51, ButtonTool52, ButtonTool53})
        ButtonTool54.SharedPropsInternal.Caption = "KNR"
        ButtonTool54.SharedPropsInternal.Category = "colhide"
        ButtonTool55.SharedPropsInternal.Caption = "Debitor"
        ButtonTool55.SharedPropsInternal.Category = "colhide"
        ButtonTool56.SharedPropsInternal.Caption = "Anschrift"
        ButtonTool56.SharedPropsInternal.Category = "colhide"
        ButtonTool57.SharedPropsInternal.Caption = "Fällig"
        ButtonTool57.SharedPropsInternal.Category = "colhide"
        ButtonTool58.SharedPropsInternal.Caption = "Art"
        ButtonTool58.SharedPropsInternal.Category = "colhide"
        ButtonTool59.SharedPropsInternal.Caption = "Layout speichern"
        LabelTool2.SharedPropsInternal.Caption = "Optionale Spalten:"
        ButtonTool60.SharedPropsInternal.Caption = "Standardlayout"
        ButtonTool61.SharedPropsInternal.Caption = "Netto"
        ButtonTool61.SharedPropsInternal.Category = "colhide"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupControlContainerTool1, PopupMenuTool8, PopupMenuTool9, ButtonTool19, ButtonTool20, PopupMenuTool10, PopupMenuTool11, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool36, ButtonTool37, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41, ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45, PopupMenuTool12, ButtonTool54, ButtonTool55, ButtonTool56, ButtonTool57, ButtonTool58, ButtonTool59, LabelTool2, ButtonTool60, ButtonTool61})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_frmStatistik_Toolbars_Dock_Area_Left
        '
        Me._frmStatistik_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmStatistik_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmStatistik_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmStatistik_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmStatistik_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmStatistik_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 173)
        Me._frmStatistik_Toolbars_Dock_Area_Left.Name = "_frmStatistik_Toolbars_Dock_Area_Left"
        Me._frmStatistik_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 533)
        Me._frmStatistik_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmStatistik_Toolbars_Dock_Area_Bottom
        '
        Me._frmStatistik_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmStatistik_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmStatistik_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmStatistik_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmStatistik_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frmStatistik_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 706)
        Me._frmStatistik_Toolbars_Dock_Area_Bottom.Name = "_frmStatistik_Toolbars_Dock_Area_Bottom"
        Me._frmStatistik_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(781, 8)
        Me._frmStatistik_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmStatistik_Toolbars_Dock_Area_Top
        '
        Me._frmStatistik_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmStatistik_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmStatistik_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmStatistik_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmStatistik_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmStatistik_Toolbars_Dock_Area_Top.Name = "_frmStatistik_Toolbars_Dock_Area_Top"
        Me._frmStatistik_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(781, 173)
        Me._frmStatistik_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraDockManager1
        '
        DockAreaPane1.DockedBefore = New System.Guid("02f85421-5b94-4a81-af98-5fadfbee9ea5")
        DockableControlPane1.Control = Me.UltraTabNavigator
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(27, 250, 244, 220)
        DockableControlPane1.Settings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Settings.AllowDragging = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Auswählen"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(235, 533)
        DockableControlPane2.Control = Me.TemplateUltraChart1
        DockableControlPane2.FlyoutSize = New System.Drawing.Size(-1, 354)
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(42, 278, 413, 316)
        DockableControlPane2.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane2.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "Diagramm"
        DockAreaPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane2})
        DockAreaPane2.Size = New System.Drawing.Size(525, 354)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2})
        Me.UltraDockManager1.DragIndicatorStyle = CType(3, Infragistics.Win.UltraWinDock.DragIndicatorStyle)
        Me.UltraDockManager1.DragWindowStyle = CType(3, Infragistics.Win.UltraWinDock.DragWindowStyle)
        Me.UltraDockManager1.HostControl = Me
        '
        '_frmStatistikUnpinnedTabAreaLeft
        '
        Me._frmStatistikUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmStatistikUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmStatistikUnpinnedTabAreaLeft.Location = New System.Drawing.Point(8, 173)
        Me._frmStatistikUnpinnedTabAreaLeft.Name = "_frmStatistikUnpinnedTabAreaLeft"
        Me._frmStatistikUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._frmStatistikUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 533)
        Me._frmStatistikUnpinnedTabAreaLeft.TabIndex = 30
        '
        '_frmStatistikUnpinnedTabAreaRight
        '
        Me._frmStatistikUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmStatistikUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmStatistikUnpinnedTabAreaRight.Location = New System.Drawing.Point(773, 173)
        Me._frmStatistikUnpinnedTabAreaRight.Name = "_frmStatistikUnpinnedTabAreaRight"
        Me._frmStatistikUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._frmStatistikUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 533)
        Me._frmStatistikUnpinnedTabAreaRight.TabIndex = 31
        '
        '_frmStatistikUnpinnedTabAreaTop
        '
        Me._frmStatistikUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmStatistikUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmStatistikUnpinnedTabAreaTop.Location = New System.Drawing.Point(8, 173)
        Me._frmStatistikUnpinnedTabAreaTop.Name = "_frmStatistikUnpinnedTabAreaTop"
        Me._frmStatistikUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._frmStatistikUnpinnedTabAreaTop.Size = New System.Drawing.Size(765, 0)
        Me._frmStatistikUnpinnedTabAreaTop.TabIndex = 32
        '
        '_frmStatistikUnpinnedTabAreaBottom
        '
        Me._frmStatistikUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmStatistikUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmStatistikUnpinnedTabAreaBottom.Location = New System.Drawing.Point(8, 706)
        Me._frmStatistikUnpinnedTabAreaBottom.Name = "_frmStatistikUnpinnedTabAreaBottom"
        Me._frmStatistikUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._frmStatistikUnpinnedTabAreaBottom.Size = New System.Drawing.Size(765, 0)
        Me._frmStatistikUnpinnedTabAreaBottom.TabIndex = 33
        '
        '_frmStatistikAutoHideControl
        '
        Me._frmStatistikAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmStatistikAutoHideControl.Location = New System.Drawing.Point(8, 326)
        Me._frmStatistikAutoHideControl.Name = "_frmStatistikAutoHideControl"
        Me._frmStatistikAutoHideControl.Owner = Me.UltraDockManager1
        Me._frmStatistikAutoHideControl.Size = New System.Drawing.Size(765, 359)
        Me._frmStatistikAutoHideControl.TabIndex = 34
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(8, 173)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(240, 533)
        Me.WindowDockingArea1.TabIndex = 35
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.UltraTabNavigator)
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.UltraDockManager1
        Me.DockableWindow2.Size = New System.Drawing.Size(235, 533)
        Me.DockableWindow2.TabIndex = 41
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.TemplateUltraChart1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 5)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(525, 354)
        Me.DockableWindow1.TabIndex = 42
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(248, 347)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.UltraDockManager1
        Me.WindowDockingArea2.Size = New System.Drawing.Size(525, 359)
        Me.WindowDockingArea2.TabIndex = 36
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = CType(3, Infragistics.Win.ToolTipDisplayStyle)
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'frmStatistik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(781, 714)
        Me.Controls.Add(Me._frmStatistikAutoHideControl)
        Me.Controls.Add(Me.frmStatistik_Fill_Panel)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._frmStatistikUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmStatistikUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmStatistikUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._frmStatistikUnpinnedTabAreaRight)
        Me.Controls.Add(Me._frmStatistik_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmStatistik_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmStatistik_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmStatistik_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmStatistik"
        Me.Text = "Listen - Berichte - Statistik"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        CType(Me.checkStatistikTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionStatistikNetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupCustomerTOP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupCustomerTOP.ResumeLayout(False)
        Me.UltraGroupCustomerTOP.PerformLayout()
        CType(Me.statistikTOP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.UltraExplorerStatistik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerStatistik.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.UltraExplorerListen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.ZoomBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.UltraComboStatistik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabNavigator.ResumeLayout(False)
        Me.frmStatistik_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
