Partial Public Class frmDruckvorlagen
  Inherits System.Windows.Forms.Form

End Class
