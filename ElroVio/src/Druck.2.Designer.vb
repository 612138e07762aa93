Partial Class Druck
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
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
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("pgFormat")
        Dim OptionSet2 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("FAlign")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LoadDV")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveTo")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DruckManager")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popPrintCopy")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_pdf")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_doc")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Me.GridFS = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.SplitContainerTXB = New System.Windows.Forms.SplitContainer()
        Me.UltraGridTXB = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextControlTXB = New TXTextControl.TextControl()
        Me.LabelTXB = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.DrabetroTextTemplateSelector1 = New ElroVio.drabetroTextTemplateSelector()
        Me.SdsTextTemplateSelector1 = Me.DrabetroTextTemplateSelector1
        Me.UltraDropDownButton1 = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextControl1 = New TXTextControl.TextControl()
        Me.RulerBar2 = New TXTextControl.RulerBar()
        Me.RulerBar1 = New TXTextControl.RulerBar()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.panPrintCopies = New Infragistics.Win.Misc.UltraPanel()
        Me.SdsPrintCopiesDialog1 = New ElroVio.sdsPrintCopiesDialog()
        Me.SdsSpecialCharSelector1 = New ElroVio.sdsSpecialCharSelector()
        Me.UltraComboTXB = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.panPGSize = New System.Windows.Forms.Panel()
        Me.PGH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PGB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.panPGMargin = New System.Windows.Forms.Panel()
        Me.RR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.RL = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.panPGM2 = New System.Windows.Forms.Panel()
        Me.RU = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.RO = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UNumFontSize = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.PanZoom = New System.Windows.Forms.Panel()
        Me.TrackZoom = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.nZoom = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdCloseTXB = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBoxArchiv = New Infragistics.Win.Misc.UltraGroupBox()
        Me.DokNameArchiv = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LabelInArchiv = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelArchiv = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraCheckArchiv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ButtonBar1 = New TXTextControl.ButtonBar()
        Me.Druck_Fill_Panel = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me._Druck_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Druck_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Druck_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Druck_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.popComboTXB = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        CType(Me.GridFS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        Me.SplitContainerTXB.Panel1.SuspendLayout()
        Me.SplitContainerTXB.Panel2.SuspendLayout()
        Me.SplitContainerTXB.SuspendLayout()
        CType(Me.UltraGridTXB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.UltraExplorerBarContainerControl2.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.panPrintCopies.ClientArea.SuspendLayout()
        Me.panPrintCopies.SuspendLayout()
        CType(Me.UltraComboTXB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panPGSize.SuspendLayout()
        CType(Me.PGH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PGB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panPGMargin.SuspendLayout()
        CType(Me.RR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panPGM2.SuspendLayout()
        CType(Me.RU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UNumFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.PanZoom.SuspendLayout()
        CType(Me.TrackZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBoxArchiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxArchiv.SuspendLayout()
        CType(Me.DokNameArchiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckArchiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Druck_Fill_Panel.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBar1.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraStatusBar1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridFS
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridFS.DisplayLayout.Appearance = Appearance1
        Me.GridFS.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridFS.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.GridFS.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridFS.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.GridFS.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridFS.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.GridFS.DisplayLayout.MaxColScrollRegions = 1
        Me.GridFS.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridFS.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GridFS.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.GridFS.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridFS.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.GridFS.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridFS.DisplayLayout.Override.CellAppearance = Appearance8
        Me.GridFS.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridFS.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.GridFS.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.GridFS.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.GridFS.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridFS.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.GridFS.DisplayLayout.Override.RowAppearance = Appearance11
        Me.GridFS.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridFS.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.GridFS.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridFS.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridFS.Location = New System.Drawing.Point(452, 22)
        Me.GridFS.Name = "GridFS"
        Me.GridFS.Size = New System.Drawing.Size(61, 159)
        Me.GridFS.TabIndex = 8
        Me.GridFS.Text = "UltraGrid1"
        Me.GridFS.Visible = False
        '
        'UltraExplorerBarContainerControl1
        '
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.SplitContainerTXB)
        Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(6, 28)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(239, 212)
        Me.UltraExplorerBarContainerControl1.TabIndex = 0
        '
        'SplitContainerTXB
        '
        Me.SplitContainerTXB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerTXB.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerTXB.Name = "SplitContainerTXB"
        Me.SplitContainerTXB.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerTXB.Panel1
        '
        Me.SplitContainerTXB.Panel1.Controls.Add(Me.UltraGridTXB)
        '
        'SplitContainerTXB.Panel2
        '
        Me.SplitContainerTXB.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainerTXB.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainerTXB.Panel2.Controls.Add(Me.LabelTXB)
        Me.SplitContainerTXB.Size = New System.Drawing.Size(239, 212)
        Me.SplitContainerTXB.SplitterDistance = 123
        Me.SplitContainerTXB.SplitterWidth = 6
        Me.SplitContainerTXB.TabIndex = 0
        '
        'UltraGridTXB
        '
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGridTXB.DisplayLayout.Appearance = Appearance13
        Me.UltraGridTXB.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGridTXB.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGridTXB.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGridTXB.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.UltraGridTXB.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGridTXB.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.UltraGridTXB.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGridTXB.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGridTXB.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGridTXB.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.UltraGridTXB.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGridTXB.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGridTXB.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGridTXB.DisplayLayout.Override.CellAppearance = Appearance20
        Me.UltraGridTXB.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGridTXB.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGridTXB.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.TextHAlignAsString = "Left"
        Me.UltraGridTXB.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.UltraGridTXB.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGridTXB.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.UltraGridTXB.DisplayLayout.Override.RowAppearance = Appearance23
        Me.UltraGridTXB.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGridTXB.DisplayLayout.Override.TemplateAddRowAppearance = Appearance24
        Me.UltraGridTXB.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGridTXB.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGridTXB.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGridTXB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGridTXB.Location = New System.Drawing.Point(0, 0)
        Me.UltraGridTXB.Name = "UltraGridTXB"
        Me.UltraGridTXB.Size = New System.Drawing.Size(239, 123)
        Me.UltraGridTXB.TabIndex = 0
        Me.UltraGridTXB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.TextControlTXB)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Panel1.Size = New System.Drawing.Size(239, 52)
        Me.Panel1.TabIndex = 6
        '
        'TextControlTXB
        '
        Me.TextControlTXB.BorderStyle = TXTextControl.BorderStyle.FixedSingle
        Me.TextControlTXB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControlTXB.EditMode = TXTextControl.EditMode.ReadOnly
        Me.TextControlTXB.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControlTXB.Location = New System.Drawing.Point(5, 0)
        Me.TextControlTXB.Name = "TextControlTXB"
        Me.TextControlTXB.PageMargins.Bottom = 79
        Me.TextControlTXB.PageMargins.Left = 79
        Me.TextControlTXB.PageMargins.Right = 79
        Me.TextControlTXB.PageMargins.Top = 79
        Me.TextControlTXB.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TextControlTXB.Size = New System.Drawing.Size(229, 52)
        Me.TextControlTXB.TabIndex = 5
        Me.TextControlTXB.ViewMode = TXTextControl.ViewMode.SimpleControl
        Me.TextControlTXB.ZoomFactor = 85
        '
        'LabelTXB
        '
        Appearance25.BackColor = System.Drawing.Color.Lavender
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Appearance25.FontData.BoldAsString = "False"
        Me.LabelTXB.Appearance = Appearance25
        Me.LabelTXB.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LabelTXB.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelTXB.Location = New System.Drawing.Point(0, 0)
        Me.LabelTXB.Name = "LabelTXB"
        Me.LabelTXB.Padding = New System.Drawing.Size(5, 4)
        Me.LabelTXB.Size = New System.Drawing.Size(239, 31)
        Me.LabelTXB.TabIndex = 1
        Me.LabelTXB.Text = "Vorschau:"
        Me.LabelTXB.UseAppStyling = False
        Me.LabelTXB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelTXB.WrapText = False
        '
        'UltraExplorerBarContainerControl2
        '
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.DrabetroTextTemplateSelector1)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.UltraDropDownButton1)
        Me.UltraExplorerBarContainerControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl2.Name = "UltraExplorerBarContainerControl2"
        Me.UltraExplorerBarContainerControl2.Size = New System.Drawing.Size(239, 179)
        Me.UltraExplorerBarContainerControl2.TabIndex = 1
        Me.UltraExplorerBarContainerControl2.Visible = False
        '
        'DrabetroTextTemplateSelector1
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.DrabetroTextTemplateSelector1, "popGetTPML")
        Me.DrabetroTextTemplateSelector1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DrabetroTextTemplateSelector1.Location = New System.Drawing.Point(0, 22)
        Me.DrabetroTextTemplateSelector1.Name = "DrabetroTextTemplateSelector1"
        Me.DrabetroTextTemplateSelector1.Size = New System.Drawing.Size(239, 157)
        Me.DrabetroTextTemplateSelector1.TabIndex = 0
        '
        'UltraDropDownButton1
        '
        Me.UltraDropDownButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.UltraDropDownButton1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraDropDownButton1.Location = New System.Drawing.Point(0, 0)
        Me.UltraDropDownButton1.Name = "UltraDropDownButton1"
        Me.UltraDropDownButton1.PopupItemKey = "popGetTPML"
        Me.UltraDropDownButton1.PopupItemProvider = Me.UltraToolbarsManager1
        Me.UltraDropDownButton1.Size = New System.Drawing.Size(239, 22)
        Me.UltraDropDownButton1.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.UltraDropDownButton1.TabIndex = 1
        Me.UltraDropDownButton1.Text = "Vorlage übernehmen"
        Me.UltraDropDownButton1.UseAppStyling = False
        Me.UltraDropDownButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolbarsManager1
        '
        Appearance26.BackColor = System.Drawing.Color.AliceBlue
        Me.UltraToolbarsManager1.Appearance = Appearance26
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        OptionSet1.AllowAllUp = False
        OptionSet2.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet2)
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, PopupControlContainerTool1, ButtonTool9, ButtonTool10, ButtonTool11})
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.Ribbon.FileMenuButtonCaption = "Datei"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

    Friend WithEvents DrabetroTextTemplateSelector1 As ElroVio.drabetroTextTemplateSelector
    Public WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents RulerBar2 As TXTextControl.RulerBar
    Friend WithEvents RulerBar1 As TXTextControl.RulerBar
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents panPGSize As System.Windows.Forms.Panel
    Friend WithEvents PGH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents nZoom As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ButtonBar1 As TXTextControl.ButtonBar
    Friend WithEvents Druck_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
End Class
