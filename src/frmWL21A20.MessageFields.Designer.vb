Partial Class frmWL21A20
    Inherits System.Windows.Forms.Form

    Private WithEvents chkIN7_1 As System.Windows.Forms.CheckBox
    Public WithEvents txtKaijo As System.Windows.Forms.TextBox
    Public WithEvents txtHassei As System.Windows.Forms.TextBox
    Public WithEvents txtSyozaiti As System.Windows.Forms.TextBox
    Public WithEvents lblNoKaijo As System.Windows.Forms.Label
    Public WithEvents lblNoHassei As System.Windows.Forms.Label
    Public WithEvents lblNoSyozaiti As System.Windows.Forms.Label
End Class
