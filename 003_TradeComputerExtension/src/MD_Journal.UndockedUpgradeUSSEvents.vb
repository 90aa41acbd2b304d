' Handles journal events for leaving a station, buying suit or weapon upgrades and dropping into a
' signal source, each reading its fields from the shared JEntry. The undock handler updates the
' shared Current record and switches controls on the classic or main panel. Outside replay
' (VELRELIN_start false), it also refreshes planetary counts, locations and market data, then
' starts either the minimap tracker or ship status reading. The other three handlers first pass
' Timestamp to CheckNewEvent and stop when it returns False.
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Math

Partial Module MD_Journal

    '---------------------------------------------' Common Journal Report Functions
    '---------------------------------------------' Journal Events

    Public Sub Event_Undocked()
        Dim ShipState As String
        If VELRELIN_start = True Then
            ShipState = CL_NormalFlight
        Else
            ShipState = CL_UnDocked
        End If

        ' Despite its name, ShipType holds the station name, which becomes the market name.
        Dim ShipType As String = UCase(JEntry("StationName"))
        Dim StationType As String = UCase(JEntry("StationType"))
        CurrentPosDistance = 0 'Unknown distance form the Position
        Current.MarketName = ShipType
        Current.IsCarrier = False
        ' The previous state is copied before Current.ShipState is overwritten; swapping these two
        ' lines would lose it.
        CL_LastShipState = Current.ShipState
        Current.ShipState = ShipState
        Call POS_Data_Update()
        ' IsCarrier is reset to False above and set True only for fleet carriers.
        If StationType = "FLEETCARRIER" Then Current.IsCarrier = True
        If ClassicUI Then
            ' This reads Planetary before it is recomputed below, so the classic buttons follow
            ' the value from before this undock's refresh.
            If Current.Planetary() = True Then
                If MiniMapHidden = True Then
                    Panel_Classic.BTN_EDMC.Text = CheckLang("MINIMAP")
                    Panel_Classic.BTN_EDMC.Visible = True
                    Panel_Classic.BTN_EDMC_TopLine.Visible = True
                    Panel_Classic.BTN_EDMC_BotLine.Visible = True
                End If
            Else
                Panel_Classic.BTN_EDMC.Visible = False
                Panel_Classic.BTN_EDMC_TopLine.Visible = False
                Panel_Classic.BTN_EDMC_BotLine.Visible = False
            End If
        Else
            Panel_MainUI.BTN_Connect.Visible = False
            Call Move_Trade2Center()
        End If
        ' Skipped while VELRELIN_start is true, so replayed undocks start no trackers and refresh no
        ' locations or market data.
        If VELRELIN_start = False Then
            Current.Planetary = IsPlanetary()
            If Current.Planetary Then
                Current.PlanetMarkets = Count_PlanetMarkets(Current.StarID, Current.BodyName, Current.BodyID)
                Current.PlanetLocations = Count_PlanetLocations(Current.StarID, Current.BodyName, Current.BodyID)
            End If
            Call Create_LocationObjects() ' Create locations for the Station if not existing
            If Current.Registered Then Call Update_MarketData()
            ' Planetary picks the tracker: the minimap trio for planetary stations, ship status
            ' reading otherwise.
            If Current.Planetary Then
                Panel_Minimap.MinimapTracker_Start()
                Panel_Minimap.MiniMapTracker_ReadFile()
                MiniMap_Controller.Start()
            Else
                Call ShipStatus_Start()
                Call ShipStatus_ReadFile()
            End If
        End If
    End Sub

    Public Sub Event_UpgradeSuit()
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub
        ' Price comes off all three totals alike; a price of 500 lowers each by 500.
        Dim Cost As Decimal = JEntry("Price")
        Player.BalanceTotal -= Cost
        Player.BalanceGear -= Cost
        Session_Gear -= Cost

    End Sub

    Public Sub Event_UpgradeWeapon()
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub
        Dim Cost As Decimal = JEntry("Price")
        Player.BalanceTotal -= Cost
        Player.BalanceGear -= Cost
        Session_Gear -= Cost
    End Sub

    Public Sub Event_USS_Drop()
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub
        Dim USSType As String = UCase(JEntry("USSType_Localised"))
        Dim USSThreat As Integer = JEntry("USSThreat")
        ' With EveRep.Flight set, three bars appear in turn: the label, the uppercased localised
        ' type, then the threat level after ": ".
        If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("USS TYPE"), 3, 0, 1000)
        If EveRep.Flight Then Panel_EventReporter.EventBar(USSType, 3, 0, 1000)
        If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("USS THREAT LEVEL") + ": " + CStr(USSThreat), 3, 0, 1000)
    End Sub

End Module
