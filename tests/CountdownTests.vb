''' <summary>The countdown window (RenleVia.countdown).</summary>
Public Class CountdownTests

    ''' <summary>
    ''' Reads the display as a TimeSpan so that running times can be checked against ranges.
    ''' Example: "00:05:29.7".
    ''' </summary>
    Private Shared Function Time(form As RenleVia.countdown) As TimeSpan
        Return TimeSpan.Parse(form.Label1.Text)
    End Function

    Private Shared Function Entries(form As RenleVia.countdown) As String()
        Return form.KryptonListBox1.Items.Cast(Of String).ToArray()
    End Function

    <Fact>
    Sub TypingShowsTheTimeOnTheDisplayAndInTheTitle()
        Run(Sub()
                Dim form = Opened(Forms.countdown)
                ' The display starts at five minutes. Typed text then shows on the display and in
                ' the title exactly as typed.
                Assert.Equal("00:05:00.0", form.Label1.Text)
                form.KryptonTextBox1.Text = "1:30"
                Assert.Equal("1:30", form.Label1.Text)
                Assert.Equal("1:30", form.Text)
            End Sub)
    End Sub

    <Fact>
    Sub CountsDownFromTheTypedTimePausesResumesAndResets()
        Run(Sub()
                Dim form = Opened(Forms.countdown)
                form.KryptonTextBox1.Text = "5:30"
                form.KryptonButton9.PerformClick()
                ' "5:30" is read as minutes and seconds and counted down. After about 0.3 s it
                ' reads near 00:05:29.7, inside the asserted range.
                Pump(300)
                Assert.Equal("Pause", form.KryptonButton9.Text)
                Assert.InRange(Time(form), TimeSpan.Parse("00:05:29"), TimeSpan.Parse("00:05:29.9"))
                Assert.Equal(form.Label1.Text, form.Text)
                ' Button 9 acts as both Pause and Resume. Direction is -1 because the display
                ' falls, and PausesAndGoesOn negates the change so that it lands in a positive
                ' range.
                PausesAndGoesOn(Function() Time(form), Sub() form.KryptonButton9.PerformClick(),
                                Sub()
                                    Assert.Equal("Resume", form.KryptonButton9.Text)
                                    form.KryptonButton9.PerformClick()
                                End Sub, -1)
                ' Reset restores the typed text itself, stops Timer1 and sets the caption back to
                ' Start.
                form.KryptonButton2.PerformClick()
                Pump(100)
                Assert.Equal("5:30", form.Label1.Text)
                Assert.Equal("Start", form.KryptonButton9.Text)
                Assert.False(form.Timer1.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub AMistakeOrAZeroTimeGivesAMessageAndStartsNothing()
        Run(Sub()
                Dim form = Opened(Forms.countdown)
                ' Each entry holds the text to type and the expected message title, split at the
                ' bar. Text that isn't a time and a zero time must both be refused.
                For Each entry In {"abc|Invalid Format", "00:00:00.0|RenleVia"}
                    Dim parts = entry.Split("|"c)
                    form.KryptonTextBox1.Text = parts(0)
                    ' Dismiss is called before the click and its returned function is asked
                    ' afterwards, so a message shown during the click is caught.
                    Dim shown = Dismiss(parts(1))
                    form.KryptonButton9.PerformClick()
                    Assert.True(shown())
                    Assert.False(form.Timer1.Enabled)
                    Assert.Equal("Start", form.KryptonButton9.Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Sub AtZeroItAlertsAndStopsInEitherResolutionUnlessKeepCountingIsSet()
        Run(Sub()
                Global.My.Settings.alertName = "Morning"
                Dim form = Opened(Forms.countdown)
                ' hideExtra runs True, False, True so that both resolutions reach zero. StartsWith
                ' accepts "00:00:00.0" with or without more digits.
                For Each tenths In {True, False, True}
                    Global.My.Settings.hideExtra = tenths
                    ' "0.3" must give a countdown that ends within the 800 ms pumped.
                    form.KryptonTextBox1.Text = "0.3"
                    form.KryptonButton9.PerformClick()
                    Pump(800)
                    Assert.Equal("Start", form.KryptonButton9.Text)
                    Assert.StartsWith("00:00:00.0", form.Label1.Text)
                    Assert.False(form.Timer1.Enabled)
                Next
                ' With keepCounting set, the same text is started again. The caption still returns
                ' to Start at zero, but Timer1 stays on and the display goes negative.
                Global.My.Settings.keepCounting = True
                form.KryptonButton9.PerformClick()
                Pump(800)
                Assert.Equal("Start", form.KryptonButton9.Text)
                Assert.True(form.Timer1.Enabled)
                Assert.StartsWith("-", form.Label1.Text)
            End Sub)
    End Sub

    <Fact>
    Sub LogTimeAddsNumberedEntriesAndShowLogTogglesTheLog()
        Run(Sub()
                Dim form = Opened(Forms.countdown)
                ' Numbering goes on from the stored counter, so two clicks give id + 1 and id + 2.
                Dim id = Global.My.Settings.countdownLogID
                form.KryptonButton5.PerformClick()
                form.KryptonButton5.PerformClick()
                Assert.Equal({"Log " & id + 1 & " | 00:05:00.0", "Log " & id + 2 & " | 00:05:00.0"}, Entries(form))
                ' Logging widens the window to 650 to show the log, and Hide Log narrows it back
                ' to 397.
                Assert.Equal(650, form.Width)
                Assert.Equal("Hide Log", form.KryptonButton4.Text)
                form.KryptonButton4.PerformClick()
                Assert.Equal(397, form.Width)
                Assert.Equal("Show Log", form.KryptonButton4.Text)
            End Sub)
    End Sub

    <Fact>
    Sub StartAtSelectedCountsDownFromTheEntrysTimeByButtonAndMenu()
        Run(Sub()
                Dim form = Opened(Forms.countdown)
                ' Start at Selected counts down from the time after the bar, so the second entry
                ' starts just under two minutes.
                form.KryptonListBox1.Items.AddRange({"Log 1 | 00:01:00.0", "Log 2 | 00:02:00.0"})
                form.KryptonListBox1.SetSelected(1, True)
                form.KryptonButton6.PerformClick()
                Pump(200)
                Assert.InRange(Time(form), TimeSpan.Parse("00:01:59"), TimeSpan.FromMinutes(2))
                Assert.Equal("Pause", form.KryptonButton9.Text)
                ' The earlier selection is cleared first, because the list can hold several
                ' selected entries.
                form.KryptonListBox1.ClearSelected()
                form.KryptonListBox1.SetSelected(0, True)
                form.StartAtSelectedToolStripMenuItem.PerformClick()
                Pump(200)
                Assert.InRange(Time(form), TimeSpan.Parse("00:00:59"), TimeSpan.FromMinutes(1))
                ' After Reset, the menu item must start the countdown again while the first entry
                ' is still selected.
                form.KryptonButton2.PerformClick()
                form.StartAtSelectedToolStripMenuItem.PerformClick()
                Assert.Equal("Pause", form.KryptonButton9.Text)
            End Sub)
    End Sub

    <Fact>
    Sub DeleteSelectedRemovesEntriesByButtonKeyAndMenuAndCtrlASelectsAll()
        Run(Sub()
                Dim form = Opened(Forms.countdown)
                ' Button 6 is Start at Selected, which must be disabled once Ctrl+A selects two
                ' entries.
                DeletesSelectedAndSelectsAll(form.KryptonListBox1, form.KryptonButton7, form.DeleteToolStripMenuItem, form.KryptonButton6)
            End Sub)
    End Sub

    <Fact>
    Sub RenameReplacesTheEntrysNameByOkOrEnterAndCancelOrEscapeLeaveIt()
        Run(Sub()
                Dim form = Opened(Forms.countdown)
                ' The dialog is fetched anew for each rename, after the one before has been
                ' disposed.
                RenamesByOkOrEnterAndCancelOrEscapeLeaveIt(form.KryptonListBox1, form.RenameToolStripMenuItem, Function() Forms.renameCountdown)
            End Sub)
    End Sub

    <Fact>
    Sub TheLogIsBackAfterTheWindowIsClosedAndOpenedAgain()
        Run(Sub()
                Dim form = Opened(Forms.countdown)
                form.KryptonListBox1.Items.Add("Egg | 00:03:00.0")
                ' Close, Save and Reload model a restart, so the entry must come back from the
                ' stored settings.
                form.Close()
                Global.My.Settings.Save()
                Global.My.Settings.Reload()
                Assert.Equal({"Egg | 00:03:00.0"}, Entries(Opened(Forms.countdown)))
            End Sub)
    End Sub

    <Fact>
    Sub AClickOnTheTimeCopiesIt()
        Run(Sub()
                Dim form = Opened(Forms.countdown)
                form.KryptonTextBox1.Text = "0:45"
                ' A Label has no PerformClick, so Raise calls its protected OnClick by name.
                Raise(form.Label1, "OnClick", EventArgs.Empty)
                Assert.Equal("0:45", Clipboard.GetText())
            End Sub)
    End Sub

    <Fact>
    Sub TheTrayMenuOpensStartsPausesLogsAndResets()
        Run(Sub()
                Dim form = Opened(Forms.countdown)
                Assert.Same(form.ContextMenuStrip1, form.NotifyIcon1.ContextMenuStrip)
                form.WindowState = FormWindowState.Minimized
                form.OpenToolStripMenuItem.PerformClick()
                Assert.Equal(FormWindowState.Normal, form.WindowState)
                form.KryptonTextBox1.Text = "2:00"
                form.StartTimingToolStripMenuItem.PerformClick()
                Pump(200)
                Assert.InRange(Time(form), TimeSpan.Parse("00:01:59"), TimeSpan.FromMinutes(2))
                form.PauseTimingToolStripMenuItem.PerformClick()
                Assert.Equal("Resume", form.KryptonButton9.Text)
                form.LogTimeToolStripMenuItem.PerformClick()
                ' The entry uses the counter's value after this log's increment, together with the
                ' paused display.
                Assert.Equal("Log " & Global.My.Settings.countdownLogID & " | " & form.Label1.Text, Entries(form).Single())
                Assert.Equal(650, form.Width)
                ' Reset from the tray stops Timer1 and restores the typed "2:00".
                form.ResetTimingToolStripMenuItem.PerformClick()
                Assert.False(form.Timer1.Enabled)
                Assert.Equal("2:00", form.Label1.Text)
            End Sub)
    End Sub

    <Fact>
    Sub TheSettingsButtonOpensTheSettingsDialog()
        Run(Sub()
                Opened(Forms.countdown).KryptonButton8.PerformClick()
                Assert.True(Forms.RenleVia_settings.Visible)
            End Sub)
    End Sub
End Class
