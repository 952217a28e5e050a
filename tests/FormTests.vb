''' <summary>
''' Drives the default Form1 instance inside TestFolders' fresh folders: start-up must create
''' tmp\arch and show the saved game folder, a second Install click while the worker runs is
''' ignored, and a mod path naming a skin sets the title. The shared collection keeps these tests
''' from running alongside others that change the process-wide current folder.
''' </summary>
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

    ' Install clicked again while the worker still runs: the second click is ignored.
    <Fact>
    Public Sub InstallClickedTwiceRunsOnce()
        Dim form = Global.CSI.My.MyProject.Forms.Form1
        form.Show()
        Dim stray = Path.Combine(Work, "tmp", "stray.ini")
        File.WriteAllText(stray, "")
        form.TextBox1.Text = Path.Combine(Mods, "none.zip")
        form.Button2.PerformClick()
        form.Button2.PerformClick()
        ' IsBusy clears only once the worker's completion is delivered on this thread, so messages
        ' are pumped while waiting.
        While form.bgworker1.IsBusy
            Application.DoEvents()
        End While
        Assert.False(File.Exists(stray)) ' the install clears tmp\ before it extracts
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
