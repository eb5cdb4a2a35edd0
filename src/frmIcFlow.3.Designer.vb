Partial Class frmIcFlow
    Inherits System.Windows.Forms.Form

End Class
