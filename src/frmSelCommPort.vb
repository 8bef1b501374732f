' Lets the user choose a serial port, saves the choice to COM.txt in the application folder, and
' keeps the list of choices current while the form is open. On load, the saved name is read and
' the combo box is filled from SerialPort.GetPortNames, with a prompt item at index 0. The saved
' name is selected again if it is still in the list. Timer1 then polls the ports, rebuilding the
' list and reporting a port that appeared or disappeared. OK sets useComName and useComNo and
' writes the name back to the file, and both buttons stop the timer before closing.
Imports System.IO
Imports System.IO.Ports
Imports System.Text

Friend Class FrmSelCommPort

	''' <summary>
	''' Port names from the last scan, kept so Timer1_Tick can compare them with a fresh scan.
	''' </summary>
	Private PortList() As String

	Private Sub ChkComAuto_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkComAuto.CheckStateChanged
        UpdateControls()
	End Sub

	Private Sub CmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Timer1.Stop()
		Me.Close()
	End Sub

	Private Sub CmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click

        ' Index 0 is the prompt item, so choosing it leaves the saved port and the file unchanged.
        If cmbPortName.SelectedIndex <> 0 Then
            useComName = cmbPortName.SelectedItem

            If useComName IsNot Nothing Then
                ' The port name is assumed to start with three letters; "COM12" gives "12", so
                ' useComNo becomes 12.
                Dim str_ComNo As String = useComName.Substring(3) '文字列の4文字目以降を返し、str_ComNoに格納
                '文字列を整数に変換して変数に入れる
                useComNo = CInt(str_ComNo)

                'ファイルに書き込む
                Dim enc As Encoding = Encoding.GetEncoding("Shift_Jis")   'Shift_JIS コードでファイルに書き込む
                ' Passing False overwrites the file, so it holds only the latest port name.
                Dim sw As New StreamWriter(My.Application.Info.DirectoryPath.ToString & "\COM.txt", False, enc)
                sw.Write(useComName)
                sw.Close()

            End If
        End If

        Timer1.Stop()
        Me.Close()
    End Sub

	Private Sub FrmSelCommPort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Port_Name As String
        Dim SetItem As Object

        ' A missing file is created so it exists on later loads; the variable useComName is then
        ' left as it was.
        If File.Exists(My.Application.Info.DirectoryPath.ToString & "\COM.txt") Then

            '書込まれている文字列の読込み 
            Dim enc As Encoding = Encoding.GetEncoding("Shift_Jis")   'Shift_JIS コードでファイルの中身を読み込む
            Dim rd As New StreamReader(My.Application.Info.DirectoryPath.ToString & "\COM.txt", enc)
            useComName = rd.ReadToEnd()
            rd.Close()

        Else
            'ファイルの新規作成
            Using f As FileStream = File.Create(My.Application.Info.DirectoryPath.ToString & "\COM.txt")
            End Using
        End If

        lblComment.Text = "使用する通信ポートを「通信ポート設定」より選択します。" & vbCrLf & vbCrLf & _
        "「通信ポート設定」には、パソコンと接続されている使用可能な通信ポートが表示されます。" & vbCrLf & vbCrLf

        lblComment.Text = lblComment.Text & _
        "WhiteLock21A20本体とパソコンをUSBケーブルで接続しませんと、転送・読込時に使用する通信ポートは表示されません。"

        lblFormBottomMsg.Text = ""


        PortList = SerialPort.GetPortNames
        cmbPortName.Items.Clear()
        cmbPortName.Items.Add("通信ポートを選択して下さい")
        For Each Port_Name In PortList
            cmbPortName.Items.Add(Port_Name)
        Next
        cmbPortName.SelectedIndex = 0

        ' If the saved name is not among the items, the prompt at index 0 stays selected.
        For Each SetItem In cmbPortName.Items
            If SetItem = useComName Then
                cmbPortName.SelectedItem = useComName
            End If
        Next
        Timer1.Start()

    End Sub

	Private Sub UpdateControls()
    End Sub


    ''' <summary>
    ''' タイマー変更チェック
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped while the lists are compared and restarted at the end, so ticks
        ' cannot overlap. The code acts only when the number of ports changes, which it checks by
        ' comparing upper bounds.
        Dim Port_Name As String
        Dim NewPort As String = "", i, j As Integer
        Dim SetItem As Object
        'タイマー停止
        Timer1.Stop()
        '利用可能な新しいポートを取得
        Dim PortList_New() As String = SerialPort.GetPortNames

        If UBound(PortList) < UBound(PortList_New) Then
            lblFormBottomMsg.Text = "新しい通信ポートが検出されました。"
            ' Finds the first name in the new list that is not in the old one. Example: old
            ' {COM1}, new {COM1, COM3}. When i=1 and j=0 there is no match, and j is the last
            ' index, so NewPort becomes COM3.
            For i = 0 To UBound(PortList_New)
                ' When the old list is empty, the inner loop does not run, so the first new name
                ' is taken.
                If UBound(PortList) < 0 Then
                    NewPort = PortList_New(i)
                End If
                For j = 0 To UBound(PortList)
                    If PortList_New(i) = PortList(j) Then
                        Exit For
                    Else
                        If j = UBound(PortList) Then
                            NewPort = PortList_New(i)
                        End If
                    End If
                Next j
                If NewPort <> "" Then
                    Exit For
                End If
            Next i

            'ポート情報更新
            PortList = PortList_New

            ' The combo box is rebuilt in the same way as in Load, keeping the saved port selected
            ' if it is still present.
            cmbPortName.Items.Clear()
            cmbPortName.Items.Add("通信ポートを選択して下さい")
            For Each Port_Name In PortList
                cmbPortName.Items.Add(Port_Name)
            Next
            cmbPortName.SelectedIndex = 0

            For Each SetItem In cmbPortName.Items
                If SetItem = useComName Then
                    cmbPortName.SelectedItem = useComName
                End If
            Next

            lblFormBottomMsg.Text = NewPort & "が使用可能になりました。"

        ElseIf UBound(PortList) > UBound(PortList_New) Then
            lblFormBottomMsg.Text = "通信ポートが変更されました。"
            ' This mirrors the search above, finding the first old name that is missing from the
            ' new list; that is the port that was removed.
            For i = 0 To UBound(PortList)
                If UBound(PortList_New) < 0 Then
                    NewPort = PortList(i)
                End If
                For j = 0 To UBound(PortList_New)
                    If PortList(i) = PortList_New(j) Then
                        Exit For
                    Else
                        If j = UBound(PortList_New) Then
                            NewPort = PortList(i)
                        End If
                    End If
                Next j
                If NewPort <> "" Then
                    Exit For
                End If
            Next i

            'ポート情報更新
            PortList = PortList_New

            cmbPortName.Items.Clear()
            cmbPortName.Items.Add("通信ポートを選択して下さい")
            For Each Port_Name In PortList
                cmbPortName.Items.Add(Port_Name)
            Next
            cmbPortName.SelectedIndex = 0

            For Each SetItem In cmbPortName.Items
                If SetItem = useComName Then
                    cmbPortName.SelectedItem = useComName
                End If
            Next

            lblFormBottomMsg.Text = NewPort & "が使用できなくなりました。"

        End If
        'タイマー始動
        Timer1.Start()

    End Sub
End Class
