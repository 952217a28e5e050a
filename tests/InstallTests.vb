''' <summary>
''' Installs real archives into fresh folders and checks what lands in the game folder. MakeMod
''' writes each file with its relative path as content and packs the folder with 7z from PATH;
''' Install runs extraction then copying and requires 1 from each; GameFiles lists the game folder's
''' top-level names in sorted order. Each successful install raises Settings.modid by one, while a
''' failed extraction leaves it unchanged.
''' </summary>
<Collection("CurrentFolder")>
Public Class InstallTests
    Inherits TestFolders

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(Work, "tmp", "arch"))
    End Sub

    ' Writes the files into a folder under Mods and packs them with Debian's 7z.
    Private Function MakeMod(name As String, ParamArray files() As String) As String
        Dim folder = Path.Combine(Mods, name)
        For Each file In files
            Dim target = Path.Combine(folder, file)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            IO.File.WriteAllText(target, file)
        Next
        Dim archive = Path.Combine(Mods, name & ".zip")
        ' With the mod folder as working folder, "." stores entries relative to it, so sub/car.cs
        ' keeps its subfolder inside the archive.
        Dim info As New ProcessStartInfo("7z", "a """ & archive & """ .") With {
            .WorkingDirectory = folder, .UseShellExecute = False, .RedirectStandardOutput = True}
        Using zip = Process.Start(info)
            ' Draining the output before waiting keeps 7z from blocking on a full pipe.
            zip.StandardOutput.ReadToEnd()
            zip.WaitForExit()
        End Using
        Return archive
    End Function

    ' The two steps that Form1.bgworker1_DoWork runs for "Install".
    Private Sub Install(archive As String)
        Assert.Equal(1, CInt(Global.CSI.extract.ExtractModFile(archive)))
        Assert.Equal(1, CInt(Global.CSI.FileCopier.InstallFiles()))
    End Sub

    Private Function GameFiles() As String()
        Return Directory.GetFiles(Game).Select(AddressOf Path.GetFileName).OrderBy(Function(f) f).ToArray()
    End Function

    <Fact>
    Public Sub InstallCopiesScriptFilesTwiceInOneSession()
        Dim before = Settings.modid
        ' A file already in the current folder must not be carried into the game folder.
        IO.File.WriteAllText(Path.Combine(Work, "app.ini"), "not part of the mod")
        Install(MakeMod("car", "car.ini", "sub/car.cs", "text.fxt", "readme.txt"))
        ' sub/car.cs arrives without its subfolder and readme.txt is left out.
        Assert.Equal({"car.cs", "car.ini", "text.fxt"}, GameFiles())
        Assert.Equal(before + 1, Settings.modid)

        Install(MakeMod("bike", "bike.gxt"))
        Assert.Equal({"bike.gxt", "car.cs", "car.ini", "text.fxt"}, GameFiles())
        Assert.Equal(before + 2, Settings.modid)
    End Sub

    <Fact>
    Public Sub MissingArchiveFailsAndKeepsModid()
        Dim before = Settings.modid
        Assert.Equal(0, CInt(Global.CSI.extract.ExtractModFile(Path.Combine(Mods, "none.zip"))))
        Assert.Empty(Directory.GetFiles(Path.Combine(Work, "tmp", "arch")))
        Assert.Equal(before, Settings.modid)
    End Sub
End Class
