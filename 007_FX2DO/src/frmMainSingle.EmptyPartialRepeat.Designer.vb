Partial Class frmMainSingle
    Inherits System.Windows.Forms.Form

End Class
