Partial Class FrmEvominiX
    Inherits System.Windows.Forms.Form

End Class
