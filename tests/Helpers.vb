<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the stand-ins on PATH, the browser engine, and a message pump.
''' </summary>
Module Helpers

    ReadOnly Property Settings As Global.ScreenShot.My.MySettings
        Get
            Return Global.ScreenShot.My.MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' A new empty folder, with EXPLORER_LOG pointing at a file inside it.
    ''' </summary>
    Function NewFolder() As String
        Dim stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(stubs) Then
            Environment.SetEnvironmentVariable("PATH", stubs & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        Environment.SetEnvironmentVariable("MONO_BROWSER_ENGINE", "webkit")
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("EXPLORER_LOG", Path.Combine(folder, "explorer.log"))
        Return folder
    End Function

    ''' <summary>
    ''' Pumps messages until the condition holds or ten seconds pass.
    ''' </summary>
    Function Until(ByVal condition As Func(Of Boolean)) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(10)
        Do Until condition() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ''' <summary>
    ''' What the Explorer stand-in was asked to open, one target a line.
    ''' </summary>
    Function Opened(ByVal folder As String) As String()
        Dim log As String = Path.Combine(folder, "explorer.log")
        Until(Function() File.Exists(log))
        Return If(File.Exists(log), File.ReadAllLines(log), New String() {})
    End Function

    ''' <summary>
    ''' Clicks the label's link with the given mouse button, as LinkLabel does on a mouse click.
    ''' </summary>
    Sub ClickLink(ByVal label As LinkLabel, ByVal button As MouseButtons)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(label, {New LinkLabelLinkClickedEventArgs(label.Links(0), button)})
    End Sub

End Module
