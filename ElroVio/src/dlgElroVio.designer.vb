<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgElroVio
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgElroVio))
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DropDownEditorButton1 As Infragistics.Win.UltraWinEditors.DropDownEditorButton = New Infragistics.Win.UltraWinEditors.DropDownEditorButton
        Dim Appearance1044 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1009 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1006 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15921 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16009 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1050 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1051 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1045 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ultraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim ultraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim ultraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.panMW = New System.Windows.Forms.Panel
        Me.mw75 = New Infragistics.Win.Misc.UltraLabel
        Me.mw55 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridElmeliaKombiArtikel = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.HinweisElmeliaDouble = New Infragistics.Win.Misc.UltraLabel
        Me.HinweisElmelia3fach = New Infragistics.Win.Misc.UltraLabel
        Me.HinweisElmelia1 = New Infragistics.Win.Misc.UltraLabel
        Me.gridElmeliaIsoGlas = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.MW = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.FK = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblNetto = New Infragistics.Win.Misc.UltraLabel
        Me.checkFK = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.checkMW = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GridGothaerArtikel = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.HinweisGothaer3fach = New Infragistics.Win.Misc.UltraLabel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.comboGoth = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.GridGothaerIsoGlas = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lblHead = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.UGroupHead = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblDialog = New Infragistics.Win.Misc.UltraLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._dlgBase_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgBase_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgBase_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.panMW.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.GridElmeliaKombiArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.gridElmeliaIsoGlas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.MW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkFK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkMW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.GridGothaerArtikel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.comboGoth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGothaerIsoGlas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UGroupHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupHead.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panMW
        '
        Me.panMW.BackColor = System.Drawing.Color.LightSteelBlue
        Me.panMW.Controls.Add(Me.mw75)
        Me.panMW.Controls.Add(Me.mw55)
        Me.panMW.Location = New System.Drawing.Point(256, 64)
        Me.panMW.Name = "panMW"
        Me.panMW.Padding = New System.Windows.Forms.Padding(2)
        Me.panMW.Size = New System.Drawing.Size(80, 43)
        Me.panMW.TabIndex = 150
        Me.panMW.Visible = False
        '
        'mw75
        '
        Appearance26.BackColor = System.Drawing.Color.White
        Appearance26.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.mw75.Appearance = Appearance26
        Me.mw75.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.mw75.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance74.BackColor = System.Drawing.Color.RoyalBlue
        Appearance74.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance74.ForeColor = System.Drawing.Color.White
        Me.mw75.HotTrackAppearance = Appearance74
        Me.mw75.Location = New System.Drawing.Point(2, 22)
        Me.mw75.Name = "mw75"
        Me.mw75.Padding = New System.Drawing.Size(4, 0)
        Me.mw75.Size = New System.Drawing.Size(76, 19)
        Me.mw75.TabIndex = 1
        Me.mw75.Tag = "75"
        Me.mw75.Text = "75,00"
        Me.mw75.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'mw55
        '
        Appearance61.BackColor = System.Drawing.Color.White
        Appearance61.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance61.TextHAlignAsString = "Right"
        Appearance61.TextVAlignAsString = "Middle"
        Me.mw55.Appearance = Appearance61
        Me.mw55.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.mw55.Dock = System.Windows.Forms.DockStyle.Top
        Appearance71.BackColor = System.Drawing.Color.RoyalBlue
        Appearance71.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance71.ForeColor = System.Drawing.Color.White
        Me.mw55.HotTrackAppearance = Appearance71
        Me.mw55.Location = New System.Drawing.Point(2, 2)
        Me.mw55.Name = "mw55"
        Me.mw55.Padding = New System.Drawing.Size(4, 0)
        Me.mw55.Size = New System.Drawing.Size(76, 19)
        Me.mw55.TabIndex = 0
        Me.mw55.Tag = "55"
        Me.mw55.Text = "55,00"
        Me.mw55.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.GridElmeliaKombiArtikel)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Padding = New System.Windows.Forms.Padding(10)
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(639, 339)
        '
        'GridElmeliaKombiArtikel
        '
        Appearance101.BackColor = System.Drawing.SystemColors.Window
        Appearance101.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridElmeliaKombiArtikel.DisplayLayout.Appearance = Appearance101
        Me.GridElmeliaKombiArtikel.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridElmeliaKombiArtikel.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.GridElmeliaKombiArtikel.DisplayLayout.GroupByBox.Appearance = Appearance1
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridElmeliaKombiArtikel.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance2
        Me.GridElmeliaKombiArtikel.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridElmeliaKombiArtikel.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.GridElmeliaKombiArtikel.DisplayLayout.MaxColScrollRegions = 1
        Me.GridElmeliaKombiArtikel.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.CardAreaAppearance = Appearance5
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.CellAppearance = Appearance6
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.CellPadding = 0
        Appearance7.BackColor = System.Drawing.SystemColors.Control
        Appearance7.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance7.BorderColor = System.Drawing.SystemColors.Window
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.GroupByRowAppearance = Appearance7
        Appearance9.TextHAlignAsString = "Left"
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.RowAppearance = Appearance10
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridElmeliaKombiArtikel.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Me.GridElmeliaKombiArtikel.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridElmeliaKombiArtikel.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridElmeliaKombiArtikel.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridElmeliaKombiArtikel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridElmeliaKombiArtikel.Location = New System.Drawing.Point(10, 10)
        Me.GridElmeliaKombiArtikel.Name = "GridElmeliaKombiArtikel"
        Me.GridElmeliaKombiArtikel.Size = New System.Drawing.Size(370, 319)
        Me.GridElmeliaKombiArtikel.TabIndex = 1
        Me.GridElmeliaKombiArtikel.Text = "UltraGrid1"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox1.ContentPadding.Bottom = 4
        Me.UltraGroupBox1.ContentPadding.Left = 4
        Me.UltraGroupBox1.ContentPadding.Right = 4
        Me.UltraGroupBox1.ContentPadding.Top = 6
        Me.UltraGroupBox1.Controls.Add(Me.HinweisElmeliaDouble)
        Me.UltraGroupBox1.Controls.Add(Me.HinweisElmelia3fach)
        Me.UltraGroupBox1.Controls.Add(Me.HinweisElmelia1)
        Me.UltraGroupBox1.Controls.Add(Me.gridElmeliaIsoGlas)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraGroupBox1.Location = New System.Drawing.Point(380, 10)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(249, 319)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'HinweisElmeliaDouble
        '
        Appearance59.Image = CType(resources.GetObject("Appearance59.Image"), Object)
        Appearance59.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.HinweisElmeliaDouble.Appearance = Appearance59
        Me.HinweisElmeliaDouble.ImageSize = New System.Drawing.Size(24, 24)
        Me.HinweisElmeliaDouble.Location = New System.Drawing.Point(11, 254)
        Me.HinweisElmeliaDouble.Name = "HinweisElmeliaDouble"
        Me.HinweisElmeliaDouble.Size = New System.Drawing.Size(235, 65)
        Me.HinweisElmeliaDouble.TabIndex = 3
        Me.HinweisElmeliaDouble.Text = " bei Austausch beider Floatglasscheiben verwenden Sie als Berechnungsbasis die je" & _
            "weilige Isolierglaseinheit aus 2x6mm (gilt nicht für Schallschutzglas)."
        Me.HinweisElmeliaDouble.UseAppStyling = False
        Me.HinweisElmeliaDouble.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.HinweisElmeliaDouble.Visible = False
        '
        'HinweisElmelia3fach
        '
        Appearance42.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        Appearance42.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.HinweisElmelia3fach.Appearance = Appearance42
        Me.HinweisElmelia3fach.ImageSize = New System.Drawing.Size(24, 24)
        Me.HinweisElmelia3fach.Location = New System.Drawing.Point(11, 213)
        Me.HinweisElmelia3fach.Name = "HinweisElmelia3fach"
        Me.HinweisElmelia3fach.Size = New System.Drawing.Size(235, 41)
        Me.HinweisElmelia3fach.TabIndex = 2
        Me.HinweisElmelia3fach.Text = "50 % Zuschlag für 3-fach-Verglasung wird berechnet."
        Me.HinweisElmelia3fach.UseAppStyling = False
        Me.HinweisElmelia3fach.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.HinweisElmelia3fach.Visible = False
        '
        'HinweisElmelia1
        '
        Me.HinweisElmelia1.Location = New System.Drawing.Point(11, 186)
        Me.HinweisElmelia1.Name = "HinweisElmelia1"
        Me.HinweisElmelia1.Size = New System.Drawing.Size(235, 27)
        Me.HinweisElmelia1.TabIndex = 1
        Me.HinweisElmelia1.Text = "Gesamt-Dicke:"
        Me.HinweisElmelia1.UseAppStyling = False
        Me.HinweisElmelia1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'gridElmeliaIsoGlas
        '
        Appearance84.BackColor = System.Drawing.Color.White
        Appearance84.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.gridElmeliaIsoGlas.DisplayLayout.Appearance = Appearance84
        Me.gridElmeliaIsoGlas.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.gridElmeliaIsoGlas.DisplayLayout.BorderStyleCaption = Infragistics.Win.UIElementBorderStyle.None
        Appearance83.BackColor = System.Drawing.Color.LightGray
        Appearance83.BackColor2 = System.Drawing.Color.Silver
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.gridElmeliaIsoGlas.DisplayLayout.CaptionAppearance = Appearance83
        Me.gridElmeliaIsoGlas.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[True]
        Appearance104.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance104.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance104.BorderColor = System.Drawing.SystemColors.Window
        Me.gridElmeliaIsoGlas.DisplayLayout.GroupByBox.Appearance = Appearance104
        Appearance105.ForeColor = System.Drawing.SystemColors.GrayText
        Me.gridElmeliaIsoGlas.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance105
        Me.gridElmeliaIsoGlas.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance106.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance106.BackColor2 = System.Drawing.SystemColors.Control
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance106.ForeColor = System.Drawing.SystemColors.GrayText
        Me.gridElmeliaIsoGlas.DisplayLayout.GroupByBox.PromptAppearance = Appearance106
        Me.gridElmeliaIsoGlas.DisplayLayout.MaxColScrollRegions = 1
        Me.gridElmeliaIsoGlas.DisplayLayout.MaxRowScrollRegions = 1
        Appearance107.BackColor = System.Drawing.SystemColors.Window
        Appearance107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.ActiveCellAppearance = Appearance107
        Appearance108.BackColor = System.Drawing.SystemColors.Highlight
        Appearance108.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.ActiveRowAppearance = Appearance108
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance109.BackColor = System.Drawing.SystemColors.Window
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.CardAreaAppearance = Appearance109
        Appearance110.BorderColor = System.Drawing.Color.Silver
        Appearance110.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.CellAppearance = Appearance110
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.CellPadding = 0
        Appearance111.BackColor = System.Drawing.SystemColors.Control
        Appearance111.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance111.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance111.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance111.BorderColor = System.Drawing.SystemColors.Window
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.GroupByRowAppearance = Appearance111
        Appearance25.TextHAlignAsString = "Left"
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.HeaderAppearance = Appearance25
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.BorderColor = System.Drawing.Color.Silver
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.RowAppearance = Appearance54
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance76.BackColor = System.Drawing.SystemColors.ControlLight
        Me.gridElmeliaIsoGlas.DisplayLayout.Override.TemplateAddRowAppearance = Appearance76
        Me.gridElmeliaIsoGlas.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.gridElmeliaIsoGlas.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.gridElmeliaIsoGlas.Dock = System.Windows.Forms.DockStyle.Top
        Me.gridElmeliaIsoGlas.Location = New System.Drawing.Point(5, 6)
        Me.gridElmeliaIsoGlas.Name = "gridElmeliaIsoGlas"
        Me.gridElmeliaIsoGlas.Size = New System.Drawing.Size(239, 140)
        Me.gridElmeliaIsoGlas.TabIndex = 0
        Me.gridElmeliaIsoGlas.Text = "Isolierglas-Aufbau"
        Me.gridElmeliaIsoGlas.UseAppStyling = False
        Me.gridElmeliaIsoGlas.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.panMW)
        Me.UltraTabPageControl2.Controls.Add(Me.MW)
        Me.UltraTabPageControl2.Controls.Add(Me.FK)
        Me.UltraTabPageControl2.Controls.Add(Me.lblNetto)
        Me.UltraTabPageControl2.Controls.Add(Me.checkFK)
        Me.UltraTabPageControl2.Controls.Add(Me.checkMW)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(639, 339)
        '
        'MW
        '
        Appearance15.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.MW.Appearance = Appearance15
        Me.MW.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        DropDownEditorButton1.Control = Me.panMW
        Me.MW.ButtonsRight.Add(DropDownEditorButton1)
        Me.MW.FormatString = ""
        Me.MW.Location = New System.Drawing.Point(352, 176)
        Me.MW.MaskInput = "nnn.nn"
        Me.MW.MaxValue = 999
        Me.MW.MinValue = 0
        Me.MW.Name = "MW"
        Me.MW.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.MW.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MW.Size = New System.Drawing.Size(80, 19)
        Me.MW.TabIndex = 149
        Me.MW.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.MW.Tag = ""
        Me.MW.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.MW.Value = 75.0R
        '
        'FK
        '
        Appearance1044.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.FK.Appearance = Appearance1044
        Me.FK.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.FK.FormatString = ""
        Me.FK.Location = New System.Drawing.Point(352, 88)
        Me.FK.MaskInput = "nnn.nn"
        Me.FK.MaxValue = 999
        Me.FK.MinValue = 0
        Me.FK.Name = "FK"
        Me.FK.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.FK.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.FK.Size = New System.Drawing.Size(64, 19)
        Me.FK.TabIndex = 148
        Me.FK.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.FK.Tag = ""
        Me.FK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.FK.Value = 15.0R
        '
        'lblNetto
        '
        Me.lblNetto.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetto.Location = New System.Drawing.Point(32, 32)
        Me.lblNetto.Name = "lblNetto"
        Me.lblNetto.Size = New System.Drawing.Size(400, 24)
        Me.lblNetto.TabIndex = 32
        Me.lblNetto.Text = "Bisheriger Netto- Auftragswert: "
        '
        'checkFK
        '
        Appearance85.BackColor = System.Drawing.Color.Transparent
        Appearance85.FontData.BoldAsString = "True"
        Me.checkFK.Appearance = Appearance85
        Me.checkFK.BackColor = System.Drawing.Color.Transparent
        Me.checkFK.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkFK.Checked = True
        Me.checkFK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkFK.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkFK.Location = New System.Drawing.Point(48, 88)
        Me.checkFK.Name = "checkFK"
        Me.checkFK.Size = New System.Drawing.Size(208, 16)
        Me.checkFK.TabIndex = 31
        Me.checkFK.Text = "Fahrtkostenzuschlag hinzufügen"
        Me.checkFK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'checkMW
        '
        Appearance86.BackColor = System.Drawing.Color.Transparent
        Appearance86.FontData.BoldAsString = "True"
        Me.checkMW.Appearance = Appearance86
        Me.checkMW.BackColor = System.Drawing.Color.Transparent
        Me.checkMW.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkMW.Checked = True
        Me.checkMW.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkMW.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkMW.Location = New System.Drawing.Point(48, 176)
        Me.checkMW.Name = "checkMW"
        Me.checkMW.Size = New System.Drawing.Size(208, 16)
        Me.checkMW.TabIndex = 30
        Me.checkMW.Text = "Mindesauftragswert übernehmen:"
        Me.checkMW.UseAppStyling = False
        Me.checkMW.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance34.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance34
        Me.UltraLabel3.Location = New System.Drawing.Point(48, 120)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(360, 48)
        Me.UltraLabel3.TabIndex = 1
        Me.UltraLabel3.Text = "Sofern der Rechnungsbetrag für einen Auftrag 300,00 EUR nicht übersteigt, kann ein" & _
            " Kfz-Kostenanteil von 15,00 EUR berechnet werden. (Gilt nicht für Werkstattarbeit" & _
            ")"
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance56.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance56
        Me.UltraLabel2.Location = New System.Drawing.Point(48, 208)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(360, 104)
        Me.UltraLabel2.TabIndex = 0
        Me.UltraLabel2.Text = resources.GetString("UltraLabel2.Text")
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.GridGothaerArtikel)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Padding = New System.Windows.Forms.Padding(10)
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(639, 339)
        '
        'GridGothaerArtikel
        '
        Appearance1009.BackColor = System.Drawing.SystemColors.Window
        Appearance1009.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridGothaerArtikel.DisplayLayout.Appearance = Appearance1009
        Me.GridGothaerArtikel.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridGothaerArtikel.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance52.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance52.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.BorderColor = System.Drawing.SystemColors.Window
        Me.GridGothaerArtikel.DisplayLayout.GroupByBox.Appearance = Appearance52
        Appearance46.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridGothaerArtikel.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance46
        Me.GridGothaerArtikel.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance51.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance51.BackColor2 = System.Drawing.SystemColors.Control
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance51.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridGothaerArtikel.DisplayLayout.GroupByBox.PromptAppearance = Appearance51
        Me.GridGothaerArtikel.DisplayLayout.MaxColScrollRegions = 1
        Me.GridGothaerArtikel.DisplayLayout.MaxRowScrollRegions = 1
        Appearance1006.BackColor = System.Drawing.SystemColors.Window
        Appearance1006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridGothaerArtikel.DisplayLayout.Override.ActiveCellAppearance = Appearance1006
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GridGothaerArtikel.DisplayLayout.Override.ActiveRowAppearance = Appearance12
        Me.GridGothaerArtikel.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridGothaerArtikel.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Me.GridGothaerArtikel.DisplayLayout.Override.CardAreaAppearance = Appearance16
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridGothaerArtikel.DisplayLayout.Override.CellAppearance = Appearance13
        Me.GridGothaerArtikel.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridGothaerArtikel.DisplayLayout.Override.CellPadding = 0
        Appearance14.BackColor = System.Drawing.SystemColors.Control
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.GridGothaerArtikel.DisplayLayout.Override.GroupByRowAppearance = Appearance14
        Appearance17.TextHAlignAsString = "Left"
        Me.GridGothaerArtikel.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.GridGothaerArtikel.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridGothaerArtikel.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance63.BackColor = System.Drawing.SystemColors.Window
        Appearance63.BorderColor = System.Drawing.Color.Silver
        Me.GridGothaerArtikel.DisplayLayout.Override.RowAppearance = Appearance63
        Me.GridGothaerArtikel.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridGothaerArtikel.DisplayLayout.Override.TemplateAddRowAppearance = Appearance18
        Me.GridGothaerArtikel.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridGothaerArtikel.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridGothaerArtikel.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.GridGothaerArtikel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridGothaerArtikel.Location = New System.Drawing.Point(10, 10)
        Me.GridGothaerArtikel.Name = "GridGothaerArtikel"
        Me.GridGothaerArtikel.Size = New System.Drawing.Size(370, 319)
        Me.GridGothaerArtikel.TabIndex = 9
        Me.GridGothaerArtikel.Text = "UltraGrid1"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox3.ContentPadding.Bottom = 4
        Me.UltraGroupBox3.ContentPadding.Left = 4
        Me.UltraGroupBox3.ContentPadding.Right = 4
        Me.UltraGroupBox3.ContentPadding.Top = 6
        Me.UltraGroupBox3.Controls.Add(Me.HinweisGothaer3fach)
        Me.UltraGroupBox3.Controls.Add(Me.Panel5)
        Me.UltraGroupBox3.Controls.Add(Me.GridGothaerIsoGlas)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraGroupBox3.Location = New System.Drawing.Point(380, 10)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(249, 319)
        Me.UltraGroupBox3.TabIndex = 8
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'HinweisGothaer3fach
        '
        Appearance60.Image = CType(resources.GetObject("Appearance60.Image"), Object)
        Appearance60.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.HinweisGothaer3fach.Appearance = Appearance60
        Me.HinweisGothaer3fach.Dock = System.Windows.Forms.DockStyle.Top
        Me.HinweisGothaer3fach.ImageSize = New System.Drawing.Size(24, 24)
        Me.HinweisGothaer3fach.Location = New System.Drawing.Point(5, 186)
        Me.HinweisGothaer3fach.Name = "HinweisGothaer3fach"
        Me.HinweisGothaer3fach.Size = New System.Drawing.Size(239, 41)
        Me.HinweisGothaer3fach.TabIndex = 7
        Me.HinweisGothaer3fach.Text = "Auf den Isolierglas- Basispreis wird 80 % Zuschlag für 3-fach-Verglasung berechne" & _
            "t."
        Me.HinweisGothaer3fach.UseAppStyling = False
        Me.HinweisGothaer3fach.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.HinweisGothaer3fach.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.comboGoth)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(5, 146)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(10, 8, 10, 6)
        Me.Panel5.Size = New System.Drawing.Size(239, 40)
        Me.Panel5.TabIndex = 6
        '
        'comboGoth
        '
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.comboGoth.DisplayLayout.Appearance = Appearance50
        Me.comboGoth.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.comboGoth.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance43.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.comboGoth.DisplayLayout.GroupByBox.Appearance = Appearance43
        Appearance89.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboGoth.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance89
        Me.comboGoth.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance33.BackColor2 = System.Drawing.SystemColors.Control
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance33.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboGoth.DisplayLayout.GroupByBox.PromptAppearance = Appearance33
        Me.comboGoth.DisplayLayout.MaxColScrollRegions = 1
        Me.comboGoth.DisplayLayout.MaxRowScrollRegions = 1
        Appearance68.BackColor = System.Drawing.SystemColors.Window
        Appearance68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comboGoth.DisplayLayout.Override.ActiveCellAppearance = Appearance68
        Appearance96.BackColor = System.Drawing.SystemColors.Highlight
        Appearance96.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.comboGoth.DisplayLayout.Override.ActiveRowAppearance = Appearance96
        Me.comboGoth.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.comboGoth.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance88.BackColor = System.Drawing.SystemColors.Window
        Me.comboGoth.DisplayLayout.Override.CardAreaAppearance = Appearance88
        Appearance58.BorderColor = System.Drawing.Color.Silver
        Appearance58.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.comboGoth.DisplayLayout.Override.CellAppearance = Appearance58
        Me.comboGoth.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.comboGoth.DisplayLayout.Override.CellPadding = 0
        Appearance102.BackColor = System.Drawing.SystemColors.Control
        Appearance102.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance102.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance102.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance102.BorderColor = System.Drawing.SystemColors.Window
        Me.comboGoth.DisplayLayout.Override.GroupByRowAppearance = Appearance102
        Appearance103.TextHAlignAsString = "Left"
        Me.comboGoth.DisplayLayout.Override.HeaderAppearance = Appearance103
        Me.comboGoth.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.comboGoth.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance97.BackColor = System.Drawing.SystemColors.Window
        Appearance97.BorderColor = System.Drawing.Color.Silver
        Me.comboGoth.DisplayLayout.Override.RowAppearance = Appearance97
        Me.comboGoth.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance98.BackColor = System.Drawing.SystemColors.ControlLight
        Me.comboGoth.DisplayLayout.Override.TemplateAddRowAppearance = Appearance98
        Me.comboGoth.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.comboGoth.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.comboGoth.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.comboGoth.Dock = System.Windows.Forms.DockStyle.Top
        Me.comboGoth.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.comboGoth.Location = New System.Drawing.Point(10, 8)
        Me.comboGoth.Name = "comboGoth"
        Me.comboGoth.Size = New System.Drawing.Size(219, 22)
        Me.comboGoth.TabIndex = 0
        '
        'GridGothaerIsoGlas
        '
        Appearance15921.BackColor = System.Drawing.Color.White
        Appearance15921.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GridGothaerIsoGlas.DisplayLayout.Appearance = Appearance15921
        Me.GridGothaerIsoGlas.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.GridGothaerIsoGlas.DisplayLayout.BorderStyleCaption = Infragistics.Win.UIElementBorderStyle.None
        Appearance16009.BackColor = System.Drawing.Color.LightGray
        Appearance16009.BackColor2 = System.Drawing.Color.Silver
        Appearance16009.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.GridGothaerIsoGlas.DisplayLayout.CaptionAppearance = Appearance16009
        Me.GridGothaerIsoGlas.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[True]
        Appearance1050.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1050.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1050.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1050.BorderColor = System.Drawing.SystemColors.Window
        Me.GridGothaerIsoGlas.DisplayLayout.GroupByBox.Appearance = Appearance1050
        Appearance1051.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridGothaerIsoGlas.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance1051
        Me.GridGothaerIsoGlas.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance1045.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance1045.BackColor2 = System.Drawing.SystemColors.Control
        Appearance1045.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance1045.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridGothaerIsoGlas.DisplayLayout.GroupByBox.PromptAppearance = Appearance1045
        Me.GridGothaerIsoGlas.DisplayLayout.MaxColScrollRegions = 1
        Me.GridGothaerIsoGlas.DisplayLayout.MaxRowScrollRegions = 1
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Appearance90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridGothaerIsoGlas.DisplayLayout.Override.ActiveCellAppearance = Appearance90
        Appearance91.BackColor = System.Drawing.SystemColors.Highlight
        Appearance91.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GridGothaerIsoGlas.DisplayLayout.Override.ActiveRowAppearance = Appearance91
        Me.GridGothaerIsoGlas.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridGothaerIsoGlas.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Me.GridGothaerIsoGlas.DisplayLayout.Override.CardAreaAppearance = Appearance92
        Appearance93.BorderColor = System.Drawing.Color.Silver
        Appearance93.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.GridGothaerIsoGlas.DisplayLayout.Override.CellAppearance = Appearance93
        Me.GridGothaerIsoGlas.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridGothaerIsoGlas.DisplayLayout.Override.CellPadding = 0
        Appearance94.BackColor = System.Drawing.SystemColors.Control
        Appearance94.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance94.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance94.BorderColor = System.Drawing.SystemColors.Window
        Me.GridGothaerIsoGlas.DisplayLayout.Override.GroupByRowAppearance = Appearance94
        Appearance95.TextHAlignAsString = "Left"
        Me.GridGothaerIsoGlas.DisplayLayout.Override.HeaderAppearance = Appearance95
        Me.GridGothaerIsoGlas.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridGothaerIsoGlas.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance99.BackColor = System.Drawing.SystemColors.Window
        Appearance99.BorderColor = System.Drawing.Color.Silver
        Me.GridGothaerIsoGlas.DisplayLayout.Override.RowAppearance = Appearance99
        Me.GridGothaerIsoGlas.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance100.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridGothaerIsoGlas.DisplayLayout.Override.TemplateAddRowAppearance = Appearance100
        Me.GridGothaerIsoGlas.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.GridGothaerIsoGlas.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridGothaerIsoGlas.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridGothaerIsoGlas.Location = New System.Drawing.Point(5, 6)
        Me.GridGothaerIsoGlas.Name = "GridGothaerIsoGlas"
        Me.GridGothaerIsoGlas.Size = New System.Drawing.Size(239, 140)
        Me.GridGothaerIsoGlas.TabIndex = 0
        Me.GridGothaerIsoGlas.Text = "Isolierglas-Aufbau"
        Me.GridGothaerIsoGlas.UseAppStyling = False
        Me.GridGothaerIsoGlas.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblHead
        '
        Appearance87.AlphaLevel = CType(175, Short)
        Appearance87.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance87.FontData.BoldAsString = "True"
        Appearance87.FontData.SizeInPoints = 12.0!
        Appearance87.Image = CType(resources.GetObject("Appearance87.Image"), Object)
        Appearance87.ImageAlpha = Infragistics.Win.Alpha.Opaque
        Appearance87.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance87.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Appearance87.TextVAlignAsString = "Middle"
        Me.lblHead.Appearance = Appearance87
        Me.lblHead.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHead.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblHead.Location = New System.Drawing.Point(4, 0)
        Me.lblHead.Name = "lblHead"
        Me.lblHead.Padding = New System.Drawing.Size(15, 0)
        Me.lblHead.Size = New System.Drawing.Size(630, 36)
        Me.lblHead.TabIndex = 113
        Me.lblHead.Text = "Elmelia"
        Me.lblHead.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl1
        '
        Appearance19.BackColor = System.Drawing.Color.White
        Me.UltraTabControl1.Appearance = Appearance19
        Me.UltraTabControl1.BackColorInternal = System.Drawing.Color.WhiteSmoke
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 92)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(639, 339)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl1.TabIndex = 1
        ultraTab1.Key = "ElmeliaIso"
        ultraTab1.TabPage = Me.UltraTabPageControl1
        ultraTab1.Tag = "Elmelia Isolierglaskombination"
        ultraTab1.Text = "Isolierglaskombination"
        ultraTab2.Key = "ElmeliaMW"
        ultraTab2.TabPage = Me.UltraTabPageControl2
        ultraTab2.Tag = "Elmelia Mindestauftragswert und Fahrtkostenzuschlag"
        ultraTab2.Text = "Mindestauftragswert und Fahrtkostenzuschlag"
        ultraTab3.Key = "GothaerIso"
        ultraTab3.TabPage = Me.UltraTabPageControl3
        ultraTab3.Tag = "Gothaer Isolierglaskombination"
        ultraTab3.Text = "Isolierglaskombination"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {ultraTab1, ultraTab2, ultraTab3})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(639, 339)
        '
        'cmdClose
        '
        Me.cmdClose.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(423, 7)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.ShowFocusRect = False
        Me.cmdClose.ShowOutline = False
        Me.cmdClose.Size = New System.Drawing.Size(105, 24)
        Me.cmdClose.TabIndex = 6
        Me.cmdClose.Text = "Abbrechen"
        Me.cmdClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(528, 7)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.ShowFocusRect = False
        Me.cmdOK.ShowOutline = False
        Me.cmdOK.Size = New System.Drawing.Size(105, 24)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UGroupHead
        '
        Appearance49.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UGroupHead.Appearance = Appearance49
        Me.UGroupHead.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UGroupHead.ContentPadding.Bottom = 1
        Me.UGroupHead.ContentPadding.Left = 1
        Me.UGroupHead.ContentPadding.Right = 2
        Me.UGroupHead.ContentPadding.Top = 3
        Me.UGroupHead.Controls.Add(Me.lblDialog)
        Me.UGroupHead.Controls.Add(Me.Panel1)
        Me.UGroupHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.UGroupHead.Location = New System.Drawing.Point(8, 28)
        Me.UGroupHead.Name = "UGroupHead"
        Me.UGroupHead.Size = New System.Drawing.Size(639, 64)
        Me.UGroupHead.TabIndex = 114
        Me.UGroupHead.UseAppStyling = False
        '
        'lblDialog
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Me.lblDialog.Appearance = Appearance20
        Me.lblDialog.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDialog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDialog.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblDialog.Location = New System.Drawing.Point(2, 39)
        Me.lblDialog.Name = "lblDialog"
        Me.lblDialog.Padding = New System.Drawing.Size(15, 0)
        Me.lblDialog.Size = New System.Drawing.Size(634, 23)
        Me.lblDialog.TabIndex = 116
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lblHead)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(2, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(634, 36)
        Me.Panel1.TabIndex = 115
        '
        'UltraGroupBox2
        '
        Appearance48.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGroupBox2.Appearance = Appearance48
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularInset
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance21
        Me.UltraGroupBox2.ContentPadding.Bottom = 3
        Me.UltraGroupBox2.ContentPadding.Left = 1
        Me.UltraGroupBox2.ContentPadding.Right = 5
        Me.UltraGroupBox2.ContentPadding.Top = 7
        Me.UltraGroupBox2.Controls.Add(Me.cmdClose)
        Me.UltraGroupBox2.Controls.Add(Me.cmdOK)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox2.Location = New System.Drawing.Point(8, 431)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(639, 35)
        Me.UltraGroupBox2.TabIndex = 115
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "delete_3_red.ico")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "Gothaer_32.ico")
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Office2003
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgBase_UltraFormManager_Dock_Area_Top
        '
        Me._dlgBase_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgBase_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgBase_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgBase_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgBase_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgBase_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgBase_UltraFormManager_Dock_Area_Top.Name = "_dlgBase_UltraFormManager_Dock_Area_Top"
        Me._dlgBase_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(655, 28)
        '
        '_dlgBase_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 466)
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.Name = "_dlgBase_UltraFormManager_Dock_Area_Bottom"
        Me._dlgBase_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(655, 8)
        '
        '_dlgBase_UltraFormManager_Dock_Area_Left
        '
        Me._dlgBase_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgBase_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgBase_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgBase_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgBase_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgBase_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgBase_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgBase_UltraFormManager_Dock_Area_Left.Name = "_dlgBase_UltraFormManager_Dock_Area_Left"
        Me._dlgBase_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 438)
        '
        '_dlgBase_UltraFormManager_Dock_Area_Right
        '
        Me._dlgBase_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgBase_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgBase_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgBase_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgBase_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgBase_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgBase_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(647, 28)
        Me._dlgBase_UltraFormManager_Dock_Area_Right.Name = "_dlgBase_UltraFormManager_Dock_Area_Right"
        Me._dlgBase_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 438)
        '
        'dlgElroVio
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(655, 474)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.UGroupHead)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me._dlgBase_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgBase_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgBase_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgBase_UltraFormManager_Dock_Area_Bottom)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgElroVio"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.panMW.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.GridElmeliaKombiArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.gridElmeliaIsoGlas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.MW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkFK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkMW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.GridGothaerArtikel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.comboGoth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridGothaerIsoGlas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UGroupHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupHead.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblHead As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdClose As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents checkMW As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents checkFK As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblNetto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FK As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents MW As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents panMW As System.Windows.Forms.Panel
    Friend WithEvents mw55 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UGroupHead As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblDialog As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GridElmeliaKombiArtikel As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents gridElmeliaIsoGlas As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents HinweisElmelia1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents HinweisElmelia3fach As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents HinweisElmeliaDouble As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GridGothaerIsoGlas As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridGothaerArtikel As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents comboGoth As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents HinweisGothaer3fach As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _dlgBase_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgBase_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgBase_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _dlgBase_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents mw75 As Infragistics.Win.Misc.UltraLabel
End Class
