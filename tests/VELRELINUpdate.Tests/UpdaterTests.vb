' Runs the updater (VELRELINUpdate.exe) as the main program starts it: <exe> <anything> <install folder> <type>,
' with TMPDIR pointing at a folder of the test's own, under Mono.
Public Class UpdaterTests

    Const MainExe As String = "Trade Computer Extension Mk.II.exe"
    ''' <summary>
    ''' The GUID makes every test's folder tree unique, so tests and repeated runs never share
    ''' files.
    ''' </summary>
    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "updtest_" & Guid.NewGuid().ToString("N"))
    ReadOnly Install As String = Path.Combine(Root, "inst")
    ''' <summary>
    ''' The trailing slash lets later paths be built by plain concatenation, and this value is also
    ''' passed as TMPDIR.
    ''' </summary>
    ReadOnly Temp As String = Path.Combine(Root, "tmp") & "/"
    ReadOnly Restarted As String = Path.Combine(Root, "restarted")

    ''' <summary>
    ''' Each test starts with an empty install folder and the VELRELIN/sub tree under the temp
    ''' folder.
    ''' </summary>
    Sub New()
        Directory.CreateDirectory(Install)
        Directory.CreateDirectory(Temp & "VELRELIN/sub")
    End Sub

    ' A main program that only notes that it was started.
    Sub WriteMainExe(folder As String)
        Dim exe = Path.Combine(folder, MainExe)
        ' A shell script stands in for the main program; it writes "started" to the Restarted
        ' file, which the tests poll to see the restart.
        File.WriteAllText(exe, "#!/bin/sh" & vbLf & "echo started > '" & Restarted & "'" & vbLf)
        ' Waiting for chmod ensures the execute bit is set before the updater can try to start the
        ' script.
        Process.Start("chmod", "+x """ & exe & """").WaitForExit()
    End Sub

    Function RunUpdater(type As String, Optional updater As String = Nothing) As Process
        ' Without an explicit path, the updater assembly the tests reference is run.
        updater = If(updater, GetType(VELRELINUpdate.Form1).Assembly.Location)
        ' The arguments follow the updater's expected order: a placeholder "x", the quoted install
        ' folder, then the update type.
        Dim psi As New ProcessStartInfo("mono", """" & updater & """ x """ & Install & """ " & type) With {.UseShellExecute = False}
        psi.EnvironmentVariables("TMPDIR") = Temp
        ' MONO_IOMAP=all makes Mono's file access tolerate case and separator differences in
        ' paths.
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        ' The stubs/msiexec folder is put first on PATH so an msiexec command resolves there
        ' before any other.
        psi.EnvironmentVariables("PATH") = Path.GetFullPath(Path.Combine(SourceDir(), "../../stubs/msiexec")) & ":" & Environment.GetEnvironmentVariable("PATH")
        Return Process.Start(psi)
    End Function

    ''' <summary>
    ''' CallerFilePath supplies this source file's path at compile time, so repository paths do not
    ''' depend on the working directory.
    ''' </summary>
    Shared Function SourceDir(<Runtime.CompilerServices.CallerFilePath> Optional file As String = "") As String
        Return Path.GetDirectoryName(file)
    End Function

    ''' <summary>
    ''' Polls every 200 ms until the condition holds or the deadline passes; the final check lets a
    ''' success right at the deadline count, e.g. 10 seconds allows about 50 checks.
    ''' </summary>
    Function WaitFor(cond As Func(Of Boolean), seconds As Integer) As Boolean
        Dim until = Now.AddSeconds(seconds)
        Do Until cond() OrElse Now > until
            Threading.Thread.Sleep(200)
        Loop
        Return cond()
    End Function

    <Fact>
    Sub Update_CopiesTheTempFolderRemovesItAndRestartsTheMainProgram()
        File.WriteAllText(Temp & "VELRELIN/sub/new.txt", "new")
        WriteMainExe(Temp & "VELRELIN")
        Using p = RunUpdater("Update")
            Assert.True(p.WaitForExit(60000))
        End Using
        Assert.Equal("new", File.ReadAllText(Path.Combine(Install, "sub/new.txt")))
        Assert.False(Directory.Exists(Temp & "VELRELIN"))
        ' The restart can finish after the updater exits, so the marker file is awaited rather
        ' than checked once.
        Assert.True(WaitFor(Function() File.Exists(Restarted), 10))
    End Sub

    <Fact>
    Sub Update_WaitsUntilTheMainProgramHasEnded()
        WriteMainExe(Temp & "VELRELIN")
        ' A copy of /bin/sleep under the main program's name gives a running process with that
        ' name for 60 seconds.
        Dim running = Path.Combine(Root, MainExe)
        File.Copy("/bin/sleep", running)
        Using main = Process.Start(running, "60"), p = RunUpdater("Update")
            ' After 4 seconds the temp folder must still exist, showing the updater has not copied
            ' while the main program runs.
            Threading.Thread.Sleep(4000)
            Assert.True(Directory.Exists(Temp & "VELRELIN"))
            main.Kill()
            Assert.True(p.WaitForExit(60000))
        End Using
        Assert.False(Directory.Exists(Temp & "VELRELIN"))
    End Sub

    <Fact>
    Sub Full_RotatesBackupsUnpacksThePackageAndRestarts()
        File.WriteAllText(Path.Combine(Install, "old.txt"), "old")
        ' The existing .old backup must move to .old1, and the current install to .old.
        Directory.CreateDirectory(Install & ".old")
        File.WriteAllText(Install & ".old/first.txt", "first")
        Dim pkg = Path.Combine(Root, "pkg")
        Directory.CreateDirectory(pkg)
        WriteMainExe(pkg)
        ' The package is a zip archive given the .msi name the updater looks for; output is
        ' redirected so 7z's listing stays out of the test output.
        Process.Start(New ProcessStartInfo("7z", "a -tzip """ & Temp & "VELRELIN/VELRELIN_Setup.msi"" """ & pkg & "/*""") With {.UseShellExecute = False, .RedirectStandardOutput = True}).WaitForExit()
        Using p = RunUpdater("-Full")
            Assert.True(p.WaitForExit(60000))
        End Using
        Assert.Equal("first", File.ReadAllText(Install & ".old1/first.txt"))
        Assert.Equal("old", File.ReadAllText(Install & ".old/old.txt"))
        Assert.False(File.Exists(Path.Combine(Install, "old.txt")))
        Assert.Equal(10, Directory.GetDirectories(Install).Length)
        Assert.Equal("Full", File.ReadAllText(Path.Combine(Install, "Full.update")).Trim())
        Assert.True(WaitFor(Function() File.Exists(Restarted), 10))
    End Sub

    ' The main program's build is a whole install: the updater beside it, started as the launcher starts it,
    ' restarts the real main program by a path it runs from (its DLLs found), and the launcher writes its config.
    <Fact>
    Sub Update_FromTheMainProgramsBuild_RestartsAMainProgramThatRuns()
        ' The main program's Debug build output is copied in as a whole install, overwriting
        ' existing files.
        My.Computer.FileSystem.CopyDirectory(Path.GetFullPath(Path.Combine(SourceDir(), "../../003_TradeComputerExtension/src/bin/Debug/net48")), Install, True)
        Directory.CreateDirectory(Path.Combine(Install, "DB"))
        File.WriteAllText(Temp & "VELRELIN/new.txt", "new")
        Using p = RunUpdater("-Update", Path.Combine(Install, "VELRELINUpdate.exe"))
            Assert.True(p.WaitForExit(60000))
        End Using
        Try
            Assert.Equal("new", File.ReadAllText(Path.Combine(Install, "new.txt")))
            ' The long wait covers the launcher starting and writing its config.
            Assert.True(WaitFor(Function() File.Exists(Path.Combine(Install, "VELRELIN.config")), 90))
        Finally
            ' Any restarted main program is found by its command line in /proc and killed; errors
            ' from processes that vanish or cannot be read are ignored.
            For Each procDir In Directory.GetDirectories("/proc")
                Try
                    If File.ReadAllText(procDir & "/cmdline").Contains(Path.Combine(Install, MainExe)) Then Process.GetProcessById(CInt(Path.GetFileName(procDir))).Kill()
                Catch
                End Try
            Next
        End Try
    End Sub

    <Fact>
    Sub CloseLabel_EndsTheProgram()
        Using f As New VELRELINUpdate.Form1
            ' Label2 is non-public, so reflection is used to reach it.
            Dim label = CType(GetType(VELRELINUpdate.Form1).GetProperty("Label2", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Label)
            ' OnClick is invoked directly to raise Click without showing the form.
            GetType(Label).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(label, {EventArgs.Empty})
            Assert.True(CBool(GetType(VELRELINUpdate.Form1).GetField("abort", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
        End Using
    End Sub

    <Fact>
    Sub DirectoryCopy_MissingSourceThrows()
        Using f As New VELRELINUpdate.Form1
            Assert.Throws(Of DirectoryNotFoundException)(Sub() f.DirectoryCopy(Path.Combine(Root, "missing"), Install, True))
        End Using
    End Sub

End Class
