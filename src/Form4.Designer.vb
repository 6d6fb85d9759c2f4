<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.End_Display = New System.Windows.Forms.Label()
        Me.Shooting_Time_Display = New System.Windows.Forms.Label()
        Me.Return_to_Menu = New System.Windows.Forms.Button()
        Me.Start_Makeup = New System.Windows.Forms.Button()
        Me.Start_Timer = New System.Windows.Forms.Button()
        Me.Restart_Line = New System.Windows.Forms.Button()
        Me.Next_Line = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.STARTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GotoNextLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestartLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartMakeupEndsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReturnToMainToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PauseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Break_Timer = New System.Windows.Forms.Button()
        Me.Pause = New System.Windows.Forms.Button()
        Me.Online_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Shooting_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.AorB_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Beep_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.LargeEndDisplay = New System.Windows.Forms.Label()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Line_Display = New System.Windows.Forms.Label()
        Me.Line_End_Label = New System.Windows.Forms.Label()
        Me.Pause_Flash_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Duration_Label = New System.Windows.Forms.Label()
        Me.Color_Change_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'End_Display
        '
        Me.End_Display.BackColor = System.Drawing.Color.Transparent
        Me.End_Display.Font = New System.Drawing.Font("Arial Narrow", 75.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.End_Display.Location = New System.Drawing.Point(16, 0)
        Me.End_Display.Name = "End_Display"
        Me.End_Display.Size = New System.Drawing.Size(352, 119)
        Me.End_Display.TabIndex = 0
        Me.End_Display.Text = "LINE- A"
        Me.End_Display.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.End_Display.Visible = False
        '
        'Shooting_Time_Display
        '
        Me.Shooting_Time_Display.BackColor = System.Drawing.Color.Transparent
        Me.Shooting_Time_Display.Font = New System.Drawing.Font("Archery Timer", 440.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Shooting_Time_Display.Location = New System.Drawing.Point(-336, 64)
        Me.Shooting_Time_Display.Name = "Shooting_Time_Display"
        Me.Shooting_Time_Display.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Shooting_Time_Display.Size = New System.Drawing.Size(1744, 829)
        Me.Shooting_Time_Display.TabIndex = 2
        Me.Shooting_Time_Display.Text = "A"
        Me.Shooting_Time_Display.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Return_to_Menu
        '
        Me.Return_to_Menu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Return_to_Menu.Location = New System.Drawing.Point(922, 728)
        Me.Return_to_Menu.Name = "Return_to_Menu"
        Me.Return_to_Menu.Size = New System.Drawing.Size(86, 24)
        Me.Return_to_Menu.TabIndex = 3
        Me.Return_to_Menu.Text = "EXIT"
        Me.Return_to_Menu.UseVisualStyleBackColor = False
        '
        'Start_Makeup
        '
        Me.Start_Makeup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Start_Makeup.Location = New System.Drawing.Point(632, 728)
        Me.Start_Makeup.Name = "Start_Makeup"
        Me.Start_Makeup.Size = New System.Drawing.Size(144, 24)
        Me.Start_Makeup.TabIndex = 28
        Me.Start_Makeup.Text = "MAKEUP END (M)"
        Me.Start_Makeup.UseVisualStyleBackColor = False
        '
        'Start_Timer
        '
        Me.Start_Timer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Start_Timer.ForeColor = System.Drawing.Color.Black
        Me.Start_Timer.Location = New System.Drawing.Point(16, 728)
        Me.Start_Timer.Name = "Start_Timer"
        Me.Start_Timer.Size = New System.Drawing.Size(122, 24)
        Me.Start_Timer.TabIndex = 29
        Me.Start_Timer.Text = "START (S)"
        Me.Start_Timer.UseVisualStyleBackColor = False
        '
        'Restart_Line
        '
        Me.Restart_Line.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Restart_Line.Location = New System.Drawing.Point(472, 728)
        Me.Restart_Line.Name = "Restart_Line"
        Me.Restart_Line.Size = New System.Drawing.Size(144, 24)
        Me.Restart_Line.TabIndex = 30
        Me.Restart_Line.Text = "RESTART LINE (R)"
        Me.Restart_Line.UseVisualStyleBackColor = False
        '
        'Next_Line
        '
        Me.Next_Line.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Next_Line.Location = New System.Drawing.Point(160, 728)
        Me.Next_Line.Name = "Next_Line"
        Me.Next_Line.Size = New System.Drawing.Size(152, 24)
        Me.Next_Line.TabIndex = 31
        Me.Next_Line.Text = "GOTO NEXT LINE (N)"
        Me.Next_Line.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.STARTToolStripMenuItem, Me.GotoNextLineToolStripMenuItem, Me.RestartLineToolStripMenuItem, Me.StartMakeupEndsToolStripMenuItem, Me.ReturnToMainToolStripMenuItem, Me.PauseToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1024, 24)
        Me.MenuStrip1.TabIndex = 34
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'STARTToolStripMenuItem
        '
        Me.STARTToolStripMenuItem.Name = "STARTToolStripMenuItem"
        Me.STARTToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.STARTToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.STARTToolStripMenuItem.Text = "START"
        '
        'GotoNextLineToolStripMenuItem
        '
        Me.GotoNextLineToolStripMenuItem.Name = "GotoNextLineToolStripMenuItem"
        Me.GotoNextLineToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.GotoNextLineToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.GotoNextLineToolStripMenuItem.Text = "GotoNextLine"
        '
        'RestartLineToolStripMenuItem
        '
        Me.RestartLineToolStripMenuItem.Name = "RestartLineToolStripMenuItem"
        Me.RestartLineToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.RestartLineToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.RestartLineToolStripMenuItem.Text = "RestartLine"
        '
        'StartMakeupEndsToolStripMenuItem
        '
        Me.StartMakeupEndsToolStripMenuItem.Name = "StartMakeupEndsToolStripMenuItem"
        Me.StartMakeupEndsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.StartMakeupEndsToolStripMenuItem.Size = New System.Drawing.Size(103, 20)
        Me.StartMakeupEndsToolStripMenuItem.Text = "StartMakeupEnds"
        '
        'ReturnToMainToolStripMenuItem
        '
        Me.ReturnToMainToolStripMenuItem.Name = "ReturnToMainToolStripMenuItem"
        Me.ReturnToMainToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReturnToMainToolStripMenuItem.Size = New System.Drawing.Size(86, 20)
        Me.ReturnToMainToolStripMenuItem.Text = "ReturnToMain"
        '
        'PauseToolStripMenuItem
        '
        Me.PauseToolStripMenuItem.Name = "PauseToolStripMenuItem"
        Me.PauseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PauseToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.PauseToolStripMenuItem.Text = "PAUSE"
        Me.PauseToolStripMenuItem.Visible = False
        '
        'Break_Timer
        '
        Me.Break_Timer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Break_Timer.Location = New System.Drawing.Point(792, 728)
        Me.Break_Timer.Name = "Break_Timer"
        Me.Break_Timer.Size = New System.Drawing.Size(112, 24)
        Me.Break_Timer.TabIndex = 35
        Me.Break_Timer.Text = "BREAK TIMER"
        Me.Break_Timer.UseVisualStyleBackColor = False
        '
        'Pause
        '
        Me.Pause.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pause.Location = New System.Drawing.Point(336, 728)
        Me.Pause.Name = "Pause"
        Me.Pause.Size = New System.Drawing.Size(118, 24)
        Me.Pause.TabIndex = 36
        Me.Pause.Text = "PAUSE (P)"
        Me.Pause.UseVisualStyleBackColor = False
        '
        'Online_Timer
        '
        Me.Online_Timer.Interval = 1000
        '
        'Shooting_Timer
        '
        Me.Shooting_Timer.Interval = 1000
        '
        'AorB_Timer
        '
        Me.AorB_Timer.Interval = 1000
        '
        'Beep_Timer
        '
        Me.Beep_Timer.Interval = 1000
        '
        'LargeEndDisplay
        '
        Me.LargeEndDisplay.Font = New System.Drawing.Font("Archery Timer", 200.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LargeEndDisplay.Location = New System.Drawing.Point(688, 144)
        Me.LargeEndDisplay.Name = "LargeEndDisplay"
        Me.LargeEndDisplay.Size = New System.Drawing.Size(392, 264)
        Me.LargeEndDisplay.TabIndex = 37
        Me.LargeEndDisplay.Text = "20"
        Me.LargeEndDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LargeEndDisplay.Visible = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(16, 640)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(96, 32)
        Me.Cancel_Button.TabIndex = 38
        Me.Cancel_Button.Text = "Cancel Button"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'Line_Display
        '
        Me.Line_Display.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line_Display.BackColor = System.Drawing.Color.Transparent
        Me.Line_Display.Font = New System.Drawing.Font("Arial Narrow", 75.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line_Display.Location = New System.Drawing.Point(432, 0)
        Me.Line_Display.Name = "Line_Display"
        Me.Line_Display.Size = New System.Drawing.Size(576, 119)
        Me.Line_Display.TabIndex = 45
        Me.Line_Display.Text = "PRACTICE- 1"
        Me.Line_Display.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Line_Display.Visible = False
        '
        'Line_End_Label
        '
        Me.Line_End_Label.BackColor = System.Drawing.Color.Transparent
        Me.Line_End_Label.Font = New System.Drawing.Font("Arial Narrow", 75.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line_End_Label.Location = New System.Drawing.Point(8, 0)
        Me.Line_End_Label.Name = "Line_End_Label"
        Me.Line_End_Label.Size = New System.Drawing.Size(1000, 119)
        Me.Line_End_Label.TabIndex = 47
        Me.Line_End_Label.Text = "LINE- A"
        Me.Line_End_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pause_Flash_Timer
        '
        Me.Pause_Flash_Timer.Interval = 1000
        '
        'Duration_Label
        '
        Me.Duration_Label.AutoSize = True
        Me.Duration_Label.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Duration_Label.Location = New System.Drawing.Point(650, 737)
        Me.Duration_Label.Name = "Duration_Label"
        Me.Duration_Label.Size = New System.Drawing.Size(0, 15)
        Me.Duration_Label.TabIndex = 48
        Me.Duration_Label.Visible = False
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Red
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.ControlBox = False
        Me.Controls.Add(Me.Duration_Label)
        Me.Controls.Add(Me.Line_End_Label)
        Me.Controls.Add(Me.Line_Display)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.LargeEndDisplay)
        Me.Controls.Add(Me.Pause)
        Me.Controls.Add(Me.End_Display)
        Me.Controls.Add(Me.Next_Line)
        Me.Controls.Add(Me.Restart_Line)
        Me.Controls.Add(Me.Start_Timer)
        Me.Controls.Add(Me.Start_Makeup)
        Me.Controls.Add(Me.Break_Timer)
        Me.Controls.Add(Me.Return_to_Menu)
        Me.Controls.Add(Me.Shooting_Time_Display)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.WhiteSmoke
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents End_Display As System.Windows.Forms.Label
    Friend WithEvents Shooting_Time_Display As System.Windows.Forms.Label
    Friend WithEvents Return_to_Menu As System.Windows.Forms.Button
    Friend WithEvents Start_Makeup As System.Windows.Forms.Button
    Friend WithEvents Start_Timer As System.Windows.Forms.Button
    Friend WithEvents Restart_Line As System.Windows.Forms.Button
    Friend WithEvents Next_Line As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents STARTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GotoNextLineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestartLineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartMakeupEndsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReturnToMainToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Break_Timer As System.Windows.Forms.Button
    Friend WithEvents Pause As System.Windows.Forms.Button
    Friend WithEvents PauseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Online_Timer As System.Windows.Forms.Timer
    Friend WithEvents Shooting_Timer As System.Windows.Forms.Timer
    Friend WithEvents AorB_Timer As System.Windows.Forms.Timer
    Friend WithEvents Beep_Timer As System.Windows.Forms.Timer
    Friend WithEvents LargeEndDisplay As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Line_Display As System.Windows.Forms.Label
    Friend WithEvents Line_End_Label As System.Windows.Forms.Label
    Friend WithEvents Pause_Flash_Timer As System.Windows.Forms.Timer
    Friend WithEvents Duration_Label As System.Windows.Forms.Label
    Friend WithEvents Color_Change_Timer As System.Windows.Forms.Timer
End Class
