' Startup dialog that stores the chosen arrow count (1 to 6) and online match time (0, 5, 10, 15
' or 20) in shared variables and shows the arrow count on Form2's Line_Display. While the dialog
' is open, the cursor is confined to the dialog's bounds, which are captured once at load. Every
' way out widens the clip to Screen_Area first. Start fades and hides the dialog, then starts
' Form2's timer, while Return or the X key close it and open Form4.
Imports System.Media
Public Class Makeup_Startup
    ''' <summary>
    ''' These rectangles are set only in Load, so later moves or resizes of the dialog are not
    ''' reflected in them.
    ''' </summary>
    Public Dialog_Area As Rectangle
    Public Form2_Area As Rectangle
    Public Screen_Area As Rectangle
    ''' <summary>
    ''' Load sets KeyPreview, so this also receives keys pressed while a child control has focus.
    ''' </summary>
    Private Sub Makeup_Startup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.S Then
            START.PerformClick()
            ElseIf e.KeyCode = Keys.D1 Then
                ArrowsRadioButton1.Checked = True
            ElseIf e.KeyCode = Keys.D2 Then
                ArrowsRadioButton2.Checked = True
            ElseIf e.KeyCode = Keys.D3 Then
                ArrowsRadioButton3.Checked = True
            ElseIf e.KeyCode = Keys.D4 Then
                ArrowsRadioButton4.Checked = True
            ElseIf e.KeyCode = Keys.D5 Then
                ArrowsRadioButton5.Checked = True
            ElseIf e.KeyCode = Keys.D6 Then
                ArrowsRadioButton6.Checked = True
            ElseIf e.KeyCode = Keys.X Then
                ' The clip is released before the forms close, otherwise the cursor would stay
                ' held inside the bounds of a dialog that is gone.
                Cursor.Clip = Screen_Area
                Me.Close()
                Form4.Show()
                Form2.Close()
        Else : End If
    End Sub
    Private Sub Makeup_Startup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.KeyPreview = True
        ' If these buttons are not already checked, setting them raises their CheckedChanged
        ' handlers, so the defaults become MakeupArrows = 1 (also written to Form2's label) and
        ' MakeupMatchOnlineTime = 5.
        ArrowsRadioButton1.Checked = True
        OnlineRadioButton2.Checked = True
        Dialog_Area.Location = Me.Location
        Form2_Area.Location = Form2.Location
        Dialog_Area.Size = Me.Size
        Form2_Area.Size = Form2.Size
        ' Screen_Area keeps location (0,0), so it spans intX by intY from the top-left corner.
        Screen_Area.Size = New Size(intX, intY)
        Cursor.Clip = Dialog_Area
    End Sub
    Private Sub START_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles START.Click
        ' The steps run in order: the dialog fades and hides, the cursor is freed to the whole
        ' screen, and only then does Form2's timer start.
        Makeup_Fade()
        Cursor.Clip = Screen_Area
        Form2.Makeup_Timer_Start()
    End Sub
    Private Sub ReturnButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReturnButton.Click
        Cursor.Clip = Screen_Area
        Me.Close()
        Form4.Show()
        Form2.Close()
    End Sub
    Private Sub ArrowsRadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrowsRadioButton1.CheckedChanged
        ' None of these handlers test Checked, so each one also runs when its button is cleared.
        ' Picking button 3, for example, stores 3 and the label reads "ARROWS - 3".
        MakeupArrows = 1
        Form2.Line_Display.Text = "ARROWS - " & MakeupArrows
    End Sub
    Private Sub ArrowsRadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrowsRadioButton2.CheckedChanged
        MakeupArrows = 2
        Form2.Line_Display.Text = "ARROWS - " & MakeupArrows
    End Sub
    Private Sub ArrowsRadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrowsRadioButton3.CheckedChanged
        MakeupArrows = 3
        Form2.Line_Display.Text = "ARROWS - " & MakeupArrows
    End Sub
    Private Sub ArrowsRadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrowsRadioButton4.CheckedChanged
        MakeupArrows = 4
        Form2.Line_Display.Text = "ARROWS - " & MakeupArrows
    End Sub
    Private Sub ArrowsRadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrowsRadioButton5.CheckedChanged
        MakeupArrows = 5
        Form2.Line_Display.Text = "ARROWS - " & MakeupArrows
    End Sub
    Private Sub ArrowsRadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrowsRadioButton6.CheckedChanged
        MakeupArrows = 6
        Form2.Line_Display.Text = "ARROWS - " & MakeupArrows
    End Sub
    Private Sub OnlineRadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineRadioButton1.CheckedChanged
        ' These handlers also run without checking Checked. The stored time is 0, 5, 10, 15 or 20,
        ' depending on the button.
        MakeupMatchOnlineTime = 0
    End Sub
    Private Sub OnlineRadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineRadioButton2.CheckedChanged
        MakeupMatchOnlineTime = 5
    End Sub
    Private Sub OnlineRadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineRadioButton3.CheckedChanged
        MakeupMatchOnlineTime = 10
    End Sub
    Private Sub OnlineRadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineRadioButton4.CheckedChanged
        MakeupMatchOnlineTime = 15
    End Sub
    Private Sub OnlineRadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineRadioButton5.CheckedChanged
        MakeupMatchOnlineTime = 20
    End Sub
    Private Sub Makeup_Fade()
        ' The loop counts 90 down to 10 in steps of 10, giving nine frames with opacity 0.9 to
        ' 0.1. At 50 ms each, the fade blocks the UI thread for about 450 ms. Refresh repaints
        ' each frame because the sleep stops normal painting.
        For MakeupFadeout As Integer = 90 To 10 Step -10
            Me.Opacity = MakeupFadeout / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(50)
        Next
        ' When the dialog was opened with ShowDialog, setting DialogResult ends that call with OK.
        ' Hide keeps the form instance alive.
        Form2.Activate() : Me.DialogResult = DialogResult.OK : Me.Hide()
    End Sub
    Public Sub Cursor_Clip_Routine()
        ' This reapplies the rectangle saved in Load, so other code can confine the cursor to the
        ' dialog again after it was widened to Screen_Area.
        Cursor.Clip = Dialog_Area
    End Sub
End Class
