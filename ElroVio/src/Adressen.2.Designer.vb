Partial Class Adressen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Adressen))
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Klicken, um zum aktuellen Datensatz zu scrollen.", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel4 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim OptionSetColumns As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Ansicht")
        Dim optnSetMenu As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Menu")
        Dim OptionSetMergeDelete As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("blSV")
        Dim OptionActiveInactive As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("aktiv")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Edit")
        Dim menKontakt As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menKontakt")
        Dim newKontakt25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newKontakt")
        Dim editKontakt As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("editKontakt")
        Dim menSV As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menSV")
        Dim letter As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("letter")
        Dim letterDV1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("letterDV")
        Dim printlabel15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printlabel")
        Dim popColumns As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popColumns")
        Dim menExtras As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menExtras")
        Dim first3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim last5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim a_row10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("a_row")
        Dim Refresh40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Schliessen2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim DropShadows44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar4 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu")
        Dim Firmen12 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Firmen", "Menu")
        Dim Personen13 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Personen", "Menu")
        Dim Schliessen3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Schliessen")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim newKontakt24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newKontakt")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim editKontakt22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("editKontakt")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Refresh28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim delKontakt As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delKontakt")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim menuKontakt4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menKontakt")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim newKontakt As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newKontakt")
        Dim editKontakt2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("editKontakt")
        Dim popPhones4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popPhones")
        Dim popAP4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popAP")
        Dim deaktivKontakt3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("deaktivKontakt")
        Dim aktivKontakt3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("aktivKontakt")
        Dim delKontakt4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delKontakt")
        Dim first As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim last As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim menSV2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menSV")
        Dim letter2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("letter")
        Dim letterDV2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("letterDV")
        Dim printlabel8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printlabel")
        Dim menExtras2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menExtras")
        Dim Refresh4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim mergeDuplicate As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mergeDuplicate")
        Dim exportXLS11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exportXLS")
        Dim printList12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printList")
        Dim CFGphone13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CFGphone")
        Dim newAP As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newAP")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim addAP As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addAP")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim deaktivKontakt1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("deaktivKontakt")
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim aktivKontakt1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("aktivKontakt")
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim newPhone1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newPhone")
        Dim newFax1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newFax")
        Dim newMobil1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newMobil")
        Dim newMail1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newMail")
        Dim newInternet1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newInternet")
        Dim popPhonesAP As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popPhonesAP")
        Dim newPhone As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newPhone")
        Dim newMobil As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newMobil")
        Dim newFax As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newFax")
        Dim newMail As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newMail")
        Dim newInternet As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newInternet")
        Dim LabelAP3 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelAP")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelPhone6 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelPhone")
        Dim popPhones As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popPhones")
        Dim newPhone4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newPhone")
        Dim newFax3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newFax")
        Dim newMobil3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newMobil")
        Dim newMail3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newMail")
        Dim newInternet3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newInternet")
        Dim popAP As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popAP")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim newAP5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newAP")
        Dim addAP2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addAP")
        Dim popKontakt As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popKontakt")
        Dim LabelAP2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelAP")
        Dim newAP21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newAP")
        Dim addAP22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addAP")
        Dim LabelPhone As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelPhone")
        Dim newPhone11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newPhone")
        Dim newFax9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newFax")
        Dim newMobil8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newMobil")
        Dim newMail10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newMail")
        Dim newInternet10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("newInternet")
        Dim galCols As Infragistics.Win.UltraWinToolbars.PopupGalleryTool = New Infragistics.Win.UltraWinToolbars.PopupGalleryTool("galCols")
        Dim Firmen As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Firmen", "Menu")
        Dim Personen As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Personen", "Menu")
        Dim letter22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("letter")
        Dim Appearance47a As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim exportXLS As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exportXLS")
        Dim printList As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printList")
        Dim CFGphone As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CFGphone")
        Dim a_row As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("a_row")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim letterDV As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("letterDV")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim printlabel As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printlabel")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim mergeDuplicate2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mergeDuplicate")
        Dim Appearance51a As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim popColumns2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popColumns")
        Dim addFavGroup As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addFavGroup")
        Dim editFavGroup As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("editFavGroup")
        Dim delFavGroup As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFavGroup")
        Dim removeFavContact As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("removeFavContact")
        Dim menFAV As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFAV")
        Dim addFavGroup2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addFavGroup")
        Dim editFavGroup2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("editFavGroup")
        Dim delFavGroup2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFavGroup")
        Dim addFavContact As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addFavContact")
        Dim removeFavContact2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("removeFavContact")
        Dim addFavContact2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addFavContact")
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.GridAP = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraCalcManager1 = New Infragistics.Win.UltraWinCalcManager.UltraCalcManager(Me.components)
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdDelAP = New Infragistics.Win.Misc.UltraButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ddPhoneAP = New Infragistics.Win.Misc.UltraDropDownButton
        Me.ImageListPhones16 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.cmdPrintLabelAP = New Infragistics.Win.Misc.UltraButton
        Me.cmdLetterAPDLG = New Infragistics.Win.Misc.UltraButton
        Me.cmdLetterAP = New Infragistics.Win.Misc.UltraButton
        Me.cmdEditAP = New Infragistics.Win.Misc.UltraButton
        Me.ddAddAP = New Infragistics.Win.Misc.UltraDropDownButton
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.DDKontaktHead = New Infragistics.Win.Misc.UltraDropDownButton
        Me.cmdRowToView = New Infragistics.Win.Misc.UltraButton
        Me.LabelKontaktID = New Infragistics.Win.Misc.UltraLabel
        Me.LabelKontaktName = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBoxFAV = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraPanelFavDummy = New Infragistics.Win.Misc.UltraPanel
        Me.UltraPanelFAV = New Infragistics.Win.Misc.UltraPanel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.cmdFavEdit = New Infragistics.Win.Misc.UltraDropDownButton
        Me.UltraComboFAV = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.FavEnabled = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdFavPrint = New Infragistics.Win.Misc.UltraButton
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGridMerge = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmdMergeCancel1 = New Infragistics.Win.Misc.UltraButton
        Me.cmdMergeNext = New Infragistics.Win.Misc.UltraButton
        Me.LabelMerge = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraCheckMergeAP = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraCheckMergeBank = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraCheckMergeFON = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraOptionMergeDelete = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cmdMergeCancel2 = New Infragistics.Win.Misc.UltraButton
        Me.cmdMerge = New Infragistics.Win.Misc.UltraButton
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.optAktive = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.KatA = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Land = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.MS = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.ZZID = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.comboAP = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.Adressen_Fill_Panel = New System.Windows.Forms.Panel
        Me.SplitContainerContacts = New System.Windows.Forms.SplitContainer
        Me.PanelColumnChooser = New System.Windows.Forms.Panel
        Me._Adressen_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Adressen_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Adressen_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Adressen_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.ImagesPhoneValueList16 = New System.Windows.Forms.ImageList(Me.components)
        Me.TemplatePhones1 = New ElroVio.templatePhones
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraTabPageControl4.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        CType(Me.GridAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel3.ClientArea.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.UltraGroupBoxFAV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxFAV.SuspendLayout()
        Me.UltraPanelFavDummy.SuspendLayout()
        Me.UltraPanelFAV.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.UltraComboFAV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FavEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGridMerge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraCheckMergeAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckMergeBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckMergeFON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionMergeDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.optAktive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KatA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Land, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZZID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboAP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Adressen_Fill_Panel.SuspendLayout()
        Me.SplitContainerContacts.Panel1.SuspendLayout()
        Me.SplitContainerContacts.Panel2.SuspendLayout()
        Me.SplitContainerContacts.SuspendLayout()
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraStatusBar1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.SplitContainer1)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl4.Controls.Add(Me.LabelKontaktName)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(314, 549)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 68)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TemplatePhones1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraPanel2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GridAP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraGroupBox6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraPanel3)
        Me.SplitContainer1.Size = New System.Drawing.Size(314, 481)
        Me.SplitContainer1.SplitterDistance = 192
        Me.SplitContainer1.TabIndex = 19
        '
        'UltraPanel2
        '
        Me.UltraPanel2.AutoSize = True
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraLabel11)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(314, 30)
        Me.UltraPanel2.TabIndex = 0
        '
        'UltraLabel11
        '
        Appearance47.AlphaLevel = CType(200, Short)
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.TextHAlignAsString = "Center"
        Me.UltraLabel11.Appearance = Appearance47
        Me.UltraLabel11.AutoSize = True
        Me.UltraLabel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel11.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Padding = New System.Drawing.Size(0, 8)
        Me.UltraLabel11.Size = New System.Drawing.Size(314, 30)
        Me.UltraLabel11.TabIndex = 0
        Me.UltraLabel11.Text = "Telefon - Internet"
        '
        'GridAP
        '
        Me.GridAP.CalcManager = Me.UltraCalcManager1
        Me.GridAP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAP.Location = New System.Drawing.Point(0, 61)
        Me.GridAP.Name = "GridAP"
        Me.GridAP.Size = New System.Drawing.Size(314, 224)
        Me.GridAP.TabIndex = 11
        '
        'UltraCalcManager1
        '
        Me.UltraCalcManager1.ContainingControl = Me
        '
        'UltraGroupBox6
        '
        Appearance10.BackColor = System.Drawing.Color.White
        Me.UltraGroupBox6.Appearance = Appearance10
        Me.UltraGroupBox6.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedControl
        Me.UltraGroupBox6.ContentPadding.Bottom = 1
        Me.UltraGroupBox6.ContentPadding.Left = 1
        Me.UltraGroupBox6.ContentPadding.Right = 1
        Me.UltraGroupBox6.ContentPadding.Top = 2
        Me.UltraGroupBox6.Controls.Add(Me.cmdDelAP)
        Me.UltraGroupBox6.Controls.Add(Me.ddPhoneAP)
        Me.UltraGroupBox6.Controls.Add(Me.cmdPrintLabelAP)
        Me.UltraGroupBox6.Controls.Add(Me.cmdLetterAPDLG)
        Me.UltraGroupBox6.Controls.Add(Me.cmdLetterAP)
        Me.UltraGroupBox6.Controls.Add(Me.cmdEditAP)
        Me.UltraGroupBox6.Controls.Add(Me.ddAddAP)
        Me.UltraGroupBox6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox6.Location = New System.Drawing.Point(0, 30)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(314, 31)
        Me.UltraGroupBox6.TabIndex = 10
        Me.UltraGroupBox6.UseAppStyling = False
        '
        'cmdDelAP
        '
        Appearance24.Image = "delete_vista.ico"
        Me.cmdDelAP.Appearance = Appearance24
        Me.cmdDelAP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.BorderlessButton
        Me.cmdDelAP.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdDelAP.ImageList = Me.ImageList1
        Me.cmdDelAP.Location = New System.Drawing.Point(220, 2)
        Me.cmdDelAP.Name = "cmdDelAP"
        Me.cmdDelAP.Size = New System.Drawing.Size(34, 27)
        Me.cmdDelAP.TabIndex = 3
        Me.cmdDelAP.UseAppStyling = False
        Me.cmdDelAP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "delete_vista.ico")
        Me.ImageList1.Images.SetKeyName(1, "pen_edit1.ico")
        Me.ImageList1.Images.SetKeyName(2, "contact_edit.ico")
        Me.ImageList1.Images.SetKeyName(3, "contact_man_ok.ico")
        Me.ImageList1.Images.SetKeyName(4, "contact_man_stop2.ico")
        Me.ImageList1.Images.SetKeyName(5, "contact_new.ico")
        Me.ImageList1.Images.SetKeyName(6, "contact_man_find.ico")
        Me.ImageList1.Images.SetKeyName(7, "company_man3.ico")
        Me.ImageList1.Images.SetKeyName(8, "mail.ico")
        Me.ImageList1.Images.SetKeyName(9, "goto_point3f.ico")
        Me.ImageList1.Images.SetKeyName(10, "mail_dialog1.ico")
        Me.ImageList1.Images.SetKeyName(11, "document labels 2.png")
        '
        'ddPhoneAP
        '
        Appearance23.ForeColor = System.Drawing.Color.DimGray
        Appearance23.Image = "vista_phone_new3.ico"
        Me.ddPhoneAP.Appearance = Appearance23
        Me.ddPhoneAP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.BorderlessButton
        Me.ddPhoneAP.Dock = System.Windows.Forms.DockStyle.Left
        Me.ddPhoneAP.ImageList = Me.ImageListPhones16
        Me.ddPhoneAP.Location = New System.Drawing.Point(179, 2)
        Me.ddPhoneAP.Name = "ddPhoneAP"
        Me.ddPhoneAP.PopupItemKey = "popPhonesAP"
        Me.ddPhoneAP.PopupItemProvider = Me.UltraToolbarsManager1
        Me.ddPhoneAP.Size = New System.Drawing.Size(41, 27)
        Me.ddPhoneAP.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.ddPhoneAP.TabIndex = 2
        Me.ddPhoneAP.UseAppStyling = False
        Me.ddPhoneAP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        'UltraGrid1
        '
        Me.UltraGrid1.CalcManager = Me.UltraCalcManager1
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.UltraGrid1, "popKontakt")
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 35)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(460, 542)
        Me.UltraGrid1.TabIndex = 6
        '
        'cmdPrintLabelAP
        '
        Appearance3.Image = "document labels 2.png"
        Me.cmdPrintLabelAP.Appearance = Appearance3
        Me.cmdPrintLabelAP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.BorderlessButton
        Me.cmdPrintLabelAP.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdPrintLabelAP.ImageList = Me.ImageList1
        Me.cmdPrintLabelAP.Location = New System.Drawing.Point(145, 2)
        Me.cmdPrintLabelAP.Name = "cmdPrintLabelAP"
        Me.cmdPrintLabelAP.Size = New System.Drawing.Size(34, 27)
        Me.cmdPrintLabelAP.TabIndex = 7
        Me.cmdPrintLabelAP.UseAppStyling = False
        Me.cmdPrintLabelAP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdLetterAPDLG
        '
        Appearance11.Image = "mail_dialog1.ico"
        Me.cmdLetterAPDLG.Appearance = Appearance11
        Me.cmdLetterAPDLG.ButtonStyle = Infragistics.Win.UIElementButtonStyle.BorderlessButton
        Me.cmdLetterAPDLG.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdLetterAPDLG.ImageList = Me.ImageList1
        Me.cmdLetterAPDLG.Location = New System.Drawing.Point(111, 2)
        Me.cmdLetterAPDLG.Name = "cmdLetterAPDLG"
        Me.cmdLetterAPDLG.Size = New System.Drawing.Size(34, 27)
        Me.cmdLetterAPDLG.TabIndex = 6
        Me.cmdLetterAPDLG.UseAppStyling = False
        Me.cmdLetterAPDLG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdLetterAP
        '
        Appearance18.Image = "mail.ico"
        Me.cmdLetterAP.Appearance = Appearance18
        Me.cmdLetterAP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.BorderlessButton
        Me.cmdLetterAP.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdLetterAP.ImageList = Me.ImageList1
        Me.cmdLetterAP.Location = New System.Drawing.Point(77, 2)
        Me.cmdLetterAP.Name = "cmdLetterAP"
        Me.cmdLetterAP.Size = New System.Drawing.Size(34, 27)
        Me.cmdLetterAP.TabIndex = 4
        Me.cmdLetterAP.UseAppStyling = False
        Me.cmdLetterAP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdEditAP
        '
        Appearance7.Image = "pen_edit1.ico"
        Me.cmdEditAP.Appearance = Appearance7
        Me.cmdEditAP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.BorderlessButton
        Me.cmdEditAP.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdEditAP.ImageList = Me.ImageList1
        Me.cmdEditAP.Location = New System.Drawing.Point(43, 2)
        Me.cmdEditAP.Name = "cmdEditAP"
        Me.cmdEditAP.Size = New System.Drawing.Size(34, 27)
        Me.cmdEditAP.TabIndex = 0
        Me.cmdEditAP.UseAppStyling = False
        Me.cmdEditAP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ddAddAP
        '
        Appearance22.ForeColor = System.Drawing.Color.DimGray
        Appearance22.Image = "company_man3.ico"
        Me.ddAddAP.Appearance = Appearance22
        Me.ddAddAP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.BorderlessButton
        Me.ddAddAP.Dock = System.Windows.Forms.DockStyle.Left
        Me.ddAddAP.ImageList = Me.ImageList1
        Me.ddAddAP.Location = New System.Drawing.Point(2, 2)
        Me.ddAddAP.Name = "ddAddAP"
        Me.ddAddAP.PopupItemKey = "popAP"
        Me.ddAddAP.PopupItemProvider = Me.UltraToolbarsManager1
        Me.ddAddAP.Size = New System.Drawing.Size(41, 27)
        Me.ddAddAP.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.ddAddAP.TabIndex = 5
        Me.ddAddAP.UseAppStyling = False
        Me.ddAddAP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel3
        '
        Me.UltraPanel3.AutoSize = True
        '
        'UltraPanel3.ClientArea
        '
        Me.UltraPanel3.ClientArea.Controls.Add(Me.UltraLabel12)
        Me.UltraPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(314, 30)
        Me.UltraPanel3.TabIndex = 1
        '
        'UltraLabel12
        '
        Appearance21.AlphaLevel = CType(200, Short)
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.TextHAlignAsString = "Center"
        Me.UltraLabel12.Appearance = Appearance21
        Me.UltraLabel12.AutoSize = True
        Me.UltraLabel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel12.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Padding = New System.Drawing.Size(0, 8)
        Me.UltraLabel12.Size = New System.Drawing.Size(314, 30)
        Me.UltraLabel12.TabIndex = 1
        Me.UltraLabel12.Text = "Ansprechpartner"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.DDKontaktHead)
        Me.Panel1.Controls.Add(Me.cmdRowToView)
        Me.Panel1.Controls.Add(Me.LabelKontaktID)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel1.Size = New System.Drawing.Size(314, 30)
        Me.Panel1.TabIndex = 20
        '
        'DDKontaktHead
        '
        Appearance36.ForeColor = System.Drawing.Color.Transparent
        Appearance36.Image = resources.GetObject("Appearance36.Image")
        Appearance36.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance36.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance36.TextHAlignAsString = "Center"
        Appearance36.TextVAlignAsString = "Middle"
        Me.DDKontaktHead.Appearance = Appearance36
        Me.DDKontaktHead.ButtonStyle = Infragistics.Win.UIElementButtonStyle.BorderlessWithHotTrackImage
        Me.DDKontaktHead.Dock = System.Windows.Forms.DockStyle.Right
        Me.DDKontaktHead.Location = New System.Drawing.Point(247, 0)
        Me.DDKontaktHead.Name = "DDKontaktHead"
        Me.DDKontaktHead.Padding = New System.Drawing.Size(6, 6)
        Me.DDKontaktHead.PopupItemKey = "popKontakt"
        Me.DDKontaktHead.PopupItemProvider = Me.UltraToolbarsManager1
        Me.DDKontaktHead.ShowFocusRect = False
        Me.DDKontaktHead.ShowOutline = False
        Me.DDKontaktHead.Size = New System.Drawing.Size(37, 25)
        Me.DDKontaktHead.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.DDKontaktHead.TabIndex = 14
        Me.DDKontaktHead.TabStop = False
        Me.DDKontaktHead.UseAppStyling = False
        Me.DDKontaktHead.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdRowToView
        '
        Me.cmdRowToView.AcceptsFocus = False
        Appearance62.Image = "goto_point3f.ico"
        Me.cmdRowToView.Appearance = Appearance62
        Me.cmdRowToView.AutoSize = True
        Me.cmdRowToView.ButtonStyle = Infragistics.Win.UIElementButtonStyle.BorderlessWithHotTrackImage
        Me.cmdRowToView.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdRowToView.ImageList = Me.ImageList1
        Me.cmdRowToView.Location = New System.Drawing.Point(284, 0)
        Me.cmdRowToView.Name = "cmdRowToView"
        Me.cmdRowToView.Padding = New System.Drawing.Size(5, 0)
        Me.cmdRowToView.Size = New System.Drawing.Size(30, 25)
        Me.cmdRowToView.TabIndex = 13
        Me.cmdRowToView.TabStop = False
        UltraToolTipInfo1.ToolTipText = "Klicken, um zum aktuellen Datensatz zu scrollen."
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmdRowToView, UltraToolTipInfo1)
        Me.cmdRowToView.UseAppStyling = False
        Me.cmdRowToView.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LabelKontaktID
        '
        Appearance44.AlphaLevel = CType(134, Short)
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.FontData.BoldAsString = "False"
        Appearance44.ForeColor = System.Drawing.Color.DimGray
        Appearance44.ForegroundAlpha = Infragistics.Win.Alpha.Transparent
        Appearance44.ImageAlpha = Infragistics.Win.Alpha.Transparent
        Appearance44.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance44.TextHAlignAsString = "Center"
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance44.TextVAlignAsString = "Bottom"
        Me.LabelKontaktID.Appearance = Appearance44
        Me.LabelKontaktID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelKontaktID.ImageList = Me.ImageList1
        Me.LabelKontaktID.Location = New System.Drawing.Point(0, 0)
        Me.LabelKontaktID.Name = "LabelKontaktID"
        Me.LabelKontaktID.Padding = New System.Drawing.Size(6, 6)
        Me.LabelKontaktID.Size = New System.Drawing.Size(314, 25)
        Me.LabelKontaktID.TabIndex = 12
        Me.LabelKontaktID.Text = "ID-Nr."
        Me.LabelKontaktID.UseAppStyling = False
        Me.LabelKontaktID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelKontaktID.WrapText = False
        '
        'LabelKontaktName
        '
        Appearance45.AlphaLevel = CType(134, Short)
        Appearance45.BackColor = System.Drawing.Color.White
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.ForeColor = System.Drawing.Color.DimGray
        Appearance45.ForegroundAlpha = Infragistics.Win.Alpha.Transparent
        Appearance45.TextHAlignAsString = "Center"
        Appearance45.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance45.TextVAlignAsString = "Middle"
        Me.LabelKontaktName.Appearance = Appearance45
        Me.LabelKontaktName.AutoSize = True
        Me.LabelKontaktName.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelKontaktName.Location = New System.Drawing.Point(0, 0)
        Me.LabelKontaktName.Name = "LabelKontaktName"
        Me.LabelKontaktName.Padding = New System.Drawing.Size(6, 12)
        Me.LabelKontaktName.Size = New System.Drawing.Size(314, 38)
        Me.LabelKontaktName.TabIndex = 18
        Me.LabelKontaktName.Text = "Name"
        Me.LabelKontaktName.UseAppStyling = False
        Me.LabelKontaktName.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBoxFAV)
        Me.UltraTabPageControl5.Controls.Add(Me.TableLayoutPanel1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(1, 27)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(314, 549)
        '
        'UltraGroupBoxFAV
        '
        Me.UltraGroupBoxFAV.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle3D
        Me.UltraGroupBoxFAV.ContentPadding.Top = 8
        Me.UltraGroupBoxFAV.Controls.Add(Me.UltraPanelFavDummy)
        Me.UltraGroupBoxFAV.Controls.Add(Me.UltraPanelFAV)
        Me.UltraGroupBoxFAV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBoxFAV.Location = New System.Drawing.Point(0, 115)
        Me.UltraGroupBoxFAV.Name = "UltraGroupBoxFAV"
        Me.UltraGroupBoxFAV.Size = New System.Drawing.Size(314, 434)
        Me.UltraGroupBoxFAV.TabIndex = 3
        Me.UltraGroupBoxFAV.UseAppStyling = False
        '
        'UltraPanelFavDummy
        '
        Me.UltraPanelFavDummy.AutoScroll = True
        Me.UltraPanelFavDummy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanelFavDummy.Location = New System.Drawing.Point(1, 8)
        Me.UltraPanelFavDummy.Name = "UltraPanelFavDummy"
        Me.UltraPanelFavDummy.Size = New System.Drawing.Size(312, 425)
        Me.UltraPanelFavDummy.TabIndex = 2
        '
        'UltraPanelFAV
        '
        Me.UltraPanelFAV.AutoScroll = True
        Me.UltraPanelFAV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanelFAV.Location = New System.Drawing.Point(1, 8)
        Me.UltraPanelFAV.Name = "UltraPanelFAV"
        Me.UltraPanelFAV.Size = New System.Drawing.Size(312, 425)
        Me.UltraPanelFAV.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.cmdFavEdit, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraComboFAV, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.FavEnabled, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdFavPrint, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(314, 115)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'cmdFavEdit
        '
        Appearance14.ForeColor = System.Drawing.Color.Black
        Me.cmdFavEdit.Appearance = Appearance14
        Me.cmdFavEdit.AutoSize = True
        Me.cmdFavEdit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.BorderlessWithHotTrackImage
        Me.cmdFavEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdFavEdit.Location = New System.Drawing.Point(3, 8)
        Me.cmdFavEdit.Name = "cmdFavEdit"
        Me.cmdFavEdit.Padding = New System.Drawing.Size(2, 0)
        Me.cmdFavEdit.PopupItemKey = "menFAV"
        Me.cmdFavEdit.PopupItemProvider = Me.UltraToolbarsManager1
        Me.cmdFavEdit.ShowFocusRect = False
        Me.cmdFavEdit.Size = New System.Drawing.Size(80, 24)
        Me.cmdFavEdit.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.cmdFavEdit.TabIndex = 11
        Me.cmdFavEdit.TabStop = False
        Me.cmdFavEdit.Text = "Bearbeiten"
        Me.cmdFavEdit.UseAppStyling = False
        Me.cmdFavEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraComboFAV
        '
        Me.UltraComboFAV.AllowNull = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.FontData.SizeInPoints = 10.0!
        Me.UltraComboFAV.Appearance = Appearance13
        Me.UltraComboFAV.CalcManager = Me.UltraCalcManager1
        Me.TableLayoutPanel1.SetColumnSpan(Me.UltraComboFAV, 2)
        Me.UltraComboFAV.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraComboFAV.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.Standard
        Me.UltraComboFAV.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.UltraComboFAV.Location = New System.Drawing.Point(15, 40)
        Me.UltraComboFAV.Margin = New System.Windows.Forms.Padding(15, 5, 15, 18)
        Me.UltraComboFAV.Name = "UltraComboFAV"
        Me.UltraComboFAV.Size = New System.Drawing.Size(284, 25)
        Me.UltraComboFAV.TabIndex = 1
        '
        'FavEnabled
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BackColor2 = System.Drawing.Color.Transparent
        Appearance1.TextVAlignAsString = "Top"
        Me.FavEnabled.Appearance = Appearance1
        Me.FavEnabled.BackColor = System.Drawing.Color.Transparent
        Me.FavEnabled.BackColorInternal = System.Drawing.Color.Transparent
        Me.FavEnabled.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TableLayoutPanel1.SetColumnSpan(Me.FavEnabled, 2)
        Me.FavEnabled.Dock = System.Windows.Forms.DockStyle.Top
        Me.FavEnabled.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.FavEnabled.Location = New System.Drawing.Point(20, 86)
        Me.FavEnabled.Margin = New System.Windows.Forms.Padding(20, 3, 15, 8)
        Me.FavEnabled.Name = "FavEnabled"
        Me.FavEnabled.Size = New System.Drawing.Size(279, 14)
        Me.FavEnabled.TabIndex = 1
        Me.FavEnabled.TabStop = False
        Me.FavEnabled.Text = "Adressen mit Doppelklick hinzufügen"
        Me.FavEnabled.UseAppStyling = False
        Me.FavEnabled.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdFavPrint
        '
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.Image = My.Resources.Resources.Print16
        Me.cmdFavPrint.Appearance = Appearance5
        Me.cmdFavPrint.AutoSize = True
        Me.cmdFavPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.BorderlessWithHotTrackImage
        Me.cmdFavPrint.Location = New System.Drawing.Point(89, 8)
        Me.cmdFavPrint.Name = "cmdFavPrint"
        Me.cmdFavPrint.Padding = New System.Drawing.Size(2, 0)
        Me.cmdFavPrint.Size = New System.Drawing.Size(74, 24)
        Me.cmdFavPrint.TabIndex = 0
        Me.cmdFavPrint.TabStop = False
        Me.cmdFavPrint.Text = "Drucken"
        Me.cmdFavPrint.UseAppStyling = False
        Me.cmdFavPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraTabControl2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(316, 577)
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl2.MinTabWidth = 100
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.UltraTabControl2.SelectedTabAppearance = Appearance2
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(316, 577)
        Me.UltraTabControl2.TabIndex = 0
        Me.UltraTabControl2.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowFixed
        Me.UltraTabControl2.TabPadding = New System.Drawing.Size(1, 3)
        UltraTab4.Key = "phone"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Kontakt"
        UltraTab5.Key = "fav"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Favoriten"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5})
        Me.UltraTabControl2.TabStop = False
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.OfficeXP
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(314, 549)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGridMerge)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl2.Controls.Add(Me.LabelMerge)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraPanel1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(316, 577)
        '
        'UltraGridMerge
        '
        Me.UltraGridMerge.CalcManager = Me.UltraCalcManager1
        Me.UltraGridMerge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGridMerge.Location = New System.Drawing.Point(10, 212)
        Me.UltraGridMerge.Name = "UltraGridMerge"
        Me.UltraGridMerge.Size = New System.Drawing.Size(296, 322)
        Me.UltraGridMerge.TabIndex = 5
        '
        'UltraLabel7
        '
        Appearance9.FontData.SizeInPoints = 10.0!
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance9
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(10, 182)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(296, 30)
        Me.UltraLabel7.TabIndex = 6
        Me.UltraLabel7.Text = "Kontakte ersetzen:"
        Me.UltraLabel7.UseAppStyling = False
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmdMergeCancel1)
        Me.Panel2.Controls.Add(Me.cmdMergeNext)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(10, 534)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel2.Size = New System.Drawing.Size(296, 43)
        Me.Panel2.TabIndex = 4
        '
        'cmdMergeCancel1
        '
        Me.cmdMergeCancel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdMergeCancel1.Location = New System.Drawing.Point(136, 10)
        Me.cmdMergeCancel1.Name = "cmdMergeCancel1"
        Me.cmdMergeCancel1.Size = New System.Drawing.Size(75, 23)
        Me.cmdMergeCancel1.TabIndex = 1
        Me.cmdMergeCancel1.Text = "Abbrechen"
        '
        'cmdMergeNext
        '
        Me.cmdMergeNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdMergeNext.Location = New System.Drawing.Point(211, 10)
        Me.cmdMergeNext.Name = "cmdMergeNext"
        Me.cmdMergeNext.Size = New System.Drawing.Size(75, 23)
        Me.cmdMergeNext.TabIndex = 0
        Me.cmdMergeNext.Text = "Weiter"
        '
        'LabelMerge
        '
        Appearance59.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Me.LabelMerge.Appearance = Appearance59
        Me.LabelMerge.AutoSize = True
        Me.LabelMerge.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelMerge.Location = New System.Drawing.Point(10, 158)
        Me.LabelMerge.Name = "LabelMerge"
        Me.LabelMerge.Padding = New System.Drawing.Size(0, 5)
        Me.LabelMerge.Size = New System.Drawing.Size(296, 24)
        Me.LabelMerge.TabIndex = 3
        Me.LabelMerge.Text = "ID"
        Me.LabelMerge.UseAppStyling = False
        Me.LabelMerge.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel6
        '
        Appearance55.FontData.SizeInPoints = 10.0!
        Appearance55.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance55
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(10, 128)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(296, 30)
        Me.UltraLabel6.TabIndex = 2
        Me.UltraLabel6.Text = "Kontakt beibehalten:"
        Me.UltraLabel6.UseAppStyling = False
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel5)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraLabel4)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.Location = New System.Drawing.Point(10, 40)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(296, 88)
        Me.UltraPanel1.TabIndex = 1
        Me.UltraPanel1.UseAppStyling = False
        Me.UltraPanel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance15.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Me.UltraLabel5.Appearance = Appearance15
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel5.Location = New System.Drawing.Point(36, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Padding = New System.Drawing.Size(5, 5)
        Me.UltraLabel5.Size = New System.Drawing.Size(260, 88)
        Me.UltraLabel5.TabIndex = 1
        Me.UltraLabel5.Text = "Doppelt bzw. merhfach erfasste Adressen zu einem Kontakt verschmelzen: Angebote, " & _
            "Aufträge, Rechnungen, Zahlungsverkehr, Mahnungen,Telefonverbindungen, Ansprechpa" & _
            "rtner."
        Me.UltraLabel5.UseAppStyling = False
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance33.Image = My.Resources.Resources.OP10_Info_24
        Appearance33.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel4.Appearance = Appearance33
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel4.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(5, 5)
        Me.UltraLabel4.Size = New System.Drawing.Size(36, 88)
        Me.UltraLabel4.TabIndex = 0
        '
        'UltraLabel3
        '
        Appearance39.FontData.SizeInPoints = 12.0!
        Appearance39.TextHAlignAsString = "Center"
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance39
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(10, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(296, 40)
        Me.UltraLabel3.TabIndex = 0
        Me.UltraLabel3.Text = "Kontaktadressen zusammenführen"
        Me.UltraLabel3.UseAppStyling = False
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraCheckMergeAP)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraCheckMergeBank)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraCheckMergeFON)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraOptionMergeDelete)
        Me.UltraTabPageControl3.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(316, 577)
        '
        'UltraLabel10
        '
        Appearance58.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Me.UltraLabel10.Appearance = Appearance58
        Me.UltraLabel10.Location = New System.Drawing.Point(31, 204)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Padding = New System.Drawing.Size(5, 5)
        Me.UltraLabel10.Size = New System.Drawing.Size(225, 42)
        Me.UltraLabel10.TabIndex = 12
        Me.UltraLabel10.Text = "Wie möchten Sie mit den Duplikaten verfahren:"
        Me.UltraLabel10.UseAppStyling = False
        Me.UltraLabel10.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel9
        '
        Appearance52.FontData.SizeInPoints = 12.0!
        Appearance52.TextHAlignAsString = "Center"
        Appearance52.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance52
        Me.UltraLabel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel9.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(316, 40)
        Me.UltraLabel9.TabIndex = 11
        Me.UltraLabel9.Text = "Kontaktadressen zusammenführen"
        '
        'UltraLabel8
        '
        Appearance48.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Me.UltraLabel8.Appearance = Appearance48
        Me.UltraLabel8.Location = New System.Drawing.Point(24, 311)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Padding = New System.Drawing.Size(5, 5)
        Me.UltraLabel8.Size = New System.Drawing.Size(247, 53)
        Me.UltraLabel8.TabIndex = 10
        Me.UltraLabel8.Text = "Nach dem Ausführen des Vorgangs werden alle Daten aktualisiert, d.h. neu eingeles" & _
            "en."
        Me.UltraLabel8.UseAppStyling = False
        Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCheckMergeAP
        '
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.TextVAlignAsString = "Top"
        Me.UltraCheckMergeAP.Appearance = Appearance41
        Me.UltraCheckMergeAP.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckMergeAP.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckMergeAP.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.UltraCheckMergeAP.Checked = True
        Me.UltraCheckMergeAP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UltraCheckMergeAP.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.UltraCheckMergeAP.Location = New System.Drawing.Point(31, 78)
        Me.UltraCheckMergeAP.Name = "UltraCheckMergeAP"
        Me.UltraCheckMergeAP.Size = New System.Drawing.Size(216, 38)
        Me.UltraCheckMergeAP.TabIndex = 9
        Me.UltraCheckMergeAP.Text = "Einträge zu Ansprechpartnern übertragen"
        Me.UltraCheckMergeAP.UseAppStyling = False
        Me.UltraCheckMergeAP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCheckMergeBank
        '
        Appearance60.BackColor = System.Drawing.Color.Transparent
        Appearance60.TextVAlignAsString = "Top"
        Me.UltraCheckMergeBank.Appearance = Appearance60
        Me.UltraCheckMergeBank.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckMergeBank.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckMergeBank.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.UltraCheckMergeBank.Checked = True
        Me.UltraCheckMergeBank.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UltraCheckMergeBank.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.UltraCheckMergeBank.Location = New System.Drawing.Point(31, 122)
        Me.UltraCheckMergeBank.Name = "UltraCheckMergeBank"
        Me.UltraCheckMergeBank.Size = New System.Drawing.Size(216, 22)
        Me.UltraCheckMergeBank.TabIndex = 8
        Me.UltraCheckMergeBank.Text = "Bankverbindungen übertragen"
        Me.UltraCheckMergeBank.UseAppStyling = False
        Me.UltraCheckMergeBank.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraCheckMergeFON
        '
        Appearance65.BackColor = System.Drawing.Color.Transparent
        Appearance65.TextVAlignAsString = "Top"
        Me.UltraCheckMergeFON.Appearance = Appearance65
        Me.UltraCheckMergeFON.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckMergeFON.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckMergeFON.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.UltraCheckMergeFON.Checked = True
        Me.UltraCheckMergeFON.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UltraCheckMergeFON.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010CheckBoxGlyphInfo
        Me.UltraCheckMergeFON.Location = New System.Drawing.Point(31, 159)
        Me.UltraCheckMergeFON.Name = "UltraCheckMergeFON"
        Me.UltraCheckMergeFON.Size = New System.Drawing.Size(216, 39)
        Me.UltraCheckMergeFON.TabIndex = 7
        Me.UltraCheckMergeFON.Text = "Angaben zu Telefon, E-mail und Internet übertragen"
        Me.UltraCheckMergeFON.UseAppStyling = False
        Me.UltraCheckMergeFON.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraOptionMergeDelete
        '
        Appearance49.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionMergeDelete.Appearance = Appearance49
        Me.UltraOptionMergeDelete.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionMergeDelete.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionMergeDelete.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionMergeDelete.CheckedIndex = 0
        Me.UltraOptionMergeDelete.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2010RadioButtonGlyphInfo
        ValueListItem3.DataValue = True
        ValueListItem3.DisplayText = "löschen"
        ValueListItem4.DataValue = False
        ValueListItem4.DisplayText = "deaktivieren"
        Me.UltraOptionMergeDelete.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4})
        Me.UltraOptionMergeDelete.ItemSpacingVertical = 8
        Me.UltraOptionMergeDelete.Location = New System.Drawing.Point(81, 240)
        Me.UltraOptionMergeDelete.Name = "UltraOptionMergeDelete"
        Me.UltraOptionMergeDelete.Size = New System.Drawing.Size(120, 53)
        Me.UltraOptionMergeDelete.TabIndex = 6
        Me.UltraOptionMergeDelete.Text = "löschen"
        Me.UltraOptionMergeDelete.UseAppStyling = False
        Me.UltraOptionMergeDelete.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cmdMergeCancel2)
        Me.Panel3.Controls.Add(Me.cmdMerge)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 534)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel3.Size = New System.Drawing.Size(316, 43)
        Me.Panel3.TabIndex = 5
        '
        'cmdMergeCancel2
        '
        Me.cmdMergeCancel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdMergeCancel2.Location = New System.Drawing.Point(156, 10)
        Me.cmdMergeCancel2.Name = "cmdMergeCancel2"
        Me.cmdMergeCancel2.Size = New System.Drawing.Size(75, 23)
        Me.cmdMergeCancel2.TabIndex = 1
        Me.cmdMergeCancel2.Text = "Abbrechen"
        '
        'cmdMerge
        '
        Me.cmdMerge.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdMerge.Location = New System.Drawing.Point(231, 10)
        Me.cmdMerge.Name = "cmdMerge"
        Me.cmdMerge.Size = New System.Drawing.Size(75, 23)
        Me.cmdMerge.TabIndex = 0
        Me.cmdMerge.Text = "Ausführen"
        '
        'UltraProgressBar1
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.UltraProgressBar1.Appearance = Appearance8
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraProgressBar1.Location = New System.Drawing.Point(633, 6)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(148, 16)
        Me.UltraProgressBar1.Step = 1
        Me.UltraProgressBar1.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.[Default]
        Me.UltraProgressBar1.TabIndex = 1
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.TextVisible = False
        Me.UltraProgressBar1.UseAppStyling = False
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabControl1
        '
        Appearance37.BackColor = System.Drawing.Color.White
        Me.UltraTabControl1.Appearance = Appearance37
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.MinimumSize = New System.Drawing.Size(240, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(316, 577)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "tab3"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(316, 577)
        '
        'optAktive
        '
        Appearance50.BackColor = System.Drawing.Color.White
        Me.optAktive.Appearance = Appearance50
        Me.optAktive.BackColor = System.Drawing.Color.White
        Me.optAktive.BackColorInternal = System.Drawing.Color.White
        Me.optAktive.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optAktive.CheckedIndex = 0
        Me.optAktive.Dock = System.Windows.Forms.DockStyle.Top
        Me.optAktive.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Me.optAktive.ItemOrigin = New System.Drawing.Point(25, 10)
        ValueListItem5.DataValue = CType(1, Short)
        ValueListItem5.DisplayText = "aktive"
        ValueListItem6.DataValue = CType(0, Short)
        ValueListItem6.DisplayText = "inaktive"
        Me.optAktive.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6})
        Me.optAktive.ItemSpacingVertical = 6
        Me.optAktive.Location = New System.Drawing.Point(0, 0)
        Me.optAktive.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.optAktive.Name = "optAktive"
        Me.optAktive.Size = New System.Drawing.Size(460, 35)
        Me.optAktive.TabIndex = 12
        Me.optAktive.TabStop = False
        Me.optAktive.Text = "aktive"
        Me.optAktive.UseAppStyling = False
        Me.optAktive.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'KatA
        '
        Me.KatA.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.KatA.CalcManager = Me.UltraCalcManager1
        Me.KatA.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.KatA.Location = New System.Drawing.Point(18, 134)
        Me.KatA.Name = "KatA"
        Me.KatA.Size = New System.Drawing.Size(114, 22)
        Me.KatA.TabIndex = 8
        Me.KatA.Tag = "Text"
        '
        'Land
        '
        Me.Land.AllowNull = Infragistics.Win.DefaultableBoolean.[True]
        Me.Land.CalcManager = Me.UltraCalcManager1
        Me.Land.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.Land.Location = New System.Drawing.Point(18, 106)
        Me.Land.Name = "Land"
        Me.Land.Size = New System.Drawing.Size(114, 22)
        Me.Land.TabIndex = 7
        Me.Land.Tag = "Text"
        '
        'MS
        '
        Me.MS.CalcManager = Me.UltraCalcManager1
        Me.MS.Location = New System.Drawing.Point(18, 48)
        Me.MS.Name = "MS"
        Me.MS.Size = New System.Drawing.Size(114, 22)
        Me.MS.TabIndex = 5
        Me.MS.Tag = "Val"
        '
        'ZZID
        '
        Me.ZZID.CalcManager = Me.UltraCalcManager1
        Me.ZZID.Location = New System.Drawing.Point(18, 78)
        Me.ZZID.Name = "ZZID"
        Me.ZZID.Size = New System.Drawing.Size(114, 22)
        Me.ZZID.TabIndex = 6
        Me.ZZID.Tag = "Val"
        '
        'comboAP
        '
        Me.comboAP.CalcManager = Me.UltraCalcManager1
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.comboAP.DisplayLayout.Appearance = Appearance12
        Me.comboAP.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.comboAP.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance19.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.BorderColor = System.Drawing.SystemColors.Window
        Me.comboAP.DisplayLayout.GroupByBox.Appearance = Appearance19
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboAP.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
        Me.comboAP.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.comboAP.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.comboAP.DisplayLayout.MaxColScrollRegions = 1
        Me.comboAP.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.comboAP.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance20.BackColor = System.Drawing.SystemColors.Highlight
        Appearance20.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.comboAP.DisplayLayout.Override.ActiveRowAppearance = Appearance20
        Me.comboAP.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.comboAP.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Me.comboAP.DisplayLayout.Override.CardAreaAppearance = Appearance25
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.comboAP.DisplayLayout.Override.CellAppearance = Appearance17
        Me.comboAP.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.comboAP.DisplayLayout.Override.CellPadding = 0
        Appearance30.BackColor = System.Drawing.SystemColors.Control
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.comboAP.DisplayLayout.Override.GroupByRowAppearance = Appearance30
        Appearance31.TextHAlignAsString = "Left"
        Me.comboAP.DisplayLayout.Override.HeaderAppearance = Appearance31
        Me.comboAP.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.comboAP.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.comboAP.DisplayLayout.Override.RowAppearance = Appearance32
        Me.comboAP.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.comboAP.DisplayLayout.Override.TemplateAddRowAppearance = Appearance26
        Me.comboAP.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.comboAP.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.comboAP.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.comboAP.DropDownStyle = Infragistics.Win.UltraWinGrid.UltraComboStyle.DropDownList
        Me.comboAP.Location = New System.Drawing.Point(18, 20)
        Me.comboAP.Name = "comboAP"
        Me.comboAP.Size = New System.Drawing.Size(114, 22)
        Me.comboAP.TabIndex = 0
        '
        'Adressen_Fill_Panel
        '
        Me.Adressen_Fill_Panel.Controls.Add(Me.SplitContainerContacts)
        Me.Adressen_Fill_Panel.Controls.Add(Me.KatA)
        Me.Adressen_Fill_Panel.Controls.Add(Me.Land)
        Me.Adressen_Fill_Panel.Controls.Add(Me.MS)
        Me.Adressen_Fill_Panel.Controls.Add(Me.ZZID)
        Me.Adressen_Fill_Panel.Controls.Add(Me.comboAP)
        Me.Adressen_Fill_Panel.Controls.Add(Me.PanelColumnChooser)
        Me.Adressen_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Adressen_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Adressen_Fill_Panel.Location = New System.Drawing.Point(8, 97)
        Me.Adressen_Fill_Panel.Name = "Adressen_Fill_Panel"
        Me.Adressen_Fill_Panel.Size = New System.Drawing.Size(780, 577)
        Me.Adressen_Fill_Panel.TabIndex = 1
        '
        'SplitContainerContacts
        '
        Me.SplitContainerContacts.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitContainerContacts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerContacts.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainerContacts.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerContacts.Name = "SplitContainerContacts"
        '
        'SplitContainerContacts.Panel1
        '
        Me.SplitContainerContacts.Panel1.Controls.Add(Me.UltraGrid1)
        Me.SplitContainerContacts.Panel1.Controls.Add(Me.optAktive)
        '
        'SplitContainerContacts.Panel2
        '
        Me.SplitContainerContacts.Panel2.Controls.Add(Me.UltraTabControl1)
        Me.SplitContainerContacts.Size = New System.Drawing.Size(780, 577)
        Me.SplitContainerContacts.SplitterDistance = 460
        Me.SplitContainerContacts.TabIndex = 12
        '
        'PanelColumnChooser
        '
        Me.PanelColumnChooser.BackColor = System.Drawing.Color.White
        Me.PanelColumnChooser.Location = New System.Drawing.Point(211, 39)
        Me.PanelColumnChooser.Name = "PanelColumnChooser"
        Me.PanelColumnChooser.Padding = New System.Windows.Forms.Padding(8)
        Me.PanelColumnChooser.Size = New System.Drawing.Size(155, 61)
        Me.PanelColumnChooser.TabIndex = 13
        '
        '_Adressen_Toolbars_Dock_Area_Left
        '
        Me._Adressen_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Adressen_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Adressen_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Adressen_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adressen_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._Adressen_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 97)
        Me._Adressen_Toolbars_Dock_Area_Left.Name = "_Adressen_Toolbars_Dock_Area_Left"
        Me._Adressen_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 577)
        Me._Adressen_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Adressen_Toolbars_Dock_Area_Right
        '
        Me._Adressen_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Adressen_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Adressen_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Adressen_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adressen_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._Adressen_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(788, 97)
        Me._Adressen_Toolbars_Dock_Area_Right.Name = "_Adressen_Toolbars_Dock_Area_Right"
        Me._Adressen_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 577)
        Me._Adressen_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Adressen_Toolbars_Dock_Area_Top
        '
        Me._Adressen_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Adressen_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Adressen_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Adressen_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adressen_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Adressen_Toolbars_Dock_Area_Top.Name = "_Adressen_Toolbars_Dock_Area_Top"
        Me._Adressen_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(796, 97)
        Me._Adressen_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Adressen_Toolbars_Dock_Area_Bottom
        '
        Me._Adressen_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Adressen_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Adressen_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Adressen_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Adressen_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 674)
        Me._Adressen_Toolbars_Dock_Area_Bottom.Name = "_Adressen_Toolbars_Dock_Area_Bottom"
        Me._Adressen_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(796, 0)
        Me._Adressen_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraStatusBar1
        '
        '
        'UltraStatusBar1.Controls
        '
        Me.UltraStatusBar1.Controls.Add(Me.UltraProgressBar1)
        Me.UltraStatusBar1.Location = New System.Drawing.Point(0, 674)
        Me.UltraStatusBar1.Name = "UltraStatusBar1"
        UltraStatusPanel1.Key = "Anzahl"
        UltraStatusPanel1.MinWidth = 100
        UltraStatusPanel1.Padding = New System.Drawing.Size(6, 0)
        UltraStatusPanel1.Text = "Anzahl Daten"
        UltraStatusPanel1.Width = 180
        Appearance27.Image = resources.GetObject("Appearance1.Image")
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Left
        UltraStatusPanel2.Appearance = Appearance27
        UltraStatusPanel2.Key = "Filter"
        UltraStatusPanel2.MarqueeInfo.Delay = 750
        UltraStatusPanel2.MarqueeInfo.MarqueeStyle = Infragistics.Win.UltraWinStatusBar.MarqueeStyle.Continuous
        UltraStatusPanel2.Padding = New System.Drawing.Size(6, 0)
        UltraStatusPanel2.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel2.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Marquee
        UltraStatusPanel2.Text = "gefiltert"
        UltraStatusPanel2.Visible = False
        UltraStatusPanel3.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel4.Control = Me.UltraProgressBar1
        UltraStatusPanel4.Padding = New System.Drawing.Size(0, 3)
        UltraStatusPanel4.ProgressBarInfo.ShowLabel = False
        UltraStatusPanel4.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.ProgressBar
        UltraStatusPanel4.Width = 150
        Me.UltraStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2, UltraStatusPanel3, UltraStatusPanel4})
        Me.UltraStatusBar1.Size = New System.Drawing.Size(796, 26)
        Me.UltraStatusBar1.TabIndex = 0
        Me.UltraStatusBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'ImagesPhoneValueList16
        '
        Me.ImagesPhoneValueList16.ImageStream = CType(resources.GetObject("ImagesPhoneValueList16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagesPhoneValueList16.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagesPhoneValueList16.Images.SetKeyName(0, "leer_16_16.ico")
        Me.ImagesPhoneValueList16.Images.SetKeyName(1, "Printer WebMini 16-14.ico")
        Me.ImagesPhoneValueList16.Images.SetKeyName(2, "Mail WebMini 16-14.ico")
        '
        'TemplatePhones1
        '
        Me.TemplatePhones1.CommandBarLayout = 0
        Me.TemplatePhones1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TemplatePhones1.EditorType = ElroVio.templatePhones.typPhoneEditor.DialogEditor
        Me.TemplatePhones1.Location = New System.Drawing.Point(0, 30)
        Me.TemplatePhones1.Name = "TemplatePhones1"
        Me.TemplatePhones1.PhoneListLayout = ElroVio.templatePhones.typPhoneLayout.NoticeFormattedAndTypeName
        Me.TemplatePhones1.Size = New System.Drawing.Size(314, 162)
        Me.TemplatePhones1.TabIndex = 19
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Standard
        Me.UltraToolbarsManager1.ImageListSmall = Me.ImageList1
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        OptionSetColumns.AllowAllUp = False
        optnSetMenu.AllowAllUp = False
        OptionSetMergeDelete.AllowAllUp = False
        OptionActiveInactive.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSetColumns)
        Me.UltraToolbarsManager1.OptionSets.Add(optnSetMenu)
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSetMergeDelete)
        Me.UltraToolbarsManager1.OptionSets.Add(OptionActiveInactive)
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaRight.MaxWidth = 1
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaRight.MinWidth = 1
        Me.UltraToolbarsManager1.Ribbon.FileMenuStyle = Infragistics.Win.UltraWinToolbars.FileMenuStyle.ViewMenu
        Me.UltraToolbarsManager1.Ribbon.IsMinimized = True
        Me.UltraToolbarsManager1.Ribbon.QuickAccessToolbar.Visible = False
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 1
        Schliessen2.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {menKontakt, newKontakt25, editKontakt, menSV, letter, letterDV1, printlabel15, popColumns, menExtras, first3, last5, a_row10, Refresh40, Schliessen2})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        DropShadows44.BackColor = System.Drawing.Color.MintCream
        UltraToolbar1.Settings.Appearance = DropShadows44
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        UltraToolbar1.Settings.PaddingBottom = 2
        UltraToolbar1.Settings.PaddingTop = 2
        UltraToolbar1.Settings.ToolSpacing = 2
        UltraToolbar1.ShowInToolbarList = False
        UltraToolbar1.Text = "Edit"
        UltraToolbar4.DockedColumn = 0
        UltraToolbar4.DockedRow = 0
        UltraToolbar4.IsMainMenuBar = True
        Firmen12.Checked = True
        UltraToolbar4.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Firmen12, Personen13})
        UltraToolbar4.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        UltraToolbar4.Settings.PaddingLeft = 8
        UltraToolbar4.Settings.PaddingTop = 14
        UltraToolbar4.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar4.Settings.ToolSpacing = 2
        UltraToolbar4.Text = "Menu"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar4})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.Image = resources.GetObject("Appearance6.Image")
        Schliessen3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance53
        Schliessen3.SharedPropsInternal.Caption = "Schliessen"
        Schliessen3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance51.Image = "contact_new.ico"
        newKontakt24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance51
        newKontakt24.SharedPropsInternal.Caption = "Neuer Kontakt"
        newKontakt24.SharedPropsInternal.Category = "Kontakt"
        Appearance28.Image = "contact_edit.ico"
        editKontakt22.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        editKontakt22.SharedPropsInternal.Caption = "Bearbeiten"
        editKontakt22.SharedPropsInternal.Category = "Kontakt"
        Appearance46.Image = resources.GetObject("Appearance9.Image")
        Refresh28.SharedPropsInternal.AppearancesSmall.Appearance = Appearance46
        Refresh28.SharedPropsInternal.Caption = "Daten aktualisieren"
        Appearance34.Image = "delete_vista.ico"
        delKontakt.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        delKontakt.SharedPropsInternal.Caption = "Löschen"
        delKontakt.SharedPropsInternal.Category = "Kontakt"
        menuKontakt4.Settings.PopupStyle = Infragistics.Win.UltraWinToolbars.PopupStyle.Toolbar
        Appearance35.ImageHAlign = Infragistics.Win.HAlign.Right
        menuKontakt4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance35
        menuKontakt4.SharedPropsInternal.Caption = "Adressen"
        menuKontakt4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        menuKontakt4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {newKontakt, editKontakt2, popPhones4, popAP4, deaktivKontakt3, aktivKontakt3, delKontakt4})
        Appearance40.Image = resources.GetObject("Appearance13.Image")
        first.SharedPropsInternal.AppearancesSmall.Appearance = Appearance40
        first.SharedPropsInternal.Caption = "Gehe zum ersten Datensatz"
        first.SharedPropsInternal.Category = "move"
        Appearance54.Image = resources.GetObject("Appearance14.Image")
        last.SharedPropsInternal.AppearancesSmall.Appearance = Appearance54
        last.SharedPropsInternal.Caption = "Gehe zum letzten Datensatz"
        last.SharedPropsInternal.Category = "move"
        menSV2.SharedPropsInternal.Caption = "Schriftverkehr"
        menSV2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        menSV2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {letter2, letterDV2, printlabel8})
        menExtras2.SharedPropsInternal.Caption = "Extras"
        menExtras2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        menExtras2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Refresh4, mergeDuplicate, exportXLS11, printList12, CFGphone13})
        Appearance57.Image = "contact_new.ico"
        newAP.SharedPropsInternal.AppearancesSmall.Appearance = Appearance57
        newAP.SharedPropsInternal.Caption = "Neuer Kontakt"
        newAP.SharedPropsInternal.Category = "AP"
        Appearance67.Image = "contact_man_find.ico"
        addAP.SharedPropsInternal.AppearancesSmall.Appearance = Appearance67
        addAP.SharedPropsInternal.Caption = "Vorhandener Kontakt"
        addAP.SharedPropsInternal.Category = "AP"
        Appearance68.Image = "contact_man_stop2.ico"
        deaktivKontakt1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance68
        deaktivKontakt1.SharedPropsInternal.Caption = "Deaktivieren"
        deaktivKontakt1.SharedPropsInternal.Category = "Kontakt"
        Appearance69.Image = "contact_man_ok.ico"
        aktivKontakt1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance69
        aktivKontakt1.SharedPropsInternal.Caption = "Aktivieren"
        aktivKontakt1.SharedPropsInternal.Category = "Kontakt"
        newPhone1.SharedPropsInternal.Caption = "Festnetz"
        newPhone1.SharedPropsInternal.Category = "Phone"
        newPhone1.SharedPropsInternal.Tag = CType(0, Short)
        newFax1.SharedPropsInternal.Caption = "Fax"
        newFax1.SharedPropsInternal.Category = "Phone"
        newFax1.SharedPropsInternal.Tag = CType(2, Short)
        newMobil1.SharedPropsInternal.Caption = "Mobiltelefon"
        newMobil1.SharedPropsInternal.Category = "Phone"
        newMobil1.SharedPropsInternal.Tag = CType(1, Short)
        newMail1.SharedPropsInternal.Caption = "E-Mail Adresse"
        newMail1.SharedPropsInternal.Category = "Phone"
        newMail1.SharedPropsInternal.Tag = CType(3, Short)
        newInternet1.SharedPropsInternal.Caption = "Internet-Adresse"
        newInternet1.SharedPropsInternal.Category = "Phone"
        newInternet1.SharedPropsInternal.Tag = CType(4, Short)
        popPhonesAP.SharedPropsInternal.Caption = "Ansprechpartner"
        newPhone.InstanceProps.IsFirstInGroup = True
        popPhonesAP.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {newPhone, newMobil, newFax, newMail, newInternet})
        Appearance70.BackColor = System.Drawing.Color.AliceBlue
        LabelAP3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance70
        LabelAP3.SharedPropsInternal.Caption = "Ansprechpartner hinzufügen:"
        LabelPhone6.SharedPropsInternal.Caption = "Telefon / Internet hinzufügen:"
        popPhones.SharedPropsInternal.Caption = "Telefon / Internet hinzufügen"
        popPhones.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {newPhone4, newFax3, newMobil3, newMail3, newInternet3})
        Appearance42.Image = "company_man3.ico"
        popAP.SharedPropsInternal.AppearancesSmall.Appearance = Appearance42
        popAP.SharedPropsInternal.Caption = "Ansprechpartner hinzufügen"
        popAP.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {newAP5, addAP2})
        popKontakt.SharedPropsInternal.Caption = "Hinzufügen"
        LabelPhone.InstanceProps.IsFirstInGroup = True
        popKontakt.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelAP2, newAP21, addAP22, LabelPhone, newPhone11, newFax9, newMobil8, newMail10, newInternet10})
        galCols.SharedPropsInternal.Caption = "Spalten"
        Firmen.Checked = True
        Firmen.OptionSetKey = "Menu"
        Firmen.SharedPropsInternal.Caption = "Firmen"
        Firmen.SharedPropsInternal.Category = "Menu"
        Personen.OptionSetKey = "Menu"
        Personen.SharedPropsInternal.Caption = "Personen"
        Personen.SharedPropsInternal.Category = "Menu"
        Appearance47a.Image = "mail.ico"
        letter22.SharedPropsInternal.AppearancesSmall.Appearance = Appearance47a
        letter22.SharedPropsInternal.Caption = "Brief"
        letter22.SharedPropsInternal.Category = "SV"
        exportXLS.SharedPropsInternal.Caption = "Adressliste in MS Excel exportieren"
        printList.SharedPropsInternal.Caption = "Bildschirmliste drucken"
        CFGphone.SharedPropsInternal.Caption = "Einstellungen für Telefon- und Internetverbindungen"
        CFGphone.SharedPropsInternal.ToolTipText = "Einstellungen für das Erfassen vonTelefon- und Internetverbindungen"
        Appearance43.Image = "goto_point3f.ico"
        a_row.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
        a_row.SharedPropsInternal.Caption = "Zum aktuellen Datensatz scrollen."
        Appearance61.Image = "mail_dialog1.ico"
        letterDV.SharedPropsInternal.AppearancesSmall.Appearance = Appearance61
        letterDV.SharedPropsInternal.Caption = "Brief (Formular)"
        letterDV.SharedPropsInternal.Category = "SV"
        letterDV.SharedPropsInternal.ToolTipText = "Brief mit Eingabeformular erstellen."
        Appearance64.Image = "document labels 2.png"
        printlabel.SharedPropsInternal.AppearancesSmall.Appearance = Appearance64
        printlabel.SharedPropsInternal.Caption = "Adressaufkleber drucken"
        printlabel.SharedPropsInternal.Category = "SV"
        Appearance51a.Image = resources.GetObject("Appearance63.Image")
        mergeDuplicate2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance51a
        mergeDuplicate2.SharedPropsInternal.Caption = "Doppelerfassungen verschmelzen"
        mergeDuplicate2.SharedPropsInternal.ToolTipText = "bitte aktivieren Sie zunächst die Kontaktzeile, die Sie beibehalten möchten."
        mergeDuplicate2.SharedPropsInternal.ToolTipTitle = "Doppelt erfasste Kontakte zusammenführen:"
        popColumns2.ControlName = "PanelColumnChooser"
        popColumns2.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.AlwaysShow
        popColumns2.SharedPropsInternal.Caption = "Spalten"
        popColumns2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        addFavGroup.SharedPropsInternal.Caption = "Favoritenliste hinzufügen"
        addFavGroup.SharedPropsInternal.Category = "FAV"
        addFavGroup.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        editFavGroup.SharedPropsInternal.Caption = "Favoritenliste umbenennen"
        editFavGroup.SharedPropsInternal.Category = "FAV"
        delFavGroup.SharedPropsInternal.Caption = "Favoritenliste löschen"
        delFavGroup.SharedPropsInternal.Category = "FAV"
        removeFavContact.SharedPropsInternal.Caption = "Kontakt entfernen"
        removeFavContact.SharedPropsInternal.Category = "FAV"
        removeFavContact.SharedPropsInternal.ToolTipText = "Adresse aus der Favoritenliste entfernen"
        menFAV.SharedPropsInternal.Caption = "Favoritenlisten"
        addFavGroup2.InstanceProps.IsFirstInGroup = True
        addFavContact.InstanceProps.IsFirstInGroup = True
        menFAV.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {addFavGroup2, editFavGroup2, delFavGroup2, addFavContact, removeFavContact2})
        addFavContact2.SharedPropsInternal.Caption = "Kontakt hinzufügen"
        addFavContact2.SharedPropsInternal.Category = "FAV"
        addFavContact2.SharedPropsInternal.ToolTipText = "Adresse der aktuell markierten Favoritenliste hinzufügen"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Schliessen3, newKontakt24, editKontakt22, Refresh28, delKontakt, menuKontakt4, first, last, menSV2, menExtras2, newAP, addAP, deaktivKontakt1, aktivKontakt1, newPhone1, newFax1, newMobil1, newMail1, newInternet1, popPhonesAP, LabelAP3, LabelPhone6, popPhones, popAP, popKontakt, galCols, Firmen, Personen, letter22, exportXLS, printList, CFGphone, a_row, letterDV, printlabel, mergeDuplicate2, popColumns2, addFavGroup, editFavGroup, delFavGroup, removeFavContact, menFAV, addFavContact2})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Adressen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(796, 700)
        Me.Controls.Add(Me.Adressen_Fill_Panel)
        Me.Controls.Add(Me._Adressen_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Adressen_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Adressen_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.UltraStatusBar1)
        Me.Controls.Add(Me._Adressen_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Adressen"
        Me.Text = "Adressen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.PerformLayout()
        Me.UltraPanel2.ResumeLayout(False)
        Me.UltraPanel2.PerformLayout()
        CType(Me.GridAP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalcManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ClientArea.PerformLayout()
        Me.UltraPanel3.ResumeLayout(False)
        Me.UltraPanel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.UltraGroupBoxFAV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxFAV.ResumeLayout(False)
        Me.UltraPanelFavDummy.ResumeLayout(False)
        Me.UltraPanelFAV.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.UltraComboFAV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FavEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.UltraGridMerge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraCheckMergeAP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckMergeBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckMergeFON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionMergeDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.optAktive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KatA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Land, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZZID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboAP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Adressen_Fill_Panel.ResumeLayout(False)
        Me.Adressen_Fill_Panel.PerformLayout()
        Me.SplitContainerContacts.Panel1.ResumeLayout(False)
        Me.SplitContainerContacts.Panel2.ResumeLayout(False)
        Me.SplitContainerContacts.ResumeLayout(False)
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraStatusBar1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
