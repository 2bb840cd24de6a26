''' <summary>
''' What the drill window does, with Form2 opened from Form1 as the program opens it.
''' </summary>
Public Class DrillTests
    Inherits DefaultFormsTest

    ''' <summary>
    ''' Opens the drill, picks the 10-second duration and presses the start button, leaving the
    ''' answer box and Check button enabled for the test.
    ''' </summary>
    Private Function StartCountdown(ByVal sign As Button) As MathTest.Form2
        Dim drill = OpenDrill(sign)
        drill.timer10.PerformClick()
        drill.btnTimer.PerformClick()
        Return drill
    End Function

    ''' <summary>
    ''' OnKeyDown is protected, so reflection calls it to run the box's KeyDown handling for Enter
    ''' without a real keystroke or message loop.
    ''' </summary>
    Private Sub PressEnter(ByVal box As TextBox)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>
    ''' OnTick is protected; invoking it raises Tick at once, so the countdown advances without
    ''' waiting for real time.
    ''' </summary>
    Private Sub Tick(ByVal t As Timer)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub EachOperationSetsAProblemWithTheExpectedAnswer()
        ' Plus only opens the window; myOper is then set directly so calculate draws problems for
        ' each sign in turn.
        Dim drill = OpenDrill(forms.Form1.btnPlus)
        For Each sign As String In {"+", "-", "*", "/"}
            drill.myOper = sign
            ' Many draws per sign let the range checks meet a wide spread of generated problems.
            For i As Integer = 1 To 200
                drill.calculate()
                ' Assigning label text to an Integer relies on implicit conversion; non-numeric
                ' text would throw here.
                Dim a As Integer = drill.lblNum1.Text
                Dim b As Integer = drill.lblNum2.Text
                Dim answer As Integer = drill.lblDebug.Text
                Select Case sign
                    Case "+"
                        Assert.InRange(a, 1, 100)
                        Assert.InRange(b, 1, 100)
                        Assert.Equal(a + b, answer)
                    Case "-"
                        ' Keeping b between 1 and a means the answer is never negative.
                        Assert.InRange(b, 1, a)
                        Assert.Equal(a - b, answer)
                    Case "*"
                        Assert.InRange(a, 0, 10)
                        Assert.InRange(b, 0, 10)
                        Assert.Equal(a * b, answer)
                    ' Checking a = answer * b demands an exact quotient, for example 56 / 8 gives
                    ' 7 and 7 * 8 = 56, so no remainder is allowed.
                    Case "/"
                        Assert.InRange(b, 1, 10)
                        Assert.Equal(a, answer * b)
                End Select
            Next
        Next
    End Sub

    <Fact>
    Public Sub AnswersCountAsRightOrWrongAndEmptyTheBox()
        Dim drill = StartCountdown(forms.Form1.btnPlus)

        ' lblDebug holds the expected answer, so copying it gives a right answer.
        drill.txtMyAnswer.Text = drill.lblDebug.Text
        PressEnter(drill.txtMyAnswer)
        Assert.Equal("1", drill.lblOK.Text)
        Assert.Equal("", drill.txtMyAnswer.Text)

        ' Non-numeric input counts as wrong rather than failing.
        drill.txtMyAnswer.Text = "x"
        PressEnter(drill.txtMyAnswer)
        Assert.Equal("1", drill.lblWRONG.Text)

        ' The Check button scores the box as the Enter key does, adding a second wrong answer.
        drill.btnCheck.PerformClick()
        Assert.Equal("2", drill.lblWRONG.Text)

        drill.txtMyAnswer.Text = drill.lblDebug.Text
        drill.btnCheck.PerformClick()
        Assert.Equal("2", drill.lblOK.Text)
        Assert.Equal("", drill.txtMyAnswer.Text)
    End Sub

    <Fact>
    Public Sub CountdownEnablesAnsweringUntilItReachesZero()
        Dim drill = OpenDrill(forms.Form1.btnPlus)
        ' Before a duration is chosen, answering and starting are both disabled.
        Assert.False(drill.txtMyAnswer.Enabled)
        Assert.False(drill.btnCheck.Enabled)
        Assert.False(drill.btnTimer.Enabled)

        drill.timer10.PerformClick()
        Assert.True(drill.btnTimer.Enabled)
        drill.btnTimer.PerformClick()
        Assert.Equal("10", drill.btnTimer.Text)
        Assert.True(drill.txtMyAnswer.Enabled)
        Assert.True(drill.btnCheck.Enabled)
        ' The duration menu stays disabled while counting, so a run's length can't change midway.
        Assert.False(drill.TimerToolStripMenuItem.Enabled)

        ' Each tick lowers the shown count by one: nine ticks take 10 to 1, and answering still
        ' works at 1.
        For i As Integer = 1 To 9
            Tick(drill.Timer1)
        Next
        Assert.Equal("1", drill.btnTimer.Text)
        Assert.True(drill.btnCheck.Enabled)
        Tick(drill.Timer1)
        Assert.Equal("0", drill.btnTimer.Text)
        Assert.False(drill.txtMyAnswer.Enabled)
        Assert.False(drill.btnCheck.Enabled)

        ' A new run can be started in the same window.
        Assert.True(drill.TimerToolStripMenuItem.Enabled)
        ' A second run can use a different duration, since reaching zero re-enabled the menu.
        drill.timer15.PerformClick()
        drill.btnTimer.PerformClick()
        Assert.Equal("15", drill.btnTimer.Text)
        Assert.True(drill.btnCheck.Enabled)
    End Sub

    <Fact>
    Public Sub ClosingResetsTheDrillAndChoosingAgainOpensAFreshOne()
        Dim drill = StartCountdown(forms.Form1.btnPlus)
        drill.btnCheck.PerformClick()
        drill.txtMyAnswer.Text = "5"

        ' Closing hides nothing but this window: Form1 comes back, and the closed instance's
        ' counters and box are left reset.
        drill.Close()
        Assert.True(forms.Form1.Visible)
        Assert.Equal("0", drill.lblWRONG.Text)
        Assert.Equal("", drill.txtMyAnswer.Text)

        ' Closing disposed the default Form2, so the next access to My.Forms builds a new
        ' instance.
        Dim fresh = OpenDrill(forms.Form1.btnMultiply)
        Assert.NotSame(drill, fresh)
        Assert.True(fresh.Visible)
        Assert.Equal("*", fresh.lblOperator.Text)
    End Sub
End Class
