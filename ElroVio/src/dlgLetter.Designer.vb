<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgLetter
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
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
		Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
		Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
		Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("men")
		Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
		Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("letter", "men")
		Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("cheque", "men")
		Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("trans", "men")
		Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("letter", "men")
		Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("cheque", "men")
		Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("trans", "men")
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgLetter))
		Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
		Me.txDocName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
		Me.txVermerk = New Infragistics.Win.UltraWinEditors.UltraTextEditor
		Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
		Me.Panel4 = New System.Windows.Forms.Panel
		Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
		Me.ComboAnrede = New Infragistics.Win.UltraWinGrid.UltraCombo
		Me.checkBetreff = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
		Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
		Me.txName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
		Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.UltraComboEditorDigit = New Infragistics.Win.UltraWinEditors.UltraComboEditor
		Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
		Me.LabelVerwendungszeck1 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
		Me.txBetreffCheque = New Infragistics.Win.UltraWinEditors.UltraTextEditor
		Me.UltraNumericCheque = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
		Me.LabelVerwendungszeck2 = New Infragistics.Win.Misc.UltraLabel
		Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
		Me.Use4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
		Me.Use3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
		Me.Use2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
		Me.Use1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
		Me.UltraNumericTrans = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Me.Panel2 = New System.Windows.Forms.Panel
		Me.txAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
		Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
		Me.dlgLetter_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
		Me.PanBaseLeft = New System.Windows.Forms.Panel
		Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
		Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
		Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
		Me.cmdCancel = New Infragistics.Win.Misc.UltraButton
		Me.cmdOK = New Infragistics.Win.Misc.UltraButton
		Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
		Me._dlgLetter_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me._dlgLetter_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me._dlgLetter_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me._dlgLetter_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me.SdsTextTemplateSelector1 = New sdsTextTemplateSelector
		Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
		Me.UltraTabPageControl1.SuspendLayout()
		Me.SplitContainer1.Panel1.SuspendLayout()
		Me.SplitContainer1.Panel2.SuspendLayout()
		Me.SplitContainer1.SuspendLayout()
		CType(Me.txDocName, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1.SuspendLayout()
		CType(Me.txVermerk, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel4.SuspendLayout()
		CType(Me.ComboAnrede, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.checkBetreff, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txName, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl2.SuspendLayout()
		CType(Me.UltraComboEditorDigit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txBetreffCheque, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraNumericCheque, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabPageControl3.SuspendLayout()
		CType(Me.Use4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Use3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Use2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Use1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraNumericTrans, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel2.SuspendLayout()
		CType(Me.txAddress, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.dlgLetter_Fill_Panel.ClientArea.SuspendLayout()
		Me.dlgLetter_Fill_Panel.SuspendLayout()
		Me.PanBaseLeft.SuspendLayout()
		CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraTabControl1.SuspendLayout()
		CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.UltraGroupBox2.SuspendLayout()
		CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'UltraTabPageControl1
		'
		Me.UltraTabPageControl1.Controls.Add(Me.SplitContainer1)
		Me.UltraTabPageControl1.Controls.Add(Me.Panel4)
		Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
		Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
		Me.UltraTabPageControl1.Size = New System.Drawing.Size(423, 253)
		'
		'SplitContainer1
		'
		Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer1.Location = New System.Drawing.Point(0, 100)
		Me.SplitContainer1.Name = "SplitContainer1"
		Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
		'
		'SplitContainer1.Panel1
		'
		Me.SplitContainer1.Panel1.Controls.Add(Me.txDocName)
		Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
		Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
		'
		'SplitContainer1.Panel2
		'
		Me.SplitContainer1.Panel2.Controls.Add(Me.txVermerk)
		Me.SplitContainer1.Panel2.Controls.Add(Me.UltraLabel5)
		Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(15, 0, 15, 0)
		Me.SplitContainer1.Size = New System.Drawing.Size(423, 153)
		Me.SplitContainer1.SplitterDistance = 47
		Me.SplitContainer1.TabIndex = 2
		Me.SplitContainer1.TabStop = False
		'
		'txDocName
		'
		Me.txDocName.Dock = System.Windows.Forms.DockStyle.Fill
		Me.txDocName.Location = New System.Drawing.Point(99, 0)
		Me.txDocName.Multiline = True
		Me.txDocName.Name = "txDocName"
		Me.txDocName.Size = New System.Drawing.Size(309, 47)
		Me.txDocName.TabIndex = 0
		Me.txDocName.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.UltraLabel2)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
		Me.Panel1.Location = New System.Drawing.Point(0, 0)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(99, 47)
		Me.Panel1.TabIndex = 4
		'
		'UltraLabel2
		'
		Appearance14.BackColor = System.Drawing.Color.Transparent
		Me.UltraLabel2.Appearance = Appearance14
		Me.UltraLabel2.AutoSize = True
		Me.UltraLabel2.Location = New System.Drawing.Point(17, 3)
		Me.UltraLabel2.Name = "UltraLabel2"
		Me.UltraLabel2.Size = New System.Drawing.Size(73, 14)
		Me.UltraLabel2.TabIndex = 3
		Me.UltraLabel2.Text = "Bezeichnung:"
		Me.UltraLabel2.UseAppStyling = False
		Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'txVermerk
		'
		Me.txVermerk.Dock = System.Windows.Forms.DockStyle.Fill
		Me.txVermerk.Location = New System.Drawing.Point(15, 21)
		Me.txVermerk.Multiline = True
		Me.txVermerk.Name = "txVermerk"
		Me.txVermerk.Size = New System.Drawing.Size(393, 81)
		Me.txVermerk.TabIndex = 0
		Me.txVermerk.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel5
		'
		Appearance15.BackColor = System.Drawing.Color.Transparent
		Me.UltraLabel5.Appearance = Appearance15
		Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
		Me.UltraLabel5.Location = New System.Drawing.Point(15, 0)
		Me.UltraLabel5.Name = "UltraLabel5"
		Me.UltraLabel5.Size = New System.Drawing.Size(393, 21)
		Me.UltraLabel5.TabIndex = 4
		Me.UltraLabel5.Text = "Betreff:"
		Me.UltraLabel5.UseAppStyling = False
		Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'Panel4
		'
		Me.Panel4.Controls.Add(Me.UltraLabel3)
		Me.Panel4.Controls.Add(Me.ComboAnrede)
		Me.Panel4.Controls.Add(Me.checkBetreff)
		Me.Panel4.Controls.Add(Me.UltraLabel4)
		Me.Panel4.Controls.Add(Me.txName)
		Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel4.Location = New System.Drawing.Point(0, 0)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Size = New System.Drawing.Size(423, 100)
		Me.Panel4.TabIndex = 0
		'
		'UltraLabel3
		'
		Appearance16.BackColor = System.Drawing.Color.Transparent
		Me.UltraLabel3.Appearance = Appearance16
		Me.UltraLabel3.AutoSize = True
		Me.UltraLabel3.Location = New System.Drawing.Point(49, 16)
		Me.UltraLabel3.Name = "UltraLabel3"
		Me.UltraLabel3.Size = New System.Drawing.Size(44, 14)
		Me.UltraLabel3.TabIndex = 4
		Me.UltraLabel3.Text = "Anrede:"
		Me.UltraLabel3.UseAppStyling = False
		Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'ComboAnrede
		'
		Me.ComboAnrede.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
		Appearance17.BackColor = System.Drawing.SystemColors.Window
		Appearance17.BorderColor = System.Drawing.SystemColors.InactiveCaption
		Me.ComboAnrede.DisplayLayout.Appearance = Appearance17
		Me.ComboAnrede.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Me.ComboAnrede.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
		Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
		Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
		Appearance2.BorderColor = System.Drawing.SystemColors.Window
		Me.ComboAnrede.DisplayLayout.GroupByBox.Appearance = Appearance2
		Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
		Me.ComboAnrede.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
		Me.ComboAnrede.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
		Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
		Appearance4.BackColor2 = System.Drawing.SystemColors.Control
		Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
		Me.ComboAnrede.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
		Me.ComboAnrede.DisplayLayout.MaxColScrollRegions = 1
		Me.ComboAnrede.DisplayLayout.MaxRowScrollRegions = 1
		Appearance5.BackColor = System.Drawing.SystemColors.Window
		Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ComboAnrede.DisplayLayout.Override.ActiveCellAppearance = Appearance5
		Appearance6.BackColor = System.Drawing.SystemColors.Highlight
		Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.ComboAnrede.DisplayLayout.Override.ActiveRowAppearance = Appearance6
		Me.ComboAnrede.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
		Me.ComboAnrede.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
		Appearance7.BackColor = System.Drawing.SystemColors.Window
		Me.ComboAnrede.DisplayLayout.Override.CardAreaAppearance = Appearance7
		Appearance1.BorderColor = System.Drawing.Color.Silver
		Appearance1.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
		Me.ComboAnrede.DisplayLayout.Override.CellAppearance = Appearance1
		Me.ComboAnrede.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
		Me.ComboAnrede.DisplayLayout.Override.CellPadding = 0
		Appearance8.BackColor = System.Drawing.SystemColors.Control
		Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
		Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
		Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
		Appearance8.BorderColor = System.Drawing.SystemColors.Window
		Me.ComboAnrede.DisplayLayout.Override.GroupByRowAppearance = Appearance8
		Appearance18.TextHAlignAsString = "Left"
		Me.ComboAnrede.DisplayLayout.Override.HeaderAppearance = Appearance18
		Me.ComboAnrede.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.ComboAnrede.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
		Appearance9.BackColor = System.Drawing.SystemColors.Window
		Appearance9.BorderColor = System.Drawing.Color.Silver
		Me.ComboAnrede.DisplayLayout.Override.RowAppearance = Appearance9
		Me.ComboAnrede.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
		Appearance10.BackColor = System.Drawing.SystemColors.ControlLight
		Me.ComboAnrede.DisplayLayout.Override.TemplateAddRowAppearance = Appearance10
		Me.ComboAnrede.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
		Me.ComboAnrede.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
		Me.ComboAnrede.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
		Me.ComboAnrede.DropDownWidth = 0
		Me.ComboAnrede.Location = New System.Drawing.Point(99, 16)
		Me.ComboAnrede.Name = "ComboAnrede"
		Me.ComboAnrede.Size = New System.Drawing.Size(266, 22)
		Me.ComboAnrede.TabIndex = 0
		'
		'checkBetreff
		'
		Appearance11.BackColor = System.Drawing.Color.Transparent
		Me.checkBetreff.Appearance = Appearance11
		Me.checkBetreff.AutoSize = True
		Me.checkBetreff.BackColor = System.Drawing.Color.Transparent
		Me.checkBetreff.BackColorInternal = System.Drawing.Color.Transparent
		Me.checkBetreff.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.checkBetreff.Checked = True
		Me.checkBetreff.CheckState = System.Windows.Forms.CheckState.Checked
		Me.checkBetreff.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
		Me.checkBetreff.Location = New System.Drawing.Point(158, 77)
		Me.checkBetreff.Name = "checkBetreff"
		Me.checkBetreff.Size = New System.Drawing.Size(207, 17)
		Me.checkBetreff.TabIndex = 35
		Me.checkBetreff.TabStop = False
		Me.checkBetreff.Text = "Bezeichnung als Betreff übernehmen"
		Me.checkBetreff.UseAppStyling = False
		Me.checkBetreff.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel4
		'
		Appearance19.BackColor = System.Drawing.Color.Transparent
		Me.UltraLabel4.Appearance = Appearance19
		Me.UltraLabel4.AutoSize = True
		Me.UltraLabel4.Location = New System.Drawing.Point(55, 49)
		Me.UltraLabel4.Name = "UltraLabel4"
		Me.UltraLabel4.Size = New System.Drawing.Size(38, 14)
		Me.UltraLabel4.TabIndex = 5
		Me.UltraLabel4.Text = "Name:"
		Me.UltraLabel4.UseAppStyling = False
		Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'txName
		'
		Me.txName.Location = New System.Drawing.Point(99, 45)
		Me.txName.Name = "txName"
		Me.txName.Size = New System.Drawing.Size(266, 21)
		Me.txName.TabIndex = 1
		Me.txName.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraTabPageControl2
		'
		Me.UltraTabPageControl2.Controls.Add(Me.UltraComboEditorDigit)
		Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel8)
		Me.UltraTabPageControl2.Controls.Add(Me.LabelVerwendungszeck1)
		Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel6)
		Me.UltraTabPageControl2.Controls.Add(Me.txBetreffCheque)
		Me.UltraTabPageControl2.Controls.Add(Me.UltraNumericCheque)
		Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
		Me.UltraTabPageControl2.Size = New System.Drawing.Size(423, 253)
		'
		'UltraComboEditorDigit
		'
		ValueListItem1.DataValue = ","
		ValueListItem2.DataValue = "komma"
		Me.UltraComboEditorDigit.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
		Me.UltraComboEditorDigit.Location = New System.Drawing.Point(254, 18)
		Me.UltraComboEditorDigit.Name = "UltraComboEditorDigit"
		Me.UltraComboEditorDigit.Nullable = False
		Me.UltraComboEditorDigit.Size = New System.Drawing.Size(111, 21)
		Me.UltraComboEditorDigit.TabIndex = 0
		Me.UltraComboEditorDigit.TabStop = False
		Me.UltraComboEditorDigit.Text = ","
		'
		'UltraLabel8
		'
		Appearance20.BackColor = System.Drawing.Color.Transparent
		Me.UltraLabel8.Appearance = Appearance20
		Me.UltraLabel8.AutoSize = True
		Me.UltraLabel8.Location = New System.Drawing.Point(133, 22)
		Me.UltraLabel8.Name = "UltraLabel8"
		Me.UltraLabel8.Size = New System.Drawing.Size(113, 14)
		Me.UltraLabel8.TabIndex = 11
		Me.UltraLabel8.Text = "Dezimaltrennzeichen:"
		Me.UltraLabel8.UseAppStyling = False
		Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'LabelVerwendungszeck1
		'
		Appearance23.BackColor = System.Drawing.Color.Transparent
		Appearance23.TextHAlignAsString = "Right"
		Me.LabelVerwendungszeck1.Appearance = Appearance23
		Me.LabelVerwendungszeck1.Location = New System.Drawing.Point(6, 100)
		Me.LabelVerwendungszeck1.Name = "LabelVerwendungszeck1"
		Me.LabelVerwendungszeck1.Size = New System.Drawing.Size(87, 50)
		Me.LabelVerwendungszeck1.TabIndex = 10
		Me.LabelVerwendungszeck1.Text = "Verwendungszweck:"
		Me.LabelVerwendungszeck1.UseAppStyling = False
		Me.LabelVerwendungszeck1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel6
		'
		Appearance24.BackColor = System.Drawing.Color.Transparent
		Me.UltraLabel6.Appearance = Appearance24
		Me.UltraLabel6.AutoSize = True
		Me.UltraLabel6.Location = New System.Drawing.Point(52, 59)
		Me.UltraLabel6.Name = "UltraLabel6"
		Me.UltraLabel6.Size = New System.Drawing.Size(41, 14)
		Me.UltraLabel6.TabIndex = 9
		Me.UltraLabel6.Text = "Betrag:"
		Me.UltraLabel6.UseAppStyling = False
		Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'txBetreffCheque
		'
		Me.txBetreffCheque.Location = New System.Drawing.Point(99, 97)
		Me.txBetreffCheque.Multiline = True
		Me.txBetreffCheque.Name = "txBetreffCheque"
		Me.txBetreffCheque.Size = New System.Drawing.Size(266, 97)
		Me.txBetreffCheque.TabIndex = 2
		Me.txBetreffCheque.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraNumericCheque
		'
		Me.UltraNumericCheque.Location = New System.Drawing.Point(99, 59)
		Me.UltraNumericCheque.MinValue = 0.0R
		Me.UltraNumericCheque.Name = "UltraNumericCheque"
		Me.UltraNumericCheque.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.UltraNumericCheque.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.UltraNumericCheque.Size = New System.Drawing.Size(144, 21)
		Me.UltraNumericCheque.TabIndex = 1
		'
		'UltraTabPageControl3
		'
		Me.UltraTabPageControl3.Controls.Add(Me.LabelVerwendungszeck2)
		Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel9)
		Me.UltraTabPageControl3.Controls.Add(Me.Use4)
		Me.UltraTabPageControl3.Controls.Add(Me.Use3)
		Me.UltraTabPageControl3.Controls.Add(Me.Use2)
		Me.UltraTabPageControl3.Controls.Add(Me.Use1)
		Me.UltraTabPageControl3.Controls.Add(Me.UltraNumericTrans)
		Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
		Me.UltraTabPageControl3.Size = New System.Drawing.Size(423, 253)
		'
		'LabelVerwendungszeck2
		'
		Appearance12.BackColor = System.Drawing.Color.Transparent
		Appearance12.TextHAlignAsString = "Right"
		Me.LabelVerwendungszeck2.Appearance = Appearance12
		Me.LabelVerwendungszeck2.Location = New System.Drawing.Point(6, 83)
		Me.LabelVerwendungszeck2.Name = "LabelVerwendungszeck2"
		Me.LabelVerwendungszeck2.Size = New System.Drawing.Size(87, 50)
		Me.LabelVerwendungszeck2.TabIndex = 14
		Me.LabelVerwendungszeck2.Text = "Verwendungszweck:"
		Me.LabelVerwendungszeck2.UseAppStyling = False
		Me.LabelVerwendungszeck2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel9
		'
		Appearance13.BackColor = System.Drawing.Color.Transparent
		Me.UltraLabel9.Appearance = Appearance13
		Me.UltraLabel9.AutoSize = True
		Me.UltraLabel9.Location = New System.Drawing.Point(52, 36)
		Me.UltraLabel9.Name = "UltraLabel9"
		Me.UltraLabel9.Size = New System.Drawing.Size(41, 14)
		Me.UltraLabel9.TabIndex = 13
		Me.UltraLabel9.Text = "Betrag:"
		Me.UltraLabel9.UseAppStyling = False
		Me.UltraLabel9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'Use4
		'
		Me.Use4.Location = New System.Drawing.Point(99, 160)
		Me.Use4.MaxLength = 27
		Me.Use4.Name = "Use4"
		Me.Use4.Size = New System.Drawing.Size(180, 21)
		Me.Use4.TabIndex = 12
		'
		'Use3
		'
		Me.Use3.Location = New System.Drawing.Point(99, 133)
		Me.Use3.MaxLength = 27
		Me.Use3.Name = "Use3"
		Me.Use3.Size = New System.Drawing.Size(180, 21)
		Me.Use3.TabIndex = 11
		'
		'Use2
		'
		Me.Use2.Location = New System.Drawing.Point(99, 106)
		Me.Use2.MaxLength = 27
		Me.Use2.Name = "Use2"
		Me.Use2.Size = New System.Drawing.Size(180, 21)
		Me.Use2.TabIndex = 10
		'
		'Use1
		'
		Me.Use1.Location = New System.Drawing.Point(99, 79)
		Me.Use1.MaxLength = 27
		Me.Use1.Name = "Use1"
		Me.Use1.Nullable = False
		Me.Use1.Size = New System.Drawing.Size(180, 21)
		Me.Use1.TabIndex = 9
		'
		'UltraNumericTrans
		'
		Me.UltraNumericTrans.Location = New System.Drawing.Point(99, 32)
		Me.UltraNumericTrans.MinValue = 0.0R
		Me.UltraNumericTrans.Name = "UltraNumericTrans"
		Me.UltraNumericTrans.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
		Me.UltraNumericTrans.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.UltraNumericTrans.Size = New System.Drawing.Size(144, 21)
		Me.UltraNumericTrans.TabIndex = 8
		'
		'Panel2
		'
		Me.Panel2.Controls.Add(Me.txAddress)
		Me.Panel2.Controls.Add(Me.UltraLabel1)
		Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel2.Location = New System.Drawing.Point(0, 0)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(423, 143)
		Me.Panel2.TabIndex = 0
		'
		'txAddress
		'
		Me.txAddress.Location = New System.Drawing.Point(99, 15)
		Me.txAddress.Multiline = True
		Me.txAddress.Name = "txAddress"
		Me.txAddress.Size = New System.Drawing.Size(266, 121)
		Me.txAddress.TabIndex = 0
		Me.txAddress.TabStop = False
		Me.txAddress.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'UltraLabel1
		'
		Appearance21.BackColor = System.Drawing.Color.Transparent
		Me.UltraLabel1.Appearance = Appearance21
		Me.UltraLabel1.AutoSize = True
		Me.UltraLabel1.Location = New System.Drawing.Point(42, 15)
		Me.UltraLabel1.Name = "UltraLabel1"
		Me.UltraLabel1.Size = New System.Drawing.Size(51, 14)
		Me.UltraLabel1.TabIndex = 1
		Me.UltraLabel1.Text = "Anschrift:"
		Me.UltraLabel1.UseAppStyling = False
		Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'dlgLetter_Fill_Panel
		'
		'
		'dlgLetter_Fill_Panel.ClientArea
		'
		Me.dlgLetter_Fill_Panel.ClientArea.Controls.Add(Me.SdsTextTemplateSelector1)
		Me.dlgLetter_Fill_Panel.ClientArea.Controls.Add(Me.PanBaseLeft)
		Me.dlgLetter_Fill_Panel.ClientArea.Controls.Add(Me.UltraGroupBox2)
		Me.dlgLetter_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
		Me.dlgLetter_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.dlgLetter_Fill_Panel.Location = New System.Drawing.Point(8, 58)
		Me.dlgLetter_Fill_Panel.Name = "dlgLetter_Fill_Panel"
		Me.dlgLetter_Fill_Panel.Size = New System.Drawing.Size(654, 433)
		Me.dlgLetter_Fill_Panel.TabIndex = 0
		Me.dlgLetter_Fill_Panel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'PanBaseLeft
		'
		Me.PanBaseLeft.BackColor = System.Drawing.Color.Transparent
		Me.PanBaseLeft.Controls.Add(Me.UltraTabControl1)
		Me.PanBaseLeft.Controls.Add(Me.Panel2)
		Me.PanBaseLeft.Dock = System.Windows.Forms.DockStyle.Left
		Me.PanBaseLeft.Location = New System.Drawing.Point(0, 0)
		Me.PanBaseLeft.Name = "PanBaseLeft"
		Me.PanBaseLeft.Size = New System.Drawing.Size(423, 396)
		Me.PanBaseLeft.TabIndex = 0
		'
		'UltraTabControl1
		'
		Appearance22.BackColor = System.Drawing.Color.Transparent
		Me.UltraTabControl1.Appearance = Appearance22
		Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
		Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
		Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.UltraTabControl1.Location = New System.Drawing.Point(0, 143)
		Me.UltraTabControl1.Name = "UltraTabControl1"
		Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
		Me.UltraTabControl1.Size = New System.Drawing.Size(423, 253)
		Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
		Me.UltraTabControl1.TabIndex = 0
		UltraTab1.TabPage = Me.UltraTabPageControl1
		UltraTab1.Text = "tab1"
		UltraTab2.TabPage = Me.UltraTabPageControl2
		UltraTab2.Text = "tab2"
		UltraTab3.TabPage = Me.UltraTabPageControl3
		UltraTab3.Text = "tab3"
		Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
		Me.UltraTabControl1.TabStop = False
		Me.UltraTabControl1.UseAppStyling = False
		Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2010
		'
		'UltraTabSharedControlsPage1
		'
		Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
		Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
		Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(423, 253)
		'
		'UltraGroupBox2
		'
		Appearance25.BackColor = System.Drawing.Color.White
		Me.UltraGroupBox2.Appearance = Appearance25
		Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
		Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
		Appearance26.BorderColor = System.Drawing.Color.Silver
		Me.UltraGroupBox2.ContentAreaAppearance = Appearance26
		Me.UltraGroupBox2.ContentPadding.Bottom = 4
		Me.UltraGroupBox2.ContentPadding.Left = 1
		Me.UltraGroupBox2.ContentPadding.Right = 3
		Me.UltraGroupBox2.ContentPadding.Top = 8
		Me.UltraGroupBox2.Controls.Add(Me.cmdCancel)
		Me.UltraGroupBox2.Controls.Add(Me.cmdOK)
		Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 396)
		Me.UltraGroupBox2.Name = "UltraGroupBox2"
		Me.UltraGroupBox2.Size = New System.Drawing.Size(654, 37)
		Me.UltraGroupBox2.TabIndex = 2
		Me.UltraGroupBox2.UseAppStyling = False
		'
		'cmdCancel
		'
		Appearance27.BackColor = System.Drawing.Color.White
		Appearance27.BackColor2 = System.Drawing.Color.Gainsboro
		Appearance27.BorderColor = System.Drawing.Color.LightSteelBlue
		Appearance27.BorderColor3DBase = System.Drawing.Color.LightSteelBlue
		Me.cmdCancel.Appearance = Appearance27
		Me.cmdCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
		Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Right
		Me.cmdCancel.Location = New System.Drawing.Point(506, 8)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.Size = New System.Drawing.Size(72, 24)
		Me.cmdCancel.TabIndex = 2
		Me.cmdCancel.Text = "Abbrechen"
		Me.cmdCancel.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
		'
		'cmdOK
		'
		Appearance28.BackColor = System.Drawing.Color.White
		Appearance28.BackColor2 = System.Drawing.Color.Gainsboro
		Appearance28.BorderColor = System.Drawing.Color.LightSteelBlue
		Appearance28.BorderColor3DBase = System.Drawing.Color.LightSteelBlue
		Me.cmdOK.Appearance = Appearance28
		Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
		Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
		Me.cmdOK.Location = New System.Drawing.Point(578, 8)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Size = New System.Drawing.Size(72, 24)
		Me.cmdOK.TabIndex = 0
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
		'
		'UltraToolTipManager1
		'
		Me.UltraToolTipManager1.ContainingControl = Me
		Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Borderless
		Me.UltraToolTipManager1.UseAppStyling = False
		'
		'_dlgLetter_Toolbars_Dock_Area_Left
		'
		Me._dlgLetter_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._dlgLetter_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._dlgLetter_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
		Me._dlgLetter_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
		Me._dlgLetter_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
		Me._dlgLetter_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 58)
		Me._dlgLetter_Toolbars_Dock_Area_Left.Name = "_dlgLetter_Toolbars_Dock_Area_Left"
		Me._dlgLetter_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 433)
		Me._dlgLetter_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
		'
		'_dlgLetter_Toolbars_Dock_Area_Right
		'
		Me._dlgLetter_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._dlgLetter_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._dlgLetter_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
		Me._dlgLetter_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
		Me._dlgLetter_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
		Me._dlgLetter_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(662, 58)
		Me._dlgLetter_Toolbars_Dock_Area_Right.Name = "_dlgLetter_Toolbars_Dock_Area_Right"
		Me._dlgLetter_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 433)
		Me._dlgLetter_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
		'
		'_dlgLetter_Toolbars_Dock_Area_Top
		'
		Me._dlgLetter_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._dlgLetter_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._dlgLetter_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
		Me._dlgLetter_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		Me._dlgLetter_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
		Me._dlgLetter_Toolbars_Dock_Area_Top.Name = "_dlgLetter_Toolbars_Dock_Area_Top"
		Me._dlgLetter_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(670, 58)
		Me._dlgLetter_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
		'
		'_dlgLetter_Toolbars_Dock_Area_Bottom
		'
		Me._dlgLetter_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._dlgLetter_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._dlgLetter_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
		Me._dlgLetter_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
		Me._dlgLetter_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
		Me._dlgLetter_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 491)
		Me._dlgLetter_Toolbars_Dock_Area_Bottom.Name = "_dlgLetter_Toolbars_Dock_Area_Bottom"
		Me._dlgLetter_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(670, 8)
		Me._dlgLetter_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
		'
		'SdsTextTemplateSelector1
		'
		Me.SdsTextTemplateSelector1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SdsTextTemplateSelector1.Location = New System.Drawing.Point(423, 0)
		Me.SdsTextTemplateSelector1.Name = "SdsTextTemplateSelector1"
		Me.SdsTextTemplateSelector1.Size = New System.Drawing.Size(231, 396)
		Me.SdsTextTemplateSelector1.TabIndex = 1
		Me.SdsTextTemplateSelector1.TabStop = False
		'
		'UltraToolbarsManager1
		'
		Me.UltraToolbarsManager1.DesignerFlags = 1
		Me.UltraToolbarsManager1.DockWithinContainer = Me
		Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
		Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
		OptionSet1.AllowAllUp = False
		Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
		Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
		Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
		UltraToolbar1.DockedColumn = 0
		UltraToolbar1.DockedRow = 0
		UltraToolbar1.IsMainMenuBar = True
		StateButtonTool6.Checked = True
		UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool6, StateButtonTool7, StateButtonTool8})
		UltraToolbar1.Text = "UltraToolbar1"
		Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
		Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Elevator
		Me.UltraToolbarsManager1.ToolbarSettings.PaddingBottom = 5
		Me.UltraToolbarsManager1.ToolbarSettings.PaddingLeft = 8
		Me.UltraToolbarsManager1.ToolbarSettings.PaddingTop = 2
		Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
		StateButtonTool1.Checked = True
		StateButtonTool1.OptionSetKey = "men"
		StateButtonTool1.SharedPropsInternal.Caption = "Brief"
		StateButtonTool1.SharedPropsInternal.Category = "selector"
		StateButtonTool1.SharedPropsInternal.Tag = CType(0, Short)
		StateButtonTool2.OptionSetKey = "men"
		StateButtonTool2.SharedPropsInternal.Caption = "Scheck"
		StateButtonTool2.SharedPropsInternal.Category = "selector"
		StateButtonTool2.SharedPropsInternal.Tag = CType(1, Short)
		StateButtonTool3.OptionSetKey = "men"
		StateButtonTool3.SharedPropsInternal.Caption = "Überweisung"
		StateButtonTool3.SharedPropsInternal.Category = "selector"
		StateButtonTool3.SharedPropsInternal.Tag = CType(2, Short)
		Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool1, StateButtonTool2, StateButtonTool3})
		'
		'dlgLetter
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(670, 499)
		Me.Controls.Add(Me.dlgLetter_Fill_Panel)
		Me.Controls.Add(Me._dlgLetter_Toolbars_Dock_Area_Left)
		Me.Controls.Add(Me._dlgLetter_Toolbars_Dock_Area_Right)
		Me.Controls.Add(Me._dlgLetter_Toolbars_Dock_Area_Bottom)
		Me.Controls.Add(Me._dlgLetter_Toolbars_Dock_Area_Top)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "dlgLetter"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.UltraTabPageControl1.ResumeLayout(False)
		Me.SplitContainer1.Panel1.ResumeLayout(False)
		Me.SplitContainer1.Panel1.PerformLayout()
		Me.SplitContainer1.Panel2.ResumeLayout(False)
		Me.SplitContainer1.Panel2.PerformLayout()
		Me.SplitContainer1.ResumeLayout(False)
		CType(Me.txDocName, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		CType(Me.txVermerk, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel4.ResumeLayout(False)
		Me.Panel4.PerformLayout()
		CType(Me.ComboAnrede, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.checkBetreff, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txName, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabPageControl2.ResumeLayout(False)
		Me.UltraTabPageControl2.PerformLayout()
		CType(Me.UltraComboEditorDigit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txBetreffCheque, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.UltraNumericCheque, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabPageControl3.ResumeLayout(False)
		Me.UltraTabPageControl3.PerformLayout()
		CType(Me.Use4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Use3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Use2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Use1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.UltraNumericTrans, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel2.ResumeLayout(False)
		Me.Panel2.PerformLayout()
		CType(Me.txAddress, System.ComponentModel.ISupportInitialize).EndInit()
		Me.dlgLetter_Fill_Panel.ClientArea.ResumeLayout(False)
		Me.dlgLetter_Fill_Panel.ResumeLayout(False)
		Me.PanBaseLeft.ResumeLayout(False)
		CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraTabControl1.ResumeLayout(False)
		CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.UltraGroupBox2.ResumeLayout(False)
		CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents dlgLetter_Fill_Panel As Infragistics.Win.Misc.UltraPanel
  Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
  Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
  Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
  Friend WithEvents cmdCancel As Infragistics.Win.Misc.UltraButton
  Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
  Friend WithEvents txAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents txDocName As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents txName As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents ComboAnrede As Infragistics.Win.UltraWinGrid.UltraCombo
  Friend WithEvents SdsTextTemplateSelector1 As sdsTextTemplateSelector
  Friend WithEvents checkBetreff As Infragistics.Win.UltraWinEditors.UltraCheckEditor
  Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents txVermerk As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents PanBaseLeft As System.Windows.Forms.Panel
  Friend WithEvents Panel4 As System.Windows.Forms.Panel
  Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents _dlgLetter_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
  Friend WithEvents _dlgLetter_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _dlgLetter_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _dlgLetter_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents UltraNumericCheque As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents txBetreffCheque As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents LabelVerwendungszeck1 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraComboEditorDigit As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents UltraNumericTrans As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents Use4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents Use3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents Use2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents Use1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Friend WithEvents LabelVerwendungszeck2 As Infragistics.Win.Misc.UltraLabel
  Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
End Class
