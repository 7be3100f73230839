Partial Public Class frmAttributes
    Inherits System.Windows.Forms.Form

End Class
