' The Navigation panel's lists, through its own filter routines: Filter_Logbook over the logbook rows
' (Ar_DBLogbook: 1 the entry, 2 its day number on the program's shifted calendar, 3 the time, 4 the
' system, 5 the location, 6 the distance, 7 the note) and Filter_Locations over the stored locations
' of the location bubble (Ar_DBStore: 3 the type, 4 the system, 7 the distance, 8 the name, 9 the note),
' the delete button of a star system's details, on databases made from the program's templates, and
' Filter_Markets, Filter_Region, Filter_StarSystems and Filter_Locations over a small market list
' (Ar_DBRegMarkets), star list and location list.
<Collection("Main program state")>
Public Class NavigationTests

    ' Today's day number as Filter_Logbook computes it.
    Shared ReadOnly Today As Long = CLng(Math.Truncate(Date.UtcNow.AddYears(1286).ToOADate()))

    Sub New()
        MD_VELRELIN_Vars.FL_FTR_System_Level = 0
        MD_VELRELIN_Vars.FL_FTR_Location_Level = 0
        MD_VELRELIN_Vars.FL_FTR_Date_Level = 0
        MD_VELRELIN_Vars.FL_FTR_Time_Level = 0
        MD_VELRELIN_Vars.FL_FTR_Distance_Level = 0
        MD_VELRELIN_Vars.FL_FTR_Note_Level = 0
        MD_VELRELIN_Vars.NAV_Filter = New NAVFilter
    End Sub

    Shared Function Logged(ParamArray rows As Object()()) As Integer
        MD_VELRELIN_Vars.AzLogbook = rows.Length
        MD_VELRELIN_Vars.Ar_DBLogbook = New Object(rows.Length, 7) {}
        For r = 1 To rows.Length
            For c = 1 To 7
                MD_VELRELIN_Vars.Ar_DBLogbook(r, c) = rows(r - 1)(c - 1)
            Next
        Next
        Return rows.Length
    End Function

    ' The week's filter with today's filter keeps today's entries; a note search with a '*' in it
    ' finds the note that holds one.
    <Fact>
    Sub Logbook_DateAndTodayFiltersTogether_AndANoteSearchWithAnAsterisk()
        Logged({1, Today - 3, "10:00:00", "SOL", "", 0D, "cargo 2*3 t"},
               {2, Today, "11:00:00", "LAVE", "", 4.5D, "sold 6 t"},
               {3, Today, "12:00:00", "DISO", "", 3.1D, ""})
        Using panel As New Panel_Navigation()
            MD_VELRELIN_Vars.FL_FTR_Date_Level = 1
            MD_VELRELIN_Vars.FL_FTR_Time_Level = 1
            panel.Filter_Logbook()
            Assert.Equal(2, MD_VELRELIN_Vars.AzFTRLogbook)
            Assert.Equal({"DISO", "LAVE"}, {MD_VELRELIN_Vars.Ar_FTRLogbook(1, 4), MD_VELRELIN_Vars.Ar_FTRLogbook(2, 4)})

            MD_VELRELIN_Vars.FL_FTR_Date_Level = 0
            MD_VELRELIN_Vars.FL_FTR_Time_Level = 0
            MD_VELRELIN_Vars.FL_FTR_Note_Level = 1
            panel.Controls.Find("FL_FTR_Notes", True)(0).Text = "2*3"
            panel.Filter_Logbook()
            Assert.Equal(1, MD_VELRELIN_Vars.AzFTRLogbook)
            Assert.Equal("SOL", MD_VELRELIN_Vars.Ar_FTRLogbook(1, 4))
        End Using
    End Sub

    ' A name or note search with a '*' in it finds the location whose name or note holds one.
    <Fact>
    Sub Locations_NameAndNoteSearchesWithAnAsterisk()
        MD_VELRELIN_Vars.AzDBStars = 2
        MD_VELRELIN_Vars.Ar_DBStars = New Object(2, 19) {}
        MD_VELRELIN_Vars.Ar_DBStars(1, 2) = "SOL"
        MD_VELRELIN_Vars.Ar_DBStars(2, 2) = "LAVE"
        MD_VELRELIN_Vars.Ar_DBStars(1, 12) = "HIGH"
        MD_VELRELIN_Vars.Ar_DBStars(2, 12) = "LOW"
        MD_VELRELIN_Vars.Ar_StarDistance = New Object() {0D, 0D, 10D}
        Dim stored = {({"CAMP A*1", "first camp"}), ({"CAMP B", "wreck *here*"}), ({"CAMP C", ""})}
        MD_VELRELIN_Vars.AzStore = stored.Length
        MD_VELRELIN_Vars.Ar_DBStore = New Object(stored.Length, 15) {}
        For i = 1 To stored.Length
            Dim row = New Object() {Nothing, i, 0, 1, 1 + i Mod 2, 0, "", 100D * i, stored(i - 1)(0), stored(i - 1)(1), 0, 0, 0, 0, "", 1}
            For c = 1 To 15
                MD_VELRELIN_Vars.Ar_DBStore(i, c) = row(c)
            Next
        Next
        MD_VELRELIN_Vars.Ar_LocationBubble = {1, 2, 3}
        MD_VELRELIN_Vars.SL_RowID = 0

        Using panel As New Panel_Navigation()
            MD_VELRELIN_Vars.NAV_Filter.SLF_LocNameActive = True
            MD_VELRELIN_Vars.NAV_Filter.SLF_LocNameValue = "A*1"
            panel.Filter_Locations()
            Assert.Equal(1, MD_VELRELIN_Vars.AzFTRLocations)
            Assert.Equal("CAMP A*1", MD_VELRELIN_Vars.Ar_FTRLocations(0, 2))

            MD_VELRELIN_Vars.NAV_Filter.SLF_LocNameActive = False
            MD_VELRELIN_Vars.NAV_Filter.SLF_NoteActive = True
            MD_VELRELIN_Vars.NAV_Filter.SLF_NoteValue = "*here*"
            panel.Filter_Locations()
            Assert.Equal(1, MD_VELRELIN_Vars.AzFTRLocations)
            Assert.Equal("CAMP B", MD_VELRELIN_Vars.Ar_FTRLocations(0, 2))
        End Using
    End Sub

    ' An unregistered market of category 13 in Lave, the second of two systems, deleted from Lave's
    ' details (its row as Show_SS_Details lists it: 1 the market ID, 7 its category, 8 the system,
    ' 9 its row): Lave's location, market and category 13 counts (columns 0, 21 and 5) lose one.
    <Fact>
    Sub DeletedUnregisteredMarket_LowersTheCountOfItsOwnCategory()
        Dim root = Path.Combine(Path.GetTempPath(), "navtest_" & Guid.NewGuid().ToString("N"))
        My.Computer.FileSystem.CopyDirectory(Path.Combine(StartRulesTests.BuildDir(), "TDM"), Path.Combine(root, "TDM"))
        Directory.CreateDirectory(Path.Combine(root, "DB"))
        MD_VELRELIN_Vars.AppPath = root
        MD_VELRELIN_Vars.Player.Folder = root
        MD_VELRELIN_Vars.DatabaseOpen.UMarkets = False
        Ablauf_Startprozedur.Check_Databases()
        MD_VELRELIN_Vars.AzDBStars = 2
        MD_VELRELIN_Vars.Ar_DBStars = New Object(2, 19) {}
        For c = 1 To 19
            MD_VELRELIN_Vars.Ar_DBStars(2, c) = If(c >= 9 And c <= 14 Or c = 7, "", CObj(0))
        Next
        MD_VELRELIN_Vars.Ar_DBStars(1, 2) = "SOL"
        MD_VELRELIN_Vars.Ar_DBStars(2, 2) = "LAVE"
        ' Lave has no other markets, locations, scanned stars, bookmarks or factions.
        MD_VELRELIN_Vars.AzDBRegMarkets = 0
        MD_VELRELIN_Vars.AzStore = 0
        MD_VELRELIN_Vars.AzCartoStars = 0
        MD_VELRELIN_Vars.AzDBBookmarks = 0
        MD_VELRELIN_Vars.AzDBFactions = 0
        MD_VELRELIN_Vars.Ar_SystemContent = New Object(2, 23) {}
        For c = 0 To 23
            MD_VELRELIN_Vars.Ar_SystemContent(2, c) = 1
        Next
        MD_VELRELIN_Vars.AzDBURegMarkets = 1
        MD_VELRELIN_Vars.Ar_DBURegMarkets = New Object(1, 16) {}
        MD_VELRELIN_Vars.Ar_DBURegMarkets(1, 1) = 7
        MD_VELRELIN_Vars.Ar_DBURegMarkets(1, 2) = "LAVE MARKET"
        MD_VELRELIN_Vars.Ar_DBURegMarkets(1, 3) = 2
        MD_VELRELIN_Vars.Ar_DBURegMarkets(1, 9) = 13
        MD_VELRELIN_Vars.ArLOC = New Object(,) {{Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing},
                                               {Nothing, 7, "LAVE MARKET", "", 0, 0, 3, 13, 2, 1}}
        MD_VELRELIN_Vars.SSD_RowID = 1
        MD_VELRELIN_Vars.Current.StarName = "SOL"

        Using panel As New Panel_Navigation()
            FlightPlanTests.Click(panel, "SSD_BTN_DeleteUnregistered")
        End Using

        Assert.Equal({0, 0, 0, 1}, {MD_VELRELIN_Vars.Ar_SystemContent(2, 0), MD_VELRELIN_Vars.Ar_SystemContent(2, 21), MD_VELRELIN_Vars.Ar_SystemContent(2, 5), MD_VELRELIN_Vars.Ar_SystemContent(2, 3)})
    End Sub

    ' The bearing to a stored place, in degrees clockwise from north, from a ship at 0,0: a place
    ' north-east is at 45, south at 180 and west at 270.
    <Fact>
    Sub Bearing_IsInDegreesFromNorth()
        Dim lat = MD_VELRELIN_Vars.Current.Latitude, lon = MD_VELRELIN_Vars.Current.Longitude
        Try
            MD_VELRELIN_Vars.Current.Latitude = 0
            MD_VELRELIN_Vars.Current.Longitude = 0
            Assert.Equal({45.0, 180.0, 270.0}, {Math.Round(MD_VELRELIN_Functions.GetBearing(10, 10), 6), Math.Round(MD_VELRELIN_Functions.GetBearing(-10, 0), 6), Math.Round(MD_VELRELIN_Functions.GetBearing(0, -10), 6)})
        Finally
            MD_VELRELIN_Vars.Current.Latitude = lat
            MD_VELRELIN_Vars.Current.Longitude = lon
        End Try
    End Sub

    ' The star database's estimated value of a body: a listed body gives its valueMax, and the
    ' empty array that the database answers for an unknown system gives -1.
    <Theory>
    <InlineData("{""valuableBodies"":[{""bodyName"":""Sol 3"",""valueMax"":1234}]}", 1234)>
    <InlineData("[]", -1)>
    Sub EstimatedValue_OfAListedBodyAndOfAnUnknownSystem(reply As String, expected As Integer)
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim url = Config_File.EDSM_URL
        Using listener As New Net.HttpListener
            listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
            listener.Start()
            Dim answer = Threading.Tasks.Task.Run(Sub()
                                                      Dim ctx = listener.GetContext()
                                                      Dim body = Text.Encoding.UTF8.GetBytes(reply)
                                                      ctx.Response.OutputStream.Write(body, 0, body.Length)
                                                      ctx.Response.Close()
                                                  End Sub)
            Try
                Config_File.EDSM_URL = "http://127.0.0.1:" & port
                Assert.Equal(CDec(expected), MD_VELRELIN_Functions.Get_EDSM_EstimatedValue("SOL", "SOL 3"))
            Finally
                Config_File.EDSM_URL = url
            End Try
            answer.Wait(5000)
        End Using
    End Sub

    ' The market, region, star system and location filters with a square bracket typed into each of
    ' their name, system, planet, faction and note boxes: only the market, system or location whose
    ' texts hold it is kept.
    <Fact>
    Sub MarketAndRegionFilters_ABracketTypedIsReadAsItself()
        Dim tables = {MD_VELRELIN_Vars.Ar_DBType, MD_VELRELIN_Vars.Ar_DBEconomy, MD_VELRELIN_Vars.Ar_DBAllegiance, MD_VELRELIN_Vars.Ar_DBStarTypes}
        Dim star = MD_VELRELIN_Vars.Current.StarID, region = MD_VELRELIN_Vars.Player.Region_StarID
        Try
            MD_VELRELIN_Vars.Current.StarID = 0
            MD_VELRELIN_Vars.Player.Region_StarID = 1
            MD_VELRELIN_Vars.Ar_DBType = New Object(0, 4) {}
            MD_VELRELIN_Vars.Ar_DBEconomy = New Object(0, 2) {}
            MD_VELRELIN_Vars.Ar_DBAllegiance = New Object(0, 2) {}
            MD_VELRELIN_Vars.Ar_DBStarTypes = New Object(0, 4) {}
            MD_VELRELIN_Vars.Ar_StarDistance = New Object() {0D, 0D, 0D}
            MD_VELRELIN_Vars.Ar_RegionDistance = New Object() {0D, 0D, 0D}
            MD_VELRELIN_Vars.Ar_SystemContent = New Object(2, 23) {}
            MD_VELRELIN_Vars.AzDBRegMarkets = 2
            MD_VELRELIN_Vars.Ar_DBRegMarkets = New Object(2, 36) {}
            MD_VELRELIN_Vars.AzDBStars = 2
            MD_VELRELIN_Vars.Ar_DBStars = New Object(2, 19) {}
            MD_VELRELIN_Vars.AzStore = 2
            MD_VELRELIN_Vars.Ar_DBStore = New Object(2, 15) {}
            ' Each market's name, system, notes and faction, each system's name, note and faction, and
            ' each location's name, note and planet, in the system of the same text.
            Dim texts = {"A [2]", "B 2"}
            For i = 1 To 2
                For Each c In {2, 4, 22, 26}
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, c) = texts(i - 1)
                Next
                MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 1) = i
                For Each c In {2, 7, 9}
                    MD_VELRELIN_Vars.Ar_DBStars(i, c) = texts(i - 1)
                Next
                For Each c In {8, 9, 14}
                    MD_VELRELIN_Vars.Ar_DBStore(i, c) = texts(i - 1)
                Next
                MD_VELRELIN_Vars.Ar_DBStore(i, 3) = 0 : MD_VELRELIN_Vars.Ar_DBStore(i, 4) = i : MD_VELRELIN_Vars.Ar_DBStore(i, 15) = 0
            Next
            MD_VELRELIN_Vars.Ar_StationBubble = {1, 2}
            MD_VELRELIN_Vars.Ar_RegionBubble = {1, 2}
            MD_VELRELIN_Vars.Ar_StarBubble = {1, 2}
            MD_VELRELIN_Vars.Ar_LocationBubble = {1, 2}
            MD_VELRELIN_Vars.MD_RowID = 0
            MD_VELRELIN_Vars.RG_RowID = 0
            MD_VELRELIN_Vars.SS_RowID = 0
            MD_VELRELIN_Vars.SL_RowID = 0
            With MD_VELRELIN_Vars.NAV_Filter
                .TMF_MarketNameActive = True : .TMF_StarNameActive = True : .TMF_FactionActive = True : .TMF_MarketNoteActive = True
                .TMF_MarketNameValue = "[2" : .TMF_StarNameValue = "[2" : .TMF_FactionValue = "[2" : .TMF_MarketNoteValue = "[2"
                .RGF_StarNameActive = True : .RGF_FactionActive = True : .RGF_StarNoteActive = True
                .RGF_StarNameValue = "[2" : .RGF_FactionValue = "[2" : .RGF_StarNoteValue = "[2"
                .SSF_StarNameActive = True : .SSF_FactionActive = True : .SSF_StarNoteActive = True
                .SSF_StarNameValue = "[2" : .SSF_FactionValue = "[2" : .SSF_StarNoteValue = "[2"
                .SLF_LocNameActive = True : .SLF_StarNameActive = True : .SLF_PlanetNameActive = True : .SLF_NoteActive = True
                .SLF_LocNameValue = "[2" : .SLF_StarNameValue = "[2" : .SLF_PlanetNameValue = "[2" : .SLF_NoteValue = "[2"
            End With

            Using panel As New Panel_Navigation()
                panel.Filter_Markets()
                panel.Filter_Region()
                ' The star system list is built only with a current star and a changed filter.
                MD_VELRELIN_Vars.Current.StarID = 1
                panel.StarSystemFilterchanged = True
                panel.Filter_StarSystems()
                panel.Filter_Locations()
            End Using
            Assert.Equal({1L, 1L, 1L, 1L}, {MD_VELRELIN_Vars.AzFTRMarkets, MD_VELRELIN_Vars.AzFTRRegion, MD_VELRELIN_Vars.AzFTRStarSystems, MD_VELRELIN_Vars.AzFTRLocations})
            Assert.Equal({"A [2]", "A [2]", "A [2]", "A [2]"}, {MD_VELRELIN_Vars.Ar_FTRMarkets(0, 2), MD_VELRELIN_Vars.Ar_FTRRegion(0, 2), MD_VELRELIN_Vars.Ar_FTRStarSystems(0, 2), MD_VELRELIN_Vars.Ar_FTRLocations(0, 2)})
        Finally
            MD_VELRELIN_Vars.Ar_DBType = tables(0)
            MD_VELRELIN_Vars.Ar_DBEconomy = tables(1)
            MD_VELRELIN_Vars.Ar_DBAllegiance = tables(2)
            MD_VELRELIN_Vars.Ar_DBStarTypes = tables(3)
            MD_VELRELIN_Vars.Current.StarID = star
            MD_VELRELIN_Vars.Player.Region_StarID = region
        End Try
    End Sub

End Class
