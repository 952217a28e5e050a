<Collection("CurrentFolder")>
Public Class FormTests
    Inherits TestFolders

    <Fact>
    Public Sub StartPreparesTmpAndShowsSavedGameFolder()
        Dim form = Global.CSI.My.MyProject.Forms.Form1
        form.Show()
        Assert.True(Directory.Exists(Path.Combine(Work, "tmp", "arch")))
        Assert.Equal(Settings.gamefolder, form.TextBox2.Text)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub ModPathWithSkinSetsTitleHint()
        Dim form = Global.CSI.My.MyProject.Forms.Form1
        form.TextBox1.Text = "C:\mods\skin pack.zip"
        Assert.Equal("Bored with the looks?", form.Text)
        form.Dispose()
    End Sub
End Class
