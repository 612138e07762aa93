Partial Class frmArtikel
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArtikel))
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("main")
        Dim OptionSet2 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("toggleZA")
        Dim OptionSet3 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("toogleRW")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Artikel")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menPreisAssistent")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newArtikel")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copyArtikel")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delArtikel")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addPIC")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("deletePIC")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printList")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exportXLS")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menAnsicht")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ZuAb")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AddRowZA", "toggleZA")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("FilterRowZA", "toggleZA")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printList")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exportXLS")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("RW")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AddRowRW", "toogleRW")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("FilterRowRW", "toogleRW")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("listRWArtikel")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printList")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exportXLS")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim UltraToolbar4 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Artikel", "main")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ZuAb", "main")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("RW", "main")
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.comboA.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Appearance31.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.comboA.DisplayLayout.Override.CellAppearance = Appearance31
        Me.comboA.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.comboA.DisplayLayout.Override.CellPadding = 0
        Appearance32.BackColor = System.Drawing.SystemColors.Control
        Appearance32.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance32.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.BorderColor = System.Drawing.SystemColors.Window
        Me.comboA.DisplayLayout.Override.GroupByRowAppearance = Appearance32
        Appearance33.TextHAlignAsString = "Left"
        Me.comboA.DisplayLayout.Override.HeaderAppearance = Appearance33
        Me.comboA.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.comboA.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.comboA.DisplayLayout.Override.RowAppearance = Appearance34
        Me.comboA.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance35.BackColor = System.Drawing.SystemColors.ControlLight
        Me.comboA.DisplayLayout.Override.TemplateAddRowAppearance = Appearance35
        Me.comboA.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.comboA.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.comboA.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.comboA.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.comboA.Location = New System.Drawing.Point(30, 68)
        Me.comboA.Name = "comboA"
        Me.comboA.Size = New System.Drawing.Size(100, 22)
        Me.comboA.TabIndex = 1
        Me.comboP.CalcManager = Me.UltraCalcManager1
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.comboP.DisplayLayout.Appearance = Appearance36
        Me.comboP.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.comboP.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.comboP.DisplayLayout.GroupByBox.Appearance = Appearance37
        Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboP.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance38
        Me.comboP.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance39.BackColor2 = System.Drawing.SystemColors.Control
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboP.DisplayLayout.GroupByBox.PromptAppearance = Appearance39
        Me.comboP.DisplayLayout.MaxColScrollRegions = 1
        Me.comboP.DisplayLayout.MaxRowScrollRegions = 1
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comboP.DisplayLayout.Override.ActiveCellAppearance = Appearance40
        Appearance41.BackColor = System.Drawing.SystemColors.Highlight
        Appearance41.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.comboP.DisplayLayout.Override.ActiveRowAppearance = Appearance41
        Me.comboP.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.comboP.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Me.comboP.DisplayLayout.Override.CardAreaAppearance = Appearance42
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Appearance43.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.comboP.DisplayLayout.Override.CellAppearance = Appearance43
        Me.comboP.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.comboP.DisplayLayout.Override.CellPadding = 0
        Appearance3.BackColor = System.Drawing.SystemColors.Control
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.comboP.DisplayLayout.Override.GroupByRowAppearance = Appearance3
        Appearance4.TextHAlignAsString = "Left"
        Me.comboP.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.comboP.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.comboP.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.comboP.DisplayLayout.Override.RowAppearance = Appearance5
        Me.comboP.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.comboP.DisplayLayout.Override.TemplateAddRowAppearance = Appearance6
        Me.comboP.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.comboP.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.comboP.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.comboP.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.comboP.Location = New System.Drawing.Point(30, 40)
        Me.comboP.Name = "comboP"
        Me.comboP.Size = New System.Drawing.Size(100, 22)
        Me.comboP.TabIndex = 0
        Me.UltraTabPageControl11.Controls.Add(Me.UltraGridRowEditTemplatePG)
        Me.UltraTabPageControl11.Controls.Add(Me.GroupDelPG)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(816, 449)
        Appearance91.BackColor = System.Drawing.Color.White
        Me.UltraGridRowEditTemplatePG.Appearance = Appearance91
        Me.UltraGridRowEditTemplatePG.AutoScroll = True
        Me.UltraGridRowEditTemplatePG.BackColor = System.Drawing.Color.White
        Me.UltraGridRowEditTemplatePG.Controls.Add(Me.UltraGroupBox13)
        Me.UltraGridRowEditTemplatePG.DialogSettings.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.UltraGridRowEditTemplatePG.Location = New System.Drawing.Point(8, 21)
        Me.UltraGridRowEditTemplatePG.Name = "UltraGridRowEditTemplatePG"
        Me.UltraGridRowEditTemplatePG.Size = New System.Drawing.Size(366, 92)
        Me.UltraGridRowEditTemplatePG.TabIndex = 0
        Me.UltraGridRowEditTemplatePG.UseAppStyling = False
        Me.UltraGridRowEditTemplatePG.Visible = False
        Appearance90.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox13.Appearance = Appearance90
        Me.UltraGroupBox13.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Header
        Appearance92.BackColor = System.Drawing.Color.White
        Appearance92.BackColor2 = System.Drawing.Color.Lavender
        Appearance92.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance92.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox13.ContentAreaAppearance = Appearance92
        Me.UltraGroupBox13.ContentPadding.Left = 20
        Me.UltraGroupBox13.ContentPadding.Right = 20
        Me.UltraGroupBox13.ContentPadding.Top = 16
        Me.UltraGroupBox13.Controls.Add(Me.cmdPgCancel)
        Me.UltraGroupBox13.Controls.Add(Me.cmdPgOK)
        Me.UltraGroupBox13.Controls.Add(Me.UltraGridCellProxyPG)
        Me.UltraGroupBox13.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraGroupBox13.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox13.Name = "UltraGroupBox13"
        Me.UltraGroupBox13.Size = New System.Drawing.Size(350, 92)
        Me.UltraGroupBox13.TabIndex = 1
        Me.UltraGroupBox13.UseAppStyling = False
        Appearance52.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Me.cmdPgCancel.Appearance = Appearance52
        Me.cmdPgCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdPgCancel.Location = New System.Drawing.Point(269, 57)
        Me.cmdPgCancel.Name = "cmdPgCancel"
        Me.cmdPgCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdPgCancel.TabIndex = 1
        Me.cmdPgCancel.Text = "Abbrechen"
        Me.cmdPgCancel.UseAppStyling = False
        Me.cmdPgCancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance67.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance67.BorderColor = System.Drawing.Color.Silver
        Me.cmdPgOK.Appearance = Appearance67
        Me.cmdPgOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdPgOK.Location = New System.Drawing.Point(186, 57)
        Me.cmdPgOK.Name = "cmdPgOK"
        Me.cmdPgOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdPgOK.TabIndex = 0
        Me.cmdPgOK.Text = "OK"
        Me.cmdPgOK.UseAppStyling = False
        Me.cmdPgOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance2.FontData.SizeInPoints = 9.5!
        Me.UltraGridCellProxyPG.Appearance = Appearance2
        Me.UltraGridCellProxyPG.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGridCellProxyPG.CausesValidation = False
        Me.UltraGridCellProxyPG.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGridCellProxyPG.Location = New System.Drawing.Point(22, 16)
        Me.UltraGridCellProxyPG.Name = "UltraGridCellProxyPG"
        Me.UltraGridCellProxyPG.Size = New System.Drawing.Size(306, 20)
        Me.UltraGridCellProxyPG.TabIndex = 0
        Me.UltraGridCellProxyPG.TabStop = False
        Me.UltraGridCellProxyPG.Text = "Band or column does not exist."
        Me.UltraGridCellProxyPG.UseAppStyling = False
        Me.UltraGridCellProxyPG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance106.BackColor = System.Drawing.Color.White
        Me.GroupDelPG.Appearance = Appearance106
        Me.GroupDelPG.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.GroupDelPG.Controls.Add(Me.closePanPG)
        Me.GroupDelPG.Controls.Add(Me.optDelPG)
        Me.GroupDelPG.Controls.Add(Me.exitPanPG)
        Me.GroupDelPG.Controls.Add(Me.cmdDelPG)
        Me.GroupDelPG.Location = New System.Drawing.Point(8, 119)
        Me.GroupDelPG.Name = "GroupDelPG"
        Me.GroupDelPG.Size = New System.Drawing.Size(294, 115)
        Me.GroupDelPG.TabIndex = 60
        Me.GroupDelPG.UseAppStyling = False
        Me.GroupDelPG.Visible = False
        Appearance81.BackColor = System.Drawing.Color.Transparent
        Appearance81.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance81.FontData.BoldAsString = "True"
        Appearance81.FontData.Name = "Arial"
        Appearance81.FontData.SizeInPoints = 10.5!
        Appearance81.TextHAlignAsString = "Center"
        Appearance81.TextVAlignAsString = "Middle"
        Me.closePanPG.Appearance = Appearance81
        Me.closePanPG.BackColorInternal = System.Drawing.Color.Transparent
        Me.closePanPG.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Appearance101.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance101.BackColor2 = System.Drawing.Color.White
        Appearance101.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance101.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal3DBorderless
        Me.closePanPG.HotTrackAppearance = Appearance101
        Me.closePanPG.Location = New System.Drawing.Point(270, 3)
        Me.closePanPG.Name = "closePanPG"
        Me.closePanPG.Padding = New System.Drawing.Size(4, 2)
        Me.closePanPG.Size = New System.Drawing.Size(20, 20)
        Me.closePanPG.TabIndex = 59
        Me.closePanPG.Text = "x"
        Me.closePanPG.UseAppStyling = False
        Me.closePanPG.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.closePanPG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.closePanPG.WrapText = False
        Me.optDelPG.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optDelPG.CheckedIndex = 0
        Me.optDelPG.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        ValueListItem7.DataValue = CType(0, Short)
        ValueListItem7.DisplayText = " Produktgruppenzuodnung der Artikel ersetzen"
        ValueListItem8.DataValue = CType(1, Short)
        ValueListItem8.DisplayText = " Produktgruppe und Artikel löschen"
        Me.optDelPG.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem8})
        Me.optDelPG.ItemSpacingVertical = 4
        Me.optDelPG.Location = New System.Drawing.Point(16, 25)
        Me.optDelPG.Name = "optDelPG"
        Me.optDelPG.Size = New System.Drawing.Size(257, 47)
        Me.optDelPG.TabIndex = 59
        Me.optDelPG.Text = " Produktgruppenzuodnung der Artikel ersetzen"
        Me.optDelPG.UseAppStyling = False
        Me.optDelPG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.exitPanPG.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.exitPanPG.Location = New System.Drawing.Point(45, 78)
        Me.exitPanPG.Name = "exitPanPG"
        Me.exitPanPG.Size = New System.Drawing.Size(101, 23)
        Me.exitPanPG.TabIndex = 60
        Me.exitPanPG.TabStop = False
        Me.exitPanPG.Text = "Abbrechen"
        Me.exitPanPG.UseAppStyling = False
        Me.exitPanPG.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.exitPanPG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdDelPG.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdDelPG.Location = New System.Drawing.Point(163, 78)
        Me.cmdDelPG.Name = "cmdDelPG"
        Me.cmdDelPG.Size = New System.Drawing.Size(98, 23)
        Me.cmdDelPG.TabIndex = 1
        Me.cmdDelPG.TabStop = False
        Me.cmdDelPG.Text = "Löschen"
        Me.cmdDelPG.UseAppStyling = False
        Me.cmdDelPG.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdDelPG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabPageControl6.AutoScroll = True
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(792, 374)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "delete_vista.ico")
        Me.ImageList1.Images.SetKeyName(1, "document_add_1.ico")
        Me.ImageList1.Images.SetKeyName(2, "edit_vista1_blue.ico")
        Me.ImageList1.Images.SetKeyName(3, "edit_signs3.ico")
        Me.ImageList1.Images.SetKeyName(4, "edit_1.ico")
        Me.ImageList1.Images.SetKeyName(5, "folderview_1.ico")
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(307, 245)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(307, 245)
        Appearance49.FontData.BoldAsString = "False"
        Appearance49.TextHAlignAsString = "Right"
        Me.UltraLabel13.Appearance = Appearance49
        Me.UltraLabel13.Location = New System.Drawing.Point(15, 162)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel13.Size = New System.Drawing.Size(79, 19)
        Me.UltraLabel13.TabIndex = 49
        Me.UltraLabel13.Text = "Faktor:"
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(679, 256)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(679, 256)
        Me.Artikel_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Artikel_Fill_Panel.Controls.Add(Me.UltraGroupBoxLFNR)
        Me.Artikel_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Artikel_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Artikel_Fill_Panel.Location = New System.Drawing.Point(8, 75)
        Me.Artikel_Fill_Panel.Name = "Artikel_Fill_Panel"
        Me.Artikel_Fill_Panel.Size = New System.Drawing.Size(816, 449)
        Me.Artikel_Fill_Panel.TabIndex = 0
        Appearance61.BackColor = System.Drawing.Color.Transparent
        Appearance61.BorderColor = System.Drawing.Color.DarkGray
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.FontData.SizeInPoints = 9.5!
        Appearance61.ForeColor = System.Drawing.Color.White
        Me.UltraTabControl1.Appearance = Appearance61
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl10)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl11)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.MinTabWidth = 120
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Appearance64.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance64.BackColor2 = System.Drawing.Color.LightGray
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance64.ForeColor = System.Drawing.Color.DimGray
        Me.UltraTabControl1.SelectedTabAppearance = Appearance64
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl1.Size = New System.Drawing.Size(816, 449)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.HotTrackTabs
        Appearance63.BackColor = System.Drawing.Color.LightGray
        Appearance63.BackColor2 = System.Drawing.Color.Indigo
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraTabControl1.TabHeaderAreaAppearance = Appearance63
        Me.UltraTabControl1.TabIndex = 11
        Me.UltraTabControl1.TabPadding = New System.Drawing.Size(1, 6)
        UltraTab1.Key = "Artikel"
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Artikel"
        UltraTab2.Key = "ZuAb"
        UltraTab2.TabPage = Me.UltraTabPageControl4
        UltraTab2.Text = "Zu - Abschläge"
        UltraTab3.Key = "RW"
        UltraTab3.TabPage = Me.UltraTabPageControl10
        UltraTab3.Text = "Richtwerte"
        UltraTab4.Key = "Hidden"
        UltraTab4.TabPage = Me.UltraTabPageControl9
        UltraTab4.Text = "tab3"
        UltraTab4.Visible = False
        UltraTab5.TabPage = Me.UltraTabPageControl11
        UltraTab5.Text = "Hidden 2"
        UltraTab5.Visible = False
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(816, 449)
        Appearance60.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxLFNR.Appearance = Appearance60
        Me.UltraGroupBoxLFNR.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.TabbedWindow
        Appearance62.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.UltraGroupBoxLFNR.ContentAreaAppearance = Appearance62
        Me.UltraGroupBoxLFNR.ContentPadding.Bottom = 1
        Me.UltraGroupBoxLFNR.ContentPadding.Top = 2
        Me.UltraGroupBoxLFNR.Controls.Add(Me.TemplateKontaktLFNR)
        Me.UltraGroupBoxLFNR.Location = New System.Drawing.Point(17, 30)
        Me.UltraGroupBoxLFNR.Name = "UltraGroupBoxLFNR"
        Me.UltraGroupBoxLFNR.Size = New System.Drawing.Size(420, 230)
        Me.UltraGroupBoxLFNR.TabIndex = 62
        Me.UltraGroupBoxLFNR.UseAppStyling = False
        Me.UltraGroupBoxLFNR.Visible = False
        Me.TemplateKontaktLFNR.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TemplateKontaktLFNR.CommandBarBottomVisible = True
        Me.TemplateKontaktLFNR.CommandBarHeight = 32
        Me.TemplateKontaktLFNR.CommandExitVisible = True
        Me.TemplateKontaktLFNR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TemplateKontaktLFNR.HeaderHeight = 30
        Me.TemplateKontaktLFNR.isMainContact = True
        Me.TemplateKontaktLFNR.IstLieferant = True
        Me.TemplateKontaktLFNR.Location = New System.Drawing.Point(3, 2)
        Me.TemplateKontaktLFNR.Name = "TemplateKontaktLFNR"
        Me.TemplateKontaktLFNR.Size = New System.Drawing.Size(414, 224)
        Me.TemplateKontaktLFNR.TabIndex = 61
        Me.TemplateKontaktLFNR.TabStop = False
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.WindowsXP
        Me.UltraToolTipManager1.UseAppStyling = False
        Me.UltraFlowLayoutManager1.ContainerControl = Me.Panel1
        Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        Me.UltraFlowLayoutManager1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.UltraFlowLayoutManager1.VerticalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
        Me.UltraFlowLayoutManager1.VerticalGap = 3
        Me._frmArtikel_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmArtikel_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmArtikel_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmArtikel_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmArtikel_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmArtikel_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 75)
        Me._frmArtikel_Toolbars_Dock_Area_Left.Name = "_frmArtikel_Toolbars_Dock_Area_Left"
        Me._frmArtikel_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 449)
        Me._frmArtikel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        Me._frmArtikel_Toolbars_Dock_Area_Left.UseAppStyling = False
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ImageListSmall = Me.ImageList1
        Me.UltraToolbarsManager1.MiniToolbar.ToolRowCount = 1
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        OptionSet1.AllowAllUp = False
        OptionSet2.AllowAllUp = False
        OptionSet3.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet2)
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet3)
        Me.UltraToolbarsManager1.Ribbon.TabItemToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool2})
        Me.UltraToolbarsManager1.Ribbon.TabItemToolbar.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 1
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool4, ButtonTool13, ButtonTool16, ButtonTool14, ButtonTool15, ButtonTool11, ButtonTool12, ButtonTool17, ButtonTool18, PopupMenuTool2})
        UltraToolbar1.Text = "Artikel"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        StateButtonTool4.Checked = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool3, StateButtonTool4, ButtonTool22, ButtonTool23, ButtonTool25, ButtonTool26, ButtonTool28})
        UltraToolbar2.Text = "Zuschlag"
        UltraToolbar2.Visible = False
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 1
        StateButtonTool6.Checked = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool5, StateButtonTool6, ButtonTool27, ButtonTool20, ButtonTool21, ButtonTool31, ButtonTool32, ButtonTool19})
        UltraToolbar3.Text = "Richtwert"
        UltraToolbar3.Visible = False
        UltraToolbar4.DockedColumn = 0
        UltraToolbar4.DockedRow = 0
        UltraToolbar4.IsMainMenuBar = True
        StateButtonTool1.Checked = True
        StateButtonTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar4.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool1, StateButtonTool2, StateButtonTool7})
        UltraToolbar4.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3, UltraToolbar4})
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
    End Sub

#End Region
End Class
