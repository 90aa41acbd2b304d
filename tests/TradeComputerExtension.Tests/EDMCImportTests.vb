' The EDMC data import (CONNECT) through the program's own routines: EDMC_ImportData starts the program that
' EDMCPath names (the stand-in of EDMC's command line, built beside the tests) on the game's files and shows its
' exit code; Get_EDMC_Commodities puts each line of EDMC_Commodities.csv into the docked market's row of the good
' whose game ID it carries.
<Collection("Main program state")>
Public Class EDMCImportTests
    Implements IDisposable

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "edmctest_" & Guid.NewGuid().ToString("N"))
    ReadOnly Journal As String = Path.Combine(Root, "home/Saved Games/Frontier Developments/Elite Dangerous")
    ReadOnly Home As String = Environment.GetEnvironmentVariable("HOME")
    ' The main panel as the program reaches it (its default instance), where CONNECT's status shows.
    ReadOnly MainUI As Panel_MainUI = Global.Trade_Computer_Extension.My.MyProject.Forms.Panel_MainUI

    Sub New()
        My.Computer.FileSystem.CopyDirectory(StartRulesTests.RepoDir("stubs/game"), Path.Combine(Root, "home"))
        Directory.CreateDirectory(Path.Combine(Root, "app"))
        Environment.SetEnvironmentVariable("HOME", Path.Combine(Root, "home"))
        MD_VELRELIN_Vars.AppPath = Path.Combine(Root, "app")
        MD_VELRELIN_Vars.TranslationDataReady = False
        MD_VELRELIN_Vars.ClassicUI = False
        MD_VELRELIN_Vars.abort = False
        With MD_VELRELIN_Vars.EDMC
            .InstallPath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EDMC.exe")
            .ServiceActivated = True
            .IsProcessing = False
            .ErrorCode_Summary = 0
            .Data_MarketCommoditiesEnabled = True
            .Data_PlayerEnabled = True
            .MarketName = ""
        End With
        ' Two goods of the templates (ID, name, category, average price, game ID) and the docked market.
        MD_VELRELIN_Vars.AzGoods = 2
        MD_VELRELIN_Vars.Ar_DBGoods = New Object(2, 5) {}
        MD_VELRELIN_Vars.Ar_DBGoods(1, 1) = 1L : MD_VELRELIN_Vars.Ar_DBGoods(1, 5) = 128049154L ' Gold
        MD_VELRELIN_Vars.Ar_DBGoods(2, 1) = 2L : MD_VELRELIN_Vars.Ar_DBGoods(2, 5) = 128049166L ' Water
        MD_VELRELIN_Vars.Ar_DBRegMarkets = New Object(1, 40) {}
        MD_VELRELIN_Vars.Ar_DBRegMarkets(1, 1) = 1L : MD_VELRELIN_Vars.Ar_DBRegMarkets(1, 2) = "GALILEO" : MD_VELRELIN_Vars.Ar_DBRegMarkets(1, 3) = 7L
        MD_VELRELIN_Vars.Ar_StationBubble = {1}
        MD_VELRELIN_Vars.EDMC_StationIDfound = False
        MD_VELRELIN_Vars.Current.StarName = "SOL" : MD_VELRELIN_Vars.Current.StarID = 7
        MD_VELRELIN_Vars.Current.MarketName = "GALILEO" : MD_VELRELIN_Vars.Current.MarketID = 1
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("HOME", Home)
        MD_VELRELIN_Vars.EDMC.ServiceActivated = False
    End Sub

    ' The game's files as it writes them when the ship docks at Galileo, or leaves it.
    Sub GameReports(docked As Boolean)
        File.AppendAllText(Path.Combine(Journal, "Journal.2026-12-14T120000.01.log"),
            "{ ""timestamp"":""2026-12-14T12:10:00Z"", ""event"":""" & If(docked, "Docked", "Undocked") & """, ""StationName"":""Galileo"", ""StarSystem"":""Sol"", ""MarketID"":128016640 }" & vbLf)
        File.WriteAllText(Path.Combine(Journal, "Status.json"), "{ ""timestamp"":""2026-12-14T12:10:00Z"", ""event"":""Status"", ""Flags"":" & If(docked, 16777229, 16777224) & ", ""Balance"":1234567 }")
    End Sub

    <Fact>
    Sub Connect_DockedPutsTheMarketLinesIntoTheDockedMarket_UndockedShowsNotDockedAndReadsNothing()
        GameReports(docked:=True)
        EXT_EDMC.EDMC_ImportData()

        Assert.Equal(0, MD_VELRELIN_Vars.EDMC.ErrorCode_Summary)
        Assert.Equal("SUCCESS", MainUI.TXT_ConnectInfo.Text)
        Assert.True(MD_VELRELIN_Vars.EDMC.File_MarketCommoditiesFound And MD_VELRELIN_Vars.EDMC.File_PlayerFound)
        EXT_EDMC.Get_EDMC_Commodities()
        ' Gold from the stand-in's Market.json: buy 44100, sell 43700, stock 640, mean 47000; Water is only sold.
        Dim row = Function(good As Integer) String.Join("|", Enumerable.Range(1, 7).Select(Function(c) CStr(MD_VELRELIN_Vars.MC_Commodities(good, c))))
        Assert.Equal("7|1|GOLD|44100|43700|640|47000", row(1))
        Assert.Equal("7|1|WATER|0|412|0|300", row(2))
        Assert.Equal("GALILEO", MD_VELRELIN_Vars.EDMC.MarketName)
        Assert.Equal(1L, CLng(MD_VELRELIN_Vars.EDMC.MarketID))

        GameReports(docked:=False)
        EXT_EDMC.EDMC_ImportData()

        Assert.Equal(4, MD_VELRELIN_Vars.EDMC.ErrorCode_Summary)
        Assert.Equal("Not DOCKED", MainUI.TXT_ConnectInfo.Text)
        Assert.True(MD_VELRELIN_Vars.abort)
        Assert.False(MD_VELRELIN_Vars.EDMC.File_MarketCommoditiesFound Or MD_VELRELIN_Vars.EDMC.File_PlayerFound)
    End Sub

    ' Docked at Galileo, the commander swaps ships and the program waits for EDMC's data of the new
    ' ship: once the wait has read the ship outfit export, it stops and reports the ship data updated.
    <Fact>
    Sub ShipDataWait_EndsAfterTheExportAndReportsTheUpdate()
        GameReports(docked:=True)
        ' The folder of EDMC's exports, as the first CONNECT leaves it.
        Directory.CreateDirectory(Path.Combine(Root, "app/EDMC_Data"))
        MD_VELRELIN_Vars.Player.Folder = Path.Combine(Root, "app")
        MD_VELRELIN_Vars.VELRELIN_start = False
        MD_VELRELIN_Vars.EventReporter = False
        MD_VELRELIN_Vars.EveRep.Flight = True
        MD_VELRELIN_Vars.PanelState.Personal_Loaded = False
        MD_Language.CL_Preprocess()
        Dim log = Global.Trade_Computer_Extension.My.MyProject.Forms.Panel_EventReporter.Event_Log
        log.Items.Clear()
        MD_VELRELIN_Vars.IsSavingFile = True ' player.data, saved with the ship's data, is left alone here
        MD_Journal.WaitForAPI.Enabled = True
        MD_Journal_Sub.WaitForAPI_Shipdata()
        Dim waiting = MD_Journal.WaitForAPI.Enabled
        MD_Journal.WaitForAPI.Enabled = False
        MD_VELRELIN_Vars.IsSavingFile = False

        Assert.True(MD_VELRELIN_Vars.EDMC.File_ShipInfoFound)
        Assert.False(waiting)
        Assert.Equal({"SHIP DATA UPDATED"}, log.Items.Cast(Of String)().Select(Function(s) s.Substring(s.IndexOf(": ") + 2)))
    End Sub

    <Fact>
    Sub Connect_StarNameUnknown_MarketWithOneGood_TakesTheStarNameFromItsLine()
        File.WriteAllText(Path.Combine(Journal, "Market.json"), "{ ""timestamp"":""2026-12-14T12:10:00Z"", ""event"":""Market"", ""MarketID"":128016640, ""StationName"":""Galileo"", ""StarSystem"":""Sol"", ""Items"":[ " &
            "{ ""id"":128049154, ""Name"":""$gold_name;"", ""Name_Localised"":""Gold"", ""BuyPrice"":44100, ""SellPrice"":43700, ""MeanPrice"":47000, ""StockBracket"":2, ""DemandBracket"":0, ""Stock"":640, ""Demand"":0 } ] }")
        GameReports(docked:=True)
        MD_VELRELIN_Vars.Current.StarName = ""
        EXT_EDMC.EDMC_ImportData()
        EXT_EDMC.Get_EDMC_Commodities()

        Assert.Equal("SOL", MD_VELRELIN_Vars.Current.StarName)
    End Sub

End Class
