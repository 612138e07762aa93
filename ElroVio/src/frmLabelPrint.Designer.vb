<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLabelPrint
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Letzte Seite einlesen", Infragistics.Win.ToolTipImage.[Default], "Zurück", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Nächste Seite einlesen", Infragistics.Win.ToolTipImage.[Default], "Weiter", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim UltraToolbar5 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TBL")
        Dim PopupMenuTool17 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menTemplates")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("add")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menTemplates")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("add")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delete")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printTest")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("print")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatting")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popFS")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printTest")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("undo")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("redo")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLabelPrint))
        Me.frmLabelPrint_Fill_Panel = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.TextControl1 = New TXTextControl.TextControl
        Me.RulerBar1 = New TXTextControl.RulerBar
        Me.cmdPrev = New Infragistics.Win.Misc.UltraButton
        Me.cmdNext = New Infragistics.Win.Misc.UltraButton
        Me.LabelRange = New Infragistics.Win.Misc.UltraLabel
        Me.cmdPrint = New Infragistics.Win.Misc.UltraButton
        Me.cmdPrintAll = New Infragistics.Win.Misc.UltraButton
        Me.UltraNumericFontSize = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ButtonBar1 = New TXTextControl.ButtonBar
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraTrackBar1 = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me._frmLabelPrint_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmLabelPrint_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmLabelPrint_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmLabelPrint_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.frmLabelPrint_Fill_Panel.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmLabelPrint_Fill_Panel
        '
        Me.frmLabelPrint_Fill_Panel.Controls.Add(Me.SplitContainer1)
        Me.frmLabelPrint_Fill_Panel.Controls.Add(Me.UltraNumericFontSize)
        Me.frmLabelPrint_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.frmLabelPrint_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.frmLabelPrint_Fill_Panel.Controls.Add(Me.ButtonBar1)
        Me.frmLabelPrint_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmLabelPrint_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmLabelPrint_Fill_Panel.Location = New System.Drawing.Point(8, 55)
        Me.frmLabelPrint_Fill_Panel.Name = "frmLabelPrint_Fill_Panel"
        Me.frmLabelPrint_Fill_Panel.Size = New System.Drawing.Size(752, 504)
        Me.frmLabelPrint_Fill_Panel.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 85)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGrid1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextControl1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.RulerBar1)
        Me.SplitContainer1.Size = New System.Drawing.Size(752, 391)
        Me.SplitContainer1.SplitterDistance = 199
        Me.SplitContainer1.TabIndex = 0
        '
        'UltraGrid1
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.UltraGrid1, "menTemplates")
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(199, 391)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "Druckvorlagen"
        '
        'TextControl1
        '
        Me.TextControl1.BorderStyle = TXTextControl.BorderStyle.FixedSingle
        Me.TextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl1.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.TextControl1.Location = New System.Drawing.Point(0, 25)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.PageMargins.Bottom = 79
        Me.TextControl1.PageMargins.Left = 79
        Me.TextControl1.PageMargins.Right = 79
        Me.TextControl1.PageMargins.Top = 79
        Me.TextControl1.Size = New System.Drawing.Size(549, 366)
        Me.TextControl1.TabIndex = 0
        Me.TextControl1.ViewMode = TXTextControl.ViewMode.PageView
        Me.TextControl1.ZoomFactor = 80
        '
        'RulerBar1
        '
        Me.RulerBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RulerBar1.Location = New System.Drawing.Point(0, 0)
        Me.RulerBar1.Name = "RulerBar1"
        Me.RulerBar1.Size = New System.Drawing.Size(549, 25)
        Me.RulerBar1.TabIndex = 2
        Me.RulerBar1.Text = "RulerBar1"
        '
        'cmdPrev
        '
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Me.cmdPrev.Appearance = Appearance12
        Me.cmdPrev.AutoSize = True
        Me.cmdPrev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdPrev.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdPrev.Location = New System.Drawing.Point(24, 15)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Size = New System.Drawing.Size(32, 32)
        Me.cmdPrev.TabIndex = 4
        UltraToolTipInfo1.ToolTipText = "Letzte Seite einlesen"
        UltraToolTipInfo1.ToolTipTitle = "Zurück"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdPrev, UltraToolTipInfo1)
        Me.cmdPrev.UseAppStyling = False
        Me.cmdPrev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdNext
        '
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Me.cmdNext.Appearance = Appearance13
        Me.cmdNext.AutoSize = True
        Me.cmdNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdNext.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdNext.Location = New System.Drawing.Point(62, 15)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(32, 32)
        Me.cmdNext.TabIndex = 5
        UltraToolTipInfo2.ToolTipText = "Nächste Seite einlesen"
        UltraToolTipInfo2.ToolTipTitle = "Weiter"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdNext, UltraToolTipInfo2)
        Me.cmdNext.UseAppStyling = False
        Me.cmdNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelRange
        '
        Appearance27.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance27.FontData.SizeInPoints = 9.5!
        Me.LabelRange.Appearance = Appearance27
        Me.LabelRange.AutoSize = True
        Me.LabelRange.Location = New System.Drawing.Point(111, 24)
        Me.LabelRange.Name = "LabelRange"
        Me.LabelRange.Size = New System.Drawing.Size(183, 16)
        Me.LabelRange.TabIndex = 6
        Me.LabelRange.Text = "10.000 bis 90.000 von 999.999"
        Me.LabelRange.UseAppStyling = False
        Me.LabelRange.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelRange.WrapText = False
        '
        'cmdPrint
        '
        Me.cmdPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdPrint.Location = New System.Drawing.Point(400, 15)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 25)
        Me.cmdPrint.TabIndex = 1
        Me.cmdPrint.Text = "Drucken"
        Me.cmdPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdPrintAll
        '
        Me.cmdPrintAll.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdPrintAll.Location = New System.Drawing.Point(481, 15)
        Me.cmdPrintAll.Name = "cmdPrintAll"
        Me.cmdPrintAll.Size = New System.Drawing.Size(86, 25)
        Me.cmdPrintAll.TabIndex = 0
        Me.cmdPrintAll.Text = "Alles drucken"
        Me.cmdPrintAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraNumericFontSize
        '
        EditorButton1.Text = "OK"
        Me.UltraNumericFontSize.ButtonsRight.Add(EditorButton1)
        Me.UltraNumericFontSize.Location = New System.Drawing.Point(6, 130)
        Me.UltraNumericFontSize.MaxValue = 64
        Me.UltraNumericFontSize.MinValue = 8
        Me.UltraNumericFontSize.Name = "UltraNumericFontSize"
        Me.UltraNumericFontSize.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UltraNumericFontSize.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericFontSize.Size = New System.Drawing.Size(102, 21)
        Me.UltraNumericFontSize.TabIndex = 5
        Me.UltraNumericFontSize.Value = 11.0R
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ButtonOffsets = New Integer(21) {0, 0, 10, 0, 0, 10, 0, 0, 0, 10, 0, 0, 10, 0, 0, 0, 0, 0, 0, 0, 0, 0}
        Me.ButtonBar1.ButtonPositions = New TXTextControl.Button() {TXTextControl.Button.New, TXTextControl.Button.Open, TXTextControl.Button.Save, TXTextControl.Button.Print, TXTextControl.Button.PrintPreview, TXTextControl.Button.Cut, TXTextControl.Button.Copy, TXTextControl.Button.Paste, TXTextControl.Button.Undo, TXTextControl.Button.Bold, TXTextControl.Button.Italic, TXTextControl.Button.Underline, TXTextControl.Button.ShowNonPrintables, TXTextControl.Button.ButtonDialog, TXTextControl.Button.Default, TXTextControl.Button.Default, TXTextControl.Button.Default, TXTextControl.Button.Default, TXTextControl.Button.Default, TXTextControl.Button.Default, TXTextControl.Button.Default, TXTextControl.Button.Default}
        Me.ButtonBar1.ButtonSeparators = New Boolean() {False, False, True, False, False, True, False, False, False, True, False, False, True, False, False, False, False, False, False, False, False, False}
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.ButtonBar1.Size = New System.Drawing.Size(752, 28)
        Me.ButtonBar1.TabIndex = 1
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftFilled
        Me.UltraGroupBox1.Controls.Add(Me.Panel1)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 476)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(752, 28)
        Me.UltraGroupBox1.TabIndex = 4
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraTrackBar1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(605, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(146, 26)
        Me.Panel1.TabIndex = 3
        '
        'UltraTrackBar1
        '
        Me.UltraTrackBar1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTrackBar1.MaxValue = 250
        Me.UltraTrackBar1.MinValue = 25
        Me.UltraTrackBar1.Name = "UltraTrackBar1"
        Me.UltraTrackBar1.Size = New System.Drawing.Size(114, 23)
        Me.UltraTrackBar1.TabIndex = 3
        Me.UltraTrackBar1.Value = 80
        Me.UltraTrackBar1.ValueObject = 80
        Me.UltraTrackBar1.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.WindowsVista
        '
        '_frmLabelPrint_Toolbars_Dock_Area_Left
        '
        Me._frmLabelPrint_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmLabelPrint_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmLabelPrint_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmLabelPrint_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmLabelPrint_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmLabelPrint_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 55)
        Me._frmLabelPrint_Toolbars_Dock_Area_Left.Name = "_frmLabelPrint_Toolbars_Dock_Area_Left"
        Me._frmLabelPrint_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 504)
        Me._frmLabelPrint_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar5.DockedColumn = 0
        UltraToolbar5.DockedRow = 0
        PopupMenuTool17.InstanceProps.IsFirstInGroup = True
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        UltraToolbar5.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool17, ButtonTool29, ButtonTool14})
        UltraToolbar5.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar5.Settings.PaddingBottom = 2
        UltraToolbar5.Settings.PaddingLeft = 5
        UltraToolbar5.Settings.PaddingTop = 2
        UltraToolbar5.Text = "Toolbar"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar5})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Standard
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool15.SharedPropsInternal.Caption = "Neu"
        ButtonTool16.SharedPropsInternal.Caption = "Ändern"
        ButtonTool17.SharedPropsInternal.Caption = "Löschen"
        ButtonTool18.SharedPropsInternal.Caption = "Schliessen"
        PopupMenuTool12.SharedPropsInternal.Caption = "Vorlagen"
        PopupMenuTool12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41})
        ButtonTool42.SharedPropsInternal.Caption = "Drucken"
        ButtonTool43.SharedPropsInternal.Caption = "Formatierung"
        PopupControlContainerTool1.ControlName = "UltraNumericFontSize"
        PopupControlContainerTool1.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.ToolbarSetting
        PopupControlContainerTool1.SharedPropsInternal.Caption = "Schriftgröße"
        ButtonTool7.SharedPropsInternal.Caption = "Testausdruck"
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        ButtonTool5.SharedPropsInternal.Caption = "Rückgängig"
        ButtonTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        ButtonTool6.SharedPropsInternal.Caption = "Wiederherstellen"
        ButtonTool6.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, PopupMenuTool12, ButtonTool42, ButtonTool43, PopupControlContainerTool1, ButtonTool7, ButtonTool5, ButtonTool6})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_frmLabelPrint_Toolbars_Dock_Area_Right
        '
        Me._frmLabelPrint_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmLabelPrint_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmLabelPrint_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmLabelPrint_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmLabelPrint_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmLabelPrint_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(760, 55)
        Me._frmLabelPrint_Toolbars_Dock_Area_Right.Name = "_frmLabelPrint_Toolbars_Dock_Area_Right"
        Me._frmLabelPrint_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 504)
        Me._frmLabelPrint_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmLabelPrint_Toolbars_Dock_Area_Top
        '
        Me._frmLabelPrint_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmLabelPrint_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmLabelPrint_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmLabelPrint_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmLabelPrint_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmLabelPrint_Toolbars_Dock_Area_Top.Name = "_frmLabelPrint_Toolbars_Dock_Area_Top"
        Me._frmLabelPrint_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(768, 55)
        Me._frmLabelPrint_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmLabelPrint_Toolbars_Dock_Area_Bottom
        '
        Me._frmLabelPrint_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmLabelPrint_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmLabelPrint_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmLabelPrint_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmLabelPrint_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frmLabelPrint_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 559)
        Me._frmLabelPrint_Toolbars_Dock_Area_Bottom.Name = "_frmLabelPrint_Toolbars_Dock_Area_Bottom"
        Me._frmLabelPrint_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(768, 8)
        Me._frmLabelPrint_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraTabControl1
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.UltraTabControl1.Appearance = Appearance1
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 28)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(752, 57)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl1.TabIndex = 6
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(752, 57)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.cmdPrev)
        Me.UltraTabPageControl1.Controls.Add(Me.cmdNext)
        Me.UltraTabPageControl1.Controls.Add(Me.cmdPrintAll)
        Me.UltraTabPageControl1.Controls.Add(Me.LabelRange)
        Me.UltraTabPageControl1.Controls.Add(Me.cmdPrint)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(752, 57)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraPictureBox1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(752, 57)
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'UltraLabel1
        '
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.FontData.SizeInPoints = 10.0!
        Appearance2.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel1.Location = New System.Drawing.Point(63, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(10, 8)
        Me.UltraLabel1.Size = New System.Drawing.Size(291, 57)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Doppelklicken Sie das gewünschte Rasterfeld, um die Anschrift einzufügen."
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Padding = New System.Drawing.Size(0, 15)
        Me.UltraPictureBox1.Size = New System.Drawing.Size(63, 57)
        Me.UltraPictureBox1.TabIndex = 1
        '
        'frmLabelPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(768, 567)
        Me.Controls.Add(Me.frmLabelPrint_Fill_Panel)
        Me.Controls.Add(Me._frmLabelPrint_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmLabelPrint_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmLabelPrint_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmLabelPrint_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLabelPrint"
        Me.Text = "Etikettendruck"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.frmLabelPrint_Fill_Panel.ResumeLayout(False)
        Me.frmLabelPrint_Fill_Panel.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.UltraTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents frmLabelPrint_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ButtonBar1 As TXTextControl.ButtonBar
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents _frmLabelPrint_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmLabelPrint_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmLabelPrint_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmLabelPrint_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTrackBar1 As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RulerBar1 As TXTextControl.RulerBar
    Friend WithEvents LabelRange As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdPrev As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdPrintAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraNumericFontSize As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
End Class
