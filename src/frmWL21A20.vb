' Holds the declarations for a settings form: string lists for lookup data, the current message
' number and the previous tab, telephone and modem command strings, input flags, tooltip and
' display text constants, and arrays of check boxes, numeric fields, labels, text boxes, group
' boxes and panels. The control arrays are declared without bounds, so each one stays Nothing
' until code assigns it and must be filled before any element is read. Option Strict Off allows
' late binding and implicit narrowing conversions throughout the class.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmWL21A20
    Inherits System.Windows.Forms.Form
    '
    '  プロジェクト名:WL21設定プログラム
    '
    '  変更履歴 2015.02.02 旧MLPから流用 Ver1.00 リリース Ver.1.02
    '
    '  <制限事項>
    '　１．WL24では動作保証していない。
    '  ２．QX(PosXを圧縮)モードは、モニターソケットで表示しない。
    '  ３．まだ２４万件のようなトランザクションが溜まっている時、ワンキー設定などは、全て無駄になる。
    '      (2048及び、それ以上使用している時は未確認。)
    '  ４．ソフト出荷時には、必ず、モニターソケットにて、SIO2を２Mbpsに設定してから、ソフトリセットする事
    '      これをしないと、すぐWL24の本プログラムがリセットがかかる。
    '

#Region "Windows フォーム デザイナで生成されたコード "
#End Region

#Region "Module Region リージョン（定数、モジュール変数の宣言）"
    'プログラム台帳追加のため追加 2015.05.29 =========
    '   モジュール名の定義
    ' ====== プロパティー関連 ===============================================
    '   設定値定数
    Private Const MODULE_NAME As String = "frmWL21A20."

#End Region

#Region "MLP、WL21 特有の定義 リージョン "

    Private M_slstProvider As CStringList '業者リスト
    Private M_slstProvCenter As CStringList '業者センター
    Private M_slstLimitHelp As CStringList '制限説明データ

    ''' <summary>
    ''' As a Short it defaults to 0 before any assignment, so a count that starts from one needs an
    ''' explicit first value.
    ''' </summary>
    Private M_intNowMessage As Short '通報文Noは１から
    ''' <summary>
    ''' Defaults to 0 until a tab change is stored here.
    ''' </summary>
    Private M_intPrevTab As Short
    Private M_sFreeTelCommand As String '電話機能用設定
    Private M_sToneModemCommand As String 'ﾄｰﾝ回線用モデムコマンド

    '   文字長さの最大のものを探すときの制御
    Private blnUseCmbMsgMaxLen As Boolean

    ''' <summary>
    ''' Both flags start False, so nothing counts as entered until code sets them.
    ''' </summary>
    Private rdbTuujouKobetuIn As Boolean ' 入力されているか？
    Private rdbTuuhouAllIn As Boolean ' 入力されているか？
    '
    '

    Private Const TTP_INCHK As String = "チェックされた入力を監視し通報します。"

    Private Const TTP_TEIKICHK As String = "定期通報する場合はチェックしてください。"
    '
    Private Const TTP_TEIHUKUCHK As String = "停電復電時に通報する場合はチェックしてください。"
    '
    Private Const TTP_ZENKAIJOCHK As String = "全解除時に通報する場合はチェックしてください。"

    ''' <summary>
    ''' The text means "none".
    ''' </summary>
    Private Const SMS_TEIKI_NASI As String = "なし"

#End Region

#Region "Control Array Region 配列コントロール定義"
    '

    Private IsUpdateControls As Boolean
    ''' <summary>
    ''' These eight arrays are Nothing until assigned, so indexing one any earlier throws a
    ''' NullReferenceException.
    ''' </summary>
    Private chkIN1() As System.Windows.Forms.CheckBox
    Private chkIN2() As System.Windows.Forms.CheckBox
    Private chkIN3() As System.Windows.Forms.CheckBox
    Private chkIN4() As System.Windows.Forms.CheckBox
    Private chkIN5() As System.Windows.Forms.CheckBox
    Private chkIN6() As System.Windows.Forms.CheckBox
    Private chkIN7() As System.Windows.Forms.CheckBox
    Private chkIN8() As System.Windows.Forms.CheckBox
    'SMS専用設定
    'WL241S

    Private chkZenOrTei() As System.Windows.Forms.CheckBox
    Private chkTeihuku() As System.Windows.Forms.CheckBox
    Private nudIN() As System.Windows.Forms.NumericUpDown
    Private chkInAB() As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The SMS check box arrays follow the same layout as chkIN1 to chkIN8, with their own
    ''' controls.
    ''' </summary>
    Private chkINSMS1() As System.Windows.Forms.CheckBox
    Private chkINSMS2() As System.Windows.Forms.CheckBox
    Private chkINSMS3() As System.Windows.Forms.CheckBox
    Private chkINSMS4() As System.Windows.Forms.CheckBox
    Private chkINSMS5() As System.Windows.Forms.CheckBox
    Private chkINSMS6() As System.Windows.Forms.CheckBox
    Private chkINSMS7() As System.Windows.Forms.CheckBox
    Private chkINSMS8() As System.Windows.Forms.CheckBox
    Private chkTeikiSMS() As System.Windows.Forms.CheckBox
    Private chkTeihukuSMS() As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The label and text box arrays are separate, so pairing them by index needs both to have the
    ''' same length.
    ''' </summary>
    Private lblTelNumSMS() As System.Windows.Forms.Label
    Private txtTelNumSMS() As System.Windows.Forms.TextBox

    '

    Private Frame2() As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The same rule applies to these arrays: they are Nothing until assigned.
    ''' </summary>
    Private Picture1() As System.Windows.Forms.Panel
    Private lblMes() As System.Windows.Forms.Label
    Private lblMojiSuu() As System.Windows.Forms.Label
    Private txtMessage() As System.Windows.Forms.TextBox
    Private txtTelNum() As System.Windows.Forms.TextBox

#End Region

End Class
