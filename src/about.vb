''' <summary>
''' Runs the about dialog: a close button, a link label that opens a web address and shows that
''' address in the credits label while hovered, and a version label that shows a message box when
''' clicked. Both mouse-leave handlers write the same credits text back.
''' </summary>
Public Class about

    'Close Button
    '-------------------------------------------------
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    '-------------------------------------------------
    ' Website Button
    '-------------------------------------------------
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("www.modsite.example/user/modauthor")
    End Sub
    '-------------------------------------------------
    ' Website Button Hover
    '-------------------------------------------------
    Private Sub LinkLabel1_MouseEnter(sender As Object, e As EventArgs) Handles LinkLabel1.MouseEnter
        ' The address stays in the credits label until one of the mouse-leave handlers replaces
        ' it.
        Label4.Text = "www.modsite.example/user/modauthor"
    End Sub
    '-------------------------------------------------
    ' Website Button Hover (Reverse)
    '-------------------------------------------------
    Private Sub LinkLabel1_MouseLeave(sender As Object, e As EventArgs) Handles LinkLabel1.MouseLeave
        Label4.Text = "7zip (7z.exe) (C) Igor Pavlov"
    End Sub
    '-------------------------------------------------
    ' Credits Label Hover (Reverse)
    '-------------------------------------------------
    Private Sub Label4_MouseLeave(sender As Object, e As EventArgs) Handles Label4.MouseLeave
        ' Uses the same text as the link's leave handler, so the credits come back whether the
        ' pointer leaves the link or the label.
        Label4.Text = "7zip (7z.exe) (C) Igor Pavlov"
    End Sub
    '-------------------------------------------------
    ' Version Label Click
    '-------------------------------------------------
    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        MsgBox("That's why it has so many bugs!, visit my profile for updates :P")
    End Sub
End Class
