' The launcher's jobs: the commander's data across a restart, the DATABASES page (VERIFY and REPAIR,
' CREATE, RESTORE) and the KEYBOARD page. The whole-program tests start the main program from a copy of
' its build on the game stand-in, as StartTests do, and use its pages through xdotool.
<Collection("Main program state")>
Public Class LauncherTests

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "launchertest_" & Guid.NewGuid().ToString("N"))
    ReadOnly App As String = Path.Combine(Root, "app")
    ReadOnly Home As String = Path.Combine(Root, "home")
    ReadOnly Game As String = Path.Combine(Root, "home", "Elite Dangerous")
    ReadOnly Journal As String = Path.Combine(Root, "home", "Saved Games/Frontier Developments/Elite Dangerous")
    ' The version the program's backups are named with (VersionNr).
    Const Version As String = "1.9.7.1"

    Sub New()
        StartTests.Install(App, Home)
    End Sub

    Sub WriteConfig(autoLog As Boolean, Optional gamePath As String = Nothing)
        Dim config As New XElement("VELRELIN_Configuration",
            New XElement("Path_Settings", New XAttribute("Database", Path.Combine(App, "DB")), New XAttribute("GamePath", If(gamePath, Game)),
                         New XAttribute("EDMCPath", ""), New XAttribute("JournalPath", Journal),
                         New XAttribute("NetLogPath", Path.Combine(Game, "Logs")), New XAttribute("EDConfigPath", ""), New XAttribute("CartographyPicturePath", "")),
            New XElement("Option_Settings", New XAttribute("AutoLog", autoLog.ToString())))
        config.Save(Path.Combine(App, "VELRELIN.config"))
    End Sub

    Function StartProgram(Optional launcher As Boolean = True) As Process
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(App, "Trade Computer Extension Mk.II.exe") & """") With {.UseShellExecute = False, .WorkingDirectory = App}
        psi.EnvironmentVariables("HOME") = Home
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables("PATH") = StartRulesTests.RepoDir("stubs/cmd") & ":" & Environment.GetEnvironmentVariable("PATH")
        Dim p = Process.Start(psi)
        If launcher Then
            Assert.True(StartTests.WaitFor(Function() StartTests.WindowShown("VELRELIN Launcher"), 90))
            Threading.Thread.Sleep(3000)
        End If
        Return p
    End Function

    Shared Function Xdo(args As String) As String
        Using p = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    Shared Function Window(title As String) As String
        Return Xdo("search --onlyvisible --name ""^" & title.Replace("+", "\+") & "$""").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).FirstOrDefault()
    End Function

    ' A click on the label (or button) that shows this text, x/y from its top left corner.
    Shared Sub Click(text As String, Optional x As Integer = 5, Optional y As Integer = 5)
        Dim w As String = Nothing
        Assert.True(StartTests.WaitFor(Function()
                                           w = Window(text)
                                           Return w IsNot Nothing
                                       End Function, 30), text)
        Xdo("mousemove --window " & w & " " & x & " " & y & " click 1")
        Threading.Thread.Sleep(1500)
    End Sub

    ' Types a path into the file dialog with this title and presses Return.
    Shared Sub ChooseFile(title As String, file As String)
        Dim w As String = Nothing
        Assert.True(StartTests.WaitFor(Function()
                                           w = Window(title)
                                           Return w IsNot Nothing
                                       End Function, 30), title)
        Threading.Thread.Sleep(1000)
        Dim height = CInt(Xdo("getwindowgeometry --shell " & w).Split({vbLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("HEIGHT=")).Substring(7))
        Xdo("mousemove --window " & w & " 315 " & (height - 50) & " click 1")
        Threading.Thread.Sleep(500)
        Xdo("type --delay 20 """ & file & """")
        Xdo("key Return")
    End Sub

    Shared Function Sqlite(db As String, sql As String) As String
        Using p = Process.Start(New ProcessStartInfo("sqlite3", """" & db & """ """ & sql & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    Sub AppendJournal(json As String)
        Dim file = Directory.GetFiles(Journal, "Journal.*.log").Single()
        IO.File.AppendAllText(file, json.Replace("{T}", Date.UtcNow.ToString("yyyy-MM-ddTHH:mm:ssZ")) & vbLf)
    End Sub

    ' player.data lives in the commander's folder, CMDR\<name>, and what the program saved before a restart
    ' is what the launcher shows after it: the ship the journal swapped to, with its cargo, fuel and jump
    ' range, and the relay switches of the EXTENSIONS page.
    <Fact>
    Sub Restart_KeepsTheCommandersShipAndRelaySwitches()
        Dim playerData = Path.Combine(App, "CMDR/STAND-IN/player.data")
        WriteConfig(True)
        Using running = Process.Start("bash", "-c ""exec -a EliteDangerous64.exe sleep 600""")
            Try
                Using p = StartProgram(False)
                    Try
                        Assert.True(StartTests.WaitFor(Function() StartTests.WindowShown("VELRELIN MAIN UI"), 180))
                        Threading.Thread.Sleep(3000)
                        AppendJournal("{ ""timestamp"":""{T}"", ""event"":""ShipyardSwap"", ""ShipType"":""python"", ""ShipType_Localised"":""Python"", ""ShipID"":2, ""StoreOldShip"":""CobraMkIII"", ""StoreShipID"":1, ""MarketID"":128016640 }")
                        AppendJournal("{ ""timestamp"":""{T}"", ""event"":""Loadout"", ""Ship"":""python"", ""ShipID"":2, ""ShipName"":""Big Snake"", ""ShipIdent"":""PY-02"", ""HullValue"":55000000, ""ModulesValue"":20000000, ""HullHealth"":1.0, ""UnladenMass"":400.0, ""CargoCapacity"":192, ""MaxJumpRange"":14.2, ""FuelCapacity"":{ ""Main"":32.0, ""Reserve"":0.83 }, ""Rebuy"":3750000, ""Modules"":[] }")
                        Assert.True(StartTests.WaitFor(Function() File.Exists(playerData) AndAlso File.ReadAllText(playerData).Contains("MaxCargo=""192"""), 90))
                    Finally
                        p.Kill()
                        p.WaitForExit()
                    End Try
                End Using
                ' The relay switch ADD PLANETARY ATTRACTIONS set to YES, as its click saves it.
                File.WriteAllText(playerData, File.ReadAllText(playerData).Replace("Relay_Locations=""0""", "Relay_Locations=""1"""))

                WriteConfig(False)
                Using p = StartProgram()
                    Try
                        For Each shown In {"PYTHON", "192 T", "32 T", "14.20 LY"}
                            Assert.True(StartTests.WindowShown(shown), shown)
                        Next
                        ' After LAUNCH the next save of player.data holds what was read back.
                        Click("LAUNCH")
                        Assert.True(StartTests.WaitFor(Function() StartTests.WindowShown("VELRELIN MAIN UI"), 180))
                        Threading.Thread.Sleep(3000)
                        AppendJournal("{ ""timestamp"":""{T}"", ""event"":""Loadout"", ""Ship"":""python"", ""ShipID"":2, ""ShipName"":""Second Save"", ""ShipIdent"":""PY-02"", ""HullValue"":55000000, ""ModulesValue"":20000000, ""HullHealth"":1.0, ""UnladenMass"":400.0, ""CargoCapacity"":192, ""MaxJumpRange"":14.2, ""FuelCapacity"":{ ""Main"":32.0, ""Reserve"":0.83 }, ""Rebuy"":3750000, ""Modules"":[] }")
                        Assert.True(StartTests.WaitFor(Function() File.ReadAllText(playerData).Contains("SECOND SAVE"), 90))
                    Finally
                        p.Kill()
                    End Try
                End Using
            Finally
                running.Kill()
            End Try
        End Using
        Dim saved = File.ReadAllText(playerData)
        Assert.Contains("Relay_Locations=""1""", saved)
        Assert.Contains("Unladen=""14.2""", saved)
        Assert.False(File.Exists(Path.Combine(App, "player.data")))
    End Sub

    ' VERIFY finds a broken database of a selected kind (Resources.db overwritten with text, read by the
    ' first of three imports), and REPAIR puts the template in its place; on a fresh install, with no
    ' commander folders yet, the history check still runs.
    <Fact>
    Sub Verify_FindsABrokenDatabase_RepairMendsIt_AndAFreshInstallIsChecked()
        WriteConfig(False)
        ' No journal yet: no commander, no CMDR folder.
        File.Delete(Directory.GetFiles(Journal, "Journal.*.log").Single())
        Using p = StartProgram()
            Try
                Click("DATABASES")
                File.WriteAllText(Path.Combine(App, "DB/Resources.db"), "this is not a database")
                Click("COMMODITIES")
                Click("HISTORY")
                Click("VERIFY")
                ' The import's own message about the unreadable table.
                Assert.True(StartTests.WaitFor(Function() Window("Reading Records") IsNot Nothing, 60))
                Click("OK")
                Assert.True(StartTests.WaitFor(Function() Window("ERROR") IsNot Nothing AndAlso Window("VERIFIED") IsNot Nothing, 60))
                Click("REPAIR")
                Dim answered = StartTests.WaitFor(Function()
                                                      If Window("Reading Records") IsNot Nothing Then Click("OK")
                                                      Return Window("DATABASE ERROR") IsNot Nothing
                                                  End Function, 60)
                Assert.True(answered)
                Click("Yes")
                Assert.True(StartTests.WaitFor(Function() Window("ERROR") Is Nothing, 60))
                Assert.False(p.HasExited)
            Finally
                If Not p.HasExited Then p.Kill()
            End Try
        End Using
        Assert.Equal(File.ReadAllBytes(Path.Combine(App, "TDM/Resources.tdm")), File.ReadAllBytes(Path.Combine(App, "DB/Resources.db")))
    End Sub

    ' CREATE writes the backup archive (the commanders' folders and the databases) under the name the user
    ' chose with the version added, and the program goes on.
    <Fact>
    Sub Create_WritesTheBackupArchive()
        WriteConfig(False)
        Directory.CreateDirectory(Path.Combine(App, "Backup"))
        Using p = StartProgram()
            Try
                Click("DATABASES")
                Click("CREATE")
                ChooseFile("Save Backup file", Path.Combine(App, "Backup/mine.7z"))
                Assert.True(StartTests.WaitFor(Function() Window("BACKUP CREATED") IsNot Nothing, 60))
                Assert.False(p.HasExited)
            Finally
                If Not p.HasExited Then p.Kill()
            End Try
        End Using
        Using z = Process.Start(New ProcessStartInfo("7z", "l """ & Path.Combine(App, "Backup/mine_V" & Version & ".7z") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim listing = z.StandardOutput.ReadToEnd()
            z.WaitForExit()
            Assert.Contains("DB/VELRELIN_Stars.db", listing)
            Assert.Contains("CMDR/STAND-IN/player.data", listing)
        End Using
    End Sub

    ' RESTORE of a backup laid out as the start-up backup (DB\ and VELRELIN.config, no CMDR folder) brings
    ' back its databases, with Resources.db and Languages.db from the templates, and its configuration,
    ' which the launcher then shows; LAUNCH then starts from the restored star table, which lacks the
    ' star the launcher found before.
    <Fact>
    Sub Restore_BringsBackTheBackupsDatabasesAndConfig()
        WriteConfig(False)
        Dim game2 = Path.Combine(Home, "Game Two")
        My.Computer.FileSystem.CopyDirectory(Game, game2)
        Dim backup = Path.Combine(Root, "backup")
        My.Computer.FileSystem.CopyDirectory(Path.Combine(App, "TDM"), Path.Combine(backup, "DB"))
        For Each tdm In Directory.GetFiles(Path.Combine(backup, "DB"), "*.tdm")
            File.Move(tdm, Path.ChangeExtension(tdm, ".db"))
        Next
        Sqlite(Path.Combine(backup, "DB/VELRELIN_Bookmarks.db"), "INSERT INTO public_Bookmarks VALUES (1,'RESTORED MARK',1,'SOL','',0)")
        File.Delete(Path.Combine(backup, "DB/Resources.db"))
        WriteConfig(False, game2)
        File.Move(Path.Combine(App, "VELRELIN.config"), Path.Combine(backup, "VELRELIN.config"))
        WriteConfig(False)
        File.Copy(Path.Combine(App, "TDM/VELRELIN_Stars.tdm"), Path.Combine(App, "DB/VELRELIN_Stars.db"))
        Sqlite(Path.Combine(App, "DB/VELRELIN_Stars.db"), "INSERT INTO public_Stars VALUES (1, 'SOL', 0, 0, 0, 0, '', 0, '', '', '', '', '', '', 0, 46300, 0, 10477373803, 1)")
        Dim archive = Path.Combine(Root, "DB_test_V" & Version & ".7z")
        Using z = Process.Start(New ProcessStartInfo("7z", "a """ & archive & """ DB VELRELIN.config") With {.UseShellExecute = False, .WorkingDirectory = backup, .RedirectStandardOutput = True})
            z.StandardOutput.ReadToEnd()
            z.WaitForExit()
        End Using
        Using p = StartProgram()
            Try
                Click("DATABASES")
                Click("RESTORE")
                ChooseFile("Select the VELRELIN Backup file to load", archive)
                Assert.True(StartTests.WaitFor(Function() Window("BACKUP RESTORED") IsNot Nothing OrElse p.HasExited, 90))
                Assert.True(StartTests.WaitFor(Function() Window("RESTORE") IsNot Nothing OrElse p.HasExited, 30))
                Assert.False(p.HasExited)
                Click("SETTINGS")
                Assert.True(StartTests.WindowShown(game2), game2)
                Click("LAUNCH")
                Assert.True(StartTests.WaitFor(Function() StartTests.WindowShown("VELRELIN MAIN UI"), 180))
            Finally
                If Not p.HasExited Then p.Kill()
            End Try
        End Using
        Assert.Equal("RESTORED MARK", Sqlite(Path.Combine(App, "DB/VELRELIN_Bookmarks.db"), "SELECT Name FROM public_Bookmarks"))
        Assert.Equal(File.ReadAllBytes(Path.Combine(App, "TDM/Resources.tdm")), File.ReadAllBytes(Path.Combine(App, "DB/Resources.db")))
        Assert.Contains(game2, File.ReadAllText(Path.Combine(App, "VELRELIN.config")))
    End Sub

    ' TRANSFER of an old folder with two commanders: each commander's logbook goes to the folder of the
    ' same name, the current commander's included, through the launcher's own transfer step.
    <Fact>
    Sub Transfer_CopiesEachCommandersLogbookToItsOwnFolder()
        Dim old = Path.Combine(Root, "old")
        For Each cmdr In {"ALPHA", "BRAVO"}
            Directory.CreateDirectory(Path.Combine(App, "CMDR", cmdr, "DB"))
            File.Copy(Path.Combine(App, "TDM/VELRELIN_Logbook.tdm"), Path.Combine(App, "CMDR", cmdr, "DB/VELRELIN_Logbook.db"))
            Directory.CreateDirectory(Path.Combine(old, "CMDR", cmdr, "DB"))
            File.Copy(Path.Combine(App, "TDM/VELRELIN_Logbook.tdm"), Path.Combine(old, "CMDR", cmdr, "DB/VELRELIN_Logbook.db"))
            Sqlite(Path.Combine(old, "CMDR", cmdr, "DB/VELRELIN_Logbook.db"), "INSERT INTO public_Log VALUES (1, 46300, '10:00:00', 'SOL', 'GALILEO', 0, 'LOG OF " & cmdr & "')")
        Next
        MD_VELRELIN_Vars.AppPath = App
        MD_VELRELIN_Vars.Player.Name = "BRAVO"
        MD_VELRELIN_Vars.Player.Folder = Path.Combine(App, "CMDR", "BRAVO")
        MD_VELRELIN_Vars.TempDir = old
        MD_VELRELIN_Vars.RemoteDBVersion = 1971
        MD_VELRELIN_Vars.Transfer_Halted = False
        Using launcher As New VELRELIN_Launcher_UI
            launcher.Prepare_TDM_Folder()
            launcher.Transfer_Logbook()
        End Using
        For Each cmdr In {"ALPHA", "BRAVO"}
            Assert.Equal("LOG OF " & cmdr, Sqlite(Path.Combine(App, "TDM/DB/CMDR", cmdr, "DB/VELRELIN_Logbook.db"), "SELECT Note FROM public_Log"))
        Next
    End Sub

    ' A key chosen on the KEYBOARD page for SHOW/HIDE OPTIONS PANEL is saved to VELRELIN.config and shown
    ' again after a restart.
    <Fact>
    Sub Keyboard_AKeyForShowHideOptionsIsSavedAndReadBack()
        WriteConfig(False)
        Using p = StartProgram()
            Try
                Click("KEYBOARD")
                Click("SHOW/HIDE OPTIONS PANEL")
                ' The first key of the list that opens under the row: CTRL + F1.
                Click("SHOW/HIDE OPTIONS PANEL", 380, 32)
                Assert.True(StartTests.WaitFor(Function() File.ReadAllText(Path.Combine(App, "VELRELIN.config")).Contains("Panel_Options=""2112"""), 30))
            Finally
                p.Kill()
                p.WaitForExit()
            End Try
        End Using
        Using p = StartProgram()
            Try
                Click("KEYBOARD")
                Assert.True(StartTests.WaitFor(Function() Window("CTRL + F1") IsNot Nothing, 30))
            Finally
                p.Kill()
            End Try
        End Using
    End Sub

End Class
