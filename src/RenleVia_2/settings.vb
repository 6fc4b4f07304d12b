' Dialog that loads the hideExtra and alertName values from My.Settings into the check box and
' combo box; KryptonButton1 writes both back and closes, KryptonButton2 closes without writing,
' and KryptonButton3 plays the wav matching the combo box text.
Namespace RenleVia_2
Public Class settings

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        Me.Close()
    End Sub

    Private Sub settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the False case is set here; when hideExtra is True the check box keeps its designer
        ' state.
        If My.Settings.hideExtra = False Then
            KryptonCheckBox1.Checked = False
        End If
        KryptonComboBox1.Text = My.Settings.alertName
    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        If KryptonCheckBox1.Checked = True Then
            My.Settings.hideExtra = True
        Else
            My.Settings.hideExtra = False
        End If
        My.Settings.alertName = KryptonComboBox1.Text
        Me.Close()
    End Sub

    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton3.Click
        Dim player As New System.Media.SoundPlayer
        ' Only these three names map to a file in the application folder; other text leaves
        ' SoundLocation unset.
        If KryptonComboBox1.Text = "Horn" Then
            player.SoundLocation = My.Application.Info.DirectoryPath & "\horn.wav"
        ElseIf KryptonComboBox1.Text = "Morning" Then
            player.SoundLocation = My.Application.Info.DirectoryPath & "\morning.wav"
        ElseIf KryptonComboBox1.Text = "Tinkle" Then
            player.SoundLocation = My.Application.Info.DirectoryPath & "\tinkle.wav"
        End If
        player.Load()
        player.Play()

    End Sub
End Class
End Namespace
