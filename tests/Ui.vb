Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on a thread of its own, so the program's default form instances (My.Forms, one
''' set a thread) start fresh, and pumps that thread's messages so the forms' timers tick.
''' </summary>
Friend Module Ui

    Sub Run(test As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Thread(
            Sub()
                Try
                    Global.My.Settings.Reset()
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
                Global.My.Settings.Reset()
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
