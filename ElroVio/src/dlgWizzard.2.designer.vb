Partial Class dlgWizzard
    Inherits System.Windows.Forms.Form

    Friend WithEvents SelectSalesAB As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents SelectSalesFrom As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents SelectSalesA As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SelectSalesR As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents KassenJournalMWST As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents newMWST As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
