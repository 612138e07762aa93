<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMailMerge
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMailMerge))
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProjectOpen")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProjectSave")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAs")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactSingle")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactDialog")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactDelete")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintMM")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFile")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popTemplates")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menMM")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menContact")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFile")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFunctionFields")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFormat")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menTBL")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar2")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selectall")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTBL")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delTBL")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("address")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("recepient")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delField")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar3")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProjectOpen")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProjectSave")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactSingle")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactDialog")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintMM")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintLabels")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactRefresh")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFile")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menEdit")
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menTBL")
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFormat")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatPge")
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menEdit")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selectall")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("recepient")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("address")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pic")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTxFrame")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFormat")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("List")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatTBL")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatIMG")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tabstopp")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatFRM")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatPge")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menTBL")
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTBL")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delTBL")
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selTBL")
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addRow")
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addRowBevor")
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delRow")
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addCol")
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addColBevor")
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delCol")
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatTBL")
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("formatPge")
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTBL")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delTBL")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addRowBevor")
        Dim ButtonTool80 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addRow")
        Dim ButtonTool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addColBevor")
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addCol")
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delRow")
        Dim ButtonTool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delCol")
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatTBL")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selTBL")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("List")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tabstopp")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatIMG")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FormatFRM")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pic")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("addTxFrame")
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("selectall")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delField")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TextFieldInfo")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProjectOpen")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Adressen")
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProjectSave")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAs")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactSingle")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactDialog")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactDelete")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menContact")
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactSingle")
        Dim ButtonTool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactDialog")
        Dim ButtonTool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactDelete")
        Dim ButtonTool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactDeleteAll")
        Dim ButtonTool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactRefresh")
        Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim ButtonTool111 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim ButtonTool112 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintMM")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool113 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactDeleteAll")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool114 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ContactRefresh")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("popTemplates")
        Dim ButtonTool115 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintLabels")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool16 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menFunctionFields")
        Dim ButtonTool116 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("address")
        Dim ButtonTool117 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("recepient")
        Dim ButtonTool118 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("delField")
        Dim ButtonTool119 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TextFieldInfo")
        Dim ButtonTool120 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("address")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool121 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("recepient")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool122 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("first")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool123 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("last")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool17 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menMM")
        Dim ButtonTool124 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProjectOpen")
        Dim ButtonTool125 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProjectSave")
        Dim ButtonTool126 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveAs")
        Dim PopupMenuTool18 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("menContact")
        Dim ButtonTool127 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("close")
        Me.UltraPanelZoom = New Infragistics.Win.Misc.UltraPanel
        Me.UltraTrackBar1 = New Infragistics.Win.UltraWinEditors.UltraTrackBar
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.frmMailMerge_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.TextControl1 = New TXTextControl.TextControl
        Me.RulerBar2 = New TXTextControl.RulerBar
        Me.RulerBar1 = New TXTextControl.RulerBar
        Me.ButtonBar1 = New TXTextControl.ButtonBar
        Me.UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
        Me.TextControl2 = New TXTextControl.TextControl
        Me.SdsTextTemplateSelector1 = New ElroVio.sdsTextTemplateSelector
        Me.ImageList24 = New System.Windows.Forms.ImageList(Me.components)
        Me._frmTXT_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmTXT_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmTXT_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmTXT_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraPanelZoom.ClientArea.SuspendLayout()
        Me.UltraPanelZoom.SuspendLayout()
        CType(Me.UltraTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmMailMerge_Fill_Panel.ClientArea.SuspendLayout()
        Me.frmMailMerge_Fill_Panel.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraStatusBar1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraPanelZoom
        '
        '
        'UltraPanelZoom.ClientArea
        '
        Me.UltraPanelZoom.ClientArea.Controls.Add(Me.UltraTrackBar1)
        Me.UltraPanelZoom.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.UltraPanelZoom.Location = New System.Drawing.Point(533, 3)
        Me.UltraPanelZoom.Name = "UltraPanelZoom"
        Me.UltraPanelZoom.Size = New System.Drawing.Size(198, 23)
        Me.UltraPanelZoom.TabIndex = 13
        '
        'UltraTrackBar1
        '
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraTrackBar1.Appearance = Appearance1
        Me.UltraTrackBar1.BackColor = System.Drawing.Color.Transparent
        Me.UltraTrackBar1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraTrackBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTrackBar1.Location = New System.Drawing.Point(40, 0)
        Me.UltraTrackBar1.MaxValue = 400
        Me.UltraTrackBar1.MinValue = 30
        Me.UltraTrackBar1.Name = "UltraTrackBar1"
        Me.UltraTrackBar1.Size = New System.Drawing.Size(158, 23)
        Me.UltraTrackBar1.TabIndex = 12
        Me.UltraTrackBar1.UseAppStyling = False
        Me.UltraTrackBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTrackBar1.Value = 100
        Me.UltraTrackBar1.ValueObject = 100
        Me.UltraTrackBar1.ViewStyle = Infragistics.Win.UltraWinEditors.TrackBarViewStyle.OfficeToolbar
        '
        'UltraLabel1
        '
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(40, 23)
        Me.UltraLabel1.TabIndex = 11
        Me.UltraLabel1.Text = "Zoom:"
        '
        'frmMailMerge_Fill_Panel
        '
        '
        'frmMailMerge_Fill_Panel.ClientArea
        '
        Me.frmMailMerge_Fill_Panel.ClientArea.Controls.Add(Me.SplitContainer1)
        Me.frmMailMerge_Fill_Panel.ClientArea.Controls.Add(Me.ButtonBar1)
        Me.frmMailMerge_Fill_Panel.ClientArea.Controls.Add(Me.UltraStatusBar1)
        Me.frmMailMerge_Fill_Panel.ClientArea.Controls.Add(Me.TextControl2)
        Me.frmMailMerge_Fill_Panel.ClientArea.Controls.Add(Me.SdsTextTemplateSelector1)
        Me.frmMailMerge_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmMailMerge_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmMailMerge_Fill_Panel.Location = New System.Drawing.Point(8, 104)
        Me.frmMailMerge_Fill_Panel.Name = "frmMailMerge_Fill_Panel"
        Me.frmMailMerge_Fill_Panel.Size = New System.Drawing.Size(737, 422)
        Me.frmMailMerge_Fill_Panel.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 28)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TextControl1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.RulerBar2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.RulerBar1)
        Me.SplitContainer1.Size = New System.Drawing.Size(737, 367)
        Me.SplitContainer1.SplitterDistance = 268
        Me.SplitContainer1.TabIndex = 10
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularAlternate
        Me.UltraGroupBox1.Controls.Add(Me.UltraGrid1)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(268, 367)
        Me.UltraGroupBox1.TabIndex = 0
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(1, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(266, 366)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "Adressen"
        '
        'TextControl1
        '
        Me.TextControl1.BorderStyle = TXTextControl.BorderStyle.FixedSingle
        Me.TextControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl1.Location = New System.Drawing.Point(25, 25)
        Me.TextControl1.Name = "TextControl1"
        Me.TextControl1.PageMargins.Bottom = 79
        Me.TextControl1.PageMargins.Left = 79
        Me.TextControl1.PageMargins.Right = 79
        Me.TextControl1.PageMargins.Top = 79
        Me.TextControl1.Size = New System.Drawing.Size(440, 342)
        Me.TextControl1.TabIndex = 4
        Me.TextControl1.ViewMode = TXTextControl.ViewMode.PageView
        '
        'RulerBar2
        '
        Me.RulerBar2.Alignment = TXTextControl.RulerBarAlignment.TopLeft
        Me.RulerBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RulerBar2.Location = New System.Drawing.Point(0, 25)
        Me.RulerBar2.Name = "RulerBar2"
        Me.RulerBar2.Size = New System.Drawing.Size(25, 342)
        Me.RulerBar2.TabIndex = 2
        Me.RulerBar2.Text = "RulerBar2"
        '
        'RulerBar1
        '
        Me.RulerBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RulerBar1.Location = New System.Drawing.Point(0, 0)
        Me.RulerBar1.Name = "RulerBar1"
        Me.RulerBar1.Size = New System.Drawing.Size(465, 25)
        Me.RulerBar1.TabIndex = 1
        '
        'ButtonBar1
        '
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.Padding = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.ButtonBar1.Size = New System.Drawing.Size(737, 28)
        Me.ButtonBar1.TabIndex = 1
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'UltraStatusBar1
        '
        '
        'UltraStatusBar1.ClientArea
        '
        Me.UltraStatusBar1.Controls.Add(Me.UltraPanelZoom)
        Me.UltraStatusBar1.Location = New System.Drawing.Point(0, 395)
        Me.UltraStatusBar1.Name = "UltraStatusBar1"
        Me.UltraStatusBar1.Padding = New Infragistics.Win.UltraWinStatusBar.UIElementMargins(5, 2, 5, 0)
        UltraStatusPanel1.Key = "Anzahl"
        UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel1.Text = "Anzahl Adressen"
        UltraStatusPanel1.WrapText = Infragistics.Win.DefaultableBoolean.[False]
        UltraStatusPanel2.Key = "Archive"
        UltraStatusPanel2.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Adjustable
        UltraStatusPanel3.Control = Me.UltraPanelZoom
        UltraStatusPanel3.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.ControlContainer
        UltraStatusPanel3.Width = 200
        Me.UltraStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2, UltraStatusPanel3})
        Me.UltraStatusBar1.Size = New System.Drawing.Size(737, 27)
        Me.UltraStatusBar1.TabIndex = 0
        '
        'TextControl2
        '
        Me.TextControl2.BorderStyle = TXTextControl.BorderStyle.FixedSingle
        Me.TextControl2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl2.Location = New System.Drawing.Point(24, 51)
        Me.TextControl2.Name = "TextControl2"
        Me.TextControl2.PageMargins.Bottom = 79
        Me.TextControl2.PageMargins.Left = 79
        Me.TextControl2.PageMargins.Right = 79
        Me.TextControl2.PageMargins.Top = 79
        Me.TextControl2.Size = New System.Drawing.Size(90, 100)
        Me.TextControl2.TabIndex = 8
        Me.TextControl2.ViewMode = TXTextControl.ViewMode.PageView
        '
        'SdsTextTemplateSelector1
        '
        Me.SdsTextTemplateSelector1.Location = New System.Drawing.Point(145, 51)
        Me.SdsTextTemplateSelector1.Name = "SdsTextTemplateSelector1"
        Me.SdsTextTemplateSelector1.Size = New System.Drawing.Size(249, 270)
        Me.SdsTextTemplateSelector1.TabIndex = 11
        '
        'ImageList24
        '
        Me.ImageList24.ImageStream = CType(resources.GetObject("ImageList24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList24.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList24.Images.SetKeyName(0, "table delete.png")
        Me.ImageList24.Images.SetKeyName(1, "table add.png")
        '
        '_frmTXT_Toolbars_Dock_Area_Top
        '
        Me._frmTXT_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmTXT_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmTXT_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmTXT_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmTXT_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmTXT_Toolbars_Dock_Area_Top.Name = "_frmTXT_Toolbars_Dock_Area_Top"
        Me._frmTXT_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(788, 104)
        Me._frmTXT_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedCorners
        Me.UltraToolbarsManager1.ImageListLarge = Me.ImageList24
        Me.UltraToolbarsManager1.ImageListSmall = Me.ImageList24
        Me.UltraToolbarsManager1.ImageSizeLarge = New System.Drawing.Size(24, 24)
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu2010.NavigationMenu.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, PopupMenuTool1, PopupControlContainerTool1})
        Me.UltraToolbarsManager1.Ribbon.Caption = ""
        Me.UltraToolbarsManager1.Ribbon.FileMenuButtonCaption = "Serienbrief"
        Me.UltraToolbarsManager1.Ribbon.FileMenuStyle = Infragistics.Win.UltraWinToolbars.FileMenuStyle.ApplicationMenu2010
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        PopupMenuTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool2, PopupMenuTool3, PopupMenuTool4, PopupMenuTool5, PopupMenuTool6, PopupMenuTool7, ButtonTool8})
        UltraToolbar1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        UltraToolbar1.Settings.PaddingBottom = 1
        UltraToolbar1.Settings.PaddingLeft = 5
        UltraToolbar1.Settings.PaddingTop = 1
        UltraToolbar1.Text = "UltraToolbar1"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.FloatingSize = New System.Drawing.Size(107, 136)
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24})
        UltraToolbar2.Settings.CaptionPlacement = Infragistics.Win.TextPlacement.BelowImage
        UltraToolbar2.Settings.PaddingBottom = 2
        UltraToolbar2.Settings.PaddingLeft = 2
        UltraToolbar2.Settings.PaddingTop = 2
        UltraToolbar2.Settings.ToolSpacing = 5
        UltraToolbar2.Text = "UltraToolbar2"
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 1
        ButtonTool27.InstanceProps.Caption = "Hinzufügen"
        ButtonTool27.InstanceProps.IsFirstInGroup = True
        ButtonTool28.InstanceProps.Caption = "Auswahlassistent"
        ButtonTool29.InstanceProps.IsFirstInGroup = True
        ButtonTool31.InstanceProps.IsFirstInGroup = True
        ButtonTool33.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33})
        UltraToolbar3.Settings.CaptionPlacement = Infragistics.Win.TextPlacement.BelowImage
        UltraToolbar3.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar3.Text = "UltraToolbar3"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        PopupMenuTool8.SharedPropsInternal.Caption = "Brief"
        PopupMenuTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool34, ButtonTool35, ButtonTool36, PopupMenuTool9, PopupMenuTool10, PopupMenuTool11, ButtonTool37})
        PopupMenuTool12.SharedPropsInternal.Caption = "Bearbeiten"
        ButtonTool46.InstanceProps.IsFirstInGroup = True
        ButtonTool48.InstanceProps.IsFirstInGroup = True
        ButtonTool50.InstanceProps.IsFirstInGroup = True
        PopupMenuTool12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41, ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48, ButtonTool49, ButtonTool50})
        PopupMenuTool13.SharedPropsInternal.Caption = "Format"
        ButtonTool56.InstanceProps.IsFirstInGroup = True
        PopupMenuTool13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool51, ButtonTool52, ButtonTool53, ButtonTool54, ButtonTool55, ButtonTool56})
        ButtonTool57.SharedPropsInternal.Caption = "Schliessen"
        ButtonTool57.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance29.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        ButtonTool58.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
        ButtonTool58.SharedPropsInternal.Caption = "Öffnen"
        ButtonTool58.SharedPropsInternal.ToolTipText = "Textdokument als Briefvorlage öffnen"
        Appearance30.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        ButtonTool59.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ButtonTool59.SharedPropsInternal.Caption = "Speichern"
        ButtonTool59.SharedPropsInternal.ToolTipText = "Brief als Textdokument speichern"
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        ButtonTool60.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        ButtonTool60.SharedPropsInternal.Caption = "Drucken"
        ButtonTool60.SharedPropsInternal.ToolTipText = "Brief einzeln drucken"
        Appearance32.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        ButtonTool61.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        ButtonTool61.SharedPropsInternal.Caption = "Ausschneiden"
        Appearance33.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        ButtonTool62.SharedPropsInternal.AppearancesSmall.Appearance = Appearance33
        ButtonTool62.SharedPropsInternal.Caption = "Kopieren"
        Appearance34.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        ButtonTool63.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        ButtonTool63.SharedPropsInternal.Caption = "Einfügen"
        Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        ButtonTool64.SharedPropsInternal.AppearancesSmall.Appearance = Appearance35
        ButtonTool64.SharedPropsInternal.Caption = "Rückgängig"
        Appearance36.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        ButtonTool65.SharedPropsInternal.AppearancesSmall.Appearance = Appearance36
        ButtonTool65.SharedPropsInternal.Caption = "Wiederherstellen"
        PopupMenuTool14.SharedPropsInternal.Caption = "Tabelle"
        ButtonTool69.InstanceProps.IsFirstInGroup = True
        ButtonTool72.InstanceProps.IsFirstInGroup = True
        ButtonTool75.InstanceProps.IsFirstInGroup = True
        PopupMenuTool14.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool66, ButtonTool67, ButtonTool68, ButtonTool69, ButtonTool70, ButtonTool71, ButtonTool72, ButtonTool73, ButtonTool74, ButtonTool75})
        ButtonTool76.SharedPropsInternal.Caption = "Seite einrichten"
        Appearance37.Image = "table add.png"
        ButtonTool77.SharedPropsInternal.AppearancesSmall.Appearance = Appearance37
        ButtonTool77.SharedPropsInternal.Caption = "Tabelle hinzufügen"
        ButtonTool77.SharedPropsInternal.Category = "TBL"
        Appearance38.Image = "table delete.png"
        ButtonTool78.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        ButtonTool78.SharedPropsInternal.Caption = "Tabelle löschen"
        ButtonTool78.SharedPropsInternal.Category = "TBL"
        ButtonTool79.SharedPropsInternal.Caption = "Zeile davor einnfügen"
        ButtonTool79.SharedPropsInternal.Category = "TBL"
        ButtonTool80.SharedPropsInternal.Caption = "Zeile danach einfügen"
        ButtonTool80.SharedPropsInternal.Category = "TBL"
        ButtonTool81.SharedPropsInternal.Caption = "Spalte davor einfügen"
        ButtonTool81.SharedPropsInternal.Category = "TBL"
        ButtonTool82.SharedPropsInternal.Caption = "Spalte danach einfügen"
        ButtonTool82.SharedPropsInternal.Category = "TBL"
        ButtonTool83.SharedPropsInternal.Caption = "Zeile löschen"
        ButtonTool83.SharedPropsInternal.Category = "TBL"
        ButtonTool84.SharedPropsInternal.Caption = "Spalte löschen"
        ButtonTool84.SharedPropsInternal.Category = "TBL"
        ButtonTool85.SharedPropsInternal.Caption = "Format Tabelle"
        ButtonTool85.SharedPropsInternal.Category = "TBL"
        ButtonTool86.SharedPropsInternal.Caption = "Tabelle auswählen"
        ButtonTool86.SharedPropsInternal.Category = "TBL"
        ButtonTool86.SharedPropsInternal.ToolTipText = "Gesamte Tabelle auswählen uund markieren."
        Appearance39.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        ButtonTool87.SharedPropsInternal.AppearancesSmall.Appearance = Appearance39
        ButtonTool87.SharedPropsInternal.Caption = "Suchen"
        ButtonTool87.SharedPropsInternal.Category = "inDLG"
        Appearance40.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        ButtonTool88.SharedPropsInternal.AppearancesSmall.Appearance = Appearance40
        ButtonTool88.SharedPropsInternal.Caption = "Ersetzen"
        ButtonTool88.SharedPropsInternal.Category = "inDLG"
        ButtonTool89.SharedPropsInternal.Caption = "Auflistung"
        ButtonTool89.SharedPropsInternal.Category = "inDLG"
        ButtonTool90.SharedPropsInternal.Caption = "Tabstopp"
        ButtonTool90.SharedPropsInternal.Category = "inDLG"
        ButtonTool91.SharedPropsInternal.Caption = "Grafik"
        ButtonTool91.SharedPropsInternal.Category = "inDLG"
        ButtonTool92.SharedPropsInternal.Caption = "Textframe"
        ButtonTool92.SharedPropsInternal.Category = "inDLG"
        ButtonTool93.SharedPropsInternal.Caption = "Grafik einfügen"
        ButtonTool94.SharedPropsInternal.Caption = "Textframe einfügen"
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        ButtonTool95.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        ButtonTool95.SharedPropsInternal.Caption = "Alles auswählen"
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        ButtonTool96.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        ButtonTool96.SharedPropsInternal.Caption = "Textfeld löschen"
        ButtonTool96.SharedPropsInternal.Category = "FLD"
        Appearance42.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        ButtonTool97.SharedPropsInternal.AppearancesSmall.Appearance = Appearance42
        ButtonTool97.SharedPropsInternal.Caption = "Textfeld- Info"
        ButtonTool97.SharedPropsInternal.Category = "FLD"
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        ButtonTool98.SharedPropsInternal.AppearancesLarge.Appearance = Appearance13
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        ButtonTool98.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool98.SharedPropsInternal.Caption = "Aktion öffnen"
        ButtonTool98.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool99.SharedPropsInternal.Caption = "Adressen"
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        ButtonTool100.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool100.SharedPropsInternal.Caption = "Aktion speichern"
        ButtonTool100.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        ButtonTool101.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool101.SharedPropsInternal.Caption = "Aktion speichern unter..."
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        ButtonTool102.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
        ButtonTool102.SharedPropsInternal.Caption = "Hinzufügen"
        ButtonTool102.SharedPropsInternal.Category = "contact"
        ButtonTool102.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool102.SharedPropsInternal.ToolTipText = "Adressen aus der Adressliste auswählen und hinzufügen."
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        ButtonTool103.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        ButtonTool103.SharedPropsInternal.Caption = "Auswahlassistent"
        ButtonTool103.SharedPropsInternal.Category = "contact"
        ButtonTool103.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool103.SharedPropsInternal.ToolTipText = "Adressen nach Kriterien auswählen und hinzufügen."
        Appearance23.Image = My.Resources.Resources.delete_vista_16
        ButtonTool104.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        ButtonTool104.SharedPropsInternal.Caption = "Adressen entfernen"
        ButtonTool104.SharedPropsInternal.Category = "contact"
        PopupMenuTool15.SharedPropsInternal.Caption = "Adressen"
        ButtonTool110.InstanceProps.IsFirstInGroup = True
        PopupMenuTool15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool105, ButtonTool106, ButtonTool107, ButtonTool108, ButtonTool109, ButtonTool110, ButtonTool111})
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        ButtonTool112.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
        ButtonTool112.SharedPropsInternal.Caption = "Seriendruck"
        ButtonTool112.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance24.Image = My.Resources.Resources.delete_vista_16
        ButtonTool113.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        ButtonTool113.SharedPropsInternal.Caption = "Alle Adressen entfernen"
        ButtonTool113.SharedPropsInternal.Category = "contact"
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        ButtonTool114.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        ButtonTool114.SharedPropsInternal.Caption = "Adressen aktualisieren"
        ButtonTool114.SharedPropsInternal.Category = "contact"
        ButtonTool114.SharedPropsInternal.ToolTipText = "Aktualisiert Anschrift und Anrede und entfernt inaktive Adressen."
        PopupControlContainerTool2.ControlName = "SdsTextTemplateSelector1"
        PopupControlContainerTool2.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Standard
        PopupControlContainerTool2.SharedPropsInternal.Caption = "Briefvorlagen"
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        ButtonTool115.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        ButtonTool115.SharedPropsInternal.Caption = "Etiketten"
        ButtonTool115.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        PopupMenuTool16.SharedPropsInternal.Caption = "Formularfelder"
        ButtonTool118.InstanceProps.IsFirstInGroup = True
        PopupMenuTool16.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool116, ButtonTool117, ButtonTool118, ButtonTool119})
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        ButtonTool120.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        ButtonTool120.SharedPropsInternal.Caption = "Anschrift"
        ButtonTool120.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        ButtonTool121.SharedPropsInternal.AppearancesSmall.Appearance = Appearance27
        ButtonTool121.SharedPropsInternal.Caption = "Anrede"
        ButtonTool121.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        ButtonTool122.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        ButtonTool122.SharedPropsInternal.Caption = "Erste Zeile"
        ButtonTool122.SharedPropsInternal.ToolTipText = "Zur ersten Zeile wechseln"
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        ButtonTool123.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        ButtonTool123.SharedPropsInternal.Caption = "Letzte Zeile"
        ButtonTool123.SharedPropsInternal.ToolTipText = "Zur letzten Zeile wechseln"
        PopupMenuTool17.SharedPropsInternal.Caption = "Serienbriefaktion"
        ButtonTool127.InstanceProps.IsFirstInGroup = True
        PopupMenuTool17.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool124, ButtonTool125, ButtonTool126, PopupMenuTool18, ButtonTool127})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool8, PopupMenuTool12, PopupMenuTool13, ButtonTool57, ButtonTool58, ButtonTool59, ButtonTool60, ButtonTool61, ButtonTool62, ButtonTool63, ButtonTool64, ButtonTool65, PopupMenuTool14, ButtonTool76, ButtonTool77, ButtonTool78, ButtonTool79, ButtonTool80, ButtonTool81, ButtonTool82, ButtonTool83, ButtonTool84, ButtonTool85, ButtonTool86, ButtonTool87, ButtonTool88, ButtonTool89, ButtonTool90, ButtonTool91, ButtonTool92, ButtonTool93, ButtonTool94, ButtonTool95, ButtonTool96, ButtonTool97, ButtonTool98, ButtonTool99, ButtonTool100, ButtonTool101, ButtonTool102, ButtonTool103, ButtonTool104, PopupMenuTool15, ButtonTool112, ButtonTool113, ButtonTool114, PopupControlContainerTool2, ButtonTool115, PopupMenuTool16, ButtonTool120, ButtonTool121, ButtonTool122, ButtonTool123, PopupMenuTool17})
        Me.UltraToolbarsManager1.UseLargeImagesOnToolbar = True
        Me.UltraToolbarsManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_frmTXT_Toolbars_Dock_Area_Bottom
        '
        Me._frmTXT_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmTXT_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmTXT_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmTXT_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmTXT_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._frmTXT_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 526)
        Me._frmTXT_Toolbars_Dock_Area_Bottom.Name = "_frmTXT_Toolbars_Dock_Area_Bottom"
        Me._frmTXT_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(788, 8)
        Me._frmTXT_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmTXT_Toolbars_Dock_Area_Left
        '
        Me._frmTXT_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmTXT_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmTXT_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmTXT_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmTXT_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._frmTXT_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 104)
        Me._frmTXT_Toolbars_Dock_Area_Left.Name = "_frmTXT_Toolbars_Dock_Area_Left"
        Me._frmTXT_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 422)
        Me._frmTXT_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmTXT_Toolbars_Dock_Area_Right
        '
        Me._frmTXT_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmTXT_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmTXT_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmTXT_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmTXT_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._frmTXT_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(745, 104)
        Me._frmTXT_Toolbars_Dock_Area_Right.Name = "_frmTXT_Toolbars_Dock_Area_Right"
        Me._frmTXT_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(43, 422)
        Me._frmTXT_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frmMailMerge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(788, 534)
        Me.Controls.Add(Me.frmMailMerge_Fill_Panel)
        Me.Controls.Add(Me._frmTXT_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmTXT_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmTXT_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmTXT_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMailMerge"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Serienbrief"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraPanelZoom.ClientArea.ResumeLayout(False)
        Me.UltraPanelZoom.ClientArea.PerformLayout()
        Me.UltraPanelZoom.ResumeLayout(False)
        CType(Me.UltraTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmMailMerge_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.frmMailMerge_Fill_Panel.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraStatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraStatusBar1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmMailMerge_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frmTXT_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmTXT_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmTXT_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmTXT_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TextControl1 As TXTextControl.TextControl
    Friend WithEvents RulerBar2 As TXTextControl.RulerBar
    Friend WithEvents RulerBar1 As TXTextControl.RulerBar
    Friend WithEvents ButtonBar1 As TXTextControl.ButtonBar
    Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents TextControl2 As TXTextControl.TextControl
    Friend WithEvents UltraPanelZoom As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraTrackBar1 As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SdsTextTemplateSelector1 As ElroVio.sdsTextTemplateSelector
    Friend WithEvents ImageList24 As System.Windows.Forms.ImageList

End Class
