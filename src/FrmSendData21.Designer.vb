<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmSendData21
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'フォーム デザイナで必要です。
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
    Public WithEvents prgCommStep As System.Windows.Forms.ProgressBar
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents pctProgress As System.Windows.Forms.Panel
    Public WithEvents tmr100ms As System.Windows.Forms.Timer
    Public WithEvents pctBottomMsg As System.Windows.Forms.Panel
    Public WithEvents cmdNext As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents lblStepNumb As System.Windows.Forms.Label
    Public WithEvents lblStepMsg As System.Windows.Forms.Label
    Public WithEvents imgPctView As System.Windows.Forms.PictureBox
    Public WithEvents lblMainMsg As System.Windows.Forms.Label
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSendData21))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pctProgress = New System.Windows.Forms.Panel()
        Me.prgCommStep = New System.Windows.Forms.ProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tmr100ms = New System.Windows.Forms.Timer(Me.components)
        Me.pctBottomMsg = New System.Windows.Forms.Panel()
        Me.lblBottomMsg = New System.Windows.Forms.Label()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lblStepNumb = New System.Windows.Forms.Label()
        Me.lblStepMsg = New System.Windows.Forms.Label()
        Me.imgPctView = New System.Windows.Forms.PictureBox()
        Me.lblMainMsg = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblComP = New System.Windows.Forms.Label()
        Me.cmbPortName = New System.Windows.Forms.ComboBox()
        Me.cmdCom = New System.Windows.Forms.Button()
        Me.tmrStep1 = New System.Windows.Forms.Timer(Me.components)
        Me.pctProgress.SuspendLayout()
        Me.pctBottomMsg.SuspendLayout()
        CType(Me.imgPctView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pctProgress
        '
        Me.pctProgress.BackColor = System.Drawing.SystemColors.Control
        Me.pctProgress.Controls.Add(Me.prgCommStep)
        Me.pctProgress.Controls.Add(Me.Label3)
        Me.pctProgress.Controls.Add(Me.Label2)
        Me.pctProgress.Controls.Add(Me.Label1)
        Me.pctProgress.Cursor = System.Windows.Forms.Cursors.Default
        Me.pctProgress.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pctProgress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pctProgress.Location = New System.Drawing.Point(21, 256)
        Me.pctProgress.Name = "pctProgress"
        Me.pctProgress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pctProgress.Size = New System.Drawing.Size(364, 43)
        Me.pctProgress.TabIndex = 6
        Me.pctProgress.TabStop = True
        Me.pctProgress.Visible = False
        '
        'prgCommStep
        '
        Me.prgCommStep.Location = New System.Drawing.Point(54, 3)
        Me.prgCommStep.Name = "prgCommStep"
        Me.prgCommStep.Size = New System.Drawing.Size(301, 19)
        Me.prgCommStep.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(330, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "100%"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(54, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "0%"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "進行状況"
        '
        'tmr100ms
        '
        '
        'pctBottomMsg
        '
        Me.pctBottomMsg.BackColor = System.Drawing.SystemColors.Control
        Me.pctBottomMsg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pctBottomMsg.Controls.Add(Me.lblBottomMsg)
        Me.pctBottomMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.pctBottomMsg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pctBottomMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pctBottomMsg.Location = New System.Drawing.Point(0, 338)
        Me.pctBottomMsg.Name = "pctBottomMsg"
        Me.pctBottomMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pctBottomMsg.Size = New System.Drawing.Size(557, 22)
        Me.pctBottomMsg.TabIndex = 2
        Me.pctBottomMsg.TabStop = True
        '
        'lblBottomMsg
        '
        Me.lblBottomMsg.AutoSize = True
        Me.lblBottomMsg.Location = New System.Drawing.Point(3, 1)
        Me.lblBottomMsg.Name = "lblBottomMsg"
        Me.lblBottomMsg.Size = New System.Drawing.Size(0, 12)
        Me.lblBottomMsg.TabIndex = 1
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Location = New System.Drawing.Point(393, 264)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(70, 25)
        Me.cmdNext.TabIndex = 1
        Me.cmdNext.Text = "次へ"
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(474, 264)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'lblStepNumb
        '
        Me.lblStepNumb.BackColor = System.Drawing.Color.Transparent
        Me.lblStepNumb.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStepNumb.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStepNumb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStepNumb.Location = New System.Drawing.Point(18, 78)
        Me.lblStepNumb.Name = "lblStepNumb"
        Me.lblStepNumb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStepNumb.Size = New System.Drawing.Size(445, 19)
        Me.lblStepNumb.TabIndex = 5
        Me.lblStepNumb.Text = "STEP 1"
        '
        'lblStepMsg
        '
        Me.lblStepMsg.BackColor = System.Drawing.SystemColors.Control
        Me.lblStepMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStepMsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStepMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStepMsg.Location = New System.Drawing.Point(177, 102)
        Me.lblStepMsg.Name = "lblStepMsg"
        Me.lblStepMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStepMsg.Size = New System.Drawing.Size(361, 151)
        Me.lblStepMsg.TabIndex = 4
        Me.lblStepMsg.Text = "lblStepMsg"
        '
        'imgPctView
        '
        Me.imgPctView.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgPctView.Location = New System.Drawing.Point(18, 102)
        Me.imgPctView.Name = "imgPctView"
        Me.imgPctView.Size = New System.Drawing.Size(137, 137)
        Me.imgPctView.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPctView.TabIndex = 7
        Me.imgPctView.TabStop = False
        '
        'lblMainMsg
        '
        Me.lblMainMsg.BackColor = System.Drawing.SystemColors.Control
        Me.lblMainMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMainMsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMainMsg.Location = New System.Drawing.Point(21, 12)
        Me.lblMainMsg.Name = "lblMainMsg"
        Me.lblMainMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMainMsg.Size = New System.Drawing.Size(511, 55)
        Me.lblMainMsg.TabIndex = 3
        Me.lblMainMsg.Text = "lblMainMsg"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(17, -2)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(521, 11)
        Me.TextBox1.TabIndex = 8
        Me.TextBox1.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(422, 239)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 12)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "デバッグ用通信モニタ"
        Me.Label4.Visible = False
        '
        'lblComP
        '
        Me.lblComP.Location = New System.Drawing.Point(20, 310)
        Me.lblComP.Name = "lblComP"
        Me.lblComP.Size = New System.Drawing.Size(249, 20)
        Me.lblComP.TabIndex = 10
        Me.lblComP.Text = "Label5"
        '
        'cmbPortName
        '
        Me.cmbPortName.FormattingEnabled = True
        Me.cmbPortName.Location = New System.Drawing.Point(275, 307)
        Me.cmbPortName.Name = "cmbPortName"
        Me.cmbPortName.Size = New System.Drawing.Size(188, 20)
        Me.cmbPortName.TabIndex = 11
        '
        'cmdCom
        '
        Me.cmdCom.Location = New System.Drawing.Point(474, 307)
        Me.cmdCom.Name = "cmdCom"
        Me.cmdCom.Size = New System.Drawing.Size(72, 22)
        Me.cmdCom.TabIndex = 12
        Me.cmdCom.Text = "選択"
        Me.cmdCom.UseVisualStyleBackColor = True
        '
        'FrmSendData21
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(557, 360)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCom)
        Me.Controls.Add(Me.cmbPortName)
        Me.Controls.Add(Me.lblComP)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.pctProgress)
        Me.Controls.Add(Me.pctBottomMsg)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.lblStepNumb)
        Me.Controls.Add(Me.lblStepMsg)
        Me.Controls.Add(Me.imgPctView)
        Me.Controls.Add(Me.lblMainMsg)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSendData21"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定内容の転送"
        Me.pctProgress.ResumeLayout(False)
        Me.pctProgress.PerformLayout()
        Me.pctBottomMsg.ResumeLayout(False)
        Me.pctBottomMsg.PerformLayout()
        CType(Me.imgPctView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBottomMsg As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblComP As System.Windows.Forms.Label
    Friend WithEvents cmbPortName As System.Windows.Forms.ComboBox
    Friend WithEvents cmdCom As System.Windows.Forms.Button
    Friend WithEvents tmrStep1 As System.Windows.Forms.Timer
#End Region
End Class
