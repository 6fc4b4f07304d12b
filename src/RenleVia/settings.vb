' Edits the application's persisted options (digit display, alert sound, counting behaviour, log
' visibility and startup mode) in a dialog backed by My.Settings. Load copies the stored values
' into the controls, and the save button writes them back, saves and closes. Saving also reformats
' the stopwatch and countdown forms' Label1 when they are idle, so the new digit setting shows at
' once. The other buttons preview the alert sound, reset the log ID counters or open the
' input-format help page.
Imports System.IO

Namespace RenleVia
Public Class settings

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        Me.Close()
    End Sub

    Private Sub settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each setting only moves its control one way; the other state is whatever the control
        ' starts with.
        If My.Settings.hideExtra = False Then
            KryptonCheckBox1.Checked = False
        End If

        KryptonComboBox1.Text = My.Settings.alertName

        If My.Settings.keepCounting = True Then
            KryptonCheckBox2.Checked = True
        End If

        If My.Settings.autoTime = True Then
            KryptonCheckBox4.Checked = True
        End If

        If My.Settings.showLogDefault = True Then
            KryptonCheckBox3.Checked = True
        End If
        ' Any startupMode other than "c" or "s" leaves the combo box text unchanged.
        If My.Settings.startupMode = "c" Then
            KryptonComboBox2.Text = "Countdown"
        End If
        If My.Settings.startupMode = "s" Then
            KryptonComboBox2.Text = "Stopwatch"
        End If
    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        If KryptonCheckBox1.Checked = True Then
            My.Settings.hideExtra = True
            ' The label is reset only when it shows zero or its timer is stopped, so a running
            ' display is never overwritten. It is then recentred on x = 198.5 using its width
            ' after the text change: a 200-pixel label gets Left 98.5, converted to an Integer.
            If stopwatch.Label1.Text = "00:00:00.00000" Or stopwatch.Timer1.Enabled = False Then
                stopwatch.Label1.Text = "00:00:00.00"
                stopwatch.Label1.Left = 198.5 - (stopwatch.Label1.Width / 2)
            End If
            If countdown.Label1.Text = "00:00:00.00000" Or countdown.Timer1.Enabled = False Then
                countdown.Label1.Text = "00:00:00.00"
                countdown.Label1.Left = 198.5 - (countdown.Label1.Width / 2)
            End If
        Else
            My.Settings.hideExtra = False
            If stopwatch.Label1.Text = "00:00:00.00" Or stopwatch.Timer1.Enabled = False Then
                stopwatch.Label1.Text = "00:00:00.00000"
                stopwatch.Label1.Left = 198.5 - (stopwatch.Label1.Width / 2)
            End If
            If countdown.Label1.Text = "00:00:00.00" Or countdown.Timer1.Enabled = False Then
                countdown.Label1.Text = "00:00:00.00000"
                countdown.Label1.Left = 198.5 - (countdown.Label1.Width / 2)
            End If
        End If
        ' The setting is written only when the chosen alert name differs from the stored one.
        If Not My.Settings.alertName = KryptonComboBox1.Text Then
            My.Settings.alertName = KryptonComboBox1.Text
        End If
        If KryptonCheckBox2.Checked = True Then
            My.Settings.keepCounting = True
        Else
            My.Settings.keepCounting = False
        End If
        If KryptonCheckBox4.Checked = True Then
            My.Settings.autoTime = True
        Else
            My.Settings.autoTime = False
        End If
        If KryptonCheckBox3.Checked = True Then
            My.Settings.showLogDefault = True
        Else
            My.Settings.showLogDefault = False
        End If
        ' Combo text other than these two leaves startupMode unchanged.
        If KryptonComboBox2.Text = "Stopwatch" Then
            My.Settings.startupMode = "s"
        End If
        If KryptonComboBox2.Text = "Countdown" Then
            My.Settings.startupMode = "c"
        End If
        ' Save writes every change above to storage before the dialog closes.
        My.Settings.Save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Previews the sound named in the combo box, using a stream from the embedded resources.
    ''' </summary>
    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton3.Click
        Dim player As New System.Media.SoundPlayer
        If KryptonComboBox1.Text = "Horn" Then
            player.Stream = My.Resources.horn
        ElseIf KryptonComboBox1.Text = "Morning" Then
            player.Stream = My.Resources.morning
        ElseIf KryptonComboBox1.Text = "Tinkle" Then
            player.Stream = My.Resources.tinkle
        End If

        player.Load()
        player.Play()
    End Sub

    ''' <summary>
    ''' Resets both log ID counters; this handler does not call Save itself.
    ''' </summary>
    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton4.Click
        My.Settings.logID = 0
        My.Settings.countdownLogID = 0
    End Sub

    ''' <summary>
    ''' Opens the help page on acceptable input formats with the system's default handler.
    ''' </summary>
    Private Sub KryptonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton5.Click
        System.Diagnostics.Process.Start("https://docs.example/wikipage?title=Acceptable%20Input%20Formats")
    End Sub
End Class
End Namespace
