''' <summary>
''' Main window: Button1 and drops onto the form or TextBox1 open the mod file picker, Button3 saves
''' the game folder, and Button2 hands TextBox1's path to bgworker1. The worker's DoWork extracts
''' the mod and then calls FileCopier.InstallFiles off the UI thread.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        selectfile.BrowseModFile(TextBox1.Text)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' A click while an install is still running is ignored; the worker gets the mod path here.
        If Not bgworker1.IsBusy Then bgworker1.RunWorkerAsync(TextBox1.Text)

    End Sub

    Private Sub bgworker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgworker1.DoWork
        ' InstallFiles runs only when extraction returns 1. The success box appears only when
        ' InstallFiles also returns 1, so a failure at either step shows nothing here.
        If extract.ExtractModFile(e.Argument) = 1 Then
            If FileCopier.InstallFiles() = 1 Then

                MsgBox("success", vbInformation)
            End If
        End If

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Relative paths resolve against the current directory, which is the same tmp folder
            ' that FileCopier.FindModFiles searches; creating folders that already exist is not an
            ' error.
            My.Computer.FileSystem.CreateDirectory("tmp")
            My.Computer.FileSystem.CreateDirectory("tmp\arch")
            extract.directry_crap()

        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try
        ' Shows the saved game folder and writes the same value back before saving.
        TextBox2.Text = My.Settings.gamefolder

        My.Settings.gamefolder = TextBox2.Text

        My.Settings.Save()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim fb As New FolderBrowserDialog
        If fb.ShowDialog = Windows.Forms.DialogResult.OK Then

            Try
                ' Only an existing folder is saved; FileCopier.CopyFilesToGame rereads
                ' My.Settings.gamefolder, so the next install uses it.
                If IO.Directory.Exists(fb.SelectedPath) Then

                    TextBox2.Text = fb.SelectedPath

                    My.Settings.gamefolder = TextBox2.Text

                    My.Settings.Save()
                    If IO.File.Exists(My.Settings.gamefolder + "\vorbis.dll") Then

                    End If
                End If


            Catch ex As Exception
                MsgBox(ex.ToString)

            End Try
        End If

    End Sub

    Private Sub Form1_DragDrop(sender As Object, e As DragEventArgs) Handles MyBase.DragDrop
        ' Opens the same picker as Button1; the path comes from the dialog.
        selectfile.BrowseModFile(TextBox1.Text)
    End Sub

    Private Sub Form1_DragEnter(sender As Object, e As DragEventArgs) Handles MyBase.DragEnter
        ' Copy lets the form accept drops, so Form1_DragDrop fires.
        e.Effect = DragDropEffects.Copy

    End Sub

    Private Sub TextBox1_DragEnter(sender As Object, e As DragEventArgs) Handles TextBox1.DragEnter
        TextBox1.BackColor = Color.Blue
        e.Effect = DragDropEffects.Copy

    End Sub

    Private Sub TextBox1_DragOver(sender As Object, e As DragEventArgs) Handles TextBox1.DragOver


    End Sub

    Private Sub TextBox1_DragDrop(sender As Object, e As DragEventArgs) Handles TextBox1.DragDrop
        selectfile.BrowseModFile(TextBox1.Text)

    End Sub

    Private Sub Button1_MouseHover(sender As Object, e As EventArgs) Handles Button1.MouseHover


    End Sub

    Private Sub Label3_MouseHover(sender As Object, e As EventArgs) Handles Label3.MouseHover

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        about.ShowDialog()

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Contains is case-sensitive, so only a lowercase "skin" in the path changes the title.
        If TextBox1.Text.Contains("skin") Then
            Me.Text = "Bored with the looks?"
        End If

    End Sub
End Class
