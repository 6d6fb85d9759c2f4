''' <summary>
''' Keeps the program's shared state in public module fields and plays embedded sound clips at a
''' chosen level on the default wave-out device. Buzzer and Voice each rebuild one shared Collection
''' of resource streams under string keys. Each then calls Volume_Level to push a 16-bit level into
''' both stereo channels through winmm, and starts the clip in the background. The clips come from
''' strongly typed My.Resources properties, which read streams and strings through one lazily
''' created ResourceManager. MySettings stores user-scoped byte levels and greeting texts, and the
''' first read of its Default property hooks a shutdown handler that saves them.
''' </summary>
Module Module1
    ''' <summary>
    ''' Reads the current volume of a wave-out device into lpdwVolume, passed by reference and
    ''' packed as waveOutSetVolume expects; the return is an MMRESULT where zero means success.
    ''' </summary>
    Declare Function waveOutGetVolume _
        Lib "winmm.dll" (ByVal uDeviceID As Int32, ByRef lpdwVolume As UInt32) As Int32

    ''' <summary>
    ''' Sets a wave-out device volume from one 32-bit value with the left channel in the low word
    ''' and the right channel in the high word, each from 0 to &amp;HFFFF.
    ''' </summary>
    Declare Function waveOutSetVolume _
        Lib "winmm.dll" (ByVal uDeviceID As Int32, ByVal dwVolume As UInt32) As Int32
    ''' <summary>
    ''' Read once when the module is first used, so intX and intY hold the primary screen's pixel
    ''' size at that moment and do not follow later resolution changes.
    ''' </summary>
    Public intX As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
    Public intY As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height
    Public Agreement As String
    Public Shape1 As Rectangle
    Public Large_Font_Style As FontStyle = FontStyle.Bold
    ''' <summary>
    ''' Builds a 16-point Georgia font in regular style; Large_Font_Style is kept in its own field
    ''' and is not applied to this Font.
    ''' </summary>
    Public Large_Font_Name As Font = New Font("Georgia", 16)
    ''' <summary>
    ''' Declared without As, so this field and the four colour fields below are Object fields
    ''' holding boxed Color values, which compiles only with Option Strict Off.
    ''' </summary>
    Public Timer_Screen_Color
    Public Green = Color.LimeGreen
    Public Blue = Color.Blue
    Public Red = Color.Red
    Public Yellow = Color.Yellow
    ''' <summary>
    ''' A Byte holds 0 to 255, and assigning a value outside that range raises OverflowException
    ''' under Visual Basic's default overflow checking.
    ''' </summary>
    Public Color_Time As Byte = 0
    Public Practice_Ends_Left As Byte
    Public Practice_Ends_Flag As String = "YES"
    ''' <summary>
    ''' Module field initializers run in textual order, so this field starts as "YES", copied from
    ''' Practice_Ends_Flag; after that the two fields change independently.
    ''' </summary>
    Public Practice_Ends_Early_Exit_Flag As String = Practice_Ends_Flag
    Public Seconds_of_Beeps As Byte = 0
    Public Number_of_Beeps As Byte
    Public Beep_Flag As String
    ''' <summary>
    ''' These Short fields are initialized from strings such as "20", which Visual Basic converts to
    ''' numbers at run time under Option Strict Off.
    ''' </summary>
    Public TotalEnds As Short = "20"
    Public Starting_End As Short = "1"
    Public Practice_Ends As Byte = 2
    Public SingleLineFlag As String = "NO"
    Public AlternateEnds As String = "YES"
    Public Starting_Line As Short = "0"
    Public ArrowsPerEnd As Byte = 3
    Public AB12 As String = "A&B"
    Public OnlineTime As Integer = 20
    Public AorBAlwaysUpFirst As String = "A / 1"
    Public Time_Till_Shoot_Begins As Integer
    Public MinutesPerEnd As Integer = 2
    Public OnlineTimeLeft As Integer
    Public Early_Timer_Exit As Boolean = False
    Public TimeWarning As Integer = 30
    Public MakeupArrows As Byte = 0
    Public MakeupMatchOnlineTime As Integer = 10
    ''' <summary>
    ''' Starts at 120, which is MinutesPerEnd (2) times 60, but nothing in this module keeps the two
    ''' in step when either one changes.
    ''' </summary>
    Public TimePerEnd As Integer = 120
    Public SecondsLeftToShoot As Integer = 0
    Public A_B As New Collection
    Public AorB As String = "A"
    Public Restart_Constant As Integer
    Public Warning_Message As String = ""
    Public Greeting As String
    Public Greeting_Save As String
    Public Greeting_Formatted As String
    Public GreetingsOnOffB As Boolean = False
    Public F_Size As String
    Public Scroll_Counter As Integer
    Public Scroll_Counter_String As String
    Public Scroll_Counter_Formatted As String
    Public Duration_Start As Integer
    Public Duration_End As Integer
    Public Duration_Break_Start As Integer
    Public Duration_Break_End As Integer
    Public Duration_Time As Integer = 0
    Public Duration_Display As Date
    Public Duration_First_End_Flag As Boolean = False
    Public Duration_Restart_Flag As Boolean = False
    Public Duration_Break_Started_Flag As Boolean = False
    Public Duration_Time_Average As Integer = 0
    Public Duration_Time_Average_Cumulative As Integer = 0
    Public Duration_Time_Average_EndCount As Integer = 0
    Public Duration_Time_Average_Display As Date
    Public Buzzer_Level As Byte
    Public Voice_Level As Byte
    Public Buzzer_Collection As New Collection
    ''' <summary>
    ''' &amp;H1000100 holds &amp;H0100 in both the low and the high word, so each channel gets 256
    ''' of 65535. It must stay UInt32 to match the API parameter.
    ''' </summary>
    Public BuzzerInitializeVolume As UInt32 = &H1000100 'USE HEX VALUE - MUST BE UINT32
    Public BuzzerVolume As UInt32
    Public VoiceVolume As UInt32
    Public VolumeType As String
    Public OneVolume As UInt32
    Public InitialVolume As UInt32
    Public BothVolumes As UInt32
    ''' <summary>
    ''' Receives the MMRESULT from waveOutSetVolume in Volume_Level; zero means the volume was set.
    ''' </summary>
    Public x As Integer
    ''' <summary>
    ''' Plays a buzzer clip chosen by Number_of_Beeps, an untyped parameter that shadows the module
    ''' field of the same name. CStr turns 3 into the key "3", and 5 selects the long buzzer. A
    ''' value outside 1 to 5 has no key, so the Collection lookup raises ArgumentException before
    ''' anything plays.
    ''' </summary>
    Public Sub Buzzer(ByVal Number_of_Beeps)
        ' Clearing first is required because Voice reuses the same Collection and Add raises an
        ' error on a key that is already present; it also means each call reads fresh streams from
        ' the resources.
        Buzzer_Collection.Clear()
        'Buzzer Sounds
        Buzzer_Collection.Add(My.Resources.BUZZER_1, "1")
        Buzzer_Collection.Add(My.Resources.BUZZER_2, "2")
        Buzzer_Collection.Add(My.Resources.BUZZER_3, "3")
        Buzzer_Collection.Add(My.Resources.BUZZER_4, "4")
        Buzzer_Collection.Add(My.Resources.BUZZER_LONG, "5")
        ' The level is set before Play so the clip starts at the buzzer level. It changes device 0
        ' as a whole, so any later sound keeps this level until Volume_Level runs again.
        Call Module1.Volume_Level("Buzzer")
        ' Background mode returns at once while the clip plays, so the caller's timing is not held
        ' up by the sound.
        My.Computer.Audio.Play(Buzzer_Collection(CStr(Number_of_Beeps)), AudioPlayMode.Background)
    End Sub
    ''' <summary>
    ''' Plays a spoken clip chosen by its full key, for example "C30". The "B" keys are 2, 5, 10, 15
    ''' and 20, and the "C" keys are 5, 10, 15, 30, 45 and 60. Any other key raises
    ''' ArgumentException from the Collection lookup.
    ''' </summary>
    Public Sub Voice(ByVal VoiceType)
        Buzzer_Collection.Clear()
        'Voice when shooting resumes
        Buzzer_Collection.Add(My.Resources.Resume_2_2, "B2")
        Buzzer_Collection.Add(My.Resources.Resume_5_2, "B5")
        Buzzer_Collection.Add(My.Resources.Resume_10_2, "B10")
        Buzzer_Collection.Add(My.Resources.Resume_15_2, "B15")
        Buzzer_Collection.Add(My.Resources.Resume_20_2, "B20")
        'Voice when starting shooting
        Buzzer_Collection.Add(My.Resources.Begin_5_2, "C5")
        Buzzer_Collection.Add(My.Resources.Begin_10_2, "C10")
        Buzzer_Collection.Add(My.Resources.Begin_15_2, "C15")
        Buzzer_Collection.Add(My.Resources.Begin_30_2, "C30")
        Buzzer_Collection.Add(My.Resources.Begin_45_2, "C45")
        Buzzer_Collection.Add(My.Resources.Begin_60_2, "C60")
        ' Uses the voice level, so buzzer and voice clips can sound at different volumes even
        ' though both go through the same device.
        Call Module1.Volume_Level("Voice")
        My.Computer.Audio.Play(Buzzer_Collection(CStr(VoiceType)), AudioPlayMode.Background)
    End Sub

    ''' <summary>
    ''' Picks one stored level by name and writes it to both channels of device 0. A name other than
    ''' the four listed leaves OneVolume as the previous call set it, so that earlier level is
    ''' applied again.
    ''' </summary>
    Public Sub Volume_Level(ByVal VolumeType)
        'This code applyies volume level to buzzer and voice
        If VolumeType = "Buzzer" Then
            OneVolume = BuzzerVolume
        ElseIf VolumeType = "Voice" Then
            OneVolume = VoiceVolume
        ElseIf VolumeType = "InitialVolume" Then
            OneVolume = InitialVolume
        ElseIf VolumeType = "BuzzerInitializeVolume" Then
            ' BuzzerInitializeVolume already carries both channels, and only its low word, &H0100,
            ' survives the masking below.
            OneVolume = BuzzerInitializeVolume
        End If
        ' waveOutSetVolume takes the left channel in the low 16 bits and the right channel in the
        ' high 16 bits, so multiplying by 65536 copies the level into the high word. For example,
        ' OneVolume &H8000 gives &H80008000, both channels at about half. A value that already
        ' holds both channels, such as BuzzerInitializeVolume, gives its low word to both.
        BothVolumes = (((OneVolume And &HFFFF) * 65536) Or (OneVolume And &HFFFF)) 'Set value to both channels
        ' Device 0 is the first wave-out device, and the result code is left in the module field
        ' x.
        x = waveOutSetVolume(0, BothVolumes)
    End Sub

    ''' <summary>
    ''' Gives the form a new Cursor built from the current cursor's handle, then moves the pointer
    ''' to the fixed screen point (8, 730); that point is not scaled by intX or intY.
    ''' </summary>
    Public Sub Cursor_Position(ByVal Form_Name As System.Windows.Forms.Form)
        'CODE TO PREVENT CURSOR AT TOP OF SCREEN FROM SHOWING UP ON THE MONITOR
        Form_Name.Cursor = New Cursor(Cursor.Current.Handle)
        Dim cords As New Point(8, 730)
        Cursor.Position = cords
    End Sub
