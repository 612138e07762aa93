Partial Class sdsDateRangeEditor
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents Q3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Q4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents mYNext As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents mYear As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents mYPrev As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents cmdYearOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LabelFreeRange As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdFreeOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraPopupControlWheel As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents UltraPopupControlSelector As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents UltraPopupControlRange As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents UltraFlowLayoutManager2 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraFlowLayoutManager3 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents UltraPanelStatistic As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents statisticRange As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents statisticNext As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents statisticPrev As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents cmdStatisticOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraPopupControlStatistic As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents statisticTimer As System.Windows.Forms.Timer
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents UltraTabStatisticSelector As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents statisticYear As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PanelSelectorContainer As System.Windows.Forms.Panel
    Friend WithEvents PanelYear As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PanelMenu As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdMenuPrev As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DropDownRangeType As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents cmdMenuNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageMonth As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageQuarter As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageFreeRange As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
End Class
