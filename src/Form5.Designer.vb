<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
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
        Me.Break_Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BigGreeting_BreakTimer = New System.Windows.Forms.Label
        Me.Big_Break_Label = New System.Windows.Forms.Label
        Me.Big_Break_Time_Display = New System.Windows.Forms.Label
        Me.Pause_Timer = New System.Windows.Forms.Button
        Me.Start_Break = New System.Windows.Forms.Button
        Me.Clear_Timer = New System.Windows.Forms.Button
        Me.Minutes_Label = New System.Windows.Forms.Label
        Me.Return_to_Shoot = New System.Windows.Forms.Button
        Me.ComboBox_Break_Minutess = New System.Windows.Forms.ComboBox
        Me.EscapeButton = New System.Windows.Forms.Button
        Me.Pause_Flash_Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Break_Timer1
        '
        Me.Break_Timer1.Interval = 1000
        '
        'BigGreeting_BreakTimer
        '
        Me.BigGreeting_BreakTimer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BigGreeting_BreakTimer.Font = New System.Drawing.Font("Arial", 57.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BigGreeting_BreakTimer.ForeColor = System.Drawing.Color.Blue
        Me.BigGreeting_BreakTimer.Location = New System.Drawing.Point(0, 0)
        Me.BigGreeting_BreakTimer.Name = "BigGreeting_BreakTimer"
        Me.BigGreeting_BreakTimer.Size = New System.Drawing.Size(1016, 704)
        Me.BigGreeting_BreakTimer.TabIndex = 33
        Me.BigGreeting_BreakTimer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BigGreeting_BreakTimer.Visible = False
        '
        'Big_Break_Label
        '
        Me.Big_Break_Label.AutoSize = True
        Me.Big_Break_Label.BackColor = System.Drawing.Color.Transparent
        Me.Big_Break_Label.Font = New System.Drawing.Font("Arial", 51.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Big_Break_Label.Location = New System.Drawing.Point(0, 8)
        Me.Big_Break_Label.Name = "Big_Break_Label"
        Me.Big_Break_Label.Size = New System.Drawing.Size(1017, 80)
        Me.Big_Break_Label.TabIndex = 34
        Me.Big_Break_Label.Text = "SHOOTING WILL RESUME IN:"
        Me.Big_Break_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Big_Break_Time_Display
        '
        Me.Big_Break_Time_Display.BackColor = System.Drawing.Color.Transparent
        Me.Big_Break_Time_Display.Font = New System.Drawing.Font("Archery Timer", 350.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Big_Break_Time_Display.Location = New System.Drawing.Point(-80, 120)
        Me.Big_Break_Time_Display.Margin = New System.Windows.Forms.Padding(3)
        Me.Big_Break_Time_Display.Name = "Big_Break_Time_Display"
        Me.Big_Break_Time_Display.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Big_Break_Time_Display.Size = New System.Drawing.Size(1206, 472)
        Me.Big_Break_Time_Display.TabIndex = 35
        Me.Big_Break_Time_Display.Text = "00:00"
        Me.Big_Break_Time_Display.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Pause_Timer
        '
        Me.Pause_Timer.BackColor = System.Drawing.Color.Transparent
        Me.Pause_Timer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pause_Timer.Location = New System.Drawing.Point(536, 720)
        Me.Pause_Timer.Name = "Pause_Timer"
        Me.Pause_Timer.Size = New System.Drawing.Size(88, 24)
        Me.Pause_Timer.TabIndex = 31
        Me.Pause_Timer.Text = "PAUSE (P)"
        Me.Pause_Timer.UseVisualStyleBackColor = False
        '
        'Start_Break
        '
        Me.Start_Break.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Start_Break.Location = New System.Drawing.Point(416, 720)
        Me.Start_Break.Name = "Start_Break"
        Me.Start_Break.Size = New System.Drawing.Size(80, 24)
        Me.Start_Break.TabIndex = 29
        Me.Start_Break.Text = "START (S)"
        Me.Start_Break.UseVisualStyleBackColor = False
        '
        'Clear_Timer
        '
        Me.Clear_Timer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clear_Timer.Location = New System.Drawing.Point(662, 720)
        Me.Clear_Timer.Name = "Clear_Timer"
        Me.Clear_Timer.Size = New System.Drawing.Size(82, 24)
        Me.Clear_Timer.TabIndex = 30
        Me.Clear_Timer.Text = "CLEAR (C)"
        Me.Clear_Timer.UseVisualStyleBackColor = False
        '
        'Minutes_Label
        '
        Me.Minutes_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Minutes_Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Minutes_Label.Location = New System.Drawing.Point(184, 720)
        Me.Minutes_Label.Name = "Minutes_Label"
        Me.Minutes_Label.Size = New System.Drawing.Size(128, 24)
        Me.Minutes_Label.TabIndex = 24
        Me.Minutes_Label.Text = "NUMBER OF MINUTES -"
        Me.Minutes_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Return_to_Shoot
        '
        Me.Return_to_Shoot.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Return_to_Shoot.Location = New System.Drawing.Point(798, 720)
        Me.Return_to_Shoot.Name = "Return_to_Shoot"
        Me.Return_to_Shoot.Size = New System.Drawing.Size(70, 24)
        Me.Return_to_Shoot.TabIndex = 26
        Me.Return_to_Shoot.Text = "RETURN"
        Me.Return_to_Shoot.UseVisualStyleBackColor = False
        '
        'ComboBox_Break_Minutess
        '
        Me.ComboBox_Break_Minutess.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox_Break_Minutess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Break_Minutess.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Break_Minutess.FormattingEnabled = True
        Me.ComboBox_Break_Minutess.Items.AddRange(New Object() {"01", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55", "60"})
        Me.ComboBox_Break_Minutess.Location = New System.Drawing.Point(312, 720)
        Me.ComboBox_Break_Minutess.Name = "ComboBox_Break_Minutess"
        Me.ComboBox_Break_Minutess.Size = New System.Drawing.Size(60, 22)
        Me.ComboBox_Break_Minutess.TabIndex = 25
        '
        'EscapeButton
        '
        Me.EscapeButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.EscapeButton.Location = New System.Drawing.Point(8, 640)
        Me.EscapeButton.Name = "EscapeButton"
        Me.EscapeButton.Size = New System.Drawing.Size(120, 40)
        Me.EscapeButton.TabIndex = 38
        Me.EscapeButton.Text = "Escape"
        Me.EscapeButton.UseVisualStyleBackColor = True
        '
        'Pause_Flash_Timer2
        '
        Me.Pause_Flash_Timer2.Interval = 1000
        '
        'Form5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton = Me.EscapeButton
        Me.ClientSize = New System.Drawing.Size(1016, 760)
        Me.ControlBox = False
        Me.Controls.Add(Me.EscapeButton)
        Me.Controls.Add(Me.Return_to_Shoot)
        Me.Controls.Add(Me.ComboBox_Break_Minutess)
        Me.Controls.Add(Me.Clear_Timer)
        Me.Controls.Add(Me.Pause_Timer)
        Me.Controls.Add(Me.Start_Break)
        Me.Controls.Add(Me.Minutes_Label)
        Me.Controls.Add(Me.Big_Break_Time_Display)
        Me.Controls.Add(Me.Big_Break_Label)
        Me.Controls.Add(Me.BigGreeting_BreakTimer)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Form5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Break_Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BigGreeting_BreakTimer As System.Windows.Forms.Label
    Friend WithEvents Big_Break_Label As System.Windows.Forms.Label
    Friend WithEvents Big_Break_Time_Display As System.Windows.Forms.Label
    Friend WithEvents Pause_Timer As System.Windows.Forms.Button
    Friend WithEvents Start_Break As System.Windows.Forms.Button
    Friend WithEvents Clear_Timer As System.Windows.Forms.Button
    Friend WithEvents Minutes_Label As System.Windows.Forms.Label
    Friend WithEvents Return_to_Shoot As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Break_Minutess As System.Windows.Forms.ComboBox
    Friend WithEvents EscapeButton As System.Windows.Forms.Button
    Friend WithEvents Pause_Flash_Timer2 As System.Windows.Forms.Timer
End Class
