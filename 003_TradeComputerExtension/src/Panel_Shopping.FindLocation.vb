' Find_Location fills Ar_ItemLoc with candidate places for one shopping-list row, scores each in
' column 12, and copies the chosen candidate into columns 7 to 17 of that Ar_Shopping row. The
' row's category in column 1, or the IsCommodity, IsOutfitting, IsShipType and IsElement flags,
' picks the branch. Commodities and ship vendors scan the markets listed in Ar_StationBubble, and
' outfitting reads the markets left in Ar_DBOutfit after FindOutfitItem. Engineer materials scan
' Ar_CartoBodies, then Ar_DBStore. Every branch appends a placeholder with a Decimal.MaxValue
' score when nothing matches, so row 1 can always be read. When FRM_Locations is visible, each
' branch returns after collecting candidates, leaving Ar_Shopping untouched and SearchFinished
' set.
Imports System.Data.SQLite
Imports Newtonsoft.Json

Partial Public Class Panel_Shopping
    Inherits Form

#Region "Find_Location"

    ''' <summary>
    ''' Call with FindID pointing at a shopping-list row and with the market, outfit, body and store
    ''' tables loaded; Ar_StationBubble may be Nothing, which only skips the market scans. Results
    ''' go into the shared Ar_ItemLoc and AzItemLoc and, when the locations window is hidden, into
    ''' columns 7 to 17 of the chosen Ar_Shopping row.
    ''' </summary>
    Public Sub Find_Location()
        'Optomized version.
        Dim FindRef As Integer = FindID 'default. will be checked for alternative ID if the locations window is open
        Dim ItemID As Integer

        Dim Loader_Location As Integer
        Dim LastSeen As Integer
        ' Current UTC time moved forward by 1286 years; only its whole-day OLE Automation value is
        ' used, as the base that market column 10 is subtracted from to get LastSeen.
        Dim AzTimeNow As Date = (Date.UtcNow.AddYears(1286))
        Dim LocationFound As Boolean = False

        ' AzItemLoc counts filled rows of Ar_ItemLoc. Rows are appended from index 1, so it must
        ' start at 0 for each search.
        AzItemLoc = 0
        Dim StarDistance As Double
        Dim ShipDistance As Double

        Dim Cart_Dist As Double
        Dim Cart_Value As Double
        Dim Cart_Body As Integer
        Dim Language As String
        Dim Language_VELRELIN As String
        Dim Bubble_Count As Integer
        Dim Bubble_Pos As Integer
        Dim Star_List As String()
        Dim A_Z As Integer

        ' From the locations window, FindID indexes Ar_FTRShopping from zero, hence FindRef - 1.
        ' It is mapped to the Ar_Shopping row with the same category and item id. With no match,
        ' FindRef stays FindID.
        If FRM_Locations.Visible = True Then
            For Shop_Index As Integer = 1 To AzShopping
                If Ar_FTRShopping(FindRef - 1, 1) = Ar_Shopping(Shop_Index, 1) And Ar_FTRShopping(FindRef - 1, 2) = Ar_Shopping(Shop_Index, 2) Then
                    FindRef = Shop_Index
                    Exit For
                End If
            Next
        End If

        ' Reset to a single usable row (index 1, columns up to 14), discarding earlier results.
        ' Each branch below enlarges it to its source table size; if that size is 0, this one row
        ' still holds the placeholder each branch appends.
        ReDim Ar_ItemLoc(1, 14)
        ' Column 2 of the shopping row is the item id. In the commodity branch, ids below 1000 use
        ' market buy and stock data. Others are matched as rares, with ItemID - 1000 indexing
        ' Ar_DBRares, so 1005 reads row 5.
        ItemID = CInt(Ar_Shopping(FindRef, 2))

