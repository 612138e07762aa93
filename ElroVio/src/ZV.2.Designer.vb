Partial Class ZV
    Inherits System.Windows.Forms.Form

    'Hinweis: Die Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim dockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight, New System.Guid("2d8cedff-b74c-45e6-a3b8-ff2a94516ed8"))
        Dim dockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("e63ed087-c121-4d82-ba26-cbffc4bf7a5b"), New System.Guid("f477ed19-57f4-4940-9dc2-74e28b389455"), -1, New System.Guid("2d8cedff-b74c-45e6-a3b8-ff2a94516ed8"), 0)
        Dim dockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("f477ed19-57f4-4940-9dc2-74e28b389455"))
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Menu")
        Dim modCalc As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("modCalc")
        Dim Schliessen As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim RibbonTab1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Zahlungseingang")
        Dim RibbonGroup1 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim popNeu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popNeu")
        Dim ZE As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZE")
        Dim Edit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Copy As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Del As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Del")
        Dim RibbonGroup2 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup2")
        Dim RNR As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RNR")
        Dim KLID As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KLID")
        Dim Skonto As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skonto")
        Dim MWSt As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MWSt")
        Dim mwstbetrag As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mwstbetrag")
        Dim SK As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("SK")
        Dim Konto As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Konto")
        Dim RibbonGroup3 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup3")
        Dim first As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim last As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim a_row As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("a_row")
        Dim resetL As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("resetL")
        Dim showSum As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showSum")
        Dim msXLS As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("msXLS")
        Dim autow As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("autow")
        Dim RibbonTab2 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Zahlungsausgang")
        Dim RibbonGroup24 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim ZA As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZA")
        Dim Edit9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Del9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Del")
        Dim Copy9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim RibbonGroup25 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup2")
        Dim Lieferant9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lieferant")
        Dim LFNR As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LFNR")
        Dim RNR9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RNR")
        Dim RDatum As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RDatum")
        Dim MWSt9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MWSt")
        Dim Konto9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Konto")
        Dim SK9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("SK")
        Dim RibbonGroup26 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup3")
        Dim first9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim last9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim resetL9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("resetL")
        Dim showSum9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showSum")
        Dim msXLS9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("msXLS")
        Dim autow9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("autow")
        Dim RibbonTab3 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Ausbuchungen")
        Dim RibbonGroup27 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup1")
        Dim Edit10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Del10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Del")
        Dim RibbonGroup28 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ribbonGroup2")
        Dim first10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim last10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim showSum10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showSum")
        Dim msXLS10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("msXLS")
        Dim autow10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("autow")
        Dim modCalc2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("modCalc")
        Dim Schliessen2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim Schliessen3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim Schliessen4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ZER As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZER")
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZV))
        Dim Edit4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Del4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Del")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim druckBL As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBL")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ZE2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZE")
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ZA2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZA")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Copy2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menEditE")
        Dim ZE3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZE")
        Dim ZER2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZER")
        Dim Edit5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Copy3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Del5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Del")
        Dim druckB As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckB")
        Dim druckBL2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBL")
        Dim suchen As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("suchen")
        Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menEditA")
        Dim ZA3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZA")
        Dim Copy4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Edit6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Del6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Del")
        Dim druckB2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckB")
        Dim druckBL3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBL")
        Dim suchen3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("suchen")
        Dim druckB3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckB")
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim menDrucken As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDrucken")
        Dim druckB4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckB")
        Dim druckBLsel As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBLsel")
        Dim druckBLall As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBLall")
        Dim druckBLall2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBLall")
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim druckBLsel2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBLsel")
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim suchen2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("suchen")
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resetL2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("resetL")
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popNeu")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ZER1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZER")
        Dim ZE4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZE")
        Dim first8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim last8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TZID As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TZID")
        Dim Skonto_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skonto")
        Dim KLID_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KLID")
        Dim MWSt_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MWSt")
        Dim RNR_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RNR")
        Dim RDatum_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RDatum")
        Dim LFNR_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LFNR")
        Dim Lieferant_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lieferant")
        Dim SKNR As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SKNR")
        Dim Kontobezeichnung As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kontobezeichnung")
        Dim bknk As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bknk")
        Dim bkkn As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bkkn")
        Dim bkKonto As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bkKonto")
        Dim bkBank As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bkBank")
        Dim bkBezeichnung As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bkBezeichnung")
        Dim mwstbetrag_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mwstbetrag")
        Dim showSum_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showSum")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SK_V12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("SK")
        Dim SKNR_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SKNR")
        Dim Kontobezeichnung_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kontobezeichnung")
        Dim Konto_V12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Konto")
        Dim bkkn_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bkkn")
        Dim bknk_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bknk")
        Dim bkBank_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bkBank")
        Dim bkBezeichnung_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bkBezeichnung")
        Dim bkKonto_V12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bkKonto")
        Dim msXLS13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("msXLS")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim a_row12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("a_row")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim modCalc12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("modCalc")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim autow12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("autow")
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.infoZVText = New Infragistics.Win.Misc.UltraLabel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.infoZETyp = New Infragistics.Win.Misc.UltraLabel
        Me.infoZVID = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraCalcManager1 = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid3 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Lieferant = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Bank = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.AnzahlZV = New Infragistics.Win.Misc.UltraLabel
        Me.ZV_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.SdsDateRangeEditor1 = New sdsDateRangeEditor
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me._ZVUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._ZVUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._ZVUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._ZVUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._ZVAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me._ZV_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._ZV_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ZV_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._ZV_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.Lieferant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.ZV_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.infoZVText)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel9)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(238, 376)
        '
        'infoZVText
        '
        Me.infoZVText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.infoZVText.Location = New System.Drawing.Point(0, 249)
        Me.infoZVText.Name = "infoZVText"
        Me.infoZVText.Padding = New System.Drawing.Size(9, 5)
        Me.infoZVText.Size = New System.Drawing.Size(238, 127)
        Me.infoZVText.TabIndex = 11
        Me.infoZVText.Text = "Text:"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.infoZETyp)
        Me.Panel9.Controls.Add(Me.infoZVID)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 185)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(8, 4, 0, 0)
        Me.Panel9.Size = New System.Drawing.Size(238, 64)
        Me.Panel9.TabIndex = 24
        '
        'infoZETyp
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.infoZETyp.Appearance = Appearance7
        Me.infoZETyp.Dock = System.Windows.Forms.DockStyle.Top
        Me.infoZETyp.Location = New System.Drawing.Point(8, 37)
        Me.infoZETyp.Name = "infoZETyp"
        Me.infoZETyp.Padding = New System.Drawing.Size(1, 0)
        Me.infoZETyp.Size = New System.Drawing.Size(230, 21)
        Me.infoZETyp.TabIndex = 9
        Me.infoZETyp.Text = "Zahlung auf Rechnung"
        '
        'infoZVID
        '
        Appearance21.FontData.SizeInPoints = 9.5!
        Appearance21.TextVAlignAsString = "Middle"
        Me.infoZVID.Appearance = Appearance21
        Me.infoZVID.Dock = System.Windows.Forms.DockStyle.Top
        Me.infoZVID.Location = New System.Drawing.Point(8, 4)
        Me.infoZVID.Name = "infoZVID"
        Me.infoZVID.Padding = New System.Drawing.Size(1, 0)
        Me.infoZVID.Size = New System.Drawing.Size(230, 33)
        Me.infoZVID.TabIndex = 7
        Me.infoZVID.Text = "Beleg"
        '
        'UltraGroupBox3
        '
        Appearance23.BackColor = System.Drawing.Color.White
        Me.UltraGroupBox3.Appearance = Appearance23
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded4
        Me.UltraGroupBox3.ContentPadding.Bottom = 6
        Me.UltraGroupBox3.ContentPadding.Left = 14
        Me.UltraGroupBox3.ContentPadding.Right = 8
        Me.UltraGroupBox3.ContentPadding.Top = 6
        Me.UltraGroupBox3.Controls.Add(Me.UltraMonthViewMulti1)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(238, 185)
        Me.UltraGroupBox3.TabIndex = 23
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'UltraMonthViewMulti1
        '
        Me.UltraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window
        Me.UltraMonthViewMulti1.CalendarInfo = Me.UltraCalendarInfo1
        Me.UltraMonthViewMulti1.CalendarLook = Me.UltraCalendarLook1
        Me.UltraMonthViewMulti1.DayOfWeekCaptionStyle = Infragistics.Win.UltraWinSchedule.DayOfWeekCaptionStyle.LongAbbreviated
        Me.UltraMonthViewMulti1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraMonthViewMulti1.Location = New System.Drawing.Point(15, 6)
        Me.UltraMonthViewMulti1.MaximumSize = New System.Drawing.Size(400, 340)
        Me.UltraMonthViewMulti1.MinimumDaySize = New System.Drawing.Size(25, 20)
        Me.UltraMonthViewMulti1.MonthHeaderPadding = New System.Drawing.Size(-1, 3)
        Me.UltraMonthViewMulti1.MonthScrollButtonsVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraMonthViewMulti1.Name = "UltraMonthViewMulti1"
        Me.UltraMonthViewMulti1.Size = New System.Drawing.Size(198, 165)
        Me.UltraMonthViewMulti1.TabIndex = 1
        Me.UltraMonthViewMulti1.UseAppStyling = False
        Me.UltraMonthViewMulti1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraMonthViewMulti1.WeekNumbersVisible = True
        '
        'UltraCalendarInfo1
        '
        Me.UltraCalendarInfo1.SelectTypeDay = Infragistics.Win.UltraWinSchedule.SelectType.None
        '
        'UltraCalendarLook1
        '
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.UltraCalendarLook1.ActiveDayAppearance = Appearance24
        Appearance34.BackColor = System.Drawing.Color.Lavender
        Appearance34.BorderColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.UltraCalendarLook1.DayOfWeekHeaderAppearance = Appearance34
        Appearance31.BackColor = System.Drawing.Color.Transparent
        Appearance31.FontData.SizeInPoints = 9.5!
        Appearance31.ForeColor = System.Drawing.Color.SlateGray
        Me.UltraCalendarLook1.MonthHeaderAppearance = Appearance31
        Me.UltraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2010
        Appearance33.BackColor = System.Drawing.Color.White
        Appearance33.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(233, Byte), Integer))
        Appearance33.ForeColor = System.Drawing.Color.RoyalBlue
        Me.UltraCalendarLook1.WeekHeaderAppearance = Appearance33
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(565, 359)
        '
        'UltraGrid1
        '
        Me.UltraGrid1.CalcManager = Me.UltraCalcManager1
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(565, 359)
        Me.UltraGrid1.TabIndex = 3
        Me.UltraGrid1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCalcManager1
        '
        Me.UltraCalcManager1.ContainingControl = Me
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGrid2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(565, 359)
        '
        'UltraGrid2
        '
        Me.UltraGrid2.CalcManager = Me.UltraCalcManager1
        Me.UltraGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(565, 359)
        Me.UltraGrid2.TabIndex = 4
        Me.UltraGrid2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGrid3)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(565, 359)
        '
        'UltraGrid3
        '
        Me.UltraGrid3.CalcManager = Me.UltraCalcManager1
        Me.UltraGrid3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid3.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid3.Name = "UltraGrid3"
        Me.UltraGrid3.Size = New System.Drawing.Size(565, 359)
        Me.UltraGrid3.TabIndex = 4
        Me.UltraGrid3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.Lieferant)
        Me.UltraTabPageControl7.Controls.Add(Me.Bank)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(565, 359)
        '
        'Lieferant
        '
        Me.Lieferant.CalcManager = Me.UltraCalcManager1
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Lieferant.DisplayLayout.Appearance = Appearance28
        Me.Lieferant.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Lieferant.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.Lieferant.DisplayLayout.GroupByBox.Appearance = Appearance29
        Appearance41.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Lieferant.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance41
        Me.Lieferant.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance42.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance42.BackColor2 = System.Drawing.SystemColors.Control
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Lieferant.DisplayLayout.GroupByBox.PromptAppearance = Appearance42
        Me.Lieferant.DisplayLayout.MaxColScrollRegions = 1
        Me.Lieferant.DisplayLayout.MaxRowScrollRegions = 1
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lieferant.DisplayLayout.Override.ActiveCellAppearance = Appearance43
        Appearance35.BackColor = System.Drawing.SystemColors.Highlight
        Appearance35.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Lieferant.DisplayLayout.Override.ActiveRowAppearance = Appearance35
        Me.Lieferant.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Lieferant.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.Lieferant.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Lieferant.DisplayLayout.Override.CellAppearance = Appearance32
        Me.Lieferant.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Lieferant.DisplayLayout.Override.CellPadding = 0
        Appearance39.BackColor = System.Drawing.SystemColors.Control
        Appearance39.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance39.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.BorderColor = System.Drawing.SystemColors.Window
        Me.Lieferant.DisplayLayout.Override.GroupByRowAppearance = Appearance39
        Appearance40.TextHAlignAsString = "Left"
        Me.Lieferant.DisplayLayout.Override.HeaderAppearance = Appearance40
        Me.Lieferant.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Lieferant.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Me.Lieferant.DisplayLayout.Override.RowAppearance = Appearance44
        Me.Lieferant.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Lieferant.DisplayLayout.Override.TemplateAddRowAppearance = Appearance45
        Me.Lieferant.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Lieferant.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Lieferant.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Lieferant.Location = New System.Drawing.Point(20, 102)
        Me.Lieferant.Name = "Lieferant"
        Me.Lieferant.Size = New System.Drawing.Size(136, 22)
        Me.Lieferant.TabIndex = 22
        '
        'Bank
        '
        Me.Bank.CalcManager = Me.UltraCalcManager1
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Bank.DisplayLayout.Appearance = Appearance52
        Me.Bank.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Bank.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance46.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance46.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance46.BorderColor = System.Drawing.SystemColors.Window
        Me.Bank.DisplayLayout.GroupByBox.Appearance = Appearance46
        Appearance50.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Bank.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance50
        Me.Bank.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance49.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance49.BackColor2 = System.Drawing.SystemColors.Control
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance49.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Bank.DisplayLayout.GroupByBox.PromptAppearance = Appearance49
        Me.Bank.DisplayLayout.MaxColScrollRegions = 1
        Me.Bank.DisplayLayout.MaxRowScrollRegions = 1
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Appearance48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Bank.DisplayLayout.Override.ActiveCellAppearance = Appearance48
        Appearance47.BackColor = System.Drawing.SystemColors.Highlight
        Appearance47.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Bank.DisplayLayout.Override.ActiveRowAppearance = Appearance47
        Me.Bank.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Bank.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Me.Bank.DisplayLayout.Override.CardAreaAppearance = Appearance51
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Bank.DisplayLayout.Override.CellAppearance = Appearance13
        Me.Bank.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Bank.DisplayLayout.Override.CellPadding = 0
        Appearance14.BackColor = System.Drawing.SystemColors.Control
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.Bank.DisplayLayout.Override.GroupByRowAppearance = Appearance14
        Appearance15.TextHAlignAsString = "Left"
        Me.Bank.DisplayLayout.Override.HeaderAppearance = Appearance15
        Me.Bank.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Bank.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.Bank.DisplayLayout.Override.RowAppearance = Appearance18
        Me.Bank.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance108.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Bank.DisplayLayout.Override.TemplateAddRowAppearance = Appearance108
        Me.Bank.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Bank.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Bank.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.Bank.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.Bank.Location = New System.Drawing.Point(20, 74)
        Me.Bank.Name = "Bank"
        Me.Bank.Size = New System.Drawing.Size(136, 22)
        Me.Bank.TabIndex = 18
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.BackColorInternal = System.Drawing.SystemColors.Control
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 18)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(238, 376)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl2.TabIndex = 4
        Me.UltraTabControl2.TabPageMargins.Bottom = 0
        Me.UltraTabControl2.TabPageMargins.Left = 0
        Me.UltraTabControl2.TabPageMargins.Right = 0
        Me.UltraTabControl2.TabPageMargins.Top = 0
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
        Me.UltraTabControl2.UseAppStyling = False
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(238, 376)
        '
        'AnzahlZV
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.ForeColor = System.Drawing.Color.DimGray
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance5.TextVAlignAsString = "Middle"
        Me.AnzahlZV.Appearance = Appearance5
        Me.AnzahlZV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AnzahlZV.Location = New System.Drawing.Point(262, 0)
        Me.AnzahlZV.Name = "AnzahlZV"
        Me.AnzahlZV.Padding = New System.Drawing.Size(6, 0)
        Me.AnzahlZV.Size = New System.Drawing.Size(303, 35)
        Me.AnzahlZV.TabIndex = 3
        Me.AnzahlZV.Text = "Zeilen"
        Me.AnzahlZV.UseAppStyling = False
        Me.AnzahlZV.WrapText = False
        '
        'ZV_Fill_Panel
        '
        Me.ZV_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.ZV_Fill_Panel.Controls.Add(Me.UltraPanel1)
        Me.ZV_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZV_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZV_Fill_Panel.Location = New System.Drawing.Point(8, 164)
        Me.ZV_Fill_Panel.Name = "ZV_Fill_Panel"
        Me.ZV_Fill_Panel.Size = New System.Drawing.Size(565, 394)
        Me.ZV_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(565, 359)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl1.TabIndex = 4
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "tab2"
        UltraTab3.TabPage = Me.UltraTabPageControl6
        UltraTab3.Text = "tab3"
        UltraTab5.TabPage = Me.UltraTabPageControl7
        UltraTab5.Text = "tab4"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab4, UltraTab3, UltraTab5})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(565, 359)
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.AnzahlZV)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.SdsDateRangeEditor1)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(565, 35)
        Me.UltraPanel1.TabIndex = 5
        '
        'SdsDateRangeEditor1
        '
        Me.SdsDateRangeEditor1.BackColor = System.Drawing.Color.Transparent
        Me.SdsDateRangeEditor1.CaptionFontSize = 12.0!
        Me.SdsDateRangeEditor1.CMDButtonNavImage = 0
        Me.SdsDateRangeEditor1.CMDButtonPadding = New System.Drawing.Size(1, 1)
        Me.SdsDateRangeEditor1.CMDButtonWidth = 38
        Me.SdsDateRangeEditor1.CMDWheelEnablead = True
        Me.SdsDateRangeEditor1.DateRangeType = sdsDateRangeEditor.TypeDateRange.Monat
        Me.SdsDateRangeEditor1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SdsDateRangeEditor1.Location = New System.Drawing.Point(0, 0)
        Me.SdsDateRangeEditor1.Name = "SdsDateRangeEditor1"
        Me.SdsDateRangeEditor1.Padding = New System.Windows.Forms.Padding(10, 3, 0, 3)
        Me.SdsDateRangeEditor1.Size = New System.Drawing.Size(262, 35)
        Me.SdsDateRangeEditor1.SupportFreeRange = False
        Me.SdsDateRangeEditor1.SupportMonth = True
        Me.SdsDateRangeEditor1.SupportQuarter = False
        Me.SdsDateRangeEditor1.SupportYear = False
        Me.SdsDateRangeEditor1.TabIndex = 4
        Me.SdsDateRangeEditor1.ToolBarUseDropDown = False
        Me.SdsDateRangeEditor1.UseStatisticSequence = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "bullet_1_grün_light.ico")
        Me.ImageList1.Images.SetKeyName(1, "leer_16_16.ico")
        '
        '_ZVUnpinnedTabAreaLeft
        '
        Me._ZVUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._ZVUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ZVUnpinnedTabAreaLeft.Location = New System.Drawing.Point(8, 164)
        Me._ZVUnpinnedTabAreaLeft.Name = "_ZVUnpinnedTabAreaLeft"
        Me._ZVUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._ZVUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 394)
        Me._ZVUnpinnedTabAreaLeft.TabIndex = 5
        '
        'UltraDockManager1
        '
        dockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        dockAreaPane1.DockedBefore = New System.Guid("f477ed19-57f4-4940-9dc2-74e28b389455")
        dockAreaPane1.FloatingLocation = New System.Drawing.Point(531, 312)
        dockableControlPane1.Control = Me.UltraTabControl2
        dockableControlPane1.Key = "paneEdit"
        dockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(343, 0, 224, 438)
        dockableControlPane1.Settings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
        dockableControlPane1.Size = New System.Drawing.Size(184, 444)
        dockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {dockableControlPane1})
        dockAreaPane1.Size = New System.Drawing.Size(238, 394)
        dockAreaPane2.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        dockAreaPane2.FloatingLocation = New System.Drawing.Point(531, 312)
        dockAreaPane2.Size = New System.Drawing.Size(808, 231)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {dockAreaPane1, dockAreaPane2})
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.ShowCloseButton = False
        Me.UltraDockManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_ZVUnpinnedTabAreaRight
        '
        Me._ZVUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._ZVUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ZVUnpinnedTabAreaRight.Location = New System.Drawing.Point(816, 164)
        Me._ZVUnpinnedTabAreaRight.Name = "_ZVUnpinnedTabAreaRight"
        Me._ZVUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._ZVUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 394)
        Me._ZVUnpinnedTabAreaRight.TabIndex = 6
        '
        '_ZVUnpinnedTabAreaTop
        '
        Me._ZVUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._ZVUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ZVUnpinnedTabAreaTop.Location = New System.Drawing.Point(8, 164)
        Me._ZVUnpinnedTabAreaTop.Name = "_ZVUnpinnedTabAreaTop"
        Me._ZVUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._ZVUnpinnedTabAreaTop.Size = New System.Drawing.Size(808, 0)
        Me._ZVUnpinnedTabAreaTop.TabIndex = 7
        '
        '_ZVUnpinnedTabAreaBottom
        '
        Me._ZVUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._ZVUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ZVUnpinnedTabAreaBottom.Location = New System.Drawing.Point(8, 558)
        Me._ZVUnpinnedTabAreaBottom.Name = "_ZVUnpinnedTabAreaBottom"
        Me._ZVUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._ZVUnpinnedTabAreaBottom.Size = New System.Drawing.Size(808, 0)
        Me._ZVUnpinnedTabAreaBottom.TabIndex = 8
        '
        '_ZVAutoHideControl
        '
        Me._ZVAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ZVAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._ZVAutoHideControl.Name = "_ZVAutoHideControl"
        Me._ZVAutoHideControl.Owner = Me.UltraDockManager1
        Me._ZVAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._ZVAutoHideControl.TabIndex = 9
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.UltraTabControl2)
        Me.DockableWindow1.Location = New System.Drawing.Point(5, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(238, 394)
        Me.DockableWindow1.TabIndex = 14
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Right
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(573, 164)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.UltraDockManager1
        Me.WindowDockingArea2.Size = New System.Drawing.Size(243, 394)
        Me.WindowDockingArea2.TabIndex = 0
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(557, 54)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(808, 231)
        Me.WindowDockingArea1.TabIndex = 29
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.InitialDelay = 1300
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'UltraLabel4
        '
        Appearance79.BackColor = System.Drawing.Color.Transparent
        Appearance79.FontData.BoldAsString = "True"
        Appearance79.FontData.SizeInPoints = 12.0!
        Appearance79.ForeColor = System.Drawing.Color.LightSlateGray
        Appearance79.TextHAlignAsString = "Center"
        Appearance79.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance79
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Left
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.ForeColor = System.Drawing.Color.LightSlateGray
        Me.UltraLabel4.HotTrackAppearance = Appearance12
        Me.UltraLabel4.Location = New System.Drawing.Point(121, 10)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(166, 31)
        Me.UltraLabel4.TabIndex = 1
        Me.UltraLabel4.Text = "Dezember 2007"
        Me.UltraLabel4.UseAppStyling = False
        Me.UltraLabel4.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_ZV_Toolbars_Dock_Area_Left
        '
        Me._ZV_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ZV_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ZV_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ZV_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ZV_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._ZV_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 164)
        Me._ZV_Toolbars_Dock_Area_Left.Name = "_ZV_Toolbars_Dock_Area_Left"
        Me._ZV_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 394)
        Me._ZV_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        OptionSet1.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {modCalc, Schliessen})
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.Ribbon.FileMenuButtonCaption = "Datei"
        RibbonTab1.Caption = "Zahlungseingang"
        RibbonGroup1.Caption = "Bearbeiten"
        popNeu.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popNeu, ZE, Edit, Copy, Del})
        RibbonGroup2.Caption = "Spalten"
        RNR.InstanceProps.Caption = "RNr. intern"
        RibbonGroup2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {RNR, KLID, Skonto, MWSt, mwstbetrag, SK, Konto})
        RibbonGroup3.Caption = "Liste"
        RibbonGroup3.Settings.CanCollapse = Infragistics.Win.DefaultableBoolean.[False]
        first.InstanceProps.ButtonGroup = "list"
        first.InstanceProps.IsFirstInGroup = True
        last.InstanceProps.ButtonGroup = "list"
        a_row.InstanceProps.ButtonGroup = "list"
        resetL.InstanceProps.ButtonGroup = "list"
        RibbonGroup3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {first, last, a_row, resetL, showSum, msXLS, autow})
        RibbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup1, RibbonGroup2, RibbonGroup3})
        RibbonTab2.Caption = "Zahlungsausgang"
        RibbonGroup24.Caption = "Bearbeiten"
        RibbonGroup24.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ZA, Edit9, Del9, Copy9})
        RibbonGroup25.Caption = "Spalten"
        MWSt9.InstanceProps.Caption = "Mehrwertsteuer"
        RibbonGroup25.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Lieferant9, LFNR, RNR9, RDatum, MWSt9, Konto9, SK9})
        RibbonGroup26.Caption = "Liste"
        first9.InstanceProps.ButtonGroup = "list"
        last9.InstanceProps.ButtonGroup = "list"
        resetL9.InstanceProps.ButtonGroup = "list"
        RibbonGroup26.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {first9, last9, resetL9, showSum9, msXLS9, autow9})
        RibbonTab2.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup24, RibbonGroup25, RibbonGroup26})
        RibbonTab3.Caption = "Ausbuchungen"
        RibbonGroup27.Caption = "Bearbeiten"
        RibbonGroup27.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Edit10, Del10})
        RibbonGroup28.Caption = "Liste"
        first10.InstanceProps.ButtonGroup = "list"
        last10.InstanceProps.ButtonGroup = "list"
        RibbonGroup28.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {first10, last10, showSum10, msXLS10, autow10})
        RibbonTab3.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup27, RibbonGroup28})
        Me.UltraToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab1, RibbonTab2, RibbonTab3})
        Me.UltraToolbarsManager1.Ribbon.QuickAccessToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {modCalc2, Schliessen2})
        Me.UltraToolbarsManager1.Ribbon.TabItemToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Schliessen3})
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        Appearance11.Image = Global.ElroVio.My.Resources.Resources.Arrow_Left_Prof_Green_24
        Schliessen4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        Schliessen4.SharedPropsInternal.Caption = "Schliessen"
        Schliessen4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance94.Image = CType(resources.GetObject("Appearance80.Image"), Object)
        ZER.SharedPropsInternal.AppearancesSmall.Appearance = Appearance94
        ZER.SharedPropsInternal.Caption = "Zahlung auf Rechnung"
        Appearance95.Image = CType(resources.GetObject("Appearance81.Image"), Object)
        Edit4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance95
        Edit4.SharedPropsInternal.Caption = "Bearbeiten"
        Appearance96.Image = CType(resources.GetObject("Appearance82.Image"), Object)
        Del4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance96
        Del4.SharedPropsInternal.Caption = "Löschen"
        Appearance97.Image = CType(resources.GetObject("Appearance83.Image"), Object)
        druckBL.SharedPropsInternal.AppearancesSmall.Appearance = Appearance97
        druckBL.SharedPropsInternal.Caption = "Bildschirmliste drucken"
        Appearance98.Image = CType(resources.GetObject("Appearance84.Image"), Object)
        ZE2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance98
        ZE2.SharedPropsInternal.Caption = "Zahlungseingang"
        Appearance99.Image = CType(resources.GetObject("Appearance85.Image"), Object)
        ZA2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance99
        ZA2.SharedPropsInternal.Caption = "Zahlung"
        Appearance100.Image = CType(resources.GetObject("Appearance86.Image"), Object)
        Copy2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance100
        Copy2.SharedPropsInternal.Caption = "Kopieren"
        PopupMenuTool14.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
        PopupMenuTool14.SharedPropsInternal.Caption = "Beleg"
        PopupMenuTool14.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        PopupMenuTool14.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ZE3, ZER2, Edit5, Copy3, Del5, druckB, druckBL2, suchen})
        PopupMenuTool15.SharedPropsInternal.Caption = "Beleg"
        PopupMenuTool15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ZA3, Copy4, Edit6, Del6, druckB2, druckBL3, suchen3})
        Appearance101.Image = CType(resources.GetObject("Appearance87.Image"), Object)
        druckB3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance101
        druckB3.SharedPropsInternal.Caption = "Beleg drucken"
        menDrucken.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
        menDrucken.SharedPropsInternal.Caption = "Drucken"
        menDrucken.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        menDrucken.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {druckB4, druckBLsel, druckBLall})
        Appearance102.Image = CType(resources.GetObject("Appearance88.Image"), Object)
        druckBLall2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance102
        druckBLall2.SharedPropsInternal.Caption = "Bildschrimliste drucken (alle)"
        Appearance103.Image = CType(resources.GetObject("Appearance89.Image"), Object)
        druckBLsel2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance103
        druckBLsel2.SharedPropsInternal.Caption = "Bildschrimliste drucken (markierte)"
        Appearance104.Image = CType(resources.GetObject("Appearance90.Image"), Object)
        suchen2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance104
        suchen2.SharedPropsInternal.Caption = "Erweiterte Suche"
        suchen2.SharedPropsInternal.ToolTipText = "Erweitere Suche: alle Datensätze aus allen Buchungszeiträumen durchsuchen."
        Appearance106.Image = CType(resources.GetObject("Appearance93.Image"), Object)
        resetL2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance106
        resetL2.SharedPropsInternal.Caption = "Layout"
        resetL2.SharedPropsInternal.ToolTipText = "Layout der Liste zurücksetzen"
        PopupMenuTool7.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
        Appearance6.Image = CType(resources.GetObject("Appearance141.Image"), Object)
        PopupMenuTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance6
        PopupMenuTool7.SharedPropsInternal.Caption = "Neu"
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ZER1, ZE4})
        Appearance4.Image = CType(resources.GetObject("Appearance139.Image"), Object)
        first8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        first8.SharedPropsInternal.Caption = "Erste Zeile"
        Appearance36.Image = CType(resources.GetObject("Appearance102.Image"), Object)
        last8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance36
        last8.SharedPropsInternal.Caption = "Letzte Zeile"
        TZID.SharedPropsInternal.Caption = "Belegart"
        TZID.SharedPropsInternal.Category = "colZE"
        Skonto_V12.SharedPropsInternal.Caption = "Skontobetrag"
        Skonto_V12.SharedPropsInternal.Category = "colZE"
        KLID_V12.SharedPropsInternal.Caption = "Kundennummer"
        KLID_V12.SharedPropsInternal.Category = "colZE"
        MWSt_V12.SharedPropsInternal.Caption = "Mehrwertsteuersatz"
        MWSt_V12.SharedPropsInternal.Category = "col"
        MWSt_V12.SharedPropsInternal.Tag = CType(4, Short)
        RNR_V12.SharedPropsInternal.Caption = "Rechnungsnummer"
        RNR_V12.SharedPropsInternal.Category = "col"
        RNR_V12.SharedPropsInternal.Tag = CType(2, Short)
        RDatum_V12.SharedPropsInternal.Caption = "Rechnungsdatum"
        RDatum_V12.SharedPropsInternal.Category = "colZA"
        LFNR_V12.SharedPropsInternal.Caption = "Lieferantennummer"
        LFNR_V12.SharedPropsInternal.Category = "colZA"
        Lieferant_V12.SharedPropsInternal.Caption = "Lieferant"
        Lieferant_V12.SharedPropsInternal.Category = "colZA"
        SKNR.SharedPropsInternal.Caption = "Nummer"
        SKNR.SharedPropsInternal.Category = "col"
        SKNR.SharedPropsInternal.Tag = CType(0, Short)
        Kontobezeichnung.SharedPropsInternal.Caption = "Sachkonto"
        Kontobezeichnung.SharedPropsInternal.Category = "col"
        Kontobezeichnung.SharedPropsInternal.Tag = CType(1, Short)
        bknk.SharedPropsInternal.Caption = "Konto + Bank"
        bknk.SharedPropsInternal.Category = "disBK"
        bkkn.SharedPropsInternal.Caption = "Bank + Konto"
        bkkn.SharedPropsInternal.Category = "disBK"
        bkKonto.SharedPropsInternal.Caption = "Konto"
        bkKonto.SharedPropsInternal.Category = "disBK"
        bkBank.SharedPropsInternal.Caption = "Bank"
        bkBank.SharedPropsInternal.Category = "disBK"
        bkBezeichnung.SharedPropsInternal.Caption = "Bezeichnung"
        bkBezeichnung.SharedPropsInternal.Category = "disBK"
        mwstbetrag_V12.SharedPropsInternal.Caption = "MWST-Betrag"
        mwstbetrag_V12.SharedPropsInternal.Category = "colZE"
        Appearance9.Image = CType(resources.GetObject("Appearance70.Image"), Object)
        showSum_V12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        showSum_V12.SharedPropsInternal.Caption = "Summenzeile"
        SK_V12.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.SegmentedStateButton
        SK_V12.SharedPropsInternal.Caption = "Sachkonto"
        SK_V12.SharedPropsInternal.Category = "col"
        SK_V12.SharedPropsInternal.Tag = CType(1, Short)
        SK_V12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {SKNR_V12, Kontobezeichnung_V12})
        Konto_V12.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.SegmentedStateButton
        Konto_V12.SharedPropsInternal.Caption = "Bank"
        Konto_V12.SharedPropsInternal.Category = "col"
        Konto_V12.SharedPropsInternal.Tag = CType(3, Short)
        Konto_V12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {bkkn_V12, bknk_V12, bkBank_V12, bkBezeichnung_V12, bkKonto_V12})
        Appearance8.Image = CType(resources.GetObject("Appearance71.Image"), Object)
        msXLS13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        msXLS13.SharedPropsInternal.Caption = "Excel-Export"
        msXLS13.SharedPropsInternal.ToolTipText = "Bildschirmliste in eine MS Excel Mappe exportieren."
        Appearance26.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        a_row12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        a_row12.SharedPropsInternal.Caption = "Aktuelle Zeile anzeigen."
        a_row12.SharedPropsInternal.ToolTipText = "Zur aktuellen Zeile scrollen."
        Appearance25.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        modCalc12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        modCalc12.SharedPropsInternal.Caption = "Rechner"
        autow12.SharedPropsInternal.Caption = "Autobreite"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Schliessen4, ZER, Edit4, Del4, druckBL, ZE2, ZA2, Copy2, PopupMenuTool14, PopupMenuTool15, druckB3, menDrucken, druckBLall2, druckBLsel2, suchen2, resetL2, PopupMenuTool7, first8, last8, TZID, Skonto_V12, KLID_V12, MWSt_V12, RNR_V12, RDatum_V12, LFNR_V12, Lieferant_V12, SKNR, Kontobezeichnung, bknk, bkkn, bkKonto, bkBank, bkBezeichnung, mwstbetrag_V12, showSum_V12, SK_V12, Konto_V12, msXLS13, a_row12, modCalc12, autow12})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_ZV_Toolbars_Dock_Area_Right
        '
        Me._ZV_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ZV_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ZV_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ZV_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ZV_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._ZV_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(816, 164)
        Me._ZV_Toolbars_Dock_Area_Right.Name = "_ZV_Toolbars_Dock_Area_Right"
        Me._ZV_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 394)
        Me._ZV_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ZV_Toolbars_Dock_Area_Top
        '
        Me._ZV_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ZV_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ZV_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ZV_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ZV_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ZV_Toolbars_Dock_Area_Top.Name = "_ZV_Toolbars_Dock_Area_Top"
        Me._ZV_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(824, 164)
        Me._ZV_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ZV_Toolbars_Dock_Area_Bottom
        '
        Me._ZV_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ZV_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ZV_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ZV_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ZV_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._ZV_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 558)
        Me._ZV_Toolbars_Dock_Area_Bottom.Name = "_ZV_Toolbars_Dock_Area_Bottom"
        Me._ZV_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(824, 8)
        Me._ZV_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ZV
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(824, 566)
        Me.Controls.Add(Me._ZVAutoHideControl)
        Me.Controls.Add(Me.ZV_Fill_Panel)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._ZVUnpinnedTabAreaTop)
        Me.Controls.Add(Me._ZVUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._ZVUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._ZVUnpinnedTabAreaRight)
        Me.Controls.Add(Me._ZV_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ZV_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ZV_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ZV_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ZV"
        Me.Text = "Zahlungsverkehr"
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        CType(Me.Lieferant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.ZV_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
