Imports System.Diagnostics
Imports System.IO.Compression

Public Class AutoUpdateTests

    ''' <summary>
    ''' Runs the copied AutoUpdate.exe under mono from inside the program folder and returns its
    ''' exit code. MONO_IOMAP=all lets Mono accept Windows-style paths and file names that differ in
    ''' case. An updater still running after 60 seconds fails the assertion instead of blocking the
    ''' test run.
    ''' </summary>
    Private Shared Function RunAutoUpdate(ByVal folder As String, ByVal args As String) As Integer
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(folder, "AutoUpdate.exe") & """ " & args)
        psi.WorkingDirectory = folder
        psi.UseShellExecute = False
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p As Process = Process.Start(psi)
            Assert.True(p.WaitForExit(60000))
            Return p.ExitCode
        End Using
    End Function

    ''' <summary>
    ''' Each test gets its own temp folder, named with a fresh GUID so that runs cannot collide. The
    ''' folder holds only the updater and the zip library it loads from beside itself.
    ''' </summary>
    Private Shared Function NewProgramFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "au" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim bin As String = Path.GetDirectoryName(GetType(AutoUpdateTests).Assembly.Location)
        File.Copy(Path.Combine(bin, "AutoUpdate.exe"), Path.Combine(folder, "AutoUpdate.exe"))
        File.Copy(Path.Combine(bin, "C1.C1Zip.dll"), Path.Combine(folder, "C1.C1Zip.dll"))
        Return folder
    End Function

    <Fact>
    Public Sub UpdateUnpacksTheServerZipAndStartsTheProgram()
        Dim folder As String = NewProgramFolder()
        Dim server As String = Path.Combine(folder, "server")
        Directory.CreateDirectory(Path.Combine(server, "pkg", "sub"))
        File.WriteAllText(Path.Combine(server, "pkg", "sub", "data.txt"), "version 2")
        ' The zip is made from the pkg folder's contents, so its entry is sub/data.txt without the
        ' pkg level. The assertion below expects that entry to land in the program folder at the
        ' same relative path.
        ZipFile.CreateFromDirectory(Path.Combine(server, "pkg"), Path.Combine(server, "update2.zip"))
        File.WriteAllText(Path.Combine(folder, "sub.txt"), "")
        File.WriteAllLines(Path.Combine(folder, "TmpServerVersion.txt"), {"2.0", "update2.zip", "file://" & server})
        Dim program As String = Path.Combine(folder, "program.sh")
        File.WriteAllText(program, "#!/bin/sh" & vbLf & "echo started > """ & Path.Combine(folder, "started.txt") & """" & vbLf)
        ' The script is started by path, so it needs the execute bit.
        Process.Start("chmod", "+x """ & program & """").WaitForExit()

        Assert.Equal(0, RunAutoUpdate(folder, """" & program & """"))

        Assert.Equal("version 2", File.ReadAllText(Path.Combine(folder, "sub", "data.txt")))
        Assert.Equal({"2.0", "update2.zip", "file://" & server}, File.ReadAllLines(Path.Combine(folder, "ServerVersion.txt")))
        ' The program is started without waiting on it, so started.txt is polled for up to 5
        ' seconds (50 tries of 100 ms).
        For i As Integer = 1 To 50
            If File.Exists(Path.Combine(folder, "started.txt")) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(File.Exists(Path.Combine(folder, "started.txt")))
    End Sub

    <Fact>
    Public Sub WithoutProgramPathItExitsWithOne()
        ' With no program path in the arguments, the updater is expected to exit with code 1.
        Assert.Equal(1, RunAutoUpdate(NewProgramFolder(), ""))
    End Sub

End Class
