''' <summary>The stopwatch window (RenleVia.stopwatch), the program's main window.</summary>
Public Class StopwatchTests

    ''' <summary>
    ''' TimeSpan.Parse throws on any label text it cannot read, so every reading also checks the
    ''' label's format.
    ''' </summary>
    Private Shared Function Time(form As RenleVia.stopwatch) As TimeSpan
        Return TimeSpan.Parse(form.Label1.Text)
    End Function

    ''' <summary>
    ''' Cast throws if any log item is not a String.
    ''' </summary>
    Private Shared Function Entries(form As RenleVia.stopwatch) As String()
        Return form.KryptonListBox1.Items.Cast(Of String).ToArray()
    End Function

    ''' <summary>
    ''' KryptonButton9 reads Pause while running and Resume while paused. The window title mirrors
    ''' the label. PausesAndGoesOn then drives a pause and a resume through this same button.
    ''' </summary>
    <Fact>
    Sub StartsFromStartAtPausesAndResumesWithoutThePause()
        Run(Sub()
                Dim form = Opened(Forms.stopwatch)
                ' The expected range shows the program reads 5:30 as minutes and seconds, where
                ' TimeSpan.Parse alone would read five hours thirty. The lower bound of 5:30.1
                ' requires time to have passed.
                form.KryptonTextBox1.Text = "5:30"
                form.KryptonButton9.PerformClick()
                Pump(300)
                Assert.Equal("Pause", form.KryptonButton9.Text)
                Assert.InRange(Time(form), TimeSpan.Parse("00:05:30.1"), TimeSpan.Parse("00:05:31"))
                Assert.Equal(form.Label1.Text, form.Text)
                PausesAndGoesOn(Function() Time(form), Sub() form.KryptonButton9.PerformClick(),
                                Sub()
                                    Assert.Equal("Resume", form.KryptonButton9.Text)
                                    form.KryptonButton9.PerformClick()
                                End Sub, 1)
            End Sub)
    End Sub

    <Fact>
    Sub ReadsTheFlexibleSyntaxOfStartAt()
        Run(Sub()
                Dim form = Opened(Forms.stopwatch)
                ' Each entry pairs a start-at text with the time it must give: a bare number is
                ' seconds, an empty box is zero, and three fields are hours, minutes and seconds.
                ' The range allows half a second of running.
                For Each entry In {"1.5|00:00:01.5", "|00:00:00", "1:02:03|01:02:03"}
                    Dim parts = entry.Split("|"c)
                    ' The reset comes first because a click on a running stopwatch would pause it
                    ' instead of starting from the new text.
                    form.KryptonButton2.PerformClick()
                    form.KryptonTextBox1.Text = parts(0)
                    form.KryptonButton9.PerformClick()
                    Pump(50)
                    Assert.InRange(Time(form), TimeSpan.Parse(parts(1)), TimeSpan.Parse(parts(1)).Add(TimeSpan.FromSeconds(0.5)))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub AMistakeInStartAtOrAlertAtShowsInvalidFormatAndStartsNothing()
        Run(Sub()
                Dim form = Opened(Forms.stopwatch)
                ' Both the start-at box and the alert-at box are tried. Dismiss is set up before
                ' the click, and its result is called afterwards to assert that the Invalid Format
                ' message appeared.
                For Each box In {form.KryptonTextBox1, form.KryptonTextBox2}
                    box.Text = "abc"
                    Dim shown = Dismiss("Invalid Format")
                    form.KryptonButton9.PerformClick()
                    Assert.True(shown())
                    Assert.False(form.Timer1.Enabled)
                    Assert.Equal("Start", form.KryptonButton9.Text)
                    ' A valid value is restored so that the next box fails only on its own text.
                    box.Text = "1:00"
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' After a start and a reset, the label shows the start-at text as typed, 1:00, rather than a
    ''' formatted time.
    ''' </summary>
    <Fact>
    Sub ResetStopsAndShowsTheStartAtText()
        Run(Sub()
                Dim form = Opened(Forms.stopwatch)
                form.KryptonTextBox1.Text = "1:00"
                form.KryptonButton9.PerformClick()
                Pump(200)
                form.KryptonButton2.PerformClick()
                Pump(100)
                Assert.False(form.Timer1.Enabled)
                Assert.Equal("1:00", form.Label1.Text)
                Assert.Equal("Start", form.KryptonButton9.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' The alert is set for 0.3 s. The stopwatch counts about 100 ms, pauses for 300 ms and
    ''' resumes, so the pause is not counted. With keepCounting off, the alert must then stop the
    ''' timer between 0.3 and 0.6.
    ''' </summary>
    <Fact>
    Sub TheAlertFiresOncePassingItsTimeAndStopsUnlessKeepCountingIsSet()
        Run(Sub()
                Global.My.Settings.alertName = "Horn"
                Dim form = Opened(Forms.stopwatch)
                form.KryptonTextBox2.Text = "0.3"
                form.KryptonCheckBox1.Checked = True
                form.KryptonButton9.PerformClick()
                Pump(100)
                form.KryptonButton9.PerformClick()
                Pump(300)
                form.KryptonButton9.PerformClick()
                Pump(800)
                Assert.True(form.hasAlerted)
                Assert.False(form.Timer1.Enabled)
                Assert.Equal("Start", form.KryptonButton9.Text)
                Assert.InRange(Time(form), TimeSpan.FromSeconds(0.3), TimeSpan.FromSeconds(0.6))
                ' Start then counts afresh, with no earlier pause left out.
                form.KryptonButton9.PerformClick()
                Pump(300)
                Assert.InRange(Time(form), TimeSpan.FromSeconds(0.1), TimeSpan.FromSeconds(0.8))

                ' With keepCounting set, the same alert leaves the timer running and the button
                ' reading Pause.
                Global.My.Settings.keepCounting = True
                form.KryptonButton2.PerformClick()
                form.KryptonButton9.PerformClick()
                Pump(800)
                Assert.True(form.hasAlerted)
                Assert.True(form.Timer1.Enabled)
                Assert.Equal("Pause", form.KryptonButton9.Text)

                form.KryptonButton2.PerformClick()
                ' Starting from 10, which is already past the 0.3 alert time, must leave
                ' KryptonCheckBox1 unchecked and hasAlerted False.
                form.KryptonTextBox1.Text = "10"
                form.KryptonButton9.PerformClick()
                Pump(100)
                Assert.False(form.KryptonCheckBox1.Checked)
                Assert.False(form.hasAlerted)
            End Sub)
    End Sub

    ''' <summary>
    ''' Each KryptonButton5 click numbers its entry one past the stored logID, so two clicks give
    ''' id+1 and id+2. After logging, the window is 650 wide, and KryptonButton4 toggles it between
    ''' 397 and 650, swapping its text between Hide Log and Show Log.
    ''' </summary>
    <Fact>
    Sub LogTimeAddsNumberedEntriesAndShowLogTogglesTheLog()
        Run(Sub()
                Dim form = Opened(Forms.stopwatch)
                Dim id = Global.My.Settings.logID
                form.KryptonButton5.PerformClick()
                form.KryptonButton5.PerformClick()
                Assert.Equal({"Log " & id + 1 & " | 00:00:00.0", "Log " & id + 2 & " | 00:00:00.0"}, Entries(form))
                Assert.Equal(650, form.Width)
                Assert.Equal("Hide Log", form.KryptonButton4.Text)
                form.KryptonButton4.PerformClick()
                Assert.Equal(397, form.Width)
                Assert.Equal("Show Log", form.KryptonButton4.Text)
                form.KryptonButton4.PerformClick()
                Assert.Equal(650, form.Width)
            End Sub)
    End Sub

    <Fact>
    Sub StartAtSelectedRestartsFromTheEntrysTimeByButtonAndMenu()
        Run(Sub()
                Dim form = Opened(Forms.stopwatch)
                ' The two and one minute times written into these entries are what the restarts
                ' from the button and from the menu must reproduce.
                form.KryptonListBox1.Items.AddRange({"Log 1 | 00:01:00.0", "Log 2 | 00:02:00.0"})
                form.KryptonListBox1.SetSelected(1, True)
                form.KryptonButton6.PerformClick()
                Pump(200)
                Assert.InRange(Time(form), TimeSpan.FromMinutes(2), TimeSpan.Parse("00:02:01"))
                form.KryptonListBox1.ClearSelected()
                form.KryptonListBox1.SetSelected(0, True)
                form.StartAtSelectedToolStripMenuItem.PerformClick()
                Pump(200)
                Assert.InRange(Time(form), TimeSpan.FromMinutes(1), TimeSpan.Parse("00:01:01"))
                form.KryptonListBox1.SetSelected(1, True)
                ' With both entries selected, KryptonButton6 must be disabled.
                Assert.False(form.KryptonButton6.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub DeleteSelectedRemovesEntriesByButtonKeyAndMenuAndCtrlASelectsAll()
        Run(Sub()
                Dim form = Opened(Forms.stopwatch)
                DeletesSelectedAndSelectsAll(form.KryptonListBox1, form.KryptonButton7, form.DeleteToolStripMenuItem, form.KryptonButton6)
            End Sub)
    End Sub

    <Fact>
    Sub RenameReplacesTheEntrysNameByOkOrEnterAndCancelOrEscapeLeaveIt()
        Run(Sub()
                Dim form = Opened(Forms.stopwatch)
                RenamesByOkOrEnterAndCancelOrEscapeLeaveIt(form.KryptonListBox1, form.RenameToolStripMenuItem, Function() Forms.RenameStopwatch)
            End Sub)
    End Sub

    ''' <summary>
    ''' The entry survives Close, Save and Reload. Closing therefore writes the list into the
    ''' settings, and opening reads it back.
    ''' </summary>
    <Fact>
    Sub TheLogIsBackAfterTheWindowIsClosedAndOpenedAgain()
        Run(Sub()
                Dim form = Opened(Forms.stopwatch)
                form.KryptonListBox1.Items.Add("Lap | 00:00:05.0")
                form.Close()
                Global.My.Settings.Save()
                Global.My.Settings.Reload()
                Assert.Equal({"Lap | 00:00:05.0"}, Entries(Opened(Forms.stopwatch)))
            End Sub)
    End Sub

    <Fact>
    Sub AClickOnTheTimeCopiesIt()
        Run(Sub()
                Dim form = Opened(Forms.stopwatch)
                form.KryptonTextBox1.Text = "1:02:03"
                ' Label has no PerformClick, so its click is raised through OnClick. The clipboard
                ' must then hold the stopped label, which shows the start-at text.
                Raise(form.Label1, "OnClick", EventArgs.Empty)
                Assert.Equal("1:02:03", Clipboard.GetText())
            End Sub)
    End Sub

    ''' <summary>
    ''' The tray icon shares ContextMenuStrip1 with the window. Its items restore a minimized
    ''' window, and its start, pause, log and reset items act as the buttons do. The logged entry
    ''' uses the paused label text.
    ''' </summary>
    <Fact>
    Sub TheTrayMenuOpensStartsPausesLogsAndResets()
        Run(Sub()
                Dim form = Opened(Forms.stopwatch)
                Assert.Same(form.ContextMenuStrip1, form.NotifyIcon1.ContextMenuStrip)
                form.WindowState = FormWindowState.Minimized
                form.OpenToolStripMenuItem.PerformClick()
                Assert.Equal(FormWindowState.Normal, form.WindowState)
                form.StartTimingToolStripMenuItem.PerformClick()
                Pump(200)
                Assert.True(form.Timer1.Enabled)
                form.PauseTimingToolStripMenuItem.PerformClick()
                Assert.Equal("Resume", form.KryptonButton9.Text)
                form.LogTimeToolStripMenuItem.PerformClick()
                Assert.Equal("Log " & Global.My.Settings.logID & " | " & form.Label1.Text, Entries(form).Single())
                form.ResetTimingToolStripMenuItem.PerformClick()
                Assert.False(form.Timer1.Enabled)
                Assert.Equal("Start", form.KryptonButton9.Text)
                Assert.Equal("00:00:00.0", form.Label1.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' The version file is set to 5.1 and put back to 5.0 in Finally, so later tests see 5.0 even
    ''' if an assert fails. With updateCheck False, opening the stopwatch must announce the newer
    ''' version and set updateCheck.
    ''' </summary>
    <Fact>
    Sub ANewerVersionOnTheUpdateServerIsAnnouncedAtTheFirstStart()
        Try
            IO.File.WriteAllText(VersionFile, "5.1")
            Run(Sub()
                    Global.My.Settings.updateCheck = False
                    Dim announced = Dismiss("New Version Available")
                    Opened(Forms.stopwatch)
                    Pump(2000)
                    Assert.True(announced())
                    Assert.True(Global.My.Settings.updateCheck)
                End Sub)
        Finally
            IO.File.WriteAllText(VersionFile, "5.0")
        End Try
    End Sub
End Class
