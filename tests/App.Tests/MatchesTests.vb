''' <summary>
''' Checks the matchstick puzzle form by driving its controls: Solve writes seven inputs into
''' TextBox1 to TextBox7, clicks Button1, then returns the text of a1 to a7 in the same order. The
''' last test feeds typed characters straight to the first box's message handler.
''' </summary>
Public Class MatchesTests
    ' Fills the top row, clicks the left button and reads the lower row.
    Private Shared Function Solve(ParamArray boxes As String()) As String()
        Using form As New WindowsApplication1.matches()
            form.Show()
            For i = 1 To 7
                ' Boxes is zero-based, so control i takes boxes(i - 1), and fewer than seven
                ' arguments throws.
                form.Controls("TextBox" & i).Text = boxes(i - 1)
            Next
            CType(form.Controls("Button1"), Button).PerformClick()
            Return Enumerable.Range(1, 7).Select(Function(i) form.Controls("a" & i).Text).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub MovesAStickFromOneSymbolToAnother()
        ' 6 + 4 = 4 is false; one stick leaves the plus, making a minus, and joins the 6, making
        ' 8, so 8 - 4 = 4.
        Assert.Equal({"8", "", "-", "4", "", "4", ""}, Solve("6", "", "+", "4", "", "4", ""))
    End Sub

    <Fact>
    Public Sub MovesAStickWithinOneSymbol()
        ' Moving one stick inside the first 0 turns it into 6, giving 6 + 0 = 6.
        Assert.Equal({"6", "", "+", "0", "", "6", ""}, Solve("0", "", "+", "0", "", "6", ""))
    End Sub

    <Fact>
    Public Sub FirstBoxTakesAtMostTwoDigits()
        Using form As New WindowsApplication1.matches()
            form.Show()
            Dim box = form.Controls("TextBox1")
            ' Each key reaches the box as the character message that a keyboard sends.
            Dim wndProc = GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            For Each key In "a1+234"
                ' &H102 is WM_CHAR, with the character code carried in wParam.
                wndProc.Invoke(box, {Message.Create(box.Handle, &H102, New IntPtr(AscW(key)), IntPtr.Zero)})
            Next
            ' The letter and the plus sign are refused, and digits stop after two.
            Assert.Equal("12", box.Text)
        End Using
    End Sub
End Class