#Region "Commodity"
        ' Column 1 values 1 to 4 select the four branches below, and the Is flags force a branch
        ' whatever column 1 holds; the branches are separate Ifs, not ElseIf.
        If IsCommodity = True Or CInt(Ar_Shopping(FindRef, 1)) = 1 Then
            If AzDBRegMarkets > 0 Then
                ' Sized to the market count; each Ar_StationBubble entry appends at most one row.
                ReDim Ar_ItemLoc(AzDBRegMarkets, 14)
            End If

            'In case Bubble Goods wish to be shown.
            If IsNothing(Ar_StationBubble) = False Then

                ' Loop through the list of system bodies affected by the bubble's goods.
                For Bubble_Count = 0 To Ar_StationBubble.Count - 1 Step 1

                    ' Bubble_Pos is a row of Ar_DBRegMarkets and also the second index of
                    ' ArData_Buy and ArData_Stock, so all three tables must share market
                    ' numbering.
                    Bubble_Pos = Ar_StationBubble(Bubble_Count)


                    ' Age of the market data in whole days: if the truncated day value is D and
                    ' market column 10 holds D - 5, LastSeen is 5.
                    LastSeen = Fix(AzTimeNow.ToOADate) - Ar_DBRegMarkets(Bubble_Pos, 10) ' Ar_DBStation data time_number

                    If Ar_Shopping(FindRef, 2) < 1000 Then 'Not rare goods, use normal StationID ItemID

                        'Shopping on a Large pad Ship, so only search for Large Stations.
                        If Ar_DBShips(CurrentShip.ShipTypeID, 3) = "L" Then

                            'Searching for profit, so only get destinations that have demand (Strategy / Raw Materials)
                            If ShipDestination.Filter.DistanceLS = 0 Then
                                ' Buy price must be positive and stock non-zero, so a negative
                                ' stock still passes. Ar_DBType is looked up by the market's
                                ' column 12 code and its column 3 must be "L". With DistanceLS at
                                ' 0, no distance limit applies.
                                If (ArData_Buy(ItemID, Bubble_Pos) > 0 And Ar_DBType(Ar_DBRegMarkets(Bubble_Pos, 12), 3) = "L") And ArData_Stock(ItemID, Bubble_Pos) <> 0 Then

                                    AzItemLoc += 1
                                    ' Row layout used by the market branches: 1 system id, 2
                                    ' system name, 3 market row, 4 market column 2, 9 price, 11
                                    ' market column 9, 12 ranking score, 13 stock, 14 LastSeen.
                                    ' Columns 5 to 8 hold store and body fields and are blanked
                                    ' here.
                                    Ar_ItemLoc(AzItemLoc, 1) = Ar_DBRegMarkets(Bubble_Pos, 3)
                                    Ar_ItemLoc(AzItemLoc, 2) = Ar_DBRegMarkets(Bubble_Pos, 4)
                                    Ar_ItemLoc(AzItemLoc, 3) = Bubble_Pos
                                    Ar_ItemLoc(AzItemLoc, 4) = Ar_DBRegMarkets(Bubble_Pos, 2)
                                    Ar_ItemLoc(AzItemLoc, 5) = 0
                                    Ar_ItemLoc(AzItemLoc, 6) = ""
                                    Ar_ItemLoc(AzItemLoc, 7) = 0
                                    Ar_ItemLoc(AzItemLoc, 8) = ""
                                    Ar_ItemLoc(AzItemLoc, 9) = ArData_Buy(ItemID, Bubble_Pos)
                                    Ar_ItemLoc(AzItemLoc, 11) = Ar_DBRegMarkets(Bubble_Pos, 9)
                                    StarDistance = Ar_StarDistance(Ar_DBRegMarkets(Bubble_Pos, 3))
                                    ' Ranking score is star distance times buy price. For example,
                                    ' 12 × 500 = 6000 and 30 × 150 = 4500, so the farther but
                                    ' cheaper market gets the smaller score.
                                    Ar_ItemLoc(AzItemLoc, 12) = StarDistance * Ar_ItemLoc(AzItemLoc, 9)
                                    Ar_ItemLoc(AzItemLoc, 13) = ArData_Stock(ItemID, Bubble_Pos)
                                    Ar_ItemLoc(AzItemLoc, 14) = LastSeen
                                    LocationFound = True
                                End If

                            Else

                                'Searching for profit, so only get destinations that have demand (Strategy / Raw Materials) & that are within the ships fuel scoop and jump range
                                If (ArData_Buy(ItemID, Bubble_Pos) > 0 And Ar_DBType(Ar_DBRegMarkets(Bubble_Pos, 12), 3) = "L") And ArData_Stock(ItemID, Bubble_Pos) <> 0 And Ar_DBRegMarkets(Bubble_Pos, 9) <= ShipDestination.Filter.DistanceLS Then

                                    ' Same row as the unlimited case. The only extra rule is that
                                    ' market column 9 may not exceed DistanceLS: 800 passes a
                                    ' limit of 1000, and 1200 does not.
                                    AzItemLoc += 1
                                    Ar_ItemLoc(AzItemLoc, 1) = Ar_DBRegMarkets(Bubble_Pos, 3)
                                    Ar_ItemLoc(AzItemLoc, 2) = Ar_DBRegMarkets(Bubble_Pos, 4)
                                    Ar_ItemLoc(AzItemLoc, 3) = Bubble_Pos
                                    Ar_ItemLoc(AzItemLoc, 4) = Ar_DBRegMarkets(Bubble_Pos, 2)
                                    Ar_ItemLoc(AzItemLoc, 5) = 0
                                    Ar_ItemLoc(AzItemLoc, 6) = ""
                                    Ar_ItemLoc(AzItemLoc, 7) = 0
                                    Ar_ItemLoc(AzItemLoc, 8) = ""
                                    Ar_ItemLoc(AzItemLoc, 9) = ArData_Buy(ItemID, Bubble_Pos)
                                    Ar_ItemLoc(AzItemLoc, 11) = Ar_DBRegMarkets(Bubble_Pos, 9)
                                    StarDistance = Ar_StarDistance(Ar_DBRegMarkets(Bubble_Pos, 3))
                                    Ar_ItemLoc(AzItemLoc, 12) = StarDistance * Ar_ItemLoc(AzItemLoc, 9)
                                    Ar_ItemLoc(AzItemLoc, 13) = ArData_Stock(ItemID, Bubble_Pos)
                                    Ar_ItemLoc(AzItemLoc, 14) = LastSeen
                                    LocationFound = True
                                End If

                            End If

                        Else

                            'Shopping on a Small pad Ship, so only search for Mediums, Outposts, Settesments, Craters, Asteriods, Ect.
                            If ShipDestination.Filter.DistanceLS = 0 Then
                                ' Ships whose Ar_DBShips column 3 is not "L" skip the Ar_DBType
                                ' check, so every station type passes and only buy price and stock
                                ' are tested.
                                If ArData_Buy(ItemID, Bubble_Pos) > 0 And ArData_Stock(ItemID, Bubble_Pos) <> 0 Then

                                    AzItemLoc += 1
                                    Ar_ItemLoc(AzItemLoc, 1) = Ar_DBRegMarkets(Bubble_Pos, 3)
                                    Ar_ItemLoc(AzItemLoc, 2) = Ar_DBRegMarkets(Bubble_Pos, 4)
                                    Ar_ItemLoc(AzItemLoc, 3) = Bubble_Pos
                                    Ar_ItemLoc(AzItemLoc, 4) = Ar_DBRegMarkets(Bubble_Pos, 2)
                                    Ar_ItemLoc(AzItemLoc, 5) = 0
                                    Ar_ItemLoc(AzItemLoc, 6) = ""
                                    Ar_ItemLoc(AzItemLoc, 7) = 0
                                    Ar_ItemLoc(AzItemLoc, 8) = ""
                                    Ar_ItemLoc(AzItemLoc, 9) = ArData_Buy(ItemID, Bubble_Pos)
                                    Ar_ItemLoc(AzItemLoc, 11) = Ar_DBRegMarkets(Bubble_Pos, 9)
                                    StarDistance = Ar_StarDistance(Ar_DBRegMarkets(Bubble_Pos, 3))
                                    Ar_ItemLoc(AzItemLoc, 12) = StarDistance * Ar_ItemLoc(AzItemLoc, 9)
                                    Ar_ItemLoc(AzItemLoc, 13) = ArData_Stock(ItemID, Bubble_Pos)
                                    Ar_ItemLoc(AzItemLoc, 14) = LastSeen
                                    LocationFound = True
                                End If
                            Else
                                'Searching for profit, so only get destinations that have demand (Strategy / Raw Materials)
                                If (ArData_Buy(ItemID, Bubble_Pos) > 0 And ArData_Stock(ItemID, Bubble_Pos) <> 0) And Ar_DBRegMarkets(Bubble_Pos, 9) <= ShipDestination.Filter.DistanceLS Then

                                    ' Same row as the block above, with the extra column 9 ≤
                                    ' DistanceLS limit.
                                    AzItemLoc += 1
                                    Ar_ItemLoc(AzItemLoc, 1) = Ar_DBRegMarkets(Bubble_Pos, 3)
                                    Ar_ItemLoc(AzItemLoc, 2) = Ar_DBRegMarkets(Bubble_Pos, 4)
                                    Ar_ItemLoc(AzItemLoc, 3) = Bubble_Pos
                                    Ar_ItemLoc(AzItemLoc, 4) = Ar_DBRegMarkets(Bubble_Pos, 2)
                                    Ar_ItemLoc(AzItemLoc, 5) = 0
                                    Ar_ItemLoc(AzItemLoc, 6) = ""
                                    Ar_ItemLoc(AzItemLoc, 7) = 0
                                    Ar_ItemLoc(AzItemLoc, 8) = ""
                                    Ar_ItemLoc(AzItemLoc, 9) = ArData_Buy(ItemID, Bubble_Pos)
                                    Ar_ItemLoc(AzItemLoc, 11) = Ar_DBRegMarkets(Bubble_Pos, 9)
                                    StarDistance = Ar_StarDistance(Ar_DBRegMarkets(Bubble_Pos, 3))
                                    Ar_ItemLoc(AzItemLoc, 12) = StarDistance * Ar_ItemLoc(AzItemLoc, 9)
                                    Ar_ItemLoc(AzItemLoc, 13) = ArData_Stock(ItemID, Bubble_Pos)
                                    Ar_ItemLoc(AzItemLoc, 14) = LastSeen
                                    LocationFound = True
                                End If

                            End If

                        End If

                    Else
                        'Searching for Rare items, so check the Bubble data for Rares availability
                        If Ar_DBRegMarkets(Bubble_Pos, 20) = Ar_Shopping(FindRef, 2) Then
                            ' Rares ignore the buy and stock tables and the ship size. A market
                            ' matches when its column 20 equals the full rare id, not ItemID -
                            ' 1000.
                            AzItemLoc += 1
                            Ar_ItemLoc(AzItemLoc, 1) = Ar_DBRegMarkets(Bubble_Pos, 3)
                            Ar_ItemLoc(AzItemLoc, 2) = Ar_DBRegMarkets(Bubble_Pos, 4)
                            Ar_ItemLoc(AzItemLoc, 3) = Bubble_Pos
                            Ar_ItemLoc(AzItemLoc, 4) = Ar_DBRegMarkets(Bubble_Pos, 2)
                            Ar_ItemLoc(AzItemLoc, 5) = 0
                            Ar_ItemLoc(AzItemLoc, 6) = ""
                            Ar_ItemLoc(AzItemLoc, 7) = 0
                            Ar_ItemLoc(AzItemLoc, 8) = ""
                            ' Price comes from the rare's column 4 in Ar_DBRares, so the score is
                            ' distance times that fixed price.
                            Ar_ItemLoc(AzItemLoc, 9) = Ar_DBRares(ItemID - 1000, 4)
                            Ar_ItemLoc(AzItemLoc, 11) = Ar_DBRegMarkets(Bubble_Pos, 9)
                            StarDistance = Ar_StarDistance(Ar_DBRegMarkets(Bubble_Pos, 3))
                            Ar_ItemLoc(AzItemLoc, 12) = StarDistance * Ar_ItemLoc(AzItemLoc, 9)
                            ' Stock is -1 because no stock figure is read for rares.
                            Ar_ItemLoc(AzItemLoc, 13) = -1
                            Ar_ItemLoc(AzItemLoc, 14) = LastSeen
                            LocationFound = True
                        End If

                    End If

                Next Bubble_Count

            End If

            'No location found, so add an empty entry and, for rares, show the ship destination instead.
            If LocationFound = False Then
                ' Placeholder row so that row 1 is readable after sorting; its Decimal.MaxValue
                ' score ranks it behind any real candidate.
                AzItemLoc += 1
                Ar_ItemLoc(AzItemLoc, 1) = 0
                Ar_ItemLoc(AzItemLoc, 2) = ""
                Ar_ItemLoc(AzItemLoc, 3) = 0
                Ar_ItemLoc(AzItemLoc, 4) = ""
                Ar_ItemLoc(AzItemLoc, 5) = 0
                Ar_ItemLoc(AzItemLoc, 6) = ""
                Ar_ItemLoc(AzItemLoc, 7) = 0
                Ar_ItemLoc(AzItemLoc, 8) = ""
                Ar_ItemLoc(AzItemLoc, 9) = 0
                Ar_ItemLoc(AzItemLoc, 10) = 0
                Ar_ItemLoc(AzItemLoc, 11) = 0
                Ar_ItemLoc(AzItemLoc, 12) = Decimal.MaxValue
                Ar_ItemLoc(AzItemLoc, 13) = 0
                Ar_ItemLoc(AzItemLoc, 14) = 0

                ' If we have rares in the data and are searching for rares, then show the ship destination as that is most likely where everybody is heading.
                If Ar_Shopping(FindRef, 2) > 1000 Then
                    For Loader_Rare = 1 To AzDBURegMarkets
                        If ItemID = Ar_DBURegMarkets(Loader_Rare, 16) Then
                            Ar_ItemLoc(AzItemLoc, 1) = Ar_DBURegMarkets(Loader_Rare, 3)
                            Ar_ItemLoc(AzItemLoc, 2) = Ar_DBURegMarkets(Loader_Rare, 4)
                            Ar_ItemLoc(AzItemLoc, 3) = 0
                            Ar_ItemLoc(AzItemLoc, 4) = Ar_DBURegMarkets(Loader_Rare, 2)
                            Ar_ItemLoc(AzItemLoc, 5) = 0
                            Ar_ItemLoc(AzItemLoc, 6) = ""
                            Ar_ItemLoc(AzItemLoc, 7) = 0
                            Ar_ItemLoc(AzItemLoc, 8) = ""
                            Ar_ItemLoc(AzItemLoc, 9) = Ar_DBRares(ItemID - 1000, 4)
                            Ar_ItemLoc(AzItemLoc, 10) = 0
                            ' From this table, column 5 fills the column 11 slot. The score
                            ' becomes distance times the Ar_DBRares price, replacing
                            ' Decimal.MaxValue. Column 3 stays 0 because no Ar_DBRegMarkets row is
                            ' involved.
                            Ar_ItemLoc(AzItemLoc, 11) = Ar_DBURegMarkets(Loader_Rare, 5)
                            ShipDistance = Ar_StarDistance(Ar_DBURegMarkets(Loader_Rare, 3))
                            Ar_ItemLoc(AzItemLoc, 12) = ShipDistance * Ar_ItemLoc(AzItemLoc, 9)
                            Ar_ItemLoc(AzItemLoc, 13) = -1
                            ' LastSeen is -1 because no market timestamp is read for this row.
                            Ar_ItemLoc(AzItemLoc, 14) = -1
                            Exit For
                        End If
                    Next

                End If

            End If

            ' With the locations window open, the unsorted candidate rows are left in Ar_ItemLoc
            ' for it, and Ar_Shopping is not updated.
            If FRM_Locations.Visible = True Then SearchFinished = True : Exit Sub


            ' Rewritten Part, Results First Function Start

            'only mediums, outposts, agri craters / asteroids, settlements etc... if not in supercruise

            'Type of date (matches table layout)
            ' 1 = Live
            ' 2 = Estimated
            ' 3 = Outdated
            ' 4 = None
            ' 5 = Colonised
            If AzItemLoc > 1 Then
                ' A single row needs no sorting. After ArrSort on column 12, row 1 is taken as the
                ' chosen market.
                ArrSort(12, Ar_ItemLoc, AzItemLoc)
            End If

            ' Copies the chosen row's system id, system name, market row and column 4 into the
            ' shopping row. Slots 11 to 14 and 16 are cleared because commodities fill none of
            ' them.
            Ar_Shopping(FindRef, 7) = Ar_ItemLoc(1, 1)
            Ar_Shopping(FindRef, 8) = Ar_ItemLoc(1, 2)
            Ar_Shopping(FindRef, 9) = Ar_ItemLoc(1, 3)
            Ar_Shopping(FindRef, 10) = Ar_ItemLoc(1, 4)
            Ar_Shopping(FindRef, 11) = 0   'demand countdown
            Ar_Shopping(FindRef, 12) = ""  'demand
            Ar_Shopping(FindRef, 13) = 0
            Ar_Shopping(FindRef, 14) = ""
            Ar_Shopping(FindRef, 15) = Ar_ItemLoc(1, 9)
            Ar_Shopping(FindRef, 16) = 0
            ' Column 17 receives Ar_ItemLoc column 11, which holds market column 9, the value
            ' compared with DistanceLS.
            Ar_Shopping(FindRef, 17) = Ar_ItemLoc(1, 11)  ' date
            ' Rewritten Part, Results First Function End

        End If

