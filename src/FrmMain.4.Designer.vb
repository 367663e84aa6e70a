Partial Class FrmMain
    Inherits System.Windows.Forms.Form

End Class
