Partial Class frmWL21A20
    Inherits System.Windows.Forms.Form

    Public WithEvents TabControl1 As System.Windows.Forms.TabControl

End Class
