Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports SDS
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.win.UltraWinGrid
Imports Infragistics.win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Documents.Excel

Partial Public Class frmArtikel
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArtikel))
        Dim DropDownEditorButton2 As Infragistics.Win.UltraWinEditors.DropDownEditorButton = New Infragistics.Win.UltraWinEditors.DropDownEditorButton
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        ' 
        ' Bezeichnung
        '
        DropDownEditorButton2.Control = Me.UltraGroupBoxPricing
        Me.Bezeichnung.ButtonsRight.Add(DropDownEditorButton2)
        Me.Bezeichnung.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bezeichnung.Location = New System.Drawing.Point(0, 0)
        Me.Bezeichnung.Multiline = True
        Me.Bezeichnung.Name = "Bezeichnung"
        Me.Bezeichnung.Size = New System.Drawing.Size(266, 42)
        Me.Bezeichnung.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.UltraPictureBox1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdArtikelUndo, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdArtikelPlus, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdArtikelOK, 0, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(675, 27)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Padding = New System.Windows.Forms.Padding(6, 10, 6, 6)
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(141, 262)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        ' UltraPictureBox1
        '
        Me.UltraPictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.UltraPictureBox1.Appearance = Appearance1
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.UltraPictureBox1, "popPIC")
        Me.UltraPictureBox1.DefaultImage = CType(resources.GetObject("UltraPictureBox1.DefaultImage"), System.Drawing.Image)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(23, 13)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Padding = New System.Drawing.Size(0, 5)
        Me.UltraPictureBox1.Size = New System.Drawing.Size(95, 95)
        Me.UltraPictureBox1.TabIndex = 60
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        ' cmdArtikelUndo
        '
        Me.cmdArtikelUndo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmdArtikelUndo.CausesValidation = False
        Me.cmdArtikelUndo.Enabled = False
        Me.cmdArtikelUndo.Location = New System.Drawing.Point(23, 126)
        Me.cmdArtikelUndo.Margin = New System.Windows.Forms.Padding(3, 15, 3, 10)
        Me.cmdArtikelUndo.Name = "cmdArtikelUndo"
        Me.cmdArtikelUndo.Size = New System.Drawing.Size(95, 23)
        Me.cmdArtikelUndo.TabIndex = 62
        Me.cmdArtikelUndo.TabStop = False
        Me.cmdArtikelUndo.Text = "Rückgängig"
        Me.cmdArtikelUndo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        ' cmdArtikelPlus
        '
        Me.cmdArtikelPlus.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmdArtikelPlus.CausesValidation = False
        Me.cmdArtikelPlus.Location = New System.Drawing.Point(23, 191)
        Me.cmdArtikelPlus.Name = "cmdArtikelPlus"
        Me.cmdArtikelPlus.Size = New System.Drawing.Size(95, 23)
        Me.cmdArtikelPlus.TabIndex = 1
        Me.cmdArtikelPlus.Text = "Nächster"
        Me.cmdArtikelPlus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        ' cmdArtikelOK
        '
        Me.cmdArtikelOK.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cmdArtikelOK.CausesValidation = False
        Me.cmdArtikelOK.Location = New System.Drawing.Point(23, 162)
        Me.cmdArtikelOK.Name = "cmdArtikelOK"
        Me.cmdArtikelOK.Size = New System.Drawing.Size(95, 23)
        Me.cmdArtikelOK.TabIndex = 0
        Me.cmdArtikelOK.Text = "Speichern"
        Me.cmdArtikelOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox1
        '
        Appearance57.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance57
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Appearance58.BackColor = System.Drawing.Color.LightGray
        Appearance58.BackColor2 = System.Drawing.Color.Lavender
        Appearance58.BackGradientStyle = CType(24, Infragistics.Win.GradientStyle)
        Appearance58.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance58
        Me.UltraGroupBox1.ContentPadding.Bottom = 1
        Me.UltraGroupBox1.ContentPadding.Left = 16
        Me.UltraGroupBox1.ContentPadding.Right = 8
        Me.UltraGroupBox1.ContentPadding.Top = 4
        Me.UltraGroupBox1.Controls.Add(Me.LabelAID)
        Me.UltraGroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(816, 27)
        Me.UltraGroupBox1.TabIndex = 2
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'LabelAID
        '
        Appearance59.BackColor = System.Drawing.Color.Transparent
        Appearance59.FontData.BoldAsString = "True"
        Appearance59.ForeColor = System.Drawing.Color.DimGray
        Appearance59.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance59.TextVAlignAsString = "Middle"
        Me.LabelAID.Appearance = Appearance59
        Me.LabelAID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelAID.Location = New System.Drawing.Point(17, 4)
        Me.LabelAID.Name = "LabelAID"
        Me.LabelAID.Padding = New System.Drawing.Size(4, 0)
        Me.LabelAID.Size = New System.Drawing.Size(545, 20)
        Me.LabelAID.TabIndex = 6
        Me.LabelAID.Text = "Neu"
        Me.LabelAID.UseAppStyling = False
        Me.LabelAID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelAID.WrapText = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.checkList, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.checkWork, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dropDownPricing, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(562, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(245, 20)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'checkList
        '
        Appearance72.BackColor = System.Drawing.Color.Transparent
        Appearance72.ForeColor = System.Drawing.Color.DimGray
        Me.checkList.Appearance = Appearance72
        Me.checkList.AutoSize = True
        Me.checkList.BackColor = System.Drawing.Color.Transparent
        Me.checkList.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkList.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkList.Location = New System.Drawing.Point(185, 0)
        Me.checkList.Margin = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.checkList.Name = "checkList"
        Me.checkList.Size = New System.Drawing.Size(57, 17)
        Me.checkList.TabIndex = 1
        Me.checkList.TabStop = False
        Me.checkList.Text = "gelistet"
        Me.checkList.UseAppStyling = False
        Me.checkList.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'checkWork
        '
        Appearance73.BackColor = System.Drawing.Color.Transparent
        Appearance73.ForeColor = System.Drawing.Color.DimGray
        Me.checkWork.Appearance = Appearance73
        Me.checkWork.AutoSize = True
        Me.checkWork.BackColor = System.Drawing.Color.Transparent
        Me.checkWork.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkWork.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkWork.Location = New System.Drawing.Point(103, 0)
        Me.checkWork.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.checkWork.Name = "checkWork"
        Me.checkWork.Size = New System.Drawing.Size(74, 17)
        Me.checkWork.TabIndex = 2
        Me.checkWork.TabStop = False
        Me.checkWork.Text = "Arbeitszeit"
        Me.checkWork.UseAppStyling = False
        Me.checkWork.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dropDownPricing
        '
        Me.dropDownPricing.AcceptsFocus = False
        Me.dropDownPricing.AutoSize = True
        Me.dropDownPricing.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.dropDownPricing.Location = New System.Drawing.Point(3, 0)
        Me.dropDownPricing.Margin = New System.Windows.Forms.Padding(3, 0, 5, 0)
        Me.dropDownPricing.Name = "dropDownPricing"
        Me.dropDownPricing.Padding = New System.Drawing.Size(8, 0)
        Me.dropDownPricing.PopupItemKey = "UltraTabPricing"
        Me.dropDownPricing.PopupItemProvider = Me.UltraPopupControlContainer4
        Me.dropDownPricing.Size = New System.Drawing.Size(92, 20)
        Me.dropDownPricing.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.dropDownPricing.TabIndex = 1
        Me.dropDownPricing.TabStop = False
        Me.dropDownPricing.Text = "Stückpreis"
        Me.dropDownPricing.UseAppStyling = False
        Me.dropDownPricing.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPopupControlContainer4
        '
        Me.UltraPopupControlContainer4.PopupControl = Me.UltraGroupBoxPricing
        '
        ' UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.GridZuAb)
        Me.UltraTabPageControl4.Controls.Add(Me.infoAnzahlZA)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(816, 449)
        '
        'GridZuAb
        '
        Me.GridZuAb.CalcManager = Me.UltraCalcManager1
        Me.GridZuAb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridZuAb.Location = New System.Drawing.Point(0, 0)
        Me.GridZuAb.Name = "GridZuAb"
        Me.GridZuAb.Size = New System.Drawing.Size(816, 426)
        Me.GridZuAb.TabIndex = 3
        Me.GridZuAb.TabStop = False
        '
        'infoAnzahlZA
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.ForeColor = System.Drawing.Color.DimGray
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.infoAnzahlZA.Appearance = Appearance4
        Me.infoAnzahlZA.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.infoAnzahlZA.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.infoAnzahlZA.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.infoAnzahlZA.Location = New System.Drawing.Point(0, 426)
        Me.infoAnzahlZA.Name = "infoAnzahlZA"
        Me.infoAnzahlZA.Padding = New System.Drawing.Size(10, 0)
        Me.infoAnzahlZA.Size = New System.Drawing.Size(816, 23)
        Me.infoAnzahlZA.TabIndex = 8
        Me.infoAnzahlZA.UseAppStyling = False
        Me.infoAnzahlZA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.infoAnzahlZA.WrapText = False
        '
        ' UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.SplitContainer1)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(816, 449)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GridRW)
        Me.SplitContainer1.Panel1.Controls.Add(Me.infoAnzahlRWP)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraGroupBox6)
        Me.SplitContainer1.Size = New System.Drawing.Size(816, 449)
        Me.SplitContainer1.SplitterDistance = 566
        Me.SplitContainer1.TabIndex = 8
        Me.SplitContainer1.TabStop = False
        '
        'GridRW
        '
        Me.GridRW.CalcManager = Me.UltraCalcManager1
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Appearance42.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridRW.DisplayLayout.Appearance = Appearance42
        Me.GridRW.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridRW.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[True]
        Appearance43.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.GridRW.DisplayLayout.GroupByBox.Appearance = Appearance43
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridRW.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance44
        Me.GridRW.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance45.BackColor2 = System.Drawing.SystemColors.Control
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridRW.DisplayLayout.GroupByBox.PromptAppearance = Appearance45
        Me.GridRW.DisplayLayout.MaxColScrollRegions = 1
        Me.GridRW.DisplayLayout.MaxRowScrollRegions = 1
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridRW.DisplayLayout.Override.ActiveCellAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.SystemColors.Highlight
        Appearance47.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GridRW.DisplayLayout.Override.ActiveRowAppearance = Appearance47
        Me.GridRW.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridRW.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Me.GridRW.DisplayLayout.Override.CardAreaAppearance = Appearance48
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Appearance49.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridRW.DisplayLayout.Override.CellAppearance = Appearance49
        Me.GridRW.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridRW.DisplayLayout.Override.CellPadding = 0
        Appearance50.BackColor = System.Drawing.SystemColors.Control
        Appearance50.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance50.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance50.BorderColor = System.Drawing.SystemColors.Window
        Me.GridRW.DisplayLayout.Override.GroupByRowAppearance = Appearance50
        Appearance51.TextHAlignAsString = "Left"
        Me.GridRW.DisplayLayout.Override.HeaderAppearance = Appearance51
        Me.GridRW.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridRW.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BorderColor = System.Drawing.Color.Silver
        Me.GridRW.DisplayLayout.Override.RowAppearance = Appearance52
        Me.GridRW.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridRW.DisplayLayout.Override.TemplateAddRowAppearance = Appearance53
        Me.GridRW.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridRW.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridRW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridRW.Location = New System.Drawing.Point(0, 0)
        Me.GridRW.Name = "GridRW"
        Me.GridRW.Size = New System.Drawing.Size(566, 426)
        Me.GridRW.TabIndex = 3
        Me.GridRW.TabStop = False
        '
        'infoAnzahlRWP
        '
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.ForeColor = System.Drawing.Color.DimGray
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.infoAnzahlRWP.Appearance = Appearance17
        Me.infoAnzahlRWP.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.infoAnzahlRWP.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.infoAnzahlRWP.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.infoAnzahlRWP.Location = New System.Drawing.Point(0, 426)
        Me.infoAnzahlRWP.Name = "infoAnzahlRWP"
        Me.infoAnzahlRWP.Padding = New System.Drawing.Size(10, 0)
        Me.infoAnzahlRWP.Size = New System.Drawing.Size(566, 23)
        Me.infoAnzahlRWP.TabIndex = 7
        Me.infoAnzahlRWP.UseAppStyling = False
        Me.infoAnzahlRWP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.infoAnzahlRWP.WrapText = False
        '
        'UltraGroupBox6
        '
        Appearance60.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox6.Appearance = Appearance60
        Me.UltraGroupBox6.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularDoubleSolid
        Me.UltraGroupBox6.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Appearance61.BackColor = System.Drawing.Color.White
        Me.UltraGroupBox6.ContentAreaAppearance = Appearance61
        Me.UltraGroupBox6.ContentPadding.Bottom = 2
        Me.UltraGroupBox6.ContentPadding.Left = 2
        Me.UltraGroupBox6.ContentPadding.Right = 2
        Me.UltraGroupBox6.ContentPadding.Top = 2
        Me.UltraGroupBox6.Controls.Add(Me.GridArtikelRW)
        Me.UltraGroupBox6.Controls.Add(Me.Splitter1)
        Me.UltraGroupBox6.Controls.Add(Me.lblRwInfo)
        Me.UltraGroupBox6.Controls.Add(Me.infoAnzahlRWA)
        Me.UltraGroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance62.BackColor = System.Drawing.Color.Gainsboro
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Appearance62.ForeColor = System.Drawing.Color.DimGray
        Me.UltraGroupBox6.HeaderAppearance = Appearance62
        Me.UltraGroupBox6.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.UltraGroupBox6.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopInsideBorder
        Me.UltraGroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(246, 449)
        Me.UltraGroupBox6.TabIndex = 0
        Me.UltraGroupBox6.Text = "Artikelliste"
        Me.UltraGroupBox6.UseAppStyling = False
        '
        'GridArtikelRW
        '
        Me.GridArtikelRW.CalcManager = Me.UltraCalcManager1
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.GridArtikelRW.DisplayLayout.Appearance = Appearance21
        Me.GridArtikelRW.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridArtikelRW.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[True]
        Appearance22.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.GridArtikelRW.DisplayLayout.GroupByBox.Appearance = Appearance22
        Appearance23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridArtikelRW.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance23
        Me.GridArtikelRW.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance24.BackColor2 = System.Drawing.SystemColors.Control
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridArtikelRW.DisplayLayout.GroupByBox.PromptAppearance = Appearance24
        Me.GridArtikelRW.DisplayLayout.MaxColScrollRegions = 1
        Me.GridArtikelRW.DisplayLayout.MaxRowScrollRegions = 1
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridArtikelRW.DisplayLayout.Override.ActiveCellAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.Highlight
        Appearance26.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GridArtikelRW.DisplayLayout.Override.ActiveRowAppearance = Appearance26
        Me.GridArtikelRW.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridArtikelRW.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Me.GridArtikelRW.DisplayLayout.Override.CardAreaAppearance = Appearance27
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Appearance28.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridArtikelRW.DisplayLayout.Override.CellAppearance = Appearance28
        Me.GridArtikelRW.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridArtikelRW.DisplayLayout.Override.CellPadding = 0
        Appearance29.BackColor = System.Drawing.SystemColors.Control
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.GridArtikelRW.DisplayLayout.Override.GroupByRowAppearance = Appearance29
        Appearance30.TextHAlignAsString = "Left"
        Me.GridArtikelRW.DisplayLayout.Override.HeaderAppearance = Appearance30
        Me.GridArtikelRW.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridArtikelRW.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Me.GridArtikelRW.DisplayLayout.Override.RowAppearance = Appearance31
        Me.GridArtikelRW.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridArtikelRW.DisplayLayout.Override.TemplateAddRowAppearance = Appearance32
        Me.GridArtikelRW.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridArtikelRW.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridArtikelRW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridArtikelRW.Location = New System.Drawing.Point(3, 72)
        Me.GridArtikelRW.Name = "GridArtikelRW"
        Me.GridArtikelRW.Size = New System.Drawing.Size(240, 353)
        Me.GridArtikelRW.TabIndex = 4
        Me.GridArtikelRW.TabStop = False
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(3, 67)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(240, 5)
        Me.Splitter1.TabIndex = 68
        Me.Splitter1.TabStop = False
        '
        'lblRwInfo
        '
        Appearance33.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.lblRwInfo.Appearance = Appearance33
        Me.lblRwInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRwInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRwInfo.Location = New System.Drawing.Point(3, 22)
        Me.lblRwInfo.Name = "lblRwInfo"
        Me.lblRwInfo.Padding = New System.Drawing.Size(6, 6)
        Me.lblRwInfo.Size = New System.Drawing.Size(240, 45)
        Me.lblRwInfo.TabIndex = 5
        Me.lblRwInfo.Text = "RW"
        '
        'infoAnzahlRWA
        '
        Appearance34.BackColor = System.Drawing.Color.Transparent
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Appearance34.ForeColor = System.Drawing.Color.DimGray
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.infoAnzahlRWA.Appearance = Appearance34
        Me.infoAnzahlRWA.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.infoAnzahlRWA.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.infoAnzahlRWA.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.infoAnzahlRWA.Location = New System.Drawing.Point(3, 425)
        Me.infoAnzahlRWA.Name = "infoAnzahlRWA"
        Me.infoAnzahlRWA.Padding = New System.Drawing.Size(10, 0)
        Me.infoAnzahlRWA.Size = New System.Drawing.Size(240, 21)
        Me.infoAnzahlRWA.TabIndex = 69
        Me.infoAnzahlRWA.UseAppStyling = False
        Me.infoAnzahlRWA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.infoAnzahlRWA.WrapText = False
        '
        ' UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.UltraPanelColChooser)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraGroupBoxPricing)
        Me.UltraTabPageControl9.Controls.Add(Me.comboPG)
        Me.UltraTabPageControl9.Controls.Add(Me.hasArtikelChanged)
        Me.UltraTabPageControl9.Controls.Add(Me.comboA)
        Me.UltraTabPageControl9.Controls.Add(Me.comboP)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(816, 449)
        '
        'UltraPanelColChooser
        '
        Appearance69.BackColor = System.Drawing.Color.White
        Appearance69.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanelColChooser.Appearance = Appearance69
        Me.UltraPanelColChooser.AutoScroll = True
        Me.UltraPanelColChooser.AutoSize = True
        Me.UltraPanelColChooser.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraPanelColChooser.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraPanelColChooser.Location = New System.Drawing.Point(23, 149)
        Me.UltraPanelColChooser.MaximumSize = New System.Drawing.Size(220, 650)
        Me.UltraPanelColChooser.MinimumSize = New System.Drawing.Size(190, 50)
        Me.UltraPanelColChooser.Name = "UltraPanelColChooser"
        Me.UltraPanelColChooser.Size = New System.Drawing.Size(190, 50)
        Me.UltraPanelColChooser.TabIndex = 65
        Me.UltraPanelColChooser.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'comboPG
        '
        Me.comboPG.CalcManager = Me.UltraCalcManager1
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.comboPG.DisplayLayout.Appearance = Appearance12
        Me.comboPG.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.comboPG.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.comboPG.DisplayLayout.GroupByBox.Appearance = Appearance13
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboPG.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance14
        Me.comboPG.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance15.BackColor2 = System.Drawing.SystemColors.Control
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboPG.DisplayLayout.GroupByBox.PromptAppearance = Appearance15
        Me.comboPG.DisplayLayout.MaxColScrollRegions = 1
        Me.comboPG.DisplayLayout.MaxRowScrollRegions = 1
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comboPG.DisplayLayout.Override.ActiveCellAppearance = Appearance16
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.comboPG.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.comboPG.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.comboPG.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Me.comboPG.DisplayLayout.Override.CardAreaAppearance = Appearance2
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.comboPG.DisplayLayout.Override.CellAppearance = Appearance3
        Me.comboPG.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.comboPG.DisplayLayout.Override.CellPadding = 0
        Appearance5.BackColor = System.Drawing.SystemColors.Control
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.comboPG.DisplayLayout.Override.GroupByRowAppearance = Appearance5
        Appearance6.TextHAlignAsString = "Left"
        Me.comboPG.DisplayLayout.Override.HeaderAppearance = Appearance6
        Me.comboPG.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.comboPG.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Me.comboPG.DisplayLayout.Override.RowAppearance = Appearance63
        Me.comboPG.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance66.BackColor = System.Drawing.SystemColors.ControlLight
        Me.comboPG.DisplayLayout.Override.TemplateAddRowAppearance = Appearance66
        Me.comboPG.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.comboPG.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.comboPG.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.comboPG.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.comboPG.Location = New System.Drawing.Point(30, 96)
        Me.comboPG.Name = "comboPG"
        Me.comboPG.Size = New System.Drawing.Size(113, 22)
        Me.comboPG.TabIndex = 57
        '
        'hasArtikelChanged
        '
        Me.hasArtikelChanged.Location = New System.Drawing.Point(30, 20)
        Me.hasArtikelChanged.Name = "hasArtikelChanged"
        Me.hasArtikelChanged.Size = New System.Drawing.Size(120, 20)
        Me.hasArtikelChanged.TabIndex = 55
        Me.hasArtikelChanged.Text = "Artikel geändert"
        '
        'comboA
        '
        Me.comboA.CalcManager = Me.UltraCalcManager1
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.comboA.DisplayLayout.Appearance = Appearance7
        Me.comboA.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.comboA.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.comboA.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboA.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance9
        Me.comboA.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance10.BackColor2 = System.Drawing.SystemColors.Control
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboA.DisplayLayout.GroupByBox.PromptAppearance = Appearance10
        Me.comboA.DisplayLayout.MaxColScrollRegions = 1
        Me.comboA.DisplayLayout.MaxRowScrollRegions = 1
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comboA.DisplayLayout.Override.ActiveCellAppearance = Appearance11
        Appearance67.BackColor = System.Drawing.SystemColors.Highlight
        Appearance67.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.comboA.DisplayLayout.Override.ActiveRowAppearance = Appearance67
        Me.comboA.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.comboA.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
    End Sub

End Class
