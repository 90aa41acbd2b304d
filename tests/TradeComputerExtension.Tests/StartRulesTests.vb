' The rules the main program's start rests on, through its own modules: the databases copied from their
' templates, the configuration written from defaults, the journal file chosen.
<Collection("Main program state")>
Public Class StartRulesTests

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "starttest_" & Guid.NewGuid().ToString("N"))

    ' A folder of the repository, from this file's place in it.
    Shared Function RepoDir(relative As String, <Runtime.CompilerServices.CallerFilePath> Optional file As String = "") As String
        Return Path.GetFullPath(Path.Combine(Path.GetDirectoryName(file), "../..", relative))
    End Function

    Shared Function BuildDir() As String
        Return RepoDir("003_TradeComputerExtension/src/bin/Debug/net48")
    End Function

    Sub New()
        Directory.CreateDirectory(Root)
        MD_VELRELIN_Vars.AppPath = Root
    End Sub

    <Fact>
    Sub Check_Databases_CopiesMissingDatabasesFromTheirTemplatesAndKeepsExistingOnes()
        My.Computer.FileSystem.CopyDirectory(Path.Combine(BuildDir(), "TDM"), Path.Combine(Root, "TDM"))
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        File.WriteAllText(Path.Combine(Root, "DB/Panel.db"), "kept")
        MD_VELRELIN_Vars.Player.Folder = Root

        Ablauf_Startprozedur.Check_Databases()

        Assert.Equal(File.ReadAllBytes(Path.Combine(Root, "TDM/Resources.tdm")), File.ReadAllBytes(Path.Combine(Root, "DB/Resources.db")))
        Assert.True(File.Exists(Path.Combine(Root, "DB/VELRELIN_Missions.db")))
        Assert.Equal("kept", File.ReadAllText(Path.Combine(Root, "DB/Panel.db")))
    End Sub

    <Fact>
    Sub VELRELIN_config_AGameFolderWithAnAmpersandIsReadBack()
        Dim game = Path.Combine(Root, "Games & Co")
        Directory.CreateDirectory(game)
        File.WriteAllText(Path.Combine(game, "EliteDangerous64.exe"), "")
        MD_VELRELIN_Vars.Game_Path = game
        MD_VELRELIN_Vars.Manual_Commodities = New List(Of Long)
        Config_File.Save_VELRELIN_config()

        Config_File.Read_VELRELIN_config()

        Assert.Equal(game, MD_VELRELIN_Vars.Game_Path)
    End Sub

    <Fact>
    Sub EDJournal_bestimmen_TakesJournalLastOrElseTheNewestJournal()
        MD_VELRELIN_Vars.SGPath = Root
        File.WriteAllText(Path.Combine(Root, "Journal.2026-12-14T110000.01.log"), "")
        File.WriteAllText(Path.Combine(Root, "Journal.2026-12-13T110000.01.log"), "")
        File.SetLastWriteTime(Path.Combine(Root, "Journal.2026-12-14T110000.01.log"), Now.AddHours(-2))
        Scan_Elite.EDJournal_bestimmen()
        Assert.Equal(Root & "\Journal.2026-12-13T110000.01.log", MD_VELRELIN_Vars.JournalPath)

        File.WriteAllText(Path.Combine(Root, "JournalLast.log"), "")
        Scan_Elite.EDJournal_bestimmen()
        Assert.Equal(Root & "\JournalLast.log", MD_VELRELIN_Vars.JournalPath)
    End Sub

End Class