#End Region

#Region "Outfitting"
        ' Outfitting ignores Ar_StationBubble, ship size and DistanceLS; every market in
        ' Ar_DBOutfit is listed.
        If IsOutfitting = True Or Ar_Shopping(FindRef, 1) = 2 Then
            If AzDBRegMarkets > 0 Then
                ReDim Ar_ItemLoc(AzDBRegMarkets, 14)
            End If

            'find the stations that sell the part
            FindOutfitItem(Ar_DBOutfitTypes(ItemID, 1))

            ' The loop reads AzOutfit market rows from Ar_DBOutfit after the FindOutfitItem call
            ' above, which passes the item's Ar_DBOutfitTypes column 1. When AzOutfit is 0, the
            ' loop does nothing and the placeholder below is used.
            For Outfit_Index = 1 To AzOutfit

                Loader_Location = Ar_DBOutfit(Outfit_Index)

                LastSeen = Fix(AzTimeNow.ToOADate) - (Ar_DBRegMarkets(Loader_Location, 10)) ' Ar_DBStation data time_number

                AzItemLoc += 1

                Ar_ItemLoc(AzItemLoc, 1) = Ar_DBRegMarkets(Loader_Location, 3)
                Ar_ItemLoc(AzItemLoc, 2) = Ar_DBRegMarkets(Loader_Location, 4)
                ' Unlike commodity and ship rows, column 3 gets the market's column 1 value
                ' instead of its row index.
                Ar_ItemLoc(AzItemLoc, 3) = Ar_DBRegMarkets(Loader_Location, 1)
                Ar_ItemLoc(AzItemLoc, 4) = Ar_DBRegMarkets(Loader_Location, 2)
                Ar_ItemLoc(AzItemLoc, 5) = 0
                Ar_ItemLoc(AzItemLoc, 6) = ""
                Ar_ItemLoc(AzItemLoc, 7) = 0
                Ar_ItemLoc(AzItemLoc, 8) = ""
                Ar_ItemLoc(AzItemLoc, 9) = 0
                Ar_ItemLoc(AzItemLoc, 11) = Ar_DBRegMarkets(Loader_Location, 9)

                StarDistance = Ar_StarDistance(Ar_DBRegMarkets(Loader_Location, 3))
                ' The score is plain star distance, since no price is stored (column 9 is 0).
                Ar_ItemLoc(AzItemLoc, 12) = StarDistance
                Ar_ItemLoc(AzItemLoc, 13) = -1
                Ar_ItemLoc(AzItemLoc, 14) = LastSeen

                ' Set on every pass, so the placeholder is added only when the loop runs zero
                ' times.
                LocationFound = True
            Next Outfit_Index

            If LocationFound = False Then
                AzItemLoc += 1
                Ar_ItemLoc(AzItemLoc, 1) = 0
                Ar_ItemLoc(AzItemLoc, 2) = ""
                Ar_ItemLoc(AzItemLoc, 3) = 0
                Ar_ItemLoc(AzItemLoc, 4) = ""
                Ar_ItemLoc(AzItemLoc, 5) = 0
                Ar_ItemLoc(AzItemLoc, 6) = ""
                Ar_ItemLoc(AzItemLoc, 7) = 0
                Ar_ItemLoc(AzItemLoc, 8) = ""
                Ar_ItemLoc(AzItemLoc, 9) = 0
                Ar_ItemLoc(AzItemLoc, 10) = 0
                Ar_ItemLoc(AzItemLoc, 11) = 0

                Ar_ItemLoc(AzItemLoc, 12) = Decimal.MaxValue
                Ar_ItemLoc(AzItemLoc, 13) = 0
            End If

            ' Same early return as the commodity branch: candidates stay unsorted for the
            ' locations window.
            If FRM_Locations.Visible = True Then SearchFinished = True : Exit Sub

            If AzItemLoc > 1 Then
                ArrSort(12, Ar_ItemLoc, AzItemLoc)
            End If

            ' Same copy of row 1 as for commodities; price column 15 receives 0 here.
            Ar_Shopping(FindRef, 7) = Ar_ItemLoc(1, 1)
            Ar_Shopping(FindRef, 8) = Ar_ItemLoc(1, 2)
            Ar_Shopping(FindRef, 9) = Ar_ItemLoc(1, 3)
            Ar_Shopping(FindRef, 10) = Ar_ItemLoc(1, 4)
            Ar_Shopping(FindRef, 11) = 0
            Ar_Shopping(FindRef, 12) = ""
            Ar_Shopping(FindRef, 13) = 0
            Ar_Shopping(FindRef, 14) = ""
            Ar_Shopping(FindRef, 15) = Ar_ItemLoc(1, 9)
            Ar_Shopping(FindRef, 16) = 0
            Ar_Shopping(FindRef, 17) = Ar_ItemLoc(1, 11) ' date

        End If

