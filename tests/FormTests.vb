Imports MathTest.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the windows through their default instances, as the program does, and drops them after
''' each test.
''' </summary>
Public MustInherit Class DefaultFormsTest
    Implements IDisposable

    ''' <summary>
    ''' These are the same default instances that the program reaches through the names Form1 and
    ''' Form2.
    ''' </summary>
    Friend ReadOnly forms As MyProject.MyForms = MyProject.Forms

    ''' <summary>
    ''' xUnit disposes each test's class instance after the test; setting each default form to
    ''' Nothing drops it, so the next test gets new windows.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        forms.Form2 = Nothing
        forms.Form1 = Nothing
        forms.Form3 = Nothing
        forms.Form4 = Nothing
    End Sub

    ''' <summary>
    ''' PerformClick only clicks a button that can be selected, so Form1 must be visible first; the
    ''' click then hides Form1 and shows Form2.
    ''' </summary>
    Protected Function OpenDrill(ByVal sign As Button) As MathTest.Form2
        forms.Form1.Show()
        sign.PerformClick()
        Return forms.Form2
    End Function
End Class

Public Class FormTests
    Inherits DefaultFormsTest

    <Fact>
    Public Sub ChoosingAnOperationOpensTheDrillWithThatSign()
        Dim drill = OpenDrill(forms.Form1.btnMinus)

        ' Choosing an operation replaces the menu window with the drill rather than opening both.
        Assert.False(forms.Form1.Visible)
        Assert.True(drill.Visible)
        Assert.Equal("-", drill.myOper)
        Assert.Equal("-", drill.lblOperator.Text)
        ' A problem with its answer is already set when the window opens.
        Assert.NotEqual("", drill.lblDebug.Text)
    End Sub

    <Fact>
    Public Sub AboutMenuOpensAboutAndDonateWindows()
        Dim drill = OpenDrill(forms.Form1.btnPlus)

        ' About opens only Form4; Donate then opens Form3 separately.
        drill.AboutToolStripMenuItem1.PerformClick()
        Assert.True(forms.Form4.Visible)
        Assert.False(forms.Form3.Visible)
        drill.DonateToolStripMenuItem.PerformClick()
        Assert.True(forms.Form3.Visible)
    End Sub
End Class
