''' <summary>
''' Setup window for an archery shooting timer. Its combo boxes, preset radio buttons and greeting
''' controls write the chosen run parameters into shared variables such as TotalEnds, ArrowsPerEnd,
''' TimePerEnd, Starting_Line and the practice and line flags. Each combo handler reads the selected
''' item and falls back to the typed text, so both picking and typing a value update that state.
''' Several handlers enable, disable or overwrite dependent combos so that the single-line,
''' starting-line, alternate and practice choices stay consistent. Greetings are loaded from and
''' saved to six user settings, and sound levels map to wave-out volumes that are restored and saved
''' on exit.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Line names start as "A" and "B", matching the "A &amp; B" choice of ComboBox_AB12.
    ''' </summary>
    Dim FirstLine As String = "A"
    Dim SecondLine As String = "B"

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        CheckedListBox_Greetings.CheckOnClick = True
        ' Setting Text selects a matching item and so fires
        ' ShowGreetingYesNoComboBox_SelectedIndexChanged, which turns greetings off.
        ShowGreetingYesNoComboBox.Text = "NO"
        ComboBox_Greeting_Seconds.Text = "10"
        ComboBox_Warning.Text = 30
        AorBup_ComboBox.Text = "A / 1"
        ComboBox_OnlineTime.Text = 20
        Radio_Fita_Indoor.Checked = True ' default to Fita Indoor

        ' Index 8 maps to 8^2 * 655.35 = 41942.4 in the volume handlers.
        ComboBox_Voice.SelectedIndex = 8
        Combobox_Beeps.SelectedIndex = 8
        Call Volume_Control_Setup()
    End Sub


    Private Sub SETUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SETUP.Click
        ' When none of the six greeting items is checked, greetings are forced off, so a YES
        ' choice with nothing to show cannot reach the next window.
        If CheckedListBox_Greetings.GetItemChecked(0) = False And _
            CheckedListBox_Greetings.GetItemChecked(1) = False And _
            CheckedListBox_Greetings.GetItemChecked(2) = False And _
            CheckedListBox_Greetings.GetItemChecked(3) = False And _
            CheckedListBox_Greetings.GetItemChecked(4) = False And _
            CheckedListBox_Greetings.GetItemChecked(5) = False Then
            ShowGreetingYesNoComboBox.Text = "NO"
            ' The flag is also set directly, because assigning Text raises no SelectedIndexChanged
            ' when "NO" is already selected.
            GreetingsOnOffB = False
        End If
        Form4.Show() ' window for establishing run time parameters to set up the timer
        ' Hiding rather than closing keeps this form and its control values available for later
        ' use.
        Me.Hide()
    End Sub

    Private Sub MatchRoundButton_Click(sender As System.Object, e As System.EventArgs) Handles MatchRoundButton.Click
        Match_Round.Show()
        Me.Hide()
    End Sub

    Private Sub Stop_Timer_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stop_Timer_Button.Click
        ' End stops the process at once without raising the form's closing events, so the original
        ' device volume must be restored and the levels saved first.
        Volume_Control_Save()
        End
    End Sub

    ''' <summary>
    ''' Working values for ComboBox_Start_Time_SelectedIndexChanged; the TTS parts hold the hours,
    ''' minutes and seconds left until the start.
    ''' </summary>
    Dim Time_of_Shoot As Date
    Dim Time_of_Day As Date
    Dim Time_of_Shoot_Seconds As Integer
    Dim Time_Till_Shoot_Begins_Display As Date
    Dim TTS_MinuteValue As Integer = 0
    Dim TTS_HourValue As Integer = 0
    Dim TTS_SecondValue As Integer = 0

    ''' <summary>
    ''' This handles SelectedIndexChanged, so it also runs when Text is set from code and selects
    ''' an item.
    ''' </summary>
    Private Sub ComboBox_Start_Time_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Start_Time.SelectedIndexChanged

        ' A SelectedItem of Nothing compares equal to "" in Visual Basic, so a value typed rather
        ' than picked is read from Text. Every combo handler below uses the same fallback.
        If ComboBox_Start_Time.SelectedItem = "" Then
            ' The text is converted to a Date, so it must parse as a time of day or the conversion
            ' throws.
            Time_of_Shoot = ComboBox_Start_Time.Text
        Else : Time_of_Shoot = ComboBox_Start_Time.SelectedItem
        End If


        ' Seconds of the chosen time are dropped. For example, 14:30 gives 14 * 3600 + 30 * 60 =
        ' 52200.
        Time_of_Shoot_Seconds = Time_of_Shoot.Hour * 3600 + Time_of_Shoot.Minute * 60

        ' Timer is the number of seconds since midnight, so at 50000 the wait comes to 52200 -
        ' 50000 = 2200.
        Time_Till_Shoot_Begins = Time_of_Shoot_Seconds - Microsoft.VisualBasic.Timer

        ' Any time earlier today gives a negative wait and is clamped to zero. This includes a
        ' time meant for after midnight.
        If Time_Till_Shoot_Begins < 0 Then
            MsgBox("The time you select must be later than the present time of day")
            Time_Till_Shoot_Begins = 0
        End If

        ' TimeSerial carries overflowing seconds into minutes and hours, so 2200 becomes 0:36:40.
        Time_Till_Shoot_Begins_Display = TimeSerial(0, 0, Time_Till_Shoot_Begins)


        TTS_SecondValue = Second(Time_Till_Shoot_Begins_Display)
        TTS_MinuteValue = Minute(Time_Till_Shoot_Begins_Display)
        TTS_HourValue = Hour(Time_Till_Shoot_Begins_Display)

        ' The hour is unpadded while minutes and seconds keep two digits, giving "SHOOT WILL BEGIN
        ' IN: 0:36:40".
        Calculated_TTS_Label.Text = "SHOOT WILL BEGIN IN: " & Format(TTS_HourValue, "0") & _
            ":" & Format(TTS_MinuteValue, "00") & ":" & Format(TTS_SecondValue, "00")

    End Sub


    Private Sub Start_Shoot_Countdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_Shoot_Countdown.Click

        ' This is the same no-greeting guard as in SETUP_Click, applied before the countdown
        ' starts. Unlike SETUP_Click, this form stays visible.
        If CheckedListBox_Greetings.GetItemChecked(0) = False And _
           CheckedListBox_Greetings.GetItemChecked(1) = False And _
           CheckedListBox_Greetings.GetItemChecked(2) = False And _
           CheckedListBox_Greetings.GetItemChecked(3) = False And _
           CheckedListBox_Greetings.GetItemChecked(4) = False And _
           CheckedListBox_Greetings.GetItemChecked(5) = False Then
            ShowGreetingYesNoComboBox.Text = "NO"
            GreetingsOnOffB = False
        End If
        Form3.Start_Shoot_Countdown_Click() ' window for setting the time till the shooting starts

    End Sub

    Private Sub ComboBox_Ends_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Ends.SelectedIndexChanged
        ' TotalEnds is the upper bound checked by ComboBox_Starting_End_SelectedIndexChanged.
        If ComboBox_Ends.SelectedItem = "" Then
            TotalEnds = ComboBox_Ends.Text
        Else : TotalEnds = ComboBox_Ends.SelectedItem
        End If
    End Sub

    'FLAG THAT SAYS IF THERE IS ONLY ONE LINE OF ARCHERS THAT NEED TO SHOOT OR NOT
    Private Sub ComboBox_Single_Line_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Single_Line.SelectedIndexChanged
        If ComboBox_Single_Line.SelectedItem = "" Then
            SingleLineFlag = ComboBox_Single_Line.Text
        Else
            SingleLineFlag = ComboBox_Single_Line.SelectedItem
        End If

        ' A single line cannot alternate and can only start on the first line, so both combos are
        ' forced and locked.
        If SingleLineFlag = "YES" Then
            AlternateEnds = "NO"
            ' This assignment can fire ComboBox_Alternate_SelectedIndexChanged, which re-enables
            ' AorBup_ComboBox for "NO".
            ComboBox_Alternate.Text = "NO"
            ComboBox_Alternate.Enabled = False

            ComboBox_Starting_Line.Text = "1st"
            ComboBox_Starting_Line.Enabled = False
            Starting_Line = 0  ' set to match the combobox text "1st"

        End If

        ' Two lines default to alternating ends. The alternate handler then disables
        ' AorBup_ComboBox, while the starting line keeps its current text.
        If SingleLineFlag = "NO" Then
            AlternateEnds = "YES"
            ComboBox_Alternate.Text = "YES"
            ComboBox_Alternate.Enabled = True

            ComboBox_Starting_Line.Enabled = True

        End If

    End Sub

    Private Sub ComboBox_Starting_End_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Starting_End.SelectedIndexChanged
        If ComboBox_Starting_End.SelectedItem = "" Then
            Starting_End = ComboBox_Starting_End.Text
        Else : Starting_End = ComboBox_Starting_End.SelectedItem
        End If

        ' For example, with 12 ends a starting end of 15 is rejected and reset to 1.
        If Starting_End > TotalEnds Then
            Starting_End = 1
            ' Setting Text re-enters this handler. The second pass sees 1, passes the range test
            ' and reaches the practice branch.
            ComboBox_Starting_End.Text = "1"
            MsgBox("Starting End must be less than Number of Ends", MsgBoxStyle.Exclamation + _
                   MsgBoxStyle.OkOnly, "INPUT ERROR")
        Else
            ' Practice ends are offered only when starting from end 1 on the 1st line and not
            ' resuming after an early exit.
            If Starting_End = 1 And Early_Timer_Exit = False And Starting_Line = 0 Then
                ComboBox_Practice_YN.Enabled = True
            Else
                ComboBox_Practice_YN.Text = "NO"
                Practice_Ends_Flag = "NO"
                ComboBox_Practice_YN.Enabled = False
            End If
        End If
    End Sub

    ' SELECT "A" and "B" line up first if Alternate ends choice is "NO"

    Dim Starting_Line_String As String = "1st"

    Private Sub ComboBox_Starting_Line_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Starting_Line.SelectedIndexChanged
        If ComboBox_Starting_Line.SelectedItem = "" Then
            Starting_Line_String = ComboBox_Starting_Line.Text
        Else
            Starting_Line_String = ComboBox_Starting_Line.SelectedItem
        End If
        ' Any text other than "1st" counts as the second line, value 1.
        If Starting_Line_String = "1st" Then
            Starting_Line = 0
        Else : Starting_Line = 1
        End If

        If Starting_Line = 1 Then
            ComboBox_Practice_YN.Text = "NO"  ' cant have practice end on line 2
            Practice_Ends_Flag = "NO"
            ComboBox_Practice_YN.Enabled = False
        Else
            ComboBox_Practice_YN.Enabled = True
        End If

    End Sub

    Private Sub ComboBox_Arrows_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Arrows.SelectedIndexChanged
        If ComboBox_Arrows.SelectedItem = "" Then
            ArrowsPerEnd = ComboBox_Arrows.Text
        Else : ArrowsPerEnd = ComboBox_Arrows.SelectedItem
        End If
    End Sub

    Private Sub ComboBox_OnlineTime_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_OnlineTime.SelectedIndexChanged
        If ComboBox_OnlineTime.SelectedItem = "" Then
            OnlineTime = ComboBox_OnlineTime.Text
        Else : OnlineTime = ComboBox_OnlineTime.SelectedItem
        End If
    End Sub

    Private Sub ComboBox_Minutes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Minutes.SelectedIndexChanged
        If ComboBox_Minutes.SelectedItem = "" Then
            MinutesPerEnd = ComboBox_Minutes.Text
        Else : MinutesPerEnd = ComboBox_Minutes.SelectedItem
        End If
        ' TimePerEnd is the end length in seconds; 3 minutes gives 180.
        TimePerEnd = MinutesPerEnd * 60
    End Sub


    Private Sub ComboBox_Warning_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Warning.SelectedIndexChanged
        If ComboBox_Warning.SelectedItem = "" Then
            TimeWarning = ComboBox_Warning.Text
        Else : TimeWarning = ComboBox_Warning.SelectedItem
        End If
    End Sub


    Private Sub ComboBox_Practice_YN_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Practice_YN.SelectedIndexChanged
        If ComboBox_Practice_YN.SelectedItem = "" Then
            Practice_Ends_Flag = ComboBox_Practice_YN.Text
        Else : Practice_Ends_Flag = ComboBox_Practice_YN.SelectedItem
        End If
        ' Once Early_Timer_Exit is True, later changes no longer overwrite the value recorded
        ' before the exit.
        If Early_Timer_Exit = False Then
            Practice_Ends_Early_Exit_Flag = Practice_Ends_Flag
        End If

    End Sub

    Private Sub ComboBox_Practice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Practice.SelectedIndexChanged
        If ComboBox_Practice.SelectedItem = "" Then
            Practice_Ends = ComboBox_Practice.Text
        Else : Practice_Ends = ComboBox_Practice.SelectedItem
        End If
    End Sub

    Private Sub ComboBox_Alternate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Alternate.SelectedIndexChanged
        If ComboBox_Alternate.SelectedItem = "" Then
            AlternateEnds = ComboBox_Alternate.Text
        Else : AlternateEnds = ComboBox_Alternate.SelectedItem
        End If
        ' With alternating ends the first line is fixed by alternation. With "NO" the user picks
        ' which line always goes up first. Any other text leaves the enabled state unchanged.
        If AlternateEnds = "YES" Then
            AorBup_ComboBox.Enabled = False
        End If
        If AlternateEnds = "NO" Then
            AorBup_ComboBox.Enabled = True
        End If
    End Sub

    Private Sub AorBup_ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AorBup_ComboBox.SelectedIndexChanged
        If AorBup_ComboBox.SelectedItem = "" Then
            AorBAlwaysUpFirst = AorBup_ComboBox.Text
        Else
            AorBAlwaysUpFirst = AorBup_ComboBox.SelectedItem
        End If
    End Sub

    Private Sub ComboBox_AB12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_AB12.SelectedIndexChanged
        If ComboBox_AB12.SelectedItem = "" Then
            AB12 = ComboBox_AB12.Text
        Else : AB12 = ComboBox_AB12.SelectedItem
        End If
        ' Any choice other than "A & B" names the lines "1" and "2".
        If AB12 = "A & B" Then
            FirstLine = "A"
            SecondLine = "B"
        Else
            FirstLine = "1"
            SecondLine = "2"
        End If
    End Sub

