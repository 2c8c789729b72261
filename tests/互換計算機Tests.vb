' The tests share one X display, so they run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class 互換計算機Tests
    Private Shared Function Shown() As 互換計算機
        Dim form As New 互換計算機
        form.Show()
        Return form
    End Function

    ' Decimal, binary, octal and hexadecimal, in the order Convert works through them.
    Private Shared Function Boxes(form As 互換計算機) As TextBox()
        Return {form.TextBox1, form.TextBox3, form.TextBox4, form.TextBox5}
    End Function

    ' Raises a key press through the box's own OnKeyPress, as typing does; True when the form drops it.
    Private Shared Function Dropped(box As TextBox, key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        GetType(TextBox).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
        Return e.Handled
    End Function

    ' Clicks Convert and returns what its MsgBox says, closing the box from a timer that ticks in its loop.
    Private Shared Function Said(form As 互換計算機) As String
        Dim text As String = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If open.GetType().Name = "MessageBoxForm" Then
                                           text = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)
                                           open.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        form.Button2.PerformClick()
        timer.Dispose()
        Return text
    End Function

    <Fact>
    Public Sub StartsAndEndsOnEnd()
        ' The README's start command, run from the root of the checkout; the captions' font is not needed here.
        Dim program = Process.Start(New ProcessStartInfo("mono", "src/bin/Debug/net48/WindowsApplication1.exe") With {
            .UseShellExecute = False, .WorkingDirectory = IO.Path.GetDirectoryName(New Uri(GetType(互換計算機Tests).Assembly.CodeBase).LocalPath) & "/../../../.."})
        ' End has the focus at start, so Space in the window presses it. A key that comes before the
        ' form is ready to take it is lost, so it is sent again until the program ends.
        For tries = 1 To 30
            Process.Start("timeout", "30 xdotool search --sync --name ^Calculator windowfocus --sync key space").WaitForExit()
            If program.WaitForExit(1000) Then Exit For
        Next
        Assert.True(program.HasExited)
        Assert.Equal(0, program.ExitCode)
    End Sub

    <Fact>
    Public Sub TypingTakesOnlyTheBasesDigitsAndLocksTheOtherBoxes()
        Dim taken = {"0123456789.", "01.", "01234567.", "0123456789abcdefABCDEF."}
        Dim refused = {"/:a -", "2a -", "8a -", "gG -"}
        For i = 0 To 3
            Using form As New 互換計算機
                Dim all = Boxes(form)
                For Each key In taken(i) & vbBack
                    Assert.False(Dropped(all(i), key), key)
                Next
                For Each key In refused(i)
                    Assert.True(Dropped(all(i), key), key)
                Next
                Assert.All(all, Sub(box) Assert.False(box.ReadOnly))
                Dim typedIn = all(i)
                typedIn.Text = "1"
                Dropped(typedIn, "1"c)
                Assert.All(all, Sub(box) Assert.Equal(box IsNot typedIn, box.ReadOnly))
            End Using
        Next
    End Sub

    <Theory>
    <InlineData(0, "255", "255", "11111111", "377", "ff")>
    <InlineData(1, "101", "5", "101", "5", "5")>
    <InlineData(2, "777", "511", "111111111", "777", "1ff")>
    <InlineData(3, "FF", "255", "11111111", "377", "FF")>
    Public Sub ConvertFillsEveryBaseFromOne(entry As Integer, typed As String, ParamArray wanted As String())
        Using form = Shown()
            Dim all = Boxes(form)
            all(entry).Text = typed
            form.Button2.PerformClick()
            Assert.Equal(wanted, all.Select(Function(box) box.Text))
            Assert.True(all(entry).ReadOnly)
            Assert.All(all, Sub(box) Assert.True(box.ShortcutsEnabled))
        End Using
    End Sub

    <Fact>
    Public Sub ResetClearsAndUnlocksEveryBox()
        Using form = Shown()
            form.TextBox1.Text = "255"
            form.Button2.PerformClick()
            form.Button3.PerformClick()
            Assert.All(Boxes(form), Sub(box) Assert.Equal("", box.Text))
            Assert.All(Boxes(form), Sub(box) Assert.False(box.ReadOnly))
        End Using
    End Sub

    <Theory>
    <InlineData(0, "", "Please input the number.", "")>
    <InlineData(0, ".", "The inputted number is incorrect.", "")>
    <InlineData(1, ".", "The inputted number is incorrect.", "")>
    <InlineData(2, ".", "The inputted number is incorrect.", "")>
    <InlineData(3, ".", "The inputted number is incorrect.", "")>
    <InlineData(0, "1,000", "The inputted number is incorrect.", "")>
    <InlineData(1, "12", "The inputted number is incorrect.", "")>
    <InlineData(2, "9", "The inputted number is incorrect.", "")>
    <InlineData(3, "1G", "The inputted number is incorrect.", "")>
    <InlineData(0, "1.5", "Only positive integers should be inputted.", "1.5")>
    <InlineData(0, "2147483648", "Overflowing number, please input a decimal number within 2 billion.", "2147483648")>
    <InlineData(1, "11111111111111111111111111111111", "Overflowing number, please input again.", "11111111111111111111111111111111")>
    <InlineData(2, "20000000000", "Overflowing number, please input again.", "20000000000")>
    <InlineData(3, "123456789", "Overflowing number, please input again.", "123456789")>
    <InlineData(3, "80000000", "Overflowing number, please input again.", "80000000")>
    Public Sub ConvertRefusesWithItsMessage(entry As Integer, typed As String, message As String, left As String)
        Using form = Shown()
            Boxes(form)(entry).Text = typed
            Assert.Equal(message, Said(form))
            ' The entry box holds what is left of its text, and the other boxes stay empty.
            Assert.Equal(left, String.Concat(Boxes(form).Select(Function(box) box.Text)))
        End Using
    End Sub
End Class
