Partial Class frmStamm
    Inherits System.Windows.Forms.Form

End Class
