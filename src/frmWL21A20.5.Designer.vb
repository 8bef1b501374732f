Partial Class frmWL21A20
    Inherits System.Windows.Forms.Form

End Class
