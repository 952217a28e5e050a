''' <summary>
''' Prompts for the game folder when the setting is "0", then puts the chosen mod file's path into
''' Form1.TextBox1, or clears it on cancel.
''' </summary>
Module selectfile

    Public Function BrowseModFile(ByVal filepath As String) 'browse function
        If My.Settings.gamefolder = "0" Then
            MsgBox("game folder not set")
            setting.ShowDialog()
        End If
        If Form1.ModFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Form1.TextBox1.Text = Form1.ModFileDialog.FileName
        Else
            Form1.TextBox1.Text = ""
        End If
        Return 1
    End Function
End Module
