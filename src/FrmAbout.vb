''' <summary>
''' The version dialog: the program's name, version and maker from mdlMain. OK closes it.
''' </summary>
Friend Class FrmAbout
	Inherits System.Windows.Forms.Form

	Private Sub FrmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		lblTitle.Text = G_OEM_FSTNAME & " " & G_OEM_SNAME_21A20
		lblVersion.Text = G_OEM_VER
		lblMaker.Text = G_OEM_DEVNAME
	End Sub
End Class
