<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
	Inherits System.Windows.Forms.Form
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Public WithEvents lblTitle As System.Windows.Forms.Label
	Public WithEvents lblVersion As System.Windows.Forms.Label
	Public WithEvents lblMaker As System.Windows.Forms.Label
	Public WithEvents cmdOk As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lblTitle = New System.Windows.Forms.Label()
		Me.lblVersion = New System.Windows.Forms.Label()
		Me.lblMaker = New System.Windows.Forms.Label()
		Me.cmdOk = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		Me.lblTitle.Location = New System.Drawing.Point(16, 16)
		Me.lblTitle.Name = "lblTitle"
		Me.lblTitle.Size = New System.Drawing.Size(280, 20)
		Me.lblVersion.Location = New System.Drawing.Point(16, 44)
		Me.lblVersion.Name = "lblVersion"
		Me.lblVersion.Size = New System.Drawing.Size(280, 20)
		Me.lblMaker.Location = New System.Drawing.Point(16, 72)
		Me.lblMaker.Name = "lblMaker"
		Me.lblMaker.Size = New System.Drawing.Size(280, 20)
		Me.cmdOk.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.cmdOk.Location = New System.Drawing.Point(112, 104)
		Me.cmdOk.Name = "cmdOk"
		Me.cmdOk.Size = New System.Drawing.Size(88, 26)
		Me.cmdOk.Text = "OK"
		Me.AcceptButton = Me.cmdOk
		Me.CancelButton = Me.cmdOk
		Me.ClientSize = New System.Drawing.Size(312, 144)
		Me.Controls.Add(Me.lblTitle)
		Me.Controls.Add(Me.lblVersion)
		Me.Controls.Add(Me.lblMaker)
		Me.Controls.Add(Me.cmdOk)
		Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmAbout"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "バージョン情報"
		Me.ResumeLayout(False)
	End Sub
End Class
