' Runs a countdown timer window. A typed duration is parsed into countDownFrom, Timer1 redraws the
' remaining time from the wall clock on each tick, and Timer2 runs only while paused to total the
' paused time that Timer1 subtracts. start(), pause() and reset() share startTime, hasBeenPaused
' and the pause sums. The caption of KryptonButton9 ("Start", "Pause", "Resume") doubles as the
' state that the click and tray handlers branch on. A log list of captured times is loaded from
' My.Settings.logCountdown on load and written back on closing.
Imports System.Text.RegularExpressions

Namespace RenleVia
Public Class countdown
    Public startTime As DateTime
    Public elapsedTime As TimeSpan
    ''' <summary>
    ''' True from pause() until reset(); start() reads it to resume against the existing startTime
    ''' instead of starting over.
    ''' </summary>
    Public hasBeenPaused As Boolean = False
    Public startPause As DateTime
    ''' <summary>
    ''' Total time spent paused since the count began. Timer2 keeps it current while paused, and
    ''' Timer1 subtracts it from the time since startTime.
    ''' </summary>
    Public elapsedPause As TimeSpan
    ''' <summary>
    ''' Pause total as it stood at the last resume, so Timer2 adds each new pause on top of the
    ''' earlier ones.
    ''' </summary>
    Public elapsedPauseAddends As TimeSpan
    Public countDownFrom As TimeSpan

    ''' <summary>
    ''' Opens the stopwatch form at this window's position, then closes this one.
    ''' </summary>
    Private Sub KryptonButton10_Click(sender As Object, e As EventArgs) Handles KryptonButton10.Click
        stopwatch.Show()
        stopwatch.Location = New Point(Me.Location.X, Me.Location.Y)
        stopwatch.Focus()
        Me.Close()
    End Sub

    Private Sub KryptonButton8_Click(sender As Object, e As EventArgs) Handles KryptonButton8.Click
        settings.Show()
        settings.BringToFront()
    End Sub

    Private Sub KryptonTextBox1_TextChanged(sender As Object, e As EventArgs) Handles KryptonTextBox1.TextChanged
        Label1.Text = KryptonTextBox1.Text
        ' Centres the label in the 397-pixel collapsed width: a 200-pixel label gives 198.5 - 100
        ' = 98.5, which VB rounds to 98.
        Label1.Left = 397 / 2 - (Label1.Width / 2)
        Text = KryptonTextBox1.Text
    End Sub

    Private Sub countdown_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Replaces the stored log with the list's current items, so deletions made in the list
        ' also persist.
        My.Settings.logCountdown.Clear()
        For Each Item In KryptonListBox1.Items()
            My.Settings.logCountdown.Add(Item)
        Next
        NotifyIcon1.Visible = False
        NotifyIcon1.Dispose()
    End Sub

    Private Sub countdown_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each Item In My.Settings.logCountdown
            KryptonListBox1.Items.Add(Item)
        Next
        ' Uses the same fraction length as the tick display for this setting, which matches the
        ' two zero literals that start() rejects.
        If My.Settings.hideExtra = False Then
            Label1.Text = "00:00:00.00000"
            KryptonTextBox1.Text = "00:05:00.00000"
        Else
            Label1.Text = "00:00:00.0"
            KryptonTextBox1.Text = "00:05:00.0"
        End If
        Label1.Text = KryptonTextBox1.Text
    End Sub

    Private Sub KryptonButton4_Click(sender As Object, e As EventArgs) Handles KryptonButton4.Click
        If Me.Size.Width = 650 Then
            ' The limits are cleared first because the form clamps Width to MinimumSize and
            ' MaximumSize. Pinning both afterwards keeps the user from resizing the window.
            MinimumSize = New Size(0, 0)
            MaximumSize = New Size(0, 0)
            Me.Width = 397
            MinimumSize = New Size(397, 286)
            MaximumSize = New Size(397, 286)
            KryptonButton4.Text = "Show Log"
        Else
            MinimumSize = New Size(0, 0)
            MaximumSize = New Size(0, 0)
            Me.Width = 650
            MinimumSize = New Size(650, 286)
            MaximumSize = New Size(650, 286)
            KryptonButton4.Text = "Hide Log"
            KryptonListBox1.Focus()
        End If
    End Sub

    Private Sub KryptonButton5_Click(sender As Object, e As EventArgs) Handles KryptonButton5.Click
        ' The counter lives in settings, so log numbers keep rising across sessions. Entries read
        ' "Log N | time", which the start-at-log handlers split back apart.
        My.Settings.countdownLogID += 1
        KryptonListBox1.Items.Add("Log " + My.Settings.countdownLogID.ToString + " | " + Label1.Text)
        MinimumSize = New Size(0, 0)
        MaximumSize = New Size(0, 0)
        Me.Width = 650
        MinimumSize = New Size(650, 286)
        MaximumSize = New Size(650, 286)
        KryptonButton4.Text = "Hide Log"
        KryptonListBox1.Focus()
    End Sub

    Private Sub KryptonButton6_Click(sender As Object, e As EventArgs) Handles KryptonButton6.Click
        ' With nothing selected, SelectedItem is Nothing, which VB's string comparison treats as
        ' equal to "", so the branch is skipped.
        If Not KryptonListBox1.SelectedItem = "" Then
            ' Resets first, so the logged time runs as a fresh count with no leftover pause
            ' totals.
            reset()
            ' Takes the text after the separator in a "Log N | time" entry, which is the logged
            ' time.
            Dim tempStr As String = KryptonListBox1.SelectedItem.Split("| ")(1)
            KryptonTextBox1.Text = tempStr
            countDownFrom = TimeSpan.Parse(tempStr)
            startTime = DateTime.Now
            Timer1.Start()
            KryptonButton9.Text = "Pause"
            KryptonButton9.Focus()
        End If
    End Sub

    Private Sub KryptonButton7_Click(sender As Object, e As EventArgs) Handles KryptonButton7.Click
        ' Selections are copied first because removing items while enumerating SelectedItems would
        ' change the collection being walked.
        Dim selectedItems As New List(Of Object) 'New list to store the values
        For Each item In KryptonListBox1.SelectedItems
            selectedItems.Add(item) 'For each item in the listbox that's selected -> add it to selectedItems
        Next
        For Each item In selectedItems
            KryptonListBox1.Items.Remove(item) 'For each item in selectedItems -> remove it from the listbox
        Next
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Clipboard.SetText(Label1.Text)
    End Sub

    Private Sub KryptonListBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles KryptonListBox1.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim selectedItems As New List(Of Object) 'New list to store the values
            For Each item In KryptonListBox1.SelectedItems
                selectedItems.Add(item) 'For each item in the listbox that's selected -> add it to selectedItems
            Next
            For Each item In selectedItems
                KryptonListBox1.Items.Remove(item) 'For each item in selectedItems -> remove it from the listbox
            Next
        End If
        ' Ctrl+A selects every entry, so Delete can then clear the whole log.
        If e.Control And e.KeyCode.ToString = "A" Then
            For i As Integer = 0 To KryptonListBox1.Items.Count - 1
                KryptonListBox1.SetSelected(i, True)
            Next
        End If
    End Sub

    Private Sub KryptonListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles KryptonListBox1.SelectedIndexChanged
        ' KryptonButton6 reads a single SelectedItem, so it is disabled when several entries are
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

    ''' <summary>
    ''' The tray menu mirrors the buttons and restores the window after each action.
    ''' </summary>
    Private Sub StartTimingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StartTimingToolStripMenuItem.Click
        ' A new count reads the typed time as the Start button does; a paused one resumes.
        If KryptonButton9.Text = "Start" Then KryptonButton9_Click_1(sender, e) Else start()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub PauseTimingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PauseTimingToolStripMenuItem.Click
        pause()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ResetTimingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetTimingToolStripMenuItem.Click
        reset()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub LogTimeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogTimeToolStripMenuItem.Click
        KryptonButton5_Click(sender, e)
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub RenameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RenameToolStripMenuItem.Click
        'rename dialog
        If Not KryptonListBox1.SelectedItem = "" Then renameCountdown.Show()
    End Sub

    Private Sub StartAtSelectedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StartAtSelectedToolStripMenuItem.Click
        If Not KryptonListBox1.SelectedItem = "" Then
            Dim tempStr As String = KryptonListBox1.SelectedItem.Split("| ")(1)
            KryptonTextBox1.Text = tempStr
            countDownFrom = TimeSpan.Parse(tempStr)

            ' Starts only when the display still shows the typed time (a reset, idle count) or
            ' when paused. A running or finished count only has its duration replaced.
            If Label1.Text = KryptonTextBox1.Text Or hasBeenPaused = True Then
                Timer2.Stop()
                If hasBeenPaused = False Then
                    startTime = DateTime.Now
                Else
                    elapsedPauseAddends = elapsedPause
                End If
                Timer1.Start()
                KryptonButton9.Text = "Pause"
            End If
        End If
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        If Not KryptonListBox1.SelectedItem = "" Then
            Dim selectedItems As New List(Of Object) 'New list to store the values
            For Each item In KryptonListBox1.SelectedItems
                selectedItems.Add(item) 'For each item in the listbox that's selected -> add it to selectedItems
            Next
            For Each item In selectedItems
                KryptonListBox1.Items.Remove(item) 'For each item in selectedItems -> remove it from the listbox
            Next
        End If
    End Sub

    Private Sub countdown_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If My.Settings.showLogDefault = True Then
            MinimumSize = New Size(0, 0)
            MaximumSize = New Size(0, 0)
            Me.Width = 650
            MinimumSize = New Size(650, 286)
            MaximumSize = New Size(650, 286)
            KryptonButton4.Text = "Hide Log"
            KryptonListBox1.Focus()
        End If
    End Sub

    Private Sub KryptonButton9_Click_1(sender As Object, e As EventArgs) Handles KryptonButton9.Click
        Dim countDownText As String
        If KryptonButton9.Text = "Start" Then
            hasBeenPaused = False
            Dim part As String
            ' Group 2 is hours, 4 is minutes and 5 is seconds with an optional fraction. The
            ' lookahead lets the first colon part count as hours only if another colon follows. So
            ' "5:30" fills only groups 4 and 5, while "1:2:3.5" fills all three.
            Dim matchByParts As String = "^((\d?\d)?\:(?=\d*\:))?((\d?\d)?\:)?(\d?\d(\.\d*)?)?$"
            Dim timeMatch As MatchCollection = New Text.RegularExpressions.Regex(matchByParts).Matches(KryptonTextBox1.Text)
            Try
                ' Missing parts are padded, so "5:30" becomes "00:5:30" and "" becomes
                ' "00:00:00.0", giving TimeSpan.Parse a full h:m:s string.
                For Each j In {2, 4, 5}
                    part = timeMatch(0).Groups(j).Value
                    If Not j = 5 Then
                        If part = "" Then
                            part = "00"
                        End If
                        part += ":"
                    Else
                        If part = "" Then
                            part = "00.0"
                        End If
                    End If
                    countDownText += part
                Next
                ' Text that doesn't match makes timeMatch(0) throw, and out-of-range parts such as
                ' "90" seconds make Parse throw. Both fall to the format message below.
                countDownFrom = TimeSpan.Parse(countDownText)
                start()
            Catch ex As Exception
                Dim result As DialogResult = MessageBox.Show("Check that 'Count down from' is in an acceptable format." & vbCrLf & "Press OK to see acceptable formats.", "Invalid Format", MessageBoxButtons.OKCancel)
                If result = Windows.Forms.DialogResult.OK Then
                    System.Diagnostics.Process.Start("https://help.example/wikipage?title=Acceptable%20Input%20Formats")
                End If
            End Try
        ElseIf KryptonButton9.Text = "Resume" Then
            start()
        ElseIf KryptonButton9.Text = "Pause" Then
            pause()
        End If
    End Sub
    Private Sub KryptonButton2_Click(sender As Object, e As EventArgs) Handles KryptonButton2.Click
        reset()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' Remaining = duration minus running time. With 5:00, started at 0 s, paused 10–15 s
            ' and 20–23 s, elapsedPause is 8 s at 30 s, so 5:00 - (30 - 8) = 4:38.
            elapsedTime = countDownFrom - (DateTime.Now - startTime - elapsedPause)
            If My.Settings.hideExtra = True Then
                ' Keeps one fractional digit by cutting four characters past the last colon:
                ' "00:04:38.1234567" has its last colon at index 5, so it becomes "00:04:38.1". A
                ' whole-second value prints without a fraction and is too short to cut; the Try
                ' then leaves the previous text showing.
                Label1.Text = elapsedTime.ToString.Substring(0, elapsedTime.ToString.LastIndexOf(":") + 5)
                Label1.Left = 397 / 2 - (Label1.Width / 2)
                Text = Label1.Text
                NotifyIcon1.Text = Label1.Text & " - E-Tech Timer"
            Else
                Label1.Text = elapsedTime.ToString
                Label1.Left = 397 / 2 - (Label1.Width / 2)
                Text = Label1.Text
                NotifyIcon1.Text = Label1.Text & " - E-Tech Timer"
            End If
            ' Zero is detected in the last tenth of a second before it, in either display. With
            ' keepCounting set, Timer1 keeps running past zero.
            If Label1.Text.StartsWith("00:00:00.0") Then
                If My.Settings.keepCounting = False Then
                    Timer1.Stop()
                End If
                ' The alert sound is picked by the alertName setting from three embedded
                ' resources.
                Dim sp As New System.Media.SoundPlayer()
                If My.Settings.alertName = "Horn" Then
                    sp.Stream = My.Resources.horn
                ElseIf My.Settings.alertName = "Morning" Then
                    sp.Stream = My.Resources.morning
                ElseIf My.Settings.alertName = "Tinkle" Then
                    sp.Stream = My.Resources.tinkle
                End If
                sp.Load()
                sp.Play()
                NotifyIcon1.ShowBalloonTip(1000, "Time's up! - E-Tech Timer", "The timer has reached 0. Click to open E-Tech Timer.", ToolTipIcon.Info)
                ' Returning the caption to "Start" makes the next click read the typed time again
                ' instead of resuming.
                KryptonButton9.Text = "Start"
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Recomputed from the pause start on each tick and added to the earlier pauses' total, so
        ' the sum does not drift with tick timing.
        elapsedPause = DateTime.Now - startPause + elapsedPauseAddends
    End Sub

    Sub start()
        Timer2.Stop()
        ' Only the two default zero literals are rejected; the check compares the text, not a
        ' parsed value.
        If KryptonTextBox1.Text = "00:00:00.00000" Or KryptonTextBox1.Text = "00:00:00.0" Then
            MsgBox("Please enter a timspan above 0 in the 'Countdown From' textbox.")
        Else
            ' A fresh start clears any leftover state via reset() before stamping startTime. A
            ' resume keeps startTime and carries the pause total forward as the new base.
            If hasBeenPaused = False Then
                reset()
                startTime = DateTime.Now
            Else
                elapsedPauseAddends = elapsedPause
            End If
            Timer1.Start()
            KryptonButton9.Text = "Pause"
        End If
    End Sub

    Sub pause()
        Timer1.Stop()
        ' Marks when this pause began; Timer2 measures from here until start() stops it.
        startPause = DateTime.Now
        Timer2.Start()
        hasBeenPaused = True
        KryptonButton9.Text = "Resume"
    End Sub

    Sub reset()
        Timer1.Stop()
        Timer2.Stop()
        ' Clearing all three sums makes the next start measure from zero. Setting hasBeenPaused to
        ' False sends start() down the fresh-count path.
        elapsedTime = Nothing
        elapsedPause = Nothing
        elapsedPauseAddends = Nothing
        Label1.Text = KryptonTextBox1.Text
        hasBeenPaused = False
        Label1.Left = 397 / 2 - (Label1.Width / 2)
        KryptonButton9.Text = "Start"
    End Sub
End Class
End Namespace
