' Runs a shot clock for two archers who take turns. Load fixes the timings and Open_Timer shows an
' idle red screen. Start runs a lead-in countdown on Match_Online_Timer, which then hands over to
' Match_Shooting_Timer to count each archer's time on a green screen. When a turn runs out, the
' shooting timer moves to the next archer, then stops and waits for Start, unless Next_Line set
' JumpFlag_Match. Both timers share SecondsLeftToShoot and OnlineTimeLeft, and
' PauseFlagShooting_Match tells Pause_Routine which phase is active.
Imports System.Threading

Public Class Match_Round

    ''' <summary>
    ''' False while the lead-in countdown runs and True once the shooting timer has taken over;
    ''' Pause_Routine and Jump_To_Next_Line read it to tell the two phases apart.
    ''' </summary>
    Dim PauseFlagShooting_Match As Boolean = True
    Dim EscapeHandler As String
    Dim Line1_Line2_Break As String = "N"
    Dim DisplayedTime_Match As DateTime
    Dim Minutevalue_Match As Integer
    Dim Secondvalue_Match As Integer
    Dim MinutesPerEnd_Match As Byte
    ''' <summary>
    ''' Set by Jump_To_Next_Line so the tick that reaches zero rolls straight into the next archer
    ''' instead of stopping and waiting for Start.
    ''' </summary>
    Dim JumpFlag_Match As Boolean = False
    ''' <summary>
    ''' True from the first Start until the round finishes or is restarted; while set, Start resumes
    ''' the shooting timer for the next archer instead of beginning a new lead-in.
    ''' </summary>
    Dim MiddleOfShootingFlag_Match As Boolean = False
    Dim Starting_End_Match As Byte
    Dim ArrowsPerEnd_Match As Byte
    Dim TimeWarning_Match As Byte
    Dim TimePerEnd_Match As Integer
    Dim TimePerArrow_Match As Byte
    Dim OnlineTime_Match As Byte
    ''' <summary>
    ''' Archers 1 and 2 alternate, CurrentArrow rises after archer 2 shoots, and the round ends when
    ''' archer 2's third arrow time reaches zero.
    ''' </summary>
    Dim CurrentArcher As Byte = 1
    Dim CurrentArrow As Byte = 1

    Private Sub Match_Round_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' S, C and R go through PerformClick, so they do nothing while that button is disabled or
        ' hidden. N and P call the routines directly, which likewise check their buttons.
        If (e.KeyCode = Keys.S) Then
            Start_Timer.PerformClick()

        ElseIf (e.KeyCode = Keys.N) Then
            Jump_To_Next_Line()

        ElseIf (e.KeyCode = Keys.C) Then
            Clear_Button.PerformClick()

        ElseIf (e.KeyCode = Keys.R) Then
            Restart_Line.PerformClick()

        ElseIf (e.KeyCode = Keys.P) Then
            Pause_Routine()

        Else
        End If
    End Sub

    Private Sub Match_Round_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' KeyPreview lets the form's KeyDown see the shortcut keys even while a button has focus.
        Me.KeyPreview = True
        Starting_End_Match = 1
        ArrowsPerEnd_Match = 6
        OnlineTime_Match = 10

        MinutesPerEnd_Match = 3
        TimeWarning_Match = 30

        ' Each end is 3 * 60 = 180 seconds, so each arrow turn gets 180 / 6 = 30 seconds; the
        ' division gives 30.0, which is stored in a Byte.
        TimePerEnd_Match = MinutesPerEnd_Match * 60
        TimePerArrow_Match = TimePerEnd_Match / ArrowsPerEnd_Match

        ' Starts the Pause button in the default colours that Pause_Flash_Timer_Tick also returns
        ' to when flashing stops.
        Pause.ResetBackColor()
        Pause.ResetForeColor()
        Me.ResetMouseEventArgs()
        ' Clear_Button only appears once Finished has run.
        Clear_Button.Visible = False

        Start_Timer.FlatStyle = FlatStyle.Flat
        Return_to_Menu.FlatStyle = FlatStyle.Flat
        Restart_Line.FlatStyle = FlatStyle.Flat
        Next_Line.FlatStyle = FlatStyle.Flat
        Pause.FlatStyle = FlatStyle.Flat
        Clear_Button.FlatStyle = FlatStyle.Flat

        Open_Timer()

    End Sub

    Public Sub Return_To_Menu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Return_to_Menu.Click
        ' Zeroing the shared counters leaves no time from this round in them.
        OnlineTimeLeft = 0
        SecondsLeftToShoot = 0
        Form1.Show()
        Me.Close()
    End Sub

    Public Sub Start_Timer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Start_Timer.Click
        Start_Shooting_Timer()
    End Sub

    Public Sub Restart_Line_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Restart_Line.Click

        ' Restart_Constant is declared outside this class; only a Yes answer resets the round, and
        ' No_Restart_Line does nothing.
        Restart_Constant = MessageBox.Show(Me, "Confirm Line Restart", "Line Restart Warning", MessageBoxButtons.YesNo)
        Me.Focus()
        If (Restart_Constant = vbYes) Then
            Yes_Restart_Line()
        Else
            No_Restart_Line()
        End If

    End Sub

    Private Sub Next_Line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Next_Line.Click
        Jump_To_Next_Line()
    End Sub

    Private Sub Pause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pause.Click
        Pause_Routine()
    End Sub

    ''' <summary>
    ''' Sets up the idle screen: red background, archer 1 arrow 1, and only Start and Return to Menu
    ''' usable.
    ''' </summary>
    Private Sub Open_Timer()

        Shooting_Time_Display1.Font = New System.Drawing.Font("Archery Timer", 440.0!, System.Drawing.FontStyle.Bold)

        Archer_Arrow_Label.BringToFront()

        CurrentArcher = 1
        CurrentArrow = 1

        Me.BackColor = Red
        Archer_Arrow_Label.Text = "ARCHER " & CurrentArcher & "     ARROW " & CurrentArrow

        Return_to_Menu.Enabled = True
        Start_Timer.Enabled = True
        Next_Line.Enabled = False
        Pause.Enabled = False
        Restart_Line.Enabled = False

        Start_Timer.Visible = True
        Return_to_Menu.Visible = True

    End Sub

    ''' <summary>
    ''' In the middle of a round Start only restores the running layout and re-enables the shooting
    ''' timer; Line_Timer has already reloaded SecondsLeftToShoot with the full arrow time when the
    ''' previous turn ended.
    ''' </summary>
    Public Sub Start_Shooting_Timer()

        Shooting_Time_Display1.Font = New System.Drawing.Font("Archery Timer", 440.0!, System.Drawing.FontStyle.Bold)
        Cursor_Position(ActiveForm)

        If MiddleOfShootingFlag_Match = True Then
            Start_Timer.Enabled = False
            Return_to_Menu.Enabled = False
            Next_Line.Enabled = True
            Pause.Enabled = True
            Restart_Line.Enabled = True

            Start_Timer.Visible = False
            Return_to_Menu.Visible = False
            Next_Line.Visible = True
            Pause.Visible = True
            Restart_Line.Visible = True

            Match_Shooting_Timer.Enabled = True

        Else

            ' A fresh round starts at archer 1 arrow 1, loads both counters and runs the lead-in
            ' timer first; Next_Line stays hidden until that timer's first tick.
            CurrentArcher = 1
            CurrentArrow = 1
            Archer_Arrow_Label.Text = "ARCHER " & CurrentArcher & "     ARROW " & CurrentArrow

            Buzzer(2)

            SecondsLeftToShoot = TimePerArrow_Match
            OnlineTimeLeft = OnlineTime_Match
            MiddleOfShootingFlag_Match = True

            Match_Shooting_Timer.Enabled = False
            ' False marks the lead-in phase for Pause_Routine and Jump_To_Next_Line.
            PauseFlagShooting_Match = False
            Match_Online_Timer.Enabled = True

            Return_to_Menu.Enabled = False
            Start_Timer.Enabled = False
            Pause.Enabled = True
            Restart_Line.Enabled = True

            Start_Timer.Visible = False
            Return_to_Menu.Visible = False
            Pause.Visible = True
            Restart_Line.Visible = True

        End If

    End Sub

    Public Sub Jump_To_Next_Line()

        If Next_Line.Enabled = False Or Next_Line.Visible = False Then Exit Sub
        ' Start has run and the lead-in has not handed over to the shooting timer yet.
        Dim In_Lead_In As Boolean = MiddleOfShootingFlag_Match And PauseFlagShooting_Match = False

        Next_Line.Enabled = False
        Next_Line.Visible = False
        ' With the time at zero and JumpFlag_Match set, the next shooting tick shows 0:00, moves
        ' to the next archer and reloads the full time without stopping. Enabling the timer also
        ' resumes it if it was paused. Example: a jump at archer 1 arrow 2 gives archer 2 arrow 2
        ' with 30 seconds, and a jump at archer 2 arrow 3 finishes the round.
        PauseFlagShooting_Match = True
        SecondsLeftToShoot = 0
        ' If the lead-in timer is still running, its next tick sees 0, takes the handover branch,
        ' sets PauseFlagShooting_Match and stops itself.
        OnlineTimeLeft = 0
        JumpFlag_Match = True
        ' A jump in the lead-in only ends the lead-in, so archer 1 still shoots the full time.
        If In_Lead_In Then
            SecondsLeftToShoot = TimePerArrow_Match
            JumpFlag_Match = False
        End If
        ' Putting back this text is what makes Pause_Flash_Timer_Tick stop flashing and reset the
        ' button colours.
        Pause.Text = "PAUSE (P)"
        Match_Shooting_Timer.Enabled = True

    End Sub

    ''' <summary>
    ''' Each tick shows the current lead-in value and then counts down one step, and the handover
    ''' happens on the tick that shows 0:01.
    ''' </summary>
    Private Sub Online_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Match_Online_Timer.Tick

        Me.BackColor = Red

        ' TimeSerial turns the count into a time of day so Minute and Second can split it: 10
        ' becomes 00:00:10 and shows as 0:10, and 75 would show as 1:15.
        DisplayedTime_Match = TimeSerial(0, 0, OnlineTimeLeft)
        Secondvalue_Match = Second(DisplayedTime_Match)
        Minutevalue_Match = Minute(DisplayedTime_Match)

        Shooting_Time_Display1.Text = Format(Minutevalue_Match, "0") & ":" & Format(Secondvalue_Match, "00")

        ' Only the first tick sees the full lead-in value, so Next_Line appears as soon as the
        ' lead-in starts.
        If (OnlineTimeLeft = OnlineTime_Match) Then
            Next_Line.Visible = True
            Next_Line.Enabled = True
        End If

        If (OnlineTimeLeft <= 1) Then
            ' The shooting timer's first tick then shows the full arrow time and sounds Buzzer(1).
            PauseFlagShooting_Match = True
            Match_Shooting_Timer.Enabled = True
            Match_Online_Timer.Enabled = False
        Else
            OnlineTimeLeft -= 1
        End If
    End Sub

    ''' <summary>
    ''' Each tick updates the label, the time, the buzzer and the Next_Line window. It then checks
    ''' for the end of the round, and otherwise either counts down or moves to the next archer at
    ''' zero.
    ''' </summary>
    Private Sub Line_Timer(ByVal sender As Object, ByVal e As EventArgs) Handles Match_Shooting_Timer.Tick

        Archer_Arrow_Label.Text = "ARCHER " & CurrentArcher & "     ARROW " & CurrentArrow

        DisplayedTime_Match = TimeSerial(0, 0, SecondsLeftToShoot)
        Secondvalue_Match = Second(DisplayedTime_Match)
        Minutevalue_Match = Minute(DisplayedTime_Match)

        Shooting_Time_Display1.Text = Format(Minutevalue_Match, "0") & ":" & Format(Secondvalue_Match, "00")

        ' Only the first tick of a turn sees the full time, so Buzzer(1) marks the start of every
        ' archer's turn.
        If (SecondsLeftToShoot = TimePerArrow_Match) Then
            Buzzer(1)
        End If

        ' With 30 seconds per arrow, Next_Line is offered from the tick showing 0:28 and hidden
        ' again on the tick showing 0:01.
        If (SecondsLeftToShoot = TimePerArrow_Match - 2) Then
            Next_Line.Visible = True
            Next_Line.Enabled = True
        End If

        If (SecondsLeftToShoot = 1) Then
            Next_Line.Visible = False
            Next_Line.Enabled = False
        End If

        ' Archer 2's third arrow reaching 0 is the sixth and last turn and stays red; every other
        ' tick of a running turn is green.
        If CurrentArrow = 3 And CurrentArcher = 2 And SecondsLeftToShoot = 0 Then
            Me.BackColor = Red
        Else
            Me.BackColor = Green
        End If

        If CurrentArrow = 3 And CurrentArcher = 2 And SecondsLeftToShoot = 0 Then
            Start_Timer.Enabled = False
            Return_to_Menu.Enabled = True
            Next_Line.Enabled = False
            Pause.Enabled = False
            Restart_Line.Enabled = False
            Start_Timer.Visible = False
            Return_to_Menu.Visible = True
            Next_Line.Visible = False
            Pause.Visible = False
            Restart_Line.Visible = False
            Match_Shooting_Timer.Enabled = False
            Buzzer(3)
            PauseFlagShooting_Match = False
            ' Clearing this flag means a later Start would begin a fresh lead-in. Finished then
            ' holds the screen for about four seconds before showing FINISHED.
            MiddleOfShootingFlag_Match = False
            Finished()
        Else

            ' After a jump, the next archer's turn starts at once with the full time and the timer
            ' keeps running.
            If SecondsLeftToShoot = 0 And JumpFlag_Match = True Then
                Archer_Arrow()
                SecondsLeftToShoot = TimePerArrow_Match
                JumpFlag_Match = False

            ElseIf SecondsLeftToShoot = 0 And JumpFlag_Match = False Then
                ' When a turn ends normally, the code moves to the next archer and reloads the
                ' time, then stops on a red screen and waits for Start. Start resumes here because
                ' MiddleOfShootingFlag_Match is still set. Example: the end of archer 2 arrow 1
                ' leads to archer 1 arrow 2.
                Archer_Arrow()
                SecondsLeftToShoot = TimePerArrow_Match
                Match_Shooting_Timer.Enabled = False
                Start_Timer.Enabled = True
                Return_to_Menu.Enabled = True
                Next_Line.Enabled = False
                Pause.Enabled = False
                Restart_Line.Enabled = True
                Start_Timer.Visible = True
                Return_to_Menu.Visible = True
                Next_Line.Visible = False
                Pause.Visible = False
                Restart_Line.Visible = True
                Me.BackColor = Red
                Buzzer(3)

            Else
                ' One step per tick, so the tick that shows 0:00 is the one that acts on zero.
                SecondsLeftToShoot -= 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Alternates archers and counts a new arrow only when the turn passes from archer 2 back to
    ''' archer 1: 1/1, 2/1, 1/2, 2/2, 1/3, 2/3.
    ''' </summary>
    Private Sub Archer_Arrow()

        If CurrentArcher = 1 Then
            CurrentArcher = 2
        Else
            CurrentArcher = 1
            CurrentArrow += 1
        End If

    End Sub

    ''' <summary>
    ''' Stops both timers and puts every counter, flag and button back to the state before Start,
    ''' showing the lead-in time 0:10 on a red screen.
    ''' </summary>
    Public Sub Yes_Restart_Line()

        Match_Online_Timer.Enabled = False
        Match_Shooting_Timer.Enabled = False
        PauseFlagShooting_Match = False
        MiddleOfShootingFlag_Match = False
        SecondsLeftToShoot = TimePerArrow_Match
        OnlineTimeLeft = OnlineTime_Match
        CurrentArcher = 1
        CurrentArrow = 1
        Archer_Arrow_Label.Text = "ARCHER " & CurrentArcher & "     ARROW " & CurrentArrow
        Me.BackColor = Red

        DisplayedTime_Match = TimeSerial(0, 0, OnlineTimeLeft)
        Secondvalue_Match = Second(DisplayedTime_Match)
        Minutevalue_Match = Minute(DisplayedTime_Match)

        Shooting_Time_Display1.Text = Format(Minutevalue_Match, "0") & ":" & Format(Secondvalue_Match, "00")

        Return_to_Menu.Enabled = True
        Start_Timer.Enabled = True
        Next_Line.Enabled = False
        Pause.Enabled = False
        Restart_Line.Enabled = False
        Start_Timer.Visible = True
        Return_to_Menu.Visible = True
        ' Resetting the text stops any pause flashing on the flash timer's next tick.
        Pause.Text = "PAUSE (P)"

    End Sub

    Public Sub No_Restart_Line()
    End Sub

    ''' <summary>
    ''' PauseFlagShooting_Match chooses the timer: False toggles the lead-in timer, True toggles the
    ''' shooting timer. Stopping a timer starts the flashing; restarting it puts back the text,
    ''' which ends the flashing.
    ''' </summary>
    Public Sub Pause_Routine()

        If Pause.Enabled = False Or Pause.Visible = False Then Exit Sub
        If Match_Online_Timer.Enabled = True And PauseFlagShooting_Match = False Then
            Match_Online_Timer.Enabled = False
            Pause_Flash_Timer2.Enabled = True
            Pause.Text = "UN-PAUSE (P)"
        ElseIf Match_Online_Timer.Enabled = False And PauseFlagShooting_Match = False Then
            Match_Online_Timer.Enabled = True
            Pause.Text = "PAUSE (P)"

        ElseIf Match_Shooting_Timer.Enabled = True And PauseFlagShooting_Match = True Then
            Match_Shooting_Timer.Enabled = False
            Pause_Flash_Timer2.Enabled = True
            Pause.Text = "UN-PAUSE (P)"

        ElseIf Match_Shooting_Timer.Enabled = False And PauseFlagShooting_Match = True Then
            Match_Shooting_Timer.Enabled = True
            Pause.Text = "PAUSE (P)"
        Else
        End If
    End Sub

    ''' <summary>
    ''' Only visible after Finished. Puts the round back to the idle layout much as Yes_Restart_Line
    ''' does, and brings back the large timer font that Finished replaced.
    ''' MiddleOfShootingFlag_Match was already cleared by Line_Timer's finish branch.
    ''' </summary>
    Private Sub Clear_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Clear_Button.Click

        Shooting_Time_Display1.Font = New System.Drawing.Font("Archery Timer", 440.0!, System.Drawing.FontStyle.Bold)

        Match_Online_Timer.Enabled = False
        Match_Shooting_Timer.Enabled = False
        PauseFlagShooting_Match = False
        SecondsLeftToShoot = TimePerArrow_Match
        OnlineTimeLeft = OnlineTime_Match
        CurrentArcher = 1
        CurrentArrow = 1
        Archer_Arrow_Label.Text = "ARCHER " & CurrentArcher & "     ARROW " & CurrentArrow
        Me.BackColor = Red

        DisplayedTime_Match = TimeSerial(0, 0, OnlineTimeLeft)
        Secondvalue_Match = Second(DisplayedTime_Match)
        Minutevalue_Match = Minute(DisplayedTime_Match)

        Shooting_Time_Display1.Text = Format(Minutevalue_Match, "0") & ":" & Format(Secondvalue_Match, "00")

        Return_to_Menu.Enabled = True
        Start_Timer.Enabled = True
        Next_Line.Enabled = False
        Pause.Enabled = False
        Restart_Line.Enabled = False
        Start_Timer.Visible = True
        Return_to_Menu.Visible = True
        ' Next_Line and Pause become visible again but stay disabled, so the N and P keys still do
        ' nothing.
        Next_Line.Visible = True
        Pause.Visible = True
        Pause.Text = "PAUSE (P)"
        Restart_Line.Visible = True
        Clear_Button.Visible = False

    End Sub

    Private Sub Finished()
        ' Refresh paints the final red screen before the loop blocks the UI thread for four
        ' one-second sleeps (0 To 3), during which the form takes no input; only then does the
        ' display switch to FINISHED in a smaller font.
        Me.Refresh()
        For i As Integer = 0 To 3
            System.Threading.Thread.Sleep(1000)
        Next
        Shooting_Time_Display1.Font = New System.Drawing.Font("Arial Narrow", 190.0!, System.Drawing.FontStyle.Bold)
        Shooting_Time_Display1.Text = "FINISHED "
        Clear_Button.Visible = True
    End Sub

    ''' <summary>
    ''' Flashes the Pause button while it reads UN-PAUSE, swapping each tick between blue with white
    ''' text and white with black text, and uses the text colour to tell which is showing. Once the
    ''' text is back to PAUSE (P), the next tick stops this timer and restores the default colours.
    ''' </summary>
    Private Sub Pause_Flash_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pause_Flash_Timer2.Tick

        If (Pause.Text = "PAUSE (P)") Then
            Pause_Flash_Timer2.Enabled = False
            Pause.ResetBackColor()
            Pause.ResetForeColor()
            Me.ResetMouseEventArgs()

        ElseIf (Pause.ForeColor = Color.Black) Then
            Pause.BackColor = Color.Blue
            Pause.ForeColor = Color.White
            Me.ResetMouseEventArgs()
        Else
            Pause.BackColor = Color.White
            Pause.ForeColor = Color.Black
            Me.ResetMouseEventArgs()
        End If
    End Sub


End Class
