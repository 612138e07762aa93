Partial Class frmArtikel
    Inherits System.Windows.Forms.Form

    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents Artikel_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GridArtikel As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmdArtikelOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdArtikelPlus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Bezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraGroupBoxListen As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LabelVK As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GridPGP As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraCalcManager1 As Infragistics.Win.UltraWinCalcManager.UltraCalcManager
    Friend WithEvents comboA As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents comboP As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents VKProz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents EK As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents EKB As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents VKB As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents VK As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Lieferant As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents BestellNr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelAID As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MWST As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Mengeneinheit As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabelBasic As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PanelBasic As System.Windows.Forms.Panel
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents DIN As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents EAN As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdArtikelUndo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents hasArtikelChanged As Infragistics.Win.UltraWinEditors.UltraCheckEditor

End Class
