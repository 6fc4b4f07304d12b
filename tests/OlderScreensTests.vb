Imports Microsoft.Win32

''' <summary>The screens kept from the older version (RenleVia_2): Form1, Form2, timer, settings.</summary>
Public Class OlderScreensTests

    ''' <summary>
    ''' Form1 writes its label without the minus sign, so the negative elapsed span parses as a
    ''' positive duration. Example: 0.312 s.
    ''' </summary>
    Private Shared Function Time(label As Label) As TimeSpan
        Return TimeSpan.Parse(label.Text)
    End Function

    Private Shared Function Seconds(value As Double) As TimeSpan
        Return TimeSpan.FromSeconds(value)
    End Function

    <Fact>
    Sub Form1StopwatchCountsPausesGoesOnAndResets()
        Run(Sub()
                Dim form = Opened(Forms.Form1)
                form.KryptonButton1.PerformClick()
                Pump(300)
                ' Each tick stores startTime - now + oldTime, about -0.3 s here, and shows it with
                ' the minus removed. Each tick also copies it into the title.
                Assert.InRange(Time(form.Label1), Seconds(0.2), Seconds(0.8))
                Assert.Equal(form.Label1.Text, form.Text)
                ' KryptonButton3 stops Timer1 and keeps the negative total in oldTime, and
                ' KryptonButton1 then resets startTime. Direction is 1 because the shown value
                ' grows.
                PausesAndGoesOn(Function() Time(form.Label1), Sub() form.KryptonButton3.PerformClick(), Sub() form.KryptonButton1.PerformClick(), 1)
                form.KryptonButton2.PerformClick()
                ' KryptonButton2 shows none.ToString(), and a TimeSpan never assigned is zero, so
                ' the label reads "00:00:00".
                Assert.Equal("00:00:00", form.Label1.Text)
                Assert.False(form.Timer1.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub Form1SaveTimeAfterPauseSavesTheShownTimeAndASecondPauseKeepsIt()
        Run(Sub()
                Dim form = Opened(Forms.Form1)
                form.KryptonButton1.PerformClick()
                Pump(500)
                form.KryptonButton3.PerformClick()
                ' The second pause stores the same total again, because Timer1 is already stopped
                ' and no tick has changed elapsedTime since the first.
                form.KryptonButton3.PerformClick()
                Dim shown = Time(form.Label1)
                form.KryptonButton4.PerformClick()
                ' KryptonButton4 saves elapsedTime with its minus sign, so its negation equals the
                ' shown time.
                Assert.Equal(shown, -Global.My.Settings.saved)
                ' Button 1 goes on from oldTime, while button 7 reloads oldTime from the saved
                ' setting and drops the 300 ms run before it. Example: a shown 0.5 s gives 0.6 to
                ' 1.3 s in both rounds.
                For Each goOn As Button In {form.KryptonButton1, form.KryptonButton7}
                    goOn.PerformClick()
                    Pump(300)
                    Assert.InRange(Time(form.Label1), shown + Seconds(0.1), shown + Seconds(0.8))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub Form1StartAtLastTimeGoesOnFromTheSavedTimeAfterARestart()
        Run(Sub()
                Dim form = Opened(Forms.Form1)
                form.KryptonButton1.PerformClick()
                ' About 1.2 s is saved. Dispose, Save and Reload model a restart, after which
                ' button 7 must go on from near 1.2 s, about 1.5 s after 300 ms.
                Pump(1200)
                form.KryptonButton4.PerformClick()
                Dim saved = -Global.My.Settings.saved
                form.Dispose()
                Global.My.Settings.Save()
                Global.My.Settings.Reload()
                form = Opened(Forms.Form1)
                form.KryptonButton7.PerformClick()
                Pump(300)
                Assert.InRange(Time(form.Label1), saved + Seconds(0.1), saved + Seconds(0.8))
            End Sub)
    End Sub

    <Fact>
    Sub Form1LogTimeStoresTheShownTimeAndShowLogListsIt()
        Run(Sub()
                Dim form = Opened(Forms.Form1)
                form.KryptonButton1.PerformClick()
                Pump(200)
                ' Pausing first keeps the label fixed, so the logged text and the label still
                ' match when compared.
                form.KryptonButton3.PerformClick()
                form.KryptonButton5.PerformClick()
                Assert.Equal({form.Label1.Text}, Global.My.Settings.log.Cast(Of String))
                ' KryptonButton6 shows Form2, whose list must hold the entry that KryptonButton5
                ' logged.
                form.KryptonButton6.PerformClick()
                Assert.Equal({form.Label1.Text}, Forms.Form2.KryptonListBox1.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Sub Form2StartAtSelectedGoesOnFromItAndRemoveSelectedDeletesIt()
        Run(Sub()
                Global.My.Settings.log.AddRange({"00:01:00", "00:02:00"})
                Dim form = Opened(Forms.Form1)
                Dim log = Opened(Forms.Form2)
                log.KryptonListBox1.SelectedIndex = 1
                log.KryptonButton1.PerformClick()
                ' Start at Selected must close the log window, and Form1 must go on from the
                ' selected 00:02:00.
                Assert.True(log.IsDisposed)
                Pump(300)
                Assert.InRange(Time(form.Label1), TimeSpan.Parse("00:02:00.1"), TimeSpan.Parse("00:02:00.8"))
                log = Opened(Forms.Form2)
                log.KryptonListBox1.SelectedIndex = 0
                ' Remove Selected must delete the entry both from the list and from the stored
                ' log.
                log.KryptonButton2.PerformClick()
                Assert.Equal({"00:02:00"}, log.KryptonListBox1.Items.Cast(Of String))
                Assert.Equal({"00:02:00"}, Global.My.Settings.log.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Sub Form1CountdownCountsDownAlertsAtTheEndAndResetClears()
        Run(Sub()
                Dim form = Opened(Forms.Form1)
                form.KryptonNavigator1.SelectedIndex = 1
                form.KryptonTextBox1.Text = "abc"
                Dim mistake = Dismiss("RenleVia")
                ' "abc" fails TimeSpan.Parse, so the Catch shows its message and Timer2 is never
                ' started.
                form.KryptonButton8.PerformClick()
                Assert.True(mistake())
                Assert.False(form.Timer2.Enabled)

                form.KryptonTextBox1.Text = "00:00:01"
                ' "00:00:01" sets the alarm one second ahead. After 300 ms about 0.7 s remain,
                ' shown as "00:00:00:700", and the pattern allows 300 to 999 ms.
                form.KryptonButton8.PerformClick()
                Pump(300)
                Assert.Matches("^00:00:00:[3-9]\d\d$", form.Label2.Text)
                Dim timesUp = Dismiss("RenleVia")
                Dim folder = Environment.CurrentDirectory
                Try
                    Environment.CurrentDirectory = IO.Path.GetTempPath()
                    Pump(1500)
                Finally
                    Environment.CurrentDirectory = folder
                End Try
                ' Timer2 is stopped before the "Time's up!" box, so it is already off once the box
                ' is dismissed.
                Assert.True(timesUp())
                Assert.False(form.Timer2.Enabled)

                form.KryptonButton8.PerformClick()
                Pump(200)
                ' KryptonButton9 stops Timer2 mid-count and shows an unassigned TimeSpan,
                ' "00:00:00".
                form.KryptonButton9.PerformClick()
                Assert.Equal("00:00:00", form.Label2.Text)
                Assert.False(form.Timer2.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub Form1StartTimingWithWindowsSetsAndRemovesTheRunValue()
        Const run = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        ' Every Windows has the Run key; Mono's registry lacks it, so the host's state is made here.
        Registry.LocalMachine.CreateSubKey(run).DeleteValue("ett", False)
        ' The local constant run hides the Run helper, because Visual Basic names ignore case, so
        ' the helper is reached through Ui.
        Ui.Run(Sub()
                   Dim form = Opened(Forms.Form1)
                   ' Form1_Load finds no "ett" value and leaves the box unchecked.
                   Assert.False(form.KryptonCheckBox1.Checked)
                   form.KryptonCheckBox1.Checked = True
                   ' Closing with the box checked writes the executable path under "ett" and hides
                   ' the tray icon. That path must name an existing file.
                   form.Close()
                   Assert.False(form.NotifyIcon1.Visible)
                   Assert.True(IO.File.Exists(Registry.LocalMachine.OpenSubKey(run).GetValue("ett")))
                   form = Opened(Forms.Form1)
                   Assert.True(form.KryptonCheckBox1.Checked)
                   form.KryptonCheckBox1.Checked = False
                   ' Closing with the box unchecked deletes the value, so GetValue then returns
                   ' Nothing.
                   form.Close()
                   Assert.Null(Registry.LocalMachine.OpenSubKey(run).GetValue("ett"))

                   ' A Run key that can't be opened for writing gives a message as the form closes.
                   Registry.LocalMachine.DeleteSubKeyTree(run)
                   form = Opened(Forms.Form1)
                   form.KryptonCheckBox1.Checked = True
                   Dim refused = Dismiss("RenleVia")
                   ' With the Run key deleted, OpenSubKey returns Nothing, so SetValue throws and
                   ' the Catch shows its message.
                   form.Close()
                   Assert.True(refused())
               End Sub)
    End Sub

    <Fact>
    Sub TimerCountsFromStartAtPausesGoesOnResetsAndAlertsPassingAlertAt()
        Run(Sub()
                Global.My.Settings.alertName = "Tinkle"
                Dim form = Opened(Forms.timer)
                form.KryptonTextBox1.Text = "abc"
                form.KryptonButton1.PerformClick()
                Assert.False(form.Timer1.Enabled)
                form.KryptonTextBox1.Text = "00:01:00"
                form.KryptonButton1.PerformClick()
                Pump(300)
                ' Starting at "00:01:00" counts up from one minute, so after 300 ms the display
                ' lies just past 1:00.
                Assert.InRange(Time(form.Label1), TimeSpan.Parse("00:01:00.1"), TimeSpan.Parse("00:01:00.8"))
                PausesAndGoesOn(Function() Time(form.Label1), Sub() form.KryptonButton3.PerformClick(), Sub() form.KryptonButton1.PerformClick(), 1)
                form.KryptonButton2.PerformClick()
                Assert.Equal("00:00:00.0", form.Label1.Text)
                Assert.False(form.Timer1.Enabled)

                form.KryptonTextBox1.Text = "00:00:00"
                form.KryptonTextBox2.Text = ""
                form.KryptonCheckBox1.Checked = True
                ' With the box checked and an empty alert time, counting must run on from zero.
                form.KryptonButton1.PerformClick()
                Pump(300)
                Assert.InRange(Time(form.Label1), Seconds(0.1), Seconds(0.8))
                form.KryptonButton2.PerformClick()
                form.KryptonTextBox2.Text = "00:00:00.3"
                form.KryptonButton1.PerformClick()
                ' An alert time of 0.3 s stops Timer1 once it is passed, so after 800 ms the
                ' display is held between 0.3 and 0.6 s.
                Pump(800)
                Assert.False(form.Timer1.Enabled)
                Assert.InRange(Time(form.Label1), Seconds(0.3), Seconds(0.6))
            End Sub)
    End Sub

    <Fact>
    Sub TimerLeavesEveryPauseOutByButtonAndMenu()
        Run(Sub()
                Dim form = Opened(Forms.timer)
                form.KryptonButton1.PerformClick()
                Pump(300)
                ' Both the button and the menu item must leave paused time out. The loop pauses
                ' the same running form twice.
                For Each pause As Action In {Sub() form.KryptonButton3.PerformClick(), Sub() form.PauseTimingToolStripMenuItem.PerformClick()}
                    PausesAndGoesOn(Function() Time(form.Label1), pause, Sub() form.KryptonButton1.PerformClick(), 1)
                Next
            End Sub)
    End Sub

    <Fact>
    Sub TimerStartAtSelectedGoesOnFromTheEntryWhilePausedAndAfterAPause()
        Run(Sub()
                Dim form = Opened(Forms.timer)
                form.KryptonListBox1.Items.Add("00:02:00")
                form.KryptonListBox1.SelectedIndex = 0
                form.KryptonButton1.PerformClick()
                Pump(200)
                form.KryptonButton3.PerformClick()
                Pump(500)
                ' Each round must restart from the entry's 2:00, discarding the 200 ms already
                ' counted and the 500 ms paused.
                For Each moment In {"while paused", "after a pause"}
                    form.KryptonButton6.PerformClick()
                    Pump(300)
                    Assert.InRange(Time(form.Label1), TimeSpan.Parse("00:02:00.1"), TimeSpan.Parse("00:02:00.8"))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub TimerTrayMenuStartsPausesResetsShowsTheLogAndLogs()
        Run(Sub()
                Dim form = Opened(Forms.timer)
                Assert.Same(form.ContextMenuStrip1, form.NotifyIcon1.ContextMenuStrip)
                form.StartTimingToolStripMenuItem.PerformClick()
                Pump(300)
                Assert.True(form.Timer1.Enabled)
                form.PauseTimingToolStripMenuItem.PerformClick()
                ' Pausing from the tray stops Timer1, so the label stays fixed for the log entry
                ' compared next.
                Assert.False(form.Timer1.Enabled)
                Pump(300)
                form.LogTimeToolStripMenuItem.PerformClick()
                Assert.Equal({form.Label1.Text}, form.KryptonListBox1.Items.Cast(Of String))
                Assert.Equal(650, form.Width)
                form.ShowLogToolStripMenuItem.PerformClick()
                ' Show Log toggles, so with the log already shown it narrows the window back to
                ' 397.
                Assert.Equal(397, form.Width)
                form.StartTimingToolStripMenuItem.PerformClick()
                Pump(300)
                ' Start while running goes on as it was.
                Dim shown = Time(form.Label1)
                form.StartTimingToolStripMenuItem.PerformClick()
                Pump(100)
                Assert.True(Time(form.Label1) > shown)
                form.ResetTimingToolStripMenuItem.PerformClick()
                Assert.False(form.Timer1.Enabled)
                ' Reset from the tray must show zero with five fractional digits, unlike
                ' KryptonButton2's reset above, which shows one.
                Assert.Equal("00:00:00.00000", form.Label1.Text)
            End Sub)
    End Sub

    <Fact>
    Sub TimerLogAddsShowsStartsAtSelectedDeletesAndIsKept()
        Run(Sub()
                Dim form = Opened(Forms.timer)
                form.KryptonButton6.PerformClick()
                Assert.False(form.Timer1.Enabled)
                form.KryptonButton5.PerformClick()
                Assert.Equal(650, form.Width)
                form.KryptonButton4.PerformClick()
                Assert.Equal(397, form.Width)
                form.KryptonButton4.PerformClick()
                Assert.Equal("Hide Log", form.KryptonButton4.Text)
                form.KryptonListBox1.Items.Add("00:02:00")
                ' The index is 1 because KryptonButton5 has already logged one entry at index 0.
                form.KryptonListBox1.SelectedIndex = 1
                form.KryptonButton6.PerformClick()
                Pump(300)
                Assert.InRange(Time(form.Label1), TimeSpan.Parse("00:02:00.1"), TimeSpan.Parse("00:02:00.8"))
                form.KryptonListBox1.SelectedIndex = 0
                form.KryptonButton7.PerformClick()
                Assert.Equal({"00:02:00"}, form.KryptonListBox1.Items.Cast(Of String))
                ' Closing hides the tray icon. Save and Reload then model a restart, after which
                ' the log must still hold the one entry.
                form.Close()
                Assert.False(form.NotifyIcon1.Visible)
                Global.My.Settings.Save()
                Global.My.Settings.Reload()
                Assert.Equal({"00:02:00"}, Opened(Forms.timer).KryptonListBox1.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Sub TimerSettingsChangeTheDisplayTestEachSoundAndCloseKeepsNone()
        Run(Sub()
                Dim form = Opened(Forms.timer)
                ' The dialog's OK button stores the box as hideExtra and the combo text as
                ' alertName, then closes.
                form.KryptonButton8.PerformClick()
                Dim dialog = Opened(Forms.RenleVia_2_settings)
                dialog.KryptonCheckBox1.Checked = False
                dialog.KryptonComboBox1.Text = "Horn"
                dialog.KryptonButton1.PerformClick()
                Assert.Equal({"False", "Horn"}, {Global.My.Settings.hideExtra.ToString(), Global.My.Settings.alertName})
                form.KryptonButton1.PerformClick()
                Pump(200)
                ' With hideExtra False, the display keeps TimeSpan's full seven fractional digits.
                Assert.Matches("^00:00:00\.\d{7}$", form.Label1.Text)

                ' Loading the dialog again unchecks the box, because hideExtra is False, and puts
                ' Horn back in the combo.
                dialog = Opened(Forms.RenleVia_2_settings)
                ' KryptonButton3 picks the file by exact, case-sensitive name, so each of these
                ' three names plays its own sound.
                For Each sound In {"Horn", "Morning", "Tinkle"}
                    dialog.KryptonComboBox1.Text = sound
                    dialog.KryptonButton3.PerformClick()
                Next
                dialog.KryptonCheckBox1.Checked = True
                ' KryptonButton2 only closes the dialog, so the box checked just before is not
                ' saved.
                dialog.KryptonButton2.PerformClick()
                Assert.Equal({"False", "Horn"}, {Global.My.Settings.hideExtra.ToString(), Global.My.Settings.alertName})

                dialog = Opened(Forms.RenleVia_2_settings)
                dialog.KryptonCheckBox1.Checked = True
                dialog.KryptonButton1.PerformClick()
                Pump(200)
                ' OK with the box checked sets hideExtra True, and the display drops to one
                ' fractional digit.
                Assert.Matches("^00:00:00\.\d$", form.Label1.Text)
            End Sub)
    End Sub
End Class