End Module
Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        ''' <summary>
        ''' Stays Nothing until ResourceManager is first read, and then holds the one cached manager
        ''' for every lookup below.
        ''' </summary>
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' Created on first use and cached. The base name must match the embedded
                    ' resources of the Low_Res_Timer11 assembly or every lookup fails. There is no
                    ' lock, so two threads may each build one, and the last assignment is kept.
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Low_Res_Timer11.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Reemplaza la propiedad CurrentUICulture del subproceso actual para todas las
        '  búsquedas de recursos mediante esta clase de recursos fuertemente tipados.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                ' Nothing by default, in which case lookups use the current thread's UI culture.
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property Attention_2() As System.IO.UnmanagedMemoryStream
            Get
                ' GetStream returns a new stream on each read, or Nothing when no resource has
                ' this name, so callers such as Buzzer get a fresh stream every time.
                Return ResourceManager.GetStream("Attention_2", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property Begin_10_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Begin_10_2", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property Begin_15_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Begin_15_2", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property Begin_30_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Begin_30_2", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property Begin_45_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Begin_45_2", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property Begin_5_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Begin_5_2", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property Begin_60_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Begin_60_2", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property BUZZER() As System.IO.UnmanagedMemoryStream
            Get
                ' Read by name through the same ResourceManager as the numbered buzzer clips,
                ' using the culture set through Culture.
                Return ResourceManager.GetStream("BUZZER", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property BUZZER_1() As System.IO.UnmanagedMemoryStream
            Get
                ' Buzzer stores this stream under key "1". BUZZER_2 to BUZZER_4 follow as "2" to
                ' "4", and BUZZER_LONG is stored as "5".
                Return ResourceManager.GetStream("BUZZER_1", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property BUZZER_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("BUZZER_2", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property BUZZER_3() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("BUZZER_3", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property BUZZER_4() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("BUZZER_4", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property BUZZER_LONG() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("BUZZER_LONG", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca una cadena adaptada localizada.
        '</summary>
        Friend ReadOnly Property Opening_Screen() As String
            Get
                ' GetString returns the text stored under this name for resourceCulture, or
                ' Nothing if there is none.
                Return ResourceManager.GetString("Opening_Screen", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property Resume_10_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Resume_10_2", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property Resume_15_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Resume_15_2", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property Resume_2_2() As System.IO.UnmanagedMemoryStream
            Get
                ' Voice stores this stream under key "B2". The other Resume clips map to B5, B10,
                ' B15 and B20 by the number after Resume_.
                Return ResourceManager.GetStream("Resume_2_2", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property Resume_20_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Resume_20_2", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca un recurso adaptado de tipo System.IO.UnmanagedMemoryStream.
        '</summary>
        Friend ReadOnly Property Resume_5_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Resume_5_2", resourceCulture)
            End Get
        End Property
        
        '<summary>
        '  Busca una cadena adaptada localizada similar a Version 10.2.27.
        '</summary>
        Friend ReadOnly Property Version() As String
            Get
                ' Returns the version text kept in the resources, looked up the same way as
                ' Opening_Screen.
                Return ResourceManager.GetString("Version", resourceCulture)
            End Get
        End Property
    End Module
End Namespace

Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' One instance is created for the whole program, and Synchronized wraps it so that reads
        ''' and writes of setting values are serialized across threads.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)
        
#Region "Funcionalidad para autoguardar de My.Settings"
#If _MyType = "WindowsForms" Then
    ''' <summary>
    ''' Records whether AutoSaveSettings has been attached to Shutdown, so Default attaches it at
    ''' most once.
    ''' </summary>
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        ' Saves only when the application is set to save settings on exit; otherwise changes made
        ' during the run stay in memory only.
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               ' The outer check skips the lock on every read after the first. The inner check
               ' stops a second thread that waited on the lock from adding the handler again,
               ' which would save twice at shutdown.
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Buzzer_Setting() As Byte
            Get
                ' Unlike the greeting settings, this one has no DefaultSettingValueAttribute, so
                ' this class gives no default for it.
                Return CType(Me("Buzzer_Setting"),Byte)
            End Get
            Set(ByVal value As Byte)
                Me("Buzzer_Setting") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Voice_Setting() As Byte
            Get
                Return CType(Me("Voice_Setting"),Byte)
            End Get
            Set(ByVal value As Byte)
                Me("Voice_Setting") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Greeting1")>  _
        Public Property Greeting1() As String
            Get
                ' User-scoped, so a changed greeting is saved per user by AutoSaveSettings at
                ' shutdown; the attribute text is returned until a value has been set.
                Return CType(Me("Greeting1"),String)
            End Get
            Set(ByVal value As String)
                Me("Greeting1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Greeting 2")>  _
        Public Property Greeting2() As String
            Get
                Return CType(Me("Greeting2"),String)
            End Get
            Set(ByVal value As String)
                Me("Greeting2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Greeting 3")>  _
        Public Property Greeting3() As String
            Get
                Return CType(Me("Greeting3"),String)
            End Get
            Set(ByVal value As String)
                Me("Greeting3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Greeting 4")>  _
        Public Property Greeting4() As String
            Get
                Return CType(Me("Greeting4"),String)
            End Get
            Set(ByVal value As String)
                Me("Greeting4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Greeting 5")>  _
        Public Property Greeting5() As String
            Get
                Return CType(Me("Greeting5"),String)
            End Get
            Set(ByVal value As String)
                Me("Greeting5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Greeting 6")>  _
        Public Property Greeting6() As String
            Get
                Return CType(Me("Greeting6"),String)
            End Get
            Set(ByVal value As String)
                Me("Greeting6") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Low_Res_Timer11.My.MySettings
            Get
                ' Goes through Default, so the first use of My.Settings anywhere attaches the
                ' save-on-shutdown handler.
                Return Global.Low_Res_Timer11.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
