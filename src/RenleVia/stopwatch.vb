' Runs a stopwatch window that counts elapsed time from an optional starting offset. It can pause
' and resume without losing the paused span, and it can play a sound once the count passes a
' chosen alert time. Two timers share state: Timer1 recomputes the display from startTime minus
' the pause total, and Timer2 runs only during a pause and grows that total. The buttons, tray
' menu and autostart all switch the timers through start, pause and reset. Logged times are kept
' in a list box that is reloaded from settings when the window is shown and written back when it
' closes.
Namespace RenleVia
Public Class stopwatch


#Region "Declarations"

    Private Sub KryptonButton2_Click(sender As Object, e As EventArgs) Handles KryptonButton2.Click
        reset()
    End Sub

    ''' <summary>
    ''' True from a pause until the next Timer1 tick, so that start resumes from the kept startTime
    ''' instead of restarting at the given offset.
    ''' </summary>
    Public hasBeenPaused As Boolean = False

    ''' <summary>
    ''' Set once the alert has fired so Timer1 does not replay it on every later tick; only reset
    ''' clears it.
    ''' </summary>
    Public hasAlerted As Boolean = False
    Public firstStart As Boolean = False

    ''' <summary>
    ''' Default alert point of five minutes, replaced when the alert box parses to a nonzero time or
    ''' when Start is pressed.
    ''' </summary>
    Public alertTime As TimeSpan = TimeSpan.Parse("00:05:00.0")

#End Region

#Region "Expand Log/Hide Log"

    Private Sub KryptonButton4_Click(sender As Object, e As EventArgs) Handles KryptonButton4.Click
        ' The width doubles as the state flag: 650 means the log panel is showing, 397 means it is
        ' hidden.
        If Me.Size.Width = 650 Then

            ' The size limits are cleared first because the old fixed minimum and maximum would
            ' otherwise hold the width at its previous value.
            Me.MinimumSize = New Size(0, 0)
            Me.MaximumSize = New Size(0, 0)

            Me.Width = 397
            Me.MinimumSize = New Size(397, 286)
            Me.MaximumSize = New Size(397, 286)
            KryptonButton4.Text = "Show Log"

        Else
            Me.MinimumSize = New Size(0, 0)
            Me.MaximumSize = New Size(0, 0)

            Me.Width = 650
            Me.MinimumSize = New Size(650, 286)
            Me.MaximumSize = New Size(650, 286)
            KryptonButton4.Text = "Hide Log"
            KryptonListBox1.Focus()
        End If
    End Sub

#End Region

#Region "Log Time"

    Private Sub KryptonButton5_Click(sender As Object, e As EventArgs) Handles KryptonButton5.Click
        ' The counter lives in settings rather than on the form, so each entry gets the next
        ' number, for example "Log 4 | 00:01:02.3".
        My.Settings.logID += 1
        KryptonListBox1.Items.Add("Log " + My.Settings.logID.ToString + " | " + Label1.Text)
        ' Logging also opens the log panel with the same resize steps as the Show Log button, so
        ' the new entry is visible.
        Me.MinimumSize = New Size(0, 0)
        Me.MaximumSize = New Size(0, 0)

        Me.Width = 650
        Me.MinimumSize = New Size(650, 286)
        Me.MaximumSize = New Size(650, 286)
        KryptonButton4.Text = "Hide Log"
        KryptonListBox1.Focus()
    End Sub

#End Region

#Region "Form Closing"

    Private Sub stopwatch_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The settings list is cleared before copying so entries loaded at startup are not stored
        ' twice.
        My.Settings.logStopwatch.Clear()
        For Each i As Object In KryptonListBox1.Items
            My.Settings.logStopwatch.Add(i)
        Next
        ' Hiding and disposing the tray icon removes it from the notification area when the window
        ' goes away.
        NotifyIcon1.Visible = False
        NotifyIcon1.Dispose()
    End Sub

#End Region

