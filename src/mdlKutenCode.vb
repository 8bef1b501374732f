' Converts between text and strings of four-digit ku/ten codes, two digits for the row and two for
' the cell. ChgMojiToKuten encodes each character separately as ISO-2022-JP, and ChgKutenToMoji
' rebuilds each character from EUC-JP bytes. Both return False on bad input, leaving the partial
' result in the ByRef string.
Imports System.Text

Module mdlKutenCode

    Public Function ChgMojiToKuten(ByVal strData As String, ByRef strKuten As String) As Boolean

        Dim m_jis As System.Text.Encoding
        Dim bytHalf() As Byte
        Dim c1, c2 As Byte
        Dim a As String

        strKuten = ""
        If strData.Length = 0 Then
            Return False
        End If

        m_jis = System.Text.Encoding.GetEncoding("iso-2022-jp")

        For i As Integer = 1 To strData.Length
            a = Mid(strData, i, 1)
            bytHalf = m_jis.GetBytes(a)
            ' A lone double-byte character encodes as a 3-byte escape, two JIS bytes and a 3-byte
            ' escape back; ASCII and other characters give other lengths and fail.
            If bytHalf.Length <> 8 Then Return False
            c1 = CByte(bytHalf(3) - &H20)
            c2 = CByte(bytHalf(4) - &H20)
            If c1 < 1 Then Return False
            If c1 >= &H9 And c1 <= &HF Then Return False
            If c1 >= &H30 Then Return False

            strKuten = strKuten & Right("00" & CStr(c1), 2) & Right("00" & CStr(c2), 2)

        Next

        Return True
    End Function

    Public Function ChgKutenToMoji(ByVal strKuten As String, ByRef strData As String) As Boolean

        Dim bytKuten() As Byte
        Dim code As String, i As Integer
        Dim c1, c2 As Byte

        strData = ""

        For i = 1 To strKuten.Length Step 4
            code = Mid(strKuten, i, 4)
            If code.Length <> 4 Then Return False

            c1 = CByte(Val(Left(code, 2)))
            If c1 < 1 Or c1 > 94 Then
                Return False
            End If
            c2 = CByte(Val(Right(code, 2)))
            If c2 < 1 Or c2 > 94 Then
                Return False
            End If

            ' Adding &HA0 to row and cell gives the EUC-JP bytes, e.g. "1601" becomes &HB0 &HA1.
            bytKuten = {CByte(c1 + &HA0), CByte(c2 + &HA0)}

            strData = strData & System.Text.Encoding.GetEncoding("euc-jp").GetString(bytKuten)

        Next

        Return True
    End Function
End Module
