Partial Class frmHUD
    Inherits System.Windows.Forms.Form

End Class
