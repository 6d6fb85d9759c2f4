''' <summary>
''' Runs the countdown for a makeup round of arrows, then hands back to the makeup dialog.
''' Makeup_Timer_Start stops Form4's timers and works out the shooting seconds. It then starts
''' either Makeup_Online_Timer (red, when an online time is set) or Makeup_Shoot_Timer (green); the
''' online timer hands over to the shoot timer when its count reaches 1. When shooting reaches zero,
''' ReturnDelayTimer waits and then fades in Makeup_Startup. Colour changes at the end of each phase
''' are queued in Timer_Screen_Color and applied later by Makeup_Color_Change_Timer.
''' </summary>
Public Class Form2

    Private EscapeHandler As String

    ''' <summary>
    ''' Seconds left in the shooting phase. Makeup_Shoot_Timer_Tick shows this value first and then
    ''' decrements it.
    ''' </summary>
    Dim MakeupMatchTimeLeft As Int32

    Dim MakeupDelay As Byte = 0

    Dim MakeupMatchOnlineTimeLeft As Int32

    ''' <summary>
    ''' Total shooting seconds for the round. The shoot tick that finds the count still equal to
    ''' this is the first one, which gives the single start beep.
    ''' </summary>
    Dim MakeupMatchTime As Int32


    ''' <summary>
    ''' Scratch values for building the m:ss text. For example, TimeSerial(0, 0, 75) gives 1 minute
    ''' 15 seconds, shown as 1:15.
    ''' </summary>
    Dim MakeupDisplayedTime As Date
    Dim MakeupMinutevalue As Int32
    Dim MakeupSecondvalue As Int32


    ''' <summary>
    ''' KeyPreview, set in the Load handler, lets N reach the form even while a control has focus.
    ''' The jump itself decides whether it is allowed.
    ''' </summary>
    Private Sub Form2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.N Then Jump_To_Next_Makeup_Line()
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KeyPreview = True
        ' Zero size keeps Cancel_Button out of sight while its Click handler stays wired.
        Cancel_Button.Size = New Size(0, 0)
        Return_to_Shoot.FlatStyle = FlatStyle.Flat
        ComboBox_Makeup_Arrows.FlatStyle = FlatStyle.Flat
        Makeup_Start.FlatStyle = FlatStyle.Flat
        Jump_To_End.FlatStyle = FlatStyle.Flat
        Sound_Three_Beeps.FlatStyle = FlatStyle.Flat

        'Remove stuff that should NOT show up with credit.
        Return_to_Shoot.Visible = False
        Makeup_Start.Enabled = False
        Makeup_Start.Visible = False
        MakesupStartToolStripMenuItem.Enabled = False
        ComboBox_Makeup_Arrows.Enabled = False
        ComboBox_Makeup_Arrows.Visible = False
        ComboBox_MM_Online_Time.Enabled = False
        ComboBox_MM_Online_Time.Visible = False
        Label1.Visible = False
        Arrow_Label.Visible = False
        Sound_Three_Beeps.Visible = False
    End Sub

    Private Sub Return_to_Shoot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Return_to_Shoot.Click
        ' Hands control back to Form4 and closes the makeup dialog along with this form.
        Form4.Show()
        Makeup_Startup.Close()
        Me.Close()

    End Sub

    Private Sub ReturnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReturnToolStripMenuItem.Click
    End Sub

    Private Sub Makeup_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Makeup_Start.Click

        Makeup_Timer_Start()

    End Sub

    Private Sub MakesupStartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakesupStartToolStripMenuItem.Click

    End Sub

    Private Sub Jump_To_End_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Jump_To_End.Click
        Jump_To_Next_Makeup_Line()

    End Sub

    Private Sub GoToNextEndToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoToNextEndToolStripMenuItem.Click

    End Sub

    Private Sub Sound_Three_Beeps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sound_Three_Beeps.Click
        Buzzer(3)

    End Sub

    Private Sub Beep3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Beep3ToolStripMenuItem.Click

    End Sub

    Private Sub ComboBox_MM_Online_Time_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_MM_Online_Time.SelectedIndexChanged

    End Sub

    Public Sub Makeup_Timer_Start()

        'Hold cursor
        Cursor_Position(Me)

        'Get time for makeup
        MakeupMatchTime = TimePerEnd / ArrowsPerEnd * MakeupArrows

        ' MakeupMatchTime above uses floating division and is rounded into Int32. For example, 120
        ' seconds for 6 arrows with 2 makeup arrows gives 20 * 2 = 40 seconds.
        MakeupMatchTimeLeft = MakeupMatchTime

        End_Display.Text = "MAKEUP"
        Line_Display.Text = "ARROWS - " & MakeupArrows

        BackColor = Red

        MakeupMatchOnlineTimeLeft = MakeupMatchOnlineTime


        MakeupDisplayedTime = TimeSerial(0, 0, MakeupMatchOnlineTimeLeft)
        MakeupSecondvalue = Second(MakeupDisplayedTime)
        MakeupMinutevalue = Minute(MakeupDisplayedTime)

        ' Form4's own timers are stopped so they don't tick alongside the makeup timers.
        Form4.Shooting_Timer.Enabled = False
        Form4.Online_Timer.Enabled = False
        ' Exactly one of the two timers starts. With an online time of 0, shooting begins at once
        ' on green and no double beep sounds.
        If MakeupMatchOnlineTime > 0 Then
            Buzzer(2)
            Makeup_Online_Timer.Enabled = True
        Else
            Makeup_Online_Timer.Enabled = False
        End If

        If MakeupMatchOnlineTime = 0 Then
            BackColor = Green
            Makeup_Shoot_Timer.Enabled = True
        Else
            Makeup_Shoot_Timer.Enabled = False
        End If

        'Disable makeup controls
        Return_to_Shoot.Enabled = False
        Return_to_Shoot.Visible = False
        ComboBox_Makeup_Arrows.Enabled = False
        ComboBox_Makeup_Arrows.Visible = False

        Makeup_Start.Enabled = False
        ' Only the jump stays available while the round runs; the setup controls stay disabled
        ' until it ends.
        Jump_To_End.Enabled = True
        Sound_Three_Beeps.Enabled = False
        Sound_Three_Beeps.Visible = False
        ComboBox_MM_Online_Time.Enabled = False
        ComboBox_MM_Online_Time.Visible = False

        ReturnToolStripMenuItem.Enabled = False
        ArrowsComboboxToolStripMenuItem.Enabled = False
        MakesupStartToolStripMenuItem.Enabled = False
        GoToNextEndToolStripMenuItem.Enabled = True
        Beep3ToolStripMenuItem.Enabled = False

    End Sub

    ''' <summary>
    ''' Each tick shows the online seconds left, then decrements them. With an online time of 10 the
    ''' display runs 0:10 down to 0:01. On the 0:01 tick it queues green and starts the shoot timer,
    ''' whose first tick shows the full shooting time.
    ''' </summary>
    Private Sub Makeup_Online_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Makeup_Online_Timer.Tick

        Makeup_Start.Enabled = False
        Return_to_Shoot.Enabled = False
        Return_to_Shoot.Visible = False


        ' Green is queued rather than set here; Makeup_Color_Change_Timer applies it after nine of
        ' its ticks.
        If MakeupMatchOnlineTimeLeft <= 1 Then
            Timer_Screen_Color = Green
            Makeup_Color_Change_Timer.Enabled = True
        Else
            BackColor = Red
        End If

        MakeupDisplayedTime = TimeSerial(0, 0, MakeupMatchOnlineTimeLeft)
        MakeupSecondvalue = Second(MakeupDisplayedTime)
        MakeupMinutevalue = Minute(MakeupDisplayedTime)

        Shooting_Time_Display.Text = Format((MakeupMinutevalue), "0") & ":" & Format((MakeupSecondvalue), "00")

        ' Checked before the decrement below, so the handover happens on the tick that displays
        ' 0:01.
        If MakeupMatchOnlineTimeLeft = 1 Then
            Makeup_Online_Timer.Enabled = False
            Makeup_Shoot_Timer.Enabled = True


        End If

        MakeupMatchOnlineTimeLeft = MakeupMatchOnlineTimeLeft - 1

    End Sub


    ''' <summary>
    ''' Counts shooting down to zero, showing each value before decrementing it. Yellow is set once
    ''' the count is at or below TimeWarning, and at 1 red is queued. The zero tick beeps three
    ''' times, stops this timer, re-enables returning and starts ReturnDelayTimer.
    ''' </summary>
    Private Sub Makeup_Shoot_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Makeup_Shoot_Timer.Tick

        Makeup_Start.Enabled = False
        Return_to_Shoot.Enabled = False
        Return_to_Shoot.Visible = False

        If MakeupMatchTimeLeft = MakeupMatchTime Then
            Buzzer(1)
        End If

        If MakeupMatchTimeLeft = 0 Then
            Buzzer(3)
        End If

        MakeupDisplayedTime = TimeSerial(0, 0, MakeupMatchTimeLeft)
        MakeupSecondvalue = Second(MakeupDisplayedTime)
        MakeupMinutevalue = Minute(MakeupDisplayedTime)

        Shooting_Time_Display.Text = Format((MakeupMinutevalue), "0") & ":" & Format((MakeupSecondvalue), "00")

        ' Tested before the TimeWarning branch, so the last second queues red instead of setting
        ' yellow.
        If MakeupMatchTimeLeft <= 1 Then
            Timer_Screen_Color = Red
            Makeup_Color_Change_Timer.Enabled = True
        ElseIf MakeupMatchTimeLeft <= TimeWarning Then
            BackColor = Yellow
        End If


        ' Repaints at once so 0:00 is on screen as the round closes.
        If MakeupMatchTimeLeft = 0 Then Me.Refresh()

        If MakeupMatchTimeLeft = 0 Then

            Return_to_Shoot.Enabled = True
            Return_to_Shoot.Visible = False
            Jump_To_End.Enabled = False
            Sound_Three_Beeps.Enabled = False

        End If

        If MakeupMatchTimeLeft = 0 Then
            ReturnToolStripMenuItem.Enabled = True
            GoToNextEndToolStripMenuItem.Enabled = False
            Beep3ToolStripMenuItem.Enabled = False
        End If

        If MakeupMatchTimeLeft = 0 Then Makeup_Shoot_Timer.Enabled = False

        If MakeupMatchTimeLeft = 0 Then

            MakeupDelay = 0

            ReturnDelayTimer.Enabled = True

        End If

        ' This also runs on the zero tick and leaves -1, but the timer is already stopped by then.
        MakeupMatchTimeLeft = MakeupMatchTimeLeft - 1

    End Sub

    ''' <summary>
    ''' Ends the current phase early by forcing the shoot count to 1: the next shoot tick shows 0:01
    ''' and queues red, and the tick after runs the zero handling. Used during the online phase, it
    ''' skips the rest of that phase, and the start beep doesn't sound unless the total is 1. Once
    ''' shooting ends, Jump_To_End is disabled, so the jump is ignored.
    ''' </summary>
    Public Sub Jump_To_Next_Makeup_Line()

        If Jump_To_End.Enabled = True And Jump_To_End.Visible = True Then
            'Start next End
        Else
            Exit Sub
        End If

        'Disable online timer
        Makeup_Online_Timer.Enabled = False

        'Kill shoot timer
        MakeupMatchTimeLeft = 1

        'Start shoot timer.
        Makeup_Shoot_Timer.Enabled = True

    End Sub

    ''' <summary>
    ''' MakeupDelay starts at 0, so two ticks raise it to 2 and the fade begins on the third.
    ''' </summary>
    Private Sub ReturnDelayTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReturnDelayTimer.Tick
        'Small delay, to allow enough time for last beep
        If MakeupDelay = 2 Then
            Makeup_Fade_In()
            ReturnDelayTimer.Enabled = False
            Exit Sub
        End If

        MakeupDelay = MakeupDelay + 1
    End Sub

    Private Sub Makeup_Fade_In()
        ' The cursor is confined to the dialog's area before the dialog appears.
        Cursor.Clip = Makeup_Startup.Dialog_Area
        Return_to_Shoot.Enabled = False
        Makeup_Startup.Show()
        Dim i As Integer
        ' Opacity rises from 0.1 to 1.0 in ten steps 50 ms apart, about half a second. Refresh is
        ' needed because Sleep blocks the UI thread, so no paint would happen between steps.
        For i = 10 To 100 Step 10
            Makeup_Startup.Opacity = i / 100
            Makeup_Startup.Refresh()
            System.Threading.Thread.Sleep(50)
        Next

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        EscapeHandler = MsgBox("Do you want to end the timer program?", MsgBoxStyle.YesNo, "Timer Terminate Warning")
        ' End stops the whole program at once, not just this form.
        If EscapeHandler = vbYes Then End

    End Sub

    ''' <summary>
    ''' Delays a queued colour change. Each tick bumps the shared Color_Time; the ninth tick sets
    ''' BackColor to Timer_Screen_Color, resets the counter and stops this timer.
    ''' </summary>
    Private Sub Makeup_Color_Change_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Makeup_Color_Change_Timer.Tick

        Color_Time = Color_Time + 1

        If Color_Time = 9 Then
            Color_Time = 0
            BackColor = Timer_Screen_Color
            Makeup_Color_Change_Timer.Enabled = False
        End If

    End Sub

End Class
