''' <summary>
''' Keeps one whole number shown at once in decimal (TextBox1), binary (TextBox3), octal (TextBox4)
''' and hexadecimal (TextBox5). Each box's KeyPress handler allows only digits valid in its base,
''' plus '.' and Backspace. Once a box already holds text, that handler makes the other three
''' read-only, so only one box acts as the source. Button2 checks each non-empty box in the order 1,
''' 3, 4, 5 and converts it into the others with Convert.ToInt32 and Convert.ToString with a base,
''' staying within Int32. Button3 clears all four boxes and makes them editable again. Button1 ends
''' the program.
''' </summary>
Public Class 互換計算機
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' '.' gets through this filter so that Button2 can reject it with its own message.
        ' Letters, signs and spaces are swallowed here.
        If (e.KeyChar < "0" Or e.KeyChar > "9") And e.KeyChar <> "." And e.KeyChar <> vbBack Then e.Handled = True
        ' KeyPress fires before the key reaches Text, so the first keystroke into an empty box
        ' locks nothing. The lock takes effect on the second keystroke.
        If TextBox1.Text <> "" Then
            TextBox3.ReadOnly = True
            TextBox4.ReadOnly = True
            TextBox5.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' End stops the process at once, without raising the form's closing events.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        End
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' The conversion runs only when at least one box has text.
        If TextBox1.Text = "" And TextBox3.Text = "" And TextBox4.Text = "" And TextBox5.Text = "" Then
            MsgBox("Please input the number.")
            TextBox1.Focus()
        Else
            ' These blocks run one after another, not as alternatives. After a valid TextBox1
            ' converts, boxes 3, 4 and 5 are filled, so their blocks also run. They re-convert the
            ' same value and each set its own box read-only, which leaves all four locked until
            ' Button3 is pressed.
            If TextBox1.Text <> "" Then
                TextBox1.Text = Trim(TextBox1.Text)
                ' IsNumeric alone accepts forms such as "-5" or "1e3". The Like pattern matches
                ' any character other than a digit or '.', so "1e3" fails because of the 'e'.
                If Not IsNumeric(TextBox1.Text) Or TextBox1.Text Like "*[!0-9.]*" Then
                    MsgBox("The inputted number is incorrect.")
                    TextBox1.Text = ""
                    TextBox1.Focus()
                ElseIf TextBox1.Text.IndexOf(".") >= 0 Then
                    MsgBox("Only positive integers should be inputted.")
                    TextBox1.Focus()
                    TextBox1.SelectAll()
                ElseIf Val(TextBox1.Text) > Integer.MaxValue Then
                    MsgBox("Overflowing number, please input a decimal number within 2 billion.")
                    TextBox1.Focus()
                    TextBox1.SelectAll()
                Else
                    ' Convert.ToString with base 16 writes lowercase letters, such as 255 becoming
                    ' "ff". The hex check further down accepts lowercase.
                    TextBox3.Text = Convert.ToString(Convert.ToInt32(TextBox1.Text, 10), 2)
                    TextBox4.Text = Convert.ToString(Convert.ToInt32(TextBox1.Text, 10), 8)
                    TextBox5.Text = Convert.ToString(Convert.ToInt32(TextBox1.Text, 10), 16)
                    TextBox1.ShortcutsEnabled = True
                    TextBox3.ShortcutsEnabled = True
                    TextBox4.ShortcutsEnabled = True
                    TextBox5.ShortcutsEnabled = True
                    TextBox1.ReadOnly = True
                End If
            End If
            If TextBox3.Text <> "" Then
                TextBox3.Text = Trim(TextBox3.Text)
                ' The same two tests apply here as for decimal, with the pattern narrowed to the
                ' binary digits 0 and 1.
                If Not IsNumeric(TextBox3.Text) Or TextBox3.Text Like "*[!01.]*" Then
                    MsgBox("The inputted number is incorrect.")
                    TextBox3.Text = ""
                    TextBox3.Focus()
                ElseIf TextBox3.Text.IndexOf(".") >= 0 Then
                    MsgBox("Only positive integers should be inputted.")
                    TextBox3.Focus()
                    TextBox3.SelectAll()
                ElseIf Len(TextBox3.Text) > 31 Then
                    MsgBox("Overflowing number, please input again.")
                    TextBox3.Focus()
                    TextBox3.SelectAll()
                Else
                    TextBox1.Text = Convert.ToString(Convert.ToInt32(TextBox3.Text, 2), 10)
                    TextBox4.Text = Convert.ToString(Convert.ToInt32(TextBox3.Text, 2), 8)
                    TextBox5.Text = Convert.ToString(Convert.ToInt32(TextBox3.Text, 2), 16)
                    TextBox1.ShortcutsEnabled = True
                    TextBox3.ShortcutsEnabled = True
                    TextBox4.ShortcutsEnabled = True
                    TextBox5.ShortcutsEnabled = True
                    TextBox3.ReadOnly = True
                End If
            End If
            If TextBox4.Text <> "" Then
                TextBox4.Text = Trim(TextBox4.Text)
                If Not IsNumeric(TextBox4.Text) Or TextBox4.Text Like "*[!0-7.]*" Then
                    MsgBox("The inputted number is incorrect.")
                    TextBox4.Text = ""
                    TextBox4.Focus()
                ElseIf TextBox4.Text.IndexOf(".") >= 0 Then
                    MsgBox("Only positive integers should be inputted.")
                    TextBox4.Focus()
                    TextBox4.SelectAll()
                ElseIf Val(TextBox4.Text) > 17777777777 Then
                    MsgBox("Overflowing number, please input again.")
                    TextBox4.Focus()
                    TextBox4.SelectAll()
                Else
                    TextBox1.Text = Convert.ToString(Convert.ToInt32(TextBox4.Text, 8), 10)
                    TextBox3.Text = Convert.ToString(Convert.ToInt32(TextBox4.Text, 8), 2)
                    TextBox5.Text = Convert.ToString(Convert.ToInt32(TextBox4.Text, 8), 16)
                    TextBox1.ShortcutsEnabled = True
                    TextBox3.ShortcutsEnabled = True
                    TextBox4.ShortcutsEnabled = True
                    TextBox5.ShortcutsEnabled = True
                    TextBox4.ReadOnly = True
                End If
            End If
            If TextBox5.Text <> "" Then
                TextBox5.Text = Trim(TextBox5.Text)
                If Not Uri.IsHexDigit(TextBox5.Text) Or TextBox5.Text Like "*[!0-9A-Fa-f.]*" Then
                    MsgBox("The inputted number is incorrect.")
                    TextBox5.Text = ""
                    TextBox5.Focus()
                ElseIf TextBox5.Text.IndexOf(".") > 0 Then
                    MsgBox("Only positive integers should be inputted.")
                    TextBox5.Focus()
                    TextBox5.SelectAll()
                ElseIf Len(TextBox5.Text) > 8 Then
                    MsgBox("Overflowing number, please input again.")
                    TextBox5.Focus()
                    TextBox5.SelectAll()
                ElseIf Convert.ToInt32(TextBox5.Text, 16) < 0 Then
                    MsgBox("Overflowing number, please input again.")
                    TextBox5.Focus()
                    TextBox5.SelectAll()
                Else
                    TextBox1.Text = Convert.ToString(Convert.ToInt32(TextBox5.Text, 16), 10)
                    TextBox3.Text = Convert.ToString(Convert.ToInt32(TextBox5.Text, 16), 2)
                    TextBox4.Text = Convert.ToString(Convert.ToInt32(TextBox5.Text, 16), 8)
                    TextBox1.ShortcutsEnabled = True
                    TextBox3.ShortcutsEnabled = True
                    TextBox4.ShortcutsEnabled = True
                    TextBox5.ShortcutsEnabled = True
                    TextBox5.ReadOnly = True
                End If
            End If
        End If
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        TextBox1.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        ' Clearing the text alone would leave the boxes locked by KeyPress or Button2. This step
        ' makes every box editable again.
        TextBox1.ReadOnly = False
        TextBox3.ReadOnly = False
        TextBox4.ReadOnly = False
        TextBox5.ReadOnly = False
    End Sub
    ''' <summary>
    ''' Builds the value digit by digit with Horner's rule. For "1F": 0*16+1 = 1, then 1*16+15 = 31.
    ''' The Double result is returned as text.
    ''' </summary>
    Private Function f16sinTo10sin(ByVal str16sin As String) As String

        ' 十六進数から十進数に変換
        '
        ' [ 引　数 ]
        '   str16sin : 十六進数字列
        '
        ' [ 返り値 ]
        '   十進数

        ' 英字→大文字、先頭および末尾のスペースは削除
        str16sin = Trim(UCase(str16sin))

        If Len(str16sin) = 0 Or Len(str16sin) > 8 Then

        End If

        Dim i, n As Long
        Dim num16 As Double

        For i = 1 To Len(str16sin)
            If Mid(str16sin, i, 1) < "0" Or Mid(str16sin, i, 1) > "F" Then
            End If
        Next i

        ' 変換処理
        For i = 1 To Len(str16sin)
            ' InStr is 1-based, so subtracting 1 gives the digit's value: '0' becomes 0 and 'F'
            ' becomes 15. A character not in the list gives -1.
            n = InStr("0123456789ABCDEF", Mid(str16sin, i, 1)) - 1
            num16 = num16 * 16 + n
        Next i

        Return num16

    End Function
    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        ' The range check allows only '0' and '1'.
        If (e.KeyChar < "0" Or e.KeyChar > "1") And e.KeyChar <> "." And e.KeyChar <> vbBack Then e.Handled = True
        If TextBox3.Text <> "" Then
            TextBox1.ReadOnly = True
            TextBox4.ReadOnly = True
            TextBox5.ReadOnly = True
        End If
    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        If (e.KeyChar < "0" Or e.KeyChar > "7") And e.KeyChar <> "." And e.KeyChar <> vbBack Then e.Handled = True
        If TextBox4.Text <> "" Then
            TextBox1.ReadOnly = True
            TextBox3.ReadOnly = True
            TextBox5.ReadOnly = True
        End If
    End Sub

    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        ' A key passes if it is a decimal digit, an 'a'–'f' or 'A'–'F' letter, '.', or Backspace.
        ' The letter ranges are tested separately because the characters between '9' and 'A' must
        ' be excluded.
        If (e.KeyChar < "0" Or e.KeyChar > "9") And e.KeyChar <> "." And (e.KeyChar < "a" Or e.KeyChar > "f") And (e.KeyChar < "A" Or e.KeyChar > "F") And e.KeyChar <> vbBack Then e.Handled = True
        If TextBox5.Text <> "" Then
            TextBox1.ReadOnly = True
            TextBox4.ReadOnly = True
            TextBox3.ReadOnly = True
        End If
    End Sub
End Class
