Partial Class frmCatheterMng
    Inherits System.Windows.Forms.Form

End Class
