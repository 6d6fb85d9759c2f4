''' <summary>
''' Runs the on-screen countdown for shooting ends, where each end is shot as one or two lines.
''' Online_Timer counts the walk-up time and then hands over to Shooting_Timer. At zero,
''' Shooting_Timer advances the counters through End_and_Line and then either starts the next line's
''' walk-up or stops and waits for the operator at the start of a new end. Current_End and
''' Current_Endx2 are the shared state: Current_Endx2 counts lines, and its parity decides end
''' boundaries and, through the A_B table, which line label is up. PauseFlagShooting tells
''' Pause_Routine which countdown timer is active, while helper timers delay colour changes, flash
''' the Pause button, show the next label and play beeps.
''' </summary>
Public Class Form4

    ''' <summary>
    ''' End number shown on screen; the String literal is converted to Short. Open_Timer sets it to
    ''' 1 in practice or to Starting_End otherwise, and End_and_Line raises it whenever
    ''' Current_Endx2 turns odd.
    ''' </summary>
    Dim Current_End As Short = "1"
    ''' <summary>
    ''' Line counter: 1 + Starting_Line at open, then +1 per finished line (+2 in single-line mode,
    ''' so its parity never changes). An odd value marks the first line of an end; for example,
    ''' two-line ends from 1 run 1,2 for end 1 and 3,4 for end 2.
    ''' </summary>
    Dim Current_Endx2 As Short = "1"
    ''' <summary>
    ''' Copy of AlternateEnds used as the first part of the A_B key; Practice_or_Shooting forces it
    ''' to "NO" while practice ends run and restores it afterwards.
    ''' </summary>
    Dim Alternate_Ends_Flag As String
    ''' <summary>
    ''' False while Online_Timer owns the countdown, True while Shooting_Timer does; Pause_Routine
    ''' uses it to pick which timer to stop or restart.
    ''' </summary>
    Dim PauseFlagShooting As Boolean = True
    Dim MsgBox_Exit As MsgBoxResult
    Dim EscapeHandler As String
    Dim Line1_Line2_Break As String = "N"
    ''' <summary>
    ''' Set by Yes_Restart_Line so that the next Start_Shooting_Timer sounds Buzzer(2) even when the
    ''' line is not the first of an end.
    ''' </summary>
    Dim Restart_Flag As Boolean = False
    Dim DisplayedTime As Date
    Dim Minutevalue As Integer
    Dim Secondvalue As Integer
    ''' <summary>
    ''' Parity of Current_Endx2, refreshed by AorB_Routine and End_and_Line; once End_and_Line has
    ''' run, True means a new end has just begun.
    ''' </summary>
    Dim Is_End_Oddx2 As Boolean
    Dim Is_Current_End_Odd As Boolean
    Dim AorB_Key As String
    ''' <summary>
    ''' Counts AorB_Timer ticks so the next line label appears only on the fifth tick.
    ''' </summary>
    Dim Delay_Timer As Integer = 0
    Dim End_Display_Label As String

    ''' <summary>
    ''' Single-letter shortcuts mirror the buttons. Each target routine checks its own button's
    ''' Enabled and Visible state, so a key for a hidden or disabled button does nothing.
    ''' </summary>
    Private Sub Form4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.S Then
            Start_Timer.PerformClick()

        ElseIf e.KeyCode = Keys.N Then
            Jump_To_Next_Line()

        ElseIf e.KeyCode = Keys.R Then
            Restart_Line.PerformClick()

        ElseIf e.KeyCode = Keys.P Then
            Pause_Routine()

        ElseIf e.KeyCode = Keys.M Then
            Start_Makeup.PerformClick()

        Else

        End If
    End Sub

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Lets this handler see keys before the focused button does.
        Me.KeyPreview = True

        ' Zero size hides the button while leaving it Visible and Enabled, so its Click handler
        ' can still run.
        Cancel_Button.Size = New System.Drawing.Size(0, 0)

        Start_Timer.FlatStyle = FlatStyle.Flat
        Return_to_Menu.FlatStyle = FlatStyle.Flat
        Start_Makeup.FlatStyle = FlatStyle.Flat
        Restart_Line.FlatStyle = FlatStyle.Flat
        Next_Line.FlatStyle = FlatStyle.Flat
        Break_Timer.FlatStyle = FlatStyle.Flat
        Pause.FlatStyle = FlatStyle.Flat


        Pause.ResetBackColor()
        Pause.ResetForeColor()
        Me.ResetMouseEventArgs()

        'Initialize all Timer Variables to be used for duration of shooting
        Duration_Start = Microsoft.VisualBasic.Timer
        Duration_End = Microsoft.VisualBasic.Timer
        ' Break start and end get the same stamp, so the break span that End_Duration_Timer
        ' subtracts stays zero until both are set apart.
        Duration_Break_Start = Microsoft.VisualBasic.Timer
        Duration_Break_End = Microsoft.VisualBasic.Timer
        ' Makes the first End_Duration_Timer call only record a start time instead of measuring an
        ' end.
        Duration_First_End_Flag = True
        Duration_Time_Average = 0
        Duration_Time_Average_EndCount = 0
        Duration_Time_Average_Cumulative = 0

        'Initialize A_B List containing AorB_Keys
        A_B.Clear()
        ' Each entry stores a line label under a five-part key: alternate-ends flag, current end
        ' odd, line counter odd, label set, and which label goes up first. For example, with "NO",
        ' "A & B" and "A / 1", end 1 gives A then B and end 2 gives A then B again. With "YES",
        ' end 2 gives B then A.
        A_B.Add("B", "NO-False-False-A & B-A / 1")
        A_B.Add("A", "NO-True-True-A & B-A / 1")
        A_B.Add("A", "NO-False-True-A & B-A / 1")
        A_B.Add("B", "NO-True-False-A & B-A / 1")
        A_B.Add("A", "YES-False-False-A & B-A / 1")
        A_B.Add("A", "YES-True-True-A & B-A / 1")
        A_B.Add("B", "YES-False-True-A & B-A / 1")
        A_B.Add("B", "YES-True-False-A & B-A / 1")
        A_B.Add("2", "NO-False-False-1 & 2-A / 1")
        A_B.Add("1", "NO-True-True-1 & 2-A / 1")
        A_B.Add("1", "NO-False-True-1 & 2-A / 1")
        A_B.Add("2", "NO-True-False-1 & 2-A / 1")
        A_B.Add("1", "YES-False-False-1 & 2-A / 1")
        A_B.Add("1", "YES-True-True-1 & 2-A / 1")
        A_B.Add("2", "YES-False-True-1 & 2-A / 1")
        A_B.Add("2", "YES-True-False-1 & 2-A / 1")
        A_B.Add("A", "NO-False-False-A & B-B / 2")
        A_B.Add("B", "NO-True-True-A & B-B / 2")
        A_B.Add("B", "NO-False-True-A & B-B / 2")
        A_B.Add("A", "NO-True-False-A & B-B / 2")
        A_B.Add("B", "YES-False-False-A & B-B / 2")
        A_B.Add("B", "YES-True-True-A & B-B / 2")
        A_B.Add("A", "YES-False-True-A & B-B / 2")
        A_B.Add("A", "YES-True-False-A & B-B / 2")
        A_B.Add("1", "NO-False-False-1 & 2-B / 2")
        A_B.Add("2", "NO-True-True-1 & 2-B / 2")
        A_B.Add("2", "NO-False-True-1 & 2-B / 2")
        A_B.Add("1", "NO-True-False-1 & 2-B / 2")
        A_B.Add("2", "YES-False-False-1 & 2-B / 2")
        A_B.Add("2", "YES-True-True-1 & 2-B / 2")
        A_B.Add("1", "YES-False-True-1 & 2-B / 2")
        A_B.Add("1", "YES-True-False-1 & 2-B / 2")

        'Initialize all Buzzers
        Initialize_All_Buzzers()

        'Initialize Shooting Display and other objects
        Open_Timer()

    End Sub

    Sub Return_To_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Return_to_Menu.Click

        ' Skips the prompt when every end has been shot (Current_End has passed TotalEnds) or when
        ' practice ends are still running.
        If TotalEnds + 1 = Current_End Or Practice_Ends_Left > 0 Then
            GoTo Early_Exit_Reset
        Else
            MsgBox_Exit = MessageBox.Show(Me, "You are returning to the SetUp screen before the last end has been shot" + vbCrLf & vbLf + "YES - to keep the current End and Line number in the SetUp screen" + vbCrLf & vbLf + "NO - to reset the End and Line to the beginning", "Early Exit from Timer", MessageBoxButtons.YesNoCancel)

            If MsgBox_Exit = MsgBoxResult.Cancel Then
                Exit Sub
            ElseIf MsgBox_Exit = MsgBoxResult.No Then
                GoTo Early_Exit_Reset
            ElseIf MsgBox_Exit = MsgBoxResult.Yes Then
                ' Keeps the current end: it becomes Form1's starting end and practice is switched
                ' off and locked.
                OnlineTimeLeft = 0
                SecondsLeftToShoot = 0
                Early_Timer_Exit = True
                Starting_End = Current_End
                Form1.ComboBox_Starting_End.Text = Current_End
                Practice_Ends_Flag = "NO"
                Form1.ComboBox_Practice_YN.Enabled = False
                Form1.Show()
                Me.Close()
            Else
            End If
        End If

        Exit Sub

Early_Exit_Reset:
        ' Full reset: the counters and running average are cleared, the start returns to end 1,
        ' and practice goes back to the choice saved in Practice_Ends_Early_Exit_Flag.
        OnlineTimeLeft = 0
        SecondsLeftToShoot = 0
        Duration_Time_Average_Cumulative = 0
        Duration_Time_Average_EndCount = 0
        Early_Timer_Exit = False
        Starting_End = 1
        Form1.ComboBox_Starting_End.Text = "1"
        Practice_Ends_Flag = Practice_Ends_Early_Exit_Flag
        Form1.ComboBox_Practice_YN.Text = Practice_Ends_Early_Exit_Flag
        Form1.ComboBox_Practice_YN.Enabled = True
        Form1.Show()
        Me.Close()
        Exit Sub


    End Sub

    Private Sub ReturnToMainToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReturnToMainToolStripMenuItem.Click

    End Sub

    Sub Start_Makeup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Makeup.Click
        ' The same guard lets the M key reach this handler through PerformClick only while the
        ' button is usable.
        If Start_Makeup.Enabled = True And Start_Makeup.Visible = True Then
        Else
            Exit Sub
        End If

        Form2.Show()
        Me.Hide()
        ' This form is hidden, not closed, so its fields and counters remain while the make-up
        ' dialog is open.
        Makeup_Startup.ShowDialog()

    End Sub

    Private Sub StartMakeupEndsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartMakeupEndsToolStripMenuItem.Click

    End Sub

    Sub Start_Timer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Timer.Click
        If Start_Timer.Enabled = True And Start_Timer.Visible = True Then
        Else
            Exit Sub
        End If

        ' Timing runs before the countdown starts, so each Start measures the span since the
        ' previous Start, minus any break.
        End_Duration_Timer()
        Start_Shooting_Timer()

    End Sub

    Private Sub STARTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STARTToolStripMenuItem.Click

    End Sub

    Sub Restart_Line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Restart_Line.Click

        If Restart_Line.Enabled = True And Restart_Line.Visible = True Then
        Else
            Exit Sub
        End If

        ' Restart_Constant receives the DialogResult; only Yes resets the line.
        Restart_Constant = MessageBox.Show(Me, "Confirm Line Restart", "Line Restart Warning", MessageBoxButtons.YesNo)
        Me.Focus()

        If Restart_Constant = DialogResult.Yes Then
            Yes_Restart_Line()
        Else
            No_Restart_Line()
        End If

    End Sub

    Private Sub RestartLineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartLineToolStripMenuItem.Click

    End Sub

    Private Sub Next_Line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Line.Click

        Jump_To_Next_Line()

    End Sub

    Private Sub GotoNextLineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GotoNextLineToolStripMenuItem.Click

    End Sub

    Private Sub Break_Timer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Break_Timer.Click

        ' This form is only hidden, so its state survives while Form5 is shown.
        Form5.Show()
        Me.Hide()

    End Sub

    Private Sub Pause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pause.Click

        Pause_Routine()


    End Sub

    Private Sub PauseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseToolStripMenuItem.Click

    End Sub

    Private Sub Open_Timer()

        ' Practice_Ends_Left is nonzero only in practice mode; Practice_or_Shooting later sets it
        ' to 0 once the practice lines are used up.
        If Practice_Ends_Flag = "YES" Then
            Practice_Ends_Left = Practice_Ends
        Else
            Practice_Ends_Left = 0
        End If

        'Determine initial Shooting End count for starting Timer
        If Practice_Ends_Flag = "YES" Then
            Current_End = 1
        Else
            Current_End = Starting_End
        End If

        'Determine Starting End label
        If Practice_Ends_Flag = "YES" Then
            End_Display_Label = "PRACTICE- "
        Else
            End_Display_Label = "     END- "
        End If

        Line_Display.Text = End_Display_Label & Current_End

        Alternate_Ends_Flag = AlternateEnds
        ' The counter must be set before AorB_Routine, which derives the line label from its
        ' parity.
        Current_Endx2 = 1 + Starting_Line
        AorB_Routine()
        End_Display.Text = "LINE- " & AorB
        Line_End_Label.BringToFront()
        Line_End_Label.Text = "LINE- " & AorB & "    " & End_Display_Label & Current_End
        Shooting_Time_Display.Text = AorB
        ' A red background marks the waiting state before Start.
        Me.BackColor = Red

        Current_Endx2 = 1 + Starting_Line

        ' Waiting state: only Start, Make-up, Break and Return are usable, and the menu items
        ' follow the buttons.
        Return_to_Menu.Enabled = True
        Start_Makeup.Enabled = True
        Start_Timer.Enabled = True
        Next_Line.Enabled = False
        Pause.Enabled = False
        Restart_Line.Enabled = False

        Start_Timer.Visible = True
        Start_Makeup.Visible = True
        Break_Timer.Visible = True
        Return_to_Menu.Visible = True
        Duration_Label.Visible = False

        ReturnToMainToolStripMenuItem.Enabled = True
        StartMakeupEndsToolStripMenuItem.Enabled = True
        STARTToolStripMenuItem.Enabled = True
        GotoNextLineToolStripMenuItem.Enabled = False
        PauseToolStripMenuItem.Enabled = False
        RestartLineToolStripMenuItem.Enabled = False

    End Sub


    Sub Start_Shooting_Timer()

        Cursor_Position(ActiveForm)

        ' The large end number from the previous end is hidden once shooting begins.
        LargeEndDisplay.Visible = False
        Return_to_Menu.Enabled = False
        Start_Makeup.Enabled = False
        Start_Timer.Enabled = False
        Break_Timer.Enabled = False
        Pause.Enabled = True
        Restart_Line.Enabled = True
        Start_Timer.Visible = False
        Start_Makeup.Visible = False
        Break_Timer.Visible = False
        Return_to_Menu.Visible = False
        Duration_Label.Visible = True

        ReturnToMainToolStripMenuItem.Enabled = False
        StartMakeupEndsToolStripMenuItem.Enabled = False
        STARTToolStripMenuItem.Enabled = False
        PauseToolStripMenuItem.Enabled = True
        RestartLineToolStripMenuItem.Enabled = True

        ' Both countdowns are reloaded in full for every line.
        SecondsLeftToShoot = TimePerEnd
        OnlineTimeLeft = OnlineTime

        ' Shooting_Timer stays off until Online_Timer hands over with one second left.
        Shooting_Timer.Enabled = False
        PauseFlagShooting = False

        ' Buzzer(2) sounds at the start of a new end or after a restart. A second line started by
        ' Line_Timer has Is_End_Oddx2 False, so it is not sounded again here.
        If Restart_Flag = True Or Is_End_Oddx2 = True Then
            Buzzer(2)
            Restart_Flag = False
        End If

        Online_Timer.Enabled = True

    End Sub

    Sub Jump_To_Next_Line()

        If Next_Line.Enabled = True And Next_Line.Visible = True Then
        Else
            Exit Sub
        End If

        ' The button hides itself so that the jump cannot be triggered twice.
        Next_Line.Enabled = False
        Next_Line.Visible = False
        Pause.Enabled = False
        Pause.Text = "PAUSE (P)"
        GotoNextLineToolStripMenuItem.Enabled = False
        PauseToolStripMenuItem.Enabled = False

        Online_Timer.Enabled = False

        PauseFlagShooting = True
        ' Setting the count to 1 makes the next tick show 0:01 and queue the red colour, and the
        ' tick after that takes the zero path as if time had run out. Online_Timer is stopped
        ' first so the walk-up is skipped.
        SecondsLeftToShoot = 1
        Shooting_Timer.Enabled = True

    End Sub

    Private Sub Online_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Online_Timer.Tick

        ' The colour does not change here; Color_Change_Timer applies green after its own
        ' nine-tick delay.
        If OnlineTimeLeft <= 1 Then

            Timer_Screen_Color = Green
            Color_Change_Timer.Enabled = True

        Else

            Me.BackColor = Red

        End If

        ' Seconds become m:ss through a time value; for example, 125 seconds give 0:02:05, shown
        ' as "2:05".
        DisplayedTime = TimeSerial(0, 0, OnlineTimeLeft)
        Secondvalue = Second(DisplayedTime)
        Minutevalue = Minute(DisplayedTime)
        LargeEndDisplay.Visible = False
        Shooting_Time_Display.Text = Format(Minutevalue, "0") & ":" & Format(Secondvalue, "00")

        ' Next Line becomes available on the first tick when Is_End_Oddx2 is True, and only five
        ' seconds into the walk-up otherwise.
        If OnlineTimeLeft = OnlineTime And Is_End_Oddx2 = True Then
            Next_Line.Visible = True
            Next_Line.Enabled = True
            GotoNextLineToolStripMenuItem.Enabled = True
        End If

        If OnlineTimeLeft = OnlineTime - 5 And Is_End_Oddx2 = False Then
            Next_Line.Visible = True
            Next_Line.Enabled = True
            GotoNextLineToolStripMenuItem.Enabled = True
        End If

        ' Handover: the tick that shows 0:01 starts Shooting_Timer and points Pause at it.
        If OnlineTimeLeft = 1 Then
            Online_Timer.Enabled = False
            Shooting_Timer.Enabled = True
            PauseFlagShooting = True
        End If

        ' The decrement comes after the display, so each tick shows the value it started with.
        OnlineTimeLeft = OnlineTimeLeft - 1

    End Sub

    Private Sub Line_Timer(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shooting_Timer.Tick

        ' At one second or less the red change is queued through Color_Change_Timer; yellow is set
        ' directly once TimeWarning is reached.
        If SecondsLeftToShoot <= 1 Then
            Timer_Screen_Color = Red
            Color_Change_Timer.Enabled = True

        ElseIf SecondsLeftToShoot <= TimeWarning Then
            Me.BackColor = Yellow
        End If

        DisplayedTime = TimeSerial(0, 0, SecondsLeftToShoot)
        Secondvalue = Second(DisplayedTime)
        Minutevalue = Minute(DisplayedTime)

        Shooting_Time_Display.Text = Format(Minutevalue, "0") & ":" & Format(Secondvalue, "00")

        'Beep at selected number(s) of seconds left
        If SecondsLeftToShoot = TimePerEnd Then
            Buzzer(1)
        End If

        ' Next Line is withdrawn two seconds before the end of a line that starts an end, so a
        ' jump cannot collide with the zero path.
        If SecondsLeftToShoot = 2 And Is_End_Oddx2 = True Then
            Next_Line.Visible = False
            Next_Line.Enabled = False
            GotoNextLineToolStripMenuItem.Enabled = False
        End If

        'End of Shooting Time
        If SecondsLeftToShoot = 0 Then
            ' End_and_Line runs before the buzzer and button checks below, so from here on
            ' Is_End_Oddx2 describes the next line, not the one that has just finished.
            Shooting_Timer.Enabled = False
            PauseFlagShooting = False
            End_and_Line()
            AorB_Timer.Enabled = True
        End If

        'multiple buzzer and other duties at Failure to shoot or at end of shooting time
        If SecondsLeftToShoot = 0 And Is_End_Oddx2 = False Then
            Buzzer(2)
        ElseIf SecondsLeftToShoot = 0 And Is_End_Oddx2 = True Then
            Buzzer(3)
        End If

        ' A finished end returns the form to its waiting state, with the same controls as
        ' Open_Timer.
        If SecondsLeftToShoot = 0 And Is_End_Oddx2 = True Then

            Return_to_Menu.Enabled = True
            Start_Makeup.Enabled = True
            Start_Timer.Enabled = True
            Break_Timer.Enabled = True
            Next_Line.Enabled = False

            Pause.Enabled = False
            Restart_Line.Enabled = False
            Start_Timer.Visible = True
            Start_Makeup.Visible = True
            Break_Timer.Visible = True
            Return_to_Menu.Visible = True
            Duration_Label.Visible = False
            ReturnToMainToolStripMenuItem.Enabled = True
            StartMakeupEndsToolStripMenuItem.Enabled = True
            STARTToolStripMenuItem.Enabled = True
            GotoNextLineToolStripMenuItem.Enabled = False
            PauseToolStripMenuItem.Enabled = False
            RestartLineToolStripMenuItem.Enabled = False
        End If

        'Next Line - paused so shot manually or at end of shooting time if not paused
        If Is_End_Oddx2 = True And SecondsLeftToShoot = 0 Then
            Next_Line.Enabled = False
            Next_Line.Visible = True
            GotoNextLineToolStripMenuItem.Enabled = False
        ElseIf Is_End_Oddx2 = False And SecondsLeftToShoot = 0 Then
            Start_Shooting_Timer()
        Else
            SecondsLeftToShoot = SecondsLeftToShoot - 1
        End If

    End Sub

    Private Sub End_and_Line()
        Current_Endx2 = Current_Endx2 + 1
        If SingleLineFlag = "YES" Then
            ' In single-line mode the extra +1 keeps the counter odd, so every finished line also
            ' ends an end.
            Current_Endx2 = Current_Endx2 + 1
        End If

        ' Runs before the parity test so that Current_End, reset to Starting_End - 1 when practice
        ' ends, is raised back to Starting_End below.
        Practice_or_Shooting()
        ' And 1 keeps only the low bit, and a nonzero result converts to True.
        Is_End_Oddx2 = Current_Endx2 And 1
        If Is_End_Oddx2 Then
            Current_End = Current_End + 1
        End If
        Line_Display.Text = End_Display_Label & Current_End
        AorB_Routine()
        End_Display.Text = "LINE- " & AorB

        Line_End_Label.Text = "LINE- " & AorB & "     " & End_Display_Label & Current_End

    End Sub

    Sub AorB_Routine()

        ' Both parities are rebuilt from the counters, so the lookup below is correct even when
        ' the caller has not refreshed them. Format(Boolean, "") yields "True" or "False", which
        ' matches the A_B keys.
        Is_Current_End_Odd = Current_End And 1
        Is_End_Oddx2 = Current_Endx2 And 1

        AorB_Key = Format(Alternate_Ends_Flag, "") & "-" & Format(Is_Current_End_Odd, "") _
        & "-" & Format(Is_End_Oddx2, "") & "-" & Format(AB12, "") & "-" _
        & Format(AorBAlwaysUpFirst, "")

        AorB = A_B(AorB_Key)

    End Sub

    Private Sub Practice_or_Shooting()

        ' Does nothing outside practice or after practice is over. For example, with Practice_Ends
        ' = 2 and two-line ends from 1, the counter reaches 5 after four lines, 2*2 < 5, and the
        ' real ends start at Starting_End.
        If Practice_Ends_Flag = "NO" Then
            Exit Sub
        ElseIf Practice_Ends_Left = 0 Then
            Exit Sub
        Else
            Alternate_Ends_Flag = "NO"
            If Practice_Ends * 2 < Current_Endx2 Then

                Practice_Ends_Left = 0
                End_Display_Label = "     END- "
                Current_End = Starting_End - 1
                Alternate_Ends_Flag = AlternateEnds

            Else
                Exit Sub
            End If

        End If

    End Sub

    Private Sub AorB_Display_Routine(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AorB_Timer.Tick

        ' A line change within an end needs no label screen, so the timer just stops.
        If Is_End_Oddx2 = False Then
            AorB_Timer.Enabled = False
            Exit Sub
        End If

        Delay_Timer = Delay_Timer + 1

        If Delay_Timer < 5 Then
            Exit Sub
        End If

        ' Current_End has passed TotalEnds, so shooting is over and Start is removed for good.
        If TotalEnds + 1 = Current_End Then
            Shooting_Time_Display.Font = New Font("Arial Narrow", 190, FontStyle.Bold)
            Shooting_Time_Display.Text = "FINISHED"
            If TotalEnds + 1 = Current_End Then
                End_Display.Text = "------------"
            End If
            If TotalEnds + 1 = Current_End Then
                Line_Display.Text = "------------"
            End If
            Line_End_Label.Text = "-----------        ------------"
            AorB_Timer.Enabled = False
            Delay_Timer = 0
            Start_Timer.Visible = False
            Start_Timer.Enabled = False
            ' Practice mode is restored from Form1's combo box; Return_To_Menu_Click may have
            ' overwritten it.
            Practice_Ends_Flag = Form1.ComboBox_Practice_YN.Text

        Else
            Shooting_Time_Display.Text = AorB
            LargeEndDisplay.Text = Current_End
            ' The large end number is shown only for real ends, not during practice.
            If Practice_Ends_Left = 0 Or Practice_Ends_Flag = "NO" Then
                LargeEndDisplay.Visible = True
            End If
            AorB_Timer.Enabled = False
            Delay_Timer = 0

        End If

    End Sub

    Sub Yes_Restart_Line()

        ' Both timers stop, and PauseFlagShooting goes back to the walk-up phase so that Pause
        ' targets Online_Timer after the next Start.
        Shooting_Timer.Enabled = False
        PauseFlagShooting = False
        Online_Timer.Enabled = False
        Restart_Flag = True
        SecondsLeftToShoot = TimePerEnd
        OnlineTimeLeft = OnlineTime
        Me.BackColor = Red
        ' Makes the next End_Duration_Timer call skip its measurement, so a restarted line is not
        ' counted as an end.
        Duration_Restart_Flag = True

        DisplayedTime = TimeSerial(0, 0, OnlineTimeLeft)
        Secondvalue = Second(DisplayedTime)
        Minutevalue = Minute(DisplayedTime)
        Shooting_Time_Display.Text = Format(Minutevalue, "0") & ":" & Format(Secondvalue, "00")

        Return_to_Menu.Enabled = True
        Start_Makeup.Enabled = True
        Start_Timer.Enabled = True
        Next_Line.Enabled = False
        Pause.Enabled = False
        Pause.Text = "PAUSE (P)"
        Restart_Line.Enabled = False
        Break_Timer.Enabled = True

        Start_Timer.Visible = True
        Start_Makeup.Visible = True
        Break_Timer.Visible = True
        Return_to_Menu.Visible = True
        Duration_Label.Visible = False

        ReturnToMainToolStripMenuItem.Enabled = True
        StartMakeupEndsToolStripMenuItem.Enabled = True
        STARTToolStripMenuItem.Enabled = True
        GotoNextLineToolStripMenuItem.Enabled = True
        PauseToolStripMenuItem.Enabled = True
        RestartLineToolStripMenuItem.Enabled = True

    End Sub

    Sub No_Restart_Line()
    End Sub

    Private Sub Beep_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Beep_Timer.Tick

        ' A "NO" flag mutes the beeps and leaves Number_of_Beeps untouched.
        If Beep_Flag = "NO" Then
            Exit Sub
        End If

        ' While no beeps are queued the timer polls every 50 ms; once some are queued, they play
        ' one second apart.
        If Number_of_Beeps = 0 Then

            Beep_Timer.Interval = 50

        End If

        If Number_of_Beeps = 0 Then
            Exit Sub
        ElseIf Number_of_Beeps > 0 Then

            Beep_Timer.Interval = 1000

        End If

        ' WaitToComplete blocks this handler until the sound has finished, and each call removes
        ' one queued beep.
        My.Computer.Audio.Play(My.Resources.BUZZER, AudioPlayMode.WaitToComplete)

        Number_of_Beeps = Number_of_Beeps - 1

    End Sub

    Sub Pause_Routine()

        If Pause.Enabled = True And Pause.Visible = True Then
        Else
            Exit Sub
        End If

        ' The first two branches handle the walk-up phase and the last two the shooting phase;
        ' each pause also starts the button flashing.
        If Online_Timer.Enabled = True And PauseFlagShooting = False Then
            Online_Timer.Enabled = False
            Pause.Text = "UN-PAUSE (P)"
            Pause_Flash_Timer.Enabled = True
        ElseIf Online_Timer.Enabled = False And PauseFlagShooting = False Then
            Online_Timer.Enabled = True
            Pause.Text = "PAUSE (P)"
        ElseIf Shooting_Timer.Enabled = True And PauseFlagShooting = True Then
            Shooting_Timer.Enabled = False
            Pause.Text = "UN-PAUSE (P)"
            Pause_Flash_Timer.Enabled = True
        ElseIf Shooting_Timer.Enabled = False And PauseFlagShooting = True Then
            Shooting_Timer.Enabled = True
            Pause.Text = "PAUSE (P)"
        Else
        End If

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        EscapeHandler = MessageBox.Show(Me, "Do you want to end the timer program?", "Timer Terminate Warning", MessageBoxButtons.YesNo)
        Me.Focus()

        ' End stops the application at once without running Dispose or Finalize.
        If EscapeHandler = DialogResult.Yes Then
            End
        End If

    End Sub

    Private Sub Pause_Flash_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pause_Flash_Timer.Tick

        ' The text reads "PAUSE (P)" again after an un-pause, so the flashing stops and the
        ' colours reset.
        If Pause.Text = "PAUSE (P)" Then
            Pause_Flash_Timer.Enabled = False
            Pause.ResetBackColor()
            Pause.ResetForeColor()
            Me.ResetMouseEventArgs()
            Exit Sub
        End If

        If Pause.ForeColor = Color.Black Then
            Pause.BackColor = Color.Blue
            Pause.ForeColor = Color.White
            Me.ResetMouseEventArgs()
        Else
            Pause.BackColor = Color.White
            Pause.ForeColor = Color.Black
            Me.ResetMouseEventArgs()
        End If


    End Sub

    Private Sub End_Duration_Timer()

        ' The first call and the first call after a restart only reset state and return, without
        ' adding to the average.
        If Duration_First_End_Flag = True Then

            Duration_Start = Microsoft.VisualBasic.Timer
            Duration_Label.Visible = False
            Duration_First_End_Flag = False
            Exit Sub

        ElseIf Duration_Restart_Flag = True Then

            Duration_Restart_Flag = False
            Exit Sub

        End If

        Duration_End = Microsoft.VisualBasic.Timer

        ' Elapsed time minus the break span, in seconds since midnight. For example, start 100,
        ' end 400, break 150 to 210: 300 - 60 = 240, shown as "04:00".
        Duration_Time = Duration_End - Duration_Start - (Duration_Break_End - Duration_Break_Start)

        Duration_Display = TimeSerial(0, 0, Duration_Time)

        Duration_Time_Average_EndCount = Duration_Time_Average_EndCount + 1

        Duration_Time_Average_Cumulative = Duration_Time_Average_Cumulative + Duration_Time

        ' The average covers every measured end since the last reset in Return_To_Menu_Click.
        Duration_Time_Average = Duration_Time_Average_Cumulative / Duration_Time_Average_EndCount

        Duration_Time_Average_Display = TimeSerial(0, 0, Duration_Time_Average)

        Duration_Label.Text = "PREVIOUS END TIME: " & Format(Minute(Duration_Display), "00") & ":" _
        & Format(Second(Duration_Display), "00") & " / " & "AVERAGE END TIME: " _
        & Format(Minute(Duration_Time_Average_Display), "00") & ":" & Format(Second(Duration_Time_Average_Display), "00")


        ' All stamps move to now, so the next end starts its measurement here and subtracts a zero
        ' break unless a new break is recorded.
        Duration_Start = Microsoft.VisualBasic.Timer
        Duration_Break_Start = Microsoft.VisualBasic.Timer
        Duration_Break_End = Microsoft.VisualBasic.Timer
        Duration_Break_Started_Flag = False


    End Sub

    Private Sub Initialize_All_Buzzers()
        ' The return value of waveOutSetVolume is stored in x but not checked; the startup sound
        ' then plays synchronously during Load.
        x = waveOutSetVolume(0, &H1000001)
        My.Computer.Audio.Play(My.Resources.BUZZER_2, AudioPlayMode.WaitToComplete)
    End Sub

    Private Sub Color_Change_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Color_Change_Timer.Tick

        ' Color_Time counts ticks and applies Timer_Screen_Color on the ninth, then resets to 0 so
        ' the next change waits the same number of ticks.
        Color_Time += 1

        If Color_Time = 9 Then

            Color_Time = 0
            Me.BackColor = Timer_Screen_Color
            Color_Change_Timer.Enabled = False

        End If

    End Sub

End Class
