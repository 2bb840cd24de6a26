<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.lblNum1 = New System.Windows.Forms.Label
        Me.lblNum2 = New System.Windows.Forms.Label
        Me.txtMyAnswer = New System.Windows.Forms.TextBox
        Me.lblOperator = New System.Windows.Forms.Label
        Me.lblDebug = New System.Windows.Forms.Label
        Me.lblWRONG = New System.Windows.Forms.Label
        Me.lblOK = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnCheck = New System.Windows.Forms.Button
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.btnTimer = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.TimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.timer10 = New System.Windows.Forms.ToolStripMenuItem
        Me.timer15 = New System.Windows.Forms.ToolStripMenuItem
        Me.timer20 = New System.Windows.Forms.ToolStripMenuItem
        Me.timer25 = New System.Windows.Forms.ToolStripMenuItem
        Me.timer30 = New System.Windows.Forms.ToolStripMenuItem
        Me.timer35 = New System.Windows.Forms.ToolStripMenuItem
        Me.timer40 = New System.Windows.Forms.ToolStripMenuItem
        Me.timer45 = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DonateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label3 = New System.Windows.Forms.Label
        Me.debug1_num1 = New System.Windows.Forms.Label
        Me.debug2_num2 = New System.Windows.Forms.Label
        Me.lblDebug2 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNum1
        '
        resources.ApplyResources(Me.lblNum1, "lblNum1")
        Me.lblNum1.Name = "lblNum1"
        '
        'lblNum2
        '
        resources.ApplyResources(Me.lblNum2, "lblNum2")
        Me.lblNum2.Name = "lblNum2"
        '
        'txtMyAnswer
        '
        Me.txtMyAnswer.AcceptsReturn = True
        resources.ApplyResources(Me.txtMyAnswer, "txtMyAnswer")
        Me.txtMyAnswer.Name = "txtMyAnswer"
        '
        'lblOperator
        '
        resources.ApplyResources(Me.lblOperator, "lblOperator")
        Me.lblOperator.Name = "lblOperator"
        '
        'lblDebug
        '
        resources.ApplyResources(Me.lblDebug, "lblDebug")
        Me.lblDebug.Name = "lblDebug"
        '
        'lblWRONG
        '
        resources.ApplyResources(Me.lblWRONG, "lblWRONG")
        Me.lblWRONG.ForeColor = System.Drawing.Color.Red
        Me.lblWRONG.Name = "lblWRONG"
        '
        'lblOK
        '
        resources.ApplyResources(Me.lblOK, "lblOK")
        Me.lblOK.ForeColor = System.Drawing.Color.Green
        Me.lblOK.Name = "lblOK"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Name = "Label2"
        '
        'btnCheck
        '
        resources.ApplyResources(Me.btnCheck, "btnCheck")
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape1})
        Me.ShapeContainer1.TabStop = False
        '
        'RectangleShape1
        '
        resources.ApplyResources(Me.RectangleShape1, "RectangleShape1")
        Me.RectangleShape1.Name = "RectangleShape1"
        '
        'btnTimer
        '
        resources.ApplyResources(Me.btnTimer, "btnTimer")
        Me.btnTimer.Name = "btnTimer"
        Me.btnTimer.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 60000
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TimerToolStripMenuItem, Me.AboutToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'TimerToolStripMenuItem
        '
        Me.TimerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.timer10, Me.timer15, Me.timer20, Me.timer25, Me.timer30, Me.timer35, Me.timer40, Me.timer45})
        Me.TimerToolStripMenuItem.Name = "TimerToolStripMenuItem"
        resources.ApplyResources(Me.TimerToolStripMenuItem, "TimerToolStripMenuItem")
        '
        'timer10
        '
        Me.timer10.Name = "timer10"
        resources.ApplyResources(Me.timer10, "timer10")
        '
        'timer15
        '
        Me.timer15.Name = "timer15"
        resources.ApplyResources(Me.timer15, "timer15")
        '
        'timer20
        '
        Me.timer20.Name = "timer20"
        resources.ApplyResources(Me.timer20, "timer20")
        '
        'timer25
        '
        Me.timer25.Name = "timer25"
        resources.ApplyResources(Me.timer25, "timer25")
        '
        'timer30
        '
        Me.timer30.Name = "timer30"
        resources.ApplyResources(Me.timer30, "timer30")
        '
        'timer35
        '
        Me.timer35.Name = "timer35"
        resources.ApplyResources(Me.timer35, "timer35")
        '
        'timer40
        '
        Me.timer40.Name = "timer40"
        resources.ApplyResources(Me.timer40, "timer40")
        '
        'timer45
        '
        Me.timer45.Name = "timer45"
        resources.ApplyResources(Me.timer45, "timer45")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem1, Me.DonateToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        resources.ApplyResources(Me.AboutToolStripMenuItem1, "AboutToolStripMenuItem1")
        '
        'DonateToolStripMenuItem
        '
        Me.DonateToolStripMenuItem.Name = "DonateToolStripMenuItem"
        resources.ApplyResources(Me.DonateToolStripMenuItem, "DonateToolStripMenuItem")
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'debug1_num1
        '
        resources.ApplyResources(Me.debug1_num1, "debug1_num1")
        Me.debug1_num1.Name = "debug1_num1"
        '
        'debug2_num2
        '
        resources.ApplyResources(Me.debug2_num2, "debug2_num2")
        Me.debug2_num2.Name = "debug2_num2"
        '
        'lblDebug2
        '
        resources.ApplyResources(Me.lblDebug2, "lblDebug2")
        Me.lblDebug2.Name = "lblDebug2"
        '
        'Form2
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblDebug2)
        Me.Controls.Add(Me.debug2_num2)
        Me.Controls.Add(Me.debug1_num1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnTimer)
        Me.Controls.Add(Me.btnCheck)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblOK)
        Me.Controls.Add(Me.lblWRONG)
        Me.Controls.Add(Me.lblDebug)
        Me.Controls.Add(Me.lblOperator)
        Me.Controls.Add(Me.txtMyAnswer)
        Me.Controls.Add(Me.lblNum2)
        Me.Controls.Add(Me.lblNum1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNum1 As System.Windows.Forms.Label
    Friend WithEvents lblNum2 As System.Windows.Forms.Label
    Friend WithEvents txtMyAnswer As System.Windows.Forms.TextBox
    Friend WithEvents lblOperator As System.Windows.Forms.Label
    Friend WithEvents lblDebug As System.Windows.Forms.Label
    Friend WithEvents lblWRONG As System.Windows.Forms.Label
    Friend WithEvents lblOK As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnCheck As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents btnTimer As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents timer10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents timer15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents timer20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents timer25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents timer30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents timer35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents timer40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents timer45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents debug1_num1 As System.Windows.Forms.Label
    Friend WithEvents debug2_num2 As System.Windows.Forms.Label
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblDebug2 As System.Windows.Forms.Label
End Class
