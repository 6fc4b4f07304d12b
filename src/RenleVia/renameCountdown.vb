' Renames the entry selected in the countdown form's list box, whose items have the form "name |
' time". On load, the name part goes into the text box. The OK button or Enter replaces the entry
' with the edited name and the original time, and Cancel or Escape closes without changes.
Namespace RenleVia
Public Class renameCountdown

    Private Sub renameCountdown_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim item As String() = countdown.KryptonListBox1.SelectedItem.Split("|")
        Dim name As String = item(0)
        ' Dropping the last character removes the space before the bar, so "Tea | 5:00" shows as
        ' "Tea".
        TextBox1.Text = name.Substring(0, name.Length - 1)
    End Sub

    Private Sub KryptonButton2_Click(sender As Object, e As EventArgs) Handles KryptonButton2.Click
        Me.Close()
    End Sub

    Private Sub KryptonButton1_Click(sender As Object, e As EventArgs) Handles KryptonButton1.Click
        ' Splitting on "| " leaves the time in item(1), for example "5:00".
        Dim item As String() = countdown.KryptonListBox1.SelectedItem.Split({"| "}, StringSplitOptions.None)
        Dim time As String = item(1)
        countdown.KryptonListBox1.Items.Remove(countdown.KryptonListBox1.SelectedItem)
        ' The renamed entry is added at the end of the list, not at its old position.
        countdown.KryptonListBox1.Items.Add(TextBox1.Text + " | " + time)
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim item As String() = countdown.KryptonListBox1.SelectedItem.Split({"| "}, StringSplitOptions.None)
            Dim time As String = item(1)
            countdown.KryptonListBox1.Items.Remove(countdown.KryptonListBox1.SelectedItem)
            countdown.KryptonListBox1.Items.Add(TextBox1.Text + " | " + time)
            Me.Close()
        End If
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
End Namespace
