Partial Class frmMailinglist
	Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StatusUpPanel_Anzahl As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim StatusUpPanel_Info As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraStatusPanel5 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Main")
        Dim UltraToolbar6 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Ausgang")
        Dim popFile_Out As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDatei")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newmail")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("send")
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("search")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("refresh")
        Dim UltraToolbar7 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menü")
        Dim StateButtonTool31 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Ausgang", "Main")
        Dim StateButtonTool32 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Entwurf", "Main")
        Dim StateButtonTool33 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Eingang", "Main")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menAnsicht")
        Dim popExtras As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menExtras")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menArchiv")
        Dim ButtonToolClose As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Eingang")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("abholen")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("loadimg")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("responsemail")
        Dim popSender_Main As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popSender")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim popFormatInMail As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popFormatInMail")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("search")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("refresh")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Entwurf")
        Dim popFile_Draft As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDatei")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newmail")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("send")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("search")
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("refresh")
        Dim ButtonToolKonten As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Konten")
        Dim StateButtonToolEingang As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Eingang", "Main")
        Dim StateButtonToolEntwuerfe As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Entwurf", "Main")
        Dim StateButtonToolAusgang As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Ausgang", "Main")
        Dim ButtonToolEditDraft As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ComponentResourceManager1 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMailinglist))
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("send")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newmail")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mailtext")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exportXLS")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printList")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim Appearance5_5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("autofit")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("calendar")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menAnsicht")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("autofit")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("calendar")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatDatum")
        Dim ButtonTool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exportXLS")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printList")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("refresh")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("search")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menExtras")
        Dim ButtonTool56_5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Konten")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mailtext")
        Dim StateButtonExtTool_useBrowser As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("usebrowser", "")
        Dim StateButtonExtTool_LoadImgDefault As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("loadimgdefault", "")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("search")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDatei")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newmail")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("edit")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("send")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("search")
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatDatum")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("abholen")
        Dim Appearance17_5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("search")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("refresh")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("loadimg")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTFormatInMail As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popFormatInMail")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonFormatInEmailHtml As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("setInMailHTML")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("setInMailHTML")
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("responsemail")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copySender")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addSender")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim popReceiver As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popSender")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonExtraCopyreceivertoshortcut As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copySender")
        Dim ButtonExtraAddContact As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addSender")
        Dim StateButtonExtTool_useBrowser_Draft As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("usebrowser", "")
        Dim StateButtonExtTool_loadImgDefault_Draft As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("loadimgdefault", "")
        Dim StateButtonToolSearchArchive As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("getarchive", "")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("archivatmdir")
        Dim popArchieve As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menArchiv")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("dlgArchiving")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("getarchive", "")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("archivatmdir")
        Dim popArchiveDir As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popArchiveDir")
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("archivatmdir")
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("closearchive")
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("dlgArchiving")
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("closearchive")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("5b0fb7fb-64eb-4e06-9274-f2b766a1f28a"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("b6515004-b200-493c-9938-2bc2a576256b"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("5b0fb7fb-64eb-4e06-9274-f2b766a1f28a"), -1)
        UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        UltraCalcManager1 = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(components)
        UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        TextControl1 = New TXTextControl.TextControl()
        UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        TemplateMailPreview1 = New templateMailPreview()
        frmMailinglist_Fill_Panel = New System.Windows.Forms.Panel()
        UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        GroupCalendar = New Infragistics.Win.Misc.UltraGroupBox()
        UltraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti()
        UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(components)
        UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(components)
        UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        GroupSearch = New Infragistics.Win.Misc.UltraGroupBox()
        cmdCloseSearch = New Infragistics.Win.Misc.UltraButton()
        Label1 = New System.Windows.Forms.Label()
        txSearch = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        UltraPanelArchiv = New Infragistics.Win.Misc.UltraPanel()
        Panel1 = New System.Windows.Forms.Panel()
        UltraDropDownButton1 = New Infragistics.Win.Misc.UltraDropDownButton()
        UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(components)
        UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        SdsDateRangeEditor1 = New sdsDateRangeEditor()
        _frmMailinglist_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        _frmMailinglist_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        _frmMailinglist_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        _frmMailinglist_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(components)
        _frmMailinglistUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        _frmMailinglistUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        _frmMailinglistUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        _frmMailinglistUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        _frmMailinglistAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.frmMailinglist_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.GroupCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCalendar.SuspendLayout()
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraStatusBar1.SuspendLayout()
        CType(Me.GroupSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupSearch.SuspendLayout()
        CType(Me.txSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanelArchiv.ClientArea.SuspendLayout()
        Me.UltraPanelArchiv.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(533, 110)
        '
        'UltraGrid1
        '
        Me.UltraGrid1.CalcManager = Me.UltraCalcManager1
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(533, 110)
        Me.UltraGrid1.TabIndex = 1
        '
        'UltraCalcManager1
        '
        Me.UltraCalcManager1.ContainingControl = Me
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.TextControl1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(533, 110)
        '
        'TextControl1
        '
        Me.TextControl1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl1.Location = New System.Drawing.Point(15, 45)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.PageMargins.Bottom = 79
        Me.TextControl1.PageMargins.Left = 79
        Me.TextControl1.PageMargins.Right = 79
        Me.TextControl1.PageMargins.Top = 79
        Me.TextControl1.Size = New System.Drawing.Size(200, 130)
        Me.TextControl1.TabIndex = 1
        Me.TextControl1.Text = "TextControl1"
        '
        'UltraProgressBar1
        '
        Me.UltraProgressBar1.Location = New System.Drawing.Point(653, 3)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(100, 19)
        Me.UltraProgressBar1.Step = 1
        Me.UltraProgressBar1.TabIndex = 2
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.TextVisible = False
        '
        'TemplateMailPreview1
        '
        Me.TemplateMailPreview1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TemplateMailPreview1.Location = New System.Drawing.Point(0, 0)
        Me.TemplateMailPreview1.Name = "TemplateMailPreview1"
        Me.TemplateMailPreview1.Size = New System.Drawing.Size(746, 222)
        Me.TemplateMailPreview1.TabIndex = 2
        '
        'frmMailinglist_Fill_Panel
        '
        Me.frmMailinglist_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.frmMailinglist_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.frmMailinglist_Fill_Panel.Controls.Add(Me.GroupCalendar)
        Me.frmMailinglist_Fill_Panel.Controls.Add(Me.UltraStatusBar1)
        Me.frmMailinglist_Fill_Panel.Controls.Add(Me.GroupSearch)
        Me.frmMailinglist_Fill_Panel.Controls.Add(Me.UltraPanelArchiv)
        Me.frmMailinglist_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmMailinglist_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmMailinglist_Fill_Panel.Location = New System.Drawing.Point(8, 100)
        Me.frmMailinglist_Fill_Panel.Name = "frmMailinglist_Fill_Panel"
        Me.frmMailinglist_Fill_Panel.Size = New System.Drawing.Size(746, 215)
        Me.frmMailinglist_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(213, 82)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(533, 110)
        Me.UltraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.Key = "Mail"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.Key = "Hidden"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "tab3"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.UseAppStyling = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(533, 110)
        '
        'GroupCalendar
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.GroupCalendar.Appearance = Appearance1
        Me.GroupCalendar.BorderStyle = CType(12, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(233, Byte), Integer))
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.GroupCalendar.ContentAreaAppearance = Appearance11
        Me.GroupCalendar.ContentPadding.Bottom = 12
        Me.GroupCalendar.ContentPadding.Left = 12
        Me.GroupCalendar.ContentPadding.Right = 12
        Me.GroupCalendar.ContentPadding.Top = 12
        Me.GroupCalendar.Controls.Add(Me.UltraMonthViewMulti1)
        Me.GroupCalendar.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupCalendar.Location = New System.Drawing.Point(0, 82)
        Me.GroupCalendar.Name = "GroupCalendar"
        Me.GroupCalendar.Size = New System.Drawing.Size(213, 110)
        Me.GroupCalendar.TabIndex = 2
        Me.GroupCalendar.UseAppStyling = False
        '
        'UltraMonthViewMulti1
        '
        Me.UltraMonthViewMulti1.BackColor = System.Drawing.SystemColors.Window
        Me.UltraMonthViewMulti1.CalendarInfo = Me.UltraCalendarInfo1
        Me.UltraMonthViewMulti1.CalendarLook = Me.UltraCalendarLook1
        Me.UltraMonthViewMulti1.DayOfWeekCaptionStyle = CType(1, Infragistics.Win.UltraWinSchedule.DayOfWeekCaptionStyle)
        Me.UltraMonthViewMulti1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraMonthViewMulti1.Location = New System.Drawing.Point(14, 12)
        Me.UltraMonthViewMulti1.MaximumSize = New System.Drawing.Size(0, 340)
        Me.UltraMonthViewMulti1.MinimumDaySize = New System.Drawing.Size(0, 20)
        Me.UltraMonthViewMulti1.MonthHeaderPadding = New System.Drawing.Size(-1, 3)
        Me.UltraMonthViewMulti1.Name = "UltraMonthViewMulti1"
        Me.UltraMonthViewMulti1.Size = New System.Drawing.Size(170, 163)
        Me.UltraMonthViewMulti1.TabIndex = 0
        Me.UltraMonthViewMulti1.UseAppStyling = False
        Me.UltraMonthViewMulti1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraMonthViewMulti1.WeekNumbersVisible = True
        '
        'UltraCalendarInfo1
        '
        Me.UltraCalendarInfo1.AllowAllDayEvents = False
        Me.UltraCalendarInfo1.UseAppStyling = False
        '
        'UltraCalendarLook1
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(233, Byte), Integer))
        Me.UltraCalendarLook1.ActiveDayAppearance = Appearance5
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.UltraCalendarLook1.DayOfWeekHeaderAppearance = Appearance7
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(233, Byte), Integer))
        Appearance2.ForeColor = System.Drawing.Color.SlateGray
        Me.UltraCalendarLook1.MonthHeaderAppearance = Appearance2
        Me.UltraCalendarLook1.ViewStyle = CType(4, Infragistics.Win.UltraWinSchedule.ViewStyle)
        Appearance22.BackColor = System.Drawing.Color.White
        Appearance22.BorderColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(233, Byte), Integer))
        Appearance22.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.UltraCalendarLook1.WeekHeaderAppearance = Appearance22
        '
        'UltraStatusBar1
        '
        Appearance14.BackColor = System.Drawing.Color.Gainsboro
        Appearance14.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance14.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance14.BorderColor2 = System.Drawing.Color.Silver
        Me.UltraStatusBar1.Appearance = Appearance14
        Me.UltraStatusBar1.BorderStyle = CType(15, Infragistics.Win.UIElementBorderStyle)
        Me.UltraStatusBar1.BorderStylePanel = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraStatusBar1.Controls.Add(Me.UltraProgressBar1)
        Me.UltraStatusBar1.Location = New System.Drawing.Point(0, 192)
        Me.UltraStatusBar1.Name = "UltraStatusBar1"
        Me.UltraStatusBar1.Padding = New Infragistics.Win.UltraWinStatusBar.UIElementMargins(4, 2, 0, 0)
        StatusUpPanel_Anzahl.Key = "Anzahl"
        StatusUpPanel_Anzahl.MinWidth = 140
        StatusUpPanel_Anzahl.Padding = New System.Drawing.Size(2, 0)
        StatusUpPanel_Anzahl.SizingMode = CType(1, Infragistics.Win.UltraWinStatusBar.PanelSizingMode)
        Appearance8.TextHAlignAsString = "Right"
        StatusUpPanel_Info.Appearance = Appearance8
        StatusUpPanel_Info.Key = "Info"
        StatusUpPanel_Info.Padding = New System.Drawing.Size(5, 0)
        StatusUpPanel_Info.SizingMode = CType(3, Infragistics.Win.UltraWinStatusBar.PanelSizingMode)
        UltraStatusPanel5.Control = Me.UltraProgressBar1
        UltraStatusPanel5.Key = "Progress"
        UltraStatusPanel5.MinWidth = 110
        UltraStatusPanel5.Style = CType(4, Infragistics.Win.UltraWinStatusBar.PanelStyle)
        UltraStatusPanel5.Visible = False
        Me.UltraStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {StatusUpPanel_Anzahl, StatusUpPanel_Info, UltraStatusPanel5})
        Me.UltraStatusBar1.Size = New System.Drawing.Size(746, 23)
        Me.UltraStatusBar1.TabIndex = 1
        Me.UltraStatusBar1.UseAppStyling = False
        Me.UltraStatusBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GroupSearch
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.GroupSearch.Appearance = Appearance10
        Me.GroupSearch.BorderStyle = CType(12, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Appearance12.BorderColor = System.Drawing.Color.LightGray
        Me.GroupSearch.ContentAreaAppearance = Appearance12
        Me.GroupSearch.ContentPadding.Bottom = 8
        Me.GroupSearch.ContentPadding.Left = 15
        Me.GroupSearch.ContentPadding.Top = 10
        Me.GroupSearch.Controls.Add(Me.cmdCloseSearch)
        Me.GroupSearch.Controls.Add(Me.Label1)
        Me.GroupSearch.Controls.Add(Me.txSearch)
        Me.GroupSearch.Controls.Add(Me.UltraLabel1)
        Me.GroupSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupSearch.Location = New System.Drawing.Point(0, 41)
        Me.GroupSearch.Name = "GroupSearch"
        Me.GroupSearch.Size = New System.Drawing.Size(746, 41)
        Me.GroupSearch.TabIndex = 3
        Me.GroupSearch.UseAppStyling = False
        Me.GroupSearch.Visible = False
        '
        'cmdCloseSearch
        '
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.cmdCloseSearch.Appearance = Appearance13
        Me.cmdCloseSearch.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.cmdCloseSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdCloseSearch.Location = New System.Drawing.Point(409, 10)
        Me.cmdCloseSearch.Name = "cmdCloseSearch"
        Me.cmdCloseSearch.Size = New System.Drawing.Size(106, 21)
        Me.cmdCloseSearch.TabIndex = 2
        Me.cmdCloseSearch.Text = "Suche beenden"
        Me.cmdCloseSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(399, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 21)
        Me.Label1.TabIndex = 3
        '
        'txSearch
        '
        Me.txSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.txSearch.Location = New System.Drawing.Point(184, 10)
        Me.txSearch.Name = "txSearch"
        Me.txSearch.Size = New System.Drawing.Size(215, 21)
        Me.txSearch.TabIndex = 1
        '
        'UltraLabel1
        '
        Appearance15.ForeColor = System.Drawing.Color.RoyalBlue
        Appearance15.TextVAlignAsString = "Top"
        Me.UltraLabel1.Appearance = Appearance15
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel1.Location = New System.Drawing.Point(17, 10)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(0, 4)
        Me.UltraLabel1.Size = New System.Drawing.Size(167, 21)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Stichwortsuche im Email- Text:"
        Me.UltraLabel1.UseAppStyling = False
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanelArchiv
        '
        '
        'UltraPanelArchiv.ClientArea
        '
        Me.UltraPanelArchiv.ClientArea.Controls.Add(Me.Panel1)
        Me.UltraPanelArchiv.ClientArea.Controls.Add(Me.DrabetroDateRangeEditor1)
        Me.UltraPanelArchiv.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanelArchiv.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanelArchiv.Name = "UltraPanelArchiv"
        Me.UltraPanelArchiv.Size = New System.Drawing.Size(746, 41)
        Me.UltraPanelArchiv.TabIndex = 18
        Me.UltraPanelArchiv.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.UltraDropDownButton1)
        Me.Panel1.Controls.Add(Me.UltraPictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(545, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 10, 4, 8)
        Me.Panel1.Size = New System.Drawing.Size(201, 41)
        Me.Panel1.TabIndex = 18
        '
        'UltraDropDownButton1
        '
        Me.UltraDropDownButton1.AcceptsFocus = False
        Appearance16.FontData.SizeInPoints = 11.0!
        Me.UltraDropDownButton1.Appearance = Appearance16
        Me.UltraDropDownButton1.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
        Me.UltraDropDownButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraDropDownButton1.Location = New System.Drawing.Point(32, 10)
        Me.UltraDropDownButton1.Name = "UltraDropDownButton1"
        Me.UltraDropDownButton1.PopupItemKey = "popArchiveDir"
        Me.UltraDropDownButton1.PopupItemProvider = Me.UltraToolbarsManager1
        Me.UltraDropDownButton1.Size = New System.Drawing.Size(117, 23)
        Me.UltraDropDownButton1.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.UltraDropDownButton1.TabIndex = 16
        Me.UltraDropDownButton1.TabStop = False
        Me.UltraDropDownButton1.Text = "Email Archiv"
        Me.UltraDropDownButton1.UseAppStyling = False
        Me.UltraDropDownButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        OptionSet1.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar6.DockedColumn = 0
        UltraToolbar6.DockedRow = 1
        ButtonTool48.InstanceProps.Caption = "Erneut senden"
        ButtonTool68.InstanceProps.IsFirstInGroup = True
        UltraToolbar6.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popFile_Out, ButtonTool34, ButtonTool42, ButtonTool48, ButtonTool62, ButtonTool43, ButtonTool35, ButtonTool44, ButtonTool45, ButtonTool68})
        UltraToolbar6.Text = "Ausgang"
        UltraToolbar7.DockedColumn = 0
        UltraToolbar7.DockedRow = 0
        UltraToolbar7.IsMainMenuBar = True
        StateButtonTool31.Checked = True
        PopupMenuTool4.InstanceProps.IsFirstInGroup = True
        ButtonToolClose.InstanceProps.IsFirstInGroup = True
        UltraToolbar7.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool31, StateButtonTool32, StateButtonTool33, PopupMenuTool4, popExtras, PopupMenuTool1, ButtonToolClose})
        UltraToolbar7.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar7.Settings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        UltraToolbar7.Settings.PaddingBottom = 6
        UltraToolbar7.Settings.PaddingLeft = 8
        UltraToolbar7.Settings.PaddingTop = 12
        UltraToolbar7.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar7.Text = "Menü"
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 2
        ButtonTool69.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool54, ButtonTool11, ButtonTool7, popSender_Main, ButtonTool26, popFormatInMail, ButtonTool56, ButtonTool61, ButtonTool92, ButtonTool94, ButtonTool69})
        UltraToolbar1.Text = "Eingang"
        UltraToolbar1.Visible = False
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 2
        ButtonTool70.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popFile_Draft, ButtonTool27, ButtonTool38, ButtonTool46, ButtonTool58, ButtonTool57, ButtonTool67, ButtonTool74, ButtonTool76, ButtonTool70})
        UltraToolbar2.Text = "Entwurf"
        UltraToolbar2.Visible = False
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar6, UltraToolbar7, UltraToolbar1, UltraToolbar2})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonToolKonten.SharedPropsInternal.Caption = "Konten"
        StateButtonToolEingang.OptionSetKey = "Main"
        StateButtonToolEingang.SharedPropsInternal.Caption = "Posteingang"
        StateButtonToolEingang.SharedPropsInternal.Category = "Main"
        StateButtonToolEingang.SharedPropsInternal.Tag = CType(2, Short)
        StateButtonToolEntwuerfe.OptionSetKey = "Main"
        StateButtonToolEntwuerfe.SharedPropsInternal.Caption = "Entwürfe"
        StateButtonToolEntwuerfe.SharedPropsInternal.Category = "Main"
        StateButtonToolEntwuerfe.SharedPropsInternal.Tag = CType(1, Short)
        StateButtonToolAusgang.Checked = True
        StateButtonToolAusgang.OptionSetKey = "Main"
        StateButtonToolAusgang.SharedPropsInternal.Caption = "Postausgang"
        StateButtonToolAusgang.SharedPropsInternal.Category = "Main"
        StateButtonToolAusgang.SharedPropsInternal.Tag = CType(0, Short)
        Appearance9.Image = ComponentResourceManager1.GetObject("Appearance22.Image")
        ButtonToolEditDraft.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonToolEditDraft.SharedPropsInternal.Caption = "Bearbeiten"
        Appearance24.Image = ComponentResourceManager1.GetObject("Appearance23.Image")
        ButtonTool49.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        ButtonTool49.SharedPropsInternal.Caption = "Senden"
        Appearance6.Image = ComponentResourceManager1.GetObject("Appearance19.Image")
        ButtonTool73.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool73.SharedPropsInternal.Caption = "Löschen"
        Appearance18.Image = ComponentResourceManager1.GetObject("Appearance21.Image")
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        ButtonTool2.SharedPropsInternal.Caption = "Neues Mail"
        ButtonTool3.SharedPropsInternal.Caption = "E-Mail Vorlagen"
        Appearance4.Image = ComponentResourceManager1.GetObject("Appearance18.Image")
        ButtonTool50.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool50.SharedPropsInternal.Caption = "Drucken"
        Appearance3.Image = ComponentResourceManager1.GetObject("Appearance15.Image")
        ButtonTool52.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool52.SharedPropsInternal.Caption = "Gehe zur ersten Zeile"
        ButtonTool52.SharedPropsInternal.Category = "move"
        ButtonTool52.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance23.Image = ComponentResourceManager1.GetObject("Appearance16.Image")
        ButtonTool53.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        ButtonTool53.SharedPropsInternal.Caption = "Gehe zur letzten Zeile"
        ButtonTool53.SharedPropsInternal.Category = "move"
        ButtonTool53.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance25.Image = ComponentResourceManager1.GetObject("Appearance34.Image")
        ButtonTool106.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        ButtonTool106.SharedPropsInternal.Caption = "Bildschirmliste in MS Excel exportieren"
        Appearance26.Image = ComponentResourceManager1.GetObject("Appearance35.Image")
        ButtonTool107.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        ButtonTool107.SharedPropsInternal.Caption = "Bildschrimliste drucken"
        Appearance5_5.Image = ComponentResourceManager1.GetObject("Appearance17.Image")
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5_5
        ButtonTool1.SharedPropsInternal.Caption = "Beenden"
        Appearance17.Image = ComponentResourceManager1.GetObject("Appearance25.Image")
        ButtonTool110.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        ButtonTool110.SharedPropsInternal.Caption = "Auto-Breite"
        ButtonTool5.SharedPropsInternal.Caption = "Kalender anzeigen"
        PopupMenuTool3.SharedPropsInternal.Caption = "Ansicht"
        ButtonTool108.InstanceProps.IsFirstInGroup = True
        ButtonTool18.InstanceProps.IsFirstInGroup = True
        ButtonTool20.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool16, ButtonTool21, ButtonTool108, ButtonTool109, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool41})
        PopupMenuTool2.SharedPropsInternal.Caption = "Extras"
        StateButtonExtTool_useBrowser.ToolbarDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle)
        StateButtonExtTool_LoadImgDefault.ToolbarDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle)
        ButtonTool22.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool56_5, ButtonTool4, StateButtonExtTool_useBrowser, StateButtonExtTool_LoadImgDefault, ButtonTool22})
        PopupMenuTool5.SharedPropsInternal.Caption = "Datei"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool13, ButtonTool24, ButtonTool29, ButtonTool63})
        ButtonTool96.SharedPropsInternal.Caption = "Datumsformat (erstellt, gesendet)"
        Appearance17_5.Image = ComponentResourceManager1.GetObject("Appearance20.Image")
        ButtonTool47.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17_5
        ButtonTool47.SharedPropsInternal.Caption = "Abholen"
        Appearance27.Image = ComponentResourceManager1.GetObject("Appearance30.Image")
        ButtonTool60.SharedPropsInternal.AppearancesSmall.Appearance = Appearance27
        ButtonTool60.SharedPropsInternal.Caption = "Stichwortsuche"
        ButtonTool60.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool60.SharedPropsInternal.ToolTipText = "Liste filtern: nach Stichwort im Email- Text suchen."
        Appearance28.Image = ComponentResourceManager1.GetObject("Appearance31.Image")
        ButtonTool71.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        ButtonTool71.SharedPropsInternal.Caption = "Daten aktualisieren"
        ButtonTool71.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance29.Image = ComponentResourceManager1.GetObject("Appearance33.Image")
        ButtonTool88.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
        ButtonTool88.SharedPropsInternal.Caption = "Bilder downloaden"
        Appearance30.Image = ComponentResourceManager1.GetObject("Appearance36.Image")
        PopupMenuTFormatInMail.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        PopupMenuTFormatInMail.SharedPropsInternal.Caption = "Format"
        PopupMenuTFormatInMail.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonFormatInEmailHtml})
        ButtonTool51.SharedPropsInternal.Caption = "HTML"
        ButtonTool51.SharedPropsInternal.Category = "formatIn"
        ButtonTool51.SharedPropsInternal.Tag = CType(-1, Short)
        Appearance31.Image = ComponentResourceManager1.GetObject("Appearance37.Image")
        ButtonTool72.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        ButtonTool72.SharedPropsInternal.Caption = "Antworten"
        Appearance32.Image = ComponentResourceManager1.GetObject("Appearance38.Image")
        ButtonTool75.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        ButtonTool75.SharedPropsInternal.Caption = "Absender kopieren"
        ButtonTool75.SharedPropsInternal.ToolTipText = "Absender- EMailadresse in die Zwischenablage kopieren."
        Appearance34.Image = ComponentResourceManager1.GetObject("Appearance39.Image")
        ButtonTool77.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        ButtonTool77.SharedPropsInternal.Caption = "Absender speichern"
        ButtonTool77.SharedPropsInternal.ToolTipText = "Absender-EMailadresse einem vorhandenen Kontakt zuordnen"
        Appearance35.Image = ComponentResourceManager1.GetObject("Appearance40.Image")
        popReceiver.SharedPropsInternal.AppearancesSmall.Appearance = Appearance35
        popReceiver.SharedPropsInternal.Caption = "Absender"
        popReceiver.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonExtraCopyreceivertoshortcut, ButtonExtraAddContact})
        StateButtonExtTool_useBrowser_Draft.SharedPropsInternal.Caption = "Vorschau mit Webbrowser anzeigen"
        StateButtonExtTool_useBrowser_Draft.SharedPropsInternal.ToolTipTextFormatted = ComponentResourceManager1.GetString("resource.ToolTipTextFormatted")
        StateButtonExtTool_useBrowser_Draft.ToolbarDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle)
        StateButtonExtTool_loadImgDefault_Draft.SharedPropsInternal.Caption = "Bilder immer sofort herunterladen"
        StateButtonExtTool_loadImgDefault_Draft.SharedPropsInternal.ToolTipText = "Nur wenn für die Vorschau der Texteditor verwendet wird."
        StateButtonExtTool_loadImgDefault_Draft.ToolbarDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle)
        StateButtonToolSearchArchive.SharedPropsInternal.Caption = "Im Archiv suchen"
        StateButtonToolSearchArchive.ToolbarDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle)
        ButtonTool90.SharedPropsInternal.Caption = "Anlagenverzeichnis öffnen"
        ButtonTool90.SharedPropsInternal.Enabled = False
        popArchieve.SharedPropsInternal.Caption = "Archiv"
        StateButtonTool5.ToolbarDisplayStyle = CType(1, Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle)
        popArchieve.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool89, StateButtonTool5, ButtonTool91})
        popArchiveDir.SharedPropsInternal.Caption = "Anlagenverzeichnis"
        popArchiveDir.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool103, ButtonTool105})
        ButtonTool104.SharedPropsInternal.Caption = "Archivierungsassistent"
        ButtonTool102.SharedPropsInternal.Caption = "Archiv schliessen"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonToolKonten, StateButtonToolEingang, StateButtonToolEntwuerfe, StateButtonToolAusgang, ButtonToolEditDraft, ButtonTool49, ButtonTool73, ButtonTool2, ButtonTool3, ButtonTool50, ButtonTool52, ButtonTool53, ButtonTool106, ButtonTool107, ButtonTool1, ButtonTool110, ButtonTool5, PopupMenuTool3, PopupMenuTool2, PopupMenuTool5, ButtonTool96, ButtonTool47, ButtonTool60, ButtonTool71, ButtonTool88, PopupMenuTFormatInMail, ButtonTool51, ButtonTool72, ButtonTool75, ButtonTool77, popReceiver, StateButtonExtTool_useBrowser_Draft, StateButtonExtTool_loadImgDefault_Draft, StateButtonToolSearchArchive, ButtonTool90, popArchieve, popArchiveDir, ButtonTool104, ButtonTool102})
        '
        'UltraPictureBox1
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox1.Appearance = Appearance21
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraPictureBox1.Image = ComponentResourceManager1.GetObject("UltraPictureBox1.Image")
        Me.UltraPictureBox1.Location = New System.Drawing.Point(149, 10)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(48, 23)
        Me.UltraPictureBox1.TabIndex = 15
        Me.UltraPictureBox1.UseAppStyling = False
        Me.UltraPictureBox1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DrabetroDateRangeEditor1
        '
        Me.DrabetroDateRangeEditor1.BackColor = System.Drawing.Color.Transparent
        Me.DrabetroDateRangeEditor1.CaptionFontSize = 12.0!
        Me.DrabetroDateRangeEditor1.CMDButtonNavImage = 0
        Me.DrabetroDateRangeEditor1.CMDButtonPadding = New System.Drawing.Size(1, 1)
        Me.DrabetroDateRangeEditor1.CMDButtonWidth = 40
        Me.DrabetroDateRangeEditor1.CMDWheelEnablead = True
        Me.DrabetroDateRangeEditor1.DateRangeType = sdsDateRangeEditor.TypeDateRange.Jahr
        Me.DrabetroDateRangeEditor1.Dock = System.Windows.Forms.DockStyle.Left
        Me.DrabetroDateRangeEditor1.Location = New System.Drawing.Point(0, 0)
        Me.DrabetroDateRangeEditor1.Name = "DrabetroDateRangeEditor1"
        Me.DrabetroDateRangeEditor1.Padding = New System.Windows.Forms.Padding(10, 8, 0, 5)
        Me.DrabetroDateRangeEditor1.Size = New System.Drawing.Size(228, 41)
        Me.DrabetroDateRangeEditor1.SupportFreeRange = False
        Me.DrabetroDateRangeEditor1.SupportMonth = False
        Me.DrabetroDateRangeEditor1.SupportQuarter = False
        Me.DrabetroDateRangeEditor1.SupportYear = True
        Me.DrabetroDateRangeEditor1.TabIndex = 17
        Me.DrabetroDateRangeEditor1.ToolBarUseDropDown = False
        Me.DrabetroDateRangeEditor1.UseStatisticSequence = False
        '
        '_frmMailinglist_Toolbars_Dock_Area_Left
        '
        Me._frmMailinglist_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMailinglist_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMailinglist_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmMailinglist_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMailinglist_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmMailinglist_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 100)
        Me._frmMailinglist_Toolbars_Dock_Area_Left.Name = "_frmMailinglist_Toolbars_Dock_Area_Left"
        Me._frmMailinglist_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 442)
        Me._frmMailinglist_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmMailinglist_Toolbars_Dock_Area_Right
        '
        Me._frmMailinglist_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMailinglist_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMailinglist_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmMailinglist_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMailinglist_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmMailinglist_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(754, 100)
        Me._frmMailinglist_Toolbars_Dock_Area_Right.Name = "_frmMailinglist_Toolbars_Dock_Area_Right"
        Me._frmMailinglist_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 442)
        Me._frmMailinglist_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmMailinglist_Toolbars_Dock_Area_Top
        '
        Me._frmMailinglist_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMailinglist_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMailinglist_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmMailinglist_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMailinglist_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmMailinglist_Toolbars_Dock_Area_Top.Name = "_frmMailinglist_Toolbars_Dock_Area_Top"
        Me._frmMailinglist_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(762, 100)
        Me._frmMailinglist_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmMailinglist_Toolbars_Dock_Area_Bottom
        '
        Me._frmMailinglist_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMailinglist_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMailinglist_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmMailinglist_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMailinglist_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frmMailinglist_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 542)
        Me._frmMailinglist_Toolbars_Dock_Area_Bottom.Name = "_frmMailinglist_Toolbars_Dock_Area_Bottom"
        Me._frmMailinglist_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(762, 8)
        Me._frmMailinglist_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraDockManager1
        '
        Me.UltraDockManager1.DefaultPaneSettings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Control = Me.TemplateMailPreview1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(0, 299, 472, 160)
        DockableControlPane1.Settings.ShowCaption = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Vorschau"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(746, 222)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.ShowCloseButton = False
        '
        '_frmMailinglistUnpinnedTabAreaLeft
        '
        Me._frmMailinglistUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmMailinglistUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmMailinglistUnpinnedTabAreaLeft.Location = New System.Drawing.Point(8, 100)
        Me._frmMailinglistUnpinnedTabAreaLeft.Name = "_frmMailinglistUnpinnedTabAreaLeft"
        Me._frmMailinglistUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._frmMailinglistUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 442)
        Me._frmMailinglistUnpinnedTabAreaLeft.TabIndex = 5
        '
        '_frmMailinglistUnpinnedTabAreaRight
        '
        Me._frmMailinglistUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmMailinglistUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmMailinglistUnpinnedTabAreaRight.Location = New System.Drawing.Point(754, 100)
        Me._frmMailinglistUnpinnedTabAreaRight.Name = "_frmMailinglistUnpinnedTabAreaRight"
        Me._frmMailinglistUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._frmMailinglistUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 442)
        Me._frmMailinglistUnpinnedTabAreaRight.TabIndex = 6
        '
        '_frmMailinglistUnpinnedTabAreaTop
        '
        Me._frmMailinglistUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmMailinglistUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmMailinglistUnpinnedTabAreaTop.Location = New System.Drawing.Point(8, 100)
        Me._frmMailinglistUnpinnedTabAreaTop.Name = "_frmMailinglistUnpinnedTabAreaTop"
        Me._frmMailinglistUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._frmMailinglistUnpinnedTabAreaTop.Size = New System.Drawing.Size(746, 0)
        Me._frmMailinglistUnpinnedTabAreaTop.TabIndex = 7
        '
        '_frmMailinglistUnpinnedTabAreaBottom
        '
        Me._frmMailinglistUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmMailinglistUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmMailinglistUnpinnedTabAreaBottom.Location = New System.Drawing.Point(8, 542)
        Me._frmMailinglistUnpinnedTabAreaBottom.Name = "_frmMailinglistUnpinnedTabAreaBottom"
        Me._frmMailinglistUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._frmMailinglistUnpinnedTabAreaBottom.Size = New System.Drawing.Size(746, 0)
        Me._frmMailinglistUnpinnedTabAreaBottom.TabIndex = 8
        '
        '_frmMailinglistAutoHideControl
        '
        Me._frmMailinglistAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmMailinglistAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._frmMailinglistAutoHideControl.Name = "_frmMailinglistAutoHideControl"
        Me._frmMailinglistAutoHideControl.Owner = Me.UltraDockManager1
        Me._frmMailinglistAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._frmMailinglistAutoHideControl.TabIndex = 9
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(8, 315)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(746, 227)
        Me.WindowDockingArea1.TabIndex = 10
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.TemplateMailPreview1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 5)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(746, 222)
        Me.DockableWindow1.TabIndex = 15
        '
        'frmMailinglist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 550)
        Me.Controls.Add(Me._frmMailinglistAutoHideControl)
        Me.Controls.Add(Me.frmMailinglist_Fill_Panel)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._frmMailinglistUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmMailinglistUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmMailinglistUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._frmMailinglistUnpinnedTabAreaRight)
        Me.Controls.Add(Me._frmMailinglist_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmMailinglist_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmMailinglist_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmMailinglist_Toolbars_Dock_Area_Top)
        Me.Icon = CType(ComponentResourceManager1.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMailinglist"
        Me.Text = "E-Mail"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.frmMailinglist_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.GroupCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCalendar.ResumeLayout(False)
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraStatusBar1.ResumeLayout(False)
        CType(Me.GroupSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupSearch.ResumeLayout(False)
        Me.GroupSearch.PerformLayout()
        CType(Me.txSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanelArchiv.ClientArea.ResumeLayout(False)
        Me.UltraPanelArchiv.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