#Region "Autostart"

    Private Sub stopwatch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With autoTime on, counting begins from zero as soon as the form loads, ignoring the
        ' Start At box.
        If My.Settings.autoTime Then
            start(TimeSpan.Zero)
        End If
    End Sub

#End Region

#Region "Start At"

    Private Sub KryptonButton6_Click(sender As Object, e As EventArgs) Handles KryptonButton6.Click
        ' With nothing selected, the selected item compares equal to the empty string here, so the
        ' button does nothing.
        If KryptonListBox1.SelectedItem = "" Then
        Else
            ' Element 1 is the text after the bar, so "Log 3 | 00:01:02.3" restarts the count from
            ' one minute and 2.3 seconds; reset runs first so start treats it as a fresh count
            ' rather than a resume.
            Dim split() As String = KryptonListBox1.SelectedItem.Split("| ")
            Call reset()
            start(TimeSpan.Parse(split(1)))
        End If
    End Sub

#End Region

#Region "Delete Selected"

    Private Sub KryptonButton7_Click(sender As Object, e As EventArgs) Handles KryptonButton7.Click
        ' Selected items are copied out first because removing from the list while enumerating
        ' SelectedItems would change the collection under the loop.
        Dim selection As New List(Of Object)
        For Each i As Object In KryptonListBox1.SelectedItems
            selection.Add(i)
        Next
        For Each i As Object In selection
            KryptonListBox1.Items.Remove(i)
        Next
    End Sub

#End Region

#Region "Settings"

    Private Sub KryptonButton8_Click(sender As Object, e As EventArgs) Handles KryptonButton8.Click
        settings.Show()
        settings.BringToFront()
    End Sub

    Private Sub NotifyIcon1_Click(sender As Object, e As EventArgs) Handles NotifyIcon1.Click
        Me.Focus()
    End Sub


