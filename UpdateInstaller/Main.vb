Imports System.IO
Imports Ionic.Zip

Public Class Main
    Dim pass As String = "updatepack"
    Dim backupdirectory As String = ""
    Dim failed As Boolean = False
    Dim noupdate As Boolean = False

    Sub Extract()

        ' The archive is expected beside the executable; when it is missing, Extract sets noupdate
        ' and returns before creating the extraction folder, and DoWork then skips the copy steps.
        Dim zipfilename As String = Application.StartupPath + "\update.zip"
        If File.Exists(zipfilename) = False Then noupdate = True : Exit Sub

        Dim extractionfolder As String = Application.StartupPath + "\tempupd\"
        If Directory.Exists(extractionfolder) = False Then
            Directory.CreateDirectory(extractionfolder)
        End If

        ' basepath keeps the trailing separator from extractionfolder, so an entry resolving to a
        ' sibling folder that only shares the prefix does not pass the check below.
        Dim basepath As String = Path.GetFullPath(extractionfolder)
        Using zip As ZipFile = ZipFile.Read(zipfilename)
            Dim e As ZipEntry
            For Each e In zip
                ' Each entry's resolved path is checked before anything is written, so an entry
                ' name that climbs out with ".." throws before any later entry is extracted.
                Dim targetpath As String = Path.GetFullPath(Path.Combine(extractionfolder, e.FileName))
                If Not targetpath.StartsWith(basepath, StringComparison.OrdinalIgnoreCase) Then
                    Throw New IOException("Archive entry outside extraction folder: " & e.FileName)
                End If
                ' The same password is applied to every entry, because a ZipEntry carries its own
                ' password setting.
                e.Password = pass
                e.Extract(extractionfolder, ExtractExistingFileAction.OverwriteSilently)
            Next
        End Using

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without the "upd" marker file the program ends at once; DoWork deletes this marker, so a
        ' later launch that finds no marker exits here.
        If File.Exists(Application.StartupPath + "\upd") = False Then End
        Me.Opacity = 1
        BackgroundWorker1.RunWorkerAsync()


    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Dim zipfilename As String = Application.StartupPath + "\update.zip"
        Dim tempdirectory As String = Application.StartupPath + "\tempupd\"

        Try

            ' The running main program is killed and waited for, so its files are no longer in use
            ' when the copy below overwrites them.
            For Each p As Process In Process.GetProcesses()
                If p.ProcessName.ToLower = "parsi ra pas bedarim" Then p.Kill() : p.WaitForExit()
            Next
            Call Extract()
            If noupdate = True Then GoTo go

            Dim tempdir As New DirectoryInfo(Application.StartupPath + "\tempupd")
            ' Only top-level files are copied here, each overwriting the file of the same name
            ' beside the executable; subfolders are copied by the loop that follows.
            For Each f As FileInfo In tempdir.GetFiles
                File.Copy(f.FullName, Application.StartupPath + "\" & Path.GetFileName(f.FullName), True)
            Next

            For Each d As DirectoryInfo In tempdir.GetDirectories
                My.Computer.FileSystem.CopyDirectory(d.FullName, Application.StartupPath + "\" & d.Name, True)
            Next
        Catch ex As Exception
            ' Any exception from the kill, extraction or copy steps ends the whole block; cleanup
            ' and the restart below still run.
            failed = True
        End Try

go:
        If Directory.Exists(tempdirectory) Then
            Directory.Delete(tempdirectory, True)
        End If

        If File.Exists(Application.StartupPath + "\upd") Then
            File.Delete(Application.StartupPath + "\upd")
        End If

        ' A failure is recorded only as an empty "reportf" file, created once and left in place
        ' for later runs to find.
        If failed = True Then
            If File.Exists(Application.StartupPath + "\reportf") = False Then
                File.Create(Application.StartupPath + "\reportf").Close()
            End If
        End If

        Try
            ' If the program cannot be started, the error is ignored so the cleanup below still
            ' runs.
            Process.Start(Application.StartupPath + "\PARSI RA PAS BEDARIM.exe")
        Catch ex As Exception


        End Try
        If Directory.Exists(tempdirectory) Then
            Directory.Delete(tempdirectory, True)
        End If
        ' The archive is deleted whether or not the update succeeded, so the same package is not
        ' applied again.
        If File.Exists(zipfilename) Then
            File.Delete(zipfilename)
        End If
        End

    End Sub
End Class
