Imports Infragistics.Win
Partial Class FListe
    Inherits System.Windows.Forms.Form

    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraPanelMainMenu As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdRefresh As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdDataBase As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdInfo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelActivation As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdACTV As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelVersion As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelApplication As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents cfgAllgemein As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cfgGlasPreis As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cfgFaktura As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cfgPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cfgAdressen As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cfgZVMW As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraPictureBox2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents stmZZ As Infragistics.Win.Misc.UltraButton
    Friend WithEvents stmSK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents stmBank As Infragistics.Win.Misc.UltraButton
    Friend WithEvents stmMW As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents stmAnrede As Infragistics.Win.Misc.UltraButton
    Friend WithEvents stmTitel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents stmKat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents stmMWST As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmdPreisInfo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdRechner As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdDruckvorlagen As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdAdressen As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdArtikel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdListRAB As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdListOP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdStatistik As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdMW As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdTextEditor As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdEMail As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdZV As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdSerienbrief As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdKasse As Infragistics.Win.Misc.UltraButton
End Class