#End Region

    Private Sub KryptonButton10_Click(sender As Object, e As EventArgs) Handles KryptonButton10.Click
        countdown.Show()
        ' The countdown form opens at this window's position, so the switch looks like one window
        ' changing mode.
        countdown.Location = New Point(Me.Location.X, Me.Location.Y)
        countdown.Focus()
        My.Settings.Save()
        Me.Close()
    End Sub


    Private Sub KryptonTextBox1_TextChanged(sender As Object, e As EventArgs) Handles KryptonTextBox1.TextChanged
        Label1.Text = KryptonTextBox1.Text
        ' Centers the label on x = 198.5, half of the 397-pixel compact width; a 100-pixel label
        ' gets 148.5, which the integer Left property rounds to 148.
        Label1.Left = 198.5 - (Label1.Width / 2)
        Me.Text = KryptonTextBox1.Text
    End Sub

    Private Sub stopwatch_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' In countdown startup mode this window hands over to the countdown form the first time it
        ' is shown; firstStart is then set so later shows stay here.
        If My.Settings.startupMode = "c" And My.Settings.firstStart = False Then
            countdown.Show()
            countdown.Location = New Point(Me.Location.X, Me.Location.Y)
            countdown.Focus()
            Me.Close()
        End If
        My.Settings.firstStart = True
        ' Restores the entries that FormClosing saved.
        For Each i In My.Settings.logStopwatch
            KryptonListBox1.Items.Add(i)
        Next
        ' With hideExtra the zero display uses one decimal place, matching the shorter format
        ' Timer1 writes.
        If My.Settings.hideExtra = True Then
            Label1.Text = "00:00:00.0"
            Label1.Left = 198.5 - (Label1.Width / 2)
            Me.Text = Label1.Text
        Else
            Label1.Text = "00:00:00.00000"
            Label1.Left = 198.5 - (Label1.Width / 2)
            Me.Text = Label1.Text
        End If
        ' The update check runs on the background worker so the request does not block the window,
        ' and only while updateCheck is still False; setting it afterward keeps it from running
        ' again.
        If My.Settings.updateCheck = False Then
            BackgroundWorker1.RunWorkerAsync()
            My.Settings.updateCheck = True
        End If
        If My.Settings.showLogDefault = True Then
            Me.MinimumSize = New Size(0, 0)
            Me.MaximumSize = New Size(0, 0)

            Me.Width = 650
            Me.MinimumSize = New Size(650, 286)
            Me.MaximumSize = New Size(650, 286)
            KryptonButton4.Text = "Hide Log"
        End If
        ' Manual start position makes the form keep whatever Location is assigned to it.
        Me.StartPosition = FormStartPosition.Manual
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Dim request As System.Net.HttpWebRequest
            Dim response As System.Net.HttpWebResponse
            Dim reader As System.IO.StreamReader
            Dim address As String
            Dim text As String

            address = "http://updates.example/timerVersion.txt"
            ' Any failure here, including no network or a reply that is not a version number,
            ' falls to the empty Catch and the check ends silently.
            request = DirectCast(System.Net.WebRequest.Create(address), System.Net.HttpWebRequest)
            response = DirectCast(request.GetResponse(), System.Net.HttpWebResponse)


            reader = New System.IO.StreamReader(response.GetResponseStream())
            text = reader.ReadToEnd()
            response.Close()

            ' The response is compared as a version number, so "10.0" is newer than "5.0".
            If New Version(text.Trim()) > New Version("5.0") Then
                Dim result As DialogResult = MessageBox.Show("Version " + text + " is now available. Press OK to download the update.",
                                                             "New Version Available", MessageBoxButtons.OKCancel)
                If result = DialogResult.OK Then
                    System.Diagnostics.Process.Start("http://project.example/releases/")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Clipboard.SetText(Label1.Text)
        NotifyIcon1.ShowBalloonTip(1000, "Copied to clipboard", "The elapsed time has been copied to your clipboard.", ToolTipIcon.Info)
    End Sub

    Private Sub KryptonListBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles KryptonListBox1.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim selection As New List(Of Object)
            For Each i As Object In KryptonListBox1.SelectedItems
                selection.Add(i)
            Next
            For Each i As Object In selection
                KryptonListBox1.Items.Remove(i)
            Next
        End If
        ' Ctrl+A selects every entry in the list.
        If e.Control And e.KeyCode.ToString = "A" Then
            For i = 0 To KryptonListBox1.Items.Count - 1
                KryptonListBox1.SetSelected(i, True)
            Next
        End If
    End Sub

    Private Sub KryptonListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles KryptonListBox1.SelectedIndexChanged
        ' Start At works on a single SelectedItem, so it is disabled while several entries are
        ' selected.
        If KryptonListBox1.SelectedItems.Count > 1 Then
            KryptonButton6.Enabled = False
        Else
            KryptonButton6.Enabled = True
        End If
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub StartTimingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StartTimingToolStripMenuItem.Click
        Call start(TimeSpan.Zero)
    End Sub

    Private Sub PauseTimingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PauseTimingToolStripMenuItem.Click
        ' Pausing from the tray also restores the window so the paused time is visible.
        Call pause()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ResetTimingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetTimingToolStripMenuItem.Click
        Call reset()
        KryptonButton9.Focus()
        KryptonButton9.Text = "Start"
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub LogTimeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogTimeToolStripMenuItem.Click
        ' Same steps as the Log Time button, plus restoring the window from minimized.
        My.Settings.logID += 1
        KryptonListBox1.Items.Add("Log " + My.Settings.logID.ToString + " | " + Label1.Text)
        Me.MinimumSize = New Size(0, 0)
        Me.MaximumSize = New Size(0, 0)
        Me.Width = 650
        Me.MinimumSize = New Size(650, 286)
        Me.MaximumSize = New Size(650, 286)
        KryptonButton4.Text = "Hide Log"
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub RenameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RenameToolStripMenuItem.Click
        ' Renaming needs a selected entry; with none the menu item does nothing.
        If KryptonListBox1.SelectedItem = "" Then
        Else
            RenameStopwatch.Show()
        End If
    End Sub

    Private Sub StartAtSelectedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StartAtSelectedToolStripMenuItem.Click
        If KryptonListBox1.SelectedItem = "" Then
        Else
            Dim split() As String = KryptonListBox1.SelectedItem.Split("| ")
            Call reset()
            start(TimeSpan.Parse(split(1)))
        End If
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        ' Same copy-then-remove pass as the Delete button, skipped when nothing is selected.
        If Not KryptonListBox1.SelectedItem = "" Then
            Dim selection As New List(Of Object)
            For Each i As Object In KryptonListBox1.SelectedItems
                selection.Add(i)
            Next
            For Each i As Object In selection
                KryptonListBox1.Items.Remove(i)
            Next
        End If
    End Sub


