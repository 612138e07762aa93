Partial Public Class FMDI
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo10 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Umschalten: alle Adressen - Kundenliste.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo11 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Umschalten: alle Adressen - Kundenliste.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FMDI))
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("50a3d709-c42a-4a99-8636-d3906360f459"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("24385cec-b9e5-411a-87d2-746ea30872b0"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("50a3d709-c42a-4a99-8636-d3906360f459"), -1)
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("ContactList")
        Dim OptionSet2 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("BN")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("End")
        Dim MdiWindowListTool1 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MDIWindowListTool1")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("End")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popConfInfo")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("End")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim MdiWindowListTool2 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MDIWindowListTool1")
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popInfo")
        Dim PopupControlContainerTool3 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popConfInfo")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("contacts", "ContactList")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("customers", "ContactList")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popAdressen")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("contacts", "ContactList")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("customers", "ContactList")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridAdressen = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdSwitch2 = New Infragistics.Win.Misc.UltraButton
        Me.cmdSwitch1 = New Infragistics.Win.Misc.UltraButton
        Me.LabelCountAdress = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UGroupArtikel = New Infragistics.Win.Misc.UltraGroupBox
        Me.GridArtikel = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UGroupIMG = New Infragistics.Win.Misc.UltraGroupBox
        Me.checkSetIMG = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UGroupElmeliaIso = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.LabelElmeliaIso = New Infragistics.Win.Misc.UltraLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmdElmeliaIso = New Infragistics.Win.Misc.UltraButton
        Me.UGroupGothaer = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdGothaerIso = New Infragistics.Win.Misc.UltraButton
        Me.cmdGothaerI4 = New Infragistics.Win.Misc.UltraButton
        Me.PanProdukt = New System.Windows.Forms.Panel
        Me.ComboProdukt = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.PanWGP = New System.Windows.Forms.Panel
        Me.ComboWGP = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.HeaderSelection = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridTXB = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridVorlagen = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.comboAP = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._FMDIUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._FMDIUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._FMDIUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._FMDIUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._FMDIAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me._FMDI_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FMDI_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FMDI_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FMDI_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.infoLabel = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
        Me.GroupExtras = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.LinesGridTXB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.defaultExpressEdit = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.defaultExpressCustomer = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.defaultCustomerOnly = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.LinesGridArtikel = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.LabelInfoTimer = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTrackBar1 = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.GridAdressen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UGroupArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupArtikel.SuspendLayout()
        CType(Me.GridArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UGroupIMG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupIMG.SuspendLayout()
        CType(Me.checkSetIMG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UGroupElmeliaIso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupElmeliaIso.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UGroupGothaer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupGothaer.SuspendLayout()
        Me.PanProdukt.SuspendLayout()
        CType(Me.ComboProdukt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanWGP.SuspendLayout()
        CType(Me.ComboWGP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.GridTXB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.GridVorlagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.comboAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupExtras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupExtras.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.LinesGridTXB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.defaultExpressEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.defaultExpressCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.defaultCustomerOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.LinesGridArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GridAdressen)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl1.Controls.Add(Me.LabelCountAdress)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(261, 511)
        '
        'GridAdressen
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.GridAdressen, "popAdressen")
        Me.GridAdressen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAdressen.Location = New System.Drawing.Point(0, 16)
        Me.GridAdressen.Name = "GridAdressen"
        Me.GridAdressen.Size = New System.Drawing.Size(261, 470)
        Me.GridAdressen.TabIndex = 11
        Me.GridAdressen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox4
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox4.Appearance = Appearance11
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Appearance14.BackColor = System.Drawing.Color.Lavender
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Me.UltraGroupBox4.ContentAreaAppearance = Appearance14
        Me.UltraGroupBox4.Controls.Add(Me.cmdSwitch2)
        Me.UltraGroupBox4.Controls.Add(Me.cmdSwitch1)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(261, 16)
        Me.UltraGroupBox4.TabIndex = 12
        Me.UltraGroupBox4.UseAppStyling = False
        '
        'cmdSwitch2
        '
        Appearance17.BackColor = System.Drawing.Color.Gainsboro
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdSwitch2.Appearance = Appearance17
        Me.cmdSwitch2.BackColorInternal = System.Drawing.SystemColors.Control
        Me.cmdSwitch2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ControlBoxButton
        Me.cmdSwitch2.Dock = System.Windows.Forms.DockStyle.Right
        Appearance31.BackColor = System.Drawing.Color.Gold
        Me.cmdSwitch2.HotTrackAppearance = Appearance31
        Me.cmdSwitch2.ImageSize = New System.Drawing.Size(12, 12)
        Me.cmdSwitch2.Location = New System.Drawing.Point(219, 0)
        Me.cmdSwitch2.Name = "cmdSwitch2"
        Me.cmdSwitch2.Size = New System.Drawing.Size(22, 15)
        Me.cmdSwitch2.TabIndex = 18
        Me.cmdSwitch2.TabStop = False
        UltraToolTipInfo10.ToolTipText = "Umschalten: alle Adressen - Kundenliste."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdSwitch2, UltraToolTipInfo10)
        Me.cmdSwitch2.UseAppStyling = False
        Me.cmdSwitch2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdSwitch2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdSwitch1
        '
        Appearance67.BackColor = System.Drawing.Color.Gainsboro
        Appearance67.BorderColor = System.Drawing.Color.Silver
        Appearance67.Image = CType(resources.GetObject("Appearance50.Image"), Object)
        Appearance67.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance67.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdSwitch1.Appearance = Appearance67
        Me.cmdSwitch1.BackColorInternal = System.Drawing.SystemColors.Control
        Me.cmdSwitch1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ControlBoxButton
        Me.cmdSwitch1.Dock = System.Windows.Forms.DockStyle.Right
        Appearance74.BackColor = System.Drawing.Color.Gold
        Me.cmdSwitch1.HotTrackAppearance = Appearance74
        Me.cmdSwitch1.ImageSize = New System.Drawing.Size(12, 12)
        Me.cmdSwitch1.Location = New System.Drawing.Point(241, 0)
        Me.cmdSwitch1.Name = "cmdSwitch1"
        Me.cmdSwitch1.Size = New System.Drawing.Size(19, 15)
        Me.cmdSwitch1.TabIndex = 17
        Me.cmdSwitch1.TabStop = False
        UltraToolTipInfo11.ToolTipText = "Umschalten: alle Adressen - Kundenliste."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdSwitch1, UltraToolTipInfo11)
        Me.cmdSwitch1.UseAppStyling = False
        Me.cmdSwitch1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdSwitch1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelCountAdress
        '
        Appearance76.BackColor = System.Drawing.Color.Gainsboro
        Appearance76.BackColor2 = System.Drawing.Color.White
        Appearance76.BorderColor = System.Drawing.Color.Silver
        Appearance76.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance76.TextVAlignAsString = "Middle"
        Me.LabelCountAdress.Appearance = Appearance76
        Me.LabelCountAdress.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LabelCountAdress.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelCountAdress.Location = New System.Drawing.Point(0, 486)
        Me.LabelCountAdress.Name = "LabelCountAdress"
        Me.LabelCountAdress.Padding = New System.Drawing.Size(5, 0)
        Me.LabelCountAdress.Size = New System.Drawing.Size(261, 25)
        Me.LabelCountAdress.TabIndex = 13
        Me.LabelCountAdress.Text = "Anzahl"
        Me.LabelCountAdress.UseAppStyling = False
        Me.LabelCountAdress.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelCountAdress.WrapText = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UGroupArtikel)
        Me.UltraTabPageControl2.Controls.Add(Me.PanWGP)
        Me.UltraTabPageControl2.Controls.Add(Me.HeaderSelection)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Padding = New System.Windows.Forms.Padding(5)
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(260, 511)
        '
        'UGroupArtikel
        '
        Me.UGroupArtikel.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.UGroupArtikel.Controls.Add(Me.GridArtikel)
        Me.UGroupArtikel.Controls.Add(Me.UGroupIMG)
        Me.UGroupArtikel.Controls.Add(Me.UGroupElmeliaIso)
        Me.UGroupArtikel.Controls.Add(Me.UGroupGothaer)
        Me.UGroupArtikel.Controls.Add(Me.PanProdukt)
        Me.UGroupArtikel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UGroupArtikel.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        Me.UGroupArtikel.Location = New System.Drawing.Point(5, 67)
        Me.UGroupArtikel.Name = "UGroupArtikel"
        Me.UGroupArtikel.Size = New System.Drawing.Size(250, 439)
        Me.UGroupArtikel.TabIndex = 11
        Me.UGroupArtikel.UseAppStyling = False
        '
        'GridArtikel
        '
        Me.GridArtikel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridArtikel.Location = New System.Drawing.Point(3, 149)
        Me.GridArtikel.Name = "GridArtikel"
        Me.GridArtikel.Size = New System.Drawing.Size(244, 228)
        Me.GridArtikel.TabIndex = 9
        '
        'UGroupIMG
        '
        Me.UGroupIMG.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.UGroupIMG.ContentPadding.Bottom = 2
        Me.UGroupIMG.ContentPadding.Left = 6
        Me.UGroupIMG.ContentPadding.Top = 2
        Me.UGroupIMG.Controls.Add(Me.checkSetIMG)
        Me.UGroupIMG.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UGroupIMG.Location = New System.Drawing.Point(3, 377)
        Me.UGroupIMG.Name = "UGroupIMG"
        Me.UGroupIMG.Size = New System.Drawing.Size(244, 27)
        Me.UGroupIMG.TabIndex = 14
        Me.UGroupIMG.UseAppStyling = False
        Me.UGroupIMG.Visible = False
        '
        'checkSetIMG
        '
        Appearance29.ForeColor = System.Drawing.Color.DimGray
        Me.checkSetIMG.Appearance = Appearance29
        Me.checkSetIMG.BackColor = System.Drawing.Color.Transparent
        Me.checkSetIMG.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkSetIMG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.checkSetIMG.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkSetIMG.Location = New System.Drawing.Point(7, 2)
        Me.checkSetIMG.Name = "checkSetIMG"
        Me.checkSetIMG.Size = New System.Drawing.Size(236, 22)
        Me.checkSetIMG.TabIndex = 13
        Me.checkSetIMG.Text = "Bildübernahme"
        Me.checkSetIMG.UseAppStyling = False
        Me.checkSetIMG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UGroupElmeliaIso
        '
        Me.UGroupElmeliaIso.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.UGroupElmeliaIso.ContentPadding.Bottom = 1
        Me.UGroupElmeliaIso.ContentPadding.Left = 2
        Me.UGroupElmeliaIso.ContentPadding.Right = 2
        Me.UGroupElmeliaIso.ContentPadding.Top = 4
        Me.UGroupElmeliaIso.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.UGroupElmeliaIso.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UGroupElmeliaIso.Expanded = False
        Me.UGroupElmeliaIso.ExpandedSize = New System.Drawing.Size(244, 110)
        Me.UGroupElmeliaIso.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.Near
        Appearance46.BackColor = System.Drawing.Color.MediumPurple
        Appearance46.BackColor2 = System.Drawing.Color.LightGray
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance46.FontData.BoldAsString = "True"
        Appearance46.ForeColor = System.Drawing.Color.White
        Appearance46.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Me.UGroupElmeliaIso.HeaderAppearance = Appearance46
        Me.UGroupElmeliaIso.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.UGroupElmeliaIso.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance47.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Me.UGroupElmeliaIso.HeaderCollapsedAppearance = Appearance47
        Me.UGroupElmeliaIso.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        Me.UGroupElmeliaIso.Location = New System.Drawing.Point(3, 404)
        Me.UGroupElmeliaIso.Name = "UGroupElmeliaIso"
        Me.UGroupElmeliaIso.Size = New System.Drawing.Size(244, 32)
        Me.UGroupElmeliaIso.TabIndex = 12
        Me.UGroupElmeliaIso.Text = "Isolierglas-Kombination"
        Me.UGroupElmeliaIso.UseAppStyling = False
        Me.UGroupElmeliaIso.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UGroupElmeliaIso.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.LabelElmeliaIso)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Panel2)
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(234, 81)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        Me.UltraExpandableGroupBoxPanel1.Visible = False
        '
        'LabelElmeliaIso
        '
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Appearance43.ForeColor = System.Drawing.Color.RoyalBlue
        Appearance43.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance43.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance43.TextHAlignAsString = "Left"
        Appearance43.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance43.TextVAlignAsString = "Top"
        Me.LabelElmeliaIso.Appearance = Appearance43
        Me.LabelElmeliaIso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelElmeliaIso.Location = New System.Drawing.Point(0, 0)
        Me.LabelElmeliaIso.Name = "LabelElmeliaIso"
        Me.LabelElmeliaIso.Padding = New System.Drawing.Size(4, 2)
        Me.LabelElmeliaIso.Size = New System.Drawing.Size(234, 57)
        Me.LabelElmeliaIso.TabIndex = 2
        Me.LabelElmeliaIso.Text = "Bitte markieren Sie zuerst ein Basis-Isolierglas!"
        Me.LabelElmeliaIso.UseAppStyling = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.cmdElmeliaIso)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 57)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 2, 2, 2)
        Me.Panel2.Size = New System.Drawing.Size(234, 24)
        Me.Panel2.TabIndex = 4
        '
        'cmdElmeliaIso
        '
        Appearance44.BackColor = System.Drawing.Color.SlateBlue
        Appearance44.ForeColor = System.Drawing.Color.White
        Me.cmdElmeliaIso.Appearance = Appearance44
        Me.cmdElmeliaIso.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ControlBoxButton
        Me.cmdElmeliaIso.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdElmeliaIso.Location = New System.Drawing.Point(112, 2)
        Me.cmdElmeliaIso.Name = "cmdElmeliaIso"
        Me.cmdElmeliaIso.Size = New System.Drawing.Size(120, 20)
        Me.cmdElmeliaIso.TabIndex = 3
        Me.cmdElmeliaIso.Text = "Zusammenstellen >>"
        Me.cmdElmeliaIso.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdElmeliaIso.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UGroupGothaer
        '
        Me.UGroupGothaer.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.UGroupGothaer.Controls.Add(Me.cmdGothaerIso)
        Me.UGroupGothaer.Controls.Add(Me.cmdGothaerI4)
        Me.UGroupGothaer.Dock = System.Windows.Forms.DockStyle.Top
        Me.UGroupGothaer.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        Me.UGroupGothaer.Location = New System.Drawing.Point(3, 37)
        Me.UGroupGothaer.Name = "UGroupGothaer"
        Me.UGroupGothaer.Size = New System.Drawing.Size(244, 112)
        Me.UGroupGothaer.TabIndex = 10
        Me.UGroupGothaer.Text = "Isolierglas"
        Me.UGroupGothaer.UseAppStyling = False
        Me.UGroupGothaer.Visible = False
        '
        'cmdGothaerIso
        '
        Me.cmdGothaerIso.Location = New System.Drawing.Point(58, 70)
        Me.cmdGothaerIso.Name = "cmdGothaerIso"
        Me.cmdGothaerIso.Size = New System.Drawing.Size(138, 25)
        Me.cmdGothaerIso.TabIndex = 2
        Me.cmdGothaerIso.Text = "Glas zusammenstellen"
        '
        'cmdGothaerI4
        '
        Me.cmdGothaerI4.Location = New System.Drawing.Point(58, 39)
        Me.cmdGothaerI4.Name = "cmdGothaerI4"
        Me.cmdGothaerI4.Size = New System.Drawing.Size(138, 25)
        Me.cmdGothaerI4.TabIndex = 0
        Me.cmdGothaerI4.Text = "Floatglas 2 x 4mm"
        '
        'PanProdukt
        '
        Me.PanProdukt.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.PanProdukt.Controls.Add(Me.ComboProdukt)
        Me.PanProdukt.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanProdukt.Location = New System.Drawing.Point(3, 5)
        Me.PanProdukt.Name = "PanProdukt"
        Me.PanProdukt.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.PanProdukt.Size = New System.Drawing.Size(244, 32)
        Me.PanProdukt.TabIndex = 11
        '
        'ComboProdukt
        '
        Me.ComboProdukt.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboProdukt.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.DiagonalResize
        Me.ComboProdukt.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ComboProdukt.Location = New System.Drawing.Point(2, 4)
        Me.ComboProdukt.Name = "ComboProdukt"
        Me.ComboProdukt.Size = New System.Drawing.Size(240, 22)
        Me.ComboProdukt.TabIndex = 0
        Me.ComboProdukt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanWGP
        '
        Me.PanWGP.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.PanWGP.Controls.Add(Me.ComboWGP)
        Me.PanWGP.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanWGP.Location = New System.Drawing.Point(5, 31)
        Me.PanWGP.Name = "PanWGP"
        Me.PanWGP.Padding = New System.Windows.Forms.Padding(4)
        Me.PanWGP.Size = New System.Drawing.Size(250, 36)
        Me.PanWGP.TabIndex = 1
        '
        'ComboWGP
        '
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.SizeInPoints = 10.0!
        Me.ComboWGP.Appearance = Appearance15
        Me.ComboWGP.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboWGP.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.DiagonalResize
        Me.ComboWGP.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ComboWGP.Location = New System.Drawing.Point(4, 4)
        Me.ComboWGP.Name = "ComboWGP"
        Me.ComboWGP.Size = New System.Drawing.Size(242, 25)
        Me.ComboWGP.TabIndex = 0
        Me.ComboWGP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'HeaderSelection
        '
        Appearance5.BackColor = System.Drawing.Color.LightGray
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.DimGray
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.HeaderSelection.Appearance = Appearance5
        Me.HeaderSelection.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.HeaderSelection.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderSelection.Location = New System.Drawing.Point(5, 5)
        Me.HeaderSelection.Name = "HeaderSelection"
        Me.HeaderSelection.Padding = New System.Drawing.Size(10, 0)
        Me.HeaderSelection.Size = New System.Drawing.Size(250, 26)
        Me.HeaderSelection.TabIndex = 2
        Me.HeaderSelection.Text = "Preislisten"
        Me.HeaderSelection.UseAppStyling = False
        Me.HeaderSelection.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.GridTXB)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(260, 511)
        '
        'GridTXB
        '
        Me.GridTXB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTXB.Location = New System.Drawing.Point(0, 0)
        Me.GridTXB.Name = "GridTXB"
        Me.GridTXB.Size = New System.Drawing.Size(260, 511)
        Me.GridTXB.TabIndex = 1
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.GridVorlagen)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(260, 511)
        '
        'GridVorlagen
        '
        Me.GridVorlagen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridVorlagen.Location = New System.Drawing.Point(0, 0)
        Me.GridVorlagen.Name = "GridVorlagen"
        Me.GridVorlagen.Size = New System.Drawing.Size(260, 511)
        Me.GridVorlagen.TabIndex = 47
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.comboAP)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(260, 511)
        '
        'comboAP
        '
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.comboAP.DisplayLayout.Appearance = Appearance7
        Me.comboAP.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.comboAP.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.comboAP.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboAP.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.comboAP.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboAP.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.comboAP.DisplayLayout.MaxColScrollRegions = 1
        Me.comboAP.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comboAP.DisplayLayout.Override.ActiveCellAppearance = Appearance3
        Appearance38.BackColor = System.Drawing.SystemColors.Highlight
        Appearance38.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.comboAP.DisplayLayout.Override.ActiveRowAppearance = Appearance38
        Me.comboAP.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.comboAP.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Me.comboAP.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.comboAP.DisplayLayout.Override.CellAppearance = Appearance6
        Me.comboAP.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.comboAP.DisplayLayout.Override.CellPadding = 0
        Appearance37.BackColor = System.Drawing.SystemColors.Control
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.comboAP.DisplayLayout.Override.GroupByRowAppearance = Appearance37
        Appearance41.TextHAlignAsString = "Left"
        Me.comboAP.DisplayLayout.Override.HeaderAppearance = Appearance41
        Me.comboAP.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.comboAP.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.comboAP.DisplayLayout.Override.RowAppearance = Appearance32
        Me.comboAP.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.comboAP.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.comboAP.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.comboAP.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.comboAP.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.comboAP.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.comboAP.Location = New System.Drawing.Point(37, 64)
        Me.comboAP.Name = "comboAP"
        Me.comboAP.Size = New System.Drawing.Size(100, 22)
        Me.comboAP.TabIndex = 3
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.BackColorInternal = System.Drawing.Color.White
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(261, 511)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl1.TabIndex = 6
        UltraTab1.Key = "Kunden"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Adressen"
        UltraTab2.Key = "Artikel"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Preislisten"
        UltraTab3.Key = "Texte"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Textbausteine"
        UltraTab4.Key = "Vorlagen"
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "Druckvorlagen"
        UltraTab7.TabPage = Me.UltraTabPageControl9
        UltraTab7.Text = "tab3"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab7})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(261, 511)
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "sort_down.ico")
        Me.ImageList2.Images.SetKeyName(1, "sort_up.ico")
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(256, 485)
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'UltraDockManager1
        '
        Me.UltraDockManager1.DefaultPaneSettings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Control = Me.UltraTabControl1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(43, 251, 242, 84)
        DockableControlPane1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Settings.AllowDragging = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Settings.ShowCaption = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "UltraTabControl1"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(261, 511)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.ShowCloseButton = False
        '
        '_FMDIUnpinnedTabAreaLeft
        '
        Me._FMDIUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._FMDIUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FMDIUnpinnedTabAreaLeft.Location = New System.Drawing.Point(8, 61)
        Me._FMDIUnpinnedTabAreaLeft.Name = "_FMDIUnpinnedTabAreaLeft"
        Me._FMDIUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._FMDIUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 511)
        Me._FMDIUnpinnedTabAreaLeft.TabIndex = 16
        '
        '_FMDIUnpinnedTabAreaRight
        '
        Me._FMDIUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._FMDIUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FMDIUnpinnedTabAreaRight.Location = New System.Drawing.Point(754, 61)
        Me._FMDIUnpinnedTabAreaRight.Name = "_FMDIUnpinnedTabAreaRight"
        Me._FMDIUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._FMDIUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 511)
        Me._FMDIUnpinnedTabAreaRight.TabIndex = 17
        '
        '_FMDIUnpinnedTabAreaTop
        '
        Me._FMDIUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._FMDIUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FMDIUnpinnedTabAreaTop.Location = New System.Drawing.Point(8, 61)
        Me._FMDIUnpinnedTabAreaTop.Name = "_FMDIUnpinnedTabAreaTop"
        Me._FMDIUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._FMDIUnpinnedTabAreaTop.Size = New System.Drawing.Size(746, 0)
        Me._FMDIUnpinnedTabAreaTop.TabIndex = 18
        '
        '_FMDIUnpinnedTabAreaBottom
        '
        Me._FMDIUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._FMDIUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FMDIUnpinnedTabAreaBottom.Location = New System.Drawing.Point(8, 572)
        Me._FMDIUnpinnedTabAreaBottom.Name = "_FMDIUnpinnedTabAreaBottom"
        Me._FMDIUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._FMDIUnpinnedTabAreaBottom.Size = New System.Drawing.Size(746, 0)
        Me._FMDIUnpinnedTabAreaBottom.TabIndex = 19
        '
        '_FMDIAutoHideControl
        '
        Me._FMDIAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._FMDIAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._FMDIAutoHideControl.Name = "_FMDIAutoHideControl"
        Me._FMDIAutoHideControl.Owner = Me.UltraDockManager1
        Me._FMDIAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._FMDIAutoHideControl.TabIndex = 20
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(8, 61)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(266, 511)
        Me.WindowDockingArea1.TabIndex = 21
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.UltraTabControl1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(261, 511)
        Me.DockableWindow1.TabIndex = 39
        '
        '_FMDI_Toolbars_Dock_Area_Left
        '
        Me._FMDI_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FMDI_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FMDI_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FMDI_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FMDI_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._FMDI_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 61)
        Me._FMDI_Toolbars_Dock_Area_Left.Name = "_FMDI_Toolbars_Dock_Area_Left"
        Me._FMDI_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 511)
        Me._FMDI_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        Me._FMDI_Toolbars_Dock_Area_Left.UseAppStyling = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.ImageSizeLarge = New System.Drawing.Size(24, 24)
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        OptionSet1.AllowAllUp = False
        OptionSet2.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet2)
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaRight.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MdiWindowListTool1})
        Me.UltraToolbarsManager1.Ribbon.QuickAccessToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2})
        Me.UltraToolbarsManager1.Ribbon.TabItemToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupControlContainerTool1})
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        Appearance50.Image = CType(resources.GetObject("Appearance58.Image"), Object)
        ButtonTool3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance50
        Appearance71.Image = CType(resources.GetObject("Appearance56.Image"), Object)
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance71
        ButtonTool3.SharedPropsInternal.Caption = "Beenden"
        ButtonTool3.SharedPropsInternal.MergeOrder = 25
        MdiWindowListTool2.SharedPropsInternal.Caption = "MDIWindowListTool1"
        PopupControlContainerTool2.ControlName = "infoLabel"
        PopupControlContainerTool2.SharedPropsInternal.Caption = "popInfo"
        PopupControlContainerTool3.ControlName = "GroupExtras"
        PopupControlContainerTool3.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Standard
        Appearance70.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        PopupControlContainerTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance70
        PopupControlContainerTool3.SharedPropsInternal.Caption = "Extras"
        PopupControlContainerTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupControlContainerTool3.SharedPropsInternal.ToolTipText = "Geschwindigkeit der Listenpopupinfos, Layout der Artikelauswahlliste."
        StateButtonTool1.Checked = True
        StateButtonTool1.OptionSetKey = "ContactList"
        StateButtonTool1.SharedPropsInternal.Caption = "Alle Adressen"
        StateButtonTool1.SharedPropsInternal.Category = "contact"
        StateButtonTool1.SharedPropsInternal.MergeOrder = 1
        StateButtonTool1.SharedPropsInternal.ToolTipText = "Alle Adressen anzeigen."
        StateButtonTool1.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        StateButtonTool2.OptionSetKey = "ContactList"
        StateButtonTool2.SharedPropsInternal.Caption = "Kundenliste"
        StateButtonTool2.SharedPropsInternal.Category = "contact"
        StateButtonTool2.SharedPropsInternal.MergeOrder = 2
        StateButtonTool2.SharedPropsInternal.ToolTipText = "Nur Adressen mit Kundeneintrag anzeigen."
        StateButtonTool2.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        PopupMenuTool1.SharedPropsInternal.Caption = "Adressen"
        StateButtonTool3.Checked = True
        StateButtonTool3.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        StateButtonTool4.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool3, StateButtonTool4})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, MdiWindowListTool2, PopupControlContainerTool2, PopupControlContainerTool3, StateButtonTool1, StateButtonTool2, PopupMenuTool1})
        Me.UltraToolbarsManager1.UseAppStyling = False
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_FMDI_Toolbars_Dock_Area_Right
        '
        Me._FMDI_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FMDI_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FMDI_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FMDI_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FMDI_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._FMDI_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(754, 61)
        Me._FMDI_Toolbars_Dock_Area_Right.Name = "_FMDI_Toolbars_Dock_Area_Right"
        Me._FMDI_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 511)
        Me._FMDI_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        Me._FMDI_Toolbars_Dock_Area_Right.UseAppStyling = False
        '
        '_FMDI_Toolbars_Dock_Area_Top
        '
        Me._FMDI_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FMDI_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FMDI_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FMDI_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FMDI_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FMDI_Toolbars_Dock_Area_Top.Name = "_FMDI_Toolbars_Dock_Area_Top"
        Me._FMDI_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(762, 61)
        Me._FMDI_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        Me._FMDI_Toolbars_Dock_Area_Top.UseAppStyling = False
        '
        '_FMDI_Toolbars_Dock_Area_Bottom
        '
        Me._FMDI_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FMDI_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FMDI_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FMDI_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FMDI_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._FMDI_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 572)
        Me._FMDI_Toolbars_Dock_Area_Bottom.Name = "_FMDI_Toolbars_Dock_Area_Bottom"
        Me._FMDI_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(762, 8)
        Me._FMDI_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        Me._FMDI_Toolbars_Dock_Area_Bottom.UseAppStyling = False
        '
        'UltraLabel6
        '
        Appearance1.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.LightSlateGray
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 8.25!
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance1
        Me.UltraLabel6.Location = New System.Drawing.Point(18, 40)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Padding = New System.Drawing.Size(10, 0)
        Me.UltraLabel6.Size = New System.Drawing.Size(260, 32)
        Me.UltraLabel6.TabIndex = 2
        Me.UltraLabel6.Text = "Adressen"
        '
        'infoLabel
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.Lavender
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Bright
        Appearance2.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.infoLabel.Appearance = Appearance2
        Me.infoLabel.AutoSize = True
        Me.infoLabel.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.infoLabel.Location = New System.Drawing.Point(293, 67)
        Me.infoLabel.MaximumSize = New System.Drawing.Size(320, 0)
        Me.infoLabel.MinimumSize = New System.Drawing.Size(130, 29)
        Me.infoLabel.Name = "infoLabel"
        Me.infoLabel.Padding = New System.Drawing.Size(10, 10)
        Me.infoLabel.Size = New System.Drawing.Size(130, 33)
        Me.infoLabel.TabIndex = 27
        Me.infoLabel.TabStop = True
        Me.infoLabel.UseAppStyling = False
        Me.infoLabel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.infoLabel.Value = "infoLabel"
        '
        'GroupExtras
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.GroupExtras.Appearance = Appearance9
        Me.GroupExtras.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.GroupExtras.ContentPadding.Bottom = 4
        Me.GroupExtras.ContentPadding.Left = 8
        Me.GroupExtras.ContentPadding.Right = 8
        Me.GroupExtras.ContentPadding.Top = 12
        Me.GroupExtras.Controls.Add(Me.UltraGroupBox5)
        Me.GroupExtras.Controls.Add(Me.UltraGroupBox3)
        Me.GroupExtras.Controls.Add(Me.UltraGroupBox1)
        Me.GroupExtras.Controls.Add(Me.UltraGroupBox2)
        Me.GroupExtras.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOnBorder
        Me.GroupExtras.Location = New System.Drawing.Point(282, 106)
        Me.GroupExtras.Name = "GroupExtras"
        Me.GroupExtras.Size = New System.Drawing.Size(249, 427)
        Me.GroupExtras.TabIndex = 33
        Me.GroupExtras.UseAppStyling = False
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox5.ContentPadding.Top = 10
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox5.Controls.Add(Me.LinesGridTXB)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox5.Location = New System.Drawing.Point(9, 334)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(231, 70)
        Me.UltraGroupBox5.TabIndex = 6
        Me.UltraGroupBox5.Text = "Auswahlliste Textbausteine"
        Me.UltraGroupBox5.UseAppStyling = False
        '
        'UltraLabel1
        '
        Appearance10.ForeColor = System.Drawing.Color.DimGray
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance10
        Me.UltraLabel1.Location = New System.Drawing.Point(75, 30)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(51, 21)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "-zeilig"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinesGridTXB
        '
        Me.LinesGridTXB.Location = New System.Drawing.Point(28, 29)
        Me.LinesGridTXB.MaskInput = "n"
        Me.LinesGridTXB.MaxValue = 4
        Me.LinesGridTXB.MinValue = 1
        Me.LinesGridTXB.Name = "LinesGridTXB"
        Me.LinesGridTXB.PromptChar = " "c
        Me.LinesGridTXB.Size = New System.Drawing.Size(41, 21)
        Me.LinesGridTXB.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.LinesGridTXB.TabIndex = 2
        Me.LinesGridTXB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LinesGridTXB.Value = 1
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox3.ContentPadding.Left = 15
        Me.UltraGroupBox3.ContentPadding.Right = 10
        Me.UltraGroupBox3.ContentPadding.Top = 12
        Me.UltraGroupBox3.Controls.Add(Me.defaultExpressEdit)
        Me.UltraGroupBox3.Controls.Add(Me.defaultExpressCustomer)
        Me.UltraGroupBox3.Controls.Add(Me.defaultCustomerOnly)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox3.Location = New System.Drawing.Point(9, 167)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(231, 167)
        Me.UltraGroupBox3.TabIndex = 5
        Me.UltraGroupBox3.Text = "Standardeinstellungen für Kundenadressen:"
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'defaultExpressEdit
        '
        Appearance12.TextVAlignAsString = "Top"
        Me.defaultExpressEdit.Appearance = Appearance12
        Me.defaultExpressEdit.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.defaultExpressEdit.Dock = System.Windows.Forms.DockStyle.Top
        Me.defaultExpressEdit.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.defaultExpressEdit.Location = New System.Drawing.Point(16, 110)
        Me.defaultExpressEdit.Name = "defaultExpressEdit"
        Me.defaultExpressEdit.Size = New System.Drawing.Size(204, 40)
        Me.defaultExpressEdit.TabIndex = 2
        Me.defaultExpressEdit.Text = "Neue Belege mit Express- Erfassung öffnen."
        Me.defaultExpressEdit.UseAppStyling = False
        Me.defaultExpressEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'defaultExpressCustomer
        '
        Appearance13.TextVAlignAsString = "Top"
        Me.defaultExpressCustomer.Appearance = Appearance13
        Me.defaultExpressCustomer.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.defaultExpressCustomer.Dock = System.Windows.Forms.DockStyle.Top
        Me.defaultExpressCustomer.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.defaultExpressCustomer.Location = New System.Drawing.Point(16, 70)
        Me.defaultExpressCustomer.Name = "defaultExpressCustomer"
        Me.defaultExpressCustomer.Size = New System.Drawing.Size(204, 40)
        Me.defaultExpressCustomer.TabIndex = 1
        Me.defaultExpressCustomer.Text = "Expresserfassung: Aufnahme in Kundenliste aktivieren"
        Me.defaultExpressCustomer.UseAppStyling = False
        Me.defaultExpressCustomer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'defaultCustomerOnly
        '
        Appearance16.TextVAlignAsString = "Top"
        Me.defaultCustomerOnly.Appearance = Appearance16
        Me.defaultCustomerOnly.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.defaultCustomerOnly.Dock = System.Windows.Forms.DockStyle.Top
        Me.defaultCustomerOnly.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.defaultCustomerOnly.Location = New System.Drawing.Point(16, 41)
        Me.defaultCustomerOnly.Name = "defaultCustomerOnly"
        Me.defaultCustomerOnly.Size = New System.Drawing.Size(204, 29)
        Me.defaultCustomerOnly.TabIndex = 0
        Me.defaultCustomerOnly.Text = "nur Kundenliste laden."
        Me.defaultCustomerOnly.UseAppStyling = False
        Me.defaultCustomerOnly.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox1.ContentPadding.Top = 10
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.LinesGridArtikel)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(9, 97)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(231, 70)
        Me.UltraGroupBox1.TabIndex = 3
        Me.UltraGroupBox1.Text = "Artikel-Auswahlliste"
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'UltraLabel3
        '
        Appearance19.ForeColor = System.Drawing.Color.DimGray
        Appearance19.TextHAlignAsString = "Center"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance19
        Me.UltraLabel3.Location = New System.Drawing.Point(75, 30)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(51, 21)
        Me.UltraLabel3.TabIndex = 3
        Me.UltraLabel3.Text = "-zeilig"
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LinesGridArtikel
        '
        Me.LinesGridArtikel.Location = New System.Drawing.Point(28, 29)
        Me.LinesGridArtikel.MaskInput = "n"
        Me.LinesGridArtikel.MaxValue = 4
        Me.LinesGridArtikel.MinValue = 1
        Me.LinesGridArtikel.Name = "LinesGridArtikel"
        Me.LinesGridArtikel.PromptChar = " "c
        Me.LinesGridArtikel.Size = New System.Drawing.Size(41, 21)
        Me.LinesGridArtikel.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.LinesGridArtikel.TabIndex = 2
        Me.LinesGridArtikel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LinesGridArtikel.Value = 1
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.UltraGroupBox2.ContentPadding.Left = 15
        Me.UltraGroupBox2.ContentPadding.Right = 15
        Me.UltraGroupBox2.ContentPadding.Top = 12
        Me.UltraGroupBox2.Controls.Add(Me.LabelInfoTimer)
        Me.UltraGroupBox2.Controls.Add(Me.UltraTrackBar1)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.Location = New System.Drawing.Point(9, 12)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(231, 85)
        Me.UltraGroupBox2.TabIndex = 4
        Me.UltraGroupBox2.Text = "Popup- Informationen anzeigen:"
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'LabelInfoTimer
        '
        Appearance20.ForeColor = System.Drawing.Color.DimGray
        Appearance20.TextHAlignAsString = "Center"
        Me.LabelInfoTimer.Appearance = Appearance20
        Me.LabelInfoTimer.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelInfoTimer.Location = New System.Drawing.Point(16, 51)
        Me.LabelInfoTimer.Name = "LabelInfoTimer"
        Me.LabelInfoTimer.Size = New System.Drawing.Size(199, 21)
        Me.LabelInfoTimer.TabIndex = 2
        Me.LabelInfoTimer.Text = "Mittlere Geschwindigkeit"
        Me.LabelInfoTimer.UseAppStyling = False
        Me.LabelInfoTimer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTrackBar1
        '
        Me.UltraTrackBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTrackBar1.Location = New System.Drawing.Point(16, 28)
        Me.UltraTrackBar1.MaxValue = 1000
        Me.UltraTrackBar1.MinValue = -1
        Me.UltraTrackBar1.Name = "UltraTrackBar1"
        Me.UltraTrackBar1.Size = New System.Drawing.Size(199, 23)
        Me.UltraTrackBar1.SmallChange = 10
        Me.UltraTrackBar1.TabIndex = 1
        Me.UltraTrackBar1.UseAppStyling = False
        Me.UltraTrackBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTrackBar1.Value = 500
        Me.UltraTrackBar1.ValueObject = 500
        Me.UltraTrackBar1.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Office2007
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'FMDI
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(762, 580)
        Me.Controls.Add(Me._FMDIAutoHideControl)
        Me.Controls.Add(Me.GroupExtras)
        Me.Controls.Add(Me.infoLabel)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._FMDIUnpinnedTabAreaTop)
        Me.Controls.Add(Me._FMDIUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._FMDIUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._FMDIUnpinnedTabAreaRight)
        Me.Controls.Add(Me._FMDI_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FMDI_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FMDI_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FMDI_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "FMDI"
        Me.Text = "Belege"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.GridAdressen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UGroupArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupArtikel.ResumeLayout(False)
        CType(Me.GridArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UGroupIMG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupIMG.ResumeLayout(False)
        CType(Me.checkSetIMG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UGroupElmeliaIso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupElmeliaIso.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UGroupGothaer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupGothaer.ResumeLayout(False)
        Me.PanProdukt.ResumeLayout(False)
        Me.PanProdukt.PerformLayout()
        CType(Me.ComboProdukt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanWGP.ResumeLayout(False)
        Me.PanWGP.PerformLayout()
        CType(Me.ComboWGP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.GridTXB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.GridVorlagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl9.PerformLayout()
        CType(Me.comboAP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupExtras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupExtras.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.LinesGridTXB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.defaultExpressEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.defaultExpressCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.defaultCustomerOnly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.LinesGridArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.UltraTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
