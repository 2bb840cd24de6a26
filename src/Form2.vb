''' <summary>
''' Runs a timed arithmetic drill for the operator in myOper, which must be set before the form
''' loads. calculate draws two random numbers, builds a problem for "+", "-", "*" or "/", shows the
''' operands in lblNum1 and lblNum2, and stores the expected answer as text in lblDebug. Pressing
''' Enter or btnCheck compares the typed text with lblDebug, bumps the right or wrong counter and
''' calls calculate again. Answers can only be entered while Timer1 counts down from the duration
''' picked in the timer menu. Closing the form resets the counters and shows Form1 again.
''' </summary>
Public Class Form2
    'public variables
    Public myOper As String
    ''' <summary>
    ''' Operands of the current problem, overwritten by every call to calculate.
    ''' </summary>
    Public mynum1 As Integer = 0
    Public mynum2 As Integer = 0
    ''' <summary>
    ''' Set only by the division branch, where it is the dividend shown to the user; other operators
    ''' leave it stale.
    ''' </summary>
    Public produkt As Integer = 0

    'private variables
    Dim numOK As Integer = 0
    ''' <summary>
    ''' Wrong-answer counter, mirrored in lblWRONG and reset to zero when the form closes.
    ''' </summary>
    Dim numWRONG As Integer = 0
    ''' <summary>
    ''' Countdown length chosen from the timer menu, copied into mytime when the start button is
    ''' pressed.
    ''' </summary>
    Dim timerstop As Integer = 0
    ''' <summary>
    ''' Seconds-style countdown value that is left, kept in step with btnTimer.Text on each tick.
    ''' </summary>
    Dim mytime As Integer = 0
    ''' <summary>
    ''' Expected answer; an operator outside the four handled ones leaves this at its previous
    ''' value.
    ''' </summary>
    Dim theanswer As Integer = 0
    Dim lblDebug2_val As Integer = 0

    ''' <summary>
    ''' When True, the debug labels are shown (revealing the answer in lblDebug) and the division
    ''' loops report re-rolls by message box.
    ''' </summary>
    Dim enable_debug As Boolean = False 'False = no debug

    ''' <summary>
    ''' Builds the next problem and refreshes the answer controls; it is called on load and after
    ''' every checked answer.
    ''' </summary>
    Public Sub calculate()

        ' The start button stays disabled until a timer menu item re-enables it.
        btnTimer.Enabled = False

        'If enable_debug is true then it will display all the debug counters
        If enable_debug Then
            debug1_num1.Visible = True
            debug2_num2.Visible = True
            lblDebug.Visible = True
            lblDebug2.Visible = True
        End If


        ' Input is allowed only while the countdown runs, so problems shown before the start or
        ' after expiry cannot be answered.
        If Timer1.Enabled Then
            txtMyAnswer.Enabled = True
            btnCheck.Enabled = True
        ElseIf Not Timer1.Enabled Then
            txtMyAnswer.Enabled = False
            btnCheck.Enabled = False
        End If

        Randomize()
        ' Rnd returns a value in [0, 1), so this yields an integer from 1 to 100 inclusive.
        mynum1 = Int((100 * Rnd()) + 1)
        mynum2 = Int((100 * Rnd()) + 1)

        If myOper = "+" Then
            theanswer = mynum1 + mynum2
        ElseIf myOper = "-" Then
            ' Swapping keeps subtraction results non-negative, for example 23 and 58 become 58 -
            ' 23 = 35.
            If mynum1 < mynum2 Then
                'swap Num1 and Num2
                Dim tmp As Integer

                tmp = mynum1
                mynum1 = mynum2
                mynum2 = tmp
            End If
            theanswer = mynum1 - mynum2
        ElseIf myOper = "*" Then
            ' Dividing by 10 and storing into an Integer rounds to the nearest even integer on
            ' ties, giving 0 to 10; for example 37 becomes 4 and 25 becomes 2, while 1 to 5 become
            ' 0, so a product can be zero.
            mynum1 = (mynum1 / 10)
            mynum2 = (mynum2 / 10)
            theanswer = mynum1 * mynum2
        ElseIf myOper = "/" Then
            mynum1 = (mynum1 / 10)
            mynum2 = (mynum2 / 10)

            ' Avoid zero when diving
            While mynum1 <= 0
                mynum1 = Int((100 * Rnd()) + 1)
                mynum1 = (mynum1 / 10)
                If enable_debug Then
                    MsgBox("Num1 was zero")
                End If
            End While
            While mynum2 <= 0
                mynum2 = Int((100 * Rnd()) + 1)
                mynum2 = (mynum2 / 10)
                If enable_debug Then
                    MsgBox("num2 was zero")
                End If
            End While


            ' Swapping makes the quotient at least as large as the divisor.
            If mynum1 < mynum2 Then
                'swap Num1 and Num2
                Dim tmp As Integer
                tmp = mynum1
                mynum1 = mynum2
                mynum2 = tmp
                If enable_debug Then
                    MsgBox("Swapped num1 and num2")
                End If

            End If
            ' The problem is built backwards so division is always exact: with mynum1 = 7 and
            ' mynum2 = 3, the user sees 21 and 3 and the answer is 7.
            produkt = mynum1 * mynum2
            theanswer = produkt / mynum2

        End If
        ' These assignments fit division; for the other operators the block below overwrites them
        ' with the plain operands.
        lblNum1.Text = produkt
        lblNum2.Text = mynum2

        ' lblDebug is the answer key that the check handlers compare against, so it must be
        ' updated on every call.
        lblDebug.Text = theanswer

        If myOper <> "/" Then
            lblNum1.Text = mynum1
            lblNum2.Text = mynum2
            lblDebug.Text = theanswer
        End If
    End Sub


    Public Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Matches Form1's maximized state so switching forms keeps the window size.
        If Form1.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
        End If
        calculate()
    End Sub

    ''' <summary>
    ''' Clears the score and the answer box, hides this form and returns to Form1.
    ''' </summary>
    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        numOK = 0
        numWRONG = 0
        lblOK.Text = numOK
        lblWRONG.Text = numWRONG
        txtMyAnswer.Text = ""
        Me.Hide()
        Form1.Show()
    End Sub

    Private Sub lblOperator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblOperator.Click

    End Sub

    Private Sub lblNum1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNum1.Click

    End Sub

    Private Sub txtMyanswer_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMyAnswer.EnabledChanged

    End Sub

    Private Sub txtMyanswer_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMyAnswer.Enter

    End Sub

    ''' <summary>
    ''' Enter acts like btnCheck, and the comparison is plain text equality, so "07" or " 7" counts
    ''' as wrong.
    ''' </summary>
    Private Sub txtMyanswer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMyAnswer.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Keeps the Enter key from being processed further by the text box.
            e.SuppressKeyPress = True

            If txtMyAnswer.Text = lblDebug.Text Then
                numOK = numOK + 1
                lblOK.Text = numOK
            Else
                numWRONG = numWRONG + 1
                lblWRONG.Text = numWRONG
            End If

            ' Repaints the updated counters before calculate changes the labels.
            Me.Update()
            calculate()
            txtMyAnswer.Text = ""

        End If
    End Sub

    Private Sub txtMyanswer_ModifiedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMyAnswer.ModifiedChanged

    End Sub

    Private Sub txtMyanswer_MultilineChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMyAnswer.MultilineChanged

    End Sub

    Private Sub txtMyanswer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMyAnswer.TextChanged

    End Sub

    Private Sub lblWRONG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWRONG.Click

    End Sub

    Private Sub lblDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDebug.Click


    End Sub

    Private Sub txtMyanswer_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMyAnswer.Validated

    End Sub

    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click

        If txtMyAnswer.Text = lblDebug.Text Then
            numOK = numOK + 1
            lblOK.Text = numOK
            txtMyAnswer.Text = ""
        Else
            numWRONG = numWRONG + 1
            lblWRONG.Text = numWRONG
            txtMyAnswer.Text = ""
        End If
        Me.Update()
        calculate()
    End Sub

    Private Sub StatusStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    ''' <summary>
    ''' The remaining time lives in btnTimer.Text; each tick writes mytime - 1 there and reads it
    ''' back, so 10 becomes 9.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'Compute the countdown time
        btnTimer.Text = (mytime - 1)
        mytime = btnTimer.Text

        ' When I reach 0 disable the Timer1
        If mytime <= 0 Then

            Timer1.Enabled = False
            'When the timer is stopped then restore the GUI back

            If Not Timer1.Enabled Then
                txtMyAnswer.Enabled = False
                btnCheck.Enabled = False
                TimerToolStripMenuItem.Enabled = True
            End If

            If Timer1.Enabled Then

                txtMyAnswer.Enabled = True
                btnCheck.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts the countdown from the chosen duration and unlocks input; the start button and timer
    ''' menu stay disabled until the countdown ends.
    ''' </summary>
    Public Sub btnTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimer.Click
        'Start button
        mytime = timerstop
        Timer1.Enabled = True
        btnTimer.Text = timerstop
        TimerToolStripMenuItem.Enabled = False
        btnTimer.Enabled = False

        If Not Timer1.Enabled Then
            txtMyAnswer.Enabled = False
            btnCheck.Enabled = False
        End If

        If Timer1.Enabled Then

            txtMyAnswer.Enabled = True
            btnCheck.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Each timerNN handler sets the duration to its number and enables the start button.
    ''' </summary>
    Public Sub timer10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer10.Click
        timerstop = 10
        'Enable the start Button
        btnTimer.Enabled = True
    End Sub

    Private Sub TimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerToolStripMenuItem.Click

    End Sub

    Private Sub timer15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer15.Click
        timerstop = 15
        'Enable the start Button
        btnTimer.Enabled = True
    End Sub

    Private Sub timer20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer20.Click
        timerstop = 20
        'Enable the start Button
        btnTimer.Enabled = True
    End Sub

    Private Sub timer25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer25.Click
        timerstop = 25
        'Enable the start Button
        btnTimer.Enabled = True
    End Sub

    Private Sub timer30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer30.Click
        timerstop = 30
        'Enable the start Button
        btnTimer.Enabled = True
    End Sub

    Private Sub timer35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer35.Click
        timerstop = 35
        'Enable the start Button
        btnTimer.Enabled = True
    End Sub

    Private Sub timer40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer40.Click
        timerstop = 40
        'Enable the start Button
        btnTimer.Enabled = True
    End Sub

    Private Sub timer45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer45.Click
        timerstop = 45
        'Enable the start Button
        btnTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Does the same reset-and-return as the FormClosing handler.
    ''' </summary>
    Private Sub AvslutaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        numOK = 0
        numWRONG = 0
        lblOK.Text = numOK
        lblWRONG.Text = numWRONG
        txtMyAnswer.Text = ""
        Me.Hide()
        Form1.Show()
    End Sub

    ''' <summary>
    ''' Sets a one-unit duration but, unlike the timerNN handlers, does not enable the start button.
    ''' </summary>
    Private Sub MinToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        timerstop = 1
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub lblNum2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNum2.Click

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Shows Form3 without closing this form.
    ''' </summary>
    Private Sub DonateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonateToolStripMenuItem.Click
        Form3.Show()
    End Sub

    ''' <summary>
    ''' Shows Form4 without closing this form.
    ''' </summary>
    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        Form4.Show()

    End Sub


    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub
End Class