#Region "Start/Pause"

#Region "Start/Pause Clicked"

    ''' <summary>
    ''' startTime is the moment a count from zero would have begun, so it is set to Now minus the
    ''' Start At offset.
    ''' </summary>
    Public startTime As DateTime
    ''' <summary>
    ''' elapsedPause is the total paused time; elapsedPauseAddends holds the total from earlier
    ''' pauses, which Timer2 adds to the current one.
    ''' </summary>
    Public elapsedTime As TimeSpan
    Public startPause As DateTime
    Public elapsedPause As TimeSpan
    Public elapsedPauseAddends As TimeSpan

#End Region

    Private Sub KryptonButton9_Click_1(sender As Object, e As EventArgs) Handles KryptonButton9.Click
        ' The button text is the state: Start and Resume both run the parse-and-start path, and
        ' Pause pauses.
        If KryptonButton9.Text = "Start" Or KryptonButton9.Text = "Resume" Then
            Dim startAtMatches As System.Text.RegularExpressions.MatchCollection
            Dim alertAtMatches As System.Text.RegularExpressions.MatchCollection
            Dim rx As System.Text.RegularExpressions.Regex
            ' The pattern splits the text into hours (group 2), minutes (group 4) and seconds with
            ' an optional fraction (group 5). The lookahead lets the first group take digits only
            ' when a second colon follows, so "5:30" reads as 5 minutes 30 seconds, not 5 hours.
            rx = New System.Text.RegularExpressions.Regex("^((\d?\d)?\:(?=\d*\:))?((\d?\d)?\:)?(\d?\d(\.\d*)?)?$")
            startAtMatches = rx.Matches(KryptonTextBox1.Text)

            Dim index As Integer
            ' Empty groups become "00" or "00.0" and colons are re-added, so "5:30" builds
            ' "00:5:30" and an empty box builds "00:00:00.0", both accepted by TimeSpan.Parse.
            Dim currentGroupIndex() As Integer = {2, 4, 5} ' these are the group indexes we'll pay attention to
            Dim tempElement As String
            Dim alertAt As String
            Dim startAt As String

            Try
                ' get a match for each required group
                For index = 0 To currentGroupIndex.Length - 1

                    ' get the next group whose value we're interested in
                    tempElement = startAtMatches(0).Groups(currentGroupIndex(index)).Value

                    ' if necessary, add punctuation
                    If currentGroupIndex(index) <> 5 Then
                        If tempElement = "" Then
                            tempElement = "00"
                        End If
                        tempElement += ":"
                    Else
                        If tempElement = "" Then
                            tempElement = "00.0"
                        End If
                    End If
                    startAt += tempElement
                Next

                ' The Alert At box goes through the same normalization, so both boxes are read
                ' even on Resume.
                rx = New System.Text.RegularExpressions.Regex("^((\d?\d)?\:(?=\d*\:))?((\d?\d)?\:)?(\d?\d(\.\d*)?)?$")
                alertAtMatches = rx.Matches(KryptonTextBox2.Text)

                currentGroupIndex = {2, 4, 5} ' these are the group indexes we'll pay attention to

                ' get a match for each required group
                For index = 0 To currentGroupIndex.Length - 1

                    ' get the next group whose value we're interested in
                    tempElement = alertAtMatches(0).Groups(currentGroupIndex(index)).Value

                    ' if necessary, add punctuation
                    If currentGroupIndex(index) <> 5 Then
                        If tempElement = "" Then
                            tempElement = "00"
                        End If
                        tempElement += ":"
                    Else
                        If tempElement = "" Then
                            tempElement = "00.0"
                        End If
                    End If
                    alertAt += tempElement
                Next


                ' Text that does not match the pattern leaves the match collection empty, so
                ' indexing item 0 throws and lands in the Catch below, as does any string
                ' TimeSpan.Parse rejects.
                alertTime = TimeSpan.Parse(alertAt)
                ' On Resume, start ignores this offset because hasBeenPaused is still set.
                Call start(TimeSpan.Parse(startAt))
            Catch ex As Exception
                Dim result As DialogResult = MessageBox.Show("Check that 'Start At' and 'Alert At' are in acceptable formats." + vbCrLf + "Press OK to see acceptable formats.", "Invalid Format", MessageBoxButtons.OKCancel)
                If result = DialogResult.OK Then
                    System.Diagnostics.Process.Start("https://project.example/wikipage?title=Acceptable%20Input%20Formats")
                End If
            End Try
        Else
            Call pause()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' Example: a count started at offset zero at 10:00:00 and paused from 10:00:10 to
            ' 10:00:14 shows 20 s minus about 4 s of pause, roughly 16 s, on a tick at 10:00:20.
            elapsedTime = Date.Now - startTime - elapsedPause
            If My.Settings.hideExtra = True Then
                ' This keeps one decimal place after the seconds, so "00:01:02.3456789" becomes
                ' "00:01:02.3" and "1.00:01:02.3456789" "1.00:01:02.3".
                Label1.Text = elapsedTime.ToString.Substring(0, elapsedTime.ToString.LastIndexOf(":") + 5)
                Label1.Left = 198.5 - (Label1.Width / 2)
                Me.Text = Label1.Text
                NotifyIcon1.Text = Label1.Text + " - E-Tech Timer"
            Else
                Label1.Text = elapsedTime.ToString
                Label1.Left = 198.5 - (Label1.Width / 2)
                Me.Text = Label1.Text
                NotifyIcon1.Text = Label1.Text + " - E-Tech Timer"
            End If
            ' The alert fires once, on the first tick past alertTime while the box is checked;
            ' keepCounting decides whether the stopwatch stops there or runs on.
            If KryptonCheckBox1.Checked = True And elapsedTime > alertTime And hasAlerted = False Then
                If My.Settings.keepCounting = False Then
                    Timer1.Stop()
                    KryptonButton9.Text = "Start"
                End If
                Dim alert As New System.Media.SoundPlayer
                ' The sound is picked by its name in settings from three embedded resources.
                If My.Settings.alertName = "Horn" Then
                    alert.Stream = My.Resources.horn
                ElseIf My.Settings.alertName = "Morning" Then
                    alert.Stream = My.Resources.morning
                ElseIf My.Settings.alertName = "Tinkle" Then
                    alert.Stream = My.Resources.tinkle
                End If
                alert.Load()
                alert.Play()
                NotifyIcon1.ShowBalloonTip(1000, "Time's up! - E-Tech Timer", "The specified time has been reached. Click here to open E-Tech Timer.", ToolTipIcon.Info)
                hasAlerted = True
            End If
            hasBeenPaused = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' The pause total is the current pause's length plus the total from earlier pauses, for
        ' example 3 s now plus 4 s before gives 7 s. It is only as fresh as the last Timer2 tick.
        elapsedPause = Date.Now - startPause + elapsedPauseAddends
    End Sub

    Public Sub start(inputTime As TimeSpan)
        ' Timer2 stops first so the pause total is frozen before it is read below.
        Timer2.Stop()
        If Not hasBeenPaused Then
            ' Backdating startTime by the offset makes the first tick show the offset; an input of
            ' 1 minute shows 00:01:00 plus any time since.
            startTime = Date.Now - inputTime
            ' A fresh count leaves out no earlier pause.
            elapsedPause = Nothing
            elapsedPauseAddends = Nothing
            Try
                ' Starting past the alert point would make the alert fire at once, so the alert
                ' box is unchecked instead.
                If inputTime > alertTime Then
                    KryptonCheckBox1.Checked = False
                End If
            Catch
            End Try
        Else
            ' The frozen pause total becomes the base that the next pause adds onto.
            elapsedPauseAddends = elapsedPause
        End If
        Timer1.Start()
        KryptonButton9.Text = "Pause"
    End Sub

    Public Sub pause()
        ' Only a running count is paused; otherwise the pause clock and flag stay as they are,
        ' though the button still reads Resume.
        If Timer1.Enabled Then
            Timer1.Stop()
            startPause = Date.Now
            Timer2.Start()
            hasBeenPaused = True
        End If
        KryptonButton9.Text = "Resume"
    End Sub

