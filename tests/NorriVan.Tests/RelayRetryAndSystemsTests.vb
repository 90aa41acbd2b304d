Imports NorriVan
Imports Newtonsoft.Json.Linq

' The relay's download retry, a server added, removed, edited or verified in Setup, and the power and z of every system in
' Systems.jsonl (issue 15). Needs MONO_IOMAP=all and a display (xvfb-run), see the README.
Public Class RelayRetryAndSystemsTests
    Inherits RelayFixture

    ''' <summary>Takes a free port of 127.0.0.1 for Port, with no server on it yet.</summary>
    Sub TakeFreePort()
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Port = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Sub

    ''' <summary>Starts stubs/dumpserver on Port (with its own systems file, if given) and waits until it answers.</summary>
    Function StartServerOnPort(Optional data As String = Nothing) As Process
        Dim args As String = """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DumpServer.exe") & """ --port " & Port
        If data IsNot Nothing Then args &= " --data """ & data & """"
        Dim p As Process = Process.Start(New ProcessStartInfo("mono", args) With {.UseShellExecute = False})
        Assert.True(WaitFor(Function() UrlAnswers("http://127.0.0.1:" & Port & "/dump/galaxy_stations.json.gz"), 10), "stand-in server did not start")
        Return p
    End Function

    <Fact>
    Sub Download_RetriesUntilTheServerComesUp()
        TakeFreePort()
        WriteRelayConfig(Main, Port)
        Using p = StartRelay(Main)
            Dim activity As String = Path.Combine(Dump, "Relay.activity")
            Assert.True(WaitFor(Function() File.Exists(activity) AndAlso File.ReadAllText(activity).StartsWith("DOWNLOADING"), 30))
            Threading.Thread.Sleep(4000) ' the first download has failed by now
            Server = StartServerOnPort()
            If Not p.WaitForExit(90000) Then StopProcess(p)
        End Using
        Assert.Equal("COMPLETED", File.ReadAllLines(Path.Combine(Dump, "Relay.activity"))(0))
        Assert.Equal(5, File.ReadAllLines(Path.Combine(Dump, "Stations.jsonl")).Length)
    End Sub

    <Fact>
    Sub Setup_AnAddedServerLeavesServerZeroAlone()
        Server = StartServer(Port)
        WriteRelayConfig(Main, Port)
        LoadRelay(Main)
        Dim systems0 As String = Files.DownloadServerAddressSystems(0)
        Dim stations0 As String = Files.DownloadServerAddressStations(0)
        Launch.SetupOnly = True
        Dim f As New Setup()
        f.Show()
        f.Button_ServerConfig.PerformClick()
        f.Button_ServerAdd.PerformClick()
        f.TextBox_ServerName.Text = "Second server"
        f.TextBox_StationsFile.Text = "http://127.0.0.1:" & Port & "/second/galaxy_stations.json.gz"
        f.TextBox_SystemsFile.Text = "http://127.0.0.1:" & Port & "/second/systemsPopulated.json.gz"
        f.Button_ServerConfig_Exit.PerformClick() ' Verify Links
        f.Button_ServerRemove.PerformClick() ' Save Server
        f.Hide()
        f.Dispose()
        Launch.SetupOnly = False

        LoadRelay(Main)
        Assert.Equal(stations0, Files.DownloadServerAddressStations(0))
        Assert.Equal(systems0, Files.DownloadServerAddressSystems(0))
        Assert.Equal("Second server", Files.DownloadServerNames(Launch.SelectedServerID))
        Assert.Equal("http://127.0.0.1:" & Port & "/second/galaxy_stations.json.gz", Files.DownloadServerAddressStations(Launch.SelectedServerID))
    End Sub

    <Fact>
    Sub Setup_ServerPanelOpensAgainAfterARemove()
        WriteRelayConfig(Main, 1)
        LoadRelay(Main)
        Launch.SetupOnly = True
        Dim f As New Setup()
        f.Show()
        f.Button_ServerConfig.PerformClick()
        ' Yes in the confirmation, pressed once it shows.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Visible AndAlso o.Text = "VELRELIN-Relay request")
                               If box IsNot Nothing Then
                                   t.Stop()
                                   box.BeginInvoke(New Action(AddressOf box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick))
                               End If
                           End Sub
        t.Start()
        f.Button_ServerRemove.PerformClick() ' Remove Server
        t.Stop()
        f.Button_ServerConfig_Exit.PerformClick() ' Close
        f.Button_ServerConfig.PerformClick()
        Dim items = f.ComboBox_ServerSelect.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToList()
        Dim selected As String = f.ComboBox_ServerSelect.Text
        f.Hide()
        f.Dispose()
        Launch.SetupOnly = False

        Assert.Equal(New List(Of String) From {"Download by Browser"}, items)
        Assert.Equal("Download by Browser", selected)
        LoadRelay(Main)
        Assert.Equal("Download by Browser", Files.DownloadServerNames(Launch.SelectedServerID))
    End Sub

    <Fact>
    Sub Setup_ALinkEditedAfterACancelledAddIsSaved()
        WriteRelayConfig(Main, 1)
        LoadRelay(Main)
        Launch.SetupOnly = True
        Dim f As New Setup()
        Try
            f.Show()
            f.Button_ServerConfig.PerformClick()
            f.Button_ServerAdd.PerformClick() ' Add Server
            f.Button_ServerAdd.PerformClick() ' Cancel
            f.TextBox_StationsFile.Text = "http://127.0.0.1:1/moved/galaxy_stations.json.gz"
        Finally
            f.Hide()
            f.Dispose()
            Launch.SetupOnly = False
        End Try

        LoadRelay(Main)
        Assert.Equal("http://127.0.0.1:1/moved/galaxy_stations.json.gz", Files.DownloadServerAddressStations(0))
    End Sub

    <Fact>
    Sub Setup_AServerAddedWhileTheBrowserEntryIsSelectedCanBeNamed()
        WriteRelayConfig(Main, 1)
        LoadRelay(Main)
        Launch.SetupOnly = True
        Dim f As New Setup()
        Try
            f.Show()
            f.Button_ServerConfig.PerformClick()
            f.ComboBox_ServerSelect.SelectedIndex = 1 ' Download by Browser
            f.Button_ServerAdd.PerformClick()
            Assert.True(f.TextBox_ServerName.Enabled)
        Finally
            f.Hide()
            f.Dispose()
            Launch.SetupOnly = False
        End Try
    End Sub

    <Fact>
    Sub Setup_VerifyMarksLinksOfAnUnsupportedAddressRed()
        Server = StartServer(Port)
        WriteRelayConfig(Main, Port)
        LoadRelay(Main)
        Launch.SetupOnly = True
        Dim f As New Setup()
        Try
            f.Show()
            f.Button_ServerConfig.PerformClick()
            f.Button_ServerAdd.PerformClick()
            f.TextBox_ServerName.Text = "Typed server"
            ' A link typed without its scheme, then one of a scheme that has no HEAD.
            f.TextBox_StationsFile.Text = "www.example.com/galaxy_stations.json.gz"
            f.TextBox_SystemsFile.Text = "http://127.0.0.1:" & Port & "/dump/systemsPopulated.json.gz"
            f.Button_ServerConfig_Exit.PerformClick() ' Verify Links
            Assert.Equal(Drawing.Color.Red, f.TextBox_StationsFile.ForeColor)
            Assert.Equal(Drawing.Color.LimeGreen, f.TextBox_SystemsFile.ForeColor)
            f.TextBox_SystemsFile.Text = "ftp://127.0.0.1:" & Port & "/dump/systemsPopulated.json.gz"
            f.Button_ServerConfig_Exit.PerformClick()
            Assert.Equal(Drawing.Color.Red, f.TextBox_SystemsFile.ForeColor)
            Assert.False(f.Button_ServerRemove.Visible)
        Finally
            f.Hide()
            f.Dispose()
            Launch.SetupOnly = False
        End Try
    End Sub

    ''' <summary>A populated system of the dump, with no factions, bodies or stations.</summary>
    Shared Function DumpSystem(id64 As Long, i As Integer, x As Double, y As Double, z As Double, power As String) As JObject
        Return New JObject From {
            {"id64", id64}, {"name", "Test " & i}, {"coords", New JObject From {{"x", x}, {"y", y}, {"z", z}}},
            {"allegiance", "Federation"}, {"government", "Democracy"}, {"primaryEconomy", "Industrial"}, {"security", "High"},
            {"population", 1000 * i}, {"controllingPower", power}, {"date", "2026-12-13 10:15:00+00"},
            {"controllingFaction", New JObject From {{"id", i}, {"name", "Faction " & i}, {"allegiance", "Federation"}, {"government", "Democracy"}}}, {"factions", New JArray},
            {"bodies", New JArray}, {"stations", New JArray}}
    End Function

    ''' <summary>Runs the relay on 32 cores against the stand-in server serving these systems; Systems.jsonl by id64.</summary>
    Function RelayOn32Cores(systems As JArray) As Dictionary(Of Long, JObject)
        Dim data As String = Path.Combine(Main, "systems.json")
        File.WriteAllText(data, systems.ToString())
        TakeFreePort()
        Server = StartServerOnPort(data)
        WriteRelayConfig(Main, Port, cores:=32)
        RunRelay(Main, "", 120)
        Return File.ReadAllLines(Path.Combine(Dump, "Systems.jsonl")).Select(Function(l) JObject.Parse(l)).ToDictionary(Function(o) CLng(o("id64")))
    End Function

    <Fact>
    Sub Systems_HoldThePowerAndZOfEverySystemInAll32Blocks()
        ' 64 systems, each with a power and its own z, read by 32 blocks two batches over.
        Dim powers = {"Jerome Archer", "Nakato Kaine", "Aisling Duval", "Zemina Torval"}
        Dim systems As New JArray
        For i = 1 To 64
            systems.Add(DumpSystem(5000000000000L + i * 7919L, i, i / 4, -i / 8, If(i Mod 2 = 0, 1, -1) * (i + 0.25), powers(i Mod 4)))
        Next
        Dim written = RelayOn32Cores(systems)

        Assert.Equal(64, written.Count)
        For Each s As JObject In systems
            Dim w = written(CLng(s("id64")))
            Assert.Equal(CStr(s("controllingPower")), CStr(w("power")))
            Assert.Equal(CDbl(s("coords")("z")), CDbl(w("z")))
        Next
    End Sub

    <Fact>
    Sub Systems_HoldTheirOwnPowerWhereAnId64BeginsAnother()
        ' 32 systems, then 32 more whose id64 is the first digits of one of the first, with another
        ' power; the second 32 fall into all 32 blocks.
        Dim powers = {"Jerome Archer", "Nakato Kaine", "Aisling Duval", "Zemina Torval"}
        Dim systems As New JArray
        For i = 1 To 64
            Dim n As Integer = (i - 1) Mod 32 + 1
            Dim id64 As Long = 5000000000000L + n * 7919L
            If i <= 32 Then id64 = id64 * 10 + 7
            systems.Add(DumpSystem(id64, i, n / 4, -n / 8, n, powers((n + If(i <= 32, 0, 1)) Mod 4)))
        Next
        Dim written = RelayOn32Cores(systems)

        Assert.Equal(64, written.Count)
        For Each s As JObject In systems
            Assert.Equal(CStr(s("controllingPower")), CStr(written(CLng(s("id64")))("power")))
        Next
    End Sub

End Class
