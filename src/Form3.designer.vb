<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Me.TimeTillShootDisplay = New System.Windows.Forms.Label()
        Me.TillShootMessage = New System.Windows.Forms.Label()
        Me.ReturnToMenu = New System.Windows.Forms.Button()
        Me.BigGreeting_TTS = New System.Windows.Forms.Label()
        Me.TTS_Countdown_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.ReallyBigBreakTimeDisplay = New System.Windows.Forms.Label()
        Me.EscapeButton = New System.Windows.Forms.Button()
        Me.Tournament_Timer = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TimeTillShootDisplay
        '
        Me.TimeTillShootDisplay.BackColor = System.Drawing.Color.White
        Me.TimeTillShootDisplay.Font = New System.Drawing.Font("Archery Timer", 264.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeTillShootDisplay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TimeTillShootDisplay.Location = New System.Drawing.Point(-64, 120)
        Me.TimeTillShootDisplay.Name = "TimeTillShootDisplay"
        Me.TimeTillShootDisplay.Size = New System.Drawing.Size(1170, 378)
        Me.TimeTillShootDisplay.TabIndex = 1
        Me.TimeTillShootDisplay.Text = "0:00:00"
        Me.TimeTillShootDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TillShootMessage
        '
        Me.TillShootMessage.AutoSize = True
        Me.TillShootMessage.Font = New System.Drawing.Font("Arial", 45.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TillShootMessage.ForeColor = System.Drawing.Color.Red
        Me.TillShootMessage.Location = New System.Drawing.Point(8, 16)
        Me.TillShootMessage.Name = "TillShootMessage"
        Me.TillShootMessage.Size = New System.Drawing.Size(997, 71)
        Me.TillShootMessage.TabIndex = 2
        Me.TillShootMessage.Text = "SHOOTING WILL COMMENCE IN:"
        Me.TillShootMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReturnToMenu
        '
        Me.ReturnToMenu.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReturnToMenu.Location = New System.Drawing.Point(920, 728)
        Me.ReturnToMenu.Name = "ReturnToMenu"
        Me.ReturnToMenu.Size = New System.Drawing.Size(88, 22)
        Me.ReturnToMenu.TabIndex = 3
        Me.ReturnToMenu.Text = "EXIT"
        Me.ReturnToMenu.UseVisualStyleBackColor = True
        '
        'BigGreeting_TTS
        '
        Me.BigGreeting_TTS.Font = New System.Drawing.Font("Arial", 78.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BigGreeting_TTS.ForeColor = System.Drawing.Color.Blue
        Me.BigGreeting_TTS.Location = New System.Drawing.Point(8, 8)
        Me.BigGreeting_TTS.Name = "BigGreeting_TTS"
        Me.BigGreeting_TTS.Size = New System.Drawing.Size(1008, 704)
        Me.BigGreeting_TTS.TabIndex = 5
        Me.BigGreeting_TTS.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BigGreeting_TTS.Visible = False
        '
        'TTS_Countdown_Timer
        '
        Me.TTS_Countdown_Timer.Interval = 1000
        '
        'ReallyBigBreakTimeDisplay
        '
        Me.ReallyBigBreakTimeDisplay.BackColor = System.Drawing.Color.Transparent
        Me.ReallyBigBreakTimeDisplay.Font = New System.Drawing.Font("Archery Timer", 350.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReallyBigBreakTimeDisplay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReallyBigBreakTimeDisplay.Location = New System.Drawing.Point(-74, 120)
        Me.ReallyBigBreakTimeDisplay.Margin = New System.Windows.Forms.Padding(3)
        Me.ReallyBigBreakTimeDisplay.Name = "ReallyBigBreakTimeDisplay"
        Me.ReallyBigBreakTimeDisplay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReallyBigBreakTimeDisplay.Size = New System.Drawing.Size(1206, 472)
        Me.ReallyBigBreakTimeDisplay.TabIndex = 36
        Me.ReallyBigBreakTimeDisplay.Text = "00:00"
        Me.ReallyBigBreakTimeDisplay.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'EscapeButton
        '
        Me.EscapeButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.EscapeButton.Location = New System.Drawing.Point(16, 640)
        Me.EscapeButton.Name = "EscapeButton"
        Me.EscapeButton.Size = New System.Drawing.Size(120, 40)
        Me.EscapeButton.TabIndex = 37
        Me.EscapeButton.Text = "Escape"
        Me.EscapeButton.UseVisualStyleBackColor = True
        '
        'Tournament_Timer
        '
        Me.Tournament_Timer.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tournament_Timer.Location = New System.Drawing.Point(752, 728)
        Me.Tournament_Timer.Name = "Tournament_Timer"
        Me.Tournament_Timer.Size = New System.Drawing.Size(140, 22)
        Me.Tournament_Timer.TabIndex = 38
        Me.Tournament_Timer.Text = "TOURNAMENT TIMER"
        Me.Tournament_Timer.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.EscapeButton
        Me.ClientSize = New System.Drawing.Size(1016, 760)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tournament_Timer)
        Me.Controls.Add(Me.EscapeButton)
        Me.Controls.Add(Me.ReturnToMenu)
        Me.Controls.Add(Me.TillShootMessage)
        Me.Controls.Add(Me.BigGreeting_TTS)
        Me.Controls.Add(Me.ReallyBigBreakTimeDisplay)
        Me.Controls.Add(Me.TimeTillShootDisplay)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimeTillShootDisplay As System.Windows.Forms.Label
    Friend WithEvents TillShootMessage As System.Windows.Forms.Label
    Friend WithEvents ReturnToMenu As System.Windows.Forms.Button
    Friend WithEvents BigGreeting_TTS As System.Windows.Forms.Label
    Friend WithEvents TTS_Countdown_Timer As System.Windows.Forms.Timer
    Friend WithEvents ReallyBigBreakTimeDisplay As System.Windows.Forms.Label
    Friend WithEvents EscapeButton As System.Windows.Forms.Button
    Friend WithEvents Tournament_Timer As System.Windows.Forms.Button
End Class
