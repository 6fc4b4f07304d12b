''' <summary>
''' Runs a stopwatch: the start button records the start instant and runs Timer1, whose ticks
''' recompute elapsedTime from startTime and oldTime and show it centred in Label1 and the window
''' title. Elapsed time is held as a negative TimeSpan, since startTime minus now is negative, and
''' oldTime carries the total from earlier runs so that stopping and restarting adds up. Other
''' buttons stop, reset to zero, save or restore the total through My.Settings, append the shown
''' text to a settings log, or open Form2.
''' </summary>
Public Class Form1
    Public startTime As Date
    Public elapsedTime As TimeSpan
    Public oldTime As TimeSpan
    Public paused As String = "f"
    Public none As TimeSpan
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        ' Restarting while running folds the run so far into oldTime before startTime moves, so no
        ' time is lost.
        If Timer1.Enabled Then oldTime = elapsedTime
        startTime = Date.Now
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If paused = "f" Then
            unpausedSub()
        Else
            pausedSub()
        End If

    End Sub

    Sub pausedSub()

        ' With oldTime at -5 s and 2 s since startTime, this gives -7 s, which the label shows as
        ' 00:00:07 once the sign is stripped.
        elapsedTime = startTime - Date.Now + oldTime
        Label1.Text = Replace(elapsedTime.ToString, "-", "")
        Label1.Location = New Point((Me.ClientSize.Width - Label1.Width) \ 2, 19)
        Me.Text = Label1.Text

    End Sub
    Sub unpausedSub()

        elapsedTime = startTime - Date.Now + oldTime
        Label1.Text = Replace(elapsedTime.ToString, "-", "")
        Label1.Location = New Point((Me.ClientSize.Width - Label1.Width) \ 2, 19)
        Me.Text = Label1.Text

    End Sub


    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton3.Click
        Timer1.Stop()
        oldTime = elapsedTime

    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        Timer1.Stop()
        elapsedTime = none
        Label1.Text = none.ToString
        oldTime = none
        Label1.Location = New Point((Me.ClientSize.Width - Label1.Width) \ 2, 19)
    End Sub

    Private Sub KryptonButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton6.Click
        Form2.Show()
    End Sub

    Private Sub KryptonButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton7.Click
        oldTime = My.Settings.saved
        paused = "t"
    End Sub

    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton4.Click
        My.Settings.saved = elapsedTime
    End Sub

    Private Sub KryptonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton5.Click

        My.Settings.log.Add(Label1.Text)
    End Sub
End Class
