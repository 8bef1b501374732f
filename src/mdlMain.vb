' Starts the program: initializes the three configuration records, clears G_strEditFileName and
' loads transfer codes with ReadTransCodes. It then logs an error, shows a message and ends the
' process if Step1.bmp, Step2.bmp or Step3.bmp is missing from the program folder. Otherwise it
' ensures the text log exists, appends a startup line, sets useComNo to -1 and G_intEditWlType to
' WL21A20A, and shows frmWL21A20 modally, restoring the default cursor once it closes.
Imports System.IO
Imports System.Text

Module mdlMain

    'Modle名
    Private Const MODULE_NAME As String = "mdlMain."
    Public Const APPLICATION_TITLE As String = "WL21A設定"

    Public Const G_OEM_FSTNAME As String = "非常通報装置"
    Public Const G_OEM_SNAME_21A20 As String = "WhiteLock21A20"
    Public Const G_OEM_DEVNAME As String = "株式会社アドコン"
    Public Const G_OEM_VER As String = "V1.00 2020/04/24 版"
    Public Const G_LOGTXTF_NAME As String = "21A20LOG.txt"
    '読込みコードタイプ
    Public Const G_WL21A20A_CODE As String = "C1A"
    Public Const G_WL21A20D_CODE As String = "C1D"

    Public G_blnEndOfApp As Boolean
    Public Sub Main()

        udtWL21A20OldCfg.Initialize()
        udtWL21A20NowCfg.Initialize()
        udtWL21A20BackCfg.Initialize()

        G_blnEndOfApp = False

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        G_strEditFileName = ""

        ReadTransCodes()

        ' FileExists also fails for a directory, so a folder with one of these names ends the
        ' program too.
        If Not FileExists(My.Application.Info.DirectoryPath & "\Step1.bmp") Or Not FileExists(My.Application.Info.DirectoryPath & "\Step2.bmp") Or Not FileExists(My.Application.Info.DirectoryPath & "\Step3.bmp") Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Call ErrWrt2(0, "転送説明用ファイルが見つかりません。")
            MsgBox("転送説明用ファイルが見つかりません。" & vbCrLf & "再セットアップして下さい。", MsgBoxStyle.OkOnly, "プログラム起動エラー")
            G_blnEndOfApp = True
            End
        End If

        Dim sLogFName As String = My.Application.Info.DirectoryPath.ToString + "\" + G_LOGTXTF_NAME
        If System.IO.File.Exists(sLogFName) Then

        Else
            Using fs As System.IO.FileStream = System.IO.File.Create(sLogFName)
            End Using
        End If

        ' Code page 932 with append set to True, so each start adds a timestamped line to the
        ' existing log.
        Dim stw As New System.IO.StreamWriter(My.Application.Info.DirectoryPath.ToString + "\" + G_LOGTXTF_NAME, True, System.Text.Encoding.GetEncoding(932))
        stw.WriteLine(Date.Now.ToString + vbCrLf + G_OEM_SNAME_21A20 + " " + G_OEM_VER + "起動")
        stw.Close()

        useComNo = -1
        G_intEditWlType = WL21A20A
        frmWL21A20.ShowDialog()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub
    Public Sub EndOfApp()

        FrmDontShow.Close()

    End Sub

End Module
