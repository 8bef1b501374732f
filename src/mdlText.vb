' Filters the text of Windows Forms input controls down to allowed characters. Every TextBox and
' ComboBox filter scans left to right, removes only the first character outside its allowed set,
' beeps, moves the caret to the end, refocuses the control and returns True. With nothing removed
' it returns False, so one call clears at most one bad character. The NumericUpDown filter instead
' resets an unparsable entry to Minimum, or otherwise replaces the last digit of the current value
' with zero.
Imports System.Text

Module mdlText

    '半角数字と改行と削除キー以外は入力されないようにするための関数
    Public Function FTextBoxNumberCheck(ByVal MyTextBox As TextBox) As Boolean

        Dim i As Integer

        FTextBoxNumberCheck = False

        For i = 1 To Len(MyTextBox.Text)
            ' Keeps 0–9 and the backspace character; anything else is removed.
            If (Mid(MyTextBox.Text, i, 1) >= "0" And Mid(MyTextBox.Text, i, 1) <= "9" _
          Or Mid(MyTextBox.Text, i, 1) = vbBack) Then
            Else
                FTextBoxNumberCheck = True
                ' Drops position i: "12a3" with i = 3 gives "12" & Mid(text, 4, 1) = "123".
                MyTextBox.Text = Mid(MyTextBox.Text, 1, i - 1) & Mid(MyTextBox.Text, i + 1, Len(MyTextBox.Text) - i)
                Beep()
                ' Assigning Text resets the caret, so it is moved back to the end.
                MyTextBox.SelectionStart = Len(MyTextBox.Text)
                MyTextBox.Focus()
                Exit For
            End If
        Next

        Exit Function


    End Function

    Public Function FTextBoxNumberCheckZ(ByVal MyTextBox As TextBox) As Boolean

        Dim i As Integer
        Dim c As String, sLen As Integer

        FTextBoxNumberCheckZ = False

        For i = 1 To Len(MyTextBox.Text)

            c = Mid(MyTextBox.Text, i, 1)

            ' In code page 932 a one-byte character is half-width (ASCII or half-width kana), so
            ' only full-width characters survive, e.g. "１a" loses "a".
            sLen = Encoding.GetEncoding(932).GetByteCount(c)

            If sLen = 1 Then
                FTextBoxNumberCheckZ = True
                MyTextBox.Text = Mid(MyTextBox.Text, 1, i - 1) & Mid(MyTextBox.Text, i + 1, Len(MyTextBox.Text) - i)
                Beep()
                MyTextBox.SelectionStart = Len(MyTextBox.Text)
                MyTextBox.Focus()
                Exit For
            End If

        Next

        Exit Function

    End Function

    Public Function FTextBoxTelNumberCheck(ByVal MyTextBox As TextBox) As Boolean

        Dim i As Integer

        FTextBoxTelNumberCheck = False

        For i = 1 To Len(MyTextBox.Text)
            Select Case Mid(MyTextBox.Text, i, 1)
                ' Dial-string characters only: digits, star, hash and comma.
                Case "0" To "9", "*", "#", ","
                Case Else
                    FTextBoxTelNumberCheck = True
                    MyTextBox.Text = Mid(MyTextBox.Text, 1, i - 1) & Mid(MyTextBox.Text, i + 1, Len(MyTextBox.Text) - i)
                    Beep()
                    MyTextBox.SelectionStart = Len(MyTextBox.Text)
                    MyTextBox.Focus()
                    Exit For
            End Select
        Next

        Exit Function
    End Function

    Public Function FTextBoxTuuhouTejyunCheck(ByVal MyTextBox As TextBox) As Boolean

        Dim i As Integer, c As String

        FTextBoxTuuhouTejyunCheck = False

        For i = 1 To Len(MyTextBox.Text)
            c = Mid(MyTextBox.Text, i, 1)
            Select Case c
                ' Only digits, "#" and uppercase "D" pass; a lowercase "d" is removed.
                Case "0" To "9", "#", "D"
                Case Else
                    FTextBoxTuuhouTejyunCheck = True
                    MyTextBox.Text = Mid(MyTextBox.Text, 1, i - 1) & Mid(MyTextBox.Text, i + 1, Len(MyTextBox.Text) - i)
                    Beep()
                    MyTextBox.SelectionStart = Len(MyTextBox.Text)
                    MyTextBox.Focus()
                    Exit For
            End Select
        Next

        Exit Function
    End Function

    Public Function FTextBoxSikibetuCodeCheck(ByVal MyTextBox As TextBox) As Boolean

        Dim i As Integer, c As String

        FTextBoxSikibetuCodeCheck = False

        For i = 1 To Len(MyTextBox.Text)
            c = Mid(MyTextBox.Text, i, 1)
            ' Digits and uppercase A–Z only; lowercase letters are removed.
            If (c >= "0" And c <= "9") Or (c >= "A" And c <= "Z") Then

            Else
                FTextBoxSikibetuCodeCheck = True
                MyTextBox.Text = Mid(MyTextBox.Text, 1, i - 1) & Mid(MyTextBox.Text, i + 1, Len(MyTextBox.Text) - i)
                Beep()
                MyTextBox.SelectionStart = Len(MyTextBox.Text)
                MyTextBox.Focus()
                Exit For
            End If
        Next

        Exit Function
    End Function

    Public Function FComboBoxNumberCheck(ByVal MyComboBox As ComboBox) As Boolean

        Dim i As Integer

        FComboBoxNumberCheck = False

        For i = 1 To Len(MyComboBox.Text)
            ' Same rule as FTextBoxNumberCheck, applied to the combo box text.
            If (Mid(MyComboBox.Text, i, 1) >= "0" And Mid(MyComboBox.Text, i, 1) <= "9" _
          Or Mid(MyComboBox.Text, i, 1) = vbBack) Then
            Else
                FComboBoxNumberCheck = True
                MyComboBox.Text = Mid(MyComboBox.Text, 1, i - 1) & Mid(MyComboBox.Text, i + 1, Len(MyComboBox.Text) - i)
                Beep()
                MyComboBox.SelectionStart = Len(MyComboBox.Text)
                MyComboBox.Focus()
                Exit For
            End If
        Next

        Exit Function
    End Function

    Public Function FNumericUpDownNumberCheck(ByVal MyNumericUpDown As NumericUpDown) As Boolean

        FNumericUpDownNumberCheck = False

        Dim strValue As String = MyNumericUpDown.Text
        Dim decValue As Decimal

        ' Empty or non-numeric text is treated as no entry.
        If Not Decimal.TryParse(strValue, decValue) Then
            strValue = ""
        Else

        End If

        If strValue.Length = 0 Then
            ' Text is set as well as Value so the control shows Minimum at once.
            MyNumericUpDown.Value = MyNumericUpDown.Minimum
            MyNumericUpDown.Text = MyNumericUpDown.Minimum.ToString
            Return True
        Else
            ' Works from Value truncated to an integer: 37 gives "37", its last digit becomes "0",
            ' and Value becomes 30; a single digit such as 5 gives 0.
            Dim intValue As Int32 = Decimal.ToInt32(MyNumericUpDown.Value)
            strValue = Right(intValue.ToString, 1)

            If strValue.Length = 0 Then
                Return False
            Else
                strValue = intValue.ToString
                Mid(strValue, strValue.Length, 1) = "0"
                ' The result must lie within Minimum and Maximum, as the Value setter throws
                ' otherwise.
                MyNumericUpDown.Value = Decimal.Parse(strValue)
                Return True
            End If

        End If

    End Function


End Module
