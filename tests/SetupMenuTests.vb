''' <summary>The TIMER SETUP MENU (Form1): setups, greetings, sound levels and the start time.</summary>
Public Class SetupMenuTests
    Private Shared Function Values() As String
        ' Joins the shared timer values in a fixed order: ends, starting end, starting line,
        ' arrows, seconds per end, online seconds, warning seconds, single line, alternate,
        ' designators, up first, practice flag and practice ends.
        Return String.Join(" ", TotalEnds, Starting_End, Starting_Line, ArrowsPerEnd, TimePerEnd, OnlineTime, TimeWarning,
                           SingleLineFlag, AlternateEnds, AB12, AorBAlwaysUpFirst, Practice_Ends_Flag, Practice_Ends)
    End Function

    <Fact>
    Public Sub AutomaticSetupsFillTheFieldsAndTheTimersValues()
        Ui.Home()
        ' Each key is the name of a radio button on Form1, and each value is the Values() string
        ' expected once that button is checked. Radio_Practice is the only setup with 99 practice
        ' ends.
        Dim setups As New Dictionary(Of String, String) From {
            {"NFAA_RadioButton", "12 1 0 5 240 20 60 NO NO A & B B / 2 YES 2"},
            {"Radio_Practice", "20 1 0 3 120 20 30 NO YES A & B A / 1 YES 99"},
            {"FITA_INDOOR_MATCH", "20 1 0 6 180 10 30 NO YES A & B A / 1 YES 2"},
            {"Radio_Fita_Indoor", "20 1 0 3 120 20 30 NO YES A & B A / 1 YES 2"}}
        For Each setup In setups
            Dim shown = Ui.Run(Function()
                                   Dim form = Forms.Form1
                                   ' Controls.Find with searchAllChildren set to True also looks
                                   ' inside nested containers. Taking item 0 requires that a
                                   ' control with that name exists.
                                   CType(form.Controls.Find(setup.Key, True)(0), RadioButton).Checked = True
                                   Return Values() & " | " & form.ComboBox_Ends.Text & " " & form.ComboBox_Arrows.Text & " " & form.ComboBox_Minutes.Text
                               End Function)
            ' Splitting on spaces breaks "A & B" into several fields, but fields 0, 3 and 4 come
            ' before it and stay ends, arrows and seconds per end.
            Dim fields = setup.Value.Split(" "c)
            ' The minutes combo shows whole minutes: 240 \ 60 = 4 for NFAA, and 180 \ 60 = 3 for
            ' FITA_INDOOR_MATCH.
            Assert.Equal(setup.Value & " | " & fields(0) & " " & fields(3) & " " & CInt(fields(4)) \ 60, shown)
        Next
    End Sub

    <Fact>
    Public Sub ManualSetupSetsTheTimersValues()
        Ui.Home()
        Dim shown = Ui.Run(Function()
                               Dim form = Forms.Form1
                               form.ComboBox_Ends.SelectedItem = "10"
                               form.ComboBox_Starting_End.SelectedItem = "3"
                               ' 5 minutes becomes a TimePerEnd of 300 s in the expected string.
                               form.ComboBox_Minutes.SelectedItem = "5"
                               form.ComboBox_Arrows.SelectedItem = "6"
                               form.ComboBox_OnlineTime.SelectedItem = "15"
                               form.ComboBox_Warning.SelectedItem = "60"
                               form.ComboBox_Alternate.SelectedItem = "NO"
                               form.ComboBox_AB12.SelectedItem = "1 & 2"
                               form.AorBup_ComboBox.SelectedItem = "B / 2"
                               ' 2nd is stored as Starting_Line 1, since 1st is 0.
                               form.ComboBox_Starting_Line.SelectedItem = "2nd"
                               Return Values() & " " & form.ComboBox_Practice_YN.Enabled
                           End Function)
        ' Practice ends cannot be chosen on the 2nd line.
        Assert.Equal("10 3 1 6 300 15 60 NO NO 1 & 2 B / 2 NO 2 False", shown)
        ' Back on the 1st line with starting end 1, practice can be turned on again and set to 4
        ' ends.
        shown = Ui.Run(Function()
                           Dim form = Forms.Form1
                           form.ComboBox_Starting_End.SelectedItem = "1"
                           form.ComboBox_Starting_Line.SelectedItem = "1st"
                           form.ComboBox_Practice_YN.SelectedItem = "YES"
                           form.ComboBox_Practice.SelectedItem = "4"
                           Return Values()
                       End Function)
        Assert.Equal("10 1 0 6 300 15 60 NO NO 1 & 2 B / 2 YES 4", shown)
    End Sub

    <Fact>
    Public Sub StartingEndAboveTheEndsGivesInputErrorAndGoesBackToOne()
        Ui.Home()
        Ui.Run(Sub() Forms.Form1.ComboBox_Ends.SelectedItem = "5")
        ' Equal to the number of ends is accepted, and practice ends are then off.
        Assert.Equal("5 NO False", Ui.Run(Function()
                                              Forms.Form1.ComboBox_Starting_End.SelectedItem = "5"
                                              Return String.Join(" ", Starting_End, Practice_Ends_Flag, Forms.Form1.ComboBox_Practice_YN.Enabled)
                                          End Function))
        ' 7 is above the 5 ends chosen.
        Ui.Post(Sub() Forms.Form1.ComboBox_Starting_End.SelectedItem = "7")
        Assert.Equal("INPUT ERROR: Starting End must be less than Number of Ends", Ui.Answer("OK"))
        ' After the error the starting end goes back to 1, in both the value and the combo text,
        ' and the practice choice is enabled again.
        Assert.Equal("1 1 True", Ui.Run(Function() String.Join(" ", Starting_End, Forms.Form1.ComboBox_Starting_End.Text, Forms.Form1.ComboBox_Practice_YN.Enabled)))
    End Sub

    <Fact>
    Public Sub SingleLinePinsAlternateToNoAndTheStartingLineToFirst()
        Ui.Home()
        Dim shown = Ui.Run(Function()
                               Dim form = Forms.Form1
                               ' The 2nd line is chosen first, so the check shows single line
                               ' overriding it.
                               form.ComboBox_Starting_Line.SelectedItem = "2nd"
                               form.ComboBox_Single_Line.SelectedItem = "YES"
                               Return String.Join(" ", AlternateEnds, form.ComboBox_Alternate.Text, form.ComboBox_Alternate.Enabled,
                                                  Starting_Line, form.ComboBox_Starting_Line.Text, form.ComboBox_Starting_Line.Enabled, form.AorBup_ComboBox.Enabled)
                           End Function)
        ' With a single line, alternate is forced to NO and disabled, and the starting line is set
        ' to 0 (shown as 1st) and disabled, while the up-first choice stays enabled.
        Assert.Equal("NO NO False 0 1st False True", shown)
        shown = Ui.Run(Function()
                           Dim form = Forms.Form1
                           form.ComboBox_Single_Line.SelectedItem = "NO"
                           Return String.Join(" ", AlternateEnds, form.ComboBox_Alternate.Enabled, form.ComboBox_Starting_Line.Enabled, form.AorBup_ComboBox.Enabled)
                       End Function)
        ' Turning single line off sets AlternateEnds to YES, enables alternate and starting line
        ' again, and disables the up-first choice.
        Assert.Equal("YES True True False", shown)
    End Sub

    <Fact>
    Public Sub VolumeLevelsFollowTheSquareCurveAndOffIsSilent()
        Ui.Home()
        Dim shown = Ui.Run(Function()
                               Dim form = Forms.Form1
                               ' The index is the level, and level n gives n x n x 655.35, so
                               ' level 10 is 100 x 655.35 = 65535, the top of the 16-bit range.
                               form.ComboBox_Voice.SelectedIndex = 10
                               Dim loudest = VoiceVolume
                               form.ComboBox_Voice.SelectedIndex = 0
                               ' Voice level 0 gives 0, and buzzer level 1 gives 655.35, held as
                               ' 655.
                               form.Combobox_Beeps.SelectedIndex = 1
                               Return String.Join(" ", loudest, VoiceVolume, BuzzerVolume)
                           End Function)
        Assert.Equal("65535 0 655", shown)
    End Sub

    <Fact>
    Public Sub TestVolumeLevelsSetsTheWaveOutLevelBeforeEachSound()
        Ui.Home()
        ' Buzzer level 3 and voice level 5 are passed.
        Ui.TestVolumeLevels(3, 5)
        ' The voice, level 5, plays last: 25 x 655.35 on both channels.
        Assert.Equal(&H40004000UI, Ui.Level())
        Ui.Run(Sub()
                   Forms.Form1.ComboBox_Voice.SelectedIndex = 0
                   Forms.Form1.Volume_Test_Button.PerformClick()
               End Sub)
        ' With the voice OFF, the buzzer, level 3, plays alone: 9 x 655.35.
        Assert.Equal(&H170A170AUI, Ui.Level())
        ' A level that already holds both channels is set as it is.
        Ui.Run(Sub() Volume_Level("BuzzerInitializeVolume"))
        Assert.Equal(BuzzerInitializeVolume, Ui.Level())
    End Sub

    <Fact>
    Public Sub GreetingsLoadSaveAndClear()
        Ui.Home()
        Dim shown = Ui.Run(Function()
                               Dim form = Forms.Form1
                               Dim stored = Settings.Greeting2
                               ' Ticking GREETING_2 loads the stored Greeting2 into the text box
                               ' and points the save location at GREETING 2.
                               form.GREETING_2.Checked = True
                               Dim loaded = (form.Greeting_Textbox.Text = stored) & "|" & CStr(form.ComboBox_Save_Location.SelectedItem)
                               form.Greeting_Textbox.Text = "WELCOME ARCHERS"
                               ' Save writes the text box to Settings.Greeting2. Clear then
                               ' empties the text box and unticks GREETING_2, which the expected
                               ' string shows as an empty field followed by False.
                               form.Save_Greetings.PerformClick()
                               form.Clear_Greeting_Textbox.PerformClick()
                               ' Choosing YES sets GreetingsOnOffB to True.
                               form.ShowGreetingYesNoComboBox.SelectedItem = "YES"
                               Return String.Join("|", loaded, Settings.Greeting2, form.Greeting_Textbox.Text, form.GREETING_2.Checked, GreetingsOnOffB)
                           End Function)
        Assert.Equal("True|GREETING 2|WELCOME ARCHERS||False|True", shown)
        ' With no greeting ticked in the checklist, the timer shows none.
        Ui.OpenTimer()
        ' Opening the timer sets the combo back to NO and GreetingsOnOffB to False, even though
        ' YES was chosen above.
        Assert.Equal("NO False", Ui.Run(Function() Forms.Form1.ShowGreetingYesNoComboBox.Text & " " & GreetingsOnOffB))
    End Sub
End Class
