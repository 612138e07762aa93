Partial Class FChild
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance372 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance373 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance364 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance367 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance290 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance382 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook149 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Sunday)
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance298 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance383 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance378 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance392 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UGroupLieferung = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraGroupCmdLieferung = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdLieferungToday = New Infragistics.Win.Misc.UltraButton
        Me.LabelFormatLieferung = New Infragistics.Win.Misc.UltraLabel
        Me.cmdLieferungOK = New Infragistics.Win.Misc.UltraButton
        Me.SdsHelpLieferung = New ElroVio.sdsHelpContainerDropDown
        Me.LieferungConnector = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraOptionFormatLieferung = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.GridFS = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LabelKeyB = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.nCost = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.kStatusIMG = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.kStatus = New Infragistics.Win.Misc.UltraLabel
        Me.panPRID = New System.Windows.Forms.Panel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.PRID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.keyB = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Anschrift = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdExpressCustomer = New Infragistics.Win.Misc.UltraButton
        Me.ImageListDivers = New System.Windows.Forms.ImageList(Me.components)
        Me.ZZID = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.panRNR = New System.Windows.Forms.Panel
        Me.cmdRNR = New Infragistics.Win.Misc.UltraButton
        Me.iRNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel40 = New Infragistics.Win.Misc.UltraLabel
        Me.ZZ = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Datum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel39 = New Infragistics.Win.Misc.UltraLabel
        Me.Lieferung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.KLID = New Infragistics.Win.Misc.UltraLabel
        Me.Objekt = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblLiefung = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel36 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.PG = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.KLPID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LabelInstanceMarge = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel
        Me.optCalcNetto = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.InstanceMarge = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel38 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel34 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Kopftext = New TXTextControl.TextControl
        Me.RulerBar1 = New TXTextControl.RulerBar
        Me.UltraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter
        Me.UltraTabPageControl17 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Fusstext = New TXTextControl.TextControl
        Me.RulerBar2 = New TXTextControl.RulerBar
        Me.UltraTabPageControl18 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TextControl1 = New TXTextControl.TextControl
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.SdsTemplateSimpleTX1 = New ElroVio.sdsTemplateSimpleTX
        Me.UNumFontSize = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.PanZoom = New System.Windows.Forms.Panel
        Me.TrackZoom = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.nZoom = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel48 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupPopMasse = New Infragistics.Win.Misc.UltraGroupBox
        Me.popMasseInfo = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblMin = New Infragistics.Win.Misc.UltraLabel
        Me.lblDreiTeilbar = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdClosePopM = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel44 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel43 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel42 = New Infragistics.Win.Misc.UltraLabel
        Me.UmfangGes = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.FlächeSt = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UmfangSt = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.calcBreite = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.calcHöhe = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.FlächeGes = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ddRD = New Infragistics.Win.Misc.UltraDropDownButton
        Me.Kunde = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.SdsSpecialCharSelector1 = New ElroVio.sdsSpecialCharSelector
        Me.UltraPanelMWST = New Infragistics.Win.Misc.UltraPanel
        Me.UGroupSetMWST = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdSetMWST = New Infragistics.Win.Misc.UltraButton
        Me.checkMWST = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.MWST = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.groupAZeit = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdAZeit = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.numAZeit = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdAZeitExit = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.GroupBoxPrintCopies = New Infragistics.Win.Misc.UltraGroupBox
        Me.SdsPrintCopiesDialog1 = New ElroVio.sdsPrintCopiesDialog
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TemplateCustomer = New ElroVio.templateKontakt
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TemplateContactPerson = New ElroVio.templateKontakt
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupExit = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdExitCustomerExpress = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupCustomerCMD = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdCustomerExpressOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdCustomerExpressClose = New Infragistics.Win.Misc.UltraButton
        Me.cmdCustomerExpressGo = New Infragistics.Win.Misc.UltraButton
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.InfoBemerkung = New Infragistics.Win.Misc.UltraLabel
        Me.InfoKunde = New Infragistics.Win.Misc.UltraLabel
        Me.InfoObjekt = New Infragistics.Win.Misc.UltraLabel
        Me.UGroupMasse = New Infragistics.Win.Misc.UltraGroupBox
        Me.InfoUmfang = New Infragistics.Win.Misc.UltraLabel
        Me.InfoFläche = New Infragistics.Win.Misc.UltraLabel
        Me.ddMasse = New Infragistics.Win.Misc.UltraLabel
        Me.UGroupPreise = New Infragistics.Win.Misc.UltraGroupBox
        Me.gesBrutto = New Infragistics.Win.Misc.UltraLabel
        Me.gesMWST = New Infragistics.Win.Misc.UltraLabel
        Me.gesNetto = New Infragistics.Win.Misc.UltraLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblGesBrutto = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblGesNetto = New Infragistics.Win.Misc.UltraLabel
        Me.UGroupBeleg = New Infragistics.Win.Misc.UltraGroupBox
        Me.InfoRate = New Infragistics.Win.Misc.UltraLabel
        Me.InfoBelegNr = New Infragistics.Win.Misc.UltraLabel
        Me.cmdPopRates = New Infragistics.Win.Misc.UltraButton
        Me.FChild_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.panCustomerExpress = New Infragistics.Win.Misc.UltraPanel
        Me.UltraTabCustomer = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me._FChild_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.ImageToolBar16 = New System.Windows.Forms.ImageList(Me.components)
        Me._FChild_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FChild_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FChild_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ImageListInfo32 = New System.Windows.Forms.ImageList(Me.components)
        Me.popMasse = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.popCustomerExpress = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.popRTFText = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.popSonderzeichen = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        CType(Me.UGroupLieferung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupLieferung.SuspendLayout()
        CType(Me.UltraGroupCmdLieferung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupCmdLieferung.SuspendLayout()
        CType(Me.LieferungConnector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionFormatLieferung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridFS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl14.SuspendLayout()
        CType(Me.nCost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panPRID.SuspendLayout()
        CType(Me.PRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.keyB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.Anschrift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.ZZID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panRNR.SuspendLayout()
        CType(Me.iRNR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lieferung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Objekt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KLPID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optCalcNetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InstanceMarge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl15.SuspendLayout()
        Me.UltraTabPageControl16.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl17.SuspendLayout()
        Me.UltraTabPageControl18.SuspendLayout()
        Me.UltraTabPageControl19.SuspendLayout()
        CType(Me.UNumFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanZoom.SuspendLayout()
        CType(Me.TrackZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupPopMasse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupPopMasse.SuspendLayout()
        CType(Me.popMasseInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.popMasseInfo.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UmfangGes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlächeSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UmfangSt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcBreite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calcHöhe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlächeGes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kunde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraPanelMWST.ClientArea.SuspendLayout()
        Me.UltraPanelMWST.SuspendLayout()
        CType(Me.UGroupSetMWST, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupSetMWST.SuspendLayout()
        CType(Me.checkMWST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MWST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupAZeit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupAZeit.SuspendLayout()
        CType(Me.numAZeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.GroupBoxPrintCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPrintCopies.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupExit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupExit.SuspendLayout()
        CType(Me.UltraGroupCustomerCMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupCustomerCMD.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UGroupMasse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupMasse.SuspendLayout()
        CType(Me.UGroupPreise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupPreise.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UGroupBeleg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupBeleg.SuspendLayout()
        Me.FChild_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.panCustomerExpress.ClientArea.SuspendLayout()
        Me.panCustomerExpress.SuspendLayout()
        CType(Me.UltraTabCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabCustomer.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UGroupLieferung
        '
        Appearance72.BackColor = System.Drawing.Color.White
        Me.UGroupLieferung.Appearance = Appearance72
        Me.UGroupLieferung.BorderStyle = CType(12, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance134.BackColor = System.Drawing.Color.White
        Appearance134.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance134.BorderColor = System.Drawing.Color.Silver
        Me.UGroupLieferung.ContentAreaAppearance = Appearance134
        Me.UGroupLieferung.ContentPadding.Bottom = 1
        Me.UGroupLieferung.ContentPadding.Left = 1
        Me.UGroupLieferung.ContentPadding.Right = 1
        Me.UGroupLieferung.Controls.Add(Me.UltraGroupCmdLieferung)
        Me.UGroupLieferung.Controls.Add(Me.SdsHelpLieferung)
        Me.UGroupLieferung.Controls.Add(Me.LieferungConnector)
        Me.UGroupLieferung.Controls.Add(Me.UltraMonthViewMulti1)
        Me.UGroupLieferung.Controls.Add(Me.UltraLabel11)
        Me.UGroupLieferung.Controls.Add(Me.UltraLabel1)
        Me.UGroupLieferung.Controls.Add(Me.UltraOptionFormatLieferung)
        Me.UGroupLieferung.Controls.Add(Me.UltraLabel10)
        Me.UGroupLieferung.Location = New System.Drawing.Point(5, 13)
        Me.UGroupLieferung.Name = "UGroupLieferung"
        Me.UGroupLieferung.Size = New System.Drawing.Size(463, 275)
        Me.UGroupLieferung.TabIndex = 26
        Me.UGroupLieferung.UseAppStyling = False
        Me.UGroupLieferung.Visible = False
        '
        'UltraGroupCmdLieferung
        '
        Appearance99.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupCmdLieferung.Appearance = Appearance99
        Me.UltraGroupCmdLieferung.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance100.BackColor = System.Drawing.Color.Gainsboro
        Appearance100.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupCmdLieferung.ContentAreaAppearance = Appearance100
        Me.UltraGroupCmdLieferung.Controls.Add(Me.cmdLieferungToday)
        Me.UltraGroupCmdLieferung.Controls.Add(Me.LabelFormatLieferung)
        Me.UltraGroupCmdLieferung.Controls.Add(Me.cmdLieferungOK)
        Me.UltraGroupCmdLieferung.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupCmdLieferung.Location = New System.Drawing.Point(3, 242)
        Me.UltraGroupCmdLieferung.Name = "UltraGroupCmdLieferung"
        Me.UltraGroupCmdLieferung.Size = New System.Drawing.Size(457, 30)
        Me.UltraGroupCmdLieferung.TabIndex = 53
        Me.UltraGroupCmdLieferung.UseAppStyling = False
        '
        'cmdLieferungToday
        '
        Appearance372.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance372.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdLieferungToday.Appearance = Appearance372
        Me.cmdLieferungToday.BackColorInternal = System.Drawing.Color.WhiteSmoke
        Me.cmdLieferungToday.Location = New System.Drawing.Point(86, 2)
        Me.cmdLieferungToday.Name = "cmdLieferungToday"
        Me.cmdLieferungToday.ShowFocusRect = False
        Me.cmdLieferungToday.ShowOutline = False
        Me.cmdLieferungToday.Size = New System.Drawing.Size(42, 23)
        Me.cmdLieferungToday.TabIndex = 8
        Me.cmdLieferungToday.Text = "Heute"
        Me.cmdLieferungToday.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdLieferungToday.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelFormatLieferung
        '
        Appearance373.BackColor = System.Drawing.Color.Transparent
        Appearance373.TextHAlignAsString = "Center"
        Appearance373.TextVAlignAsString = "Middle"
        Me.LabelFormatLieferung.Appearance = Appearance373
        Me.LabelFormatLieferung.Location = New System.Drawing.Point(135, 3)
        Me.LabelFormatLieferung.Name = "LabelFormatLieferung"
        Me.LabelFormatLieferung.Size = New System.Drawing.Size(190, 20)
        Me.LabelFormatLieferung.TabIndex = 1
        Me.LabelFormatLieferung.Text = "Mittwoch, 12.12.2009"
        Me.LabelFormatLieferung.UseAppStyling = False
        Me.LabelFormatLieferung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdLieferungOK
        '
        Me.cmdLieferungOK.BackColorInternal = System.Drawing.Color.WhiteSmoke
        Me.cmdLieferungOK.Location = New System.Drawing.Point(325, 2)
        Me.cmdLieferungOK.Name = "cmdLieferungOK"
        Me.cmdLieferungOK.ShowFocusRect = False
        Me.cmdLieferungOK.ShowOutline = False
        Me.cmdLieferungOK.Size = New System.Drawing.Size(42, 23)
        Me.cmdLieferungOK.TabIndex = 5
        Me.cmdLieferungOK.Text = "OK"
        Me.cmdLieferungOK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdLieferungOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SdsHelpLieferung
        '
        Me.SdsHelpLieferung.BackColor = System.Drawing.Color.Transparent
        Me.SdsHelpLieferung.Location = New System.Drawing.Point(423, 13)
        Me.SdsHelpLieferung.Name = "SdsHelpLieferung"
        Me.SdsHelpLieferung.Size = New System.Drawing.Size(29, 21)
        Me.SdsHelpLieferung.TabIndex = 52
        Me.SdsHelpLieferung.TabStop = False
        '
        'LieferungConnector
        '
        ValueListItem5.DataValue = " - "
        ValueListItem6.DataValue = " bis "
        ValueListItem7.DataValue = " / "
        ValueListItem3.DataValue = " + "
        Me.LieferungConnector.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem3})
        Me.LieferungConnector.Location = New System.Drawing.Point(27, 143)
        Me.LieferungConnector.MaxLength = 8
        Me.LieferungConnector.Name = "LieferungConnector"
        Me.LieferungConnector.Size = New System.Drawing.Size(75, 21)
        Me.LieferungConnector.TabIndex = 51
        Me.LieferungConnector.Text = " - "
        '
        'UltraMonthViewMulti1
        '
        Me.UltraMonthViewMulti1.AllowMonthPopup = False
        Appearance364.BackColor = System.Drawing.Color.Transparent
        Me.UltraMonthViewMulti1.Appearance = Appearance364
        Me.UltraMonthViewMulti1.BackColor = System.Drawing.Color.Transparent
        Me.UltraMonthViewMulti1.BorderStyleDay = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraMonthViewMulti1.CalendarInfo = Me.UltraCalendarInfo1
        Me.UltraMonthViewMulti1.CalendarLook = Me.UltraCalendarLook1
        Me.UltraMonthViewMulti1.DayDisplayStyle = CType(2, Infragistics.Win.UltraWinSchedule.DayDisplayStyle)
        Me.UltraMonthViewMulti1.Location = New System.Drawing.Point(138, 23)
        Me.UltraMonthViewMulti1.MinimumDaySize = New System.Drawing.Size(23, 23)
        Me.UltraMonthViewMulti1.MonthHeaderPadding = New System.Drawing.Size(-1, 5)
        Me.UltraMonthViewMulti1.MonthPadding = New System.Drawing.Size(3, 3)
        Appearance367.ForeColor = System.Drawing.Color.DimGray
        Me.UltraMonthViewMulti1.MonthScrollButtonAppearance = Appearance367
        Me.UltraMonthViewMulti1.MonthScrollButtonsVisible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraMonthViewMulti1.MonthScrollChange = 1
        Me.UltraMonthViewMulti1.Name = "UltraMonthViewMulti1"
        Me.UltraMonthViewMulti1.Size = New System.Drawing.Size(190, 192)
        Me.UltraMonthViewMulti1.TabIndex = 50
        Me.UltraMonthViewMulti1.UseAppStyling = False
        Me.UltraMonthViewMulti1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraMonthViewMulti1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraMonthViewMulti1.WeekNumbersVisible = True
        Appearance107.ForeColor = System.Drawing.Color.DimGray
        Me.UltraMonthViewMulti1.YearScrollButtonAppearance = Appearance107
        Me.UltraMonthViewMulti1.YearScrollButtonsVisible = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraCalendarInfo1
        '
        Me.UltraCalendarInfo1.SelectTypeDay = CType(0, Infragistics.Win.UltraWinSchedule.SelectType)
        '
        'UltraCalendarLook1
        '
        Appearance290.BackColor = System.Drawing.Color.LightGray
        Appearance290.FontData.BoldAsString = "True"
        Me.UltraCalendarLook1.ActiveDayAppearance = Appearance290
        Appearance382.BackColor = System.Drawing.Color.Gainsboro
        Me.UltraCalendarLook1.AlternateMonthDayAppearance = Appearance382
        Appearance77.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance77.BorderColor = System.Drawing.Color.White
        Appearance77.ForeColor = System.Drawing.Color.Black
        Appearance77.TextHAlignAsString = "Center"
        Me.UltraCalendarLook1.DayAppearance = Appearance77
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.UltraCalendarLook1.DayOfWeekHeaderAppearance = Appearance36
        Appearance151.ForeColor = System.Drawing.Color.DarkGray
        DayOfWeekLook149.Appearance = Appearance151
        Me.UltraCalendarLook1.DaysOfWeekLook.Add(DayOfWeekLook149)
        Appearance298.BackColorAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance298.FontData.SizeInPoints = 10.0!
        Appearance298.ForeColor = System.Drawing.Color.Black
        Me.UltraCalendarLook1.MonthHeaderAppearance = Appearance298
        Me.UltraCalendarLook1.ViewStyle = CType(4, Infragistics.Win.UltraWinSchedule.ViewStyle)
        Appearance150.BorderColor = System.Drawing.Color.Silver
        Me.UltraCalendarLook1.WeekHeaderAppearance = Appearance150
        '
        'UltraLabel11
        '
        Appearance152.BackColor = System.Drawing.Color.Transparent
        Appearance152.TextHAlignAsString = "Center"
        Me.UltraLabel11.Appearance = Appearance152
        Me.UltraLabel11.Location = New System.Drawing.Point(4, 81)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(127, 44)
        Me.UltraLabel11.TabIndex = 5
        Me.UltraLabel11.Text = "zwischen mehreren Datumsangaben:"
        Me.UltraLabel11.UseAppStyling = False
        Me.UltraLabel11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance153.BackColor = System.Drawing.Color.Transparent
        Appearance153.FontData.BoldAsString = "True"
        Appearance153.TextHAlignAsString = "Center"
        Me.UltraLabel1.Appearance = Appearance153
        Me.UltraLabel1.Location = New System.Drawing.Point(328, 55)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(124, 20)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Format:"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraOptionFormatLieferung
        '
        Me.UltraOptionFormatLieferung.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionFormatLieferung.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionFormatLieferung.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionFormatLieferung.CheckedIndex = 0
        Me.UltraOptionFormatLieferung.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Appearance154.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionFormatLieferung.ItemAppearance = Appearance154
        ValueListItem4.DataValue = "dd.MM.yyyy"
        ValueListItem4.DisplayText = "Datum kurz"
        ValueListItem8.DataValue = "ddd, dd.MM.yyyy"
        ValueListItem8.DisplayText = "Datum mittel"
        ValueListItem1.DataValue = "dddd, dd.MM.yyyy"
        ValueListItem1.DisplayText = "Datum lang"
        ValueListItem2.DataValue = "MMM yyyy"
        ValueListItem2.DisplayText = "Monat kurz"
        ValueListItem9.DataValue = "MMMM yyyy"
        ValueListItem9.DisplayText = "Monat"
        ValueListItem10.DataValue = "KW"
        ValueListItem10.DisplayText = "KW"
        Me.UltraOptionFormatLieferung.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem8, ValueListItem1, ValueListItem2, ValueListItem9, ValueListItem10})
        Me.UltraOptionFormatLieferung.ItemSpacingVertical = 5
        Me.UltraOptionFormatLieferung.Location = New System.Drawing.Point(352, 84)
        Me.UltraOptionFormatLieferung.Name = "UltraOptionFormatLieferung"
        Me.UltraOptionFormatLieferung.Size = New System.Drawing.Size(100, 118)
        Me.UltraOptionFormatLieferung.TabIndex = 0
        Me.UltraOptionFormatLieferung.TabStop = False
        Me.UltraOptionFormatLieferung.Text = "Datum kurz"
        Me.UltraOptionFormatLieferung.UseAppStyling = False
        Me.UltraOptionFormatLieferung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        Appearance29.BackColor = System.Drawing.Color.Transparent
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.TextHAlignAsString = "Center"
        Me.UltraLabel10.Appearance = Appearance29
        Me.UltraLabel10.Location = New System.Drawing.Point(4, 55)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(127, 20)
        Me.UltraLabel10.TabIndex = 3
        Me.UltraLabel10.Text = "Verbindungszeichen:"
        Me.UltraLabel10.UseAppStyling = False
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GridFS
        '
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Appearance45.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.GridFS.DisplayLayout.Appearance = Appearance45
        Me.GridFS.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.GridFS.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance161.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance161.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance161.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance161.BorderColor = System.Drawing.SystemColors.Window
        Me.GridFS.DisplayLayout.GroupByBox.Appearance = Appearance161
        Appearance91.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridFS.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance91
        Me.GridFS.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance85.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance85.BackColor2 = System.Drawing.SystemColors.Control
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance85.ForeColor = System.Drawing.SystemColors.GrayText
        Me.GridFS.DisplayLayout.GroupByBox.PromptAppearance = Appearance85
        Me.GridFS.DisplayLayout.MaxColScrollRegions = 1
        Me.GridFS.DisplayLayout.MaxRowScrollRegions = 1
        Appearance89.BackColor = System.Drawing.SystemColors.Window
        Appearance89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridFS.DisplayLayout.Override.ActiveCellAppearance = Appearance89
        Appearance90.BackColor = System.Drawing.SystemColors.Highlight
        Appearance90.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.GridFS.DisplayLayout.Override.ActiveRowAppearance = Appearance90
        Me.GridFS.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.GridFS.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance93.BackColor = System.Drawing.SystemColors.Window
        Me.GridFS.DisplayLayout.Override.CardAreaAppearance = Appearance93
        Appearance82.BorderColor = System.Drawing.Color.Silver
        Appearance82.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.GridFS.DisplayLayout.Override.CellAppearance = Appearance82
        Me.GridFS.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.GridFS.DisplayLayout.Override.CellPadding = 0
        Appearance80.BackColor = System.Drawing.SystemColors.Control
        Appearance80.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance80.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance80.BorderColor = System.Drawing.SystemColors.Window
        Me.GridFS.DisplayLayout.Override.GroupByRowAppearance = Appearance80
        Appearance28.TextHAlignAsString = "Left"
        Me.GridFS.DisplayLayout.Override.HeaderAppearance = Appearance28
        Me.GridFS.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.GridFS.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance83.BackColor = System.Drawing.SystemColors.Window
        Appearance83.BorderColor = System.Drawing.Color.Silver
        Me.GridFS.DisplayLayout.Override.RowAppearance = Appearance83
        Me.GridFS.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance92.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GridFS.DisplayLayout.Override.TemplateAddRowAppearance = Appearance92
        Me.GridFS.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.GridFS.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.GridFS.Location = New System.Drawing.Point(16, 116)
        Me.GridFS.Name = "GridFS"
        Me.GridFS.Size = New System.Drawing.Size(61, 159)
        Me.GridFS.TabIndex = 64
        Me.GridFS.Text = "UltraGrid1"
        Me.GridFS.Visible = False
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.AutoScroll = True
        Me.UltraTabPageControl14.Controls.Add(Me.LabelKeyB)
        Me.UltraTabPageControl14.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl14.Controls.Add(Me.nCost)
        Me.UltraTabPageControl14.Controls.Add(Me.kStatusIMG)
        Me.UltraTabPageControl14.Controls.Add(Me.kStatus)
        Me.UltraTabPageControl14.Controls.Add(Me.panPRID)
        Me.UltraTabPageControl14.Controls.Add(Me.keyB)
        Me.UltraTabPageControl14.Controls.Add(Me.UltraLabel24)
        Me.UltraTabPageControl14.Controls.Add(Me.UltraGroupBox6)
        Me.UltraTabPageControl14.Controls.Add(Me.ZZID)
        Me.UltraTabPageControl14.Controls.Add(Me.panRNR)
        Me.UltraTabPageControl14.Controls.Add(Me.ZZ)
        Me.UltraTabPageControl14.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl14.Controls.Add(Me.Lieferung)
        Me.UltraTabPageControl14.Controls.Add(Me.KLID)
        Me.UltraTabPageControl14.Controls.Add(Me.Objekt)
        Me.UltraTabPageControl14.Controls.Add(Me.lblLiefung)
        Me.UltraTabPageControl14.Controls.Add(Me.UltraLabel25)
        Me.UltraTabPageControl14.Controls.Add(Me.UltraLabel36)
        Me.UltraTabPageControl14.Controls.Add(Me.UltraLabel15)
        Me.UltraTabPageControl14.Controls.Add(Me.PG)
        Me.UltraTabPageControl14.Controls.Add(Me.KLPID)
        Me.UltraTabPageControl14.Controls.Add(Me.LabelInstanceMarge)
        Me.UltraTabPageControl14.Controls.Add(Me.UltraLabel16)
        Me.UltraTabPageControl14.Controls.Add(Me.UltraLabel26)
        Me.UltraTabPageControl14.Controls.Add(Me.optCalcNetto)
        Me.UltraTabPageControl14.Controls.Add(Me.UltraLabel14)
        Me.UltraTabPageControl14.Controls.Add(Me.InstanceMarge)
        Me.UltraTabPageControl14.Controls.Add(Me.UltraLabel38)
        Me.UltraTabPageControl14.Controls.Add(Me.UltraLabel34)
        Me.UltraTabPageControl14.Location = New System.Drawing.Point(1, 30)
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        Me.UltraTabPageControl14.Size = New System.Drawing.Size(748, 463)
        '
        'LabelKeyB
        '
        Appearance383.BackColor = System.Drawing.Color.Transparent
        Appearance383.FontData.SizeInPoints = 12.0!
        Me.LabelKeyB.Appearance = Appearance383
        Me.LabelKeyB.AutoSize = True
        Me.LabelKeyB.Location = New System.Drawing.Point(23, 14)
        Me.LabelKeyB.Name = "LabelKeyB"
        Me.LabelKeyB.Size = New System.Drawing.Size(67, 21)
        Me.LabelKeyB.TabIndex = 78
        Me.LabelKeyB.Text = "Angebot"
        Me.LabelKeyB.UseAppStyling = False
        Me.LabelKeyB.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelKeyB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel17
        '
        Appearance378.TextHAlignAsString = "Right"
        Appearance378.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance378
        Me.UltraLabel17.Location = New System.Drawing.Point(473, 266)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel17.Size = New System.Drawing.Size(89, 19)
        Me.UltraLabel17.TabIndex = 77
        Me.UltraLabel17.Text = "Kostenstelle:"
        Me.UltraLabel17.UseAppStyling = False
        Me.UltraLabel17.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nCost
        '
        Me.nCost.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.nCost.DropDownResizeHandleStyle = CType(3, Infragistics.Win.DropDownResizeHandleStyle)
        Me.nCost.DropDownWidth = 250
        Me.nCost.Location = New System.Drawing.Point(562, 266)
        Me.nCost.MaxLength = 8
        Me.nCost.Name = "nCost"
        Me.nCost.Size = New System.Drawing.Size(127, 22)
        Me.nCost.TabIndex = 76
        '
        'kStatusIMG
        '
        Appearance392.BackColor = System.Drawing.Color.Transparent
        Me.kStatusIMG.Appearance = Appearance392
        Me.kStatusIMG.BorderShadowColor = System.Drawing.Color.Empty
        Me.kStatusIMG.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.kStatusIMG.Location = New System.Drawing.Point(33, 146)
        Me.kStatusIMG.Name = "kStatusIMG"
        Me.kStatusIMG.Size = New System.Drawing.Size(27, 27)
        Me.kStatusIMG.TabIndex = 75
        Me.kStatusIMG.UseAppStyling = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub
End Class
