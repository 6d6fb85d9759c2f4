''' <summary>Jobs that start or end the whole program, each in a process of its own.</summary>
Public Class ProcessTests
    <Fact>
    Public Sub J1_StartOpensSetupMenuWithFitaIndoorValues()
        Dim shown = Ui.RunChild("start").Trim().Split(" "c)
        Assert.Equal({"20", "3", "20", "120"}, shown.Take(4))
    End Sub

    <Fact>
    Public Sub J11_EscapeYesEndsTheProgram()
        Assert.Contains("Timer Terminate Warning: Do you want to end the timer program?", Ui.RunChild("escape"))
    End Sub

    <Fact>
    Public Sub J12_ExitRestoresWaveOutLevelAndSavesVolumeLevels()
        Assert.Contains("level 12345678", Ui.RunChild("exit"))
        Dim shown = Ui.RunChild("start").Trim().Split(" "c)
        Assert.Equal({"3", "5"}, shown.Skip(4).Take(2))
    End Sub

    <Fact>
    Public Sub SavedGreetingIsThereAfterRestartAndLeavesTheOthers()
        Ui.RunChild("save", "WELCOME")
        Dim shown = Ui.RunChild("start").Trim().Split(" "c)
        Assert.Equal({"Greeting", "2", "WELCOME"}, shown.Skip(6))
    End Sub
End Class
