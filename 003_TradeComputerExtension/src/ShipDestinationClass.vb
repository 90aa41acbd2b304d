''' <summary>
''' Picks and holds the ship's current destination in one of several mutually exclusive modes, and
''' pushes it to the map panels, the clipboard and the output file. Set_Destination_Trade builds a
''' table of markets from global market arrays, filters it with the Filter settings and takes the
''' most profitable row. Set_Destination_Manual and Set_Destination_Mission take a destination from
''' given IDs or from a mission row. Each setter checks its Mode flag, records the previous star and
''' station, calls Clear_Destination, fills Destination, and ends with POS_Data_Update,
''' DES_Data_Update and SendDestinationToFile. The Destination IDs and the DES_GoodID and
''' DES_GoodProfit globals are shared state that Clear_Destination resets together.
''' </summary>
Public Class ShipDestinationClass
    Public Mode As New ShipDestinationModeClass
    Public Filter As New ShipDestinationFilterClass
    Public Destination As New ShipDestinationIDClass
    ''' <summary>
    ''' Backing field for Enabled. Within this class only Set_Destination_Trade reads it, so it does
    ''' not gate manual or mission destinations.
    ''' </summary>
    Dim _Enabled As Boolean

    ''' <summary>
    ''' Resets the destination and its trade good, drops the target marks on whichever map panels
    ''' are loaded, empties Waypoints and refreshes the destination data. Each Set_Destination
    ''' method calls it before it fills in a new destination.
    ''' </summary>
    Public Sub Clear_Destination()
        ' Writing 0 goes through the StarID setter, which also zeroes StationID, LocationID,
        ' MissionID and PlanetID. StationName, LocationName and LocationBodyID keep their old
        ' values.
        ShipDestination.Destination.StarID = 0
        DES_GoodID = 0
        DES_GoodProfit = 0

        ' Panels are touched only when their PanelState flag says they are loaded. -1 is the
        ' no-target index, and Set_Destination_Manual also starts from it.
        If PanelState.Minimap_Loaded = True Then
            Panel_Minimap.TargetIDName = ""
            Panel_Minimap.TargetLocked = False
            Panel_Minimap.TargetID = -1
            Panel_Minimap.Refresh()
        End If
        If PanelState.Map_Loaded = True Then
            Panel_Map.TargetID = -1
            Panel_Map.Panel_MapDisplay.Refresh()
        End If
        Waypoints.Clear()

        DES_Data_Update()
    End Sub

    ''' <summary>
    ''' Chooses the most profitable market in range that passes the filters. It runs only in trade
    ''' mode with Enabled set. When the route finder is enabled or guiding, no market is chosen and
    ''' the destination stays cleared, but panels, data and the file are still updated.
    ''' </summary>
    Public Sub Set_Destination_Trade()
        Dim as_factions As New List(Of String)
        ' Captured before the clear so the clipboard step at the end can tell whether the
        ' destination really changed.
        Dim lastStarID As Integer = ShipDestination.Destination.StarID
        Dim lastStationID As Integer = ShipDestination.Destination.StationID
        If ShipDestination.Mode.Trade = False Or ShipDestination.Enabled = False Then Exit Sub
        If ShipDestination.Mode.Trade = True Then
            ShipDestination.Clear_Destination()
        End If
        Dim Location_Level As Integer
        Dim i As Long, x As Integer
        'get dataset of targets
        If Not RouteFinderManager.Enabled And Not RouteFinderManager.Guidance Then
            ' Columns are read back later by position: 0 is MarketID, 2 is StarID, 6 is Profit and
            ' 11 is Good. Adding or reordering columns must keep those indexes in step with the
            ' lookup after sorting.
            Dim dt_stand As New DataTable
            dt_stand.Columns.Add("MarketID", GetType(Long))
            dt_stand.Columns.Add("MarketName")
            dt_stand.Columns.Add("StarID", GetType(Long))
            dt_stand.Columns.Add("StarName")
            dt_stand.Columns.Add("Dist_LS", GetType(Double))
            dt_stand.Columns.Add("Dist_LY", GetType(Double))
            dt_stand.Columns.Add("Profit", GetType(Integer))
            dt_stand.Columns.Add("Pad")
            dt_stand.Columns.Add("Type", GetType(Long))
            dt_stand.Columns.Add("Security", GetType(Long))
            dt_stand.Columns.Add("Discount", GetType(Integer))
            dt_stand.Columns.Add("Good", GetType(Integer))
            'Get Faction names
            If ShipDestination.Filter.Faction > 0 Then
                ' Auto_DES_Factions is read 0-based while Ar_TrackFaction is read 1-based, so flag
                ' i-1 selects name i. If no flag is 1, the list stays empty and the faction check
                ' below lets every market through.
                For i = 1 To AzTrackFaction
                    If Auto_DES_Factions(i - 1) = 1 Then
                        as_factions.Add(Ar_TrackFaction(i))
                    End If
                Next i
            End If

            If AzDBRegMarkets > 0 Then
                ' Distances are recomputed from the current star on every call. Discounts and
                ' profits are computed only while their arrays are still Nothing.
                L0_Calc_Distance_between_Stars(Current.StarID)
                If IsNothing(Ar_MarketDiscount) Then
                    L1_Calc_TradeStation_Discounts()
                End If
                If IsNothing(Ar_MarketProfits) Then
                    L1_Calc_TradeStation_Profits()
                End If
            End If
            If IsNothing(Ar_StationBubble) = False Then
                ' Walks the market indexes in Ar_StationBubble. z is a row of Ar_DBRegMarkets, and
                ' its column 3 is the star used to look up the distance and the security text.
                For i = 0 To Ar_StationBubble.Count - 1
                    Dim z As Integer = Ar_StationBubble(i)
                    Location_Level = 0

                    ' Location_Level maps the star's security text to 1 through 4, or 0 when the
                    ' text is empty or matches no marker. The checks run in order, so when the
                    ' text contains several markers the last match wins; containing both the low
                    ' and high markers gives 4.
                    If Ar_DBStars(Ar_DBRegMarkets(z, 3), 12) <> "" Then
                        If Ar_DBStars(Ar_DBRegMarkets(z, 3), 12).ToString.Contains(CL_Anarchy) = True Then
                            Location_Level = 1
                        End If
                        If Ar_DBStars(Ar_DBRegMarkets(z, 3), 12).ToString.Contains(CL_Low) = True Then
                            Location_Level = 2
                        End If
                        If Ar_DBStars(Ar_DBRegMarkets(z, 3), 12).ToString.Contains(CL_Med) = True Then
                            Location_Level = 3
                        End If
                        If Ar_DBStars(Ar_DBRegMarkets(z, 3), 12).ToString.Contains(CL_High) = True Then
                            Location_Level = 4
                        End If
                    End If

                    ' A market is kept only when both its economy flag and its allegiance flag are
                    ' 0. Any nonzero entry in Auto_DES_Ecos or Auto_DES_Alleg excludes it.
                    If Auto_DES_Ecos(Ar_DBRegMarkets(z, 7)) = 0 And Auto_DES_Alleg(Ar_DBRegMarkets(z, 6)) = 0 Then
                        If as_factions.Count > 0 Then
                            For x = 0 To as_factions.Count - 1
                                ' Exit For stops at the first faction match, so a market is never
                                ' added twice.
                                If as_factions(x) = Ar_DBRegMarkets(z, 26) Then
                                    dt_stand.Rows.Add(Ar_DBRegMarkets(z, 1), Ar_DBRegMarkets(z, 2), Ar_DBRegMarkets(z, 3), Ar_DBRegMarkets(z, 4), Ar_DBRegMarkets(z, 9), Ar_StarDistance(Ar_DBRegMarkets(z, 3)), Ar_MarketProfits(Ar_DBRegMarkets(z, 1), 1), Ar_DBType(Ar_DBRegMarkets(z, 12), 3), Ar_DBRegMarkets(z, 12), Location_Level, Ar_MarketDiscount(Ar_DBRegMarkets(z, 1)), Ar_MarketProfits(Ar_DBRegMarkets(z, 1), 2))
                                    Exit For
                                End If
                            Next x
                        Else
                            dt_stand.Rows.Add(Ar_DBRegMarkets(z, 1), Ar_DBRegMarkets(z, 2), Ar_DBRegMarkets(z, 3), Ar_DBRegMarkets(z, 4), Ar_DBRegMarkets(z, 9), Ar_StarDistance(Ar_DBRegMarkets(z, 3)), Ar_MarketProfits(Ar_DBRegMarkets(z, 1), 1), Ar_DBType(Ar_DBRegMarkets(z, 12), 3), Ar_DBRegMarkets(z, 12), Location_Level, Ar_MarketDiscount(Ar_DBRegMarkets(z, 1)), Ar_MarketProfits(Ar_DBRegMarkets(z, 1), 2))
                        End If
                    End If

                Next i
            End If
            ' dv_stand is not local, so the last filtered and sorted view stays available after
            ' the call.
            dv_stand = dt_stand.DefaultView

            'Query Data Source
            Dim Search_Range As String = "Dist_LY <= " & Player.Trade_Range
            ' Each optional clause starts with " AND " so that any combination can be appended
            ' after the range clause, which is always present.
            Dim Search_Pad As String = ""
            Dim Search_LS As String = ""
            Dim Search_Type As String = ""
            Dim Search_Security As String = ""
            Dim Search_Profit As String = ""
            Dim Search_Discount As String = ""
            Dim Search_Sorting As String = "Profit desc"

            'Pad Size
            If ShipDestination.Filter.PadSize > 0 Then
                ' PadSize 1 limits the results to pads marked L, and other positive values add no
                ' pad clause. With PadSize 0 the current ship's entry in Ar_DBShips decides, so a
                ' ship marked L only sees L pads.
                If ShipDestination.Filter.PadSize = 1 Then
                    Search_Pad = " AND Pad LIKE " + "'" + "L" + "'"
                End If
            Else
                If Ar_DBShips(CurrentShip.ShipTypeID, 3) = "L" Then
                    Search_Pad = " AND Pad LIKE " + "'" + "L" + "'"
                End If
            End If

            'Distance LS
            If ShipDestination.Filter.DistanceLS > 0 Then
                Search_LS = " AND Dist_LS <= " + CStr(ShipDestination.Filter.DistanceLS)
            End If

            'Place Type
            If ShipDestination.Filter.Location = 1 Then 'Ground
                ' In a DataView filter AND binds tighter than OR, so this reads as Type below 13
                ' or Type 16 to 20. The orbital clause below is its complement: Type 13 to 15 or
                ' above 20.
                Search_Type = " AND (Type < 13 OR Type > 15 AND Type < 21)"
            End If
            If ShipDestination.Filter.Location = 2 Then 'Orbital
                Search_Type = " AND (Type > 12 AND Type < 16 or Type > 20)"
            End If

            'Discount
            If ShipDestination.Filter.Discount <> 0 Then
                ' A Discount or Profit filter of 0 means no limit. Any other value, including a
                ' negative one, is applied as the bound.
                Search_Discount = " AND Discount <= " + CStr(ShipDestination.Filter.Discount)
            End If

            'Profit
            If ShipDestination.Filter.Profit <> 0 Then
                Search_Profit = " AND Profit >= " + CStr(ShipDestination.Filter.Profit)
            End If

            'Security
            For i = 1 To 4
                ' Security is a bit mask in which bits 2^1 to 2^4 stand for levels 1 to 4, and bit
                ' 2^0 is never tested. For example, Security = 6 sets the bits for 2 and 4 and
                ' gives " AND (Security = 1 OR Security = 2 OR Security = 0)".
                If ShipDestination.Filter.Security And CLng(2 ^ i) Then
                    If Search_Security = "" Then
                        Search_Security = " AND (Security = " & i
                    Else
                        Search_Security = Search_Security & " OR Security = " & i
                    End If
                End If
            Next i
            If Search_Security <> "" Then
                ' Level 0, a star whose security text was empty or unmatched, is always allowed
                ' once any level is chosen. With no bits set, no security clause is added at all.
                Search_Security = Search_Security & " OR Security = 0)"
            End If

            'Final
            dv_stand.RowFilter = Search_Range & Search_Pad & Search_LS & Search_Type & Search_Security & Search_Discount & Search_Profit
            ' Sorting by Profit descending puts the best market in row 0 of the copied table.
            dv_stand.Sort = Search_Sorting

            Dim dt As DataTable = dv_stand.ToTable ' query
            If dt.Rows.Count > 0 Then

                ' A top profit of 0 means no candidate earns anything, so the destination is
                ' cleared instead of set. Because of the descending sort, every other row is then
                ' 0 or below.
                If CInt(dt.Rows(0).Item(6).ToString) <> 0 Then
                    ShipDestination.Destination.StarID = CInt(dt.Rows(0).Item(2).ToString)
                    ShipDestination.Destination.StationID = CInt(dt.Rows(0).Item(0).ToString)
                    DES_GoodID = CInt(dt.Rows(0).Item(11).ToString)
                    DES_GoodProfit = CInt(dt.Rows(0).Item(6).ToString)
                Else
                    ShipDestination.Clear_Destination()
                End If
            Else
                ShipDestination.Clear_Destination()
            End If

            ' The star name from Ar_DBStars column 2 goes to the clipboard only when a nonzero
            ' star or station differs from the one held before the call. Re-picking the same
            ' market therefore leaves the clipboard alone.
            If (ShipDestination.Destination.StarID > 0 And ShipDestination.Destination.StarID <> lastStarID) Or (ShipDestination.Destination.StationID > 0 And ShipDestination.Destination.StationID <> lastStationID) Then
                Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Auto-Destination")
            End If
        End If

        If PanelState.TradeOverview_Loaded = True Then
            If Panel_Trade_Overview.Visible = True Then
                Panel_Trade_Overview.Update_Panel()
            End If
        End If

        ' These three calls run on every path past the mode check, including when no market was
        ' found, so the outputs reflect either the cleared or the new destination.
        POS_Data_Update()
        DES_Data_Update()
        SendDestinationToFile()

    End Sub
    ''' <summary>
    ''' Sets a destination from explicit IDs when in manual mode. The range check runs after the
    ''' clear, so an ID beyond its table count leaves the destination empty and skips every update
    ''' below. An ID equal to the count passes the check.
    ''' </summary>
    Public Sub Set_Destination_Manual(ByVal SystemID As Long, Optional ByVal StationID As Long = 0, Optional ByVal LocationID As Long = 0, Optional PlanetID As Long = 0)
        Dim lastStarID As Integer = ShipDestination.Destination.StarID
        Dim lastStationID As Integer = ShipDestination.Destination.StationID
        If ShipDestination.Mode.Manual = False Then Exit Sub
        If ShipDestination.Mode.Manual = True Then
            ShipDestination.Clear_Destination()
        End If
        If SystemID > AzDBStars Or StationID > AzDBRegMarkets Or LocationID > AzStore Or PlanetID > AzCartoBodies Then Exit Sub
        ShipDestination.Destination.StarID = SystemID
        ShipDestination.Destination.StationID = StationID
        ShipDestination.Destination.LocationID = LocationID
        ShipDestination.Destination.PlanetID = PlanetID

        'Station
        If StationID > 0 Then
            ' A station also brings its best trade good and profit from Ar_MarketProfits columns 2
            ' and 1, the same columns the trade search uses.
            ShipDestination.Destination.StationName = Ar_DBRegMarkets(StationID, 2)
            DES_GoodID = Ar_MarketProfits(StationID, 2)
            DES_GoodProfit = Ar_MarketProfits(StationID, 1)
        End If

        'Location
        If LocationID > 0 Then
            ShipDestination.Destination.LocationName = Ar_DBStore(LocationID, 8)
            ShipDestination.Destination.LocationBodyID = Ar_DBStore(LocationID, 5)
        End If

        'minimap target
        If PanelState.Minimap_Loaded = True Then
            ' The minimap target is set only when the ship is already planetary in the destination
            ' system. It uses a 1-based index, i + 1, and because the loop does not exit early,
            ' the last matching object wins.
            If Current.StarID = ShipDestination.Destination.StarID Then
                If Current.Planetary = True Then
                    Panel_Minimap.TargetID = -1
                    For i As Integer = 0 To AzObjects - 1
                        If Ar_Objects(i, 1) <> 1 And Ar_Objects(i, 2) = ShipDestination.Destination.LocationID Then
                            Panel_Minimap.TargetLocked = True
                            Panel_Minimap.TargetID = i + 1
                            Panel_Minimap.TargetIDName = Ar_Objects(i, 3)
                        End If
                    Next i
                End If
            End If
        End If

        'map target
        If PanelState.Map_Loaded = True Then
            ' The map target is the 0-based index of the first object whose column 2 equals
            ' LocationID and whose column 1 is not 1, or -1 when none matches.
            Panel_Map.TargetID = -1
            For i As Integer = 0 To AzObjects - 1
                If Ar_Objects(i, 2) = ShipDestination.Destination.LocationID And Ar_Objects(i, 1) <> 1 Then
                    Panel_Map.TargetID = i
                    Exit For
                End If
            Next i
            If Panel_Map.Visible = True Then
                ' Icon controls are named by a 1-based index, hence TargetID + 1. The Count check
                ' skips the border when no control has that name.
                Dim locicon() As Control = Panel_Map.Panel_MapDisplay.Controls.Find("Loc_Icon" & Panel_Map.TargetID + 1, False)
                If locicon.Count > 0 Then
                    CType(locicon(0), PictureBox).BorderStyle = BorderStyle.FixedSingle
                End If
                Panel_Map.Panel_MapDisplay.Refresh()
            End If
        End If

        If PanelState.TradeOverview_Loaded = True Then
            If Panel_Trade_Overview.Visible = True Then
                Panel_Trade_Overview.Update_Panel()
            End If
        End If

        If (ShipDestination.Destination.StarID > 0 And ShipDestination.Destination.StarID <> lastStarID) Or (ShipDestination.Destination.StationID > 0 And ShipDestination.Destination.StationID <> lastStationID) Then
            Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Manual")
        End If
        POS_Data_Update()
        DES_Data_Update()
        SendDestinationToFile()
    End Sub
    ''' <summary>
    ''' Sets the destination from mission row RowID, which is 1-based into the 0-based Ar_Missions,
    ''' and RowID 0 is treated as 1. With no missions, or with a RowID past AzMissions, the
    ''' destination stays cleared and nothing below runs.
    ''' </summary>
    Public Sub Set_Destination_Mission(ByVal RowID As Long)
        Dim lastStarID As Integer = ShipDestination.Destination.StarID
        Dim lastStationID As Integer = ShipDestination.Destination.StationID
        If ShipDestination.Mode.Mission = False Then Exit Sub
        If ShipDestination.Mode.Mission = True Then
            ShipDestination.Clear_Destination()
        End If
        If RowID > AzMissions Or AzMissions = 0 Then Exit Sub
        If RowID = 0 Then RowID = 1
        ' MissionID is set even when the row has no star, and in that case StarID stays 0.
        ShipDestination.Destination.MissionID = RowID
        ' Column 5 holds the star ID and column 6 a station name. When both are present, the
        ' market ID is looked up from the name together with column 4; otherwise only the star is
        ' set.
        If Ar_Missions(RowID - 1, 5) > 0 And Ar_Missions(RowID - 1, 6) <> "" Then
            ShipDestination.Destination.StarID = Ar_Missions(RowID - 1, 5)
            ShipDestination.Destination.StationID = Query_Get_MarketID(Ar_Missions(RowID - 1, 4), Ar_Missions(RowID - 1, 6))
        ElseIf Ar_Missions(RowID - 1, 5) > 0 Then
            ShipDestination.Destination.StarID = Ar_Missions(RowID - 1, 5)
        End If

        If PanelState.TradeOverview_Loaded = True Then
            If Panel_Trade_Overview.Visible = True Then
                Panel_Trade_Overview.Update_Panel()
            End If
        End If

        If (ShipDestination.Destination.StarID > 0 And ShipDestination.Destination.StarID <> lastStarID) Or (ShipDestination.Destination.StationID > 0 And ShipDestination.Destination.StationID <> lastStationID) Then
            Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Auto-Mission")
        End If

        POS_Data_Update()
        DES_Data_Update()
        SendDestinationToFile()

    End Sub

    Public Property Enabled As Boolean
        Get
            Return _Enabled
        End Get
        Set(value As Boolean)
            _Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' Holds four destination modes, of which at most one is True. Setting any mode to True clears
    ''' the other three, while setting one to False clears only itself. All four can therefore be
    ''' False, and then the trade, manual and mission setters all exit at once.
    ''' </summary>
    Public Class ShipDestinationModeClass
        Private vTrade As Boolean
        Private vMission As Boolean
        Private vExploration As Boolean
        Private vManual As Boolean

        Public Property Trade As Boolean
            Get
                Return vTrade
            End Get
            Set(value As Boolean)
                If value = True Then
                    vTrade = True
                    vMission = False
                    vExploration = False
                    vManual = False
                Else
                    vTrade = False
                End If
            End Set
        End Property

        Public Property Mission As Boolean
            Get
                Return vMission
            End Get
            Set(value As Boolean)
                If value = True Then
                    vMission = True
                    vTrade = False
                    vExploration = False
                    vManual = False
                Else
                    vMission = False
                End If
            End Set
        End Property

        Public Property Exploration As Boolean
            Get
                Return vExploration
            End Get
            Set(value As Boolean)
                If value = True Then
                    vExploration = True
                    vMission = False
                    vTrade = False
                    vManual = False
                Else
                    vExploration = False
                End If
            End Set
        End Property

        Public Property Manual As Boolean
            Get
                Return vManual
            End Get
            Set(value As Boolean)
                If value = True Then
                    vManual = True
                    vMission = False
                    vExploration = False
                    vTrade = False
                Else
                    vManual = False
                End If
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Holds the search settings. Set_Destination_Trade reads PadSize, DistanceLS, Location,
    ''' Discount, Profit, Security and Faction, and that method shows what each of those values
    ''' means.
    ''' </summary>
    Public Class ShipDestinationFilterClass
        Dim _PadSize As Long
        ''' <summary>
        ''' A DistanceLS of 0 adds no clause, and a positive value caps Dist_LS.
        ''' </summary>
        Dim _DistanceLS As Integer
        Dim _Allegiance As Long
        Dim _Location As Long
        Dim _Stock As Integer
        Dim _Profit As Integer
        Dim _Discount As Integer
        Dim _Security As Long
        Dim _Economy As Long
        Dim _Faction As Long
        Dim _Missions As Boolean
        Dim _Explorations As Boolean
        Dim _Commodities As Boolean
        ''' <summary>
        ''' CommodityList starts as an empty list, and its setter stores the given list reference
        ''' itself.
        ''' </summary>
        Dim _CommodityList As New List(Of Long)

        Public Property PadSize As Long
            Get
                Return _PadSize
            End Get
            Set(value As Long)
                _PadSize = value
            End Set
        End Property

        Public Property DistanceLS As Integer
            Get
                Return _DistanceLS
            End Get
            Set(value As Integer)
                _DistanceLS = value
            End Set
        End Property

        Public Property Allegiance As Long
            Get
                Return _Allegiance
            End Get
            Set(value As Long)
                _Allegiance = value
            End Set
        End Property

        Public Property Location As Long
            Get
                Return _Location
            End Get
            Set(value As Long)
                _Location = value
            End Set
        End Property

        Public Property Stock As Integer
            Get
                Return _Stock
            End Get
            Set(value As Integer)
                _Stock = value
            End Set
        End Property

        Public Property Profit As Integer
            Get
                Return _Profit
            End Get
            Set(value As Integer)
                _Profit = value
            End Set
        End Property

        Public Property Discount As Integer
            Get
                Return _Discount
            End Get
            Set(value As Integer)
                _Discount = value
            End Set
        End Property

        Public Property Security As Long
            Get
                Return _Security
            End Get
            Set(value As Long)
                _Security = value
            End Set
        End Property

        Public Property Economy As Long
            Get
                Return _Economy
            End Get
            Set(value As Long)
                _Economy = value
            End Set
        End Property

        Public Property Faction As Long
            Get
                Return _Faction
            End Get
            Set(value As Long)
                _Faction = value
            End Set
        End Property

        Public Property Missions As Boolean
            Get
                Return _Missions
            End Get
            Set(value As Boolean)
                _Missions = value
            End Set
        End Property

        Public Property Explorations As Boolean
            Get
                Return _Explorations
            End Get
            Set(value As Boolean)
                _Explorations = value
            End Set
        End Property

        Public Property Commodities As Boolean
            Get
                Return _Commodities
            End Get
            Set(value As Boolean)
                _Commodities = value
            End Set
        End Property

        Public Property CommodityList As List(Of Long)
            Get
                Return _CommodityList
            End Get
            Set(value As List(Of Long))
                _CommodityList = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Holds the IDs and names of the current destination. StarID is the master value: writing 0 to
    ''' it zeroes the other IDs, so a StarID of 0 means there is no destination.
    ''' </summary>
    Public Class ShipDestinationIDClass
        Dim vStarID As Long
        Dim _StationID As Long
        Dim _StationName As String
        Dim _LocationID As Long
        Dim _LocationBodyID As Long
        Dim _LocationName As String
        Dim _MissionID As Long
        Dim _PlanetID As Long


        Public Property StarID As Long
            Get
                Return vStarID
            End Get
            Set(value As Long)
                ' Only 0 cascades. Setting a new nonzero star keeps the existing station,
                ' location, mission and planet IDs, which is why the setters clear first.
                If value = 0 Then
                    vStarID = 0
                    StationID = 0
                    LocationID = 0
                    MissionID = 0
                    PlanetID = 0
                Else
                    vStarID = value
                End If
            End Set
        End Property

        Public Property StationID As Long
            Get
                Return _StationID
            End Get
            Set(value As Long)
                _StationID = value
            End Set
        End Property

        Public Property StationName As String
            Get
                Return _StationName
            End Get
            Set(value As String)
                _StationName = value
            End Set
        End Property

        Public Property LocationID As Long
            Get
                Return _LocationID
            End Get
            Set(value As Long)
                _LocationID = value
            End Set
        End Property

        Public Property LocationBodyID As Long
            Get
                Return _LocationBodyID
            End Get
            Set(value As Long)
                _LocationBodyID = value
            End Set
        End Property

        Public Property LocationName As String
            Get
                Return _LocationName
            End Get
            Set(value As String)
                _LocationName = value
            End Set
        End Property

        Public Property MissionID As Long
            Get
                Return _MissionID
            End Get
            Set(value As Long)
                _MissionID = value
            End Set
        End Property

        Public Property PlanetID As Long
            Get
                Return _PlanetID
            End Get
            Set(value As Long)
                _PlanetID = value
            End Set
        End Property

        ''' <summary>
        ''' Zeroes all five IDs. StationName, LocationName and LocationBodyID are left unchanged.
        ''' </summary>
        Public Sub ResetIDs()
            StarID = 0
            StationID = 0
            LocationID = 0
            MissionID = 0
            PlanetID = 0
        End Sub

    End Class
End Class
