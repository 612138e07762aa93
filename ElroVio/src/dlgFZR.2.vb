Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid

Partial Public Class dlgFZR
    Inherits System.Windows.Forms.Form
#Region "Vom Windows Form Designer generierter Code"

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelMenge")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popMeasure")
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popInfo")
        Dim PopupControlContainerTool3 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popInfo2")
        Dim PopupControlContainerTool4 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popMeasure")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelMenge")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgFZR))
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("put")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraDropDownButton1 = New Infragistics.Win.Misc.UltraDropDownButton()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.Stückpreis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblME = New Infragistics.Win.Misc.UltraLabel()
        Me.StückpreisB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txME = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Anzahl = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.GesamtPreisB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.GesamtPreis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Satz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.SatzG = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Bezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdInfo = New Infragistics.Win.Misc.UltraButton()
        Me.UTabCalc = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txInfo2 = New System.Windows.Forms.Label()
        Me.txInfo = New Infragistics.Win.Misc.UltraLabel()
        Me.UGroupAufmass = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TriDivide = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.setUmfang = New Infragistics.Win.Misc.UltraButton()
        Me.Dicke = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.setFG = New Infragistics.Win.Misc.UltraButton()
        Me.setFläche = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.AnzahlA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblHöhe = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelDF = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdCloseBezug1 = New Infragistics.Win.Misc.UltraButton()
        Me.Kanten = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblMEA = New Infragistics.Win.Misc.UltraLabel()
        Me.Fläche = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.checkR = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblLFM = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblQM = New Infragistics.Win.Misc.UltraLabel()
        Me.lblBreite = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdResA = New Infragistics.Win.Misc.UltraButton()
        Me.checkL = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.Ku = New Infragistics.Win.Misc.UltraLabel()
        Me.Ko = New Infragistics.Win.Misc.UltraLabel()
        Me.Kr = New Infragistics.Win.Misc.UltraLabel()
        Me.Kl = New Infragistics.Win.Misc.UltraLabel()
        Me.checkU = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.checkO = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.comboGothA = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel()
        Me.comboGoth = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.checkGoth = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.comboGothM = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.optNetto = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DataSet1 = New System.Data.DataSet()
        Me.TBLGoth = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UGroupCMD = New Infragistics.Win.Misc.UltraGroupBox()
        Me.comboTypeCalc = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.cmdCl = New Infragistics.Win.Misc.UltraButton()
        Me.cmdPlus = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UEGBEinstellungen = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.Einstellungen = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ComboWGP = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me._dlgFZR_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dlgFZR_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dlgFZR_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dlgFZR_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UGroupHead = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LabelInstanceMarge = New Infragistics.Win.Misc.UltraLabel()
        Me.InstanceMarge = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Stückpreis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StückpreisB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Anzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.GesamtPreisB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GesamtPreis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.Satz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.SatzG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.Bezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.UTabCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UTabCalc.SuspendLayout()
        Me.UltraTabSharedControlsPage3.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UGroupAufmass, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupAufmass.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.TriDivide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AnzahlA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kanten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fläche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel24.SuspendLayout()
        CType(Me.checkU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboGothA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboGoth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkGoth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboGothM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBLGoth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UGroupCMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupCMD.SuspendLayout()
        CType(Me.comboTypeCalc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UEGBEinstellungen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UEGBEinstellungen.SuspendLayout()
        Me.Einstellungen.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.ComboWGP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.UGroupHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UGroupHead.SuspendLayout()
        CType(Me.InstanceMarge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraDropDownButton1)
        Me.UltraTabPageControl6.Controls.Add(Me.Stückpreis)
        Me.UltraTabPageControl6.Controls.Add(Me.lblME)
        Me.UltraTabPageControl6.Controls.Add(Me.StückpreisB)
        Me.UltraTabPageControl6.Controls.Add(Me.txME)
        Me.UltraTabPageControl6.Controls.Add(Me.Anzahl)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl6.Controls.Add(Me.Panel9)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 1)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(231, 188)
        '
        'UltraDropDownButton1
        '
        Me.UltraDropDownButton1.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.UltraDropDownButton1.Location = New System.Drawing.Point(201, 33)
        Me.UltraDropDownButton1.Name = "UltraDropDownButton1"
        Me.UltraDropDownButton1.PopupItemKey = "popMeasure"
        Me.UltraDropDownButton1.PopupItemProvider = Me.UltraToolbarsManager1
        Me.UltraDropDownButton1.RightAlignPopup = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraDropDownButton1.Size = New System.Drawing.Size(25, 19)
        Me.UltraDropDownButton1.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.UltraDropDownButton1.TabIndex = 236
        Me.UltraDropDownButton1.TabStop = False
        Me.UltraDropDownButton1.UseAppStyling = False
        Me.UltraDropDownButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolbarsManager1
        '
        Appearance66.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraToolbarsManager1.Appearance = Appearance66
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = CType(8, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool1, PopupControlContainerTool1})
        Appearance77.FontData.SizeInPoints = 10.0!
        UltraToolbar1.Settings.Appearance = Appearance77
        UltraToolbar1.Settings.PaddingBottom = 3
        UltraToolbar1.Settings.PaddingLeft = 5
        UltraToolbar1.Settings.PaddingTop = 5
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        PopupControlContainerTool2.ControlName = "txInfo"
        PopupControlContainerTool2.DropDownArrowStyle = CType(2, Infragistics.Win.UltraWinToolbars.DropDownArrowStyle)
        PopupControlContainerTool2.SharedPropsInternal.Caption = "popInfo"
        PopupControlContainerTool3.ControlName = "txInfo2"
        PopupControlContainerTool3.SharedPropsInternal.Caption = "popInfo2"
        PopupControlContainerTool4.ControlName = "UGroupAufmass"
        PopupControlContainerTool4.DropDownArrowStyle = CType(2, Infragistics.Win.UltraWinToolbars.DropDownArrowStyle)
        PopupControlContainerTool4.SharedPropsInternal.Caption = "Fläche - Umfang - Kanten"
        PopupControlContainerTool4.SharedPropsInternal.ToolTipText = "Mengenberechnung auf Basis von Fläche, Umfang, Kantenmass und Dicke der Artikelposition "
        LabelTool2.SharedPropsInternal.Caption = "Mengenermittlung:"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupControlContainerTool2, PopupControlContainerTool3, PopupControlContainerTool4, LabelTool2})
        Me.UltraToolbarsManager1.UseAppStyling = False
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Stückpreis
        '
        Appearance35.BackColor = System.Drawing.Color.White
        Appearance35.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Stückpreis.Appearance = Appearance35
        Me.Stückpreis.BackColor = System.Drawing.Color.White
        Me.Stückpreis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance36.BackColor = System.Drawing.Color.White
        Appearance36.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance36.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Stückpreis.ButtonAppearance = Appearance36
        Me.Stückpreis.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.Stückpreis.FormatString = ""
        Me.Stückpreis.Location = New System.Drawing.Point(155, 81)
        Me.Stückpreis.MaskInput = "-n,nnn,nnn.nn"
        Me.Stückpreis.Name = "Stückpreis"
        Me.Stückpreis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Stückpreis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Stückpreis.Size = New System.Drawing.Size(40, 19)
        Me.Stückpreis.TabIndex = 3
        Me.Stückpreis.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Stückpreis.Tag = "0"
        Me.Stückpreis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblME
        '
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.lblME.Appearance = Appearance39
        Me.lblME.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblME.Location = New System.Drawing.Point(13, 81)
        Me.lblME.Name = "lblME"
        Me.lblME.Padding = New System.Drawing.Size(1, 0)
        Me.lblME.Size = New System.Drawing.Size(102, 16)
        Me.lblME.TabIndex = 136
        Me.lblME.Text = "Preis pro Stück:"
        Me.lblME.WrapText = False
        '
        'StückpreisB
        '
        Appearance37.BackColor = System.Drawing.Color.White
        Appearance37.BackColor2 = System.Drawing.Color.White
        Appearance37.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.StückpreisB.Appearance = Appearance37
        Me.StückpreisB.BackColor = System.Drawing.Color.White
        Me.StückpreisB.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance38.BackColor = System.Drawing.Color.White
        Appearance38.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance38.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.StückpreisB.ButtonAppearance = Appearance38
        Me.StückpreisB.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.StückpreisB.FormatString = ""
        Me.StückpreisB.Location = New System.Drawing.Point(115, 81)
        Me.StückpreisB.MaskInput = "-n,nnn,nnn.nn"
        Me.StückpreisB.Name = "StückpreisB"
        Me.StückpreisB.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.StückpreisB.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.StückpreisB.Size = New System.Drawing.Size(40, 19)
        Me.StückpreisB.TabIndex = 137
        Me.StückpreisB.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.StückpreisB.Tag = "1"
        Me.StückpreisB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.StückpreisB.Visible = False
        '
        'txME
        '
        Appearance34.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance34.TextHAlignAsString = "Right"
        Me.txME.Appearance = Appearance34
        Me.txME.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txME.Location = New System.Drawing.Point(115, 57)
        Me.txME.Name = "txME"
        Me.txME.Size = New System.Drawing.Size(80, 19)
        Me.txME.TabIndex = 1
        Me.txME.Tag = "0"
        Me.txME.Text = "Stück"
        Me.txME.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Anzahl
        '
        Appearance33.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Anzahl.Appearance = Appearance33
        Me.Anzahl.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Anzahl.FormatString = ""
        Me.Anzahl.Location = New System.Drawing.Point(115, 33)
        Me.Anzahl.MaskInput = "n,nnn,nnn.nn"
        Me.Anzahl.MinValue = 0
        Me.Anzahl.Name = "Anzahl"
        Me.Anzahl.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Anzahl.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Anzahl.Size = New System.Drawing.Size(80, 19)
        Me.Anzahl.TabIndex = 0
        Me.Anzahl.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Anzahl.Tag = "VK"
        Me.Anzahl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Anzahl.Value = 1.0R
        '
        'UltraLabel8
        '
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance32
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(51, 33)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel8.Size = New System.Drawing.Size(64, 16)
        Me.UltraLabel8.TabIndex = 0
        Me.UltraLabel8.Text = "Menge:"
        '
        'UltraLabel1
        '
        Appearance55.TextHAlignAsString = "Right"
        Appearance55.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance55
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(51, 57)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(64, 16)
        Me.UltraLabel1.TabIndex = 139
        Me.UltraLabel1.Text = "ME:"
        Me.ToolTip1.SetToolTip(Me.UltraLabel1, "Mengeneinheit")
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.UltraLabel2)
        Me.Panel9.Controls.Add(Me.GesamtPreisB)
        Me.Panel9.Controls.Add(Me.GesamtPreis)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 153)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(5, 0, 5, 5)
        Me.Panel9.Size = New System.Drawing.Size(231, 35)
        Me.Panel9.TabIndex = 2
        '
        'UltraLabel2
        '
        Appearance57.TextHAlignAsString = "Right"
        Appearance57.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance57
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(59, 8)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(56, 16)
        Me.UltraLabel2.TabIndex = 0
        Me.UltraLabel2.Text = " Preis:"
        '
        'GesamtPreisB
        '
        Appearance50.BackColor = System.Drawing.Color.White
        Appearance50.BackColor2 = System.Drawing.Color.White
        Appearance50.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GesamtPreisB.Appearance = Appearance50
        Me.GesamtPreisB.BackColor = System.Drawing.Color.White
        Me.GesamtPreisB.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance52.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance52.BackColor2 = System.Drawing.Color.LightSlateGray
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance52.BorderColor = System.Drawing.Color.White
        Me.GesamtPreisB.ButtonAppearance = Appearance52
        Me.GesamtPreisB.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.GesamtPreisB.FormatString = ""
        Me.GesamtPreisB.Location = New System.Drawing.Point(155, 6)
        Me.GesamtPreisB.MaskInput = "-n,nnn,nnn.nn"
        Me.GesamtPreisB.Name = "GesamtPreisB"
        Me.GesamtPreisB.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.GesamtPreisB.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.GesamtPreisB.Size = New System.Drawing.Size(32, 19)
        Me.GesamtPreisB.TabIndex = 1
        Me.GesamtPreisB.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.GesamtPreisB.Tag = "3"
        Me.GesamtPreisB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.GesamtPreisB.Visible = False
        '
        'GesamtPreis
        '
        Appearance48.BackColor = System.Drawing.Color.White
        Appearance48.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.GesamtPreis.Appearance = Appearance48
        Me.GesamtPreis.BackColor = System.Drawing.Color.White
        Me.GesamtPreis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.BackColor = System.Drawing.Color.Bisque
        Appearance49.BackColor2 = System.Drawing.Color.SaddleBrown
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.ForeColor = System.Drawing.Color.White
        Me.GesamtPreis.ButtonAppearance = Appearance49
        Me.GesamtPreis.ButtonStyle = CType(2, Infragistics.Win.UIElementButtonStyle)
        Me.GesamtPreis.FormatString = ""
        Me.GesamtPreis.Location = New System.Drawing.Point(115, 6)
        Me.GesamtPreis.MaskInput = "-n,nnn,nnn.nn"
        Me.GesamtPreis.Name = "GesamtPreis"
        Me.GesamtPreis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.GesamtPreis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.GesamtPreis.Size = New System.Drawing.Size(32, 19)
        Me.GesamtPreis.TabIndex = 0
        Me.GesamtPreis.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.GesamtPreis.Tag = "2"
        Me.GesamtPreis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Satz)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(231, 188)
        '
        'Satz
        '
        Appearance43.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Satz.Appearance = Appearance43
        Me.Satz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Satz.FormatString = ""
        Me.Satz.Location = New System.Drawing.Point(82, 77)
        Me.Satz.MaskInput = "{LOC}-nn,nnn,nnn.nn %"
        Me.Satz.Name = "Satz"
        Me.Satz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Satz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Satz.Size = New System.Drawing.Size(105, 19)
        Me.Satz.TabIndex = 126
        Me.Satz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Satz.Tag = "VK"
        Me.Satz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.ForeColor = System.Drawing.Color.Gray
        Appearance44.TextHAlignAsString = "Left"
        Appearance44.TextVAlignAsString = "Bottom"
        Me.UltraLabel12.Appearance = Appearance44
        Me.UltraLabel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel12.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Padding = New System.Drawing.Size(12, 0)
        Me.UltraLabel12.Size = New System.Drawing.Size(231, 52)
        Me.UltraLabel12.TabIndex = 127
        Me.UltraLabel12.Text = "Zuschlagsberechnung in % vom Artikelpreis ohne Zu- und Abschläge."
        Me.UltraLabel12.UseAppStyling = False
        Me.UltraLabel12.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl8.Controls.Add(Me.SatzG)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(231, 188)
        '
        'UltraLabel5
        '
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.ForeColor = System.Drawing.Color.Gray
        Appearance41.TextHAlignAsString = "Left"
        Appearance41.TextVAlignAsString = "Bottom"
        Me.UltraLabel5.Appearance = Appearance41
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Padding = New System.Drawing.Size(12, 0)
        Me.UltraLabel5.Size = New System.Drawing.Size(231, 58)
        Me.UltraLabel5.TabIndex = 128
        Me.UltraLabel5.Text = "Zuschlagsberechnung in % vom Artikelpreis unter Anrechnung der anderen Zu- und Abschläge."
        Me.UltraLabel5.UseAppStyling = False
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'SatzG
        '
        Appearance46.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.SatzG.Appearance = Appearance46
        Me.SatzG.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.SatzG.FormatString = ""
        Me.SatzG.Location = New System.Drawing.Point(82, 77)
        Me.SatzG.MaskInput = "{LOC}-nn,nnn,nnn.nn %"
        Me.SatzG.Name = "SatzG"
        Me.SatzG.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.SatzG.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.SatzG.Size = New System.Drawing.Size(105, 19)
        Me.SatzG.TabIndex = 127
        Me.SatzG.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.SatzG.Tag = "VK"
        Me.SatzG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Bezeichnung)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl4.Controls.Add(Me.UTabCalc)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Padding = New System.Windows.Forms.Padding(14)
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(343, 422)
        '
        'Bezeichnung
        '
        Me.Bezeichnung.AcceptsReturn = True
        Appearance54.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.Bezeichnung.Appearance = Appearance54
        Me.Bezeichnung.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Bezeichnung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bezeichnung.Location = New System.Drawing.Point(14, 40)
        Me.Bezeichnung.Multiline = True
        Me.Bezeichnung.Name = "Bezeichnung"
        Me.Bezeichnung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.Bezeichnung.Size = New System.Drawing.Size(315, 135)
        Me.Bezeichnung.TabIndex = 0
        Me.Bezeichnung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.cmdInfo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(14, 175)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(10, 12, 10, 6)
        Me.Panel2.Size = New System.Drawing.Size(315, 43)
        Me.Panel2.TabIndex = 231
        '
        'cmdInfo
        '
        Appearance1.BackColor = System.Drawing.Color.PowderBlue
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Me.cmdInfo.Appearance = Appearance1
        Me.cmdInfo.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdInfo.Dock = System.Windows.Forms.DockStyle.Left
        Appearance45.BackColor = System.Drawing.Color.Gold
        Me.cmdInfo.HotTrackAppearance = Appearance45
        Me.cmdInfo.Location = New System.Drawing.Point(10, 12)
        Me.cmdInfo.Name = "cmdInfo"
        Me.cmdInfo.Padding = New System.Drawing.Size(5, 0)
        Me.cmdInfo.Size = New System.Drawing.Size(222, 25)
        Me.cmdInfo.TabIndex = 0
        Me.cmdInfo.Text = "Klicken Sie hier für Hinweise"
        Me.cmdInfo.UseAppStyling = False
        Me.cmdInfo.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdInfo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdInfo.Visible = False
        '
        'UTabCalc
        '
        Appearance79.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance79.ForeColor = System.Drawing.Color.DarkBlue
        Appearance79.Image = resources.GetObject("Appearance79.Image")
        Me.UTabCalc.Appearance = Appearance79
        Me.UTabCalc.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UTabCalc.Controls.Add(Me.UltraTabPageControl6)
        Me.UTabCalc.Controls.Add(Me.UltraTabPageControl7)
        Me.UTabCalc.Controls.Add(Me.UltraTabPageControl8)
        Me.UTabCalc.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UTabCalc.Location = New System.Drawing.Point(14, 218)
        Me.UTabCalc.MinTabWidth = 28
        Me.UTabCalc.Name = "UTabCalc"
        Appearance81.FontData.BoldAsString = "True"
        Appearance81.Image = resources.GetObject("Appearance81.Image")
        Me.UTabCalc.SelectedTabAppearance = Appearance81
        Me.UTabCalc.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.Panel9})
        Me.UTabCalc.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UTabCalc.Size = New System.Drawing.Size(315, 190)
        Me.UTabCalc.Style = CType(13, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UTabCalc.TabIndex = 230
        Me.UTabCalc.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.RightTop
        UltraTab1.Key = "M"
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Tag = CType(0, Short)
        UltraTab1.Text = "Menge"
        UltraTab2.Key = "PA"
        UltraTab2.TabPage = Me.UltraTabPageControl7
        UltraTab2.Tag = CType(-1, Short)
        UltraTab2.Text = "% Artikel"
        UltraTab3.Key = "PG"
        UltraTab3.TabPage = Me.UltraTabPageControl8
        UltraTab3.Tag = CType(1, Short)
        UltraTab3.Text = "% Gesamt"
        Me.UTabCalc.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UTabCalc.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        Me.UTabCalc.UseAppStyling = False
        Me.UTabCalc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Controls.Add(Me.Panel9)
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(231, 188)
        '
        'UltraLabel10
        '
        Appearance20.TextVAlignAsString = "Bottom"
        Me.UltraLabel10.Appearance = Appearance20
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel10.Location = New System.Drawing.Point(14, 14)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Padding = New System.Drawing.Size(1, 6)
        Me.UltraLabel10.Size = New System.Drawing.Size(315, 26)
        Me.UltraLabel10.TabIndex = 1
        Me.UltraLabel10.Text = "Bezeichnung:"
        Me.UltraLabel10.UseAppStyling = False
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(343, 422)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.txInfo2)
        Me.UltraTabPageControl2.Controls.Add(Me.txInfo)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(343, 422)
        '
        'txInfo2
        '
        Me.txInfo2.AutoSize = True
        Me.txInfo2.BackColor = System.Drawing.Color.White
        Me.txInfo2.Location = New System.Drawing.Point(69, 70)
        Me.txInfo2.MaximumSize = New System.Drawing.Size(350, 0)
        Me.txInfo2.MinimumSize = New System.Drawing.Size(30, 30)
        Me.txInfo2.Name = "txInfo2"
        Me.txInfo2.Padding = New System.Windows.Forms.Padding(5)
        Me.txInfo2.Size = New System.Drawing.Size(30, 30)
        Me.txInfo2.TabIndex = 207
        '
        'txInfo
        '
        Appearance69.BackColor = System.Drawing.Color.Lavender
        Appearance69.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance69.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Appearance69.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.txInfo.Appearance = Appearance69
        Me.txInfo.AutoSize = True
        Me.txInfo.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txInfo.ImageSize = New System.Drawing.Size(24, 24)
        Me.txInfo.Location = New System.Drawing.Point(69, 33)
        Me.txInfo.MaximumSize = New System.Drawing.Size(350, 0)
        Me.txInfo.MinimumSize = New System.Drawing.Size(30, 30)
        Me.txInfo.Name = "txInfo"
        Me.txInfo.Padding = New System.Drawing.Size(12, 12)
        Me.txInfo.Size = New System.Drawing.Size(30, 30)
        Me.txInfo.TabIndex = 206
        Me.txInfo.UseAppStyling = False
        Me.txInfo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UGroupAufmass
        '
        Appearance56.BackColor = System.Drawing.Color.White
        Appearance56.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.UGroupAufmass.Appearance = Appearance56
        Me.UGroupAufmass.BorderStyle = CType(13, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UGroupAufmass.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.UGroupAufmass.ContentAreaAppearance = Appearance11
        Me.UGroupAufmass.ContentPadding.Bottom = 2
        Me.UGroupAufmass.ContentPadding.Left = 1
        Me.UGroupAufmass.ContentPadding.Right = 1
        Me.UGroupAufmass.Controls.Add(Me.Panel3)
        Appearance47.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.ForeColor = System.Drawing.Color.DimGray
        Me.UGroupAufmass.HeaderAppearance = Appearance47
        Me.UGroupAufmass.HeaderPosition = CType(2, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UGroupAufmass.Location = New System.Drawing.Point(20, 150)
        Me.UGroupAufmass.Name = "UGroupAufmass"
        Me.UGroupAufmass.Size = New System.Drawing.Size(655, 377)
        Me.UGroupAufmass.TabIndex = 228
        Me.UGroupAufmass.UseAppStyling = False
        Me.UGroupAufmass.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.TriDivide)
        Me.Panel3.Controls.Add(Me.UltraLabel16)
        Me.Panel3.Controls.Add(Me.setUmfang)
        Me.Panel3.Controls.Add(Me.Dicke)
        Me.Panel3.Controls.Add(Me.setFG)
        Me.Panel3.Controls.Add(Me.setFläche)
        Me.Panel3.Controls.Add(Me.UltraLabel4)
        Me.Panel3.Controls.Add(Me.UltraLabel14)
        Me.Panel3.Controls.Add(Me.AnzahlA)
        Me.Panel3.Controls.Add(Me.UltraLabel13)
        Me.Panel3.Controls.Add(Me.UltraLabel7)
        Me.Panel3.Controls.Add(Me.UltraLabel17)
        Me.Panel3.Controls.Add(Me.lblHöhe)
        Me.Panel3.Controls.Add(Me.LabelDF)
        Me.Panel3.Controls.Add(Me.cmdCloseBezug1)
        Me.Panel3.Controls.Add(Me.Kanten)
        Me.Panel3.Controls.Add(Me.lblMEA)
        Me.Panel3.Controls.Add(Me.Fläche)
        Me.Panel3.Controls.Add(Me.checkR)
        Me.Panel3.Controls.Add(Me.UltraLabel6)
        Me.Panel3.Controls.Add(Me.lblLFM)
        Me.Panel3.Controls.Add(Me.UltraLabel15)
        Me.Panel3.Controls.Add(Me.lblQM)
        Me.Panel3.Controls.Add(Me.lblBreite)
        Me.Panel3.Controls.Add(Me.cmdResA)
        Me.Panel3.Controls.Add(Me.checkL)
        Me.Panel3.Controls.Add(Me.UltraLabel9)
        Me.Panel3.Controls.Add(Me.Panel13)
        Me.Panel3.Controls.Add(Me.Panel15)
        Me.Panel3.Controls.Add(Me.Panel24)
        Me.Panel3.Controls.Add(Me.checkU)
        Me.Panel3.Controls.Add(Me.checkO)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5, 4, 5, 3)
        Me.Panel3.Size = New System.Drawing.Size(647, 367)
        Me.Panel3.TabIndex = 224
        '
        'TriDivide
        '
        Appearance78.BackColor = System.Drawing.Color.Transparent
        Appearance78.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Me.TriDivide.Appearance = Appearance78
        Me.TriDivide.AutoSize = True
        Me.TriDivide.BackColor = System.Drawing.Color.Transparent
        Me.TriDivide.BackColorInternal = System.Drawing.Color.Transparent
        Me.TriDivide.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.TriDivide.Location = New System.Drawing.Point(348, 133)
        Me.TriDivide.Name = "TriDivide"
        Me.TriDivide.Size = New System.Drawing.Size(158, 17)
        Me.TriDivide.TabIndex = 232
        Me.TriDivide.Text = "3-teilbares Maß verwenden"
        Me.TriDivide.UseAppStyling = False
        Me.TriDivide.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel16
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel16.Appearance = Appearance7
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Location = New System.Drawing.Point(542, 134)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(84, 16)
        Me.UltraLabel16.TabIndex = 231
        Me.UltraLabel16.Text = "Übernehmen:"
        '
        'setUmfang
        '
        Me.setUmfang.Location = New System.Drawing.Point(542, 245)
        Me.setUmfang.Name = "setUmfang"
        Me.setUmfang.Size = New System.Drawing.Size(74, 21)
        Me.setUmfang.TabIndex = 230
        Me.setUmfang.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.setUmfang, "Übernhemen")
        Me.setUmfang.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Dicke
        '
        Appearance75.BorderColor = System.Drawing.Color.Silver
        Me.Dicke.Appearance = Appearance75
        Me.Dicke.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.Dicke.Location = New System.Drawing.Point(104, 66)
        Me.Dicke.Name = "Dicke"
        Me.Dicke.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Dicke.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Dicke.Size = New System.Drawing.Size(88, 19)
        Me.Dicke.TabIndex = 2
        Me.Dicke.TabStop = False
        Me.Dicke.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'setFG
        '
        Me.setFG.Location = New System.Drawing.Point(542, 213)
        Me.setFG.Name = "setFG"
        Me.setFG.Size = New System.Drawing.Size(74, 21)
        Me.setFG.TabIndex = 229
        Me.setFG.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.setFG, "Übernhemen")
        Me.setFG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'setFläche
        '
        Me.setFläche.Location = New System.Drawing.Point(542, 182)
        Me.setFläche.Name = "setFläche"
        Me.setFläche.Size = New System.Drawing.Size(74, 21)
        Me.setFläche.TabIndex = 228
        Me.setFläche.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.setFläche, "Übernhemen")
        Me.setFläche.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Appearance = Appearance58
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(200, 66)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel4.Size = New System.Drawing.Size(32, 16)
        Me.UltraLabel4.TabIndex = 222
        Me.UltraLabel4.Text = "mm"
        '
        'UltraLabel14
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance5
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Location = New System.Drawing.Point(345, 247)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel14.Size = New System.Drawing.Size(60, 16)
        Me.UltraLabel14.TabIndex = 227
        Me.UltraLabel14.Text = "Kanten:"
        '
        'AnzahlA
        '
        Appearance53.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.AnzahlA.Appearance = Appearance53
        Me.AnzahlA.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.AnzahlA.Location = New System.Drawing.Point(104, 30)
        Me.AnzahlA.Name = "AnzahlA"
        Me.AnzahlA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.AnzahlA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.AnzahlA.Size = New System.Drawing.Size(88, 19)
        Me.AnzahlA.TabIndex = 195
        Me.AnzahlA.TabStop = False
        Me.AnzahlA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel13
        '
        Appearance12.ForeColor = System.Drawing.SystemColors.ControlText
        Appearance12.TextVAlignAsString = "Bottom"
        Me.UltraLabel13.Appearance = Appearance12
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Location = New System.Drawing.Point(508, 216)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(37, 16)
        Me.UltraLabel13.TabIndex = 226
        Me.UltraLabel13.Text = "**"
        '
        'UltraLabel7
        '
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance27
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Location = New System.Drawing.Point(48, 30)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel7.Size = New System.Drawing.Size(48, 16)
        Me.UltraLabel7.TabIndex = 196
        Me.UltraLabel7.Text = "Anzahl:"
        '
        'UltraLabel17
        '
        Appearance85.TextHAlignAsString = "Right"
        Appearance85.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance85
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Location = New System.Drawing.Point(345, 216)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel17.Size = New System.Drawing.Size(60, 22)
        Me.UltraLabel17.TabIndex = 224
        Me.UltraLabel17.Text = "F. gew.:"
        '
        'lblHöhe
        '
        Appearance67.TextHAlignAsString = "Right"
        Me.lblHöhe.Appearance = Appearance67
        Me.lblHöhe.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHöhe.Location = New System.Drawing.Point(45, 158)
        Me.lblHöhe.Name = "lblHöhe"
        Me.lblHöhe.Padding = New System.Drawing.Size(2, 2)
        Me.lblHöhe.Size = New System.Drawing.Size(208, 18)
        Me.lblHöhe.TabIndex = 176
        Me.lblHöhe.Text = "0,00 cm"
        Me.ToolTip1.SetToolTip(Me.lblHöhe, "Effektives Mass")
        '
        'LabelDF
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Bottom"
        Me.LabelDF.Appearance = Appearance2
        Me.LabelDF.BackColorInternal = System.Drawing.Color.Transparent
        Me.LabelDF.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.LabelDF.Location = New System.Drawing.Point(414, 214)
        Me.LabelDF.Name = "LabelDF"
        Me.LabelDF.Padding = New System.Drawing.Size(2, 0)
        Me.LabelDF.Size = New System.Drawing.Size(88, 21)
        Me.LabelDF.TabIndex = 225
        Me.LabelDF.Text = "0,00"
        Me.LabelDF.UseAppStyling = False
        Me.LabelDF.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdCloseBezug1
        '
        Me.cmdCloseBezug1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdCloseBezug1.Location = New System.Drawing.Point(542, 300)
        Me.cmdCloseBezug1.Name = "cmdCloseBezug1"
        Me.cmdCloseBezug1.Size = New System.Drawing.Size(74, 21)
        Me.cmdCloseBezug1.TabIndex = 1
        Me.cmdCloseBezug1.Text = "Abbrechen"
        Me.ToolTip1.SetToolTip(Me.cmdCloseBezug1, "Speichern nud Schließen")
        Me.cmdCloseBezug1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Kanten
        '
        Appearance3.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance3.FontData.BoldAsString = "True"
        Me.Kanten.Appearance = Appearance3
        Me.Kanten.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.Kanten.FormatString = ""
        Me.Kanten.Location = New System.Drawing.Point(414, 244)
        Me.Kanten.MaskInput = "n,nnn,nnn.nn"
        Me.Kanten.Name = "Kanten"
        Me.Kanten.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Kanten.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Kanten.Size = New System.Drawing.Size(88, 21)
        Me.Kanten.TabIndex = 189
        Me.Kanten.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Kanten.TabStop = False
        Me.Kanten.Tag = "1"
        Me.Kanten.UseAppStyling = False
        Me.Kanten.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMEA
        '
        Appearance60.ForeColor = System.Drawing.SystemColors.ControlText
        Appearance60.TextVAlignAsString = "Bottom"
        Me.lblMEA.Appearance = Appearance60
        Me.lblMEA.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMEA.Location = New System.Drawing.Point(200, 30)
        Me.lblMEA.Name = "lblMEA"
        Me.lblMEA.Padding = New System.Drawing.Size(2, 0)
        Me.lblMEA.Size = New System.Drawing.Size(54, 16)
        Me.lblMEA.TabIndex = 197
        Me.lblMEA.Text = "Stück"
        '
        'Fläche
        '
        Appearance51.BorderColor = System.Drawing.Color.LightSteelBlue
        Appearance51.FontData.BoldAsString = "True"
        Me.Fläche.Appearance = Appearance51
        Me.Fläche.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.Fläche.FormatString = ""
        Me.Fläche.Location = New System.Drawing.Point(414, 182)
        Me.Fläche.MaskInput = "n,nnn,nnn.nn"
        Me.Fläche.Name = "Fläche"
        Me.Fläche.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Fläche.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.Fläche.Size = New System.Drawing.Size(88, 21)
        Me.Fläche.TabIndex = 190
        Me.Fläche.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.Fläche.TabStop = False
        Me.Fläche.Tag = "2"
        Me.Fläche.UseAppStyling = False
        Me.Fläche.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'checkR
        '
        Appearance72.ForeColor = System.Drawing.Color.RoyalBlue
        Me.checkR.Appearance = Appearance72
        Me.checkR.BackColor = System.Drawing.Color.Transparent
        Me.checkR.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkR.Checked = True
        Me.checkR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkR.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkR.Location = New System.Drawing.Point(256, 228)
        Me.checkR.Name = "checkR"
        Me.checkR.Size = New System.Drawing.Size(64, 16)
        Me.checkR.TabIndex = 218
        Me.checkR.TabStop = False
        Me.checkR.Tag = "2"
        Me.checkR.Text = "rechts"
        Me.checkR.UseAppStyling = False
        Me.checkR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel6
        '
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance29
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(348, 185)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Padding = New System.Drawing.Size(1, 0)
        Me.UltraLabel6.Size = New System.Drawing.Size(60, 16)
        Me.UltraLabel6.TabIndex = 194
        Me.UltraLabel6.Text = "Fläche:"
        '
        'lblLFM
        '
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Appearance9.TextVAlignAsString = "Bottom"
        Me.lblLFM.Appearance = Appearance9
        Me.lblLFM.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblLFM.Location = New System.Drawing.Point(508, 244)
        Me.lblLFM.Name = "lblLFM"
        Me.lblLFM.Size = New System.Drawing.Size(37, 16)
        Me.lblLFM.TabIndex = 192
        Me.lblLFM.Text = "lfm"
        '
        'UltraLabel15
        '
        Appearance80.TextHAlignAsString = "Right"
        Appearance80.TextVAlignAsString = "Bottom"
        Me.UltraLabel15.Appearance = Appearance80
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Location = New System.Drawing.Point(24, 57)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel15.Size = New System.Drawing.Size(72, 28)
        Me.UltraLabel15.TabIndex = 223
        Me.UltraLabel15.Text = "addierte Dicke:"
        '
        'lblQM
        '
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQM.Appearance = Appearance4
        Me.lblQM.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblQM.Location = New System.Drawing.Point(508, 185)
        Me.lblQM.Name = "lblQM"
        Me.lblQM.Padding = New System.Drawing.Size(2, 0)
        Me.lblQM.Size = New System.Drawing.Size(35, 16)
        Me.lblQM.TabIndex = 191
        Me.lblQM.Text = "qm"
        '
        'lblBreite
        '
        Me.lblBreite.AutoSize = True
        Me.lblBreite.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBreite.Location = New System.Drawing.Point(93, 278)
        Me.lblBreite.Name = "lblBreite"
        Me.lblBreite.Padding = New System.Drawing.Size(2, 2)
        Me.lblBreite.Size = New System.Drawing.Size(48, 18)
        Me.lblBreite.TabIndex = 175
        Me.lblBreite.Text = "0,00 cm"
        Me.ToolTip1.SetToolTip(Me.lblBreite, "Effektives Mass")
        '
        'cmdResA
        '
        Me.cmdResA.AutoSize = True
        Me.cmdResA.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdResA.Location = New System.Drawing.Point(256, 28)
        Me.cmdResA.Name = "cmdResA"
        Me.cmdResA.Padding = New System.Drawing.Size(2, 0)
        Me.cmdResA.Size = New System.Drawing.Size(84, 22)
        Me.cmdResA.TabIndex = 211
        Me.cmdResA.TabStop = False
        Me.cmdResA.Text = "Zurücksetzen"
        Me.ToolTip1.SetToolTip(Me.cmdResA, "Auf die Mass- und Mengenangaben aus der Artikelposition zurücksetzen.")
        Me.cmdResA.UseAppStyling = False
        Me.cmdResA.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdResA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'checkL
        '
        Appearance70.ForeColor = System.Drawing.Color.RoyalBlue
        Me.checkL.Appearance = Appearance70
        Me.checkL.BackColor = System.Drawing.Color.Transparent
        Me.checkL.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkL.Checked = True
        Me.checkL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkL.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkL.Location = New System.Drawing.Point(256, 188)
        Me.checkL.Name = "checkL"
        Me.checkL.Size = New System.Drawing.Size(64, 16)
        Me.checkL.TabIndex = 212
        Me.checkL.TabStop = False
        Me.checkL.Tag = "0"
        Me.checkL.Text = "links"
        Me.checkL.UseAppStyling = False
        Me.checkL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel9
        '
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.ForeColor = System.Drawing.Color.DimGray
        Me.UltraLabel9.Appearance = Appearance42
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(37, 134)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(224, 16)
        Me.UltraLabel9.TabIndex = 212
        Me.UltraLabel9.Text = "Bearbeitete Kanten / Lfm"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.Controls.Add(Me.Panel21)
        Me.Panel13.Controls.Add(Me.Panel22)
        Me.Panel13.Controls.Add(Me.Panel23)
        Me.Panel13.Location = New System.Drawing.Point(45, 270)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(168, 12)
        Me.Panel13.TabIndex = 173
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.DarkGray
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(3, 4)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(162, 3)
        Me.Panel14.TabIndex = 85
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.Transparent
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(3, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(162, 4)
        Me.Panel21.TabIndex = 84
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.DarkGray
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel22.Location = New System.Drawing.Point(165, 0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(3, 12)
        Me.Panel22.TabIndex = 83
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.DarkGray
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel23.Location = New System.Drawing.Point(0, 0)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(3, 12)
        Me.Panel23.TabIndex = 82
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Panel19)
        Me.Panel15.Controls.Add(Me.Panel18)
        Me.Panel15.Controls.Add(Me.Panel17)
        Me.Panel15.Controls.Add(Me.Panel16)
        Me.Panel15.Location = New System.Drawing.Point(213, 182)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(12, 88)
        Me.Panel15.TabIndex = 174
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.DarkGray
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel19.Location = New System.Drawing.Point(4, 3)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(3, 82)
        Me.Panel19.TabIndex = 86
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.Transparent
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel18.Location = New System.Drawing.Point(0, 3)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(4, 82)
        Me.Panel18.TabIndex = 85
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.DarkGray
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel17.Location = New System.Drawing.Point(0, 85)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(12, 3)
        Me.Panel17.TabIndex = 84
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.DarkGray
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(0, 0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(12, 3)
        Me.Panel16.TabIndex = 83
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.UltraLabel11)
        Me.Panel24.Controls.Add(Me.Ku)
        Me.Panel24.Controls.Add(Me.Ko)
        Me.Panel24.Controls.Add(Me.Kr)
        Me.Panel24.Controls.Add(Me.Kl)
        Me.Panel24.Location = New System.Drawing.Point(45, 182)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel24.Size = New System.Drawing.Size(168, 88)
        Me.Panel24.TabIndex = 172
        '
        'UltraLabel11
        '
        Appearance8.AlphaLevel = CType(145, Short)
        Appearance8.BackColor = System.Drawing.Color.Azure
        Appearance8.BackColor2 = System.Drawing.Color.LightSteelBlue
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel11.Appearance = Appearance8
        Me.UltraLabel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel11.Location = New System.Drawing.Point(6, 6)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(156, 76)
        Me.UltraLabel11.TabIndex = 4
        Me.UltraLabel11.UseAppStyling = False
        Me.UltraLabel11.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Ku
        '
        Me.Ku.BackColorInternal = System.Drawing.Color.LightSlateGray
        Me.Ku.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Ku.Location = New System.Drawing.Point(6, 82)
        Me.Ku.Name = "Ku"
        Me.Ku.Size = New System.Drawing.Size(156, 2)
        Me.Ku.TabIndex = 3
        Me.Ku.Tag = "3"
        Me.Ku.UseAppStyling = False
        Me.Ku.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Ko
        '
        Me.Ko.BackColorInternal = System.Drawing.Color.LightSlateGray
        Me.Ko.Dock = System.Windows.Forms.DockStyle.Top
        Me.Ko.Location = New System.Drawing.Point(6, 4)
        Me.Ko.Name = "Ko"
        Me.Ko.Size = New System.Drawing.Size(156, 2)
        Me.Ko.TabIndex = 2
        Me.Ko.Tag = "1"
        Me.Ko.UseAppStyling = False
        Me.Ko.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Kr
        '
        Me.Kr.BackColorInternal = System.Drawing.Color.LightSlateGray
        Me.Kr.Dock = System.Windows.Forms.DockStyle.Right
        Me.Kr.Location = New System.Drawing.Point(162, 4)
        Me.Kr.Name = "Kr"
        Me.Kr.Size = New System.Drawing.Size(2, 80)
        Me.Kr.TabIndex = 1
        Me.Kr.Tag = "2"
        Me.Kr.UseAppStyling = False
        Me.Kr.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Kl
        '
        Me.Kl.BackColorInternal = System.Drawing.Color.LightSlateGray
        Me.Kl.Dock = System.Windows.Forms.DockStyle.Left
        Me.Kl.Location = New System.Drawing.Point(4, 4)
        Me.Kl.Name = "Kl"
        Me.Kl.Size = New System.Drawing.Size(2, 80)
        Me.Kl.TabIndex = 0
        Me.Kl.Tag = "0"
        Me.Kl.UseAppStyling = False
        Me.Kl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'checkU
        '
        Appearance73.ForeColor = System.Drawing.Color.RoyalBlue
        Me.checkU.Appearance = Appearance73
        Me.checkU.BackColor = System.Drawing.Color.Transparent
        Me.checkU.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkU.Checked = True
        Me.checkU.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkU.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkU.Location = New System.Drawing.Point(256, 248)
        Me.checkU.Name = "checkU"
        Me.checkU.Size = New System.Drawing.Size(64, 16)
        Me.checkU.TabIndex = 219
        Me.checkU.TabStop = False
        Me.checkU.Tag = "3"
        Me.checkU.Text = "unten"
        Me.checkU.UseAppStyling = False
        Me.checkU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'checkO
        '
        Appearance71.ForeColor = System.Drawing.Color.RoyalBlue
        Me.checkO.Appearance = Appearance71
        Me.checkO.BackColor = System.Drawing.Color.Transparent
        Me.checkO.BackColorInternal = System.Drawing.Color.Transparent
        Me.checkO.Checked = True
        Me.checkO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkO.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.checkO.Location = New System.Drawing.Point(256, 208)
        Me.checkO.Name = "checkO"
        Me.checkO.Size = New System.Drawing.Size(64, 16)
        Me.checkO.TabIndex = 217
        Me.checkO.TabStop = False
        Me.checkO.Tag = "1"
        Me.checkO.Text = "oben"
        Me.checkO.UseAppStyling = False
        Me.checkO.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Padding = New System.Windows.Forms.Padding(6, 8, 6, 10)
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(387, 138)
        '
        'comboGothA
        '
        Appearance30.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.comboGothA.Appearance = Appearance30
        Me.comboGothA.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.comboGothA.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        ValueListItem1.DataValue = CType(-1, Short)
        ValueListItem1.DisplayText = "kein Gothaer Artikel"
        ValueListItem2.DataValue = CType(1, Short)
        ValueListItem2.DisplayText = "Isolierglas"
        ValueListItem3.DataValue = CType(0, Short)
        ValueListItem3.DisplayText = "Einfachglas"
        ValueListItem4.DataValue = CType(2, Short)
        ValueListItem4.DisplayText = "Kunststoff"
        Me.comboGothA.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4})
        Me.comboGothA.Location = New System.Drawing.Point(121, 13)
        Me.comboGothA.Name = "comboGothA"
        Me.comboGothA.Size = New System.Drawing.Size(208, 21)
        Me.comboGothA.TabIndex = 7
        Me.comboGothA.Text = "kein Gothaer Artikel"
        Me.comboGothA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel25
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel25.Appearance = Appearance15
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Location = New System.Drawing.Point(25, 13)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel25.Size = New System.Drawing.Size(96, 16)
        Me.UltraLabel25.TabIndex = 129
        Me.UltraLabel25.Text = "Glasart:"
        '
        'UltraLabel27
        '
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.UltraLabel27.Appearance = Appearance28
        Me.UltraLabel27.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel27.Location = New System.Drawing.Point(25, 61)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel27.Size = New System.Drawing.Size(96, 16)
        Me.UltraLabel27.TabIndex = 131
        Me.UltraLabel27.Text = "Modellzuschlag:"
        '
        'comboGoth
        '
        Appearance62.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.comboGoth.Appearance = Appearance62
        Me.comboGoth.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        Me.comboGoth.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        ValueListItem5.DataValue = CType(0, Short)
        ValueListItem5.DisplayText = "kein Mengennachlass"
        ValueListItem6.DataValue = CType(5, Short)
        ValueListItem6.DisplayText = "5 % Mengennachlass (2-5 Scheiben)"
        ValueListItem7.DataValue = CType(10, Short)
        ValueListItem7.DisplayText = "10 % Mengennachlass (>5 Scheiben)"
        Me.comboGoth.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6, ValueListItem7})
        Me.comboGoth.Location = New System.Drawing.Point(121, 37)
        Me.comboGoth.Name = "comboGoth"
        Me.comboGoth.Size = New System.Drawing.Size(208, 21)
        Me.comboGoth.TabIndex = 6
        Me.comboGoth.Text = "kein Mengennachlass"
        Me.comboGoth.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'checkGoth
        '
        Appearance40.Image = resources.GetObject("Appearance40.Image")
        Me.checkGoth.Appearance = Appearance40
        Me.checkGoth.BackColor = System.Drawing.Color.Transparent
        Me.checkGoth.BackColorInternal = System.Drawing.Color.Transparent
        Appearance61.Image = resources.GetObject("Appearance61.Image")
        Me.checkGoth.CheckedAppearance = Appearance61
        Me.checkGoth.Location = New System.Drawing.Point(121, 93)
        Me.checkGoth.Name = "checkGoth"
        Me.checkGoth.Size = New System.Drawing.Size(200, 16)
        Me.checkGoth.Style = CType(2, Infragistics.Win.EditCheckStyle)
        Me.checkGoth.TabIndex = 5
        Me.checkGoth.Text = "mit Klebearbeiten an Glasflächen"
        Me.ToolTip1.SetToolTip(Me.checkGoth, "50 % Zuschlag auf Einsetzkosten.")
        Me.checkGoth.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'comboGothM
        '
        Appearance23.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.comboGothM.Appearance = Appearance23
        Me.comboGothM.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.comboGothM.Location = New System.Drawing.Point(121, 61)
        Me.comboGothM.Name = "comboGothM"
        Me.comboGothM.Size = New System.Drawing.Size(208, 22)
        Me.comboGothM.TabIndex = 7
        Me.comboGothM.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel26
        '
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel26.Appearance = Appearance25
        Me.UltraLabel26.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel26.Location = New System.Drawing.Point(9, 37)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Padding = New System.Drawing.Size(4, 0)
        Me.UltraLabel26.Size = New System.Drawing.Size(112, 16)
        Me.UltraLabel26.TabIndex = 130
        Me.UltraLabel26.Text = "mehrere Scheiben:"
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(387, 138)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(383, 121)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(383, 121)
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(7, 188)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(431, 227)
        Me.UltraGrid1.TabIndex = 1
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'optNetto
        '
        Appearance59.BackColor = System.Drawing.Color.Transparent
        Appearance59.FontData.SizeInPoints = 10.0!
        Appearance59.ForeColor = System.Drawing.Color.DimGray
        Me.optNetto.Appearance = Appearance59
        Me.optNetto.BackColor = System.Drawing.Color.Transparent
        Me.optNetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.optNetto.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optNetto.CheckedIndex = 0
        Me.optNetto.Dock = System.Windows.Forms.DockStyle.Right
        Me.optNetto.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007CheckBoxGlyphInfo
        Me.optNetto.ItemOrigin = New System.Drawing.Point(4, 4)
        ValueListItem8.DataValue = True
        ValueListItem8.DisplayText = "Netto"
        ValueListItem9.DataValue = False
        ValueListItem9.DisplayText = "Brutto"
        Me.optNetto.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem8, ValueListItem9})
        Me.optNetto.ItemSpacingVertical = 4
        Me.optNetto.Location = New System.Drawing.Point(676, 6)
        Me.optNetto.Name = "optNetto"
        Me.optNetto.Size = New System.Drawing.Size(103, 61)
        Me.optNetto.TabIndex = 226
        Me.optNetto.TabStop = False
        Me.optNetto.Text = "Netto"
        Me.optNetto.UseAppStyling = False
        Me.optNetto.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.optNetto.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdOK.Location = New System.Drawing.Point(685, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(94, 25)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.cmdOK, "Speichern nud Schließen")
        Me.cmdOK.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Locale = New System.Globalization.CultureInfo("de-DE")
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.TBLGoth})
        '
        'TBLGoth
        '
        Me.TBLGoth.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2})
        Me.TBLGoth.TableName = "TBLGoth"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "WGP"
        Me.DataColumn1.DataType = GetType(Long)
        '
        'DataColumn2
        '
        Me.DataColumn2.Caption = "Bezeichnung"
        Me.DataColumn2.ColumnName = "Bezeichnung"
        '
        'UltraLabel20
        '
        Appearance82.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance82.BackColor2 = System.Drawing.Color.MidnightBlue
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance82.ForeColor = System.Drawing.Color.White
        Appearance82.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance82
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel20.Location = New System.Drawing.Point(8, 8)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Padding = New System.Drawing.Size(8, 0)
        Me.UltraLabel20.Size = New System.Drawing.Size(312, 20)
        Me.UltraLabel20.TabIndex = 2
        Me.UltraLabel20.Text = "Text:"
        '
        'UltraNumericEditor1
        '
        Appearance83.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.UltraNumericEditor1.Appearance = Appearance83
        Me.UltraNumericEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance84.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance84.BackColor2 = System.Drawing.Color.LightSlateGray
        Appearance84.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance84.BorderColor = System.Drawing.Color.White
        Appearance84.FontData.BoldAsString = "True"
        Appearance84.ForeColor = System.Drawing.Color.White
        Me.UltraNumericEditor1.ButtonAppearance = Appearance84
        EditorButton1.Key = "put"
        EditorButton1.Text = "+"
        EditorButton1.Width = 21
        Me.UltraNumericEditor1.ButtonsRight.Add(EditorButton1)
        Me.UltraNumericEditor1.ButtonStyle = CType(11, Infragistics.Win.UIElementButtonStyle)
        Me.UltraNumericEditor1.FormatString = ""
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(192, 72)
        Me.UltraNumericEditor1.MaskInput = "n,nnn,nnn.nn"
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(120, 19)
        Me.UltraNumericEditor1.TabIndex = 221
        Me.UltraNumericEditor1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.UltraNumericEditor1.TabStop = False
        Me.UltraNumericEditor1.Tag = "2"
        Me.UltraNumericEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UGroupCMD
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UGroupCMD.Appearance = Appearance6
        Me.UGroupCMD.BorderStyle = CType(3, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance74.BorderColor = System.Drawing.Color.Silver
        Me.UGroupCMD.ContentAreaAppearance = Appearance74
        Me.UGroupCMD.ContentPadding.Bottom = 6
        Me.UGroupCMD.ContentPadding.Left = 12
        Me.UGroupCMD.ContentPadding.Right = 8
        Me.UGroupCMD.ContentPadding.Top = 8
        Me.UGroupCMD.Controls.Add(Me.comboTypeCalc)
        Me.UGroupCMD.Controls.Add(Me.Panel1)
        Me.UGroupCMD.Controls.Add(Me.cmdCl)
        Me.UGroupCMD.Controls.Add(Me.cmdPlus)
        Me.UGroupCMD.Controls.Add(Me.cmdOK)
        Me.UGroupCMD.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UGroupCMD.Location = New System.Drawing.Point(8, 550)
        Me.UGroupCMD.Name = "UGroupCMD"
        Me.UGroupCMD.Size = New System.Drawing.Size(788, 40)
        Me.UGroupCMD.TabIndex = 208
        Me.UGroupCMD.Tag = ""
        Me.UGroupCMD.UseAppStyling = False
        '
        'comboTypeCalc
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.TextHAlignAsString = "Right"
        Me.comboTypeCalc.Appearance = Appearance24
        Me.comboTypeCalc.BackColor = System.Drawing.Color.Transparent
        Me.comboTypeCalc.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.ForeColor = System.Drawing.Color.DarkGray
        Me.comboTypeCalc.ButtonAppearance = Appearance26
        Me.comboTypeCalc.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.comboTypeCalc.Dock = System.Windows.Forms.DockStyle.Left
        Me.comboTypeCalc.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Me.comboTypeCalc.ItemAppearance = Appearance13
        ValueListItem10.DataValue = CType(0, Short)
        ValueListItem10.DisplayText = "Zuschlag als Menge speichern"
        ValueListItem11.DataValue = CType(-1, Short)
        ValueListItem11.DisplayText = "Zuschlag als %-Wert vom Artikel- Gesamtpreis speichern"
        ValueListItem12.DataValue = CType(1, Short)
        ValueListItem12.DisplayText = "Zuschlag als %-Wert vom Artikelpreis speichern"
        Me.comboTypeCalc.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem10, ValueListItem11, ValueListItem12})
        Me.comboTypeCalc.Location = New System.Drawing.Point(172, 8)
        Me.comboTypeCalc.Name = "comboTypeCalc"
        Me.comboTypeCalc.Size = New System.Drawing.Size(311, 17)
        Me.comboTypeCalc.TabIndex = 132
        Me.comboTypeCalc.TabStop = False
        Me.comboTypeCalc.Text = "Zuschlag als Menge speichern"
        Me.comboTypeCalc.UseAppStyling = False
        Me.comboTypeCalc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.UltraProgressBar1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(13, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 6, 2, 2)
        Me.Panel1.Size = New System.Drawing.Size(159, 25)
        Me.Panel1.TabIndex = 3
        Me.Panel1.Visible = False
        '
        'UltraProgressBar1
        '
        Me.UltraProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraProgressBar1.Location = New System.Drawing.Point(0, 6)
        Me.UltraProgressBar1.MaximumSize = New System.Drawing.Size(120, 12)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.PercentFormat = ""
        Me.UltraProgressBar1.Size = New System.Drawing.Size(120, 12)
        Me.UltraProgressBar1.Step = 1
        Me.UltraProgressBar1.TabIndex = 131
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.TextVisible = False
        '
        'cmdCl
        '
        Me.cmdCl.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdCl.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCl.Location = New System.Drawing.Point(497, 8)
        Me.cmdCl.Name = "cmdCl"
        Me.cmdCl.Size = New System.Drawing.Size(94, 25)
        Me.cmdCl.TabIndex = 1
        Me.cmdCl.Text = "Abbrechen"
        Me.cmdCl.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdCl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdPlus
        '
        Me.cmdPlus.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cmdPlus.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdPlus.Location = New System.Drawing.Point(591, 8)
        Me.cmdPlus.Name = "cmdPlus"
        Me.cmdPlus.Size = New System.Drawing.Size(94, 25)
        Me.cmdPlus.TabIndex = 2
        Me.cmdPlus.Text = "Ok + Nächster"
        Me.cmdPlus.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.cmdPlus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.UltraGroupBox2.ContentPadding.Bottom = 4
        Me.UltraGroupBox2.ContentPadding.Left = 4
        Me.UltraGroupBox2.ContentPadding.Right = 4
        Me.UltraGroupBox2.ContentPadding.Top = 4
        Me.UltraGroupBox2.Controls.Add(Me.UltraGrid1)
        Me.UltraGroupBox2.Controls.Add(Me.UEGBEinstellungen)
        Me.UltraGroupBox2.Controls.Add(Me.UltraGroupBox3)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.HeaderPosition = CType(2, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(8, 128)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(445, 422)
        Me.UltraGroupBox2.TabIndex = 227
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'UEGBEinstellungen
        '
        Me.UEGBEinstellungen.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.UEGBEinstellungen.Controls.Add(Me.Einstellungen)
        Me.UEGBEinstellungen.Dock = System.Windows.Forms.DockStyle.Top
        Me.UEGBEinstellungen.ExpandedSize = New System.Drawing.Size(431, 146)
        Me.UEGBEinstellungen.HeaderPosition = CType(2, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UEGBEinstellungen.Location = New System.Drawing.Point(7, 42)
        Me.UEGBEinstellungen.Name = "UEGBEinstellungen"
        Me.UEGBEinstellungen.Size = New System.Drawing.Size(431, 146)
        Me.UEGBEinstellungen.TabIndex = 229
        Me.UEGBEinstellungen.Text = "Einstellungen für Gothaer Zuschläge"
        Me.UEGBEinstellungen.UseAppStyling = False
        Me.UEGBEinstellungen.ViewStyle = CType(5, Infragistics.Win.Misc.GroupBoxViewStyle)
        '
        'Einstellungen
        '
        Me.Einstellungen.Controls.Add(Me.comboGothA)
        Me.Einstellungen.Controls.Add(Me.UltraLabel26)
        Me.Einstellungen.Controls.Add(Me.UltraLabel25)
        Me.Einstellungen.Controls.Add(Me.comboGothM)
        Me.Einstellungen.Controls.Add(Me.UltraLabel27)
        Me.Einstellungen.Controls.Add(Me.checkGoth)
        Me.Einstellungen.Controls.Add(Me.comboGoth)
        Me.Einstellungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Einstellungen.Location = New System.Drawing.Point(3, 24)
        Me.Einstellungen.Name = "Einstellungen"
        Me.Einstellungen.Size = New System.Drawing.Size(425, 119)
        Me.Einstellungen.TabIndex = 0
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox3.CaptionAlignment = CType(1, Infragistics.Win.Misc.GroupBoxCaptionAlignment)
        Me.UltraGroupBox3.ContentPadding.Bottom = 4
        Me.UltraGroupBox3.ContentPadding.Left = 4
        Me.UltraGroupBox3.ContentPadding.Right = 4
        Me.UltraGroupBox3.ContentPadding.Top = 4
        Me.UltraGroupBox3.Controls.Add(Me.ComboWGP)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox3.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGroupBox3.HeaderPosition = CType(2, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(7, 9)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(431, 33)
        Me.UltraGroupBox3.TabIndex = 228
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'ComboWGP
        '
        Appearance14.FontData.BoldAsString = "True"
        Me.ComboWGP.Appearance = Appearance14
        Me.ComboWGP.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance16.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.SystemColors.Window
        Me.ComboWGP.DisplayLayout.GroupByBox.Appearance = Appearance16
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ComboWGP.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance17
        Me.ComboWGP.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance18.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance18.BackColor2 = System.Drawing.SystemColors.Control
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ComboWGP.DisplayLayout.GroupByBox.PromptAppearance = Appearance18
        Me.ComboWGP.DisplayLayout.MaxColScrollRegions = 1
        Me.ComboWGP.DisplayLayout.MaxRowScrollRegions = 1
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComboWGP.DisplayLayout.Override.ActiveCellAppearance = Appearance19
        Appearance21.BackColor = System.Drawing.SystemColors.Highlight
        Appearance21.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ComboWGP.DisplayLayout.Override.ActiveRowAppearance = Appearance21
        Me.ComboWGP.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ComboWGP.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Me.ComboWGP.DisplayLayout.Override.CardAreaAppearance = Appearance22
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Appearance31.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ComboWGP.DisplayLayout.Override.CellAppearance = Appearance31
        Me.ComboWGP.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ComboWGP.DisplayLayout.Override.CellPadding = 0
        Appearance63.BackColor = System.Drawing.SystemColors.Control
        Appearance63.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance63.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance63.BorderColor = System.Drawing.SystemColors.Window
        Me.ComboWGP.DisplayLayout.Override.GroupByRowAppearance = Appearance63
        Appearance64.TextHAlignAsString = "Left"
        Me.ComboWGP.DisplayLayout.Override.HeaderAppearance = Appearance64
        Me.ComboWGP.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ComboWGP.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance65.BackColor = System.Drawing.SystemColors.Window
        Appearance65.BorderColor = System.Drawing.Color.Silver
        Me.ComboWGP.DisplayLayout.Override.RowAppearance = Appearance65
        Me.ComboWGP.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance68.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ComboWGP.DisplayLayout.Override.TemplateAddRowAppearance = Appearance68
        Me.ComboWGP.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ComboWGP.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ComboWGP.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ComboWGP.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboWGP.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.ComboWGP.Location = New System.Drawing.Point(5, 4)
        Me.ComboWGP.Name = "ComboWGP"
        Me.ComboWGP.Size = New System.Drawing.Size(421, 22)
        Me.ComboWGP.TabIndex = 1
        Me.ComboWGP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl2
        '
        Appearance10.BackColor = System.Drawing.Color.White
        Me.UltraTabControl2.Appearance = Appearance10
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraTabControl2.Location = New System.Drawing.Point(453, 128)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(343, 422)
        Me.UltraTabControl2.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl2.TabIndex = 229
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "tab1"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "tab2"
        UltraTab6.TabPage = Me.UltraTabPageControl2
        UltraTab6.Text = "tab3"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5, UltraTab6})
        Me.UltraTabControl2.UseAppStyling = False
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(343, 422)
        '
        '_dlgFZR_Toolbars_Dock_Area_Left
        '
        Me._dlgFZR_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFZR_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFZR_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dlgFZR_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFZR_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._dlgFZR_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 59)
        Me._dlgFZR_Toolbars_Dock_Area_Left.Name = "_dlgFZR_Toolbars_Dock_Area_Left"
        Me._dlgFZR_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 531)
        Me._dlgFZR_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        Me._dlgFZR_Toolbars_Dock_Area_Left.UseAppStyling = False
        '
        '_dlgFZR_Toolbars_Dock_Area_Right
        '
        Me._dlgFZR_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFZR_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFZR_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dlgFZR_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFZR_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._dlgFZR_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(796, 59)
        Me._dlgFZR_Toolbars_Dock_Area_Right.Name = "_dlgFZR_Toolbars_Dock_Area_Right"
        Me._dlgFZR_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 531)
        Me._dlgFZR_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        Me._dlgFZR_Toolbars_Dock_Area_Right.UseAppStyling = False
        '
        '_dlgFZR_Toolbars_Dock_Area_Top
        '
        Me._dlgFZR_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFZR_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFZR_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dlgFZR_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFZR_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dlgFZR_Toolbars_Dock_Area_Top.Name = "_dlgFZR_Toolbars_Dock_Area_Top"
        Me._dlgFZR_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(804, 59)
        Me._dlgFZR_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        Me._dlgFZR_Toolbars_Dock_Area_Top.UseAppStyling = False
        '
        '_dlgFZR_Toolbars_Dock_Area_Bottom
        '
        Me._dlgFZR_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dlgFZR_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dlgFZR_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dlgFZR_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dlgFZR_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._dlgFZR_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 590)
        Me._dlgFZR_Toolbars_Dock_Area_Bottom.Name = "_dlgFZR_Toolbars_Dock_Area_Bottom"
        Me._dlgFZR_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(804, 8)
        Me._dlgFZR_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        Me._dlgFZR_Toolbars_Dock_Area_Bottom.UseAppStyling = False
        '
        'UGroupHead
        '
        Appearance76.BackColor = System.Drawing.Color.White
        Me.UGroupHead.Appearance = Appearance76
        Me.UGroupHead.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UGroupHead.ContentPadding.Bottom = 1
        Me.UGroupHead.ContentPadding.Left = 12
        Me.UGroupHead.ContentPadding.Right = 8
        Me.UGroupHead.ContentPadding.Top = 6
        Me.UGroupHead.Controls.Add(Me.LabelInstanceMarge)
        Me.UGroupHead.Controls.Add(Me.InstanceMarge)
        Me.UGroupHead.Controls.Add(Me.optNetto)
        Me.UGroupHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.UGroupHead.Location = New System.Drawing.Point(8, 59)
        Me.UGroupHead.Name = "UGroupHead"
        Me.UGroupHead.Size = New System.Drawing.Size(788, 69)
        Me.UGroupHead.TabIndex = 234
        Me.UGroupHead.UseAppStyling = False
        '
        'LabelInstanceMarge
        '
        Me.LabelInstanceMarge.AutoSize = True
        Me.LabelInstanceMarge.Location = New System.Drawing.Point(188, 46)
        Me.LabelInstanceMarge.Name = "LabelInstanceMarge"
        Me.LabelInstanceMarge.Size = New System.Drawing.Size(173, 14)
        Me.LabelInstanceMarge.TabIndex = 236
        Me.LabelInstanceMarge.Text = "Zuschlag  Rabatt auf Listenpreise"
        Me.LabelInstanceMarge.UseAppStyling = False
        Me.LabelInstanceMarge.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'InstanceMarge
        '
        Me.InstanceMarge.Location = New System.Drawing.Point(64, 42)
        Me.InstanceMarge.MaskInput = "-nnn.nn %"
        Me.InstanceMarge.Name = "InstanceMarge"
        Me.InstanceMarge.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.InstanceMarge.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.InstanceMarge.Size = New System.Drawing.Size(108, 21)
        Me.InstanceMarge.SpinButtonDisplayStyle = CType(2, Infragistics.Win.ButtonDisplayStyle)
        Me.InstanceMarge.TabIndex = 235
        Me.InstanceMarge.TabStop = False
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(383, 121)
        '
        'dlgFZR
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(804, 598)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraTabControl2)
        Me.Controls.Add(Me.UGroupCMD)
        Me.Controls.Add(Me.UGroupHead)
        Me.Controls.Add(Me.UGroupAufmass)
        Me.Controls.Add(Me._dlgFZR_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dlgFZR_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dlgFZR_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._dlgFZR_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgFZR"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Stückpreis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StückpreisB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txME, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Anzahl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.GesamtPreisB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GesamtPreis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.Satz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.SatzG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.Bezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.UTabCalc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UTabCalc.ResumeLayout(False)
        Me.UltraTabSharedControlsPage3.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.UGroupAufmass, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupAufmass.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.TriDivide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AnzahlA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kanten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fläche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        CType(Me.checkU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboGothA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboGoth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkGoth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboGothM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBLGoth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UGroupCMD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupCMD.ResumeLayout(False)
        Me.UGroupCMD.PerformLayout()
        CType(Me.comboTypeCalc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UEGBEinstellungen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UEGBEinstellungen.ResumeLayout(False)
        Me.Einstellungen.ResumeLayout(False)
        Me.Einstellungen.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.ComboWGP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.UGroupHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UGroupHead.ResumeLayout(False)
        Me.UGroupHead.PerformLayout()
        CType(Me.InstanceMarge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
