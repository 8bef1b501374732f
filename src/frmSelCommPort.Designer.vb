<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelCommPort
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents chkComAuto As System.Windows.Forms.CheckBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents lblFormBottomMsg As System.Windows.Forms.Label
	Public WithEvents pctFormBottomMsg As System.Windows.Forms.Panel
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents lblComment As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.chkComAuto = New System.Windows.Forms.CheckBox()
		Me.Frame1 = New System.Windows.Forms.GroupBox()
		Me.cmbPortName = New System.Windows.Forms.ComboBox()
		Me.pctFormBottomMsg = New System.Windows.Forms.Panel()
		Me.lblFormBottomMsg = New System.Windows.Forms.Label()
		Me.cmdCancel = New System.Windows.Forms.Button()
		Me.cmdOk = New System.Windows.Forms.Button()
		Me.lblComment = New System.Windows.Forms.Label()
		Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.Frame1.SuspendLayout()
		Me.pctFormBottomMsg.SuspendLayout()
		Me.SuspendLayout()
		Me.chkComAuto.BackColor = System.Drawing.SystemColors.Control
		Me.chkComAuto.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkComAuto.Enabled = False
		Me.chkComAuto.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.chkComAuto.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkComAuto.Location = New System.Drawing.Point(12, 200)
		Me.chkComAuto.Name = "chkComAuto"
		Me.chkComAuto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkComAuto.Size = New System.Drawing.Size(134, 25)
		Me.chkComAuto.TabIndex = 15
		Me.chkComAuto.Text = "通信ﾎﾟｰﾄを自動的に検出する"
		Me.chkComAuto.UseVisualStyleBackColor = False
		Me.chkComAuto.Visible = False
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.cmbPortName)
		Me.Frame1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(10, 120)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(321, 74)
		Me.Frame1.TabIndex = 5
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "通信ﾎﾟｰﾄ設定"
		Me.cmbPortName.FormattingEnabled = True
		Me.cmbPortName.Location = New System.Drawing.Point(8, 31)
		Me.cmbPortName.Name = "cmbPortName"
		Me.cmbPortName.Size = New System.Drawing.Size(223, 20)
		Me.cmbPortName.TabIndex = 15
		Me.pctFormBottomMsg.BackColor = System.Drawing.SystemColors.Control
		Me.pctFormBottomMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pctFormBottomMsg.Controls.Add(Me.lblFormBottomMsg)
		Me.pctFormBottomMsg.Cursor = System.Windows.Forms.Cursors.Default
		Me.pctFormBottomMsg.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.pctFormBottomMsg.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.pctFormBottomMsg.ForeColor = System.Drawing.SystemColors.ControlText
		Me.pctFormBottomMsg.Location = New System.Drawing.Point(0, 230)
		Me.pctFormBottomMsg.Name = "pctFormBottomMsg"
		Me.pctFormBottomMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.pctFormBottomMsg.Size = New System.Drawing.Size(342, 25)
		Me.pctFormBottomMsg.TabIndex = 3
		Me.pctFormBottomMsg.TabStop = True
		Me.lblFormBottomMsg.BackColor = System.Drawing.Color.Transparent
		Me.lblFormBottomMsg.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblFormBottomMsg.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblFormBottomMsg.ForeColor = System.Drawing.Color.Blue
		Me.lblFormBottomMsg.Location = New System.Drawing.Point(3, 3)
		Me.lblFormBottomMsg.Name = "lblFormBottomMsg"
		Me.lblFormBottomMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFormBottomMsg.Size = New System.Drawing.Size(333, 18)
		Me.lblFormBottomMsg.TabIndex = 4
		Me.lblFormBottomMsg.Text = "lblFormBottomMsg"
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(256, 200)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
		Me.cmdCancel.TabIndex = 2
		Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
		Me.cmdCancel.UseVisualStyleBackColor = False
		Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOk.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOk.Location = New System.Drawing.Point(184, 200)
		Me.cmdOk.Name = "cmdOk"
		Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOk.Size = New System.Drawing.Size(70, 25)
		Me.cmdOk.TabIndex = 1
		Me.cmdOk.Text = "OK"
		Me.cmdOk.UseVisualStyleBackColor = False
		Me.lblComment.BackColor = System.Drawing.SystemColors.Control
		Me.lblComment.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblComment.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblComment.ForeColor = System.Drawing.Color.Blue
		Me.lblComment.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblComment.Location = New System.Drawing.Point(10, 7)
		Me.lblComment.Name = "lblComment"
		Me.lblComment.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblComment.Size = New System.Drawing.Size(322, 101)
		Me.lblComment.TabIndex = 0
		Me.lblComment.Text = "lblComment"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(342, 255)
		Me.ControlBox = False
		Me.Controls.Add(Me.chkComAuto)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.pctFormBottomMsg)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdOk)
		Me.Controls.Add(Me.lblComment)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmSelCommPort"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "通信ﾎﾟｰﾄ設定"
		Me.Frame1.ResumeLayout(False)
		Me.pctFormBottomMsg.ResumeLayout(False)
		Me.ResumeLayout(False)
	End Sub
#End Region
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents cmbPortName As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
