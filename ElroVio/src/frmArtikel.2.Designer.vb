Partial Class frmArtikel
    Inherits System.Windows.Forms.Form

    'WICHTIG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArtikel))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance190 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Preisstaffel bearbeiten", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'UltraStatusBar1
        '
        Me.UltraStatusBar1.Location = New System.Drawing.Point(2, 129)
        Me.UltraStatusBar1.Name = "UltraStatusBar1"
        Me.UltraStatusBar1.Padding = New Infragistics.Win.UltraWinStatusBar.UIElementMargins(5, 2, 5, 0)
        Me.UltraStatusBar1.Size = New System.Drawing.Size(812, 23)
        Me.UltraStatusBar1.TabIndex = 11
        Me.UltraStatusBar1.Text = "Zeilen"
        '
        'UltraPanel2
        '
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraPanel3)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.TableLayoutPanel2)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraGroupBox1)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(816, 289)
        Me.UltraPanel2.TabIndex = 0
        Me.UltraPanel2.TabStop = False
        '
        'UltraPanel3
        '
        Me.UltraPanel3.AutoScroll = True
        '
        'UltraPanel3.ClientArea
        '
        Me.UltraPanel3.ClientArea.Controls.Add(Me.Panel1)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.PanArtikelData)
        Me.UltraPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel3.Location = New System.Drawing.Point(0, 27)
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(675, 262)
        Me.UltraPanel3.TabIndex = 0
        Me.UltraPanel3.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Bemerkung)
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Controls.Add(Me.PanelBasic)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(307, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(368, 164)
        Me.Panel1.TabIndex = 1
        '
        'Bemerkung
        '
        Me.Bemerkung.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.Bemerkung.BackColor = System.Drawing.Color.Transparent
        Me.Bemerkung.ControlBoxVisible = True
        Me.Bemerkung.DefaultText = "Bemerkungen..."
        Me.Bemerkung.EditorToolTip = ""
        Me.Bemerkung.HeaderStyle = 0
        Me.Bemerkung.HeaderText = "Bemerkungen"
        Me.Bemerkung.Location = New System.Drawing.Point(5, 3)
        Me.Bemerkung.Name = "Bemerkung"
        Me.Bemerkung.PopupSize = New System.Drawing.Size(320, 190)
        Me.Bemerkung.showEditBorder = False
        Me.Bemerkung.Size = New System.Drawing.Size(320, 23)
        Me.Bemerkung.TabIndex = 4
        Me.Bemerkung.TabStop = False
        Me.Bemerkung.TextColorDefaultText = System.Drawing.Color.Gray
        Me.Bemerkung.TextColorNormal = System.Drawing.Color.DimGray
        Me.Bemerkung.TextMultiline = True
        Me.Bemerkung.UseInfragisticsAppStyling = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.DIN)
        Me.Panel9.Controls.Add(Me.UltraLabel10)
        Me.Panel9.Location = New System.Drawing.Point(5, 29)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(320, 24)
        Me.Panel9.TabIndex = 0
        '
        'DIN
        '
        Me.DIN.Dock = System.Windows.Forms.DockStyle.Left
        Me.DIN.Location = New System.Drawing.Point(100, 0)
        Me.DIN.MaxLength = 50
        Me.DIN.Name = "DIN"
        Me.DIN.Size = New System.Drawing.Size(95, 21)
        Me.DIN.TabIndex = 55
        '
        'UltraLabel10
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.ForeColor = System.Drawing.Color.DimGray
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance1
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel10.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Padding = New System.Drawing.Size(6, 0)
        Me.UltraLabel10.Size = New System.Drawing.Size(100, 24)
        Me.UltraLabel10.TabIndex = 56
        Me.UltraLabel10.Text = "DIN:"
        Me.UltraLabel10.UseAppStyling = False
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel10.WrapText = False
        '
        'PanelBasic
        '
        Me.PanelBasic.BackColor = System.Drawing.Color.Transparent
        Me.PanelBasic.Controls.Add(Me.Mengeneinheit)
        Me.PanelBasic.Controls.Add(Me.UltraLabelBasic)
        Me.PanelBasic.Location = New System.Drawing.Point(5, 56)
        Me.PanelBasic.Name = "PanelBasic"
        Me.PanelBasic.Size = New System.Drawing.Size(320, 24)
        Me.PanelBasic.TabIndex = 1
        '
        'Mengeneinheit
        '
        Me.Mengeneinheit.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.ForeColor = System.Drawing.Color.SlateGray
        Me.Mengeneinheit.ButtonAppearance = Appearance3
        Me.Mengeneinheit.CalcManager = Me.UltraCalcManager1
        Me.Mengeneinheit.Dock = System.Windows.Forms.DockStyle.Left
        Me.Mengeneinheit.Location = New System.Drawing.Point(100, 0)
        Me.Mengeneinheit.Name = "Mengeneinheit"
        Me.Mengeneinheit.Size = New System.Drawing.Size(115, 22)
        Me.Mengeneinheit.TabIndex = 56
        Me.Mengeneinheit.Tag = "ME"
        '
        'UltraLabelBasic
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.BackColor2 = System.Drawing.Color.Transparent
        Appearance4.ForeColor = System.Drawing.Color.DimGray
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabelBasic.Appearance = Appearance4
        Me.UltraLabelBasic.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabelBasic.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabelBasic.Name = "UltraLabelBasic"
        Me.UltraLabelBasic.Padding = New System.Drawing.Size(6, 0)
        Me.UltraLabelBasic.Size = New System.Drawing.Size(100, 24)
        Me.UltraLabelBasic.TabIndex = 61
        Me.UltraLabelBasic.Text = "Mengeneinheit:"
        Me.UltraLabelBasic.UseAppStyling = False
        Me.UltraLabelBasic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabelBasic.WrapText = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.BestellNr)
        Me.Panel6.Controls.Add(Me.UltraLabel17)
        Me.Panel6.Location = New System.Drawing.Point(5, 83)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(320, 24)
        Me.Panel6.TabIndex = 2
        '
        'BestellNr
        '
        Me.BestellNr.Dock = System.Windows.Forms.DockStyle.Left
        Me.BestellNr.Location = New System.Drawing.Point(100, 0)
        Me.BestellNr.MaxLength = 50
        Me.BestellNr.Name = "BestellNr"
        Me.BestellNr.Size = New System.Drawing.Size(95, 21)
        Me.BestellNr.TabIndex = 64
        '
        'UltraLabel17
        '
        Appearance47.BackColor = System.Drawing.Color.Transparent
        Appearance47.BackColor2 = System.Drawing.Color.Transparent
        Appearance47.ForeColor = System.Drawing.Color.DimGray
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance47
        Me.UltraLabel17.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel17.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Padding = New System.Drawing.Size(6, 0)
        Me.UltraLabel17.Size = New System.Drawing.Size(100, 24)
        Me.UltraLabel17.TabIndex = 62
        Me.UltraLabel17.Text = "Bestell-Nr.:"
        Me.UltraLabel17.UseAppStyling = False
        Me.UltraLabel17.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel17.WrapText = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Lieferant)
        Me.Panel3.Controls.Add(Me.UltraLabel16)
        Me.Panel3.Location = New System.Drawing.Point(5, 110)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(320, 24)
        Me.Panel3.TabIndex = 3
        '
        'Lieferant
        '
        Me.Lieferant.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.Lieferant.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        EditorButton5.Text = "neu"
        Me.Lieferant.ButtonsRight.Add(EditorButton5)
        Me.Lieferant.CalcManager = Me.UltraCalcManager1
        Appearance118.BackColor = System.Drawing.SystemColors.Window
        Appearance118.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Lieferant.DisplayLayout.Appearance = Appearance118
        Me.Lieferant.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Lieferant.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance190.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance190.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance190.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance190.BorderColor = System.Drawing.SystemColors.Window
        Me.Lieferant.DisplayLayout.GroupByBox.Appearance = Appearance190
        Appearance81.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Lieferant.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance81
        Me.Lieferant.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance54.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance54.BackColor2 = System.Drawing.SystemColors.Control
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Lieferant.DisplayLayout.GroupByBox.PromptAppearance = Appearance54
        Me.Lieferant.DisplayLayout.MaxColScrollRegions = 1
        Me.Lieferant.DisplayLayout.MaxRowScrollRegions = 1
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Appearance82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lieferant.DisplayLayout.Override.ActiveCellAppearance = Appearance82
        Appearance32.BackColor = System.Drawing.SystemColors.Highlight
        Appearance32.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Lieferant.DisplayLayout.Override.ActiveRowAppearance = Appearance32
        Me.Lieferant.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Lieferant.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.Lieferant.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance100.BorderColor = System.Drawing.Color.Silver
        Appearance100.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Lieferant.DisplayLayout.Override.CellAppearance = Appearance100
        Me.Lieferant.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Lieferant.DisplayLayout.Override.CellPadding = 0
        Appearance36.BackColor = System.Drawing.SystemColors.Control
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.Lieferant.DisplayLayout.Override.GroupByRowAppearance = Appearance36
        Appearance21.TextHAlignAsString = "Left"
        Me.Lieferant.DisplayLayout.Override.HeaderAppearance = Appearance21
        Me.Lieferant.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Lieferant.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Appearance84.BorderColor = System.Drawing.Color.Silver
        Me.Lieferant.DisplayLayout.Override.RowAppearance = Appearance84
        Me.Lieferant.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Lieferant.DisplayLayout.Override.TemplateAddRowAppearance = Appearance34
        Me.Lieferant.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Lieferant.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Lieferant.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Lieferant.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lieferant.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.Lieferant.DropDownWidth = 300
        Me.Lieferant.Location = New System.Drawing.Point(100, 0)
        Me.Lieferant.Name = "Lieferant"
        Me.Lieferant.NullText = "-"
        Me.Lieferant.Size = New System.Drawing.Size(220, 22)
        Me.Lieferant.TabIndex = 1
        '
        'UltraLabel16
        '
        Appearance57.BackColor = System.Drawing.Color.Transparent
        Appearance57.ForeColor = System.Drawing.Color.DimGray
        Appearance57.TextHAlignAsString = "Right"
        Appearance57.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance57
        Me.UltraLabel16.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel16.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Padding = New System.Drawing.Size(6, 0)
        Me.UltraLabel16.Size = New System.Drawing.Size(100, 24)
        Me.UltraLabel16.TabIndex = 0
        Me.UltraLabel16.Text = "Lieferant:"
        Me.UltraLabel16.UseAppStyling = False
        Me.UltraLabel16.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel16.WrapText = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Me.EAN)
        Me.Panel8.Controls.Add(Me.UltraLabel3)
        Me.Panel8.Location = New System.Drawing.Point(5, 137)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(320, 24)
        Me.Panel8.TabIndex = 3
        '
        'EAN
        '
        Me.EAN.Dock = System.Windows.Forms.DockStyle.Left
        Me.EAN.Location = New System.Drawing.Point(100, 0)
        Me.EAN.MaxLength = 30
        Me.EAN.Name = "EAN"
        Me.EAN.Size = New System.Drawing.Size(95, 21)
        Me.EAN.TabIndex = 55
        '
        'UltraLabel3
        '
        Appearance48.BackColor = System.Drawing.Color.Transparent
        Appearance48.ForeColor = System.Drawing.Color.DimGray
        Appearance48.TextHAlignAsString = "Right"
        Appearance48.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance48
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(6, 0)
        Me.UltraLabel3.Size = New System.Drawing.Size(100, 24)
        Me.UltraLabel3.TabIndex = 56
        Me.UltraLabel3.Text = "EAN:"
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.WrapText = False
        '
        'PanArtikelData
        '
        Me.PanArtikelData.AutoScroll = True
        Me.PanArtikelData.BackColor = System.Drawing.Color.Transparent
        Me.PanArtikelData.Controls.Add(Me.panStaffel)
        Me.PanArtikelData.Controls.Add(Me.panProz)
        Me.PanArtikelData.Controls.Add(Me.panVK)
        Me.PanArtikelData.Controls.Add(Me.panEK)
        Me.PanArtikelData.Controls.Add(Me.panRW)
        Me.PanArtikelData.Controls.Add(Me.panMWST)
        Me.PanArtikelData.Controls.Add(Me.Panel2)
        Me.PanArtikelData.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanArtikelData.Location = New System.Drawing.Point(0, 0)
        Me.PanArtikelData.Name = "PanArtikelData"
        Me.PanArtikelData.Padding = New System.Windows.Forms.Padding(12, 12, 12, 0)
        Me.PanArtikelData.Size = New System.Drawing.Size(307, 262)
        Me.PanArtikelData.TabIndex = 0
        '
        'panStaffel
        '
        Me.panStaffel.BackColor = System.Drawing.Color.Transparent
        Me.panStaffel.Controls.Add(Me.cmdStaffel)
        Me.panStaffel.Dock = System.Windows.Forms.DockStyle.Top
        Me.panStaffel.Location = New System.Drawing.Point(12, 248)
        Me.panStaffel.Name = "panStaffel"
        Me.panStaffel.Size = New System.Drawing.Size(266, 43)
        Me.panStaffel.TabIndex = 5
        Me.panStaffel.Visible = False
        '
        'cmdStaffel
        '
        Appearance45.Image = resources.GetObject("Appearance15.Image")
        Me.cmdStaffel.Appearance = Appearance45
        Me.cmdStaffel.AutoSize = True
        Me.cmdStaffel.Location = New System.Drawing.Point(159, 6)
        Me.cmdStaffel.Name = "cmdStaffel"
        Me.cmdStaffel.Padding = New System.Drawing.Size(10, 0)
        Me.cmdStaffel.Size = New System.Drawing.Size(112, 26)
        Me.cmdStaffel.TabIndex = 4
        Me.cmdStaffel.TabStop = False
        Me.cmdStaffel.Text = "Preis-Staffel"
        UltraToolTipInfo1.ToolTipText = "Preisstaffel bearbeiten"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdStaffel, UltraToolTipInfo1)
        Me.cmdStaffel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdStaffel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panProz
        '
        Me.panProz.BackColor = System.Drawing.Color.Transparent
        Me.panProz.Controls.Add(Me.VKProz)
        Me.panProz.Controls.Add(Me.UltraLabel18)
        Me.panProz.Dock = System.Windows.Forms.DockStyle.Top
        Me.panProz.Location = New System.Drawing.Point(12, 221)
        Me.panProz.Name = "panProz"
        Me.panProz.Size = New System.Drawing.Size(266, 27)
        Me.panProz.TabIndex = 4
        '
        'VKProz
        '
        Me.VKProz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.VKProz.FormatString = ""
        Me.VKProz.Location = New System.Drawing.Point(85, 1)
        Me.VKProz.MaskInput = "-n,nnn,nnn.nn %"
        Me.VKProz.Name = "VKProz"
        Me.VKProz.NullText = "0"
        Me.VKProz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.VKProz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.VKProz.Size = New System.Drawing.Size(90, 21)
        Me.VKProz.TabIndex = 4
        Me.VKProz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.VKProz.Tag = "VK"
        Me.VKProz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel18
        '
        Appearance98.FontData.BoldAsString = "True"
        Appearance98.ForeColor = System.Drawing.Color.SlateGray
        Appearance98.TextHAlignAsString = "Right"
        Me.UltraLabel18.Appearance = Appearance98
        Me.UltraLabel18.Location = New System.Drawing.Point(51, 3)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel18.Size = New System.Drawing.Size(19, 19)
        Me.UltraLabel18.TabIndex = 66
        Me.UltraLabel18.Text = "="
        Me.UltraLabel18.UseAppStyling = False
        Me.UltraLabel18.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panVK
        '
        Me.panVK.BackColor = System.Drawing.Color.Transparent
        Me.panVK.Controls.Add(Me.VK)
        Me.panVK.Controls.Add(Me.VKB)
        Me.panVK.Controls.Add(Me.LabelVK)
        Me.panVK.Dock = System.Windows.Forms.DockStyle.Top
        Me.panVK.Location = New System.Drawing.Point(12, 194)
        Me.panVK.Name = "panVK"
        Me.panVK.Size = New System.Drawing.Size(266, 27)
        Me.panVK.TabIndex = 3
        '
        'VK
        '
        Me.VK.Location = New System.Drawing.Point(85, 1)
        Me.VK.MaskInput = "{LOC}-nn,nnn,nnn.nn"
        Me.VK.Name = "VK"
        Me.VK.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.VK.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.VK.Size = New System.Drawing.Size(90, 21)
        Me.VK.TabIndex = 3
        Me.VK.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'VKB
        '
        Me.VKB.Location = New System.Drawing.Point(181, 0)
        Me.VKB.MaskInput = "{LOC}-nn,nnn,nnn.nn"
        Me.VKB.Name = "VKB"
        Me.VKB.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.VKB.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.VKB.Size = New System.Drawing.Size(90, 21)
        Me.VKB.TabIndex = 7
        Me.VKB.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LabelVK
        '
        Appearance30.FontData.BoldAsString = "False"
        Appearance30.TextHAlignAsString = "Right"
        Me.LabelVK.Appearance = Appearance30
        Me.LabelVK.Location = New System.Drawing.Point(17, 5)
        Me.LabelVK.Name = "LabelVK"
        Me.LabelVK.Padding = New System.Drawing.Size(1, 0)
        Me.LabelVK.Size = New System.Drawing.Size(53, 19)
        Me.LabelVK.TabIndex = 48
        Me.LabelVK.Text = "Verkauf:"
        Me.LabelVK.UseAppStyling = False
        '
        'panEK
        '
        Me.panEK.BackColor = System.Drawing.Color.Transparent
        Me.panEK.Controls.Add(Me.UltraLabel6)
        Me.panEK.Controls.Add(Me.UltraLabel11)
        Me.panEK.Controls.Add(Me.EKB)
        Me.panEK.Controls.Add(Me.EK)
        Me.panEK.Controls.Add(Me.UltraLabel5)
        Me.panEK.Dock = System.Windows.Forms.DockStyle.Top
        Me.panEK.Location = New System.Drawing.Point(12, 144)
        Me.panEK.Name = "panEK"
        Me.panEK.Size = New System.Drawing.Size(266, 50)
        Me.panEK.TabIndex = 2
        '
        'UltraLabel6
        '
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Appearance29.ForeColor = System.Drawing.Color.DimGray
        Appearance29.TextHAlignAsString = "Center"
        Me.UltraLabel6.Appearance = Appearance29
        Me.UltraLabel6.Location = New System.Drawing.Point(181, 3)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Padding = New System.Drawing.Size(1, 1)
        Me.UltraLabel6.Size = New System.Drawing.Size(90, 19)
        Me.UltraLabel6.TabIndex = 5
        Me.UltraLabel6.Text = "Brutto:"
        Me.UltraLabel6.UseAppStyling = False
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel11
        '
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.BackColor2 = System.Drawing.Color.Transparent
        Appearance41.ForeColor = System.Drawing.Color.DimGray
        Appearance41.TextHAlignAsString = "Right"
        Me.UltraLabel11.Appearance = Appearance41
        Me.UltraLabel11.Location = New System.Drawing.Point(17, 28)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel11.Size = New System.Drawing.Size(53, 19)
        Me.UltraLabel11.TabIndex = 47
        Me.UltraLabel11.Text = "Einkauf:"
        Me.UltraLabel11.UseAppStyling = False
        Me.UltraLabel11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'EKB
        '
        Me.EKB.Location = New System.Drawing.Point(181, 24)
        Me.EKB.MaskInput = "{LOC}-nn,nnn,nnn.nn"
        Me.EKB.Name = "EKB"
        Me.EKB.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.EKB.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.EKB.Size = New System.Drawing.Size(90, 21)
        Me.EKB.TabIndex = 6
        Me.EKB.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'EK
        '
        Me.EK.Location = New System.Drawing.Point(85, 24)
        Me.EK.MaskInput = "{LOC}-nn,nnn,nnn.nn"
        Me.EK.Name = "EK"
        Me.EK.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.EK.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.EK.Size = New System.Drawing.Size(90, 21)
        Me.EK.TabIndex = 2
        Me.EK.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel5
        '
        Appearance80.BackColor = System.Drawing.Color.Transparent
        Appearance80.ForeColor = System.Drawing.Color.DimGray
        Appearance80.TextHAlignAsString = "Center"
        Me.UltraLabel5.Appearance = Appearance80
        Me.UltraLabel5.Location = New System.Drawing.Point(85, 3)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Padding = New System.Drawing.Size(1, 1)
        Me.UltraLabel5.Size = New System.Drawing.Size(90, 19)
        Me.UltraLabel5.TabIndex = 1
        Me.UltraLabel5.Text = "Netto:"
        Me.UltraLabel5.UseAppStyling = False
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panRW
        '
        Me.panRW.BackColor = System.Drawing.Color.Transparent
        Me.panRW.Controls.Add(Me.SdsHelpRW)
        Me.panRW.Controls.Add(Me.RW)
        Me.panRW.Controls.Add(Me.UltraLabel2)
        Me.panRW.Dock = System.Windows.Forms.DockStyle.Top
        Me.panRW.Location = New System.Drawing.Point(12, 91)
        Me.panRW.Name = "panRW"
        Me.panRW.Size = New System.Drawing.Size(266, 53)
        Me.panRW.TabIndex = 4
        Me.panRW.Visible = False
        '
        'SdsHelpRW
        '
        Me.SdsHelpRW.BackColor = System.Drawing.Color.Transparent
        Me.SdsHelpRW.ExtendedHelpCaption = "Preisberechnung mit Richtwerten"
        Me.SdsHelpRW.ExtendedHelpCaptionImage = -1
        Me.SdsHelpRW.HelpButtonCaption = "?"
        Me.SdsHelpRW.HelpImage = 0
        Me.SdsHelpRW.HelpInfo = "Hilfe und Informationen anzeigen"
        Me.SdsHelpRW.HelpText = "InfoText"
        Me.SdsHelpRW.HelpUseButton = False
        Me.SdsHelpRW.HelpUseHotTracking = True
        Me.SdsHelpRW.HelpUseSimple = False
        Me.SdsHelpRW.Location = New System.Drawing.Point(237, 13)
        Me.SdsHelpRW.Name = "SdsHelpRW"
        Me.SdsHelpRW.Padding = New System.Windows.Forms.Padding(1)
        Me.SdsHelpRW.Size = New System.Drawing.Size(23, 23)
        Me.SdsHelpRW.TabIndex = 68
        Me.SdsHelpRW.TabStop = False
        Me.SdsHelpRW.useHelpClickAction = False
        '
        'RW
        '
        Appearance39.BackColor = System.Drawing.Color.White
        Appearance39.ForeColor = System.Drawing.Color.SlateGray
        Me.RW.ButtonAppearance = Appearance39
        Me.RW.CalcManager = Me.UltraCalcManager1
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.RW.DisplayLayout.Appearance = Appearance38
        Me.RW.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.RW.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.RW.DisplayLayout.GroupByBox.Appearance = Appearance37
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.RW.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance43
        Me.RW.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance44.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance44.BackColor2 = System.Drawing.SystemColors.Control
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.RW.DisplayLayout.GroupByBox.PromptAppearance = Appearance44
        Me.RW.DisplayLayout.MaxColScrollRegions = 1
        Me.RW.DisplayLayout.MaxRowScrollRegions = 1
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Appearance66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RW.DisplayLayout.Override.ActiveCellAppearance = Appearance66
        Appearance63.BackColor = System.Drawing.SystemColors.Highlight
        Appearance63.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.RW.DisplayLayout.Override.ActiveRowAppearance = Appearance63
        Me.RW.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.RW.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance58.BackColor = System.Drawing.SystemColors.Window
        Me.RW.DisplayLayout.Override.CardAreaAppearance = Appearance58
        Appearance61.BorderColor = System.Drawing.Color.Silver
        Appearance61.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.RW.DisplayLayout.Override.CellAppearance = Appearance61
        Me.RW.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.RW.DisplayLayout.Override.CellPadding = 0
        Appearance102.BackColor = System.Drawing.SystemColors.Control
        Appearance102.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance102.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance102.BorderColor = System.Drawing.SystemColors.Window
        Me.RW.DisplayLayout.Override.GroupByRowAppearance = Appearance102
        Appearance86.TextHAlignAsString = "Left"
        Me.RW.DisplayLayout.Override.HeaderAppearance = Appearance86
        Me.RW.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.RW.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance64.BackColor = System.Drawing.SystemColors.Window
        Appearance64.BorderColor = System.Drawing.Color.Silver
        Me.RW.DisplayLayout.Override.RowAppearance = Appearance64
        Me.RW.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance46.BackColor = System.Drawing.SystemColors.ControlLight
        Me.RW.DisplayLayout.Override.TemplateAddRowAppearance = Appearance46
        Me.RW.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.RW.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.RW.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.RW.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.RW.Location = New System.Drawing.Point(85, 15)
        Me.RW.Name = "RW"
        Me.RW.Size = New System.Drawing.Size(112, 22)
        Me.RW.TabIndex = 0
        '
        'UltraLabel2
        '
        Appearance83.BackColor = System.Drawing.Color.Transparent
        Appearance83.BackColor2 = System.Drawing.Color.Transparent
        Appearance83.BorderColor = System.Drawing.Color.Transparent
        Appearance83.ForeColor = System.Drawing.Color.DimGray
        Appearance83.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance83
        Me.UltraLabel2.Location = New System.Drawing.Point(8, 18)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(68, 19)
        Me.UltraLabel2.TabIndex = 66
        Me.UltraLabel2.Text = "Richtwert:"
        '
        'panMWST
        '
        Me.panMWST.BackColor = System.Drawing.Color.Transparent
        Me.panMWST.Controls.Add(Me.MWST)
        Me.panMWST.Controls.Add(Me.UltraLabel7)
        Me.panMWST.Dock = System.Windows.Forms.DockStyle.Top
        Me.panMWST.Location = New System.Drawing.Point(12, 62)
        Me.panMWST.Name = "panMWST"
        Me.panMWST.Size = New System.Drawing.Size(266, 29)
        Me.panMWST.TabIndex = 1
        '
        'MWST
        '
        Me.MWST.FormatString = ""
        Me.MWST.Location = New System.Drawing.Point(85, 3)
        Me.MWST.MaskInput = "nnn.nn"
        Me.MWST.MaxValue = 999
        Me.MWST.MinValue = 0R
        Me.MWST.Name = "MWST"
        Me.MWST.NullText = "0"
        Me.MWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.MWST.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MWST.Size = New System.Drawing.Size(90, 21)
        Me.MWST.TabIndex = 0
        Me.MWST.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.MWST.Tag = "VK"
        '
        'UltraLabel7
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.ForeColor = System.Drawing.Color.DimGray
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Top"
        Me.UltraLabel7.Appearance = Appearance16
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Location = New System.Drawing.Point(6, 5)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Padding = New System.Drawing.Size(4, 2)
        Me.UltraLabel7.Size = New System.Drawing.Size(71, 17)
        Me.UltraLabel7.TabIndex = 57
        Me.UltraLabel7.Text = "% MWST:"
        Me.UltraLabel7.UseAppStyling = False
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.WrapText = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Bezeichnung)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(12, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(266, 50)
        Me.Panel2.TabIndex = 0
    End Sub

End Class
