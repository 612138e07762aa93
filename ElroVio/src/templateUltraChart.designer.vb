Partial Class templateUltraChart
    Inherits System.Windows.Forms.UserControl

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(templateUltraChart))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDiagramm")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("swapax")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("menEinstellungen")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menLegende")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printM")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("menEinstellungen")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("swapax")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("zoombar", "")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menLegende")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LegNo")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LegL")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LegR")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LegT")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LegB")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LegNo")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LegL")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LegR")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LegT")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LegB")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("office2007", "")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDiagramm")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("swapax")
        Dim PopupControlContainerTool3 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("menEinstellungen")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printM")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menLegende")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("zoombar", "")
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("office2007", "")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("9653ed86-5a5f-424d-8422-ba2ef5790128"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("1bac67c8-b76c-43a7-b2ae-632f1c94e287"), New System.Guid("8c68d85e-3e26-47a1-a333-8dc380429bdc"), 0, New System.Guid("9653ed86-5a5f-424d-8422-ba2ef5790128"), 0)
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("8c68d85e-3e26-47a1-a333-8dc380429bdc"))
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraButton14 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton15 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton16 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton17 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton19 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton9 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton10 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton11 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton12 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton13 = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraButton7 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton8 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton4 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton5 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton6 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton3 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraButton18 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton20 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton21 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton22 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton23 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton24 = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraButton25 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton26 = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraButton27 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton28 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton29 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton30 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton31 = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraButton43 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton44 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton45 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton46 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton47 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton48 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton49 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton50 = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraButton38 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton39 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton32 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton33 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton34 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton35 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton36 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton37 = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraButton40 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton41 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton42 = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.templateUltraChart_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraChart1 = New Infragistics.Win.UltraWinChart.UltraChart
        Me._templateUltraChart_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._templateUltraChart_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._templateUltraChart_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.F1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._templateUltraChartUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._templateUltraChartUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._templateUltraChartUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._templateUltraChartUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._templateUltraChartAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.F2 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.F3 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.F4 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.F5 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.F6 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.F7 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.F8 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea3 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.templateUltraChart_Fill_Panel.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._templateUltraChartAutoHideControl.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        CType(Me.F2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.AutoScroll = True
        Me.UltraTabPageControl5.Controls.Add(Me.UltraButton14)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraButton15)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraButton16)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraButton17)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraButton19)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraButton1)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraButton9)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraButton10)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraButton11)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraButton12)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraButton13)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(1, 43)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(574, 92)
        '
        'UltraButton14
        '
        Me.UltraButton14.AcceptsFocus = False
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.UltraButton14.Appearance = Appearance1
        Me.UltraButton14.AutoSize = True
        Me.UltraButton14.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton14.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton14.Location = New System.Drawing.Point(5, 5)
        Me.UltraButton14.Name = "UltraButton14"
        Me.UltraButton14.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton14.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton14.TabIndex = 19
        Me.UltraButton14.TabStop = False
        Me.UltraButton14.Tag = "2"
        Me.UltraButton14.UseAppStyling = False
        Me.UltraButton14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton15
        '
        Me.UltraButton15.AcceptsFocus = False
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.UltraButton15.Appearance = Appearance2
        Me.UltraButton15.AutoSize = True
        Me.UltraButton15.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton15.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton15.Location = New System.Drawing.Point(104, 5)
        Me.UltraButton15.Name = "UltraButton15"
        Me.UltraButton15.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton15.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton15.TabIndex = 18
        Me.UltraButton15.TabStop = False
        Me.UltraButton15.Tag = "22"
        Me.UltraButton15.UseAppStyling = False
        Me.UltraButton15.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton16
        '
        Me.UltraButton16.AcceptsFocus = False
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.UltraButton16.Appearance = Appearance3
        Me.UltraButton16.AutoSize = True
        Me.UltraButton16.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton16.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton16.Location = New System.Drawing.Point(203, 5)
        Me.UltraButton16.Name = "UltraButton16"
        Me.UltraButton16.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton16.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton16.TabIndex = 17
        Me.UltraButton16.TabStop = False
        Me.UltraButton16.Tag = "20"
        Me.UltraButton16.UseAppStyling = False
        Me.UltraButton16.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton17
        '
        Me.UltraButton17.AcceptsFocus = False
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.UltraButton17.Appearance = Appearance4
        Me.UltraButton17.AutoSize = True
        Me.UltraButton17.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton17.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton17.Location = New System.Drawing.Point(302, 5)
        Me.UltraButton17.Name = "UltraButton17"
        Me.UltraButton17.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton17.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton17.TabIndex = 16
        Me.UltraButton17.TabStop = False
        Me.UltraButton17.Tag = "4"
        Me.UltraButton17.UseAppStyling = False
        Me.UltraButton17.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton19
        '
        Me.UltraButton19.AcceptsFocus = False
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.UltraButton19.Appearance = Appearance5
        Me.UltraButton19.AutoSize = True
        Me.UltraButton19.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton19.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton19.Location = New System.Drawing.Point(401, 5)
        Me.UltraButton19.Name = "UltraButton19"
        Me.UltraButton19.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton19.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton19.TabIndex = 14
        Me.UltraButton19.TabStop = False
        Me.UltraButton19.Tag = "44"
        Me.UltraButton19.UseAppStyling = False
        Me.UltraButton19.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton1
        '
        Me.UltraButton1.AcceptsFocus = False
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.UltraButton1.Appearance = Appearance6
        Me.UltraButton1.AutoSize = True
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton1.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton1.Location = New System.Drawing.Point(5, 98)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton1.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton1.TabIndex = 13
        Me.UltraButton1.TabStop = False
        Me.UltraButton1.Tag = "46"
        Me.UltraButton1.UseAppStyling = False
        Me.UltraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton9
        '
        Me.UltraButton9.AcceptsFocus = False
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Me.UltraButton9.Appearance = Appearance23
        Me.UltraButton9.AutoSize = True
        Me.UltraButton9.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton9.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton9.Location = New System.Drawing.Point(104, 98)
        Me.UltraButton9.Name = "UltraButton9"
        Me.UltraButton9.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton9.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton9.TabIndex = 12
        Me.UltraButton9.TabStop = False
        Me.UltraButton9.Tag = "30"
        Me.UltraButton9.UseAppStyling = False
        Me.UltraButton9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton10
        '
        Me.UltraButton10.AcceptsFocus = False
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Me.UltraButton10.Appearance = Appearance24
        Me.UltraButton10.AutoSize = True
        Me.UltraButton10.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton10.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton10.Location = New System.Drawing.Point(203, 98)
        Me.UltraButton10.Name = "UltraButton10"
        Me.UltraButton10.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton10.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton10.TabIndex = 11
        Me.UltraButton10.TabStop = False
        Me.UltraButton10.Tag = "33"
        Me.UltraButton10.UseAppStyling = False
        Me.UltraButton10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton11
        '
        Me.UltraButton11.AcceptsFocus = False
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Me.UltraButton11.Appearance = Appearance25
        Me.UltraButton11.AutoSize = True
        Me.UltraButton11.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton11.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton11.Location = New System.Drawing.Point(302, 98)
        Me.UltraButton11.Name = "UltraButton11"
        Me.UltraButton11.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton11.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton11.TabIndex = 10
        Me.UltraButton11.TabStop = False
        Me.UltraButton11.Tag = "7"
        Me.UltraButton11.UseAppStyling = False
        Me.UltraButton11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton12
        '
        Me.UltraButton12.AcceptsFocus = False
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Me.UltraButton12.Appearance = Appearance26
        Me.UltraButton12.AutoSize = True
        Me.UltraButton12.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton12.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton12.Location = New System.Drawing.Point(401, 98)
        Me.UltraButton12.Name = "UltraButton12"
        Me.UltraButton12.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton12.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton12.TabIndex = 9
        Me.UltraButton12.TabStop = False
        Me.UltraButton12.Tag = "15"
        Me.UltraButton12.UseAppStyling = False
        Me.UltraButton12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton13
        '
        Me.UltraButton13.AcceptsFocus = False
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Me.UltraButton13.Appearance = Appearance27
        Me.UltraButton13.AutoSize = True
        Me.UltraButton13.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton13.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton13.Location = New System.Drawing.Point(5, 191)
        Me.UltraButton13.Name = "UltraButton13"
        Me.UltraButton13.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton13.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton13.TabIndex = 8
        Me.UltraButton13.TabStop = False
        Me.UltraButton13.Tag = "26"
        Me.UltraButton13.UseAppStyling = False
        Me.UltraButton13.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.AutoScroll = True
        Me.UltraTabPageControl1.Controls.Add(Me.UltraButton7)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraButton8)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraButton4)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraButton5)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraButton6)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraButton3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraButton2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(574, 92)
        '
        'UltraButton7
        '
        Me.UltraButton7.AcceptsFocus = False
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        Me.UltraButton7.Appearance = Appearance28
        Me.UltraButton7.AutoSize = True
        Me.UltraButton7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton7.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton7.Location = New System.Drawing.Point(5, 5)
        Me.UltraButton7.Name = "UltraButton7"
        Me.UltraButton7.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton7.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton7.TabIndex = 7
        Me.UltraButton7.TabStop = False
        Me.UltraButton7.Tag = "50"
        Me.UltraButton7.UseAppStyling = False
        Me.UltraButton7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton8
        '
        Me.UltraButton8.AcceptsFocus = False
        Appearance29.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Me.UltraButton8.Appearance = Appearance29
        Me.UltraButton8.AutoSize = True
        Me.UltraButton8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton8.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton8.Location = New System.Drawing.Point(104, 5)
        Me.UltraButton8.Name = "UltraButton8"
        Me.UltraButton8.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton8.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton8.TabIndex = 6
        Me.UltraButton8.TabStop = False
        Me.UltraButton8.Tag = "35"
        Me.UltraButton8.UseAppStyling = False
        Me.UltraButton8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton4
        '
        Me.UltraButton4.AcceptsFocus = False
        Appearance30.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        Me.UltraButton4.Appearance = Appearance30
        Me.UltraButton4.AutoSize = True
        Me.UltraButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton4.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton4.Location = New System.Drawing.Point(203, 5)
        Me.UltraButton4.Name = "UltraButton4"
        Me.UltraButton4.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton4.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton4.TabIndex = 5
        Me.UltraButton4.TabStop = False
        Me.UltraButton4.Tag = "10"
        Me.UltraButton4.UseAppStyling = False
        Me.UltraButton4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton5
        '
        Me.UltraButton5.AcceptsFocus = False
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Me.UltraButton5.Appearance = Appearance31
        Me.UltraButton5.AutoSize = True
        Me.UltraButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton5.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton5.Location = New System.Drawing.Point(302, 5)
        Me.UltraButton5.Name = "UltraButton5"
        Me.UltraButton5.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton5.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton5.TabIndex = 4
        Me.UltraButton5.TabStop = False
        Me.UltraButton5.Tag = "13"
        Me.UltraButton5.UseAppStyling = False
        Me.UltraButton5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton6
        '
        Me.UltraButton6.AcceptsFocus = False
        Appearance32.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        Me.UltraButton6.Appearance = Appearance32
        Me.UltraButton6.AutoSize = True
        Me.UltraButton6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton6.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton6.Location = New System.Drawing.Point(401, 5)
        Me.UltraButton6.Name = "UltraButton6"
        Me.UltraButton6.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton6.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton6.TabIndex = 3
        Me.UltraButton6.TabStop = False
        Me.UltraButton6.Tag = "48"
        Me.UltraButton6.UseAppStyling = False
        Me.UltraButton6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton3
        '
        Me.UltraButton3.AcceptsFocus = False
        Appearance33.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Me.UltraButton3.Appearance = Appearance33
        Me.UltraButton3.AutoSize = True
        Me.UltraButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton3.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton3.Location = New System.Drawing.Point(5, 98)
        Me.UltraButton3.Name = "UltraButton3"
        Me.UltraButton3.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton3.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton3.TabIndex = 2
        Me.UltraButton3.TabStop = False
        Me.UltraButton3.Tag = "45"
        Me.UltraButton3.UseAppStyling = False
        Me.UltraButton3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton2
        '
        Me.UltraButton2.AcceptsFocus = False
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Me.UltraButton2.Appearance = Appearance22
        Me.UltraButton2.AutoSize = True
        Me.UltraButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton2.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton2.Location = New System.Drawing.Point(104, 98)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton2.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton2.TabIndex = 1
        Me.UltraButton2.TabStop = False
        Me.UltraButton2.Tag = "47"
        Me.UltraButton2.UseAppStyling = False
        Me.UltraButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.AutoScroll = True
        Me.UltraTabPageControl2.Controls.Add(Me.UltraButton18)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraButton20)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraButton21)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraButton22)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraButton23)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraButton24)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(574, 92)
        '
        'UltraButton18
        '
        Me.UltraButton18.AcceptsFocus = False
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Me.UltraButton18.Appearance = Appearance9
        Me.UltraButton18.AutoSize = True
        Me.UltraButton18.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton18.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton18.Location = New System.Drawing.Point(5, 5)
        Me.UltraButton18.Name = "UltraButton18"
        Me.UltraButton18.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton18.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton18.TabIndex = 25
        Me.UltraButton18.TabStop = False
        Me.UltraButton18.Tag = "3"
        Me.UltraButton18.UseAppStyling = False
        Me.UltraButton18.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton20
        '
        Me.UltraButton20.AcceptsFocus = False
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Me.UltraButton20.Appearance = Appearance10
        Me.UltraButton20.AutoSize = True
        Me.UltraButton20.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton20.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton20.Location = New System.Drawing.Point(104, 5)
        Me.UltraButton20.Name = "UltraButton20"
        Me.UltraButton20.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton20.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton20.TabIndex = 24
        Me.UltraButton20.TabStop = False
        Me.UltraButton20.Tag = "24"
        Me.UltraButton20.UseAppStyling = False
        Me.UltraButton20.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton21
        '
        Me.UltraButton21.AcceptsFocus = False
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Me.UltraButton21.Appearance = Appearance18
        Me.UltraButton21.AutoSize = True
        Me.UltraButton21.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton21.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton21.Location = New System.Drawing.Point(203, 5)
        Me.UltraButton21.Name = "UltraButton21"
        Me.UltraButton21.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton21.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton21.TabIndex = 23
        Me.UltraButton21.TabStop = False
        Me.UltraButton21.Tag = "21"
        Me.UltraButton21.UseAppStyling = False
        Me.UltraButton21.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton22
        '
        Me.UltraButton22.AcceptsFocus = False
        Appearance34.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        Me.UltraButton22.Appearance = Appearance34
        Me.UltraButton22.AutoSize = True
        Me.UltraButton22.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton22.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton22.Location = New System.Drawing.Point(302, 5)
        Me.UltraButton22.Name = "UltraButton22"
        Me.UltraButton22.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton22.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton22.TabIndex = 22
        Me.UltraButton22.TabStop = False
        Me.UltraButton22.Tag = "31"
        Me.UltraButton22.UseAppStyling = False
        Me.UltraButton22.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton23
        '
        Me.UltraButton23.AcceptsFocus = False
        Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Me.UltraButton23.Appearance = Appearance35
        Me.UltraButton23.AutoSize = True
        Me.UltraButton23.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton23.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton23.Location = New System.Drawing.Point(401, 5)
        Me.UltraButton23.Name = "UltraButton23"
        Me.UltraButton23.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton23.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton23.TabIndex = 21
        Me.UltraButton23.TabStop = False
        Me.UltraButton23.Tag = "32"
        Me.UltraButton23.UseAppStyling = False
        Me.UltraButton23.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton24
        '
        Me.UltraButton24.AcceptsFocus = False
        Appearance36.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        Me.UltraButton24.Appearance = Appearance36
        Me.UltraButton24.AutoSize = True
        Me.UltraButton24.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton24.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton24.Location = New System.Drawing.Point(5, 98)
        Me.UltraButton24.Name = "UltraButton24"
        Me.UltraButton24.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton24.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton24.TabIndex = 20
        Me.UltraButton24.TabStop = False
        Me.UltraButton24.Tag = "25"
        Me.UltraButton24.UseAppStyling = False
        Me.UltraButton24.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.AutoScroll = True
        Me.UltraTabPageControl6.Controls.Add(Me.UltraButton25)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraButton26)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(574, 92)
        '
        'UltraButton25
        '
        Me.UltraButton25.AcceptsFocus = False
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Me.UltraButton25.Appearance = Appearance19
        Me.UltraButton25.AutoSize = True
        Me.UltraButton25.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton25.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton25.Location = New System.Drawing.Point(5, 5)
        Me.UltraButton25.Name = "UltraButton25"
        Me.UltraButton25.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton25.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton25.TabIndex = 27
        Me.UltraButton25.TabStop = False
        Me.UltraButton25.Tag = "49"
        Me.UltraButton25.UseAppStyling = False
        Me.UltraButton25.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton26
        '
        Me.UltraButton26.AcceptsFocus = False
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Me.UltraButton26.Appearance = Appearance20
        Me.UltraButton26.AutoSize = True
        Me.UltraButton26.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton26.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton26.Location = New System.Drawing.Point(104, 5)
        Me.UltraButton26.Name = "UltraButton26"
        Me.UltraButton26.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton26.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton26.TabIndex = 26
        Me.UltraButton26.TabStop = False
        Me.UltraButton26.Tag = "11"
        Me.UltraButton26.UseAppStyling = False
        Me.UltraButton26.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.AutoScroll = True
        Me.UltraTabPageControl3.Controls.Add(Me.UltraButton27)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraButton28)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraButton29)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraButton30)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraButton31)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(574, 92)
        '
        'UltraButton27
        '
        Me.UltraButton27.AcceptsFocus = False
        Appearance37.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        Me.UltraButton27.Appearance = Appearance37
        Me.UltraButton27.AutoSize = True
        Me.UltraButton27.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton27.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton27.Location = New System.Drawing.Point(5, 5)
        Me.UltraButton27.Name = "UltraButton27"
        Me.UltraButton27.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton27.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton27.TabIndex = 31
        Me.UltraButton27.TabStop = False
        Me.UltraButton27.Tag = "1"
        Me.UltraButton27.UseAppStyling = False
        Me.UltraButton27.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton28
        '
        Me.UltraButton28.AcceptsFocus = False
        Appearance38.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        Me.UltraButton28.Appearance = Appearance38
        Me.UltraButton28.AutoSize = True
        Me.UltraButton28.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton28.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton28.Location = New System.Drawing.Point(104, 5)
        Me.UltraButton28.Name = "UltraButton28"
        Me.UltraButton28.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton28.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton28.TabIndex = 30
        Me.UltraButton28.TabStop = False
        Me.UltraButton28.Tag = "0"
        Me.UltraButton28.UseAppStyling = False
        Me.UltraButton28.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton29
        '
        Me.UltraButton29.AcceptsFocus = False
        Appearance39.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        Me.UltraButton29.Appearance = Appearance39
        Me.UltraButton29.AutoSize = True
        Me.UltraButton29.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton29.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton29.Location = New System.Drawing.Point(203, 5)
        Me.UltraButton29.Name = "UltraButton29"
        Me.UltraButton29.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton29.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton29.TabIndex = 29
        Me.UltraButton29.TabStop = False
        Me.UltraButton29.Tag = "23"
        Me.UltraButton29.UseAppStyling = False
        Me.UltraButton29.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton30
        '
        Me.UltraButton30.AcceptsFocus = False
        Appearance40.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        Me.UltraButton30.Appearance = Appearance40
        Me.UltraButton30.AutoSize = True
        Me.UltraButton30.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton30.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton30.Location = New System.Drawing.Point(302, 5)
        Me.UltraButton30.Name = "UltraButton30"
        Me.UltraButton30.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton30.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton30.TabIndex = 28
        Me.UltraButton30.TabStop = False
        Me.UltraButton30.Tag = "29"
        Me.UltraButton30.UseAppStyling = False
        Me.UltraButton30.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton31
        '
        Me.UltraButton31.AcceptsFocus = False
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        Me.UltraButton31.Appearance = Appearance41
        Me.UltraButton31.AutoSize = True
        Me.UltraButton31.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton31.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton31.Location = New System.Drawing.Point(401, 5)
        Me.UltraButton31.Name = "UltraButton31"
        Me.UltraButton31.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton31.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton31.TabIndex = 27
        Me.UltraButton31.TabStop = False
        Me.UltraButton31.Tag = "16"
        Me.UltraButton31.UseAppStyling = False
        Me.UltraButton31.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.AutoScroll = True
        Me.UltraTabPageControl7.Controls.Add(Me.UltraButton43)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraButton44)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraButton45)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraButton46)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraButton47)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraButton48)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraButton49)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraButton50)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(574, 92)
        '
        'UltraButton43
        '
        Me.UltraButton43.AcceptsFocus = False
        Appearance45.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        Me.UltraButton43.Appearance = Appearance45
        Me.UltraButton43.AutoSize = True
        Me.UltraButton43.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton43.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton43.Location = New System.Drawing.Point(5, 5)
        Me.UltraButton43.Name = "UltraButton43"
        Me.UltraButton43.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton43.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton43.TabIndex = 49
        Me.UltraButton43.TabStop = False
        Me.UltraButton43.Tag = "8"
        Me.UltraButton43.UseAppStyling = False
        Me.UltraButton43.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton44
        '
        Me.UltraButton44.AcceptsFocus = False
        Appearance44.Image = CType(resources.GetObject("Appearance44.Image"), Object)
        Me.UltraButton44.Appearance = Appearance44
        Me.UltraButton44.AutoSize = True
        Me.UltraButton44.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton44.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton44.Location = New System.Drawing.Point(104, 5)
        Me.UltraButton44.Name = "UltraButton44"
        Me.UltraButton44.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton44.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton44.TabIndex = 48
        Me.UltraButton44.TabStop = False
        Me.UltraButton44.Tag = "9"
        Me.UltraButton44.UseAppStyling = False
        Me.UltraButton44.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton45
        '
        Me.UltraButton45.AcceptsFocus = False
        Appearance46.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        Me.UltraButton45.Appearance = Appearance46
        Me.UltraButton45.AutoSize = True
        Me.UltraButton45.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton45.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton45.Location = New System.Drawing.Point(203, 5)
        Me.UltraButton45.Name = "UltraButton45"
        Me.UltraButton45.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton45.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton45.TabIndex = 47
        Me.UltraButton45.TabStop = False
        Me.UltraButton45.Tag = "39"
        Me.UltraButton45.UseAppStyling = False
        Me.UltraButton45.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton46
        '
        Me.UltraButton46.AcceptsFocus = False
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.UltraButton46.Appearance = Appearance8
        Me.UltraButton46.AutoSize = True
        Me.UltraButton46.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton46.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton46.Location = New System.Drawing.Point(302, 5)
        Me.UltraButton46.Name = "UltraButton46"
        Me.UltraButton46.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton46.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton46.TabIndex = 46
        Me.UltraButton46.TabStop = False
        Me.UltraButton46.Tag = "38"
        Me.UltraButton46.UseAppStyling = False
        Me.UltraButton46.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton47
        '
        Me.UltraButton47.AcceptsFocus = False
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Me.UltraButton47.Appearance = Appearance16
        Me.UltraButton47.AutoSize = True
        Me.UltraButton47.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton47.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton47.Location = New System.Drawing.Point(401, 5)
        Me.UltraButton47.Name = "UltraButton47"
        Me.UltraButton47.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton47.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton47.TabIndex = 45
        Me.UltraButton47.TabStop = False
        Me.UltraButton47.Tag = "18"
        Me.UltraButton47.UseAppStyling = False
        Me.UltraButton47.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton48
        '
        Me.UltraButton48.AcceptsFocus = False
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Me.UltraButton48.Appearance = Appearance17
        Me.UltraButton48.AutoSize = True
        Me.UltraButton48.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton48.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton48.Location = New System.Drawing.Point(5, 98)
        Me.UltraButton48.Name = "UltraButton48"
        Me.UltraButton48.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton48.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton48.TabIndex = 44
        Me.UltraButton48.TabStop = False
        Me.UltraButton48.Tag = "17"
        Me.UltraButton48.UseAppStyling = False
        Me.UltraButton48.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton49
        '
        Me.UltraButton49.AcceptsFocus = False
        Appearance42.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        Me.UltraButton49.Appearance = Appearance42
        Me.UltraButton49.AutoSize = True
        Me.UltraButton49.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton49.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton49.Location = New System.Drawing.Point(104, 98)
        Me.UltraButton49.Name = "UltraButton49"
        Me.UltraButton49.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton49.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton49.TabIndex = 43
        Me.UltraButton49.TabStop = False
        Me.UltraButton49.Tag = "37"
        Me.UltraButton49.UseAppStyling = False
        Me.UltraButton49.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton50
        '
        Me.UltraButton50.AcceptsFocus = False
        Appearance43.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        Me.UltraButton50.Appearance = Appearance43
        Me.UltraButton50.AutoSize = True
        Me.UltraButton50.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton50.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton50.Location = New System.Drawing.Point(203, 98)
        Me.UltraButton50.Name = "UltraButton50"
        Me.UltraButton50.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton50.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton50.TabIndex = 42
        Me.UltraButton50.TabStop = False
        Me.UltraButton50.Tag = "36"
        Me.UltraButton50.UseAppStyling = False
        Me.UltraButton50.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.AutoScroll = True
        Me.UltraTabPageControl4.Controls.Add(Me.UltraButton38)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraButton39)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraButton32)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraButton33)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraButton34)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraButton35)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraButton36)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraButton37)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(574, 92)
        '
        'UltraButton38
        '
        Me.UltraButton38.AcceptsFocus = False
        Appearance47.Image = CType(resources.GetObject("Appearance47.Image"), Object)
        Me.UltraButton38.Appearance = Appearance47
        Me.UltraButton38.AutoSize = True
        Me.UltraButton38.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton38.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton38.Location = New System.Drawing.Point(5, 5)
        Me.UltraButton38.Name = "UltraButton38"
        Me.UltraButton38.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton38.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton38.TabIndex = 41
        Me.UltraButton38.TabStop = False
        Me.UltraButton38.Tag = "40"
        Me.UltraButton38.UseAppStyling = False
        Me.UltraButton38.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton39
        '
        Me.UltraButton39.AcceptsFocus = False
        Appearance48.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        Me.UltraButton39.Appearance = Appearance48
        Me.UltraButton39.AutoSize = True
        Me.UltraButton39.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton39.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton39.Location = New System.Drawing.Point(104, 5)
        Me.UltraButton39.Name = "UltraButton39"
        Me.UltraButton39.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton39.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton39.TabIndex = 40
        Me.UltraButton39.TabStop = False
        Me.UltraButton39.Tag = "5"
        Me.UltraButton39.UseAppStyling = False
        Me.UltraButton39.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton32
        '
        Me.UltraButton32.AcceptsFocus = False
        Appearance49.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        Me.UltraButton32.Appearance = Appearance49
        Me.UltraButton32.AutoSize = True
        Me.UltraButton32.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton32.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton32.Location = New System.Drawing.Point(203, 5)
        Me.UltraButton32.Name = "UltraButton32"
        Me.UltraButton32.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton32.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton32.TabIndex = 39
        Me.UltraButton32.TabStop = False
        Me.UltraButton32.Tag = "14"
        Me.UltraButton32.UseAppStyling = False
        Me.UltraButton32.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton33
        '
        Me.UltraButton33.AcceptsFocus = False
        Appearance50.Image = CType(resources.GetObject("Appearance50.Image"), Object)
        Me.UltraButton33.Appearance = Appearance50
        Me.UltraButton33.AutoSize = True
        Me.UltraButton33.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton33.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton33.Location = New System.Drawing.Point(302, 5)
        Me.UltraButton33.Name = "UltraButton33"
        Me.UltraButton33.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton33.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton33.TabIndex = 38
        Me.UltraButton33.TabStop = False
        Me.UltraButton33.Tag = "27"
        Me.UltraButton33.UseAppStyling = False
        Me.UltraButton33.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton34
        '
        Me.UltraButton34.AcceptsFocus = False
        Appearance51.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        Me.UltraButton34.Appearance = Appearance51
        Me.UltraButton34.AutoSize = True
        Me.UltraButton34.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton34.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton34.Location = New System.Drawing.Point(401, 5)
        Me.UltraButton34.Name = "UltraButton34"
        Me.UltraButton34.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton34.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton34.TabIndex = 37
        Me.UltraButton34.TabStop = False
        Me.UltraButton34.Tag = "28"
        Me.UltraButton34.UseAppStyling = False
        Me.UltraButton34.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton35
        '
        Me.UltraButton35.AcceptsFocus = False
        Appearance52.Image = CType(resources.GetObject("Appearance52.Image"), Object)
        Me.UltraButton35.Appearance = Appearance52
        Me.UltraButton35.AutoSize = True
        Me.UltraButton35.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton35.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton35.Location = New System.Drawing.Point(5, 98)
        Me.UltraButton35.Name = "UltraButton35"
        Me.UltraButton35.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton35.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton35.TabIndex = 36
        Me.UltraButton35.TabStop = False
        Me.UltraButton35.Tag = "41"
        Me.UltraButton35.UseAppStyling = False
        Me.UltraButton35.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton36
        '
        Me.UltraButton36.AcceptsFocus = False
        Appearance53.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        Me.UltraButton36.Appearance = Appearance53
        Me.UltraButton36.AutoSize = True
        Me.UltraButton36.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton36.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton36.Location = New System.Drawing.Point(104, 98)
        Me.UltraButton36.Name = "UltraButton36"
        Me.UltraButton36.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton36.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton36.TabIndex = 35
        Me.UltraButton36.TabStop = False
        Me.UltraButton36.Tag = "19"
        Me.UltraButton36.UseAppStyling = False
        Me.UltraButton36.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton37
        '
        Me.UltraButton37.AcceptsFocus = False
        Appearance54.Image = CType(resources.GetObject("Appearance54.Image"), Object)
        Me.UltraButton37.Appearance = Appearance54
        Me.UltraButton37.AutoSize = True
        Me.UltraButton37.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton37.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton37.Location = New System.Drawing.Point(203, 98)
        Me.UltraButton37.Name = "UltraButton37"
        Me.UltraButton37.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton37.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton37.TabIndex = 34
        Me.UltraButton37.TabStop = False
        Me.UltraButton37.Tag = "6"
        Me.UltraButton37.UseAppStyling = False
        Me.UltraButton37.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.AutoScroll = True
        Me.UltraTabPageControl8.Controls.Add(Me.UltraButton40)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraButton41)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraButton42)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(574, 92)
        '
        'UltraButton40
        '
        Me.UltraButton40.AcceptsFocus = False
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Me.UltraButton40.Appearance = Appearance21
        Me.UltraButton40.AutoSize = True
        Me.UltraButton40.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton40.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton40.Location = New System.Drawing.Point(5, 5)
        Me.UltraButton40.Name = "UltraButton40"
        Me.UltraButton40.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton40.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton40.TabIndex = 36
        Me.UltraButton40.TabStop = False
        Me.UltraButton40.Tag = "43"
        Me.UltraButton40.UseAppStyling = False
        Me.UltraButton40.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton41
        '
        Me.UltraButton41.AcceptsFocus = False
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Me.UltraButton41.Appearance = Appearance12
        Me.UltraButton41.AutoSize = True
        Me.UltraButton41.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton41.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton41.Location = New System.Drawing.Point(104, 5)
        Me.UltraButton41.Name = "UltraButton41"
        Me.UltraButton41.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton41.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton41.TabIndex = 35
        Me.UltraButton41.TabStop = False
        Me.UltraButton41.Tag = "12"
        Me.UltraButton41.UseAppStyling = False
        Me.UltraButton41.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton42
        '
        Me.UltraButton42.AcceptsFocus = False
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.UltraButton42.Appearance = Appearance7
        Me.UltraButton42.AutoSize = True
        Me.UltraButton42.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.UltraButton42.ImageSize = New System.Drawing.Size(80, 80)
        Me.UltraButton42.Location = New System.Drawing.Point(203, 5)
        Me.UltraButton42.Name = "UltraButton42"
        Me.UltraButton42.Padding = New System.Drawing.Size(5, 2)
        Me.UltraButton42.Size = New System.Drawing.Size(94, 88)
        Me.UltraButton42.TabIndex = 34
        Me.UltraButton42.TabStop = False
        Me.UltraButton42.Tag = "42"
        Me.UltraButton42.UseAppStyling = False
        Me.UltraButton42.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.UltraPanel1)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(574, 92)
        '
        'UltraPanel1
        '
        Me.UltraPanel1.AutoScroll = True
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(574, 92)
        Me.UltraPanel1.TabIndex = 0
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 18)
        Me.UltraTabControl1.MaxVisibleTabRows = 5
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(576, 136)
        Me.UltraTabControl1.TabIndex = 5
        Me.UltraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiRowAutoSize
        UltraTab1.TabPage = Me.UltraTabPageControl5
        UltraTab1.Text = "Flächen 2D"
        UltraTab10.TabPage = Me.UltraTabPageControl1
        UltraTab10.Text = "Flächen 3D"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Linien 2D"
        UltraTab3.TabPage = Me.UltraTabPageControl6
        UltraTab3.Text = "Linien 3D"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Säulen 2D"
        UltraTab5.TabPage = Me.UltraTabPageControl7
        UltraTab5.Text = "Säulen 3D"
        UltraTab6.TabPage = Me.UltraTabPageControl4
        UltraTab6.Text = "Sonstige 2D"
        UltraTab7.TabPage = Me.UltraTabPageControl8
        UltraTab7.Text = "Sonstige 3D"
        UltraTab8.TabPage = Me.UltraTabPageControl9
        UltraTab8.Text = "Favortien"
        UltraTab8.Visible = False
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab10, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(574, 92)
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(21, 10)
        Me.UltraNumericEditor1.MaxValue = 40
        Me.UltraNumericEditor1.MinValue = 3
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(42, 21)
        Me.UltraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.UltraNumericEditor1.TabIndex = 11
        Me.UltraNumericEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraNumericEditor1.Value = 10
        '
        'templateUltraChart_Fill_Panel
        '
        Me.templateUltraChart_Fill_Panel.BackColor = System.Drawing.Color.Transparent
        Me.templateUltraChart_Fill_Panel.Controls.Add(Me.UltraPanel2)
        Me.templateUltraChart_Fill_Panel.Controls.Add(Me.UltraChart1)
        Me.templateUltraChart_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.templateUltraChart_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.templateUltraChart_Fill_Panel.Location = New System.Drawing.Point(0, 49)
        Me.templateUltraChart_Fill_Panel.Name = "templateUltraChart_Fill_Panel"
        Me.templateUltraChart_Fill_Panel.Size = New System.Drawing.Size(576, 405)
        Me.templateUltraChart_Fill_Panel.TabIndex = 0
        '
        'UltraPanel2
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel2.Appearance = Appearance11
        Me.UltraPanel2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraNumericEditor1)
        Me.UltraPanel2.Location = New System.Drawing.Point(24, 58)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(134, 44)
        Me.UltraPanel2.TabIndex = 5
        '
        'UltraLabel1
        '
        Appearance55.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance55
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(69, 14)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(45, 14)
        Me.UltraLabel1.TabIndex = 12
        Me.UltraLabel1.Text = "Zeichen"
        '
        'UltraChart1
        '
        Me.UltraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart1.Axis.PE = PaintElement1
        Me.UltraChart1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.Labels.Visible = False
        Me.UltraChart1.Axis.X.LineThickness = 1
        Me.UltraChart1.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.X.Visible = True
        Me.UltraChart1.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.Labels.Visible = False
        Me.UltraChart1.Axis.X2.LineThickness = 1
        Me.UltraChart1.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.X2.Visible = False
        Me.UltraChart1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.Labels.Visible = False
        Me.UltraChart1.Axis.Y.LineThickness = 1
        Me.UltraChart1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Y.TickmarkInterval = 50.0R
        Me.UltraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Y.Visible = True
        Me.UltraChart1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart1.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.Labels.Visible = False
        Me.UltraChart1.Axis.Y2.LineThickness = 1
        Me.UltraChart1.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Y2.TickmarkInterval = 50.0R
        Me.UltraChart1.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Y2.Visible = False
        Me.UltraChart1.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.Labels.Visible = False
        Me.UltraChart1.Axis.Z.LineThickness = 1
        Me.UltraChart1.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Z.Visible = False
        Me.UltraChart1.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z2.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.Labels.Visible = False
        Me.UltraChart1.Axis.Z2.LineThickness = 1
        Me.UltraChart1.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Z2.Visible = False
        Me.UltraChart1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart1.Border.Color = System.Drawing.Color.Silver
        Me.UltraChart1.Border.Thickness = 0
        Me.UltraChart1.ColorModel.AlphaLevel = CType(150, Byte)
        Me.UltraChart1.ColorModel.ColorBegin = System.Drawing.Color.Red
        Me.UltraChart1.ColorModel.ColorEnd = System.Drawing.Color.Yellow
        Me.UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.UltraChart1, "menDiagramm")
        Me.UltraChart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraChart1.Effects.Effects.Add(GradientEffect1)
        Me.UltraChart1.EmptyChartText = "Keine Diagrammdaten ausgewählt."
        Me.UltraChart1.Location = New System.Drawing.Point(0, 0)
        Me.UltraChart1.Name = "UltraChart1"
        Me.UltraChart1.Padding = New System.Windows.Forms.Padding(10)
        Me.UltraChart1.Size = New System.Drawing.Size(576, 405)
        Me.UltraChart1.TabIndex = 3
        Me.UltraChart1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        Me.UltraChart1.Visible = False
        '
        '_templateUltraChart_Toolbars_Dock_Area_Left
        '
        Me._templateUltraChart_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateUltraChart_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._templateUltraChart_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._templateUltraChart_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateUltraChart_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._templateUltraChart_Toolbars_Dock_Area_Left.Name = "_templateUltraChart_Toolbars_Dock_Area_Left"
        Me._templateUltraChart_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 426)
        Me._templateUltraChart_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ImageSizeLarge = New System.Drawing.Size(48, 48)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, PopupControlContainerTool1, PopupMenuTool2, ButtonTool16})
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        UltraToolbar1.Settings.PaddingBottom = 2
        UltraToolbar1.Settings.PaddingLeft = 2
        UltraToolbar1.Settings.PaddingTop = 3
        UltraToolbar1.Text = "Diagramm"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        ButtonTool17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool17.SharedPropsInternal.Caption = "Drucken mit ..."
        PopupControlContainerTool2.ControlName = "UltraPanel2"
        PopupControlContainerTool2.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.DoubleDown
        PopupControlContainerTool2.SharedPropsInternal.Caption = "Beschriftungslänge"
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        ButtonTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool18.SharedPropsInternal.Caption = "Achsen tauschen"
        StateButtonTool5.SharedPropsInternal.Caption = "Zoomleisten"
        PopupMenuTool3.SharedPropsInternal.Caption = "Legende"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23})
        ButtonTool24.SharedPropsInternal.Caption = "Keine Legende"
        ButtonTool24.SharedPropsInternal.Category = "legend"
        ButtonTool25.SharedPropsInternal.Caption = "Links"
        ButtonTool25.SharedPropsInternal.Category = "legend"
        ButtonTool26.SharedPropsInternal.Caption = "Rechts"
        ButtonTool26.SharedPropsInternal.Category = "legend"
        ButtonTool27.SharedPropsInternal.Caption = "Oben"
        ButtonTool27.SharedPropsInternal.Category = "legend"
        ButtonTool28.SharedPropsInternal.Caption = "Unten"
        ButtonTool28.SharedPropsInternal.Category = "legend"
        StateButtonTool6.Checked = True
        StateButtonTool6.SharedPropsInternal.Caption = "Mehrere Farben verwenden"
        PopupMenuTool4.SharedPropsInternal.Caption = "Diagramm"
        StateButtonTool8.Checked = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool29, PopupControlContainerTool3, ButtonTool30, ButtonTool31, PopupMenuTool5, StateButtonTool7, StateButtonTool8})
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        ButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool32.SharedPropsInternal.Caption = "Drucken"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17, PopupControlContainerTool2, ButtonTool18, StateButtonTool5, PopupMenuTool3, ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28, StateButtonTool6, PopupMenuTool4, ButtonTool32})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_templateUltraChart_Toolbars_Dock_Area_Right
        '
        Me._templateUltraChart_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateUltraChart_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._templateUltraChart_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._templateUltraChart_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateUltraChart_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(576, 28)
        Me._templateUltraChart_Toolbars_Dock_Area_Right.Name = "_templateUltraChart_Toolbars_Dock_Area_Right"
        Me._templateUltraChart_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 426)
        Me._templateUltraChart_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_templateUltraChart_Toolbars_Dock_Area_Top
        '
        Me._templateUltraChart_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateUltraChart_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._templateUltraChart_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._templateUltraChart_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateUltraChart_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._templateUltraChart_Toolbars_Dock_Area_Top.Name = "_templateUltraChart_Toolbars_Dock_Area_Top"
        Me._templateUltraChart_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(576, 28)
        Me._templateUltraChart_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_templateUltraChart_Toolbars_Dock_Area_Bottom
        '
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 454)
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.Name = "_templateUltraChart_Toolbars_Dock_Area_Bottom"
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(576, 0)
        Me._templateUltraChart_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'F1
        '
        Me.F1.ContainerControl = Me.UltraTabPageControl1
        Me.F1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.ToolTipManager
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'UltraDockManager1
        '
        Me.UltraDockManager1.CompressUnpinnedTabs = False
        DockAreaPane1.DockedBefore = New System.Guid("8c68d85e-3e26-47a1-a333-8dc380429bdc")
        DockAreaPane1.FloatingLocation = New System.Drawing.Point(334, 212)
        DockableControlPane1.Control = Me.UltraTabControl1
        DockableControlPane1.FlyoutSize = New System.Drawing.Size(-1, 154)
        DockableControlPane1.Key = "ChartType"
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(364, 44, 212, 321)
        DockableControlPane1.Pinned = False
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Diagrammtypen"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(576, 160)
        DockAreaPane2.FloatingLocation = New System.Drawing.Point(334, 212)
        DockAreaPane2.Size = New System.Drawing.Size(576, 146)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2})
        Me.UltraDockManager1.DragWindowStyle = Infragistics.Win.UltraWinDock.DragWindowStyle.SemiTransparentWithBorder
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.ShowCloseButton = False
        '
        '_templateUltraChartUnpinnedTabAreaLeft
        '
        Me._templateUltraChartUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._templateUltraChartUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._templateUltraChartUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 28)
        Me._templateUltraChartUnpinnedTabAreaLeft.Name = "_templateUltraChartUnpinnedTabAreaLeft"
        Me._templateUltraChartUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._templateUltraChartUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 426)
        Me._templateUltraChartUnpinnedTabAreaLeft.TabIndex = 5
        '
        '_templateUltraChartUnpinnedTabAreaRight
        '
        Me._templateUltraChartUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._templateUltraChartUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._templateUltraChartUnpinnedTabAreaRight.Location = New System.Drawing.Point(576, 28)
        Me._templateUltraChartUnpinnedTabAreaRight.Name = "_templateUltraChartUnpinnedTabAreaRight"
        Me._templateUltraChartUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._templateUltraChartUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 426)
        Me._templateUltraChartUnpinnedTabAreaRight.TabIndex = 6
        '
        '_templateUltraChartUnpinnedTabAreaTop
        '
        Me._templateUltraChartUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._templateUltraChartUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._templateUltraChartUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 28)
        Me._templateUltraChartUnpinnedTabAreaTop.Name = "_templateUltraChartUnpinnedTabAreaTop"
        Me._templateUltraChartUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._templateUltraChartUnpinnedTabAreaTop.Size = New System.Drawing.Size(576, 21)
        Me._templateUltraChartUnpinnedTabAreaTop.TabIndex = 7
        '
        '_templateUltraChartUnpinnedTabAreaBottom
        '
        Me._templateUltraChartUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._templateUltraChartUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._templateUltraChartUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 454)
        Me._templateUltraChartUnpinnedTabAreaBottom.Name = "_templateUltraChartUnpinnedTabAreaBottom"
        Me._templateUltraChartUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._templateUltraChartUnpinnedTabAreaBottom.Size = New System.Drawing.Size(576, 0)
        Me._templateUltraChartUnpinnedTabAreaBottom.TabIndex = 8
        '
        '_templateUltraChartAutoHideControl
        '
        Me._templateUltraChartAutoHideControl.Controls.Add(Me.DockableWindow1)
        Me._templateUltraChartAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._templateUltraChartAutoHideControl.Location = New System.Drawing.Point(0, 49)
        Me._templateUltraChartAutoHideControl.Name = "_templateUltraChartAutoHideControl"
        Me._templateUltraChartAutoHideControl.Owner = Me.UltraDockManager1
        Me._templateUltraChartAutoHideControl.Size = New System.Drawing.Size(576, 19)
        Me._templateUltraChartAutoHideControl.TabIndex = 9
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.UltraTabControl1)
        Me.DockableWindow1.Location = New System.Drawing.Point(-10000, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(576, 146)
        Me.DockableWindow1.TabIndex = 25
        '
        'F2
        '
        Me.F2.ContainerControl = Me.UltraTabPageControl5
        Me.F2.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'F3
        '
        Me.F3.ContainerControl = Me.UltraTabPageControl2
        Me.F3.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'F4
        '
        Me.F4.ContainerControl = Me.UltraTabPageControl3
        Me.F4.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'F5
        '
        Me.F5.ContainerControl = Me.UltraTabPageControl4
        Me.F5.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'F6
        '
        Me.F6.ContainerControl = Me.UltraTabPageControl6
        Me.F6.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'F7
        '
        Me.F7.ContainerControl = Me.UltraTabPageControl7
        Me.F7.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'F8
        '
        Me.F8.ContainerControl = Me.UltraTabPageControl8
        Me.F8.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Top
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 49)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.UltraDockManager1
        Me.WindowDockingArea2.Size = New System.Drawing.Size(576, 165)
        Me.WindowDockingArea2.TabIndex = 20
        '
        'WindowDockingArea3
        '
        Me.WindowDockingArea3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea3.Location = New System.Drawing.Point(8, 8)
        Me.WindowDockingArea3.Name = "WindowDockingArea3"
        Me.WindowDockingArea3.Owner = Me.UltraDockManager1
        Me.WindowDockingArea3.Size = New System.Drawing.Size(576, 146)
        Me.WindowDockingArea3.TabIndex = 0
        '
        'templateUltraChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Controls.Add(Me._templateUltraChartAutoHideControl)
        Me.Controls.Add(Me.templateUltraChart_Fill_Panel)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._templateUltraChartUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._templateUltraChartUnpinnedTabAreaTop)
        Me.Controls.Add(Me._templateUltraChartUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._templateUltraChartUnpinnedTabAreaRight)
        Me.Controls.Add(Me._templateUltraChart_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._templateUltraChart_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._templateUltraChart_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._templateUltraChart_Toolbars_Dock_Area_Top)
        Me.Name = "templateUltraChart"
        Me.Size = New System.Drawing.Size(576, 454)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.templateUltraChart_Fill_Panel.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.PerformLayout()
        Me.UltraPanel2.ResumeLayout(False)
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._templateUltraChartAutoHideControl.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        CType(Me.F2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
