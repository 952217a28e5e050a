Imports System.IO
Imports System
Imports System.Diagnostics

Module extract

    Public Function ExtractModFile(ByVal filename As String)
        Try
            ' Clears the temporary folders; the call below clears them again, and only that result
            ' decides whether the copy runs.
            directry_crap()

            Dim cdir As String = My.Computer.FileSystem.CurrentDirectory + "\tmp\arch\" ' Store Archive Directory

            ' # Set New modid for manual imported archive file
            ' # To prevent other archives from being overwritten

            Dim modid As Integer = My.Settings.modid + 1
            ' Example: a saved modid of 4 gives tmp\arch\5.csi3 under the current directory.
            Dim newfilename As String = cdir + modid.ToString + ".csi3"

            ' # If the temporary directories were prepared
            If directry_crap() = 1 Then

                ' # If file exists copy that file to the new name
                If File.Exists(filename) Then
                    File.Copy(filename, newfilename, True)
                    ' The counter is saved only after the copy succeeds, so a failed copy reuses
                    ' the same number next time.
                    My.Settings.modid = modid
                    My.Settings.Save()
                End If
            End If

            ' # If 7zip returns 1 then the file was extracted successfully
            ' # Import the mod from imported archive

            If ExtractWith7Zip(newfilename) = 1 Then
                Return 1
            Else
                Return 0
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 0
        End Try

    End Function

    ' # Clear and Create Temporary Directories For Extraction

    Public Function directry_crap()
        Try
            ' Files go first because Directory.Delete without the recursive flag removes only
            ' empty folders.
            For Each tt As String In My.Computer.FileSystem.GetFiles("tmp\", Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories)
                File.Delete(tt)
            Next

            For Each td As String In My.Computer.FileSystem.GetDirectories("tmp\", Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories)
                System.IO.Directory.Delete(td)
            Next

            If Not Directory.Exists("tmp\arch") Then
                ' The loop above also deletes tmp\arch, so it is recreated here.
                My.Computer.FileSystem.CreateDirectory("tmp\arch")
            End If

            Return 1

        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 0
        End Try

    End Function


    ' # Extracting Modules with 7zip
    Public Function ExtractWith7Zip(ByVal arch As String)
        Try
            ' Get the extraction directory and the executable file path for 7-Zip.
            Dim ext As String = IO.Path.Combine(My.Computer.FileSystem.CurrentDirectory, "tmp")
            Dim FilePath = "7z.exe"

            ' Create a new process and start it.
            ' The 7-Zip command line program is 7za.exe or 7z.exe.
            ' Specify the directory of the mod

            Dim Args As String = "e " & ControlChars.Quote & arch & ControlChars.Quote & " -o" & ControlChars.Quote & ext & ControlChars.Quote + " -y"
            ' Set the options.
            Dim Info As New ProcessStartInfo()
            Info.UseShellExecute = False
            Info.FileName = FilePath
            Info.Arguments = Args
            Info.WindowStyle = ProcessWindowStyle.Hidden
            Info.WorkingDirectory = ext

            ' Start the process with these options.
            Using Proc As New Process()
                Proc.StartInfo = Info
                Proc.Start()
                Proc.WaitForExit()

                ' 1 means 7-Zip exited with code 0, without an error.
                If Proc.ExitCode <> 0 Then Return 0
            End Using
            Return 1
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return 0
        End Try

    End Function
End Module
