Partial Class FListe
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FListe))
        Dim Neu10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Edit7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Del5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Del")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Window6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Window")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim letter2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("letter")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim InfoPhone As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfoPhone")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim menProjekt As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menProjekt")
        Dim Neu11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Edit4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim letter3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("letter")
        Dim Del4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Del")
        Dim InfoPhone2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("InfoPhone")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim FMenu As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("FMenu")
        Dim Status As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Status")
        Dim txtFilter As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("txtFilter")
        Dim Beenden10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Beenden")
        Dim Adressen5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Adressen")
        Dim Artikel10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Artikel")
        Dim Mailing2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Mailing")
        Dim menExtra As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menExtra")
        Dim Kasse16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kasse")
        Dim MWSt3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MW")
        Dim PI1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PI")
        Dim calculator16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("calculator")
        Dim Lists3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Listen")
        Dim AllTXTVorlage As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TXT")
        Dim SerienBrief13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZV")
        Dim Programm1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Programm")
        Dim Aktievirt1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Aktiviert")
        Dim confSN2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("confSN")
        Dim Release3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Release")
        Dim _PanelProject_Toolbars_Dock_Area_Right_DockedAreaLocation As System.Drawing.Point
        Dim _PanelProject_Toolbars_Dock_Area_Right_DockedAreaSize As System.Drawing.Size
        Dim _PanelProject_Toolbars_Dock_Area_Bottom_DockedAreaLocation As System.Drawing.Point
        Dim _PanelProject_Toolbars_Dock_Area_Bottom_DockedAreaSize As System.Drawing.Size
        Dim _PanelProject_Toolbars_Dock_Area_Top_DockedAreaLocation As System.Drawing.Point
        Dim _PanelProject_Toolbars_Dock_Area_Top_DockedAreaSize As System.Drawing.Size
        Dim UltraNumericEditor1_Location As System.Drawing.Point
        Dim UltraNumericEditor1_Size As System.Drawing.Size
        Dim TextControl2_Location As System.Drawing.Point
        Dim TextControl2_Size As System.Drawing.Size
        Dim UltraTabPageControl5_Location As System.Drawing.Point
        Dim UltraTabPageControl5_Size As System.Drawing.Size
        Dim UltraGroupBoxProgress_Location As System.Drawing.Point
        Dim UltraGroupBoxProgress_Size As System.Drawing.Size
        Dim SdsDateRangeEditor1_Padding As System.Windows.Forms.Padding
        Dim SdsDateRangeEditor1_CMDButtonPadding As System.Drawing.Size
        Dim UltraPanelMainMenu_Location As System.Drawing.Point
        Dim UltraPanelMainMenu_Size As System.Drawing.Size
        Dim Panel1_Padding As System.Windows.Forms.Padding
        Dim Panel1_Location As System.Drawing.Point
        Dim Panel1_Size As System.Drawing.Size
        Dim Panel5_Padding As System.Windows.Forms.Padding
        Dim Panel5_Location As System.Drawing.Point
        Dim Panel5_Size As System.Drawing.Size
        Dim cmdACTV_Padding As System.Drawing.Size
        Dim cmdACTV_Size As System.Drawing.Size
        Dim cmdInfo_Padding As System.Drawing.Size
        Dim cmdInfo_Size As System.Drawing.Size
        Dim cmdDataBase_Padding As System.Drawing.Size
        Dim cmdDataBase_Size As System.Drawing.Size
        Dim cmdDatabaseBackup_Padding As System.Drawing.Size
        Dim cmdDatabaseBackup_Size As System.Drawing.Size
        Dim cmdRefresh_Padding As System.Drawing.Size
        Dim cmdRefresh_Size As System.Drawing.Size
        Dim UltraLabel3_ImageSize As System.Drawing.Size
        Dim UltraLabel3_Padding As System.Drawing.Size
        Dim UltraLabel3_Size As System.Drawing.Size
        Dim FListeUnpinnedTabAreaLeft_Location As System.Drawing.Point
        Dim FListeUnpinnedTabAreaLeft_Size As System.Drawing.Size
        Dim FListeUnpinnedTabAreaRight_Location As System.Drawing.Point
        Dim FListeUnpinnedTabAreaRight_Size As System.Drawing.Size
        Dim FListeUnpinnedTabAreaTop_Location As System.Drawing.Point
        Dim FListeUnpinnedTabAreaTop_Size As System.Drawing.Size
        Dim FListeUnpinnedTabAreaBottom_Location As System.Drawing.Point
        Dim FListeUnpinnedTabAreaBottom_Size As System.Drawing.Size
        Dim FListeAutoHideControl_Location As System.Drawing.Point
        Dim FListeAutoHideControl_Size As System.Drawing.Size
        Dim _MasterPanel_Toolbars_Dock_Area_Left_DockedAreaLocation As System.Drawing.Point
        Dim _MasterPanel_Toolbars_Dock_Area_Left_DockedAreaSize As System.Drawing.Size

        Me.UltraToolbarsManager2.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        Appearance48.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        Neu10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance48
        Neu10.SharedPropsInternal.Caption = "Neu"
        Appearance49.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        Edit7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance49
        Edit7.SharedPropsInternal.Caption = "Ändern"
        Appearance50.Image = CType(resources.GetObject("Appearance50.Image"), Object)
        Del5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance50
        Del5.SharedPropsInternal.Caption = "Löschen"
        Appearance51.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        Window6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance51
        Window6.SharedPropsInternal.Caption = "Anordnung"
        Window6.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        Window6.SharedPropsInternal.ToolTipText = "Fensteranordnung ändern."
        Appearance52.Image = CType(resources.GetObject("Appearance52.Image"), Object)
        letter2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance52
        letter2.SharedPropsInternal.Caption = "Brief"
        Appearance53.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        InfoPhone.SharedPropsInternal.AppearancesSmall.Appearance = Appearance53
        InfoPhone.SharedPropsInternal.Caption = "Telefon und Internet"
        InfoPhone.SharedPropsInternal.ToolTipText = "Verbindungsdaten anzeigen."
        menProjekt.SharedPropsInternal.Caption = "Projekt"
        InfoPhone2.InstanceProps.IsFirstInGroup = True
        menProjekt.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Neu11, Edit4, letter3, Del4, InfoPhone2})
        Me.UltraToolbarsManager2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Neu10, Edit7, Del5, Window6, letter2, InfoPhone, menProjekt})
        Me.UltraToolbarsManager2.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me._PanelProject_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelProject_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._PanelProject_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PanelProject_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        _PanelProject_Toolbars_Dock_Area_Right_DockedAreaLocation = New System.Drawing.Point(260, 24)
        Me._PanelProject_Toolbars_Dock_Area_Right.Location = _PanelProject_Toolbars_Dock_Area_Right_DockedAreaLocation
        Me._PanelProject_Toolbars_Dock_Area_Right.Name = "_PanelProject_Toolbars_Dock_Area_Right"
        _PanelProject_Toolbars_Dock_Area_Right_DockedAreaSize = New System.Drawing.Size(0, 76)
        Me._PanelProject_Toolbars_Dock_Area_Right.Size = _PanelProject_Toolbars_Dock_Area_Right_DockedAreaSize
        Me._PanelProject_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        Me._PanelProject_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelProject_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._PanelProject_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._PanelProject_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        _PanelProject_Toolbars_Dock_Area_Bottom_DockedAreaLocation = New System.Drawing.Point(0, 100)
        Me._PanelProject_Toolbars_Dock_Area_Bottom.Location = _PanelProject_Toolbars_Dock_Area_Bottom_DockedAreaLocation
        Me._PanelProject_Toolbars_Dock_Area_Bottom.Name = "_PanelProject_Toolbars_Dock_Area_Bottom"
        _PanelProject_Toolbars_Dock_Area_Bottom_DockedAreaSize = New System.Drawing.Size(260, 0)
        Me._PanelProject_Toolbars_Dock_Area_Bottom.Size = _PanelProject_Toolbars_Dock_Area_Bottom_DockedAreaSize
        Me._PanelProject_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        Me._PanelProject_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PanelProject_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._PanelProject_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._PanelProject_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        _PanelProject_Toolbars_Dock_Area_Top_DockedAreaLocation = New System.Drawing.Point(0, 0)
        Me._PanelProject_Toolbars_Dock_Area_Top.Location = _PanelProject_Toolbars_Dock_Area_Top_DockedAreaLocation
        Me._PanelProject_Toolbars_Dock_Area_Top.Name = "_PanelProject_Toolbars_Dock_Area_Top"
        _PanelProject_Toolbars_Dock_Area_Top_DockedAreaSize = New System.Drawing.Size(260, 24)
        Me._PanelProject_Toolbars_Dock_Area_Top.Size = _PanelProject_Toolbars_Dock_Area_Top_DockedAreaSize
        Me._PanelProject_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager2
        Me.UltraTabData.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabData.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabData.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabData.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabData.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabData.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabData.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabData.MaxTabWidth = 150
        Me.UltraTabData.Name = "UltraTabData"
        Appearance54.FontData.SizeInPoints = 11.0!
        Me.UltraTabData.SelectedTabAppearance = Appearance54
        Me.UltraTabData.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabData.Size = New System.Drawing.Size(784, 491)
        Me.UltraTabData.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabData.TabIndex = 5
        Me.UltraTabData.TabPadding = New System.Drawing.Size(0, 3)
        UltraTab1.Key = "F"
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "Faktura"
        UltraTab2.Key = "R"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Rechnungen"
        UltraTab3.Key = "AB"
        UltraTab3.TabPage = Me.UltraTabPageControl7
        UltraTab3.Text = "Aufträge"
        UltraTab4.Key = "A"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Angebote"
        UltraTab5.Key = "SV"
        UltraTab5.TabPage = Me.UltraTabPageControl9
        UltraTab5.Text = "Schriftverkehr"
        Me.UltraTabData.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.UltraTabData.UseAppStyling = False
        Me.UltraTabData.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.UltraTabData.ViewStyle = CType(4, Infragistics.Win.UltraWinTabControl.ViewStyle)
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(784, 491)
        Appearance55.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxProgress.Appearance = Appearance55
        Me.UltraGroupBoxProgress.BorderStyle = CType(12, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBoxProgress.ContentAreaAppearance = Appearance13
        Me.UltraGroupBoxProgress.ContentPadding.Bottom = 8
        Me.UltraGroupBoxProgress.ContentPadding.Left = 10
        Me.UltraGroupBoxProgress.ContentPadding.Right = 10
        Me.UltraGroupBoxProgress.ContentPadding.Top = 10
        Me.UltraGroupBoxProgress.Controls.Add(Me.UltraProgressBar1)
        UltraGroupBoxProgress_Location = New System.Drawing.Point(643, 46)
        Me.UltraGroupBoxProgress.Location = UltraGroupBoxProgress_Location
        Me.UltraGroupBoxProgress.Name = "UltraGroupBoxProgress"
        UltraGroupBoxProgress_Size = New System.Drawing.Size(199, 32)
        Me.UltraGroupBoxProgress.Size = UltraGroupBoxProgress_Size
        Me.UltraGroupBoxProgress.TabIndex = 26
        Me.UltraGroupBoxProgress.UseAppStyling = False
        Me.UltraProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraProgressBar1.Location = New System.Drawing.Point(12, 10)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(175, 12)
        Me.UltraProgressBar1.Step = 1
        Me.UltraProgressBar1.TabIndex = 2
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.TextVisible = False
        Me.UltraNumericEditor1.Dock = System.Windows.Forms.DockStyle.Left
        UltraNumericEditor1_Location = New System.Drawing.Point(435, 0)
        Me.UltraNumericEditor1.Location = UltraNumericEditor1_Location
        Me.UltraNumericEditor1.MaskInput = "nn"
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraNumericEditor1_Size = New System.Drawing.Size(63, 21)
        Me.UltraNumericEditor1.Size = UltraNumericEditor1_Size
        Me.UltraNumericEditor1.TabIndex = 27
        Me.UltraNumericEditor1.Visible = False
        Me.TextControl2.Font = New System.Drawing.Font("Arial", 10.0!)
        TextControl2_Location = New System.Drawing.Point(6, 40)
        Me.TextControl2.Location = TextControl2_Location
        Me.TextControl2.Name = "TextControl2"
        Me.TextControl2.PageMargins.Bottom = 79
        Me.TextControl2.PageMargins.Left = 79
        Me.TextControl2.PageMargins.Right = 79
        Me.TextControl2.PageMargins.Top = 79
        TextControl2_Size = New System.Drawing.Size(100, 100)
        Me.TextControl2.Size = TextControl2_Size
        Me.TextControl2.TabIndex = 0
        UltraTabPageControl5_Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Location = UltraTabPageControl5_Location
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        UltraTabPageControl5_Size = New System.Drawing.Size(772, 30)
        Me.UltraTabPageControl5.Size = UltraTabPageControl5_Size
        Me.FListe_Fill_Panel.BackColor = System.Drawing.Color.Transparent
        Me.FListe_Fill_Panel.Controls.Add(Me.SplitContainer1)
        Me.FListe_Fill_Panel.Controls.Add(Me.TextControl2)
        Me.FListe_Fill_Panel.Controls.Add(Me.UltraPanelDateRange)
        Me.FListe_Fill_Panel.Controls.Add(Me.UltraPanelMainMenu)
        Me.FListe_Fill_Panel.Controls.Add(Me.UltraGroupBoxProgress)
        Me.FListe_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FListe_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FListe_Fill_Panel.Location = New System.Drawing.Point(0, 33)
        Me.FListe_Fill_Panel.Name = "FListe_Fill_Panel"
        Me.FListe_Fill_Panel.Size = New System.Drawing.Size(784, 531)
        Me.FListe_Fill_Panel.TabIndex = 0
        Me.UltraPanelDateRange.ClientArea.Controls.Add(Me.UltraNumericEditor1)
        Me.UltraPanelDateRange.ClientArea.Controls.Add(Me.SdsDateRangeEditor1)
        Me.UltraPanelDateRange.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanelDateRange.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanelDateRange.Name = "UltraPanelDateRange"
        Me.UltraPanelDateRange.Size = New System.Drawing.Size(784, 40)
        Me.UltraPanelDateRange.TabIndex = 28
        Me.SdsDateRangeEditor1.BackColor = System.Drawing.Color.Transparent
        Me.SdsDateRangeEditor1.CaptionFontSize = 12.0!
        Me.SdsDateRangeEditor1.CMDButtonNavImage = 0
        SdsDateRangeEditor1_CMDButtonPadding = New System.Drawing.Size(1, 1)
        Me.SdsDateRangeEditor1.CMDButtonPadding = SdsDateRangeEditor1_CMDButtonPadding
        Me.SdsDateRangeEditor1.CMDButtonWidth = 35
        Me.SdsDateRangeEditor1.CMDWheelEnablead = True
        Me.SdsDateRangeEditor1.DateRangeType = sdsDateRangeEditor.TypeDateRange.rollMonat
        Me.SdsDateRangeEditor1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SdsDateRangeEditor1.Location = New System.Drawing.Point(0, 0)
        Me.SdsDateRangeEditor1.Name = "SdsDateRangeEditor1"
        SdsDateRangeEditor1_Padding = New System.Windows.Forms.Padding(14, 8, 0, 6)
        Me.SdsDateRangeEditor1.Padding = SdsDateRangeEditor1_Padding
        Me.SdsDateRangeEditor1.Size = New System.Drawing.Size(435, 40)
        Me.SdsDateRangeEditor1.SupportFreeRange = False
        Me.SdsDateRangeEditor1.SupportMonth = True
        Me.SdsDateRangeEditor1.SupportQuarter = False
        Me.SdsDateRangeEditor1.SupportYear = False
        Me.SdsDateRangeEditor1.TabIndex = 28
        Me.SdsDateRangeEditor1.ToolBarUseDropDown = False
        Me.SdsDateRangeEditor1.UseStatisticSequence = False
        Me.UltraPanelMainMenu.ClientArea.Controls.Add(Me.Panel1)
        Me.UltraPanelMainMenu.ClientArea.Controls.Add(Me.UltraTabControl1)
        UltraPanelMainMenu_Location = New System.Drawing.Point(15, 74)
        Me.UltraPanelMainMenu.Location = UltraPanelMainMenu_Location
        Me.UltraPanelMainMenu.Name = "UltraPanelMainMenu"
        UltraPanelMainMenu_Size = New System.Drawing.Size(615, 440)
        Me.UltraPanelMainMenu.Size = UltraPanelMainMenu_Size
        Me.UltraPanelMainMenu.TabIndex = 8
        Me.UltraPanelMainMenu.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.LabelActivation)
        Me.Panel1.Controls.Add(Me.LabelVersion)
        Me.Panel1.Controls.Add(Me.LabelApplicationType)
        Me.Panel1.Controls.Add(Me.LabelApplication)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Panel1_Location = New System.Drawing.Point(425, 0)
        Me.Panel1.Location = Panel1_Location
        Me.Panel1.Name = "Panel1"
        Panel1_Padding = New System.Windows.Forms.Padding(5, 15, 8, 0)
        Me.Panel1.Padding = Panel1_Padding
        Panel1_Size = New System.Drawing.Size(190, 440)
        Me.Panel1.Size = Panel1_Size
        Me.Panel1.TabIndex = 17
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.cmdDatabaseBackup)
        Me.Panel5.Controls.Add(Me.cmdRefresh)
        Me.Panel5.Controls.Add(Me.cmdDataBase)
        Me.Panel5.Controls.Add(Me.cmdInfo)
        Me.Panel5.Controls.Add(Me.cmdACTV)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Panel5_Location = New System.Drawing.Point(5, 188)
        Me.Panel5.Location = Panel5_Location
        Me.Panel5.Name = "Panel5"
        Panel5_Padding = New System.Windows.Forms.Padding(0, 20, 0, 5)
        Me.Panel5.Padding = Panel5_Padding
        Panel5_Size = New System.Drawing.Size(177, 252)
        Me.Panel5.Size = Panel5_Size
        Me.Panel5.TabIndex = 22
        Appearance23.TextHAlignAsString = "Left"
        Me.cmdDatabaseBackup.Appearance = Appearance23
        Me.cmdDatabaseBackup.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdDatabaseBackup.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdDatabaseBackup.Location = New System.Drawing.Point(0, 132)
        Me.cmdDatabaseBackup.Name = "cmdDatabaseBackup"
        cmdDatabaseBackup_Padding = New System.Drawing.Size(8, 0)
        Me.cmdDatabaseBackup.Padding = cmdDatabaseBackup_Padding
        cmdDatabaseBackup_Size = New System.Drawing.Size(177, 28)
        Me.cmdDatabaseBackup.Size = cmdDatabaseBackup_Size
        Me.cmdDatabaseBackup.StyleSetName = "Special"
        Me.cmdDatabaseBackup.TabIndex = 21
        Me.cmdDatabaseBackup.Text = "Datenbanksicherung"
        Me.cmdDatabaseBackup.UseAppStyling = False
        Me.cmdDatabaseBackup.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Appearance56.TextHAlignAsString = "Left"
        Me.cmdRefresh.Appearance = Appearance56
        Me.cmdRefresh.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdRefresh.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdRefresh.Location = New System.Drawing.Point(0, 104)
        Me.cmdRefresh.Name = "cmdRefresh"
        cmdRefresh_Padding = New System.Drawing.Size(8, 0)
        Me.cmdRefresh.Padding = cmdRefresh_Padding
        cmdRefresh_Size = New System.Drawing.Size(177, 28)
        Me.cmdRefresh.Size = cmdRefresh_Size
        Me.cmdRefresh.StyleSetName = "Special"
        Me.cmdRefresh.TabIndex = 19
        Me.cmdRefresh.Text = "Daten aktualisieren"
        Me.cmdRefresh.UseAppStyling = False
        Me.cmdRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Appearance57.TextHAlignAsString = "Left"
        Me.cmdDataBase.Appearance = Appearance57
        Me.cmdDataBase.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdDataBase.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdDataBase.Location = New System.Drawing.Point(0, 76)
        Me.cmdDataBase.Name = "cmdDataBase"
        cmdDataBase_Padding = New System.Drawing.Size(8, 0)
        Me.cmdDataBase.Padding = cmdDataBase_Padding
        cmdDataBase_Size = New System.Drawing.Size(177, 28)
        Me.cmdDataBase.Size = cmdDataBase_Size
        Me.cmdDataBase.StyleSetName = "Special"
        Me.cmdDataBase.TabIndex = 18
        Me.cmdDataBase.Text = "Datenbankverbindung"
        Me.cmdDataBase.UseAppStyling = False
        Me.cmdDataBase.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Appearance58.TextHAlignAsString = "Left"
        Me.cmdInfo.Appearance = Appearance58
        Me.cmdInfo.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdInfo.Location = New System.Drawing.Point(0, 48)
        Me.cmdInfo.Name = "cmdInfo"
        cmdInfo_Padding = New System.Drawing.Size(8, 0)
        Me.cmdInfo.Padding = cmdInfo_Padding
        cmdInfo_Size = New System.Drawing.Size(177, 28)
        Me.cmdInfo.Size = cmdInfo_Size
        Me.cmdInfo.StyleSetName = "Special"
        Me.cmdInfo.TabIndex = 17
        Me.cmdInfo.Text = "Über"
        Me.cmdInfo.UseAppStyling = False
        Me.cmdInfo.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Appearance59.TextHAlignAsString = "Left"
        Me.cmdACTV.Appearance = Appearance59
        Me.cmdACTV.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdACTV.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdACTV.Location = New System.Drawing.Point(0, 20)
        Me.cmdACTV.Name = "cmdACTV"
        cmdACTV_Padding = New System.Drawing.Size(8, 0)
        Me.cmdACTV.Padding = cmdACTV_Padding
        cmdACTV_Size = New System.Drawing.Size(177, 28)
        Me.cmdACTV.Size = cmdACTV_Size
        Me.cmdACTV.StyleSetName = "Special"
        Me.cmdACTV.TabIndex = 15
        Me.cmdACTV.Text = "Aktivierung"
        Me.cmdACTV.UseAppStyling = False
        Me.cmdACTV.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Appearance60.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance60.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance60.TextHAlignAsString = "Center"
        Me.LabelActivation.Appearance = Appearance60
        Me.LabelActivation.AutoSize = True
        Me.LabelActivation.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelActivation.Location = New System.Drawing.Point(5, 170)
        Me.LabelActivation.Name = "LabelActivation"
        Me.LabelActivation.Padding = New System.Drawing.Size(0, 2)
        Me.LabelActivation.Size = New System.Drawing.Size(177, 18)
        Me.LabelActivation.TabIndex = 16
        Me.LabelActivation.Text = "Das Programm ist nicht aktiviert"
        Appearance61.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance61.TextHAlignAsString = "Center"
        Me.LabelVersion.Appearance = Appearance61
        Me.LabelVersion.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelVersion.Location = New System.Drawing.Point(5, 123)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(177, 47)
        Me.LabelVersion.TabIndex = 14
        Me.LabelVersion.Text = "Version"
        Appearance62.AlphaLevel = CType(170, Short)
        Appearance62.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance62.FontData.SizeInPoints = 10.0!
        Appearance62.TextHAlignAsString = "Center"
        Appearance62.TextVAlignAsString = "Top"
        Me.LabelApplicationType.Appearance = Appearance62
        Me.LabelApplicationType.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelApplicationType.Location = New System.Drawing.Point(5, 98)
        Me.LabelApplicationType.Name = "LabelApplicationType"
        Me.LabelApplicationType.Size = New System.Drawing.Size(177, 25)
        Me.LabelApplicationType.TabIndex = 20
        Me.LabelApplicationType.Text = "Typ"
        Appearance63.AlphaLevel = CType(170, Short)
        Appearance63.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance63.FontData.BoldAsString = "True"
        Appearance63.FontData.SizeInPoints = 10.0!
        Appearance63.Image = CType(resources.GetObject("Appearance67.Image"), Object)
        Appearance63.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance63.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance63.TextHAlignAsString = "Center"
        Appearance63.TextVAlignAsString = "Middle"
        Me.LabelApplication.Appearance = Appearance63
        Me.LabelApplication.Dock = System.Windows.Forms.DockStyle.Top
        UltraLabel3_ImageSize = New System.Drawing.Size(32, 32)
        Me.LabelApplication.ImageSize = UltraLabel3_ImageSize
        Me.LabelApplication.Location = New System.Drawing.Point(5, 15)
        Me.LabelApplication.Name = "LabelApplication"
        UltraLabel3_Padding = New System.Drawing.Size(0, 10)
        Me.LabelApplication.Padding = UltraLabel3_Padding
        UltraLabel3_Size = New System.Drawing.Size(177, 83)
        Me.LabelApplication.Size = UltraLabel3_Size
        Me.LabelApplication.TabIndex = 13
        Me.LabelApplication.Text = "Programm"
        Me.UltraTabControl1.AutoSelect = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl1.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraTabControl1.Location = New System.Drawing.Point(10, 10)
        Me.UltraTabControl1.MinTabWidth = 100
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(410, 416)
        Me.UltraTabControl1.Style = CType(13, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 11
        UltraTab6.TabPage = Me.UltraTabPageControl8
        UltraTab6.Text = "Hauptmenü"
        UltraTab7.TabPage = Me.UltraTabPageControl2
        UltraTab7.Text = "Einstellungen"
        UltraTab8.TabPage = Me.UltraTabPageControl3
        UltraTab8.Text = "Stammdaten"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab7, UltraTab8})
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.UltraTabControl1.ViewStyle = CType(4, Infragistics.Win.UltraWinTabControl.ViewStyle)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(408, 385)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.UltraDockManager1.CaptionStyle = CType(6, Infragistics.Win.UltraWinDock.CaptionStyle)
        Appearance64.BackColor = System.Drawing.Color.White
        Appearance64.BackColor2 = System.Drawing.Color.LightGray
        Appearance64.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraDockManager1.DefaultPaneSettings.Appearance = Appearance64
        Me.UltraDockManager1.DragWindowStyle = CType(2, Infragistics.Win.UltraWinDock.DragWindowStyle)
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.ShowCloseButton = False
        Me.UltraDockManager1.SplitterBarWidth = 0
        Me.UltraDockManager1.UseAppStyling = False
        Me.UltraDockManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me._FListeUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._FListeUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FListeUnpinnedTabAreaLeft_Location = New System.Drawing.Point(8, 28)
        Me._FListeUnpinnedTabAreaLeft.Location = FListeUnpinnedTabAreaLeft_Location
        Me._FListeUnpinnedTabAreaLeft.Name = "_FListeUnpinnedTabAreaLeft"
        Me._FListeUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        FListeUnpinnedTabAreaLeft_Size = New System.Drawing.Size(0, 564)
        Me._FListeUnpinnedTabAreaLeft.Size = FListeUnpinnedTabAreaLeft_Size
        Me._FListeUnpinnedTabAreaLeft.TabIndex = 5
        Me._FListeUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._FListeUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FListeUnpinnedTabAreaRight_Location = New System.Drawing.Point(792, 28)
        Me._FListeUnpinnedTabAreaRight.Location = FListeUnpinnedTabAreaRight_Location
        Me._FListeUnpinnedTabAreaRight.Name = "_FListeUnpinnedTabAreaRight"
        Me._FListeUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        FListeUnpinnedTabAreaRight_Size = New System.Drawing.Size(0, 564)
        Me._FListeUnpinnedTabAreaRight.Size = FListeUnpinnedTabAreaRight_Size
        Me._FListeUnpinnedTabAreaRight.TabIndex = 6
        Me._FListeUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._FListeUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FListeUnpinnedTabAreaTop_Location = New System.Drawing.Point(8, 28)
        Me._FListeUnpinnedTabAreaTop.Location = FListeUnpinnedTabAreaTop_Location
        Me._FListeUnpinnedTabAreaTop.Name = "_FListeUnpinnedTabAreaTop"
        Me._FListeUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        FListeUnpinnedTabAreaTop_Size = New System.Drawing.Size(784, 0)
        Me._FListeUnpinnedTabAreaTop.Size = FListeUnpinnedTabAreaTop_Size
        Me._FListeUnpinnedTabAreaTop.TabIndex = 7
        Me._FListeUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._FListeUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FListeUnpinnedTabAreaBottom_Location = New System.Drawing.Point(8, 592)
        Me._FListeUnpinnedTabAreaBottom.Location = FListeUnpinnedTabAreaBottom_Location
        Me._FListeUnpinnedTabAreaBottom.Name = "_FListeUnpinnedTabAreaBottom"
        Me._FListeUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        FListeUnpinnedTabAreaBottom_Size = New System.Drawing.Size(784, 0)
        Me._FListeUnpinnedTabAreaBottom.Size = FListeUnpinnedTabAreaBottom_Size
        Me._FListeUnpinnedTabAreaBottom.TabIndex = 8
        Me._FListeAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FListeAutoHideControl_Location = New System.Drawing.Point(4, 438)
        Me._FListeAutoHideControl.Location = FListeAutoHideControl_Location
        Me._FListeAutoHideControl.Name = "_FListeAutoHideControl"
        Me._FListeAutoHideControl.Owner = Me.UltraDockManager1
        FListeAutoHideControl_Size = New System.Drawing.Size(774, 137)
        Me._FListeAutoHideControl.Size = FListeAutoHideControl_Size
        Me._FListeAutoHideControl.TabIndex = 9
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = CType(3, Infragistics.Win.ToolTipDisplayStyle)
        Me.UltraToolTipManager1.UseAppStyling = False
        Me.ImgTypRechnung.ImageStream = CType(resources.GetObject("ImgTypRechnung.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgTypRechnung.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgTypRechnung.Images.SetKeyName(0, "")
        Me.ImgTypRechnung.Images.SetKeyName(1, "")
        Me.ImgTypRechnung.Images.SetKeyName(2, "")
        Me.ImagesOption.ImageStream = CType(resources.GetObject("ImagesOption.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagesOption.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagesOption.Images.SetKeyName(0, "")
        Me.ImagesOption.Images.SetKeyName(1, "")
        Me.ImagesOption.Images.SetKeyName(2, "")
        Me.ImagesOption.Images.SetKeyName(3, "")
        Me.ImagesOption.Images.SetKeyName(4, "")
        Me.ImagesOption.Images.SetKeyName(5, "")
        Me.ImagesOption.Images.SetKeyName(6, "")
        Me.ImagesOption.Images.SetKeyName(7, "")
        Me.ImagesOption.Images.SetKeyName(8, "")
        Me.ImagesOption.Images.SetKeyName(9, "")
        Me.ImagesOption.Images.SetKeyName(10, "")
        Me.ImagesOption.Images.SetKeyName(11, "")
        Me.MasterPanel.Controls.Add(Me.FListe_Fill_Panel)
        Me.MasterPanel.Controls.Add(Me._MasterPanel_Toolbars_Dock_Area_Left)
        Me.MasterPanel.Controls.Add(Me._MasterPanel_Toolbars_Dock_Area_Right)
        Me.MasterPanel.Controls.Add(Me._MasterPanel_Toolbars_Dock_Area_Bottom)
        Me.MasterPanel.Controls.Add(Me._MasterPanel_Toolbars_Dock_Area_Top)
        Me.MasterPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MasterPanel.Location = New System.Drawing.Point(8, 28)
        Me.MasterPanel.Name = "MasterPanel"
        Me.MasterPanel.Size = New System.Drawing.Size(784, 564)
        Me.MasterPanel.TabIndex = 14
        Me._MasterPanel_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MasterPanel_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MasterPanel_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MasterPanel_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        _MasterPanel_Toolbars_Dock_Area_Left_DockedAreaLocation = New System.Drawing.Point(0, 33)
        Me._MasterPanel_Toolbars_Dock_Area_Left.Location = _MasterPanel_Toolbars_Dock_Area_Left_DockedAreaLocation
        Me._MasterPanel_Toolbars_Dock_Area_Left.Name = "_MasterPanel_Toolbars_Dock_Area_Left"
        _MasterPanel_Toolbars_Dock_Area_Left_DockedAreaSize = New System.Drawing.Size(0, 531)
        Me._MasterPanel_Toolbars_Dock_Area_Left.Size = _MasterPanel_Toolbars_Dock_Area_Left_DockedAreaSize
        Me._MasterPanel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.MasterPanel
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraToolbarsManager1.ImageSizeLarge = New System.Drawing.Size(24, 24)
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        FMenu.AllowAllUp = False
        Status.AllowAllUp = False
        txtFilter.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(FMenu)
        Me.UltraToolbarsManager1.OptionSets.Add(Status)
        Me.UltraToolbarsManager1.OptionSets.Add(txtFilter)
        Beenden10.InstanceProps.ButtonGroup = "goto"
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.FooterToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Beenden10})
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Adressen5, Artikel10, Mailing2, menExtra, Kasse16, MWSt3, PI1, calculator16, Lists3, AllTXTVorlage, SerienBrief13})
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.False
        confSN2.InstanceProps.IsFirstInGroup = True
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaRight.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Programm1, Aktievirt1, confSN2, Release3})
    End Sub

End Class
