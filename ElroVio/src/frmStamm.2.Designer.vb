Partial Class frmStamm
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Hinweis-Thema auswählen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim _ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("import")
        Dim UltraOptionSetSTM As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("STM")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim _ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("import")
        Dim _ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("export")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("menSymbole")
        Dim _ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popInfo")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("A", "STM")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("T", "STM")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("K", "STM")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ZZ", "STM")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("M", "STM")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("SK", "STM")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("B", "STM")
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("MWST", "STM")
        Dim _ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("count")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("import")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("export")
        Dim PopupControlContainerTool3 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("menSymbole")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStamm))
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
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GridStamm = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraOptionSK = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.PanelDefaultCostCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.cmdResetDeafultCostCenter = New Infragistics.Win.Misc.UltraButton()
        Me.LabelDefaultCostCenter = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.InfoText = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.InfoThema = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraDropDownButton1 = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelImportFlag = New System.Windows.Forms.Panel()
        Me.cmdImportFlag = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton20 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton19 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton18 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton17 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton16 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton15 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton14 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton13 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton12 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton11 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton10 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton9 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton8 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton7 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton6 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton5 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton4 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton3 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton()
        Me.templateMahnTexte = New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.MahnKopf = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.MahnFuss = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdCloseTexte = New Infragistics.Win.Misc.UltraButton()
        Me.cmdTexte = New Infragistics.Win.Misc.UltraButton()
        Me.GridInfo = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.frmStamm_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.LabelCount = New Infragistics.Win.Misc.UltraLabel()
        Me._frmStamm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmStamm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmStamm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmStamm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
        CType(Me.GridStamm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionSK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDefaultCostCenter.ClientArea.SuspendLayout()
        Me.PanelDefaultCostCenter.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.PanelImportFlag.SuspendLayout()
        CType(Me.templateMahnTexte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.templateMahnTexte.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.MahnKopf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MahnFuss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.GridInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmStamm_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GridStamm)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraOptionSK)
        Me.UltraTabPageControl1.Controls.Add(Me.PanelDefaultCostCenter)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraPanel2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 46)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Padding = New System.Windows.Forms.Padding(8)
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(782, 515)
        '
        'GridStamm
        '
        Me.GridStamm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridStamm.Location = New System.Drawing.Point(8, 43)
        Me.GridStamm.Name = "GridStamm"
        Me.GridStamm.Size = New System.Drawing.Size(571, 310)
        Me.GridStamm.TabIndex = 1
        '
        'UltraOptionSK
        '
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance1.FontData.SizeInPoints = 10.0!
        Me.UltraOptionSK.Appearance = Appearance1
        Me.UltraOptionSK.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionSK.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionSK.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionSK.CheckedIndex = 0
        Me.UltraOptionSK.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraOptionSK.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010RadioButtonGlyphInfo
        Me.UltraOptionSK.ItemOrigin = New System.Drawing.Point(20, 5)
        ValueListItem1.DataValue = True
        ValueListItem1.DisplayText = "Erlöskonten Faktura"
        ValueListItem2.DataValue = False
        ValueListItem2.DisplayText = "Sonstige Konten"
        Me.UltraOptionSK.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.UltraOptionSK.ItemSpacingHorizontal = 8
        Me.UltraOptionSK.ItemSpacingVertical = 8
        Me.UltraOptionSK.Location = New System.Drawing.Point(8, 8)
        Me.UltraOptionSK.Name = "UltraOptionSK"
        Me.UltraOptionSK.Size = New System.Drawing.Size(571, 35)
        Me.UltraOptionSK.TabIndex = 7
        Me.UltraOptionSK.Text = "Erlöskonten Faktura"
        Me.UltraOptionSK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelDefaultCostCenter
        '
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Me.PanelDefaultCostCenter.Appearance = Appearance43
        Me.PanelDefaultCostCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'PanelDefaultCostCenter.ClientArea
        '
        Me.PanelDefaultCostCenter.ClientArea.Controls.Add(Me.cmdResetDeafultCostCenter)
        Me.PanelDefaultCostCenter.ClientArea.Controls.Add(Me.LabelDefaultCostCenter)
        Me.PanelDefaultCostCenter.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.PanelDefaultCostCenter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelDefaultCostCenter.Location = New System.Drawing.Point(8, 353)
        Me.PanelDefaultCostCenter.Name = "PanelDefaultCostCenter"
        Me.PanelDefaultCostCenter.Size = New System.Drawing.Size(571, 154)
        Me.PanelDefaultCostCenter.TabIndex = 5
        Me.PanelDefaultCostCenter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdResetDeafultCostCenter
        '
        Me.cmdResetDeafultCostCenter.AutoSize = True
        Me.cmdResetDeafultCostCenter.Location = New System.Drawing.Point(98, 109)
        Me.cmdResetDeafultCostCenter.Name = "cmdResetDeafultCostCenter"
        Me.cmdResetDeafultCostCenter.Padding = New System.Drawing.Size(3, 0)
        Me.cmdResetDeafultCostCenter.Size = New System.Drawing.Size(88, 24)
        Me.cmdResetDeafultCostCenter.TabIndex = 2
        Me.cmdResetDeafultCostCenter.Text = "Zurücksetzen"
        '
        'LabelDefaultCostCenter
        '
        Me.LabelDefaultCostCenter.AutoSize = True
        Me.LabelDefaultCostCenter.Location = New System.Drawing.Point(36, 43)
        Me.LabelDefaultCostCenter.Name = "LabelDefaultCostCenter"
        Me.LabelDefaultCostCenter.Size = New System.Drawing.Size(62, 14)
        Me.LabelDefaultCostCenter.TabIndex = 1
        Me.LabelDefaultCostCenter.Text = "UltraLabel4"
        '
        'UltraLabel1
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.FontData.BoldAsString = "True"
        Me.UltraLabel1.Appearance = Appearance44
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(36, 14)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(264, 14)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Standardkostenstelle für Angebot, AB, Rechnung:"
        '
        'UltraPanel2
        '
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Appearance47.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.UltraPanel2.Appearance = Appearance47
        Me.UltraPanel2.AutoScroll = True
        Me.UltraPanel2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.InfoText)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.Panel1)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraPictureBox1)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraPanel2.Location = New System.Drawing.Point(587, 0)
        Me.UltraPanel2.Name = "UltraPanel2"
        ScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2010
        Me.UltraPanel2.ScrollBarLook = ScrollBarLook1
        Me.UltraPanel2.Size = New System.Drawing.Size(195, 515)
        Me.UltraPanel2.TabIndex = 4
        Me.UltraPanel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'InfoText
        '
        Appearance48.AlphaLevel = CType(200, Short)
        Appearance48.BackColor = System.Drawing.Color.Transparent
        Me.InfoText.Appearance = Appearance48
        Me.InfoText.AutoSize = True
        Me.InfoText.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoText.Location = New System.Drawing.Point(0, 81)
        Me.InfoText.Name = "InfoText"
        Me.InfoText.Padding = New System.Drawing.Size(10, 6)
        Me.InfoText.Size = New System.Drawing.Size(193, 26)
        Me.InfoText.TabIndex = 1
        Me.InfoText.Text = "Info"
        Me.InfoText.UseAppStyling = False
        Me.InfoText.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.InfoThema)
        Me.Panel1.Controls.Add(Me.UltraDropDownButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 43)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 12, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(193, 38)
        Me.Panel1.TabIndex = 3
        '
        'InfoThema
        '
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.TextHAlignAsString = "Center"
        Me.InfoThema.Appearance = Appearance45
        Me.InfoThema.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoThema.Location = New System.Drawing.Point(0, 12)
        Me.InfoThema.Name = "InfoThema"
        Me.InfoThema.Size = New System.Drawing.Size(174, 26)
        Me.InfoThema.TabIndex = 3
        Me.InfoThema.Text = "Hinweise:"
        Me.InfoThema.UseAppStyling = False
        Me.InfoThema.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraDropDownButton1
        '
        Me.UltraDropDownButton1.AcceptsFocus = False
        Me.UltraDropDownButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraDropDownButton1.Location = New System.Drawing.Point(174, 12)
        Me.UltraDropDownButton1.MaximumSize = New System.Drawing.Size(19, 18)
        Me.UltraDropDownButton1.Name = "UltraDropDownButton1"
        Me.UltraDropDownButton1.PopupItemKey = "popInfo"
        Me.UltraDropDownButton1.PopupItemProvider = Me.UltraToolbarsManager1
        Me.UltraDropDownButton1.RightAlignPopup = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraDropDownButton1.Size = New System.Drawing.Size(19, 18)
        Me.UltraDropDownButton1.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.UltraDropDownButton1.TabIndex = 0
        Me.UltraDropDownButton1.TabStop = False
        UltraToolTipInfo1.ToolTipText = "Hinweis-Thema auswählen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraDropDownButton1, UltraToolTipInfo1)
        Me.UltraDropDownButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardBorders
        Me.UltraToolbarsManager1.ImageSizeLarge = New System.Drawing.Size(24, 24)
        Me.UltraToolbarsManager1.MiniToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {_ButtonTool1})
        Me.UltraToolbarsManager1.MiniToolbar.ToolRowCount = 1
        UltraOptionSetSTM.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(UltraOptionSetSTM)
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.WindowsXP
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        _ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {_ButtonTool4, _ButtonTool5, PopupControlContainerTool1, _ButtonTool6})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingBottom = 3
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingLeft = 5
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingRight = 5
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingTop = 5
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupControlContainerTool2.ControlName = "GridInfo"
        PopupControlContainerTool2.SharedPropsInternal.Caption = "popInfo"
        StateButtonTool1.OptionSetKey = "STM"
        StateButtonTool1.SharedPropsInternal.Caption = "Anrede"
        StateButtonTool1.SharedPropsInternal.Tag = CType(0, Short)
        StateButtonTool2.OptionSetKey = "STM"
        StateButtonTool2.SharedPropsInternal.Caption = "Titel"
        StateButtonTool2.SharedPropsInternal.Tag = CType(1, Short)
        StateButtonTool3.OptionSetKey = "STM"
        StateButtonTool3.SharedPropsInternal.Caption = "Kategorie"
        StateButtonTool3.SharedPropsInternal.Tag = CType(2, Short)
        StateButtonTool4.OptionSetKey = "STM"
        StateButtonTool4.SharedPropsInternal.Caption = "Zahlungsziele"
        StateButtonTool4.SharedPropsInternal.Tag = CType(3, Short)
        StateButtonTool5.OptionSetKey = "STM"
        StateButtonTool5.SharedPropsInternal.Caption = "Mahnverfahren"
        StateButtonTool5.SharedPropsInternal.Tag = CType(4, Short)
        StateButtonTool6.OptionSetKey = "STM"
        StateButtonTool6.SharedPropsInternal.Caption = "Sachkonten"
        StateButtonTool6.SharedPropsInternal.Tag = CType(5, Short)
        StateButtonTool7.OptionSetKey = "STM"
        StateButtonTool7.SharedPropsInternal.Caption = "Banken"
        StateButtonTool7.SharedPropsInternal.Tag = CType(6, Short)
        StateButtonTool8.OptionSetKey = "STM"
        StateButtonTool8.SharedPropsInternal.Caption = "MwSt-Sätze"
        StateButtonTool8.SharedPropsInternal.Tag = CType(7, Short)
        Appearance76.Image = Global.ElroVio.My.Resources.Resources.Arrow_Left_Prof_Green_24
        _ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance76
        _ButtonTool2.SharedPropsInternal.Caption = "Schliessen"
        Appearance49.TextHAlignAsString = "Left"
        LabelTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance49
        LabelTool1.SharedPropsInternal.Caption = "Anzahl"
        LabelTool1.SharedPropsInternal.Spring = True
        Appearance50.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        _ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance50
        _ButtonTool3.SharedPropsInternal.Caption = "Daten importieren"
        _ButtonTool3.SharedPropsInternal.Visible = False
        _ButtonTool7.SharedPropsInternal.Caption = "Exportieren"
        _ButtonTool7.SharedPropsInternal.Visible = False
        PopupControlContainerTool3.ControlName = "UltraPanel1"
        PopupControlContainerTool3.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.DropDown
        PopupControlContainerTool3.SharedPropsInternal.Caption = "Symbole"
        PopupControlContainerTool3.SharedPropsInternal.Visible = False
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupControlContainerTool2, StateButtonTool1, StateButtonTool2, StateButtonTool3, StateButtonTool4, StateButtonTool5, StateButtonTool6, StateButtonTool7, StateButtonTool8, _ButtonTool2, LabelTool1, _ButtonTool3, _ButtonTool7, PopupControlContainerTool3})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPictureBox1
        '
        Appearance9.AlphaLevel = CType(183, Short)
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.UltraPictureBox1.Appearance = Appearance9
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(193, 43)
        Me.UltraPictureBox1.TabIndex = 5
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Padding = New System.Windows.Forms.Padding(8)
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(782, 515)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Padding = New System.Windows.Forms.Padding(8)
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(782, 515)
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(782, 515)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Padding = New System.Windows.Forms.Padding(8)
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(782, 515)
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Padding = New System.Windows.Forms.Padding(8)
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(782, 515)
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Padding = New System.Windows.Forms.Padding(8)
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(782, 515)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Padding = New System.Windows.Forms.Padding(8)
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(782, 515)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Padding = New System.Windows.Forms.Padding(8)
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(782, 515)
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(782, 515)
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(782, 515)
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.UltraPanel1)
        Me.UltraGroupBox2.Controls.Add(Me.templateMahnTexte)
        Me.UltraGroupBox2.Controls.Add(Me.GridInfo)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraGroupBox2.Location = New System.Drawing.Point(143, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(639, 515)
        Me.UltraGroupBox2.TabIndex = 2
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'UltraPanel1
        '
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanel1.Appearance = Appearance51
        Me.UltraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.PanelImportFlag)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton20)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton19)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton18)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton17)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton16)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton15)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton14)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton13)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton12)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton11)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton10)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton9)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton8)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton7)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton6)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton5)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton4)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton3)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraButton2)
        Me.UltraPanel1.Location = New System.Drawing.Point(84, 9)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(275, 241)
        Me.UltraPanel1.TabIndex = 7
        Me.UltraPanel1.Visible = False
        '
        'PanelImportFlag
        '
        Me.PanelImportFlag.BackColor = System.Drawing.Color.Transparent
        Me.PanelImportFlag.Controls.Add(Me.cmdImportFlag)
        Me.PanelImportFlag.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelImportFlag.Location = New System.Drawing.Point(0, 199)
        Me.PanelImportFlag.Name = "PanelImportFlag"
        Me.PanelImportFlag.Padding = New System.Windows.Forms.Padding(6)
        Me.PanelImportFlag.Size = New System.Drawing.Size(273, 40)
        Me.PanelImportFlag.TabIndex = 20
        '
        'cmdImportFlag
        '
        Me.cmdImportFlag.AutoSize = True
        Me.cmdImportFlag.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdImportFlag.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdImportFlag.Location = New System.Drawing.Point(191, 6)
        Me.cmdImportFlag.Name = "cmdImportFlag"
        Me.cmdImportFlag.Padding = New System.Drawing.Size(2, 0)
        Me.cmdImportFlag.Size = New System.Drawing.Size(76, 28)
        Me.cmdImportFlag.TabIndex = 0
        Me.cmdImportFlag.TabStop = False
        Me.cmdImportFlag.Text = "Importieren"
        Me.cmdImportFlag.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton20
        '
        Appearance113.Image = Global.ElroVio.My.Resources.Resources.Warning_Glossy
        Me.UltraButton20.Appearance = Appearance113
        Me.UltraButton20.AutoSize = True
        Me.UltraButton20.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton20.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton20.Location = New System.Drawing.Point(10, 10)
        Me.UltraButton20.Name = "UltraButton20"
        Me.UltraButton20.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton20.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton20.TabIndex = 19
        Me.UltraButton20.TabStop = False
        Me.UltraButton20.UseAppStyling = False
        Me.UltraButton20.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton19
        '
        Appearance11.Image = Global.ElroVio.My.Resources.Resources.OP10_Info_24
        Me.UltraButton19.Appearance = Appearance11
        Me.UltraButton19.AutoSize = True
        Me.UltraButton19.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton19.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton19.Location = New System.Drawing.Point(57, 10)
        Me.UltraButton19.Name = "UltraButton19"
        Me.UltraButton19.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton19.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton19.TabIndex = 18
        Me.UltraButton19.TabStop = False
        Me.UltraButton19.UseAppStyling = False
        Me.UltraButton19.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton18
        '
        Appearance12.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.UltraButton18.Appearance = Appearance12
        Me.UltraButton18.AutoSize = True
        Me.UltraButton18.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton18.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton18.Location = New System.Drawing.Point(104, 10)
        Me.UltraButton18.Name = "UltraButton18"
        Me.UltraButton18.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton18.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton18.TabIndex = 17
        Me.UltraButton18.TabStop = False
        Me.UltraButton18.UseAppStyling = False
        Me.UltraButton18.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton17
        '
        Appearance13.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Me.UltraButton17.Appearance = Appearance13
        Me.UltraButton17.AutoSize = True
        Me.UltraButton17.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton17.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton17.Location = New System.Drawing.Point(151, 10)
        Me.UltraButton17.Name = "UltraButton17"
        Me.UltraButton17.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton17.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton17.TabIndex = 16
        Me.UltraButton17.TabStop = False
        Me.UltraButton17.UseAppStyling = False
        Me.UltraButton17.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton16
        '
        Appearance14.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Me.UltraButton16.Appearance = Appearance14
        Me.UltraButton16.AutoSize = True
        Me.UltraButton16.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton16.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton16.Location = New System.Drawing.Point(198, 10)
        Me.UltraButton16.Name = "UltraButton16"
        Me.UltraButton16.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton16.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton16.TabIndex = 15
        Me.UltraButton16.TabStop = False
        Me.UltraButton16.UseAppStyling = False
        Me.UltraButton16.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton15
        '
        Appearance15.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Me.UltraButton15.Appearance = Appearance15
        Me.UltraButton15.AutoSize = True
        Me.UltraButton15.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton15.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton15.Location = New System.Drawing.Point(10, 57)
        Me.UltraButton15.Name = "UltraButton15"
        Me.UltraButton15.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton15.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton15.TabIndex = 14
        Me.UltraButton15.TabStop = False
        Me.UltraButton15.UseAppStyling = False
        Me.UltraButton15.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton14
        '
        Appearance16.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Me.UltraButton14.Appearance = Appearance16
        Me.UltraButton14.AutoSize = True
        Me.UltraButton14.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton14.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton14.Location = New System.Drawing.Point(57, 57)
        Me.UltraButton14.Name = "UltraButton14"
        Me.UltraButton14.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton14.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton14.TabIndex = 13
        Me.UltraButton14.TabStop = False
        Me.UltraButton14.UseAppStyling = False
        Me.UltraButton14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton13
        '
        Appearance17.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Me.UltraButton13.Appearance = Appearance17
        Me.UltraButton13.AutoSize = True
        Me.UltraButton13.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton13.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton13.Location = New System.Drawing.Point(104, 57)
        Me.UltraButton13.Name = "UltraButton13"
        Me.UltraButton13.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton13.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton13.TabIndex = 12
        Me.UltraButton13.TabStop = False
        Me.UltraButton13.UseAppStyling = False
        Me.UltraButton13.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton12
        '
        Appearance18.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Me.UltraButton12.Appearance = Appearance18
        Me.UltraButton12.AutoSize = True
        Me.UltraButton12.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton12.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton12.Location = New System.Drawing.Point(151, 57)
        Me.UltraButton12.Name = "UltraButton12"
        Me.UltraButton12.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton12.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton12.TabIndex = 11
        Me.UltraButton12.TabStop = False
        Me.UltraButton12.UseAppStyling = False
        Me.UltraButton12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton11
        '
        Appearance19.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Me.UltraButton11.Appearance = Appearance19
        Me.UltraButton11.AutoSize = True
        Me.UltraButton11.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton11.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton11.Location = New System.Drawing.Point(198, 57)
        Me.UltraButton11.Name = "UltraButton11"
        Me.UltraButton11.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton11.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton11.TabIndex = 10
        Me.UltraButton11.TabStop = False
        Me.UltraButton11.UseAppStyling = False
        Me.UltraButton11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton10
        '
        Appearance20.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Me.UltraButton10.Appearance = Appearance20
        Me.UltraButton10.AutoSize = True
        Me.UltraButton10.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton10.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton10.Location = New System.Drawing.Point(10, 104)
        Me.UltraButton10.Name = "UltraButton10"
        Me.UltraButton10.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton10.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton10.TabIndex = 9
        Me.UltraButton10.TabStop = False
        Me.UltraButton10.UseAppStyling = False
        Me.UltraButton10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton9
        '
        Appearance21.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Me.UltraButton9.Appearance = Appearance21
        Me.UltraButton9.AutoSize = True
        Me.UltraButton9.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton9.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton9.Location = New System.Drawing.Point(57, 104)
        Me.UltraButton9.Name = "UltraButton9"
        Me.UltraButton9.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton9.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton9.TabIndex = 8
        Me.UltraButton9.TabStop = False
        Me.UltraButton9.UseAppStyling = False
        Me.UltraButton9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton8
        '
        Appearance22.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Me.UltraButton8.Appearance = Appearance22
        Me.UltraButton8.AutoSize = True
        Me.UltraButton8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton8.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton8.Location = New System.Drawing.Point(104, 104)
        Me.UltraButton8.Name = "UltraButton8"
        Me.UltraButton8.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton8.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton8.TabIndex = 7
        Me.UltraButton8.TabStop = False
        Me.UltraButton8.UseAppStyling = False
        Me.UltraButton8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton7
        '
        Appearance24.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Me.UltraButton7.Appearance = Appearance24
        Me.UltraButton7.AutoSize = True
        Me.UltraButton7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton7.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton7.Location = New System.Drawing.Point(151, 104)
        Me.UltraButton7.Name = "UltraButton7"
        Me.UltraButton7.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton7.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton7.TabIndex = 6
        Me.UltraButton7.TabStop = False
        Me.UltraButton7.UseAppStyling = False
        Me.UltraButton7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton6
        '
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.UltraButton6.Appearance = Appearance3
        Me.UltraButton6.AutoSize = True
        Me.UltraButton6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton6.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton6.Location = New System.Drawing.Point(198, 104)
        Me.UltraButton6.Name = "UltraButton6"
        Me.UltraButton6.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton6.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton6.TabIndex = 5
        Me.UltraButton6.TabStop = False
        Me.UltraButton6.UseAppStyling = False
        Me.UltraButton6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton5
        '
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.UltraButton5.Appearance = Appearance5
        Me.UltraButton5.AutoSize = True
        Me.UltraButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton5.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton5.Location = New System.Drawing.Point(10, 151)
        Me.UltraButton5.Name = "UltraButton5"
        Me.UltraButton5.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton5.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton5.TabIndex = 4
        Me.UltraButton5.TabStop = False
        Me.UltraButton5.UseAppStyling = False
        Me.UltraButton5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton4
        '
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.UltraButton4.Appearance = Appearance6
        Me.UltraButton4.AutoSize = True
        Me.UltraButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton4.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton4.Location = New System.Drawing.Point(57, 151)
        Me.UltraButton4.Name = "UltraButton4"
        Me.UltraButton4.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton4.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton4.TabIndex = 3
        Me.UltraButton4.TabStop = False
        Me.UltraButton4.UseAppStyling = False
        Me.UltraButton4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton3
        '
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.UltraButton3.Appearance = Appearance7
        Me.UltraButton3.AutoSize = True
        Me.UltraButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton3.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton3.Location = New System.Drawing.Point(104, 151)
        Me.UltraButton3.Name = "UltraButton3"
        Me.UltraButton3.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton3.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton3.TabIndex = 2
        Me.UltraButton3.TabStop = False
        Me.UltraButton3.UseAppStyling = False
        Me.UltraButton3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton2
        '
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.UltraButton2.Appearance = Appearance8
        Me.UltraButton2.AutoSize = True
        Me.UltraButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ImageOnlyCircular3D
        Me.UltraButton2.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton2.Location = New System.Drawing.Point(151, 151)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Padding = New System.Drawing.Size(5, 5)
        Me.UltraButton2.Size = New System.Drawing.Size(42, 42)
        Me.UltraButton2.TabIndex = 1
        Me.UltraButton2.TabStop = False
        Me.UltraButton2.UseAppStyling = False
        Me.UltraButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'templateMahnTexte
        '
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.templateMahnTexte.Appearance = Appearance2
        Me.templateMahnTexte.AutoScroll = True
        Me.templateMahnTexte.BackColor = System.Drawing.Color.WhiteSmoke
        Me.templateMahnTexte.Controls.Add(Me.SplitContainer1)
        Me.templateMahnTexte.Controls.Add(Me.UltraGroupBox5)
        Me.templateMahnTexte.DialogSettings.ControlBox = True
        Me.templateMahnTexte.DialogSettings.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.templateMahnTexte.Location = New System.Drawing.Point(40, 61)
        Me.templateMahnTexte.Name = "templateMahnTexte"
        Me.templateMahnTexte.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.templateMahnTexte.Size = New System.Drawing.Size(365, 266)
        Me.templateMahnTexte.TabIndex = 5
        Me.templateMahnTexte.UseAppStyling = False
        Me.templateMahnTexte.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(5, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.MahnKopf)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraLabel2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.MahnFuss)
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraLabel3)
        Me.SplitContainer1.Size = New System.Drawing.Size(355, 239)
        Me.SplitContainer1.SplitterDistance = 117
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 7
        '
        'MahnKopf
        '
        Appearance87.BorderColor = System.Drawing.Color.Silver
        Me.MahnKopf.Appearance = Appearance87
        Me.MahnKopf.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.MahnKopf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MahnKopf.Location = New System.Drawing.Point(0, 30)
        Me.MahnKopf.Multiline = True
        Me.MahnKopf.Name = "MahnKopf"
        Me.MahnKopf.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.MahnKopf.Size = New System.Drawing.Size(355, 87)
        Me.MahnKopf.TabIndex = 7
        Me.MahnKopf.UseAppStyling = False
        Me.MahnKopf.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance90.BackColor = System.Drawing.Color.Transparent
        Appearance90.FontData.SizeInPoints = 9.5!
        Appearance90.ForeColor = System.Drawing.Color.DimGray
        Appearance90.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance90
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(355, 30)
        Me.UltraLabel2.TabIndex = 6
        Me.UltraLabel2.Text = "Kopftext:"
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MahnFuss
        '
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Me.MahnFuss.Appearance = Appearance89
        Me.MahnFuss.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.MahnFuss.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MahnFuss.Location = New System.Drawing.Point(0, 30)
        Me.MahnFuss.Multiline = True
        Me.MahnFuss.Name = "MahnFuss"
        Me.MahnFuss.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.MahnFuss.Size = New System.Drawing.Size(355, 87)
        Me.MahnFuss.TabIndex = 8
        Me.MahnFuss.UseAppStyling = False
        Me.MahnFuss.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance85.BackColor = System.Drawing.Color.Transparent
        Appearance85.FontData.SizeInPoints = 9.5!
        Appearance85.ForeColor = System.Drawing.Color.DimGray
        Appearance85.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance85
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(355, 30)
        Me.UltraLabel3.TabIndex = 7
        Me.UltraLabel3.Text = "Fußtext:"
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox5
        '
        Appearance86.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox5.Appearance = Appearance86
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.UltraGroupBox5.ContentPadding.Bottom = 1
        Me.UltraGroupBox5.ContentPadding.Left = 6
        Me.UltraGroupBox5.ContentPadding.Top = 5
        Me.UltraGroupBox5.Controls.Add(Me.cmdCloseTexte)
        Me.UltraGroupBox5.Controls.Add(Me.cmdTexte)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox5.Location = New System.Drawing.Point(5, 239)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(355, 27)
        Me.UltraGroupBox5.TabIndex = 3
        Me.UltraGroupBox5.Tag = ""
        Me.UltraGroupBox5.UseAppStyling = False
        '
        'cmdCloseTexte
        '
        Me.cmdCloseTexte.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdCloseTexte.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCloseTexte.Location = New System.Drawing.Point(204, 5)
        Me.cmdCloseTexte.Name = "cmdCloseTexte"
        Me.cmdCloseTexte.Size = New System.Drawing.Size(75, 20)
        Me.cmdCloseTexte.TabIndex = 1
        Me.cmdCloseTexte.Text = "Abbrechen"
        Me.cmdCloseTexte.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdCloseTexte.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdTexte
        '
        Me.cmdTexte.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdTexte.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdTexte.Location = New System.Drawing.Point(279, 5)
        Me.cmdTexte.Name = "cmdTexte"
        Me.cmdTexte.Size = New System.Drawing.Size(75, 20)
        Me.cmdTexte.TabIndex = 0
        Me.cmdTexte.Text = "OK"
        Me.cmdTexte.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdTexte.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GridInfo
        '
        Me.GridInfo.Location = New System.Drawing.Point(441, 25)
        Me.GridInfo.Name = "GridInfo"
        Me.GridInfo.Size = New System.Drawing.Size(192, 225)
        Me.GridInfo.TabIndex = 4
        '
        'frmStamm_Fill_Panel
        '
        Me.frmStamm_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.frmStamm_Fill_Panel.Controls.Add(Me.LabelCount)
        Me.frmStamm_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmStamm_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmStamm_Fill_Panel.Location = New System.Drawing.Point(8, 59)
        Me.frmStamm_Fill_Panel.Name = "frmStamm_Fill_Panel"
        Me.frmStamm_Fill_Panel.Size = New System.Drawing.Size(784, 583)
        Me.frmStamm_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Appearance64.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance64.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraTabControl1.Appearance = Appearance64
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
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl10)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl11)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.GridStamm, Me.UltraOptionSK, Me.PanelDefaultCostCenter, Me.UltraPanel2})
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(784, 562)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl1.TabIndex = 0
        Me.UltraTabControl1.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowFixedWithOverflow
        Me.UltraTabControl1.TabPadding = New System.Drawing.Size(1, 2)
        Appearance23.Image = Global.ElroVio.My.Resources.Resources.contactman
        UltraTab1.Appearance = Appearance23
        UltraTab1.Key = "Anr"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Anrede"
        Appearance25.Image = Global.ElroVio.My.Resources.Resources.contactman
        UltraTab2.Appearance = Appearance25
        UltraTab2.Key = "Titel"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Titel"
        Appearance26.Image = Global.ElroVio.My.Resources.Resources.contactman
        UltraTab3.Appearance = Appearance26
        UltraTab3.Key = "KatA"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Kategorie"
        Appearance27.Image = Global.ElroVio.My.Resources.Resources.contactman
        UltraTab4.Appearance = Appearance27
        UltraTab4.Key = "kStatus"
        UltraTab4.TabPage = Me.UltraTabPageControl10
        UltraTab4.Text = "Status"
        UltraTab4.ToolTipText = "Adress- Status, z.B. Barzahler etc."
        Appearance28.Image = Global.ElroVio.My.Resources.Resources.OP10_Euro_24
        UltraTab5.Appearance = Appearance28
        UltraTab5.Key = "ZZ"
        UltraTab5.TabPage = Me.UltraTabPageControl6
        UltraTab5.Text = "Zahlungsgziele"
        Appearance29.Image = Global.ElroVio.My.Resources.Resources.OP10_Euro_24
        UltraTab6.Appearance = Appearance29
        UltraTab6.Key = "MV"
        UltraTab6.TabPage = Me.UltraTabPageControl7
        UltraTab6.Text = "Mahnverfahren"
        Appearance30.Image = Global.ElroVio.My.Resources.Resources.OP10_Euro_24
        UltraTab7.Appearance = Appearance30
        UltraTab7.Key = "SK"
        UltraTab7.TabPage = Me.UltraTabPageControl5
        UltraTab7.Text = "Sachkonten"
        Appearance31.Image = Global.ElroVio.My.Resources.Resources.OP10_Gears_24
        UltraTab8.Appearance = Appearance31
        UltraTab8.Key = "Bank"
        UltraTab8.TabPage = Me.UltraTabPageControl4
        UltraTab8.Text = "Bank"
        Appearance32.Image = Global.ElroVio.My.Resources.Resources.OP10_Gears_24
        UltraTab9.Appearance = Appearance32
        UltraTab9.Key = "MWST"
        UltraTab9.TabPage = Me.UltraTabPageControl8
        UltraTab9.Text = "MWST-Sätze"
        Appearance33.Image = Global.ElroVio.My.Resources.Resources.OP10_Gears_24
        UltraTab10.Appearance = Appearance33
        UltraTab10.Key = "CostC"
        UltraTab10.TabPage = Me.UltraTabPageControl11
        UltraTab10.Text = "Kostenstellen"
        UltraTab11.TabPage = Me.UltraTabPageControl9
        UltraTab11.Text = "Hidden"
        UltraTab11.Visible = False
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9, UltraTab10, UltraTab11})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.GridStamm)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.UltraOptionSK)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.PanelDefaultCostCenter)
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.UltraPanel2)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(782, 515)
        '
        'LabelCount
        '
        Appearance35.BackColor = System.Drawing.Color.Transparent
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.TextVAlignAsString = "Middle"
        Me.LabelCount.Appearance = Appearance35
        Me.LabelCount.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelCount.Location = New System.Drawing.Point(0, 562)
        Me.LabelCount.Name = "LabelCount"
        Me.LabelCount.Padding = New System.Drawing.Size(8, 0)
        Me.LabelCount.Size = New System.Drawing.Size(784, 21)
        Me.LabelCount.TabIndex = 5
        Me.LabelCount.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_frmStamm_Toolbars_Dock_Area_Left
        '
        Me._frmStamm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmStamm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmStamm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmStamm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmStamm_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmStamm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 59)
        Me._frmStamm_Toolbars_Dock_Area_Left.Name = "_frmStamm_Toolbars_Dock_Area_Left"
        Me._frmStamm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 583)
        Me._frmStamm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmStamm_Toolbars_Dock_Area_Right
        '
        Me._frmStamm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmStamm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmStamm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmStamm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmStamm_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmStamm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(792, 59)
        Me._frmStamm_Toolbars_Dock_Area_Right.Name = "_frmStamm_Toolbars_Dock_Area_Right"
        Me._frmStamm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 583)
        Me._frmStamm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmStamm_Toolbars_Dock_Area_Top
        '
        Me._frmStamm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmStamm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmStamm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmStamm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmStamm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmStamm_Toolbars_Dock_Area_Top.Name = "_frmStamm_Toolbars_Dock_Area_Top"
        Me._frmStamm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(800, 59)
        Me._frmStamm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmStamm_Toolbars_Dock_Area_Bottom
        '
        Me._frmStamm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmStamm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmStamm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmStamm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmStamm_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frmStamm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 642)
        Me._frmStamm_Toolbars_Dock_Area_Bottom.Name = "_frmStamm_Toolbars_Dock_Area_Bottom"
        Me._frmStamm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(800, 8)
        Me._frmStamm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'UltraFlowLayoutManager1
        '
        Me.UltraFlowLayoutManager1.ContainerControl = Me.UltraPanel1.ClientArea
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        Me.UltraFlowLayoutManager1.Margins.Bottom = 5
        Me.UltraFlowLayoutManager1.Margins.Left = 5
        Me.UltraFlowLayoutManager1.Margins.Right = 5
        Me.UltraFlowLayoutManager1.Margins.Top = 5
        '
        'frmStamm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 650)
        Me.Controls.Add(Me.frmStamm_Fill_Panel)
        Me.Controls.Add(Me._frmStamm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmStamm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmStamm_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmStamm_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmStamm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stammdaten"
        CType(Me.GridStamm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionSK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDefaultCostCenter.ClientArea.ResumeLayout(False)
        Me.PanelDefaultCostCenter.ClientArea.PerformLayout()
        Me.PanelDefaultCostCenter.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.PerformLayout()
        Me.UltraPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        Me.PanelImportFlag.ResumeLayout(False)
        Me.PanelImportFlag.PerformLayout()
        CType(Me.templateMahnTexte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.templateMahnTexte.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.MahnKopf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MahnFuss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        CType(Me.GridInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmStamm_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
