Namespace RenleVia
Public Class RenameStopwatch

    Private Sub RenameStopwatch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Shows the name part of the entry selected in the stopwatch's log, without the space
        ' before the bar.
        Dim name As String = stopwatch.KryptonListBox1.SelectedItem.Split("|")(0)
        ' With the entry "Log 3 | 00:00:05.1", splitting on the bar gives "Log 3 ", and dropping
        ' the last character leaves "Log 3".
        TextBox1.Text = name.Substring(0, name.Length - 1)
    End Sub

    Private Sub KryptonButton2_Click(sender As Object, e As EventArgs) Handles KryptonButton2.Click
        Me.Close()
    End Sub

    Private Sub KryptonButton1_Click(sender As Object, e As EventArgs) Handles KryptonButton1.Click
        ' Splitting on the two-character "| " makes item 1 the time alone, here "00:00:05.1".
        Dim time As String = stopwatch.KryptonListBox1.SelectedItem.Split({"| "}, StringSplitOptions.None)(1)
        stopwatch.KryptonListBox1.Items.Remove(stopwatch.KryptonListBox1.SelectedItem)
        ' The entry is rebuilt in the same " | " format so it can be split again, and it goes to
        ' the end of the list rather than its old place.
        stopwatch.KryptonListBox1.Items.Add(TextBox1.Text + " | " + time)
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter applies the rename the same way the button does.
            KryptonButton1.PerformClick()
        End If
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
End Namespace
