Partial Class dlgZVOP
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateEditorButton1 As Infragistics.Win.UltraWinEditors.StateEditorButton = New Infragistics.Win.UltraWinEditors.StateEditorButton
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
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DropDownEditorButton1 As Infragistics.Win.UltraWinEditors.DropDownEditorButton = New Infragistics.Win.UltraWinEditors.DropDownEditorButton
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgZVOP))
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Überzahlung?", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Zahlungsvorgang ändern.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Zahlungsvorgang löschen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Markierte Zeile einlesen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Markierte Zeile einlesen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateEditorButton2 As Infragistics.Win.UltraWinEditors.StateEditorButton = New Infragistics.Win.UltraWinEditors.StateEditorButton
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Zahlungsbedingungen", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Jahreskennziffer ohne Jahreszahl und führende Nullen", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Jahreszahl", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraPanelPayPart = New Infragistics.Win.Misc.UltraPanel
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdPayPart = New Infragistics.Win.Misc.UltraButton
        Me.PayPartSkonto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.PayPartZE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Vermerk = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.Konto = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lblAccount = New Infragistics.Win.Misc.UltraLabel
        Me.SK = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.lblBank = New Infragistics.Win.Misc.UltraLabel
        Me.Datum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.ZE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.MWST = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.TZID = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel
        Me.lblMWST = New Infragistics.Win.Misc.UltraLabel
        Me.Skonto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.SkontoProz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.cmdZE = New Infragistics.Win.Misc.UltraButton
        Me.labelÜberzahlung = New Infragistics.Win.Misc.UltraLabel
        Me.lblSkonto = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraOptionList = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.lblKunde = New Infragistics.Win.Misc.UltraLabel
        Me.UltraOptionRNR = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.Brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.sumZV = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.OP = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid3 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupCMD1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdEdit = New Infragistics.Win.Misc.UltraButton
        Me.cmdDel = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupCMD2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdGetZV = New Infragistics.Win.Misc.UltraButton
        Me.UGroupInfoZV = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGroupCMD3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdGetRechnung = New Infragistics.Win.Misc.UltraButton
        Me.UltraGridRowEditTemplate1 = New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.VermerkZ = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LabelEditTemplateTZID = New Infragistics.Win.Misc.UltraLabel
        Me.SKZ = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.SkontoZ = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.cmdCloseZ = New Infragistics.Win.Misc.UltraButton
        Me.KontoZ = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.BetragZ = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdCancelZ = New Infragistics.Win.Misc.UltraButton
        Me.LabelZID = New Infragistics.Win.Misc.UltraLabel
        Me.LabelSKZ = New Infragistics.Win.Misc.UltraLabel
        Me.cmdOKZ = New Infragistics.Win.Misc.UltraButton
        Me.LabelSkontoZ = New Infragistics.Win.Misc.UltraLabel
        Me.DatumZ = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.LabelKontoZ = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.labelROP = New Infragistics.Win.Misc.UltraLabel
        Me.labelRBrutto = New Infragistics.Win.Misc.UltraLabel
        Me.lblRDat = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me.dlgZVOP_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraGroupListMain = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraGroupBoxCMDList = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraDropDownList = New Infragistics.Win.Misc.UltraDropDownButton
        Me.UltraPopupControlContainerList = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.cmdTabNext = New Infragistics.Win.Misc.UltraButton
        Me.cmdTabPrev = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.LabelMK = New Infragistics.Win.Misc.UltraLabel
        Me.LabelMK1 = New Infragistics.Win.Misc.UltraLabel
        Me.LabelOffeneR = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.lblZZDat = New Infragistics.Win.Misc.UltraLabel
        Me.lblZZInfo = New Infragistics.Win.Misc.UltraLabel
        Me.lblSKInfo = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.YNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.YNR1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraDropDownNR = New Infragistics.Win.Misc.UltraDropDownButton
        Me.UltraPopupControlContainerRNR = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.UltraDropDownKunde = New Infragistics.Win.Misc.UltraDropDownButton
        Me.UltraPopupControlContainerKunde = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.KLID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.RNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.FID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox8 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me._dlgZVOP_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgZVOP_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgZVOP_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me._dlgZVOP_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraPanelPayPart.ClientArea.SuspendLayout()
        Me.UltraPanelPayPart.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.PayPartSkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PayPartZE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.Vermerk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Konto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MWST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TZID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Skonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SkontoProz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraOptionList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionRNR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sumZV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupCMD1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupCMD1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupCMD2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupCMD2.SuspendLayout()
        CType(Me.UGroupInfoZV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupInfoZV.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupCMD3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupCMD3.SuspendLayout()
        CType(Me.UltraGridRowEditTemplate1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGridRowEditTemplate1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.VermerkZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SKZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SkontoZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KontoZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BetragZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatumZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dlgZVOP_Fill_Panel.ClientArea.SuspendLayout()
        Me.dlgZVOP_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraGroupListMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupListMain.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.UltraGroupBoxCMDList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxCMDList.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.YNR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YNR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KLID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RNR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraPanelPayPart
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.UltraPanelPayPart.Appearance = Appearance1
        Me.UltraPanelPayPart.AutoSize = True
        Me.UltraPanelPayPart.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraPanelPayPart.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'UltraPanelPayPart.ClientArea
        '
        Me.UltraPanelPayPart.ClientArea.Controls.Add(Me.TableLayoutPanel4)
        Me.UltraPanelPayPart.Location = New System.Drawing.Point(102, 55)
        Me.UltraPanelPayPart.Name = "UltraPanelPayPart"
        Me.UltraPanelPayPart.Size = New System.Drawing.Size(270, 161)
        Me.UltraPanelPayPart.TabIndex = 224
        Me.UltraPanelPayPart.UseAppStyling = False
        Me.UltraPanelPayPart.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraPanelPayPart.Visible = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.cmdPayPart, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.PayPartSkonto, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.PayPartZE, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.UltraLabel25, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.UltraLabel26, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.UltraLabel24, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.MaximumSize = New System.Drawing.Size(267, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.Padding = New System.Windows.Forms.Padding(8)
        Me.TableLayoutPanel4.RowCount = 4
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(267, 158)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'UltraLabel24
        '
        Me.UltraLabel24.AutoSize = True
        Me.UltraLabel24.BackColorInternal = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.SetColumnSpan(Me.UltraLabel24, 2)
        Me.UltraLabel24.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel24.Location = New System.Drawing.Point(11, 11)
        Me.UltraLabel24.Margin = New System.Windows.Forms.Padding(3, 3, 3, 12)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Padding = New System.Drawing.Size(2, 2)
        Me.UltraLabel24.Size = New System.Drawing.Size(245, 31)
        Me.UltraLabel24.TabIndex = 222
        Me.UltraLabel24.Text = "Skonto auf Teilbetrag oder nachträgliche Skontobuchung:"
        '
        'cmdPayPart
        '
        Me.cmdPayPart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPayPart.AutoSize = True
        Me.cmdPayPart.Location = New System.Drawing.Point(220, 123)
        Me.cmdPayPart.Margin = New System.Windows.Forms.Padding(3, 15, 8, 3)
        Me.cmdPayPart.Name = "cmdPayPart"
        Me.cmdPayPart.Size = New System.Drawing.Size(31, 24)
        Me.cmdPayPart.TabIndex = 227
        Me.cmdPayPart.Text = "OK"
        '
        'PayPartSkonto
        '
        Me.PayPartSkonto.FormatString = ""
        Me.PayPartSkonto.Location = New System.Drawing.Point(107, 57)
        Me.PayPartSkonto.MaskInput = "nnn,nnn,nnn.nn"
        Me.PayPartSkonto.MinValue = 0
        Me.PayPartSkonto.Name = "PayPartSkonto"
        Me.PayPartSkonto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.PayPartSkonto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.PayPartSkonto.Size = New System.Drawing.Size(121, 21)
        Me.PayPartSkonto.TabIndex = 223
        Me.PayPartSkonto.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.PayPartSkonto.Tag = ""
        '
        'PayPartZE
        '
        Me.PayPartZE.FormatString = ""
        Me.PayPartZE.Location = New System.Drawing.Point(107, 84)
        Me.PayPartZE.MaskInput = "nnn,nnn,nnn.nn"
        Me.PayPartZE.MinValue = 0
        Me.PayPartZE.Name = "PayPartZE"
        Me.PayPartZE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.PayPartZE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.PayPartZE.Size = New System.Drawing.Size(121, 21)
        Me.PayPartZE.TabIndex = 224
        Me.PayPartZE.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.PayPartZE.Tag = ""
        '
        'UltraLabel25
        '
        Me.UltraLabel25.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance4.TextHAlignAsString = "Right"
        Me.UltraLabel25.Appearance = Appearance4
        Me.UltraLabel25.AutoSize = True
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Location = New System.Drawing.Point(11, 87)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel25.Size = New System.Drawing.Size(90, 14)
        Me.UltraLabel25.TabIndex = 225
        Me.UltraLabel25.Text = "Zahlungsbetrag:"
        '
        'UltraLabel26
        '
        Me.UltraLabel26.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance6.TextHAlignAsString = "Right"
        Me.UltraLabel26.Appearance = Appearance6
        Me.UltraLabel26.AutoSize = True
        Me.UltraLabel26.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel26.Location = New System.Drawing.Point(54, 60)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel26.Size = New System.Drawing.Size(47, 14)
        Me.UltraLabel26.TabIndex = 226
        Me.UltraLabel26.Text = "Skonto:"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TableLayoutPanel2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(423, 341)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.Controls.Add(Me.Vermerk, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel14, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.Konto, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblAccount, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.SK, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblBank, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Datum, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel10, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ZE, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.MWST, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TZID, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel12, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.UltraLabel21, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblMWST, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Skonto, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.SkontoProz, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.cmdZE, 2, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.labelÜberzahlung, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.lblSkonto, 0, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Padding = New System.Windows.Forms.Padding(30, 25, 35, 25)
        Me.TableLayoutPanel2.RowCount = 9
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(423, 341)
        Me.TableLayoutPanel2.TabIndex = 224
        '
        'Vermerk
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.Vermerk, 3)
        Me.Vermerk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Vermerk.Location = New System.Drawing.Point(100, 216)
        Me.Vermerk.MaxLength = 255
        Me.Vermerk.Multiline = True
        Me.Vermerk.Name = "Vermerk"
        Me.Vermerk.Size = New System.Drawing.Size(285, 34)
        Me.Vermerk.TabIndex = 7
        '
        'UltraLabel14
        '
        Me.UltraLabel14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel14.Appearance = Appearance7
        Me.UltraLabel14.AutoSize = True
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Location = New System.Drawing.Point(44, 216)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(50, 14)
        Me.UltraLabel14.TabIndex = 214
        Me.UltraLabel14.Text = "Vermerk:"
        '
        'Konto
        '
        Me.Konto.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.TableLayoutPanel2.SetColumnSpan(Me.Konto, 3)
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Konto.DisplayLayout.Appearance = Appearance8
        Me.Konto.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Konto.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.Konto.DisplayLayout.GroupByBox.Appearance = Appearance9
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Konto.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance10
        Me.Konto.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance11.BackColor2 = System.Drawing.SystemColors.Control
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Konto.DisplayLayout.GroupByBox.PromptAppearance = Appearance11
        Me.Konto.DisplayLayout.MaxColScrollRegions = 1
        Me.Konto.DisplayLayout.MaxRowScrollRegions = 1
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Konto.DisplayLayout.Override.ActiveCellAppearance = Appearance13
        Appearance15.BackColor = System.Drawing.SystemColors.Highlight
        Appearance15.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Konto.DisplayLayout.Override.ActiveRowAppearance = Appearance15
        Me.Konto.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Konto.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Me.Konto.DisplayLayout.Override.CardAreaAppearance = Appearance16
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Konto.DisplayLayout.Override.CellAppearance = Appearance17
        Me.Konto.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Konto.DisplayLayout.Override.CellPadding = 0
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance18.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.Konto.DisplayLayout.Override.GroupByRowAppearance = Appearance18
        Appearance19.TextHAlignAsString = "Left"
        Me.Konto.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.Konto.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Konto.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.Konto.DisplayLayout.Override.RowAppearance = Appearance20
        Me.Konto.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Konto.DisplayLayout.Override.TemplateAddRowAppearance = Appearance21
        Me.Konto.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Konto.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Konto.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Konto.Dock = System.Windows.Forms.DockStyle.Top
        Me.Konto.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.Konto.DropDownWidth = 280
        Me.Konto.Location = New System.Drawing.Point(100, 188)
        Me.Konto.Name = "Konto"
        Me.Konto.NullText = "- keine Angabe -"
        Me.Konto.Size = New System.Drawing.Size(285, 22)
        Me.Konto.TabIndex = 6
        '
        'lblAccount
        '
        Me.lblAccount.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance22.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance22.TextHAlignAsString = "Right"
        Me.lblAccount.Appearance = Appearance22
        Me.lblAccount.AutoSize = True
        Me.lblAccount.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblAccount.Location = New System.Drawing.Point(57, 164)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(37, 14)
        Me.lblAccount.TabIndex = 213
        Me.lblAccount.Text = "Konto:"
        Me.lblAccount.Visible = False
        '
        'SK
        '
        Me.SK.AllowNull = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.FontData.UnderlineAsString = "True"
        Appearance24.TextHAlignAsString = "Center"
        Appearance24.TextVAlignAsString = "Middle"
        StateEditorButton1.Appearance = Appearance24
        StateEditorButton1.DisplayStyle = CType(3, Infragistics.Win.UltraWinEditors.StateButtonDisplayStyle)
        StateEditorButton1.Text = "n"
        StateEditorButton1.Width = 21
        Me.SK.ButtonsRight.Add(StateEditorButton1)
        Me.TableLayoutPanel2.SetColumnSpan(Me.SK, 3)
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.SK.DisplayLayout.Appearance = Appearance25
        Me.SK.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.SK.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.SK.DisplayLayout.GroupByBox.Appearance = Appearance26
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.SK.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance27
        Me.SK.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance28.BackColor2 = System.Drawing.SystemColors.Control
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.SK.DisplayLayout.GroupByBox.PromptAppearance = Appearance28
        Me.SK.DisplayLayout.MaxColScrollRegions = 1
        Me.SK.DisplayLayout.MaxRowScrollRegions = 1
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SK.DisplayLayout.Override.ActiveCellAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.SK.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.SK.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.SK.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Me.SK.DisplayLayout.Override.CardAreaAppearance = Appearance31
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.SK.DisplayLayout.Override.CellAppearance = Appearance32
        Me.SK.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.SK.DisplayLayout.Override.CellPadding = 0
        Appearance33.BackColor = System.Drawing.SystemColors.Control
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.SK.DisplayLayout.Override.GroupByRowAppearance = Appearance33
        Appearance34.TextHAlignAsString = "Left"
        Me.SK.DisplayLayout.Override.HeaderAppearance = Appearance34
        Me.SK.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.SK.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.SK.DisplayLayout.Override.RowAppearance = Appearance35
        Me.SK.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.SK.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.SK.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.SK.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.SK.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.SK.Dock = System.Windows.Forms.DockStyle.Top
        Me.SK.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.SK.DropDownWidth = 280
        Me.SK.Location = New System.Drawing.Point(100, 160)
        Me.SK.Name = "SK"
        Me.SK.NullText = "- keine Angabe -"
        Me.SK.Size = New System.Drawing.Size(285, 22)
        Me.SK.TabIndex = 5
        Me.SK.Visible = False
        '
        'lblBank
        '
        Me.lblBank.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance37.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance37.TextHAlignAsString = "Right"
        Me.lblBank.Appearance = Appearance37
        Me.lblBank.AutoSize = True
        Me.lblBank.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBank.Location = New System.Drawing.Point(61, 192)
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Size = New System.Drawing.Size(33, 14)
        Me.lblBank.TabIndex = 212
        Me.lblBank.Text = "Bank:"
        '
        'Datum
        '
        Me.Datum.AutoFillDate = CType(2, Infragistics.Win.UltraWinMaskedEdit.AutoFillDate)
        Me.Datum.Location = New System.Drawing.Point(100, 79)
        Me.Datum.Name = "Datum"
        Me.Datum.Nullable = False
        Me.Datum.Size = New System.Drawing.Size(123, 21)
        Me.Datum.TabIndex = 1
        Me.Datum.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'UltraLabel10
        '
        Me.UltraLabel10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance38.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance38.TextHAlignAsString = "Right"
        Me.UltraLabel10.Appearance = Appearance38
        Me.UltraLabel10.AutoSize = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Location = New System.Drawing.Point(53, 82)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(41, 14)
        Me.UltraLabel10.TabIndex = 210
        Me.UltraLabel10.Text = "Datum:"
        '
        'ZE
        '
        Me.ZE.FormatString = ""
        Me.ZE.Location = New System.Drawing.Point(100, 133)
        Me.ZE.MaskInput = "nnn,nnn,nnn.nn"
        Me.ZE.MinValue = 0
        Me.ZE.Name = "ZE"
        Me.ZE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.ZE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ZE.Size = New System.Drawing.Size(121, 21)
        Me.ZE.TabIndex = 4
        Me.ZE.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.ZE.Tag = ""
        '
        'MWST
        '
        Me.MWST.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance39.BackColor = System.Drawing.Color.Gainsboro
        Appearance39.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.MWST.Appearance = Appearance39
        Me.MWST.BackColor = System.Drawing.Color.Gainsboro
        Me.MWST.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.MWST.FormatString = ""
        Me.MWST.Location = New System.Drawing.Point(319, 133)
        Me.MWST.MaskInput = "nn.nn %"
        Me.MWST.MinValue = 0
        Me.MWST.Name = "MWST"
        Me.MWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.MWST.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.MWST.ReadOnly = True
        Me.MWST.Size = New System.Drawing.Size(66, 19)
        Me.MWST.TabIndex = 208
        Me.MWST.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.MWST.TabStop = False
        Me.MWST.Tag = "VK"
        Me.MWST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TZID
        '
        Me.TZID.AllowNull = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.Color.Gainsboro
        Appearance40.FontData.SizeInPoints = 10.0!
        Me.TZID.Appearance = Appearance40
        Me.TableLayoutPanel2.SetColumnSpan(Me.TZID, 3)
        Me.TZID.DisplayStyle = CType(9, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TZID.Dock = System.Windows.Forms.DockStyle.Top
        Me.TZID.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.TZID.Location = New System.Drawing.Point(100, 28)
        Me.TZID.Margin = New System.Windows.Forms.Padding(3, 3, 3, 23)
        Me.TZID.Name = "TZID"
        Me.TZID.Size = New System.Drawing.Size(285, 25)
        Me.TZID.TabIndex = 0
        Me.TZID.TabStop = False
        Me.TZID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Me.UltraLabel12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance41.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance41.TextHAlignAsString = "Right"
        Me.UltraLabel12.Appearance = Appearance41
        Me.UltraLabel12.AutoSize = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Location = New System.Drawing.Point(53, 136)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(41, 14)
        Me.UltraLabel12.TabIndex = 211
        Me.UltraLabel12.Text = "Betrag:"
        '
        'UltraLabel21
        '
        Me.UltraLabel21.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Appearance42.FontData.SizeInPoints = 10.0!
        Me.UltraLabel21.Appearance = Appearance42
        Me.UltraLabel21.AutoSize = True
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Location = New System.Drawing.Point(33, 33)
        Me.UltraLabel21.Margin = New System.Windows.Forms.Padding(3, 3, 3, 20)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(61, 17)
        Me.UltraLabel21.TabIndex = 216
        Me.UltraLabel21.Text = "Vorgang:"
        Me.UltraLabel21.UseAppStyling = False
        Me.UltraLabel21.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel21.WrapText = False
        '
        'lblMWST
        '
        Me.lblMWST.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance43.TextHAlignAsString = "Left"
        Me.lblMWST.Appearance = Appearance43
        Me.lblMWST.AutoSize = True
        Me.lblMWST.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMWST.Location = New System.Drawing.Point(271, 136)
        Me.lblMWST.Name = "lblMWST"
        Me.lblMWST.Size = New System.Drawing.Size(42, 14)
        Me.lblMWST.TabIndex = 5
        Me.lblMWST.Text = "MWST:"
        '
        'Skonto
        '
        Me.Skonto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DropDownEditorButton1.Control = Me.UltraPanelPayPart
        Me.Skonto.ButtonsRight.Add(DropDownEditorButton1)
        Me.TableLayoutPanel2.SetColumnSpan(Me.Skonto, 2)
        Me.Skonto.FormatString = ""
        Me.Skonto.Location = New System.Drawing.Point(265, 106)
        Me.Skonto.MaskInput = "nnn,nnn,nnn.nn"
        Me.Skonto.MinValue = 0
        Me.Skonto.Name = "Skonto"
        Me.Skonto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Skonto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Skonto.Size = New System.Drawing.Size(120, 21)
        Me.Skonto.TabIndex = 3
        Me.Skonto.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.Skonto.Tag = ""
        '
        'SkontoProz
        '
        Me.SkontoProz.FormatString = ""
        Me.SkontoProz.Location = New System.Drawing.Point(100, 106)
        Me.SkontoProz.MaskInput = "nnn.nn %"
        Me.SkontoProz.MaxValue = 100
        Me.SkontoProz.MinValue = 0
        Me.SkontoProz.Name = "SkontoProz"
        Me.SkontoProz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.SkontoProz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.SkontoProz.Size = New System.Drawing.Size(68, 21)
        Me.SkontoProz.TabIndex = 2
        Me.SkontoProz.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.SkontoProz.Tag = ""
        '
        'cmdZE
        '
        Me.cmdZE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance44.BackColor = System.Drawing.Color.White
        Appearance44.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.cmdZE.Appearance = Appearance44
        Me.cmdZE.AutoSize = True
        Me.cmdZE.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdZE.ButtonStyle = CType(2, Infragistics.Win.UIElementButtonStyle)
        Me.TableLayoutPanel2.SetColumnSpan(Me.cmdZE, 2)
        Me.cmdZE.Location = New System.Drawing.Point(296, 291)
        Me.cmdZE.Margin = New System.Windows.Forms.Padding(3, 3, 8, 3)
        Me.cmdZE.Name = "cmdZE"
        Me.cmdZE.Padding = New System.Drawing.Size(3, 0)
        Me.cmdZE.Size = New System.Drawing.Size(84, 22)
        Me.cmdZE.TabIndex = 8
        Me.cmdZE.Text = "Übernehmen"
        Me.cmdZE.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdZE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'labelÜberzahlung
        '
        Me.labelÜberzahlung.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance124.BackColor = System.Drawing.Color.Transparent
        Appearance124.Image = CType(resources.GetObject("Appearance124.Image"), Object)
        Appearance124.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.labelÜberzahlung.Appearance = Appearance124
        Me.labelÜberzahlung.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.labelÜberzahlung, 4)
        Me.labelÜberzahlung.Location = New System.Drawing.Point(117, 262)
        Me.labelÜberzahlung.Name = "labelÜberzahlung"
        Me.labelÜberzahlung.Size = New System.Drawing.Size(268, 16)
        Me.labelÜberzahlung.TabIndex = 194
        Me.labelÜberzahlung.Text = "Der Betrag ist höher als  der Zahlungssvorschlag!"
        UltraToolTipInfo1.ToolTipText = "Überzahlung?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.labelÜberzahlung, UltraToolTipInfo1)
        Me.labelÜberzahlung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.labelÜberzahlung.Visible = False
        Me.labelÜberzahlung.WrapText = False
        '
        'lblSkonto
        '
        Me.lblSkonto.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance45.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance45.TextHAlignAsString = "Right"
        Me.lblSkonto.Appearance = Appearance45
        Me.lblSkonto.AutoSize = True
        Me.lblSkonto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSkonto.Location = New System.Drawing.Point(51, 109)
        Me.lblSkonto.Name = "lblSkonto"
        Me.lblSkonto.Size = New System.Drawing.Size(43, 14)
        Me.lblSkonto.TabIndex = 215
        Me.lblSkonto.Text = "Skonto:"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraPanelPayPart)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraOptionList)
        Me.UltraTabPageControl3.Controls.Add(Me.lblKunde)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraOptionRNR)
        Me.UltraTabPageControl3.Controls.Add(Me.Brutto)
        Me.UltraTabPageControl3.Controls.Add(Me.sumZV)
        Me.UltraTabPageControl3.Controls.Add(Me.OP)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(423, 341)
        '
        'UltraOptionList
        '
        Appearance46.BackColor = System.Drawing.Color.White
        Appearance46.BorderColor = System.Drawing.Color.Silver
        Me.UltraOptionList.Appearance = Appearance46
        Me.UltraOptionList.BackColor = System.Drawing.Color.White
        Me.UltraOptionList.BackColorInternal = System.Drawing.Color.White
        Me.UltraOptionList.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraOptionList.CheckedIndex = 0
        Me.UltraOptionList.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Me.UltraOptionList.ItemOrigin = New System.Drawing.Point(30, 10)
        ValueListItem1.DataValue = CType(0, Short)
        ValueListItem1.DisplayText = "bisher bezahlt - ausgebucht"
        ValueListItem2.DataValue = CType(1, Short)
        ValueListItem2.DisplayText = "Zahlungsvorschläge"
        ValueListItem3.DataValue = CType(2, Short)
        ValueListItem3.DisplayText = "Kunde: alle Rechnungen"
        Me.UltraOptionList.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.UltraOptionList.ItemSpacingVertical = 8
        Me.UltraOptionList.Location = New System.Drawing.Point(21, 186)
        Me.UltraOptionList.Name = "UltraOptionList"
        Me.UltraOptionList.Size = New System.Drawing.Size(248, 91)
        Me.UltraOptionList.TabIndex = 193
        Me.UltraOptionList.Text = "bisher bezahlt - ausgebucht"
        Me.UltraOptionList.UseAppStyling = False
        Me.UltraOptionList.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraOptionList.Visible = False
        '
        'lblKunde
        '
        Appearance47.BackColor = System.Drawing.Color.White
        Appearance47.BackColor2 = System.Drawing.Color.Lavender
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Appearance47.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Me.lblKunde.Appearance = Appearance47
        Me.lblKunde.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKunde.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblKunde.Location = New System.Drawing.Point(159, 14)
        Me.lblKunde.Name = "lblKunde"
        Me.lblKunde.Padding = New System.Drawing.Size(5, 8)
        Me.lblKunde.Size = New System.Drawing.Size(123, 44)
        Me.lblKunde.TabIndex = 1
        Me.lblKunde.Text = "Kunde"
        Me.lblKunde.UseAppStyling = False
        Me.lblKunde.Visible = False
        '
        'UltraOptionRNR
        '
        Appearance48.BackColor = System.Drawing.Color.White
        Appearance48.BorderColor = System.Drawing.Color.Silver
        Me.UltraOptionRNR.Appearance = Appearance48
        Me.UltraOptionRNR.BackColor = System.Drawing.Color.White
        Me.UltraOptionRNR.BackColorInternal = System.Drawing.Color.White
        Me.UltraOptionRNR.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraOptionRNR.CheckedIndex = 0
        Me.UltraOptionRNR.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Me.UltraOptionRNR.ItemOrigin = New System.Drawing.Point(8, 8)
        ValueListItem4.DataValue = CType(0, Short)
        ValueListItem4.DisplayText = "Rechnungsnummer (System-ID)"
        ValueListItem5.DataValue = CType(1, Short)
        ValueListItem5.DisplayText = "Rechnungsnummer intern (i-NR)"
        ValueListItem6.DataValue = CType(2, Short)
        ValueListItem6.DisplayText = "Jahreskennziffer"
        Me.UltraOptionRNR.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5, ValueListItem6})
        Me.UltraOptionRNR.ItemSpacingVertical = 8
        Me.UltraOptionRNR.Location = New System.Drawing.Point(18, 107)
        Me.UltraOptionRNR.Name = "UltraOptionRNR"
        Me.UltraOptionRNR.Size = New System.Drawing.Size(213, 84)
        Me.UltraOptionRNR.TabIndex = 191
        Me.UltraOptionRNR.Text = "Rechnungsnummer (System-ID)"
        Me.UltraOptionRNR.UseAppStyling = False
        Me.UltraOptionRNR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraOptionRNR.Visible = False
        '
        'Brutto
        '
        Appearance49.BackColorDisabled = System.Drawing.Color.Gainsboro
        Appearance49.ForeColor = System.Drawing.Color.Black
        Me.Brutto.Appearance = Appearance49
        Me.Brutto.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Brutto.Enabled = False
        Me.Brutto.Location = New System.Drawing.Point(21, 41)
        Me.Brutto.Name = "Brutto"
        Me.Brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Brutto.ReadOnly = True
        Me.Brutto.Size = New System.Drawing.Size(51, 17)
        Me.Brutto.TabIndex = 189
        Me.Brutto.UseAppStyling = False
        Me.Brutto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'sumZV
        '
        Me.sumZV.Location = New System.Drawing.Point(18, 14)
        Me.sumZV.Name = "sumZV"
        Me.sumZV.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.sumZV.Size = New System.Drawing.Size(100, 21)
        Me.sumZV.TabIndex = 188
        Me.sumZV.Visible = False
        '
        'OP
        '
        Appearance50.BackColorDisabled = System.Drawing.Color.Gainsboro
        Appearance50.ForeColorDisabled = System.Drawing.Color.Black
        Me.OP.Appearance = Appearance50
        Me.OP.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.OP.Enabled = False
        Me.OP.Location = New System.Drawing.Point(21, 66)
        Me.OP.Name = "OP"
        Me.OP.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.OP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.OP.ReadOnly = True
        Me.OP.Size = New System.Drawing.Size(51, 17)
        Me.OP.TabIndex = 187
        Me.OP.UseAppStyling = False
        Me.OP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGrid3)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupCMD1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(292, 309)
        '
        'UltraGrid3
        '
        Me.UltraGrid3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid3.Location = New System.Drawing.Point(0, 23)
        Me.UltraGrid3.Name = "UltraGrid3"
        Me.UltraGrid3.Size = New System.Drawing.Size(292, 286)
        Me.UltraGrid3.TabIndex = 2
        Me.UltraGrid3.TabStop = False
        Me.UltraGrid3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupCMD1
        '
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupCMD1.Appearance = Appearance51
        Me.UltraGroupCMD1.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance52.BackColor = System.Drawing.Color.White
        Appearance52.BackColor2 = System.Drawing.Color.Lavender
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupCMD1.ContentAreaAppearance = Appearance52
        Me.UltraGroupCMD1.ContentPadding.Bottom = 1
        Me.UltraGroupCMD1.ContentPadding.Right = 2
        Me.UltraGroupCMD1.ContentPadding.Top = 1
        Me.UltraGroupCMD1.Controls.Add(Me.cmdEdit)
        Me.UltraGroupCMD1.Controls.Add(Me.cmdDel)
        Me.UltraGroupCMD1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupCMD1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupCMD1.Name = "UltraGroupCMD1"
        Me.UltraGroupCMD1.Size = New System.Drawing.Size(292, 23)
        Me.UltraGroupCMD1.TabIndex = 4
        Me.UltraGroupCMD1.UseAppStyling = False
        '
        'cmdEdit
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdEdit.Appearance = Appearance12
        Me.cmdEdit.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.cmdEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdEdit.ImageSize = New System.Drawing.Size(14, 9)
        Me.cmdEdit.Location = New System.Drawing.Point(233, 1)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(28, 20)
        Me.cmdEdit.TabIndex = 8
        Me.cmdEdit.TabStop = False
        UltraToolTipInfo2.ToolTipText = "Zahlungsvorgang ändern."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdEdit, UltraToolTipInfo2)
        Me.cmdEdit.UseAppStyling = False
        Me.cmdEdit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdDel
        '
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdDel.Appearance = Appearance14
        Me.cmdDel.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.cmdDel.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdDel.ImageSize = New System.Drawing.Size(14, 14)
        Me.cmdDel.Location = New System.Drawing.Point(261, 1)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(28, 20)
        Me.cmdDel.TabIndex = 7
        Me.cmdDel.TabStop = False
        UltraToolTipInfo3.ToolTipText = "Zahlungsvorgang löschen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdDel, UltraToolTipInfo3)
        Me.cmdDel.UseAppStyling = False
        Me.cmdDel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdDel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGrid2)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupCMD2)
        Me.UltraTabPageControl4.Controls.Add(Me.UGroupInfoZV)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(292, 309)
        '
        'UltraGrid2
        '
        Me.UltraGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid2.Location = New System.Drawing.Point(0, 23)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(292, 172)
        Me.UltraGrid2.TabIndex = 3
        Me.UltraGrid2.TabStop = False
        Me.UltraGrid2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupCMD2
        '
        Appearance53.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupCMD2.Appearance = Appearance53
        Me.UltraGroupCMD2.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance54.BackColor = System.Drawing.Color.White
        Appearance54.BackColor2 = System.Drawing.Color.Lavender
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupCMD2.ContentAreaAppearance = Appearance54
        Me.UltraGroupCMD2.ContentPadding.Bottom = 1
        Me.UltraGroupCMD2.ContentPadding.Right = 2
        Me.UltraGroupCMD2.ContentPadding.Top = 1
        Me.UltraGroupCMD2.Controls.Add(Me.UltraLabel22)
        Me.UltraGroupCMD2.Controls.Add(Me.cmdGetZV)
        Me.UltraGroupCMD2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupCMD2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupCMD2.Name = "UltraGroupCMD2"
        Me.UltraGroupCMD2.Size = New System.Drawing.Size(292, 23)
        Me.UltraGroupCMD2.TabIndex = 199
        Me.UltraGroupCMD2.UseAppStyling = False
        '
        'UltraLabel22
        '
        Appearance55.BackColor = System.Drawing.Color.Transparent
        Appearance55.ForeColor = System.Drawing.Color.Gray
        Appearance55.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance55
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel22.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel22.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel22.Size = New System.Drawing.Size(265, 20)
        Me.UltraLabel22.TabIndex = 193
        Me.UltraLabel22.Text = "Doppelklicken: Zahlungsvorschlag übernehmen."
        Me.UltraLabel22.UseAppStyling = False
        Me.UltraLabel22.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdGetZV
        '
        Appearance23.ForeColor = System.Drawing.Color.Black
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdGetZV.Appearance = Appearance23
        Me.cmdGetZV.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.cmdGetZV.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdGetZV.Location = New System.Drawing.Point(266, 1)
        Me.cmdGetZV.Name = "cmdGetZV"
        Me.cmdGetZV.Size = New System.Drawing.Size(23, 20)
        Me.cmdGetZV.TabIndex = 7
        Me.cmdGetZV.TabStop = False
        UltraToolTipInfo4.ToolTipText = "Markierte Zeile einlesen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdGetZV, UltraToolTipInfo4)
        Me.cmdGetZV.UseAppStyling = False
        Me.cmdGetZV.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdGetZV.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UGroupInfoZV
        '
        Appearance56.BackColor = System.Drawing.Color.Transparent
        Me.UGroupInfoZV.Appearance = Appearance56
        Me.UGroupInfoZV.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.UGroupInfoZV.ContentPadding.Bottom = 2
        Me.UGroupInfoZV.ContentPadding.Left = 6
        Me.UGroupInfoZV.ContentPadding.Right = 6
        Me.UGroupInfoZV.ContentPadding.Top = 6
        Me.UGroupInfoZV.Controls.Add(Me.UltraLabel8)
        Me.UGroupInfoZV.Controls.Add(Me.UltraLabel5)
        Me.UGroupInfoZV.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UGroupInfoZV.Location = New System.Drawing.Point(0, 195)
        Me.UGroupInfoZV.Name = "UGroupInfoZV"
        Me.UGroupInfoZV.Size = New System.Drawing.Size(292, 114)
        Me.UGroupInfoZV.TabIndex = 197
        Me.UGroupInfoZV.UseAppStyling = False
        '
        'UltraLabel8
        '
        Appearance57.BackColor = System.Drawing.Color.Transparent
        Appearance57.FontData.SizeInPoints = 9.0!
        Appearance57.ForeColor = System.Drawing.Color.DimGray
        Appearance57.TextHAlignAsString = "Left"
        Appearance57.TextVAlignAsString = "Top"
        Me.UltraLabel8.Appearance = Appearance57
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel8.Location = New System.Drawing.Point(9, 29)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Padding = New System.Drawing.Size(0, 2)
        Me.UltraLabel8.Size = New System.Drawing.Size(274, 80)
        Me.UltraLabel8.TabIndex = 183
        Me.UltraLabel8.Text = "Beachten Sie bitte, dass die Zahlungseingänge nach MWST-Satz getrennt zu verbuche" & _
            "n sind. Sie können den jeweiligen Teilbetrag aus der Zahlungsvorschlagsliste übe" & _
            "rnmehmen."
        Me.UltraLabel8.UseAppStyling = False
        Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance58.BackColor = System.Drawing.Color.Transparent
        Appearance58.FontData.BoldAsString = "True"
        Appearance58.FontData.SizeInPoints = 9.0!
        Appearance58.ForeColor = System.Drawing.Color.DimGray
        Appearance58.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance58.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance58.TextHAlignAsString = "Left"
        Appearance58.TextVAlignAsString = "Top"
        Me.UltraLabel5.Appearance = Appearance58
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 6)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Padding = New System.Drawing.Size(0, 2)
        Me.UltraLabel5.Size = New System.Drawing.Size(274, 23)
        Me.UltraLabel5.TabIndex = 182
        Me.UltraLabel5.Text = "OP mit unterschiedlichen MWST-Sätzen!"
        Me.UltraLabel5.UseAppStyling = False
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupCMD3)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(292, 309)
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 23)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(292, 286)
        Me.UltraGrid1.TabIndex = 2
        Me.UltraGrid1.TabStop = False
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupCMD3
        '
        Appearance59.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupCMD3.Appearance = Appearance59
        Me.UltraGroupCMD3.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance60.BackColor = System.Drawing.Color.White
        Appearance60.BackColor2 = System.Drawing.Color.Lavender
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupCMD3.ContentAreaAppearance = Appearance60
        Me.UltraGroupCMD3.ContentPadding.Bottom = 1
        Me.UltraGroupCMD3.ContentPadding.Right = 2
        Me.UltraGroupCMD3.ContentPadding.Top = 1
        Me.UltraGroupCMD3.Controls.Add(Me.UltraLabel23)
        Me.UltraGroupCMD3.Controls.Add(Me.cmdGetRechnung)
        Me.UltraGroupCMD3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupCMD3.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupCMD3.Name = "UltraGroupCMD3"
        Me.UltraGroupCMD3.Size = New System.Drawing.Size(292, 23)
        Me.UltraGroupCMD3.TabIndex = 200
        Me.UltraGroupCMD3.UseAppStyling = False
        '
        'UltraLabel23
        '
        Appearance61.BackColor = System.Drawing.Color.Transparent
        Appearance61.ForeColor = System.Drawing.Color.Gray
        Appearance61.TextVAlignAsString = "Middle"
        Me.UltraLabel23.Appearance = Appearance61
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel23.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel23.Size = New System.Drawing.Size(265, 20)
        Me.UltraLabel23.TabIndex = 194
        Me.UltraLabel23.Text = "Doppelklicken: Rechnung einlesen."
        Me.UltraLabel23.UseAppStyling = False
        Me.UltraLabel23.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdGetRechnung
        '
        Appearance118.ForeColor = System.Drawing.Color.Black
        Appearance118.Image = CType(resources.GetObject("Appearance118.Image"), Object)
        Appearance118.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance118.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.cmdGetRechnung.Appearance = Appearance118
        Me.cmdGetRechnung.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.cmdGetRechnung.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdGetRechnung.Location = New System.Drawing.Point(266, 1)
        Me.cmdGetRechnung.Name = "cmdGetRechnung"
        Me.cmdGetRechnung.Size = New System.Drawing.Size(23, 20)
        Me.cmdGetRechnung.TabIndex = 7
        Me.cmdGetRechnung.TabStop = False
        UltraToolTipInfo5.ToolTipText = "Markierte Zeile einlesen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdGetRechnung, UltraToolTipInfo5)
        Me.cmdGetRechnung.UseAppStyling = False
        Me.cmdGetRechnung.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdGetRechnung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGridRowEditTemplate1
        '
        Appearance62.BackColor = System.Drawing.Color.White
        Appearance62.BackColor2 = System.Drawing.Color.Lavender
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGridRowEditTemplate1.Appearance = Appearance62
        Me.UltraGridRowEditTemplate1.AutoScroll = True
        Me.UltraGridRowEditTemplate1.BackColor = System.Drawing.Color.White
        Me.UltraGridRowEditTemplate1.Controls.Add(Me.TableLayoutPanel3)
        Me.UltraGridRowEditTemplate1.Location = New System.Drawing.Point(316, 145)
        Me.UltraGridRowEditTemplate1.Name = "UltraGridRowEditTemplate1"
        Me.UltraGridRowEditTemplate1.Size = New System.Drawing.Size(409, 273)
        Me.UltraGridRowEditTemplate1.TabIndex = 192
        Me.UltraGridRowEditTemplate1.Visible = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.ColumnCount = 5
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.Controls.Add(Me.VermerkZ, 1, 7)
        Me.TableLayoutPanel3.Controls.Add(Me.LabelEditTemplateTZID, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.SKZ, 1, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.SkontoZ, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.cmdCloseZ, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.KontoZ, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.BetragZ, 1, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.UltraLabel20, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.cmdCancelZ, 1, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.LabelZID, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LabelSKZ, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.cmdOKZ, 3, 8)
        Me.TableLayoutPanel3.Controls.Add(Me.LabelSkontoZ, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.DatumZ, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.UltraLabel7, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.LabelKontoZ, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.UltraLabel18, 0, 7)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.Padding = New System.Windows.Forms.Padding(5, 5, 5, 8)
        Me.TableLayoutPanel3.RowCount = 9
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(409, 273)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'VermerkZ
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.VermerkZ, 3)
        Me.VermerkZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VermerkZ.Location = New System.Drawing.Point(83, 186)
        Me.VermerkZ.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.VermerkZ.MaxLength = 255
        Me.VermerkZ.Multiline = True
        Me.VermerkZ.Name = "VermerkZ"
        Me.VermerkZ.Size = New System.Drawing.Size(291, 39)
        Me.VermerkZ.TabIndex = 5
        '
        'LabelEditTemplateTZID
        '
        Appearance63.FontData.SizeInPoints = 10.0!
        Appearance63.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.LabelEditTemplateTZID.Appearance = Appearance63
        Me.LabelEditTemplateTZID.AutoSize = True
        Me.LabelEditTemplateTZID.BackColorInternal = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.SetColumnSpan(Me.LabelEditTemplateTZID, 2)
        Me.LabelEditTemplateTZID.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelEditTemplateTZID.Location = New System.Drawing.Point(8, 8)
        Me.LabelEditTemplateTZID.Name = "LabelEditTemplateTZID"
        Me.LabelEditTemplateTZID.Padding = New System.Drawing.Size(2, 0)
        Me.LabelEditTemplateTZID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelEditTemplateTZID.Size = New System.Drawing.Size(184, 17)
        Me.LabelEditTemplateTZID.TabIndex = 225
        Me.LabelEditTemplateTZID.Text = "Zahlungseingang"
        Me.LabelEditTemplateTZID.WrapText = False
        '
        'SKZ
        '
        Me.SKZ.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Appearance64.FontData.UnderlineAsString = "True"
        Appearance64.TextHAlignAsString = "Center"
        Appearance64.TextVAlignAsString = "Middle"
        StateEditorButton2.Appearance = Appearance64
        StateEditorButton2.DisplayStyle = CType(3, Infragistics.Win.UltraWinEditors.StateButtonDisplayStyle)
        StateEditorButton2.Text = "n"
        StateEditorButton2.Width = 21
        Me.SKZ.ButtonsRight.Add(StateEditorButton2)
        Me.TableLayoutPanel3.SetColumnSpan(Me.SKZ, 3)
        Me.SKZ.Dock = System.Windows.Forms.DockStyle.Top
        Me.SKZ.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.SKZ.DropDownWidth = 280
        Me.SKZ.Location = New System.Drawing.Point(83, 158)
        Me.SKZ.Name = "SKZ"
        Me.SKZ.NullText = "- keine Angabe -"
        Me.SKZ.Size = New System.Drawing.Size(291, 22)
        Me.SKZ.TabIndex = 4
        '
        'SkontoZ
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.SkontoZ, 2)
        Me.SkontoZ.FormatString = ""
        Me.SkontoZ.Location = New System.Drawing.Point(83, 76)
        Me.SkontoZ.MaskInput = "nnn,nnn,nnn.nn"
        Me.SkontoZ.MinValue = 0
        Me.SkontoZ.Name = "SkontoZ"
        Me.SkontoZ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.SkontoZ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.SkontoZ.Size = New System.Drawing.Size(121, 21)
        Me.SkontoZ.TabIndex = 1
        Me.SkontoZ.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.SkontoZ.Tag = ""
        '
        'cmdCloseZ
        '
        Appearance65.ForeColor = System.Drawing.Color.Black
        Me.cmdCloseZ.Appearance = Appearance65
        Me.cmdCloseZ.Location = New System.Drawing.Point(380, 8)
        Me.cmdCloseZ.Name = "cmdCloseZ"
        Me.cmdCloseZ.Size = New System.Drawing.Size(20, 20)
        Me.cmdCloseZ.TabIndex = 223
        Me.cmdCloseZ.TabStop = False
        Me.cmdCloseZ.Text = "x"
        Me.cmdCloseZ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'KontoZ
        '
        Me.KontoZ.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.TableLayoutPanel3.SetColumnSpan(Me.KontoZ, 3)
        Me.KontoZ.Dock = System.Windows.Forms.DockStyle.Top
        Me.KontoZ.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.KontoZ.DropDownWidth = 280
        Me.KontoZ.Location = New System.Drawing.Point(83, 130)
        Me.KontoZ.Name = "KontoZ"
        Me.KontoZ.NullText = "- keine Angabe -"
        Me.KontoZ.Size = New System.Drawing.Size(291, 22)
        Me.KontoZ.TabIndex = 3
        '
        'BetragZ
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.BetragZ, 2)
        Me.BetragZ.FormatString = ""
        Me.BetragZ.Location = New System.Drawing.Point(83, 103)
        Me.BetragZ.MaskInput = "nnn,nnn,nnn.nn"
        Me.BetragZ.MinValue = 0
        Me.BetragZ.Name = "BetragZ"
        Me.BetragZ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.BetragZ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.BetragZ.Size = New System.Drawing.Size(121, 21)
        Me.BetragZ.TabIndex = 2
        Me.BetragZ.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.BetragZ.Tag = ""
        '
        'UltraLabel20
        '
        Me.UltraLabel20.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.UltraLabel20.AutoSize = True
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Location = New System.Drawing.Point(36, 52)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(41, 14)
        Me.UltraLabel20.TabIndex = 221
        Me.UltraLabel20.Text = "Datum:"
        '
        'cmdCancelZ
        '
        Me.cmdCancelZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.SetColumnSpan(Me.cmdCancelZ, 2)
        Me.cmdCancelZ.Location = New System.Drawing.Point(232, 238)
        Me.cmdCancelZ.Name = "cmdCancelZ"
        Me.cmdCancelZ.Size = New System.Drawing.Size(75, 24)
        Me.cmdCancelZ.TabIndex = 6
        Me.cmdCancelZ.Text = "Abbrechen"
        Me.cmdCancelZ.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdCancelZ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelZID
        '
        Me.LabelZID.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance66.TextHAlignAsString = "Right"
        Me.LabelZID.Appearance = Appearance66
        Me.LabelZID.AutoSize = True
        Me.LabelZID.BackColorInternal = System.Drawing.Color.Transparent
        Me.TableLayoutPanel3.SetColumnSpan(Me.LabelZID, 2)
        Me.LabelZID.Location = New System.Drawing.Point(337, 11)
        Me.LabelZID.Name = "LabelZID"
        Me.LabelZID.Padding = New System.Drawing.Size(2, 0)
        Me.LabelZID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelZID.Size = New System.Drawing.Size(37, 14)
        Me.LabelZID.TabIndex = 224
        Me.LabelZID.Text = "Beleg"
        '
        'LabelSKZ
        '
        Me.LabelSKZ.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LabelSKZ.AutoSize = True
        Me.LabelSKZ.BackColorInternal = System.Drawing.Color.Transparent
        Me.LabelSKZ.Location = New System.Drawing.Point(40, 162)
        Me.LabelSKZ.Name = "LabelSKZ"
        Me.LabelSKZ.Size = New System.Drawing.Size(37, 14)
        Me.LabelSKZ.TabIndex = 218
        Me.LabelSKZ.Text = "Konto:"
        '
        'cmdOKZ
        '
        Me.cmdOKZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.SetColumnSpan(Me.cmdOKZ, 2)
        Me.cmdOKZ.Location = New System.Drawing.Point(314, 238)
        Me.cmdOKZ.Margin = New System.Windows.Forms.Padding(3, 3, 15, 3)
        Me.cmdOKZ.Name = "cmdOKZ"
        Me.cmdOKZ.Size = New System.Drawing.Size(75, 24)
        Me.cmdOKZ.TabIndex = 7
        Me.cmdOKZ.Text = "Speichern"
        Me.cmdOKZ.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdOKZ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelSkontoZ
        '
        Me.LabelSkontoZ.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LabelSkontoZ.AutoSize = True
        Me.LabelSkontoZ.BackColorInternal = System.Drawing.Color.Transparent
        Me.LabelSkontoZ.Location = New System.Drawing.Point(34, 79)
        Me.LabelSkontoZ.Name = "LabelSkontoZ"
        Me.LabelSkontoZ.Size = New System.Drawing.Size(43, 14)
        Me.LabelSkontoZ.TabIndex = 220
        Me.LabelSkontoZ.Text = "Skonto:"
        '
        'DatumZ
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.DatumZ, 2)
        Me.DatumZ.Location = New System.Drawing.Point(83, 49)
        Me.DatumZ.Name = "DatumZ"
        Me.DatumZ.Nullable = False
        Me.DatumZ.Size = New System.Drawing.Size(123, 21)
        Me.DatumZ.TabIndex = 0
        Me.DatumZ.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.UltraLabel7.AutoSize = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Location = New System.Drawing.Point(36, 106)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(41, 14)
        Me.UltraLabel7.TabIndex = 216
        Me.UltraLabel7.Text = "Betrag:"
        '
        'LabelKontoZ
        '
        Me.LabelKontoZ.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LabelKontoZ.AutoSize = True
        Me.LabelKontoZ.BackColorInternal = System.Drawing.Color.Transparent
        Me.LabelKontoZ.Location = New System.Drawing.Point(44, 134)
        Me.LabelKontoZ.Name = "LabelKontoZ"
        Me.LabelKontoZ.Size = New System.Drawing.Size(33, 14)
        Me.LabelKontoZ.TabIndex = 217
        Me.LabelKontoZ.Text = "Bank:"
        '
        'UltraLabel18
        '
        Me.UltraLabel18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel18.AutoSize = True
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Location = New System.Drawing.Point(27, 186)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(50, 14)
        Me.UltraLabel18.TabIndex = 219
        Me.UltraLabel18.Text = "Vermerk:"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "warning.ico")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        '
        'UltraLabel16
        '
        Me.UltraLabel16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance67.BackColor = System.Drawing.Color.Transparent
        Appearance67.FontData.BoldAsString = "True"
        Appearance67.TextHAlignAsString = "Right"
        Me.UltraLabel16.Appearance = Appearance67
        Me.UltraLabel16.AutoSize = True
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel16.Location = New System.Drawing.Point(493, 35)
        Me.UltraLabel16.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(88, 14)
        Me.UltraLabel16.TabIndex = 163
        Me.UltraLabel16.Text = "Rechnungs-OP:"
        Me.UltraLabel16.UseAppStyling = False
        Me.UltraLabel16.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'labelROP
        '
        Me.labelROP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance68.BackColor = System.Drawing.Color.Transparent
        Appearance68.FontData.BoldAsString = "True"
        Appearance68.TextHAlignAsString = "Right"
        Me.labelROP.Appearance = Appearance68
        Me.labelROP.AutoSize = True
        Me.labelROP.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelROP.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.labelROP.Location = New System.Drawing.Point(587, 35)
        Me.labelROP.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.labelROP.MinimumSize = New System.Drawing.Size(100, 0)
        Me.labelROP.Name = "labelROP"
        Me.labelROP.Size = New System.Drawing.Size(107, 14)
        Me.labelROP.TabIndex = 189
        Me.labelROP.Text = "00.000.000,00 EUR"
        Me.labelROP.UseAppStyling = False
        Me.labelROP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.labelROP.WrapText = False
        '
        'labelRBrutto
        '
        Me.labelRBrutto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance69.BackColor = System.Drawing.Color.Transparent
        Appearance69.TextHAlignAsString = "Right"
        Me.labelRBrutto.Appearance = Appearance69
        Me.labelRBrutto.AutoSize = True
        Me.labelRBrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.labelRBrutto.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.labelRBrutto.Location = New System.Drawing.Point(590, 13)
        Me.labelRBrutto.MinimumSize = New System.Drawing.Size(100, 0)
        Me.labelRBrutto.Name = "labelRBrutto"
        Me.labelRBrutto.Size = New System.Drawing.Size(104, 14)
        Me.labelRBrutto.TabIndex = 190
        Me.labelRBrutto.Text = "00.000.000,00 EUR"
        Me.labelRBrutto.UseAppStyling = False
        Me.labelRBrutto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.labelRBrutto.WrapText = False
        '
        'lblRDat
        '
        Me.lblRDat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance70.TextHAlignAsString = "Left"
        Me.lblRDat.Appearance = Appearance70
        Me.lblRDat.AutoSize = True
        Me.lblRDat.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblRDat.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblRDat.Location = New System.Drawing.Point(127, 13)
        Me.lblRDat.Margin = New System.Windows.Forms.Padding(5, 3, 8, 3)
        Me.lblRDat.Name = "lblRDat"
        Me.lblRDat.Size = New System.Drawing.Size(61, 14)
        Me.lblRDat.TabIndex = 162
        Me.lblRDat.Text = "12.12.2006"
        Me.lblRDat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance71.BackColor = System.Drawing.Color.Transparent
        Appearance71.TextHAlignAsString = "Right"
        Me.UltraLabel9.Appearance = Appearance71
        Me.UltraLabel9.AutoSize = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel9.Location = New System.Drawing.Point(482, 13)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(99, 14)
        Me.UltraLabel9.TabIndex = 188
        Me.UltraLabel9.Text = "Rechnungs-Brutto:"
        Me.UltraLabel9.UseAppStyling = False
        Me.UltraLabel9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Appearance72.TextHAlignAsString = "Center"
        Me.UltraFormManager1.FormStyleSettings.CaptionAreaActiveAppearance = Appearance72
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraFormManager1.FormStyleSettings.IsGlassSupported = True
        Me.UltraFormManager1.FormStyleSettings.Style = CType(8, Infragistics.Win.UltraWinForm.UltraFormStyle)
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'dlgZVOP_Fill_Panel
        '
        Appearance73.BackColor = System.Drawing.Color.White
        Me.dlgZVOP_Fill_Panel.Appearance = Appearance73
        '
        'dlgZVOP_Fill_Panel.ClientArea
        '
        Me.dlgZVOP_Fill_Panel.ClientArea.Controls.Add(Me.UltraTabControl1)
        Me.dlgZVOP_Fill_Panel.ClientArea.Controls.Add(Me.UltraGridRowEditTemplate1)
        Me.dlgZVOP_Fill_Panel.ClientArea.Controls.Add(Me.UltraGroupListMain)
        Me.dlgZVOP_Fill_Panel.ClientArea.Controls.Add(Me.UltraGroupBox2)
        Me.dlgZVOP_Fill_Panel.ClientArea.Controls.Add(Me.UltraGroupBox8)
        Me.dlgZVOP_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dlgZVOP_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dlgZVOP_Fill_Panel.Location = New System.Drawing.Point(8, 28)
        Me.dlgZVOP_Fill_Panel.Name = "dlgZVOP_Fill_Panel"
        Me.dlgZVOP_Fill_Panel.Size = New System.Drawing.Size(719, 508)
        Me.dlgZVOP_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Appearance74.BackColor = System.Drawing.Color.Transparent
        Me.UltraTabControl1.Appearance = Appearance74
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(296, 139)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(423, 341)
        Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "tab3"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(423, 341)
        '
        'UltraGroupListMain
        '
        Appearance75.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupListMain.Appearance = Appearance75
        Me.UltraGroupListMain.BorderStyle = CType(12, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance76.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupListMain.ContentAreaAppearance = Appearance76
        Me.UltraGroupListMain.Controls.Add(Me.UltraTabControl2)
        Me.UltraGroupListMain.Controls.Add(Me.UltraGroupBoxCMDList)
        Me.UltraGroupListMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraGroupListMain.Location = New System.Drawing.Point(0, 139)
        Me.UltraGroupListMain.Name = "UltraGroupListMain"
        Me.UltraGroupListMain.Size = New System.Drawing.Size(296, 341)
        Me.UltraGroupListMain.TabIndex = 223
        Me.UltraGroupListMain.UseAppStyling = False
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Location = New System.Drawing.Point(2, 30)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(292, 309)
        Me.UltraTabControl2.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl2.TabIndex = 225
        UltraTab3.Key = "B"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "B"
        UltraTab4.Key = "Z"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Z"
        UltraTab5.Key = "R"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "R"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4, UltraTab5})
        Me.UltraTabControl2.TabStop = False
        Me.UltraTabControl2.UseAppStyling = False
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(292, 309)
        '
        'UltraGroupBoxCMDList
        '
        Appearance77.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBoxCMDList.Appearance = Appearance77
        Me.UltraGroupBoxCMDList.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance78.BackColor = System.Drawing.Color.Lavender
        Appearance78.BackColor2 = System.Drawing.Color.White
        Appearance78.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance78.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBoxCMDList.ContentAreaAppearance = Appearance78
        Me.UltraGroupBoxCMDList.ContentPadding.Bottom = 2
        Me.UltraGroupBoxCMDList.ContentPadding.Top = 2
        Me.UltraGroupBoxCMDList.Controls.Add(Me.UltraDropDownList)
        Me.UltraGroupBoxCMDList.Controls.Add(Me.cmdTabNext)
        Me.UltraGroupBoxCMDList.Controls.Add(Me.cmdTabPrev)
        Me.UltraGroupBoxCMDList.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBoxCMDList.Location = New System.Drawing.Point(2, 0)
        Me.UltraGroupBoxCMDList.Name = "UltraGroupBoxCMDList"
        Me.UltraGroupBoxCMDList.Size = New System.Drawing.Size(292, 30)
        Me.UltraGroupBoxCMDList.TabIndex = 224
        Me.UltraGroupBoxCMDList.UseAppStyling = False
        '
        'UltraDropDownList
        '
        Me.UltraDropDownList.AcceptsFocus = False
        Appearance79.ForeColor = System.Drawing.Color.Black
        Appearance79.TextHAlignAsString = "Left"
        Appearance79.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraDropDownList.Appearance = Appearance79
        Me.UltraDropDownList.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.UltraDropDownList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraDropDownList.Location = New System.Drawing.Point(43, 2)
        Me.UltraDropDownList.Name = "UltraDropDownList"
        Me.UltraDropDownList.Padding = New System.Drawing.Size(2, 0)
        Me.UltraDropDownList.PopupItemKey = "UltraOptionList"
        Me.UltraDropDownList.PopupItemProvider = Me.UltraPopupControlContainerList
        Me.UltraDropDownList.RightAlignPopup = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraDropDownList.ShowFocusRect = False
        Me.UltraDropDownList.ShowOutline = False
        Me.UltraDropDownList.Size = New System.Drawing.Size(248, 24)
        Me.UltraDropDownList.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.UltraDropDownList.TabIndex = 2
        Me.UltraDropDownList.Text = "bisher bezahlt - ausgebucht"
        Me.UltraDropDownList.UseAppStyling = False
        Me.UltraDropDownList.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraDropDownList.WrapText = False
        '
        'UltraPopupControlContainerList
        '
        Me.UltraPopupControlContainerList.DropDownResizeHandleStyle = CType(1, Infragistics.Win.DropDownResizeHandleStyle)
        Me.UltraPopupControlContainerList.PopupControl = Me.UltraOptionList
        Me.UltraPopupControlContainerList.PreferredDropDownSize = New System.Drawing.Size(292, 91)
        '
        'cmdTabNext
        '
        Me.cmdTabNext.AcceptsFocus = False
        Appearance5.ImageBackground = CType(resources.GetObject("Appearance5.ImageBackground"), System.Drawing.Image)
        Appearance5.ImageBackgroundStyle = CType(1, Infragistics.Win.ImageBackgroundStyle)
        Me.cmdTabNext.Appearance = Appearance5
        Me.cmdTabNext.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.cmdTabNext.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdTabNext.Location = New System.Drawing.Point(22, 2)
        Me.cmdTabNext.Name = "cmdTabNext"
        Me.cmdTabNext.Size = New System.Drawing.Size(21, 24)
        Me.cmdTabNext.TabIndex = 1
        Me.cmdTabNext.TabStop = False
        Me.cmdTabNext.UseAppStyling = False
        Me.cmdTabNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdTabPrev
        '
        Me.cmdTabPrev.AcceptsFocus = False
        Appearance3.ImageBackground = CType(resources.GetObject("Appearance3.ImageBackground"), System.Drawing.Image)
        Appearance3.ImageBackgroundStyle = CType(1, Infragistics.Win.ImageBackgroundStyle)
        Me.cmdTabPrev.Appearance = Appearance3
        Me.cmdTabPrev.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.cmdTabPrev.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdTabPrev.Location = New System.Drawing.Point(1, 2)
        Me.cmdTabPrev.Name = "cmdTabPrev"
        Me.cmdTabPrev.Size = New System.Drawing.Size(21, 24)
        Me.cmdTabPrev.TabIndex = 0
        Me.cmdTabPrev.TabStop = False
        Me.cmdTabPrev.UseAppStyling = False
        Me.cmdTabPrev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Appearance80.BackColor = System.Drawing.Color.White
        Appearance80.BackColor2 = System.Drawing.Color.Lavender
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox2.Appearance = Appearance80
        Me.UltraGroupBox2.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox2.Controls.Add(Me.TableLayoutPanel1)
        Me.UltraGroupBox2.Controls.Add(Me.UltraGroupBox1)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(719, 139)
        Me.UltraGroupBox2.TabIndex = 4
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelMK, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelMK1, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.labelROP, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelOffeneR, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel9, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.labelRBrutto, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel16, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraLabel3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRDat, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblZZDat, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblZZInfo, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSKInfo, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 52)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(20, 10, 20, 0)
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(717, 86)
        Me.TableLayoutPanel1.TabIndex = 9
        '
        'LabelMK
        '
        Me.LabelMK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance81.BackColor = System.Drawing.Color.Transparent
        Appearance81.TextHAlignAsString = "Right"
        Me.LabelMK.Appearance = Appearance81
        Me.LabelMK.AutoSize = True
        Me.LabelMK.BackColorInternal = System.Drawing.Color.Transparent
        Me.LabelMK.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LabelMK.Location = New System.Drawing.Point(590, 59)
        Me.LabelMK.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.LabelMK.MinimumSize = New System.Drawing.Size(100, 0)
        Me.LabelMK.Name = "LabelMK"
        Me.LabelMK.Size = New System.Drawing.Size(104, 14)
        Me.LabelMK.TabIndex = 191
        Me.LabelMK.Text = "00.000.000,00 EUR"
        Me.LabelMK.UseAppStyling = False
        Me.LabelMK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelMK.WrapText = False
        '
        'LabelMK1
        '
        Me.LabelMK1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance82.BackColor = System.Drawing.Color.Transparent
        Appearance82.TextHAlignAsString = "Right"
        Me.LabelMK1.Appearance = Appearance82
        Me.LabelMK1.AutoSize = True
        Me.LabelMK1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LabelMK1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LabelMK1.Location = New System.Drawing.Point(512, 59)
        Me.LabelMK1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.LabelMK1.Name = "LabelMK1"
        Me.LabelMK1.Size = New System.Drawing.Size(69, 14)
        Me.LabelMK1.TabIndex = 189
        Me.LabelMK1.Text = "Mahnkosten;"
        Me.LabelMK1.UseAppStyling = False
        Me.LabelMK1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelOffeneR
        '
        Appearance126.BackColor = System.Drawing.Color.Transparent
        Appearance126.Image = CType(resources.GetObject("Appearance126.Image"), Object)
        Appearance126.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance126.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.LabelOffeneR.Appearance = Appearance126
        Me.LabelOffeneR.AutoSize = True
        Me.LabelOffeneR.BackColorInternal = System.Drawing.Color.Transparent
        Me.LabelOffeneR.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.LabelOffeneR.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance83.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LabelOffeneR.HotTrackAppearance = Appearance83
        Me.LabelOffeneR.ImageSize = New System.Drawing.Size(8, 12)
        Me.LabelOffeneR.Location = New System.Drawing.Point(199, 13)
        Me.LabelOffeneR.Name = "LabelOffeneR"
        Me.LabelOffeneR.Size = New System.Drawing.Size(40, 14)
        Me.LabelOffeneR.TabIndex = 193
        Me.LabelOffeneR.Text = "Offen"
        Me.LabelOffeneR.UseAppStyling = False
        Me.LabelOffeneR.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.LabelOffeneR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelOffeneR.Visible = False
        Me.LabelOffeneR.WrapText = False
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance84.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance84
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel4.Location = New System.Drawing.Point(23, 13)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(96, 14)
        Me.UltraLabel4.TabIndex = 192
        Me.UltraLabel4.Text = "Rechnungsdatum:"
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance85.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance85
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.Location = New System.Drawing.Point(67, 35)
        Me.UltraLabel3.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(52, 14)
        Me.UltraLabel3.TabIndex = 191
        Me.UltraLabel3.Text = "Fälligkeit:"
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblZZDat
        '
        Me.lblZZDat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance86.TextHAlignAsString = "Left"
        Me.lblZZDat.Appearance = Appearance86
        Me.lblZZDat.AutoSize = True
        Me.lblZZDat.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZZDat.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblZZDat.Location = New System.Drawing.Point(127, 35)
        Me.lblZZDat.Margin = New System.Windows.Forms.Padding(5, 5, 8, 3)
        Me.lblZZDat.Name = "lblZZDat"
        Me.lblZZDat.Size = New System.Drawing.Size(61, 14)
        Me.lblZZDat.TabIndex = 3
        Me.lblZZDat.Text = "12.12.2006"
        Me.lblZZDat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblZZInfo
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.lblZZInfo.Appearance = Appearance2
        Me.lblZZInfo.AutoSize = True
        Me.lblZZInfo.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblZZInfo.Location = New System.Drawing.Point(199, 35)
        Me.lblZZInfo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.lblZZInfo.Name = "lblZZInfo"
        Me.lblZZInfo.Size = New System.Drawing.Size(84, 16)
        Me.lblZZInfo.TabIndex = 156
        Me.lblZZInfo.Text = "+ 1100 Tage"
        Me.lblZZInfo.UseAppStyling = False
        Me.lblZZInfo.WrapText = False
        '
        'lblSKInfo
        '
        Appearance87.AlphaLevel = CType(160, Short)
        Appearance87.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance87.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance87.TextHAlignAsString = "Left"
        Appearance87.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.lblSKInfo.Appearance = Appearance87
        Me.lblSKInfo.AutoSize = True
        Me.lblSKInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSKInfo.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblSKInfo, 2)
        Me.lblSKInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSKInfo.Location = New System.Drawing.Point(125, 59)
        Me.lblSKInfo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.lblSKInfo.Name = "lblSKInfo"
        Me.lblSKInfo.Size = New System.Drawing.Size(351, 14)
        Me.lblSKInfo.TabIndex = 6
        Me.lblSKInfo.Text = "6,5 %"
        UltraToolTipInfo6.ToolTipText = "Zahlungsbedingungen"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.lblSKInfo, UltraToolTipInfo6)
        Me.lblSKInfo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lblSKInfo.WrapText = False
        '
        'UltraGroupBox1
        '
        Appearance88.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance88
        Me.UltraGroupBox1.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance89.AlphaLevel = CType(75, Short)
        Appearance89.BackColor = System.Drawing.Color.LightSlateGray
        Appearance89.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance89.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance89.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance89.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance89
        Me.UltraGroupBox1.ContentPadding.Bottom = 3
        Me.UltraGroupBox1.ContentPadding.Top = 8
        Me.UltraGroupBox1.Controls.Add(Me.YNR)
        Me.UltraGroupBox1.Controls.Add(Me.YNR1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraDropDownNR)
        Me.UltraGroupBox1.Controls.Add(Me.UltraDropDownKunde)
        Me.UltraGroupBox1.Controls.Add(Me.KLID)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraPictureBox1)
        Me.UltraGroupBox1.Controls.Add(Me.RNR)
        Me.UltraGroupBox1.Controls.Add(Me.FID)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(1, 19)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(717, 33)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'YNR
        '
        Me.YNR.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.YNR.Location = New System.Drawing.Point(180, 6)
        Me.YNR.MinValue = 0
        Me.YNR.Name = "YNR"
        Me.YNR.Nullable = True
        Me.YNR.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.YNR.Size = New System.Drawing.Size(71, 19)
        Me.YNR.TabIndex = 9
        UltraToolTipInfo7.ToolTipText = "Jahreskennziffer ohne Jahreszahl und führende Nullen"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.YNR, UltraToolTipInfo7)
        Me.YNR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.YNR.Visible = False
        '
        'YNR1
        '
        Me.YNR1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.YNR1.Location = New System.Drawing.Point(257, 6)
        Me.YNR1.MaskInput = "nnnn"
        Me.YNR1.MinValue = 0
        Me.YNR1.Name = "YNR1"
        Me.YNR1.Nullable = True
        Me.YNR1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.YNR1.Size = New System.Drawing.Size(35, 19)
        Me.YNR1.TabIndex = 153
        Me.YNR1.TabStop = False
        UltraToolTipInfo8.ToolTipText = "Jahreszahl"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.YNR1, UltraToolTipInfo8)
        Me.YNR1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.YNR1.Visible = False
        '
        'UltraDropDownNR
        '
        Me.UltraDropDownNR.AcceptsFocus = False
        Appearance90.ForeColor = System.Drawing.Color.Black
        Appearance90.TextHAlignAsString = "Right"
        Appearance90.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraDropDownNR.Appearance = Appearance90
        Me.UltraDropDownNR.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.UltraDropDownNR.Location = New System.Drawing.Point(54, 6)
        Me.UltraDropDownNR.Name = "UltraDropDownNR"
        Me.UltraDropDownNR.PopupItemKey = "UltraOptionRNR"
        Me.UltraDropDownNR.PopupItemProvider = Me.UltraPopupControlContainerRNR
        Me.UltraDropDownNR.RightAlignPopup = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraDropDownNR.ShowFocusRect = False
        Me.UltraDropDownNR.ShowOutline = False
        Me.UltraDropDownNR.Size = New System.Drawing.Size(120, 21)
        Me.UltraDropDownNR.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.UltraDropDownNR.TabIndex = 152
        Me.UltraDropDownNR.Text = "Rechnung Nr.:"
        Me.UltraDropDownNR.UseAppStyling = False
        Me.UltraDropDownNR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraDropDownNR.WrapText = False
        '
        'UltraPopupControlContainerRNR
        '
        Me.UltraPopupControlContainerRNR.DropDownResizeHandleStyle = CType(1, Infragistics.Win.DropDownResizeHandleStyle)
        Me.UltraPopupControlContainerRNR.PopupControl = Me.UltraOptionRNR
        Me.UltraPopupControlContainerRNR.PreferredDropDownSize = New System.Drawing.Size(180, 120)
        '
        'UltraDropDownKunde
        '
        Me.UltraDropDownKunde.AcceptsFocus = False
        Appearance91.ForeColor = System.Drawing.Color.Black
        Appearance91.TextHAlignAsString = "Right"
        Appearance91.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraDropDownKunde.Appearance = Appearance91
        Me.UltraDropDownKunde.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.UltraDropDownKunde.Location = New System.Drawing.Point(506, 6)
        Me.UltraDropDownKunde.Name = "UltraDropDownKunde"
        Me.UltraDropDownKunde.PopupItemKey = "lblKunde"
        Me.UltraDropDownKunde.PopupItemProvider = Me.UltraPopupControlContainerKunde
        Me.UltraDropDownKunde.RightAlignPopup = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraDropDownKunde.ShowFocusRect = False
        Me.UltraDropDownKunde.ShowOutline = False
        Me.UltraDropDownKunde.Size = New System.Drawing.Size(180, 21)
        Me.UltraDropDownKunde.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.UltraDropDownKunde.TabIndex = 151
        Me.UltraDropDownKunde.Text = "Kunde"
        Me.UltraDropDownKunde.UseAppStyling = False
        Me.UltraDropDownKunde.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraDropDownKunde.WrapText = False
        '
        'UltraPopupControlContainerKunde
        '
        Me.UltraPopupControlContainerKunde.DropDownResizeHandleStyle = CType(3, Infragistics.Win.DropDownResizeHandleStyle)
        Me.UltraPopupControlContainerKunde.PopupControl = Me.lblKunde
        Me.UltraPopupControlContainerKunde.PreferredDropDownSize = New System.Drawing.Size(180, 120)
        '
        'KLID
        '
        Me.KLID.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.KLID.Location = New System.Drawing.Point(376, 6)
        Me.KLID.MinValue = 0
        Me.KLID.Name = "KLID"
        Me.KLID.Nullable = True
        Me.KLID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.KLID.Size = New System.Drawing.Size(87, 19)
        Me.KLID.TabIndex = 1
        Me.KLID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance92.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance92
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Location = New System.Drawing.Point(299, 9)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(71, 19)
        Me.UltraLabel2.TabIndex = 7
        Me.UltraLabel2.Text = "Kunde Nr.:"
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPictureBox1
        '
        Appearance93.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.Appearance = Appearance93
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.Location = New System.Drawing.Point(1, 8)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Padding = New System.Drawing.Size(0, 1)
        Me.UltraPictureBox1.Size = New System.Drawing.Size(47, 20)
        Me.UltraPictureBox1.TabIndex = 9
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'RNR
        '
        Me.RNR.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.RNR.Location = New System.Drawing.Point(180, 6)
        Me.RNR.MinValue = 0
        Me.RNR.Name = "RNR"
        Me.RNR.Nullable = True
        Me.RNR.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.RNR.Size = New System.Drawing.Size(34, 19)
        Me.RNR.TabIndex = 8
        Me.RNR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.RNR.Visible = False
        '
        'FID
        '
        Me.FID.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.FID.Location = New System.Drawing.Point(180, 6)
        Me.FID.MinValue = 0
        Me.FID.Name = "FID"
        Me.FID.Nullable = True
        Me.FID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.FID.Size = New System.Drawing.Size(100, 19)
        Me.FID.TabIndex = 0
        Me.FID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance94.BackColor = System.Drawing.Color.Transparent
        Appearance94.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance94
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(1, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(10, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(717, 19)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.Text = "Suchen:"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox8
        '
        Appearance95.BackColor = System.Drawing.Color.Lavender
        Me.UltraGroupBox8.Appearance = Appearance95
        Me.UltraGroupBox8.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox8.ContentPadding.Bottom = 2
        Me.UltraGroupBox8.ContentPadding.Right = 8
        Me.UltraGroupBox8.ContentPadding.Top = 3
        Me.UltraGroupBox8.Controls.Add(Me.cmdExit)
        Me.UltraGroupBox8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox8.Location = New System.Drawing.Point(0, 480)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(719, 28)
        Me.UltraGroupBox8.TabIndex = 9
        Me.UltraGroupBox8.UseAppStyling = False
        '
        'cmdExit
        '
        Appearance96.ForeColor = System.Drawing.Color.Black
        Me.cmdExit.Appearance = Appearance96
        Me.cmdExit.BackColorInternal = System.Drawing.Color.Transparent
        Me.cmdExit.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExit.Location = New System.Drawing.Point(604, 3)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(106, 22)
        Me.cmdExit.TabIndex = 192
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "Beenden"
        Me.cmdExit.UseAppStyling = False
        Me.cmdExit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgZVOP_UltraFormManager_Dock_Area_Left
        '
        Me._dlgZVOP_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgZVOP_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgZVOP_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._dlgZVOP_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgZVOP_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._dlgZVOP_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgZVOP_UltraFormManager_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._dlgZVOP_UltraFormManager_Dock_Area_Left.Name = "_dlgZVOP_UltraFormManager_Dock_Area_Left"
        Me._dlgZVOP_UltraFormManager_Dock_Area_Left.Size = New System.Drawing.Size(8, 508)
        '
        '_dlgZVOP_UltraFormManager_Dock_Area_Right
        '
        Me._dlgZVOP_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgZVOP_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgZVOP_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._dlgZVOP_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgZVOP_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._dlgZVOP_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgZVOP_UltraFormManager_Dock_Area_Right.Location = New System.Drawing.Point(727, 28)
        Me._dlgZVOP_UltraFormManager_Dock_Area_Right.Name = "_dlgZVOP_UltraFormManager_Dock_Area_Right"
        Me._dlgZVOP_UltraFormManager_Dock_Area_Right.Size = New System.Drawing.Size(8, 508)
        '
        '_dlgZVOP_UltraFormManager_Dock_Area_Top
        '
        Me._dlgZVOP_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgZVOP_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgZVOP_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._dlgZVOP_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgZVOP_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        Me._dlgZVOP_UltraFormManager_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgZVOP_UltraFormManager_Dock_Area_Top.Name = "_dlgZVOP_UltraFormManager_Dock_Area_Top"
        Me._dlgZVOP_UltraFormManager_Dock_Area_Top.Size = New System.Drawing.Size(735, 28)
        '
        '_dlgZVOP_UltraFormManager_Dock_Area_Bottom
        '
        Me._dlgZVOP_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgZVOP_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgZVOP_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._dlgZVOP_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgZVOP_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._dlgZVOP_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgZVOP_UltraFormManager_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 536)
        Me._dlgZVOP_UltraFormManager_Dock_Area_Bottom.Name = "_dlgZVOP_UltraFormManager_Dock_Area_Bottom"
        Me._dlgZVOP_UltraFormManager_Dock_Area_Bottom.Size = New System.Drawing.Size(735, 8)
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = CType(3, Infragistics.Win.ToolTipDisplayStyle)
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'dlgZVOP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 544)
        Me.Controls.Add(Me.dlgZVOP_Fill_Panel)
        Me.Controls.Add(Me._dlgZVOP_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._dlgZVOP_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._dlgZVOP_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._dlgZVOP_UltraFormManager_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgZVOP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zahlung auf Rechnung"
        Me.UltraPanelPayPart.ClientArea.ResumeLayout(False)
        Me.UltraPanelPayPart.ClientArea.PerformLayout()
        Me.UltraPanelPayPart.ResumeLayout(False)
        Me.UltraPanelPayPart.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.PayPartSkonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PayPartZE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.Vermerk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Konto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MWST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TZID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Skonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkontoProz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.UltraOptionList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionRNR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sumZV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupCMD1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupCMD1.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupCMD2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupCMD2.ResumeLayout(False)
        CType(Me.UGroupInfoZV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupInfoZV.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupCMD3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupCMD3.ResumeLayout(False)
        CType(Me.UltraGridRowEditTemplate1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGridRowEditTemplate1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.VermerkZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SKZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkontoZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KontoZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BetragZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatumZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dlgZVOP_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.dlgZVOP_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraGroupListMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupListMain.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.UltraGroupBoxCMDList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxCMDList.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.YNR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YNR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KLID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RNR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
