<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgFChildRates
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("add")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Beenden")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("add")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgFChildRates))
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popHelp")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Beenden")
        Me.dlgFChildRates_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.UltraGridRates = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GridRowEditTemplateRate = New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdRateExit = New Infragistics.Win.Misc.UltraButton
        Me.UltraOptionRate = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdRateCancel = New Infragistics.Win.Misc.UltraButton
        Me.cmdRateOK = New Infragistics.Win.Misc.UltraButton
        Me.RateBetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.RateBezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.SdsHelpContainer1 = New sdsHelpContainer
        Me._dlgFChildRates_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._dlgFChildRates_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgFChildRates_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgFChildRates_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.dlgFChildRates_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgFChildRates_Fill_Panel.SuspendLayout()
        CType(Me.UltraGridRates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRowEditTemplateRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridRowEditTemplateRate.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraOptionRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RateBetrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RateBezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dlgFChildRates_Fill_Panel
        '
        '
        'dlgFChildRates_Fill_Panel.ClientArea
        '
        Me.dlgFChildRates_Fill_Panel.ClientArea.Controls.Add(Me.UltraGridRates)
        Me.dlgFChildRates_Fill_Panel.ClientArea.Controls.Add(Me.GridRowEditTemplateRate)
        Me.dlgFChildRates_Fill_Panel.ClientArea.Controls.Add(Me.SdsHelpContainer1)
        Me.dlgFChildRates_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgFChildRates_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgFChildRates_Fill_Panel.Location = New System.Drawing.Point(8, 55)
        Me.dlgFChildRates_Fill_Panel.Name = "dlgFChildRates_Fill_Panel"
        Me.dlgFChildRates_Fill_Panel.Size = New System.Drawing.Size(629, 261)
        Me.dlgFChildRates_Fill_Panel.TabIndex = 0
        '
        'UltraGridRates
        '
        Me.UltraGridRates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGridRates.Location = New System.Drawing.Point(0, 0)
        Me.UltraGridRates.Name = "UltraGridRates"
        Me.UltraGridRates.Size = New System.Drawing.Size(629, 261)
        Me.UltraGridRates.TabIndex = 75
        '
        'GridRowEditTemplateRate
        '
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridRowEditTemplateRate.Appearance = Appearance13
        Me.GridRowEditTemplateRate.AutoScroll = True
        Me.GridRowEditTemplateRate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridRowEditTemplateRate.Controls.Add(Me.UltraGroupBox1)
        Me.GridRowEditTemplateRate.Location = New System.Drawing.Point(191, 14)
        Me.GridRowEditTemplateRate.Name = "GridRowEditTemplateRate"
        Me.GridRowEditTemplateRate.Size = New System.Drawing.Size(374, 222)
        Me.GridRowEditTemplateRate.TabIndex = 1
        Me.GridRowEditTemplateRate.UseAppStyling = False
        Me.GridRowEditTemplateRate.Visible = False
        '
        'UltraGroupBox1
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance7
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance8
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel18)
        Me.UltraGroupBox1.Controls.Add(Me.cmdRateCancel)
        Me.UltraGroupBox1.Controls.Add(Me.cmdRateOK)
        Me.UltraGroupBox1.Controls.Add(Me.RateBetrag)
        Me.UltraGroupBox1.Controls.Add(Me.RateBezeichnung)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel17)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(374, 222)
        Me.UltraGroupBox1.TabIndex = 31
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'UltraGroupBox2
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance9
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Appearance10.BackColor = System.Drawing.Color.Lavender
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance10
        Me.UltraGroupBox2.Controls.Add(Me.cmdRateExit)
        Me.UltraGroupBox2.Controls.Add(Me.UltraOptionRate)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.Location = New System.Drawing.Point(2, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(370, 41)
        Me.UltraGroupBox2.TabIndex = 31
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'cmdRateExit
        '
        Me.cmdRateExit.AcceptsFocus = False
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.cmdRateExit.Appearance = Appearance11
        Me.cmdRateExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdRateExit.Location = New System.Drawing.Point(344, 3)
        Me.cmdRateExit.Name = "cmdRateExit"
        Me.cmdRateExit.Size = New System.Drawing.Size(25, 23)
        Me.cmdRateExit.TabIndex = 3
        Me.cmdRateExit.TabStop = False
        Me.cmdRateExit.Text = "x"
        Me.cmdRateExit.UseAppStyling = False
        Me.cmdRateExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraOptionRate
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionRate.Appearance = Appearance2
        Me.UltraOptionRate.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionRate.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionRate.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionRate.CheckedIndex = 0
        Me.UltraOptionRate.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Me.UltraOptionRate.ItemOrigin = New System.Drawing.Point(0, 5)
        ValueListItem3.DataValue = CType(0, Short)
        ValueListItem3.DisplayText = "Abschlag"
        ValueListItem4.DataValue = CType(1, Short)
        ValueListItem4.DisplayText = "Zuschlag"
        Me.UltraOptionRate.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4})
        Me.UltraOptionRate.ItemSpacingHorizontal = 8
        Me.UltraOptionRate.Location = New System.Drawing.Point(13, 12)
        Me.UltraOptionRate.Name = "UltraOptionRate"
        Me.UltraOptionRate.Size = New System.Drawing.Size(152, 29)
        Me.UltraOptionRate.TabIndex = 0
        Me.UltraOptionRate.TabStop = False
        Me.UltraOptionRate.Text = "Abschlag"
        Me.UltraOptionRate.UseAppStyling = False
        Me.UltraOptionRate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel18
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel18.Appearance = Appearance6
        Me.UltraLabel18.AutoSize = True
        Me.UltraLabel18.Location = New System.Drawing.Point(36, 59)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Padding = New System.Drawing.Size(2, 2)
        Me.UltraLabel18.Size = New System.Drawing.Size(77, 18)
        Me.UltraLabel18.TabIndex = 30
        Me.UltraLabel18.Text = "Bezeichnung:"
        Me.UltraLabel18.UseAppStyling = False
        Me.UltraLabel18.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdRateCancel
        '
        Me.cmdRateCancel.Location = New System.Drawing.Point(284, 184)
        Me.cmdRateCancel.Name = "cmdRateCancel"
        Me.cmdRateCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdRateCancel.TabIndex = 3
        Me.cmdRateCancel.Text = "Abbrechen"
        '
        'cmdRateOK
        '
        Me.cmdRateOK.Location = New System.Drawing.Point(203, 184)
        Me.cmdRateOK.Name = "cmdRateOK"
        Me.cmdRateOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdRateOK.TabIndex = 2
        Me.cmdRateOK.Text = "OK"
        '
        'RateBetrag
        '
        Me.RateBetrag.Location = New System.Drawing.Point(236, 141)
        Me.RateBetrag.MaskInput = "{LOC}nnnnnnn.nn"
        Me.RateBetrag.MinValue = 0
        Me.RateBetrag.Name = "RateBetrag"
        Me.RateBetrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.RateBetrag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.RateBetrag.Size = New System.Drawing.Size(100, 21)
        Me.RateBetrag.TabIndex = 1
        '
        'RateBezeichnung
        '
        Me.RateBezeichnung.Location = New System.Drawing.Point(36, 83)
        Me.RateBezeichnung.Multiline = True
        Me.RateBezeichnung.Name = "RateBezeichnung"
        Me.RateBezeichnung.Size = New System.Drawing.Size(300, 43)
        Me.RateBezeichnung.TabIndex = 0
        '
        'UltraLabel17
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel17.Appearance = Appearance3
        Me.UltraLabel17.AutoSize = True
        Me.UltraLabel17.Location = New System.Drawing.Point(159, 141)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Padding = New System.Drawing.Size(2, 2)
        Me.UltraLabel17.Size = New System.Drawing.Size(71, 18)
        Me.UltraLabel17.TabIndex = 29
        Me.UltraLabel17.Text = "Prozentsatz:"
        Me.UltraLabel17.UseAppStyling = False
        Me.UltraLabel17.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SdsHelpContainer1
        '
        Me.SdsHelpContainer1.BackColor = System.Drawing.Color.White
        Me.SdsHelpContainer1.cmdBarHeight = 21
        Me.SdsHelpContainer1.cmdBarVisible = False
        Me.SdsHelpContainer1.cmdCloseCaption = "Schliessen"
        Me.SdsHelpContainer1.cmdExitVisible = False
        Me.SdsHelpContainer1.HelpImagePaddingTop = New System.Drawing.Size(8, 10)
        Me.SdsHelpContainer1.HelpImageStyle = 1
        Me.SdsHelpContainer1.HelpImageWidth = 48
        Me.SdsHelpContainer1.Location = New System.Drawing.Point(121, 27)
        Me.SdsHelpContainer1.Name = "SdsHelpContainer1"
        Me.SdsHelpContainer1.NavigatorStyle = 6
        Me.SdsHelpContainer1.rightIndent = 1
        Me.SdsHelpContainer1.Size = New System.Drawing.Size(419, 271)
        Me.SdsHelpContainer1.TabIndex = 0
        Me.SdsHelpContainer1.TransparencyVal = 125
        '
        '_dlgFChildRates_Toolbars_Dock_Area_Left
        '
        Me._dlgFChildRates_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFChildRates_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFChildRates_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dlgFChildRates_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFChildRates_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgFChildRates_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 55)
        Me._dlgFChildRates_Toolbars_Dock_Area_Left.Name = "_dlgFChildRates_Toolbars_Dock_Area_Left"
        Me._dlgFChildRates_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 261)
        Me._dlgFChildRates_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool12})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool2.SharedPropsInternal.Caption = "Hinzufügen"
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        ButtonTool3.SharedPropsInternal.Caption = "Ändern"
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        ButtonTool4.SharedPropsInternal.Caption = "Löschen"
        PopupControlContainerTool1.ControlName = "SdsHelpContainer1"
        PopupControlContainerTool1.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.ArrowsAlwaysVisible
        PopupControlContainerTool1.SharedPropsInternal.Caption = "Hilfe"
        ButtonTool1.SharedPropsInternal.Caption = "Beenden"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool4, PopupControlContainerTool1, ButtonTool1})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgFChildRates_Toolbars_Dock_Area_Right
        '
        Me._dlgFChildRates_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFChildRates_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFChildRates_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dlgFChildRates_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFChildRates_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgFChildRates_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(637, 55)
        Me._dlgFChildRates_Toolbars_Dock_Area_Right.Name = "_dlgFChildRates_Toolbars_Dock_Area_Right"
        Me._dlgFChildRates_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 261)
        Me._dlgFChildRates_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgFChildRates_Toolbars_Dock_Area_Top
        '
        Me._dlgFChildRates_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFChildRates_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFChildRates_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dlgFChildRates_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFChildRates_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgFChildRates_Toolbars_Dock_Area_Top.Name = "_dlgFChildRates_Toolbars_Dock_Area_Top"
        Me._dlgFChildRates_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(645, 55)
        Me._dlgFChildRates_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgFChildRates_Toolbars_Dock_Area_Bottom
        '
        Me._dlgFChildRates_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFChildRates_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFChildRates_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dlgFChildRates_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFChildRates_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgFChildRates_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 316)
        Me._dlgFChildRates_Toolbars_Dock_Area_Bottom.Name = "_dlgFChildRates_Toolbars_Dock_Area_Bottom"
        Me._dlgFChildRates_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(645, 8)
        Me._dlgFChildRates_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'dlgFChildRates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(645, 324)
        Me.Controls.Add(Me.dlgFChildRates_Fill_Panel)
        Me.Controls.Add(Me._dlgFChildRates_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dlgFChildRates_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dlgFChildRates_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._dlgFChildRates_Toolbars_Dock_Area_Top)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgFChildRates"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dlgFChildRates"
        Me.dlgFChildRates_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgFChildRates_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGridRates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRowEditTemplateRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridRowEditTemplateRate.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraOptionRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RateBetrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RateBezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents dlgFChildRates_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _dlgFChildRates_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgFChildRates_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgFChildRates_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgFChildRates_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents SdsHelpContainer1 As sdsHelpContainer
    Friend WithEvents GridRowEditTemplateRate As Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate
    Friend WithEvents RateBetrag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdRateOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdRateCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents RateBezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraOptionRate As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraGridRates As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdRateExit As Infragistics.Win.Misc.UltraButton
End Class
