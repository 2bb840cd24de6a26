Public Class Form1

    ''' <summary>
    ''' The chosen button's sign becomes the drill's operation, and the drill window takes this
    ''' one's place.
    ''' </summary>
    Private Sub btnOper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlus.Click, btnMinus.Click, btnMultiply.Click, btnDivide.Click
        Form2.myOper = DirectCast(sender, Button).Text
        Form2.lblOperator.Text = Form2.myOper
        Me.Hide()
        Form2.Show()
    End Sub
End Class
