' The main program started as a user starts it, from a folder of its build, on the game stand-in (stubs/game).
<Collection("Main program state")>
Public Class StartTests

    ''' <summary>
    ''' Each test gets its own instance and so a fresh GUID-named folder, which keeps one test's
    ''' install and config from reaching the next.
    ''' </summary>
    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "maintest_" & Guid.NewGuid().ToString("N"))
    ReadOnly App As String = Path.Combine(Root, "app")
    ReadOnly Home As String = Path.Combine(Root, "home")

    Sub New()
        Install(App, Home)
    End Sub

    ' A copy of the build (the whole install) with its DB folder, and a copy of the game stand-in as the home folder.
    Shared Sub Install(app As String, home As String)
        ' The DB folder is created empty after the copy, so the first-start test can watch the
        ' program fill it.
        My.Computer.FileSystem.CopyDirectory(StartRulesTests.BuildDir(), app)
        My.Computer.FileSystem.CopyDirectory(StartRulesTests.RepoDir("stubs/game"), home)
        Directory.CreateDirectory(Path.Combine(app, "DB"))
        ' WaitForExit makes sure the execute bit is set on BIN/7z.EXE before the constructor
        ' returns and any test starts the program.
        Process.Start("chmod", "+x """ & Path.Combine(app, "BIN/7z.EXE") & """").WaitForExit()
    End Sub

    Function Start(file As String, args As String) As Process
        Dim psi As New ProcessStartInfo(file, args) With {.UseShellExecute = False, .WorkingDirectory = App}
        psi.EnvironmentVariables("HOME") = Home
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(psi)
    End Function

    Function StartProgram() As Process
        ' The path is quoted because the executable's name contains spaces.
        Return Start("mono", """" & Path.Combine(App, "Trade Computer Extension Mk.II.exe") & """")
    End Function

    ''' <summary>
    ''' Polls every 500 ms until cond holds or the deadline passes, then checks cond once more, so a
    ''' condition that turns true just at the deadline still counts.
    ''' </summary>
    Shared Function WaitFor(cond As Func(Of Boolean), seconds As Integer) As Boolean
        Dim until = Now.AddSeconds(seconds)
        Do Until cond() OrElse Now > until
            Threading.Thread.Sleep(500)
        Loop
        Return cond()
    End Function

    Shared Function WindowShown(title As String) As Boolean
        Using p = Process.Start(New ProcessStartInfo("xdotool", "search --onlyvisible --name """ & title & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim found = p.StandardOutput.ReadToEnd()
            ' The output is read to its end before WaitForExit, so a full pipe cannot stall
            ' xdotool.
            p.WaitForExit()
            Return found.Trim() <> ""
        End Using
    End Function

    <Fact>
    Sub FirstStart_WritesTheConfigFromDefaultsAndCopiesTheDatabases()
        Using p = StartProgram()
            Try
                ' Both files must appear within 90 s; the config alone does not pass.
                Assert.True(WaitFor(Function() File.Exists(Path.Combine(App, "VELRELIN.config")) AndAlso File.Exists(Path.Combine(App, "DB/VELRELIN_Stars.db")), 90))
            Finally
                ' Kill sits in Finally so the program never outlives a failed wait, and the files
                ' are read only after it is gone.
                p.Kill()
            End Try
        End Using
        Dim paths = XDocument.Load(Path.Combine(App, "VELRELIN.config")).Root.Element("Path_Settings")
        Assert.Equal(App & "\DB", paths.Attribute("Database").Value)
        ' The database must be a byte-for-byte copy of its TDM template.
        Assert.Equal(File.ReadAllBytes(Path.Combine(App, "TDM/Resources.tdm")), File.ReadAllBytes(Path.Combine(App, "DB/Resources.db")))
    End Sub

    ' The launcher's own AutoLog option presses LAUNCH once it has loaded; the game runs (a process named
    ' EliteDangerous64.exe), and its journal names the commander and the system.
    <Fact>
    Sub Start_ReachesTheMainPanelOnTheGamesJournal()
        Dim game = Path.Combine(Home, "Elite Dangerous")
        Dim config As New XElement("VELRELIN_Configuration",
            New XElement("Path_Settings", New XAttribute("Database", Path.Combine(App, "DB")), New XAttribute("GamePath", game),
                         New XAttribute("EDMCPath", ""), New XAttribute("JournalPath", Path.Combine(Home, "Saved Games/Frontier Developments/Elite Dangerous")),
                         New XAttribute("NetLogPath", Path.Combine(game, "Logs")), New XAttribute("EDConfigPath", ""), New XAttribute("CartographyPicturePath", "")),
            New XElement("Option_Settings", New XAttribute("AutoLog", "True")))
        config.Save(Path.Combine(App, "VELRELIN.config"))
        ' exec -a renames the sleeping process to EliteDangerous64.exe, which stands for a running
        ' game for up to 600 s.
        Using running = Start("bash", "-c ""exec -a EliteDangerous64.exe sleep 600"""), p = StartProgram()
            Try
                Assert.True(WaitFor(Function() WindowShown("VELRELIN MAIN UI"), 180))
            Finally
                p.Kill()
                running.Kill()
            End Try
        End Using
        ' The player file under the commander's folder shows the journal's commander name was
        ' read.
        Assert.Contains("Name=""STAND-IN""", File.ReadAllText(Path.Combine(App, "CMDR/STAND-IN/player.data")))
    End Sub

End Class
