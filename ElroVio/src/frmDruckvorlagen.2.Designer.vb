Partial Class frmDruckvorlagen
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim RibbonTab1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Vorlagen")
        Dim RibbonGroup1 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gVorlage")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VSaveTo")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delV")
        Dim RibbonGroup2 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gDatei")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VReplace")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VImport")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VExport")
        Dim RibbonGroup3 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gDrucken")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim RibbonGroup4 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gExtras")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Matchcodes")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Admin")
        Dim RibbonTab2 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Bearbeiten")
        Dim RibbonGroup5 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gClip")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Insert")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selAll")
        Dim RibbonGroup6 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gAllgemein")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnDo")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Dim StateButtonTool18 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("UB", "")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
        Dim RibbonGroup7 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gFormat")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zeichen")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Absatz")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("List")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tabstopp")
        Dim RibbonGroup8 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gTabelle")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBL")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLrowAdd")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLcolAdd")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLdel")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLrowDel")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLcolDel")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLsel")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLFormat")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLinfo")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLGridL")
        Dim RibbonGroup9 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gGrafik")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pic")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PicFix")
        Dim RibbonTab3 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Platzhalter")
        Dim RibbonGroup10 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gFelder")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Anschrift")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SeiteNr")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Seite")
        Dim RibbonGroup11 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gTextfeld")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PLHdel")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PLHinfo")
        Dim RibbonTab4 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Seite")
        Dim RibbonGroup12 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gSeitenformat")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatPge")
        Dim RibbonGroup13 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gPGSize")
        Dim ControlContainerTool43 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("containPGSize")
        Dim RibbonGroup14 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gPGMargin")
        Dim ControlContainerTool44 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("containPGM")
        Dim RibbonGroup15 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("gKuF")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Header")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Footer")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FirstHeader")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FirstFooter")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delHeader")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFooter")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFirstHeader")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFirstFooter")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatKuF")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VSaveTo")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VSaveTo")
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delV")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VReplace")
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VImport")
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VExport")
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Matchcodes")
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Admin")
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Insert")
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selAll")
        Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnDo")
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Dim StateButtonTool80 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("UB", "")
        Dim ButtonTool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pic")
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PicFix")
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
        Dim ButtonTool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zeichen")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Absatz")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("List")
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tabstopp")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatPge")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatKuF")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBL")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLrowAdd")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLcolAdd")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLdel")
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLrowDel")
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLcolDel")
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLsel")
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLFormat")
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLinfo")
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLGridL")
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Anschrift")
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SeiteNr")
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Seite")
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PLHdel")
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PLHinfo")
        Dim ButtonTool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Header")
        Dim ButtonTool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Footer")
        Dim ButtonTool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FirstHeader")
        Dim ButtonTool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FirstFooter")
        Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delHeader")
        Dim ButtonTool111 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFooter")
        Dim ButtonTool112 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFirstHeader")
        Dim ButtonTool113 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFirstFooter")
        Dim ControlContainerTool114 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("containPGSize")
        Dim ControlContainerTool115 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("containPGM")
        Dim PopupControlContainerTool116 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popInfo")
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDruckvorlagen))
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ButtonBar1 = New TXTextControl.ButtonBar
        Me.RulerBar1 = New TXTextControl.RulerBar
        Me.RulerBar2 = New TXTextControl.RulerBar
        Me.TextControl1 = New TXTextControl.TextControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.pageB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.pageH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.A4 = New Infragistics.Win.Misc.UltraLabel
        Me.A5 = New Infragistics.Win.Misc.UltraLabel
        Me.optH = New Infragistics.Win.Misc.UltraLabel
        Me.optQ = New Infragistics.Win.Misc.UltraLabel
        Me.RL = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.RR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.RO = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.RU = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraScrollBar1 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.Splitter4 = New System.Windows.Forms.Splitter
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraPopupControlContainer1 = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.infoText = New Infragistics.Win.Misc.UltraLabel
        Me.infoTAB = New Infragistics.Win.Misc.UltraLabel
        Me.cmdTA = New Infragistics.Win.Misc.UltraButton
        Me.cmdTL = New Infragistics.Win.Misc.UltraButton
        Me.cmdTAZ1 = New Infragistics.Win.Misc.UltraButton
        Me.cmdTAZ2 = New Infragistics.Win.Misc.UltraButton
        Me.cmdTARFZ = New Infragistics.Win.Misc.UltraButton
        Me.cmdTIVCRate = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageFormat = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmDruckvorlagenUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmDruckvorlagenUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmDruckvorlagenUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmDruckvorlagenUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmDruckvorlagenAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea3 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea4 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea6 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pageB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pageH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabControl2.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.WindowDockingArea1.SuspendLayout()
        Me.WindowDockingArea4.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        RibbonTab1.Caption = "Vorlagen"
        RibbonGroup1.Caption = "Vorlage"
        ButtonTool1.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool2.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        RibbonGroup2.Caption = "Datei"
        RibbonGroup2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8})
        RibbonGroup3.Caption = "Drucken"
        ButtonTool9.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9})
        RibbonGroup4.Caption = "Extras"
        RibbonGroup4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11})
        RibbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup1, RibbonGroup2, RibbonGroup3, RibbonGroup4})
        RibbonTab2.Caption = "Bearbeiten"
        RibbonGroup5.Caption = "Zwischenablage"
        ButtonTool12.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15})
        RibbonGroup6.Caption = "Allgemein"
        RibbonGroup6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool16, ButtonTool17, StateButtonTool18, ButtonTool19, ButtonTool20})
        RibbonGroup7.Caption = "Format"
        RibbonGroup7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24})
        RibbonGroup8.Caption = "Tabelle"
        ButtonTool25.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34})
        RibbonGroup9.Caption = "Grafik"
        RibbonGroup9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool35, ButtonTool36})
        RibbonTab2.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup5, RibbonGroup6, RibbonGroup7, RibbonGroup8, RibbonGroup9})
        RibbonTab3.Caption = "Platzhalter"
        RibbonGroup10.Caption = "Felder"
        ButtonTool37.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool37, ButtonTool38, ButtonTool39})
        RibbonGroup11.Caption = "Textfeld"
        RibbonGroup11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool40, ButtonTool41})
        RibbonTab3.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup10, RibbonGroup11})
        RibbonTab4.Caption = "Seite"
        RibbonGroup12.Caption = "Format"
        ButtonTool42.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool42})
        RibbonGroup13.Caption = "Größe"
        ControlContainerTool43.ControlName = "Panel5"
        ControlContainerTool43.InstanceProps.Width = 150
        RibbonGroup13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool43})
        RibbonGroup14.Caption = "Seitenrand"
        ControlContainerTool44.ControlName = "Panel6"
        ControlContainerTool44.InstanceProps.Width = 250
        RibbonGroup14.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool44})
        RibbonGroup15.Caption = "Kopf- und Fußzeile"
        RibbonGroup15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48, ButtonTool49, ButtonTool50, ButtonTool51, ButtonTool52, ButtonTool53})
        RibbonTab4.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup12, RibbonGroup13, RibbonGroup14, RibbonGroup15})
        Me.UltraToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab1, RibbonTab2, RibbonTab3, RibbonTab4})
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool54, ButtonTool55, ButtonTool56, ButtonTool57, ButtonTool58})
        Me.UltraToolbarsManager1.Ribbon.FileMenuButtonCaption = "Datei"
        Me.UltraToolbarsManager1.Ribbon.QuickAccessToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool59, ButtonTool60, ButtonTool61})
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        ButtonTool62.SharedPropsInternal.Category = "Datei"
        ButtonTool62.SharedPropsInternal.Caption = "Neue Vorlage"
        ButtonTool63.SharedPropsInternal.Category = "Vorlage"
        ButtonTool63.SharedPropsInternal.Caption = "Datei öffnen"
        ButtonTool64.SharedPropsInternal.Category = "Datei"
        ButtonTool64.SharedPropsInternal.Caption = "Speichern"
        ButtonTool65.SharedPropsInternal.Category = "Datei"
        ButtonTool65.SharedPropsInternal.Caption = "Kopie speichern"
        ButtonTool66.SharedPropsInternal.Category = "Datei"
        ButtonTool66.SharedPropsInternal.Caption = "Vorlage löschen"
        ButtonTool67.SharedPropsInternal.Category = "Vorlage"
        ButtonTool67.SharedPropsInternal.Caption = "Vorlage ersetzen"
        ButtonTool68.SharedPropsInternal.Category = "Datei"
        ButtonTool68.SharedPropsInternal.Caption = "Importieren"
        ButtonTool69.SharedPropsInternal.Category = "Datei"
        ButtonTool69.SharedPropsInternal.Caption = "Exportieren"
        ButtonTool70.SharedPropsInternal.Category = "Datei"
        ButtonTool70.SharedPropsInternal.Caption = "Drucken"
        ButtonTool71.SharedPropsInternal.Category = "Datei"
        ButtonTool71.SharedPropsInternal.Caption = "Matchcodes"
        ButtonTool72.SharedPropsInternal.Category = "Datei"
        ButtonTool72.SharedPropsInternal.Caption = "Mustervorlagen bearbeiten"
        ButtonTool73.SharedPropsInternal.Category = "Datei"
        ButtonTool73.SharedPropsInternal.Caption = "Schließen"
        ButtonTool74.SharedPropsInternal.Category = "EditF"
        ButtonTool74.SharedPropsInternal.Caption = "Einfügen"
        ButtonTool75.SharedPropsInternal.Category = "EditF"
        ButtonTool75.SharedPropsInternal.Caption = "Ausschneiden"
        ButtonTool76.SharedPropsInternal.Category = "EditF"
        ButtonTool76.SharedPropsInternal.Caption = "Kopieren"
        ButtonTool77.SharedPropsInternal.Category = "EditF"
        ButtonTool77.SharedPropsInternal.Caption = "Alles auswählen"
        ButtonTool78.SharedPropsInternal.Category = "EditF"
        ButtonTool78.SharedPropsInternal.Caption = "Rückgängig"
        ButtonTool79.SharedPropsInternal.Category = "EditF"
        ButtonTool79.SharedPropsInternal.Caption = "Wiederherstellen"
        StateButtonTool80.SharedPropsInternal.Category = "EditF"
        StateButtonTool80.SharedPropsInternal.Caption = "Überschreiben"
        ButtonTool81.SharedPropsInternal.Category = "Edit"
        ButtonTool81.SharedPropsInternal.Caption = "Bild einfügen"
        ButtonTool82.SharedPropsInternal.Category = "Edit"
        ButtonTool82.SharedPropsInternal.Caption = "Bild einfügen (fix)"
        ButtonTool83.SharedPropsInternal.Category = "DLG"
        ButtonTool83.SharedPropsInternal.Caption = "Suchen"
        ButtonTool84.SharedPropsInternal.Category = "DLG"
        ButtonTool84.SharedPropsInternal.Caption = "Ersetzen"
        ButtonTool85.SharedPropsInternal.Category = "DLG"
        ButtonTool85.SharedPropsInternal.Caption = "Zeichen"
        ButtonTool86.SharedPropsInternal.Category = "DLG"
        ButtonTool86.SharedPropsInternal.Caption = "Absatz"
        ButtonTool87.SharedPropsInternal.Category = "DLG"
        ButtonTool87.SharedPropsInternal.Caption = "Aufzählung"
        ButtonTool88.SharedPropsInternal.Category = "DLG"
        ButtonTool88.SharedPropsInternal.Caption = "Tabstopp"
        ButtonTool89.SharedPropsInternal.Category = "DLG"
        ButtonTool89.SharedPropsInternal.Caption = "Format Seite"
        ButtonTool90.SharedPropsInternal.Category = "DLG"
        ButtonTool90.SharedPropsInternal.Caption = "Kopf- und Fußzeile"
        ButtonTool90.SharedPropsInternal.Enabled = False
        ButtonTool91.SharedPropsInternal.Caption = "Tabelle einfügen"
        ButtonTool92.SharedPropsInternal.Category = "TBL"
        ButtonTool92.SharedPropsInternal.Caption = "Zeile anfügen"
        ButtonTool93.SharedPropsInternal.Category = "TBL"
        ButtonTool93.SharedPropsInternal.Caption = "Spalte anfügen"
        ButtonTool94.SharedPropsInternal.Category = "TBL"
        ButtonTool94.SharedPropsInternal.Caption = "Tabelle löschen"
        ButtonTool95.SharedPropsInternal.Category = "TBL"
        ButtonTool95.SharedPropsInternal.Caption = "Zeile löschen"
        ButtonTool96.SharedPropsInternal.Category = "TBL"
        ButtonTool96.SharedPropsInternal.Caption = "Spalte löschen"
        ButtonTool97.SharedPropsInternal.Category = "TBL"
        ButtonTool97.SharedPropsInternal.Caption = "Tabelle auswählen"
        ButtonTool98.SharedPropsInternal.Category = "TBL"
        ButtonTool98.SharedPropsInternal.Caption = "Format Tabelle"
        ButtonTool99.SharedPropsInternal.Category = "TBL"
        ButtonTool99.SharedPropsInternal.Caption = "Tabellen-Info anzeigen"
        ButtonTool100.SharedPropsInternal.Category = "TBL"
        ButtonTool100.SharedPropsInternal.Caption = "Linien ein-ausblenden"
        ButtonTool101.SharedPropsInternal.Category = "PLH"
        ButtonTool101.SharedPropsInternal.Caption = "Anschrift"
        ButtonTool102.SharedPropsInternal.Category = "PLH"
        ButtonTool102.SharedPropsInternal.Caption = "Seitennummer"
        ButtonTool103.SharedPropsInternal.Category = "PLH"
        ButtonTool103.SharedPropsInternal.Caption = "Seitenanzahl"
        ButtonTool104.SharedPropsInternal.Caption = "Textfeld löschen"
        ButtonTool105.SharedPropsInternal.Caption = "Textfeld - Info"
        ButtonTool106.SharedPropsInternal.Category = "KuF"
        ButtonTool106.SharedPropsInternal.Caption = "Kopfzeile"
        ButtonTool107.SharedPropsInternal.Category = "KuF"
        ButtonTool107.SharedPropsInternal.Caption = "Fußzeile"
        ButtonTool108.SharedPropsInternal.Category = "KuF"
        ButtonTool108.SharedPropsInternal.Caption = "Separate Kopfzeile 1. Seite"
        ButtonTool109.SharedPropsInternal.Category = "KuF"
        ButtonTool109.SharedPropsInternal.Caption = "Separate Fußzeile 1. Seite"
        ButtonTool110.SharedPropsInternal.Category = "delKuF"
        ButtonTool110.SharedPropsInternal.Caption = "Kopfzeile entfernen"
        ButtonTool111.SharedPropsInternal.Category = "delKuF"
        ButtonTool111.SharedPropsInternal.Caption = "Fußzeile entfernen"
        ButtonTool112.SharedPropsInternal.Category = "delKuF"
        ButtonTool112.SharedPropsInternal.Caption = "Separate Kopfzeile 1. Seite entfernen"
        ButtonTool113.SharedPropsInternal.Category = "delKuF"
        ButtonTool113.SharedPropsInternal.Caption = "Separate Fußzeile 1. Seite entfernen"
        ControlContainerTool114.SharedPropsInternal.Caption = "Größe"
        ControlContainerTool114.ControlName = "Panel5"
        ControlContainerTool114.SharedPropsInternal.Width = 150
        ControlContainerTool115.SharedPropsInternal.Caption = "Seitenrand"
        ControlContainerTool115.ControlName = "Panel6"
        ControlContainerTool115.SharedPropsInternal.Width = 250
        PopupControlContainerTool116.SharedPropsInternal.Caption = "Info"
        PopupControlContainerTool116.ControlName = "infoText"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool62, ButtonTool63, ButtonTool64, ButtonTool65, ButtonTool66, ButtonTool67, ButtonTool68, ButtonTool69, ButtonTool70, ButtonTool71, ButtonTool72, ButtonTool73, ButtonTool74, ButtonTool75, ButtonTool76, ButtonTool77, ButtonTool78, ButtonTool79, StateButtonTool80, ButtonTool81, ButtonTool82, ButtonTool83, ButtonTool84, ButtonTool85, ButtonTool86, ButtonTool87, ButtonTool88, ButtonTool89, ButtonTool90, ButtonTool91, ButtonTool92, ButtonTool93, ButtonTool94, ButtonTool95, ButtonTool96, ButtonTool97, ButtonTool98, ButtonTool99, ButtonTool100, ButtonTool101, ButtonTool102, ButtonTool103, ButtonTool104, ButtonTool105, ButtonTool106, ButtonTool107, ButtonTool108, ButtonTool109, ButtonTool110, ButtonTool111, ButtonTool112, ButtonTool113, ControlContainerTool114, ControlContainerTool115, PopupControlContainerTool116})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_frmDruckvorlagen_Toolbars_Dock_Area_Left
        '
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 148)
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Left.Name = "_frmDruckvorlagen_Toolbars_Dock_Area_Left"
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 592)
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmDruckvorlagen_Toolbars_Dock_Area_Right
        '
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1150, 148)
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Right.Name = "_frmDruckvorlagen_Toolbars_Dock_Area_Right"
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 592)
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmDruckvorlagen_Toolbars_Dock_Area_Top
        '
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Top.Name = "_frmDruckvorlagen_Toolbars_Dock_Area_Top"
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1150, 148)
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmDruckvorlagen_Toolbars_Dock_Area_Bottom
        '
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 740)
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Bottom.Name = "_frmDruckvorlagen_Toolbars_Dock_Area_Bottom"
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1150, 0)
        Me._frmDruckvorlagen_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Panel5 (Seitengröße, im Ribbon: containPGSize)
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.UltraLabel1)
        Me.Panel5.Controls.Add(Me.pageB)
        Me.Panel5.Controls.Add(Me.UltraLabel2)
        Me.Panel5.Controls.Add(Me.pageH)
        Me.Panel5.Controls.Add(Me.UltraLabel3)
        Me.Panel5.Controls.Add(Me.A4)
        Me.Panel5.Controls.Add(Me.A5)
        Me.Panel5.Controls.Add(Me.optH)
        Me.Panel5.Controls.Add(Me.optQ)
        Me.Panel5.Location = New System.Drawing.Point(10, 10)
        Me.Panel5.MinimumSize = New System.Drawing.Size(150, 66)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(150, 66)
        Me.Panel5.TabIndex = 20
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(2, 4)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(40, 18)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Breite:"
        '
        'pageB
        '
        Me.pageB.Location = New System.Drawing.Point(42, 2)
        Me.pageB.MaskInput = "nnn.n"
        Me.pageB.MaxValue = 999
        Me.pageB.MinValue = 0
        Me.pageB.Name = "pageB"
        Me.pageB.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.pageB.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.pageB.Size = New System.Drawing.Size(52, 21)
        Me.pageB.TabIndex = 1
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(2, 28)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(40, 18)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "Höhe:"
        '
        'pageH
        '
        Me.pageH.Location = New System.Drawing.Point(42, 26)
        Me.pageH.MaskInput = "nnn.n"
        Me.pageH.MaxValue = 999
        Me.pageH.MinValue = 0
        Me.pageH.Name = "pageH"
        Me.pageH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.pageH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.pageH.Size = New System.Drawing.Size(52, 21)
        Me.pageH.TabIndex = 3
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(2, 50)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(92, 16)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Text = "(mm)"
        '
        'A4
        '
        Me.A4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.A4.Location = New System.Drawing.Point(100, 4)
        Me.A4.Name = "A4"
        Me.A4.Size = New System.Drawing.Size(22, 18)
        Me.A4.TabIndex = 5
        Me.A4.Text = "A4"
        Me.ToolTip1.SetToolTip(Me.A4, "Seitengröße DIN A4")
        '
        'A5
        '
        Me.A5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.A5.Location = New System.Drawing.Point(124, 4)
        Me.A5.Name = "A5"
        Me.A5.Size = New System.Drawing.Size(22, 18)
        Me.A5.TabIndex = 6
        Me.A5.Text = "A5"
        Me.ToolTip1.SetToolTip(Me.A5, "Seitengröße DIN A5")
        '
        'optH
        '
        Me.optH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optH.Location = New System.Drawing.Point(100, 26)
        Me.optH.Name = "optH"
        Me.optH.Size = New System.Drawing.Size(48, 18)
        Me.optH.TabIndex = 7
        Me.optH.Text = "Hoch"
        Me.ToolTip1.SetToolTip(Me.optH, "Hochformat")
        '
        'optQ
        '
        Me.optQ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.optQ.Location = New System.Drawing.Point(100, 46)
        Me.optQ.Name = "optQ"
        Me.optQ.Size = New System.Drawing.Size(48, 18)
        Me.optQ.TabIndex = 8
        Me.optQ.Text = "Quer"
        Me.ToolTip1.SetToolTip(Me.optQ, "Querformat")
        '
        'Panel6 (Seitenränder, im Ribbon: containPGM)
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.UltraLabel5)
        Me.Panel6.Controls.Add(Me.RL)
        Me.Panel6.Controls.Add(Me.UltraLabel6)
        Me.Panel6.Controls.Add(Me.RR)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.RO)
        Me.Panel6.Controls.Add(Me.UltraLabel8)
        Me.Panel6.Controls.Add(Me.RU)
        Me.Panel6.Controls.Add(Me.UltraLabel4)
        Me.Panel6.Location = New System.Drawing.Point(170, 10)
        Me.Panel6.MinimumSize = New System.Drawing.Size(250, 66)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(250, 66)
        Me.Panel6.TabIndex = 21
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(2, 4)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(46, 18)
        Me.UltraLabel5.TabIndex = 0
        Me.UltraLabel5.Text = "Links:"
        '
        'RL
        '
        Me.RL.Location = New System.Drawing.Point(48, 2)
        Me.RL.MaskInput = "nnn.n"
        Me.RL.MaxValue = 999
        Me.RL.MinValue = 0
        Me.RL.Name = "RL"
        Me.RL.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.RL.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.RL.Size = New System.Drawing.Size(52, 21)
        Me.RL.TabIndex = 1
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(124, 4)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(46, 18)
        Me.UltraLabel6.TabIndex = 2
        Me.UltraLabel6.Text = "Rechts:"
        '
        'RR
        '
        Me.RR.Location = New System.Drawing.Point(170, 2)
        Me.RR.MaskInput = "nnn.n"
        Me.RR.MaxValue = 999
        Me.RR.MinValue = 0
        Me.RR.Name = "RR"
        Me.RR.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.RR.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.RR.Size = New System.Drawing.Size(52, 21)
        Me.RR.TabIndex = 3
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(2, 28)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(46, 18)
        Me.UltraLabel7.TabIndex = 4
        Me.UltraLabel7.Text = "Oben:"
        '
        'RO
        '
        Me.RO.Location = New System.Drawing.Point(48, 26)
        Me.RO.MaskInput = "nnn.n"
        Me.RO.MaxValue = 999
        Me.RO.MinValue = 0
        Me.RO.Name = "RO"
        Me.RO.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.RO.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.RO.Size = New System.Drawing.Size(52, 21)
        Me.RO.TabIndex = 5
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Location = New System.Drawing.Point(124, 28)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(46, 18)
        Me.UltraLabel8.TabIndex = 6
        Me.UltraLabel8.Text = "Unten:"
        '
        'RU
        '
        Me.RU.Location = New System.Drawing.Point(170, 26)
        Me.RU.MaskInput = "nnn.n"
        Me.RU.MaxValue = 999
        Me.RU.MinValue = 0
        Me.RU.Name = "RU"
        Me.RU.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.RU.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.RU.Size = New System.Drawing.Size(52, 21)
        Me.RU.TabIndex = 7
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(2, 50)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(220, 16)
        Me.UltraLabel4.TabIndex = 8
        Me.UltraLabel4.Text = "(mm)"
        '
        'infoText (Inhalt des Popups popInfo)
        '
        Me.infoText.BackColor = System.Drawing.Color.LightYellow
        Me.infoText.Location = New System.Drawing.Point(0, 0)
        Me.infoText.Name = "infoText"
        Me.infoText.Padding = New System.Drawing.Size(6, 6)
        Me.infoText.Size = New System.Drawing.Size(260, 90)
        Me.infoText.TabIndex = 0
        '
        'UltraPopupControlContainer1
        '
        Me.UltraPopupControlContainer1.PopupControl = Me.infoText
        '
        'ImageList1 (0 = Mustervorlage, 1 = eigene Vorlage, 2 = Platzhalter)
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'UltraExplorerBar1 (Rubriken; Tag = DruckVorlagenStruktur)
        '
        UltraExplorerBarItem1.Key = "Faktura"
        UltraExplorerBarItem1.Tag = 2
        UltraExplorerBarItem1.Text = "Belegvorlagen"
        UltraExplorerBarItem2.Key = "Brief"
        UltraExplorerBarItem2.Tag = 1
        UltraExplorerBarItem2.Text = "Briefvorlagen"
        UltraExplorerBarItem3.Key = "Allgemein"
        UltraExplorerBarItem3.Tag = -1
        UltraExplorerBarItem3.Text = "Allgemeine Vorlagen"
        UltraExplorerBarItem4.Key = "Mahnung"
        UltraExplorerBarItem4.Tag = 7
        UltraExplorerBarItem4.Text = "Mahnungen"
        UltraExplorerBarItem5.Key = "Zahlungsverkehr"
        UltraExplorerBarItem5.Tag = 8
        UltraExplorerBarItem5.Text = "Zahlungsverkehr"
        UltraExplorerBarItem6.Key = "Zahlungstraeger"
        UltraExplorerBarItem6.Tag = 14
        UltraExplorerBarItem6.Text = "Zahlungsträger"
        UltraExplorerBarItem7.Key = "KassenJournal"
        UltraExplorerBarItem7.Tag = 6
        UltraExplorerBarItem7.Text = "Kassenjournal"
        UltraExplorerBarItem8.Key = "KassenBeleg"
        UltraExplorerBarItem8.Tag = 9
        UltraExplorerBarItem8.Text = "Kassenbelege"
        UltraExplorerBarItem9.Key = "OPListe"
        UltraExplorerBarItem9.Tag = 11
        UltraExplorerBarItem9.Text = "OP-Liste"
        UltraExplorerBarItem10.Key = "Bildschirmliste"
        UltraExplorerBarItem10.Tag = 12
        UltraExplorerBarItem10.Text = "Bildschirmlisten"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem5, UltraExplorerBarItem6, UltraExplorerBarItem7, UltraExplorerBarItem8, UltraExplorerBarItem9, UltraExplorerBarItem10})
        UltraExplorerBarGroup1.Key = "Vorlagen"
        UltraExplorerBarGroup1.Text = "Druckvorlagen"
        UltraExplorerBarItem11.Key = "TXBformatiert"
        UltraExplorerBarItem11.Tag = 4
        UltraExplorerBarItem11.Text = "Textbausteine formatiert"
        UltraExplorerBarItem12.Key = "TXBunformatiert"
        UltraExplorerBarItem12.Tag = 5
        UltraExplorerBarItem12.Text = "Textbausteine unformatiert"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem11, UltraExplorerBarItem12})
        UltraExplorerBarGroup2.Key = "Textbausteine"
        UltraExplorerBarGroup2.Text = "Textbausteine"
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2})
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(250, 370)
        Me.UltraExplorerBar1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.Listbar
        Me.UltraExplorerBar1.TabIndex = 0
        Me.UltraExplorerBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Splitter4
        '
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter4.Location = New System.Drawing.Point(0, 370)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(250, 4)
        Me.Splitter4.TabIndex = 1
        Me.Splitter4.TabStop = False
        '
        'UltraGrid1 (Vorlagen der gewählten Rubrik)
        '
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 374)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(250, 218)
        Me.UltraGrid1.TabIndex = 2
        Me.UltraGrid1.Text = "Belegvorlagen"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraGrid1)
        Me.Panel2.Controls.Add(Me.Splitter4)
        Me.Panel2.Controls.Add(Me.UltraExplorerBar1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(250, 592)
        Me.Panel2.TabIndex = 0
        '
        'DockableWindow1 (Vorlagen)
        '
        Me.DockableWindow1.Controls.Add(Me.Panel2)
        Me.DockableWindow1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.TabIndex = 0
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(255, 592)
        Me.WindowDockingArea1.TabIndex = 30
        '
        'UltraGrid2 (Platzhalter)
        '
        Me.UltraGrid2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(276, 400)
        Me.UltraGrid2.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.UltraGrid2, "Doppelklick oder Eingabetaste fügt den Platzhalter ein.")
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGrid2)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(1, 22)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(276, 569)
        '
        'Panel3 (Tabellen)
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.UltraLabel13)
        Me.Panel3.Controls.Add(Me.cmdTA)
        Me.Panel3.Controls.Add(Me.cmdTL)
        Me.Panel3.Controls.Add(Me.cmdTIVCRate)
        Me.Panel3.Controls.Add(Me.cmdTARFZ)
        Me.Panel3.Controls.Add(Me.cmdTAZ1)
        Me.Panel3.Controls.Add(Me.cmdTAZ2)
        Me.Panel3.Controls.Add(Me.UltraLabel14)
        Me.Panel3.Controls.Add(Me.infoTAB)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(276, 569)
        Me.Panel3.TabIndex = 0
        '
        'UltraLabel13
        '
        Me.UltraLabel13.Location = New System.Drawing.Point(8, 8)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(260, 18)
        Me.UltraLabel13.TabIndex = 0
        Me.UltraLabel13.Text = "Tabelle in die Vorlage einfügen:"
        '
        'cmdTA
        '
        Me.cmdTA.Location = New System.Drawing.Point(8, 30)
        Me.cmdTA.Name = "cmdTA"
        Me.cmdTA.Size = New System.Drawing.Size(260, 26)
        Me.cmdTA.TabIndex = 1
        Me.cmdTA.Text = "Tabelle"
        '
        'cmdTL
        '
        Me.cmdTL.Location = New System.Drawing.Point(8, 60)
        Me.cmdTL.Name = "cmdTL"
        Me.cmdTL.Size = New System.Drawing.Size(260, 26)
        Me.cmdTL.TabIndex = 2
        Me.cmdTL.Text = "Artikelpositionen (Standardtabelle)"
        '
        'cmdTIVCRate
        '
        Me.cmdTIVCRate.Location = New System.Drawing.Point(8, 90)
        Me.cmdTIVCRate.Name = "cmdTIVCRate"
        Me.cmdTIVCRate.Size = New System.Drawing.Size(260, 26)
        Me.cmdTIVCRate.TabIndex = 3
        Me.cmdTIVCRate.Text = "Summen mit Zu- und Abschlägen"
        '
        'cmdTARFZ
        '
        Me.cmdTARFZ.Location = New System.Drawing.Point(8, 120)
        Me.cmdTARFZ.Name = "cmdTARFZ"
        Me.cmdTARFZ.Size = New System.Drawing.Size(260, 26)
        Me.cmdTARFZ.TabIndex = 4
        Me.cmdTARFZ.Text = "Abschlagsrechnungen / Restzahlung"
        '
        'cmdTAZ1
        '
        Me.cmdTAZ1.Location = New System.Drawing.Point(8, 150)
        Me.cmdTAZ1.Name = "cmdTAZ1"
        Me.cmdTAZ1.Size = New System.Drawing.Size(260, 26)
        Me.cmdTAZ1.TabIndex = 5
        Me.cmdTAZ1.Text = "Arbeitszeitanteil (Text)"
        '
        'cmdTAZ2
        '
        Me.cmdTAZ2.Location = New System.Drawing.Point(8, 180)
        Me.cmdTAZ2.Name = "cmdTAZ2"
        Me.cmdTAZ2.Size = New System.Drawing.Size(260, 26)
        Me.cmdTAZ2.TabIndex = 6
        Me.cmdTAZ2.Text = "Arbeitszeitanteil (Tabelle)"
        '
        'UltraLabel14
        '
        Me.UltraLabel14.Location = New System.Drawing.Point(8, 216)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(260, 18)
        Me.UltraLabel14.TabIndex = 7
        Me.UltraLabel14.Text = "Info:"
        '
        'infoTAB
        '
        Me.infoTAB.Location = New System.Drawing.Point(8, 236)
        Me.infoTAB.Name = "infoTAB"
        Me.infoTAB.Size = New System.Drawing.Size(260, 80)
        Me.infoTAB.TabIndex = 8
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(276, 569)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(276, 569)
        '
        'UltraTabControl2 (Platzhalter und Tabellen)
        '
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(278, 592)
        Me.UltraTabControl2.TabIndex = 0
        UltraTab5.Key = "PLH"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Platzhalter"
        UltraTab6.Key = "TAB"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Tabellen"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab6})
        '
        'DockableWindow2 (Platzhalter und Tabellen)
        '
        Me.DockableWindow2.Controls.Add(Me.UltraTabControl2)
        Me.DockableWindow2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.UltraDockManager1
        Me.DockableWindow2.TabIndex = 0
        '
        'WindowDockingArea4
        '
        Me.WindowDockingArea4.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea4.Dock = System.Windows.Forms.DockStyle.Right
        Me.WindowDockingArea4.Name = "WindowDockingArea4"
        Me.WindowDockingArea4.Owner = Me.UltraDockManager1
        Me.WindowDockingArea4.Size = New System.Drawing.Size(283, 592)
        Me.WindowDockingArea4.TabIndex = 31
        '
        'WindowDockingArea2, WindowDockingArea3, WindowDockingArea6, DockableWindow3 (frei, für schwebende Fenster)
        '
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.UltraDockManager1
        Me.WindowDockingArea3.Name = "WindowDockingArea3"
        Me.WindowDockingArea3.Owner = Me.UltraDockManager1
        Me.WindowDockingArea6.Name = "WindowDockingArea6"
        Me.WindowDockingArea6.Owner = Me.UltraDockManager1
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.UltraDockManager1
        '
        'ButtonBar1
        '
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.Size = New System.Drawing.Size(610, 28)
        Me.ButtonBar1.TabIndex = 0
        '
        'RulerBar1
        '
        Me.RulerBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RulerBar1.Location = New System.Drawing.Point(0, 28)
        Me.RulerBar1.Name = "RulerBar1"
        Me.RulerBar1.Size = New System.Drawing.Size(610, 25)
        Me.RulerBar1.TabIndex = 1
        '
        'RulerBar2
        '
        Me.RulerBar2.Alignment = TXTextControl.RulerBarAlignment.Left
        Me.RulerBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RulerBar2.Location = New System.Drawing.Point(0, 53)
        Me.RulerBar2.Name = "RulerBar2"
        Me.RulerBar2.Size = New System.Drawing.Size(25, 487)
        Me.RulerBar2.TabIndex = 2
        '
        'TextControl1
        '
        Me.TextControl1.BackColor = System.Drawing.SystemColors.Window
        Me.TextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl1.Location = New System.Drawing.Point(25, 53)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.PageMargins.Bottom = 79
        Me.TextControl1.PageMargins.Left = 79
        Me.TextControl1.PageMargins.Right = 79
        Me.TextControl1.PageMargins.Top = 79
        Me.TextControl1.Size = New System.Drawing.Size(585, 487)
        Me.TextControl1.TabIndex = 3
        Me.TextControl1.ViewMode = TXTextControl.ViewMode.PageView
        '
        'Panel1 (Editor)
        '
        Me.Panel1.Controls.Add(Me.TextControl1)
        Me.Panel1.Controls.Add(Me.RulerBar2)
        Me.Panel1.Controls.Add(Me.RulerBar1)
        Me.Panel1.Controls.Add(Me.ButtonBar1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(610, 540)
        Me.Panel1.TabIndex = 0
        '
        'UltraLabel15
        '
        Me.UltraLabel15.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel15.Location = New System.Drawing.Point(370, 0)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Padding = New System.Drawing.Size(4, 3)
        Me.UltraLabel15.Size = New System.Drawing.Size(40, 22)
        Me.UltraLabel15.TabIndex = 0
        Me.UltraLabel15.Text = "Zoom:"
        '
        'UltraScrollBar1 (Zoom)
        '
        Me.UltraScrollBar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraScrollBar1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.UltraScrollBar1.LargeChange = 10
        Me.UltraScrollBar1.Location = New System.Drawing.Point(410, 0)
        Me.UltraScrollBar1.Maximum = 400
        Me.UltraScrollBar1.Minimum = 10
        Me.UltraScrollBar1.Name = "UltraScrollBar1"
        Me.UltraScrollBar1.Size = New System.Drawing.Size(200, 22)
        Me.UltraScrollBar1.SmallChange = 5
        Me.UltraScrollBar1.TabIndex = 1
        Me.UltraScrollBar1.Value = 100
        '
        'Panel4 (Zoom)
        '
        Me.Panel4.Controls.Add(Me.UltraLabel15)
        Me.Panel4.Controls.Add(Me.UltraScrollBar1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 540)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(610, 22)
        Me.Panel4.TabIndex = 1
        '
        'UltraTabPageControl1 (Vorlage)
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(610, 562)
        '
        'UltraTabPageControl7, UltraTabPageControl8, UltraTabPageFormat (ausgeblendet; Panel5 und Panel6 zeigt das Ribbon)
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(610, 562)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(610, 562)
        Me.UltraTabPageFormat.Controls.Add(Me.Panel5)
        Me.UltraTabPageFormat.Controls.Add(Me.Panel6)
        Me.UltraTabPageFormat.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageFormat.Name = "UltraTabPageFormat"
        Me.UltraTabPageFormat.Size = New System.Drawing.Size(610, 562)
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.UltraLabel9.Location = New System.Drawing.Point(20, 20)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(560, 24)
        Me.UltraLabel9.TabIndex = 0
        Me.UltraLabel9.Text = "Mustervorlage"
        '
        'UltraLabel10
        '
        Me.UltraLabel10.Location = New System.Drawing.Point(20, 56)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(560, 36)
        Me.UltraLabel10.TabIndex = 1
        Me.UltraLabel10.Text = "Mustervorlagen können nur vom Hersteller bearbeitet werden."
        '
        'UltraLabel11
        '
        Me.UltraLabel11.Location = New System.Drawing.Point(20, 96)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(560, 36)
        Me.UltraLabel11.TabIndex = 2
        Me.UltraLabel11.Text = "Mit ""Kopie speichern"" erstellen Sie eine Kopie der Vorlage, die Sie verändern können."
        '
        'UltraLabel12
        '
        Me.UltraLabel12.Location = New System.Drawing.Point(20, 136)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(560, 36)
        Me.UltraLabel12.TabIndex = 3
        Me.UltraLabel12.Text = "Die Vorlage selbst sehen Sie im Register ""Vorlage""."
        '
        'UltraTabPageControl9 (Mustervorlage)
        '
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(610, 562)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(610, 562)
        '
        'UltraTabControl1 (0 = Vorlage, 3 = Hinweis zur Mustervorlage)
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageFormat)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl1.Size = New System.Drawing.Size(612, 592)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.Key = "Vorlage"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Vorlage"
        UltraTab2.Key = "Beschreibung"
        UltraTab2.TabPage = Me.UltraTabPageControl7
        UltraTab2.Text = "Beschreibung"
        UltraTab2.Visible = False
        UltraTab3.Key = "Info"
        UltraTab3.TabPage = Me.UltraTabPageControl8
        UltraTab3.Text = "Info"
        UltraTab3.Visible = False
        UltraTab4.Key = "Muster"
        UltraTab4.TabPage = Me.UltraTabPageControl9
        UltraTab4.Text = "Mustervorlage"
        UltraTab4.Visible = False
        UltraTab7.Key = "Format"
        UltraTab7.TabPage = Me.UltraTabPageFormat
        UltraTab7.Text = "Format"
        UltraTab7.Visible = False
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab7})
        '
        'Panel7 (Mitte)
        '
        Me.Panel7.Controls.Add(Me.UltraTabControl1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(255, 148)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(612, 592)
        Me.Panel7.TabIndex = 0
        '
        'UltraDockManager1
        '
        Me.UltraDockManager1.HostControl = Me
        '
        '_frmDruckvorlagenUnpinnedTabAreaLeft
        '
        Me._frmDruckvorlagenUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmDruckvorlagenUnpinnedTabAreaLeft.Name = "_frmDruckvorlagenUnpinnedTabAreaLeft"
        Me._frmDruckvorlagenUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._frmDruckvorlagenUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 592)
        Me._frmDruckvorlagenUnpinnedTabAreaLeft.TabIndex = 40
        '
        '_frmDruckvorlagenUnpinnedTabAreaRight
        '
        Me._frmDruckvorlagenUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmDruckvorlagenUnpinnedTabAreaRight.Name = "_frmDruckvorlagenUnpinnedTabAreaRight"
        Me._frmDruckvorlagenUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._frmDruckvorlagenUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 592)
        Me._frmDruckvorlagenUnpinnedTabAreaRight.TabIndex = 41
        '
        '_frmDruckvorlagenUnpinnedTabAreaTop
        '
        Me._frmDruckvorlagenUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmDruckvorlagenUnpinnedTabAreaTop.Name = "_frmDruckvorlagenUnpinnedTabAreaTop"
        Me._frmDruckvorlagenUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._frmDruckvorlagenUnpinnedTabAreaTop.Size = New System.Drawing.Size(1150, 0)
        Me._frmDruckvorlagenUnpinnedTabAreaTop.TabIndex = 42
        '
        '_frmDruckvorlagenUnpinnedTabAreaBottom
        '
        Me._frmDruckvorlagenUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmDruckvorlagenUnpinnedTabAreaBottom.Name = "_frmDruckvorlagenUnpinnedTabAreaBottom"
        Me._frmDruckvorlagenUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._frmDruckvorlagenUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1150, 0)
        Me._frmDruckvorlagenUnpinnedTabAreaBottom.TabIndex = 43
        '
        '_frmDruckvorlagenAutoHideControl
        '
        Me._frmDruckvorlagenAutoHideControl.Name = "_frmDruckvorlagenAutoHideControl"
        Me._frmDruckvorlagenAutoHideControl.Owner = Me.UltraDockManager1
        Me._frmDruckvorlagenAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._frmDruckvorlagenAutoHideControl.TabIndex = 44
        Me._frmDruckvorlagenAutoHideControl.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Title = "Vorlage öffnen"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Title = "Vorlage speichern"
        '
        'frmDruckvorlagen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1150, 740)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea4)
        Me.Controls.Add(Me._frmDruckvorlagenAutoHideControl)
        Me.Controls.Add(Me._frmDruckvorlagenUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._frmDruckvorlagenUnpinnedTabAreaRight)
        Me.Controls.Add(Me._frmDruckvorlagenUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmDruckvorlagenUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmDruckvorlagen_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmDruckvorlagen_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmDruckvorlagen_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmDruckvorlagen_Toolbars_Dock_Area_Top)
        Me.MinimumSize = New System.Drawing.Size(800, 500)
        Me.Name = "frmDruckvorlagen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Druckvorlagen und Textbausteine"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pageB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pageH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabControl2.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.WindowDockingArea4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
