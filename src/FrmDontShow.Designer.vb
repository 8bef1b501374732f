<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmDontShow
#Region "Windows フォーム デザイナで生成されたコード "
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
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents txtSendValue As System.Windows.Forms.TextBox
	Public WithEvents txtLog As System.Windows.Forms.TextBox
	Public WithEvents cmdDelComuniMemo As System.Windows.Forms.Button
	Public WithEvents txtComuniStatus As System.Windows.Forms.TextBox
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmDontShow))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.txtSendValue = New System.Windows.Forms.TextBox
		Me.txtLog = New System.Windows.Forms.TextBox
		Me.cmdDelComuniMemo = New System.Windows.Forms.Button
		Me.txtComuniStatus = New System.Windows.Forms.TextBox
		Me.cmdClose = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Text = "非表示用フォーム"
		Me.ClientSize = New System.Drawing.Size(539, 569)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.ControlBox = False
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.Enabled = True
		Me.KeyPreview = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = True
		Me.HelpButton = False
		Me.WindowState = System.Windows.Forms.FormWindowState.Normal
		Me.Name = "FrmDontShow"
		Me.Picture1.Size = New System.Drawing.Size(273, 25)
		Me.Picture1.Location = New System.Drawing.Point(80, 536)
		Me.Picture1.TabIndex = 8
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.None
		Me.Picture1.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1.CausesValidation = True
		Me.Picture1.Enabled = True
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.TabStop = True
		Me.Picture1.Visible = True
		Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Name = "Picture1"
		Me.txtSendValue.AutoSize = False
		Me.txtSendValue.Size = New System.Drawing.Size(511, 175)
		Me.txtSendValue.Location = New System.Drawing.Point(15, 36)
		Me.txtSendValue.Multiline = True
		Me.txtSendValue.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtSendValue.TabIndex = 7
		Me.txtSendValue.AcceptsReturn = True
		Me.txtSendValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtSendValue.BackColor = System.Drawing.SystemColors.Window
		Me.txtSendValue.CausesValidation = True
		Me.txtSendValue.Enabled = True
		Me.txtSendValue.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtSendValue.HideSelection = True
		Me.txtSendValue.ReadOnly = False
		Me.txtSendValue.MaxLength = 0
		Me.txtSendValue.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtSendValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtSendValue.TabStop = True
		Me.txtSendValue.Visible = True
		Me.txtSendValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.txtSendValue.Name = "txtSendValue"
		Me.txtLog.AutoSize = False
		Me.txtLog.Size = New System.Drawing.Size(511, 85)
		Me.txtLog.Location = New System.Drawing.Point(15, 441)
		Me.txtLog.Multiline = True
		Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
		Me.txtLog.WordWrap = False
		Me.txtLog.TabIndex = 6
		Me.txtLog.AcceptsReturn = True
		Me.txtLog.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtLog.BackColor = System.Drawing.SystemColors.Window
		Me.txtLog.CausesValidation = True
		Me.txtLog.Enabled = True
		Me.txtLog.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtLog.HideSelection = True
		Me.txtLog.ReadOnly = False
		Me.txtLog.MaxLength = 0
		Me.txtLog.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtLog.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtLog.TabStop = True
		Me.txtLog.Visible = True
		Me.txtLog.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.txtLog.Name = "txtLog"
		Me.cmdDelComuniMemo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdDelComuniMemo.Text = "通信ログ削除"
		Me.cmdDelComuniMemo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdDelComuniMemo.Size = New System.Drawing.Size(88, 25)
		Me.cmdDelComuniMemo.Location = New System.Drawing.Point(360, 534)
		Me.cmdDelComuniMemo.TabIndex = 5
		Me.cmdDelComuniMemo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDelComuniMemo.CausesValidation = True
		Me.cmdDelComuniMemo.Enabled = True
		Me.cmdDelComuniMemo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDelComuniMemo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDelComuniMemo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDelComuniMemo.TabStop = True
		Me.cmdDelComuniMemo.Name = "cmdDelComuniMemo"
		Me.txtComuniStatus.AutoSize = False
		Me.txtComuniStatus.Size = New System.Drawing.Size(511, 169)
		Me.txtComuniStatus.Location = New System.Drawing.Point(15, 240)
		Me.txtComuniStatus.Multiline = True
		Me.txtComuniStatus.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtComuniStatus.TabIndex = 4
		Me.txtComuniStatus.AcceptsReturn = True
		Me.txtComuniStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtComuniStatus.BackColor = System.Drawing.SystemColors.Window
		Me.txtComuniStatus.CausesValidation = True
		Me.txtComuniStatus.Enabled = True
		Me.txtComuniStatus.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtComuniStatus.HideSelection = True
		Me.txtComuniStatus.ReadOnly = False
		Me.txtComuniStatus.MaxLength = 0
		Me.txtComuniStatus.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtComuniStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtComuniStatus.TabStop = True
		Me.txtComuniStatus.Visible = True
		Me.txtComuniStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.txtComuniStatus.Name = "txtComuniStatus"
		Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdClose.Text = "閉じる"
		Me.cmdClose.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdClose.Size = New System.Drawing.Size(73, 25)
		Me.cmdClose.Location = New System.Drawing.Point(459, 534)
		Me.cmdClose.TabIndex = 0
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.CausesValidation = True
		Me.cmdClose.Enabled = True
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.TabStop = True
		Me.cmdClose.Name = "cmdClose"
		Me.Label2.Text = "録音音声"
		Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.FromArgb(0, 0, 128)
		Me.Label2.Size = New System.Drawing.Size(57, 13)
		Me.Label2.Location = New System.Drawing.Point(16, 544)
		Me.Label2.TabIndex = 9
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Enabled = True
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.UseMnemonic = True
		Me.Label2.Visible = True
		Me.Label2.AutoSize = True
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label2.Name = "Label2"
		Me.Label5.Text = "記録済みのログ"
		Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.FromArgb(0, 0, 128)
		Me.Label5.Size = New System.Drawing.Size(99, 13)
		Me.Label5.Location = New System.Drawing.Point(15, 423)
		Me.Label5.TabIndex = 3
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Enabled = True
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.UseMnemonic = True
		Me.Label5.Visible = True
		Me.Label5.AutoSize = True
		Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label5.Name = "Label5"
		Me.Label3.Text = "通信プロセス"
		Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.FromArgb(0, 0, 128)
		Me.Label3.Size = New System.Drawing.Size(85, 13)
		Me.Label3.Location = New System.Drawing.Point(15, 222)
		Me.Label3.TabIndex = 2
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Enabled = True
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.UseMnemonic = True
		Me.Label3.Visible = True
		Me.Label3.AutoSize = True
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label3.Name = "Label3"
		Me.Label1.Text = "送信コード"
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.FromArgb(0, 0, 128)
		Me.Label1.Size = New System.Drawing.Size(71, 13)
		Me.Label1.Location = New System.Drawing.Point(18, 18)
		Me.Label1.TabIndex = 1
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Enabled = True
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.UseMnemonic = True
		Me.Label1.Visible = True
		Me.Label1.AutoSize = True
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Label1.Name = "Label1"
		Me.Controls.Add(Picture1)
		Me.Controls.Add(txtSendValue)
		Me.Controls.Add(txtLog)
		Me.Controls.Add(cmdDelComuniMemo)
		Me.Controls.Add(txtComuniStatus)
		Me.Controls.Add(cmdClose)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label5)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label1)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
