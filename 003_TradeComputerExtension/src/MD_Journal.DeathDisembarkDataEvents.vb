' Handles journal events for ship destruction, disembarking, datalink vouchers and scanned data.
' Each handler runs only when CheckNewEvent passes for the current Timestamp. The handlers read
' the current entry from JEntry and write into shared state: the Current location, CurrentShip,
' Player balances, the mission array and ship destination, and the bounty, mission and logbook
' databases. Event bar messages appear only when the matching EveRep switch is on. Open panels are
' refreshed only when their PanelState flag shows they are loaded.
Partial Module MD_Journal

#Region "Declarations"

#End Region

#Region "Events"

    Sub Event_Died()

        If CheckNewEvent(Timestamp, False) Then

            ' Each of the four messages checks EveRep.Died on its own, so all four are shown in
            ' order when the switch is on.
            If EveRep.Died Then
                Panel_EventReporter.EventBar(CheckLang("SHIP DESTROYED DETECTED"), 0, 3, 2000)
            End If

            If EveRep.Died Then
                Panel_EventReporter.EventBar(CheckLang("EMERGENCY BACKUP INITIATED"), 1, 0, 2000)
            End If

            If EveRep.Died Then
                Panel_EventReporter.EventBar(CheckLang("SENDING BACKUP TO VELRELIN NETWORK"), 1, 0, 2000)
            End If

            If EveRep.Died Then
                Panel_EventReporter.EventBar(CheckLang("VELRELIN SHUTDOWN... RIP COMMANDER"), 3, 0, 2000)
            End If

            'Reset some values
            AzCargo = 0
            ' Cargo, carrier and bounty counters are zeroed because the ship they described is
            ' gone, and the bounty DB is cleared below to match AzBounty.
            CurrentShip.CargoUsed = 0
            Current.IsCarrier = False
            AzBounty = 0

            'Reset intern Waypoint to MissionID
            If ShipDestination.Destination.MissionID > 0 Then ShipDestination.Destination.MissionID = 0

            'Reset Bounty DB
            DB_Bounties_DelEntries()

            'Set UI to hide mode
            If ClassicUI Then
                ' The UI is hidden only when its panel is visible and it is not already hidden.
                ' Auto_Main_hide records that this hide was automatic, and the other UI branch
                ' does the same.
                If Not VELRELIN_start And Panel_Classic.Visible And Not Main_Hide Then Hide_MainUI() : Auto_Main_hide = True
            Else
                If Not VELRELIN_start And Panel_MainUI.Visible And Not Main_Hide Then Hide_MainUI() : Auto_Main_hide = True
            End If

            'Wanted Data
            IMP_Bounty()

        End If

    End Sub

    Sub Event_Disembark()

        If CheckNewEvent(Timestamp, False) Then

            Dim StarSystem As String
            Dim StarID As Long
            Dim StationName As String
            Dim StationType As String
            Dim MarketID As Long
            Dim BodyName As String
            Dim BodyID As Integer
            Dim OnStation As Boolean
            Dim OnPlanet As Boolean

            ' Text fields are upper-cased before they are stored or used in lookups, and numeric
            ' IDs pass through CStr before Convert.ToInt64.
            StarSystem = UCase(CStr(JEntry("StarSystem"))) : StarID = Convert.ToInt64(CStr(JEntry("SystemAddress")))
            StationName = UCase(CStr(JEntry("StationName"))) : StationType = UCase(CStr(JEntry("StationType")))
            MarketID = Convert.ToInt64(CStr(JEntry("MarketID"))) : BodyName = UCase(CStr(JEntry("Body")))
            BodyID = JEntry("BodyID") : OnStation = JEntry("OnStation") : OnPlanet = JEntry("OnPlanet")

            'Disembark current system update with location data
            If Not IsNothing(StarSystem) Then
                Current.StarName = StarSystem
            End If
            ' StarID is resolved from the stored star name, so it is refreshed even when the entry
            ' has no system name.
            Current.StarID = Stars_FindID(Current.StarName, 0)

            Current.Locationname = StationName

            L1_GetURegMarkets()

            If OnStation Then
                Current.MarketName = StationName
                Current.MarketID = Markets_FindID(Current.MarketName, Current.StarName, False)
                Current.MarketPresent = True

                'Check to get new or updated MarketID
                If Current.MarketID = 0 And Current.MarketPresent Then
                    ' MarketPresent was just set to True, so a new market is added whenever the
                    ' lookup returns 0. The navigation table is rebuilt only if that panel is
                    ' loaded, and the position is then checked again by ID.
                    Add_NewMarket() : If PanelState.Navigation_Loaded Then Panel_Navigation.Create_Nav_StarSystemTable()
                    Check_PositionByID()
                End If
            End If


            If OnPlanet Then
                If Not IsNothing(BodyName) Then
                    Current.BodyName = BodyName
                End If

            End If
            ' BodyID is overwritten only when it is positive, so a 0 in the entry keeps the
            ' previous body.
            If BodyID > 0 Then
                Current.BodyID = BodyID
            End If

            ' When there are no logbook entries yet, a new one is added; otherwise the existing
            ' entry is modified.
            If AzLogbook = 0 Then
                Add_Logbook_Entry()
            Else
                Mod_Logbook_Entry()
            End If

        End If

    End Sub

    Sub Event_DatalinkVoucher()

        If CheckNewEvent(Timestamp, False) Then

            Dim Reward As Decimal = JEntry("Reward")

            ' The same reward is added to the total balance, the mission balance and the session
            ' mission counter.
            Player.BalanceTotal += Reward
            Player.BalanceMission += Reward
            Session_Mission += Reward

            If EveRep.RewardsPaid Then
                Panel_EventReporter.EventBar(CheckLang("CREDIT REWARD RECEIVED"), 1, 0, 1000)
            End If

        End If

    End Sub

    Sub Event_DataScanned()

        If CheckNewEvent(Timestamp, False) Then

            Dim DataType As String = JEntry("Type")
            ' Stays 0 if the current system is not in the route, and that mission is then
            ' skipped.
            Dim StarID As Integer = 0

            ' Only tourist beacon scans move a mission route forward; other data types change
            ' nothing.
            If DataType = "TouristBeacon" Then
                For i = 0 To AzMissions - 1

                    'Add next Waypoint, if mission is active
                    If ShipDestination.Destination.MissionID > 0 Then
                        ' MissionID is 1-based, hence the -1. A mission qualifies when its column
                        ' 1 value matches that of the active destination mission.
                        If Ar_Missions(i, 1) = Ar_Missions(ShipDestination.Destination.MissionID - 1, 1) Then
                            'Check route system/string
                            If Ar_Missions(i, 4).ToString.Contains(";") Then
                                Dim Route() As String = Ar_Missions(i, 4).ToString.Split(";")
                                Dim SysCount As Integer = Route.Count()

                                'Check for current StarSystem in route
                                For r = 1 To SysCount
                                    ' Example: with route "A;B;C" and current star B, r=2 matches
                                    ' and 3 is not above 3, so Route(2), system C, becomes the
                                    ' next waypoint. At C, r=3 gives 4 > 3, and Exit Sub leaves
                                    ' the whole handler with nothing updated.
                                    If Current.StarName = Route(r - 1) Then
                                        If (r + 1) > Route.Count Then Exit Sub
                                        StarID = Stars_FindID(Route(r), 0)    'Find next System ID
                                    End If
                                Next

                                'Get WP entry from previous system in route sting array
                                'And add to Misson DB
                                If StarID = 0 Then Continue For
                                ' Column 5 holds the next system's ID. The row is copied into
                                ' MissionData from index 1, then the DB entry is deleted and
                                ' re-added to store the change.
                                Ar_Missions(i, 5) = StarID
                                For u = 1 To UBound(MissionData) Step 1
                                    MissionData(u) = Ar_Missions(i, u)
                                Next
                                DB_Missions_DelEntry()
                                DB_Missions_AddEntry()

                                'Set as waypoint
                                If ShipDestination.Mode.Mission Then ShipDestination.Set_Destination_Mission(i + 1)
                                'Update Panel
                                If PanelState.Missions_Loaded Then Panel_Missions.Show_Missions()

                                If EveRep.Missions Then
                                    Panel_EventReporter.EventBar(CL_Mission & " " & CheckLang("UPDATE"), 3, 2, 1000)
                                End If

                                ' Only the first mission that receives a new waypoint is updated.
                                Exit For

                            End If
                        End If
                    End If
                Next
            End If

        End If

    End Sub

#End Region

End Module
