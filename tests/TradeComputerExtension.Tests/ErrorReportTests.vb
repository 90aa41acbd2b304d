' REPORT A BUG's archive (PrepareErrorFiles): the files of the report packed by the program's BIN\7z.EXE through cmd
' (the stand-ins stubs/7z and stubs/cmd, cmd on PATH).
<Collection("Main program state")>
Public Class ErrorReportTests

    ''' <summary>
    ''' Each test instance gets its own folder under the temp path, so runs never share the BIN,
    ''' Logs or Journal files.
    ''' </summary>
    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "reporttest_" & Guid.NewGuid().ToString("N"))

    <Fact>
    Sub PrepareErrorFiles_PacksTheJournalAndTheNetLogWithTheConfig()
        Directory.CreateDirectory(Path.Combine(Root, "BIN"))
        Directory.CreateDirectory(Path.Combine(Root, "Logs"))
        Directory.CreateDirectory(Path.Combine(Root, "Journal"))
        File.Copy(Path.Combine(StartRulesTests.BuildDir(), "BIN/7z.EXE"), Path.Combine(Root, "BIN/7z.EXE"))
        Process.Start("chmod", "+x """ & Path.Combine(Root, "BIN/7z.EXE") & """").WaitForExit()
        File.WriteAllText(Path.Combine(Root, "VELRELIN.config"), "<VELRELIN_Configuration />")
        File.WriteAllText(Path.Combine(Root, "Logs/netlog.2612150000.01.log"), "netlog line")
        File.WriteAllText(Path.Combine(Root, "Journal/Journal.2026-12-15T000000.01.log"), "{""event"":""Fileheader""}")
        Environment.SetEnvironmentVariable("PATH", StartRulesTests.RepoDir("stubs/cmd") & ":" & Environment.GetEnvironmentVariable("PATH"))
        MD_VELRELIN_Vars.AppPath = Root
        MD_VELRELIN_Vars.NetLog_Path = Path.Combine(Root, "Logs")
        MD_VELRELIN_Vars.SGPath = Path.Combine(Root, "Journal")
        MD_VELRELIN_Vars.VersionNr = "1.9.7.1"
        MD_VELRELIN_Vars.BetaNr = ""
        ' Cleared first, so the assert after the call shows that PrepareErrorFiles set it.
        MD_VELRELIN_Vars.ErrorFilesReady = False

        MD_VELRELIN_Subs.PrepareErrorFiles()

        Assert.True(MD_VELRELIN_Vars.ErrorFilesReady)
        ' The archive's name carries VersionNr; 7z's "l -slt" lists each entry with a "Path = "
        ' line, which the asserts below match.
        Dim psi As New ProcessStartInfo("7z", "l -slt """ & Path.Combine(Root, "ErrorReportFiles_V1.9.7.1.7z") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim listing As String
        Using p = Process.Start(psi)
            ' Output is read to its end before waiting, so a full pipe cannot stall the child
            ' process.
            listing = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
        End Using
        Assert.Contains("Path = VELRELIN.config", listing)
        Assert.Contains("Path = NetLogLast.log", listing)
        Assert.Contains("Path = JournalLast.log", listing)
        ' The journal is packed as JournalLast.log, yet no file of that name is left in Root.
        Assert.False(File.Exists(Path.Combine(Root, "JournalLast.log")))
    End Sub

End Class
