' The Trade Overview panel's lists, filled by its own routines from the market matrix the program
' keeps (the prices and stock of each good at each registered market).
<Collection("Main program state")>
Public Class TradeOverviewTests

    ' Two registered markets, the commander docked at market 1 and bound for market 2, and twelve
    ' goods bought at 1 and sold at 2, good g with a profit of 100 * g.
    Sub New()
        MD_VELRELIN_Vars.AzGoods = 12
        MD_VELRELIN_Vars.Ar_DBGoods = New Object(12, 5) {}
        MD_VELRELIN_Vars.ArData_Buy = New Decimal(12, 2) {}
        MD_VELRELIN_Vars.ArData_Sell = New Decimal(12, 2) {}
        MD_VELRELIN_Vars.ArData_Stock = New Decimal(12, 2) {}
        For g = 1 To 12
            MD_VELRELIN_Vars.Ar_DBGoods(g, 1) = g
            MD_VELRELIN_Vars.Ar_DBGoods(g, 2) = "GOOD " & g
            MD_VELRELIN_Vars.Ar_DBGoods(g, 3) = 0
            MD_VELRELIN_Vars.Ar_DBGoods(g, 4) = 1000
            MD_VELRELIN_Vars.Ar_DBGoods(g, 5) = 128000000 + g
            MD_VELRELIN_Vars.ArData_Buy(g, 1) = 1000
            MD_VELRELIN_Vars.ArData_Stock(g, 1) = 500
            MD_VELRELIN_Vars.ArData_Sell(g, 2) = 1000 + 100 * g
        Next
        MD_VELRELIN_Vars.AzDBRegMarkets = 2
        MD_VELRELIN_Vars.Ar_DBRegMarkets = New Object(2, 40) {}
        For m = 1 To 2
            MD_VELRELIN_Vars.Ar_DBRegMarkets(m, 1) = m
            MD_VELRELIN_Vars.Ar_DBRegMarkets(m, 37) = ""
        Next
        MD_VELRELIN_Vars.TS_Preview = False
        MD_VELRELIN_Vars.Current.MarketID = 1
        MD_VELRELIN_Vars.ShipDestination.Destination.StationID = 2
        MD_VELRELIN_Vars.ShipDestination.Filter.Stock = 0
    End Sub

    ' The trade advisor lists the twelve goods by profit, ten rows at a time; moving its scroll bar
    ' two steps down shows the third best good in the first row.
    <Fact>
    Sub TradeAdvisor_ScrollsWithItsOwnScrollBar()
        Using panel As New Panel_Trade_Overview()
            panel.Trade_Advisor()
            Assert.Equal("GOOD 12", panel.Controls.Find("TA_Name1", True)(0).Text)
            Assert.Equal(2, panel.TA_ScrollBar.Maximum)

            panel.TA_ScrollBar.Value = 2
            GetType(ScrollBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(panel.TA_ScrollBar, {New ScrollEventArgs(ScrollEventType.SmallIncrement, 2)})

            Assert.Equal("GOOD 10", panel.Controls.Find("TA_Name1", True)(0).Text)
            Assert.Equal("GOOD 1", panel.Controls.Find("TA_Name10", True)(0).Text)
        End Using
    End Sub

    ' A private field of the panel.
    Shared Function Field(panel As Panel_Trade_Overview, name As String) As Reflection.FieldInfo
        Return GetType(Panel_Trade_Overview).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
    End Function

    ' The destination, a small pad, shown while the current ship needs a large one: its own pad
    ' label turns red, not the position panel's; a large-pad destination shown next takes the
    ' usual colour back.
    <Fact>
    Sub DestinationPadTooSmall_ColoursTheDestinationPadOnlyUntilALargePadIsShown()
        MD_VELRELIN_Vars.Ar_DBType = New Object(2, 4) {}
        MD_VELRELIN_Vars.Ar_DBType(1, 3) = "S"
        MD_VELRELIN_Vars.Ar_DBType(2, 3) = "L"
        MD_VELRELIN_Vars.CurrentShip.ShipTypeID = 1
        MD_VELRELIN_Vars.Ar_DBShips = New Object(1, 4) {}
        MD_VELRELIN_Vars.Ar_DBShips(1, 3) = "L"
        MD_VELRELIN_Vars.Ar_DBAllegiance = New Object(0, 2) {}
        MD_VELRELIN_Vars.GFX_AllegianceTypes = New Drawing.Bitmap(0) {}
        MD_VELRELIN_Vars.Ar_StarDistance = New Object() {0, 0}
        MD_VELRELIN_Vars.Ar_DBRegMarkets(2, 2) = "OUTPOST"
        MD_VELRELIN_Vars.Ar_DBRegMarkets(2, 9) = 0
        MD_VELRELIN_Vars.Ar_DBRegMarkets(2, 12) = 1
        MD_VELRELIN_Vars.VELRELIN_Color = Drawing.Color.Orange

        Using panel As New Panel_Trade_Overview()
            Dim positionColour = panel.POS_Value_Pad.ForeColor
            panel.Show_DES_StationData(2)
            Assert.Equal(Drawing.Color.Red, panel.DES_Value_Pad.ForeColor)
            Assert.Equal(positionColour, panel.POS_Value_Pad.ForeColor)

            MD_VELRELIN_Vars.Ar_DBRegMarkets(2, 12) = 2
            panel.Show_DES_StationData(2)
            Assert.Equal(MD_VELRELIN_Vars.VELRELIN_Color, panel.DES_Value_Pad.ForeColor)
        End Using
    End Sub

    ' A rare sold only at a market of the unregistered table, its third row (past the two
    ' registered markets): the market is listed with no age, as that table keeps no last update.
    <Fact>
    Sub RareFoundOnlyInUnregisteredMarkets_IsListedWithoutAge()
        MD_VELRELIN_Vars.AzRares = 1
        MD_VELRELIN_Vars.Ar_DBRares = New Object(1, 8) {}
        MD_VELRELIN_Vars.Ar_DBRares(1, 1) = 1001
        MD_VELRELIN_Vars.Ar_DBRares(1, 2) = "LAVIAN BRANDY"
        MD_VELRELIN_Vars.Ar_DBRares(1, 4) = 5000
        MD_VELRELIN_Vars.CurrentShip.ShipTypeID = 1
        MD_VELRELIN_Vars.Ar_DBShips = New Object(1, 4) {}
        MD_VELRELIN_Vars.Ar_DBShips(1, 3) = "S"
        MD_VELRELIN_Vars.Ar_StarDistance = New Object() {0, 10}
        MD_VELRELIN_Vars.AzDBURegMarkets = 3
        MD_VELRELIN_Vars.Ar_DBURegMarkets = New Object(3, 16) {}
        MD_VELRELIN_Vars.Ar_DBURegMarkets(3, 2) = "LAVE STATION"
        MD_VELRELIN_Vars.Ar_DBURegMarkets(3, 3) = 1
        MD_VELRELIN_Vars.Ar_DBURegMarkets(3, 16) = 1001

        Using panel As New Panel_Trade_Overview()
            Field(panel, "FM_Rares").SetValue(panel, True)
            panel.Calc_FMarket("LAVIAN BRANDY")
            Dim found = CType(Field(panel, "Table_FMarket").GetValue(panel), Data.DataTable)

            Assert.Equal("LAVE STATION", found.Rows(0)("StationName"))
            Assert.Equal(-1, found.Rows(0)("Age"))
        End Using
    End Sub

    ' A note edited and saved in the destination panel, or in the position panel while it previews
    ' another market: it is kept for the market whose note the panel showed (market 2), and the
    ' current market's note (market 1) stays as it was.
    <Theory>
    <InlineData("DES", "Destination_MarketID")>
    <InlineData("POS", "Current_MarketID")>
    Sub SavedNote_GoesToTheMarketThePanelShows(side As String, shown As String)
        Dim root = Path.Combine(Path.GetTempPath(), "tradeoverviewtest_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(root, "DB"))
        File.Copy(Path.Combine(StartRulesTests.BuildDir(), "TDM", "VELRELIN_RMarkets.tdm"), Path.Combine(root, "DB", "VELRELIN_RMarkets.db"))
        Dim db = "Data Source=" & Path.Combine(root, "DB", "VELRELIN_RMarkets.db") & ";"
        Using con As New Data.SQLite.SQLiteConnection(db), cmd As New Data.SQLite.SQLiteCommand("INSERT INTO public_Markets (ID, Notes) VALUES (1, 'CURRENT NOTE'), (2, 'DESTINATION NOTE')", con)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        MD_VELRELIN_Vars.AppPath = root
        MD_VELRELIN_Vars.DatabaseOpen.RMarkets = False
        MD_VELRELIN_Vars.Ar_DBRegMarkets(1, 22) = "CURRENT NOTE"
        MD_VELRELIN_Vars.Ar_DBRegMarkets(2, 22) = "DESTINATION NOTE"

        Using panel As New Panel_Trade_Overview()
            Field(panel, shown).SetValue(panel, 2)
            CallByName(panel, "Show_" & side & "_Notes", CallType.Method)
            panel.Controls.Find(side & "_Note", True)(0).Text = "NEW NOTE"
            panel.Controls.Find("BTN_" & side & "_SaveNotes", True)(0).Text = MD_VELRELIN_Vars.CL_SC
            CallByName(panel, "Save_" & side & "Notes", CallType.Method)
        End Using

        Dim notes As New List(Of String)
        Using con As New Data.SQLite.SQLiteConnection(db), cmd As New Data.SQLite.SQLiteCommand("SELECT Notes FROM public_Markets ORDER BY ID", con)
            con.Open()
            Using r = cmd.ExecuteReader()
                While r.Read()
                    notes.Add(CStr(r.GetValue(0)))
                End While
            End Using
        End Using
        Assert.Equal({"CURRENT NOTE", "NEW NOTE"}, notes)
        Assert.Equal("CURRENT NOTE", MD_VELRELIN_Vars.Ar_DBRegMarkets(1, 22))
    End Sub

End Class