#Region "AUTO SETUP: STANDARD"

    ''' <summary>
    ''' Preset handler: it does not test Checked, so it also runs when this radio is unchecked. Each
    ''' Text assignment fires that combo's handler, and the explicit variable assignments keep the
    ''' values even if the text matches no list item.
    ''' </summary>
    Private Sub Radio_Fita_Indoor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_Fita_Indoor.CheckedChanged
        ComboBox_Ends.Text = 20
        ComboBox_Ends.Enabled = True
        TotalEnds = 20
        ComboBox_Single_Line.Text = "NO"
        ComboBox_Single_Line.Enabled = True
        SingleLineFlag = "NO"
        ComboBox_Starting_End.Text = 1
        ComboBox_Starting_End.Enabled = True
        Starting_End = 1
        ComboBox_Starting_Line.Text = "1st"
        ComboBox_Starting_Line.Enabled = True
        Starting_Line = 0
        ComboBox_Arrows.Text = 3
        ComboBox_Arrows.Enabled = True
        ArrowsPerEnd = 3
        ComboBox_OnlineTime.Text = 20
        ComboBox_OnlineTime.Enabled = True
        OnlineTime = 20
        ComboBox_Minutes.Text = 2
        ComboBox_Minutes.Enabled = True
        MinutesPerEnd = 2
        ComboBox_Warning.Text = 30
        ComboBox_Warning.Enabled = True
        TimeWarning = 30
        ' Practice is set after the starting end and line. This overrides any disabling their
        ' handlers applied, for example while Early_Timer_Exit is True.
        ComboBox_Practice_YN.Text = "YES"
        ComboBox_Practice_YN.Enabled = True
        Practice_Ends_Flag = "YES"
        ComboBox_Practice.Text = 2
        ComboBox_Practice.Enabled = True
        Practice_Ends = 2

        ComboBox_Alternate.Text = "YES"
        ComboBox_Alternate.Enabled = True

        AlternateEnds = "YES"
        AorBup_ComboBox.Text = "A / 1"
        AorBAlwaysUpFirst = "A / 1"

        ComboBox_AB12.Text = "A & B"
        ComboBox_AB12.Enabled = True
        FirstLine = "A"
        SecondLine = "B"

        Combobox_Beeps.Text = "YES"
        Combobox_Beeps.Enabled = True
        Beep_Flag = "YES"

    End Sub

    ''' <summary>
    ''' This uses the same preset shape as Radio_Fita_Indoor, with 6 arrows, 10 online time and 3
    ''' minutes per end.
    ''' </summary>
    Private Sub FITA_INDOOR_MATCH_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles FITA_INDOOR_MATCH.CheckedChanged
        ComboBox_Ends.Text = 20
        ComboBox_Ends.Enabled = True
        TotalEnds = 20
        ComboBox_Single_Line.Text = "NO"
        ComboBox_Single_Line.Enabled = True
        SingleLineFlag = "NO"
        ComboBox_Starting_End.Text = 1
        ComboBox_Starting_End.Enabled = True
        Starting_End = 1
        ComboBox_Starting_Line.Text = "1st"
        ComboBox_Starting_Line.Enabled = True
        Starting_Line = 0
        ComboBox_Arrows.Text = 6
        ComboBox_Arrows.Enabled = True
        ArrowsPerEnd = 6
        ComboBox_OnlineTime.Text = 10
        ComboBox_OnlineTime.Enabled = True
        OnlineTime = 10
        ComboBox_Minutes.Text = 3
        ComboBox_Minutes.Enabled = True
        MinutesPerEnd = 3
        ComboBox_Warning.Text = 30
        ComboBox_Warning.Enabled = True
        TimeWarning = 30
        ComboBox_Practice_YN.Text = "YES"
        ComboBox_Practice_YN.Enabled = True
        Practice_Ends_Flag = "YES"
        ComboBox_Practice.Text = 2
        ComboBox_Practice.Enabled = True
        Practice_Ends = 2

        ComboBox_Alternate.Text = "YES"
        ComboBox_Alternate.Enabled = True

        AlternateEnds = "YES"
        AorBup_ComboBox.Text = "A / 1"
        AorBAlwaysUpFirst = "A / 1"

        ComboBox_AB12.Text = "A & B"
        ComboBox_AB12.Enabled = True
        FirstLine = "A"
        SecondLine = "B"

        Combobox_Beeps.Text = "YES"
        Combobox_Beeps.Enabled = True
        Beep_Flag = "YES"

    End Sub

    Private Sub Radio_Practice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_Practice.CheckedChanged
        ComboBox_Ends.Text = 20
        ComboBox_Ends.Enabled = True
        TotalEnds = 20
        ComboBox_Single_Line.Text = "NO"
        ComboBox_Single_Line.Enabled = True
        SingleLineFlag = "NO"
        ComboBox_Starting_End.Text = 1
        ComboBox_Starting_End.Enabled = True
        Starting_End = 1
        ComboBox_Starting_Line.Text = "1st"
        ComboBox_Starting_Line.Enabled = True
        Starting_Line = 0
        ComboBox_Arrows.Text = 3
        ComboBox_Arrows.Enabled = True
        ArrowsPerEnd = 3
        ComboBox_Minutes.Text = 2
        ComboBox_Minutes.Enabled = True
        MinutesPerEnd = 2
        ComboBox_OnlineTime.Text = 20
        ComboBox_OnlineTime.Enabled = True
        OnlineTime = 20
        ComboBox_Warning.Text = 30
        ComboBox_Warning.Enabled = True
        TimeWarning = 30
        ComboBox_Practice_YN.Text = "YES"
        ComboBox_Practice_YN.Enabled = True
        Practice_Ends_Flag = "YES"
        ' A practice count of 99 makes this preset practice-heavy, unlike the others, which use 2.
        ComboBox_Practice.Text = 99
        ComboBox_Practice.Enabled = True
        Practice_Ends = 99

        ComboBox_Alternate.Text = "YES"
        ComboBox_Alternate.Enabled = True

        AlternateEnds = "YES"
        AorBup_ComboBox.Text = "A / 1"
        AorBAlwaysUpFirst = "A / 1"

        ComboBox_AB12.Text = "A & B"
        ComboBox_AB12.Enabled = True
        FirstLine = "A"
        SecondLine = "B"

        Combobox_Beeps.Text = "YES"
        Combobox_Beeps.Enabled = True
        Beep_Flag = "YES"
    End Sub

    ''' <summary>
    ''' Single line, starting end and starting line are not touched here and keep their previous
    ''' values.
    ''' </summary>
    Private Sub NFAA_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NFAA_RadioButton.CheckedChanged
        'option arrows = 5, ends = 12, minutes = 4,option line up AorB=NO, beeps = YES
        ComboBox_Ends.Text = 12
        ComboBox_Ends.Enabled = True
        TotalEnds = 12
        ComboBox_Arrows.Text = 5
        ComboBox_Arrows.Enabled = True
        ArrowsPerEnd = 5
        ComboBox_Minutes.Text = 4
        ComboBox_Minutes.Enabled = True
        MinutesPerEnd = 4
        ComboBox_Warning.Text = 60
        ComboBox_Warning.Enabled = True
        TimeWarning = 60
        ComboBox_OnlineTime.Text = 20
        ComboBox_OnlineTime.Enabled = True
        OnlineTime = 20
        ComboBox_Practice_YN.Text = "YES"
        ComboBox_Practice_YN.Enabled = True
        Practice_Ends_Flag = "YES"
        ComboBox_Practice.Text = 2
        ComboBox_Practice.Enabled = True
        Practice_Ends = 2

        ' "NO" fires ComboBox_Alternate_SelectedIndexChanged, which enables AorBup_ComboBox so "B
        ' / 2" can be changed.
        ComboBox_Alternate.Text = "NO"
        ComboBox_Alternate.Enabled = True

        AlternateEnds = "NO"

        AorBup_ComboBox.Text = "B / 2"
        AorBAlwaysUpFirst = "B / 2"

        ComboBox_AB12.Text = "A & B"
        ComboBox_AB12.Enabled = True
        FirstLine = "A"
        SecondLine = "B"

        Combobox_Beeps.Text = "YES"
        Combobox_Beeps.Enabled = True
        Beep_Flag = "YES"

    End Sub


#End Region

#Region "GREETING DISPLAY OPERATIONS"

    Dim GreetingTextboxCursor As Short = 0
    Dim GreetingTextboxSelection As Short = 0

#Region "Greetings_CheckedChanged"

    Private Sub GREETING_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GREETING_1.CheckedChanged
        ' Each greeting radio loads its stored text and points the save location at the matching
        ' slot, so Save_Greetings writes back to the same setting.
        Greeting = My.Settings.Greeting1
        Greeting_Textbox.Text = Greeting
        ComboBox_Save_Location.SelectedIndex = 0

    End Sub

    Private Sub GREETING_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GREETING_2.CheckedChanged
        Greeting = My.Settings.Greeting2
        Greeting_Textbox.Text = Greeting
        ComboBox_Save_Location.SelectedIndex = 1

    End Sub

    Private Sub GREETING_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GREETING_3.CheckedChanged
        Greeting = My.Settings.Greeting3
        Greeting_Textbox.Text = Greeting
        ComboBox_Save_Location.SelectedIndex = 2

    End Sub

    Private Sub GREETING_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GREETING_4.CheckedChanged
        Greeting = My.Settings.Greeting4
        Greeting_Textbox.Text = Greeting
        ComboBox_Save_Location.SelectedIndex = 3


    End Sub
    Private Sub Greeting_5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Greeting_5.CheckedChanged
        Greeting = My.Settings.Greeting5
        Greeting_Textbox.Text = Greeting
        ComboBox_Save_Location.SelectedIndex = 4


    End Sub
    Private Sub Greeting_6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Greeting_6.CheckedChanged
        Greeting = My.Settings.Greeting6
        Greeting_Textbox.Text = Greeting
        ComboBox_Save_Location.SelectedIndex = 5

    End Sub
#End Region

    ''' <summary>
    ''' The chosen location name selects which of the six greeting settings receives the textbox
    ''' text.
    ''' </summary>
    Private Sub Save_Greetings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Greetings.Click
        If ComboBox_Save_Location.SelectedItem = "" Then
            Greeting_Save = ComboBox_Save_Location.Text
        Else : Greeting_Save = ComboBox_Save_Location.SelectedItem
        End If
        ' This removes the character at index 8, so an entry such as "GREETING 1" becomes
        ' "GREETING1". The text needs at least nine characters, or Remove throws.
        Greeting_Save = Greeting_Save.Remove(8, 1)


        If Greeting_Save = "GREETING1" Then
            My.Settings.Greeting1 = Greeting_Textbox.Text
        Else : If Greeting_Save = "GREETING2" Then
                My.Settings.Greeting2 = Greeting_Textbox.Text
            Else : If Greeting_Save = "GREETING3" Then
                    My.Settings.Greeting3 = Greeting_Textbox.Text
                Else : If Greeting_Save = "GREETING4" Then
                        My.Settings.Greeting4 = Greeting_Textbox.Text
                    Else : If Greeting_Save = "GREETING5" Then
                            My.Settings.Greeting5 = Greeting_Textbox.Text
                        Else : If Greeting_Save = "GREETING6" Then
                                My.Settings.Greeting6 = Greeting_Textbox.Text

                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' Settings are saved even when the name matched no slot and nothing changed.
        My.Settings.Save()


    End Sub
    Private Sub Clear_Greeting_Textbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Clear_Greeting_Textbox.Click
        ' Unchecking the active radio fires its handler, which reloads a stored greeting, so the
        ' textbox is cleared last to leave it empty.
        GREETING_1.Checked = False
        GREETING_2.Checked = False
        GREETING_3.Checked = False
        GREETING_4.Checked = False
        Greeting_5.Checked = False
        Greeting_6.Checked = False
        Greeting_Textbox.Text = ""
    End Sub

    Private Sub Greeting_Textbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Greeting_Textbox.TextChanged

    End Sub

    Private Sub ShowGreetingYesNoComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowGreetingYesNoComboBox.SelectedIndexChanged
        ' Only "NO" turns greetings off; any other selection turns them on.
        If ShowGreetingYesNoComboBox.SelectedItem = "NO" Then
            GreetingsOnOffB = False
        Else : GreetingsOnOffB = True
        End If
    End Sub

#End Region

    Private Sub Custom_Settings_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Custom_Settings.Enter
        ' Unchecking a preset fires its CheckedChanged, whose handler reapplies that preset's
        ' values when focus enters Custom_Settings.
        Radio_Fita_Indoor.Checked = False
        FITA_INDOOR_MATCH.Checked = False
        Radio_Practice.Checked = False
        NFAA_RadioButton.Checked = False
    End Sub

    Private Sub Volume_Test_Button_Click(sender As System.Object, e As System.EventArgs) Handles Volume_Test_Button.Click

        ' A level of zero skips the clip entirely.
        If BuzzerVolume = 0 Then
        Else
            Volume_Level("Buzzer")
            ' WaitToComplete blocks until the buzzer ends, so the voice clip does not overlap it.
            My.Computer.Audio.Play(My.Resources.BUZZER_4, AudioPlayMode.WaitToComplete)

        End If

        If VoiceVolume = 0 Then
        Else
            Volume_Level("Voice")
            ' Background playback returns at once, leaving the form responsive while the voice
            ' plays.
            My.Computer.Audio.Play(My.Resources.Begin_60_2, AudioPlayMode.Background)
        End If


    End Sub

    Private Sub ComboBox_Voice_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Voice.SelectedIndexChanged
        Voice_Level = ComboBox_Voice.SelectedIndex
        If Voice_Level = 0 Then
            VoiceVolume = 0
        Else
            ' Squaring the level gives finer steps at low volume. Level 8 gives 41942.4, and level
            ' 10 gives 100 * 655.35 = 65535, the largest 16-bit value.
            VoiceVolume = Voice_Level ^ 2 * 655.35
        End If

    End Sub

    Private Sub Combobox_Beeps_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combobox_Beeps.SelectedIndexChanged
        Buzzer_Level = Combobox_Beeps.SelectedIndex
        If Buzzer_Level = 0 Then
            BuzzerVolume = 0
        Else
            ' This uses the same mapping as the voice level, so index 0 is silent and 10 is full
            ' scale.
            BuzzerVolume = Buzzer_Level ^ 2 * 655.35
        End If
    End Sub

    Private Sub Volume_Control_Setup()

        ' The current volume of wave-out device 0 is kept in InitialVolume so Volume_Control_Save
        ' can restore it on exit.
        waveOutGetVolume(0, InitialVolume)
        Buzzer_Level = My.Settings.Buzzer_Setting
        Voice_Level = My.Settings.Voice_Setting
        ' Setting Text to the saved level selects the item with that label. This overrides the
        ' index 8 default chosen in Form1_Load.
        Combobox_Beeps.Text = Buzzer_Level
        ' These assignments fire the two SelectedIndexChanged handlers, which recompute
        ' BuzzerVolume and VoiceVolume from the saved levels.
        ComboBox_Voice.Text = Voice_Level

    End Sub

    Private Sub Volume_Control_Save()
        ' Restores the device volume captured in Volume_Control_Setup before the levels are
        ' persisted.
        x = waveOutSetVolume(0, InitialVolume)
        My.Settings.Buzzer_Setting = Buzzer_Level
        My.Settings.Voice_Setting = Voice_Level
        My.Settings.Save()
    End Sub

    Private Sub Initialize_All_Buzzers()

        ' The device volume is set to BuzzerInitializeVolume before BUZZER_2 plays to completion.
        x = waveOutSetVolume(0, BuzzerInitializeVolume)
        My.Computer.Audio.Play(My.Resources.BUZZER_2, AudioPlayMode.WaitToComplete)

    End Sub

End Class
