Partial Class FMDI
    Inherits System.Windows.Forms.Form

    Friend WithEvents GridTXB As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridVorlagen As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents _FMDI_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FMDI_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FMDI_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FMDI_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UGroupGothaer As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdGothaerI4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdGothaerIso As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LabelElmeliaIso As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdElmeliaIso As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UGroupArtikel As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PanProdukt As System.Windows.Forms.Panel
    Friend WithEvents ComboProdukt As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UGroupElmeliaIso As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents checkSetIMG As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UGroupIMG As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents infoLabel As Infragistics.Win.FormattedLinkLabel.UltraFormattedLinkLabel
    Friend WithEvents GroupExtras As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTrackBar1 As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents LabelInfoTimer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents comboAP As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LinesGridArtikel As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents defaultCustomerOnly As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents defaultExpressCustomer As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents defaultExpressEdit As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdSwitch2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdSwitch1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents LabelCountAdress As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LinesGridTXB As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents _FMDIUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
End Class