#End Region

#Region "Ship Vendors"
        ' Ship vendors scan Ar_StationBubble markets only; ship size and DistanceLS are not
        ' checked.
        If IsShipType = True Or Ar_Shopping(FindRef, 1) = 3 Then
            If AzDBRegMarkets > 0 Then
                ReDim Ar_ItemLoc(AzDBRegMarkets, 14)
            End If

            If IsNothing(Ar_StationBubble) = False Then

                ' Loop through the list of systems bodies affected by the bubble's goods.
                For Bubble_Count = 0 To Ar_StationBubble.Count - 1 Step 1
                    Bubble_Pos = Ar_StationBubble(Bubble_Count)
                    LastSeen = Fix(AzTimeNow.ToOADate) - Ar_DBRegMarkets(Bubble_Pos, 10) ' Ar_DBStation data time_number

                    ' Column 21 is used as a bit set. The positive test skips markets holding 0 or
                    ' less before the mask is applied.
                    If (Ar_DBRegMarkets(Bubble_Pos, 21) > 0) Then
                        ' The mask selects bit ItemID. With column 21 = 10 (binary 1010), ItemID 3
                        ' gives 10 And 8 = 8, a match, while ItemID 2 gives 10 And 4 = 0, no
                        ' match.
                        If (Val(Ar_DBRegMarkets(Bubble_Pos, 21)) And (2 ^ ItemID)) Then

                            AzItemLoc += 1
                            Ar_ItemLoc(AzItemLoc, 1) = Ar_DBRegMarkets(Bubble_Pos, 3)
                            Ar_ItemLoc(AzItemLoc, 2) = Ar_DBRegMarkets(Bubble_Pos, 4)
                            Ar_ItemLoc(AzItemLoc, 3) = Bubble_Pos
                            Ar_ItemLoc(AzItemLoc, 4) = Ar_DBRegMarkets(Bubble_Pos, 2)
                            Ar_ItemLoc(AzItemLoc, 5) = 0
                            Ar_ItemLoc(AzItemLoc, 6) = ""
                            Ar_ItemLoc(AzItemLoc, 7) = 0
                            Ar_ItemLoc(AzItemLoc, 8) = ""
                            ' Price comes from Ar_DBShips for the ship id, so it is the same for
                            ' every market.
                            Ar_ItemLoc(AzItemLoc, 9) = Ar_DBShips(ItemID, 4) 'Advertised Price
                            Ar_ItemLoc(AzItemLoc, 11) = Ar_DBRegMarkets(Bubble_Pos, 9)
                            StarDistance = Ar_StarDistance(Ar_DBRegMarkets(Bubble_Pos, 3))
                            ' Score is distance only, because the stored price does not vary
                            ' between markets.
                            Ar_ItemLoc(AzItemLoc, 12) = StarDistance
                            ' Stock is stored as 1 for every vendor row.
                            Ar_ItemLoc(AzItemLoc, 13) = 1
                            Ar_ItemLoc(AzItemLoc, 14) = LastSeen
                            LocationFound = True

                        End If
                    End If
                Next Bubble_Count

            End If

            ' Placeholder as in the other branches, used when no market has the ship's bit set or
            ' when Ar_StationBubble is Nothing.
            If LocationFound = False Then
                AzItemLoc += 1
                Ar_ItemLoc(AzItemLoc, 1) = 0
                Ar_ItemLoc(AzItemLoc, 2) = ""
                Ar_ItemLoc(AzItemLoc, 3) = 0
                Ar_ItemLoc(AzItemLoc, 4) = ""
                Ar_ItemLoc(AzItemLoc, 5) = 0
                Ar_ItemLoc(AzItemLoc, 6) = ""
                Ar_ItemLoc(AzItemLoc, 7) = 0
                Ar_ItemLoc(AzItemLoc, 8) = ""
                Ar_ItemLoc(AzItemLoc, 9) = 0
                Ar_ItemLoc(AzItemLoc, 10) = 0
                Ar_ItemLoc(AzItemLoc, 11) = 0

                Ar_ItemLoc(AzItemLoc, 12) = Decimal.MaxValue
                Ar_ItemLoc(AzItemLoc, 13) = 0
            End If

            If FRM_Locations.Visible = True Then SearchFinished = True : Exit Sub

            If AzItemLoc > 1 Then
                ArrSort(12, Ar_ItemLoc, AzItemLoc)
            End If

            ' Row 1 after ArrSort becomes the shopping row's vendor, with the ship price in column
            ' 15.
            Ar_Shopping(FindRef, 7) = Ar_ItemLoc(1, 1)
            Ar_Shopping(FindRef, 8) = Ar_ItemLoc(1, 2)
            Ar_Shopping(FindRef, 9) = Ar_ItemLoc(1, 3)
            Ar_Shopping(FindRef, 10) = Ar_ItemLoc(1, 4)
            Ar_Shopping(FindRef, 11) = 0
            Ar_Shopping(FindRef, 12) = ""
            Ar_Shopping(FindRef, 13) = 0
            Ar_Shopping(FindRef, 14) = ""
            Ar_Shopping(FindRef, 15) = Ar_ItemLoc(1, 9)
            Ar_Shopping(FindRef, 16) = 0
            Ar_Shopping(FindRef, 17) = Ar_ItemLoc(1, 11) 'date

        End If

