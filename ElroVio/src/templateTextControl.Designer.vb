Partial Class templateTextControl
    Inherits System.Windows.Forms.UserControl

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschau", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DropDownEditorButton1 As Infragistics.Win.UltraWinEditors.DropDownEditorButton = New Infragistics.Win.UltraWinEditors.DropDownEditorButton
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("pgFormat")
        Dim OptionSet2 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("FAlign")
        Dim EditToolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Bearbeiten")
        Dim FontName1 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("FontName")
        Dim Bold1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "")
        Dim Italic1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "")
        Dim ULined1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ULined", "")
        Dim FontColor1 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("FontColor")
        Dim alignL1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignL", "FAlign")
        Dim alignC1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignC", "FAlign")
        Dim alignR1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignR", "FAlign")
        Dim alignB1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignB", "FAlign")
        Dim Numbered1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Numbered", "")
        Dim Bullets1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bullets", "")
        Dim MainMenuToolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("MainMenu")
        Dim menFormat1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFormat")
        Dim Copy1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Cut1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Insert1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Insert")
        Dim Undo1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim Redo1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Dim popMailType1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popMailType")
        Dim popZoom1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popZoom")
        Dim SingleToolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("SingleToolbar")
        Dim ExtrasTXB1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ExtrasTXB")
        Dim Copy2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Cut2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Insert2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Insert")
        Dim Undo2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim Redo2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Dim menFormat2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFormat")
        Dim FontName2 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("FontName")
        Dim FontSize1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("FontSize")
        Dim Bold2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "")
        Dim Italic2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "")
        Dim ULined2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ULined", "")
        Dim FontColor2 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("FontColor")
        Dim alignL2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignL", "FAlign")
        Dim alignC2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignC", "FAlign")
        Dim alignR2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignR", "FAlign")
        Dim alignB2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignB", "FAlign")
        Dim Bullets2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bullets", "")
        Dim Numbered2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Numbered", "")
        Dim Suchen1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
        Dim Ersetzen1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
        Dim TaskPaneToolbar As Infragistics.Win.UltraWinToolbars.UltraTaskPaneToolbar = New Infragistics.Win.UltraWinToolbars.UltraTaskPaneToolbar("TaskPane1")
        Dim Listings1 As Infragistics.Win.UltraWinToolbars.TaskPaneTool = New Infragistics.Win.UltraWinToolbars.TaskPaneTool("Listings")
        Dim Close1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Open1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Save1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SaveTo1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveTo")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim menDatei1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDatei")
        Dim Open2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim Neu1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Save2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim SaveTo2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveTo")
        Dim SaveWeb1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveWeb")
        Dim SavePdf1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SavePdf")
        Dim Drucken1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim Druckerwahl1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Druckerwahl")
        Dim popEtiketten1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popEtiketten")
        Dim menTBL1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menTBL")
        Dim TBLsel1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLsel")
        Dim TBLdel1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLdel")
        Dim TBLrowAdd1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLrowAdd")
        Dim TBLrowDel1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLrowDel")
        Dim TBLcolAdd1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLcolAdd")
        Dim TBLcolDel1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLcolDel")
        Dim TBLFormat1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLFormat")
        Dim TBLGridL1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLGridL")
        Dim TBLinfo1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLinfo")
        Dim addTBL1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTBL")
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TBLdel2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLdel")
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TBLFormat2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLFormat")
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TBLinfo2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLinfo")
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TBLrowAdd2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLrowAdd")
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TBLrowDel2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLrowDel")
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TBLcolAdd2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLcolAdd")
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TBLcolDel2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLcolDel")
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim menExtras1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menExtras")
        Dim TXF1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TXF")
        Dim Neu2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim menFormat3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFormat")
        Dim Zeichen1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zeichen")
        Dim List1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("List")
        Dim Absatz1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Absatz")
        Dim Tabstopp1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tabstopp")
        Dim UB1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("UB", "")
        Dim TBLFormat3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLFormat")
        Dim formatPIC1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatPIC")
        Dim Zeichen2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zeichen")
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Absatz2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Absatz")
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Suchen2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Ersetzen2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
        Dim Appearance177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim List2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("List")
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Tabstopp2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tabstopp")
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim selAll1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selAll")
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Cut3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Copy3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Insert3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Insert")
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Undo3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Redo3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SaveWeb2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveWeb")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SavePdf2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SavePdf")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PicFix1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PicFix")
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Pic1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pic")
        Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim menEdit1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menEdit")
        Dim Cut4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Copy4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Insert4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Insert")
        Dim selAll2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selAll")
        Dim Undo4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim Redo4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Dim Suchen3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
        Dim Ersetzen3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
        Dim addTBL2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTBL")
        Dim PicFix2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PicFix")
        Dim Pic2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pic")
        Dim UB2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("UB", "")
        Dim Appearance178 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim menKundF1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menKundF")
        Dim Header1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Header")
        Dim Footer1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Footer")
        Dim FirstHeader1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FirstHeader")
        Dim FirstFooter1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FirstFooter")
        Dim delHeader1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delHeader")
        Dim delFooter1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFooter")
        Dim delFirstHeader1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFirstHeader")
        Dim delFirstFooter1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFirstFooter")
        Dim Header2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Header")
        Dim Appearance191 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Footer2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Footer")
        Dim Appearance192 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim FirstHeader2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FirstHeader")
        Dim Appearance189 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim FirstFooter2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FirstFooter")
        Dim Appearance190 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim delHeader2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delHeader")
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim delFooter2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFooter")
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim delFirstHeader2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFirstHeader")
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim delFirstFooter2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFirstFooter")
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim formatKuF1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatKuF")
        Dim Appearance197 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim formatPge1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatPge")
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TBLsel2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLsel")
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Adr1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Adr")
        Dim Anrede1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Anrede")
        Dim Seite1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Seite")
        Dim TDate1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TDate")
        Dim Drucken2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DruckManager1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DruckManager")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TBLGridL2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLGridL")
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim menAnsicht1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menAnsicht")
        Dim formatTXF1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatTXF")
        Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim formatPIC2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatPIC")
        Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TXF2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TXF")
        Dim Appearance183 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim popEtiketten2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popEtiketten")
        Dim menLabelClip1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menLabelClip")
        Dim pasteLabel1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pasteLabel")
        Dim pasteLabel2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pasteLabel")
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TBLrowAddBefore1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLrowAddBefore")
        Dim Appearance199 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Druckerwahl2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Druckerwahl")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim FontColor3 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("FontColor")
        Dim FontName3 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("FontName")
        Dim Bold3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "")
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Italic3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "")
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ULined3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ULined", "")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Strike1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Strike", "")
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim alignL3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignL", "FAlign")
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim alignR3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignR", "FAlign")
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim alignC3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignC", "FAlign")
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim alignB3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignB", "FAlign")
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim FontSize2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("FontSize")
        Dim Numbered3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Numbered", "")
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Bullets3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bullets", "")
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TABshow1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("TABshow", "")
        Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim pageHoch1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("pageHoch", "pgFormat")
        Dim pageQuer1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("pageQuer", "pgFormat")
        Dim containPGM1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("containPGM")
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim containPGSize1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("containPGSize")
        Dim delPLH1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delPLH")
        Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim infoPLH1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("infoPLH")
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim menPLH1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menPLH")
        Dim delPLH2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delPLH")
        Dim infoPLH2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("infoPLH")
        Dim bsDown1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bsDown")
        Dim Appearance200 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim bsNormal1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bsNormal")
        Dim Appearance201 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim bsUp1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("bsUp")
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim bsDown2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bsDown")
        Dim bsNormal2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bsNormal")
        Dim popZoom2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popZoom")
        Dim popMailType2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popMailType")
        Dim popMailText1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popMailText")
        Dim txbInsert1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("txbInsert")
        Dim txbReplace1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("txbReplace")
        Dim showGridFilterRow1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showGridFilterRow")
        Dim txbReplace2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("txbReplace")
        Dim txbInsert2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("txbInsert")
        Dim saveTXB1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("saveTXB")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim previewTXB1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("previewTXB")
        Dim popTXB1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popTXB")
        Dim txbInsert3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("txbInsert")
        Dim txbReplace3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("txbReplace")
        Dim previewTXB2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("previewTXB")
        Dim showGridFilterRow2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showGridFilterRow")
        Dim showSelectionGrid1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showSelectionGrid")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExtrasTXB2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ExtrasTXB")
        Dim selAll3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selAll")
        Dim showSelectionGrid2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showSelectionGrid")
        Dim saveTXB2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("saveTXB")
        Dim showGridFilterRow3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("showGridFilterRow")
        Dim Listings2 As Infragistics.Win.UltraWinToolbars.TaskPaneTool = New Infragistics.Win.UltraWinToolbars.TaskPaneTool("Listings")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(templateTextControl))
        Me.UltraGroupBoxPreviewTX = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.TextControlTXB = New TXTextControl.TextControl
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.LabelPreview = New Infragistics.Win.Misc.UltraLabel
        Me.ZoomPreview = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.GroupTextControl = New Infragistics.Win.Misc.UltraGroupBox
        Me.TextControl1 = New TXTextControl.TextControl
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraComboTXB = New Infragistics.Win.UltraWinGrid.UltraCombo
        Me.UltraTextEditorVorlagen = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ZoomBar = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.optTextFormat = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.TextControl2 = New TXTextControl.TextControl
        Me.UNumFontSize = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Grid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.templateTextControl_Fill_Panel = New System.Windows.Forms.Panel
        Me._templateTextControl_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me._templateTextControl_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._templateTextControl_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._templateTextControl_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.popPreview = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        Me.popComboTXB = New Infragistics.Win.Misc.UltraPopupControlContainer(Me.components)
        CType(Me.UltraGroupBoxPreviewTX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxPreviewTX.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.ZoomPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.GroupTextControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupTextControl.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraComboTXB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditorVorlagen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZoomBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optTextFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UNumFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.templateTextControl_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBoxPreviewTX
        '
        Appearance14.BackColor = System.Drawing.Color.White
        Me.UltraGroupBoxPreviewTX.Appearance = Appearance14
        Me.UltraGroupBoxPreviewTX.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ExternalRaised
        Me.UltraGroupBoxPreviewTX.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.UltraGroupBoxPreviewTX.ContentAreaAppearance = Appearance18
        Me.UltraGroupBoxPreviewTX.ContentPadding.Bottom = 1
        Me.UltraGroupBoxPreviewTX.ContentPadding.Left = 1
        Me.UltraGroupBoxPreviewTX.ContentPadding.Right = 1
        Me.UltraGroupBoxPreviewTX.ContentPadding.Top = 2
        Me.UltraGroupBoxPreviewTX.Controls.Add(Me.UltraGroupBox3)
        Me.UltraGroupBoxPreviewTX.Controls.Add(Me.UltraGroupBox1)
        Appearance19.BackColor = System.Drawing.Color.Lavender
        Me.UltraGroupBoxPreviewTX.HeaderAppearance = Appearance19
        Me.UltraGroupBoxPreviewTX.Location = New System.Drawing.Point(22, 117)
        Me.UltraGroupBoxPreviewTX.Name = "UltraGroupBoxPreviewTX"
        Me.UltraGroupBoxPreviewTX.Size = New System.Drawing.Size(399, 222)
        Me.UltraGroupBoxPreviewTX.TabIndex = 11
        Me.UltraGroupBoxPreviewTX.UseAppStyling = False
        Me.UltraGroupBoxPreviewTX.Visible = False
        '
        'UltraGroupBox3
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox3.Appearance = Appearance24
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ExternalSolid
        Me.UltraGroupBox3.ContentPadding.Bottom = 8
        Me.UltraGroupBox3.ContentPadding.Left = 8
        Me.UltraGroupBox3.ContentPadding.Right = 8
        Me.UltraGroupBox3.ContentPadding.Top = 8
        Me.UltraGroupBox3.Controls.Add(Me.TextControlTXB)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox3.Location = New System.Drawing.Point(3, 23)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(393, 196)
        Me.UltraGroupBox3.TabIndex = 12
        Me.UltraGroupBox3.UseAppStyling = False
        '
        'TextControlTXB
        '
        Me.TextControlTXB.BorderStyle = TXTextControl.BorderStyle.FixedSingle
        Me.TextControlTXB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControlTXB.EditMode = TXTextControl.EditMode.[ReadOnly]
        Me.TextControlTXB.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControlTXB.Location = New System.Drawing.Point(9, 8)
        Me.TextControlTXB.Name = "TextControlTXB"
        Me.TextControlTXB.PageMargins.Bottom = 79
        Me.TextControlTXB.PageMargins.Left = 79
        Me.TextControlTXB.PageMargins.Right = 79
        Me.TextControlTXB.PageMargins.Top = 79
        Me.TextControlTXB.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.TextControlTXB.Size = New System.Drawing.Size(375, 179)
        Me.TextControlTXB.TabIndex = 10
        UltraToolTipInfo1.ToolTipText = "Vorschau"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.TextControlTXB, UltraToolTipInfo1)
        Me.TextControlTXB.ViewMode = TXTextControl.ViewMode.PageView
        Me.TextControlTXB.ZoomFactor = 85
        '
        'UltraGroupBox1
        '
        Appearance16.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance16.BackColor2 = System.Drawing.Color.Lavender
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraGroupBox1.Appearance = Appearance16
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ExternalSolid
        Me.UltraGroupBox1.Controls.Add(Me.LabelPreview)
        Me.UltraGroupBox1.Controls.Add(Me.ZoomPreview)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 2)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(393, 21)
        Me.UltraGroupBox1.TabIndex = 11
        Me.UltraGroupBox1.UseAppStyling = False
        '
        'LabelPreview
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance17.TextVAlignAsString = "Middle"
        Me.LabelPreview.Appearance = Appearance17
        Me.LabelPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelPreview.Location = New System.Drawing.Point(1, 0)
        Me.LabelPreview.Name = "LabelPreview"
        Me.LabelPreview.Padding = New System.Drawing.Size(5, 0)
        Me.LabelPreview.Size = New System.Drawing.Size(301, 20)
        Me.LabelPreview.TabIndex = 2
        Me.LabelPreview.Text = "Vorschau"
        Me.LabelPreview.UseAppStyling = False
        Me.LabelPreview.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.LabelPreview.WrapText = False
        '
        'ZoomPreview
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Me.ZoomPreview.Appearance = Appearance25
        Me.ZoomPreview.BackColor = System.Drawing.Color.Transparent
        Me.ZoomPreview.BackColorInternal = System.Drawing.Color.Lavender
        Me.ZoomPreview.Dock = System.Windows.Forms.DockStyle.Right
        Me.ZoomPreview.Location = New System.Drawing.Point(302, 0)
        Me.ZoomPreview.MaxValue = 250
        Me.ZoomPreview.MinValue = 45
        Me.ZoomPreview.Name = "ZoomPreview"
        Me.ZoomPreview.Size = New System.Drawing.Size(90, 20)
        Me.ZoomPreview.TabIndex = 1
        Me.ZoomPreview.TabStop = False
        Me.ZoomPreview.UseAppStyling = False
        Me.ZoomPreview.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ZoomPreview.Value = 85
        Me.ZoomPreview.ValueObject = 85
        Me.ZoomPreview.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Office2007
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(510, 381)
        '
        'UltraGroupBox2
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox2.Appearance = Appearance12
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ExternalRaised
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BorderColor = System.Drawing.Color.LightSteelBlue
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance13
        Me.UltraGroupBox2.Controls.Add(Me.GroupTextControl)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(510, 381)
        Me.UltraGroupBox2.TabIndex = 2
        Me.UltraGroupBox2.UseAppStyling = False
        '
        'GroupTextControl
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Me.GroupTextControl.Appearance = Appearance21
        Me.GroupTextControl.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ExternalSolid
        Me.GroupTextControl.ContentPadding.Left = 8
        Me.GroupTextControl.ContentPadding.Top = 8
        Me.GroupTextControl.Controls.Add(Me.TextControl1)
        Me.GroupTextControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupTextControl.Location = New System.Drawing.Point(2, 0)
        Me.GroupTextControl.Name = "GroupTextControl"
        Me.GroupTextControl.Size = New System.Drawing.Size(506, 379)
        Me.GroupTextControl.TabIndex = 0
        Me.GroupTextControl.UseAppStyling = False
        '
        'TextControl1
        '
        Me.TextControl1.BorderStyle = TXTextControl.BorderStyle.FixedSingle
        Me.TextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl1.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.TextControl1.Location = New System.Drawing.Point(9, 8)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.PageMargins.Bottom = 79
        Me.TextControl1.PageMargins.Left = 79
        Me.TextControl1.PageMargins.Right = 79
        Me.TextControl1.PageMargins.Top = 79
        Me.TextControl1.Size = New System.Drawing.Size(496, 370)
        Me.TextControl1.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraComboTXB)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraTextEditorVorlagen)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBoxPreviewTX)
        Me.UltraTabPageControl2.Controls.Add(Me.ZoomBar)
        Me.UltraTabPageControl2.Controls.Add(Me.optTextFormat)
        Me.UltraTabPageControl2.Controls.Add(Me.TextControl2)
        Me.UltraTabPageControl2.Controls.Add(Me.UNumFontSize)
        Me.UltraTabPageControl2.Controls.Add(Me.Grid1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(510, 381)
        '
        'UltraComboTXB
        '
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraComboTXB.DisplayLayout.Appearance = Appearance5
        Me.UltraComboTXB.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraComboTXB.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraComboTXB.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance30.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraComboTXB.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance30
        Me.UltraComboTXB.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraComboTXB.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.UltraComboTXB.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraComboTXB.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraComboTXB.DisplayLayout.Override.ActiveCellAppearance = Appearance3
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraComboTXB.DisplayLayout.Override.ActiveRowAppearance = Appearance8
        Me.UltraComboTXB.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraComboTXB.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.UltraComboTXB.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraComboTXB.DisplayLayout.Override.CellAppearance = Appearance6
        Me.UltraComboTXB.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraComboTXB.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraComboTXB.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance26.TextHAlignAsString = "Left"
        Me.UltraComboTXB.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.UltraComboTXB.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraComboTXB.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.UltraComboTXB.DisplayLayout.Override.RowAppearance = Appearance11
        Me.UltraComboTXB.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraComboTXB.DisplayLayout.Override.TemplateAddRowAppearance = Appearance9
        Me.UltraComboTXB.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraComboTXB.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraComboTXB.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraComboTXB.DropDownWidth = 320
        Me.UltraComboTXB.Location = New System.Drawing.Point(363, 288)
        Me.UltraComboTXB.Name = "UltraComboTXB"
        Me.UltraComboTXB.Size = New System.Drawing.Size(120, 22)
        Me.UltraComboTXB.TabIndex = 27
        Me.UltraComboTXB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraComboTXB.Visible = False
        '
        'UltraTextEditorVorlagen
        '
        DropDownEditorButton1.Control = Me.UltraGroupBoxPreviewTX
        Me.UltraTextEditorVorlagen.ButtonsRight.Add(DropDownEditorButton1)
        Me.UltraTextEditorVorlagen.Location = New System.Drawing.Point(458, 238)
        Me.UltraTextEditorVorlagen.Name = "UltraTextEditorVorlagen"
        Me.UltraTextEditorVorlagen.Size = New System.Drawing.Size(100, 21)
        Me.UltraTextEditorVorlagen.TabIndex = 12
        '
        'ZoomBar
        '
        Appearance23.BackColor = System.Drawing.Color.Lavender
        Me.ZoomBar.Appearance = Appearance23
        Me.ZoomBar.BackColor = System.Drawing.Color.Lavender
        Me.ZoomBar.BackColorInternal = System.Drawing.Color.Lavender
        Me.ZoomBar.Location = New System.Drawing.Point(529, 156)
        Me.ZoomBar.MaxValue = 250
        Me.ZoomBar.MinValue = 55
        Me.ZoomBar.Name = "ZoomBar"
        Me.ZoomBar.Size = New System.Drawing.Size(132, 23)
        Me.ZoomBar.TabIndex = 0
        Me.ZoomBar.TabStop = False
        Me.ZoomBar.UseAppStyling = False
        Me.ZoomBar.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ZoomBar.Value = 100
        Me.ZoomBar.ValueObject = 100
        Me.ZoomBar.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.Office2007
        '
        'optTextFormat
        '
        Appearance20.BackColor = System.Drawing.Color.Lavender
        Me.optTextFormat.Appearance = Appearance20
        Me.optTextFormat.BackColor = System.Drawing.Color.Lavender
        Me.optTextFormat.BackColorInternal = System.Drawing.Color.Lavender
        Me.optTextFormat.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optTextFormat.CheckedIndex = 0
        Me.optTextFormat.GlyphInfo = Infragistics.Win.UIElementDrawParams.Office2007RadioButtonGlyphInfo
        Me.optTextFormat.ItemOrigin = New System.Drawing.Point(8, 8)
        ValueListItem1.DataValue = CType(0, Short)
        ValueListItem1.DisplayText = "XHTML"
        ValueListItem2.DataValue = CType(1, Short)
        ValueListItem2.DisplayText = "RTF"
        ValueListItem3.DataValue = CType(2, Short)
        ValueListItem3.DisplayText = "Text"
        Me.optTextFormat.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.optTextFormat.ItemSpacingHorizontal = 6
        Me.optTextFormat.Location = New System.Drawing.Point(381, 96)
        Me.optTextFormat.Name = "optTextFormat"
        Me.optTextFormat.Size = New System.Drawing.Size(196, 30)
        Me.optTextFormat.TabIndex = 1
        Me.optTextFormat.TabStop = False
        Me.optTextFormat.Text = "XHTML"
        Me.optTextFormat.UseAppStyling = False
        Me.optTextFormat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TextControl2
        '
        Me.TextControl2.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.TextControl2.Location = New System.Drawing.Point(22, 24)
        Me.TextControl2.Name = "TextControl2"
        Me.TextControl2.PageMargins.Bottom = 79
        Me.TextControl2.PageMargins.Left = 79
        Me.TextControl2.PageMargins.Right = 79
        Me.TextControl2.PageMargins.Top = 79
        Me.TextControl2.Size = New System.Drawing.Size(263, 87)
        Me.TextControl2.TabIndex = 9
        '
        'UNumFontSize
        '
        Me.UNumFontSize.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UNumFontSize.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPSpinButton
        Me.UNumFontSize.Location = New System.Drawing.Point(517, 39)
        Me.UNumFontSize.MaskInput = "nn"
        Me.UNumFontSize.MaxValue = 72
        Me.UNumFontSize.MinValue = 6
        Me.UNumFontSize.Name = "UNumFontSize"
        Me.UNumFontSize.Nullable = True
        Me.UNumFontSize.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UNumFontSize.Size = New System.Drawing.Size(60, 17)
        Me.UNumFontSize.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnterOrFocus
        Me.UNumFontSize.TabIndex = 8
        Me.UNumFontSize.UseAppStyling = False
        Me.UNumFontSize.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UNumFontSize.Value = 12
        '
        'Grid1
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grid1, "popMailText")
        Me.Grid1.Location = New System.Drawing.Point(313, 24)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(170, 159)
        Me.Grid1.TabIndex = 5
        Me.Grid1.TabStop = False
        '
        'UltraTabControl1
        '
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraTabControl1.Appearance = Appearance1
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(510, 381)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2010Ribbon
        Me.UltraTabControl1.TabIndex = 1
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.UseAppStyling = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(510, 381)
        '
        'templateTextControl_Fill_Panel
        '
        Me.templateTextControl_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.templateTextControl_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.templateTextControl_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.templateTextControl_Fill_Panel.Location = New System.Drawing.Point(205, 55)
        Me.templateTextControl_Fill_Panel.Name = "templateTextControl_Fill_Panel"
        Me.templateTextControl_Fill_Panel.Size = New System.Drawing.Size(510, 381)
        Me.templateTextControl_Fill_Panel.TabIndex = 0
        '
        '_templateTextControl_Toolbars_Dock_Area_Left
        '
        Me._templateTextControl_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateTextControl_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._templateTextControl_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._templateTextControl_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateTextControl_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 55)
        Me._templateTextControl_Toolbars_Dock_Area_Left.Name = "_templateTextControl_Toolbars_Dock_Area_Left"
        Me._templateTextControl_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(205, 381)
        Me._templateTextControl_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        Me._templateTextControl_Toolbars_Dock_Area_Left.UseAppStyling = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ImageListSmall = Me.ImageList1
        Me.UltraToolbarsManager1.MenuSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        OptionSet1.AllowAllUp = False
        OptionSet2.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet2)
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        EditToolbar.DockedColumn = 0
        EditToolbar.DockedRow = 1
        FontName1.InstanceProps.IsFirstInGroup = True
        Bold1.InstanceProps.IsFirstInGroup = True
        alignL1.Checked = True
        alignL1.InstanceProps.IsFirstInGroup = True
        Numbered1.InstanceProps.IsFirstInGroup = True
        EditToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {FontName1, Bold1, Italic1, ULined1, FontColor1, alignL1, alignC1, alignR1, alignB1, Numbered1, Bullets1})
        EditToolbar.Text = "Bearbeiten"
        MainMenuToolbar.DockedColumn = 0
        MainMenuToolbar.DockedRow = 0
        MainMenuToolbar.IsMainMenuBar = True
        Copy1.InstanceProps.IsFirstInGroup = True
        popMailType1.InstanceProps.IsFirstInGroup = True
        MainMenuToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {menFormat1, Copy1, Cut1, Insert1, Undo1, Redo1, popMailType1, popZoom1})
        MainMenuToolbar.Text = "MainMenu"
        SingleToolbar.DockedColumn = 0
        SingleToolbar.DockedRow = 2
        Copy2.InstanceProps.IsFirstInGroup = True
        Undo2.InstanceProps.IsFirstInGroup = True
        menFormat2.InstanceProps.IsFirstInGroup = True
        FontSize1.ControlName = "UNumFontSize"
        FontSize1.InstanceProps.Width = 60
        Bold2.InstanceProps.IsFirstInGroup = True
        alignL2.Checked = True
        alignL2.InstanceProps.IsFirstInGroup = True
        Bullets2.InstanceProps.IsFirstInGroup = True
        Suchen1.InstanceProps.IsFirstInGroup = True
        SingleToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ExtrasTXB1, Copy2, Cut2, Insert2, Undo2, Redo2, menFormat2, FontName2, FontSize1, Bold2, Italic2, ULined2, FontColor2, alignL2, alignC2, alignR2, alignB2, Bullets2, Numbered2, Suchen1, Ersetzen1})
        SingleToolbar.Text = "Bearbeiten"
        SingleToolbar.Visible = False
        TaskPaneToolbar.DockedColumn = 0
        TaskPaneToolbar.DockedContentExtent = 201
        TaskPaneToolbar.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        TaskPaneToolbar.DockedRow = 0
        TaskPaneToolbar.FloatingContentSize = New System.Drawing.Size(200, 370)
        TaskPaneToolbar.FloatingSize = New System.Drawing.Size(200, 399)
        TaskPaneToolbar.HomeTaskPaneToolKey = "Listings"
        TaskPaneToolbar.NavigationButtonStyle = Infragistics.Win.UltraWinToolbars.NavigationButtonStyle.Minimized
        TaskPaneToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Listings1})
        TaskPaneToolbar.SelectedTaskPaneToolKey = "Listings"
        TaskPaneToolbar.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[True]
        TaskPaneToolbar.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[True]
        TaskPaneToolbar.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[True]
        TaskPaneToolbar.ShowHomeButton = Infragistics.Win.DefaultableBoolean.[False]
        TaskPaneToolbar.Text = "TaskPane1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {EditToolbar, MainMenuToolbar, SingleToolbar, TaskPaneToolbar})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance65.Image = CType(resources.GetObject("Appearance65.Image"), Object)
        Close1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance65
        Close1.SharedPropsInternal.Caption = "Schliessen"
        Close1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Close1.SharedPropsInternal.MergeType = Infragistics.Win.UltraWinToolbars.MenuMergeType.Add
        Appearance57.Image = CType(resources.GetObject("Appearance57.Image"), Object)
        Open1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance57
        Open1.SharedPropsInternal.Caption = "Öffnen"
        Open1.SharedPropsInternal.MergeType = Infragistics.Win.UltraWinToolbars.MenuMergeType.Add
        Appearance58.Image = CType(resources.GetObject("Appearance58.Image"), Object)
        Save1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance58
        Appearance59.Image = CType(resources.GetObject("Appearance59.Image"), Object)
        Save1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance59
        Save1.SharedPropsInternal.Caption = "Speichern"
        Save1.SharedPropsInternal.Category = "save"
        Save1.SharedPropsInternal.MergeType = Infragistics.Win.UltraWinToolbars.MenuMergeType.Add
        Save1.SharedPropsInternal.Tag = "asused"
        Appearance60.Image = CType(resources.GetObject("Appearance60.Image"), Object)
        SaveTo1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance60
        SaveTo1.SharedPropsInternal.Caption = "Speichern unter"
        SaveTo1.SharedPropsInternal.Category = "save"
        SaveTo1.SharedPropsInternal.Tag = "any"
        menDatei1.SharedPropsInternal.Caption = "Datei"
        menDatei1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Open2, Neu1, Save2, SaveTo2, SaveWeb1, SavePdf1, Drucken1, Druckerwahl1, popEtiketten1})
        menTBL1.SharedPropsInternal.Caption = "Tabellen"
        TBLrowAdd1.InstanceProps.IsFirstInGroup = True
        TBLFormat1.InstanceProps.IsFirstInGroup = True
        menTBL1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {TBLsel1, TBLdel1, TBLrowAdd1, TBLrowDel1, TBLcolAdd1, TBLcolDel1, TBLFormat1, TBLGridL1, TBLinfo1})
        Appearance160.Image = CType(resources.GetObject("Appearance160.Image"), Object)
        addTBL1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance160
        addTBL1.SharedPropsInternal.Caption = "Tabelle erstellen"
        Appearance163.Image = CType(resources.GetObject("Appearance163.Image"), Object)
        TBLdel2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance163
        TBLdel2.SharedPropsInternal.Caption = "Tabelle löschen"
        TBLdel2.SharedPropsInternal.Category = "TBL"
        Appearance173.Image = CType(resources.GetObject("Appearance173.Image"), Object)
        TBLFormat2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance173
        TBLFormat2.SharedPropsInternal.Caption = "Format Tabelle"
        TBLFormat2.SharedPropsInternal.Category = "TBL"
        Appearance167.Image = CType(resources.GetObject("Appearance167.Image"), Object)
        TBLinfo2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance167
        TBLinfo2.SharedPropsInternal.Caption = "Tabellen-Info anzeigen"
        TBLinfo2.SharedPropsInternal.Category = "TBL"
        Appearance161.Image = CType(resources.GetObject("Appearance161.Image"), Object)
        TBLrowAdd2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance161
        TBLrowAdd2.SharedPropsInternal.Caption = "Zeile anfügen"
        TBLrowAdd2.SharedPropsInternal.Category = "TBL"
        TBLrowAdd2.SharedPropsInternal.ToolTipText = "Zeile unten anfügen"
        Appearance164.Image = CType(resources.GetObject("Appearance164.Image"), Object)
        TBLrowDel2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance164
        TBLrowDel2.SharedPropsInternal.Caption = "Zeile löschen"
        TBLrowDel2.SharedPropsInternal.Category = "TBL"
        Appearance162.Image = CType(resources.GetObject("Appearance162.Image"), Object)
        TBLcolAdd2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance162
        TBLcolAdd2.SharedPropsInternal.Caption = "Spalte anfügen"
        TBLcolAdd2.SharedPropsInternal.Category = "TBL"
        Appearance165.Image = CType(resources.GetObject("Appearance165.Image"), Object)
        TBLcolDel2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance165
        TBLcolDel2.SharedPropsInternal.Caption = "Spalte löschen"
        TBLcolDel2.SharedPropsInternal.Category = "TBL"
        menExtras1.SharedPropsInternal.Caption = "Extras"
        menExtras1.SharedPropsInternal.Visible = False
        menExtras1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {TXF1})
        Appearance55.Image = CType(resources.GetObject("Appearance55.Image"), Object)
        Neu2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance55
        Appearance56.Image = CType(resources.GetObject("Appearance56.Image"), Object)
        Neu2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance56
        Neu2.SharedPropsInternal.Caption = "Neu"
        Neu2.SharedPropsInternal.MergeType = Infragistics.Win.UltraWinToolbars.MenuMergeType.Add
        menFormat3.SharedPropsInternal.Caption = "Format"
        menFormat3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Zeichen1, List1, Absatz1, Tabstopp1, UB1, TBLFormat3, formatPIC1})
        Appearance169.Image = CType(resources.GetObject("Appearance169.Image"), Object)
        Zeichen2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance169
        Zeichen2.SharedPropsInternal.Caption = "Zeichen"
        Zeichen2.SharedPropsInternal.Category = "DLG"
        Appearance170.Image = CType(resources.GetObject("Appearance170.Image"), Object)
        Absatz2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance170
        Absatz2.SharedPropsInternal.Caption = "Absatz"
        Absatz2.SharedPropsInternal.Category = "DLG"
        Appearance176.Image = CType(resources.GetObject("Appearance176.Image"), Object)
        Suchen2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance176
        Suchen2.SharedPropsInternal.Caption = "Suchen"
        Suchen2.SharedPropsInternal.Category = "DLG"
        Appearance177.Image = CType(resources.GetObject("Appearance177.Image"), Object)
        Ersetzen2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance177
        Ersetzen2.SharedPropsInternal.Caption = "Ersetzen"
        Ersetzen2.SharedPropsInternal.Category = "DLG"
        Appearance171.Image = CType(resources.GetObject("Appearance171.Image"), Object)
        List2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance171
        List2.SharedPropsInternal.Caption = "Aufzählung"
        List2.SharedPropsInternal.Category = "DLG"
        Appearance172.Image = CType(resources.GetObject("Appearance172.Image"), Object)
        Tabstopp2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance172
        Tabstopp2.SharedPropsInternal.Caption = "Tabstopp"
        Tabstopp2.SharedPropsInternal.Category = "DLG"
        Appearance175.Image = CType(resources.GetObject("Appearance175.Image"), Object)
        selAll1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance175
        selAll1.SharedPropsInternal.Caption = "Alles auswählen"
        selAll1.SharedPropsInternal.Category = "Edit"
        Appearance74.Image = CType(resources.GetObject("Appearance74.Image"), Object)
        Cut3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance74
        Cut3.SharedPropsInternal.Caption = "Ausschneiden"
        Cut3.SharedPropsInternal.Category = "Edit"
        Appearance73.Image = CType(resources.GetObject("Appearance73.Image"), Object)
        Copy3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance73
        Copy3.SharedPropsInternal.Caption = "Kopieren"
        Copy3.SharedPropsInternal.Category = "Edit"
        Appearance71.Image = CType(resources.GetObject("Appearance71.Image"), Object)
        Insert3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance71
        Appearance72.Image = CType(resources.GetObject("Appearance72.Image"), Object)
        Insert3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance72
        Insert3.SharedPropsInternal.Caption = "Einfügen"
        Insert3.SharedPropsInternal.Category = "Edit"
        Appearance68.Image = CType(resources.GetObject("Appearance68.Image"), Object)
        Undo3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance68
        Undo3.SharedPropsInternal.Caption = "Rückgängig"
        Undo3.SharedPropsInternal.Category = "Edit"
        Appearance70.Image = CType(resources.GetObject("Appearance70.Image"), Object)
        Redo3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance70
        Redo3.SharedPropsInternal.Caption = "Wiederherstellen"
        Redo3.SharedPropsInternal.Category = "Edit"
        Appearance66.Image = CType(resources.GetObject("Appearance66.Image"), Object)
        SaveWeb2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance66
        SaveWeb2.SharedPropsInternal.Caption = "Als XHTML-Seite speichern"
        SaveWeb2.SharedPropsInternal.Category = "save"
        SaveWeb2.SharedPropsInternal.Tag = "htm"
        Appearance67.Image = CType(resources.GetObject("Appearance67.Image"), Object)
        SavePdf2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance67
        SavePdf2.SharedPropsInternal.Caption = "Als PDF-Dokument speichern"
        SavePdf2.SharedPropsInternal.Category = "save"
        SavePdf2.SharedPropsInternal.Tag = "pdf"
        Appearance180.Image = CType(resources.GetObject("Appearance180.Image"), Object)
        PicFix1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance180
        PicFix1.SharedPropsInternal.Caption = "Bild einfügen (fix)"
        PicFix1.SharedPropsInternal.Category = "Edit"
        PicFix1.SharedPropsInternal.ToolTipText = "Bild fixiert: kein umlaufender Text."
        Appearance181.Image = CType(resources.GetObject("Appearance181.Image"), Object)
        Pic1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance181
        Pic1.SharedPropsInternal.Caption = "Bild einfügen"
        Pic1.SharedPropsInternal.Category = "Edit"
        Pic1.SharedPropsInternal.ToolTipText = "Bild einfügen: Text umlaufend möglich."
        menEdit1.SharedPropsInternal.Caption = "Bearbeiten"
        menEdit1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Cut4, Copy4, Insert4, selAll2, Undo4, Redo4, Suchen3, Ersetzen3, addTBL2, PicFix2, Pic2})
        Appearance178.Image = CType(resources.GetObject("Appearance178.Image"), Object)
        UB2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance178
        UB2.SharedPropsInternal.Caption = "Überschreiben"
        UB2.SharedPropsInternal.ToolTipText = "Einfügen oder Überschreiben."
        UB2.SharedPropsInternal.ToolTipTitle = "Überschreibemodus:"
        menKundF1.SharedPropsInternal.Caption = "Kopf- und Fußzeilen"
        menKundF1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Header1, Footer1, FirstHeader1, FirstFooter1, delHeader1, delFooter1, delFirstHeader1, delFirstFooter1})
        Appearance191.Image = CType(resources.GetObject("Appearance191.Image"), Object)
        Header2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance191
        Header2.SharedPropsInternal.Caption = "Kopfzeile"
        Header2.SharedPropsInternal.Category = "KuF"
        Appearance192.Image = CType(resources.GetObject("Appearance192.Image"), Object)
        Footer2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance192
        Footer2.SharedPropsInternal.Caption = "Fußzeile"
        Footer2.SharedPropsInternal.Category = "KuF"
        Appearance189.Image = CType(resources.GetObject("Appearance189.Image"), Object)
        FirstHeader2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance189
        FirstHeader2.SharedPropsInternal.Caption = "Separate Kopfzeile 1. Seite"
        FirstHeader2.SharedPropsInternal.Category = "KuF"
        Appearance190.Image = CType(resources.GetObject("Appearance190.Image"), Object)
        FirstFooter2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance190
        FirstFooter2.SharedPropsInternal.Caption = "Separate Fußzeile 1. Seite"
        FirstFooter2.SharedPropsInternal.Category = "KuF"
        Appearance195.Image = CType(resources.GetObject("Appearance195.Image"), Object)
        delHeader2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance195
        delHeader2.SharedPropsInternal.Caption = "Kopfzeile entfernen"
        delHeader2.SharedPropsInternal.Category = "delKuF"
        Appearance196.Image = CType(resources.GetObject("Appearance196.Image"), Object)
        delFooter2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance196
        delFooter2.SharedPropsInternal.Caption = "Fußzeile entfernen"
        delFooter2.SharedPropsInternal.Category = "delKuF"
        Appearance193.Image = CType(resources.GetObject("Appearance193.Image"), Object)
        delFirstHeader2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance193
        delFirstHeader2.SharedPropsInternal.Caption = "Separate Kopfzeile 1. Seite entfernen"
        delFirstHeader2.SharedPropsInternal.Category = "delKuF"
        Appearance194.Image = CType(resources.GetObject("Appearance194.Image"), Object)
        delFirstFooter2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance194
        delFirstFooter2.SharedPropsInternal.Caption = "Separate Fußzeile 1. Seite entfernen"
        delFirstFooter2.SharedPropsInternal.Category = "delKuF"
        Appearance197.Image = CType(resources.GetObject("Appearance197.Image"), Object)
        formatKuF1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance197
        formatKuF1.SharedPropsInternal.Caption = "Kopf- und Fußzeile"
        formatKuF1.SharedPropsInternal.Category = "DLG"
        formatKuF1.SharedPropsInternal.Enabled = False
        Appearance174.Image = CType(resources.GetObject("Appearance174.Image"), Object)
        formatPge1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance174
        formatPge1.SharedPropsInternal.Caption = "Format Seite"
        formatPge1.SharedPropsInternal.Category = "DLG"
        Appearance166.Image = CType(resources.GetObject("Appearance166.Image"), Object)
        TBLsel2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance166
        TBLsel2.SharedPropsInternal.Caption = "Tabelle auswählen"
        TBLsel2.SharedPropsInternal.Category = "TBL"
        Adr1.SharedPropsInternal.Caption = "Anschrift"
        Adr1.SharedPropsInternal.Category = "PLH"
        Anrede1.SharedPropsInternal.Caption = "Anrede"
        Anrede1.SharedPropsInternal.Category = "PLH"
        Seite1.SharedPropsInternal.Caption = "Seite Nr"
        Seite1.SharedPropsInternal.Category = "PLH"
        TDate1.SharedPropsInternal.Caption = "Tagesdatum"
        TDate1.SharedPropsInternal.Category = "PLH"
        Appearance61.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        Drucken2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance61
        Appearance62.Image = CType(resources.GetObject("Appearance62.Image"), Object)
        Drucken2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance62
        Drucken2.SharedPropsInternal.Caption = "Drucken"
        Appearance64.Image = CType(resources.GetObject("Appearance64.Image"), Object)
        DruckManager1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance64
        DruckManager1.SharedPropsInternal.Caption = "Druckmanager"
        Appearance168.Image = CType(resources.GetObject("Appearance168.Image"), Object)
        TBLGridL2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance168
        TBLGridL2.SharedPropsInternal.Caption = "Linien ein-ausblenden"
        TBLGridL2.SharedPropsInternal.Category = "TBL"
        menAnsicht1.SharedPropsInternal.Caption = "Ansicht"
        Appearance184.Image = CType(resources.GetObject("Appearance184.Image"), Object)
        formatTXF1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance184
        formatTXF1.SharedPropsInternal.Caption = "Format Textframe"
        formatTXF1.SharedPropsInternal.Category = "TXF"
        Appearance182.Image = CType(resources.GetObject("Appearance182.Image"), Object)
        formatPIC2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance182
        formatPIC2.SharedPropsInternal.Caption = "Format Bild"
        formatPIC2.SharedPropsInternal.Category = "DLG"
        Appearance183.Image = CType(resources.GetObject("Appearance183.Image"), Object)
        TXF2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance183
        TXF2.SharedPropsInternal.Caption = "Textframe erstellen"
        TXF2.SharedPropsInternal.Category = "TXF"
        popEtiketten2.SharedPropsInternal.Caption = "Etiketten blanko"
        menLabelClip1.SharedPropsInternal.Caption = "LabelClip"
        menLabelClip1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {pasteLabel1})
        Appearance198.Image = CType(resources.GetObject("Appearance198.Image"), Object)
        pasteLabel2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance198
        pasteLabel2.SharedPropsInternal.Caption = "Einfügen in Etikett"
        pasteLabel2.SharedPropsInternal.Category = "Edit"
        Appearance199.Image = CType(resources.GetObject("Appearance199.Image"), Object)
        TBLrowAddBefore1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance199
        TBLrowAddBefore1.SharedPropsInternal.Caption = "Zeile anfügen"
        TBLrowAddBefore1.SharedPropsInternal.Category = "TBL"
        Appearance63.Image = CType(resources.GetObject("Appearance63.Image"), Object)
        Druckerwahl2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance63
        Druckerwahl2.SharedPropsInternal.Caption = "Drucken mit"
        Druckerwahl2.SharedPropsInternal.ToolTipText = "Druckerauswahl"
        FontColor3.SelectedColor = System.Drawing.Color.Black
        FontColor3.SharedPropsInternal.Caption = "Schriftfarbe"
        FontColor3.SharedPropsInternal.ToolTipText = "Schriftfarbe"
        FontName3.SharedPropsInternal.Caption = "Schriftart"
        Appearance75.Image = CType(resources.GetObject("Appearance75.Image"), Object)
        Bold3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance75
        Bold3.SharedPropsInternal.Caption = "Fett"
        Bold3.SharedPropsInternal.Category = "Font"
        Appearance77.Image = CType(resources.GetObject("Appearance77.Image"), Object)
        Italic3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance77
        Italic3.SharedPropsInternal.Caption = "Kursiv"
        Italic3.SharedPropsInternal.Category = "Font"
        Appearance76.Image = CType(resources.GetObject("Appearance76.Image"), Object)
        ULined3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance76
        ULined3.SharedPropsInternal.Caption = "Unterstrichen"
        ULined3.SharedPropsInternal.Category = "Font"
        Appearance78.Image = CType(resources.GetObject("Appearance78.Image"), Object)
        Strike1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance78
        Strike1.SharedPropsInternal.Caption = "Durchgestrichen"
        Strike1.SharedPropsInternal.Category = "Font"
        alignL3.Checked = True
        alignL3.OptionSetKey = "FAlign"
        Appearance154.Image = CType(resources.GetObject("Appearance154.Image"), Object)
        alignL3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance154
        alignL3.SharedPropsInternal.Caption = "Links"
        alignL3.SharedPropsInternal.Category = "dAlign"
        alignL3.Tag = CType(0, Short)
        alignR3.OptionSetKey = "FAlign"
        Appearance155.Image = CType(resources.GetObject("Appearance155.Image"), Object)
        alignR3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance155
        alignR3.SharedPropsInternal.Caption = "Rechts"
        alignR3.SharedPropsInternal.Category = "dAlign"
        alignR3.Tag = CType(0, Short)
        alignC3.OptionSetKey = "FAlign"
        Appearance156.Image = CType(resources.GetObject("Appearance156.Image"), Object)
        alignC3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance156
        alignC3.SharedPropsInternal.Caption = "Zentriert"
        alignC3.SharedPropsInternal.Category = "dAlign"
        alignC3.Tag = CType(0, Short)
        alignB3.OptionSetKey = "FAlign"
        Appearance157.Image = CType(resources.GetObject("Appearance157.Image"), Object)
        alignB3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance157
        alignB3.SharedPropsInternal.Caption = "Blocksatz"
        alignB3.SharedPropsInternal.Category = "dAlign"
        alignB3.SharedPropsInternal.Tag = CType(0, Short)
        alignB3.Tag = CType(0, Short)
        FontSize2.ControlName = "UNumFontSize"
        FontSize2.SharedPropsInternal.ToolTipText = "Schriftgrad"
        FontSize2.SharedPropsInternal.Width = 60
        Appearance158.Image = CType(resources.GetObject("Appearance158.Image"), Object)
        Numbered3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance158
        Numbered3.SharedPropsInternal.Caption = "Nummerierung"
        Numbered3.SharedPropsInternal.Category = "FontList"
        Appearance159.Image = CType(resources.GetObject("Appearance159.Image"), Object)
        Bullets3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance159
        Bullets3.SharedPropsInternal.Caption = "Aufzählungszeichen"
        Bullets3.SharedPropsInternal.Category = "FontList"
        Appearance179.Image = CType(resources.GetObject("Appearance179.Image"), Object)
        TABshow1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance179
        TABshow1.SharedPropsInternal.Caption = "ein / aus"
        TABshow1.SharedPropsInternal.ToolTipText = "Steuerzeichen anzeigen - ausblenden."
        pageHoch1.Checked = True
        pageHoch1.OptionSetKey = "pgFormat"
        pageHoch1.SharedPropsInternal.AllowMultipleInstances = False
        pageHoch1.SharedPropsInternal.Caption = "Hochformat"
        pageHoch1.SharedPropsInternal.Category = "pgFormat"
        pageQuer1.OptionSetKey = "pgFormat"
        pageQuer1.SharedPropsInternal.Caption = "Querformat"
        pageQuer1.SharedPropsInternal.Category = "pgFormat"
        Appearance187.BackColor = System.Drawing.Color.Transparent
        Appearance187.BackColor2 = System.Drawing.Color.Transparent
        containPGM1.SharedPropsInternal.AppearancesSmall.HotTrackAppearanceOnRibbonGroup = Appearance187
        containPGM1.SharedPropsInternal.Width = 250
        containPGSize1.SharedPropsInternal.Width = 132
        Appearance185.Image = CType(resources.GetObject("Appearance185.Image"), Object)
        delPLH1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance185
        delPLH1.SharedPropsInternal.Caption = "Textfeld löschen"
        Appearance186.Image = CType(resources.GetObject("Appearance186.Image"), Object)
        infoPLH1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance186
        infoPLH1.SharedPropsInternal.Caption = "Textfeld - Info"
        menPLH1.SharedPropsInternal.Caption = "Textfeld"
        menPLH1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {delPLH2, infoPLH2})
        Appearance200.Image = CType(resources.GetObject("Appearance200.Image"), Object)
        bsDown1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance200
        bsDown1.SharedPropsInternal.Caption = "Tiefgestellt"
        bsDown1.SharedPropsInternal.Category = "BsLine"
        bsDown1.SharedPropsInternal.Tag = CType(-60, Short)
        Appearance201.Image = CType(resources.GetObject("Appearance201.Image"), Object)
        bsNormal1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance201
        bsNormal1.SharedPropsInternal.Caption = "Normal"
        bsNormal1.SharedPropsInternal.Category = "BsLine"
        bsNormal1.SharedPropsInternal.Tag = CType(0, Short)
        bsUp1.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.WithSeparator
        Appearance120.Image = CType(resources.GetObject("Appearance120.Image"), Object)
        bsUp1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance120
        bsUp1.SharedPropsInternal.Caption = "Hochgestellt"
        bsUp1.SharedPropsInternal.Category = "BsLine"
        bsUp1.SharedPropsInternal.Tag = CType(60, Short)
        bsUp1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {bsDown2, bsNormal2})
        popZoom2.ControlName = "ZoomBar"
        popZoom2.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.HideDropDownArrowWhenInactive
        popZoom2.SharedPropsInternal.Caption = "Zoom"
        popZoom2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        popMailType2.ControlName = "optTextFormat"
        popMailType2.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.HideDropDownArrowWhenInactive
        popMailType2.SharedPropsInternal.Caption = "Email-Typ"
        popMailType2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        popMailText1.SharedPropsInternal.Caption = "Text"
        popMailText1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {txbInsert1, txbReplace1, showGridFilterRow1})
        txbReplace2.SharedPropsInternal.Caption = "Gesamten Text ersetzen"
        txbReplace2.SharedPropsInternal.Category = "templates"
        txbInsert2.SharedPropsInternal.Caption = "An Cursorposition einfügen"
        txbInsert2.SharedPropsInternal.Category = "templates"
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        saveTXB1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        saveTXB1.SharedPropsInternal.Caption = "Auswahl als Textbaustein speichern"
        saveTXB1.SharedPropsInternal.ToolTipText = "Markierten Text als Textbaustein speichern."
        previewTXB1.SharedPropsInternal.Caption = "Vorschau"
        popTXB1.SharedPropsInternal.Caption = "Textbaustein"
        popTXB1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {txbInsert3, txbReplace3, previewTXB2, showGridFilterRow2})
        Appearance22.Image = 1
        showSelectionGrid1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        showSelectionGrid1.SharedPropsInternal.Caption = "Liste anzeigen"
        ExtrasTXB2.SharedPropsInternal.Caption = "Datei"
        ExtrasTXB2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {selAll3, showSelectionGrid2, saveTXB2})
        showGridFilterRow3.SharedPropsInternal.Caption = "Filterzeile anzeigen"
        Listings2.ControlName = "Grid1"
        Listings2.SharedPropsInternal.Caption = "Liste"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Close1, Open1, Save1, SaveTo1, menDatei1, menTBL1, addTBL1, TBLdel2, TBLFormat2, TBLinfo2, TBLrowAdd2, TBLrowDel2, TBLcolAdd2, TBLcolDel2, menExtras1, Neu2, menFormat3, Zeichen2, Absatz2, Suchen2, Ersetzen2, List2, Tabstopp2, selAll1, Cut3, Copy3, Insert3, Undo3, Redo3, SaveWeb2, SavePdf2, PicFix1, Pic1, menEdit1, UB2, menKundF1, Header2, Footer2, FirstHeader2, FirstFooter2, delHeader2, delFooter2, delFirstHeader2, delFirstFooter2, formatKuF1, formatPge1, TBLsel2, Adr1, Anrede1, Seite1, TDate1, Drucken2, DruckManager1, TBLGridL2, menAnsicht1, formatTXF1, formatPIC2, TXF2, popEtiketten2, menLabelClip1, pasteLabel2, TBLrowAddBefore1, Druckerwahl2, FontColor3, FontName3, Bold3, Italic3, ULined3, Strike1, alignL3, alignR3, alignC3, alignB3, FontSize2, Numbered3, Bullets3, TABshow1, pageHoch1, pageQuer1, containPGM1, containPGSize1, delPLH1, infoPLH1, menPLH1, bsDown1, bsNormal1, bsUp1, popZoom2, popMailType2, popMailText1, txbReplace2, txbInsert2, saveTXB1, previewTXB1, popTXB1, showSelectionGrid1, ExtrasTXB2, showGridFilterRow3, Listings2})
        Me.UltraToolbarsManager1.UseAppStyling = False
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "dropdown_red.ico")
        Me.ImageList1.Images.SetKeyName(1, "ms_word.png")
        Me.ImageList1.Images.SetKeyName(2, "leer_16_16.ico")
        Me.ImageList1.Images.SetKeyName(3, "search.ico")
        '
        '_templateTextControl_Toolbars_Dock_Area_Right
        '
        Me._templateTextControl_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateTextControl_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._templateTextControl_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._templateTextControl_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateTextControl_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(715, 55)
        Me._templateTextControl_Toolbars_Dock_Area_Right.Name = "_templateTextControl_Toolbars_Dock_Area_Right"
        Me._templateTextControl_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 381)
        Me._templateTextControl_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        Me._templateTextControl_Toolbars_Dock_Area_Right.UseAppStyling = False
        '
        '_templateTextControl_Toolbars_Dock_Area_Top
        '
        Me._templateTextControl_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateTextControl_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._templateTextControl_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._templateTextControl_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateTextControl_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._templateTextControl_Toolbars_Dock_Area_Top.Name = "_templateTextControl_Toolbars_Dock_Area_Top"
        Me._templateTextControl_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(715, 55)
        Me._templateTextControl_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        Me._templateTextControl_Toolbars_Dock_Area_Top.UseAppStyling = False
        '
        '_templateTextControl_Toolbars_Dock_Area_Bottom
        '
        Me._templateTextControl_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._templateTextControl_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._templateTextControl_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._templateTextControl_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._templateTextControl_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 436)
        Me._templateTextControl_Toolbars_Dock_Area_Bottom.Name = "_templateTextControl_Toolbars_Dock_Area_Bottom"
        Me._templateTextControl_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(715, 0)
        Me._templateTextControl_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        Me._templateTextControl_Toolbars_Dock_Area_Bottom.UseAppStyling = False
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'popPreview
        '
        Me.popPreview.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.VerticalResize
        Me.popPreview.PopupControl = Me.UltraGroupBoxPreviewTX
        '
        'popComboTXB
        '
        Me.popComboTXB.DropDownResizeHandleStyle = Infragistics.Win.DropDownResizeHandleStyle.None
        Me.popComboTXB.PopupControl = Me.UltraComboTXB
        '
        'templateTextControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.templateTextControl_Fill_Panel)
        Me.Controls.Add(Me._templateTextControl_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._templateTextControl_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._templateTextControl_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._templateTextControl_Toolbars_Dock_Area_Top)
        Me.Name = "templateTextControl"
        Me.Size = New System.Drawing.Size(715, 436)
        CType(Me.UltraGroupBoxPreviewTX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxPreviewTX.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.ZoomPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.GroupTextControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupTextControl.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.UltraComboTXB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditorVorlagen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZoomBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optTextFormat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UNumFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.templateTextControl_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
