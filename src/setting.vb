Public Class setting

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim fb As New FolderBrowserDialog
        If fb.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                ' Saved at once, like Form1's own Browse, and shown in its game-folder box.
                My.Settings.gamefolder = fb.SelectedPath
                My.Settings.Save()
                Form1.TextBox2.Text = My.Settings.gamefolder
                Me.Close()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub
End Class
