Imports System.Diagnostics
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Starts the program once, from its own entry point, on a UI thread that all tests share, and
''' hands each step to that thread, where the program's My.Forms instances live. A message box
''' that a step raises is answered from the test's thread, as its user would.
''' </summary>
Public Module Ui
    Private Setup As Form
    Private Parked As Control
    Private Posted As IAsyncResult

    Public Sub Start()
        If Setup IsNot Nothing Then Return
        Dim program As New Thread(Sub() GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}}))
        program.IsBackground = True
        program.SetApartmentState(ApartmentState.STA)
        program.Start()
        Dim deadline = DateTime.Now.AddSeconds(30)
        Do Until Setup IsNot Nothing AndAlso Setup.IsHandleCreated
            If DateTime.Now > deadline Then Throw New TimeoutException("Form1 did not open")
            Thread.Sleep(50)
            Setup = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
        Loop
        ' Form1 loses its handle when it hides, so the steps go through a control of their own,
        ' made on the program's thread (while Form1's handle is new, Invoke may run in place).
        Do Until Parked IsNot Nothing
            Thread.Sleep(50)
            Parked = CType(Setup.Invoke(New Func(Of Control)(Function()
                                                                 If Thread.CurrentThread IsNot program Then Return Nothing
                                                                 Dim target As New Control()
                                                                 target.CreateControl()
                                                                 Return target
                                                             End Function)), Control)
        Loop
        WaitFor(Function() Setup.Visible AndAlso Form.ActiveForm Is Setup)
    End Sub

    ''' <summary>Runs a step on the program's thread and waits for it.</summary>
    Public Sub Run(ByVal stepToRun As Action)
        Parked.Invoke(stepToRun)
    End Sub

    Public Function Run(Of T)(ByVal stepToRun As Func(Of T)) As T
        Return CType(Parked.Invoke(stepToRun), T)
    End Function

    ''' <summary>Starts a step that waits on a message box or dialog, without waiting for it.</summary>
    Public Sub Post(ByVal stepToRun As Action)
        Posted = Parked.BeginInvoke(stepToRun)
    End Sub

    ''' <summary>Waits until a condition, checked on the program's thread, holds.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Do Until Run(condition)
            If DateTime.Now > deadline Then Throw New TimeoutException("condition not met")
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Waits until a form is on screen and active, as a user would before pressing a key.</summary>
    Public Sub Shown(ByVal target As Func(Of Form))
        WaitFor(Function() target().Visible AndAlso Form.ActiveForm Is target())
    End Sub

    ''' <summary>Whether the last step that Post started has returned.</summary>
    Public Function PostedStepEnded() As Boolean
        Return Posted.IsCompleted
    End Function

    ''' <summary>Waits for a message box and returns its caption and text as "caption: text".</summary>
    Public Function Question() As String
        Return Asked(OpenBox())
    End Function

    ''' <summary>
    ''' Presses a button of the open message box, waits until the step that raised it has gone on
    ''' to its end and returns what the box asked.
    ''' </summary>
    Public Function Answer(ByVal button As String) As String
        Dim box = OpenBox()
        Dim question = Asked(box)
        Dim raisedBy = Posted
        Parked.BeginInvoke(New Action(Sub() box.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()))
        WaitFor(Function() raisedBy.IsCompleted)
        Return question
    End Function

    Private Function Asked(ByVal box As Form) As String
        Return Run(Function() box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
    End Function

    Private Function OpenBox() As Form
        Dim box As Form = Nothing
        WaitFor(Function()
                    box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                    Return box IsNot Nothing
                End Function)
        Return box
    End Function

    ''' <summary>Presses a key on a form: dialog keys such as Escape first, then the form's KeyDown.</summary>
    Public Sub Press(ByVal form As Form, ByVal key As Keys)
        Dim dialogKey = GetType(Form).GetMethod("ProcessDialogKey", BindingFlags.NonPublic Or BindingFlags.Instance)
        If Not CBool(dialogKey.Invoke(form, New Object() {key})) Then
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {New KeyEventArgs(key)})
        End If
    End Sub

    ''' <summary>Shortens each of a form's timers to a millisecond, so a count of seconds runs in moments.</summary>
    Public Sub Fast(ByVal form As Form)
        For Each field In form.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            If field.FieldType Is GetType(System.Windows.Forms.Timer) Then CType(field.GetValue(form), System.Windows.Forms.Timer).Interval = 1
        Next
    End Sub

    ''' <summary>Closes every other form and brings the setup menu back with the FITA INDOOR values.</summary>
    Public Sub Home()
        Start()
        Run(Sub()
                For Each open In Application.OpenForms.Cast(Of Form)().Where(Function(f) Not TypeOf f Is Form1).ToList()
                    open.Close()
                Next
                Forms.Form1.Show()
                Forms.Form1.Radio_Practice.Checked = True
                Forms.Form1.Radio_Fita_Indoor.Checked = True
            End Sub)
        Shown(Function() Forms.Form1)
    End Sub

    ''' <summary>Opens the shooting timer from the setup menu, with its timers shortened.</summary>
    Public Sub OpenTimer()
        Run(Sub() Forms.Form1.SETUP.PerformClick())
        Shown(Function() Forms.Form4)
        Run(Sub() Fast(Forms.Form4))
    End Sub

    ''' <summary>A text with each run of spaces folded into one.</summary>
    Public Function Fold(ByVal text As String) As String
        Return String.Join(" ", text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    ''' <summary>
    ''' Records each text that a control shows, with spaces folded and, where a form is named,
    ''' "@" and the form's colour at that moment.
    ''' </summary>
    Public Function Record(ByVal control As Func(Of Control), Optional ByVal colourOf As Func(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim handler As EventHandler = Sub(sender, e)
                                          Dim text = Fold(control().Text)
                                          seen.Add(If(colourOf Is Nothing, text, text & "@" & colourOf().BackColor.Name))
                                      End Sub
        Run(Sub() AddHandler control().TextChanged, handler)
        Return seen
    End Function

    ''' <summary>
    ''' Records the text that a count showed on each tick where a voice announcement with the given
    ''' key was among those loaded to play, as that tick's text changes to the next.
    ''' </summary>
    Public Function RecordCues(ByVal count As Func(Of Control), ByVal key As String) As List(Of String)
        Dim cues As New List(Of String)
        Dim last As String = ""
        Dim handler As EventHandler = Sub(sender, e)
                                          If Buzzer_Collection.Contains(key) Then cues.Add(last)
                                          Buzzer_Collection.Clear()
                                          last = count().Text
                                      End Sub
        Run(Sub()
                Buzzer_Collection.Clear()
                AddHandler count().TextChanged, handler
            End Sub)
        Return cues
    End Function

    ''' <summary>
    ''' Sets this process's clock to about noon, whatever the hour here, so that some of the start
    ''' times on offer (7:00 AM to 11:45 PM) lie ahead and some behind.
    ''' </summary>
    Public Sub Midday()
        Dim hoursAhead = 12 - DateTime.UtcNow.Hour
        Environment.SetEnvironmentVariable("TZ", "Etc/GMT" & If(hoursAhead > 0, "-", "+") & Math.Abs(hoursAhead))
        TimeZoneInfo.ClearCachedData()
    End Sub

    ''' <summary>Chooses the buzzer and voice levels in the setup menu and presses TEST VOLUME LEVELS.</summary>
    Public Sub TestVolumeLevels(ByVal beeps As Integer, ByVal voice As Integer)
        Run(Sub()
                Forms.Form1.Combobox_Beeps.SelectedIndex = beeps
                Forms.Form1.ComboBox_Voice.SelectedIndex = voice
                Forms.Form1.Volume_Test_Button.PerformClick()
            End Sub)
    End Sub

    ''' <summary>The level that the program last gave the wave-out device.</summary>
    Public Function Level() As UInteger
        Dim value As UInteger
        Module1.waveOutGetVolume(0, value)
        Return value
    End Function

    ''' <summary>
    ''' Runs this assembly as a process of its own (see Child) and returns what it printed, then
    ''' what it printed as errors. The exit code is not read: when the program ends, Mono may fail
    ''' in a finalizer after the program's last step.
    ''' </summary>
    Public Function RunChild(ByVal ParamArray args As String()) As String
        Dim info As New ProcessStartInfo("mono", """" & GetType(Ui).Assembly.Location & """ " & String.Join(" ", args)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using child = Process.Start(info)
            Dim errors = child.StandardError.ReadToEndAsync()
            Dim output = child.StandardOutput.ReadToEnd()
            Assert.True(child.WaitForExit(60000), "the program did not end")
            Return output & ControlChars.Lf & errors.Result
        End Using
    End Function
End Module
