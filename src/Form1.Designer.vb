<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnPlus = New System.Windows.Forms.Button
        Me.btnMinus = New System.Windows.Forms.Button
        Me.btnMultiply = New System.Windows.Forms.Button
        Me.btnDivide = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnPlus
        '
        Me.btnPlus.Location = New System.Drawing.Point(12, 12)
        Me.btnPlus.Name = "btnPlus"
        Me.btnPlus.Size = New System.Drawing.Size(50, 50)
        Me.btnPlus.Text = "+"
        '
        'btnMinus
        '
        Me.btnMinus.Location = New System.Drawing.Point(68, 12)
        Me.btnMinus.Name = "btnMinus"
        Me.btnMinus.Size = New System.Drawing.Size(50, 50)
        Me.btnMinus.Text = "-"
        '
        'btnMultiply
        '
        Me.btnMultiply.Location = New System.Drawing.Point(124, 12)
        Me.btnMultiply.Name = "btnMultiply"
        Me.btnMultiply.Size = New System.Drawing.Size(50, 50)
        Me.btnMultiply.Text = "*"
        '
        'btnDivide
        '
        Me.btnDivide.Location = New System.Drawing.Point(180, 12)
        Me.btnDivide.Name = "btnDivide"
        Me.btnDivide.Size = New System.Drawing.Size(50, 50)
        Me.btnDivide.Text = "/"
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(242, 74)
        Me.Controls.Add(Me.btnPlus)
        Me.Controls.Add(Me.btnMinus)
        Me.Controls.Add(Me.btnMultiply)
        Me.Controls.Add(Me.btnDivide)
        Me.Name = "Form1"
        Me.Text = "MathTest"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPlus As System.Windows.Forms.Button
    Friend WithEvents btnMinus As System.Windows.Forms.Button
    Friend WithEvents btnMultiply As System.Windows.Forms.Button
    Friend WithEvents btnDivide As System.Windows.Forms.Button
End Class
