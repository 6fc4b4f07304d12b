' A stopwatch form that counts up from an optional typed offset, pauses and resumes, logs readings
' to a list kept across runs in settings, and plays a sound with a tray balloon once a target time
' is passed. Timer1 drives the display, taking elapsed time as now minus the shared start moment
' minus the total paused time, which Timer2 builds up while paused. The haspaused flag lets the
' start handler resume without re-reading the offset, and Timer1's next tick clears it. Reset
' stops both timers and zeroes the shared spans.
Namespace RenleVia_2
Public Class timer
    ''' <summary>
    ''' Moment the count is measured from; it is set back by any typed offset so that elapsed
    ''' includes that offset.
    ''' </summary>
    Public start As Date
    Public elapsed As TimeSpan
    ''' <summary>
    ''' Holds "t" from a pause until the next Timer1 tick, and "f" otherwise.
    ''' </summary>
    Public haspaused As String = "f"
    ''' <summary>
    ''' Set back by the pauses already taken, so now minus this value is the total pause time across
    ''' all pauses, not just the current one.
    ''' </summary>
    Public startPause As Date
    Public elapsedPause As TimeSpan


    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click, StartTimingToolStripMenuItem.Click
        ' Counting starts only from a zeroed display or after a pause. Once the target alert stops
        ' Timer1, the label is neither, so a reset has to come first.
        If Label1.Text = "00:00:00.00000" Or Label1.Text = "00:00:00.0" Or haspaused = "t" Then
            ' Ends pause accounting, while elapsedPause keeps its total for Timer1 to subtract.
            Timer2.Stop()
            If haspaused = "f" Then
                ' A fresh start is shifted back by the typed time, so "00:05:00" makes the count
                ' begin at five minutes. Text it cannot read starts nothing.
                Dim startAt As TimeSpan
                If Not TimeSpan.TryParse(KryptonTextBox1.Text, startAt) Then Exit Sub
                start = Date.Now - startAt
            End If
            Timer1.Start()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Example: started at 0 s and paused from 10 s to 15 s leaves elapsedPause at about 5 s,
        ' so at 20 s the display reads 15 s.
        elapsed = Date.Now() - start - elapsedPause
        If My.Settings.hideExtra = True Then
            ' The cut keeps the tenths after the seconds' two digits, and the whole text on a whole
            ' second. "00:01:23.4567890" becomes "00:01:23.4".
            Label1.Text = Strings.Left(elapsed.ToString(), elapsed.ToString().LastIndexOf(":") + 5)
            ' Recentres the label because its width follows its text. A client width of 380 and a
            ' label width of 200 give a left of 90.
            Label1.Left = (Me.ClientSize.Width / 2 - Label1.Width / 2)
            Me.Text = Label1.Text
        Else
            Label1.Text = elapsed.ToString
            Label1.Left = (Me.ClientSize.Width / 2 - Label1.Width / 2)
            Me.Text = Label1.Text
        End If

        ' The target is parsed again on every tick; text it cannot read gives no alert. Timer1
        ' stops on the first tick past it, so the alert fires once.
        Dim target As TimeSpan
        If KryptonCheckBox1.Checked = True AndAlso TimeSpan.TryParse(KryptonTextBox2.Text, target) AndAlso elapsed > target Then
            Timer1.Stop()
            Dim beepSoundPlayer As New Media.SoundPlayer
            If My.Settings.alertName = "Horn" Then
                ' Sound files are looked up in the program's folder.
                beepSoundPlayer.SoundLocation = My.Application.Info.DirectoryPath & "\horn.wav"
            ElseIf My.Settings.alertName = "Morning" Then
                beepSoundPlayer.SoundLocation = My.Application.Info.DirectoryPath & "\morning.wav"
            ElseIf My.Settings.alertName = "Tinkle" Then
                beepSoundPlayer.SoundLocation = My.Application.Info.DirectoryPath & "\tinkle.wav"
            End If
            beepSoundPlayer.Load()
            beepSoundPlayer.Play()
            ' The balloon is asked to stay for 1000 milliseconds.
            NotifyIcon1.ShowBalloonTip(1000, "Time's up! - CylaTo Timer", "The specified time has been reached. Click here to open CylaTo Timer.", ToolTipIcon.Info)
        End If
        ' Once counting has resumed, this clears the pause mark, so further start clicks while
        ' running do nothing.
        haspaused = "f"
    End Sub

    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton3.Click, PauseTimingToolStripMenuItem.Click
        ' With nothing running there is no pause to record.
        If Not Timer1.Enabled Then Exit Sub
        Timer1.Stop()
        ' Example: a second pause with 5 s already paused places startPause 5 s before now, so
        ' Timer2 continues the total from 5 s rather than from zero.
        startPause = Date.Now() - elapsedPause
        Timer2.Start()
        haspaused = "t"
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        elapsedPause = Date.Now() - startPause
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        Timer1.Stop()
        Timer2.Stop()
        ' Assigning Nothing gives zero spans, so the next start counts without earlier pauses.
        elapsed = Nothing
        elapsedPause = Nothing
        Label1.Text = "00:00:00.00000"
        haspaused = "f"
        If My.Settings.hideExtra = True Then
            Label1.Text = "00:00:00.0"
            Label1.Left = (Me.ClientSize.Width / 2 - Label1.Width / 2)
        End If
    End Sub

    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton4.Click
        ' A width of 650 shows the log list and 397 hides it. This toggles between the two and
        ' relabels the button to match.
        If Me.Size.Width = 650 Then
            Me.Width = 397
            KryptonButton4.Text = "Show Log"

        Else
            Me.Width = 650
            KryptonButton4.Text = "Hide Log"
        End If
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Me.Focus()
    End Sub

    Private Sub ResetTimingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetTimingToolStripMenuItem.Click
        ' Does the same as the reset button, but the label keeps the long zero text and is not
        ' recentred.
        Timer1.Stop()
        Timer2.Stop()
        elapsed = Nothing
        elapsedPause = Nothing
        Label1.Text = "00:00:00.00000"
        haspaused = "f"
    End Sub

    Private Sub ShowLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowLogToolStripMenuItem.Click
        If Me.Size.Width = 650 Then
            Me.Width = 397
        Else
            Me.Width = 650
        End If
    End Sub

    Private Sub KryptonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton5.Click, LogTimeToolStripMenuItem.Click
        ' Logs whatever the label shows, whether trimmed or not, and widens the form so the entry
        ' can be seen.
        KryptonListBox1.Items.Add(Label1.Text)
        Me.Width = 650
    End Sub

    Private Sub timer_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Rewrites the saved log from the list so that removals persist; timer_Load reads it back
        ' on the next run.
        My.Settings.log.Clear()
        For Each item In KryptonListBox1.Items
            My.Settings.log.Add(item)
        Next
        ' Hiding the icon before disposing it takes the tray icon away together with the form.
        NotifyIcon1.Visible = False
        NotifyIcon1.Dispose()
    End Sub

    Private Sub timer_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

    End Sub

    Private Sub timer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim line As String
        For Each line In My.Settings.log
            KryptonListBox1.Items.Add(line)
        Next
    End Sub

    Private Sub KryptonButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton6.Click
        If KryptonListBox1.SelectedItem Is Nothing Then Exit Sub
        Timer2.Stop()
        ' Sets start so the next tick shows the selected reading plus the time since the click.
        ' With elapsedPause at 5 s, picking "00:02:00" gives start = now − 2 min − 5 s, and the
        ' tick's subtraction of elapsedPause cancels those 5 s. The entry must be text
        ' TimeSpan.Parse accepts, which logged readings are.
        start = Date.Now - TimeSpan.Parse(KryptonListBox1.SelectedItem) - elapsedPause
        Timer1.Start()
    End Sub

    Private Sub KryptonButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton7.Click
        KryptonListBox1.Items.Remove(KryptonListBox1.SelectedItem)
    End Sub

    Private Sub KryptonButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub KryptonButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton9.Click
        System.Diagnostics.Process.Start("http://www.timer-maker.example")
    End Sub

    Private Sub KryptonButton8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton8.Click
        ' Timer1_Tick reads hideExtra and alertName from My.Settings on every tick rather than
        ' keeping copies.
        settings.Show()
    End Sub

    ''' <summary>
    ''' Brings focus back to the form, as the Open menu item does.
    ''' </summary>
    Private Sub NotifyIcon1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.Click
        Me.Focus()
    End Sub
End Class
End Namespace
