Partial Class dlgZV
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateEditorButton1 As Infragistics.Win.UltraWinEditors.StateEditorButton = New Infragistics.Win.UltraWinEditors.StateEditorButton
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DropDownEditorButton1 As Infragistics.Win.UltraWinEditors.DropDownEditorButton = New Infragistics.Win.UltraWinEditors.DropDownEditorButton
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("add")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgZV))
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("filter")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("head")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("openV")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delV")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popVorlagen")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("openV")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("filter")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delV")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selVermerk")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popVermerk")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selVermerk")
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Vermerk = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.nCost = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.LabelNCOST = New Infragistics.Win.Misc.UltraLabel
        Me.LFNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LabelKredNr = New Infragistics.Win.Misc.UltraLabel
        Me.Datum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.RNummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.RDatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.LabelRNR = New Infragistics.Win.Misc.UltraLabel
        Me.LabelRDat = New Infragistics.Win.Misc.UltraLabel
        Me.SK = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.Betrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LabelR = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.Betrag2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Betrag2Label = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.MWST = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.MWSTproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LabelLieferant = New Infragistics.Win.Misc.UltraLabel
        Me.Lieferant = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Bank = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.LabelID = New Infragistics.Win.Misc.UltraLabel
        Me.inputNetto = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ddV = New Infragistics.Win.Misc.UltraDropDownButton
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.checkVorlage = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.cmdNext = New Infragistics.Win.Misc.UltraButton
        Me.dlgZV_Fill_Panel = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdExpand = New Infragistics.Win.Misc.UltraButton
        Me.cmdCollapse = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me._dlgZV_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgZV_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgZV_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._dlgZV_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.SdsCalculator1 = New ElroVio.sdsCalculator
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Vermerk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LFNR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RNummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Betrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Betrag2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MWST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MWSTproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lieferant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.inputNetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.checkVorlage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgZV_Fill_Panel.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.AutoScroll = True
        Me.UltraTabPageControl1.Controls.Add(Me.Vermerk)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl1.Controls.Add(Me.TableLayoutPanel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Padding = New System.Windows.Forms.Padding(20, 25, 40, 20)
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(474, 369)
        '
        'Vermerk
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Vermerk, "popVermerk")
        Me.Vermerk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Vermerk.Location = New System.Drawing.Point(20, 312)
        Me.Vermerk.Multiline = True
        Me.Vermerk.Name = "Vermerk"
        Me.Vermerk.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.Vermerk.Size = New System.Drawing.Size(414, 37)
        Me.Vermerk.TabIndex = 1
        '
        'UltraLabel10
        '
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.DimGray
        Appearance17.TextVAlignAsString = "Bottom"
        Me.UltraLabel10.Appearance = Appearance17
        Me.UltraLabel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel10.Location = New System.Drawing.Point(20, 277)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Padding = New System.Drawing.Size(0, 3)
        Me.UltraLabel10.Size = New System.Drawing.Size(414, 35)
        Me.UltraLabel10.TabIndex = 0
        Me.UltraLabel10.Text = "Text:"
        Me.UltraLabel10.UseAppStyling = False
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.nCost, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelNCOST, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.LFNR, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelKredNr, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Datum, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.RNummer, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.RDatum, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel11, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelRNR, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelRDat, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.SK, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Betrag, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelR, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel6, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Betrag2, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Betrag2Label, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel2, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.MWST, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.MWSTproz, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelLieferant, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Lieferant, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Bank, 1, 6)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(20, 25)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(414, 252)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'nCost
        '
        Me.nCost.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.TableLayoutPanel1.SetColumnSpan(Me.nCost, 3)
        Me.nCost.DropDownResizeHandleStyle = CType(3, Infragistics.Win.DropDownResizeHandleStyle)
        Me.nCost.DropDownWidth = 250
        Me.nCost.Location = New System.Drawing.Point(88, 227)
        Me.nCost.MaxLength = 8
        Me.nCost.Name = "nCost"
        Me.nCost.Size = New System.Drawing.Size(167, 22)
        Me.nCost.TabIndex = 78
        '
        'LabelNCOST
        '
        Me.LabelNCOST.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.LabelNCOST.Appearance = Appearance19
        Me.LabelNCOST.AutoSize = True
        Me.LabelNCOST.Location = New System.Drawing.Point(3, 231)
        Me.LabelNCOST.Name = "LabelNCOST"
        Me.LabelNCOST.Padding = New System.Drawing.Size(5, 0)
        Me.LabelNCOST.Size = New System.Drawing.Size(79, 14)
        Me.LabelNCOST.TabIndex = 79
        Me.LabelNCOST.Text = "Kostenstelle:"
        Me.LabelNCOST.UseAppStyling = False
        Me.LabelNCOST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LFNR
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.LFNR, 3)
        Me.LFNR.Location = New System.Drawing.Point(88, 144)
        Me.LFNR.MinValue = 1
        Me.LFNR.Name = "LFNR"
        Me.LFNR.Nullable = True
        Me.LFNR.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.LFNR.Size = New System.Drawing.Size(167, 21)
        Me.LFNR.TabIndex = 6
        Me.LFNR.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.LFNR.Value = Nothing
        '
        'LabelKredNr
        '
        Me.LabelKredNr.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance3.TextHAlignAsString = "Right"
        Me.LabelKredNr.Appearance = Appearance3
        Me.LabelKredNr.AutoSize = True
        Me.LabelKredNr.Location = New System.Drawing.Point(17, 147)
        Me.LabelKredNr.Name = "LabelKredNr"
        Me.LabelKredNr.Size = New System.Drawing.Size(65, 14)
        Me.LabelKredNr.TabIndex = 13
        Me.LabelKredNr.Text = "Kreditor Nr.:"
        Me.LabelKredNr.UseAppStyling = False
        Me.LabelKredNr.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Datum
        '
        Me.Datum.AutoFillDate = CType(2, Infragistics.Win.UltraWinMaskedEdit.AutoFillDate)
        Me.TableLayoutPanel1.SetColumnSpan(Me.Datum, 2)
        Me.Datum.Location = New System.Drawing.Point(88, 3)
        Me.Datum.Name = "Datum"
        Me.Datum.Size = New System.Drawing.Size(108, 21)
        Me.Datum.SpinButtonDisplayStyle = CType(2, Infragistics.Win.ButtonDisplayStyle)
        Me.Datum.TabIndex = 0
        Me.Datum.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'RNummer
        '
        Me.RNummer.Location = New System.Drawing.Point(326, 57)
        Me.RNummer.MaxLength = 50
        Me.RNummer.Name = "RNummer"
        Me.RNummer.Size = New System.Drawing.Size(85, 21)
        Me.RNummer.TabIndex = 5
        '
        'RDatum
        '
        Me.RDatum.AutoFillDate = CType(2, Infragistics.Win.UltraWinMaskedEdit.AutoFillDate)
        Me.RDatum.Location = New System.Drawing.Point(326, 30)
        Me.RDatum.Name = "RDatum"
        Me.RDatum.Size = New System.Drawing.Size(85, 21)
        Me.RDatum.SpinButtonDisplayStyle = CType(2, Infragistics.Win.ButtonDisplayStyle)
        Me.RDatum.TabIndex = 4
        '
        'UltraLabel11
        '
        Me.UltraLabel11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance11.TextHAlignAsString = "Right"
        Me.UltraLabel11.Appearance = Appearance11
        Me.UltraLabel11.AutoSize = True
        Me.UltraLabel11.Location = New System.Drawing.Point(59, 6)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(23, 14)
        Me.UltraLabel11.TabIndex = 23
        Me.UltraLabel11.Text = "am:"
        Me.UltraLabel11.UseAppStyling = False
        Me.UltraLabel11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelRNR
        '
        Me.LabelRNR.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance13.TextHAlignAsString = "Right"
        Me.LabelRNR.Appearance = Appearance13
        Me.LabelRNR.AutoSize = True
        Me.LabelRNR.Location = New System.Drawing.Point(298, 60)
        Me.LabelRNR.Name = "LabelRNR"
        Me.LabelRNR.Size = New System.Drawing.Size(22, 14)
        Me.LabelRNR.TabIndex = 11
        Me.LabelRNR.Text = "Nr.:"
        Me.LabelRNR.UseAppStyling = False
        Me.LabelRNR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelRDat
        '
        Me.LabelRDat.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance12.TextHAlignAsString = "Right"
        Me.LabelRDat.Appearance = Appearance12
        Me.LabelRDat.AutoSize = True
        Me.LabelRDat.Location = New System.Drawing.Point(291, 33)
        Me.LabelRDat.Name = "LabelRDat"
        Me.LabelRDat.Size = New System.Drawing.Size(29, 14)
        Me.LabelRDat.TabIndex = 22
        Me.LabelRDat.Text = "vom:"
        Me.LabelRDat.UseAppStyling = False
        Me.LabelRDat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SK
        '
        Me.SK.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Appearance6.FontData.UnderlineAsString = "True"
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        StateEditorButton1.Appearance = Appearance6
        StateEditorButton1.DisplayStyle = CType(3, Infragistics.Win.UltraWinEditors.StateButtonDisplayStyle)
        StateEditorButton1.Text = "n"
        StateEditorButton1.Width = 21
        Me.SK.ButtonsRight.Add(StateEditorButton1)
        Me.TableLayoutPanel1.SetColumnSpan(Me.SK, 4)
        Me.SK.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.SK.Location = New System.Drawing.Point(88, 199)
        Me.SK.MaximumSize = New System.Drawing.Size(400, 0)
        Me.SK.Name = "SK"
        Me.SK.Size = New System.Drawing.Size(323, 22)
        Me.SK.TabIndex = 8
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance4.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance4
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Location = New System.Drawing.Point(41, 33)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(41, 14)
        Me.UltraLabel3.TabIndex = 6
        Me.UltraLabel3.Text = "Betrag:"
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Betrag
        '
        DropDownEditorButton1.Control = Me.SdsCalculator1
        DropDownEditorButton1.DropDownResizeHandleStyle = CType(3, Infragistics.Win.DropDownResizeHandleStyle)
        Me.Betrag.ButtonsRight.Add(DropDownEditorButton1)
        Me.TableLayoutPanel1.SetColumnSpan(Me.Betrag, 2)
        Me.Betrag.Location = New System.Drawing.Point(88, 30)
        Me.Betrag.MaskInput = "{LOC}nn,nnn,nnn.nn"
        Me.Betrag.MinValue = 0
        Me.Betrag.Name = "Betrag"
        Me.Betrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Betrag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Betrag.Size = New System.Drawing.Size(167, 21)
        Me.Betrag.TabIndex = 1
        Me.Betrag.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LabelR
        '
        Me.LabelR.Anchor = System.Windows.Forms.AnchorStyles.Left
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.ForeColor = System.Drawing.Color.DimGray
        Me.LabelR.Appearance = Appearance14
        Me.LabelR.AutoSize = True
        Me.LabelR.Location = New System.Drawing.Point(326, 6)
        Me.LabelR.Name = "LabelR"
        Me.LabelR.Size = New System.Drawing.Size(61, 14)
        Me.LabelR.TabIndex = 10
        Me.LabelR.Text = "Rechnung:"
        Me.LabelR.UseAppStyling = False
        Me.LabelR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance7
        Me.UltraLabel6.AutoSize = True
        Me.UltraLabel6.Location = New System.Drawing.Point(21, 203)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(61, 14)
        Me.UltraLabel6.TabIndex = 12
        Me.UltraLabel6.Text = "Sachkonto:"
        Me.UltraLabel6.UseAppStyling = False
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Betrag2
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Betrag2, 2)
        Me.Betrag2.Location = New System.Drawing.Point(88, 84)
        Me.Betrag2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 8)
        Me.Betrag2.MaskInput = "{LOC}nn,nnn,nnn.nn"
        Me.Betrag2.Name = "Betrag2"
        Me.Betrag2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Betrag2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Betrag2.ReadOnly = True
        Me.Betrag2.Size = New System.Drawing.Size(167, 21)
        Me.Betrag2.TabIndex = 4
        Me.Betrag2.TabStop = False
        '
        'Betrag2Label
        '
        Me.Betrag2Label.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance15.TextHAlignAsString = "Right"
        Me.Betrag2Label.Appearance = Appearance15
        Me.Betrag2Label.AutoSize = True
        Me.Betrag2Label.Location = New System.Drawing.Point(48, 87)
        Me.Betrag2Label.Margin = New System.Windows.Forms.Padding(3, 3, 3, 8)
        Me.Betrag2Label.Name = "Betrag2Label"
        Me.Betrag2Label.Size = New System.Drawing.Size(34, 14)
        Me.Betrag2Label.TabIndex = 21
        Me.Betrag2Label.Text = "Netto:"
        Me.Betrag2Label.UseAppStyling = False
        Me.Betrag2Label.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance5.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance5
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(40, 60)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(42, 14)
        Me.UltraLabel4.TabIndex = 7
        Me.UltraLabel4.Text = "MWST:"
        Me.UltraLabel4.UseAppStyling = False
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance10.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance10
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(49, 175)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(33, 14)
        Me.UltraLabel2.TabIndex = 12
        Me.UltraLabel2.Text = "Bank:"
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MWST
        '
        Me.MWST.Location = New System.Drawing.Point(162, 57)
        Me.MWST.MaskInput = "{LOC}nn,nnn,nnn.nn"
        Me.MWST.MinValue = 0
        Me.MWST.Name = "MWST"
        Me.MWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.MWST.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MWST.Size = New System.Drawing.Size(93, 21)
        Me.MWST.TabIndex = 3
        Me.MWST.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'MWSTproz
        '
        Me.MWSTproz.Location = New System.Drawing.Point(88, 57)
        Me.MWSTproz.MaskInput = "{LOC}nnn.nn %"
        Me.MWSTproz.MaxValue = 100
        Me.MWSTproz.MinValue = 0
        Me.MWSTproz.Name = "MWSTproz"
        Me.MWSTproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.MWSTproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MWSTproz.Size = New System.Drawing.Size(68, 21)
        Me.MWSTproz.TabIndex = 2
        Me.MWSTproz.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LabelLieferant
        '
        Me.LabelLieferant.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance2.TextHAlignAsString = "Right"
        Me.LabelLieferant.Appearance = Appearance2
        Me.LabelLieferant.AutoSize = True
        Me.LabelLieferant.Location = New System.Drawing.Point(31, 120)
        Me.LabelLieferant.Name = "LabelLieferant"
        Me.LabelLieferant.Size = New System.Drawing.Size(51, 14)
        Me.LabelLieferant.TabIndex = 12
        Me.LabelLieferant.Text = "Lieferant:"
        Me.LabelLieferant.UseAppStyling = False
        Me.LabelLieferant.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Lieferant
        '
        EditorButton1.Key = "add"
        EditorButton1.Text = "Neu"
        Me.Lieferant.ButtonsRight.Add(EditorButton1)
        Me.TableLayoutPanel1.SetColumnSpan(Me.Lieferant, 4)
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Lieferant, "popLieferanten")
        Me.Lieferant.Location = New System.Drawing.Point(88, 116)
        Me.Lieferant.MaximumSize = New System.Drawing.Size(400, 0)
        Me.Lieferant.Name = "Lieferant"
        Me.Lieferant.Size = New System.Drawing.Size(323, 22)
        Me.Lieferant.TabIndex = 5
        '
        'Bank
        '
        Me.Bank.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.TableLayoutPanel1.SetColumnSpan(Me.Bank, 4)
        Me.Bank.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.Bank.Location = New System.Drawing.Point(88, 171)
        Me.Bank.MaximumSize = New System.Drawing.Size(400, 0)
        Me.Bank.Name = "Bank"
        Me.Bank.Size = New System.Drawing.Size(323, 22)
        Me.Bank.TabIndex = 7
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.SdsCalculator1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(474, 369)
        '
        'UltraGroupBox5
        '
        Appearance62.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance62.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox5.Appearance = Appearance62
        Me.UltraGroupBox5.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox5.ContentPadding.Bottom = 14
        Me.UltraGroupBox5.ContentPadding.Left = 5
        Me.UltraGroupBox5.ContentPadding.Right = 20
        Me.UltraGroupBox5.ContentPadding.Top = 14
        Me.UltraGroupBox5.Controls.Add(Me.LabelID)
        Me.UltraGroupBox5.Controls.Add(Me.inputNetto)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(681, 58)
        Me.UltraGroupBox5.TabIndex = 32
        Me.UltraGroupBox5.UseAppStyling = False
        '
        'LabelID
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.FontData.SizeInPoints = 9.5!
        Appearance16.ForeColor = System.Drawing.Color.DimGray
        Appearance16.TextVAlignAsString = "Middle"
        Me.LabelID.Appearance = Appearance16
        Me.LabelID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelID.Location = New System.Drawing.Point(6, 14)
        Me.LabelID.Name = "LabelID"
        Me.LabelID.Padding = New System.Drawing.Size(20, 4)
        Me.LabelID.Size = New System.Drawing.Size(526, 29)
        Me.LabelID.TabIndex = 1
        Me.LabelID.Text = "Zahlung (neu)"
        Me.LabelID.UseAppStyling = False
        Me.LabelID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'inputNetto
        '
        Appearance41.ForeColor = System.Drawing.Color.DimGray
        Appearance41.Image = CType(resources.GetObject("Appearance62.Image"), Object)
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance41.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance41.TextHAlignAsString = "Center"
        Appearance41.TextVAlignAsString = "Middle"
        Me.inputNetto.Appearance = Appearance41
        Me.inputNetto.BackColor = System.Drawing.Color.Transparent
        Me.inputNetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.inputNetto.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.inputNetto.Dock = System.Windows.Forms.DockStyle.Right
        Me.inputNetto.Location = New System.Drawing.Point(532, 14)
        Me.inputNetto.Name = "inputNetto"
        Me.inputNetto.Size = New System.Drawing.Size(128, 29)
        Me.inputNetto.Style = CType(1, Infragistics.Win.EditCheckStyle)
        Me.inputNetto.TabIndex = 0
        Me.inputNetto.TabStop = False
        Me.inputNetto.Text = "Eingabe = Brutto"
        Me.inputNetto.UseAppStyling = False
        Me.inputNetto.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.inputNetto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 25)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(203, 344)
        Me.UltraGrid1.TabIndex = 1
        Me.UltraGrid1.TabStop = False
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ddV
        '
        Appearance9.BackColor = System.Drawing.Color.Gainsboro
        Appearance9.BorderColor = System.Drawing.Color.LightGray
        Appearance9.ForeColor = System.Drawing.Color.DimGray
        Me.ddV.Appearance = Appearance9
        Me.ddV.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.ddV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ddV.Location = New System.Drawing.Point(0, 0)
        Me.ddV.Name = "ddV"
        Me.ddV.PopupItemKey = "popVorlagen"
        Me.ddV.PopupItemProvider = Me.UltraToolbarsManager1
        Me.ddV.Size = New System.Drawing.Size(143, 25)
        Me.ddV.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.ddV.TabIndex = 0
        Me.ddV.TabStop = False
        Me.ddV.Text = "Vorlagen"
        Me.ddV.UseAppStyling = False
        Me.ddV.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox4
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.UltraGroupBox4.Appearance = Appearance8
        Me.UltraGroupBox4.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox4.ContentPadding.Bottom = 6
        Me.UltraGroupBox4.ContentPadding.Left = 14
        Me.UltraGroupBox4.ContentPadding.Right = 8
        Me.UltraGroupBox4.ContentPadding.Top = 8
        Me.UltraGroupBox4.Controls.Add(Me.TableLayoutPanel2)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 427)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(681, 47)
        Me.UltraGroupBox4.TabIndex = 1
        Me.UltraGroupBox4.UseAppStyling = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.Controls.Add(Me.checkVorlage, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdOK, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdClose, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdNext, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(15, 8)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(657, 32)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'checkVorlage
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.ForeColor = System.Drawing.Color.DimGray
        Appearance18.TextVAlignAsString = "Middle"
        Me.checkVorlage.Appearance = Appearance18
        Me.checkVorlage.BackColor = System.Drawing.Color.Transparent
        Me.checkVorlage.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkVorlage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.checkVorlage.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkVorlage.Location = New System.Drawing.Point(3, 3)
        Me.checkVorlage.Name = "checkVorlage"
        Me.checkVorlage.Size = New System.Drawing.Size(366, 26)
        Me.checkVorlage.TabIndex = 3
        Me.checkVorlage.TabStop = False
        Me.checkVorlage.Text = "zu den Vorlagen hinzufügen."
        Me.checkVorlage.UseAppStyling = False
        Me.checkVorlage.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(375, 3)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(89, 26)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "+ Speichern"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(565, 3)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(89, 26)
        Me.cmdClose.TabIndex = 24
        Me.cmdClose.Text = "Schliessen"
        '
        'cmdNext
        '
        Me.cmdNext.Location = New System.Drawing.Point(470, 3)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(89, 26)
        Me.cmdNext.TabIndex = 23
        Me.cmdNext.Text = "++ Nächster"
        '
        'dlgZV_Fill_Panel
        '
        Me.dlgZV_Fill_Panel.BackColor = System.Drawing.Color.White
        Me.dlgZV_Fill_Panel.Controls.Add(Me.SplitContainer1)
        Me.dlgZV_Fill_Panel.Controls.Add(Me.UltraGroupBox4)
        Me.dlgZV_Fill_Panel.Controls.Add(Me.UltraGroupBox5)
        Me.dlgZV_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgZV_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgZV_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgZV_Fill_Panel.Name = "dlgZV_Fill_Panel"
        Me.dlgZV_Fill_Panel.Size = New System.Drawing.Size(681, 474)
        Me.dlgZV_Fill_Panel.TabIndex = 1
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 58)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGrid1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraTabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(681, 369)
        Me.SplitContainer1.SplitterDistance = 203
        Me.SplitContainer1.TabIndex = 0
        Me.SplitContainer1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ddV)
        Me.Panel1.Controls.Add(Me.cmdExpand)
        Me.Panel1.Controls.Add(Me.cmdCollapse)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(203, 25)
        Me.Panel1.TabIndex = 28
        '
        'cmdExpand
        '
        Appearance60.BackColor = System.Drawing.Color.Gainsboro
        Appearance60.BorderColor = System.Drawing.Color.LightGray
        Appearance60.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        Me.cmdExpand.Appearance = Appearance60
        Me.cmdExpand.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdExpand.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExpand.Location = New System.Drawing.Point(143, 0)
        Me.cmdExpand.Name = "cmdExpand"
        Me.cmdExpand.Size = New System.Drawing.Size(30, 25)
        Me.cmdExpand.TabIndex = 0
        Me.cmdExpand.TabStop = False
        Me.cmdExpand.UseAppStyling = False
        Me.cmdExpand.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdCollapse
        '
        Appearance61.BackColor = System.Drawing.Color.Gainsboro
        Appearance61.BorderColor = System.Drawing.Color.LightGray
        Appearance61.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Me.cmdCollapse.Appearance = Appearance61
        Me.cmdCollapse.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdCollapse.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCollapse.Location = New System.Drawing.Point(173, 0)
        Me.cmdCollapse.Name = "cmdCollapse"
        Me.cmdCollapse.Size = New System.Drawing.Size(30, 25)
        Me.cmdCollapse.TabIndex = 0
        Me.cmdCollapse.TabStop = False
        Me.cmdCollapse.UseAppStyling = False
        Me.cmdCollapse.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.UltraTabControl1.Size = New System.Drawing.Size(474, 369)
        Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 0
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
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(474, 369)
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = CType(3, Infragistics.Win.ToolTipDisplayStyle)
        '
        '_dlgZV_Toolbars_Dock_Area_Left
        '
        Me._dlgZV_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgZV_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgZV_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dlgZV_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgZV_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgZV_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgZV_Toolbars_Dock_Area_Left.Name = "_dlgZV_Toolbars_Dock_Area_Left"
        Me._dlgZV_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 474)
        Me._dlgZV_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgZV_Toolbars_Dock_Area_Right
        '
        Me._dlgZV_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgZV_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgZV_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dlgZV_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgZV_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgZV_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(689, 28)
        Me._dlgZV_Toolbars_Dock_Area_Right.Name = "_dlgZV_Toolbars_Dock_Area_Right"
        Me._dlgZV_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 474)
        Me._dlgZV_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgZV_Toolbars_Dock_Area_Top
        '
        Me._dlgZV_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgZV_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgZV_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dlgZV_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgZV_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgZV_Toolbars_Dock_Area_Top.Name = "_dlgZV_Toolbars_Dock_Area_Top"
        Me._dlgZV_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(697, 28)
        Me._dlgZV_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgZV_Toolbars_Dock_Area_Bottom
        '
        Me._dlgZV_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgZV_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgZV_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dlgZV_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgZV_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgZV_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 502)
        Me._dlgZV_Toolbars_Dock_Area_Bottom.Name = "_dlgZV_Toolbars_Dock_Area_Bottom"
        Me._dlgZV_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(697, 8)
        Me._dlgZV_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Location = New System.Drawing.Point(-10000, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Size = New System.Drawing.Size(647, 141)
        Me.DockableWindow1.TabIndex = 15
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        Me.UltraToolbarsManager1.Ribbon.FileMenuStyle = CType(0, Infragistics.Win.UltraWinToolbars.FileMenuStyle)
        Me.UltraToolbarsManager1.Ribbon.QuickAccessToolbar.Visible = False
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = CType(0, Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = CType(8, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        ButtonTool1.SharedPropsInternal.Caption = "Filterzeile ein/aus"
        ButtonTool1.SharedPropsInternal.Category = "Vorlagen"
        ButtonTool1.SharedPropsInternal.ToolTipText = "Filterzeile ein-ausblenden."
        ButtonTool2.SharedPropsInternal.Caption = "Kopfzeile"
        ButtonTool2.SharedPropsInternal.Category = "Vorlagen"
        ButtonTool2.SharedPropsInternal.ToolTipText = "Spaltenüberschriften ein-ausblenden."
        Appearance25.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        ButtonTool3.SharedPropsInternal.Caption = "Vorlagendatei öffnen"
        ButtonTool3.SharedPropsInternal.Category = "Vorlagen"
        Appearance28.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        ButtonTool4.SharedPropsInternal.Caption = "Zeile löschen"
        ButtonTool4.SharedPropsInternal.Category = "Vorlagen"
        PopupMenuTool1.SharedPropsInternal.Caption = "Vorlagen"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7})
        ButtonTool8.SharedPropsInternal.Caption = "Alles auswählen (F2)"
        PopupMenuTool2.SharedPropsInternal.Caption = "Vermerk"
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, PopupMenuTool1, ButtonTool8, PopupMenuTool2})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SdsCalculator1
        '
        Me.SdsCalculator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SdsCalculator1.CalculatorStyle = ElroVio.sdsCalculator.CalculatorStyles.Taschenrechner
        Me.SdsCalculator1.CloseButtonVisible = False
        Me.SdsCalculator1.CommandBarVisible = True
        Me.SdsCalculator1.DruckProtokollVisible = False
        Me.SdsCalculator1.Location = New System.Drawing.Point(28, 26)
        Me.SdsCalculator1.Name = "SdsCalculator1"
        Me.SdsCalculator1.SaveButtonVisible = True
        Me.SdsCalculator1.Size = New System.Drawing.Size(299, 200)
        Me.SdsCalculator1.TabIndex = 0
        Me.SdsCalculator1.Visible = False
        '
        'dlgZV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(697, 510)
        Me.Controls.Add(Me.dlgZV_Fill_Panel)
        Me.Controls.Add(Me.DockableWindow1)
        Me.Controls.Add(Me._dlgZV_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dlgZV_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dlgZV_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._dlgZV_Toolbars_Dock_Area_Top)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(650, 420)
        Me.Name = "dlgZV"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zahlungseingang"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.Vermerk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.nCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LFNR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RNummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Betrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Betrag2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MWST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MWSTproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lieferant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        CType(Me.inputNetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.checkVorlage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgZV_Fill_Panel.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
