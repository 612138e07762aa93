Partial Class sdsCalculator
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Drucken", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Druckmanager", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Druckprotokoll leeren.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("master")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menAnsicht")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("menCFG")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reset")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("classic")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menAnsicht")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("a")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("s")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("m")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("d")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("w")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("zero")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menOperator")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("a")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("s")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("m")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("d")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menValue")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("w")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("zero")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("setClipVal")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("getClipVal")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("getRow")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delRow")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menTXT")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("getRow")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delRow")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("classic")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("master")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menAnsicht")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("master")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("classic")
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("cntDesign")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reset")
        Dim PopupControlContainerTool3 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("menCFG")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("setClipVal")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("getClipVal")
        Dim PopupControlContainerTool4 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("cntDesign")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Auf Null stellen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Zwischenspeicher", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CalculatorButton1 As Infragistics.Win.UltraWinEditors.UltraWinCalc.CalculatorButton = New Infragistics.Win.UltraWinEditors.UltraWinCalc.CalculatorButton(15)
        Dim CalculatorButton2 As Infragistics.Win.UltraWinEditors.UltraWinCalc.CalculatorButton = New Infragistics.Win.UltraWinEditors.UltraWinCalc.CalculatorButton(20)
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sdsCalculator))
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CalculatorButton3 As Infragistics.Win.UltraWinEditors.UltraWinCalc.CalculatorButton = New Infragistics.Win.UltraWinEditors.UltraWinCalc.CalculatorButton(32)
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TextControl1 = New TXTextControl.TextControl
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdPrintTXT = New Infragistics.Win.Misc.UltraButton
        Me.cmdPrintManTXT = New Infragistics.Win.Misc.UltraButton
        Me.cmdClearTXT = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.cmdResetList = New Infragistics.Win.Misc.UltraButton
        Me.cmdPrint = New Infragistics.Win.Misc.UltraButton
        Me.cmdPreviewDialog = New Infragistics.Win.Misc.UltraButton
        Me.cmdPreview = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraNumericEditor2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraDropDownButton1 = New Infragistics.Win.Misc.UltraDropDownButton
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraDropDownButton2 = New Infragistics.Win.Misc.UltraDropDownButton
        Me.UltraGroupBoxCMD = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelClipVal = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBoxCalc = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraCalculator1 = New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator
        Me.UltraGroupBoxClassicCMD = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdClassicClose = New Infragistics.Win.Misc.UltraButton
        Me.cmdClassicOK = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GroupCFG = New Infragistics.Win.Misc.UltraGroupBox
        Me.NumDigits = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraCheckContinue = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.sdsCalculator_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraDropDown1 = New Infragistics.Win.UltraWinGrid.UltraDropDown
        Me._sdsCalculator_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._sdsCalculator_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._sdsCalculator_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._sdsCalculator_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.UltraNumericEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.UltraGroupBoxCMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxCMD.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraGroupBoxCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxCalc.SuspendLayout()
        CType(Me.UltraCalculator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBoxClassicCMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxClassicCMD.SuspendLayout()
        CType(Me.GroupCFG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCFG.SuspendLayout()
        CType(Me.NumDigits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckContinue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sdsCalculator_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.UltraDropDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(380, 213)
        '
        'UltraGroupBox2
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance1
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularIn
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance2
        Me.UltraGroupBox2.ContentPadding.Bottom = 1
        Me.UltraGroupBox2.ContentPadding.Left = 1
        Me.UltraGroupBox2.ContentPadding.Right = 1
        Me.UltraGroupBox2.ContentPadding.Top = 2
        Me.UltraGroupBox2.Controls.Add(Me.TextControl1)
        Me.UltraGroupBox2.Controls.Add(Me.UltraGroupBox4)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Location = New System.Drawing.Point(8, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(364, 213)
        Me.UltraGroupBox2.TabIndex = 22
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'TextControl1
        '
        Me.TextControl1.BorderStyle = TXTextControl.BorderStyle.FixedSingle
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.TextControl1, "menTXT")
        Me.TextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.TextControl1.Location = New System.Drawing.Point(4, 27)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.Size = New System.Drawing.Size(356, 182)
        Me.TextControl1.TabIndex = 0
        Me.TextControl1.TabStop = False
        '
        'UltraGroupBox4
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox4.Appearance = Appearance3
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.[Object]
        Appearance4.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance4.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox4.ContentAreaAppearance = Appearance4
        Me.UltraGroupBox4.ContentPadding.Bottom = 1
        Me.UltraGroupBox4.ContentPadding.Right = 6
        Me.UltraGroupBox4.ContentPadding.Top = 1
        Me.UltraGroupBox4.Controls.Add(Me.cmdPrintTXT)
        Me.UltraGroupBox4.Controls.Add(Me.cmdPrintManTXT)
        Me.UltraGroupBox4.Controls.Add(Me.cmdClearTXT)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox4.Location = New System.Drawing.Point(4, 2)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(356, 25)
        Me.UltraGroupBox4.TabIndex = 21
        Me.UltraGroupBox4.UseAppStyling = False
        '
        'cmdPrintTXT
        '
        Appearance5.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Me.cmdPrintTXT.Appearance = Appearance5
        Me.cmdPrintTXT.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdPrintTXT.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdPrintTXT.Location = New System.Drawing.Point(274, 1)
        Me.cmdPrintTXT.Name = "cmdPrintTXT"
        Me.cmdPrintTXT.Size = New System.Drawing.Size(25, 22)
        Me.cmdPrintTXT.TabIndex = 13
        Me.cmdPrintTXT.TabStop = False
        UltraToolTipInfo1.ToolTipText = "Drucken"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdPrintTXT, UltraToolTipInfo1)
        Me.cmdPrintTXT.UseAppStyling = False
        Me.cmdPrintTXT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdPrintManTXT
        '
        Appearance6.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Me.cmdPrintManTXT.Appearance = Appearance6
        Me.cmdPrintManTXT.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdPrintManTXT.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdPrintManTXT.Location = New System.Drawing.Point(299, 1)
        Me.cmdPrintManTXT.Name = "cmdPrintManTXT"
        Me.cmdPrintManTXT.Size = New System.Drawing.Size(25, 22)
        Me.cmdPrintManTXT.TabIndex = 12
        Me.cmdPrintManTXT.TabStop = False
        UltraToolTipInfo2.ToolTipText = "Druckmanager"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdPrintManTXT, UltraToolTipInfo2)
        Me.cmdPrintManTXT.UseAppStyling = False
        Me.cmdPrintManTXT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdClearTXT
        '
        Appearance7.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Me.cmdClearTXT.Appearance = Appearance7
        Me.cmdClearTXT.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdClearTXT.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClearTXT.Location = New System.Drawing.Point(324, 1)
        Me.cmdClearTXT.Name = "cmdClearTXT"
        Me.cmdClearTXT.Size = New System.Drawing.Size(25, 22)
        Me.cmdClearTXT.TabIndex = 11
        Me.cmdClearTXT.TabStop = False
        UltraToolTipInfo3.ToolTipText = "Druckprotokoll leeren."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdClearTXT, UltraToolTipInfo3)
        Me.cmdClearTXT.UseAppStyling = False
        Me.cmdClearTXT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdResetList)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdPrint)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdPreviewDialog)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdPreview)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(380, 206)
        '
        'UltraGrid1
        '
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance8
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance9
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance10
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance11.BackColor2 = System.Drawing.SystemColors.Control
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance11
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance12
        Appearance13.BackColor = System.Drawing.SystemColors.Highlight
        Appearance13.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance13
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance15
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance16.BackColor = System.Drawing.SystemColors.Control
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance16
        Appearance17.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance18
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance19
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid1.Location = New System.Drawing.Point(25, 17)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(291, 139)
        Me.UltraGrid1.TabIndex = 8
        Me.UltraGrid1.TabStop = False
        '
        'cmdResetList
        '
        Me.cmdResetList.Location = New System.Drawing.Point(324, 24)
        Me.cmdResetList.Name = "cmdResetList"
        Me.cmdResetList.Size = New System.Drawing.Size(23, 23)
        Me.cmdResetList.TabIndex = 13
        Me.cmdResetList.TabStop = False
        Me.cmdResetList.Text = "0"
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(324, 53)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(23, 23)
        Me.cmdPrint.TabIndex = 14
        Me.cmdPrint.TabStop = False
        Me.cmdPrint.Text = "P"
        '
        'cmdPreviewDialog
        '
        Me.cmdPreviewDialog.Location = New System.Drawing.Point(324, 111)
        Me.cmdPreviewDialog.Name = "cmdPreviewDialog"
        Me.cmdPreviewDialog.Size = New System.Drawing.Size(23, 23)
        Me.cmdPreviewDialog.TabIndex = 16
        Me.cmdPreviewDialog.TabStop = False
        Me.cmdPreviewDialog.Text = "?"
        '
        'cmdPreview
        '
        Me.cmdPreview.Location = New System.Drawing.Point(324, 82)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Size = New System.Drawing.Size(23, 23)
        Me.cmdPreview.TabIndex = 15
        Me.cmdPreview.TabStop = False
        Me.cmdPreview.Text = "?"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraTabControl1)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBox7)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBoxCMD)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(0, 8)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(380, 364)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 111)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(380, 213)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl1.TabIndex = 19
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
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(380, 213)
        '
        'UltraGroupBox7
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox7.Appearance = Appearance20
        Me.UltraGroupBox7.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.[Object]
        Me.UltraGroupBox7.ContentPadding.Bottom = 12
        Me.UltraGroupBox7.ContentPadding.Left = 26
        Me.UltraGroupBox7.ContentPadding.Right = 26
        Me.UltraGroupBox7.ContentPadding.Top = 1
        Me.UltraGroupBox7.Controls.Add(Me.UltraNumericEditor2)
        Me.UltraGroupBox7.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox7.Controls.Add(Me.UltraDropDownButton1)
        Me.UltraGroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox7.Location = New System.Drawing.Point(0, 76)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(380, 35)
        Me.UltraGroupBox7.TabIndex = 24
        Me.UltraGroupBox7.UseAppStyling = False
        '
        'UltraNumericEditor2
        '
        Appearance21.FontData.SizeInPoints = 9.5!
        Me.UltraNumericEditor2.Appearance = Appearance21
        Me.UltraNumericEditor2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.UltraNumericEditor2, "menOperator")
        Me.UltraNumericEditor2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraNumericEditor2.Location = New System.Drawing.Point(27, 1)
        Me.UltraNumericEditor2.MaskInput = "{LOC}-nn,nnn,nnn.nn"
        Me.UltraNumericEditor2.Name = "UltraNumericEditor2"
        Me.UltraNumericEditor2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UltraNumericEditor2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor2.Size = New System.Drawing.Size(260, 21)
        Me.UltraNumericEditor2.TabIndex = 1
        Me.UltraNumericEditor2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.UltraNumericEditor2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance22
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel3.Location = New System.Drawing.Point(287, 1)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(10, 21)
        Me.UltraLabel3.TabIndex = 12
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraDropDownButton1
        '
        Appearance23.FontData.SizeInPoints = 11.0!
        Me.UltraDropDownButton1.Appearance = Appearance23
        Me.UltraDropDownButton1.Dock = System.Windows.Forms.DockStyle.Right
        Appearance24.BackColor = System.Drawing.Color.Bisque
        Appearance24.BorderColor = System.Drawing.Color.DarkGray
        Me.UltraDropDownButton1.HotTrackAppearance = Appearance24
        Me.UltraDropDownButton1.Location = New System.Drawing.Point(297, 1)
        Me.UltraDropDownButton1.Name = "UltraDropDownButton1"
        Me.UltraDropDownButton1.PopupItemKey = "menOperator"
        Me.UltraDropDownButton1.PopupItemProvider = Me.UltraToolbarsManager1
        Me.UltraDropDownButton1.RightAlignPopup = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraDropDownButton1.Size = New System.Drawing.Size(56, 21)
        Me.UltraDropDownButton1.TabIndex = 2
        Me.UltraDropDownButton1.Text = "+"
        Me.UltraDropDownButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupControlContainerTool1, ButtonTool1})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "Master"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool2})
        UltraToolbar2.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar2.Text = "Classic"
        UltraToolbar2.Visible = False
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Limited
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingBottom = 4
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingTop = 4
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool2.SharedPropsInternal.Caption = "Additieren"
        ButtonTool3.SharedPropsInternal.Caption = "Subtrahieren"
        ButtonTool4.SharedPropsInternal.Caption = "Multiplizieren"
        ButtonTool5.SharedPropsInternal.Caption = "Dividieren"
        ButtonTool6.SharedPropsInternal.Caption = "Quardratwurzel rechnen."
        ButtonTool7.SharedPropsInternal.Caption = "Auf Null setzen."
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F2
        PopupMenuTool3.SharedPropsInternal.Caption = "Operatoren"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11})
        PopupMenuTool4.SharedPropsInternal.Caption = "Wert"
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15})
        ButtonTool16.SharedPropsInternal.Caption = "Zeilenwert übertragen."
        ButtonTool17.SharedPropsInternal.Caption = "Zeile löschen."
        PopupMenuTool5.SharedPropsInternal.Caption = "Druck"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18, ButtonTool19})
        ButtonTool20.SharedPropsInternal.Caption = "Rechner"
        ButtonTool21.SharedPropsInternal.Caption = "Rechenmaschine"
        PopupMenuTool6.SharedPropsInternal.Caption = "Ansicht"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool22, ButtonTool23, PopupControlContainerTool2})
        ButtonTool24.SharedPropsInternal.Caption = "Reset (F2)"
        PopupControlContainerTool3.ControlName = "GroupCFG"
        PopupControlContainerTool3.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Standard
        PopupControlContainerTool3.SharedPropsInternal.Caption = "Einstellungen"
        ButtonTool25.SharedPropsInternal.Caption = "Wert zwischenspeichern."
        ButtonTool25.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F3
        ButtonTool26.SharedPropsInternal.Caption = "Zwischenspeicher einlesen."
        ButtonTool26.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F4
        PopupControlContainerTool4.ControlName = "UltraDropDown1"
        PopupControlContainerTool4.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Standard
        PopupControlContainerTool4.SharedPropsInternal.Caption = "Design"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, PopupMenuTool3, PopupMenuTool4, ButtonTool16, ButtonTool17, PopupMenuTool5, ButtonTool20, ButtonTool21, PopupMenuTool6, ButtonTool24, PopupControlContainerTool3, ButtonTool25, ButtonTool26, PopupControlContainerTool4})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraNumericEditor1
        '
        Appearance25.BackColor = System.Drawing.Color.Lavender
        Appearance25.BackColor2 = System.Drawing.Color.Azure
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalDownRight
        Appearance25.FontData.SizeInPoints = 12.0!
        Me.UltraNumericEditor1.Appearance = Appearance25
        Me.UltraNumericEditor1.BackColor = System.Drawing.Color.Lavender
        Me.UltraNumericEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.UltraNumericEditor1, "menValue")
        Me.UltraNumericEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(27, 8)
        Me.UltraNumericEditor1.MaskInput = "{LOC}-nn,nnn,nnn.nn"
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(260, 28)
        Me.UltraNumericEditor1.TabIndex = 0
        Me.UltraNumericEditor1.TabStop = False
        Me.UltraNumericEditor1.UseAppStyling = False
        Me.UltraNumericEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox5
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox5.Appearance = Appearance26
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.[Object]
        Me.UltraGroupBox5.ContentPadding.Bottom = 21
        Me.UltraGroupBox5.ContentPadding.Left = 26
        Me.UltraGroupBox5.ContentPadding.Right = 26
        Me.UltraGroupBox5.ContentPadding.Top = 8
        Me.UltraGroupBox5.Controls.Add(Me.UltraNumericEditor1)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox5.Controls.Add(Me.UltraDropDownButton2)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox5.Location = New System.Drawing.Point(0, 25)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(380, 51)
        Me.UltraGroupBox5.TabIndex = 22
        Me.UltraGroupBox5.UseAppStyling = False
        '
        'UltraLabel2
        '
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance27
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel2.Location = New System.Drawing.Point(287, 8)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(10, 21)
        Me.UltraLabel2.TabIndex = 12
        Me.UltraLabel2.UseAppStyling = False
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraDropDownButton2
        '
        Me.UltraDropDownButton2.Dock = System.Windows.Forms.DockStyle.Right
        Appearance28.BackColor = System.Drawing.Color.Bisque
        Appearance28.BorderColor = System.Drawing.Color.DarkGray
        Me.UltraDropDownButton2.HotTrackAppearance = Appearance28
        Me.UltraDropDownButton2.Location = New System.Drawing.Point(297, 8)
        Me.UltraDropDownButton2.Name = "UltraDropDownButton2"
        Me.UltraDropDownButton2.PopupItemKey = "menValue"
        Me.UltraDropDownButton2.PopupItemProvider = Me.UltraToolbarsManager1
        Me.UltraDropDownButton2.RightAlignPopup = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraDropDownButton2.Size = New System.Drawing.Size(56, 21)
        Me.UltraDropDownButton2.TabIndex = 13
        Me.UltraDropDownButton2.TabStop = False
        Me.UltraDropDownButton2.Text = "0,00"
        UltraToolTipInfo4.ToolTipText = "Auf Null stellen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraDropDownButton2, UltraToolTipInfo4)
        Me.UltraDropDownButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBoxCMD
        '
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxCMD.Appearance = Appearance29
        Me.UltraGroupBoxCMD.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.[Object]
        Me.UltraGroupBoxCMD.ContentPadding.Bottom = 6
        Me.UltraGroupBoxCMD.ContentPadding.Right = 8
        Me.UltraGroupBoxCMD.ContentPadding.Top = 7
        Me.UltraGroupBoxCMD.Controls.Add(Me.cmdClose)
        Me.UltraGroupBoxCMD.Controls.Add(Me.cmdOK)
        Me.UltraGroupBoxCMD.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBoxCMD.Location = New System.Drawing.Point(0, 324)
        Me.UltraGroupBoxCMD.Name = "UltraGroupBoxCMD"
        Me.UltraGroupBoxCMD.Size = New System.Drawing.Size(380, 40)
        Me.UltraGroupBoxCMD.TabIndex = 20
        Me.UltraGroupBoxCMD.UseAppStyling = False
        '
        'cmdClose
        '
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(221, 7)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 26)
        Me.cmdClose.TabIndex = 3
        Me.cmdClose.TabStop = False
        Me.cmdClose.Text = "Schliessen"
        Me.cmdClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(296, 7)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 26)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.TabStop = False
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelClipVal)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Panel1.Size = New System.Drawing.Size(380, 25)
        Me.Panel1.TabIndex = 25
        '
        'LabelClipVal
        '
        Appearance30.BackColor = System.Drawing.Color.Transparent
        Appearance30.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance30.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LabelClipVal.Appearance = Appearance30
        Me.LabelClipVal.AutoSize = True
        Me.LabelClipVal.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.LabelClipVal.Location = New System.Drawing.Point(10, 0)
        Me.LabelClipVal.Name = "LabelClipVal"
        Me.LabelClipVal.Padding = New System.Drawing.Size(2, 2)
        Me.LabelClipVal.Size = New System.Drawing.Size(34, 22)
        Me.LabelClipVal.TabIndex = 0
        Me.LabelClipVal.Text = "0,00"
        UltraToolTipInfo5.ToolTipText = "Zwischenspeicher"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.LabelClipVal, UltraToolTipInfo5)
        Me.LabelClipVal.UseAppStyling = False
        Me.LabelClipVal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelClipVal.Visible = False
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBoxCalc)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBoxClassicCMD)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(380, 364)
        '
        'UltraGroupBoxCalc
        '
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxCalc.Appearance = Appearance31
        Me.UltraGroupBoxCalc.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.[Object]
        Me.UltraGroupBoxCalc.ContentPadding.Bottom = 8
        Me.UltraGroupBoxCalc.ContentPadding.Left = 12
        Me.UltraGroupBoxCalc.ContentPadding.Right = 12
        Me.UltraGroupBoxCalc.ContentPadding.Top = 12
        Me.UltraGroupBoxCalc.Controls.Add(Me.UltraCalculator1)
        Me.UltraGroupBoxCalc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBoxCalc.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBoxCalc.Name = "UltraGroupBoxCalc"
        Me.UltraGroupBoxCalc.Size = New System.Drawing.Size(380, 324)
        Me.UltraGroupBoxCalc.TabIndex = 23
        Me.UltraGroupBoxCalc.UseAppStyling = False
        '
        'UltraCalculator1
        '
        Me.UltraCalculator1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        CalculatorButton1.Key = "."
        CalculatorButton1.KeyCodeAlternateValue = System.Windows.Forms.Keys.OemPeriod
        CalculatorButton1.KeyCodeValue = System.Windows.Forms.Keys.Decimal
        CalculatorButton1.Text = ","
        Appearance32.ImageBackground = CType(resources.GetObject("Appearance4.ImageBackground"), System.Drawing.Image)
        Appearance32.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        CalculatorButton2.Appearance = Appearance32
        Appearance33.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        CalculatorButton2.HotTrackingAppearance = Appearance33
        CalculatorButton2.Key = "sqrt"
        CalculatorButton2.KeyCodeAlternateValue = System.Windows.Forms.Keys.None
        CalculatorButton2.KeyCodeValue = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        CalculatorButton2.Text = ""
        CalculatorButton3.Key = "Backspace"
        CalculatorButton3.KeyCodeAlternateValue = System.Windows.Forms.Keys.None
        CalculatorButton3.KeyCodeValue = System.Windows.Forms.Keys.Back
        CalculatorButton3.Text = "---->"
        Me.UltraCalculator1.Buttons.AddRange(New Infragistics.Win.UltraWinEditors.UltraWinCalc.CalculatorButton() {CalculatorButton1, CalculatorButton2, CalculatorButton3})
        Me.UltraCalculator1.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance34.FontData.SizeInPoints = 11.0!
        Me.UltraCalculator1.EditAppearance = Appearance34
        Me.UltraCalculator1.Location = New System.Drawing.Point(13, 12)
        Me.UltraCalculator1.Name = "UltraCalculator1"
        Me.UltraCalculator1.Size = New System.Drawing.Size(354, 303)
        Me.UltraCalculator1.TabIndex = 0
        Me.UltraCalculator1.Text = "0,"
        Me.UltraCalculator1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBoxClassicCMD
        '
        Appearance35.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxClassicCMD.Appearance = Appearance35
        Me.UltraGroupBoxClassicCMD.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.[Object]
        Me.UltraGroupBoxClassicCMD.ContentPadding.Bottom = 6
        Me.UltraGroupBoxClassicCMD.ContentPadding.Right = 8
        Me.UltraGroupBoxClassicCMD.ContentPadding.Top = 6
        Me.UltraGroupBoxClassicCMD.Controls.Add(Me.cmdClassicClose)
        Me.UltraGroupBoxClassicCMD.Controls.Add(Me.cmdClassicOK)
        Me.UltraGroupBoxClassicCMD.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBoxClassicCMD.Location = New System.Drawing.Point(0, 324)
        Me.UltraGroupBoxClassicCMD.Name = "UltraGroupBoxClassicCMD"
        Me.UltraGroupBoxClassicCMD.Size = New System.Drawing.Size(380, 40)
        Me.UltraGroupBoxClassicCMD.TabIndex = 22
        Me.UltraGroupBoxClassicCMD.UseAppStyling = False
        '
        'cmdClassicClose
        '
        Me.cmdClassicClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClassicClose.Location = New System.Drawing.Point(221, 6)
        Me.cmdClassicClose.Name = "cmdClassicClose"
        Me.cmdClassicClose.Size = New System.Drawing.Size(75, 27)
        Me.cmdClassicClose.TabIndex = 3
        Me.cmdClassicClose.TabStop = False
        Me.cmdClassicClose.Text = "Schliessen"
        Me.cmdClassicClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdClassicOK
        '
        Me.cmdClassicOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClassicOK.Location = New System.Drawing.Point(296, 6)
        Me.cmdClassicOK.Name = "cmdClassicOK"
        Me.cmdClassicOK.Size = New System.Drawing.Size(75, 27)
        Me.cmdClassicOK.TabIndex = 4
        Me.cmdClassicOK.TabStop = False
        Me.cmdClassicOK.Text = "OK"
        Me.cmdClassicOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(377, 347)
        '
        'GroupCFG
        '
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.GroupCFG.Appearance = Appearance36
        Me.GroupCFG.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.[Object]
        Appearance37.BackColor = System.Drawing.Color.White
        Me.GroupCFG.ContentAreaAppearance = Appearance37
        Me.GroupCFG.Controls.Add(Me.NumDigits)
        Me.GroupCFG.Controls.Add(Me.UltraCheckContinue)
        Me.GroupCFG.Controls.Add(Me.UltraLabel1)
        Me.GroupCFG.Location = New System.Drawing.Point(48, 12)
        Me.GroupCFG.Name = "GroupCFG"
        Me.GroupCFG.Size = New System.Drawing.Size(240, 95)
        Me.GroupCFG.TabIndex = 25
        Me.GroupCFG.UseAppStyling = False
        '
        'NumDigits
        '
        Me.NumDigits.Location = New System.Drawing.Point(170, 52)
        Me.NumDigits.MaskInput = "n"
        Me.NumDigits.MaxValue = 7
        Me.NumDigits.MinValue = 0
        Me.NumDigits.Name = "NumDigits"
        Me.NumDigits.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.NumDigits.Size = New System.Drawing.Size(41, 21)
        Me.NumDigits.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.NumDigits.TabIndex = 17
        Me.NumDigits.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.NumDigits.Value = 2
        '
        'UltraCheckContinue
        '
        Me.UltraCheckContinue.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckContinue.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckContinue.Checked = True
        Me.UltraCheckContinue.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UltraCheckContinue.Location = New System.Drawing.Point(19, 17)
        Me.UltraCheckContinue.Name = "UltraCheckContinue"
        Me.UltraCheckContinue.Size = New System.Drawing.Size(204, 20)
        Me.UltraCheckContinue.TabIndex = 9
        Me.UltraCheckContinue.TabStop = False
        Me.UltraCheckContinue.Text = "mit Ergebnis weiterrechnen"
        '
        'UltraLabel1
        '
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance38
        Me.UltraLabel1.Location = New System.Drawing.Point(37, 52)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(127, 23)
        Me.UltraLabel1.TabIndex = 18
        Me.UltraLabel1.Text = "Nachkommastellen:"
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(132, 188)
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        Me.UltraPrintPreviewDialog1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.VisualStudio2005
        '
        'UltraGridPrintDocument1
        '
        Me.UltraGridPrintDocument1.Grid = Me.UltraGrid1
        '
        'sdsCalculator_Fill_Panel
        '
        Me.sdsCalculator_Fill_Panel.Controls.Add(Me.UltraTabControl2)
        Me.sdsCalculator_Fill_Panel.Controls.Add(Me.GroupCFG)
        Me.sdsCalculator_Fill_Panel.Controls.Add(Me.UltraDropDown1)
        Me.sdsCalculator_Fill_Panel.Cursor = System.Windows.Forms.Cursors.[Default]
        Me.sdsCalculator_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sdsCalculator_Fill_Panel.Location = New System.Drawing.Point(0, 33)
        Me.sdsCalculator_Fill_Panel.Name = "sdsCalculator_Fill_Panel"
        Me.sdsCalculator_Fill_Panel.Size = New System.Drawing.Size(380, 372)
        Me.sdsCalculator_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl2
        '
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl2.Appearance = Appearance39
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(380, 372)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl2.TabIndex = 25
        Me.UltraTabControl2.TabPageMargins.Top = 8
        UltraTab3.Key = "master"
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "tab1"
        UltraTab4.Key = "classic"
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "tab2"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        Me.UltraTabControl2.TabStop = False
        Me.UltraTabControl2.UseAppStyling = False
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(380, 364)
        '
        'UltraDropDown1
        '
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraDropDown1.DisplayLayout.Appearance = Appearance40
        Me.UltraDropDown1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraDropDown1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance41.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance41.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraDropDown1.DisplayLayout.GroupByBox.Appearance = Appearance41
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraDropDown1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance42
        Me.UltraDropDown1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance43.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance43.BackColor2 = System.Drawing.SystemColors.Control
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraDropDown1.DisplayLayout.GroupByBox.PromptAppearance = Appearance43
        Me.UltraDropDown1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraDropDown1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraDropDown1.DisplayLayout.Override.ActiveCellAppearance = Appearance44
        Appearance45.BackColor = System.Drawing.SystemColors.Highlight
        Appearance45.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraDropDown1.DisplayLayout.Override.ActiveRowAppearance = Appearance45
        Me.UltraDropDown1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraDropDown1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Me.UltraDropDown1.DisplayLayout.Override.CardAreaAppearance = Appearance46
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Appearance47.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraDropDown1.DisplayLayout.Override.CellAppearance = Appearance47
        Me.UltraDropDown1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraDropDown1.DisplayLayout.Override.CellPadding = 0
        Appearance48.BackColor = System.Drawing.SystemColors.Control
        Appearance48.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance48.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance48.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraDropDown1.DisplayLayout.Override.GroupByRowAppearance = Appearance48
        Appearance49.TextHAlignAsString = "Left"
        Me.UltraDropDown1.DisplayLayout.Override.HeaderAppearance = Appearance49
        Me.UltraDropDown1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraDropDown1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BorderColor = System.Drawing.Color.Silver
        Me.UltraDropDown1.DisplayLayout.Override.RowAppearance = Appearance50
        Me.UltraDropDown1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraDropDown1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance51
        Me.UltraDropDown1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraDropDown1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraDropDown1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraDropDown1.Location = New System.Drawing.Point(152, 115)
        Me.UltraDropDown1.Name = "UltraDropDown1"
        Me.UltraDropDown1.PreferredDropDownSize = New System.Drawing.Size(0, 0)
        Me.UltraDropDown1.Size = New System.Drawing.Size(129, 155)
        Me.UltraDropDown1.TabIndex = 26
        Me.UltraDropDown1.Text = "UltraDropDown1"
        Me.UltraDropDown1.Visible = False
        '
        '_sdsCalculator_Toolbars_Dock_Area_Left
        '
        Me._sdsCalculator_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._sdsCalculator_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me._sdsCalculator_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._sdsCalculator_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._sdsCalculator_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 33)
        Me._sdsCalculator_Toolbars_Dock_Area_Left.Name = "_sdsCalculator_Toolbars_Dock_Area_Left"
        Me._sdsCalculator_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 372)
        Me._sdsCalculator_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_sdsCalculator_Toolbars_Dock_Area_Right
        '
        Me._sdsCalculator_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._sdsCalculator_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me._sdsCalculator_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._sdsCalculator_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._sdsCalculator_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(380, 33)
        Me._sdsCalculator_Toolbars_Dock_Area_Right.Name = "_sdsCalculator_Toolbars_Dock_Area_Right"
        Me._sdsCalculator_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 372)
        Me._sdsCalculator_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_sdsCalculator_Toolbars_Dock_Area_Top
        '
        Me._sdsCalculator_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._sdsCalculator_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me._sdsCalculator_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._sdsCalculator_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._sdsCalculator_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._sdsCalculator_Toolbars_Dock_Area_Top.Name = "_sdsCalculator_Toolbars_Dock_Area_Top"
        Me._sdsCalculator_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(380, 33)
        Me._sdsCalculator_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_sdsCalculator_Toolbars_Dock_Area_Bottom
        '
        Me._sdsCalculator_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._sdsCalculator_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me._sdsCalculator_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._sdsCalculator_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._sdsCalculator_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 405)
        Me._sdsCalculator_Toolbars_Dock_Area_Bottom.Name = "_sdsCalculator_Toolbars_Dock_Area_Bottom"
        Me._sdsCalculator_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(380, 0)
        Me._sdsCalculator_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Standard
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'sdsCalculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Controls.Add(Me.sdsCalculator_Fill_Panel)
        Me.Controls.Add(Me._sdsCalculator_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._sdsCalculator_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._sdsCalculator_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._sdsCalculator_Toolbars_Dock_Area_Bottom)
        Me.Name = "sdsCalculator"
        Me.Size = New System.Drawing.Size(380, 405)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        Me.UltraGroupBox7.PerformLayout()
        CType(Me.UltraNumericEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.UltraGroupBoxCMD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxCMD.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraGroupBoxCalc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxCalc.ResumeLayout(False)
        CType(Me.UltraCalculator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBoxClassicCMD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxClassicCMD.ResumeLayout(False)
        CType(Me.GroupCFG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCFG.ResumeLayout(False)
        Me.GroupCFG.PerformLayout()
        CType(Me.NumDigits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckContinue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sdsCalculator_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.UltraDropDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
