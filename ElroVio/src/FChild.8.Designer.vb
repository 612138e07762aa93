Partial Class FChild
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    Friend WithEvents UNumFontSize As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents popMasse As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents UGroupLieferung As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents cmdLieferungOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraMonthViewMulti1 As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents groupAZeit As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdAZeit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents numAZeit As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdAZeitExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents InfoObjekt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents InfoBemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents KLPID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TemplateCustomer As ElroVio.templateKontakt
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExpressCustomer As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PRID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents keyB As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SdsTemplateSimpleTX1 As ElroVio.sdsTemplateSimpleTX
    Friend WithEvents popRTFText As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents panPRID As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents UltraOptionFormatLieferung As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents LabelFormatLieferung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdLieferungToday As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LieferungConnector As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents SdsHelpLieferung As ElroVio.sdsHelpContainerDropDown
    Friend WithEvents UltraGroupCmdLieferung As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraPanelMWST As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents cmdSetMWST As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MWST As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents checkMWST As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UGroupSetMWST As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents popCustomerExpress As Infragistics.Win.Misc.UltraPopupControlContainer
    Friend WithEvents UltraTabCustomer As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupCustomerCMD As Infragistics.Win.Misc.UltraGroupBox
#End Region

End Class
