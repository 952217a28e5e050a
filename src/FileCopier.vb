Module FileCopier
    ''' <summary>
    ''' These lists live for the whole session; FindModFiles empties filestocopy before each search.
    ''' </summary>
    Dim filestocopy As New List(Of String)
    Dim dirstocopy As New List(Of String)
    Dim asktocopy As New List(Of String)
    ''' <summary>
    ''' This is read once, when the module is first used, so CopyFilesToGame reloads it.
    ''' </summary>
    Dim gamefolder = My.Settings.gamefolder

    ''' <summary>
    ''' Returns 1 only when both steps succeed; copying is skipped if the search fails.
    ''' </summary>
    Public Function InstallFiles()
        If FindModFiles() = 1 Then
            If CopyFilesToGame() = 1 Then
                Return 1
            End If
        End If
        Return 0
    End Function
    Public Function FindModFiles()
        Try
            filestocopy.Clear()
            ' Searches the extraction folder, tmp\ under the process's current directory, and all
            ' its subfolders; whatever lies there gets installed.
            Dim filespath = IO.Path.Combine(My.Computer.FileSystem.CurrentDirectory, "tmp") 'modded dir to copy to game folder

            For Each file As String In My.Computer.FileSystem.GetFiles(filespath, FileIO.SearchOption.SearchAllSubDirectories, "*.cs") 'CS file manipulate
                filestocopy.Add(file)
            Next
            For Each file As String In My.Computer.FileSystem.GetFiles(filespath, FileIO.SearchOption.SearchAllSubDirectories, "*.fxt")
                filestocopy.Add(file)
            Next
            For Each file As String In My.Computer.FileSystem.GetFiles(filespath, FileIO.SearchOption.SearchAllSubDirectories, "*.gxt")
                filestocopy.Add(file)
            Next
            For Each file As String In My.Computer.FileSystem.GetFiles(filespath, FileIO.SearchOption.SearchAllSubDirectories, "*.ini") 'ini file manipulate
                filestocopy.Add(file)
            Next
            Return 1
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 0
        End Try

    End Function

    Public Function CopyFilesToGame()
        Dim fopd As New OpenFileDialog
        Dim fopd2 As New OpenFileDialog
        gamefolder = My.Settings.gamefolder
        Try

            ' Only the file name is kept, so "a\b\x.ini" lands at gamefolder\x.ini and a later
            ' file of that name overwrites it.
            For Each file As String In filestocopy
                fopd.FileName = file
                IO.File.Copy(file, gamefolder + "\" + fopd.SafeFileName, True)
            Next
            For Each file As String In asktocopy
                fopd2.FileName = file
                IO.File.Copy(file, gamefolder + "\" + fopd2.SafeFileName)
            Next
            Return 1
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 0
        End Try

    End Function


End Module
