''' <summary>Jobs that start or end the whole program, each in a process of its own.</summary>
Public Class ProcessTests
    ''' <summary>
    ''' Starts the program afresh: the form on screen, ends, arrows, online seconds, time per end,
    ''' buzzer and voice levels, greetings 2 and 3.
    ''' </summary>
    Private Shared Function Report() As String()
        Return Ui.RunChild("start").Split(ControlChars.Lf)(0).Trim().Split("|"c)
    End Function

    <Fact>
    Public Sub StartOpensSetupMenuWithFitaIndoorValues()
        Dim shown = Report()
        Assert.Equal({"TIMER SETUP MENU", "20", "3", "20", "120"}, shown.Take(5))
    End Sub

    <Fact>
    Public Sub EscapeYesEndsTheProgram()
        Dim output = Ui.RunChild("escape")
        Assert.Contains("Timer Terminate Warning: Do you want to end the timer program?", output)
        Assert.DoesNotContain("still running", output)
    End Sub

    <Fact>
    Public Sub ExitRestoresWaveOutLevelAndSavesVolumeLevels()
        Dim output = Ui.RunChild("exit")
        Assert.Contains("level 12345678", output)
        Assert.DoesNotContain("still running", output)
        Dim shown = Report()
        Assert.Equal({"3", "5"}, shown.Skip(5).Take(2))
    End Sub

    <Fact>
    Public Sub SavedGreetingIsThereAfterRestartAndLeavesTheOthers()
        Assert.StartsWith("saved", Ui.RunChild("save", "WELCOME"))
        Dim shown = Report()
        Assert.Equal({"Greeting 2", "WELCOME"}, shown.Skip(7))
    End Sub
End Class
