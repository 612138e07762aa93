<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSelectionGrid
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
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSelectionGrid))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("MS Excel- Export", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Erste Zeile aktivieren.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Letzte Zeile aktivieren.", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdAP = New Infragistics.Win.Misc.UltraButton
        Me.cmdNextAP = New Infragistics.Win.Misc.UltraButton
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.LabelSelectionName = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LabelPreview = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LabelHead = New Infragistics.Win.Misc.UltraLabel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.SdsDateRangeEditor1 = New ElroVio.sdsDateRangeEditor
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdXLS = New Infragistics.Win.Misc.UltraButton
        Me.cmdFirst = New Infragistics.Win.Misc.UltraButton
        Me.cmdLast = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBoxCMD = New Infragistics.Win.Misc.UltraGroupBox
        Me.LabelAnzahl = New Infragistics.Win.Misc.UltraLabel
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.dlgSelectionGrid_Fill_Panel = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabControlHead = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBoxCMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxCMD.SuspendLayout()
        Me.dlgSelectionGrid_Fill_Panel.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraTabControlHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControlHead.SuspendLayout()
        Me.UltraTabSharedControlsPage2.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraTextEditor1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.LabelSelectionName)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Padding = New System.Windows.Forms.Padding(10, 10, 10, 0)
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(215, 362)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.cmdAP)
        Me.Panel1.Controls.Add(Me.cmdNextAP)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(10, 291)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(195, 71)
        Me.Panel1.TabIndex = 4
        '
        'cmdAP
        '
        Me.cmdAP.Location = New System.Drawing.Point(104, 39)
        Me.cmdAP.Name = "cmdAP"
        Me.cmdAP.Size = New System.Drawing.Size(90, 26)
        Me.cmdAP.TabIndex = 6
        Me.cmdAP.Text = "OK"
        '
        'cmdNextAP
        '
        Me.cmdNextAP.Location = New System.Drawing.Point(104, 7)
        Me.cmdNextAP.Name = "cmdNextAP"
        Me.cmdNextAP.Size = New System.Drawing.Size(90, 26)
        Me.cmdNextAP.TabIndex = 0
        Me.cmdNextAP.Text = "OK + Nächster"
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.Location = New System.Drawing.Point(10, 161)
        Me.UltraTextEditor1.Multiline = True
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(192, 44)
        Me.UltraTextEditor1.TabIndex = 0
        '
        'UltraLabel3
        '
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Appearance36.ForeColor = System.Drawing.Color.DimGray
        Appearance36.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance36
        Me.UltraLabel3.Location = New System.Drawing.Point(10, 121)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(192, 28)
        Me.UltraLabel3.TabIndex = 3
        Me.UltraLabel3.Text = "Anmerkung / Funktion:"
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelSelectionName
        '
        Appearance62.BackColor = System.Drawing.Color.Transparent
        Appearance62.FontData.SizeInPoints = 10.0!
        Appearance62.ForeColor = System.Drawing.Color.RoyalBlue
        Appearance62.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Me.LabelSelectionName.Appearance = Appearance62
        Me.LabelSelectionName.Location = New System.Drawing.Point(10, 59)
        Me.LabelSelectionName.Name = "LabelSelectionName"
        Me.LabelSelectionName.Size = New System.Drawing.Size(195, 65)
        Me.LabelSelectionName.TabIndex = 2
        Me.LabelSelectionName.Text = "Aktivieren Sie eine Zeile in der Liste!"
        Me.LabelSelectionName.UseAppStyling = False
        Me.LabelSelectionName.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance38.BackColor = System.Drawing.Color.DarkGray
        Appearance38.BackColor2 = System.Drawing.Color.LightSlateGray
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.Color.LightSlateGray
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.FontData.SizeInPoints = 10.0!
        Appearance38.ForeColor = System.Drawing.Color.White
        Appearance38.TextHAlignAsString = "Center"
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance38
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel1.Location = New System.Drawing.Point(37, 13)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(132, 28)
        Me.UltraLabel1.TabIndex = 5
        Me.UltraLabel1.Text = "Ansprechpartner"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.LabelPreview)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(215, 362)
        '
        'LabelPreview
        '
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Appearance39.ForeColor = System.Drawing.Color.DimGray
        Appearance39.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Me.LabelPreview.Appearance = Appearance39
        Me.LabelPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelPreview.Location = New System.Drawing.Point(0, 0)
        Me.LabelPreview.Name = "LabelPreview"
        Me.LabelPreview.Padding = New System.Drawing.Size(12, 10)
        Me.LabelPreview.Size = New System.Drawing.Size(215, 362)
        Me.LabelPreview.TabIndex = 4
        Me.LabelPreview.UseAppStyling = False
        Me.LabelPreview.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.LabelHead)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraPictureBox1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(669, 39)
        '
        'LabelHead
        '
        Appearance63.BackColor = System.Drawing.Color.Transparent
        Appearance63.FontData.BoldAsString = "False"
        Appearance63.FontData.SizeInPoints = 10.0!
        Appearance63.TextVAlignAsString = "Middle"
        Me.LabelHead.Appearance = Appearance63
        Me.LabelHead.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LabelHead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelHead.Location = New System.Drawing.Point(59, 0)
        Me.LabelHead.Name = "LabelHead"
        Me.LabelHead.Size = New System.Drawing.Size(503, 39)
        Me.LabelHead.TabIndex = 4
        Me.LabelHead.UseAppStyling = False
        Me.LabelHead.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Padding = New System.Drawing.Size(0, 5)
        Me.UltraPictureBox1.Size = New System.Drawing.Size(59, 39)
        Me.UltraPictureBox1.TabIndex = 5
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.SdsDateRangeEditor1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(669, 39)
        '
        'SdsDateRangeEditor1
        '
        Me.SdsDateRangeEditor1.BackColor = System.Drawing.Color.Transparent
        Me.SdsDateRangeEditor1.CaptionFontSize = 12.0!
        Me.SdsDateRangeEditor1.CMDButtonNavImage = 0
        Me.SdsDateRangeEditor1.CMDButtonPadding = New System.Drawing.Size(1, 1)
        Me.SdsDateRangeEditor1.CMDButtonWidth = 40
        Me.SdsDateRangeEditor1.CMDWheelEnablead = True
        Me.SdsDateRangeEditor1.DateRangeType = ElroVio.sdsDateRangeEditor.TypeDateRange.Jahr
        Me.SdsDateRangeEditor1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SdsDateRangeEditor1.Location = New System.Drawing.Point(0, 0)
        Me.SdsDateRangeEditor1.Name = "SdsDateRangeEditor1"
        Me.SdsDateRangeEditor1.Padding = New System.Windows.Forms.Padding(10, 5, 0, 5)
        Me.SdsDateRangeEditor1.Size = New System.Drawing.Size(225, 39)
        Me.SdsDateRangeEditor1.SupportFreeRange = False
        Me.SdsDateRangeEditor1.SupportMonth = False
        Me.SdsDateRangeEditor1.SupportQuarter = False
        Me.SdsDateRangeEditor1.SupportYear = True
        Me.SdsDateRangeEditor1.TabIndex = 9
        Me.SdsDateRangeEditor1.ToolBarUseDropDown = False
        Me.SdsDateRangeEditor1.UseStatisticSequence = False
        '
        'UltraGroupBox1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance1
        Me.UltraGroupBox1.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox1.Controls.Add(Me.cmdXLS)
        Me.UltraGroupBox1.Controls.Add(Me.cmdFirst)
        Me.UltraGroupBox1.Controls.Add(Me.cmdLast)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraGroupBox1.Location = New System.Drawing.Point(562, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(107, 39)
        Me.UltraGroupBox1.TabIndex = 8
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'cmdXLS
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.cmdXLS.Appearance = Appearance2
        Me.cmdXLS.Location = New System.Drawing.Point(8, 12)
        Me.cmdXLS.Name = "cmdXLS"
        Me.cmdXLS.Size = New System.Drawing.Size(28, 21)
        Me.cmdXLS.TabIndex = 8
        Me.cmdXLS.TabStop = False
        UltraToolTipInfo7.ToolTipText = "MS Excel- Export"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdXLS, UltraToolTipInfo7)
        '
        'cmdFirst
        '
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.cmdFirst.Appearance = Appearance7
        Me.cmdFirst.Location = New System.Drawing.Point(42, 12)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(28, 21)
        Me.cmdFirst.TabIndex = 6
        Me.cmdFirst.TabStop = False
        UltraToolTipInfo4.ToolTipText = "Erste Zeile aktivieren."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdFirst, UltraToolTipInfo4)
        '
        'cmdLast
        '
        Appearance32.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        Me.cmdLast.Appearance = Appearance32
        Me.cmdLast.Location = New System.Drawing.Point(69, 12)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(28, 21)
        Me.cmdLast.TabIndex = 7
        Me.cmdLast.TabStop = False
        UltraToolTipInfo5.ToolTipText = "Letzte Zeile aktivieren."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdLast, UltraToolTipInfo5)
        '
        'cmdOK
        '
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(478, 10)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(90, 26)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'UltraGrid1
        '
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance31
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance33
        Appearance34.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance34
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance35.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance35.BackColor2 = System.Drawing.SystemColors.Control
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance35.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance35
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance40
        Appearance41.BackColor = System.Drawing.SystemColors.Highlight
        Appearance41.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance41
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance42
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Appearance43.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance43
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance44.BackColor = System.Drawing.SystemColors.Control
        Appearance44.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance44.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance44.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance44
        Appearance46.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance51
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance53
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(450, 362)
        Me.UltraGrid1.TabIndex = 0
        '
        'UltraGroupBoxCMD
        '
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxCMD.Appearance = Appearance29
        Me.UltraGroupBoxCMD.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBoxCMD.ContentAreaAppearance = Appearance37
        Me.UltraGroupBoxCMD.ContentPadding.Bottom = 8
        Me.UltraGroupBoxCMD.ContentPadding.Right = 10
        Me.UltraGroupBoxCMD.ContentPadding.Top = 10
        Me.UltraGroupBoxCMD.Controls.Add(Me.LabelAnzahl)
        Me.UltraGroupBoxCMD.Controls.Add(Me.cmdOK)
        Me.UltraGroupBoxCMD.Controls.Add(Me.cmdClose)
        Me.UltraGroupBoxCMD.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBoxCMD.Location = New System.Drawing.Point(0, 401)
        Me.UltraGroupBoxCMD.Name = "UltraGroupBoxCMD"
        Me.UltraGroupBoxCMD.Size = New System.Drawing.Size(669, 45)
        Me.UltraGroupBoxCMD.TabIndex = 1
        Me.UltraGroupBoxCMD.UseAppStyling = False
        '
        'LabelAnzahl
        '
        Appearance93.BackColor = System.Drawing.Color.Transparent
        Appearance93.ForeColor = System.Drawing.Color.DimGray
        Appearance93.TextVAlignAsString = "Middle"
        Me.LabelAnzahl.Appearance = Appearance93
        Me.LabelAnzahl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelAnzahl.Location = New System.Drawing.Point(1, 10)
        Me.LabelAnzahl.Name = "LabelAnzahl"
        Me.LabelAnzahl.Padding = New System.Drawing.Size(14, 0)
        Me.LabelAnzahl.Size = New System.Drawing.Size(477, 26)
        Me.LabelAnzahl.TabIndex = 3
        Me.LabelAnzahl.Text = "Anzahl"
        Me.LabelAnzahl.UseAppStyling = False
        Me.LabelAnzahl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdClose
        '
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(568, 10)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(90, 26)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Text = "Schliessen"
        '
        'dlgSelectionGrid_Fill_Panel
        '
        Me.dlgSelectionGrid_Fill_Panel.BackColor = System.Drawing.Color.Transparent
        Me.dlgSelectionGrid_Fill_Panel.Controls.Add(Me.SplitContainer1)
        Me.dlgSelectionGrid_Fill_Panel.Controls.Add(Me.UltraTabControlHead)
        Me.dlgSelectionGrid_Fill_Panel.Controls.Add(Me.UltraGroupBoxCMD)
        Me.dlgSelectionGrid_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgSelectionGrid_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgSelectionGrid_Fill_Panel.Location = New System.Drawing.Point(8, 29)
        Me.dlgSelectionGrid_Fill_Panel.Name = "dlgSelectionGrid_Fill_Panel"
        Me.dlgSelectionGrid_Fill_Panel.Size = New System.Drawing.Size(669, 446)
        Me.dlgSelectionGrid_Fill_Panel.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 39)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGrid1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraTabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(669, 362)
        Me.SplitContainer1.SplitterDistance = 450
        Me.SplitContainer1.TabIndex = 0
        '
        'UltraTabControl1
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl1.Appearance = Appearance18
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(215, 362)
        Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.Key = "AP"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Ansprechpartner"
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.Lavender
        Appearance8.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        UltraTab4.Appearance = Appearance8
        UltraTab4.Key = "Label"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "VorschauLabel"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab4})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(215, 362)
        '
        'UltraTabControlHead
        '
        Appearance9.BackColor = System.Drawing.Color.Lavender
        Appearance9.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.UltraTabControlHead.Appearance = Appearance9
        Me.UltraTabControlHead.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControlHead.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControlHead.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControlHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControlHead.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControlHead.Name = "UltraTabControlHead"
        Me.UltraTabControlHead.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.UltraGroupBox1})
        Me.UltraTabControlHead.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControlHead.Size = New System.Drawing.Size(669, 39)
        Me.UltraTabControlHead.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControlHead.TabIndex = 6
        UltraTab5.Key = "H"
        UltraTab5.TabPage = Me.UltraTabPageControl2
        UltraTab5.Text = "Head"
        UltraTab6.Key = "D"
        UltraTab6.TabPage = Me.UltraTabPageControl4
        UltraTab6.Text = "Date"
        Me.UltraTabControlHead.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6})
        Me.UltraTabControlHead.TabStop = False
        Me.UltraTabControlHead.UseAppStyling = False
        Me.UltraTabControlHead.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(669, 39)
        '
        '_dlgSelectionGrid_Toolbars_Dock_Area_Left
        '
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 29)
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Left.Name = "_dlgSelectionGrid_Toolbars_Dock_Area_Left"
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 446)
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgSelectionGrid_Toolbars_Dock_Area_Right
        '
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(677, 29)
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Right.Name = "_dlgSelectionGrid_Toolbars_Dock_Area_Right"
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 446)
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgSelectionGrid_Toolbars_Dock_Area_Top
        '
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Top.Name = "_dlgSelectionGrid_Toolbars_Dock_Area_Top"
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(685, 29)
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgSelectionGrid_Toolbars_Dock_Area_Bottom
        '
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 475)
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Bottom.Name = "_dlgSelectionGrid_Toolbars_Dock_Area_Bottom"
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(685, 8)
        Me._dlgSelectionGrid_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = CType(3, Infragistics.Win.ToolTipDisplayStyle)
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "check_small.ico")
        Me.ImageList1.Images.SetKeyName(1, "leer_16_16.ico")
        Me.ImageList1.Images.SetKeyName(2, "ms_word.png")
        '
        'dlgSelectionGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(685, 483)
        Me.Controls.Add(Me.dlgSelectionGrid_Fill_Panel)
        Me.Controls.Add(Me._dlgSelectionGrid_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dlgSelectionGrid_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dlgSelectionGrid_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._dlgSelectionGrid_Toolbars_Dock_Area_Top)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgSelectionGrid"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBoxCMD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxCMD.ResumeLayout(False)
        Me.dlgSelectionGrid_Fill_Panel.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraTabControlHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControlHead.ResumeLayout(False)
        Me.UltraTabSharedControlsPage2.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents dlgSelectionGrid_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _dlgSelectionGrid_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgSelectionGrid_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgSelectionGrid_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dlgSelectionGrid_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBoxCMD As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelSelectionName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdNextAP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelHead As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelAnzahl As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabControlHead As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdAP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents cmdLast As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdFirst As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LabelPreview As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents cmdXLS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SdsDateRangeEditor1 As ElroVio.sdsDateRangeEditor

End Class
