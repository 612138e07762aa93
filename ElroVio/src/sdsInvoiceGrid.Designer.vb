Partial Class sdsInvoiceGrid
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sdsInvoiceGrid))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridLayout1 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout()
        Dim UltraGridLayout2 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout()
        Dim UltraGridLayout3 As Infragistics.Win.UltraWinGrid.UltraGridLayout = New Infragistics.Win.UltraWinGrid.UltraGridLayout()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Status")
        Dim OptionSet2 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("FMenu")
        Dim OptionSet3 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("txtFilter")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("addR")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copy")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("cloneA")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("cloneR")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("cloneTRK")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Storno")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Status")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZE")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZEComplete")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popPrintCopies")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DruckenLS")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DruckenV")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_doc")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_pdf")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("letter")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_blanc")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printLabel")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("a_row")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("resetLayout")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar2")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDatei")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menLetter")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menPrint")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popAnzeige")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menBeleg")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copy")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZE")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Storno")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copy")
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("cloneA")
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("cloneR")
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menWandeln")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("cloneA")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("cloneR")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("multiCloneR")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Storno")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZE")
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DruckenLS")
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DruckenV")
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBLall")
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBLsel")
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Storno")
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDrucken")
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBLsel")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBLall")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popFltStatus")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FLTZ")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FLTM")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FLTO")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FLTSO")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FLTTZ")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FLTO")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FLTZ")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FLTTZ")
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FLTM")
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FLTSO")
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("resetLayout")
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("popAnzeige")
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("resetSort")
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("resetLayout")
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("a_row")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("autofit", "")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("resetSort")
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("letter")
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exportXLS")
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZEComplete")
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_pdf")
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_doc")
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_blanc")
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Status")
        Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("a_row")
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("cloneTRK")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_docx")
        Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menDatei")
        Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("addR")
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool80 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("copy")
        Dim ButtonTool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("del")
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZE")
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZEComplete")
        Dim ButtonTool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Status")
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("kStatus")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("doZEARF")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ChangeToTRK")
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menWandeln")
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menProjectRelation")
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("projectNrRemove")
        Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menProjectRelation")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("projectNrSet")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("projectNrSearch")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("projectNrSet")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("projectNrSearch")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("projectNrRemove")
        Dim PopupMenuTool16 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menPrint")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DruckenV")
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DruckenLS")
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printLabel")
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBLsel")
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("druckBLall")
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("exportXLS")
        Dim PopupMenuTool17 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menLetter")
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("letter")
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_blanc")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Per E-Mail versenden:")
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_docx")
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_doc")
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mail_pdf")
        Dim ButtonTool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printLabel")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Per E-Mail versenden:")
        Dim ButtonTool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addAR")
        Dim ButtonTool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addAZ")
        Dim ButtonTool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addARP")
        Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addARF1")
        Dim ButtonTool111 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTR")
        Dim PopupMenuTool18 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("addR")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool112 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool113 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addAR")
        Dim ButtonTool114 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addARP")
        Dim ButtonTool115 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addAZ")
        Dim ButtonTool116 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTR")
        Dim ButtonTool117 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addARF1")
        Dim ButtonTool118 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("cloneTRK")
        Dim ButtonTool119 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("doZEARF")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popPrintCopies")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool120 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("printLabel")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("autofit", "")
        Dim ButtonTool121 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("kStatus")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool122 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("multiCloneR")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool123 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ChangeToTRK")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TLPPreviewID = New System.Windows.Forms.TableLayoutPanel()
        Me.numProjektR = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPNR = New Infragistics.Win.Misc.UltraLabel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblProjektR = New Infragistics.Win.Misc.UltraLabel()
        Me.numProjekt = New Infragistics.Win.Misc.UltraLabel()
        Me.numRechnung = New Infragistics.Win.Misc.UltraButton()
        Me.lblABNr = New Infragistics.Win.Misc.UltraLabel()
        Me.numAngebot = New Infragistics.Win.Misc.UltraButton()
        Me.lblRNR = New Infragistics.Win.Misc.UltraLabel()
        Me.numAuftrag = New Infragistics.Win.Misc.UltraButton()
        Me.lblANR = New Infragistics.Win.Misc.UltraLabel()
        Me.TLPPreviewPayment = New System.Windows.Forms.TableLayoutPanel()
        Me.lblProjektGesamt = New Infragistics.Win.Misc.UltraLabel()
        Me.numOP = New Infragistics.Win.Misc.UltraLabel()
        Me.lblOP = New Infragistics.Win.Misc.UltraLabel()
        Me.numZAB = New Infragistics.Win.Misc.UltraLabel()
        Me.lblZAB = New Infragistics.Win.Misc.UltraLabel()
        Me.numZE = New Infragistics.Win.Misc.UltraLabel()
        Me.lblZE = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMK = New Infragistics.Win.Misc.UltraLabel()
        Me.numMK = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.PreviewKunde = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.SplitContainerZV = New System.Windows.Forms.SplitContainer()
        Me.UltraGridZE = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGridM = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me._FListe_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Images16 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me._FListe_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FListe_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FListe_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.sdsInvoiceGrid_Fill_Panel = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBoxPrintCopies = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LabelAnzahl = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.SdsPrintCopiesDialog1 = New sdsPrintCopiesDialog()
        Me.TemplateTaskList1 = New templateTaskList()
        Me.TemplatePhones = New templatePhones()
        Me.TemplatePhonesAP = New templatePhones()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TLPPreviewID.SuspendLayout()
        Me.TLPPreviewPayment.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.SplitContainerZV.Panel1.SuspendLayout()
        Me.SplitContainerZV.Panel2.SuspendLayout()
        Me.SplitContainerZV.SuspendLayout()
        CType(Me.UltraGridZE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGridM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sdsInvoiceGrid_Fill_Panel.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.GroupBoxPrintCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPrintCopies.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.UltraTabPageControl1.Controls.Add(Me.UltraPanel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 1)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(669, 131)
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraPanel1.Appearance = Appearance2
        Me.UltraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraPanel1.ClientArea.Controls.Add(Me.TableLayoutPanel1)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(669, 131)
        Me.UltraPanel1.TabIndex = 6
        Me.UltraPanel1.UseAppStyling = False
        Me.UltraPanel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.TLPPreviewID, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TLPPreviewPayment, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UltraButton1, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.PreviewKunde, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.MaximumSize = New System.Drawing.Size(700, 0)
        Me.TableLayoutPanel1.MinimumSize = New System.Drawing.Size(530, 120)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(669, 131)
        Me.TableLayoutPanel1.TabIndex = 9
        Me.TLPPreviewID.ColumnCount = 2
        Me.TLPPreviewID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 99.0!))
        Me.TLPPreviewID.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLPPreviewID.Controls.Add(Me.numProjektR, 1, 4)
        Me.TLPPreviewID.Controls.Add(Me.lblPNR, 0, 3)
        Me.TLPPreviewID.Controls.Add(Me.lblProjektR, 0, 4)
        Me.TLPPreviewID.Controls.Add(Me.numProjekt, 1, 3)
        Me.TLPPreviewID.Controls.Add(Me.numRechnung, 1, 2)
        Me.TLPPreviewID.Controls.Add(Me.lblABNr, 0, 0)
        Me.TLPPreviewID.Controls.Add(Me.numAngebot, 1, 1)
        Me.TLPPreviewID.Controls.Add(Me.lblRNR, 0, 2)
        Me.TLPPreviewID.Controls.Add(Me.numAuftrag, 1, 0)
        Me.TLPPreviewID.Controls.Add(Me.lblANR, 0, 1)
        Me.TLPPreviewID.Dock = System.Windows.Forms.DockStyle.Left
        Me.TLPPreviewID.Location = New System.Drawing.Point(8, 8)
        Me.TLPPreviewID.Name = "TLPPreviewID"
        Me.TLPPreviewID.RowCount = 5
        Me.TLPPreviewID.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLPPreviewID.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLPPreviewID.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLPPreviewID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TLPPreviewID.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLPPreviewID.Size = New System.Drawing.Size(220, 120)
        Me.TLPPreviewID.TabIndex = 7
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.ForeColor = System.Drawing.Color.DimGray
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Appearance3.TextVAlignAsString = "Middle"
        Me.numProjektR.Appearance = Appearance3
        Me.numProjektR.AutoSize = True
        Me.numProjektR.Dock = System.Windows.Forms.DockStyle.Top
        Me.numProjektR.Location = New System.Drawing.Point(102, 95)
        Me.numProjektR.Name = "numProjektR"
        Me.numProjektR.Padding = New System.Drawing.Size(1, 0)
        Me.numProjektR.Size = New System.Drawing.Size(115, 14)
        Me.numProjektR.TabIndex = 38
        Me.numProjektR.Text = "0"
        Me.numProjektR.UseAppStyling = False
        Me.numProjektR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.numProjektR.Visible = False
        Me.lblPNR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.ForeColor = System.Drawing.Color.DimGray
        Appearance4.Image = "Projekt 7c.ico"
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.lblPNR.Appearance = Appearance4
        Me.lblPNR.ImageList = Me.ImageList1
        Me.lblPNR.Location = New System.Drawing.Point(6, 72)
        Me.lblPNR.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.lblPNR.MinimumSize = New System.Drawing.Size(90, 0)
        Me.lblPNR.Name = "lblPNR"
        Me.lblPNR.Padding = New System.Drawing.Size(1, 0)
        Me.lblPNR.Size = New System.Drawing.Size(90, 16)
        Me.lblPNR.TabIndex = 39
        Me.lblPNR.Text = "Projekt Nr.:"
        Me.lblPNR.UseAppStyling = False
        Me.lblPNR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lblPNR.Visible = False
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "preview.ico")
        Me.ImageList1.Images.SetKeyName(9, "preview_small_gray.ico")
        Me.ImageList1.Images.SetKeyName(10, "left.ico")
        Me.ImageList1.Images.SetKeyName(11, "right.ico")
        Me.ImageList1.Images.SetKeyName(12, "leer_16_16.ico")
        Me.ImageList1.Images.SetKeyName(13, "Projekt 7c.ico")
        Me.ImageList1.Images.SetKeyName(14, "info_Kandy_red_2.ico")
        Me.lblProjektR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.ForeColor = System.Drawing.Color.DimGray
        Appearance5.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.lblProjektR.Appearance = Appearance5
        Me.lblProjektR.AutoSize = True
        Me.lblProjektR.Location = New System.Drawing.Point(27, 95)
        Me.lblProjektR.Name = "lblProjektR"
        Me.lblProjektR.Padding = New System.Drawing.Size(1, 0)
        Me.lblProjektR.Size = New System.Drawing.Size(69, 14)
        Me.lblProjektR.TabIndex = 37
        Me.lblProjektR.Text = "Letzte R Nr.:"
        Me.lblProjektR.UseAppStyling = False
        Me.lblProjektR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lblProjektR.Visible = False
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance6.ForeColor = System.Drawing.Color.DimGray
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance6.TextVAlignAsString = "Middle"
        Me.numProjekt.Appearance = Appearance6
        Me.numProjekt.AutoSize = True
        Me.numProjekt.BackColorInternal = System.Drawing.Color.Transparent
        Me.numProjekt.Dock = System.Windows.Forms.DockStyle.Top
        Me.numProjekt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numProjekt.Location = New System.Drawing.Point(102, 72)
        Me.numProjekt.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.numProjekt.Name = "numProjekt"
        Me.numProjekt.Padding = New System.Drawing.Size(1, 0)
        Me.numProjekt.Size = New System.Drawing.Size(115, 14)
        Me.numProjekt.TabIndex = 40
        Me.numProjekt.Text = "0"
        Me.numProjekt.UseAppStyling = False
        Me.numProjekt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.numProjekt.Visible = False
        Me.numRechnung.AcceptsFocus = False
        Appearance7.ForeColor = System.Drawing.Color.DimGray
        Appearance7.Image = "preview_small_gray.ico"
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.numRechnung.Appearance = Appearance7
        Me.numRechnung.AutoSize = True
        Me.numRechnung.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.numRechnung.Dock = System.Windows.Forms.DockStyle.Top
        Appearance8.Image = "preview.ico"
        Me.numRechnung.HotTrackAppearance = Appearance8
        Me.numRechnung.ImageList = Me.ImageList1
        Me.numRechnung.Location = New System.Drawing.Point(102, 46)
        Me.numRechnung.Margin = New System.Windows.Forms.Padding(3, 0, 3, 1)
        Me.numRechnung.Name = "numRechnung"
        Me.numRechnung.Size = New System.Drawing.Size(115, 20)
        Me.numRechnung.TabIndex = 38
        Me.numRechnung.TabStop = False
        Me.numRechnung.Text = "0"
        Me.numRechnung.UseAppStyling = False
        Me.numRechnung.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.numRechnung.WrapText = False
        Me.lblABNr.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.ForeColor = System.Drawing.Color.DimGray
        Appearance9.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.lblABNr.Appearance = Appearance9
        Me.lblABNr.AutoSize = True
        Me.lblABNr.Location = New System.Drawing.Point(32, 4)
        Me.lblABNr.Name = "lblABNr"
        Me.lblABNr.Padding = New System.Drawing.Size(1, 0)
        Me.lblABNr.Size = New System.Drawing.Size(64, 14)
        Me.lblABNr.TabIndex = 35
        Me.lblABNr.Text = "Auftrag Nr.:"
        Me.lblABNr.UseAppStyling = False
        Me.lblABNr.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.numAngebot.AcceptsFocus = False
        Appearance10.ForeColor = System.Drawing.Color.DimGray
        Appearance10.Image = "preview_small_gray.ico"
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.numAngebot.Appearance = Appearance10
        Me.numAngebot.AutoSize = True
        Me.numAngebot.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.numAngebot.Dock = System.Windows.Forms.DockStyle.Top
        Appearance11.Image = "preview.ico"
        Me.numAngebot.HotTrackAppearance = Appearance11
        Me.numAngebot.ImageList = Me.ImageList1
        Me.numAngebot.Location = New System.Drawing.Point(102, 23)
        Me.numAngebot.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.numAngebot.Name = "numAngebot"
        Me.numAngebot.Size = New System.Drawing.Size(115, 20)
        Me.numAngebot.TabIndex = 0
        Me.numAngebot.TabStop = False
        Me.numAngebot.Text = "0"
        Me.numAngebot.UseAppStyling = False
        Me.numAngebot.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.numAngebot.WrapText = False
        Me.lblRNR.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.ForeColor = System.Drawing.Color.DimGray
        Appearance12.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.lblRNR.Appearance = Appearance12
        Me.lblRNR.AutoSize = True
        Me.lblRNR.Location = New System.Drawing.Point(17, 49)
        Me.lblRNR.Name = "lblRNR"
        Me.lblRNR.Padding = New System.Drawing.Size(1, 0)
        Me.lblRNR.Size = New System.Drawing.Size(79, 14)
        Me.lblRNR.TabIndex = 36
        Me.lblRNR.Text = "Rechnung Nr.:"
        Me.lblRNR.UseAppStyling = False
        Me.lblRNR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.numAuftrag.AcceptsFocus = False
        Appearance13.ForeColor = System.Drawing.Color.DimGray
        Appearance13.Image = "preview_small_gray.ico"
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.numAuftrag.Appearance = Appearance13
        Me.numAuftrag.AutoSize = True
        Me.numAuftrag.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.numAuftrag.Dock = System.Windows.Forms.DockStyle.Top
        Appearance14.Image = "preview.ico"
        Me.numAuftrag.HotTrackAppearance = Appearance14
        Me.numAuftrag.ImageList = Me.ImageList1
        Me.numAuftrag.Location = New System.Drawing.Point(102, 0)
        Me.numAuftrag.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.numAuftrag.Name = "numAuftrag"
        Me.numAuftrag.Size = New System.Drawing.Size(115, 20)
        Me.numAuftrag.TabIndex = 37
        Me.numAuftrag.TabStop = False
        Me.numAuftrag.Text = "0"
        Me.numAuftrag.UseAppStyling = False
        Me.numAuftrag.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.numAuftrag.WrapText = False
        Me.lblANR.Anchor = System.Windows.Forms.AnchorStyles.Right
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.ForeColor = System.Drawing.Color.DimGray
        Appearance15.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.lblANR.Appearance = Appearance15
        Me.lblANR.AutoSize = True
        Me.lblANR.Location = New System.Drawing.Point(26, 27)
        Me.lblANR.Name = "lblANR"
        Me.lblANR.Padding = New System.Drawing.Size(1, 0)
        Me.lblANR.Size = New System.Drawing.Size(70, 14)
        Me.lblANR.TabIndex = 34
        Me.lblANR.Text = "Angebot Nr.:"
        Me.lblANR.UseAppStyling = False
        Me.lblANR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TLPPreviewPayment.ColumnCount = 2
        Me.TLPPreviewPayment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TLPPreviewPayment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLPPreviewPayment.Controls.Add(Me.lblProjektGesamt, 0, 4)
        Me.TLPPreviewPayment.Controls.Add(Me.numOP, 1, 3)
        Me.TLPPreviewPayment.Controls.Add(Me.lblOP, 0, 3)
        Me.TLPPreviewPayment.Controls.Add(Me.numZAB, 1, 2)
        Me.TLPPreviewPayment.Controls.Add(Me.lblZAB, 0, 2)
        Me.TLPPreviewPayment.Controls.Add(Me.numZE, 1, 1)
        Me.TLPPreviewPayment.Controls.Add(Me.lblZE, 0, 1)
        Me.TLPPreviewPayment.Controls.Add(Me.lblMK, 0, 0)
        Me.TLPPreviewPayment.Controls.Add(Me.numMK, 1, 0)
        Me.TLPPreviewPayment.Dock = System.Windows.Forms.DockStyle.Left
        Me.TLPPreviewPayment.Location = New System.Drawing.Point(476, 8)
        Me.TLPPreviewPayment.Name = "TLPPreviewPayment"
        Me.TLPPreviewPayment.RowCount = 5
        Me.TLPPreviewPayment.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLPPreviewPayment.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLPPreviewPayment.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TLPPreviewPayment.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TLPPreviewPayment.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLPPreviewPayment.Size = New System.Drawing.Size(190, 120)
        Me.TLPPreviewPayment.TabIndex = 8
        Me.lblProjektGesamt.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.BackColorAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance16.ForeColor = System.Drawing.Color.DimGray
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.lblProjektGesamt.Appearance = Appearance16
        Me.lblProjektGesamt.AutoSize = True
        Me.lblProjektGesamt.BackColorInternal = System.Drawing.Color.Transparent
        Me.TLPPreviewPayment.SetColumnSpan(Me.lblProjektGesamt, 2)
        Me.lblProjektGesamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjektGesamt.Location = New System.Drawing.Point(51, 91)
        Me.lblProjektGesamt.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.lblProjektGesamt.Name = "lblProjektGesamt"
        Me.lblProjektGesamt.Padding = New System.Drawing.Size(1, 0)
        Me.lblProjektGesamt.Size = New System.Drawing.Size(87, 14)
        Me.lblProjektGesamt.TabIndex = 22
        Me.lblProjektGesamt.Text = "- Gesamtstand -"
        Me.lblProjektGesamt.UseAppStyling = False
        Me.lblProjektGesamt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lblProjektGesamt.Visible = False
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.DimGray
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.numOP.Appearance = Appearance17
        Me.numOP.BackColorInternal = System.Drawing.Color.Transparent
        Me.numOP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numOP.Location = New System.Drawing.Point(80, 69)
        Me.numOP.Margin = New System.Windows.Forms.Padding(5, 6, 3, 3)
        Me.numOP.Name = "numOP"
        Me.numOP.Size = New System.Drawing.Size(107, 11)
        Me.numOP.TabIndex = 21
        Me.numOP.Text = "0,00"
        Me.numOP.UseAppStyling = False
        Me.numOP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lblOP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.ForeColor = System.Drawing.Color.DimGray
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblOP.Appearance = Appearance18
        Me.lblOP.AutoSize = True
        Me.lblOP.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOP.Location = New System.Drawing.Point(34, 69)
        Me.lblOP.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.lblOP.Name = "lblOP"
        Me.lblOP.Size = New System.Drawing.Size(38, 11)
        Me.lblOP.TabIndex = 19
        Me.lblOP.Text = "Saldo:"
        Me.lblOP.UseAppStyling = False
        Me.lblOP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance19.ForeColor = System.Drawing.Color.DimGray
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.numZAB.Appearance = Appearance19
        Me.numZAB.BackColorInternal = System.Drawing.Color.Transparent
        Me.numZAB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numZAB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numZAB.Location = New System.Drawing.Point(80, 46)
        Me.numZAB.Margin = New System.Windows.Forms.Padding(5, 3, 3, 3)
        Me.numZAB.Name = "numZAB"
        Me.numZAB.Size = New System.Drawing.Size(107, 14)
        Me.numZAB.TabIndex = 20
        Me.numZAB.Text = "0,00"
        Me.numZAB.UseAppStyling = False
        Me.numZAB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lblZAB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance20.ForeColor = System.Drawing.Color.DimGray
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblZAB.Appearance = Appearance20
        Me.lblZAB.AutoSize = True
        Me.lblZAB.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZAB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZAB.Location = New System.Drawing.Point(5, 46)
        Me.lblZAB.Name = "lblZAB"
        Me.lblZAB.Size = New System.Drawing.Size(67, 14)
        Me.lblZAB.TabIndex = 18
        Me.lblZAB.Text = "Ausgebucht:"
        Me.lblZAB.UseAppStyling = False
        Me.lblZAB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance21.ForeColor = System.Drawing.Color.DimGray
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.numZE.Appearance = Appearance21
        Me.numZE.BackColorInternal = System.Drawing.Color.Transparent
        Me.numZE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numZE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numZE.Location = New System.Drawing.Point(80, 26)
        Me.numZE.Margin = New System.Windows.Forms.Padding(5, 3, 3, 3)
        Me.numZE.Name = "numZE"
        Me.numZE.Size = New System.Drawing.Size(107, 14)
        Me.numZE.TabIndex = 21
        Me.numZE.Text = "0,00"
        Me.numZE.UseAppStyling = False
        Me.numZE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lblZE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance22.ForeColor = System.Drawing.Color.DimGray
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblZE.Appearance = Appearance22
        Me.lblZE.AutoSize = True
        Me.lblZE.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZE.Location = New System.Drawing.Point(27, 26)
        Me.lblZE.Name = "lblZE"
        Me.lblZE.Size = New System.Drawing.Size(45, 14)
        Me.lblZE.TabIndex = 16
        Me.lblZE.Text = "Bezahlt:"
        Me.lblZE.UseAppStyling = False
        Me.lblZE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lblMK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance23.ForeColor = System.Drawing.Color.DimGray
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblMK.Appearance = Appearance23
        Me.lblMK.AutoSize = True
        Me.lblMK.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMK.Location = New System.Drawing.Point(3, 6)
        Me.lblMK.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.lblMK.Name = "lblMK"
        Me.lblMK.Size = New System.Drawing.Size(69, 14)
        Me.lblMK.TabIndex = 17
        Me.lblMK.Text = "Mahnkosten:"
        Me.lblMK.UseAppStyling = False
        Me.lblMK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance24.ForeColor = System.Drawing.Color.DimGray
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.numMK.Appearance = Appearance24
        Me.numMK.BackColorInternal = System.Drawing.Color.Transparent
        Me.numMK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numMK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMK.Location = New System.Drawing.Point(78, 6)
        Me.numMK.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.numMK.Name = "numMK"
        Me.numMK.Size = New System.Drawing.Size(109, 14)
        Me.numMK.TabIndex = 21
        Me.numMK.Text = "0,00"
        Me.numMK.UseAppStyling = False
        Me.numMK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton1.AcceptsFocus = False
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.UltraButton1.Appearance = Appearance1
        Me.UltraButton1.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.UltraButton1.ImageList = Me.ImageList1
        Me.UltraButton1.Location = New System.Drawing.Point(449, 8)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(21, 28)
        Me.UltraButton1.TabIndex = 5
        Me.UltraButton1.TabStop = False
        Me.UltraButton1.UseAppStyling = False
        Me.UltraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton1.Visible = False
        Me.UltraButton1.WrapText = False
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Appearance25.ForeColor = System.Drawing.Color.DimGray
        Appearance25.TextTrimming = CType(9, Infragistics.Win.TextTrimming)
        Me.PreviewKunde.Appearance = Appearance25
        Me.PreviewKunde.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviewKunde.Location = New System.Drawing.Point(231, 14)
        Me.PreviewKunde.Margin = New System.Windows.Forms.Padding(0, 9, 0, 0)
        Me.PreviewKunde.Name = "PreviewKunde"
        Me.PreviewKunde.Padding = New System.Drawing.Size(8, 0)
        Me.PreviewKunde.Size = New System.Drawing.Size(215, 117)
        Me.PreviewKunde.TabIndex = 4
        Me.PreviewKunde.Text = "Kundenanschrift"
        Me.PreviewKunde.UseAppStyling = False
        Me.PreviewKunde.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabPageControl2.Controls.Add(Me.SplitContainerZV)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(669, 131)
        Me.SplitContainerZV.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainerZV.Dock = System.Windows.Forms.DockStyle.Left
        Me.SplitContainerZV.Location = New System.Drawing.Point(5, 0)
        Me.SplitContainerZV.Name = "SplitContainerZV"
        Me.SplitContainerZV.Panel1.Controls.Add(Me.UltraGridZE)
        Me.SplitContainerZV.Panel2.Controls.Add(Me.UltraGridM)
        Me.SplitContainerZV.Size = New System.Drawing.Size(628, 131)
        Me.SplitContainerZV.SplitterDistance = 370
        Me.SplitContainerZV.SplitterWidth = 6
        Me.SplitContainerZV.TabIndex = 6
        Me.UltraGridZE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGridZE.Layouts.Add(UltraGridLayout1)
        Me.UltraGridZE.Location = New System.Drawing.Point(0, 0)
        Me.UltraGridZE.Name = "UltraGridZE"
        Me.UltraGridZE.Size = New System.Drawing.Size(370, 131)
        Me.UltraGridZE.TabIndex = 3
        Me.UltraGridM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGridM.Layouts.Add(UltraGridLayout2)
        Me.UltraGridM.Location = New System.Drawing.Point(0, 0)
        Me.UltraGridM.Name = "UltraGridM"
        Me.UltraGridM.Size = New System.Drawing.Size(252, 131)
        Me.UltraGridM.TabIndex = 3
        Me.UltraTabPageControl3.Controls.Add(Me.TemplateTaskList1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(669, 131)
        Me.UltraTabPageControl4.Controls.Add(Me.SplitContainer2)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(669, 131)
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(5, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Panel1.Controls.Add(Me.TemplatePhones)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TemplatePhonesAP)
        Me.SplitContainer2.Panel2.Enabled = False
        Me.SplitContainer2.Size = New System.Drawing.Size(659, 131)
        Me.SplitContainer2.SplitterDistance = 321
        Me.SplitContainer2.TabIndex = 3
        Me._FListe_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FListe_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(223, 233, 245)
        Me._FListe_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FListe_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FListe_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FListe_Toolbars_Dock_Area_Top.Name = "_FListe_Toolbars_Dock_Area_Top"
        Me._FListe_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(671, 56)
        Me._FListe_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        Me.Images16.ImageStream = CType(resources.GetObject("Images16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Images16.TransparentColor = System.Drawing.Color.Transparent
        Me.Images16.Images.SetKeyName(0, "E-Mail 3.png")
        Me.Images16.Images.SetKeyName(1, "GoToActiveRow.png")
        Me.Images16.Images.SetKeyName(2, "Arrow Right Prof Green 24.png")
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.UltraGrid1, "menDatei")
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Layouts.Add(UltraGridLayout3)
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(671, 172)
        Me.UltraGrid1.TabIndex = 1
        Me._FListe_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FListe_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(223, 233, 245)
        Me._FListe_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FListe_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FListe_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 407)
        Me._FListe_Toolbars_Dock_Area_Bottom.Name = "_FListe_Toolbars_Dock_Area_Bottom"
        Me._FListe_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(671, 0)
        Me._FListe_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        Me._FListe_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FListe_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(223, 233, 245)
        Me._FListe_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FListe_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FListe_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 56)
        Me._FListe_Toolbars_Dock_Area_Left.Name = "_FListe_Toolbars_Dock_Area_Left"
        Me._FListe_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 351)
        Me._FListe_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        Me._FListe_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FListe_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(223, 233, 245)
        Me._FListe_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FListe_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FListe_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(671, 56)
        Me._FListe_Toolbars_Dock_Area_Right.Name = "_FListe_Toolbars_Dock_Area_Right"
        Me._FListe_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 351)
        Me._FListe_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        Me.sdsInvoiceGrid_Fill_Panel.Controls.Add(Me.SplitContainer1)
        Me.sdsInvoiceGrid_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.sdsInvoiceGrid_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sdsInvoiceGrid_Fill_Panel.Location = New System.Drawing.Point(0, 56)
        Me.sdsInvoiceGrid_Fill_Panel.Name = "sdsInvoiceGrid_Fill_Panel"
        Me.sdsInvoiceGrid_Fill_Panel.Size = New System.Drawing.Size(671, 351)
        Me.sdsInvoiceGrid_Fill_Panel.TabIndex = 8
        Me.SplitContainer1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGrid1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBoxPrintCopies)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabelAnzahl)
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraTabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(671, 351)
        Me.SplitContainer1.SplitterDistance = 193
        Me.SplitContainer1.TabIndex = 5
        Appearance26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBoxPrintCopies.Appearance = Appearance26
        Me.GroupBoxPrintCopies.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.GroupBoxPrintCopies.ContentPadding.Left = 8
        Me.GroupBoxPrintCopies.ContentPadding.Top = 5
        Me.GroupBoxPrintCopies.Controls.Add(Me.SdsPrintCopiesDialog1)
        Me.GroupBoxPrintCopies.Location = New System.Drawing.Point(8, 6)
        Me.GroupBoxPrintCopies.Name = "GroupBoxPrintCopies"
        Me.GroupBoxPrintCopies.Size = New System.Drawing.Size(390, 290)
        Me.GroupBoxPrintCopies.TabIndex = 7
        Me.GroupBoxPrintCopies.UseAppStyling = False
        Appearance30.BackColor = System.Drawing.Color.Lavender
        Appearance30.BackColor2 = System.Drawing.Color.White
        Appearance30.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Appearance30.ForeColor = System.Drawing.Color.DimGray
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.LabelAnzahl.Appearance = Appearance30
        Me.LabelAnzahl.BorderStyleOuter = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.LabelAnzahl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelAnzahl.Location = New System.Drawing.Point(0, 172)
        Me.LabelAnzahl.Name = "LabelAnzahl"
        Me.LabelAnzahl.Padding = New System.Drawing.Size(5, 0)
        Me.LabelAnzahl.Size = New System.Drawing.Size(671, 21)
        Me.LabelAnzahl.TabIndex = 4
        Me.LabelAnzahl.Text = "Anzahl"
        Me.LabelAnzahl.UseAppStyling = False
        Me.LabelAnzahl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.MinTabWidth = 24
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(671, 154)
        Me.UltraTabControl1.Style = CType(13, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 0
        Me.UltraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.BottomLeft
        UltraTab1.Key = "general"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Überblick"
        UltraTab1.ToolTipText = "Übersicht"
        UltraTab2.Key = "pay"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Zahlungsstatus"
        UltraTab2.ToolTipText = "Zahlungsstatus"
        UltraTab3.Key = "letter"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Schriftverkehr"
        UltraTab3.ToolTipText = "Schriftverkehr"
        UltraTab4.Key = "phone"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Kontakt"
        UltraTab4.ToolTipText = "Telefon, Mail, Internet"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.UltraTabControl1.TabStop = False
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(669, 131)
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = CType(3, Infragistics.Win.ToolTipDisplayStyle)
        Me.UltraToolTipManager1.UseAppStyling = False
        Me.SdsPrintCopiesDialog1.BackColor = System.Drawing.Color.Transparent
        Me.SdsPrintCopiesDialog1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SdsPrintCopiesDialog1.Location = New System.Drawing.Point(9, 5)
        Me.SdsPrintCopiesDialog1.Margin = New System.Windows.Forms.Padding(4)
        Me.SdsPrintCopiesDialog1.Name = "SdsPrintCopiesDialog1"
        Me.SdsPrintCopiesDialog1.Size = New System.Drawing.Size(380, 284)
        Me.SdsPrintCopiesDialog1.TabIndex = 6
        Me.TemplateTaskList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TemplateTaskList1.Location = New System.Drawing.Point(0, 0)
        Me.TemplateTaskList1.Margin = New System.Windows.Forms.Padding(4)
        Me.TemplateTaskList1.Name = "TemplateTaskList1"
        Me.TemplateTaskList1.Size = New System.Drawing.Size(669, 131)
        Me.TemplateTaskList1.TabIndex = 0
        Me.TemplatePhones.CommandBarLayout = 2
        Me.TemplatePhones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TemplatePhones.EditorType = templatePhones.typPhoneEditor.DialogEditor
        Me.TemplatePhones.Location = New System.Drawing.Point(0, 0)
        Me.TemplatePhones.Margin = New System.Windows.Forms.Padding(4)
        Me.TemplatePhones.Name = "TemplatePhones"
        Me.TemplatePhones.PhoneListLayout = templatePhones.typPhoneLayout.NoticeFormattedAndIcon
        Me.TemplatePhones.Size = New System.Drawing.Size(321, 131)
        Me.TemplatePhones.TabIndex = 0
        Me.TemplatePhones.TabStop = False
        Me.TemplatePhonesAP.CommandBarLayout = 2
        Me.TemplatePhonesAP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TemplatePhonesAP.EditorType = templatePhones.typPhoneEditor.DialogEditor
        Me.TemplatePhonesAP.Location = New System.Drawing.Point(0, 0)
        Me.TemplatePhonesAP.Margin = New System.Windows.Forms.Padding(4)
        Me.TemplatePhonesAP.Name = "TemplatePhonesAP"
        Me.TemplatePhonesAP.PhoneListLayout = templatePhones.typPhoneLayout.NoticeFormattedAndIcon
        Me.TemplatePhonesAP.Size = New System.Drawing.Size(334, 131)
        Me.TemplatePhonesAP.TabIndex = 1
        Me.TemplatePhonesAP.TabStop = False
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ImageListSmall = Me.Images16
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        OptionSet1.AllowAllUp = False
        OptionSet2.AllowAllUp = False
        OptionSet3.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet2)
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet3)
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.Ribbon.Caption = ""
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = CType(7, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 1
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.Caption = "Fortschreibung"
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        ButtonTool20.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, PopupControlContainerTool1, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23})
        UltraToolbar1.Text = "UltraToolbar1"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.IsMainMenuBar = True
        PopupMenuTool5.InstanceProps.Spring = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool2, PopupMenuTool3, PopupMenuTool4, PopupMenuTool5})
        UltraToolbar2.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        UltraToolbar2.Settings.PaddingLeft = 5
        UltraToolbar2.Settings.ToolDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        UltraToolbar2.Text = "UltraToolbar2"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.CaptionPlacement = CType(4, Infragistics.Win.TextPlacement)
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingBottom = 3
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingTop = 3
        Appearance118.Image = resources.GetObject("Appearance118.Image")
        ButtonTool24.SharedPropsInternal.AppearancesLarge.Appearance = Appearance118
        Appearance119.Image = resources.GetObject("Appearance119.Image")
        ButtonTool24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance119
        ButtonTool24.SharedPropsInternal.Caption = "Neu"
        ButtonTool24.SharedPropsInternal.Category = "FAKT"
        ButtonTool24.SharedPropsInternal.ToolTipText = "Beleg neu erstellen."
        Appearance132.Image = resources.GetObject("Appearance132.Image")
        ButtonTool25.SharedPropsInternal.AppearancesSmall.Appearance = Appearance132
        ButtonTool25.SharedPropsInternal.Caption = "Bearbeiten"
        ButtonTool25.SharedPropsInternal.Category = "FAKT"
        Appearance133.Image = resources.GetObject("Appearance133.Image")
        ButtonTool26.SharedPropsInternal.AppearancesSmall.Appearance = Appearance133
        ButtonTool26.SharedPropsInternal.Caption = "Erste Zeile"
        ButtonTool26.SharedPropsInternal.ToolTipText = "Gehe zur ersten Zeile."
        Appearance134.Image = resources.GetObject("Appearance134.Image")
        ButtonTool27.SharedPropsInternal.AppearancesSmall.Appearance = Appearance134
        ButtonTool27.SharedPropsInternal.Caption = "Letzte Zeile"
        ButtonTool27.SharedPropsInternal.ToolTipText = "Gehe zur letzten Zeile."
        PopupMenuTool6.SharedPropsInternal.Caption = "Rechnung:"
        PopupMenuTool6.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33})
        Appearance135.Image = resources.GetObject("Appearance135.Image")
        ButtonTool34.SharedPropsInternal.AppearancesSmall.Appearance = Appearance135
        ButtonTool34.SharedPropsInternal.Caption = "Löschen"
        ButtonTool34.SharedPropsInternal.Category = "FAKT"
        ButtonTool34.SharedPropsInternal.ToolTipText = "Markierten Beleg löschen."
        Appearance136.Image = resources.GetObject("Appearance136.Image")
        ButtonTool35.SharedPropsInternal.AppearancesSmall.Appearance = Appearance136
        ButtonTool35.SharedPropsInternal.Caption = "Kopieren"
        ButtonTool35.SharedPropsInternal.Category = "FAKT"
        Appearance137.Image = 2
        ButtonTool36.SharedPropsInternal.AppearancesSmall.Appearance = Appearance137
        ButtonTool36.SharedPropsInternal.Caption = "Auftrag"
        ButtonTool36.SharedPropsInternal.Category = "FAKT"
        ButtonTool36.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Appearance138.Image = 2
        ButtonTool37.SharedPropsInternal.AppearancesSmall.Appearance = Appearance138
        ButtonTool37.SharedPropsInternal.Caption = "Rechnung"
        ButtonTool37.SharedPropsInternal.Category = "FAKT"
        ButtonTool37.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        PopupMenuTool7.SharedPropsInternal.Caption = "Wandeln:"
        PopupMenuTool7.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41})
        Appearance142.Image = resources.GetObject("Appearance142.Image")
        ButtonTool42.SharedPropsInternal.AppearancesSmall.Appearance = Appearance142
        ButtonTool42.SharedPropsInternal.Caption = "Zahlung"
        ButtonTool42.SharedPropsInternal.Category = "FAKT"
        ButtonTool42.SharedPropsInternal.ToolTipText = "OP-Pflege: Zahlungseingang auf Rechnung erfassen."
        Appearance143.Image = resources.GetObject("Appearance143.Image")
        ButtonTool43.SharedPropsInternal.AppearancesLarge.Appearance = Appearance143
        Appearance144.Image = resources.GetObject("Appearance144.Image")
        ButtonTool43.SharedPropsInternal.AppearancesSmall.Appearance = Appearance144
        ButtonTool43.SharedPropsInternal.Caption = "Drucken"
        Appearance145.Image = resources.GetObject("Appearance145.Image")
        ButtonTool44.SharedPropsInternal.AppearancesSmall.Appearance = Appearance145
        ButtonTool44.SharedPropsInternal.Caption = "Lieferschein"
        Appearance146.Image = resources.GetObject("Appearance146.Image")
        ButtonTool45.SharedPropsInternal.AppearancesSmall.Appearance = Appearance146
        ButtonTool45.SharedPropsInternal.Caption = "Druckvorschau"
        Appearance152.Image = resources.GetObject("Appearance152.Image")
        ButtonTool46.SharedPropsInternal.AppearancesSmall.Appearance = Appearance152
        ButtonTool46.SharedPropsInternal.Caption = "Bildschrimliste drucken: alles"
        ButtonTool46.SharedPropsInternal.ToolTipText = "Bildschirmliste drucken."
        Appearance153.Image = resources.GetObject("Appearance153.Image")
        ButtonTool47.SharedPropsInternal.AppearancesSmall.Appearance = Appearance153
        ButtonTool47.SharedPropsInternal.Caption = "Bildschirmliste drucken: markierte Zeilen"
        Appearance154.Image = resources.GetObject("Appearance154.Image")
        ButtonTool48.SharedPropsInternal.AppearancesSmall.Appearance = Appearance154
        ButtonTool48.SharedPropsInternal.Caption = "Storno"
        ButtonTool48.SharedPropsInternal.Category = "FAKT"
        ButtonTool48.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        ButtonTool48.SharedPropsInternal.ToolTipText = "Rechnung stornieren"
        Appearance156.Image = resources.GetObject("Appearance156.Image")
        PopupMenuTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance156
        PopupMenuTool8.SharedPropsInternal.Caption = "Bildschirmliste"
        PopupMenuTool8.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool49, ButtonTool50})
        PopupMenuTool9.SharedPropsInternal.Caption = "Filter Status"
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool51, ButtonTool52, ButtonTool53, ButtonTool54, ButtonTool55})
        ButtonTool56.SharedPropsInternal.Caption = "Offen"
        ButtonTool56.SharedPropsInternal.Category = "FLTS"
        ButtonTool56.SharedPropsInternal.Tag = CType(1, Short)
        ButtonTool57.SharedPropsInternal.Caption = "Erledigt"
        ButtonTool57.SharedPropsInternal.Category = "FLTS"
        ButtonTool57.SharedPropsInternal.Tag = CType(4, Short)
        ButtonTool58.SharedPropsInternal.Caption = "Teilzahlung erfolgt"
        ButtonTool58.SharedPropsInternal.Category = "FLTS"
        ButtonTool58.SharedPropsInternal.Tag = CType(2, Short)
        ButtonTool59.SharedPropsInternal.Caption = "Gemahnt"
        ButtonTool59.SharedPropsInternal.Category = "FLTS"
        ButtonTool59.SharedPropsInternal.Tag = CType(3, Short)
        ButtonTool60.SharedPropsInternal.Caption = "Storniert"
        ButtonTool60.SharedPropsInternal.Category = "FLTS"
        ButtonTool60.SharedPropsInternal.Tag = CType(5, Short)
        Appearance165.Image = resources.GetObject("Appearance165.Image")
        ButtonTool61.SharedPropsInternal.AppearancesSmall.Appearance = Appearance165
        ButtonTool61.SharedPropsInternal.Caption = "Standard-Layout herstellen"
        PopupMenuTool10.InstanceProps.Spring = Infragistics.Win.DefaultableBoolean.[True]
        PopupMenuTool10.SharedPropsInternal.Caption = "Anzeige"
        ButtonTool66.InstanceProps.ButtonGroup = "refresh"
        PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool62, ButtonTool63, ButtonTool64, ButtonTool65, ButtonTool66, StateButtonTool1})
        Appearance166.Image = resources.GetObject("Appearance166.Image")
        ButtonTool67.SharedPropsInternal.AppearancesSmall.Appearance = Appearance166
        ButtonTool67.SharedPropsInternal.Caption = "Sortierung zurücksetzen"
        Appearance169.Image = resources.GetObject("Appearance169.Image")
        ButtonTool68.SharedPropsInternal.AppearancesSmall.Appearance = Appearance169
        ButtonTool68.SharedPropsInternal.Caption = "Brief"
        ButtonTool68.SharedPropsInternal.ToolTipText = "Brief an die eingetragene Beleg-Adresse senden."
        Appearance170.Image = resources.GetObject("Appearance170.Image")
        ButtonTool69.SharedPropsInternal.AppearancesSmall.Appearance = Appearance170
        ButtonTool69.SharedPropsInternal.Caption = "Bildschrimliste expotieren: MS Excel"
        ButtonTool69.SharedPropsInternal.ToolTipText = "Bildschirmliste in MS Excel-Datei exportieren."
        Appearance172.Image = resources.GetObject("Appearance172.Image")
        ButtonTool70.SharedPropsInternal.AppearancesSmall.Appearance = Appearance172
        ButtonTool70.SharedPropsInternal.Caption = "Ausgleich"
        ButtonTool70.SharedPropsInternal.Category = "FAKT"
        ButtonTool70.SharedPropsInternal.ToolTipText = "Rechnung wurde komplett bezahlt - Position ausgleichen (mehrere Rechnungen können markiert werden)."
        Appearance174.Image = resources.GetObject("Appearance174.Image")
        ButtonTool71.SharedPropsInternal.AppearancesSmall.Appearance = Appearance174
        ButtonTool71.SharedPropsInternal.Caption = "E-Mail (PDF)"
        ButtonTool71.SharedPropsInternal.Category = "EMAIL"
        ButtonTool71.SharedPropsInternal.ToolTipText = "Beleg als EMail versenden"
        Appearance175.Image = resources.GetObject("Appearance175.Image")
        ButtonTool72.SharedPropsInternal.AppearancesSmall.Appearance = Appearance175
        ButtonTool72.SharedPropsInternal.Caption = "E-Mail (MS Word Doc)"
        ButtonTool72.SharedPropsInternal.Category = "EMAIL"
        ButtonTool72.SharedPropsInternal.ToolTipText = "Beleg als EMail versenden."
        Appearance176.Image = "E-Mail 3.png"
        ButtonTool73.SharedPropsInternal.AppearancesSmall.Appearance = Appearance176
        ButtonTool73.SharedPropsInternal.Caption = "E-Mail blanco"
        ButtonTool73.SharedPropsInternal.Category = "EMAIL"
        ButtonTool73.SharedPropsInternal.ToolTipText = "Blanco EMail erstellen."
        Appearance179.Image = resources.GetObject("Appearance179.Image")
        ButtonTool74.SharedPropsInternal.AppearancesSmall.Appearance = Appearance179
        ButtonTool74.SharedPropsInternal.Caption = "Belegstatus ändern"
        ButtonTool74.SharedPropsInternal.Category = "FAKT"
        ButtonTool74.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        ButtonTool74.SharedPropsInternal.ToolTipText = "Belegstatus ändern."
        Appearance180.Image = "GoToActiveRow.png"
        ButtonTool75.SharedPropsInternal.AppearancesSmall.Appearance = Appearance180
        ButtonTool75.SharedPropsInternal.Caption = "Aktuelle Zeile anzeigen"
        ButtonTool75.SharedPropsInternal.ToolTipText = "Zur aktuellen Zeile zurück scrollen."
        Appearance34.Image = resources.GetObject("Appearance34.Image")
        ButtonTool76.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        ButtonTool76.SharedPropsInternal.Caption = "Rechnung fortschreiben"
        ButtonTool76.SharedPropsInternal.Category = "projectOperation"
        ButtonTool76.SharedPropsInternal.DisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        ButtonTool76.SharedPropsInternal.ToolTipText = "Abschlags- oder Schlussrechnung mit Fortschreibung der Artikelpositionen erstellen."
        Appearance182.Image = resources.GetObject("Appearance182.Image")
        ButtonTool77.SharedPropsInternal.AppearancesSmall.Appearance = Appearance182
        ButtonTool77.SharedPropsInternal.Caption = "E-Mail (MS Word DOCX)"
        ButtonTool77.SharedPropsInternal.Category = "EMAIL"
        PopupMenuTool11.SharedPropsInternal.Caption = "Bearbeiten"
        PopupMenuTool12.InstanceProps.Caption = "Hinzufügen"
        ButtonTool82.InstanceProps.IsFirstInGroup = True
        PopupMenuTool13.InstanceProps.IsFirstInGroup = True
        PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool78, PopupMenuTool12, ButtonTool79, ButtonTool80, ButtonTool81, ButtonTool82, ButtonTool83, ButtonTool84, ButtonTool85, ButtonTool86, ButtonTool87, PopupMenuTool13, PopupMenuTool14, ButtonTool88})
        PopupMenuTool15.SharedPropsInternal.Caption = "Projektzuordnung"
        PopupMenuTool15.SharedPropsInternal.Category = "projectOperation"
        PopupMenuTool15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool89, ButtonTool90})
        ButtonTool91.SharedPropsInternal.Caption = "Projektnummer eintragen"
        ButtonTool91.SharedPropsInternal.Category = "projectOperation"
        ButtonTool92.SharedPropsInternal.Caption = "Projekt auswählen"
        ButtonTool92.SharedPropsInternal.Category = "projectOperation"
        ButtonTool93.SharedPropsInternal.Caption = "Projektzuordnung entfernen"
        ButtonTool93.SharedPropsInternal.Category = "projectOperation"
        ButtonTool93.SharedPropsInternal.Visible = False
        PopupMenuTool16.SharedPropsInternal.Caption = "Drucken"
        ButtonTool98.InstanceProps.IsFirstInGroup = True
        PopupMenuTool16.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool94, ButtonTool95, ButtonTool96, ButtonTool97, ButtonTool98, ButtonTool99, ButtonTool100})
        PopupMenuTool17.SharedPropsInternal.Caption = "Schriftverkehr"
        LabelTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool106.InstanceProps.IsFirstInGroup = True
        PopupMenuTool17.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool101, ButtonTool102, LabelTool1, ButtonTool103, ButtonTool104, ButtonTool105, ButtonTool106})
        LabelTool2.SharedPropsInternal.Caption = "Per E-Mail versenden:"
        ButtonTool107.SharedPropsInternal.Caption = "Abschlagsrechnung"
        ButtonTool107.SharedPropsInternal.Category = "addR"
        ButtonTool107.SharedPropsInternal.Tag = CType(1, Short)
        ButtonTool108.SharedPropsInternal.Caption = "Anzahlungsrechnung"
        ButtonTool108.SharedPropsInternal.Category = "addR"
        ButtonTool108.SharedPropsInternal.Tag = CType(3, Short)
        ButtonTool109.SharedPropsInternal.Caption = "Abschlagsrechnung pauschal"
        ButtonTool109.SharedPropsInternal.Category = "addR"
        ButtonTool109.SharedPropsInternal.Tag = CType(4, Short)
        ButtonTool110.SharedPropsInternal.Caption = "1. Abschlagsrechnung Projektfortschreibung"
        ButtonTool110.SharedPropsInternal.Category = "addR"
        ButtonTool110.SharedPropsInternal.Tag = CType(5, Short)
        ButtonTool111.SharedPropsInternal.Caption = "Teilrechnung"
        ButtonTool111.SharedPropsInternal.Category = "addR"
        ButtonTool111.SharedPropsInternal.Tag = CType(6, Short)
        Appearance27.Image = resources.GetObject("Appearance27.Image")
        PopupMenuTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance27
        PopupMenuTool18.SharedPropsInternal.Caption = "Neu"
        PopupMenuTool18.SharedPropsInternal.Category = "addR"
        PopupMenuTool18.SharedPropsInternal.Tag = CType(0, Short)
        PopupMenuTool18.SharedPropsInternal.ToolTipText = "Einen neuen Rechnungsbeleg erstellen."
        ButtonTool112.InstanceProps.Caption = "Rechnung"
        ButtonTool113.InstanceProps.IsFirstInGroup = True
        ButtonTool117.InstanceProps.IsFirstInGroup = True
        PopupMenuTool18.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool112, ButtonTool113, ButtonTool114, ButtonTool115, ButtonTool116, ButtonTool117, ButtonTool118})
        Appearance28.Image = resources.GetObject("Appearance28.Image")
        ButtonTool119.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        ButtonTool119.SharedPropsInternal.Caption = "Zahlungseingänge aktualisieren"
        ButtonTool119.SharedPropsInternal.Category = "projectOperation"
        ButtonTool119.SharedPropsInternal.ToolTipText = "Liste der Zahlungseingänge für Abschlagsrechungen aktualisieren (nur für Abrechnung mit Projektfortschreibung)."
        PopupControlContainerTool2.ControlName = "GroupBoxPrintCopies"
        PopupControlContainerTool2.DropDownArrowStyle = CType(2, Infragistics.Win.UltraWinToolbars.DropDownArrowStyle)
        Appearance29.Image = resources.GetObject("Appearance29.Image")
        PopupControlContainerTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
        PopupControlContainerTool2.SharedPropsInternal.Caption = "Exemplare"
        PopupControlContainerTool2.SharedPropsInternal.ToolTipText = "Anzahl der zu druckenden Exemplare bzw. Kopien festlegen"
        Appearance42.Image = resources.GetObject("Appearance42.Image")
        ButtonTool120.SharedPropsInternal.AppearancesSmall.Appearance = Appearance42
        ButtonTool120.SharedPropsInternal.Caption = "Adressaufkleber drucken"
        StateButtonTool2.SharedPropsInternal.Caption = "Autobreite"
        StateButtonTool2.SharedPropsInternal.ToolTipText = "Listenbreite automatisch an die Fenstergröße anpassen"
        Appearance43.Image = resources.GetObject("Appearance43.Image")
        ButtonTool121.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
        ButtonTool121.SharedPropsInternal.Caption = "Kundenstatus ändern"
        Appearance44.Image = 2
        ButtonTool122.SharedPropsInternal.AppearancesSmall.Appearance = Appearance44
        ButtonTool122.SharedPropsInternal.Caption = "Sammelrechnung"
        ButtonTool122.SharedPropsInternal.Category = "FAKT"
        ButtonTool122.SharedPropsInternal.ToolTipText = "Mehrere Angebote oder Aufträge zu einer Rechnung zusammenfassen."
        Appearance45.Image = My.Resources.Resources.pen_edit_16
        ButtonTool123.SharedPropsInternal.AppearancesSmall.Appearance = Appearance45
        ButtonTool123.SharedPropsInternal.Caption = "Umwandeln in 1. Abschlagsrechnung Projektfortschreibung"
        ButtonTool123.SharedPropsInternal.ToolTipText = "Rechnungsart in 1. Abschlagsrechnung Projektfortschreibung umwandeln"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27, PopupMenuTool6, ButtonTool34, ButtonTool35, ButtonTool36, ButtonTool37, PopupMenuTool7, ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48, PopupMenuTool8, PopupMenuTool9, ButtonTool56, ButtonTool57, ButtonTool58, ButtonTool59, ButtonTool60, ButtonTool61, PopupMenuTool10, ButtonTool67, ButtonTool68, ButtonTool69, ButtonTool70, ButtonTool71, ButtonTool72, ButtonTool73, ButtonTool74, ButtonTool75, ButtonTool76, ButtonTool77, PopupMenuTool11, PopupMenuTool15, ButtonTool91, ButtonTool92, ButtonTool93, PopupMenuTool16, PopupMenuTool17, LabelTool2, ButtonTool107, ButtonTool108, ButtonTool109, ButtonTool110, ButtonTool111, PopupMenuTool18, ButtonTool119, PopupControlContainerTool2, ButtonTool120, StateButtonTool2, ButtonTool121, ButtonTool122, ButtonTool123})
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sdsInvoiceGrid_Fill_Panel)
        Me.Controls.Add(Me._FListe_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FListe_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FListe_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FListe_Toolbars_Dock_Area_Top)
        Me.Name = "sdsInvoiceGrid"
        Me.Size = New System.Drawing.Size(671, 407)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.PerformLayout()
        Me.UltraPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TLPPreviewID.ResumeLayout(False)
        Me.TLPPreviewID.PerformLayout()
        Me.TLPPreviewPayment.ResumeLayout(False)
        Me.TLPPreviewPayment.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.SplitContainerZV.Panel1.ResumeLayout(False)
        Me.SplitContainerZV.Panel2.ResumeLayout(False)
        Me.SplitContainerZV.ResumeLayout(False)
        CType(Me.UltraGridZE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGridM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sdsInvoiceGrid_Fill_Panel.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.GroupBoxPrintCopies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPrintCopies.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
