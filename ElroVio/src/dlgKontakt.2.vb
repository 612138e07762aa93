Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class dlgKontakt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgKontakt))
        Dim OptionSet3 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("cType")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("STBF", "cType")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("STBP", "cType")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelSpring")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("StatusIMG")
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar2")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("KNR", "")
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("LFNr", "")
        Dim LabelTool7 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelSpring")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menStatus")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Phone")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fax")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Mobil")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Mail")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Home")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Bank")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popPhone")
        Dim LabelTool4 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelNew")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Phone")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fax")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Mobil")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Mail")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Home")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popBank")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Bank")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim LabelTool5 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelNew")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newAP")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addAP")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("editAP")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("editVzK")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delAP")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delVzK")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popAP")
        Dim LabelTool6 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelNew")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newAP")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addAP")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("editVzK")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("editAP")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delVzK")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delAP")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popInfo")
        Dim LabelTool11 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelSpring")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("StatusIMG")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("STBF", "cType")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("STBP", "cType")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("KNR", "")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("LFNr", "")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menStatus")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance233 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance238 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance214 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance229 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance208 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim ExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim ExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim ExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.Zusatz = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Firma = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.Geburtstag = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.Vorname = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Nachname = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.LabelFormattedInfo = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel()
        Me.comboAP = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraCalcManager1 = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.Matchcode = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.KzAktiv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.KzR = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.LabelSavePhone = New Infragistics.Win.Misc.UltraLabel()
        Me.GridPhone = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GroupToolsPhone = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ddPhone = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.ImageListPhones16 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.kStatus = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ZuAb = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LabelZuAb = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.PG = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.KatA = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.Debitor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.KatB = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Kreditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraExplorerBarContainerControl3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.LabelSaveAP = New Infragistics.Win.Misc.UltraLabel()
        Me.GridAP = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GroupToolsAP = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdAddAP = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.UltraExplorerBarContainerControl4 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.LabelSaveBank = New Infragistics.Win.Misc.UltraLabel()
        Me.GridBank = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GroupToolsBank = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdBankDel = New Infragistics.Win.Misc.UltraButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdBankEdit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdBankNeu = New Infragistics.Win.Misc.UltraButton()
        Me.AnrID = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.LabelAnrID = New Infragistics.Win.Misc.UltraLabel()
        Me.Titel = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.MS = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ZZID = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.USID = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Bemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.PLZ = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Ort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Land = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.PF = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Strasse = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.frmAdresse_Fill_Panel = New System.Windows.Forms.Panel()
        Me.GroupAdresse = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraExplorerBarDetails = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.GroupCMD = New Infragistics.Win.Misc.UltraGroupBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmdClose = New Infragistics.Win.Misc.UltraButton()
        Me.cmdNext = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me._dlgKontakt_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dlgKontakt_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dlgKontakt_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dlgKontakt_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.Zusatz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.Geburtstag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vorname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nachname, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.comboAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Matchcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KzAktiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KzR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl2.SuspendLayout()
        CType(Me.GridPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupToolsPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupToolsPhone.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.kStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZuAb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KatA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Debitor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KatB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kreditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl3.SuspendLayout()
        CType(Me.GridAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupToolsAP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupToolsAP.SuspendLayout()
        Me.UltraExplorerBarContainerControl4.SuspendLayout()
        CType(Me.GridBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupToolsBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupToolsBank.SuspendLayout()
        CType(Me.AnrID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Titel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZZID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.USID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Land, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Strasse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmAdresse_Fill_Panel.SuspendLayout()
        CType(Me.GroupAdresse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupAdresse.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.GroupDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupDetails.SuspendLayout()
        CType(Me.UltraExplorerBarDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarDetails.SuspendLayout()
        CType(Me.GroupCMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCMD.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel20)
        Me.UltraTabPageControl3.Controls.Add(Me.Zusatz)
        Me.UltraTabPageControl3.Controls.Add(Me.Firma)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(474, 83)
        '
        'UltraLabel5
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance21
        Me.UltraLabel5.Location = New System.Drawing.Point(15, 1)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel5.Size = New System.Drawing.Size(115, 21)
        Me.UltraLabel5.TabIndex = 10
        Me.UltraLabel5.Text = "Firma:"
        '
        'UltraLabel20
        '
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance27
        Me.UltraLabel20.Location = New System.Drawing.Point(15, 25)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel20.Size = New System.Drawing.Size(115, 21)
        Me.UltraLabel20.TabIndex = 9
        Me.UltraLabel20.Text = "Zusatz:"
        '
        'Zusatz
        '
        Me.Zusatz.AcceptsReturn = True
        Me.Zusatz.Location = New System.Drawing.Point(136, 28)
        Me.Zusatz.Multiline = True
        Me.Zusatz.Name = "Zusatz"
        Me.Zusatz.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.Zusatz.Size = New System.Drawing.Size(296, 50)
        Me.Zusatz.TabIndex = 2
        Me.Zusatz.Tag = "Text"
        '
        'Firma
        '
        Me.Firma.Location = New System.Drawing.Point(136, 3)
        Me.Firma.MaxLength = 255
        Me.Firma.Name = "Firma"
        Me.Firma.Size = New System.Drawing.Size(296, 21)
        Me.Firma.TabIndex = 1
        Me.Firma.Tag = "Text"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel19)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel18)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl4.Controls.Add(Me.Geburtstag)
        Me.UltraTabPageControl4.Controls.Add(Me.Vorname)
        Me.UltraTabPageControl4.Controls.Add(Me.Nachname)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(474, 83)
        '
        'UltraLabel19
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance24
        Me.UltraLabel19.Location = New System.Drawing.Point(15, 49)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel19.Size = New System.Drawing.Size(115, 21)
        Me.UltraLabel19.TabIndex = 15
        Me.UltraLabel19.Text = "Geburtstag:"
        '
        'UltraLabel18
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance25
        Me.UltraLabel18.Location = New System.Drawing.Point(15, 27)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel18.Size = New System.Drawing.Size(115, 21)
        Me.UltraLabel18.TabIndex = 14
        Me.UltraLabel18.Text = "Vorname:"
        '
        'UltraLabel17
        '
        Appearance151.BackColor = System.Drawing.Color.Transparent
        Appearance151.TextHAlignAsString = "Right"
        Appearance151.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance151
        Me.UltraLabel17.Location = New System.Drawing.Point(15, 3)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel17.Size = New System.Drawing.Size(115, 21)
        Me.UltraLabel17.TabIndex = 13
        Me.UltraLabel17.Text = "Nachname:"
        '
        'Geburtstag
        '
        Appearance143.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Geburtstag.Appearance = Appearance143
        Me.Geburtstag.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance72.BackColor = System.Drawing.Color.Azure
        Appearance72.BackColor2 = System.Drawing.Color.CornflowerBlue
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance72.BorderColor = System.Drawing.Color.White
        Appearance72.ForeColor = System.Drawing.Color.DarkBlue
        Me.Geburtstag.ButtonAppearance = Appearance72
        Me.Geburtstag.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.Geburtstag.Location = New System.Drawing.Point(136, 51)
        Me.Geburtstag.Name = "Geburtstag"
        Me.Geburtstag.Size = New System.Drawing.Size(108, 19)
        Me.Geburtstag.TabIndex = 4
        Me.Geburtstag.Tag = "Val"
        '
        'Vorname
        '
        Me.Vorname.Location = New System.Drawing.Point(136, 27)
        Me.Vorname.MaxLength = 255
        Me.Vorname.Name = "Vorname"
        Me.Vorname.Size = New System.Drawing.Size(208, 21)
        Me.Vorname.TabIndex = 3
        Me.Vorname.Tag = "Text"
        '
        'Nachname
        '
        Me.Nachname.Location = New System.Drawing.Point(136, 3)
        Me.Nachname.MaxLength = 255
        Me.Nachname.Name = "Nachname"
        Me.Nachname.Size = New System.Drawing.Size(208, 21)
        Me.Nachname.TabIndex = 2
        Me.Nachname.Tag = "Text"
        '
        'UltraLabel11
        '
        Appearance12.BackColor = System.Drawing.Color.Silver
        Appearance12.BackColor2 = System.Drawing.Color.White
        Me.UltraLabel11.Appearance = Appearance12
        Me.UltraLabel11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel11.Location = New System.Drawing.Point(0, 82)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(474, 1)
        Me.UltraLabel11.TabIndex = 2
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraButton1)
        Me.UltraTabPageControl1.Controls.Add(Me.LabelFormattedInfo)
        Me.UltraTabPageControl1.Controls.Add(Me.comboAP)
        Me.UltraTabPageControl1.Controls.Add(Me.Matchcode)
        Me.UltraTabPageControl1.Controls.Add(Me.KzAktiv)
        Me.UltraTabPageControl1.Controls.Add(Me.KzR)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(474, 83)
        '
        'UltraButton1
        '
        Appearance160.BackColor = System.Drawing.Color.Lavender
        Appearance160.BorderColor = System.Drawing.Color.Silver
        Me.UltraButton1.Appearance = Appearance160
        Me.UltraButton1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.UltraButton1.Location = New System.Drawing.Point(290, 64)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(120, 27)
        Me.UltraButton1.TabIndex = 11
        Me.UltraButton1.UseAppStyling = False
        Me.UltraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelFormattedInfo
        '
        Me.LabelFormattedInfo.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.LabelFormattedInfo.AutoSize = True
        Me.LabelFormattedInfo.Location = New System.Drawing.Point(184, 15)
        Me.LabelFormattedInfo.Name = "LabelFormattedInfo"
        Me.LabelFormattedInfo.Padding = New System.Drawing.Size(10, 10)
        Me.LabelFormattedInfo.Size = New System.Drawing.Size(42, 33)
        Me.LabelFormattedInfo.TabIndex = 10
        Me.LabelFormattedInfo.TabStop = True
        Me.LabelFormattedInfo.Value = "Info"
        '
        'comboAP
        '
        Me.comboAP.CalcManager = Me.UltraCalcManager1
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.comboAP.DisplayLayout.Appearance = Appearance35
        Me.comboAP.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.comboAP.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.comboAP.DisplayLayout.GroupByBox.Appearance = Appearance9
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboAP.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance8
        Me.comboAP.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance33.BackColor2 = System.Drawing.SystemColors.Control
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance33.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboAP.DisplayLayout.GroupByBox.PromptAppearance = Appearance33
        Me.comboAP.DisplayLayout.MaxColScrollRegions = 1
        Me.comboAP.DisplayLayout.MaxRowScrollRegions = 1
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comboAP.DisplayLayout.Override.ActiveCellAppearance = Appearance34
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.comboAP.DisplayLayout.Override.ActiveRowAppearance = Appearance30
        Me.comboAP.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.comboAP.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Me.comboAP.DisplayLayout.Override.CardAreaAppearance = Appearance29
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Appearance28.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.comboAP.DisplayLayout.Override.CellAppearance = Appearance28
        Me.comboAP.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.comboAP.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.comboAP.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance6.TextHAlignAsString = "Left"
        Me.comboAP.DisplayLayout.Override.HeaderAppearance = Appearance6
        Me.comboAP.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.comboAP.DisplayLayout.Override.HeaderStyle = CType(2, Infragistics.Win.HeaderStyle)
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.comboAP.DisplayLayout.Override.RowAppearance = Appearance13
        Me.comboAP.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.comboAP.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Me.comboAP.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.comboAP.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.comboAP.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.comboAP.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.comboAP.Location = New System.Drawing.Point(28, 12)
        Me.comboAP.Name = "comboAP"
        Me.comboAP.Size = New System.Drawing.Size(43, 22)
        Me.comboAP.TabIndex = 9
        '
        'UltraCalcManager1
        '
        Me.UltraCalcManager1.ContainingControl = Me
        '
        'Matchcode
        '
        Me.Matchcode.Location = New System.Drawing.Point(77, 13)
        Me.Matchcode.MaxLength = 50
        Me.Matchcode.Name = "Matchcode"
        Me.Matchcode.Size = New System.Drawing.Size(47, 21)
        Me.Matchcode.TabIndex = 5
        Me.Matchcode.Tag = "Text"
        Me.Matchcode.Visible = False
        '
        'KzAktiv
        '
        Me.KzAktiv.BackColor = System.Drawing.Color.Transparent
        Me.KzAktiv.BackColorInternal = System.Drawing.Color.Transparent
        Me.KzAktiv.Checked = True
        Me.KzAktiv.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KzAktiv.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.KzAktiv.Location = New System.Drawing.Point(28, 65)
        Me.KzAktiv.Name = "KzAktiv"
        Me.KzAktiv.Size = New System.Drawing.Size(134, 16)
        Me.KzAktiv.TabIndex = 0
        Me.KzAktiv.Tag = "Val"
        Me.KzAktiv.Text = "Adresse ist aktiv"
        Me.KzAktiv.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.KzAktiv.Visible = False
        '
        'KzR
        '
        Me.KzR.BackColor = System.Drawing.Color.Transparent
        Me.KzR.BackColorInternal = System.Drawing.Color.Transparent
        Me.KzR.Checked = True
        Me.KzR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KzR.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.KzR.Location = New System.Drawing.Point(28, 40)
        Me.KzR.Name = "KzR"
        Me.KzR.Size = New System.Drawing.Size(134, 16)
        Me.KzR.TabIndex = 3
        Me.KzR.Tag = "Val"
        Me.KzR.Text = "Rechnungsadresse"
        Me.KzR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.KzR.Visible = False
        '
        'UltraExplorerBarContainerControl2
        '
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.LabelSavePhone)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.GridPhone)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.GroupToolsPhone)
        Me.UltraExplorerBarContainerControl2.Location = New System.Drawing.Point(7, 28)
        Me.UltraExplorerBarContainerControl2.Name = "UltraExplorerBarContainerControl2"
        Me.UltraExplorerBarContainerControl2.Size = New System.Drawing.Size(254, 292)
        Me.UltraExplorerBarContainerControl2.TabIndex = 1
        '
        'LabelSavePhone
        '
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.FontData.SizeInPoints = 10.0!
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        Me.LabelSavePhone.Appearance = Appearance20
        Me.LabelSavePhone.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelSavePhone.Location = New System.Drawing.Point(0, 27)
        Me.LabelSavePhone.Name = "LabelSavePhone"
        Me.LabelSavePhone.Size = New System.Drawing.Size(152, 265)
        Me.LabelSavePhone.TabIndex = 5
        Me.LabelSavePhone.Text = "Telefonverbindungen: der neue Datensatz muss zuerst gespeichert werden. Klicken S" & _
            "ie hier, um die Angaben jetzt zu speichern."
        Me.LabelSavePhone.UseAppStyling = False
        Me.LabelSavePhone.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GridPhone
        '
        Me.GridPhone.CalcManager = Me.UltraCalcManager1
        Me.GridPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridPhone.Location = New System.Drawing.Point(0, 27)
        Me.GridPhone.Name = "GridPhone"
        Me.GridPhone.Size = New System.Drawing.Size(254, 265)
        Me.GridPhone.TabIndex = 6
        '
        'GroupToolsPhone
        '
        Appearance3.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupToolsPhone.Appearance = Appearance3
        Me.GroupToolsPhone.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.GroupToolsPhone.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.GroupToolsPhone.ContentPadding.Bottom = 1
        Me.GroupToolsPhone.ContentPadding.Top = 2
        Me.GroupToolsPhone.Controls.Add(Me.ddPhone)
        Me.GroupToolsPhone.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupToolsPhone.Location = New System.Drawing.Point(0, 0)
        Me.GroupToolsPhone.Name = "GroupToolsPhone"
        Me.GroupToolsPhone.Size = New System.Drawing.Size(254, 27)
        Me.GroupToolsPhone.TabIndex = 7
        Me.GroupToolsPhone.UseAppStyling = False
        Me.GroupToolsPhone.Visible = False
        '
        'ddPhone
        '
        Appearance17.ForeColor = System.Drawing.Color.DimGray
        Appearance17.Image = "vista_phone1a.ico"
        Me.ddPhone.Appearance = Appearance17
        Me.ddPhone.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.ddPhone.Dock = System.Windows.Forms.DockStyle.Left
        Me.ddPhone.ImageList = Me.ImageListPhones16
        Me.ddPhone.Location = New System.Drawing.Point(1, 2)
        Me.ddPhone.Name = "ddPhone"
        Me.ddPhone.PopupItemKey = "popPhone"
        Me.ddPhone.PopupItemProvider = Me.UltraToolbarsManager1
        Me.ddPhone.ShowFocusRect = False
        Me.ddPhone.ShowOutline = False
        Me.ddPhone.Size = New System.Drawing.Size(101, 23)
        Me.ddPhone.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.ddPhone.TabIndex = 26
        Me.ddPhone.TabStop = False
        Me.ddPhone.Text = "Bearbeiten"
        Me.ddPhone.UseAppStyling = False
        Me.ddPhone.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ImageListPhones16
        '
        Me.ImageListPhones16.ImageStream = CType(resources.GetObject("ImageListPhones16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListPhones16.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListPhones16.Images.SetKeyName(0, "fon_blue_small.ico")
        Me.ImageListPhones16.Images.SetKeyName(1, "vista_phone_active_small.ico")
        Me.ImageListPhones16.Images.SetKeyName(2, "fax_small.ico")
        Me.ImageListPhones16.Images.SetKeyName(3, "mail_small.ico")
        Me.ImageListPhones16.Images.SetKeyName(4, "earth_small.ico")
        Me.ImageListPhones16.Images.SetKeyName(5, "vista_phone_new3.ico")
        Me.ImageListPhones16.Images.SetKeyName(6, "vista_phone1a.ico")
        Me.ImageListPhones16.Images.SetKeyName(7, "vista_phone1_small.ico")
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraToolbarsManager1.ImageSizeLarge = New System.Drawing.Size(24, 24)
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        OptionSet3.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet3)
        Me.UltraToolbarsManager1.Ribbon.FileMenuStyle = CType(0, Infragistics.Win.UltraWinToolbars.FileMenuStyle)
        Me.UltraToolbarsManager1.Ribbon.QuickAccessToolbar.Visible = False
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = CType(8, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        StateButtonTool3.Checked = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool3, StateButtonTool4, LabelTool2, ButtonTool34})
        Appearance113.FontData.SizeInPoints = 12.0!
        UltraToolbar1.Settings.Appearance = Appearance113
        UltraToolbar1.Settings.PaddingBottom = 3
        UltraToolbar1.Settings.PaddingLeft = 5
        UltraToolbar1.Settings.PaddingRight = 10
        UltraToolbar1.Settings.PaddingTop = 8
        UltraToolbar1.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "UltraToolbar1"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        StateButtonTool7.Checked = True
        StateButtonTool7.ToolbarDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle)
        StateButtonTool8.ToolbarDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle)
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool7, StateButtonTool8, LabelTool7, PopupMenuTool2})
        UltraToolbar2.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.PaddingBottom = 2
        UltraToolbar2.Settings.PaddingLeft = 5
        UltraToolbar2.Settings.PaddingRight = 5
        UltraToolbar2.Settings.PaddingTop = 2
        UltraToolbar2.Text = "UltraToolbar2"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        ButtonTool1.SharedPropsInternal.Caption = "Löschen"
        ButtonTool2.SharedPropsInternal.Caption = "Bearbeiten"
        ButtonTool3.SharedPropsInternal.Caption = "Telefon"
        ButtonTool3.SharedPropsInternal.Category = "phone"
        ButtonTool3.SharedPropsInternal.Tag = CType(0, Short)
        ButtonTool4.SharedPropsInternal.Caption = "Fax"
        ButtonTool4.SharedPropsInternal.Category = "phone"
        ButtonTool4.SharedPropsInternal.Tag = CType(2, Short)
        ButtonTool5.SharedPropsInternal.Caption = "Mobiltelefon"
        ButtonTool5.SharedPropsInternal.Category = "phone"
        ButtonTool5.SharedPropsInternal.Tag = CType(1, Short)
        ButtonTool6.SharedPropsInternal.Caption = "E-Mail Adresse"
        ButtonTool6.SharedPropsInternal.Category = "mail"
        ButtonTool6.SharedPropsInternal.Tag = CType(3, Short)
        ButtonTool7.SharedPropsInternal.Caption = "Homepage (Internet-Adresse)"
        ButtonTool7.SharedPropsInternal.Category = "mail"
        ButtonTool7.SharedPropsInternal.Tag = CType(4, Short)
        ButtonTool8.SharedPropsInternal.Caption = "Bankverbindung"
        PopupMenuTool3.SharedPropsInternal.Caption = "Telefon"
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool4, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool18, ButtonTool19, ButtonTool12, ButtonTool14})
        PopupMenuTool5.SharedPropsInternal.Caption = "Bank"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool20, ButtonTool16, ButtonTool17})
        LabelTool5.SharedPropsInternal.Caption = "Neu hinzufügen:"
        ButtonTool21.SharedPropsInternal.Caption = "Neuer Kontakt"
        ButtonTool21.SharedPropsInternal.Category = "AP"
        ButtonTool22.SharedPropsInternal.Caption = "Vorhandender Kontakt"
        ButtonTool22.SharedPropsInternal.Category = "AP"
        ButtonTool23.SharedPropsInternal.Caption = "Kontakt-Details bearbeiten"
        ButtonTool23.SharedPropsInternal.Category = "AP"
        ButtonTool24.SharedPropsInternal.Caption = "Ansprechpartner-Zuordnung bearbeiten"
        ButtonTool24.SharedPropsInternal.Category = "AP"
        ButtonTool25.SharedPropsInternal.Caption = "Kontakt komplett löschen"
        ButtonTool25.SharedPropsInternal.Category = "AP"
        ButtonTool26.SharedPropsInternal.Caption = "Ansprechpartner-Zuordnung aufheben"
        ButtonTool26.SharedPropsInternal.Category = "AP"
        PopupMenuTool6.SharedPropsInternal.Caption = "Ansprechpartner"
        ButtonTool29.InstanceProps.IsFirstInGroup = True
        ButtonTool31.InstanceProps.IsFirstInGroup = True
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool6, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32})
        PopupControlContainerTool1.ControlName = "LabelFormattedInfo"
        PopupControlContainerTool1.SharedPropsInternal.Caption = "Info"
        LabelTool11.SharedPropsInternal.Spring = True
        ButtonTool35.SharedPropsInternal.Caption = "Status"
        StateButtonTool1.Checked = True
        StateButtonTool1.OptionSetKey = "cType"
        StateButtonTool1.SharedPropsInternal.Caption = "Firma  "
        StateButtonTool1.SharedPropsInternal.Category = "cType"
        StateButtonTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        StateButtonTool2.OptionSetKey = "cType"
        StateButtonTool2.SharedPropsInternal.Caption = "Person  "
        StateButtonTool2.SharedPropsInternal.Category = "cType"
        StateButtonTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool5.Checked = True
        StateButtonTool5.SharedPropsInternal.Caption = "Kundenliste"
        StateButtonTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        StateButtonTool5.ToolbarDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle)
        StateButtonTool6.SharedPropsInternal.Caption = "Lieferantenliste"
        StateButtonTool6.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        StateButtonTool6.ToolbarDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle)
        PopupMenuTool1.SharedPropsInternal.Caption = "Status"
        PopupMenuTool1.SharedPropsInternal.ToolTipText = "Status verwalten siehe Stammdaten."
        PopupMenuTool1.SharedPropsInternal.ToolTipTitle = "Adress-Status"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, PopupMenuTool3, PopupMenuTool5, LabelTool5, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26, PopupMenuTool6, PopupControlContainerTool1, LabelTool11, ButtonTool35, StateButtonTool1, StateButtonTool2, StateButtonTool5, StateButtonTool6, PopupMenuTool1})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExplorerBarContainerControl1
        '
        Me.UltraExplorerBarContainerControl1.AutoScroll = True
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.kStatus)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.ZuAb)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.LabelZuAb)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraLabel10)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraLabel9)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.PG)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.KatA)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraLabel14)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.Debitor)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.KatB)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.Kreditor)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraLabel13)
        Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(254, 295)
        Me.UltraExplorerBarContainerControl1.TabIndex = 0
        Me.UltraExplorerBarContainerControl1.Visible = False
        '
        'kStatus
        '
        Me.kStatus.Location = New System.Drawing.Point(3, 3)
        Me.kStatus.Name = "kStatus"
        Me.kStatus.Nullable = True
        Me.kStatus.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.kStatus.Size = New System.Drawing.Size(22, 21)
        Me.kStatus.TabIndex = 7
        Me.kStatus.Value = Nothing
        Me.kStatus.Visible = False
        '
        'ZuAb
        '
        Me.ZuAb.FormatString = ""
        Me.ZuAb.ImageTransparentColor = System.Drawing.Color.White
        Me.ZuAb.Location = New System.Drawing.Point(153, 52)
        Me.ZuAb.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.ZuAb.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.ZuAb.MaskInput = "-nnn.nn %"
        Me.ZuAb.MaxValue = 999
        Me.ZuAb.MinValue = -999
        Me.ZuAb.Name = "ZuAb"
        Me.ZuAb.NullText = "0"
        Me.ZuAb.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.ZuAb.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ZuAb.Size = New System.Drawing.Size(82, 21)
        Me.ZuAb.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.ZuAb.TabIndex = 2
        Me.ZuAb.Tag = "Val"
        Me.ZuAb.Value = 1.0R
        '
        'LabelZuAb
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Right"
        Me.LabelZuAb.Appearance = Appearance1
        Me.LabelZuAb.Location = New System.Drawing.Point(31, 52)
        Me.LabelZuAb.Name = "LabelZuAb"
        Me.LabelZuAb.Size = New System.Drawing.Size(100, 37)
        Me.LabelZuAb.TabIndex = 2
        Me.LabelZuAb.Text = "Rabatt / Zuschlag auf Listenpreise:"
        '
        'UltraLabel10
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.TextHAlignAsString = "Right"
        Me.UltraLabel10.Appearance = Appearance15
        Me.UltraLabel10.Location = New System.Drawing.Point(40, 99)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(90, 23)
        Me.UltraLabel10.TabIndex = 5
        Me.UltraLabel10.Text = "Debitor Nr.:"
        '
        'UltraLabel9
        '
        Appearance148.BackColor = System.Drawing.Color.Transparent
        Appearance148.TextHAlignAsString = "Right"
        Me.UltraLabel9.Appearance = Appearance148
        Me.UltraLabel9.Location = New System.Drawing.Point(31, 23)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel9.TabIndex = 5
        Me.UltraLabel9.Text = "Preisgruppe:"
        '
        'PG
        '
        Me.PG.FormatString = ""
        Me.PG.ImageTransparentColor = System.Drawing.Color.White
        Me.PG.Location = New System.Drawing.Point(153, 23)
        Me.PG.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.PG.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.PG.MaxValue = 1000
        Me.PG.MinValue = 0
        Me.PG.Name = "PG"
        Me.PG.NullText = "1"
        Me.PG.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.PG.Size = New System.Drawing.Size(82, 21)
        Me.PG.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.PG.TabIndex = 1
        Me.PG.Value = 1
        '
        'KatA
        '
        Me.KatA.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.KatA.CalcManager = Me.UltraCalcManager1
        Me.KatA.DropDownResizeHandleStyle = CType(3, Infragistics.Win.DropDownResizeHandleStyle)
        Me.KatA.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.KatA.Location = New System.Drawing.Point(17, 202)
        Me.KatA.Name = "KatA"
        Me.KatA.NullText = "- keine -"
        Me.KatA.Size = New System.Drawing.Size(217, 22)
        Me.KatA.TabIndex = 5
        Me.KatA.Tag = "Val"
        '
        'UltraLabel14
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel14.Appearance = Appearance14
        Me.UltraLabel14.Location = New System.Drawing.Point(17, 173)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(112, 23)
        Me.UltraLabel14.TabIndex = 1
        Me.UltraLabel14.Text = "Kategorie (1 + 2):"
        '
        'Debitor
        '
        Me.Debitor.Location = New System.Drawing.Point(136, 99)
        Me.Debitor.MinValue = 0
        Me.Debitor.Name = "Debitor"
        Me.Debitor.Nullable = True
        Me.Debitor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Debitor.Size = New System.Drawing.Size(99, 21)
        Me.Debitor.TabIndex = 3
        '
        'KatB
        '
        Me.KatB.Location = New System.Drawing.Point(17, 227)
        Me.KatB.MaxLength = 255
        Me.KatB.Name = "KatB"
        Me.KatB.Size = New System.Drawing.Size(217, 21)
        Me.KatB.TabIndex = 6
        Me.KatB.Tag = "Text"
        '
        'Kreditor
        '
        Me.Kreditor.Location = New System.Drawing.Point(136, 126)
        Me.Kreditor.MinValue = 0
        Me.Kreditor.Name = "Kreditor"
        Me.Kreditor.Nullable = True
        Me.Kreditor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Kreditor.Size = New System.Drawing.Size(98, 21)
        Me.Kreditor.TabIndex = 4
        '
        'UltraLabel13
        '
        Appearance137.BackColor = System.Drawing.Color.Transparent
        Appearance137.TextHAlignAsString = "Right"
        Me.UltraLabel13.Appearance = Appearance137
        Me.UltraLabel13.Location = New System.Drawing.Point(41, 126)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(90, 23)
        Me.UltraLabel13.TabIndex = 2
        Me.UltraLabel13.Text = "Kreditor Nr.:"
        '
        'UltraExplorerBarContainerControl3
        '
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.LabelSaveAP)
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.GridAP)
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.GroupToolsAP)
        Me.UltraExplorerBarContainerControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl3.Name = "UltraExplorerBarContainerControl3"
        Me.UltraExplorerBarContainerControl3.Size = New System.Drawing.Size(254, 295)
        Me.UltraExplorerBarContainerControl3.TabIndex = 2
        Me.UltraExplorerBarContainerControl3.Visible = False
        '
        'LabelSaveAP
        '
        Appearance233.BackColor = System.Drawing.Color.White
        Appearance233.FontData.SizeInPoints = 10.0!
        Appearance233.ForeColor = System.Drawing.Color.Gray
        Appearance233.TextHAlignAsString = "Center"
        Appearance233.TextVAlignAsString = "Middle"
        Me.LabelSaveAP.Appearance = Appearance233
        Me.LabelSaveAP.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelSaveAP.Location = New System.Drawing.Point(0, 27)
        Me.LabelSaveAP.Name = "LabelSaveAP"
        Me.LabelSaveAP.Size = New System.Drawing.Size(104, 268)
        Me.LabelSaveAP.TabIndex = 6
        Me.LabelSaveAP.Text = "Telefonverbindungen: der neue Datensatz muss zuerst gespeichert werden. Klicken S" & _
            "ie hier, um die Angaben jetzt zu speichern."
        Me.LabelSaveAP.UseAppStyling = False
        Me.LabelSaveAP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GridAP
        '
        Me.GridAP.CalcManager = Me.UltraCalcManager1
        Me.GridAP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAP.Location = New System.Drawing.Point(0, 27)
        Me.GridAP.Name = "GridAP"
        Me.GridAP.Size = New System.Drawing.Size(254, 268)
        Me.GridAP.TabIndex = 3
        '
        'GroupToolsAP
        '
        Appearance88.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupToolsAP.Appearance = Appearance88
        Me.GroupToolsAP.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.GroupToolsAP.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.GroupToolsAP.ContentPadding.Bottom = 1
        Me.GroupToolsAP.ContentPadding.Top = 2
        Me.GroupToolsAP.Controls.Add(Me.cmdAddAP)
        Me.GroupToolsAP.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupToolsAP.Location = New System.Drawing.Point(0, 0)
        Me.GroupToolsAP.Name = "GroupToolsAP"
        Me.GroupToolsAP.Size = New System.Drawing.Size(254, 27)
        Me.GroupToolsAP.TabIndex = 8
        Me.GroupToolsAP.UseAppStyling = False
        Me.GroupToolsAP.Visible = False
        '
        'cmdAddAP
        '
        Appearance114.ForeColor = System.Drawing.Color.DimGray
        Appearance114.Image = resources.GetObject("Appearance114.Image")
        Me.cmdAddAP.Appearance = Appearance114
        Me.cmdAddAP.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.cmdAddAP.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdAddAP.Location = New System.Drawing.Point(1, 2)
        Me.cmdAddAP.Name = "cmdAddAP"
        Me.cmdAddAP.PopupItemKey = "popAP"
        Me.cmdAddAP.PopupItemProvider = Me.UltraToolbarsManager1
        Me.cmdAddAP.ShowFocusRect = False
        Me.cmdAddAP.ShowOutline = False
        Me.cmdAddAP.Size = New System.Drawing.Size(112, 23)
        Me.cmdAddAP.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.cmdAddAP.TabIndex = 28
        Me.cmdAddAP.TabStop = False
        Me.cmdAddAP.Text = "Bearbeiten"
        Me.cmdAddAP.UseAppStyling = False
        Me.cmdAddAP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraExplorerBarContainerControl4
        '
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.LabelSaveBank)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.GridBank)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.GroupToolsBank)
        Me.UltraExplorerBarContainerControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl4.Name = "UltraExplorerBarContainerControl4"
        Me.UltraExplorerBarContainerControl4.Size = New System.Drawing.Size(254, 295)
        Me.UltraExplorerBarContainerControl4.TabIndex = 3
        Me.UltraExplorerBarContainerControl4.Visible = False
        '
        'LabelSaveBank
        '
        Appearance132.BackColor = System.Drawing.Color.White
        Appearance132.FontData.SizeInPoints = 10.0!
        Appearance132.ForeColor = System.Drawing.Color.Gray
        Appearance132.TextHAlignAsString = "Center"
        Appearance132.TextVAlignAsString = "Middle"
        Me.LabelSaveBank.Appearance = Appearance132
        Me.LabelSaveBank.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelSaveBank.Location = New System.Drawing.Point(0, 27)
        Me.LabelSaveBank.Name = "LabelSaveBank"
        Me.LabelSaveBank.Size = New System.Drawing.Size(115, 268)
        Me.LabelSaveBank.TabIndex = 6
        Me.LabelSaveBank.Text = "Telefonverbindungen: der neue Datensatz muss zuerst gespeichert werden. Klicken S" & _
            "ie hier, um die Angaben jetzt zu speichern."
        Me.LabelSaveBank.UseAppStyling = False
        Me.LabelSaveBank.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GridBank
        '
        Me.GridBank.CalcManager = Me.UltraCalcManager1
        Me.GridBank.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridBank.Location = New System.Drawing.Point(0, 27)
        Me.GridBank.Name = "GridBank"
        Me.GridBank.Size = New System.Drawing.Size(254, 268)
        Me.GridBank.TabIndex = 2
        '
        'GroupToolsBank
        '
        Appearance131.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupToolsBank.Appearance = Appearance131
        Me.GroupToolsBank.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.GroupToolsBank.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.GroupToolsBank.ContentPadding.Bottom = 1
        Me.GroupToolsBank.ContentPadding.Top = 2
        Me.GroupToolsBank.Controls.Add(Me.cmdBankDel)
        Me.GroupToolsBank.Controls.Add(Me.cmdBankEdit)
        Me.GroupToolsBank.Controls.Add(Me.cmdBankNeu)
        Me.GroupToolsBank.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupToolsBank.Location = New System.Drawing.Point(0, 0)
        Me.GroupToolsBank.Name = "GroupToolsBank"
        Me.GroupToolsBank.Size = New System.Drawing.Size(254, 27)
        Me.GroupToolsBank.TabIndex = 9
        Me.GroupToolsBank.UseAppStyling = False
        Me.GroupToolsBank.Visible = False
        '
        'cmdBankDel
        '
        Appearance101.ForeColor = System.Drawing.Color.DimGray
        Appearance101.Image = "delete_vista.ico"
        Me.cmdBankDel.Appearance = Appearance101
        Me.cmdBankDel.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.cmdBankDel.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdBankDel.ImageList = Me.ImageList1
        Me.cmdBankDel.Location = New System.Drawing.Point(152, 2)
        Me.cmdBankDel.Name = "cmdBankDel"
        Me.cmdBankDel.ShowFocusRect = False
        Me.cmdBankDel.ShowOutline = False
        Me.cmdBankDel.Size = New System.Drawing.Size(82, 23)
        Me.cmdBankDel.TabIndex = 0
        Me.cmdBankDel.TabStop = False
        Me.cmdBankDel.Text = "Löschen"
        Me.cmdBankDel.UseAppStyling = False
        Me.cmdBankDel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "document_plain_new.ico")
        Me.ImageList1.Images.SetKeyName(1, "pen_edit1.ico")
        Me.ImageList1.Images.SetKeyName(2, "delete_vista.ico")
        '
        'cmdBankEdit
        '
        Appearance48.ForeColor = System.Drawing.Color.DimGray
        Appearance48.Image = "pen_edit1.ico"
        Me.cmdBankEdit.Appearance = Appearance48
        Me.cmdBankEdit.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.cmdBankEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdBankEdit.ImageList = Me.ImageList1
        Me.cmdBankEdit.Location = New System.Drawing.Point(63, 2)
        Me.cmdBankEdit.Name = "cmdBankEdit"
        Me.cmdBankEdit.ShowFocusRect = False
        Me.cmdBankEdit.ShowOutline = False
        Me.cmdBankEdit.Size = New System.Drawing.Size(89, 23)
        Me.cmdBankEdit.TabIndex = 1
        Me.cmdBankEdit.TabStop = False
        Me.cmdBankEdit.Text = "Bearbeiten"
        Me.cmdBankEdit.UseAppStyling = False
        Me.cmdBankEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdBankNeu
        '
        Appearance16.ForeColor = System.Drawing.Color.DimGray
        Appearance16.Image = "document_plain_new.ico"
        Me.cmdBankNeu.Appearance = Appearance16
        Me.cmdBankNeu.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.cmdBankNeu.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdBankNeu.ImageList = Me.ImageList1
        Me.cmdBankNeu.Location = New System.Drawing.Point(1, 2)
        Me.cmdBankNeu.Name = "cmdBankNeu"
        Me.cmdBankNeu.ShowFocusRect = False
        Me.cmdBankNeu.ShowOutline = False
        Me.cmdBankNeu.Size = New System.Drawing.Size(62, 23)
        Me.cmdBankNeu.TabIndex = 2
        Me.cmdBankNeu.TabStop = False
        Me.cmdBankNeu.Text = "Neu"
        Me.cmdBankNeu.UseAppStyling = False
        Me.cmdBankNeu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'AnrID
        '
        Me.AnrID.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Appearance37.BorderColor = System.Drawing.Color.SteelBlue
        Me.AnrID.Appearance = Appearance37
        Me.AnrID.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.AnrID.CalcManager = Me.UltraCalcManager1
        Me.AnrID.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.AnrID.Location = New System.Drawing.Point(136, 3)
        Me.AnrID.Name = "AnrID"
        Me.AnrID.Size = New System.Drawing.Size(139, 20)
        Me.AnrID.TabIndex = 0
        Me.AnrID.Tag = "Val"
        '
        'LabelAnrID
        '
        Me.LabelAnrID.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance36.BackColor = System.Drawing.Color.Transparent
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextVAlignAsString = "Middle"
        Me.LabelAnrID.Appearance = Appearance36
        Me.LabelAnrID.AutoSize = True
        Me.LabelAnrID.Location = New System.Drawing.Point(56, 6)
        Me.LabelAnrID.Name = "LabelAnrID"
        Me.LabelAnrID.Padding = New System.Drawing.Size(1, 0)
        Me.LabelAnrID.Size = New System.Drawing.Size(74, 14)
        Me.LabelAnrID.TabIndex = 12
        Me.LabelAnrID.Text = "Anrede, Titel:"
        '
        'Titel
        '
        Me.Titel.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Appearance40.BorderColor = System.Drawing.Color.SteelBlue
        Me.Titel.Appearance = Appearance40
        Me.Titel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Titel.CalcManager = Me.UltraCalcManager1
        Me.Titel.Location = New System.Drawing.Point(281, 3)
        Me.Titel.Name = "Titel"
        Me.Titel.Size = New System.Drawing.Size(156, 20)
        Me.Titel.TabIndex = 1
        Me.Titel.Tag = "Text"
        '
        'UltraLabel6
        '
        Appearance42.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance42
        Me.UltraLabel6.Location = New System.Drawing.Point(15, 211)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(115, 23)
        Me.UltraLabel6.TabIndex = 1
        Me.UltraLabel6.Text = "Mahnverfahren:"
        '
        'UltraLabel8
        '
        Appearance53.TextHAlignAsString = "Right"
        Me.UltraLabel8.Appearance = Appearance53
        Me.UltraLabel8.Location = New System.Drawing.Point(9, 180)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(121, 23)
        Me.UltraLabel8.TabIndex = 4
        Me.UltraLabel8.Text = "Zahlungsziel:"
        '
        'MS
        '
        Me.MS.CalcManager = Me.UltraCalcManager1
        Me.MS.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.MS.Location = New System.Drawing.Point(136, 210)
        Me.MS.Name = "MS"
        Me.MS.Size = New System.Drawing.Size(301, 22)
        Me.MS.TabIndex = 7
        Me.MS.Tag = "Val"
        '
        'ZZID
        '
        Me.ZZID.CalcManager = Me.UltraCalcManager1
        Me.ZZID.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ZZID.Location = New System.Drawing.Point(136, 180)
        Me.ZZID.Name = "ZZID"
        Me.ZZID.Size = New System.Drawing.Size(301, 22)
        Me.ZZID.TabIndex = 6
        Me.ZZID.Tag = "Val"
        '
        'UltraLabel15
        '
        Appearance54.TextHAlignAsString = "Right"
        Me.UltraLabel15.Appearance = Appearance54
        Me.UltraLabel15.Location = New System.Drawing.Point(40, 136)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(90, 33)
        Me.UltraLabel15.TabIndex = 8
        Me.UltraLabel15.Text = "Umsatzsteuer- Ident Nr.:"
        '
        'USID
        '
        Me.USID.Location = New System.Drawing.Point(136, 138)
        Me.USID.MaxLength = 50
        Me.USID.Name = "USID"
        Me.USID.Size = New System.Drawing.Size(112, 21)
        Me.USID.TabIndex = 5
        Me.USID.Tag = "Text"
        '
        'Bemerkung
        '
        Me.Bemerkung.AcceptsReturn = True
        Appearance49.BorderColor = System.Drawing.Color.SteelBlue
        Me.Bemerkung.Appearance = Appearance49
        Me.Bemerkung.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Bemerkung.Location = New System.Drawing.Point(136, 253)
        Me.Bemerkung.Multiline = True
        Me.Bemerkung.Name = "Bemerkung"
        Me.Bemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.Bemerkung.Size = New System.Drawing.Size(301, 60)
        Me.Bemerkung.TabIndex = 8
        Me.Bemerkung.Tag = "Text"
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(539, 157)
        '
        'UltraLabel4
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance4
        Me.UltraLabel4.Location = New System.Drawing.Point(15, 96)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel4.Size = New System.Drawing.Size(115, 21)
        Me.UltraLabel4.TabIndex = 8
        Me.UltraLabel4.Text = "Land:"
        '
        'UltraLabel3
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.Location = New System.Drawing.Point(15, 21)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel3.Size = New System.Drawing.Size(115, 21)
        Me.UltraLabel3.TabIndex = 7
        Me.UltraLabel3.Text = "Strasse:"
        '
        'UltraLabel2
        '
        Appearance238.BackColor = System.Drawing.Color.Transparent
        Appearance238.TextHAlignAsString = "Right"
        Appearance238.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance238
        Me.UltraLabel2.Location = New System.Drawing.Point(15, 72)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(115, 21)
        Me.UltraLabel2.TabIndex = 6
        Me.UltraLabel2.Text = "Postfach:"
        '
        'UltraLabel1
        '
        Appearance214.BackColor = System.Drawing.Color.Transparent
        Appearance214.TextHAlignAsString = "Right"
        Appearance214.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance214
        Me.UltraLabel1.Location = New System.Drawing.Point(15, 45)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(115, 21)
        Me.UltraLabel1.TabIndex = 5
        Me.UltraLabel1.Text = "PLZ / Ort:"
        '
        'PLZ
        '
        Me.PLZ.Location = New System.Drawing.Point(136, 45)
        Me.PLZ.MaxLength = 50
        Me.PLZ.Name = "PLZ"
        Me.PLZ.Size = New System.Drawing.Size(78, 21)
        Me.PLZ.TabIndex = 1
        Me.PLZ.Tag = "Text"
        '
        'Ort
        '
        Me.Ort.Location = New System.Drawing.Point(220, 45)
        Me.Ort.MaxLength = 255
        Me.Ort.Name = "Ort"
        Me.Ort.Size = New System.Drawing.Size(217, 21)
        Me.Ort.TabIndex = 2
        Me.Ort.Tag = "Text"
        '
        'Land
        '
        Me.Land.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.Land.CalcManager = Me.UltraCalcManager1
        Me.Land.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.Land.Location = New System.Drawing.Point(136, 96)
        Me.Land.Name = "Land"
        Me.Land.Size = New System.Drawing.Size(301, 22)
        Me.Land.TabIndex = 4
        Me.Land.Tag = "Text"
        '
        'PF
        '
        Me.PF.Location = New System.Drawing.Point(136, 72)
        Me.PF.MaxLength = 50
        Me.PF.Name = "PF"
        Me.PF.Size = New System.Drawing.Size(301, 21)
        Me.PF.TabIndex = 3
        Me.PF.Tag = "Text"
        '
        'Strasse
        '
        Me.Strasse.Location = New System.Drawing.Point(136, 21)
        Me.Strasse.MaxLength = 255
        Me.Strasse.Name = "Strasse"
        Me.Strasse.Size = New System.Drawing.Size(301, 21)
        Me.Strasse.TabIndex = 0
        Me.Strasse.Tag = "Text"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(707, 158)
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(707, 158)
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(705, 278)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(705, 278)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(705, 183)
        '
        'frmAdresse_Fill_Panel
        '
        Me.frmAdresse_Fill_Panel.BackColor = System.Drawing.Color.White
        Me.frmAdresse_Fill_Panel.Controls.Add(Me.GroupAdresse)
        Me.frmAdresse_Fill_Panel.Controls.Add(Me.UltraTabControl2)
        Me.frmAdresse_Fill_Panel.Controls.Add(Me.TableLayoutPanel1)
        Me.frmAdresse_Fill_Panel.Controls.Add(Me.GroupDetails)
        Me.frmAdresse_Fill_Panel.Controls.Add(Me.GroupCMD)
        Me.frmAdresse_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmAdresse_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmAdresse_Fill_Panel.Location = New System.Drawing.Point(8, 98)
        Me.frmAdresse_Fill_Panel.Name = "frmAdresse_Fill_Panel"
        Me.frmAdresse_Fill_Panel.Padding = New System.Windows.Forms.Padding(0, 18, 0, 0)
        Me.frmAdresse_Fill_Panel.Size = New System.Drawing.Size(764, 494)
        Me.frmAdresse_Fill_Panel.TabIndex = 0
        '
        'GroupAdresse
        '
        Appearance229.BackColor = System.Drawing.Color.Transparent
        Me.GroupAdresse.Appearance = Appearance229
        Me.GroupAdresse.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.GroupAdresse.ContentPadding.Bottom = 4
        Me.GroupAdresse.ContentPadding.Left = 14
        Me.GroupAdresse.ContentPadding.Right = 14
        Me.GroupAdresse.Controls.Add(Me.UltraLabel21)
        Me.GroupAdresse.Controls.Add(Me.Bemerkung)
        Me.GroupAdresse.Controls.Add(Me.MS)
        Me.GroupAdresse.Controls.Add(Me.UltraLabel8)
        Me.GroupAdresse.Controls.Add(Me.ZZID)
        Me.GroupAdresse.Controls.Add(Me.UltraLabel6)
        Me.GroupAdresse.Controls.Add(Me.UltraLabel15)
        Me.GroupAdresse.Controls.Add(Me.Strasse)
        Me.GroupAdresse.Controls.Add(Me.USID)
        Me.GroupAdresse.Controls.Add(Me.UltraLabel4)
        Me.GroupAdresse.Controls.Add(Me.PF)
        Me.GroupAdresse.Controls.Add(Me.UltraLabel3)
        Me.GroupAdresse.Controls.Add(Me.Land)
        Me.GroupAdresse.Controls.Add(Me.UltraLabel2)
        Me.GroupAdresse.Controls.Add(Me.Ort)
        Me.GroupAdresse.Controls.Add(Me.UltraLabel1)
        Me.GroupAdresse.Controls.Add(Me.PLZ)
        Me.GroupAdresse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupAdresse.Location = New System.Drawing.Point(0, 127)
        Me.GroupAdresse.Name = "GroupAdresse"
        Me.GroupAdresse.Size = New System.Drawing.Size(474, 322)
        Me.GroupAdresse.TabIndex = 2
        Me.GroupAdresse.UseAppStyling = False
        '
        'UltraLabel21
        '
        Appearance208.BackColor = System.Drawing.Color.Transparent
        Appearance208.TextHAlignAsString = "Right"
        Appearance208.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance208
        Me.UltraLabel21.Location = New System.Drawing.Point(15, 253)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel21.Size = New System.Drawing.Size(115, 21)
        Me.UltraLabel21.TabIndex = 10
        Me.UltraLabel21.Text = "Bemerkungen"
        '
        'UltraTabControl2
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Me.UltraTabControl2.Appearance = Appearance5
        Me.UltraTabControl2.BackColorInternal = System.Drawing.Color.White
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 44)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(474, 83)
        Me.UltraTabControl2.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl2.TabIndex = 1
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl4
        UltraTab2.Text = "tab2"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "tab3"
        UltraTab3.Visible = False
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UltraTabControl2.TabStop = False
        Me.UltraTabControl2.UseAppStyling = False
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(474, 83)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 133.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 196.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LabelAnrID, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.AnrID, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Titel, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 18)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(474, 26)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'GroupDetails
        '
        Appearance47.BackColor = System.Drawing.Color.Transparent
        Me.GroupDetails.Appearance = Appearance47
        Me.GroupDetails.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.GroupDetails.ContentPadding.Bottom = 20
        Me.GroupDetails.ContentPadding.Left = 10
        Me.GroupDetails.ContentPadding.Right = 10
        Me.GroupDetails.ContentPadding.Top = 20
        Me.GroupDetails.Controls.Add(Me.UltraExplorerBarDetails)
        Me.GroupDetails.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupDetails.Location = New System.Drawing.Point(474, 18)
        Me.GroupDetails.Name = "GroupDetails"
        Me.GroupDetails.Size = New System.Drawing.Size(290, 431)
        Me.GroupDetails.TabIndex = 2
        Me.GroupDetails.UseAppStyling = False
        '
        'UltraExplorerBarDetails
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.UltraExplorerBarDetails.Appearance = Appearance7
        Me.UltraExplorerBarDetails.BorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.UltraExplorerBarDetails.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.UltraExplorerBarDetails.Controls.Add(Me.UltraExplorerBarContainerControl2)
        Me.UltraExplorerBarDetails.Controls.Add(Me.UltraExplorerBarContainerControl3)
        Me.UltraExplorerBarDetails.Controls.Add(Me.UltraExplorerBarContainerControl4)
        Me.UltraExplorerBarDetails.Dock = System.Windows.Forms.DockStyle.Fill
        ExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl2
        ExplorerBarGroup1.Key = "Phone"
        ExplorerBarGroup1.Text = "Telefon / Internet"
        ExplorerBarGroup2.Container = Me.UltraExplorerBarContainerControl1
        ExplorerBarGroup2.Key = "Profil"
        ExplorerBarGroup2.Text = "Details (Profil)"
        ExplorerBarGroup3.Container = Me.UltraExplorerBarContainerControl3
        ExplorerBarGroup3.Key = "AP"
        ExplorerBarGroup3.Text = "Ansprechpartner"
        ExplorerBarGroup4.Container = Me.UltraExplorerBarContainerControl4
        ExplorerBarGroup4.Key = "Bank"
        ExplorerBarGroup4.Text = "Bank"
        Me.UltraExplorerBarDetails.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ExplorerBarGroup1, ExplorerBarGroup2, ExplorerBarGroup3, ExplorerBarGroup4})
        Me.UltraExplorerBarDetails.GroupSettings.Style = CType(6, Infragistics.Win.UltraWinExplorerBar.GroupStyle)
        Me.UltraExplorerBarDetails.Location = New System.Drawing.Point(11, 20)
        Me.UltraExplorerBarDetails.Name = "UltraExplorerBarDetails"
        Me.UltraExplorerBarDetails.Size = New System.Drawing.Size(268, 390)
        Me.UltraExplorerBarDetails.Style = CType(1, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle)
        Me.UltraExplorerBarDetails.TabIndex = 9
        Me.UltraExplorerBarDetails.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBarDetails.ViewStyle = CType(3, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle)
        '
        'GroupCMD
        '
        Appearance50.BackColor = System.Drawing.Color.Transparent
        Me.GroupCMD.Appearance = Appearance50
        Me.GroupCMD.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.GroupCMD.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupCMD.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupCMD.Location = New System.Drawing.Point(0, 449)
        Me.GroupCMD.Name = "GroupCMD"
        Me.GroupCMD.Size = New System.Drawing.Size(764, 45)
        Me.GroupCMD.TabIndex = 3
        Me.GroupCMD.UseAppStyling = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdClose)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdNext)
        Me.FlowLayoutPanel1.Controls.Add(Me.cmdOK)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(1, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(0, 4, 10, 0)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(762, 44)
        Me.FlowLayoutPanel1.TabIndex = 0
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(672, 7)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(77, 27)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Tag = "C"
        Me.cmdClose.Text = "Schliessen"
        Me.cmdClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdNext
        '
        Me.cmdNext.Location = New System.Drawing.Point(589, 7)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(77, 27)
        Me.cmdNext.TabIndex = 1
        Me.cmdNext.Tag = "SPlus"
        Me.cmdNext.Text = "Nächster"
        Me.cmdNext.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(506, 7)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(77, 27)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Tag = "S"
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_dlgKontakt_Toolbars_Dock_Area_Left
        '
        Me._dlgKontakt_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgKontakt_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgKontakt_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dlgKontakt_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgKontakt_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgKontakt_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 98)
        Me._dlgKontakt_Toolbars_Dock_Area_Left.Name = "_dlgKontakt_Toolbars_Dock_Area_Left"
        Me._dlgKontakt_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 494)
        Me._dlgKontakt_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgKontakt_Toolbars_Dock_Area_Right
        '
        Me._dlgKontakt_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgKontakt_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgKontakt_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dlgKontakt_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgKontakt_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgKontakt_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(772, 98)
        Me._dlgKontakt_Toolbars_Dock_Area_Right.Name = "_dlgKontakt_Toolbars_Dock_Area_Right"
        Me._dlgKontakt_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 494)
        Me._dlgKontakt_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgKontakt_Toolbars_Dock_Area_Top
        '
        Me._dlgKontakt_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgKontakt_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgKontakt_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dlgKontakt_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgKontakt_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgKontakt_Toolbars_Dock_Area_Top.Name = "_dlgKontakt_Toolbars_Dock_Area_Top"
        Me._dlgKontakt_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(780, 98)
        Me._dlgKontakt_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dlgKontakt_Toolbars_Dock_Area_Bottom
        '
        Me._dlgKontakt_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgKontakt_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgKontakt_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dlgKontakt_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgKontakt_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgKontakt_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 592)
        Me._dlgKontakt_Toolbars_Dock_Area_Bottom.Name = "_dlgKontakt_Toolbars_Dock_Area_Bottom"
        Me._dlgKontakt_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(780, 8)
        Me._dlgKontakt_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'dlgKontakt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 600)
        Me.Controls.Add(Me.frmAdresse_Fill_Panel)
        Me.Controls.Add(Me._dlgKontakt_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dlgKontakt_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dlgKontakt_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._dlgKontakt_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgKontakt"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.Zusatz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.Geburtstag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vorname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nachname, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.comboAP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Matchcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KzAktiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KzR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl2.ResumeLayout(False)
        CType(Me.GridPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupToolsPhone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupToolsPhone.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl1.PerformLayout()
        CType(Me.kStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZuAb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KatA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Debitor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KatB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kreditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl3.ResumeLayout(False)
        CType(Me.GridAP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupToolsAP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupToolsAP.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl4.ResumeLayout(False)
        CType(Me.GridBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupToolsBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupToolsBank.ResumeLayout(False)
        CType(Me.AnrID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Titel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZZID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.USID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Land, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Strasse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmAdresse_Fill_Panel.ResumeLayout(False)
        Me.frmAdresse_Fill_Panel.PerformLayout()
        CType(Me.GroupAdresse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupAdresse.ResumeLayout(False)
        Me.GroupAdresse.PerformLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.GroupDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupDetails.ResumeLayout(False)
        CType(Me.UltraExplorerBarDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarDetails.ResumeLayout(False)
        CType(Me.GroupCMD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCMD.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
