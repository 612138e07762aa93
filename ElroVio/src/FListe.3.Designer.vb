Partial Class FListe
    Inherits System.Windows.Forms.Form

    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cfgStartwerte As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraCheckProjects As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents Images16 As System.Windows.Forms.ImageList
    Friend WithEvents LabelApplicationType As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdDatabaseBackup As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents UltraPanelDateRange As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SdsDateRangeEditor1 As ElroVio.sdsDateRangeEditor
    Friend WithEvents cmdLabelPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents stmContactStatus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmdFiskal As Infragistics.Win.Misc.UltraButton
    Friend WithEvents StmCostCenter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cfgAppDataDIR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
End Class
