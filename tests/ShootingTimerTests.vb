''' <summary>The shooting timer (Form4): walk-up and shooting counts, lines, ends and end times.</summary>
Public Class ShootingTimerTests
    ''' <summary>Presses S and waits until the end is over and its next line or FINISHED is shown.</summary>
    Private Shared Sub ShootEnd()
        Ui.Run(Sub() Ui.Press(Forms.Form4, Keys.S))
        ' The end is over once Return_to_Menu shows and AorB_Timer has stopped.
        Ui.WaitFor(Function() Forms.Form4.Return_to_Menu.Visible AndAlso Not Forms.Form4.AorB_Timer.Enabled)
    End Sub

    ''' <summary>Presses S, then N as soon as each line of the end offers it.</summary>
    Private Shared Sub JumpThroughEnd(ByVal lines As Integer, Optional ByVal beforeStart As Action = Nothing)
        Ui.Run(Sub()
                   ' beforeStart runs just before S in the same call, so any values it sets are in
                   ' place when the end starts timing.
                   If beforeStart IsNot Nothing Then beforeStart()
                   Ui.Press(Forms.Form4, Keys.S)
               End Sub)
        For line = 1 To lines
            ' One N is pressed for each line, and waiting for Next_Line keeps each N from arriving
            ' before the line offers it.
            Ui.WaitFor(Function() Forms.Form4.Next_Line.Enabled)
            Ui.Run(Sub() Ui.Press(Forms.Form4, Keys.N))
        Next
        Ui.WaitFor(Function() Forms.Form4.Return_to_Menu.Visible AndAlso Not Forms.Form4.AorB_Timer.Enabled)
    End Sub

    ''' <summary>The label above the count, with spaces folded.</summary>
    Private Shared Function LineAndEnd() As String
        Return Ui.Run(Function() Ui.Fold(Forms.Form4.Line_End_Label.Text))
    End Function

    <Fact>
    Public Sub SStartsTheWalkUpThenTheShootingCountForEachLineOfTheEnd()
        Ui.Home()
        ' Each entry is Form4's text and back colour as text@colour, as the checks below show.
        Dim shown = Ui.Record(Function() Forms.Form4.Shooting_Time_Display, Function() Forms.Form4)
        Ui.OpenTimer()
        Assert.Equal("LINE- A PRACTICE- 1", LineAndEnd())
        ShootEnd()
        ' Searching from index 1 skips line A's walk-up at index 0, so lineB is where line B's
        ' 0:20 walk-up begins.
        Dim lineB = shown.IndexOf("0:20@Red", 1)
        Assert.Equal("0:20@Red", shown(0))
        ' Line A's shooting count starts on green at 1:00 and turns yellow by 0:30.
        Assert.True(shown.IndexOf("1:00@LimeGreen") > 0 AndAlso shown.IndexOf("0:30@Yellow") > shown.IndexOf("1:00@LimeGreen"))
        ' Line B's walk-up comes after line A's yellow, and line B then counts down to 0:00 on
        ' yellow.
        Assert.True(lineB > shown.IndexOf("0:30@Yellow") AndAlso shown.IndexOf("0:00@Yellow", lineB) > lineB)
        ' The display ends on the letter of the next line up, A, with no time.
        Assert.Equal("A", shown.Last().Split("@"c)(0))
        ' The screen turns red, and the label moves on to the second practice end.
        Ui.WaitFor(Function() Forms.Form4.BackColor = Color.Red)
        Assert.Equal("LINE- A PRACTICE- 2", LineAndEnd())
    End Sub

    ''' <summary>
    ''' With alternate YES, the line that shot second in end 1 shoots first in end 2; with NO, each
    ''' end keeps the same order. B / 2 puts B or 2 first in end 1, and single line gives line A
    ''' only.
    ''' </summary>
    <Theory>
    <InlineData("YES", "A & B", "A / 1", "NO", "A 1,B 1,B 2,A 2")>
    <InlineData("NO", "A & B", "A / 1", "NO", "A 1,B 1,A 2,B 2")>
    <InlineData("YES", "1 & 2", "A / 1", "NO", "1 1,2 1,2 2,1 2")>
    <InlineData("NO", "1 & 2", "A / 1", "NO", "1 1,2 1,1 2,2 2")>
    <InlineData("YES", "A & B", "B / 2", "NO", "B 1,A 1,A 2,B 2")>
    <InlineData("NO", "A & B", "B / 2", "NO", "B 1,A 1,B 2,A 2")>
    <InlineData("YES", "1 & 2", "B / 2", "NO", "2 1,1 1,1 2,2 2")>
    <InlineData("NO", "1 & 2", "B / 2", "NO", "2 1,1 1,2 2,1 2")>
    <InlineData("NO", "A & B", "A / 1", "YES", "A 1,A 2")>
    Public Sub LinesFollowTheAlternateDesignatorAndUpFirstRules(alternate As String, designators As String, upFirst As String, singleLine As String, expected As String)
        Ui.Home()
        Ui.Run(Sub()
                   Dim form = Forms.Form1
                   ' Practice is off and there are two ends, so the two JumpThroughEnd calls shoot
                   ' the whole round and FINISHED follows.
                   form.ComboBox_Practice_YN.SelectedItem = "NO"
                   form.ComboBox_Ends.SelectedItem = "2"
                   form.ComboBox_Minutes.SelectedItem = "1"
                   form.ComboBox_OnlineTime.SelectedItem = "10"
                   form.ComboBox_Single_Line.SelectedItem = singleLine
                   form.AorBup_ComboBox.SelectedItem = upFirst
                   form.ComboBox_Alternate.SelectedItem = alternate
                   form.ComboBox_AB12.SelectedItem = designators
               End Sub)
        Dim lines = Ui.Record(Function() Forms.Form4.Line_End_Label)
        Ui.OpenTimer()
        ' One line per end with single line, two otherwise.
        JumpThroughEnd(If(singleLine = "YES", 1, 2))
        JumpThroughEnd(If(singleLine = "YES", 1, 2))
        ' Each pair such as "A 1" becomes "LINE- A END- 1".
        Dim expectedLines = expected.Split(","c).Select(Function(line) "LINE- " & line.Split(" "c)(0) & " END- " & line.Split(" "c)(1))
        ' Only the first labels are compared, as many as are expected.
        Assert.Equal(expectedLines, lines.Take(expectedLines.Count()))
        Assert.Equal("FINISHED", Ui.Run(Function() Forms.Form4.Shooting_Time_Display.Text))
    End Sub

    <Fact>
    Public Sub PracticeEndsHandOverToScoringEndsThenFinished()
        Ui.Home()
        Ui.Run(Sub()
                   ' Two scoring ends plus one practice end make three ends of two lines each.
                   Forms.Form1.ComboBox_Ends.SelectedItem = "2"
                   Forms.Form1.ComboBox_Practice.SelectedItem = "1"
               End Sub)
        Dim lines = Ui.Record(Function() Forms.Form4.Line_End_Label)
        Ui.OpenTimer()
        For practiceAndScoringEnds = 1 To 3
            JumpThroughEnd(2)
        Next
        ' Practice shoots A then B, and end 1 starts again with A. End 2 then starts with B, so
        ' the practice end does not count toward the alternation.
        Assert.Equal({"LINE- A PRACTICE- 1", "LINE- B PRACTICE- 1", "LINE- A END- 1", "LINE- B END- 1", "LINE- B END- 2", "LINE- A END- 2"}, lines.Take(6))
        ' After the last end, Start is hidden.
        Assert.Equal("FINISHED False", Ui.Run(Function() Forms.Form4.Shooting_Time_Display.Text & " " & Forms.Form4.Start_Timer.Visible))
        ' Without practice ends the timer opens at the starting end.
        Ui.Home()
        ' Starting end 3 is taken as the first end when the timer opens.
        Ui.Run(Sub() Forms.Form1.ComboBox_Starting_End.SelectedItem = "3")
        Ui.OpenTimer()
        Assert.Equal("LINE- A END- 3", LineAndEnd())
    End Sub

    <Fact>
    Public Sub NextLinePauseAndRestartLine()
        Ui.Home()
        Ui.Run(Sub() Forms.Form1.SETUP.PerformClick())
        Ui.Shown(Function() Forms.Form4)
        Ui.Run(Sub() Ui.Press(Forms.Form4, Keys.S))
        Ui.WaitFor(Function() Forms.Form4.Next_Line.Enabled)
        Dim paused = Ui.Run(Function()
                                Ui.Press(Forms.Form4, Keys.P)
                                ' Pause during the walk-up stops Online_Timer, and the button
                                ' reads UN-PAUSE (P). A second press restarts the timer and puts
                                ' back PAUSE (P).
                                Dim whilePaused = Forms.Form4.Online_Timer.Enabled & " " & Forms.Form4.Pause.Text
                                Ui.Press(Forms.Form4, Keys.P)
                                Return whilePaused & " " & Forms.Form4.Online_Timer.Enabled & " " & Forms.Form4.Pause.Text
                            End Function)
        Assert.Equal("False UN-PAUSE (P) True PAUSE (P)", paused)
        Ui.Run(Sub() Ui.Press(Forms.Form4, Keys.N))
        ' N moves to line B, whose walk-up timer starts.
        Ui.WaitFor(Function() Forms.Form4.Online_Timer.Enabled AndAlso Forms.Form4.Line_End_Label.Text.StartsWith("LINE- B"))
        Ui.Post(Sub() Ui.Press(Forms.Form4, Keys.R))
        Assert.Equal("Line Restart Warning: Confirm Line Restart", Ui.Answer("No"))
        ' The keys reach the timer again only if it holds the focus.
        Assert.Equal("True True", Ui.Run(Function() Forms.Form4.Online_Timer.Enabled & " " & Forms.Form4.ContainsFocus))
        ' Yes stops both timers and shows the full 0:20 walk-up of the same line, B of practice 1,
        ' with Start shown.
        Ui.Post(Sub() Ui.Press(Forms.Form4, Keys.R))
        Ui.Answer("Yes")
        Assert.Equal("False False 0:20 True LINE- B PRACTICE- 1", Ui.Run(Function() String.Join(" ", Forms.Form4.Online_Timer.Enabled, Forms.Form4.Shooting_Timer.Enabled,
                                                                        Forms.Form4.Shooting_Time_Display.Text, Forms.Form4.Start_Timer.Visible)) & " " & LineAndEnd())
    End Sub

    <Fact>
    Public Sub EndTimeLabelShowsThePreviousAndAverageEndTimesLessBreaks()
        Ui.Home()
        Ui.OpenTimer()
        ' The first end the timer opens on is practice, and it is shot before any time is set.
        JumpThroughEnd(2)
        ' The first end took 300 s with a 60 s break in it; the second took 200 s.
        Dim labels As New List(Of String)
        ' 300 s less the 60 s break is 240 s, shown as 04:00. The next end is 200 s, shown as
        ' 03:20, and the average of 240 and 200 is 220 s, shown as 03:40.
        For Each took In {300, 200}
            Dim endTook = took
            JumpThroughEnd(2, Sub()
                                  ' Break start and end differ by 60 and are set only before the
                                  ' 300 s end.
                                  If endTook = 300 Then Duration_Break_Start = 1000 : Duration_Break_End = 1060
                                  ' Duration_Start is moved back by endTook seconds, so the end
                                  ' appears to have lasted that long.
                                  Duration_Start = CInt(Microsoft.VisualBasic.Timer) - endTook
                              End Sub)
            labels.Add(Ui.Run(Function() Forms.Form4.Duration_Label.Text))
        Next
        Assert.Equal({"PREVIOUS END TIME: 04:00 / AVERAGE END TIME: 04:00", "PREVIOUS END TIME: 03:20 / AVERAGE END TIME: 03:40"}, labels)
    End Sub

    <Fact>
    Public Sub ExitInPracticeResetsAndExitBeforeTheLastEndAsksWhetherToKeepTheCurrentEnd()
        ' The starting end that the setup menu is given back, and whether it may turn practice on.
        Dim setupEnd = Function() Ui.Run(Function() String.Join(" ", Starting_End, Forms.Form1.ComboBox_Starting_End.Text, Early_Timer_Exit, Forms.Form1.ComboBox_Practice_YN.Enabled))
        Ui.Home()
        Ui.OpenTimer()
        ' No question is answered after this exit from practice, because the menu is expected back
        ' at once.
        Ui.Post(Sub() Forms.Form4.Return_to_Menu.PerformClick())
        Ui.Shown(Function() Forms.Form1)
        ' Practice left unshot there is not carried into a shoot without practice ends.
        Ui.Run(Sub()
                   ' Practice is off with 5 ends, so after two ends are shot the exit comes before
                   ' the last end.
                   Forms.Form1.ComboBox_Practice_YN.SelectedItem = "NO"
                   Forms.Form1.ComboBox_Ends.SelectedItem = "5"
               End Sub)
        Ui.OpenTimer()
        JumpThroughEnd(2)
        ' The second end is given 300 s.
        JumpThroughEnd(2, Sub() Duration_Start = CInt(Microsoft.VisualBasic.Timer) - 300)
        Ui.Post(Sub() Forms.Form4.Return_to_Menu.PerformClick())
        ' Cancel leaves Form4 open on the same end.
        Assert.StartsWith("Early Exit from Timer: You are returning to the SetUp screen before the last end", Ui.Answer("Cancel"))
        Assert.True(Ui.Run(Function() Forms.Form4.Visible))
        Ui.Post(Sub() Forms.Form4.Return_to_Menu.PerformClick())
        Ui.Answer("Yes")
        Ui.Shown(Function() Forms.Form1)
        ' Starting end 3 appears in both value and combo, Early_Timer_Exit is True, and the
        ' practice choice is disabled.
        Assert.Equal("3 3 True False", setupEnd())
        Ui.OpenTimer()
        Assert.Equal("LINE- A END- 3", LineAndEnd())
        ' The average end time counts only the ends shot since the timer opened again.
        JumpThroughEnd(2)
        JumpThroughEnd(2, Sub() Duration_Start = CInt(Microsoft.VisualBasic.Timer) - 200)
        Assert.Equal("PREVIOUS END TIME: 03:20 / AVERAGE END TIME: 03:20", Ui.Run(Function() Forms.Form4.Duration_Label.Text))
        Ui.Post(Sub() Forms.Form4.Return_to_Menu.PerformClick())
        ' No drops the current end: the setup menu is given starting end 1, Early_Timer_Exit
        ' False, and the practice choice enabled.
        Ui.Answer("No")
        Ui.Shown(Function() Forms.Form1)
        Assert.Equal("1 1 False True", setupEnd())
    End Sub
End Class
