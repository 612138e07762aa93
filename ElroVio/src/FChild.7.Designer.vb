Partial Class FChild
    Inherits System.Windows.Forms.Form

    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents FChild_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FChild_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FChild_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FChild_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FChild_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager

    Friend WithEvents ImageToolBar16 As System.Windows.Forms.ImageList
    Friend WithEvents ImageListInfo32 As System.Windows.Forms.ImageList
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage5 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl14 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents InstanceMarge As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel39 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents optCalcNetto As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents panRNR As System.Windows.Forms.Panel
    Friend WithEvents cmdRNR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents iRNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel40 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Objekt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Datum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ZZ As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ZZID As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents KLID As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Lieferung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblLiefung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel36 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PG As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LabelInstanceMarge As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Anschrift As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel38 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel34 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Kopftext As TXTextControl.TextControl
    Friend WithEvents RulerBar1 As TXTextControl.RulerBar
    Friend WithEvents UltraTabPageControl16 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
End Class
