Partial Class FrmEvominiSer
    Inherits System.Windows.Forms.Form

End Class
