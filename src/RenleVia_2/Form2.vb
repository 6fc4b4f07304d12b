Namespace RenleVia_2
Public Class Form2
    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'adds logged times to the list
        Dim logged As String
        For Each logged In My.Settings.log
            KryptonListBox1.Items.Add(logged)
        Next
    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        If KryptonListBox1.SelectedItem Is Nothing Then
            Exit Sub
        End If
        'sets up the time properly
        Form1.elapsedTime = Form1.none
        Form1.startTime = DateTime.Now
        ' The log holds the shown time, without the minus sign of Form1's spans, so it is negated.
        ' Throws if the saved text is not a valid TimeSpan.
        Form1.oldTime = -TimeSpan.Parse(KryptonListBox1.SelectedItem.ToString)
        Form1.paused = "t"
        Me.Close()
        ' Turning the timer off then on restarts its interval, so timing resumes even if it was
        ' already running.
        Form1.Timer1.Enabled = False
        Form1.Timer1.Enabled = True

    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        'removes times that might not be needed
        My.Settings.log.Remove(CStr(KryptonListBox1.SelectedItem))
        ' Must follow the settings removal, which reads the selection this call clears.
        KryptonListBox1.Items.Remove(KryptonListBox1.SelectedItem)
    End Sub
End Class
End Namespace
