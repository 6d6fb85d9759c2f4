''' <summary>The makeup end (Makeup_Startup, Form2) and the break timer (Form5), both opened from Form4.</summary>
Public Class MakeupAndBreakTests
    <Fact>
    Public Sub MakeupEndCountsItsShareOfTheEndThenTheDialogComesBack()
        Ui.Home()
        Ui.OpenTimer()
        ' Recording begins before the makeup screen opens, so the first value Form2 shows is in
        ' the list.
        Dim shown = Ui.Record(Function() Forms.Form2.Shooting_Time_Display)
        Ui.Post(Sub() Ui.Press(Forms.Form4, Keys.M))
        Ui.Shown(Function() Forms.Makeup_Startup)
        Ui.Run(Sub()
                   ' D2 picks two makeup arrows, which the 80 s checked below depends on.
                   Ui.Press(Forms.Makeup_Startup, Keys.D2)
                   Forms.Makeup_Startup.OnlineRadioButton1.Checked = True
                   Ui.Press(Forms.Makeup_Startup, Keys.S)
               End Sub)
        ' The dialog lets go of the screen, so that Form2 takes the keys.
        Ui.WaitFor(Function() Ui.PostedStepEnded())
        ' 120 s an end for 3 arrows, so 2 arrows have 80 s.
        Ui.WaitFor(Function() shown.Contains("1:20"))
        ' With no online time, shooting starts at once on green.
        Assert.Equal("MAKEUP ARROWS - 2 LimeGreen", Ui.Run(Function() Forms.Form2.End_Display.Text & " " & Forms.Form2.Line_Display.Text & " " & Forms.Form2.BackColor.Name))
        Ui.Run(Sub()
                   ' After N the display is expected to go from 1:20 to 0:01 and 0:00, and then
                   ' the dialog to come back.
                   Ui.Press(Forms.Form2, Keys.N)
                   Ui.Fast(Forms.Form2)
               End Sub)
        Ui.WaitFor(Function() Forms.Makeup_Startup.Visible)
        ' Only these three values may follow 1:20, so no other second of the count may be recorded
        ' between 1:20 and 0:01.
        Assert.Equal({"1:20", "0:01", "0:00"}, shown.Skip(shown.IndexOf("1:20")))
        ' A second makeup from the dialog that came back leaves the screen to its count.
        Ui.Run(Sub() Ui.Press(Forms.Makeup_Startup, Keys.S))
        ' S hides the dialog again, so Form2 counts with nothing in front of it.
        Assert.False(Ui.Run(Function() Forms.Makeup_Startup.Visible))
        Ui.Run(Sub() Ui.Press(Forms.Form2, Keys.N))
        Ui.WaitFor(Function() Forms.Makeup_Startup.Visible)
        ' X ends the makeup path: Form4 is back, and no Form2 is left among the open forms.
        Ui.Run(Sub() Ui.Press(Forms.Makeup_Startup, Keys.X))
        Ui.Shown(Function() Forms.Form4)
        Assert.False(Ui.Run(Function() Application.OpenForms.OfType(Of Form2)().Any()))
    End Sub

    ''' <summary>Opens the break timer from the shooting timer, with its timers shortened.</summary>
    Friend Shared Sub OpenBreak(ByVal minutes As String)
        ' Starting from the menu each time lets other tests call this after their own screens have
        ' run.
        Ui.Home()
        Ui.OpenTimer()
        Ui.Run(Sub() Forms.Form4.Break_Timer.PerformClick())
        Ui.Shown(Function() Forms.Form5)
        Ui.Run(Sub()
                   ' minutes must match an item text of the combo box, which is written with two
                   ' digits such as "05".
                   Forms.Form5.ComboBox_Break_Minutess.SelectedItem = minutes
                   Ui.Fast(Forms.Form5)
               End Sub)
    End Sub

    <Fact>
    Public Sub BreakCountsGreenThenYellowFromTwoMinutesAndReturnsAtZero()
        OpenBreak("05")
        Dim shown = Ui.Record(Function() Forms.Form5.Big_Break_Time_Display, Function() Forms.Form5)
        Ui.Run(Sub() Ui.Press(Forms.Form5, Keys.S))
        Ui.Shown(Function() Forms.Form4)
        ' The first recorded value is the full five minutes on green, in the form text@colour.
        Assert.Equal("05:00@LimeGreen", shown.First())
        ' The colour turns yellow at exactly 02:00; the second before it, 02:01, is still green.
        Assert.Equal({"02:01@LimeGreen", "02:00@Yellow"}, shown.Skip(shown.IndexOf("02:01@LimeGreen")).Take(2))
        ' At zero the display ends on red, and the break screen hands back to Form4.
        Assert.Equal("00:00@Red", shown.Last())
        ' Duration_Break_End less Duration_Break_Start is expected to lie between 0 and 60.
        Dim breakTook = Ui.Run(Function() Duration_Break_End - Duration_Break_Start)
        Assert.InRange(breakTook, 0, 60)
    End Sub

    <Fact>
    Public Sub BreakVoiceCuesPlayTenSecondsBeforeFifteenTenFiveAndTwoMinutes()
        OpenBreak("20")
        Dim cues = Ui.RecordCues(Function() Forms.Form5.Big_Break_Time_Display, "B2")
        Ui.Run(Sub() Ui.Press(Forms.Form5, Keys.S))
        Ui.Shown(Function() Forms.Form4)
        ' Each cue comes ten seconds before a whole minute mark, 15:10 for 15:00 and so on, and a
        ' 20-minute break passes all four.
        Assert.Equal({"15:10", "10:10", "05:10", "02:10"}, cues)
    End Sub

    <Fact>
    Public Sub BreakPausesAndClearsAndStaysOnTheBreakScreen()
        OpenBreak("01")
        Dim paused = Ui.Run(Function()
                                Ui.Press(Forms.Form5, Keys.S)
                                ' The first P pauses right after S, so Break_Timer1 reads disabled
                                ' and the button offers UN-PAUSE (P). The second P starts the
                                ' timer again.
                                Ui.Press(Forms.Form5, Keys.P)
                                Dim whilePaused = Forms.Form5.Break_Timer1.Enabled & " " & Forms.Form5.Pause_Timer.Text
                                Ui.Press(Forms.Form5, Keys.P)
                                Return whilePaused & " " & Forms.Form5.Break_Timer1.Enabled
                            End Function)
        Assert.Equal("False UN-PAUSE (P) True", paused)
        ' C clears the break: Start_Break shows again, while Form5 stays up with its timer off and
        ' Form4 hidden.
        Ui.Run(Sub() Ui.Press(Forms.Form5, Keys.C))
        Ui.WaitFor(Function() Forms.Form5.Start_Break.Visible)
        Assert.Equal("True False False", Ui.Run(Function() String.Join(" ", Forms.Form5.Visible, Forms.Form5.Break_Timer1.Enabled, Forms.Form4.Visible)))
    End Sub
End Class
