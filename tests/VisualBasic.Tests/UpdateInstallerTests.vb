Imports Ionic.Zip

' Runs the built update installer as a user would: a real process (mono, under the test's display)
' started from a temporary folder that holds a copy of the program.
Public Class UpdateInstallerTests

    ''' <summary>
    ''' Creates a unique empty folder under the temp path and copies into it every DLL from the
    ''' test's output folder plus the installer and its config, so each test runs against its own
    ''' copy of the program.
    ''' </summary>
    Private Shared Function NewInstallFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "updtest-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim built = AppDomain.CurrentDomain.BaseDirectory
        ' GetFiles yields full paths while the two added names are bare, so Path.Combine keeps a
        ' full path as it is and GetFileName gives the destination name either way.
        For Each name In Directory.GetFiles(built, "*.dll").Concat({"UpdateInstaller.exe", "UpdateInstaller.exe.config"})
            File.Copy(Path.Combine(built, name), Path.Combine(folder, Path.GetFileName(name)))
        Next
        Return folder
    End Function

    Private Shared Sub RunInstaller(folder As String)
        ' The path is quoted so a temp folder containing spaces still reaches mono as one
        ' argument.
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(folder, "UpdateInstaller.exe") & """") With {
            .WorkingDirectory = folder, .UseShellExecute = False}
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p = Process.Start(info)
            ' Waits at most 60000 ms, one minute; a hung installer is killed so it does not
            ' outlive the test, then the test fails.
            If Not p.WaitForExit(60000) Then
                p.Kill()
                Assert.True(False, "the update installer did not end by itself")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Each entry's content is "content of " plus its name, which InstallsPendingUpdate checks
    ''' after extraction; a name with "/" such as "dict/words.txt" must come out in a subfolder.
    ''' </summary>
    Private Shared Sub WriteZip(folder As String, password As String, ParamArray entries() As String)
        Using zip As New ZipFile()
            zip.Password = password
            For Each entry In entries
                zip.AddEntry(entry, "content of " & entry)
            Next
            zip.Save(Path.Combine(folder, "update.zip"))
        End Using
    End Sub

    <Fact>
    Public Sub InstallsPendingUpdate()
        Dim folder = NewInstallFolder()
        File.WriteAllText(Path.Combine(folder, "upd"), "")
        File.WriteAllText(Path.Combine(folder, "data.txt"), "old")
        WriteZip(folder, "updatepack", "data.txt", "dict/words.txt")

        RunInstaller(folder)

        Assert.Equal("content of data.txt", File.ReadAllText(Path.Combine(folder, "data.txt")))
        Assert.Equal("content of dict/words.txt", File.ReadAllText(Path.Combine(folder, "dict", "words.txt")))
        ' Each name must be gone as both a file and a folder.
        For Each gone In {"upd", "update.zip", "tempupd", "reportf"}
            Assert.False(File.Exists(Path.Combine(folder, gone)) OrElse Directory.Exists(Path.Combine(folder, gone)), gone)
        Next
    End Sub

    <Fact>
    Public Sub WithoutUpdFlagChangesNothing()
        Dim folder = NewInstallFolder()
        WriteZip(folder, "updatepack", "data.txt")
        ' Sorted so the comparison ignores the order in which entries are listed.
        Dim before = Directory.GetFileSystemEntries(folder).OrderBy(Function(f) f).ToArray()

        RunInstaller(folder)

        Assert.Equal(before, Directory.GetFileSystemEntries(folder).OrderBy(Function(f) f).ToArray())
    End Sub

    <Fact>
    Public Sub EntryOutsideExtractionFolderIsRefused()
        ' The copied files are moved one level down so the escaping entry would land inside the
        ' test's own temporary folder, where it can be checked.
        Dim parent = NewInstallFolder()
        Dim folder = Path.Combine(parent, "app")
        Directory.CreateDirectory(folder)
        For Each f In Directory.GetFiles(parent)
            File.Move(f, Path.Combine(folder, Path.GetFileName(f)))
        Next
        File.WriteAllText(Path.Combine(folder, "upd"), "")
        WriteZip(folder, "updatepack", "../../escaped.txt")

        RunInstaller(folder)

        Assert.False(File.Exists(Path.Combine(parent, "escaped.txt")))
        ' A refused entry leaves reportf behind and still clears upd.
        Assert.True(File.Exists(Path.Combine(folder, "reportf")))
        Assert.False(File.Exists(Path.Combine(folder, "upd")))
    End Sub

    <Fact>
    Public Sub UpdFlagWithoutZipIsCleared()
        Dim folder = NewInstallFolder()
        File.WriteAllText(Path.Combine(folder, "upd"), "")

        RunInstaller(folder)

        Assert.False(File.Exists(Path.Combine(folder, "upd")))
        ' With no zip, upd is cleared and, unlike a refused entry, no reportf is left.
        Assert.False(File.Exists(Path.Combine(folder, "reportf")))
    End Sub
End Class
