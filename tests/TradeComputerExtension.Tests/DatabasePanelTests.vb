' The database panel's forms, on databases made from the program's templates: a star system picked
' for modifying and saved, a rare commodity's form read for saving with its optional game ID left empty,
' a planetary location's form read for saving and filled again from the stored row, and the names
' its search box lists.
<Collection("Main program state")>
Public Class DatabasePanelTests

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "dbpaneltest_" & Guid.NewGuid().ToString("N"))

    Sub New()
        My.Computer.FileSystem.CopyDirectory(Path.Combine(StartRulesTests.BuildDir(), "TDM"), Path.Combine(Root, "TDM"))
        Directory.CreateDirectory(Path.Combine(Root, "DB"))
        MD_VELRELIN_Vars.AppPath = Root
        MD_VELRELIN_Vars.Player.Folder = Root
        MD_VELRELIN_Vars.VELRELIN_LanguageID = 0
        MD_VELRELIN_Vars.VELRELIN_Color = Drawing.Color.Orange
        MD_VELRELIN_Vars.VELRELIN_Color_Dark = Drawing.Color.DarkOrange
        MD_VELRELIN_Vars.DatabaseOpen.Stars = False
        Ablauf_Startprozedur.Check_Databases()
    End Sub

    ' Alpha, Beta and Gamma stored in the star database and read in as the program starts.
    Sub ThreeStoredSystems()
        Dim names = {"ALPHA", "BETA", "GAMMA"}
        For s = 1 To 3
            MD_VELRELIN_Vars.StarData = New Object(19) {}
            MD_VELRELIN_Vars.StarData(1) = s
            MD_VELRELIN_Vars.StarData(2) = names(s - 1)
            MD_VELRELIN_Vars.StarData(3) = s * 10.0
            MD_VELRELIN_Vars.StarData(4) = 0.0
            MD_VELRELIN_Vars.StarData(5) = 0.0
            MD_VELRELIN_Vars.StarData(9) = names(s - 1) & " FACTION"
            MD_VELRELIN_Vars.StarData(18) = 1000 + s
            MD_SQLite_Database_Access.DB_StarSystems_AddEntry()
        Next
        MD_SQLite_Database_Access.DB_StarSystems_IMPORT()
        Assert.Equal(3, MD_VELRELIN_Vars.AzDBStars)
        MD_VELRELIN_Vars.Ar_SystemContent = New Object(MD_VELRELIN_Vars.AzDBStars + 500, 23) {}
    End Sub

    ' Modify, pick Beta from the name list, change its faction and save: Beta's record takes the
    ' new faction, and Gamma, the last record, keeps its own.
    <Fact>
    Sub ModifiedStarSystem_IsSavedIntoItsOwnRecord()
        ThreeStoredSystems()
        Using panel As New Panel_Database
            panel.Selected_StarSystems = True
            panel.BTN_Modify_Clicked()
            panel.LB_Data.Items.Add("BETA")
            panel.LB_Data.SelectedIndex = 0
            Assert.Equal("BETA FACTION", panel.Value_SystemFaction.Text)

            panel.Value_SystemFaction.Text = "NEW FACTION"
            panel.FRM_StarSystem_SaveStarData()
        End Using

        Assert.Equal({"BETA", "NEW FACTION"}, {CStr(MD_VELRELIN_Vars.Ar_DBStars(2, 2)), CStr(MD_VELRELIN_Vars.Ar_DBStars(2, 9))})
        Assert.Equal({"GAMMA", "GAMMA FACTION"}, {CStr(MD_VELRELIN_Vars.Ar_DBStars(3, 2)), CStr(MD_VELRELIN_Vars.Ar_DBStars(3, 9))})
    End Sub

    ' Modify a rare commodity (Modify, then the Rare choice), pick it from the name list and clear
    ' its optional game ID: the save goes through, takes the game ID as 0 and keeps the market.
    <Fact>
    Sub RareCommodity_IsSavedWithAnEmptyGameID()
        MD_Import_DBs.IMP_DBGoods()
        MD_Import_DBs.IMP_DBCategory()
        MD_Import_DBs.IMP_LOG_Rares()
        MD_Import_DBs.IMP_LANG_Rares()
        MD_Language.CL_Preprocess()
        Dim rare As String = CStr(MD_VELRELIN_Vars.Ar_DBRares(1, 2)).ToUpperInvariant()
        Dim market As String = CStr(MD_VELRELIN_Vars.Ar_DBRares(1, 8))
        Using panel As New Panel_Database
            ' What the Commodities section button leaves: its form with the plain button labels.
            panel.Selected_Commodities = True
            panel.BTN_New.Text = MD_VELRELIN_Vars.CL_NewEntry
            panel.BTN_Modify.Text = MD_VELRELIN_Vars.CL_ModEntry
            panel.BTN_Modify_Clicked()
            panel.BTN_Modify_Clicked()
            panel.LB_Data.Items.Add(rare)
            panel.LB_Data.SelectedIndex = 0
            Assert.Equal(rare, panel.Value_CommodityName.Text)

            panel.Value_CommodityFrontierID.Text = ""
            panel.FRM_Commodity_SaveWareData()
        End Using

        Assert.Equal({"0", market}, {CStr(MD_VELRELIN_Vars.Ar_DBRares(1, 7)), CStr(MD_VELRELIN_Vars.Ar_DBRares(1, 8))})
    End Sub

    ' A new location on a planet of Sol (not the body the ship is at), typed in with its latitude
    ' and longitude, read for saving and stored as the first location; shown again, it has the
    ' latitude and longitude typed in.
    <Fact>
    Sub PlanetaryLocation_ShowsTheLatitudeAndLongitudeItWasSavedWith()
        MD_VELRELIN_Vars.LocationTypes = {"UNKNOWN", "CAMP"}
        MD_VELRELIN_Vars.ICO_Locations = {New Drawing.Bitmap(1, 1), New Drawing.Bitmap(1, 1)}
        MD_VELRELIN_Vars.Current.BodyName = ""
        MD_VELRELIN_Vars.AzStore = 1
        MD_VELRELIN_Vars.Ar_DBStore = New Object(1, 15) {}
        Using panel As New Panel_Database
            panel.Value_LocationName.Text = "CAMP A"
            panel.Value_LocationType.Text = "CAMP"
            panel.Value_LocationSystem.Text = "SOL"
            panel.Value_LocationSectorID.Text = "3"
            panel.Value_LocationDistance.Text = "500"
            panel.Value_LocationVisits.Text = "0"
            panel.Value_LocationPlanet.Text = "EARTH"
            panel.Value_LocationRadius.Text = "6,371.000"
            panel.Value_LocationLatitude.Text = "12.5"
            panel.Value_LocationLongitude.Text = "-45.25"
            panel.FRM_Location_GetLocationData()
            For c = 1 To 15
                MD_VELRELIN_Vars.Ar_DBStore(1, c) = MD_VELRELIN_Vars.LocationData(c)
            Next

            panel.FRM_Location_Init()
            panel.FRM_Location_Update(1)
            Assert.Equal({"EARTH", "12.5", "-45.25"}, {panel.Value_LocationPlanet.Text, panel.Value_LocationLatitude.Text, panel.Value_LocationLongitude.Text})
        End Using
    End Sub

    ' The search box with a square bracket typed into it, for a star system and for a market: the
    ' names holding the typed text are listed.
    <Fact>
    Sub TextSearch_ABracketTypedIsReadAsItself()
        Using panel As New Panel_Database
            Dim stars As New DataTable, markets As New DataTable
            stars.Columns.Add("StarID")
            stars.Columns.Add("StarName")
            stars.Rows.Add(1, "LAVE [2]")
            stars.Rows.Add(2, "DIAGUANDRI")
            markets.Columns.Add("MarketName")
            markets.Columns.Add("StarName")
            markets.Rows.Add("HUB [2]", "LAVE [2]")
            markets.Rows.Add("RAY GATEWAY", "DIAGUANDRI")
            Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            GetType(Panel_Database).GetField("Database_StarSystems", flags).SetValue(panel, stars)
            GetType(Panel_Database).GetField("Database_Markets", flags).SetValue(panel, markets)
            Dim listed = Function(field As Control, typed As String)
                             field.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
                             panel.TB_Data.Text = typed
                             Return panel.LB_Data.Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToArray()
                         End Function
            panel.Selected_StarSystems = True
            Assert.Equal({"LAVE [2]"}, listed(panel.Value_StarSystem, "E [2"))
            panel.Selected_StarSystems = False
            panel.Selected_TradeMarkets = True
            Assert.Equal({"HUB [2] : LAVE [2]"}, listed(panel.Value_MarketName, "B [2]"))
        End Using
    End Sub

End Class
