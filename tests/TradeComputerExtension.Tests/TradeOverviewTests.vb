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

End Class
