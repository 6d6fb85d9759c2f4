<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Match_Round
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
        Me.Shooting_Time_Display1 = New System.Windows.Forms.Label
        Me.Archer_Arrow_Label = New System.Windows.Forms.Label
        Me.Start_Timer = New System.Windows.Forms.Button
        Me.Next_Line = New System.Windows.Forms.Button
        Me.Pause = New System.Windows.Forms.Button
        Me.Return_to_Menu = New System.Windows.Forms.Button
        Me.Restart_Line = New System.Windows.Forms.Button
        Me.Match_Online_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Match_Shooting_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Clear_Button = New System.Windows.Forms.Button
        Me.Pause_Flash_Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Shooting_Time_Display1
        '
        Me.Shooting_Time_Display1.BackColor = System.Drawing.Color.Transparent
        Me.Shooting_Time_Display1.Font = New System.Drawing.Font("Archery Timer", 440.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Shooting_Time_Display1.Location = New System.Drawing.Point(-136, 136)
        Me.Shooting_Time_Display1.Name = "Shooting_Time_Display1"
        Me.Shooting_Time_Display1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Shooting_Time_Display1.Size = New System.Drawing.Size(1352, 552)
        Me.Shooting_Time_Display1.TabIndex = 3
        Me.Shooting_Time_Display1.Text = "0:00"
        Me.Shooting_Time_Display1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Archer_Arrow_Label
        '
        Me.Archer_Arrow_Label.BackColor = System.Drawing.Color.Transparent
        Me.Archer_Arrow_Label.Font = New System.Drawing.Font("Arial Narrow", 75.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Archer_Arrow_Label.Location = New System.Drawing.Point(8, 0)
        Me.Archer_Arrow_Label.Margin = New System.Windows.Forms.Padding(0)
        Me.Archer_Arrow_Label.Name = "Archer_Arrow_Label"
        Me.Archer_Arrow_Label.Size = New System.Drawing.Size(1000, 119)
        Me.Archer_Arrow_Label.TabIndex = 48
        Me.Archer_Arrow_Label.Text = "ARCHER 1    ARROW 3"
        Me.Archer_Arrow_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Start_Timer
        '
        Me.Start_Timer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Start_Timer.ForeColor = System.Drawing.Color.Black
        Me.Start_Timer.Location = New System.Drawing.Point(64, 728)
        Me.Start_Timer.Name = "Start_Timer"
        Me.Start_Timer.Size = New System.Drawing.Size(122, 24)
        Me.Start_Timer.TabIndex = 49
        Me.Start_Timer.Text = "START (S)"
        Me.Start_Timer.UseVisualStyleBackColor = False
        '
        'Next_Line
        '
        Me.Next_Line.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Next_Line.Location = New System.Drawing.Point(272, 728)
        Me.Next_Line.Name = "Next_Line"
        Me.Next_Line.Size = New System.Drawing.Size(152, 24)
        Me.Next_Line.TabIndex = 50
        Me.Next_Line.Text = "GOTO NEXT LINE (N)"
        Me.Next_Line.UseVisualStyleBackColor = False
        '
        'Pause
        '
        Me.Pause.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pause.Location = New System.Drawing.Point(488, 728)
        Me.Pause.Name = "Pause"
        Me.Pause.Size = New System.Drawing.Size(118, 24)
        Me.Pause.TabIndex = 51
        Me.Pause.Text = "PAUSE (P)"
        Me.Pause.UseVisualStyleBackColor = False
        '
        'Return_to_Menu
        '
        Me.Return_to_Menu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Return_to_Menu.Location = New System.Drawing.Point(904, 728)
        Me.Return_to_Menu.Name = "Return_to_Menu"
        Me.Return_to_Menu.Size = New System.Drawing.Size(86, 24)
        Me.Return_to_Menu.TabIndex = 52
        Me.Return_to_Menu.Text = "EXIT"
        Me.Return_to_Menu.UseVisualStyleBackColor = False
        '
        'Restart_Line
        '
        Me.Restart_Line.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Restart_Line.Location = New System.Drawing.Point(672, 728)
        Me.Restart_Line.Name = "Restart_Line"
        Me.Restart_Line.Size = New System.Drawing.Size(144, 24)
        Me.Restart_Line.TabIndex = 53
        Me.Restart_Line.Text = "RESTART LINE (R)"
        Me.Restart_Line.UseVisualStyleBackColor = False
        '
        'Match_Online_Timer
        '
        Me.Match_Online_Timer.Interval = 1000
        '
        'Match_Shooting_Timer
        '
        Me.Match_Shooting_Timer.Interval = 1000
        '
        'Clear_Button
        '
        Me.Clear_Button.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clear_Button.Location = New System.Drawing.Point(248, 728)
        Me.Clear_Button.Name = "Clear_Button"
        Me.Clear_Button.Size = New System.Drawing.Size(152, 24)
        Me.Clear_Button.TabIndex = 55
        Me.Clear_Button.Text = "CLEAR TIMER (C)"
        Me.Clear_Button.UseVisualStyleBackColor = False
        '
        'Pause_Flash_Timer2
        '
        Me.Pause_Flash_Timer2.Interval = 1000
        '
        'Match_Round
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Red
        Me.ClientSize = New System.Drawing.Size(1016, 760)
        Me.ControlBox = False
        Me.Controls.Add(Me.Clear_Button)
        Me.Controls.Add(Me.Restart_Line)
        Me.Controls.Add(Me.Return_to_Menu)
        Me.Controls.Add(Me.Pause)
        Me.Controls.Add(Me.Next_Line)
        Me.Controls.Add(Me.Start_Timer)
        Me.Controls.Add(Me.Archer_Arrow_Label)
        Me.Controls.Add(Me.Shooting_Time_Display1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Match_Round"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Shooting_Time_Display1 As System.Windows.Forms.Label
    Friend WithEvents Archer_Arrow_Label As System.Windows.Forms.Label
    Friend WithEvents Start_Timer As System.Windows.Forms.Button
    Friend WithEvents Next_Line As System.Windows.Forms.Button
    Friend WithEvents Pause As System.Windows.Forms.Button
    Friend WithEvents Return_to_Menu As System.Windows.Forms.Button
    Friend WithEvents Restart_Line As System.Windows.Forms.Button
    Friend WithEvents Match_Online_Timer As System.Windows.Forms.Timer
    Friend WithEvents Match_Shooting_Timer As System.Windows.Forms.Timer
    Friend WithEvents Clear_Button As System.Windows.Forms.Button
    Friend WithEvents Pause_Flash_Timer2 As System.Windows.Forms.Timer
End Class
