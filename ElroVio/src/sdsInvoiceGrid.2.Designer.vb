Partial Class sdsInvoiceGrid
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents sdsInvoiceGrid_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FListe_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FListe_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FListe_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FListe_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents numAngebot As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGridZE As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents PreviewKunde As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblABNr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblRNR As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblANR As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblOP As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblZAB As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblZE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMK As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents numRechnung As Infragistics.Win.Misc.UltraButton
    Friend WithEvents numAuftrag As Infragistics.Win.Misc.UltraButton
    Friend WithEvents numOP As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents numZAB As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelAnzahl As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents numMK As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents numZE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPNR As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents numProjekt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGridM As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TemplatePhones As ElroVio.templatePhones
    Friend WithEvents TemplatePhonesAP As ElroVio.templatePhones
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainerZV As System.Windows.Forms.SplitContainer
    Friend WithEvents TemplateTaskList1 As ElroVio.templateTaskList
    Friend WithEvents SdsPrintCopiesDialog1 As ElroVio.sdsPrintCopiesDialog
    Friend WithEvents GroupBoxPrintCopies As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Images16 As System.Windows.Forms.ImageList
    Friend WithEvents TLPPreviewID As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents numProjektR As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblProjektR As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TLPPreviewPayment As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblProjektGesamt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

End Class
