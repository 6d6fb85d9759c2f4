<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.components = New System.ComponentModel.Container
        Me.End_Display = New System.Windows.Forms.Label
        Me.Line_Display = New System.Windows.Forms.Label
        Me.Shooting_Time_Display = New System.Windows.Forms.Label
        Me.Return_to_Shoot = New System.Windows.Forms.Button
        Me.Makeup_Start = New System.Windows.Forms.Button
        Me.Arrow_Label = New System.Windows.Forms.Label
        Me.ComboBox_Makeup_Arrows = New System.Windows.Forms.ComboBox
        Me.Jump_To_End = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MakesupStartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GoToNextEndToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReturnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ArrowsComboboxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Beep3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Sound_Three_Beeps = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox_MM_Online_Time = New System.Windows.Forms.ComboBox
        Me.Makeup_Online_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Makeup_Shoot_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.ReturnDelayTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Makeup_Color_Change_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'End_Display
        '
        Me.End_Display.AutoSize = True
        Me.End_Display.BackColor = System.Drawing.Color.Transparent
        Me.End_Display.Font = New System.Drawing.Font("Arial Narrow", 75.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.End_Display.Location = New System.Drawing.Point(32, -8)
        Me.End_Display.Name = "End_Display"
        Me.End_Display.Size = New System.Drawing.Size(409, 119)
        Me.End_Display.TabIndex = 3
        Me.End_Display.Text = "MAKEUP"
        Me.End_Display.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Line_Display
        '
        Me.Line_Display.AutoSize = True
        Me.Line_Display.BackColor = System.Drawing.Color.Transparent
        Me.Line_Display.Font = New System.Drawing.Font("Arial Narrow", 75.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Line_Display.Location = New System.Drawing.Point(472, -8)
        Me.Line_Display.Margin = New System.Windows.Forms.Padding(0)
        Me.Line_Display.Name = "Line_Display"
        Me.Line_Display.Size = New System.Drawing.Size(501, 119)
        Me.Line_Display.TabIndex = 2
        Me.Line_Display.Text = "ARROWS - "
        Me.Line_Display.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Shooting_Time_Display
        '
        Me.Shooting_Time_Display.BackColor = System.Drawing.Color.Transparent
        Me.Shooting_Time_Display.Font = New System.Drawing.Font("Archery Timer", 438.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Shooting_Time_Display.Location = New System.Drawing.Point(-80, 120)
        Me.Shooting_Time_Display.Name = "Shooting_Time_Display"
        Me.Shooting_Time_Display.Size = New System.Drawing.Size(1244, 550)
        Me.Shooting_Time_Display.TabIndex = 1
        Me.Shooting_Time_Display.Text = "0:00"
        Me.Shooting_Time_Display.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Return_to_Shoot
        '
        Me.Return_to_Shoot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Return_to_Shoot.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Return_to_Shoot.Location = New System.Drawing.Point(880, 728)
        Me.Return_to_Shoot.Name = "Return_to_Shoot"
        Me.Return_to_Shoot.Size = New System.Drawing.Size(128, 24)
        Me.Return_to_Shoot.TabIndex = 4
        Me.Return_to_Shoot.Text = "EXIT (X)"
        Me.Return_to_Shoot.UseVisualStyleBackColor = False
        '
        'Makeup_Start
        '
        Me.Makeup_Start.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Makeup_Start.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Makeup_Start.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Makeup_Start.Location = New System.Drawing.Point(16, 728)
        Me.Makeup_Start.Name = "Makeup_Start"
        Me.Makeup_Start.Size = New System.Drawing.Size(152, 24)
        Me.Makeup_Start.TabIndex = 22
        Me.Makeup_Start.Text = "MAKEUP START (S)"
        Me.Makeup_Start.UseVisualStyleBackColor = False
        '
        'Arrow_Label
        '
        Me.Arrow_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Arrow_Label.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Arrow_Label.Location = New System.Drawing.Point(16, 696)
        Me.Arrow_Label.Name = "Arrow_Label"
        Me.Arrow_Label.Size = New System.Drawing.Size(72, 24)
        Me.Arrow_Label.TabIndex = 23
        Me.Arrow_Label.Text = "ARROWS -"
        Me.Arrow_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_Makeup_Arrows
        '
        Me.ComboBox_Makeup_Arrows.BackColor = System.Drawing.Color.Red
        Me.ComboBox_Makeup_Arrows.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Makeup_Arrows.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_Makeup_Arrows.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_Makeup_Arrows.FormattingEnabled = True
        Me.ComboBox_Makeup_Arrows.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.ComboBox_Makeup_Arrows.Location = New System.Drawing.Point(96, 704)
        Me.ComboBox_Makeup_Arrows.Name = "ComboBox_Makeup_Arrows"
        Me.ComboBox_Makeup_Arrows.Size = New System.Drawing.Size(48, 23)
        Me.ComboBox_Makeup_Arrows.TabIndex = 24
        '
        'Jump_To_End
        '
        Me.Jump_To_End.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Jump_To_End.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Jump_To_End.Location = New System.Drawing.Point(384, 728)
        Me.Jump_To_End.Name = "Jump_To_End"
        Me.Jump_To_End.Size = New System.Drawing.Size(168, 24)
        Me.Jump_To_End.TabIndex = 25
        Me.Jump_To_End.Text = "GO TO NEXT LINE (N)"
        Me.Jump_To_End.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MakesupStartToolStripMenuItem, Me.GoToNextEndToolStripMenuItem, Me.ReturnToolStripMenuItem, Me.ArrowsComboboxToolStripMenuItem, Me.Beep3ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1284, 24)
        Me.MenuStrip1.TabIndex = 26
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'MakesupStartToolStripMenuItem
        '
        Me.MakesupStartToolStripMenuItem.Name = "MakesupStartToolStripMenuItem"
        Me.MakesupStartToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MakesupStartToolStripMenuItem.Size = New System.Drawing.Size(88, 20)
        Me.MakesupStartToolStripMenuItem.Text = "Makesup Start"
        '
        'GoToNextEndToolStripMenuItem
        '
        Me.GoToNextEndToolStripMenuItem.Name = "GoToNextEndToolStripMenuItem"
        Me.GoToNextEndToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.GoToNextEndToolStripMenuItem.Size = New System.Drawing.Size(94, 20)
        Me.GoToNextEndToolStripMenuItem.Text = "Go To Next End"
        '
        'ReturnToolStripMenuItem
        '
        Me.ReturnToolStripMenuItem.Name = "ReturnToolStripMenuItem"
        Me.ReturnToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReturnToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.ReturnToolStripMenuItem.Text = "Return"
        '
        'ArrowsComboboxToolStripMenuItem
        '
        Me.ArrowsComboboxToolStripMenuItem.Name = "ArrowsComboboxToolStripMenuItem"
        Me.ArrowsComboboxToolStripMenuItem.Size = New System.Drawing.Size(107, 20)
        Me.ArrowsComboboxToolStripMenuItem.Text = "Arrows Combobox"
        '
        'Beep3ToolStripMenuItem
        '
        Me.Beep3ToolStripMenuItem.Name = "Beep3ToolStripMenuItem"
        Me.Beep3ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.Beep3ToolStripMenuItem.Size = New System.Drawing.Size(119, 20)
        Me.Beep3ToolStripMenuItem.Text = "3BeepStripMenuItem"
        '
        'Sound_Three_Beeps
        '
        Me.Sound_Three_Beeps.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sound_Three_Beeps.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sound_Three_Beeps.Location = New System.Drawing.Point(720, 728)
        Me.Sound_Three_Beeps.Name = "Sound_Three_Beeps"
        Me.Sound_Three_Beeps.Size = New System.Drawing.Size(128, 24)
        Me.Sound_Three_Beeps.TabIndex = 27
        Me.Sound_Three_Beeps.Text = "SOUND 3 BEEPS (ALT+B)"
        Me.Sound_Three_Beeps.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 672)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 24)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "ONLINE TIME - "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox_MM_Online_Time
        '
        Me.ComboBox_MM_Online_Time.BackColor = System.Drawing.Color.Red
        Me.ComboBox_MM_Online_Time.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox_MM_Online_Time.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_MM_Online_Time.FormattingEnabled = True
        Me.ComboBox_MM_Online_Time.Items.AddRange(New Object() {"20", "10", "5", "0"})
        Me.ComboBox_MM_Online_Time.Location = New System.Drawing.Point(96, 672)
        Me.ComboBox_MM_Online_Time.Name = "ComboBox_MM_Online_Time"
        Me.ComboBox_MM_Online_Time.Size = New System.Drawing.Size(48, 23)
        Me.ComboBox_MM_Online_Time.TabIndex = 29
        Me.ComboBox_MM_Online_Time.Text = "10"
        '
        'Makeup_Online_Timer
        '
        Me.Makeup_Online_Timer.Interval = 1000
        '
        'Makeup_Shoot_Timer
        '
        Me.Makeup_Shoot_Timer.Interval = 1000
        '
        'ReturnDelayTimer
        '
        Me.ReturnDelayTimer.Interval = 1000
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(8, 632)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(96, 32)
        Me.Cancel_Button.TabIndex = 30
        Me.Cancel_Button.Text = "Cancel Button"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'Makeup_Color_Change_Timer
        '
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Red
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(1016, 760)
        Me.ControlBox = False
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Line_Display)
        Me.Controls.Add(Me.End_Display)
        Me.Controls.Add(Me.ComboBox_MM_Online_Time)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Sound_Three_Beeps)
        Me.Controls.Add(Me.Jump_To_End)
        Me.Controls.Add(Me.ComboBox_Makeup_Arrows)
        Me.Controls.Add(Me.Arrow_Label)
        Me.Controls.Add(Me.Makeup_Start)
        Me.Controls.Add(Me.Return_to_Shoot)
        Me.Controls.Add(Me.Shooting_Time_Display)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 768)
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents End_Display As System.Windows.Forms.Label
    Friend WithEvents Line_Display As System.Windows.Forms.Label
    Friend WithEvents Shooting_Time_Display As System.Windows.Forms.Label
    Friend WithEvents Return_to_Shoot As System.Windows.Forms.Button
    Friend WithEvents Makeup_Start As System.Windows.Forms.Button
    Friend WithEvents Arrow_Label As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Makeup_Arrows As System.Windows.Forms.ComboBox
    Friend WithEvents Jump_To_End As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MakesupStartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoToNextEndToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReturnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrowsComboboxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sound_Three_Beeps As System.Windows.Forms.Button
    Friend WithEvents Beep3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_MM_Online_Time As System.Windows.Forms.ComboBox
    Friend WithEvents Makeup_Online_Timer As System.Windows.Forms.Timer
    Friend WithEvents Makeup_Shoot_Timer As System.Windows.Forms.Timer
    Friend WithEvents ReturnDelayTimer As System.Windows.Forms.Timer
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Makeup_Color_Change_Timer As System.Windows.Forms.Timer
End Class
