''' <summary>
''' Gives each test fresh folders: the current folder (where the program makes tmp\ and finds
''' the files to install), a game folder saved as My.Settings.gamefolder, and a folder for mods
''' outside the current one. The saved settings and the current folder are put back afterwards.
''' </summary>
Public MustInherit Class TestFolders
    Implements IDisposable

    Friend ReadOnly Settings As Global.CSI.My.MySettings = Global.CSI.My.MySettings.Default
    Protected ReadOnly Work, Game, Mods As String
    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "csi-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly oldFolder As String = Environment.CurrentDirectory
    Private ReadOnly oldGamefolder As String = Settings.gamefolder
    Private ReadOnly oldModid As Integer = Settings.modid

    Protected Sub New()
        Work = Directory.CreateDirectory(Path.Combine(root, "work")).FullName
        Game = Directory.CreateDirectory(Path.Combine(root, "game")).FullName
        Mods = Directory.CreateDirectory(Path.Combine(root, "mods")).FullName
        Environment.CurrentDirectory = Work
        Settings.gamefolder = Game
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = oldFolder
        Settings.gamefolder = oldGamefolder
        Settings.modid = oldModid
        Settings.Save()
        Directory.Delete(root, True)
    End Sub
End Class
