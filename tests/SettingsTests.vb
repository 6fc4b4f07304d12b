''' <summary>The settings dialog of the program's windows (RenleVia.settings).</summary>
Public Class SettingsTests

    ''' <summary>
    ''' Both windows are opened before the dialog, so saving must update windows already open.
    ''' Clearing KryptonCheckBox1 (checked at first) and saving with KryptonButton1 sets hideExtra
    ''' to False and widens both idle labels from two to five fraction digits; a running stopwatch
    ''' then shows seven. Checking it again restores two digits, and a running stopwatch then shows
    ''' one.
    ''' </summary>
    <Fact>
    Sub TheResolutionSettingChangesBothWindowsDisplay()
        Run(Sub()
                Dim stopwatch = Opened(Forms.stopwatch)
                Dim countdown = Opened(Forms.countdown)
                Dim dialog = Opened(Forms.RenleVia_settings)
                Assert.True(dialog.KryptonCheckBox1.Checked)
                dialog.KryptonCheckBox1.Checked = False
                dialog.KryptonButton1.PerformClick()
                Assert.False(Global.My.Settings.hideExtra)
                Assert.Equal("00:00:00.00000", stopwatch.Label1.Text)
                Assert.Equal("00:00:00.00000", countdown.Label1.Text)
                ' KryptonButton9 starts the stopwatch, and the pattern accepts any seven digits
                ' because the running time is not fixed.
                stopwatch.KryptonButton9.PerformClick()
                Pump(200)
                Assert.Matches("^00:00:00\.\d{7}$", stopwatch.Label1.Text)
                ' KryptonButton2 resets the stopwatch, so the second half begins from a stopped
                ' window, as the first half did.
                stopwatch.KryptonButton2.PerformClick()

                ' A fresh dialog must read back the value just saved, so the checkbox is now
                ' unchecked.
                dialog = Opened(Forms.RenleVia_settings)
                Assert.False(dialog.KryptonCheckBox1.Checked)
                dialog.KryptonCheckBox1.Checked = True
                dialog.KryptonButton1.PerformClick()
                Assert.True(Global.My.Settings.hideExtra)
                Assert.Equal("00:00:00.00", stopwatch.Label1.Text)
                Assert.Equal("00:00:00.00", countdown.Label1.Text)
                stopwatch.KryptonButton9.PerformClick()
                Pump(200)
                Assert.Matches("^00:00:00\.\d$", stopwatch.Label1.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' No assertion is made here. The test passes as long as selecting each of the three alert
    ''' names in KryptonComboBox1 and pressing KryptonButton3 throws nothing.
    ''' </summary>
    <Fact>
    Sub TheTestButtonPlaysEachAlertSound()
        Run(Sub()
                Dim dialog = Opened(Forms.RenleVia_settings)
                For Each sound In {"Horn", "Morning", "Tinkle"}
                    dialog.KryptonComboBox1.Text = sound
                    dialog.KryptonButton3.PerformClick()
                Next
            End Sub)
    End Sub

    ''' <summary>
    ''' KryptonButton1 stores all five choices, and the startup choice "Countdown" is stored as "c".
    ''' A new dialog must load them back into its controls. KryptonButton2 then drops the later
    ''' edits, so the settings keep what the first save stored.
    ''' </summary>
    <Fact>
    Sub SaveKeepsTheChoicesAcrossRunsAndCancelKeepsNone()
        Run(Sub()
                Dim dialog = Opened(Forms.RenleVia_settings)
                dialog.KryptonComboBox1.Text = "Horn"
                dialog.KryptonCheckBox2.Checked = True
                dialog.KryptonCheckBox4.Checked = True
                dialog.KryptonCheckBox3.Checked = True
                dialog.KryptonComboBox2.Text = "Countdown"
                dialog.KryptonButton1.PerformClick()
                ' Reload throws away the in-memory values and rereads what was stored, so the
                ' asserts below prove the save reached storage and not only the settings object.
                Global.My.Settings.Reload()
                With Global.My.Settings
                    ' Booleans go through ToString so that all five values fit one string array
                    ' and one assert shows every mismatch together.
                    Assert.Equal({"Horn", "True", "True", "True", "c"}, {.alertName, .keepCounting.ToString(), .autoTime.ToString(), .showLogDefault.ToString(), .startupMode})
                End With

                dialog = Opened(Forms.RenleVia_settings)
                Assert.Equal({"Horn", "True", "True", "True", "Countdown"}, {dialog.KryptonComboBox1.Text, dialog.KryptonCheckBox2.Checked.ToString(), dialog.KryptonCheckBox4.Checked.ToString(), dialog.KryptonCheckBox3.Checked.ToString(), dialog.KryptonComboBox2.Text})
                dialog.KryptonComboBox1.Text = "Tinkle"
                dialog.KryptonCheckBox2.Checked = False
                dialog.KryptonComboBox2.Text = "Stopwatch"
                dialog.KryptonButton2.PerformClick()
                Assert.Equal({"Horn", "True", "c"}, {Global.My.Settings.alertName, Global.My.Settings.keepCounting.ToString(), Global.My.Settings.startupMode})
            End Sub)
    End Sub

    ''' <summary>
    ''' The test starts with no stored file, logs one entry in each window, saves, and then parses
    ''' the written XML. Every setting must be stored with content, and each log must hold its first
    ''' entry.
    ''' </summary>
    <Fact>
    Sub TheProgramsSaveWritesEverySettingAndBothLogsToTheFile()
        Run(Sub()
                ' Mono's provider keeps the file in a folder of its own naming: the one just written.
                Global.My.Settings.Save()
                ' OrderBy on the UTC write time followed by Last picks the newest file. If none is
                ' found, Last throws and the test fails at this line.
                Dim file = IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", IO.SearchOption.AllDirectories).OrderBy(AddressOf IO.File.GetLastWriteTimeUtc).Last()
                ' As at a first run: no saved file, and no setting read yet.
                IO.File.Delete(file)
                Global.My.Settings.Reload()
                Dim stopwatch = Opened(Forms.stopwatch)
                stopwatch.KryptonButton5.PerformClick()
                stopwatch.Close()
                Dim countdown = Opened(Forms.countdown)
                countdown.KryptonButton5.PerformClick()
                countdown.Close()
                Global.My.Settings.Save()
                ' Each setting element is keyed by its name attribute and mapped to its one value
                ' element; Single throws when a setting has no value element or several.
                Dim saved = XDocument.Load(file)...<setting>.ToDictionary(Function(s) s.@name, Function(s) s.<value>.Single())
                For Each setting As Configuration.SettingsProperty In Global.My.Settings.Properties
                    ' HasElements admits values written as child XML, whose own text can be blank.
                    ' All other values need text that is not just whitespace.
                    Assert.True(saved(setting.Name).HasElements Or saved(setting.Name).Value.Trim() <> "", setting.Name & " is saved empty")
                Next
                Assert.Contains("Log 1 | 00:00:00.0", saved("logStopwatch").ToString())
                Assert.Contains("Log 1 | 00:05:00.0", saved("logCountdown").ToString())
            End Sub)
    End Sub

    ''' <summary>
    ''' Both settings are set before the stopwatch opens, so the window must already be timing and
    ''' show its log. 650 is the width the window has with its log shown.
    ''' </summary>
    <Fact>
    Sub StartTimingAndShowLogAutomaticallyActWhenTheStopwatchOpens()
        Run(Sub()
                Global.My.Settings.autoTime = True
                Global.My.Settings.showLogDefault = True
                Dim form = Opened(Forms.stopwatch)
                Assert.True(form.Timer1.Enabled)
                Assert.Equal(650, form.Width)
                Assert.Equal("Hide Log", form.KryptonButton4.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Without the reset, the next stopwatch entry would be numbered 6, one past logID. After
    ''' KryptonButton4 in the settings dialog, it is numbered 1 and countdownLogID is back to 0.
    ''' </summary>
    <Fact>
    Sub ResetLogIDStartsBothLogsNumberingAgain()
        Run(Sub()
                Global.My.Settings.logID = 5
                Global.My.Settings.countdownLogID = 3
                Opened(Forms.RenleVia_settings).KryptonButton4.PerformClick()
                Dim form = Opened(Forms.stopwatch)
                form.KryptonButton5.PerformClick()
                Assert.Equal("Log 1 | 00:00:00.0", form.KryptonListBox1.Items(0))
                Assert.Equal(0, Global.My.Settings.countdownLogID)
            End Sub)
    End Sub

    ''' <summary>
    ''' The setup stores startupMode "c" with firstStart True. The check returns False until a
    ''' window is both listed by Shown and visible, then records that window's name and closes it;
    ''' the name must be the countdown.
    ''' </summary>
    <Fact>
    Sub StartupModeCountdownOpensTheCountdownWindowFirstAtALaterLaunch()
        Dim first As String = Nothing
        Dim ended = Launch(
            Sub()
                Global.My.Settings.startupMode = "c"
                Global.My.Settings.firstStart = True
            End Sub,
            Function()
                Dim window = Shown().FirstOrDefault()
                ' Or evaluates both sides, unlike OrElse; this is harmless here because neither
                ' call depends on the other.
                If window Is Nothing Or Visible(Of Form)() Is Nothing Then Return False
                first = window.Name
                window.Close()
                Return True
            End Function)
        Assert.True(ended)
        Assert.Equal("countdown", first)
    End Sub
End Class