#End Region

#Region "Engineers"
        ' Materials are found on bodies from Ar_CartoBodies, with a store fallback. The array is
        ' sized to the body count because at most one row is appended per body.
        If IsElement = True Or Ar_Shopping(FindRef, 1) = 4 Then
            If AzCartoBodies > 0 Then
                ReDim Ar_ItemLoc(AzCartoBodies, 14)
            End If

            ' only mediums, outposts, agri craters / asteroids, settlements etc... if not in supercruise

            ' Type of date (matches table layout)
            ' 1 = Live
            ' 2 = Estimated
            ' 3 = Outdated
            ' 4 = None
            ' 5 = Colonised

            'get name in language
            Language = Ar_LANG_Elements(ItemID, 2)
            ' Only bodies within Player.Trade_Range whose column 19 text contains either the
            ' column 2 name or the VELRELIN_LanguageID name are kept.
            Language_VELRELIN = Ar_LANG_Elements(ItemID, 2 + VELRELIN_LanguageID)

            'for each body
            For Body_Index = 1 To AzCartoBodies

                'check for the material
                If (Ar_CartoBodies(Body_Index, 19).ToString.Contains(Language) Or Ar_CartoBodies(Body_Index, 19).ToString.Contains(Language_VELRELIN)) And Ar_StarDistance(Ar_CartoBodies(Body_Index, 1)) <= Player.Trade_Range Then

                    'get the lines if so
                    Star_List = Ar_CartoBodies(Body_Index, 19).ToString.Split(vbCrLf.ToCharArray, StringSplitOptions.RemoveEmptyEntries)

                    'find the material's share
                    For Index_Mat = 0 To Star_List.Count - 1

                        ' language
                        If Star_List(Index_Mat).Contains(Language) Then
                            ' Strips the name, "%", spaces and ":" from the matching line and
                            ' converts the rest, using 0 when TryCDec fails. For a line "Iron:
                            ' 21.5%" with Language "Iron", this leaves "21.5", giving 21.5.
                            Cart_Value = CDec(TryCDec(Replace(Replace(Replace(Replace(Star_List(Index_Mat), Language, ""), "%", ""), " ", ""), ":", ""), 0))
                            Exit For
                        ElseIf Star_List(Index_Mat).Contains(Language_VELRELIN) Then
                            ' Same extraction with the VELRELIN-language name, used only when the
                            ' line lacks the Language name.
                            Cart_Value = CDec(TryCDec(Replace(Replace(Replace(Replace(Star_List(Index_Mat), Language_VELRELIN, ""), "%", ""), " ", ""), ":", ""), 0))
                            Exit For
                        End If
                    Next
                    ' Cart_Body is just Body_Index. It goes into column 7 and indexes the body's
                    ' other columns.
                    Cart_Body = Body_Index

                    AzItemLoc += 1
                    Ar_ItemLoc(AzItemLoc, 1) = Ar_CartoBodies(Cart_Body, 1) 'system id
                    Ar_ItemLoc(AzItemLoc, 2) = Ar_CartoBodies(Cart_Body, 2) ' system name
                    Ar_ItemLoc(AzItemLoc, 3) = 0
                    ' Columns 3 and 4 are 0 because a body row refers to no market.
                    Ar_ItemLoc(AzItemLoc, 4) = 0

                    Ar_ItemLoc(AzItemLoc, 5) = 0
                    Ar_ItemLoc(AzItemLoc, 6) = ""
                    Ar_ItemLoc(AzItemLoc, 7) = Cart_Body ' body id
                    Ar_ItemLoc(AzItemLoc, 8) = Ar_CartoBodies(Cart_Body, 3) ' name

                    ' Column 9 holds the material share in place of a price.
                    Ar_ItemLoc(AzItemLoc, 9) = Cart_Value ' material share
                    Ar_ItemLoc(AzItemLoc, 10) = 0
                    ' Math.Round to 0 digits rounds halves to even, so 12.5 becomes 12 and 13.5
                    ' becomes 14.
                    Ar_ItemLoc(AzItemLoc, 11) = Math.Round(Ar_CartoBodies(Cart_Body, 4), 0)

                    Cart_Dist = Ar_StarDistance(Ar_CartoBodies(Cart_Body, 1))
                    ' Score is distance divided by share, so near, rich bodies get small scores:
                    ' 20 / 25 = 0.8 beats 10 / 5 = 2.
                    Ar_ItemLoc(AzItemLoc, 12) = Cart_Dist * 1 / Cart_Value

                    ' Stock and LastSeen are -1 because bodies carry neither.
                    Ar_ItemLoc(AzItemLoc, 13) = -1
                    Ar_ItemLoc(AzItemLoc, 14) = -1

                    LocationFound = True

                End If
            Next Body_Index
            ' Stores are searched only when no body within Trade_Range matched.
            If LocationFound = False Then
                ' CheckLang changes only Language, so Language_VELRELIN keeps its earlier value for the
                ' store match.
                Language = CheckLang(Language) 'get the Rare's EN_ Name
                'temp add 0 item
                For Store_Index = 1 To AzStore

                    ' The first match advances AzItemLoc and each later match overwrites the same
                    ' row, so the last match is kept. Its Decimal.MaxValue score ranks it after any body.
                    If Ar_DBStore(Store_Index, 9).ToString.Contains(Language) Or Ar_DBStore(Store_Index, 9).ToString.Contains(Language_VELRELIN) Then
                        If LocationFound = False Then AzItemLoc += 1
                        Ar_ItemLoc(AzItemLoc, 1) = Ar_DBStore(Store_Index, 4)
                        Ar_ItemLoc(AzItemLoc, 2) = Ar_DBStore(Store_Index, 6)
                        Ar_ItemLoc(AzItemLoc, 3) = 0
                        Ar_ItemLoc(AzItemLoc, 4) = ""
                        Ar_ItemLoc(AzItemLoc, 5) = Ar_DBStore(Store_Index, 1)
                        Ar_ItemLoc(AzItemLoc, 6) = Ar_DBStore(Store_Index, 8)
                        Ar_ItemLoc(AzItemLoc, 7) = 0
                        Ar_ItemLoc(AzItemLoc, 8) = ""
                        ' Store rows store -1 as their column 9 value. Columns 5 and 6 take the
                        ' store's columns 1 and 8, which later fill shopping columns 11 and 12.
                        Ar_ItemLoc(AzItemLoc, 9) = -1
                        Ar_ItemLoc(AzItemLoc, 10) = 0
                        Ar_ItemLoc(AzItemLoc, 11) = Ar_DBStore(Store_Index, 7)

                        Ar_ItemLoc(AzItemLoc, 12) = Decimal.MaxValue
                        Ar_ItemLoc(AzItemLoc, 13) = -1
                        Ar_ItemLoc(AzItemLoc, 14) = -1

                        LocationFound = True
                    End If

                Next

                ' Neither bodies nor stores matched, so an empty row with a Decimal.MaxValue score
                ' keeps row 1 defined.
                If LocationFound = False Then
                    AzItemLoc += 1
                    Ar_ItemLoc(AzItemLoc, 1) = 0
                    Ar_ItemLoc(AzItemLoc, 2) = ""
                    Ar_ItemLoc(AzItemLoc, 3) = 0
                    Ar_ItemLoc(AzItemLoc, 4) = ""
                    Ar_ItemLoc(AzItemLoc, 5) = 0
                    Ar_ItemLoc(AzItemLoc, 6) = ""
                    Ar_ItemLoc(AzItemLoc, 7) = 0
                    Ar_ItemLoc(AzItemLoc, 8) = ""
                    Ar_ItemLoc(AzItemLoc, 9) = 0
                    Ar_ItemLoc(AzItemLoc, 10) = 0
                    Ar_ItemLoc(AzItemLoc, 11) = 0

                    Ar_ItemLoc(AzItemLoc, 12) = Decimal.MaxValue
                    Ar_ItemLoc(AzItemLoc, 13) = 0
                    Ar_ItemLoc(AzItemLoc, 14) = -1
                End If

            End If

            ' Early return before ranking, leaving all body or store rows in Ar_ItemLoc for the
            ' locations window.
            If FRM_Locations.Visible = True Then SearchFinished = True : Exit Sub

            ' A_Z is the Ar_ItemLoc row to copy; it stays 1 if the sorted table has no rows.
            A_Z = 1
            'Add "Index", to allow it to be sorted
            Dim DTable As DataTable = New Data.DataTable()
            Dim DTable_Sorted As DataTable

            ' Instead of reordering Ar_ItemLoc, a two-column table pairs each row index with its
            ' score, and sorting it yields the index of the lowest score.
            DTable.Columns.Add("ItemID", GetType(Integer))
            DTable.Columns.Add("ItemValue", GetType(Decimal))

            'Load the data for sorting
            For index As Integer = 1 To AzItemLoc
                ' The score is converted to Decimal here; Decimal.MaxValue fits the column.
                DTable.Rows.Add(index, Ar_ItemLoc(index, 12))
            Next

            ' dv_stand is a member declared outside this method. Its Sort is replaced on each run,
            ' and ToTable returns a sorted copy.
            dv_stand = DTable.DefaultView
            dv_stand.Sort = "ItemValue ASC"
            'sorted copy
            DTable_Sorted = dv_stand.ToTable

            If DTable_Sorted.Rows.Count > 0 Then
                ' The first sorted row gives the lowest-scoring index: scores 8, 2 and 5 for rows
                ' 1 to 3 give A_Z = 2.
                A_Z = CInt(DTable_Sorted.Rows(0).Item(0).ToString)
            End If

            'Add results to listbox
            Ar_Shopping(FindRef, 7) = Ar_ItemLoc(A_Z, 1) ' sys id
            Ar_Shopping(FindRef, 8) = Ar_ItemLoc(A_Z, 2) ' Sys name
            ' Market slots 9 and 10 are 0 because engineer rows refer to bodies or stores, not
            ' markets.
            Ar_Shopping(FindRef, 9) = 0
            Ar_Shopping(FindRef, 10) = 0
            ' Only store rows can carry a non-zero column 5; body rows and placeholders hold 0
            ' there, so for them the slots are cleared.
            If Ar_ItemLoc(A_Z, 5) <> 0 Then
                Ar_Shopping(FindRef, 11) = Ar_ItemLoc(A_Z, 5) ' Stock quantity
                Ar_Shopping(FindRef, 12) = Ar_ItemLoc(A_Z, 6) ' Demand
            Else
                Ar_Shopping(FindRef, 11) = 0
                Ar_Shopping(FindRef, 12) = ""
            End If

            ' Body rows carry Body_Index, at least 1, in column 7; store and placeholder rows
            ' carry 0 there.
            If Ar_ItemLoc(A_Z, 7) <> 0 Then
                Ar_Shopping(FindRef, 13) = Ar_ItemLoc(A_Z, 7) ' body id
                Ar_Shopping(FindRef, 14) = Ar_ItemLoc(A_Z, 8) ' body name
            Else
                Ar_Shopping(FindRef, 13) = 0
                Ar_Shopping(FindRef, 14) = ""
            End If

            ' Column 15 gets the share for a body row, -1 for a store row and 0 for the empty row.
            Ar_Shopping(FindRef, 15) = Ar_ItemLoc(A_Z, 9)
            Ar_Shopping(FindRef, 16) = 0
            Ar_Shopping(FindRef, 17) = Ar_ItemLoc(A_Z, 11) ' date

        End If
        ' Reached when the locations window is hidden or when no category branch ran; every early
        ' return above sets the same flag.
        SearchFinished = True
#End Region

    End Sub
#End Region

End Class
