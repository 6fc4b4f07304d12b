''' <summary>
''' Covers the program as a whole: two tests start it through Launch and one opens every window
''' inside Run. The launch tests record what they observe, from Shown handlers added in setup or
''' from the check delegate, into a list. Each compares that list in a single assert at the end, so
''' the order of events is tested as well as the events themselves.
''' </summary>
Public Class StartTests

    <Fact>
    Sub ShowsTheSplashThenTheStopwatchWindow()
        Dim seen As New List(Of String)
        Dim ended = Launch(
            Sub()
                Dim splash = Forms.splash
                ' The handler reads the splash's background image at the moment the splash is
                ' shown, so the assert proves the image was loaded by then.
                AddHandler splash.Shown, Sub() seen.Add("splash with image: " & (splash.MainLayoutPanel.BackgroundImage IsNot Nothing))
                AddHandler Forms.stopwatch.Shown, Sub() seen.Add("stopwatch")
            End Sub,
            Function()
                Dim main = Visible(Of RenleVia.stopwatch)()
                If main Is Nothing Then Return False
                main.Close()
                Return True
            End Function)
        Assert.True(ended)
        Assert.Equal({"splash with image: True", "stopwatch"}, seen)
    End Sub

    <Fact>
    Sub SwitchesToTheCountdownWindowAndBackWhileTheProgramRuns()
        Dim steps As New List(Of String)
        Dim ended = Launch(
            Sub()
            End Sub,
            Function()
                Dim main = Visible(Of RenleVia.stopwatch)()
                Dim other = Visible(Of RenleVia.countdown)()
                ' steps.Count selects the stage, and each branch runs only once its window is
                ' visible. The expected list shows three things: the stopwatch is disposed with
                ' its tray icon hidden, the countdown takes the stopwatch's 40,30 location, and
                ' the stopwatch returns there.
                If steps.Count = 0 And main IsNot Nothing Then
                    main.Location = New Drawing.Point(40, 30)
                    main.KryptonButton10.PerformClick()
                    steps.Add("stopwatch closed: " & main.IsDisposed & ", its tray icon shown: " & main.NotifyIcon1.Visible)
                ElseIf steps.Count = 1 And other IsNot Nothing Then
                    steps.Add("countdown at " & other.Location.ToString())
                    other.KryptonButton10.PerformClick()
                ElseIf steps.Count = 2 And main IsNot Nothing Then
                    steps.Add("stopwatch at " & main.Location.ToString())
                    main.Close()
                    Return True
                End If
                Return False
            End Function)
        Assert.True(ended)
        Assert.Equal({"stopwatch closed: True, its tray icon shown: False", "countdown at {X=40,Y=30}", "stopwatch at {X=40,Y=30}"}, steps)
    End Sub
End Class

Public Class WindowTests

    <Fact>
    Sub EveryWindowOpens()
        Run(Sub()
                Forms.stopwatch.Show()
                Forms.stopwatch.KryptonButton5.PerformClick()
                Forms.stopwatch.KryptonListBox1.SelectedIndex = 0
                Forms.RenameStopwatch.Show()
                Forms.countdown.Show()
                Forms.countdown.KryptonButton5.PerformClick()
                Forms.countdown.KryptonListBox1.SelectedIndex = 0
                Forms.renameCountdown.Show()
                Forms.RenleVia_settings.Show()
                Forms.RenleVia_2_settings.Show()
                Forms.Form1.Show()
                Forms.Form1.KryptonNavigator1.SelectedIndex = 1
                Forms.Form2.Show()
                Forms.timer.Show()
                Pump(300)
                ' Nine windows must be shown. The stopwatch rename dialog takes the selected
                ' entry's name, which is "Log " followed by the current logID.
                Assert.Equal(9, Shown().Count)
                Assert.Equal("Log " & Global.My.Settings.logID, Forms.RenameStopwatch.TextBox1.Text)
            End Sub)
    End Sub
End Class
