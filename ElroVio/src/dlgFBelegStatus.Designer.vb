<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgFBelegStatus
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim popHLP As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popHLP")
        Dim LabelInfo2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelInfo")
        Dim LabelInfo1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelInfo")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgFBelegStatus))
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.LabelInfoZahlung = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.SdsButtonBarZahlung = New ElroVio.sdsButtonBarBottom()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.Datum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.Konto = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Vermerk = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraOptionSetStatus = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.LabelInfoStatus = New Infragistics.Win.Misc.UltraLabel()
        Me.SdsButtonBarStatus = New ElroVio.sdsButtonBarBottom()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.dlgFBelegStatus_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Konto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vermerk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraOptionSetStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgFBelegStatus_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedFixedSizeThin
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.WindowsXP
        popHLP.SharedPropsInternal.Caption = "Hilfe"
        popHLP.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelInfo2})
        LabelInfo1.SharedPropsInternal.Caption = "Info"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popHLP, LabelInfo1})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TableLayoutPanel1)
        Me.UltraTabPageControl1.Controls.Add(Me.SdsButtonBarZahlung)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.Datum)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.Konto)
        Me.UltraTabPageControl1.Controls.Add(Me.Vermerk)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(523, 338)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UltraPictureBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelInfoZahlung, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel3, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(8)
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(523, 102)
        Me.TableLayoutPanel1.TabIndex = 13
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.Appearance = Appearance1
        Me.UltraPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(11, 18)
        Me.UltraPictureBox1.Margin = New System.Windows.Forms.Padding(3, 3, 8, 3)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.TableLayoutPanel1.SetRowSpan(Me.UltraPictureBox1, 2)
        Me.UltraPictureBox1.Size = New System.Drawing.Size(71, 66)
        Me.UltraPictureBox1.TabIndex = 11
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelInfoZahlung
        '
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Appearance42.FontData.SizeInPoints = 10.0!
        Appearance42.ForeColor = System.Drawing.Color.DimGray
        Appearance42.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance42.TextVAlignAsString = "Middle"
        Me.LabelInfoZahlung.Appearance = Appearance42
        Me.LabelInfoZahlung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelInfoZahlung.Location = New System.Drawing.Point(93, 11)
        Me.LabelInfoZahlung.Name = "LabelInfoZahlung"
        Me.LabelInfoZahlung.Size = New System.Drawing.Size(419, 60)
        Me.LabelInfoZahlung.TabIndex = 1
        Me.LabelInfoZahlung.Text = "Info"
        Me.LabelInfoZahlung.UseAppStyling = False
        Me.LabelInfoZahlung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance48.ForeColor = System.Drawing.Color.DimGray
        Appearance48.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance48
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(93, 77)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(365, 14)
        Me.UltraLabel3.TabIndex = 12
        Me.UltraLabel3.Text = "Hinweis: eventuell angefallene Mahnkosten werden nicht berücksichtigt!"
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SdsButtonBarZahlung
        '
        Me.SdsButtonBarZahlung.BackColor = System.Drawing.Color.Transparent
        Me.SdsButtonBarZahlung.ButtonPadding = New System.Windows.Forms.Padding(0, 9, 9, 4)
        Me.SdsButtonBarZahlung.cmdCancelCaption = "Abbrechen"
        Me.SdsButtonBarZahlung.cmdCancelWidth = 80
        Me.SdsButtonBarZahlung.cmdNextCaption = "Nächster"
        Me.SdsButtonBarZahlung.cmdNextTip = ""
        Me.SdsButtonBarZahlung.cmdNextVisible = False
        Me.SdsButtonBarZahlung.cmdNextWidth = 80
        Me.SdsButtonBarZahlung.cmdOKCaption = "OK"
        Me.SdsButtonBarZahlung.cmdOkTip = ""
        Me.SdsButtonBarZahlung.cmdOKWidth = 80
        Me.SdsButtonBarZahlung.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SdsButtonBarZahlung.Location = New System.Drawing.Point(0, 298)
        Me.SdsButtonBarZahlung.Name = "SdsButtonBarZahlung"
        Me.SdsButtonBarZahlung.Size = New System.Drawing.Size(523, 40)
        Me.SdsButtonBarZahlung.TabIndex = 11
        '
        'UltraLabel5
        '
        Appearance44.ForeColor = System.Drawing.Color.DimGray
        Appearance44.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance44
        Me.UltraLabel5.Location = New System.Drawing.Point(163, 139)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel5.Size = New System.Drawing.Size(174, 23)
        Me.UltraLabel5.TabIndex = 10
        Me.UltraLabel5.Text = "Datum des Zahlungseingangs:"
        Me.UltraLabel5.UseAppStyling = False
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance50.ForeColor = System.Drawing.Color.DimGray
        Appearance50.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance50
        Me.UltraLabel2.Location = New System.Drawing.Point(34, 166)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(79, 23)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "Bankkonto:"
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Datum
        '
        Me.Datum.Location = New System.Drawing.Point(345, 139)
        Me.Datum.Name = "Datum"
        Me.Datum.Nullable = False
        Me.Datum.Size = New System.Drawing.Size(123, 21)
        Me.Datum.TabIndex = 2
        Me.Datum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel4
        '
        Appearance45.ForeColor = System.Drawing.Color.DimGray
        Appearance45.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance45
        Me.UltraLabel4.Location = New System.Drawing.Point(34, 205)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel4.Size = New System.Drawing.Size(79, 23)
        Me.UltraLabel4.TabIndex = 4
        Me.UltraLabel4.Text = "Vermerk:"
        Me.UltraLabel4.UseAppStyling = False
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Konto
        '
        Me.Konto.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Konto.DisplayLayout.Appearance = Appearance46
        Me.Konto.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Konto.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance47.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance47.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance47.BorderColor = System.Drawing.SystemColors.Window
        Me.Konto.DisplayLayout.GroupByBox.Appearance = Appearance47
        Appearance41.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Konto.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance41
        Me.Konto.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance49.BackColor2 = System.Drawing.SystemColors.Control
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Konto.DisplayLayout.GroupByBox.PromptAppearance = Appearance49
        Me.Konto.DisplayLayout.MaxColScrollRegions = 1
        Me.Konto.DisplayLayout.MaxRowScrollRegions = 1
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Konto.DisplayLayout.Override.ActiveCellAppearance = Appearance53
        Appearance54.BackColor = System.Drawing.SystemColors.Highlight
        Appearance54.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Konto.DisplayLayout.Override.ActiveRowAppearance = Appearance54
        Me.Konto.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Konto.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Me.Konto.DisplayLayout.Override.CardAreaAppearance = Appearance52
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Appearance2.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Konto.DisplayLayout.Override.CellAppearance = Appearance2
        Me.Konto.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Konto.DisplayLayout.Override.CellPadding = 0
        Appearance3.BackColor = System.Drawing.SystemColors.Control
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.Konto.DisplayLayout.Override.GroupByRowAppearance = Appearance3
        Appearance4.TextHAlignAsString = "Left"
        Me.Konto.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.Konto.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Konto.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Me.Konto.DisplayLayout.Override.RowAppearance = Appearance51
        Me.Konto.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Konto.DisplayLayout.Override.TemplateAddRowAppearance = Appearance9
        Me.Konto.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Konto.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Konto.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Konto.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.Konto.DropDownWidth = 280
        Me.Konto.Location = New System.Drawing.Point(130, 166)
        Me.Konto.Name = "Konto"
        Me.Konto.NullText = "- keine Angabe -"
        Me.Konto.Size = New System.Drawing.Size(339, 22)
        Me.Konto.TabIndex = 3
        '
        'Vermerk
        '
        Me.Vermerk.Location = New System.Drawing.Point(130, 205)
        Me.Vermerk.MaxLength = 255
        Me.Vermerk.Multiline = True
        Me.Vermerk.Name = "Vermerk"
        Me.Vermerk.Size = New System.Drawing.Size(338, 65)
        Me.Vermerk.TabIndex = 5
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraOptionSetStatus)
        Me.UltraTabPageControl2.Controls.Add(Me.LabelInfoStatus)
        Me.UltraTabPageControl2.Controls.Add(Me.SdsButtonBarStatus)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(523, 338)
        '
        'UltraOptionSetStatus
        '
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionSetStatus.Appearance = Appearance32
        Me.UltraOptionSetStatus.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionSetStatus.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionSetStatus.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionSetStatus.CheckedIndex = 0
        Me.UltraOptionSetStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraOptionSetStatus.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Me.UltraOptionSetStatus.ItemOrigin = New System.Drawing.Point(90, 20)
        ValueListItem3.DataValue = CType(4, Short)
        ValueListItem3.DisplayText = "Erledigt"
        ValueListItem4.DataValue = CType(1, Short)
        ValueListItem4.DisplayText = "Offen"
        Me.UltraOptionSetStatus.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4})
        Me.UltraOptionSetStatus.ItemSpacingVertical = 8
        Me.UltraOptionSetStatus.Location = New System.Drawing.Point(0, 54)
        Me.UltraOptionSetStatus.Name = "UltraOptionSetStatus"
        Me.UltraOptionSetStatus.Size = New System.Drawing.Size(523, 245)
        Me.UltraOptionSetStatus.TabIndex = 15
        Me.UltraOptionSetStatus.Text = "Erledigt"
        Me.UltraOptionSetStatus.UseAppStyling = False
        Me.UltraOptionSetStatus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelInfoStatus
        '
        Appearance12.FontData.SizeInPoints = 10.0!
        Appearance12.ForeColor = System.Drawing.Color.DimGray
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance12.TextVAlignAsString = "Middle"
        Me.LabelInfoStatus.Appearance = Appearance12
        Me.LabelInfoStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelInfoStatus.Location = New System.Drawing.Point(0, 28)
        Me.LabelInfoStatus.Name = "LabelInfoStatus"
        Me.LabelInfoStatus.Padding = New System.Drawing.Size(12, 0)
        Me.LabelInfoStatus.Size = New System.Drawing.Size(523, 26)
        Me.LabelInfoStatus.TabIndex = 13
        Me.LabelInfoStatus.Text = "Info"
        Me.LabelInfoStatus.UseAppStyling = False
        Me.LabelInfoStatus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SdsButtonBarStatus
        '
        Me.SdsButtonBarStatus.BackColor = System.Drawing.Color.Transparent
        Me.SdsButtonBarStatus.ButtonPadding = New System.Windows.Forms.Padding(0, 8, 8, 4)
        Me.SdsButtonBarStatus.cmdCancelCaption = "Abbrechen"
        Me.SdsButtonBarStatus.cmdCancelWidth = 70
        Me.SdsButtonBarStatus.cmdNextCaption = "Nächster"
        Me.SdsButtonBarStatus.cmdNextTip = ""
        Me.SdsButtonBarStatus.cmdNextVisible = False
        Me.SdsButtonBarStatus.cmdNextWidth = 80
        Me.SdsButtonBarStatus.cmdOKCaption = "OK"
        Me.SdsButtonBarStatus.cmdOkTip = ""
        Me.SdsButtonBarStatus.cmdOKWidth = 70
        Me.SdsButtonBarStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SdsButtonBarStatus.Location = New System.Drawing.Point(0, 299)
        Me.SdsButtonBarStatus.Name = "SdsButtonBarStatus"
        Me.SdsButtonBarStatus.Size = New System.Drawing.Size(523, 39)
        Me.SdsButtonBarStatus.TabIndex = 12
        '
        'UltraLabel1
        '
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.SizeInPoints = 10.0!
        Appearance10.ForeColor = System.Drawing.Color.DimGray
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance10
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(10, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(523, 28)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Belegstatus"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgFBelegStatus_Fill_Panel
        '
        Me.dlgFBelegStatus_Fill_Panel.BackColor = System.Drawing.Color.White
        Me.dlgFBelegStatus_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.dlgFBelegStatus_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgFBelegStatus_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgFBelegStatus_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgFBelegStatus_Fill_Panel.Name = "dlgFBelegStatus_Fill_Panel"
        Me.dlgFBelegStatus_Fill_Panel.Size = New System.Drawing.Size(523, 338)
        Me.dlgFBelegStatus_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(523, 338)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl1.TabIndex = 13
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(523, 338)
        '
        '_dlgFBelegStatus_Toolbars_Dock_Area_Left
        '
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Left.Name = "_dlgFBelegStatus_Toolbars_Dock_Area_Left"
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 338)
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgFBelegStatus_Toolbars_Dock_Area_Right
        '
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(531, 28)
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Right.Name = "_dlgFBelegStatus_Toolbars_Dock_Area_Right"
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 338)
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgFBelegStatus_Toolbars_Dock_Area_Top
        '
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Top.Name = "_dlgFBelegStatus_Toolbars_Dock_Area_Top"
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(539, 28)
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgFBelegStatus_Toolbars_Dock_Area_Bottom
        '
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 366)
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Bottom.Name = "_dlgFBelegStatus_Toolbars_Dock_Area_Bottom"
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(539, 8)
        Me._dlgFBelegStatus_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'dlgFBelegStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(539, 374)
        Me.Controls.Add(Me.dlgFBelegStatus_Fill_Panel)
        Me.Controls.Add(Me._dlgFBelegStatus_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dlgFBelegStatus_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dlgFBelegStatus_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._dlgFBelegStatus_Toolbars_Dock_Area_Top)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgFBelegStatus"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.Datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Konto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vermerk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraOptionSetStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgFBelegStatus_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents dlgFBelegStatus_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _dlgFBelegStatus_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgFBelegStatus_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgFBelegStatus_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgFBelegStatus_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents LabelInfoZahlung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Konto As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Vermerk As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Datum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents SdsButtonBarZahlung As ElroVio.sdsButtonBarBottom
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SdsButtonBarStatus As ElroVio.sdsButtonBarBottom
    Friend WithEvents LabelInfoStatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraOptionSetStatus As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
End Class
