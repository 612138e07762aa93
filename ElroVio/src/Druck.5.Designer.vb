Partial Class Druck
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DropDownEditorButton1 As Infragistics.Win.UltraWinEditors.DropDownEditorButton = New Infragistics.Win.UltraWinEditors.DropDownEditorButton
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo33 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Zoom", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Druck))
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TextControl1)
        Me.UltraTabPageControl1.Controls.Add(Me.RulerBar2)
        Me.UltraTabPageControl1.Controls.Add(Me.RulerBar1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(686, 289)
        '
        'TextControl1
        '
        Me.TextControl1.BorderStyle = TXTextControl.BorderStyle.FixedSingle
        Me.TextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl1.Location = New System.Drawing.Point(25, 25)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.PageMargins.Bottom = 79
        Me.TextControl1.PageMargins.Left = 79
        Me.TextControl1.PageMargins.Right = 79
        Me.TextControl1.PageMargins.Top = 79
        Me.TextControl1.Size = New System.Drawing.Size(661, 264)
        Me.TextControl1.TabIndex = 4
        Me.TextControl1.ViewMode = TXTextControl.ViewMode.PageView
        '
        'RulerBar2
        '
        Me.RulerBar2.Alignment = TXTextControl.RulerBarAlignment.Left
        Me.RulerBar2.BackColor = System.Drawing.Color.White
        Me.RulerBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RulerBar2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RulerBar2.Location = New System.Drawing.Point(0, 25)
        Me.RulerBar2.Name = "RulerBar2"
        Me.RulerBar2.Size = New System.Drawing.Size(25, 264)
        Me.RulerBar2.TabIndex = 2
        Me.RulerBar2.Text = "RulerBar2"
        '
        'RulerBar1
        '
        Me.RulerBar1.BackColor = System.Drawing.Color.White
        Me.RulerBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RulerBar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RulerBar1.Location = New System.Drawing.Point(0, 0)
        Me.RulerBar1.Name = "RulerBar1"
        Me.RulerBar1.Size = New System.Drawing.Size(686, 25)
        Me.RulerBar1.TabIndex = 1
        Me.RulerBar1.Text = "RulerBar1"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.panPrintCopies)
        Me.UltraTabPageControl2.Controls.Add(Me.SdsSpecialCharSelector1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraComboTXB)
        Me.UltraTabPageControl2.Controls.Add(Me.panPGSize)
        Me.UltraTabPageControl2.Controls.Add(Me.panPGMargin)
        Me.UltraTabPageControl2.Controls.Add(Me.GridFS)
        Me.UltraTabPageControl2.Controls.Add(Me.UNumFontSize)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(686, 289)
        '
        'panPrintCopies
        '
        '
        'panPrintCopies.ClientArea
        '
        Me.panPrintCopies.ClientArea.Controls.Add(Me.SdsPrintCopiesDialog1)
        Me.panPrintCopies.Location = New System.Drawing.Point(9, 90)
        Me.panPrintCopies.Name = "panPrintCopies"
        Me.panPrintCopies.Size = New System.Drawing.Size(225, 135)
        Me.panPrintCopies.TabIndex = 29
        Me.panPrintCopies.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SdsPrintCopiesDialog1
        '
        Me.SdsPrintCopiesDialog1.BackColor = System.Drawing.Color.Transparent
        Me.SdsPrintCopiesDialog1.Location = New System.Drawing.Point(5, 5)
        Me.SdsPrintCopiesDialog1.Name = "SdsPrintCopiesDialog1"
        Me.SdsPrintCopiesDialog1.Size = New System.Drawing.Size(390, 300)
        Me.SdsPrintCopiesDialog1.TabIndex = 28
        '
        'SdsSpecialCharSelector1
        '
        Me.SdsSpecialCharSelector1.BackColor = System.Drawing.Color.White
        Me.SdsSpecialCharSelector1.ButtonSize = New System.Drawing.Size(21, 21)
        Me.SdsSpecialCharSelector1.Location = New System.Drawing.Point(268, 10)
        Me.SdsSpecialCharSelector1.Name = "SdsSpecialCharSelector1"
        Me.SdsSpecialCharSelector1.Size = New System.Drawing.Size(160, 29)
        Me.SdsSpecialCharSelector1.TabIndex = 27
        '
        'UltraComboTXB
        '
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraComboTXB.DisplayLayout.Appearance = Appearance29
        Me.UltraComboTXB.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraComboTXB.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance30.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraComboTXB.DisplayLayout.GroupByBox.Appearance = Appearance30
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraComboTXB.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance31
        Me.UltraComboTXB.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance32.BackColor2 = System.Drawing.SystemColors.Control
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraComboTXB.DisplayLayout.GroupByBox.PromptAppearance = Appearance32
        Me.UltraComboTXB.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraComboTXB.DisplayLayout.MaxRowScrollRegions = 1
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraComboTXB.DisplayLayout.Override.ActiveCellAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.SystemColors.Highlight
        Appearance34.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraComboTXB.DisplayLayout.Override.ActiveRowAppearance = Appearance34
        Me.UltraComboTXB.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraComboTXB.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Me.UltraComboTXB.DisplayLayout.Override.CardAreaAppearance = Appearance35
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Appearance59.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraComboTXB.DisplayLayout.Override.CellAppearance = Appearance59
        Me.UltraComboTXB.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.UltraComboTXB.DisplayLayout.Override.CellPadding = 0
        Appearance61.BackColor = System.Drawing.SystemColors.Control
        Appearance61.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance61.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance61.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraComboTXB.DisplayLayout.Override.GroupByRowAppearance = Appearance61
        Appearance62.TextHAlignAsString = "Left"
        Me.UltraComboTXB.DisplayLayout.Override.HeaderAppearance = Appearance62
        Me.UltraComboTXB.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraComboTXB.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Me.UltraComboTXB.DisplayLayout.Override.RowAppearance = Appearance63
        Me.UltraComboTXB.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance64.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraComboTXB.DisplayLayout.Override.TemplateAddRowAppearance = Appearance64
        Me.UltraComboTXB.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraComboTXB.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraComboTXB.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraComboTXB.DropDownWidth = 320
        Me.UltraComboTXB.Location = New System.Drawing.Point(268, 50)
        Me.UltraComboTXB.Name = "UltraComboTXB"
        Me.UltraComboTXB.Size = New System.Drawing.Size(120, 22)
        Me.UltraComboTXB.TabIndex = 26
        Me.UltraComboTXB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraComboTXB.Visible = False
        '
        'panPGSize
        '
        Me.panPGSize.BackColor = System.Drawing.Color.Transparent
        Me.panPGSize.Controls.Add(Me.PGH)
        Me.panPGSize.Controls.Add(Me.UltraLabel6)
        Me.panPGSize.Controls.Add(Me.Panel2)
        Me.panPGSize.Location = New System.Drawing.Point(558, 56)
        Me.panPGSize.MinimumSize = New System.Drawing.Size(132, 60)
        Me.panPGSize.Name = "panPGSize"
        Me.panPGSize.Padding = New System.Windows.Forms.Padding(6)
        Me.panPGSize.Size = New System.Drawing.Size(132, 73)
        Me.panPGSize.TabIndex = 10
        '
        'PGH
        '
        Me.PGH.Dock = System.Windows.Forms.DockStyle.Left
        Me.PGH.Location = New System.Drawing.Point(60, 6)
        Me.PGH.MaskInput = "nnn.nn cm"
        Me.PGH.MaxValue = 999
        Me.PGH.MinValue = 0
        Me.PGH.Name = "PGH"
        Me.PGH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.PGH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.PGH.Size = New System.Drawing.Size(64, 21)
        Me.PGH.TabIndex = 5
        '
        'UltraLabel6
        '
        Appearance79.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance79
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel6.Location = New System.Drawing.Point(6, 6)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel6.Size = New System.Drawing.Size(54, 28)
        Me.UltraLabel6.TabIndex = 10
        Me.UltraLabel6.Text = "Höhe:"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.PGB)
        Me.Panel2.Controls.Add(Me.UltraLabel8)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(6, 34)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.Panel2.Size = New System.Drawing.Size(120, 33)
        Me.Panel2.TabIndex = 9
        '
        'PGB
        '
        Me.PGB.Dock = System.Windows.Forms.DockStyle.Left
        Me.PGB.Location = New System.Drawing.Point(54, 6)
        Me.PGB.MaskInput = "nnn.nn cm"
        Me.PGB.MaxValue = 999
        Me.PGB.MinValue = 0
        Me.PGB.Name = "PGB"
        Me.PGB.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.PGB.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.PGB.Size = New System.Drawing.Size(64, 21)
        Me.PGB.TabIndex = 7
        '
        'UltraLabel8
        '
        Appearance80.TextHAlignAsString = "Right"
        Me.UltraLabel8.Appearance = Appearance80
        Me.UltraLabel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel8.Location = New System.Drawing.Point(0, 6)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel8.Size = New System.Drawing.Size(54, 27)
        Me.UltraLabel8.TabIndex = 11
        Me.UltraLabel8.Text = "Breite:"
        '
        'panPGMargin
        '
        Me.panPGMargin.BackColor = System.Drawing.Color.Transparent
        Me.panPGMargin.Controls.Add(Me.RR)
        Me.panPGMargin.Controls.Add(Me.UltraLabel2)
        Me.panPGMargin.Controls.Add(Me.RL)
        Me.panPGMargin.Controls.Add(Me.UltraLabel1)
        Me.panPGMargin.Controls.Add(Me.panPGM2)
        Me.panPGMargin.Location = New System.Drawing.Point(3, 5)
        Me.panPGMargin.MinimumSize = New System.Drawing.Size(250, 60)
        Me.panPGMargin.Name = "panPGMargin"
        Me.panPGMargin.Padding = New System.Windows.Forms.Padding(6)
        Me.panPGMargin.Size = New System.Drawing.Size(250, 73)
        Me.panPGMargin.TabIndex = 9
        '
        'RR
        '
        Me.RR.Dock = System.Windows.Forms.DockStyle.Left
        Me.RR.Location = New System.Drawing.Point(178, 6)
        Me.RR.MaskInput = "nnn.nn cm"
        Me.RR.MaxValue = 999
        Me.RR.MinValue = 0
        Me.RR.Name = "RR"
        Me.RR.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.RR.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.RR.Size = New System.Drawing.Size(64, 21)
        Me.RR.TabIndex = 6
        '
        'UltraLabel2
        '
        Appearance76.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance76
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel2.Location = New System.Drawing.Point(124, 6)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(54, 28)
        Me.UltraLabel2.TabIndex = 11
        Me.UltraLabel2.Text = "Rechts:"
        '
        'RL
        '
        Me.RL.Dock = System.Windows.Forms.DockStyle.Left
        Me.RL.Location = New System.Drawing.Point(60, 6)
        Me.RL.MaskInput = "nnn.nn cm"
        Me.RL.MaxValue = 999
        Me.RL.MinValue = 0
        Me.RL.Name = "RL"
        Me.RL.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.RL.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.RL.Size = New System.Drawing.Size(64, 21)
        Me.RL.TabIndex = 5
        '
        'UltraLabel1
        '
        Appearance74.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance74
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 6)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(54, 28)
        Me.UltraLabel1.TabIndex = 10
        Me.UltraLabel1.Text = "Links:"
        '
        'panPGM2
        '
        Me.panPGM2.BackColor = System.Drawing.Color.Transparent
        Me.panPGM2.Controls.Add(Me.RU)
        Me.panPGM2.Controls.Add(Me.UltraLabel4)
        Me.panPGM2.Controls.Add(Me.RO)
        Me.panPGM2.Controls.Add(Me.UltraLabel3)
        Me.panPGM2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panPGM2.Location = New System.Drawing.Point(6, 34)
        Me.panPGM2.Name = "panPGM2"
        Me.panPGM2.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.panPGM2.Size = New System.Drawing.Size(238, 33)
        Me.panPGM2.TabIndex = 9
        '
        'RU
        '
        Me.RU.Dock = System.Windows.Forms.DockStyle.Left
        Me.RU.Location = New System.Drawing.Point(172, 6)
        Me.RU.MaskInput = "nnn.nn cm"
        Me.RU.MaxValue = 999
        Me.RU.MinValue = 0
        Me.RU.Name = "RU"
        Me.RU.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.RU.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.RU.Size = New System.Drawing.Size(64, 21)
        Me.RU.TabIndex = 8
        '
        'UltraLabel4
        '
        Appearance78.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance78
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel4.Location = New System.Drawing.Point(118, 6)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel4.Size = New System.Drawing.Size(54, 27)
        Me.UltraLabel4.TabIndex = 12
        Me.UltraLabel4.Text = "Unten:"
        '
        'RO
        '
        Me.RO.Dock = System.Windows.Forms.DockStyle.Left
        Me.RO.Location = New System.Drawing.Point(54, 6)
        Me.RO.MaskInput = "nnn.nn cm"
        Me.RO.MaxValue = 999
        Me.RO.MinValue = 0
        Me.RO.Name = "RO"
        Me.RO.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.RO.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.RO.Size = New System.Drawing.Size(64, 21)
        Me.RO.TabIndex = 7
        '
        'UltraLabel3
        '
        Appearance75.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance75
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 6)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel3.Size = New System.Drawing.Size(54, 27)
        Me.UltraLabel3.TabIndex = 11
        Me.UltraLabel3.Text = "Oben:"
        '
        'UNumFontSize
        '
        Me.UNumFontSize.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        DropDownEditorButton1.Control = Me.GridFS
        Me.UNumFontSize.ButtonsRight.Add(DropDownEditorButton1)
        Me.UNumFontSize.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.UNumFontSize.Location = New System.Drawing.Point(527, 22)
        Me.UNumFontSize.MaskInput = "nn"
        Me.UNumFontSize.MaxValue = 72
        Me.UNumFontSize.MinValue = 6
        Me.UNumFontSize.Name = "UNumFontSize"
        Me.UNumFontSize.Nullable = True
        Me.UNumFontSize.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UNumFontSize.Size = New System.Drawing.Size(77, 17)
        Me.UNumFontSize.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.UNumFontSize.TabIndex = 7
        Me.UNumFontSize.UseAppStyling = False
        Me.UNumFontSize.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UNumFontSize.Value = 12
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(686, 289)
        '
        'UltraLabel7
        '
        Appearance77.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance77.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance77.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance77.FontData.BoldAsString = "True"
        Appearance77.FontData.SizeInPoints = 18.0!
        Appearance77.ForeColor = System.Drawing.Color.DarkGray
        Appearance77.TextHAlignAsString = "Center"
        Appearance77.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance77
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(686, 289)
        Me.UltraLabel7.TabIndex = 0
        Me.UltraLabel7.Text = "Dokument erstellen ..."
        Me.UltraLabel7.UseAppStyling = False
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanZoom
        '
        Me.PanZoom.BackColor = System.Drawing.Color.Transparent
        Me.PanZoom.Controls.Add(Me.TrackZoom)
        Me.PanZoom.Controls.Add(Me.UltraLabel5)
        Me.PanZoom.Controls.Add(Me.nZoom)
        Me.PanZoom.Location = New System.Drawing.Point(704, 5)
        Me.PanZoom.Name = "PanZoom"
        Me.PanZoom.Size = New System.Drawing.Size(236, 20)
        Me.PanZoom.TabIndex = 13
        '
        'TrackZoom
        '
        Appearance81.BackColor = System.Drawing.Color.Transparent
        Me.TrackZoom.Appearance = Appearance81
        Me.TrackZoom.BackColor = System.Drawing.Color.Transparent
        Me.TrackZoom.BackColorInternal = System.Drawing.Color.Transparent
        Me.TrackZoom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TrackZoom.Location = New System.Drawing.Point(45, 0)
        Me.TrackZoom.MaxValue = 250
        Me.TrackZoom.MinValue = 50
        Me.TrackZoom.Name = "TrackZoom"
        Me.TrackZoom.Size = New System.Drawing.Size(143, 20)
        Me.TrackZoom.TabIndex = 12
        UltraToolTipInfo33.ToolTipText = "Zoom"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.TrackZoom, UltraToolTipInfo33)
        Me.TrackZoom.UseAppStyling = False
        Me.TrackZoom.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TrackZoom.Value = 100
        Me.TrackZoom.ValueObject = 100
        Me.TrackZoom.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.OutlookTaskPane
        '
        'UltraLabel5
        '
        Appearance82.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance82
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel5.Size = New System.Drawing.Size(45, 20)
        Me.UltraLabel5.TabIndex = 11
        Me.UltraLabel5.Text = "Zoom:"
        '
        'nZoom
        '
        Me.nZoom.Dock = System.Windows.Forms.DockStyle.Right
        Me.nZoom.Location = New System.Drawing.Point(188, 0)
        Me.nZoom.MaskInput = "nnn %"
        Me.nZoom.MaxValue = 250
        Me.nZoom.MinValue = 50
        Me.nZoom.Name = "nZoom"
        Me.nZoom.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nZoom.Size = New System.Drawing.Size(48, 21)
        Me.nZoom.TabIndex = 5
        Me.nZoom.Value = 100
        '
        'UltraGroupBox1
        '
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance41
        Me.UltraGroupBox1.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox1.ContentPadding.Left = 1
        Me.UltraGroupBox1.ContentPadding.Right = 1
        Me.UltraGroupBox1.Controls.Add(Me.cmdCloseTXB)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(251, 21)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'cmdCloseTXB
        '
        Appearance42.ForeColor = System.Drawing.Color.Black
        Appearance42.TextHAlignAsString = "Center"
        Appearance42.TextVAlignAsString = "Middle"
        Me.cmdCloseTXB.Appearance = Appearance42
        Me.cmdCloseTXB.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cmdCloseTXB.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCloseTXB.Location = New System.Drawing.Point(231, 0)
        Me.cmdCloseTXB.Name = "cmdCloseTXB"
        Me.cmdCloseTXB.Size = New System.Drawing.Size(18, 20)
        Me.cmdCloseTXB.TabIndex = 0
        Me.cmdCloseTXB.Text = "x"
        Me.cmdCloseTXB.UseAppStyling = False
        Me.cmdCloseTXB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBoxArchiv
        '
        Appearance43.BackColor = System.Drawing.Color.White
        Me.UltraGroupBoxArchiv.Appearance = Appearance43
        Me.UltraGroupBoxArchiv.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance84.BackColor = System.Drawing.Color.Lavender
        Appearance84.BackColor2 = System.Drawing.Color.Azure
        Appearance84.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance84.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBoxArchiv.ContentAreaAppearance = Appearance84
        Me.UltraGroupBoxArchiv.ContentPadding.Bottom = 2
        Me.UltraGroupBoxArchiv.ContentPadding.Left = 15
        Me.UltraGroupBoxArchiv.ContentPadding.Right = 5
        Me.UltraGroupBoxArchiv.ContentPadding.Top = 7
        Me.UltraGroupBoxArchiv.Controls.Add(Me.DokNameArchiv)
        Me.UltraGroupBoxArchiv.Controls.Add(Me.LabelInArchiv)
        Me.UltraGroupBoxArchiv.Controls.Add(Me.LabelArchiv)
        Me.UltraGroupBoxArchiv.Controls.Add(Me.UltraCheckArchiv)
        Me.UltraGroupBoxArchiv.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBoxArchiv.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBoxArchiv.Name = "UltraGroupBoxArchiv"
        Me.UltraGroupBoxArchiv.Size = New System.Drawing.Size(947, 35)
        Me.UltraGroupBoxArchiv.TabIndex = 11
        Me.UltraGroupBoxArchiv.UseAppStyling = False
        Me.UltraGroupBoxArchiv.Visible = False
        '
        'DokNameArchiv
        '
        Me.DokNameArchiv.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.DokNameArchiv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DokNameArchiv.Location = New System.Drawing.Point(226, 7)
        Me.DokNameArchiv.Name = "DokNameArchiv"
        Me.DokNameArchiv.Size = New System.Drawing.Size(576, 21)
        Me.DokNameArchiv.TabIndex = 3
        Me.DokNameArchiv.Text = "Dokname"
        Me.DokNameArchiv.UseAppStyling = False
        Me.DokNameArchiv.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelInArchiv
        '
        Appearance37.BackColor = System.Drawing.Color.Transparent
        Appearance37.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        Appearance37.TextHAlignAsString = "Center"
        Appearance37.TextVAlignAsString = "Middle"
        Me.LabelInArchiv.Appearance = Appearance37
        Me.LabelInArchiv.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelInArchiv.Location = New System.Drawing.Point(121, 7)
        Me.LabelInArchiv.Name = "LabelInArchiv"
        Me.LabelInArchiv.Padding = New System.Drawing.Size(8, 0)
        Me.LabelInArchiv.Size = New System.Drawing.Size(105, 24)
        Me.LabelInArchiv.TabIndex = 5
        Me.LabelInArchiv.Text = "archiviert"
        Me.LabelInArchiv.UseAppStyling = False
        Me.LabelInArchiv.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelInArchiv.Visible = False
        '
        'LabelArchiv
        '
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Appearance38.TextHAlignAsString = "Center"
        Appearance38.TextVAlignAsString = "Middle"
        Me.LabelArchiv.Appearance = Appearance38
        Me.LabelArchiv.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelArchiv.Location = New System.Drawing.Point(802, 7)
        Me.LabelArchiv.Name = "LabelArchiv"
        Me.LabelArchiv.Padding = New System.Drawing.Size(5, 0)
        Me.LabelArchiv.Size = New System.Drawing.Size(139, 24)
        Me.LabelArchiv.TabIndex = 2
        Me.LabelArchiv.Text = "Rechnung 7777777"
        Me.LabelArchiv.UseAppStyling = False
        Me.LabelArchiv.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelArchiv.WrapText = False
        '
        'UltraCheckArchiv
        '
        Appearance83.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckArchiv.Appearance = Appearance83
        Me.UltraCheckArchiv.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckArchiv.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckArchiv.Checked = True
        Me.UltraCheckArchiv.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UltraCheckArchiv.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraCheckArchiv.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.UltraCheckArchiv.Location = New System.Drawing.Point(16, 7)
        Me.UltraCheckArchiv.Name = "UltraCheckArchiv"
        Me.UltraCheckArchiv.Size = New System.Drawing.Size(105, 24)
        Me.UltraCheckArchiv.TabIndex = 4
        Me.UltraCheckArchiv.Text = "Archivierung:"
        Me.UltraCheckArchiv.UseAppStyling = False
        Me.UltraCheckArchiv.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ButtonOffsets = New Integer() {5, 0, 10, 0, 0, 10, 0, 0, 0, 10, 0, 10, 10, 10, 0, 0, 0, 0, 0, 0, 0, 0}
        Me.ButtonBar1.ButtonPositions = New TXTextControl.Button() {CType(1, TXTextControl.Button), CType(2, TXTextControl.Button), CType(11, TXTextControl.Button), CType(12, TXTextControl.Button), CType(13, TXTextControl.Button), CType(21, TXTextControl.Button), CType(22, TXTextControl.Button), CType(23, TXTextControl.Button), CType(24, TXTextControl.Button), CType(32, TXTextControl.Button), CType(33, TXTextControl.Button), CType(3, TXTextControl.Button), CType(31, TXTextControl.Button), CType(25, TXTextControl.Button), CType(26, TXTextControl.Button), CType(27, TXTextControl.Button), CType(28, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button), CType(0, TXTextControl.Button)}
        Me.ButtonBar1.ButtonSeparators = New Boolean() {False, False, True, False, False, True, False, False, False, True, False, True, True, True, False, False, False, False, False, False, False, False}
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 35)
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.Size = New System.Drawing.Size(947, 28)
        Me.ButtonBar1.TabIndex = 0
        Me.ButtonBar1.Text = "ButtonBar1"
        Me.ButtonBar1.Visible = False
        '
        'Druck_Fill_Panel
        '
        Me.Druck_Fill_Panel.Controls.Add(Me.SplitContainer1)
        Me.Druck_Fill_Panel.Controls.Add(Me.ButtonBar1)
        Me.Druck_Fill_Panel.Controls.Add(Me.UltraStatusBar1)
        Me.Druck_Fill_Panel.Controls.Add(Me.UltraGroupBoxArchiv)
        Me.Druck_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Druck_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Druck_Fill_Panel.Location = New System.Drawing.Point(8, 149)
        Me.Druck_Fill_Panel.Name = "Druck_Fill_Panel"
        Me.Druck_Fill_Panel.Size = New System.Drawing.Size(947, 384)
        Me.Druck_Fill_Panel.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 63)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraExplorerBar1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraTabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(947, 291)
        Me.SplitContainer1.SplitterDistance = 253
        Me.SplitContainer1.SplitterWidth = 6
        Me.SplitContainer1.TabIndex = 6
        '
        'UltraExplorerBar1
        '
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl2)
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup1.Expanded = False
        UltraExplorerBarGroup1.Key = "TXB"
        UltraExplorerBarGroup1.Text = "Textbausteine"
        UltraExplorerBarGroup2.Container = Me.UltraExplorerBarContainerControl2
        UltraExplorerBarGroup2.Expanded = False
        UltraExplorerBarGroup2.Key = "TMPL"
        UltraExplorerBarGroup2.Text = "Vorlagen"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2})
        Me.UltraExplorerBar1.GroupSettings.Style = CType(6, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 21)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(251, 268)
        Me.UltraExplorerBar1.Style = CType(1, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
        Me.UltraExplorerBar1.TabIndex = 1
        Me.UltraExplorerBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.ViewStyle = CType(6, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
    End Sub

End Class
