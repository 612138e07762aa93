Partial Class Adressen
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmdLetterAP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
End Class
