Partial Class Kasse
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim RibbonTab1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Kasse")
        Dim RibbonGroup1 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim RibbonGroup2 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup2")
        Dim RibbonGroup3 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup3")
        Dim RibbonGroup4 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup4")
        Dim Neu As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Edit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Del As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Del")
        Dim Beleg As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Beleg")
        Dim Journal As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Journal")
        Dim JournalTag As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("JournalTag")
        Dim UmsatzMWST As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UmsatzMWST")
        Dim UmsatzKonten As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UmsatzKonten")
        Dim druckBL As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBL")
        Dim first As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim last As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim showSum As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showSum")
        Dim resetL As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("resetL")
        Dim msXLS As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("msXLS")
        Dim Anfangsbestand As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Anfangsbestand")
        Dim Sachkonten As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Sachkonten")
        Dim Einstellungen As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Einstellungen")
        Dim Schliessen As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim Schliessen2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Vorlagen")
        Dim VNeu As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VNeu")
        Dim VDel As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VDel")
        Dim VBuchen As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VBuchen")
        Dim VNeu2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VNeu")
        Dim VDel2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VDel")
        Dim VBuchen2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VBuchen")
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim ExplorerGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim ExplorerGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim ExplorerGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim ExplorerGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()

        Me.UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Kasse_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Kasse_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Kasse_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Kasse_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Kasse_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.PanUserLogIn = New Infragistics.Win.Misc.UltraPanel()
        Me.LabelLogHelp = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdResetLogIn = New Infragistics.Win.Misc.UltraButton()
        Me.SdsDateRangeEditor1 = New ElroVio.sdsDateRangeEditor()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Buchungstext = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.SK = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Datum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.Einnahme = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Ausgabe = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel()
        Me.LabelMWST = New Infragistics.Win.Misc.UltraLabel()
        Me.MWST = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LabelMWST4 = New Infragistics.Win.Misc.UltraLabel()
        Me.Steuer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdAdd = New Infragistics.Win.Misc.UltraButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cmdFix = New Infragistics.Win.Misc.UltraButton()
        Me.UltraFormattedLinkLabel1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel()
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGridRowEditTemplate1 = New Infragistics.Win.UltraWinGrid.UltraGridRowEditTemplate()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LabelBelegNr = New Infragistics.Win.Misc.UltraLabel()
        Me.LabelEditDatum = New Infragistics.Win.Misc.UltraLabel()
        Me.EditDatum = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.EditSK = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.EditEinnahme = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.EditAusgabe = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.EditBuchungstext = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LabelMWST1 = New Infragistics.Win.Misc.UltraLabel()
        Me.EditMWST = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LabelMWST2 = New Infragistics.Win.Misc.UltraLabel()
        Me.EditSteuer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdCancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.cmdTemplate = New Infragistics.Win.Misc.UltraButton()
        Me.DatumTemplate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraToolbarsManager2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._ClientArea_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ClientArea_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._KasseUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._KasseUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._KasseUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._KasseUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._KasseAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.UltraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti()
        Me.UltraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
        Me.TAnfang = New Infragistics.Win.Misc.UltraLabel()
        Me.TEin = New Infragistics.Win.Misc.UltraLabel()
        Me.TAus = New Infragistics.Win.Misc.UltraLabel()
        Me.TGes = New Infragistics.Win.Misc.UltraLabel()
        Me.TEnd = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraExplorerBarContainerControl3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel()
        Me.MAnfang = New Infragistics.Win.Misc.UltraLabel()
        Me.MEin = New Infragistics.Win.Misc.UltraLabel()
        Me.MAus = New Infragistics.Win.Misc.UltraLabel()
        Me.MGes = New Infragistics.Win.Misc.UltraLabel()
        Me.MEnd = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraExplorerBarContainerControl4 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.KAnfang = New Infragistics.Win.Misc.UltraLabel()
        Me.KEin = New Infragistics.Win.Misc.UltraLabel()
        Me.KAus = New Infragistics.Win.Misc.UltraLabel()
        Me.KGes = New Infragistics.Win.Misc.UltraLabel()
        Me.KEnd = New Infragistics.Win.Misc.UltraLabel()
        Me.Kasse_Fill_Panel.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.UltraTabControl2.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.Ribbon.FileMenuButtonCaption = "Datei"
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Schliessen2})
        Neu.SharedProps.Caption = "Neue Buchung"
        Edit.SharedProps.Caption = "Buchung bearbeiten"
        Del.SharedProps.Caption = "Buchung löschen"
        Beleg.SharedProps.Caption = "Kassenbeleg"
        Journal.SharedProps.Caption = "Kassenjournal Monat"
        JournalTag.SharedProps.Caption = "Kassenjournal Tag"
        UmsatzMWST.SharedProps.Caption = "Umsätze nach Steuersätzen"
        UmsatzKonten.SharedProps.Caption = "Umsätze nach Sachkonten"
        druckBL.SharedProps.Caption = "Bildschirmliste"
        first.SharedProps.Caption = "Erste Zeile"
        last.SharedProps.Caption = "Letzte Zeile"
        showSum.SharedProps.Caption = "Summen"
        resetL.SharedProps.Caption = "Layout zurücksetzen"
        msXLS.SharedProps.Caption = "Excel-Export"
        Anfangsbestand.SharedProps.Caption = "Anfangsbestand"
        Sachkonten.SharedProps.Caption = "Sachkonten aktualisieren"
        Einstellungen.SharedProps.Caption = "Einstellungen"
        Schliessen.SharedProps.Caption = "Schließen"
        RibbonTab1.Caption = "Kasse"
        RibbonGroup1.Caption = "Buchungen"
        RibbonGroup1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Neu, Edit, Del, Beleg})
        RibbonGroup2.Caption = "Drucken"
        RibbonGroup2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Journal, JournalTag, UmsatzMWST, UmsatzKonten, druckBL})
        RibbonGroup3.Caption = "Liste"
        RibbonGroup3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {first, last, showSum, resetL, msXLS})
        RibbonGroup4.Caption = "Kasse"
        RibbonGroup4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Anfangsbestand, Sachkonten, Einstellungen, Schliessen})
        RibbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup1, RibbonGroup2, RibbonGroup3, RibbonGroup4})
        Me.UltraToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab1})
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Neu, Edit, Del, Beleg, Journal, JournalTag, UmsatzMWST, UmsatzKonten, druckBL, first, last, showSum, resetL, msXLS, Anfangsbestand, Sachkonten, Einstellungen, Schliessen})
        '
        '_Kasse_Toolbars_Dock_Area_*
        '
        Me._Kasse_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Kasse_Toolbars_Dock_Area_Left.Name = "_Kasse_Toolbars_Dock_Area_Left"
        Me._Kasse_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        Me._Kasse_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Kasse_Toolbars_Dock_Area_Right.Name = "_Kasse_Toolbars_Dock_Area_Right"
        Me._Kasse_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        Me._Kasse_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Kasse_Toolbars_Dock_Area_Bottom.Name = "_Kasse_Toolbars_Dock_Area_Bottom"
        Me._Kasse_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        Me._Kasse_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Kasse_Toolbars_Dock_Area_Top.Name = "_Kasse_Toolbars_Dock_Area_Top"
        Me._Kasse_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraStatusBar1
        '
        Me.UltraStatusBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraStatusBar1.Name = "UltraStatusBar1"
        Me.UltraStatusBar1.Size = New System.Drawing.Size(1100, 23)
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        '
        'PanUserLogIn
        '
        Me.PanUserLogIn.ClientArea.Controls.Add(Me.LabelLogHelp)
        Me.PanUserLogIn.ClientArea.Controls.Add(Me.cmdResetLogIn)
        Me.PanUserLogIn.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanUserLogIn.Name = "PanUserLogIn"
        Me.PanUserLogIn.Size = New System.Drawing.Size(840, 40)
        Me.PanUserLogIn.Visible = False
        Me.LabelLogHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelLogHelp.Name = "LabelLogHelp"
        Me.LabelLogHelp.Text = "Die Kasse ist an einem weiteren Arbeitsplatz geöffnet."
        Me.cmdResetLogIn.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdResetLogIn.Name = "cmdResetLogIn"
        Me.cmdResetLogIn.Size = New System.Drawing.Size(160, 40)
        Me.cmdResetLogIn.Text = "Anmeldungen zurücksetzen"
        '
        'SdsDateRangeEditor1
        '
        Me.SdsDateRangeEditor1.BackColor = System.Drawing.Color.Transparent
        Me.SdsDateRangeEditor1.CaptionFontSize = 12.0!
        Me.SdsDateRangeEditor1.CMDButtonPadding = New System.Drawing.Size(1, 1)
        Me.SdsDateRangeEditor1.CMDButtonWidth = 38
        Me.SdsDateRangeEditor1.CMDWheelEnablead = True
        Me.SdsDateRangeEditor1.DateRangeType = sdsDateRangeEditor.TypeDateRange.Monat
        Me.SdsDateRangeEditor1.SupportFreeRange = False
        Me.SdsDateRangeEditor1.SupportMonth = True
        Me.SdsDateRangeEditor1.SupportQuarter = False
        Me.SdsDateRangeEditor1.SupportYear = False
        Me.SdsDateRangeEditor1.ToolBarUseDropDown = False
        Me.SdsDateRangeEditor1.UseStatisticSequence = False
        Me.SdsDateRangeEditor1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SdsDateRangeEditor1.Name = "SdsDateRangeEditor1"
        Me.SdsDateRangeEditor1.Size = New System.Drawing.Size(840, 36)
        '
        'Panel2 (Datum, Einnahme, Ausgabe)
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 8)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(90, 20)
        Me.UltraLabel1.Text = "Datum"
        Me.Datum.Location = New System.Drawing.Point(100, 6)
        Me.Datum.Name = "Datum"
        Me.Datum.Size = New System.Drawing.Size(120, 21)
        Me.Datum.TabIndex = 0
        Me.UltraLabel2.Location = New System.Drawing.Point(6, 36)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(90, 20)
        Me.UltraLabel2.Text = "Einnahme"
        Me.Einnahme.Location = New System.Drawing.Point(100, 34)
        Me.Einnahme.Name = "Einnahme"
        Me.Einnahme.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Einnahme.MaskInput = "nnn,nnn,nnn.nn"
        Me.Einnahme.Size = New System.Drawing.Size(120, 21)
        Me.Einnahme.TabIndex = 1
        Me.UltraLabel3.Location = New System.Drawing.Point(6, 64)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(90, 20)
        Me.UltraLabel3.Text = "Ausgabe"
        Me.Ausgabe.Location = New System.Drawing.Point(100, 62)
        Me.Ausgabe.Name = "Ausgabe"
        Me.Ausgabe.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Ausgabe.MaskInput = "nnn,nnn,nnn.nn"
        Me.Ausgabe.Size = New System.Drawing.Size(120, 21)
        Me.Ausgabe.TabIndex = 2
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Controls.Add(Me.Datum)
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.Einnahme)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.Ausgabe)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(230, 100)
        Me.Panel2.TabIndex = 0
        '
        'UltraPanel3 (MwSt)
        '
        Me.LabelMWST.Location = New System.Drawing.Point(6, 8)
        Me.LabelMWST.Name = "LabelMWST"
        Me.LabelMWST.Size = New System.Drawing.Size(60, 20)
        Me.LabelMWST.Text = "MwSt. %"
        Me.MWST.Location = New System.Drawing.Point(70, 6)
        Me.MWST.Name = "MWST"
        Me.MWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.MWST.MaskInput = "nn.nn"
        Me.MWST.Size = New System.Drawing.Size(80, 21)
        Me.MWST.TabIndex = 0
        Me.LabelMWST4.Location = New System.Drawing.Point(6, 36)
        Me.LabelMWST4.Name = "LabelMWST4"
        Me.LabelMWST4.Size = New System.Drawing.Size(60, 20)
        Me.LabelMWST4.Text = "Steuer"
        Me.Steuer.Location = New System.Drawing.Point(70, 34)
        Me.Steuer.Name = "Steuer"
        Me.Steuer.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.Steuer.MaskInput = "nnn,nnn,nnn.nn"
        Me.Steuer.ReadOnly = True
        Me.Steuer.Size = New System.Drawing.Size(80, 21)
        Me.Steuer.TabIndex = 1
        Me.UltraPanel3.ClientArea.Controls.Add(Me.LabelMWST)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.MWST)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.LabelMWST4)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.Steuer)
        Me.UltraPanel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(160, 100)
        '
        'Panel4 (Sachkonto, Buchungstext)
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(6, 8)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(90, 20)
        Me.UltraLabel4.Text = "Sachkonto"
        Me.SK.Location = New System.Drawing.Point(100, 6)
        Me.SK.Name = "SK"
        Me.SK.Size = New System.Drawing.Size(220, 21)
        Me.SK.TabIndex = 3
        Me.UltraLabel8.Location = New System.Drawing.Point(6, 36)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(90, 20)
        Me.UltraLabel8.Text = "Buchungstext"
        Me.Buchungstext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buchungstext.Location = New System.Drawing.Point(100, 34)
        Me.Buchungstext.Name = "Buchungstext"
        Me.Buchungstext.Size = New System.Drawing.Size(200, 50)
        Me.Buchungstext.TabIndex = 4
        Me.Panel4.Controls.Add(Me.UltraLabel4)
        Me.Panel4.Controls.Add(Me.SK)
        Me.Panel4.Controls.Add(Me.UltraLabel8)
        Me.Panel4.Controls.Add(Me.Buchungstext)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Name = "Panel4"
        Me.Panel4.TabIndex = 1
        '
        'Panel1 (cmdAdd)
        '
        Me.cmdAdd.Location = New System.Drawing.Point(8, 6)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(100, 50)
        Me.cmdAdd.TabIndex = 5
        Me.cmdAdd.Text = "Buchen"
        Me.Panel1.Controls.Add(Me.cmdAdd)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(116, 100)
        Me.Panel1.TabIndex = 2
        '
        'UltraGroupBox2 (edit template fields)
        '
        Me.LabelBelegNr.Location = New System.Drawing.Point(8, 20)
        Me.LabelBelegNr.Name = "LabelBelegNr"
        Me.LabelBelegNr.Size = New System.Drawing.Size(200, 20)
        Me.LabelEditDatum.Location = New System.Drawing.Point(8, 46)
        Me.LabelEditDatum.Name = "LabelEditDatum"
        Me.LabelEditDatum.Size = New System.Drawing.Size(80, 20)
        Me.LabelEditDatum.Text = "Datum"
        Me.EditDatum.Location = New System.Drawing.Point(90, 44)
        Me.EditDatum.Name = "EditDatum"
        Me.EditDatum.Size = New System.Drawing.Size(120, 21)
        Me.EditDatum.TabIndex = 0
        Me.UltraLabel10.Location = New System.Drawing.Point(8, 72)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(80, 20)
        Me.UltraLabel10.Text = "Einnahme"
        Me.EditEinnahme.Location = New System.Drawing.Point(90, 70)
        Me.EditEinnahme.Name = "EditEinnahme"
        Me.EditEinnahme.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.EditEinnahme.MaskInput = "nnn,nnn,nnn.nn"
        Me.EditEinnahme.Size = New System.Drawing.Size(120, 21)
        Me.EditEinnahme.TabIndex = 1
        Me.UltraLabel11.Location = New System.Drawing.Point(8, 98)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(80, 20)
        Me.UltraLabel11.Text = "Ausgabe"
        Me.EditAusgabe.Location = New System.Drawing.Point(90, 96)
        Me.EditAusgabe.Name = "EditAusgabe"
        Me.EditAusgabe.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.EditAusgabe.MaskInput = "nnn,nnn,nnn.nn"
        Me.EditAusgabe.Size = New System.Drawing.Size(120, 21)
        Me.EditAusgabe.TabIndex = 2
        Me.UltraLabel9.Location = New System.Drawing.Point(230, 46)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(80, 20)
        Me.UltraLabel9.Text = "Sachkonto"
        Me.EditSK.Location = New System.Drawing.Point(320, 44)
        Me.EditSK.Name = "EditSK"
        Me.EditSK.Size = New System.Drawing.Size(220, 21)
        Me.EditSK.TabIndex = 3
        Me.UltraLabel12.Location = New System.Drawing.Point(230, 72)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(80, 20)
        Me.UltraLabel12.Text = "Buchungstext"
        Me.EditBuchungstext.Location = New System.Drawing.Point(320, 70)
        Me.EditBuchungstext.Name = "EditBuchungstext"
        Me.EditBuchungstext.Size = New System.Drawing.Size(220, 47)
        Me.EditBuchungstext.TabIndex = 4
        Me.LabelMWST1.Location = New System.Drawing.Point(560, 46)
        Me.LabelMWST1.Name = "LabelMWST1"
        Me.LabelMWST1.Size = New System.Drawing.Size(60, 20)
        Me.LabelMWST1.Text = "MwSt. %"
        Me.EditMWST.Location = New System.Drawing.Point(620, 44)
        Me.EditMWST.Name = "EditMWST"
        Me.EditMWST.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.EditMWST.MaskInput = "nn.nn"
        Me.EditMWST.Size = New System.Drawing.Size(80, 21)
        Me.EditMWST.TabIndex = 5
        Me.LabelMWST2.Location = New System.Drawing.Point(560, 72)
        Me.LabelMWST2.Name = "LabelMWST2"
        Me.LabelMWST2.Size = New System.Drawing.Size(60, 20)
        Me.LabelMWST2.Text = "Steuer"
        Me.EditSteuer.Location = New System.Drawing.Point(620, 70)
        Me.EditSteuer.Name = "EditSteuer"
        Me.EditSteuer.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.EditSteuer.MaskInput = "nnn,nnn,nnn.nn"
        Me.EditSteuer.ReadOnly = True
        Me.EditSteuer.Size = New System.Drawing.Size(80, 21)
        Me.EditSteuer.TabIndex = 6
        Me.UltraGroupBox2.Controls.Add(Me.LabelBelegNr)
        Me.UltraGroupBox2.Controls.Add(Me.LabelEditDatum)
        Me.UltraGroupBox2.Controls.Add(Me.EditDatum)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox2.Controls.Add(Me.EditEinnahme)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox2.Controls.Add(Me.EditAusgabe)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox2.Controls.Add(Me.EditSK)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox2.Controls.Add(Me.EditBuchungstext)
        Me.UltraGroupBox2.Controls.Add(Me.LabelMWST1)
        Me.UltraGroupBox2.Controls.Add(Me.EditMWST)
        Me.UltraGroupBox2.Controls.Add(Me.LabelMWST2)
        Me.UltraGroupBox2.Controls.Add(Me.EditSteuer)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Text = "Buchung bearbeiten"
        '
        'UltraGroupBox3 (OK / Abbrechen)
        '
        Me.cmdOK.Location = New System.Drawing.Point(10, 20)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(110, 26)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "Übernehmen"
        Me.cmdCancel.Location = New System.Drawing.Point(10, 52)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(110, 26)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "Verwerfen"
        Me.UltraLabel14.Location = New System.Drawing.Point(10, 84)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(110, 40)
        Me.UltraGroupBox3.Controls.Add(Me.cmdOK)
        Me.UltraGroupBox3.Controls.Add(Me.cmdCancel)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(130, 130)
        '
        'UltraGridRowEditTemplate1
        '
        Me.UltraGridRowEditTemplate1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGridRowEditTemplate1.Controls.Add(Me.UltraGroupBox3)
        Me.UltraGridRowEditTemplate1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGridRowEditTemplate1.Name = "UltraGridRowEditTemplate1"
        Me.UltraGridRowEditTemplate1.Size = New System.Drawing.Size(840, 130)
        Me.UltraGridRowEditTemplate1.Visible = False
        '
        'UltraGrid1 (Buchungen)
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "Buchungen"
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGridRowEditTemplate1)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        '
        'Panel7 (Vorlage buchen)
        '
        Me.DatumTemplate.Location = New System.Drawing.Point(6, 5)
        Me.DatumTemplate.Name = "DatumTemplate"
        Me.DatumTemplate.Size = New System.Drawing.Size(120, 21)
        Me.cmdTemplate.Location = New System.Drawing.Point(132, 3)
        Me.cmdTemplate.Name = "cmdTemplate"
        Me.cmdTemplate.Size = New System.Drawing.Size(160, 25)
        Me.cmdTemplate.Text = "Vorlage buchen"
        Me.Panel7.Controls.Add(Me.DatumTemplate)
        Me.Panel7.Controls.Add(Me.cmdTemplate)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(840, 32)
        '
        'UltraGrid2 (Vorlagen)
        '
        Me.UltraGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.TabIndex = 1
        Me.UltraGrid2.Text = "Buchungsvorlagen"
        '
        'UltraToolbarsManager2
        '
        Me.UltraToolbarsManager2.DesignerFlags = 1
        Me.UltraToolbarsManager2.DockWithinContainer = Me.UltraPanel2.ClientArea
        VNeu.SharedProps.Caption = "Eingabe als Vorlage speichern"
        VDel.SharedProps.Caption = "Vorlage löschen"
        VBuchen.SharedProps.Caption = "Vorlage buchen"
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {VNeu, VDel, VBuchen})
        UltraToolbar1.Text = "Vorlagen"
        Me.UltraToolbarsManager2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {VNeu2, VDel2, VBuchen2})
        Me._ClientArea_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ClientArea_Toolbars_Dock_Area_Left.Name = "_ClientArea_Toolbars_Dock_Area_Left"
        Me._ClientArea_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager2
        Me._ClientArea_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ClientArea_Toolbars_Dock_Area_Right.Name = "_ClientArea_Toolbars_Dock_Area_Right"
        Me._ClientArea_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        Me._ClientArea_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ClientArea_Toolbars_Dock_Area_Bottom.Name = "_ClientArea_Toolbars_Dock_Area_Bottom"
        Me._ClientArea_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        Me._ClientArea_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ClientArea_Toolbars_Dock_Area_Top.Name = "_ClientArea_Toolbars_Dock_Area_Top"
        Me._ClientArea_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraPanel2
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraGrid2)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.Panel7)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Left)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Right)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Bottom)
        Me.UltraPanel2.ClientArea.Controls.Add(Me._ClientArea_Toolbars_Dock_Area_Top)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraTabPageControl5.Controls.Add(Me.UltraPanel2)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        UltraTab1.Key = "Buchungen"
        UltraTab1.TabPage = Me.UltraTabPageControl4
        UltraTab1.Text = "Buchungen"
        UltraTab2.Key = "Vorlagen"
        UltraTab2.TabPage = Me.UltraTabPageControl5
        UltraTab2.Text = "Buchungsvorlagen"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        '
        'Panel6 (Monatsabschluss)
        '
        Me.UltraFormattedLinkLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraFormattedLinkLabel1.Name = "UltraFormattedLinkLabel1"
        Me.cmdFix.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdFix.Name = "cmdFix"
        Me.cmdFix.Size = New System.Drawing.Size(180, 28)
        Me.cmdFix.Text = "Monat abschließen"
        Me.Panel6.Controls.Add(Me.UltraFormattedLinkLabel1)
        Me.Panel6.Controls.Add(Me.cmdFix)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(840, 28)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraPanel3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraTabControl2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel6)
        Me.SplitContainer1.Size = New System.Drawing.Size(840, 600)
        Me.SplitContainer1.SplitterDistance = 100
        '
        'UltraPanel1
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.SplitContainer1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.SdsDateRangeEditor1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.PanUserLogIn)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Name = "UltraPanel1"
        '
        'Kasse_Fill_Panel
        '
        Me.Kasse_Fill_Panel.ClientArea.Controls.Add(Me.UltraPanel1)
        Me.Kasse_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Kasse_Fill_Panel.Name = "Kasse_Fill_Panel"
        '
        'UltraExplorerBar1 (Kalender, Tag, Monat, Kasse)
        '
        Me.UltraMonthViewMulti1.CalendarInfo = Me.UltraCalendarInfo1
        Me.UltraMonthViewMulti1.CalendarLook = Me.UltraCalendarLook1
        Me.UltraMonthViewMulti1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraMonthViewMulti1.Name = "UltraMonthViewMulti1"
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.UltraMonthViewMulti1)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(230, 160)
        Me.layoutBestand(Me.UltraExplorerBarContainerControl2, New Infragistics.Win.Misc.UltraLabel() {Me.UltraLabel15, Me.UltraLabel16, Me.UltraLabel17, Me.UltraLabel18, Me.UltraLabel19}, New Infragistics.Win.Misc.UltraLabel() {Me.TAnfang, Me.TEin, Me.TAus, Me.TGes, Me.TEnd})
        Me.layoutBestand(Me.UltraExplorerBarContainerControl3, New Infragistics.Win.Misc.UltraLabel() {Me.UltraLabel20, Me.UltraLabel21, Me.UltraLabel22, Me.UltraLabel23, Me.UltraLabel24}, New Infragistics.Win.Misc.UltraLabel() {Me.MAnfang, Me.MEin, Me.MAus, Me.MGes, Me.MEnd})
        Me.layoutBestand(Me.UltraExplorerBarContainerControl4, New Infragistics.Win.Misc.UltraLabel() {Me.UltraLabel25, Me.UltraLabel26, Me.UltraLabel27, Me.UltraLabel5, Me.UltraLabel6}, New Infragistics.Win.Misc.UltraLabel() {Me.KAnfang, Me.KEin, Me.KAus, Me.KGes, Me.KEnd})
        ExplorerGroup1.Key = "Kalender"
        ExplorerGroup1.Text = "Kalender"
        ExplorerGroup1.Container = Me.UltraExplorerBarContainerControl1
        ExplorerGroup1.Settings.ContainerHeight = 160
        ExplorerGroup1.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        ExplorerGroup2.Key = "Tag"
        ExplorerGroup2.Text = "Tagesbestand"
        ExplorerGroup2.Container = Me.UltraExplorerBarContainerControl2
        ExplorerGroup2.Settings.ContainerHeight = 120
        ExplorerGroup2.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        ExplorerGroup3.Key = "Monat"
        ExplorerGroup3.Text = "Monatsbestand"
        ExplorerGroup3.Container = Me.UltraExplorerBarContainerControl3
        ExplorerGroup3.Settings.ContainerHeight = 120
        ExplorerGroup3.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        ExplorerGroup4.Key = "Kasse"
        ExplorerGroup4.Text = "Kassenbestand"
        ExplorerGroup4.Container = Me.UltraExplorerBarContainerControl4
        ExplorerGroup4.Settings.ContainerHeight = 120
        ExplorerGroup4.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl2)
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl3)
        Me.UltraExplorerBar1.Controls.Add(Me.UltraExplorerBarContainerControl4)
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ExplorerGroup1, ExplorerGroup2, ExplorerGroup3, ExplorerGroup4})
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        '
        'UltraDockManager1, DockableWindow1, WindowDockingArea1
        '
        Me.UltraDockManager1.HostControl = Me
        Me.DockableWindow1.Controls.Add(Me.UltraExplorerBar1)
        Me.DockableWindow1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Right
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(250, 600)
        Me._KasseUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._KasseUnpinnedTabAreaLeft.Name = "_KasseUnpinnedTabAreaLeft"
        Me._KasseUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._KasseUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 0)
        Me._KasseUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._KasseUnpinnedTabAreaRight.Name = "_KasseUnpinnedTabAreaRight"
        Me._KasseUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._KasseUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 0)
        Me._KasseUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._KasseUnpinnedTabAreaTop.Name = "_KasseUnpinnedTabAreaTop"
        Me._KasseUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._KasseUnpinnedTabAreaTop.Size = New System.Drawing.Size(0, 0)
        Me._KasseUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._KasseUnpinnedTabAreaBottom.Name = "_KasseUnpinnedTabAreaBottom"
        Me._KasseUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._KasseUnpinnedTabAreaBottom.Size = New System.Drawing.Size(0, 0)
        Me._KasseAutoHideControl.Name = "_KasseAutoHideControl"
        Me._KasseAutoHideControl.Owner = Me.UltraDockManager1
        Me._KasseAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._KasseAutoHideControl.Visible = False
        '
        'Kasse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 720)
        Me.Controls.Add(Me.Kasse_Fill_Panel)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._KasseUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._KasseUnpinnedTabAreaRight)
        Me.Controls.Add(Me._KasseUnpinnedTabAreaTop)
        Me.Controls.Add(Me._KasseUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._KasseAutoHideControl)
        Me.Controls.Add(Me.UltraStatusBar1)
        Me.Controls.Add(Me._Kasse_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Kasse_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Kasse_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Kasse_Toolbars_Dock_Area_Top)
        Me.KeyPreview = True
        Me.Name = "Kasse"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kasse"
        Me.Kasse_Fill_Panel.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.UltraTabControl2.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Legt in einem Bestandsfeld der Seitenleiste die Beschriftungen (links) und Werte (rechts)
    ''' untereinander an: Anfang, Einnahmen, Ausgaben, Saldo, Ende.
    ''' </summary>
    Private Sub layoutBestand(ByVal C As Control, ByVal Captions() As Infragistics.Win.Misc.UltraLabel, ByVal Values() As Infragistics.Win.Misc.UltraLabel)
        Dim strC() As String = {"Anfangsbestand", "Einnahmen", "Ausgaben", "Saldo", "Endbestand"}
        For i As Integer = 0 To Captions.Length - 1
            With Captions(i)
                .Location = New System.Drawing.Point(6, 4 + i * 22)
                .Size = New System.Drawing.Size(110, 20)
                .Text = strC(i)
            End With
            With Values(i)
                .Location = New System.Drawing.Point(118, 4 + i * 22)
                .Size = New System.Drawing.Size(100, 20)
                .Text = ""
            End With
            C.Controls.Add(Captions(i))
            C.Controls.Add(Values(i))
        Next
        C.Size = New System.Drawing.Size(230, 120)
    End Sub
End Class
