''' <summary>
''' Full-screen countdown to the selected start time, alternating the clock with checked greetings
''' and playing voice cues at set minutes.
''' </summary>
Public Class Form3


    'Notice Time of Shoot is of the date type
    'Time till shoot begins is a countdown timer based on the present timer vs the time of shoot.
    'Maintaing datatype, since time of day must be compatable in date format
    Dim Time_of_Shoot As Date                    'Time of day. Is Date time format. Used to derive time till shoot begins based on present timer format
    Dim Time_of_Day As Date                      'Timer time of day. Used to find Timer value (seconds). 
    Dim Time_of_Shoot_Seconds As Integer         'Time of Shoot Translated into seconds.
    Dim Time_Till_Shoot_Begins_Display As Date
    Dim TTS_MinuteValue As Integer = 0
    Dim TTS_HourValue As Integer = 0
    Dim TTS_SecondValue As Integer = 0
    Dim EscapeHandler As String
    Dim ClockDisplayOnOff As Boolean = True
    Dim ClockDisplayOnOffLastTick As Boolean = False
    Dim Scroll_Counter_True As Boolean = False

    Dim DisplayedTime As Date ' Used to derive the Minute & second value for the displayed time
    Dim Minutevalue As Integer
    Dim Secondvalue As Integer
    Dim OnlineTimeLeft As Integer
    Dim RefTime As Object = Microsoft.VisualBasic.Timer 'Represents the return value for Microsoft visual Basic timer in seconds

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ReturnToMenu.FlatStyle = FlatStyle.Flat
        Tournament_Timer.FlatStyle = FlatStyle.Flat


        ReallyBigBreakTimeDisplay.Visible = False
        TimeTillShootDisplay.Visible = False
        ' Zero size keeps the button on the form but out of sight.
        EscapeButton.Size = New System.Drawing.Size(0, 0)

    End Sub

    Sub testsub()

        Me.Visible = False
        Form1.Visible = True

    End Sub

    Private Sub ReturnToMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReturnToMenu.Click

        ' Scroll_Counter and Time_Till_Shoot_Begins are not fields of this form, so they are reset
        ' before leaving.
        Form1.Greet_Scroll_Timer.Enabled = False
        Scroll_Counter = 0
        Time_Till_Shoot_Begins = 0
        Form1.Show()
        Me.Close()


    End Sub
    Sub Start_Shoot_Countdown_Click()
        Time_of_Shoot = Form1.ComboBox_Start_Time.SelectedItem
        ' Only hour and minute count; any seconds in the selected time are dropped.
        Time_of_Shoot_Seconds = (Time_of_Shoot.Hour * 3600) + (Time_of_Shoot.Minute * 60)     'Time of shoot beginning in seconds


        ' Microsoft.VisualBasic.Timer gives seconds since midnight, so a 9:30 start (34200) at
        ' 9:00:00 leaves 1800 seconds. A start time earlier today comes out negative, since there
        ' is no rollover to the next day.
        Time_Till_Shoot_Begins = Time_of_Shoot_Seconds - Microsoft.VisualBasic.Timer 'Time Till Shoot Begins, given in seconds.

        If Time_Till_Shoot_Begins < 0 Then
            MsgBox("The time you select must be later than the present time of day")
        Else
            Cursor_Position(Form.ActiveForm) 'setting the Cursor position vars to zero
            ' -1 makes the first search start at index 0.
            Scroll_Counter = -1                                          ' setting the Greeting Scroll static variable to zero


            If Time_Till_Shoot_Begins < 0 Then
                TTS_Countdown_Timer.Enabled = False
            Else
                BigGreeting_TTS.Visible = False
                TillShootMessage.Visible = True
                TTS_Countdown_Timer.Enabled = True
                Me.Show()
                Form1.Hide()
            End If
        End If

    End Sub

    Private Sub TTS_Countdown_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TTS_Countdown_Timer.Tick
        ' TimeSerial carries overflowing seconds into minutes and hours, e.g. 3725 becomes
        ' 1:02:05. The value is always under a day, so Hour never wraps.
        Time_Till_Shoot_Begins_Display = TimeSerial(0, 0, Time_Till_Shoot_Begins)  ' Convert the seconds value to time, so we can strap minutes/hours to it

        TTS_SecondValue = Second(Time_Till_Shoot_Begins_Display)  'displays second component of custom timer
        TTS_MinuteValue = Minute(Time_Till_Shoot_Begins_Display)      'displays the minute component of custom timer
        TTS_HourValue = Hour(Time_Till_Shoot_Begins_Display)    'displays the hour component of timer

        ' Big_Display_Alternate may override this visibility on the same tick when greetings are
        ' on.
        If Time_Till_Shoot_Begins < 3600 Then
            ReallyBigBreakTimeDisplay.Visible = True
            TimeTillShootDisplay.Visible = False
        Else
            ReallyBigBreakTimeDisplay.Visible = False
            TimeTillShootDisplay.Visible = True
        End If

        ' The rest of this tick still runs, so the zero reading is drawn and the count then drops
        ' to -1.
        If Time_Till_Shoot_Begins = 0 Then TTS_Countdown_Timer.Enabled = False                                ' end countdown timer when TTS value = 0

        TimeTillShootDisplay.Text = Format(TTS_HourValue, "0") & ":" & Format(TTS_MinuteValue, "00") & ":" & Format(TTS_SecondValue, "00")       ' display new current time on form info box
        ' Hours are left out; this label is only shown under 3600 seconds, when the hour is 0.
        ReallyBigBreakTimeDisplay.Text = Format(TTS_MinuteValue, "00") & ":" & Format(TTS_SecondValue, "00")

        If GreetingsOnOffB = False Then
            BigGreeting_TTS.Visible = False
            TillShootMessage.Visible = True
        Else
            Big_Display_Alternate()
            Greet_Scroll()
        End If
        ' This runs before the decrement, so each announcement matches the second shown on this
        ' tick and plays once.
        TTS_Voice_Timer()

        ' The count drops once per tick rather than being re-read from the clock, so the display
        ' follows the number of ticks at the 1000 ms interval.
        Time_Till_Shoot_Begins = Time_Till_Shoot_Begins - 1


    End Sub
    Private Sub Big_Display_Alternate()
        If Form1.ComboBox_Greeting_Seconds.Text = "10" Then
            If TTS_SecondValue = 10 Or TTS_SecondValue = 30 Or TTS_SecondValue = 50 Then 'Greeting shows for double the time, as it's on for T to T+19 and displays on clock from t+20 to t+39
                ClockDisplayOnOff = True
            ElseIf TTS_SecondValue = 19 Or TTS_SecondValue = 39 Or TTS_SecondValue = 59 Then
                ClockDisplayOnOff = False
            End If
        ElseIf Form1.ComboBox_Greeting_Seconds.Text = "15" Then
            If TTS_SecondValue = 15 Or TTS_SecondValue = 45 Then
                ClockDisplayOnOff = True
            ElseIf TTS_SecondValue = 29 Or TTS_SecondValue = 59 Then
                ClockDisplayOnOff = False
            End If
        ElseIf Form1.ComboBox_Greeting_Seconds.Text = "30" Then
            If TTS_SecondValue = 30 Then
                ClockDisplayOnOff = True
            ElseIf TTS_SecondValue = 59 Then
                ClockDisplayOnOff = False
            End If
        End If
        If ClockDisplayOnOff = True Then
            BigGreeting_TTS.Visible = False
            TillShootMessage.Visible = True
        Else
            BigGreeting_TTS.Visible = True
            TillShootMessage.Visible = False
            TimeTillShootDisplay.Visible = False
            ReallyBigBreakTimeDisplay.Visible = False
        End If
        'trying to turn off the stupid big clock while the greeting is being flashed
        If Time_Till_Shoot_Begins < 3600 And ClockDisplayOnOff = True Then
            ReallyBigBreakTimeDisplay.Visible = True
            TimeTillShootDisplay.Visible = False
        ElseIf Time_Till_Shoot_Begins >= 3600 And ClockDisplayOnOff = True Then
            ReallyBigBreakTimeDisplay.Visible = False
            TimeTillShootDisplay.Visible = True
        End If
        ' This is true only on the tick the clock phase ends, so each greeting window picks one
        ' new message.
        If ClockDisplayOnOff = False And ClockDisplayOnOffLastTick = True Then
            Scroll_Counter_True = True
        Else
            Scroll_Counter_True = False
        End If
        ClockDisplayOnOffLastTick = ClockDisplayOnOff
    End Sub
    Private Sub Greet_Scroll()
        If Scroll_Counter_True = True Then
            ' The search starts after the last shown index, wraps from 5 to 0, and ends only at a
            ' checked item.
            While True                                  'algorithm to find a greeting message that is checked off
                If Scroll_Counter = 5 Then Scroll_Counter = -1  'if the loop hits the 6th slot, reset to slot 1
                Scroll_Counter = Scroll_Counter + 1          'increment our loop only by one slot
                If Scroll_Counter = -1 Then Scroll_Counter = 0   'this segment is necessary, since when both the above statements are true, it sets the loop = 0, and then they increment to 1, hence zero is never examined.
                If Form1.CheckedListBox_Greetings.GetItemChecked(Scroll_Counter) = True Then Exit While
            End While
            'gives us value of "scroll counter" to use as the correct index
            If Scroll_Counter + 1 = 1 Then
                BigGreeting_TTS.Text = My.Settings.Greeting1
            ElseIf Scroll_Counter + 1 = 2 Then
                BigGreeting_TTS.Text = My.Settings.Greeting2
            ElseIf Scroll_Counter + 1 = 3 Then
                BigGreeting_TTS.Text = My.Settings.Greeting3
            ElseIf Scroll_Counter + 1 = 4 Then
                BigGreeting_TTS.Text = My.Settings.Greeting4
            ElseIf Scroll_Counter + 1 = 5 Then
                BigGreeting_TTS.Text = My.Settings.Greeting5
            ElseIf Scroll_Counter + 1 = 6 Then
                BigGreeting_TTS.Text = My.Settings.Greeting6
            End If
        End If
    End Sub
    Private Sub EscapeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EscapeButton.Click
        EscapeHandler = MsgBox("Do you want to end the timer program?", MsgBoxStyle.YesNo, "Timer Terminate Warning")

        If EscapeHandler = vbYes Then
            End
        End If
    End Sub
    Private Sub TTS_Voice_Timer()
        If Time_Till_Shoot_Begins = 3600 Then
            Voice("C60")
        ElseIf Time_Till_Shoot_Begins = 2700 Then
            Voice("C45")
        ElseIf Time_Till_Shoot_Begins = 1800 Then
            Voice("C30")
        ElseIf Time_Till_Shoot_Begins = 900 Then
            Voice("C15")
        ElseIf Time_Till_Shoot_Begins = 600 Then
            Voice("C10")
        ElseIf Time_Till_Shoot_Begins = 300 Then
            Voice("C5")
        End If
    End Sub

    Private Sub Tournament_Timer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tournament_Timer.Click
        Form1.Greet_Scroll_Timer.Enabled = False
        Scroll_Counter = 0
        Time_Till_Shoot_Begins = 0
        Form4.Show()
        Me.Close()

    End Sub
End Class
