Imports System.Data.SQLite
Imports NorriVan

' One short test per job of the relay (VELRELIN-Relay.exe), run as the program joins it, and tests of
' the rules the jobs rest on. Needs MONO_IOMAP=all and a display (xvfb-run), see the README.
Public Class RelayTests
    Inherits RelayFixture

    ' Two dump lines as galaxy_stations holds them: Sol with a station, a carrier and a body with a
    ' station and a ring, and Lave with one body station.
    Const SolLine As String = "{""id64"":10477373803,""name"":""Sol"",""controllingPower"":""Jerome Archer""," &
        """bodies"":[{""name"":""Jupiter"",""distanceToArrival"":2600,""reserveLevel"":""Pristine"",""rings"":[{""name"":""Jupiter A Ring"",""signals"":{""signals"":{""Painite"":3},""updateTime"":""2026-12-12 08:00:00+00""}}]," &
        """stations"":[{""name"":""Galileo"",""id"":128016640,""updateTime"":""2026-12-13 10:15:00+00"",""controllingFaction"":""Mother Gaia"",""controllingFactionState"":""Boom"",""economies"":{""Refinery"":70,""Service"":30},""allegiance"":""Federation"",""government"":""Democracy"",""services"":[""Market"",""Refuel""],""type"":""Orbis Starport""," &
        """market"":{""commodities"":[{""name"":""Gold"",""commodityId"":128049202,""supply"":120,""buyPrice"":9401,""sellPrice"":9380}],""prohibitedCommodities"":[""Slaves""],""updateTime"":""2026-12-13 10:15:00+00""}}]}]," &
        """stations"":[{""name"":""Abraham Lincoln"",""id"":128016641,""updateTime"":""2026-12-13 11:00:00+00"",""controllingFaction"":""Mother Gaia"",""controllingFactionState"":""Boom"",""economies"":{""Refinery"":80,""Service"":20},""allegiance"":""Federation"",""government"":""Democracy"",""services"":[""Black Market"",""Shipyard""],""type"":""Coriolis Starport""," &
        """shipyard"":{""ships"":[{""name"":""Sidewinder""},{""name"":""Cobra MkIII""}]}}," &
        "{""name"":""K7Q-BQL"",""id"":3700000001,""updateTime"":""2026-12-13 09:00:00+00"",""type"":""Drake-Class Carrier"",""services"":[""Market""]}]},"
    Const LaveLine As String = "{""id64"":3932277478106,""name"":""Lave"",""bodies"":[{""name"":""Planet Lave"",""stations"":[{""name"":""Lave Station"",""id"":128031001,""updateTime"":""2026-12-12 16:45:00+00"",""economies"":{""Agriculture"":100},""allegiance"":""Independent"",""government"":""Dictatorship"",""services"":[""Refuel""],""type"":""Outpost""}]}],""stations"":[]}"

    ' --- the rules ---------------------------------------------------------------------------

    <Fact>
    Sub ExtractFamily_WritesStationsPricesMiningSitesAndPowers()
        LoadRelay(Main)
        Launch.Import_Databases()
        Files.ExtractMiningSites = True
        Files.PowerStr.Clear()
        Files.ProcStrings.Clear()
        Files.ProcStrings.Add(SolLine)
        Files.ProcStrings.Add(LaveLine)
        For i = 0 To Launch.UsedCPUCores - 1
            Files.StationArr(i) = New List(Of String)
            Files.PriceArr(i) = New List(Of String)
            Files.MiningSiteArr(i) = New List(Of String)
        Next
        Launch.UsedCPUCores = 2
        Files.PP_Start()
        Files.Write_StationString()
        Files.Write_PriceString()
        Files.Write_MiningSitesString()

        Dim stations = File.ReadAllLines(Path.Combine(Dump, "Stations.jsonl"))
        Assert.Equal(3, stations.Length) ' the carrier is left out
        Dim lincoln = stations.Single(Function(s) s.StartsWith("{""id"":128016641,"))
        ' Read back by the relay's own station reader, as C32_Station_BlockN reads it.
        Assert.Equal("1", Files.GetSystem("type", 0, lincoln))
        Assert.Equal("3", Files.GetSystem("allegiance", 0, lincoln))
        Assert.Equal("Democracy", Files.GetSystem("government""", "", lincoln))
        Assert.Equal("true", Files.GetSystem("has_blackmarket", False, lincoln))
        Assert.Equal("10", Files.GetSystem("selling_ships", 0L, lincoln)) ' 2^1 + 2^3
        Assert.Equal("Mother Gaia", Files.GetSystem("controllingFaction", "", lincoln))
        Assert.Contains("""economies"":[6,7]", lincoln)
        Assert.Contains("""prohibitedCommodities"":[2]", stations.Single(Function(s) s.Contains("Galileo")))
        Assert.Contains("""type"":3", stations.Single(Function(s) s.Contains("Lave Station")))

        Dim prices = File.ReadAllLines(Path.Combine(Dump, "Prices.csv"))
        Assert.Single(prices)
        Assert.StartsWith("128016640:128049202,9401,9380,120:", prices(0))

        Dim sites = File.ReadAllLines(Path.Combine(Dump, "MiningSites.csv"))
        Assert.Equal("StarSystem;Body;Distance;ReserveLevel;ResourceID;Timestamp", sites(0))
        Assert.StartsWith("Sol;Jupiter A Ring;2600;Pristine;81;", sites(1))
        Assert.Contains("10477373803:Jerome Archer", Files.PowerStr)
    End Sub

    <Fact>
    Sub SphereRange_KeepsOnlyMarketsWithinRangeOfThePlayer()
        LoadRelay(Main)
        Launch.LimitedExtraction = True
        Launch.Import_Databases()
        Files.StarID = 1 ' Sol
        Launch.SphereRange = 10
        Files.StarIndex.Clear()
        Files.Set_StarIndex()
        Assert.Equal(New List(Of String) From {"10477373803", "1458376315610", "7269634680241"}, Files.StarIndex.Select(Function(s) CStr(s)).ToList())
    End Sub

    <Fact>
    Sub DumpCheck_AcceptsAFileEndingWithBracketAndFetchesATruncatedOneAgain()
        Server = StartServer(Port)
        WriteRelayConfig(Main, Port)
        LoadRelay(Main)
        Directory.CreateDirectory(Dump)
        Dim gz As String = Path.Combine(Dump, "systemsPopulated.json.gz")
        Dim json As String = Path.Combine(Dump, "systemsPopulated.json")

        Using w As New IO.Compression.GZipStream(File.Create(gz), IO.Compression.CompressionMode.Compress)
            Dim b = Text.Encoding.UTF8.GetBytes("[" & vbLf & "{""id64"":1,""name"":""A""}" & vbLf & "]" & vbLf)
            w.Write(b, 0, b.Length)
        End Using
        Files.errorlevel = 0
        Files.Decompress_dump2()
        Assert.False(Files.Err_DecompressFileEDSM)
        Assert.False(File.Exists(gz))
        Assert.Equal("]", File.ReadLines(json).Last)

        ' A dump cut off before its closing "]" is unpacked again, then downloaded again.
        Using w As New IO.Compression.GZipStream(File.Create(gz), IO.Compression.CompressionMode.Compress)
            Dim b = Text.Encoding.UTF8.GetBytes("[" & vbLf & "{""id64"":1,""name"":""A""}," & vbLf)
            w.Write(b, 0, b.Length)
        End Using
        Files.Decompress_dump2()
        Assert.Equal("]", File.ReadLines(json).Last)
        Assert.Contains(File.ReadAllLines(json), Function(l) l.Contains("""name"":""Lave"""))
    End Sub

    <Fact>
    Sub Download_UnpacksTheSystemsDumpOnlyOnceItHasArrived()
        Server = StartServer(Port)
        WriteRelayConfig(Main, Port)
        ' The systems dump comes from a slow server, once: its first half, then the rest 8 s later,
        ' long after the station dump.
        Dim gz As Byte() = New Net.WebClient().DownloadData("http://127.0.0.1:" & Port & "/dump/systemsPopulated.json.gz")
        Dim head = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: " & gz.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        Dim slow = ServeOnce(8000, head.Concat(gz.Take(gz.Length \ 2)).ToArray(), gz.Skip(gz.Length \ 2).ToArray())
        Dim config As String = Path.Combine(Main, "VELRELIN-RELAY", "VELRELIN-Relay.config")
        File.WriteAllText(config, File.ReadAllText(config).Replace(":" & Port & "/dump/systemsPopulated", ":" & slow & "/dump/systemsPopulated"))
        RunRelay(Main, "", 120)
        Assert.Equal(4, File.ReadAllLines(Path.Combine(Dump, "Systems.jsonl")).Length)
        Assert.Equal("COMPLETED", File.ReadAllLines(Path.Combine(Dump, "Relay.activity"))(0))
    End Sub

    <Fact>
    Sub Download_AServerErrorIsShownAndTheDownloadTriedAgain()
        ' A server error (500) carries no inner exception.
        Dim port500 = ServeOnce(0, Text.Encoding.ASCII.GetBytes("HTTP/1.1 500 Internal Server Error" & vbCrLf & "Content-Length: 0" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf))
        Dim err = Assert.Throws(Of Net.WebException)(Sub() Call New Net.WebClient().DownloadData("http://127.0.0.1:" & port500 & "/"))
        WriteRelayConfig(Main, 1)
        LoadRelay(Main)
        ' OK in the error message, pressed once it shows; the check timer (FileControl) is paused
        ' meanwhile.
        Dim shown, paused As Boolean
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Visible AndAlso o.Text = "VELRELIN-Relay Error")
                               If box IsNot Nothing Then
                                   t.Stop()
                                   shown = True
                                   paused = Not Files.t.Enabled
                                   box.BeginInvoke(New Action(AddressOf box.Controls.OfType(Of Button)().First().PerformClick))
                               End If
                           End Sub
        t.Start()
        Files.DL_Processed = False
        Files.DL_Blocked = False
        Files.t.Start() ' running, as DownloadControl leaves it
        GetType(Files).GetMethod("Downloader_DownloadFileCompleted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, {Nothing, New ComponentModel.AsyncCompletedEventArgs(err, False, Nothing)})
        t.Stop()
        Dim resumed As Boolean = Files.t.Enabled
        Files.t.Stop()
        Assert.True(shown)
        Assert.True(paused)
        Assert.True(resumed)
        Assert.True(Files.DL_Blocked)
    End Sub

    <Fact>
    Sub FactionUpdate_WritesEachFactionOfATrackedFactionsSystemAgainstItsOwnRow()
        WriteRelayConfig(Main, 1, limited:=True)
        LoadRelay(Main)
        Launch.Import_Databases()
        ' Stored in Alpha Centauri (star 2): the tracked faction a day older than the dump, another
        ' faction a day newer.
        Dim dumpDate As New Date(2026, 12, 13, 12, 0, 0)
        Dim db As String = Path.Combine(Main, "DB", "VELRELIN_Factions.db")
        Exec(db, "CREATE TABLE public_Factions (`FactionName` TEXT, `StarID` INTEGER, `StarName` TEXT, `FactionState` TEXT, `Government` TEXT, `Influence` REAL, `Allegiance` TEXT, `LastDate` INTEGER, `LastTime` TEXT, `Progress` INTEGER)",
             "CREATE TABLE public_FactionsHistory (`FactionName` TEXT, `StarID` INTEGER, `StarName` TEXT, `Influence` REAL, `LastDate` INTEGER)")
        Launch.AzDBFactions = 2
        Launch.Ar_DBFactions = New Object(2, 10) {}
        For k = 1 To 2
            Dim row As Object() = {If(k = 1, "MOTHER GAIA", "SOL WORKERS"), 2, "ALPHA CENTAURI", "NONE", "DEMOCRACY", If(k = 1, 0.5, 0.3), "FEDERATION", CLng(Fix(dumpDate.AddYears(1286).AddDays(If(k = 1, -1, 1)).ToOADate)), "10:00:00", 0}
            Insert(db, "INSERT INTO public_Factions VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)", row)
            For z = 1 To 10
                Launch.Ar_DBFactions(k, z) = row(z - 1)
            Next
        Next
        ' The dump's Factions.csv: a system unknown here, then both factions in Alpha Centauri.
        Directory.CreateDirectory(Dump)
        File.WriteAllLines(Path.Combine(Dump, "Factions.csv"), {
            "999:Nobody;None;Anarchy;1;Independent;" & dumpDate.ToOADate,
            "1458376315610:Mother Gaia;Boom;Democracy;0.6;Federation;" & dumpDate.ToOADate,
            "1458376315610:Sol Workers;None;Democracy;0.4;Federation;" & dumpDate.ToOADate})
        Launch.Ar_TrackFaction(1) = "MOTHER GAIA"
        Launch.AzTrackFaction = 1
        Try
            Files.Update_Factions()
        Finally
            Launch.AzTrackFaction = 0
            Launch.AzDBFactions = 0
        End Try

        ' The tracked faction is updated in its own system with its trend; the other faction's newer
        ' row stays as it is, once.
        Dim rows As New List(Of String)
        Using con As New SQLiteConnection("Data Source=" & db & ";"), cmd As New SQLiteCommand("SELECT FactionName || '|' || StarID || '|' || StarName || '|' || Influence || '|' || Progress FROM public_Factions ORDER BY FactionName", con)
            con.Open()
            Using r = cmd.ExecuteReader()
                While r.Read()
                    rows.Add(r.GetString(0))
                End While
            End Using
        End Using
        Assert.Equal(New List(Of String) From {"MOTHER GAIA|2|ALPHA CENTAURI|0.6|1", "SOL WORKERS|2|ALPHA CENTAURI|0.3|0"}, rows)
    End Sub

    <Fact>
    Sub TimestampRule_OneDownloadADayAfter0401UTC()
        Server = StartServer(Port)
        WriteRelayConfig(Main, Port)
        Directory.CreateDirectory(Dump)
        Dim stamp As String = Path.Combine(Dump, "Timestamp.velrelin")

        ' Stamped now: nothing is due, the relay ends at once without downloading.
        File.WriteAllText(stamp, Date.UtcNow.ToOADate().ToString() & vbLf)
        RunRelay(Main, "", 60)
        Assert.False(File.Exists(Path.Combine(Dump, "Stations.jsonl")))
        Assert.True(File.Exists(stamp))

        ' Stamped two days ago: the day's download and extraction run and stamp it anew.
        File.WriteAllText(stamp, Date.UtcNow.AddDays(-2).ToOADate().ToString() & vbLf)
        RunRelay(Main, "", 120)
        Assert.True(File.Exists(Path.Combine(Dump, "Stations.jsonl")))
        Assert.True(CDbl(File.ReadAllLines(stamp)(0)) > Date.UtcNow.AddDays(-1).ToOADate())
    End Sub

    ' --- the jobs --------------------------------------------------------------------------------

    <Fact>
    Sub Job1_Start_WritesTheConfigFromDefaultsAndFindsTheMainFolder()
        ' No VELRELIN-Relay.config yet: the relay writes one from defaults, finds the main program
        ' one folder up and opens Setup (first start), staying in the tray.
        Using p = StartRelay(Main)
            Dim config As String = Path.Combine(Main, "VELRELIN-RELAY", "VELRELIN-Relay.config")
            Assert.True(WaitFor(Function() File.Exists(config) AndAlso File.ReadAllText(config).Contains("VELRELIN_Path=""" & Main & """"), 30))
            Assert.True(WaitFor(Function() File.Exists(Path.Combine(Dump, "Relay.activity")), 30))
            Threading.Thread.Sleep(1000)
            Assert.False(p.HasExited)
            StopProcess(p)
        End Using
    End Sub

    <Fact>
    Sub Job2_TrayMenu_SetupShowsAndHidesTheSetupForm()
        WriteRelayConfig(Main, 1)
        LoadRelay(Main)
        Launch.SetupOnly = True
        Dim context As New AppContext()
        Dim items = Launch.Tray.ContextMenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToList()
        Assert.Equal(New List(Of String) From {"Setup", "", "Exit"}, items)
        Assert.True(Global.NorriVan.My.MyProject.Forms.Setup.Visible)
        Launch.Tray.ContextMenuStrip.Items(0).PerformClick()
        Assert.False(Global.NorriVan.My.MyProject.Forms.Setup.Visible)
        Launch.Tray.ContextMenuStrip.Items(0).PerformClick()
        Assert.True(Global.NorriVan.My.MyProject.Forms.Setup.Visible)
        Global.NorriVan.My.MyProject.Forms.Setup.Hide()
        Launch.Tray.Visible = False
        Launch.SetupOnly = False
    End Sub

    <Fact>
    Sub Job3_Setup_AddVerifyAndSaveAServer_ReadBackAtTheNextStart()
        Server = StartServer(Port)
        WriteRelayConfig(Main, 1)
        LoadRelay(Main)
        Launch.SetupOnly = True
        Dim f As New Setup()
        f.Show()
        f.Button_ServerConfig.PerformClick()
        f.Button_ServerAdd.PerformClick()
        f.TextBox_ServerName.Text = "Test server"
        f.TextBox_StationsFile.Text = "http://127.0.0.1:" & Port & "/dump/galaxy_stations.json.gz"
        f.TextBox_SystemsFile.Text = "http://127.0.0.1:" & Port & "/nothing/here.json.gz"
        f.Button_ServerConfig_Exit.PerformClick() ' Verify Links: one link fails
        Assert.False(f.Button_ServerRemove.Visible)
        f.TextBox_SystemsFile.Text = "http://127.0.0.1:" & Port & "/dump/systemsPopulated.json.gz"
        f.Button_ServerConfig_Exit.PerformClick()
        Assert.True(f.Button_ServerRemove.Visible)
        f.Button_ServerRemove.PerformClick() ' Save Server
        f.CheckBox_NotifyMe.Checked = Not f.CheckBox_NotifyMe.Checked
        f.Hide()
        f.Dispose()
        Launch.SetupOnly = False

        LoadRelay(Main)
        Assert.Equal("Test server", Files.DownloadServerNames(Launch.SelectedServerID))
        Assert.Equal("http://127.0.0.1:" & Port & "/dump/systemsPopulated.json.gz", Files.DownloadServerAddressSystems(Launch.SelectedServerID))
        Assert.True(Launch.NotifyMe)
    End Sub

    <Fact>
    Sub Job4_ImportDatabases_ReadsTheMainProgramsDatabases()
        WriteRelayConfig(Main, 1, limited:=True)
        LoadRelay(Main)
        Launch.Import_Databases()
        Assert.True(Launch.DB_Ready)
        Assert.Equal(4, Launch.AzAllegiance)
        Assert.Equal(3, Launch.AzType)
        Assert.Equal(4, Launch.AzDBStars)
        Assert.Equal(5, CInt(Launch.AzDBRegMarkets))
        Assert.Equal(128031001L, CLng(Launch.Ar_DBRegMarkets(5, 38)))
        Assert.Equal("STANDBY", File.ReadAllLines(Path.Combine(Dump, "Relay.activity"))(0))
    End Sub

    <Fact>
    Sub Job5_DailyDownload_FetchesUnpacksAndExtractsTheDumps()
        Server = StartServer(Port)
        WriteRelayConfig(Main, Port)
        RunRelay(Main, "-RESSites", 120)
        For Each f In {"Systems.jsonl", "Factions.csv", "Stations.jsonl", "Prices.csv", "MiningSites.csv", "Timestamp.velrelin", "Relay.activity"}
            Assert.True(File.Exists(Path.Combine(Dump, f)), f)
        Next
        Assert.False(File.Exists(Path.Combine(Dump, "process.log"))) ' removed once every step is done
        Assert.Equal(4, File.ReadAllLines(Path.Combine(Dump, "Systems.jsonl")).Length)
        Assert.Equal(5, File.ReadAllLines(Path.Combine(Dump, "Stations.jsonl")).Length)
        Assert.Contains(File.ReadAllLines(Path.Combine(Dump, "MiningSites.csv")), Function(l) l.StartsWith("Sol;Jupiter A Ring;"))
        Assert.Equal("COMPLETED", File.ReadAllLines(Path.Combine(Dump, "Relay.activity"))(0))
    End Sub

    <Fact>
    Sub Job5_LimitedExtraction_KeepsTheSphereAroundThePlayer()
        Server = StartServer(Port)
        WriteRelayConfig(Main, Port, limited:=True)
        RunRelay(Main, "-SR:20", 120)
        Dim ids = File.ReadAllLines(Path.Combine(Dump, "Stations.jsonl")).Select(Function(l) l.Substring(6, l.IndexOf(",") - 6)).ToList()
        Assert.Contains("128016641", ids) ' Sol, where the netlog puts the player
        Assert.Contains("128006912", ids) ' Wolf 359, 7.8 ly
        Assert.DoesNotContain("128031001", ids) ' Lave, 120 ly
    End Sub

    <Fact>
    Sub Job5_DownloadByBrowser_OpensTheLinksAndTakesTheDumpsFromTheDownloadFolder()
        Server = StartServer(Port)
        WriteRelayConfig(Main, Port)
        Dim config As String = Path.Combine(Main, "VELRELIN-RELAY", "VELRELIN-Relay.config")
        File.WriteAllText(config, File.ReadAllText(config).Replace("SelectedServerID=""0""", "SelectedServerID=""1"""))
        ' The desktop's opener (xdg-open), as a browser that only notes the links it is given.
        Dim bin As String = Path.Combine(Main, "bin")
        Dim opened As String = Path.Combine(Main, "opened.txt")
        Directory.CreateDirectory(bin)
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & opened & "'" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(bin, "xdg-open") & """").WaitForExit()

        Using p = StartRelay(Main, "", bin)
            Assert.True(WaitFor(Function() File.Exists(opened) AndAlso File.ReadAllLines(opened).Length = 2, 30))
            ' The user's browser saves the two dumps in the download folder.
            For Each f In {"galaxy_stations.json.gz", "systemsPopulated.json.gz"}
                Using c As New Net.WebClient()
                    c.DownloadFile("http://127.0.0.1:" & Port & "/dump/" & f, Path.Combine(Main, "Downloads", f))
                End Using
            Next
            Assert.True(p.WaitForExit(120000))
        End Using
        Assert.Contains("galaxy_stations.json.gz", File.ReadAllText(opened))
        Assert.Equal(5, File.ReadAllLines(Path.Combine(Dump, "Stations.jsonl")).Length)
        Assert.Empty(Directory.GetFiles(Path.Combine(Main, "Downloads")))
    End Sub

    <Fact>
    Sub Job6_Autostart_MakesAndRemovesTheShortcut()
        Dim app As String = Path.Combine(Main, "VELRELIN-RELAY", "VELRELIN-Relay.exe")
        Utils.Autostart.AddEntry(app)
        Dim lnk As String = Path.Combine(Utils.Autostart.StartupDirectory, "VELRELIN-Relay.lnk")
        Assert.True(Utils.Autostart.EntryExists(app))
        Assert.Contains(app, File.ReadAllText(lnk))
        Utils.Autostart.RemoveEntry(app)
        Assert.False(File.Exists(lnk))
    End Sub

    <Fact>
    Sub Job7_Force_ReExtractsFromTheDumpsWithoutDownloading()
        Server = StartServer(Port)
        WriteRelayConfig(Main, Port)
        RunRelay(Main, "", 120)
        StopProcess(Server) ' no server from here on
        File.Delete(Path.Combine(Dump, "Stations.jsonl"))
        File.Delete(Path.Combine(Dump, "Prices.csv"))
        RunRelay(Main, "-Force", 120)
        Assert.Equal(5, File.ReadAllLines(Path.Combine(Dump, "Stations.jsonl")).Length)
        Assert.Equal(5, File.ReadAllLines(Path.Combine(Dump, "Prices.csv")).Length)
    End Sub

End Class
