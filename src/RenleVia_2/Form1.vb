' Runs a stopwatch and a countdown alarm in one window, each driven by its own timer. The
' stopwatch total is the time since startTime plus oldTime, the total carried over from earlier
' runs. The start, stop, reset, save and load buttons move values among these fields and the app
' settings. The countdown stores an absolute alarm moment, which Timer2 compares with the clock on
' each tick. Loading and closing the form read and write a startup entry under the machine-wide
' Run registry key, following a checkbox.
Namespace RenleVia_2
Public Class Form1

    Public startTime As DateTime
    Public elapsedTime As TimeSpan
    Public oldTime As TimeSpan
    Public paused As String = "f"
    Public none As TimeSpan
    Public elapsedTimeC As TimeSpan
    Public alarmTimeC As DateTime

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        ' Restarting while running folds the running total into oldTime, so the new run adds to it
        ' rather than replacing it.
        If Timer1.Enabled Then oldTime = elapsedTime
        startTime = Date.Now
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If (paused = "f") Then
            unpausedSub()

        Else
            pausedSub()
        End If
    End Sub

    Sub pausedSub()
        elapsedTime = startTime - Date.Now + oldTime
        Label1.Text = Replace(elapsedTime.ToString(), "-", "")
        Label1.Location = New Point((Me.ClientSize.Width - Label1.Width) \ 2, 19)
        Me.Text = Label1.Text
    End Sub

    Sub unpausedSub()
        ' The result is negative because startTime lies in the past. For example, starting at
        ' 10:00:00 with oldTime of -3 s gives -8 s at 10:00:05, shown as 00:00:08 once the minus
        ' sign is stripped.
        elapsedTime = startTime - Date.Now + oldTime
        Label1.Text = Replace(elapsedTime.ToString(), "-", "")
        ' Recentres the label horizontally from its current width and keeps it at y = 19.
        Label1.Location = New Point((Me.ClientSize.Width - Label1.Width) \ 2, 19)
        Me.Text = Label1.Text

    End Sub

    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton3.Click
        Timer1.Stop()
        startTime = Date.Now
        ' Keeps the stopped total so that a later start continues from it.
        oldTime = elapsedTime
        
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        Timer1.Stop()
        ' none is never assigned, so it holds TimeSpan.Zero and clears both totals.
        elapsedTime = none
        Label1.Text = none.ToString()
        oldTime = none
        Label1.Location = New Point((Me.ClientSize.Width - Label1.Width) \ 2, 19)
    End Sub

    Private Sub KryptonButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton6.Click
        Form2.Show()
    End Sub

    Private Sub KryptonButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton7.Click
        ' Resumes from the total stored by the save button. That total carries the same negative
        ' sign as the values computed by the tick handlers.
        oldTime = My.Settings.saved
        startTime = Date.Now
        paused = "t"
        Timer1.Enabled = True

    End Sub

    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton4.Click
       
        My.Settings.saved = elapsedTime

    End Sub

    Private Sub KryptonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton5.Click
        My.Settings.log.Add(Label1.Text)
    End Sub

    Private Sub KryptonButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton8.Click

        Try
            ' TimeSpan.Parse reads text such as 0:05:30 as five and a half minutes. Unparseable
            ' text throws and reaches the message below without starting Timer2.
            alarmTimeC = Date.Now.Add(TimeSpan.Parse(KryptonTextBox1.Text))
            Timer2.Start()
        Catch ex As Exception
            MsgBox("There was an error during setting up the countdown. Make sure the format of the start time is the following: h:min:s. Click OK to try again.")
        End Try
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Compare returns a negative value once the alarm moment has passed.
        If (Date.Compare(alarmTimeC, Date.Now) < 0) Then
            Timer2.Stop()
            NotifyIcon1.ShowBalloonTip(15000, "CylaTo Timer - Time's up!", "Your specified countdown time has been reached.", ToolTipIcon.Warning)
            Dim myPlayer As       _
                       New System.Media.SoundPlayer()
            ' The sound file is looked for in the executable's folder.
            myPlayer.SoundLocation = My.Application.Info.DirectoryPath + "\alarm.wav"
            ' Loads sound.
            myPlayer.Load()
            ' Plays sound.
            myPlayer.Play()
            MsgBox("Time's up!")
        Else
            Dim elapsed As System.TimeSpan = alarmTimeC.Subtract(Date.Now)
            ' Only the Hours component is shown, so any whole days left in the remaining time do
            ' not appear.
            Label2.Text = String.Format("{0:d2}:{1:d2}:{2:d2}:{3:d2}", elapsed.Hours, elapsed.Minutes, elapsed.Seconds, elapsed.Milliseconds)
            Label2.Location = New Point((Me.ClientSize.Width - Label2.Width) \ 2, 19)
        End If
    End Sub

    Private Sub KryptonButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton9.Click
        Timer2.Stop()
        elapsedTimeC = none
        Label2.Text = none.ToString()
        Label2.Location = New Point((Me.ClientSize.Width - Label2.Width) \ 2, 19)
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Me.Focus()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
       
            If KryptonCheckBox1.Checked = True Then
                Dim regKey As Microsoft.Win32.RegistryKey
                Try
                    ' If the key cannot be opened for writing, the failure is reported by the
                    ' generic message below.
                    regKey = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                    regKey.SetValue("ett", Application.ExecutablePath)
                    regKey.Close()
                Catch ex As Exception
                    MsgBox("error")
                End Try
            Else
                Dim regKey As Microsoft.Win32.RegistryKey
                Try
                    regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                    ' Passing False makes deleting an absent value do nothing instead of throwing.
                    regKey.DeleteValue("ett", False)
                    regKey.Close()
                Catch ex As Exception
                    MsgBox("error")
                End Try
            End If
        ' Hiding and disposing the tray icon before exit removes it from the notification area at
        ' once.
        NotifyIcon1.Visible = False
        NotifyIcon1.Dispose()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim runKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", False)
            ' The checkbox is ticked only when the key opens and holds an ett value. Any exception
            ' leaves it unticked.
            KryptonCheckBox1.Checked = runKey IsNot Nothing AndAlso runKey.GetValue("ett") IsNot Nothing
            If runKey IsNot Nothing Then runKey.Close()
        Catch ex As Exception

            KryptonCheckBox1.Checked = False
        End Try

    End Sub
End Class
End Namespace
