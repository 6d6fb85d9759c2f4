''' <summary>
''' Counts down a chosen number of break minutes, showing the remainder as mm:ss and turning the
''' form green, then yellow in the last 120 seconds, then red at zero. The combo box handler sets
''' Break_Time_Seconds, and Start_Break_Click copies it into Break_Time_Second_Left and enables
''' Break_Timer1. Each tick of Break_Timer1 redraws the time, swaps the clock with greetings from
''' Form1's checked list, plays voice cues and takes one from the count. Clear only zeroes the count
''' and sets Break_Clear_Flag, so the next tick resets the controls, while an ordinary zero leaves
''' through Leave_Break_Timer to Form4.
''' </summary>
Public Class Form5
    Dim EscapeHandler As String
    Dim Scroll_Counter_True As Boolean = False
    Dim Break_Scroll_Counter As Int16
    Dim Break_Scroll_Time_Left As Int16
    Dim ClockDisplayOnOff As Boolean = True
    Dim ClockDisplayOnOffTrue As Boolean
    Dim ClockDisplayOnOffLastTick As Boolean
    Dim Show_Greeting As Boolean = False
    Dim Break_Time_Display_Value As Date
    Dim Break_SecondValue As Integer
    Dim Break_MinuteValue As Integer
    Dim Break_Time_Seconds As Integer
    ''' <summary>
    ''' Seconds still to run. Break_Timer1_Tick decrements it once per tick and reads 0 as the end
    ''' of the break.
    ''' </summary>
    Dim Break_Time_Second_Left As Integer
    ''' <summary>
    ''' Set only by Clear_Timer_Click, so that the tick which sees zero resets the form instead of
    ''' leaving it. That tick sets it back to False.
    ''' </summary>
    Dim Break_Clear_Flag As Boolean = False
    Dim Break_Time As Byte = 15

    Private Sub Form5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' The S, C and P keys go through PerformClick, so they pass through the same enabled and
        ' visible guards as mouse clicks. This depends on KeyPreview being set in Form5_Load.
        If e.KeyCode = Keys.S Then
            Start_Break.PerformClick()

        ElseIf e.KeyCode = Keys.C Then
            Clear_Timer.PerformClick()

        ElseIf e.KeyCode = Keys.P Then
            Pause_Timer.PerformClick()
        Else

        End If

    End Sub


    Private Sub Form5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Break_Scroll_Counter = Form1.ComboBox_Greeting_Seconds.SelectedItem
        Me.KeyPreview = True
        ' A zero size hides the button on screen but keeps it as a control, so its Click handler
        ' can still run.
        EscapeButton.Size = New Drawing.Size(0, 0)
        Minutes_Label.FlatStyle = FlatStyle.Flat
        Start_Break.FlatStyle = FlatStyle.Flat
        Pause_Timer.FlatStyle = FlatStyle.Flat
        Clear_Timer.FlatStyle = FlatStyle.Flat
        Return_to_Shoot.FlatStyle = FlatStyle.Flat


        ComboBox_Break_Minutess.Text = "10"

        ComboBox_Break_Minutess.Visible = True
        Minutes_Label.Visible = True
        Pause_Timer.Enabled = False
        Clear_Timer.Enabled = False
        Pause_Timer.Text = "PAUSE (P)"
        Pause_Timer.ResetBackColor()
        Pause_Timer.ResetForeColor()
        Me.ResetMouseEventArgs()
        Pause_Flash_Timer2.Enabled = False

    End Sub

    Private Sub ComboBox_Break_Minutess_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Break_Minutess.SelectedIndexChanged

        ' A SelectedItem of Nothing compares equal to "" in VB, so typed text is used when nothing
        ' is selected. Break_Time is a Byte, so text that is not a whole number from 0 to 255
        ' fails to convert. Selecting 15 gives 15 * 60 = 900 seconds.
        If ComboBox_Break_Minutess.SelectedItem = "" Then
            Break_Time = ComboBox_Break_Minutess.Text
        Else

            Break_Time = ComboBox_Break_Minutess.SelectedItem

        End If
        Break_Time_Seconds = Break_Time * 60

    End Sub

    Private Sub Start_Break_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Break.Click

        ' PerformClick from the hotkeys reaches this handler even when the button is hidden after
        ' starting, so this guard stops a second start.
        If Start_Break.Enabled = True And Start_Break.Visible = True Then

        Else
            Exit Sub
        End If

        Cursor_Position(Form.ActiveForm)

        ' A zero count leaves the timer off and the controls unchanged, so Start does nothing
        ' until a positive minute value has been chosen.
        If Break_Time_Seconds <= 0 Then
            Break_Timer1.Enabled = False
        Else

            Break_Time_Second_Left = Break_Time_Seconds
            Break_Timer1.Enabled = True
            ComboBox_Break_Minutess.Visible = False
            Minutes_Label.Visible = False
            Pause_Timer.Enabled = True
            Clear_Timer.Enabled = True
            Start_Break.Visible = False

            ' The start time is recorded only once, so pausing or clearing and then starting again
            ' keeps the first start. Microsoft.VisualBasic.Timer returns seconds since midnight.
            If Duration_Break_Started_Flag = False Then
                Duration_Break_Start = Microsoft.VisualBasic.Timer
                Duration_Break_Started_Flag = True
            End If

            ' Greet_Scroll adds one before it checks an item, so -1 makes the first greeting
            ' searched index 0.
            Scroll_Counter = -1


        End If

    End Sub

    Private Sub Break_Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Break_Timer1.Tick

        If Break_Time_Second_Left > 120 Then
            Me.BackColor = Green
        End If

        If Break_Time_Second_Left <= 120 Then
            Me.BackColor = Yellow
        End If

        ' This test runs after the yellow test, so a zero count ends red. For example, 121 seconds
        ' shows green and 120 shows yellow.
        If Break_Time_Second_Left = 0 Then
            Me.BackColor = Red
        End If


        ' TimeSerial wraps the seconds into hours, minutes and seconds, and the hours are folded
        ' back into minutes. For example, 754 seconds gives 12:34, and 3900 seconds gives 1:05:00,
        ' shown as 65:00.
        Break_Time_Display_Value = TimeSerial(0, 0, Break_Time_Second_Left) 'Enter the Secs in Time Serial to show the time
        Break_SecondValue = Second(Break_Time_Display_Value) 'Now extract only the seconds of the TimeSerial
        Break_MinuteValue = Hour(Break_Time_Display_Value) * 60 + Minute(Break_Time_Display_Value) 'Now extract the minutes of the Timeserial, with a whole hour as 60

        Big_Break_Time_Display.Text = Format(Break_MinuteValue, "00") & ":" & Format(Break_SecondValue, "00")


        ' The zero branches run after 00:00 has been drawn, and they skip the decrement, so the
        ' count never goes below zero.
        If Break_Time_Second_Left = 0 And Break_Clear_Flag = False Then
            Break_Timer1.Enabled = False

            ComboBox_Break_Minutess.Visible = True
            Minutes_Label.Visible = True
            Leave_Break_Timer()

        ElseIf Break_Time_Second_Left = 0 And Break_Clear_Flag = True Then

            ' This is the Clear path. It puts the controls back to their state before Start and
            ' stays on this form.
            Break_Timer1.Enabled = False
            ComboBox_Break_Minutess.Visible = True
            Minutes_Label.Visible = True
            Break_Clear_Flag = False
            Clear_Timer.Enabled = False
            Pause_Timer.Enabled = False
            Pause_Timer.ResetBackColor()
            Pause_Timer.ResetForeColor()
            Me.ResetMouseEventArgs()


            Start_Break.Visible = True

        Else

            If GreetingsOnOffB = False Then
                BigGreeting_BreakTimer.Visible = False
                Big_Break_Label.Visible = True
                Big_Break_Time_Display.Visible = True
            Else
                Big_Display_Alternate()
                Greet_Scroll()
            End If
            ' The voice check runs before the decrement, so it sees the same value that was drawn
            ' on this tick.
            Break_Voice_Timer()
            Break_Time_Second_Left = Break_Time_Second_Left - 1
        End If

    End Sub
    Private Sub Return_to_Shoot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Return_to_Shoot.Click

        Leave_Break_Timer()

    End Sub
    Private Sub Leave_Break_Timer()

        ' Zeroing the count first means a later tick of Break_Timer1 cannot count on. Form4 is
        ' shown before Me.Close.
        Break_Time_Second_Left = 0
        ComboBox_Break_Minutess.Visible = True
        Minutes_Label.Visible = True
        Pause_Timer.Text = "PAUSE (P)"
        Pause_Timer.ResetBackColor()
        Pause_Timer.ResetForeColor()
        Me.ResetMouseEventArgs()
        Pause_Flash_Timer2.Enabled = False
        Duration_Break_End = Microsoft.VisualBasic.Timer
        Form4.Show()
        Me.Close()

    End Sub

    Private Sub Clear_Timer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear_Timer.Click


        If Clear_Timer.Enabled = True And Clear_Timer.Visible = True Then

        Else

            Exit Sub

        End If

        ' The timer is enabled even when paused, so the cleared tick always runs. The Pause label
        ' is reset, which also stops the flash timer on its next tick.
        Break_Time_Second_Left = 0
        ComboBox_Break_Minutess.Visible = True
        Minutes_Label.Visible = True
        Break_Clear_Flag = True
        Pause_Timer.Text = "PAUSE (P)"
        Break_Timer1.Enabled = True

    End Sub


    Private Sub Pause_Timer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pause_Timer.Click

        If Pause_Timer.Enabled = True And Pause_Timer.Visible = True Then

        Else

            Exit Sub

        End If

        ' Pausing starts the flash timer. Un-pausing only changes the text, and
        ' Pause_Flash_Timer2_Tick watches that text to stop itself.
        If Break_Timer1.Enabled = True Then
            Break_Timer1.Enabled = False
            Pause_Timer.Text = "UN-PAUSE (P)"
            Pause_Flash_Timer2.Enabled = True
        Else
            Break_Timer1.Enabled = True
            Pause_Timer.Text = "PAUSE (P)"

        End If

    End Sub
    Private Sub Big_Display_Alternate()

        If Form1.ComboBox_Greeting_Seconds.Text = "10" Then


            ' The clock turns on at some seconds and off at others, and holds its state in
            ' between. With "10" on a countdown, seconds 59 to 51 show the greeting, 50 to 40 the
            ' clock, 39 to 31 the greeting, and so on. With "30", seconds 59 to 31 show the
            ' greeting and 30 to 0 the clock.
            If (Break_SecondValue = 10) Or (Break_SecondValue = 30) Or (Break_SecondValue = 50) Then
                ClockDisplayOnOff = True

            ElseIf (Break_SecondValue = 19) Or (Break_SecondValue = 39) Or (Break_SecondValue = 59) Then
                ClockDisplayOnOff = False

            End If
        ElseIf Form1.ComboBox_Greeting_Seconds.Text = "15" Then


            If (Break_SecondValue = 15) Or (Break_SecondValue = 45) Then

                ClockDisplayOnOff = True

            ElseIf (Break_SecondValue = 29) Or (Break_SecondValue = 59) Then

                ClockDisplayOnOff = False

            End If

        ElseIf Form1.ComboBox_Greeting_Seconds.Text = "30" Then

            If Break_SecondValue = 30 Then
                ClockDisplayOnOff = True
            ElseIf Break_SecondValue = 59 Then
                ClockDisplayOnOff = False
            End If

        End If

        If ClockDisplayOnOff = True Then
            BigGreeting_BreakTimer.Visible = False
            Big_Break_Label.Visible = True
            Big_Break_Time_Display.Visible = True

        Else
            BigGreeting_BreakTimer.Visible = True
            Big_Break_Label.Visible = False
            Big_Break_Time_Display.Visible = False
        End If
        ' This is True only on the tick where the clock first gives way to the greeting, so
        ' Greet_Scroll moves on one greeting per greeting period.
        If ClockDisplayOnOff = False And ClockDisplayOnOffLastTick = True Then
            Scroll_Counter_True = True
        Else
            Scroll_Counter_True = False
        End If

        ClockDisplayOnOffLastTick = ClockDisplayOnOff

    End Sub

    Private Sub Greet_Scroll()

        If Scroll_Counter_True = False Then

            Exit Sub

        End If


        ' The search wraps from index 5 back to 0 and stops at the next checked item. It needs
        ' Form1's list to have at least six items, with one of the first six checked.
        Do
            If Scroll_Counter = 5 Then
                Scroll_Counter = -1
            End If

            Scroll_Counter += 1


            If Scroll_Counter = -1 Then
                Scroll_Counter = 0
            End If


            If Form1.CheckedListBox_Greetings.GetItemChecked(Scroll_Counter) = True Then
                Exit Do
            End If
        Loop


        ' Index 0 through 5 selects My.Settings.Greeting1 through Greeting6.
        If Scroll_Counter + 1 = 1 Then
            BigGreeting_BreakTimer.Text = My.Settings.Greeting1
        ElseIf Scroll_Counter + 1 = 2 Then
            BigGreeting_BreakTimer.Text = My.Settings.Greeting2
        ElseIf Scroll_Counter + 1 = 3 Then
            BigGreeting_BreakTimer.Text = My.Settings.Greeting3
        ElseIf Scroll_Counter + 1 = 4 Then
            BigGreeting_BreakTimer.Text = My.Settings.Greeting4
        ElseIf Scroll_Counter + 1 = 5 Then
            BigGreeting_BreakTimer.Text = My.Settings.Greeting5
        ElseIf Scroll_Counter + 1 = 6 Then
            BigGreeting_BreakTimer.Text = My.Settings.Greeting6
        End If


    End Sub

    Private Sub EscapeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EscapeButton.Click

        ' The MsgBoxResult is stored as a string and then compared with vbYes. End stops the whole
        ' program, not just this form.
        EscapeHandler = MsgBox("Do you want to end the timer program?", vbYesNo, "Timer Terminate Warning")
        If EscapeHandler = vbYes Then
            End
        End If

    End Sub

    Private Sub Break_Voice_Timer()

        ' Each cue fires ten seconds before a mark. For example, 910 = 15 * 60 + 10, and 130 is
        ' ten seconds before two minutes.
        If Break_Time_Second_Left = 910 Then
            Voice("B15")
        ElseIf Break_Time_Second_Left = 610 Then
            Voice("B10")
        ElseIf Break_Time_Second_Left = 310 Then
            Voice("B5")
        ElseIf Break_Time_Second_Left = 130 Then
            Voice("B2")
        End If

    End Sub

    Private Sub Pause_Flash_Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pause_Flash_Timer2.Tick

        If Pause_Timer.Text = "PAUSE (P)" Then
            Pause_Flash_Timer2.Enabled = False
            Pause_Timer.ResetBackColor()
            Pause_Timer.ResetForeColor()
            Me.ResetMouseEventArgs()
            Exit Sub

        End If


        ' On each tick the button swaps between blue on white and black on white, which makes it
        ' flash while paused.
        If Pause_Timer.ForeColor = Drawing.Color.Black Then
            Pause_Timer.BackColor = Drawing.Color.Blue
            Pause_Timer.ForeColor = Drawing.Color.White
            Me.ResetMouseEventArgs()
        Else
            Pause_Timer.BackColor = Drawing.Color.White
            Pause_Timer.ForeColor = Drawing.Color.Black
            Me.ResetMouseEventArgs()
        End If

    End Sub
End Class
