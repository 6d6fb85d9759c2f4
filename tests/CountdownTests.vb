''' <summary>The start time of the next line and its countdown (Form1, Form3), greetings and Escape.</summary>
Public Class CountdownTests
    ''' <summary>Picks the start time "3:00 PM" on a clock at about noon and starts the countdown.</summary>
    Private Shared Sub StartCountdown()
        Ui.Midday()
        Ui.Run(Sub()
                   Forms.Form1.ComboBox_Start_Time.SelectedItem = "3:00 PM"
                   Forms.Form1.Start_Shoot_Countdown.PerformClick()
               End Sub)
        ' Callers go on to use Form3's controls right after this, so Form3 has to be the screen
        ' shown by then.
        Ui.Shown(Function() Forms.Form3)
    End Sub

    <Fact>
    Public Sub StartTimeShowsTheTimeLeftAndTheCountdownOpens()
        Ui.Home()
        Ui.Midday()
        Dim picked = Ui.Run(Function()
                                ' Microsoft.VisualBasic.Timer gives seconds since midnight. It is
                                ' read once before and once after the selection, so the two
                                ' readings bracket the moment the label was worked out.
                                Dim before = Microsoft.VisualBasic.Timer
                                Forms.Form1.ComboBox_Start_Time.SelectedItem = "4:00 PM"
                                ' 16 * 3600 is 4:00 PM in seconds. At exactly noon (43200 s) the
                                ' time left is 57600 - 43200 = 14400 s.
                                Return {Forms.Form1.Calculated_TTS_Label.Text, CStr(16 * 3600 - before), CStr(16 * 3600 - Microsoft.VisualBasic.Timer)}
                            End Function)
        ' CInt rounds each reading to whole seconds, so 14400 s becomes "SHOOT WILL BEGIN IN:
        ' 4:00:00", hours without a leading zero.
        Dim possible = picked.Skip(1).Select(Function(left) TimeSpan.FromSeconds(CInt(CDbl(left)))).
            Select(Function(left) String.Format("SHOOT WILL BEGIN IN: {0}:{1:00}:{2:00}", left.Hours, left.Minutes, left.Seconds))
        ' The label must equal one of the two candidates, which covers a second boundary passing
        ' while the item is being selected.
        Assert.Contains(picked(0), possible)
        Ui.Post(Sub() Forms.Form1.ComboBox_Start_Time.SelectedItem = "7:00 AM")
        ' 7:00 AM lies before the noon clock, so selecting it brings up a message that is answered
        ' with OK.
        Assert.EndsWith(": The time you select must be later than the present time of day", Ui.Answer("OK"))
        StartCountdown()
        ' Like "#:##:##" needs one digit, a colon and two pairs of digits, such as "2:59:58", so a
        ' blank or unformatted display does not satisfy the wait.
        Ui.WaitFor(Function() Forms.Form3.TimeTillShootDisplay.Text Like "#:##:##")
        ' Form1 is expected to be hidden while the countdown is on screen.
        Assert.False(Ui.Run(Function() Forms.Form1.Visible))
        ' Returning to the menu and starting again checks that the countdown can be reached a
        ' second time after it has been left once.
        Ui.Run(Sub() Forms.Form3.ReturnToMenu.PerformClick())
        Ui.Shown(Function() Forms.Form1)
        StartCountdown()
        ' Tournament_Timer leads from the countdown straight on to the shooting timer, Form4.
        Ui.Run(Sub() Forms.Form3.Tournament_Timer.PerformClick())
        Ui.Shown(Function() Forms.Form4)
    End Sub

    <Fact>
    Public Sub CountdownVoiceCuesPlayAtSixtyFortyFiveThirtyFifteenTenAndFiveMinutes()
        Ui.Home()
        StartCountdown()
        Dim cues = Ui.RecordCues(Function() Forms.Form3.TimeTillShootDisplay, "C5")
        Ui.Run(Sub() Ui.Fast(Forms.Form3))
        ' The clock is moved on to a moment before each cue.
        For Each minutes In {60, 45, 30, 15, 10, 5}
            ' The count is taken before each clock move, so the wait can tell a new cue from the
            ' ones already recorded.
            Dim count = cues.Count
            Dim cue = minutes * 60
            ' The time left is set three seconds above the cue. For 60 minutes that is 3603 s, so
            ' the count has to pass 3600 s, and the display reads 1:00:00 when the cue sounds.
            Ui.Run(Sub() Time_Till_Shoot_Begins = cue + 3)
            Ui.WaitFor(Function() cues.Count > count)
        Next
        ' Exactly six entries in this order means each cue played once, at the H:MM:SS of its own
        ' minute mark.
        Assert.Equal({"1:00:00", "0:45:00", "0:30:00", "0:15:00", "0:10:00", "0:05:00"}, cues)
    End Sub

    <Fact>
    Public Sub GreetingScrollPicksTheNextTickedGreetingAndWraps()
        Ui.Home()
        Settings.Greeting2 = "TWO"
        Settings.Greeting5 = "FIVE"
        Ui.Run(Sub()
                   ' Indexes are zero-based, so 1 and 4 tick the second and fifth greetings, the
                   ' ones set to TWO and FIVE above.
                   Forms.Form1.CheckedListBox_Greetings.SetItemChecked(1, True)
                   Forms.Form1.CheckedListBox_Greetings.SetItemChecked(4, True)
                   Forms.Form1.ShowGreetingYesNoComboBox.SelectedItem = "YES"
               End Sub)
        Try
            StartCountdown()
            Dim countdown = Ui.Record(Function() Forms.Form3.BigGreeting_TTS)
            Ui.Run(Sub() Ui.Fast(Forms.Form3))
            Ui.WaitFor(Function() countdown.Count >= 3)
            ' Only two greetings are ticked, so after FIVE the scroll wraps back to TWO.
            Assert.Equal({"TWO", "FIVE", "TWO"}, countdown.Take(3))
            MakeupAndBreakTests.OpenBreak("05")
            ' The break timer, Form5, must scroll the same ticked greetings in the same order.
            Dim break = Ui.Record(Function() Forms.Form5.BigGreeting_BreakTimer)
            Ui.Run(Sub() Ui.Press(Forms.Form5, Keys.S))
            Ui.WaitFor(Function() break.Count >= 3)
            Assert.Equal({"TWO", "FIVE", "TWO"}, break.Take(3))
        Finally
            ' This runs in Finally so that the ticks and YES do not carry into other tests, even
            ' when an assertion fails.
            Ui.Run(Sub()
                       Forms.Form1.CheckedListBox_Greetings.SetItemChecked(1, False)
                       Forms.Form1.CheckedListBox_Greetings.SetItemChecked(4, False)
                       Forms.Form1.ShowGreetingYesNoComboBox.SelectedItem = "NO"
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub EscapeAsksOnEachTimerScreenAndNoKeepsItRunning()
        ' Presses Escape on the given screen, checks the warning text, answers No and expects the
        ' screen to stay visible. It returns whether the screen holds the focus, which only the
        ' Form4 call checks.
        Dim escape = Function(screen As Func(Of Form))
                         Ui.Post(Sub() Ui.Press(screen(), Keys.Escape))
                         Assert.Equal("Timer Terminate Warning: Do you want to end the timer program?", Ui.Answer("No"))
                         Assert.True(Ui.Run(Function() screen().Visible))
                         Return Ui.Run(Function() screen().ContainsFocus)
                     End Function
        Ui.Home()
        StartCountdown()
        escape(Function() Forms.Form3)
        ' After No, the countdown's own timer is still enabled.
        Assert.True(Ui.Run(Function() Forms.Form3.TTS_Countdown_Timer.Enabled))
        Ui.Home()
        ' SETUP opens Form4 directly from the menu.
        Ui.Run(Sub() Forms.Form1.SETUP.PerformClick())
        Ui.Shown(Function() Forms.Form4)
        ' With its count running, the shooting timer takes the focus back for its keys.
        Ui.Run(Sub() Ui.Press(Forms.Form4, Keys.S))
        Assert.True(escape(Function() Forms.Form4))
        MakeupAndBreakTests.OpenBreak("05")
        escape(Function() Forms.Form5)
        Ui.Home()
        Ui.OpenTimer()
        Ui.Post(Sub() Ui.Press(Forms.Form4, Keys.M))
        ' M on the shooting timer opens the makeup dialog, and S in the dialog opens Form2.
        Ui.Shown(Function() Forms.Makeup_Startup)
        Ui.Run(Sub() Ui.Press(Forms.Makeup_Startup, Keys.S))
        Ui.Shown(Function() Forms.Form2)
        escape(Function() Forms.Form2)
        ' The check accepts either of Form2's two timers as the one still running after No.
        Assert.True(Ui.Run(Function() Forms.Form2.Makeup_Online_Timer.Enabled OrElse Forms.Form2.Makeup_Shoot_Timer.Enabled))
    End Sub
End Class
