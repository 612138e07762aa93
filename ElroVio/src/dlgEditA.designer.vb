Partial Class dlgEditA
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim sdsTemplateSimpleTXProperties2 As ElroVio.sdsTemplateSimpleTX.sdsTemplateSimpleTXProperties
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraToolTipInfo19 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim UltraToolTipInfo17 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim UltraToolTipInfo18 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim UltraToolTipInfo10 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim UltraToolTipInfo16 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim UltraToolTipInfo15 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim UltraToolTipInfo14 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim UltraToolTipInfo12 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim UltraToolTipInfo13 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim UltraToolTipInfo11 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim ValueListItem4 As Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        UltraToolTipInfo10 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Wert mit Taschenrechner kalkulieren.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Appearance22 = New Infragistics.Win.Appearance()
        UltraToolTipInfo19 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Preise auf Null zurücksetzen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Appearance8 = New Infragistics.Win.Appearance()
        Appearance15 = New Infragistics.Win.Appearance()
        UltraToolTipInfo16 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("In mm", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Appearance28 = New Infragistics.Win.Appearance()
        UltraToolTipInfo15 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Dicke in mm", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Appearance9 = New Infragistics.Win.Appearance()
        UltraToolTipInfo14 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Höhe in cm", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Appearance11 = New Infragistics.Win.Appearance()
        UltraToolTipInfo12 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("In cm", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Appearance27 = New Infragistics.Win.Appearance()
        UltraToolTipInfo13 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Breite in cm", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        UltraToolTipInfo5 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Mengeneinheit", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Appearance26 = New Infragistics.Win.Appearance()
        UltraToolTipInfo11 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Anzahl", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Appearance57 = New Infragistics.Win.Appearance()
        Appearance16 = New Infragistics.Win.Appearance()
        Appearance12 = New Infragistics.Win.Appearance()
        UltraToolTipInfo9 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Spanne prozentual berechnen oder als fixen Betrag addieren.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Appearance5 = New Infragistics.Win.Appearance()
        Appearance25 = New Infragistics.Win.Appearance()
        Appearance55 = New Infragistics.Win.Appearance()
        Appearance14 = New Infragistics.Win.Appearance()
        Appearance18 = New Infragistics.Win.Appearance()
        Appearance17 = New Infragistics.Win.Appearance()
        Appearance23 = New Infragistics.Win.Appearance()
        Appearance24 = New Infragistics.Win.Appearance()
        Appearance29 = New Infragistics.Win.Appearance()
        Appearance3 = New Infragistics.Win.Appearance()
        ValueListItem4 = New Infragistics.Win.ValueListItem()
        ValueListItem5 = New Infragistics.Win.ValueListItem()
        Appearance4 = New Infragistics.Win.Appearance()
        resources = New System.ComponentModel.ComponentResourceManager(GetType(dlgEditA))
        Appearance2 = New Infragistics.Win.Appearance()
        Appearance7 = New Infragistics.Win.Appearance()
        Appearance59 = New Infragistics.Win.Appearance()
        UltraTab1 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        UltraTab2 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Appearance10 = New Infragistics.Win.Appearance()
        Appearance20 = New Infragistics.Win.Appearance()
        UltraToolTipInfo17 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Speichern und Schliessen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        UltraToolTipInfo18 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Speichern und nächste Artikelposition erfassen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Appearance13 = New Infragistics.Win.Appearance()
        sdsTemplateSimpleTXProperties2 = New ElroVio.sdsTemplateSimpleTX.sdsTemplateSimpleTXProperties()
        Appearance19 = New Infragistics.Win.Appearance()
        Appearance21 = New Infragistics.Win.Appearance()
        Appearance6 = New Infragistics.Win.Appearance()
        UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        pDiffNetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        pStückNetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        prozNetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        LabelAufmass = New Infragistics.Win.Misc.UltraLabel()
        optAufmass = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        cmdCalcPrice = New Infragistics.Win.Misc.UltraButton()
        UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        cmdResetPrice = New Infragistics.Win.Misc.UltraButton()
        UltraGroupBoxAufmass = New Infragistics.Win.Misc.UltraGroupBox()
        LabelDicke = New Infragistics.Win.Misc.UltraLabel()
        Dicke = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Höhe = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Breite = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        txME = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Anzahl = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        MWST = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        lblME = New Infragistics.Win.Misc.UltraLabel()
        checkSpanne = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        lblSpanne = New Infragistics.Win.Misc.UltraLabel()
        UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        prozBrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        pDiffBrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        pStückBrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Panel4 = New System.Windows.Forms.Panel()
        FLg = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        FL = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Ug = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        U = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        optPlainText = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        UGroupCMD = New Infragistics.Win.Misc.UltraGroupBox()
        cmdCl = New Infragistics.Win.Misc.UltraButton()
        cmdOK = New Infragistics.Win.Misc.UltraButton()
        cmdNext = New Infragistics.Win.Misc.UltraButton()
        UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        UltraGroupBoxText = New Infragistics.Win.Misc.UltraGroupBox()
        SdsTemplateSimpleTX1 = New ElroVio.sdsTemplateSimpleTX()
        SdsHelpContainer1 = New ElroVio.sdsHelpContainer()
        UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        dlgEditA_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Panel1 = New System.Windows.Forms.Panel()
        SdsHelpButton1 = New ElroVio.sdsHelpButton()
        _dlgEditA_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        _dlgEditA_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        _dlgEditA_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        _dlgEditA_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        UltraPopupControlContainerHelp = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.Netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pDiffNetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pStückNetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prozNetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.optAufmass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBoxAufmass, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxAufmass.SuspendLayout()
        CType(Me.Dicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Höhe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Breite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Anzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MWST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkSpanne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.prozBrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pDiffBrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pStückBrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.FLg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ug, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.U, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optPlainText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage3.SuspendLayout()
        CType(Me.UGroupCMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupCMD.SuspendLayout()
        CType(Me.UltraGroupBoxText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxText.SuspendLayout()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgEditA_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgEditA_Fill_Panel.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Netto)
        Me.UltraTabPageControl4.Controls.Add(Me.pDiffNetto)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl4.Controls.Add(Me.pStückNetto)
        Me.UltraTabPageControl4.Controls.Add(Me.prozNetto)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl4.Controls.Add(Me.cmdCalcPrice)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl4.Controls.Add(Me.cmdResetPrice)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBoxAufmass)
        Me.UltraTabPageControl4.Controls.Add(Me.txME)
        Me.UltraTabPageControl4.Controls.Add(Me.Anzahl)
        Me.UltraTabPageControl4.Controls.Add(Me.MWST)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl4.Controls.Add(Me.lblME)
        Me.UltraTabPageControl4.Controls.Add(Me.checkSpanne)
        Me.UltraTabPageControl4.Controls.Add(Me.lblSpanne)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 1)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(715, 180)
        '
        'Netto
        '
        Me.Netto.FormatString = ""
        Me.Netto.Location = New System.Drawing.Point(476, 133)
        Me.Netto.MaskInput = "-n,nnn,nnn.nn"
        Me.Netto.Name = "Netto"
        Me.Netto.NullText = "0"
        Me.Netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Netto.Size = New System.Drawing.Size(104, 21)
        Me.Netto.TabIndex = 6
        Me.Netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Netto.Tag = ""
        Me.Netto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pDiffNetto
        '
        Me.pDiffNetto.FormatString = ""
        Me.pDiffNetto.Location = New System.Drawing.Point(587, 95)
        Me.pDiffNetto.MaskInput = "-n,nnn,nnn.nn"
        Me.pDiffNetto.Name = "pDiffNetto"
        Me.pDiffNetto.NullText = "0"
        Me.pDiffNetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.pDiffNetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.pDiffNetto.Size = New System.Drawing.Size(104, 21)
        Me.pDiffNetto.TabIndex = 5
        Me.pDiffNetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.pDiffNetto.Tag = ""
        Me.pDiffNetto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.TextHAlignAsString = "Right"
        Me.UltraLabel12.Appearance = Appearance1
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Location = New System.Drawing.Point(376, 137)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel12.Size = New System.Drawing.Size(88, 16)
        Me.UltraLabel12.TabIndex = 16
        Me.UltraLabel12.Text = "Netto - Preis:"
        '
        'pStückNetto
        '
        Me.pStückNetto.FormatString = ""
        Me.pStückNetto.Location = New System.Drawing.Point(476, 70)
        Me.pStückNetto.MaskInput = "-n,nnn,nnn.nn"
        Me.pStückNetto.Name = "pStückNetto"
        Me.pStückNetto.NullText = "0"
        Me.pStückNetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.pStückNetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.pStückNetto.Size = New System.Drawing.Size(104, 21)
        Me.pStückNetto.TabIndex = 4
        Me.pStückNetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.pStückNetto.Tag = ""
        Me.pStückNetto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'prozNetto
        '
        Me.prozNetto.FormatString = ""
        Me.prozNetto.Location = New System.Drawing.Point(476, 95)
        Me.prozNetto.MaskInput = "-n,nnn,nnn.nn %"
        Me.prozNetto.Name = "prozNetto"
        Me.prozNetto.NullText = "0"
        Me.prozNetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.prozNetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.prozNetto.Size = New System.Drawing.Size(104, 21)
        Me.prozNetto.SpinButtonDisplayStyle = CType(2, Infragistics.Win.ButtonDisplayStyle)
        Me.prozNetto.TabIndex = 5
        Me.prozNetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.prozNetto.Tag = "VK"
        Me.prozNetto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox1
        '
        Appearance54.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance54
        Me.UltraGroupBox1.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance56.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance56.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance56.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance56
        Me.UltraGroupBox1.ContentPadding.Bottom = 1
        Me.UltraGroupBox1.ContentPadding.Top = 10
        Me.UltraGroupBox1.Controls.Add(Me.LabelAufmass)
        Me.UltraGroupBox1.Controls.Add(Me.optAufmass)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(715, 30)
        Me.UltraGroupBox1.TabIndex = 52
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'LabelAufmass
        '
        Appearance58.BackColor = System.Drawing.Color.Transparent
        Appearance58.ForeColor = System.Drawing.Color.DimGray
        Appearance58.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.LabelAufmass.Appearance = Appearance58
        Me.LabelAufmass.BackColorInternal = System.Drawing.Color.Transparent
        Me.LabelAufmass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelAufmass.Location = New System.Drawing.Point(243, 10)
        Me.LabelAufmass.Name = "LabelAufmass"
        Me.LabelAufmass.Size = New System.Drawing.Size(471, 17)
        Me.LabelAufmass.TabIndex = 14
        Me.LabelAufmass.Text = "Aufmass"
        Me.LabelAufmass.UseAppStyling = False
        Me.LabelAufmass.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelAufmass.Visible = False
        Me.LabelAufmass.WrapText = False
        '
        'optAufmass
        '
        Me.optAufmass.BackColor = System.Drawing.Color.Transparent
        Me.optAufmass.BackColorInternal = System.Drawing.Color.Transparent
        Me.optAufmass.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optAufmass.CheckedIndex = 0
        Me.optAufmass.Dock = System.Windows.Forms.DockStyle.Left
        Me.optAufmass.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Me.optAufmass.ItemOrigin = New System.Drawing.Point(15, 0)
        ValueListItem1.DataValue = CType(1, Short)
        ValueListItem1.DisplayText = "Fläche"
        ValueListItem2.DataValue = CType(2, Short)
        ValueListItem2.DisplayText = "Umfang"
        ValueListItem3.DataValue = CType(3, Short)
        ValueListItem3.DisplayText = "Stück"
        Me.optAufmass.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.optAufmass.Location = New System.Drawing.Point(1, 10)
        Me.optAufmass.Name = "optAufmass"
        Me.optAufmass.Size = New System.Drawing.Size(242, 17)
        Me.optAufmass.TabIndex = 45
        Me.optAufmass.TabStop = False
        Me.optAufmass.Text = "Fläche"
        Me.optAufmass.UseAppStyling = False
        Me.optAufmass.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdCalcPrice
        '
        Me.cmdCalcPrice.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdCalcPrice.Location = New System.Drawing.Point(590, 73)
        Me.cmdCalcPrice.Name = "cmdCalcPrice"
        Me.cmdCalcPrice.Size = New System.Drawing.Size(41, 19)
        Me.cmdCalcPrice.TabIndex = 51
        Me.cmdCalcPrice.TabStop = False
        Me.cmdCalcPrice.Text = "calc"
        UltraToolTipInfo10.ToolTipText = "Wert mit Taschenrechner kalkulieren."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdCalcPrice, UltraToolTipInfo10)
        Me.cmdCalcPrice.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdCalcPrice.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel11
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.UltraLabel11.Appearance = Appearance22
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Location = New System.Drawing.Point(16, 51)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(88, 16)
        Me.UltraLabel11.TabIndex = 11
        Me.UltraLabel11.Text = "Menge:"
        '
        'cmdResetPrice
        '
        Me.cmdResetPrice.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdResetPrice.Location = New System.Drawing.Point(634, 73)
        Me.cmdResetPrice.Name = "cmdResetPrice"
        Me.cmdResetPrice.Size = New System.Drawing.Size(41, 19)
        Me.cmdResetPrice.TabIndex = 41
        Me.cmdResetPrice.TabStop = False
        Me.cmdResetPrice.Text = "reset"
        UltraToolTipInfo19.ToolTipText = "Preise auf Null zurücksetzen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdResetPrice, UltraToolTipInfo19)
        Me.cmdResetPrice.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdResetPrice.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBoxAufmass
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxAufmass.Appearance = Appearance8
        Me.UltraGroupBoxAufmass.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBoxAufmass.Controls.Add(Me.LabelDicke)
        Me.UltraGroupBoxAufmass.Controls.Add(Me.Dicke)
        Me.UltraGroupBoxAufmass.Controls.Add(Me.Höhe)
        Me.UltraGroupBoxAufmass.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBoxAufmass.Controls.Add(Me.Breite)
        Me.UltraGroupBoxAufmass.Location = New System.Drawing.Point(3, 74)
        Me.UltraGroupBoxAufmass.Name = "UltraGroupBoxAufmass"
        Me.UltraGroupBoxAufmass.Size = New System.Drawing.Size(333, 79)
        Me.UltraGroupBoxAufmass.TabIndex = 2
        Me.UltraGroupBoxAufmass.UseAppStyling = False
        '
        'LabelDicke
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.LabelDicke.Appearance = Appearance15
        Me.LabelDicke.AutoSize = True
        Me.LabelDicke.BackColorInternal = System.Drawing.Color.Transparent
        Me.LabelDicke.Location = New System.Drawing.Point(65, 32)
        Me.LabelDicke.Name = "LabelDicke"
        Me.LabelDicke.Size = New System.Drawing.Size(36, 14)
        Me.LabelDicke.TabIndex = 3
        Me.LabelDicke.Text = "Dicke:"
        UltraToolTipInfo16.ToolTipText = "In mm"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.LabelDicke, UltraToolTipInfo16)
        '
        'Dicke
        '
        Appearance28.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.Dicke.Appearance = Appearance28
        Me.Dicke.FormatString = ""
        Me.Dicke.Location = New System.Drawing.Point(110, 28)
        Me.Dicke.MinValue = 0
        Me.Dicke.Name = "Dicke"
        Me.Dicke.NullText = "0"
        Me.Dicke.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Dicke.Size = New System.Drawing.Size(100, 21)
        Me.Dicke.TabIndex = 2
        Me.Dicke.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Dicke.Tag = ""
        UltraToolTipInfo15.ToolTipText = "Dicke in mm"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.Dicke, UltraToolTipInfo15)
        Me.Dicke.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Höhe
        '
        Appearance9.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.Höhe.Appearance = Appearance9
        Me.Höhe.FormatString = ""
        Me.Höhe.Location = New System.Drawing.Point(224, 1)
        Me.Höhe.MaskInput = "-n,nnn,nnn.nn"
        Me.Höhe.Name = "Höhe"
        Me.Höhe.NullText = "0"
        Me.Höhe.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Höhe.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Höhe.Size = New System.Drawing.Size(100, 21)
        Me.Höhe.TabIndex = 1
        Me.Höhe.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Höhe.Tag = ""
        UltraToolTipInfo14.ToolTipText = "Höhe in cm"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.Höhe, UltraToolTipInfo14)
        Me.Höhe.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance11
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(25, 3)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(76, 14)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "Breite x Höhe:"
        UltraToolTipInfo12.ToolTipText = "In cm"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraLabel2, UltraToolTipInfo12)
        '
        'Breite
        '
        Appearance27.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.Breite.Appearance = Appearance27
        Me.Breite.FormatString = ""
        Me.Breite.Location = New System.Drawing.Point(110, 1)
        Me.Breite.MaskInput = "-n,nnn,nnn.nn"
        Me.Breite.Name = "Breite"
        Me.Breite.NullText = "0"
        Me.Breite.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Breite.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Breite.Size = New System.Drawing.Size(100, 21)
        Me.Breite.TabIndex = 0
        Me.Breite.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Breite.Tag = ""
        UltraToolTipInfo13.ToolTipText = "Breite in cm"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.Breite, UltraToolTipInfo13)
        Me.Breite.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txME
        '
        Me.txME.Location = New System.Drawing.Point(227, 47)
        Me.txME.Name = "txME"
        Me.txME.Size = New System.Drawing.Size(100, 21)
        Me.txME.TabIndex = 1
        Me.txME.Text = "Stück"
        UltraToolTipInfo5.ToolTipText = "Mengeneinheit"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txME, UltraToolTipInfo5)
        Me.txME.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Anzahl
        '
        Appearance26.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Me.Anzahl.Appearance = Appearance26
        Me.Anzahl.FormatString = ""
        Me.Anzahl.Location = New System.Drawing.Point(113, 47)
        Me.Anzahl.MaskInput = "-n,nnn,nnn.nn"
        Me.Anzahl.Name = "Anzahl"
        Me.Anzahl.NullText = "0"
        Me.Anzahl.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Anzahl.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Anzahl.Size = New System.Drawing.Size(100, 21)
        Me.Anzahl.TabIndex = 0
        Me.Anzahl.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Anzahl.Tag = ""
        UltraToolTipInfo11.ToolTipText = "Anzahl"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.Anzahl, UltraToolTipInfo11)
        Me.Anzahl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MWST
        '
        Me.MWST.Location = New System.Drawing.Point(476, 47)
        Me.MWST.MaskInput = "nnn.nn %"
        Me.MWST.Name = "MWST"
        Me.MWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.MWST.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MWST.Size = New System.Drawing.Size(104, 21)
        Me.MWST.TabIndex = 3
        Me.MWST.TabStop = False
        '
        'UltraLabel6
        '
        Appearance57.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance57
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(376, 51)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel6.Size = New System.Drawing.Size(88, 16)
        Me.UltraLabel6.TabIndex = 16
        Me.UltraLabel6.Text = "MWST:"
        '
        'lblME
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.lblME.Appearance = Appearance16
        Me.lblME.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblME.Location = New System.Drawing.Point(342, 74)
        Me.lblME.Name = "lblME"
        Me.lblME.Size = New System.Drawing.Size(122, 19)
        Me.lblME.TabIndex = 39
        Me.lblME.Text = "Preis pro ME:"
        Me.lblME.WrapText = False
        '
        'checkSpanne
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.ForeColor = System.Drawing.Color.DimGray
        Me.checkSpanne.Appearance = Appearance12
        Me.checkSpanne.BackColor = System.Drawing.Color.Transparent
        Me.checkSpanne.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkSpanne.Checked = True
        Me.checkSpanne.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkSpanne.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkSpanne.Location = New System.Drawing.Point(590, 98)
        Me.checkSpanne.Name = "checkSpanne"
        Me.checkSpanne.Size = New System.Drawing.Size(101, 20)
        Me.checkSpanne.TabIndex = 50
        Me.checkSpanne.TabStop = False
        Me.checkSpanne.Text = "Prozentual"
        UltraToolTipInfo9.ToolTipText = "Spanne prozentual berechnen oder als fixen Betrag addieren."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.checkSpanne, UltraToolTipInfo9)
        Me.checkSpanne.UseAppStyling = False
        Me.checkSpanne.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSpanne
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.lblSpanne.Appearance = Appearance5
        Me.lblSpanne.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSpanne.Location = New System.Drawing.Point(384, 99)
        Me.lblSpanne.Name = "lblSpanne"
        Me.lblSpanne.Size = New System.Drawing.Size(80, 19)
        Me.lblSpanne.TabIndex = 40
        Me.lblSpanne.Text = "+ - Spanne:"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.prozBrutto)
        Me.UltraTabPageControl5.Controls.Add(Me.Brutto)
        Me.UltraTabPageControl5.Controls.Add(Me.pDiffBrutto)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl5.Controls.Add(Me.pStückBrutto)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(715, 180)
        '
        'prozBrutto
        '
        Me.prozBrutto.FormatString = ""
        Me.prozBrutto.Location = New System.Drawing.Point(476, 95)
        Me.prozBrutto.MaskInput = "-n,nnn,nnn.nn %"
        Me.prozBrutto.Name = "prozBrutto"
        Me.prozBrutto.NullText = "0"
        Me.prozBrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.prozBrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.prozBrutto.Size = New System.Drawing.Size(104, 21)
        Me.prozBrutto.SpinButtonDisplayStyle = CType(2, Infragistics.Win.ButtonDisplayStyle)
        Me.prozBrutto.TabIndex = 5
        Me.prozBrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.prozBrutto.Tag = ""
        Me.prozBrutto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Brutto
        '
        Appearance25.BackColor = System.Drawing.Color.White
        Appearance25.BackColor2 = System.Drawing.Color.LightGray
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.Color.DarkGray
        Me.Brutto.ButtonAppearance = Appearance25
        Me.Brutto.FormatString = ""
        Me.Brutto.Location = New System.Drawing.Point(476, 133)
        Me.Brutto.MaskInput = "-n,nnn,nnn.nn"
        Me.Brutto.Name = "Brutto"
        Me.Brutto.NullText = "0"
        Me.Brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Brutto.Size = New System.Drawing.Size(104, 21)
        Me.Brutto.TabIndex = 6
        Me.Brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Brutto.Tag = ""
        Me.Brutto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pDiffBrutto
        '
        Appearance55.BackColor = System.Drawing.Color.AliceBlue
        Appearance55.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance55.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance55.BorderColor = System.Drawing.Color.White
        Me.pDiffBrutto.ButtonAppearance = Appearance55
        Me.pDiffBrutto.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.pDiffBrutto.FormatString = ""
        Me.pDiffBrutto.Location = New System.Drawing.Point(587, 95)
        Me.pDiffBrutto.MaskInput = "-n,nnn,nnn.nn"
        Me.pDiffBrutto.Name = "pDiffBrutto"
        Me.pDiffBrutto.NullText = "0"
        Me.pDiffBrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.pDiffBrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.pDiffBrutto.Size = New System.Drawing.Size(104, 21)
        Me.pDiffBrutto.TabIndex = 5
        Me.pDiffBrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.pDiffBrutto.Tag = ""
        Me.pDiffBrutto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance14
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(377, 137)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel4.Size = New System.Drawing.Size(88, 16)
        Me.UltraLabel4.TabIndex = 16
        Me.UltraLabel4.Text = "Brutto - Preis:"
        '
        'pStückBrutto
        '
        Me.pStückBrutto.FormatString = ""
        Me.pStückBrutto.Location = New System.Drawing.Point(476, 70)
        Me.pStückBrutto.MaskInput = "-n,nnn,nnn.nn"
        Me.pStückBrutto.Name = "pStückBrutto"
        Me.pStückBrutto.NullText = "0"
        Me.pStückBrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.pStückBrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.pStückBrutto.Size = New System.Drawing.Size(104, 21)
        Me.pStückBrutto.TabIndex = 4
        Me.pStückBrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.pStückBrutto.Tag = ""
        Me.pStückBrutto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.FLg)
        Me.Panel4.Controls.Add(Me.FL)
        Me.Panel4.Controls.Add(Me.Ug)
        Me.Panel4.Controls.Add(Me.U)
        Me.Panel4.Location = New System.Drawing.Point(20, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(133, 49)
        Me.Panel4.TabIndex = 20
        Me.Panel4.Visible = False
        '
        'FLg
        '
        Appearance18.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance18.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Appearance18.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance18.ForeColorDisabled = System.Drawing.Color.Black
        Me.FLg.Appearance = Appearance18
        Me.FLg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FLg.BorderStyle = Infragistics.Win.UIElementBorderStyle.Inset
        Me.FLg.FormatString = ""
        Me.FLg.Location = New System.Drawing.Point(3, 6)
        Me.FLg.MaskInput = "-n,nnn,nnn.nn"
        Me.FLg.Name = "FLg"
        Me.FLg.NullText = "0"
        Me.FLg.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.FLg.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.FLg.ReadOnly = True
        Me.FLg.Size = New System.Drawing.Size(47, 19)
        Me.FLg.TabIndex = 24
        Me.FLg.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.FLg.Tag = "VK"
        '
        'FL
        '
        Appearance17.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance17.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Appearance17.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance17.ForeColorDisabled = System.Drawing.Color.Black
        Me.FL.Appearance = Appearance17
        Me.FL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.FL.BorderStyle = Infragistics.Win.UIElementBorderStyle.Inset
        Me.FL.FormatString = ""
        Me.FL.Location = New System.Drawing.Point(56, 6)
        Me.FL.MaskInput = "-n,nnn,nnn.nn"
        Me.FL.Name = "FL"
        Me.FL.NullText = "0"
        Me.FL.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.FL.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.FL.ReadOnly = True
        Me.FL.Size = New System.Drawing.Size(49, 19)
        Me.FL.TabIndex = 22
        Me.FL.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.FL.Tag = ""
        '
        'Ug
        '
        Appearance23.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance23.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Appearance23.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance23.ForeColorDisabled = System.Drawing.Color.Black
        Me.Ug.Appearance = Appearance23
        Me.Ug.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ug.BorderStyle = Infragistics.Win.UIElementBorderStyle.Inset
        Me.Ug.FormatString = ""
        Me.Ug.Location = New System.Drawing.Point(4, 29)
        Me.Ug.MaskInput = "-n,nnn,nnn.nn"
        Me.Ug.Name = "Ug"
        Me.Ug.NullText = "0"
        Me.Ug.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Ug.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Ug.ReadOnly = True
        Me.Ug.Size = New System.Drawing.Size(47, 19)
        Me.Ug.TabIndex = 26
        Me.Ug.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Ug.Tag = "VK"
        '
        'U
        '
        Appearance24.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance24.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Appearance24.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance24.ForeColorDisabled = System.Drawing.Color.Black
        Me.U.Appearance = Appearance24
        Me.U.BackColor = System.Drawing.Color.WhiteSmoke
        Me.U.BorderStyle = Infragistics.Win.UIElementBorderStyle.Inset
        Me.U.FormatString = ""
        Me.U.Location = New System.Drawing.Point(58, 28)
        Me.U.MaskInput = "-n,nnn,nnn.nn"
        Me.U.Name = "U"
        Me.U.NullText = "0"
        Me.U.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.U.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.U.ReadOnly = True
        Me.U.Size = New System.Drawing.Size(47, 19)
        Me.U.TabIndex = 25
        Me.U.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.U.Tag = "VK"
        '
        'UltraLabel10
        '
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Appearance29.FontData.SizeInPoints = 9.5!
        Appearance29.TextVAlignAsString = "Bottom"
        Me.UltraLabel10.Appearance = Appearance29
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel10.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Padding = New System.Drawing.Size(10, 8)
        Me.UltraLabel10.Size = New System.Drawing.Size(140, 50)
        Me.UltraLabel10.TabIndex = 1
        Me.UltraLabel10.Text = "Artikelbezeichnung:"
        '
        'optPlainText
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.ForeColor = System.Drawing.Color.DimGray
        Me.optPlainText.Appearance = Appearance3
        Me.optPlainText.BackColor = System.Drawing.Color.Transparent
        Me.optPlainText.BackColorInternal = System.Drawing.Color.Transparent
        Me.optPlainText.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optPlainText.CheckedIndex = 0
        Me.optPlainText.Dock = System.Windows.Forms.DockStyle.Right
        Me.optPlainText.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Me.optPlainText.ItemOrigin = New System.Drawing.Point(4, 25)
        ValueListItem4.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem4.DataValue = True
        ValueListItem4.DisplayText = "Einfachtext"
        ValueListItem5.DataValue = False
        ValueListItem5.DisplayText = "Formatierter Text (RTF)"
        Me.optPlainText.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5})
        Me.optPlainText.ItemSpacingVertical = 4
        Me.optPlainText.Location = New System.Drawing.Point(442, 0)
        Me.optPlainText.Name = "optPlainText"
        Me.optPlainText.Size = New System.Drawing.Size(236, 50)
        Me.optPlainText.TabIndex = 48
        Me.optPlainText.TabStop = False
        Me.optPlainText.Text = "Einfachtext"
        Me.optPlainText.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl1
        '
        Appearance4.BackColor = System.Drawing.Color.Lavender
        Appearance4.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance4.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.ForeColor = System.Drawing.Color.DimGray
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.UltraTabControl1.Appearance = Appearance4
        Me.UltraTabControl1.BackColorInternal = System.Drawing.Color.Transparent
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BackColor2 = System.Drawing.Color.Lavender
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraTabControl1.ClientAreaAppearance = Appearance2
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraTabControl1.InterRowSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.UltraTabControl1.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 242)
        Me.UltraTabControl1.MinTabWidth = 105
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Appearance7.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance7.BackColor2 = System.Drawing.Color.LightCyan
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.UltraTabControl1.SelectedTabAppearance = Appearance7
        Me.UltraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.UltraGroupBox1, Me.cmdCalcPrice, Me.UltraLabel11, Me.cmdResetPrice, Me.UltraGroupBoxAufmass, Me.txME, Me.Anzahl, Me.MWST, Me.UltraLabel6, Me.lblME, Me.checkSpanne, Me.lblSpanne})
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl1.ShowButtonSeparators = True
        Me.UltraTabControl1.Size = New System.Drawing.Size(717, 201)
        Me.UltraTabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(45)
        Me.UltraTabControl1.Style = CType(7, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance59.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraTabControl1.TabHeaderAreaAppearance = Appearance59
        Me.UltraTabControl1.TabIndex = 1
        Me.UltraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.BottomLeft
        UltraTab1.Key = "Netto"
        UltraTab1.TabPage = Me.UltraTabPageControl4
        UltraTab1.Text = "Netto"
        UltraTab2.Key = "Brutto"
        UltraTab2.TabPage = Me.UltraTabPageControl5
        UltraTab2.Text = "Brutto"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.cmdCalcPrice)
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.UltraLabel11)
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.cmdResetPrice)
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.UltraGroupBoxAufmass)
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.txME)
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.Anzahl)
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.MWST)
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.UltraLabel6)
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.lblME)
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.checkSpanne)
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.lblSpanne)
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(715, 180)
        '
        'UGroupCMD
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.UGroupCMD.Appearance = Appearance10
        Me.UGroupCMD.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.UGroupCMD.ContentAreaAppearance = Appearance20
        Me.UGroupCMD.ContentPadding.Bottom = 8
        Me.UGroupCMD.ContentPadding.Right = 8
        Me.UGroupCMD.ContentPadding.Top = 10
        Me.UGroupCMD.Controls.Add(Me.Panel4)
        Me.UGroupCMD.Controls.Add(Me.cmdCl)
        Me.UGroupCMD.Controls.Add(Me.cmdOK)
        Me.UGroupCMD.Controls.Add(Me.cmdNext)
        Me.UGroupCMD.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UGroupCMD.Location = New System.Drawing.Point(0, 443)
        Me.UGroupCMD.Name = "UGroupCMD"
        Me.UGroupCMD.Size = New System.Drawing.Size(717, 43)
        Me.UGroupCMD.TabIndex = 4
        Me.UGroupCMD.Tag = ""
        Me.UGroupCMD.UseAppStyling = False
        '
        'cmdCl
        '
        Me.cmdCl.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCl.Location = New System.Drawing.Point(453, 10)
        Me.cmdCl.Name = "cmdCl"
        Me.cmdCl.Size = New System.Drawing.Size(85, 24)
        Me.cmdCl.TabIndex = 2
        Me.cmdCl.Text = "Abbrechen"
        Me.cmdCl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(538, 10)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(85, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        UltraToolTipInfo17.ToolTipText = "Speichern und Schliessen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdOK, UltraToolTipInfo17)
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdNext
        '
        Me.cmdNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdNext.Location = New System.Drawing.Point(623, 10)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(85, 24)
        Me.cmdNext.TabIndex = 1
        Me.cmdNext.Text = "Nächste"
        UltraToolTipInfo18.ToolTipText = "Speichern und nächste Artikelposition erfassen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdNext, UltraToolTipInfo18)
        Me.cmdNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.WindowsVista
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'UltraGroupBoxText
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxText.Appearance = Appearance13
        Me.UltraGroupBoxText.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBoxText.Controls.Add(Me.SdsTemplateSimpleTX1)
        Me.UltraGroupBoxText.Controls.Add(Me.SdsHelpContainer1)
        Me.UltraGroupBoxText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBoxText.Location = New System.Drawing.Point(0, 50)
        Me.UltraGroupBoxText.Name = "UltraGroupBoxText"
        Me.UltraGroupBoxText.Size = New System.Drawing.Size(717, 192)
        Me.UltraGroupBoxText.TabIndex = 0
        Me.UltraGroupBoxText.UseAppStyling = False
        '
        'SdsTemplateSimpleTX1
        '
        Me.SdsTemplateSimpleTX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SdsTemplateSimpleTX1.Location = New System.Drawing.Point(1, 0)
        Me.SdsTemplateSimpleTX1.Name = "SdsTemplateSimpleTX1"
        Me.SdsTemplateSimpleTX1.PlainTextSeleted = True
        Me.SdsTemplateSimpleTX1.Size = New System.Drawing.Size(715, 191)
        Me.SdsTemplateSimpleTX1.TabIndex = 20
        sdsTemplateSimpleTXProperties2.CloseButtonVisible = True
        sdsTemplateSimpleTXProperties2.CommandBarBottomVisible = False
        sdsTemplateSimpleTXProperties2.CommandBarFormattingVisible = True
        sdsTemplateSimpleTXProperties2.IsTypePlainText = True
        sdsTemplateSimpleTXProperties2.OK_CloseButtonVisible = False
        sdsTemplateSimpleTXProperties2.OkButtonVisible = False
        sdsTemplateSimpleTXProperties2.TextButtonVisible = True
        Me.SdsTemplateSimpleTX1.TemplateSettings = sdsTemplateSimpleTXProperties2
        Me.SdsTemplateSimpleTX1.UseTabStopp = False
        '
        'SdsHelpContainer1
        '
        Me.SdsHelpContainer1.BackColor = System.Drawing.Color.White
        Me.SdsHelpContainer1.cmdBarHeight = 21
        Me.SdsHelpContainer1.cmdBarVisible = True
        Me.SdsHelpContainer1.cmdCloseCaption = "Schliessen"
        Me.SdsHelpContainer1.cmdExitVisible = True
        Me.SdsHelpContainer1.HelpImagePaddingTop = New System.Drawing.Size(8, 10)
        Me.SdsHelpContainer1.HelpImageStyle = 1
        Me.SdsHelpContainer1.HelpImageWidth = 52
        Me.SdsHelpContainer1.Location = New System.Drawing.Point(254, 6)
        Me.SdsHelpContainer1.Name = "SdsHelpContainer1"
        Me.SdsHelpContainer1.NavigatorStyle = -1
        Me.SdsHelpContainer1.rightIndent = 1
        Me.SdsHelpContainer1.Size = New System.Drawing.Size(351, 195)
        Me.SdsHelpContainer1.TabIndex = 21
        Me.SdsHelpContainer1.TransparencyVal = 125
        Me.SdsHelpContainer1.Visible = False
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Appearance19.TextHAlignAsString = "Center"
        Me.UltraFormManager1.FormStyleSettings.CaptionAreaAppearance = Appearance19
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraFormManager1.FormStyleSettings.IsGlassSupported = True
        '
        'dlgEditA_Fill_Panel
        '
        Appearance21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dlgEditA_Fill_Panel.Appearance = Appearance21
        '
        'dlgEditA_Fill_Panel.ClientArea
        '
        Me.dlgEditA_Fill_Panel.ClientArea.Controls.Add(Me.UltraGroupBoxText)
        Me.dlgEditA_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.dlgEditA_Fill_Panel.ClientArea.Controls.Add(Me.UGroupCMD)
        Me.dlgEditA_Fill_Panel.ClientArea.Controls.Add(Me.UltraPanel1)
        Me.dlgEditA_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgEditA_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgEditA_Fill_Panel.Location = New System.Drawing.Point(8, 29)
        Me.dlgEditA_Fill_Panel.Name = "dlgEditA_Fill_Panel"
        Me.dlgEditA_Fill_Panel.Size = New System.Drawing.Size(717, 486)
        Me.dlgEditA_Fill_Panel.TabIndex = 0
        Me.dlgEditA_Fill_Panel.UseAppStyling = False
        Me.dlgEditA_Fill_Panel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel1
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraPanel1.Appearance = Appearance6
        Me.UltraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.optPlainText)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel10)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Panel1)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(717, 50)
        Me.UltraPanel1.TabIndex = 64
        Me.UltraPanel1.UseAppStyling = False
        Me.UltraPanel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SdsHelpButton1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(678, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(39, 50)
        Me.Panel1.TabIndex = 49
        '
        'SdsHelpButton1
        '
        Me.SdsHelpButton1.BackColor = System.Drawing.Color.Transparent
        Me.SdsHelpButton1.ExtendedHelpCaption = "InfoText"
        Me.SdsHelpButton1.ExtendedHelpCaptionImage = -1
        Me.SdsHelpButton1.HelpButtonCaption = "?"
        Me.SdsHelpButton1.HelpImage = 0
        Me.SdsHelpButton1.HelpInfo = "Hilfe und Informationen anzeigen"
        Me.SdsHelpButton1.HelpText = "InfoText"
        Me.SdsHelpButton1.HelpUseButton = False
        Me.SdsHelpButton1.HelpUseHotTracking = True
        Me.SdsHelpButton1.HelpUseSimple = True
        Me.SdsHelpButton1.Location = New System.Drawing.Point(6, 6)
        Me.SdsHelpButton1.Name = "SdsHelpButton1"
        Me.SdsHelpButton1.Padding = New System.Windows.Forms.Padding(1)
        Me.SdsHelpButton1.Size = New System.Drawing.Size(27, 24)
        Me.SdsHelpButton1.TabIndex = 22
        Me.SdsHelpButton1.TabStop = False
        Me.SdsHelpButton1.useHelpClickAction = True
        '
        '_dlgEditA_UltraFormManager_Dock_Area_Left
        '
        Me._dlgEditA_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgEditA_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgEditA_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgEditA_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgEditA_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgEditA_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgEditA_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 29)
        Me._dlgEditA_UltraFormManager_Dock_Area_Left.Name = "_dlgEditA_UltraFormManager_Dock_Area_Left"
        Me._dlgEditA_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 486)
        '
        '_dlgEditA_UltraFormManager_Dock_Area_Right
        '
        Me._dlgEditA_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgEditA_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgEditA_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgEditA_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgEditA_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgEditA_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgEditA_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(725, 29)
        Me._dlgEditA_UltraFormManager_Dock_Area_Right.Name = "_dlgEditA_UltraFormManager_Dock_Area_Right"
        Me._dlgEditA_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 486)
        '
        '_dlgEditA_UltraFormManager_Dock_Area_Top
        '
        Me._dlgEditA_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgEditA_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgEditA_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgEditA_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgEditA_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgEditA_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgEditA_UltraFormManager_Dock_Area_Top.Name = "_dlgEditA_UltraFormManager_Dock_Area_Top"
        Me._dlgEditA_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(733, 29)
        '
        '_dlgEditA_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgEditA_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgEditA_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgEditA_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgEditA_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgEditA_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgEditA_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgEditA_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 515)
        Me._dlgEditA_UltraFormManager_Dock_Area_Bottom.Name = "_dlgEditA_UltraFormManager_Dock_Area_Bottom"
        Me._dlgEditA_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(733, 8)
        '
        'UltraPopupControlContainerHelp
        '
        Me.UltraPopupControlContainerHelp.PopupControl = Me.SdsHelpContainer1
        '
        'dlgEditA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(733, 523)
        Me.Controls.Add(Me.dlgEditA_Fill_Panel)
        Me.Controls.Add(Me._dlgEditA_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgEditA_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgEditA_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgEditA_UltraFormManager_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "dlgEditA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Artikelposition"
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.Netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pDiffNetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pStückNetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prozNetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.optAufmass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBoxAufmass, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxAufmass.ResumeLayout(False)
        Me.UltraGroupBoxAufmass.PerformLayout()
        CType(Me.Dicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Höhe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Breite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txME, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Anzahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MWST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkSpanne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.prozBrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pDiffBrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pStückBrutto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.FLg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ug, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.U, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optPlainText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage3.ResumeLayout(False)
        Me.UltraTabSharedControlsPage3.PerformLayout()
        CType(Me.UGroupCMD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupCMD.ResumeLayout(False)
        CType(Me.UltraGroupBoxText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxText.ResumeLayout(False)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgEditA_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgEditA_Fill_Panel.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
