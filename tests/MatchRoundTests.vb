''' <summary>The match round (Match_Round): two archers, three arrows each, after a lead-in.</summary>
Public Class MatchRoundTests
    Private Shared Sub OpenMatch()
        Ui.Home()
        Ui.Run(Sub() Forms.Form1.MatchRoundButton.PerformClick())
        Ui.Shown(Function() Forms.Match_Round)
    End Sub

    <Fact>
    Public Sub ArchersAlternateThreeArrowsEachThenFinished()
        OpenMatch()
        ' The label before the first shot is read here and placed in front of the recorded labels
        ' in the check below.
        Dim first = Ui.Run(Function() Ui.Fold(Forms.Match_Round.Archer_Arrow_Label.Text))
        Dim shooters = Ui.Record(Function() Forms.Match_Round.Archer_Arrow_Label)
        Dim shown = Ui.Record(Function() Forms.Match_Round.Shooting_Time_Display1)
        Ui.Run(Sub() Ui.Fast(Forms.Match_Round))
        ' Six presses of S give three arrows for each of the two archers. Each press waits until
        ' Start or Clear is visible again before the next.
        For shot = 1 To 6
            Ui.Run(Sub() Ui.Press(Forms.Match_Round, Keys.S))
            Ui.WaitFor(Function() Forms.Match_Round.Start_Timer.Visible OrElse Forms.Match_Round.Clear_Button.Visible)
        Next
        ' The lead-in counts down from 0:10.
        Assert.Equal({"0:10", "0:09"}, shown.Take(2))
        ' After 0:01 of the lead-in the display jumps to 0:30, the shooting time of one arrow.
        Assert.Equal({"0:01", "0:30"}, shown.Skip(shown.IndexOf("0:01")).Take(2))
        ' Distinct drops repeated label texts, leaving the order in which each archer and arrow
        ' first appeared.
        Assert.Equal({"ARCHER 1 ARROW 1", "ARCHER 2 ARROW 1", "ARCHER 1 ARROW 2", "ARCHER 2 ARROW 2", "ARCHER 1 ARROW 3", "ARCHER 2 ARROW 3"},
                     {first}.Concat(shooters).Distinct())
        Assert.Equal("FINISHED", shown.Last())
        ' C resets the round to its start: lead-in 0:10, archer 1 arrow 1, and Start visible.
        Ui.Run(Sub() Ui.Press(Forms.Match_Round, Keys.C))
        Assert.Equal("0:10 ARCHER 1 ARROW 1 True", Ui.Run(Function() Forms.Match_Round.Shooting_Time_Display1.Text & " " &
            Ui.Fold(Forms.Match_Round.Archer_Arrow_Label.Text) & " " & Forms.Match_Round.Start_Timer.Visible))
        Ui.Run(Sub() Forms.Match_Round.Return_to_Menu.PerformClick())
        Ui.Shown(Function() Forms.Form1)
    End Sub

    <Fact>
    Public Sub NextGoesStraightToTheNextArcherPauseHoldsAndRestartGoesBack()
        OpenMatch()
        ' Before Start, P and N start no timer.
        Assert.Equal("False False True", Ui.Run(Function()
                                                    Ui.Press(Forms.Match_Round, Keys.P)
                                                    Ui.Press(Forms.Match_Round, Keys.N)
                                                    Return String.Join(" ", Forms.Match_Round.Match_Online_Timer.Enabled,
                                                                       Forms.Match_Round.Match_Shooting_Timer.Enabled, Forms.Match_Round.Start_Timer.Visible)
                                                End Function))
        Ui.Run(Sub() Ui.Press(Forms.Match_Round, Keys.S))
        Ui.WaitFor(Function() Forms.Match_Round.Next_Line.Enabled)
        ' Next in the lead-in ends the lead-in, and archer 1 still shoots the full time.
        Ui.Run(Sub() Ui.Press(Forms.Match_Round, Keys.N))
        ' 0:29 is one tick below the full 30 s, so skipping the lead-in took no time from archer
        ' 1.
        Ui.WaitFor(Function() Forms.Match_Round.Shooting_Time_Display1.Text = "0:29")
        Assert.Equal("ARCHER 1 ARROW 1", Ui.Run(Function() Ui.Fold(Forms.Match_Round.Archer_Arrow_Label.Text)))
        Ui.WaitFor(Function() Forms.Match_Round.Next_Line.Enabled)
        ' N during shooting passes straight on to archer 2.
        Ui.Run(Sub() Ui.Press(Forms.Match_Round, Keys.N))
        Ui.WaitFor(Function() Forms.Match_Round.Archer_Arrow_Label.Text.StartsWith("ARCHER 2"))
        Dim running = Ui.Run(Function()
                                 ' Read right after N: the shooting timer is running and Start is
                                 ' hidden.
                                 Dim afterNext = Forms.Match_Round.Match_Shooting_Timer.Enabled & " " & Forms.Match_Round.Start_Timer.Visible
                                 Ui.Press(Forms.Match_Round, Keys.P)
                                 Dim whilePaused = Forms.Match_Round.Match_Shooting_Timer.Enabled & " " & Forms.Match_Round.Pause.Text
                                 Ui.Press(Forms.Match_Round, Keys.P)
                                 Return afterNext & " " & whilePaused & " " & Forms.Match_Round.Match_Shooting_Timer.Enabled
                             End Function)
        ' While paused, the shooting timer is off and the button reads UN-PAUSE (P); once
        ' unpaused, the timer is on again.
        Assert.Equal("True False False UN-PAUSE (P) True", running)
        Ui.Post(Sub() Ui.Press(Forms.Match_Round, Keys.R))
        ' No keeps the timer running and must give the focus back to Match_Round, so that its keys
        ' still work.
        Ui.Answer("No")
        Assert.Equal("True True", Ui.Run(Function() Forms.Match_Round.Match_Shooting_Timer.Enabled & " " & Forms.Match_Round.ContainsFocus))
        Ui.Post(Sub() Ui.Press(Forms.Match_Round, Keys.R))
        ' Yes stops the shooting timer and puts the round back at the lead-in for archer 1 arrow
        ' 1, with Start shown.
        Assert.Equal("Line Restart Warning: Confirm Line Restart", Ui.Answer("Yes"))
        Assert.Equal("False 0:10 ARCHER 1 ARROW 1 True", Ui.Run(Function() Forms.Match_Round.Match_Shooting_Timer.Enabled & " " & Forms.Match_Round.Shooting_Time_Display1.Text & " " &
            Ui.Fold(Forms.Match_Round.Archer_Arrow_Label.Text) & " " & Forms.Match_Round.Start_Timer.Visible))
    End Sub
End Class
