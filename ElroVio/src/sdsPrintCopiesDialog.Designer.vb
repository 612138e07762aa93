<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sdsPrintCopiesDialog
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Kopie-Vermerk = Druckvorlagen-Formularbaustein", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Kopie-Vermerk = Druckvorlagen-Formularbaustein", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ComboFirstSource = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.ComboPrinter = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.ComboSource = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.UltraCheckEditor1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.ComboFirstSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboPrinter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Padding = New System.Windows.Forms.Padding(0, 15, 0, 0)
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(324, 134)
        '
        'UltraLabel3
        '
        Appearance1.AlphaLevel = CType(173, Short)
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.ForegroundAlpha = Infragistics.Win.Alpha.Opaque
        Appearance1.TextHAlignAsString = "Center"
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 15)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(30, 0)
        Me.UltraLabel3.Size = New System.Drawing.Size(324, 47)
        Me.UltraLabel3.TabIndex = 5
        Me.UltraLabel3.Text = "Standarddrucker des Betriebssystems mit den Standardeinstellungen verwenden."
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.ComboFirstSource)
        Me.UltraTabPageControl2.Controls.Add(Me.ComboPrinter)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl2.Controls.Add(Me.ComboSource)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(324, 98)
        '
        'ComboFirstSource
        '
        Me.ComboFirstSource.AllowNull = Infragistics.Win.DefaultableBoolean.[False]
        Me.ComboFirstSource.CheckedListSettings.CheckStateMember = ""
        Appearance121.BackColor = System.Drawing.SystemColors.Window
        Appearance121.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ComboFirstSource.DisplayLayout.Appearance = Appearance121
        Me.ComboFirstSource.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ComboFirstSource.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance122.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance122.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance122.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance122.BorderColor = System.Drawing.SystemColors.Window
        Me.ComboFirstSource.DisplayLayout.GroupByBox.Appearance = Appearance122
        Appearance123.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ComboFirstSource.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance123
        Me.ComboFirstSource.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance124.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance124.BackColor2 = System.Drawing.SystemColors.Control
        Appearance124.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance124.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ComboFirstSource.DisplayLayout.GroupByBox.PromptAppearance = Appearance124
        Me.ComboFirstSource.DisplayLayout.MaxColScrollRegions = 1
        Me.ComboFirstSource.DisplayLayout.MaxRowScrollRegions = 1
        Appearance125.BackColor = System.Drawing.SystemColors.Window
        Appearance125.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComboFirstSource.DisplayLayout.Override.ActiveCellAppearance = Appearance125
        Appearance126.BackColor = System.Drawing.SystemColors.Highlight
        Appearance126.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ComboFirstSource.DisplayLayout.Override.ActiveRowAppearance = Appearance126
        Me.ComboFirstSource.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ComboFirstSource.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance127.BackColor = System.Drawing.SystemColors.Window
        Me.ComboFirstSource.DisplayLayout.Override.CardAreaAppearance = Appearance127
        Appearance128.BorderColor = System.Drawing.Color.Silver
        Appearance128.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ComboFirstSource.DisplayLayout.Override.CellAppearance = Appearance128
        Me.ComboFirstSource.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ComboFirstSource.DisplayLayout.Override.CellPadding = 0
        Appearance129.BackColor = System.Drawing.SystemColors.Control
        Appearance129.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance129.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance129.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance129.BorderColor = System.Drawing.SystemColors.Window
        Me.ComboFirstSource.DisplayLayout.Override.GroupByRowAppearance = Appearance129
        Appearance130.TextHAlignAsString = "Left"
        Me.ComboFirstSource.DisplayLayout.Override.HeaderAppearance = Appearance130
        Me.ComboFirstSource.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ComboFirstSource.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance131.BackColor = System.Drawing.SystemColors.Window
        Appearance131.BorderColor = System.Drawing.Color.Silver
        Me.ComboFirstSource.DisplayLayout.Override.RowAppearance = Appearance131
        Me.ComboFirstSource.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance132.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ComboFirstSource.DisplayLayout.Override.TemplateAddRowAppearance = Appearance132
        Me.ComboFirstSource.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ComboFirstSource.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ComboFirstSource.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ComboFirstSource.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.DiagonalResize
        Me.ComboFirstSource.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ComboFirstSource.Location = New System.Drawing.Point(133, 64)
        Me.ComboFirstSource.Name = "ComboFirstSource"
        Me.ComboFirstSource.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.ComboFirstSource.Size = New System.Drawing.Size(178, 22)
        Me.ComboFirstSource.TabIndex = 8
        Me.ComboFirstSource.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ComboPrinter
        '
        Me.ComboPrinter.AllowNull = Infragistics.Win.DefaultableBoolean.[False]
        Me.ComboPrinter.CheckedListSettings.CheckStateMember = ""
        Appearance133.BackColor = System.Drawing.SystemColors.Window
        Appearance133.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ComboPrinter.DisplayLayout.Appearance = Appearance133
        Me.ComboPrinter.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ComboPrinter.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance134.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance134.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance134.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance134.BorderColor = System.Drawing.SystemColors.Window
        Me.ComboPrinter.DisplayLayout.GroupByBox.Appearance = Appearance134
        Appearance135.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ComboPrinter.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance135
        Me.ComboPrinter.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance136.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance136.BackColor2 = System.Drawing.SystemColors.Control
        Appearance136.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance136.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ComboPrinter.DisplayLayout.GroupByBox.PromptAppearance = Appearance136
        Me.ComboPrinter.DisplayLayout.MaxColScrollRegions = 1
        Me.ComboPrinter.DisplayLayout.MaxRowScrollRegions = 1
        Appearance137.BackColor = System.Drawing.SystemColors.Window
        Appearance137.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComboPrinter.DisplayLayout.Override.ActiveCellAppearance = Appearance137
        Appearance11.BackColor = System.Drawing.SystemColors.Highlight
        Appearance11.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ComboPrinter.DisplayLayout.Override.ActiveRowAppearance = Appearance11
        Me.ComboPrinter.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ComboPrinter.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Me.ComboPrinter.DisplayLayout.Override.CardAreaAppearance = Appearance12
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ComboPrinter.DisplayLayout.Override.CellAppearance = Appearance13
        Me.ComboPrinter.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ComboPrinter.DisplayLayout.Override.CellPadding = 0
        Appearance14.BackColor = System.Drawing.SystemColors.Control
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.ComboPrinter.DisplayLayout.Override.GroupByRowAppearance = Appearance14
        Appearance15.TextHAlignAsString = "Left"
        Me.ComboPrinter.DisplayLayout.Override.HeaderAppearance = Appearance15
        Me.ComboPrinter.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ComboPrinter.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.ComboPrinter.DisplayLayout.Override.RowAppearance = Appearance16
        Me.ComboPrinter.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ComboPrinter.DisplayLayout.Override.TemplateAddRowAppearance = Appearance17
        Me.ComboPrinter.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ComboPrinter.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ComboPrinter.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ComboPrinter.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.DiagonalResize
        Me.ComboPrinter.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ComboPrinter.Location = New System.Drawing.Point(22, 7)
        Me.ComboPrinter.Name = "ComboPrinter"
        Me.ComboPrinter.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.ComboPrinter.Size = New System.Drawing.Size(289, 22)
        Me.ComboPrinter.TabIndex = 6
        Me.ComboPrinter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance138.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance138
        Me.UltraLabel5.AutoSize = True
        Me.UltraLabel5.Location = New System.Drawing.Point(34, 68)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(90, 14)
        Me.UltraLabel5.TabIndex = 5
        Me.UltraLabel5.Text = "Schacht 1. Seite:"
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance139.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance139
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(34, 36)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(48, 14)
        Me.UltraLabel4.TabIndex = 4
        Me.UltraLabel4.Text = "Schacht:"
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ComboSource
        '
        Me.ComboSource.AllowNull = Infragistics.Win.DefaultableBoolean.[False]
        Me.ComboSource.CheckedListSettings.CheckStateMember = ""
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ComboSource.DisplayLayout.Appearance = Appearance21
        Me.ComboSource.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ComboSource.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance22.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.ComboSource.DisplayLayout.GroupByBox.Appearance = Appearance22
        Appearance23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ComboSource.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance23
        Me.ComboSource.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance24.BackColor2 = System.Drawing.SystemColors.Control
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ComboSource.DisplayLayout.GroupByBox.PromptAppearance = Appearance24
        Me.ComboSource.DisplayLayout.MaxColScrollRegions = 1
        Me.ComboSource.DisplayLayout.MaxRowScrollRegions = 1
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComboSource.DisplayLayout.Override.ActiveCellAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.Highlight
        Appearance26.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ComboSource.DisplayLayout.Override.ActiveRowAppearance = Appearance26
        Me.ComboSource.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ComboSource.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Me.ComboSource.DisplayLayout.Override.CardAreaAppearance = Appearance27
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Appearance28.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ComboSource.DisplayLayout.Override.CellAppearance = Appearance28
        Me.ComboSource.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ComboSource.DisplayLayout.Override.CellPadding = 0
        Appearance29.BackColor = System.Drawing.SystemColors.Control
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.ComboSource.DisplayLayout.Override.GroupByRowAppearance = Appearance29
        Appearance140.TextHAlignAsString = "Left"
        Me.ComboSource.DisplayLayout.Override.HeaderAppearance = Appearance140
        Me.ComboSource.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ComboSource.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance141.BackColor = System.Drawing.SystemColors.Window
        Appearance141.BorderColor = System.Drawing.Color.Silver
        Me.ComboSource.DisplayLayout.Override.RowAppearance = Appearance141
        Me.ComboSource.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance142.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ComboSource.DisplayLayout.Override.TemplateAddRowAppearance = Appearance142
        Me.ComboSource.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ComboSource.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ComboSource.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ComboSource.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.DiagonalResize
        Me.ComboSource.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ComboSource.Location = New System.Drawing.Point(133, 36)
        Me.ComboSource.Name = "ComboSource"
        Me.ComboSource.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.ComboSource.Size = New System.Drawing.Size(178, 22)
        Me.ComboSource.TabIndex = 7
        Me.ComboSource.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton1
        '
        Me.UltraButton1.Location = New System.Drawing.Point(253, 239)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(75, 21)
        Me.UltraButton1.TabIndex = 2
        Me.UltraButton1.Text = "Drucken"
        Me.UltraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCheckEditor1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor1.Appearance = Appearance2
        Me.UltraCheckEditor1.AutoSize = True
        Me.UltraCheckEditor1.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor1.Checked = True
        Me.UltraCheckEditor1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UltraCheckEditor1.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(181, 31)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(104, 17)
        Me.UltraCheckEditor1.TabIndex = 0
        Me.UltraCheckEditor1.TabStop = False
        Me.UltraCheckEditor1.Text = "Original drucken"
        UltraToolTipInfo2.ToolTipText = "Kopie-Vermerk = Druckvorlagen-Formularbaustein"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraCheckEditor1, UltraToolTipInfo2)
        Me.UltraCheckEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraNumericEditor1
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.UltraNumericEditor1.Appearance = Appearance3
        Me.UltraNumericEditor1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(17, 50)
        Me.UltraNumericEditor1.MaskInput = "nnnn"
        Me.UltraNumericEditor1.MaxValue = 9999
        Me.UltraNumericEditor1.MinValue = 1
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(102, 21)
        Me.UltraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnFocus
        Me.UltraNumericEditor1.TabIndex = 1
        Me.UltraNumericEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraNumericEditor1.Value = 1
        '
        'UltraLabel1
        '
        Appearance30.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance30
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.Location = New System.Drawing.Point(19, 32)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(42, 14)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Anzahl:"
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance31
        Me.UltraLabel2.Location = New System.Drawing.Point(181, 54)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 40)
        Me.UltraLabel2.TabIndex = 4
        Me.UltraLabel2.Text = "(Kopie-Vermerk beim ersten Exemplar unterdrücken)"
        UltraToolTipInfo4.ToolTipText = "Kopie-Vermerk = Druckvorlagen-Formularbaustein"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraLabel2, UltraToolTipInfo4)
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraOptionSet1
        '
        Me.UltraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionSet1.CheckedIndex = 0
        Me.UltraOptionSet1.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Me.UltraOptionSet1.ItemOrigin = New System.Drawing.Point(0, 5)
        ValueListItem1.DataValue = CType(0, Short)
        ValueListItem1.DisplayText = "Standard"
        ValueListItem2.DataValue = CType(1, Short)
        ValueListItem2.DisplayText = "Auswählen"
        Me.UltraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.UltraOptionSet1.ItemSpacingHorizontal = 5
        Me.UltraOptionSet1.Location = New System.Drawing.Point(181, 99)
        Me.UltraOptionSet1.Name = "UltraOptionSet1"
        Me.UltraOptionSet1.Size = New System.Drawing.Size(157, 20)
        Me.UltraOptionSet1.TabIndex = 1
        Me.UltraOptionSet1.TabStop = False
        Me.UltraOptionSet1.Text = "Standard"
        Me.UltraOptionSet1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl1
        '
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.UltraTabControl1.Appearance = Appearance4
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Location = New System.Drawing.Point(4, 126)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(324, 98)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Standard"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Auswählen"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(324, 98)
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'UltraLabel6
        '
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Appearance32.FontData.SizeInPoints = 9.5!
        Me.UltraLabel6.Appearance = Appearance32
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.Location = New System.Drawing.Point(17, 10)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(67, 16)
        Me.UltraLabel6.TabIndex = 5
        Me.UltraLabel6.Text = "Exemplare"
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Appearance33.FontData.SizeInPoints = 9.5!
        Me.UltraLabel7.Appearance = Appearance33
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.Location = New System.Drawing.Point(17, 104)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(50, 16)
        Me.UltraLabel7.TabIndex = 6
        Me.UltraLabel7.Text = "Drucker"
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'sdsPrintCopiesDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.UltraLabel7)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.UltraOptionSet1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.UltraNumericEditor1)
        Me.Controls.Add(Me.UltraButton1)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraCheckEditor1)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Name = "sdsPrintCopiesDialog"
        Me.Size = New System.Drawing.Size(344, 263)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.ComboFirstSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboPrinter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraCheckEditor1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ComboFirstSource As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ComboSource As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents ComboPrinter As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel

End Class
