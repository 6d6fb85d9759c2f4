Imports System.Threading

''' <summary>
''' Entry point when a test runs this assembly as a process of its own, for the steps that end
''' the whole program (End ends the process) or that need a fresh start of it.
''' </summary>
Public Module Child
    Public Sub Main(ByVal args As String())
        Select Case args(0)
            Case "start"
                ' What the program shows after its own start, from its saved settings.
                Ui.Start()
                Console.WriteLine(Ui.Run(Function() String.Join("|", Form.ActiveForm.Text, TotalEnds, ArrowsPerEnd, OnlineTime, TimePerEnd,
                    Forms.Form1.Combobox_Beeps.Text, Forms.Form1.ComboBox_Voice.Text, Settings.Greeting2, Settings.Greeting3)))
                Environment.Exit(0)
            Case "save"
                Ui.Start()
                Ui.Run(Sub()
                           Forms.Form1.ComboBox_Save_Location.SelectedItem = "GREETING 3"
                           Forms.Form1.Greeting_Textbox.Text = args(1)
                           Forms.Form1.Save_Greetings.PerformClick()
                       End Sub)
                Console.WriteLine("saved")
                Environment.Exit(0)
            Case "exit"
                ' The wave-out level that the machine had before the program started.
                Module1.waveOutSetVolume(0, &H12345678UI)
                AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Console.WriteLine("level " & Hex(Ui.Level()))
                Ui.Start()
                Ui.TestVolumeLevels(3, 5)
                Ui.Post(Sub() Forms.Form1.Stop_Timer_Button.PerformClick())
            Case "escape"
                Ui.Start()
                Ui.OpenTimer()
                Ui.Post(Sub() Ui.Press(Forms.Form4, Keys.Escape))
                Console.WriteLine(Ui.Question())
                Ui.Answer("Yes")
        End Select
        Thread.Sleep(30000)
        Console.WriteLine("still running")
        Environment.Exit(1)
    End Sub
End Module
