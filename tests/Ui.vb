Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on a thread of its own, so the program's default form instances (My.Forms, one
''' set a thread) start fresh, and pumps that thread's messages so the forms' timers tick.
''' </summary>
Friend Module Ui

    ''' <summary>The version file that the update server stand-in serves to the program; 5.0 is no
    ''' newer than the program.</summary>
    Friend ReadOnly VersionFile As String = IO.Path.GetTempFileName()

    Sub New()
        IO.File.WriteAllText(VersionFile, "5.0")
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim server As New Thread(Sub() UpdateServer.Main({VersionFile, port.ToString()})) With {.IsBackground = True}
        server.Start()
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
        ' This machine has no sound card, and Mono's player then holds a pool thread for each sound,
        ' until the update check finds none. A null sound device, as the host's state, plays them to nowhere.
        Dim sound = IO.Path.GetTempFileName()
        IO.File.WriteAllText(sound, "pcm.!default { type null }")
        Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", sound)
    End Sub

    ''' <summary>The program's default form instances on this thread.</summary>
    ReadOnly Property Forms As Global.My.MyProject.MyForms
        Get
            Return Global.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Shows the form and lets its Load and Shown run.</summary>
    Function Opened(Of T As Form)(form As T) As T
        form.Show()
        Pump(100)
        Return form
    End Function

    ''' <summary>Raises a control's event, such as OnClick or OnKeyDown, as a user's click or key does.</summary>
    Sub Raise(control As Control, name As String, e As EventArgs)
        GetType(Control).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    ''' <summary>Closes the next message box with this caption, on whatever thread it shows; the
    ''' function returned tells whether one did.</summary>
    Function Dismiss(caption As String) As Func(Of Boolean)
        Dim box As Form = Nothing
        Dim ticker As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler ticker.Tick,
            Sub()
                If box Is Nothing Then box = Shown().FirstOrDefault(Function(f) f.Text = caption)
                If box Is Nothing Then Return
                If box.IsDisposed Or Not box.Visible Then
                    ticker.Stop()
                ElseIf box.IsHandleCreated Then
                    ' Asked of the box's own thread, and again until it closes: one asked too early is lost.
                    box.BeginInvoke(New MethodInvoker(AddressOf box.Close))
                End If
            End Sub
        ticker.Start()
        Return Function() box IsNot Nothing
    End Function

    Sub Run(test As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Thread(
            Sub()
                Try
                    ResetSettings()
                    test()
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each form As Form In Shown()
                        form.Dispose()
                    Next
                End Try
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Sets every setting back to its default, but for the update check, which only the
    ''' test of it makes. Mono's Reset resets only the values that have been read, so they are read
    ''' first.</summary>
    Sub ResetSettings()
        Dim read = Global.My.Settings.logID
        Global.My.Settings.Reset()
        Global.My.Settings.updateCheck = True
    End Sub

    ''' <summary>Lets the thread's messages and timers run for the given time.</summary>
    Sub Pump(milliseconds As Integer)
        Dim clock = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While clock.ElapsedMilliseconds < milliseconds
    End Sub

    ''' <summary>Starts the program as a user does, through its own start, on a thread of its own;
    ''' prepare runs there first, then watch every 50 ms until it returns True, and the program is
    ''' left to end.</summary>
    Function Launch(prepare As Action, watch As Func(Of Boolean), Optional limit As Integer = 20000) As Boolean
        Dim done As Boolean = False
        Dim thread As New Thread(
            Sub()
                ResetSettings()
                prepare()
                Dim ticker As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler ticker.Tick, Sub() If watch() Then ticker.Stop() : done = True
                ticker.Start()
                GetType(RenleVia.stopwatch).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Return thread.Join(limit) AndAlso done
    End Function

    ''' <summary>The open, shown forms. Mono's list of open forms can keep a disposed one.</summary>
    Function Shown() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible And Not f.IsDisposed).ToList()
    End Function

    ''' <summary>The shown form of type T once the splash screen has gone, else Nothing.</summary>
    Function Visible(Of T As Form)() As T
        If Shown().OfType(Of RenleVia_2.splash).Any() Then Return Nothing
        Return Shown().OfType(Of T).FirstOrDefault()
    End Function
End Module
