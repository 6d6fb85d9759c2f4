Imports System.Media
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Makeup_Startup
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
        Me.ArrowsGroupBox = New System.Windows.Forms.GroupBox()
        Me.ArrowsRadioButton6 = New System.Windows.Forms.RadioButton()
        Me.ArrowsRadioButton5 = New System.Windows.Forms.RadioButton()
        Me.ArrowsRadioButton4 = New System.Windows.Forms.RadioButton()
        Me.ArrowsRadioButton3 = New System.Windows.Forms.RadioButton()
        Me.ArrowsRadioButton2 = New System.Windows.Forms.RadioButton()
        Me.ArrowsRadioButton1 = New System.Windows.Forms.RadioButton()
        Me.OnlineTimeGroupBox = New System.Windows.Forms.GroupBox()
        Me.OnlineRadioButton5 = New System.Windows.Forms.RadioButton()
        Me.OnlineRadioButton4 = New System.Windows.Forms.RadioButton()
        Me.OnlineRadioButton3 = New System.Windows.Forms.RadioButton()
        Me.OnlineRadioButton2 = New System.Windows.Forms.RadioButton()
        Me.OnlineRadioButton1 = New System.Windows.Forms.RadioButton()
        Me.START = New System.Windows.Forms.Button()
        Me.ReturnButton = New System.Windows.Forms.Button()
        Me.ArrowsGroupBox.SuspendLayout()
        Me.OnlineTimeGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ArrowsGroupBox
        '
        Me.ArrowsGroupBox.Controls.Add(Me.ArrowsRadioButton6)
        Me.ArrowsGroupBox.Controls.Add(Me.ArrowsRadioButton5)
        Me.ArrowsGroupBox.Controls.Add(Me.ArrowsRadioButton4)
        Me.ArrowsGroupBox.Controls.Add(Me.ArrowsRadioButton3)
        Me.ArrowsGroupBox.Controls.Add(Me.ArrowsRadioButton2)
        Me.ArrowsGroupBox.Controls.Add(Me.ArrowsRadioButton1)
        Me.ArrowsGroupBox.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArrowsGroupBox.Location = New System.Drawing.Point(40, 26)
        Me.ArrowsGroupBox.Name = "ArrowsGroupBox"
        Me.ArrowsGroupBox.Size = New System.Drawing.Size(227, 208)
        Me.ArrowsGroupBox.TabIndex = 35
        Me.ArrowsGroupBox.TabStop = False
        Me.ArrowsGroupBox.Text = "NUMBER OF ARROWS Use the mouse or press a number key"
        '
        'ArrowsRadioButton6
        '
        Me.ArrowsRadioButton6.AutoSize = True
        Me.ArrowsRadioButton6.Location = New System.Drawing.Point(47, 182)
        Me.ArrowsRadioButton6.Name = "ArrowsRadioButton6"
        Me.ArrowsRadioButton6.Size = New System.Drawing.Size(136, 23)
        Me.ArrowsRadioButton6.TabIndex = 5
        Me.ArrowsRadioButton6.TabStop = True
        Me.ArrowsRadioButton6.Text = "6 ARROWS (6)"
        Me.ArrowsRadioButton6.UseVisualStyleBackColor = True
        '
        'ArrowsRadioButton5
        '
        Me.ArrowsRadioButton5.AutoSize = True
        Me.ArrowsRadioButton5.Location = New System.Drawing.Point(47, 158)
        Me.ArrowsRadioButton5.Name = "ArrowsRadioButton5"
        Me.ArrowsRadioButton5.Size = New System.Drawing.Size(136, 23)
        Me.ArrowsRadioButton5.TabIndex = 4
        Me.ArrowsRadioButton5.TabStop = True
        Me.ArrowsRadioButton5.Text = "5 ARROWS (5)"
        Me.ArrowsRadioButton5.UseVisualStyleBackColor = True
        '
        'ArrowsRadioButton4
        '
        Me.ArrowsRadioButton4.AutoSize = True
        Me.ArrowsRadioButton4.Location = New System.Drawing.Point(47, 134)
        Me.ArrowsRadioButton4.Name = "ArrowsRadioButton4"
        Me.ArrowsRadioButton4.Size = New System.Drawing.Size(136, 23)
        Me.ArrowsRadioButton4.TabIndex = 3
        Me.ArrowsRadioButton4.TabStop = True
        Me.ArrowsRadioButton4.Text = "4 ARROWS (4)"
        Me.ArrowsRadioButton4.UseVisualStyleBackColor = True
        '
        'ArrowsRadioButton3
        '
        Me.ArrowsRadioButton3.AutoSize = True
        Me.ArrowsRadioButton3.Location = New System.Drawing.Point(48, 110)
        Me.ArrowsRadioButton3.Name = "ArrowsRadioButton3"
        Me.ArrowsRadioButton3.Size = New System.Drawing.Size(136, 23)
        Me.ArrowsRadioButton3.TabIndex = 2
        Me.ArrowsRadioButton3.TabStop = True
        Me.ArrowsRadioButton3.Text = "3 ARROWS (3)"
        Me.ArrowsRadioButton3.UseVisualStyleBackColor = True
        '
        'ArrowsRadioButton2
        '
        Me.ArrowsRadioButton2.AutoSize = True
        Me.ArrowsRadioButton2.Location = New System.Drawing.Point(47, 86)
        Me.ArrowsRadioButton2.Name = "ArrowsRadioButton2"
        Me.ArrowsRadioButton2.Size = New System.Drawing.Size(136, 23)
        Me.ArrowsRadioButton2.TabIndex = 1
        Me.ArrowsRadioButton2.TabStop = True
        Me.ArrowsRadioButton2.Text = "2 ARROWS (2)"
        Me.ArrowsRadioButton2.UseVisualStyleBackColor = True
        '
        'ArrowsRadioButton1
        '
        Me.ArrowsRadioButton1.AutoSize = True
        Me.ArrowsRadioButton1.Location = New System.Drawing.Point(47, 62)
        Me.ArrowsRadioButton1.Name = "ArrowsRadioButton1"
        Me.ArrowsRadioButton1.Size = New System.Drawing.Size(125, 23)
        Me.ArrowsRadioButton1.TabIndex = 0
        Me.ArrowsRadioButton1.TabStop = True
        Me.ArrowsRadioButton1.Text = "1 ARROW (1)"
        Me.ArrowsRadioButton1.UseVisualStyleBackColor = True
        '
        'OnlineTimeGroupBox
        '
        Me.OnlineTimeGroupBox.Controls.Add(Me.OnlineRadioButton5)
        Me.OnlineTimeGroupBox.Controls.Add(Me.OnlineRadioButton4)
        Me.OnlineTimeGroupBox.Controls.Add(Me.OnlineRadioButton3)
        Me.OnlineTimeGroupBox.Controls.Add(Me.OnlineRadioButton2)
        Me.OnlineTimeGroupBox.Controls.Add(Me.OnlineRadioButton1)
        Me.OnlineTimeGroupBox.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OnlineTimeGroupBox.Location = New System.Drawing.Point(40, 250)
        Me.OnlineTimeGroupBox.Name = "OnlineTimeGroupBox"
        Me.OnlineTimeGroupBox.Size = New System.Drawing.Size(227, 154)
        Me.OnlineTimeGroupBox.TabIndex = 36
        Me.OnlineTimeGroupBox.TabStop = False
        Me.OnlineTimeGroupBox.Text = "ONLINE SECONDS"
        '
        'OnlineRadioButton5
        '
        Me.OnlineRadioButton5.AutoSize = True
        Me.OnlineRadioButton5.Location = New System.Drawing.Point(48, 120)
        Me.OnlineRadioButton5.Name = "OnlineRadioButton5"
        Me.OnlineRadioButton5.Size = New System.Drawing.Size(130, 23)
        Me.OnlineRadioButton5.TabIndex = 10
        Me.OnlineRadioButton5.TabStop = True
        Me.OnlineRadioButton5.Text = "20 SECONDS"
        Me.OnlineRadioButton5.UseVisualStyleBackColor = True
        '
        'OnlineRadioButton4
        '
        Me.OnlineRadioButton4.AutoSize = True
        Me.OnlineRadioButton4.Location = New System.Drawing.Point(47, 96)
        Me.OnlineRadioButton4.Name = "OnlineRadioButton4"
        Me.OnlineRadioButton4.Size = New System.Drawing.Size(130, 23)
        Me.OnlineRadioButton4.TabIndex = 9
        Me.OnlineRadioButton4.TabStop = True
        Me.OnlineRadioButton4.Text = "15 SECONDS"
        Me.OnlineRadioButton4.UseVisualStyleBackColor = True
        '
        'OnlineRadioButton3
        '
        Me.OnlineRadioButton3.AutoSize = True
        Me.OnlineRadioButton3.Location = New System.Drawing.Point(48, 72)
        Me.OnlineRadioButton3.Name = "OnlineRadioButton3"
        Me.OnlineRadioButton3.Size = New System.Drawing.Size(130, 23)
        Me.OnlineRadioButton3.TabIndex = 8
        Me.OnlineRadioButton3.TabStop = True
        Me.OnlineRadioButton3.Text = "10 SECONDS"
        Me.OnlineRadioButton3.UseVisualStyleBackColor = True
        '
        'OnlineRadioButton2
        '
        Me.OnlineRadioButton2.AutoSize = True
        Me.OnlineRadioButton2.Location = New System.Drawing.Point(47, 48)
        Me.OnlineRadioButton2.Name = "OnlineRadioButton2"
        Me.OnlineRadioButton2.Size = New System.Drawing.Size(121, 23)
        Me.OnlineRadioButton2.TabIndex = 7
        Me.OnlineRadioButton2.TabStop = True
        Me.OnlineRadioButton2.Text = "5 SECONDS"
        Me.OnlineRadioButton2.UseVisualStyleBackColor = True
        '
        'OnlineRadioButton1
        '
        Me.OnlineRadioButton1.AutoSize = True
        Me.OnlineRadioButton1.Location = New System.Drawing.Point(47, 24)
        Me.OnlineRadioButton1.Name = "OnlineRadioButton1"
        Me.OnlineRadioButton1.Size = New System.Drawing.Size(121, 23)
        Me.OnlineRadioButton1.TabIndex = 6
        Me.OnlineRadioButton1.TabStop = True
        Me.OnlineRadioButton1.Text = "0 SECONDS"
        Me.OnlineRadioButton1.UseVisualStyleBackColor = True
        '
        'START
        '
        Me.START.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.START.Location = New System.Drawing.Point(24, 424)
        Me.START.Name = "START"
        Me.START.Size = New System.Drawing.Size(112, 34)
        Me.START.TabIndex = 37
        Me.START.Text = "START (S)"
        Me.START.UseVisualStyleBackColor = True
        '
        'ReturnButton
        '
        Me.ReturnButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReturnButton.Location = New System.Drawing.Point(168, 424)
        Me.ReturnButton.Name = "ReturnButton"
        Me.ReturnButton.Size = New System.Drawing.Size(112, 34)
        Me.ReturnButton.TabIndex = 38
        Me.ReturnButton.Text = "EXIT (X)"
        Me.ReturnButton.UseVisualStyleBackColor = True
        '
        'Makeup_Startup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(313, 480)
        Me.ControlBox = False
        Me.Controls.Add(Me.ReturnButton)
        Me.Controls.Add(Me.START)
        Me.Controls.Add(Me.OnlineTimeGroupBox)
        Me.Controls.Add(Me.ArrowsGroupBox)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Makeup_Startup"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MAKEUP END"
        Me.TopMost = True
        Me.ArrowsGroupBox.ResumeLayout(False)
        Me.ArrowsGroupBox.PerformLayout()
        Me.OnlineTimeGroupBox.ResumeLayout(False)
        Me.OnlineTimeGroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ArrowsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents OnlineTimeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents START As System.Windows.Forms.Button
    Friend WithEvents ReturnButton As System.Windows.Forms.Button
    Friend WithEvents ArrowsRadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents ArrowsRadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents ArrowsRadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents ArrowsRadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents ArrowsRadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents ArrowsRadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents OnlineRadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents OnlineRadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents OnlineRadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents OnlineRadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents OnlineRadioButton1 As System.Windows.Forms.RadioButton
End Class