#End Region

#Region "Reset"

    Public Sub reset()
        ' Both timers stop so neither tick overwrites the cleared values.
        Timer1.Stop()
        Timer2.Stop()
        elapsedTime = Nothing
        elapsedPause = Nothing
        elapsedPauseAddends = Nothing
        If My.Settings.hideExtra = True Then
            ' The display returns to the Start At text rather than zeros.
            Label1.Text = KryptonTextBox1.Text
            Label1.Left = 198.5 - (Label1.Width / 2)
            Me.Text = Label1.Text
        Else
            Label1.Text = KryptonTextBox1.Text
            Label1.Left = 198.5 - (Label1.Width / 2)
            Me.Text = Label1.Text
        End If
        hasBeenPaused = False
        Label1.Left = 198.5 - (Label1.Width / 2)
        ' Clearing hasAlerted lets the alert fire again on the next run.
        hasAlerted = False
        KryptonButton9.Focus()
        KryptonButton9.Text = "Start"
    End Sub

#End Region

    Private Sub KryptonTextBox2_TextChanged(sender As Object, e As EventArgs) Handles KryptonTextBox2.TextChanged

        Dim alertAtMatches As System.Text.RegularExpressions.MatchCollection
        Dim rx As System.Text.RegularExpressions.Regex
        rx = New System.Text.RegularExpressions.Regex("^((\d?\d)?\:(?=\d*\:))?((\d?\d)?\:)?(\d?\d(\.\d*)?)?$")
        alertAtMatches = rx.Matches(KryptonTextBox2.Text)


        Dim index As Integer
        Dim currentGroupIndex() As Integer = {2, 4, 5} ' these are the group indexes we'll pay attention to
        Dim tempElement As String
        Dim alertAt As String
        Try

            ' get a match for each required group
            For index = 0 To currentGroupIndex.Length - 1

                ' get the next group whose value we're interested in
                tempElement = alertAtMatches(0).Groups(currentGroupIndex(index)).Value

                ' if necessary, add punctuation
                If currentGroupIndex(index) <> 5 Then
                    If tempElement = "" Then
                        tempElement = "00"
                    End If
                    tempElement += ":"
                Else
                    If tempElement = "" Then
                        tempElement = "00.0"
                    End If
                End If
                alertAt += tempElement
            Next

            ' While typing, half-finished or unmatched text throws and is ignored. A parsed time
            ' is applied only when the stopwatch is not running and the time is not zero;
            ' otherwise the earlier alertTime stays.
            If Not Timer1.Enabled And Not TimeSpan.Parse(alertAt) = TimeSpan.Zero Then
                alertTime = TimeSpan.Parse(alertAt)
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub NotifyIcon1_MouseClick(sender As Object, e As MouseEventArgs)
        Me.Focus()
    End Sub
End Class
End Namespace
