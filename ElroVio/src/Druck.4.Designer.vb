Partial Class Druck
	Inherits System.Windows.Forms.Form
	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart3()
		Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
		Dim AppearanceButtonTool1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
		Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
		Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool283 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveTo")
		Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDatei")
		Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
		Dim ButtonTool855 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
		Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
		Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveTo")
		Dim ButtonTool266 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveWeb")
		Dim ButtonTool267 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SavePdf")
		Dim ButtonTool277 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
		Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popEtiketten")
		Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menTBL")
		Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLsel")
		Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLdel")
		Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLrowAdd")
		Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLrowDel")
		Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLcolAdd")
		Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLcolDel")
		Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLFormat")
		Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLGridL")
		Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLinfo")
		Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTBL")
		Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool139 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLdel")
		Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool141 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLFormat")
		Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool142 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLinfo")
		Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool133 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLrowAdd")
		Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool134 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLrowDel")
		Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool184 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLcolAdd")
		Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool185 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLcolDel")
		Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menExtras")
		Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TXF")
		Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
		Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFormat")
		Dim ButtonTool246 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zeichen")
		Dim ButtonTool247 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("List")
		Dim ButtonTool275 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Absatz")
		Dim ButtonTool276 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tabstopp")
		Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatPge")
		Dim StateButtonTool59 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("UB", "")
		Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLFormat")
		Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatKuF")
		Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatTXF")
		Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IMGDLG")
		Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zeichen")
		Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool138 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Absatz")
		Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool223 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
		Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool224 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
		Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool259 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("List")
		Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool260 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tabstopp")
		Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool269 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selAll")
		Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool270 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool271 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool88888 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Insert")
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool293 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
		Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool294 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
		Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool299 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveWeb")
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool300 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SavePdf")
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PicFix")
		Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pic")
		Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menEdit")
		Dim ButtonTool263 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
		Dim ButtonTool268 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
		Dim ButtonTool272 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Insert")
		Dim ButtonTool273 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selAll")
		Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("getFontColor")
		Dim ButtonTool295 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
		Dim ButtonTool296 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
		Dim ButtonTool297 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
		Dim ButtonTool298 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
		Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTBL")
		Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PicFix")
		Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pic")
		Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("UB", "")
		Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menKundF")
		Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Header")
		Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Footer")
		Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FirstHeader")
		Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FirstFooter")
		Dim ButtonTool7889 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delHeader")
		Dim ButtonTool7891 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFooter")
		Dim ButtonTool7893 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFirstHeader")
		Dim ButtonTool7895 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFirstFooter")
		Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Header")
		Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Footer")
		Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FirstHeader")
		Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FirstFooter")
		Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delHeader")
		Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFooter")
		Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFirstHeader")
		Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delFirstFooter")
		Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatKuF")
		Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatPge")
		Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool215 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLsel")
		Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool220 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Adr")
		Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Anrede")
		Dim ButtonTool221 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Seite")
		Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TDate")
		Dim ButtonTool234 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DruckManager")
		Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool274 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLGridL")
		Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menAnsicht")
		Dim ButtonTool240 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatTXF")
		Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool379 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IMGDLG")
		Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool380 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TXF")
		Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim PopupControlContainerTool3 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popEtiketten")
		Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menLabelClip")
		Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pasteLabel")
		Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("pasteLabel")
		Dim Appearance7889 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TBLrowAddBefore")
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim PopupColorPickerTool1 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("FontColor")
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim FontListTool1 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("FontName")
		Dim StateButtonTool155 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "")
		Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim StateButtonTool156 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "")
		Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim StateButtonTool157 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ULined", "")
		Dim Appearance177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim StateButtonTool158 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Strike", "")
		Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim StateButtonTool159 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignL", "FAlign")
		Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim StateButtonTool160 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignR", "FAlign")
		Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim StateButtonTool161 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignC", "FAlign")
		Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim StateButtonTool162 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("alignB", "FAlign")
		Dim Appearance183 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("FontSize")
		Dim StateButtonTool163 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Numbered", "")
		Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim StateButtonTool164 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bullets", "")
		Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim StateButtonTool165 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("TABshow", "")
		Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim StateButtonTool277 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("pageHoch", "pgFormat")
		Dim StateButtonTool278 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("pageQuer", "pgFormat")
		Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("containPGM")
		Dim Appearance189 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ControlContainerTool3 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("containPGSize")
		Dim ButtonTool95885 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delPLH")
		Dim Appearance190 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("infoPLH")
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menPLH")
		Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delPLH")
		Dim ButtonTool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("infoPLH")
		Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bsDown")
		Dim Appearance209 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bsNormal")
		Dim Appearance210 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("bsUp")
		Dim Appearance5455 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bsDown")
		Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("bsNormal")
		Dim ButtonTool134445 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TXB")
		Dim Appearance9545 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool645556 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("saveTXB")
		Dim Appearance878 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool1345455 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("getFontColor")
		Dim Appearance7545 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool6454457 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LoadDV")
		Dim Appearance4545 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool655 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TMPLnew")
		Dim ButtonTool8455 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TMPLset")
		Dim ButtonTool656 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TMPLadd")
		Dim PopupMenuTool32 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popGetTPML")
		Dim ButtonTool6457 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TMPLnew")
		Dim ButtonTool64576 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TMPLset")
		Dim ButtonTool65675 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TMPLadd")
		Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
		Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_pdf")
		Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_doc")
		Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_docx")
		Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim PopupControlContainerTool4 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popSpecialChar")
		Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim StateButtonTool115 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ULineDouble", "")
		Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim ButtonTool118 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
		Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim PopupControlContainerTool5 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popPrintCopy")
		Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Druck))
		'
		'ButtonTool2
		'
		AppearanceButtonTool1.Image = CType(resources.GetObject("Appearance90.Image"), Object)
		ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = AppearanceButtonTool1
		ButtonTool2.SharedPropsInternal.Caption = "Schliessen"
		ButtonTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		'
		'ButtonTool4
		'
		Appearance10.Image = CType(resources.GetObject("Appearance82.Image"), Object)
		ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
		ButtonTool4.SharedPropsInternal.Caption = "Öffnen"
		'
		'ButtonTool5
		'
		Appearance19.Image = CType(resources.GetObject("Appearance83.Image"), Object)
		ButtonTool5.SharedPropsInternal.AppearancesLarge.Appearance = Appearance19
		Appearance20.Image = CType(resources.GetObject("Appearance84.Image"), Object)
		ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
		ButtonTool5.SharedPropsInternal.Caption = "Speichern"
		ButtonTool5.SharedPropsInternal.Category = "save"
		ButtonTool5.SharedPropsInternal.Tag = "asused"
		'
		'ButtonTool283
		'
		Appearance102.Image = CType(resources.GetObject("Appearance85.Image"), Object)
		ButtonTool283.SharedPropsInternal.AppearancesSmall.Appearance = Appearance102
		ButtonTool283.SharedPropsInternal.Caption = "Speichern unter"
		ButtonTool283.SharedPropsInternal.Category = "save"
		ButtonTool283.SharedPropsInternal.Tag = "any"
		'
		'PopupMenuTool6
		'
		PopupMenuTool6.SharedPropsInternal.Caption = "Datei"
		PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool855, ButtonTool7, ButtonTool8, ButtonTool266, ButtonTool267, ButtonTool277, PopupControlContainerTool2})
		'
		'PopupMenuTool7
		'
		PopupMenuTool7.SharedPropsInternal.Caption = "Tabellen"
		ButtonTool93.InstanceProps.IsFirstInGroup = True
		ButtonTool95.InstanceProps.IsFirstInGroup = True
		PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool89, ButtonTool88, ButtonTool93, ButtonTool94, ButtonTool90, ButtonTool91, ButtonTool95, ButtonTool96, ButtonTool97})
		'
		'ButtonTool31
		'
		Appearance133.Image = CType(resources.GetObject("Appearance133.Image"), Object)
		ButtonTool31.SharedPropsInternal.AppearancesSmall.Appearance = Appearance133
		ButtonTool31.SharedPropsInternal.Caption = "Tabelle erstellen"
		'
		'ButtonTool139
		'
		Appearance138.Image = CType(resources.GetObject("Appearance138.Image"), Object)
		ButtonTool139.SharedPropsInternal.AppearancesSmall.Appearance = Appearance138
		ButtonTool139.SharedPropsInternal.Caption = "Tabelle löschen"
		ButtonTool139.SharedPropsInternal.Category = "TBL"
		'
		'ButtonTool141
		'
		Appearance141.Image = CType(resources.GetObject("Appearance140.Image"), Object)
		ButtonTool141.SharedPropsInternal.AppearancesSmall.Appearance = Appearance141
		ButtonTool141.SharedPropsInternal.Caption = "Format Tabelle"
		ButtonTool141.SharedPropsInternal.Category = "TBL"
		'
		'ButtonTool142
		'
		Appearance142.Image = CType(resources.GetObject("Appearance141.Image"), Object)
		ButtonTool142.SharedPropsInternal.AppearancesSmall.Appearance = Appearance142
		ButtonTool142.SharedPropsInternal.Caption = "Tabellen-Info anzeigen"
		ButtonTool142.SharedPropsInternal.Category = "TBL"
		'
		'ButtonTool133
		'
		Appearance134.Image = CType(resources.GetObject("Appearance134.Image"), Object)
		ButtonTool133.SharedPropsInternal.AppearancesSmall.Appearance = Appearance134
		ButtonTool133.SharedPropsInternal.Caption = "Zeile anfügen"
		ButtonTool133.SharedPropsInternal.Category = "TBL"
		ButtonTool133.SharedPropsInternal.ToolTipText = "Zeile unten anfügen"
		'
		'ButtonTool134
		'
		Appearance136.Image = CType(resources.GetObject("Appearance136.Image"), Object)
		ButtonTool134.SharedPropsInternal.AppearancesSmall.Appearance = Appearance136
		ButtonTool134.SharedPropsInternal.Caption = "Zeile löschen"
		ButtonTool134.SharedPropsInternal.Category = "TBL"
		'
		'ButtonTool184
		'
		Appearance13.Image = CType(resources.GetObject("Appearance135.Image"), Object)
		ButtonTool184.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
		ButtonTool184.SharedPropsInternal.Caption = "Spalte anfügen"
		ButtonTool184.SharedPropsInternal.Category = "TBL"
		'
		'ButtonTool185
		'
		Appearance14.Image = CType(resources.GetObject("Appearance137.Image"), Object)
		ButtonTool185.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
		ButtonTool185.SharedPropsInternal.Caption = "Spalte löschen"
		ButtonTool185.SharedPropsInternal.Category = "TBL"
		'
		'PopupMenuTool8
		'
		PopupMenuTool8.SharedPropsInternal.Caption = "Extras"
		PopupMenuTool8.SharedPropsInternal.Visible = False
		PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool110})
		'
		'ButtonTool9
		'
		Appearance80.Image = CType(resources.GetObject("Appearance80.Image"), Object)
		ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance80
		Appearance81.Image = CType(resources.GetObject("Appearance81.Image"), Object)
		ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance81
		ButtonTool9.SharedPropsInternal.Caption = "Neu"
		'
		'PopupMenuTool9
		'
		PopupMenuTool9.SharedPropsInternal.Caption = "Format"
		PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool246, ButtonTool247, ButtonTool275, ButtonTool276, ButtonTool58, StateButtonTool59, ButtonTool61, ButtonTool62, ButtonTool102, ButtonTool64})
		'
		'ButtonTool60
		'
		Appearance11.Image = CType(resources.GetObject("Appearance109.Image"), Object)
		ButtonTool60.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
		ButtonTool60.SharedPropsInternal.Caption = "Zeichen"
		ButtonTool60.SharedPropsInternal.Category = "DLG"
		'
		'ButtonTool138
		'
		Appearance12.Image = CType(resources.GetObject("Appearance110.Image"), Object)
		ButtonTool138.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
		ButtonTool138.SharedPropsInternal.Caption = "Absatz"
		ButtonTool138.SharedPropsInternal.Category = "DLG"
		'
		'ButtonTool223
		'
		Appearance18.Image = CType(resources.GetObject("Appearance116.Image"), Object)
		ButtonTool223.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
		ButtonTool223.SharedPropsInternal.Caption = "Suchen"
		ButtonTool223.SharedPropsInternal.Category = "DLG"
		'
		'ButtonTool224
		'
		Appearance21.Image = CType(resources.GetObject("Appearance117.Image"), Object)
		ButtonTool224.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
		ButtonTool224.SharedPropsInternal.Caption = "Ersetzen"
		ButtonTool224.SharedPropsInternal.Category = "DLG"
		'
		'ButtonTool259
		'
		Appearance24.Image = CType(resources.GetObject("Appearance111.Image"), Object)
		ButtonTool259.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
		ButtonTool259.SharedPropsInternal.Caption = "Aufzählung"
		ButtonTool259.SharedPropsInternal.Category = "DLG"
		'
		'ButtonTool260
		'
		Appearance25.Image = CType(resources.GetObject("Appearance112.Image"), Object)
		ButtonTool260.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
		ButtonTool260.SharedPropsInternal.Caption = "Tabstopp"
		ButtonTool260.SharedPropsInternal.Category = "DLG"
		'
		'ButtonTool269
		'
		Appearance28.Image = CType(resources.GetObject("Appearance115.Image"), Object)
		ButtonTool269.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
		ButtonTool269.SharedPropsInternal.Caption = "Alles auswählen"
		ButtonTool269.SharedPropsInternal.Category = "Edit"
		'
		'ButtonTool270
		'
		Appearance1.Image = CType(resources.GetObject("Appearance96.Image"), Object)
		ButtonTool270.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
		ButtonTool270.SharedPropsInternal.Caption = "Ausschneiden"
		ButtonTool270.SharedPropsInternal.Category = "Edit"
		'
		'ButtonTool271
		'
		Appearance7.Image = CType(resources.GetObject("Appearance95.Image"), Object)
		ButtonTool271.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
		ButtonTool271.SharedPropsInternal.Caption = "Kopieren"
		ButtonTool271.SharedPropsInternal.Category = "Edit"
		'
		'ButtonTool88888
		'
		Appearance4.Image = CType(resources.GetObject("Appearance93.Image"), Object)
		ButtonTool88888.SharedPropsInternal.AppearancesLarge.Appearance = Appearance4
		Appearance5.Image = CType(resources.GetObject("Appearance94.Image"), Object)
		ButtonTool88888.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
		ButtonTool88888.SharedPropsInternal.Caption = "Einfügen"
		ButtonTool88888.SharedPropsInternal.Category = "Edit"
		'
		'ButtonTool293
		'
		Appearance29.Image = CType(resources.GetObject("Appearance113.Image"), Object)
		ButtonTool293.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
		ButtonTool293.SharedPropsInternal.Caption = "Rückgängig"
		ButtonTool293.SharedPropsInternal.Category = "Edit"
		'
		'ButtonTool294
		'
		Appearance30.Image = CType(resources.GetObject("Appearance114.Image"), Object)
		ButtonTool294.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
		ButtonTool294.SharedPropsInternal.Caption = "Wiederherstellen"
		ButtonTool294.SharedPropsInternal.Category = "Edit"
		'
		'ButtonTool299
		'
		Appearance3.Image = CType(resources.GetObject("Appearance91.Image"), Object)
		ButtonTool299.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
		ButtonTool299.SharedPropsInternal.Caption = "Als XHTML-Seite speichern"
		ButtonTool299.SharedPropsInternal.Category = "save"
		ButtonTool299.SharedPropsInternal.Tag = "htm"
		'
		'ButtonTool300
		'
		Appearance2.Image = CType(resources.GetObject("Appearance92.Image"), Object)
		ButtonTool300.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
		ButtonTool300.SharedPropsInternal.Caption = "Als PDF-Dokument speichern"
		ButtonTool300.SharedPropsInternal.Category = "save"
		ButtonTool300.SharedPropsInternal.Tag = "pdf"
		'
		'ButtonTool99
		'
		Appearance16.Image = CType(resources.GetObject("Appearance143.Image"), Object)
		ButtonTool99.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
		ButtonTool99.SharedPropsInternal.Caption = "Grafik einfügen (fix)"
		ButtonTool99.SharedPropsInternal.Category = "Edit"
		ButtonTool99.SharedPropsInternal.ToolTipText = "Bild fixiert: kein umlaufender Text."
		'
		'ButtonTool100
		'
		Appearance17.Image = CType(resources.GetObject("Appearance144.Image"), Object)
		ButtonTool100.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
		ButtonTool100.SharedPropsInternal.Caption = "Grafik einfügen"
		ButtonTool100.SharedPropsInternal.Category = "Edit"
		ButtonTool100.SharedPropsInternal.ToolTipText = "Bild einfügen: Text umlaufend möglich."
		'
		'PopupMenuTool10
		'
		PopupMenuTool10.SharedPropsInternal.Caption = "Bearbeiten"
		ButtonTool295.InstanceProps.IsFirstInGroup = True
		ButtonTool297.InstanceProps.IsFirstInGroup = True
		ButtonTool51.InstanceProps.IsFirstInGroup = True
		PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool263, ButtonTool268, ButtonTool272, ButtonTool273, ButtonTool98, ButtonTool295, ButtonTool296, ButtonTool297, ButtonTool298, ButtonTool51, ButtonTool43, ButtonTool52})
		'
		'StateButtonTool3
		'
		Appearance98.Image = CType(resources.GetObject("Appearance118.Image"), Object)
		StateButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance98
		StateButtonTool3.SharedPropsInternal.Caption = "Überschreiben"
		StateButtonTool3.SharedPropsInternal.ToolTipText = "Einfügen oder Überschreiben."
		StateButtonTool3.SharedPropsInternal.ToolTipTitle = "Überschreibemodus:"
		'
		'PopupMenuTool11
		'
		PopupMenuTool11.SharedPropsInternal.Caption = "Kopf- und Fußzeilen"
		PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool32, ButtonTool33, ButtonTool1, ButtonTool35, ButtonTool7889, ButtonTool7891, ButtonTool7893, ButtonTool7895})
		'
		'ButtonTool3
		'
		Appearance140.Image = CType(resources.GetObject("Appearance126.Image"), Object)
		ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance140
		ButtonTool3.SharedPropsInternal.Caption = "Kopfzeile"
		ButtonTool3.SharedPropsInternal.Category = "KuF"
		'
		'ButtonTool36
		'
		Appearance146.Image = CType(resources.GetObject("Appearance127.Image"), Object)
		ButtonTool36.SharedPropsInternal.AppearancesSmall.Appearance = Appearance146
		ButtonTool36.SharedPropsInternal.Caption = "Fußzeile"
		ButtonTool36.SharedPropsInternal.Category = "KuF"
		'
		'ButtonTool37
		'
		Appearance147.Image = CType(resources.GetObject("Appearance124.Image"), Object)
		ButtonTool37.SharedPropsInternal.AppearancesSmall.Appearance = Appearance147
		ButtonTool37.SharedPropsInternal.Caption = "Separate Kopfzeile 1. Seite"
		ButtonTool37.SharedPropsInternal.Category = "KuF"
		'
		'ButtonTool38
		'
		Appearance149.Image = CType(resources.GetObject("Appearance125.Image"), Object)
		ButtonTool38.SharedPropsInternal.AppearancesSmall.Appearance = Appearance149
		ButtonTool38.SharedPropsInternal.Caption = "Separate Fußzeile 1. Seite"
		ButtonTool38.SharedPropsInternal.Category = "KuF"
		'
		'ButtonTool39
		'
		Appearance150.Image = CType(resources.GetObject("Appearance130.Image"), Object)
		ButtonTool39.SharedPropsInternal.AppearancesSmall.Appearance = Appearance150
		ButtonTool39.SharedPropsInternal.Caption = "Kopfzeile entfernen"
		ButtonTool39.SharedPropsInternal.Category = "delKuF"
		'
		'ButtonTool40
		'
		Appearance151.Image = CType(resources.GetObject("Appearance131.Image"), Object)
		ButtonTool40.SharedPropsInternal.AppearancesSmall.Appearance = Appearance151
		ButtonTool40.SharedPropsInternal.Caption = "Fußzeile entfernen"
		ButtonTool40.SharedPropsInternal.Category = "delKuF"
		'
		'ButtonTool41
		'
		Appearance152.Image = CType(resources.GetObject("Appearance128.Image"), Object)
		ButtonTool41.SharedPropsInternal.AppearancesSmall.Appearance = Appearance152
		ButtonTool41.SharedPropsInternal.Caption = "Separate Kopfzeile 1. Seite entfernen"
		ButtonTool41.SharedPropsInternal.Category = "delKuF"
		'
		'ButtonTool10
		'
		Appearance153.Image = CType(resources.GetObject("Appearance129.Image"), Object)
		ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance153
		ButtonTool10.SharedPropsInternal.Caption = "Separate Fußzeile 1. Seite entfernen"
		ButtonTool10.SharedPropsInternal.Category = "delKuF"
		'
		'ButtonTool11
		'
		Appearance154.Image = CType(resources.GetObject("Appearance132.Image"), Object)
		ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance154
		ButtonTool11.SharedPropsInternal.Caption = "Kopf- und Fußzeile"
		ButtonTool11.SharedPropsInternal.Category = "DLG"
		ButtonTool11.SharedPropsInternal.Enabled = False
		'
		'ButtonTool12
		'
		Appearance155.Image = CType(resources.GetObject("Appearance121.Image"), Object)
		ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance155
		ButtonTool12.SharedPropsInternal.Caption = "Format Seite"
		ButtonTool12.SharedPropsInternal.Category = "DLG"
		'
		'ButtonTool215
		'
		Appearance156.Image = CType(resources.GetObject("Appearance139.Image"), Object)
		ButtonTool215.SharedPropsInternal.AppearancesSmall.Appearance = Appearance156
		ButtonTool215.SharedPropsInternal.Caption = "Tabelle auswählen"
		ButtonTool215.SharedPropsInternal.Category = "TBL"
		'
		'ButtonTool220
		'
		ButtonTool220.SharedPropsInternal.Caption = "Anschrift"
		ButtonTool220.SharedPropsInternal.Category = "PLH"
		'
		'ButtonTool24
		'
		ButtonTool24.SharedPropsInternal.Caption = "Anrede"
		ButtonTool24.SharedPropsInternal.Category = "PLH"
		'
		'ButtonTool221
		'
		ButtonTool221.SharedPropsInternal.Caption = "Seite Nr"
		ButtonTool221.SharedPropsInternal.Category = "PLH"
		'
		'ButtonTool78
		'
		ButtonTool78.SharedPropsInternal.Caption = "Tagesdatum"
		ButtonTool78.SharedPropsInternal.Category = "PLH"
		'
		'ButtonTool234
		'
		Appearance145.Image = CType(resources.GetObject("Appearance89.Image"), Object)
		ButtonTool234.SharedPropsInternal.AppearancesSmall.Appearance = Appearance145
		ButtonTool234.SharedPropsInternal.Caption = "Druckmanager"
		'
		'ButtonTool274
		'
		Appearance159.Image = CType(resources.GetObject("Appearance142.Image"), Object)
		ButtonTool274.SharedPropsInternal.AppearancesSmall.Appearance = Appearance159
		ButtonTool274.SharedPropsInternal.Caption = "Linien ein-ausblenden"
		ButtonTool274.SharedPropsInternal.Category = "TBL"
		'
		'PopupMenuTool3
		'
		PopupMenuTool3.SharedPropsInternal.Caption = "Ansicht"
		'
		'ButtonTool240
		'
		Appearance161.Image = CType(resources.GetObject("Appearance147.Image"), Object)
		ButtonTool240.SharedPropsInternal.AppearancesSmall.Appearance = Appearance161
		ButtonTool240.SharedPropsInternal.Caption = "Format Textframe"
		ButtonTool240.SharedPropsInternal.Category = "TXF"
		'
		'ButtonTool379
		'
		Appearance162.Image = CType(resources.GetObject("Appearance145.Image"), Object)
		ButtonTool379.SharedPropsInternal.AppearancesSmall.Appearance = Appearance162
		ButtonTool379.SharedPropsInternal.Caption = "Format Grafik"
		ButtonTool379.SharedPropsInternal.Category = "DLG"
		'
		'ButtonTool380
		'
		Appearance163.Image = CType(resources.GetObject("Appearance146.Image"), Object)
		ButtonTool380.SharedPropsInternal.AppearancesSmall.Appearance = Appearance163
		ButtonTool380.SharedPropsInternal.Caption = "Textframe erstellen"
		ButtonTool380.SharedPropsInternal.Category = "TXF"
		'
		'PopupControlContainerTool3
		'
		PopupControlContainerTool3.SharedPropsInternal.Caption = "Etiketten blanko"
		'
		'PopupMenuTool4
		'
		PopupMenuTool4.SharedPropsInternal.Caption = "LabelClip"
		PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14})
		'
		'ButtonTool15
		'
		Appearance7889.Image = CType(resources.GetObject("Appearance150.Image"), Object)
		ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7889
		ButtonTool15.SharedPropsInternal.Caption = "Einfügen in Etikett"
		ButtonTool15.SharedPropsInternal.Category = "Edit"
		'
		'ButtonTool16
		'
		Appearance6.Image = CType(resources.GetObject("Appearance151.Image"), Object)
		ButtonTool16.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
		ButtonTool16.SharedPropsInternal.Caption = "Zeile anfügen"
		ButtonTool16.SharedPropsInternal.Category = "TBL"
		'
		'PopupColorPickerTool1
		'
		PopupColorPickerTool1.SelectedColor = System.Drawing.Color.Black
		Appearance8.Image = CType(resources.GetObject("Appearance101.Image"), Object)
		PopupColorPickerTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
		PopupColorPickerTool1.SharedPropsInternal.Caption = "Schriftfarbe"
		'
		'FontListTool1
		'
		FontListTool1.SharedPropsInternal.Caption = "Schriftart"
		'
		'StateButtonTool155
		'
		Appearance173.Image = CType(resources.GetObject("Appearance97.Image"), Object)
		StateButtonTool155.SharedPropsInternal.AppearancesSmall.Appearance = Appearance173
		StateButtonTool155.SharedPropsInternal.Caption = "Fett"
		StateButtonTool155.SharedPropsInternal.Category = "Font"
		'
		'StateButtonTool156
		'
		Appearance175.Image = CType(resources.GetObject("Appearance99.Image"), Object)
		StateButtonTool156.SharedPropsInternal.AppearancesSmall.Appearance = Appearance175
		StateButtonTool156.SharedPropsInternal.Caption = "Kursiv"
		StateButtonTool156.SharedPropsInternal.Category = "Font"
		'
		'StateButtonTool157
		'
		Appearance177.Image = CType(resources.GetObject("Appearance98.Image"), Object)
		StateButtonTool157.SharedPropsInternal.AppearancesSmall.Appearance = Appearance177
		StateButtonTool157.SharedPropsInternal.Caption = "Unterstrichen"
		StateButtonTool157.SharedPropsInternal.Category = "Font"
		'
		'StateButtonTool158
		'
		Appearance179.Image = CType(resources.GetObject("Appearance100.Image"), Object)
		StateButtonTool158.SharedPropsInternal.AppearancesSmall.Appearance = Appearance179
		StateButtonTool158.SharedPropsInternal.Caption = "Durchgestrichen"
		StateButtonTool158.SharedPropsInternal.Category = "Font"
		'
		'StateButtonTool159
		'
		StateButtonTool159.Checked = True
		StateButtonTool159.OptionSetKey = "FAlign"
		Appearance180.Image = CType(resources.GetObject("Appearance103.Image"), Object)
		StateButtonTool159.SharedPropsInternal.AppearancesSmall.Appearance = Appearance180
		StateButtonTool159.SharedPropsInternal.Caption = "Links"
		StateButtonTool159.SharedPropsInternal.Category = "dAlign"
		StateButtonTool159.Tag = CType(0, Short)
		'
		'StateButtonTool160
		'
		StateButtonTool160.OptionSetKey = "FAlign"
		Appearance181.Image = CType(resources.GetObject("Appearance104.Image"), Object)
		StateButtonTool160.SharedPropsInternal.AppearancesSmall.Appearance = Appearance181
		StateButtonTool160.SharedPropsInternal.Caption = "Rechts"
		StateButtonTool160.SharedPropsInternal.Category = "dAlign"
		StateButtonTool160.Tag = CType(0, Short)
		'
		'StateButtonTool161
		'
		StateButtonTool161.OptionSetKey = "FAlign"
		Appearance182.Image = CType(resources.GetObject("Appearance105.Image"), Object)
		StateButtonTool161.SharedPropsInternal.AppearancesSmall.Appearance = Appearance182
		StateButtonTool161.SharedPropsInternal.Caption = "Zentriert"
		StateButtonTool161.SharedPropsInternal.Category = "dAlign"
		StateButtonTool161.Tag = CType(0, Short)
		'
		'StateButtonTool162
		'
		StateButtonTool162.OptionSetKey = "FAlign"
		Appearance183.Image = CType(resources.GetObject("Appearance106.Image"), Object)
		StateButtonTool162.SharedPropsInternal.AppearancesSmall.Appearance = Appearance183
		StateButtonTool162.SharedPropsInternal.Caption = "Blocksatz"
		StateButtonTool162.SharedPropsInternal.Category = "dAlign"
		StateButtonTool162.SharedPropsInternal.Tag = CType(0, Short)
		StateButtonTool162.Tag = CType(0, Short)
		'
		'ControlContainerTool1
		'
		ControlContainerTool1.ControlName = "UNumFontSize"
		ControlContainerTool1.SharedPropsInternal.ToolTipText = "Schriftgrad"
		ControlContainerTool1.SharedPropsInternal.Width = 77
		'
		'StateButtonTool163
		'
		Appearance184.Image = CType(resources.GetObject("Appearance107.Image"), Object)
		StateButtonTool163.SharedPropsInternal.AppearancesSmall.Appearance = Appearance184
		StateButtonTool163.SharedPropsInternal.Caption = "Nummerierung"
		StateButtonTool163.SharedPropsInternal.Category = "FontList"
		'
		'StateButtonTool164
		'
		Appearance185.Image = CType(resources.GetObject("Appearance108.Image"), Object)
		StateButtonTool164.SharedPropsInternal.AppearancesSmall.Appearance = Appearance185
		StateButtonTool164.SharedPropsInternal.Caption = "Aufzählungszeichen"
		StateButtonTool164.SharedPropsInternal.Category = "FontList"
		'
		'StateButtonTool165
		'
		Appearance186.Image = CType(resources.GetObject("Appearance119.Image"), Object)
		StateButtonTool165.SharedPropsInternal.AppearancesSmall.Appearance = Appearance186
		StateButtonTool165.SharedPropsInternal.Caption = "Steuerzeichen"
		StateButtonTool165.SharedPropsInternal.ToolTipText = "Steuerzeichen (ein - aus)."
		'
		'StateButtonTool277
		'
		StateButtonTool277.Checked = True
		StateButtonTool277.OptionSetKey = "pgFormat"
		StateButtonTool277.SharedPropsInternal.AllowMultipleInstances = False
		StateButtonTool277.SharedPropsInternal.Caption = "Hochformat"
		StateButtonTool277.SharedPropsInternal.Category = "pgFormat"
		'
		'StateButtonTool278
		'
		StateButtonTool278.OptionSetKey = "pgFormat"
		StateButtonTool278.SharedPropsInternal.Caption = "Querformat"
		StateButtonTool278.SharedPropsInternal.Category = "pgFormat"
		'
		'ControlContainerTool2
		'
		ControlContainerTool2.ControlName = "panPGMargin"
		Appearance189.BackColor = System.Drawing.Color.Transparent
		Appearance189.BackColor2 = System.Drawing.Color.Transparent
		ControlContainerTool2.SharedPropsInternal.AppearancesSmall.HotTrackAppearanceOnRibbonGroup = Appearance189
		ControlContainerTool2.SharedPropsInternal.Width = 250
		'
		'ControlContainerTool3
		'
		ControlContainerTool3.ControlName = "panPGSize"
		ControlContainerTool3.SharedPropsInternal.Width = 132
		'
		'ButtonTool95885
		'
		Appearance190.Image = CType(resources.GetObject("Appearance148.Image"), Object)
		ButtonTool95885.SharedPropsInternal.AppearancesSmall.Appearance = Appearance190
		ButtonTool95885.SharedPropsInternal.Caption = "Textfeld löschen"
		'
		'ButtonTool92
		'
		Appearance9.Image = CType(resources.GetObject("Appearance149.Image"), Object)
		ButtonTool92.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
		ButtonTool92.SharedPropsInternal.Caption = "Textfeld - Info"
		'
		'PopupMenuTool12
		'
		PopupMenuTool12.SharedPropsInternal.Caption = "Textfeld"
		PopupMenuTool12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool104, ButtonTool106})
		'
		'ButtonTool101
		'
		Appearance209.Image = CType(resources.GetObject("Appearance152.Image"), Object)
		ButtonTool101.SharedPropsInternal.AppearancesSmall.Appearance = Appearance209
		ButtonTool101.SharedPropsInternal.Caption = "Tiefgestellt"
		ButtonTool101.SharedPropsInternal.Category = "BsLine"
		ButtonTool101.SharedPropsInternal.Tag = CType(-60, Short)
		'
		'ButtonTool107
		'
		Appearance210.Image = CType(resources.GetObject("Appearance153.Image"), Object)
		ButtonTool107.SharedPropsInternal.AppearancesSmall.Appearance = Appearance210
		ButtonTool107.SharedPropsInternal.Caption = "Normal"
		ButtonTool107.SharedPropsInternal.Category = "BsLine"
		ButtonTool107.SharedPropsInternal.Tag = CType(0, Short)
		'
		'PopupMenuTool13
		'
		PopupMenuTool13.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.SegmentedStateButton
		Appearance5455.Image = CType(resources.GetObject("Appearance102.Image"), Object)
		PopupMenuTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5455
		PopupMenuTool13.SharedPropsInternal.Caption = "Hochgestellt"
		PopupMenuTool13.SharedPropsInternal.Category = "BsLine"
		PopupMenuTool13.SharedPropsInternal.Tag = CType(60, Short)
		PopupMenuTool13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool103, ButtonTool105})
		'
		'ButtonTool134445
		'
		Appearance9545.Image = CType(resources.GetObject("Appearance33.Image"), Object)
		ButtonTool134445.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9545
		ButtonTool134445.SharedPropsInternal.Caption = "Textbausteine anzeigen"
		ButtonTool134445.SharedPropsInternal.Tag = CType(0, Short)
		ButtonTool134445.SharedPropsInternal.ToolTipText = "Textbausteine anzeigen (alternativ: Auswahl mit der ""F3""-Taste oder der Tastenkom" & _
				"bination ""ALT"" und ""A"")."
		'
		'ButtonTool645556
		'
		Appearance878.Image = CType(resources.GetObject("Appearance51.Image"), Object)
		ButtonTool645556.SharedPropsInternal.AppearancesSmall.Appearance = Appearance878
		ButtonTool645556.SharedPropsInternal.Caption = "Als Textbaustein speichern"
		ButtonTool645556.SharedPropsInternal.ToolTipText = "Markierten Text als Textbaustein speichern."
		'
		'ButtonTool1345455
		'
		Appearance7545.Image = CType(resources.GetObject("Appearance52.Image"), Object)
		ButtonTool1345455.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7545
		ButtonTool1345455.SharedPropsInternal.Caption = "Schriftfarbe übernehmen"
		'
		'ButtonTool6454457
		'
		Appearance4545.Image = CType(resources.GetObject("Appearance72.Image"), Object)
		ButtonTool6454457.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4545
		ButtonTool6454457.SharedPropsInternal.Caption = "Vorlagen anzeigen"
		ButtonTool6454457.SharedPropsInternal.Tag = CType(1, Short)
		'
		'ButtonTool655
		'
		ButtonTool655.SharedPropsInternal.Caption = "Leeres Dokument erstellen"
		ButtonTool655.SharedPropsInternal.Category = "TMPL"
		ButtonTool655.SharedPropsInternal.Tag = CType(0, Short)
		'
		'ButtonTool8455
		'
		ButtonTool8455.SharedPropsInternal.Caption = "Aktuelles Dokument überschreiben"
		ButtonTool8455.SharedPropsInternal.Category = "TMPL"
		ButtonTool8455.SharedPropsInternal.Tag = CType(1, Short)
		'
		'ButtonTool656
		'
		ButtonTool656.SharedPropsInternal.Caption = "Neues Dokument erstellen - Anschrift und Betreff übernehmen (Doppelklick)"
		ButtonTool656.SharedPropsInternal.Category = "TMPL"
		ButtonTool656.SharedPropsInternal.Tag = CType(2, Short)
		ButtonTool656.SharedPropsInternal.ToolTipText = "Neues Dokument erstellen und aktuelle Anschrift sowie Betreff übertragen."
		'
		'PopupMenuTool32
		'
		PopupMenuTool32.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
		PopupMenuTool32.SharedPropsInternal.Caption = "Vorlage übernehmen"
		PopupMenuTool32.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6457, ButtonTool64576, ButtonTool65675})
		'
		'ButtonTool34
		'
		Appearance43.Image = CType(resources.GetObject("Appearance71.Image"), Object)
		ButtonTool34.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
		ButtonTool34.SharedPropsInternal.Caption = "Importieren (öffnen und überschreiben)"
		ButtonTool34.SharedPropsInternal.ToolTipText = "Inhalt des aktuellen Dokuments ersetzen."
		'
		'ButtonTool77
		'
		Appearance44.Image = CType(resources.GetObject("Appearance73.Image"), Object)
		ButtonTool77.SharedPropsInternal.AppearancesSmall.Appearance = Appearance44
		ButtonTool77.SharedPropsInternal.Caption = "E-Mail (PDF)"
		ButtonTool77.SharedPropsInternal.Category = "email"
		ButtonTool77.SharedPropsInternal.ToolTipText = "Dokument als E-Mail im Format PDF (Adobe Acrobat) versenden."
		'
		'ButtonTool86
		'
		Appearance45.Image = CType(resources.GetObject("Appearance74.Image"), Object)
		ButtonTool86.SharedPropsInternal.AppearancesSmall.Appearance = Appearance45
		ButtonTool86.SharedPropsInternal.Caption = "E-Mail (MS Word DOC)"
		ButtonTool86.SharedPropsInternal.Category = "email"
		ButtonTool86.SharedPropsInternal.ToolTipText = "Dokument als E-Mail im Format DOC (Microsoft Word) versenden."
		'
		'ButtonTool87
		'
		Appearance46.Image = CType(resources.GetObject("Appearance75.Image"), Object)
		ButtonTool87.SharedPropsInternal.AppearancesSmall.Appearance = Appearance46
		ButtonTool87.SharedPropsInternal.Caption = "E-Mail (MS Word DOCX)"
		ButtonTool87.SharedPropsInternal.Category = "email"
		ButtonTool87.SharedPropsInternal.ToolTipText = "Dokument als E-Mail im Format DOCX (Microsoft Word) versenden."
		'
		'PopupControlContainerTool4
		'
		PopupControlContainerTool4.ControlName = "SdsSpecialCharSelector1"
		PopupControlContainerTool4.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
		Appearance47.Image = CType(resources.GetObject("Appearance76.Image"), Object)
		PopupControlContainerTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance47
		PopupControlContainerTool4.SharedPropsInternal.Caption = "Sonderzeichen"
		'
		'StateButtonTool115
		'
		Appearance39.Image = CType(resources.GetObject("Appearance78.Image"), Object)
		StateButtonTool115.SharedPropsInternal.AppearancesSmall.Appearance = Appearance39
		StateButtonTool115.SharedPropsInternal.Caption = "Doppelt unterstrichen"
		StateButtonTool115.SharedPropsInternal.Category = "Font"
		'
		'ButtonTool118
		'
		Appearance48.Image = CType(resources.GetObject("Appearance77.Image"), Object)
		ButtonTool118.SharedPropsInternal.AppearancesLarge.Appearance = Appearance48
		Appearance49.Image = CType(resources.GetObject("Appearance79.Image"), Object)
		ButtonTool118.SharedPropsInternal.AppearancesSmall.Appearance = Appearance49
		ButtonTool118.SharedPropsInternal.Caption = "Drucken"
		'
		'PopupControlContainerTool5
		'
		PopupControlContainerTool5.ControlName = "panPrintCopies"
		PopupControlContainerTool5.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
		Appearance50.Image = CType(resources.GetObject("Appearance86.Image"), Object)
		PopupControlContainerTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance50
		PopupControlContainerTool5.SharedPropsInternal.Caption = "Exemplare"
		PopupControlContainerTool5.SharedPropsInternal.ToolTipText = "Anzahl der zu druckenden Exemplare bzw. Kopien festlegen."
		'
		'UltraToolbarsManager1
		'
		Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool4, ButtonTool5, ButtonTool283, PopupMenuTool6, PopupMenuTool7, ButtonTool31, ButtonTool139, ButtonTool141, ButtonTool142, ButtonTool133, ButtonTool134, ButtonTool184, ButtonTool185, PopupMenuTool8, ButtonTool9, PopupMenuTool9, ButtonTool60, ButtonTool138, ButtonTool223, ButtonTool224, ButtonTool259, ButtonTool260, ButtonTool269, ButtonTool270, ButtonTool271, ButtonTool88888, ButtonTool293, ButtonTool294, ButtonTool299, ButtonTool300, ButtonTool99, ButtonTool100, PopupMenuTool10, StateButtonTool3, PopupMenuTool11, ButtonTool3, ButtonTool36, ButtonTool37, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool215, ButtonTool220, ButtonTool24, ButtonTool221, ButtonTool78, ButtonTool234, ButtonTool274, PopupMenuTool3, ButtonTool240, ButtonTool379, ButtonTool380, PopupControlContainerTool3, PopupMenuTool4, ButtonTool15, ButtonTool16, PopupColorPickerTool1, FontListTool1, StateButtonTool155, StateButtonTool156, StateButtonTool157, StateButtonTool158, StateButtonTool159, StateButtonTool160, StateButtonTool161, StateButtonTool162, ControlContainerTool1, StateButtonTool163, StateButtonTool164, StateButtonTool165, StateButtonTool277, StateButtonTool278, ControlContainerTool2, ControlContainerTool3, ButtonTool95885, ButtonTool92, PopupMenuTool12, ButtonTool101, ButtonTool107, PopupMenuTool13, ButtonTool134445, ButtonTool645556, ButtonTool1345455, ButtonTool6454457, ButtonTool655, ButtonTool8455, ButtonTool656, PopupMenuTool32, ButtonTool34, ButtonTool77, ButtonTool86, ButtonTool87, PopupControlContainerTool4, StateButtonTool115, ButtonTool118, PopupControlContainerTool5})

	End Sub

End Class
