Partial Class frmGeneral
    Inherits System.Windows.Forms.Form

End Class
