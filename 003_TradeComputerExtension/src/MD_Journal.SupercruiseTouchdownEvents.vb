' Handles journal events for supercruise entry and exit, synthesis, technology broker trades,
' touchdown and coming under attack. Each handler reads fields from the shared JEntry and updates
' the shared Current record, the cargo and material arrays, and the UI panels. A timestamp check
' runs first: either LastTimeStampProcessed or CheckNewEvent. When VELRELIN_start is set and
' FinalLoadJD is not, most handlers stop after the state changes and skip the UI and logbook work.
' Event_UnderAttack sets Auto_Main_hide when it hides the UI, and Event_SupercruiseEntry uses that
' flag to show the UI again.
Partial Module MD_Journal

    Public Sub Event_SupercruiseEntry()

        ' The marker only moves forward. An older timestamp leaves it unchanged, but the event is
        ' still processed, unlike in the handlers that call CheckNewEvent.
        If Timestamp >= LastTimeStampProcessed Then
            LastTimeStampProcessed = Timestamp
        End If

        ' Holds the supercruise state so it can be written to Current.ShipState after the reset,
        ' while CL_LastShipState records the normal flight being left.
        Dim LastState As String = CL_SuperCruise
        Dim Location As String = UCase(JEntry("StarSystem"))

        Current.StarName = Location
        CL_LastShipState = CL_NormalFlight
        ' Every station, market and service field is cleared because the ship has left any station
        ' it was at.
        Current.EconomyAID = 0
        Current.EconomyBID = 0
        Current.StationGovernment = ""
        Current.StationAllegiance = ""
        Current.StationFaction = ""
        Current.StoredID = 0
        Current.Storedname = ""
        Current.MarketID = 0
        Current.MarketName = ""
        Current.MarketPresent = False
        Current.MarketTypeID = 0
        Current.Registered = False
        Current.UnregisteredID = 0
        Current.ShipState = LastState
        Current.ServiceBlackmarket = False
        Current.ServiceBroker = False
        Current.ServiceOutfitting = False
        Current.ServiceRearm = False
        Current.ServiceRefuel = False
        Current.ServiceRepair = False
        Current.ServiceShipyard = False
        Current.Services = False

        ShipInSupercruise = True
        POS_Loc_Mode = False

        ' The reset above still runs during the start phase; only the planetary check and the UI
        ' work are skipped.
        If VELRELIN_start = True And FinalLoadJD = False Then Exit Sub

        Current.Planetary = IsPlanetary()
        ' BodyID is kept only while the ship is still planetary; otherwise it is zeroed.
        If Current.Planetary = False Then Current.BodyID = 0

#Region "UI"
        ' The classic UI branch exits before the main UI changes, so only one of the two panels is
        ' touched.
        If ClassicUI = True Then
            If Auto_Main_hide = True And Panel_Classic.Opacity = 0 And AutoHide_UI = True Then
                Show_MainUI()
            End If

            Panel_Classic.BTN_EDMC.Visible = False
            Panel_Classic.BTN_EDMC_TopLine.Visible = False
            Panel_Classic.BTN_EDMC_BotLine.Visible = False

            Exit Sub
        End If

        ' The UI is shown again only when it was auto-hidden and is fully transparent, which
        ' reverses what Event_UnderAttack does.
        If Auto_Main_hide = True And Panel_MainUI.Opacity = 0 And AutoHide_UI = True Then
            Show_MainUI()
        End If

        Panel_MainUI.BTN_Connect.Visible = False

        Move_Trade2Center()
#End Region

    End Sub

    Public Sub Event_SupercruiseExit()

        If Timestamp >= LastTimeStampProcessed Then LastTimeStampProcessed = Timestamp

        Dim Jump_Location As String = UCase(JEntry("StarSystem"))

        Dim Jump_Body As String = UCase(JEntry("Body"))
        Dim Jump_BodyType As String = UCase(JEntry("BodyType"))
        Dim Jump_BodyID As Integer = JEntry("BodyID")

        Current.StarName = Jump_Location
        Current.MarketName = ""
        Current.MarketID = 0
        Current.MarketPresent = False
        ShipInSupercruise = False

        ' The radius is reset only when arriving at a different body, so exiting again at the same
        ' body keeps the known radius.
        If Current.BodyName <> Jump_Body Then
            Current.PlanetRadius = 0
        End If
        Current.BodyName = Jump_Body
        Current.BodyType = Jump_BodyType
        Current.Locationname = Current.BodyName

        ' In practice this always copies the new ID. For example, a Jump_BodyID of 0 with a
        ' Current.BodyID of 5 still sets it to 0 through the second test.
        If Jump_BodyID <> 0 Or (Jump_BodyID <> Current.BodyID) Then
            Current.BodyID = Jump_BodyID
        End If

        ' At a station, the name moves into MarketName and BodyName is blanked, while Locationname
        ' keeps the station name.
        If Current.BodyType = "STATION" Then
            Current.MarketPresent = True
            Current.MarketName = Current.Locationname
            Current.BodyName = ""
        End If

        Current.Planetary = IsPlanetary()

        Current.ShipState = CL_NormalFlight
        CL_LastShipState = CL_SuperCruise

        If VELRELIN_start = True And FinalLoadJD = False Then Exit Sub

        ' A logbook entry is added only when no logbook array exists or when the location differs
        ' from column 5 of row AzLogbook. This prevents duplicate entries for repeated exits at
        ' the same place.
        If Not IsNothing(Ar_DBLogbook) Then
            If Current.Locationname <> Ar_DBLogbook(AzLogbook, 5) Then
                Add_Logbook_Entry()
            End If
        Else
            Add_Logbook_Entry()
        End If

        Check_PositionByID()

    End Sub

    Public Sub Event_Synthesis()
        ' Events already seen are skipped unless FinalLoadJD is set.
        If CheckNewEvent(Timestamp, False) = False And FinalLoadJD = False Then Exit Sub

        Dim Materials As Object = JEntry("Materials")

        Dim names = New List(Of String)
        Dim count = New List(Of Integer)

        Try
            If Not IsNothing(Materials) Then
                For i As Integer = 0 To Materials.count - 1
                    ' names(i) and count(i) stay aligned with the loop index, so each name is
                    ' looked up through Cargo_FindGoodID.
                    names.Add(TranslateNames_EDtoVELRELIN(UCase(Materials(i)("Name"))))
                    count.Add(Materials(i)("Count"))

                    Dim searchtext As Integer = Cargo_FindGoodID(names(i))
                    IsMaterial = False
                    For j = 0 To AzCargoMats - 1
                        ' Rows match on the ID in column 1. The count is subtracted and clamped at
                        ' zero, so holding 3 and using 5 leaves 0, and the row stays in the array.
                        If Ar_CargoMats(j, 1) = searchtext Then
                            Ar_CargoMats(j, 3) -= count(i)
                            If Ar_CargoMats(j, 3) <= 0 Then Ar_CargoMats(j, 3) = 0
                            Exit For
                        End If
                    Next j
                Next i
            End If

            ' Exiting inside the Try skips the panel refresh when the cargo panel is off or during
            ' start.
            If Show_Cargo = False Or VELRELIN_start = True Then Exit Sub
            Panel_Cargo.Filter_MATERIAL()
            Panel_Cargo.Show_MATERIAL()
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Sub

    Public Sub Event_TechnologyBroker()

        If CheckNewEvent(Timestamp, False) = False And FinalLoadJD = False Then Exit Sub

        ' This second guard also skips the event during start unless FinalLoadJD is set.
        If VELRELIN_start = True And FinalLoadJD = False Then Exit Sub

        Dim LastState As String = UCase(JEntry("BrokerType"))

        Dim Commodities As Object = JEntry("Commodities")
        Dim Materials As Object = JEntry("Materials")

        ' All broker processing needs a known market; a MarketID of 0 does nothing.
        If Not Current.MarketID = 0 Then
            Dim Mats_Count As Integer
            Dim Mats_Name As String

            AddData_MarketData(Current.MarketID)
            ' Column 35 is set to 1 for HUMAN and 2 for GUARDIAN. The system counter in column 23
            ' rises only when the old value was 0, so switching from 1 to 2 does not count twice.
            If LastState = "HUMAN" And MarketData(35) <> 1 Then
                If MarketData(35) = 0 Then Ar_SystemContent(Current.StarID, 23) += 1
                MarketData(35) = 1
                DB_RegMarkets_ModEntry()
                Ar_DBRegMarkets(Current.MarketID, 35) = 1
            End If
            If LastState = "GUARDIAN" And MarketData(35) <> 2 Then
                If MarketData(35) = 0 Then Ar_SystemContent(Current.StarID, 23) += 1
                MarketData(35) = 2
                DB_RegMarkets_ModEntry()
                Ar_DBRegMarkets(Current.MarketID, 35) = 2
            End If

            If Not IsNothing(Commodities) Then
                ' Commodities only raise a report here; no cargo array is changed.
                If EveRep.Cargo = True Then Panel_EventReporter.EventBar(CheckLang("CARGO UNLOADED"), 3, 2, 1000)
            End If

            If Not IsNothing(Materials) Then
                For i As Integer = 0 To Materials.count - 1
                    Mats_Name = TranslateNames_EDtoVELRELIN(UCase(Materials(i)("Name")))
                    Mats_Count = Materials(i)("Count")
                    Cargo_FindGoodID(Mats_Name)
                    ' Maps the translated name, found in column 3 of Ar_Materials, to column 2,
                    ' which is the column Ar_CargoMats rows compare against.
                    For j = 1 To AzMaterials
                        If Mats_Name = UCase(Ar_Materials(j, 3)) Then
                            Mats_Name = UCase(Ar_Materials(j, 2))
                            Exit For
                        End If
                    Next j
                    For j = 0 To AzCargoMats - 1
                        If Mats_Name = Ar_CargoMats(j, 2) Then
                            ' When the trade uses up the held amount, the row is tagged 9999 in
                            ' column 1 and the array is sorted on that column so the row moves
                            ' last, then the array is shrunk by one. For example, 3 rows become 2
                            ' rows with indices 0 to 1. Removing the only row resets the array to
                            ' one empty row.
                            If Ar_CargoMats(j, 3) - Mats_Count <= 0 Then
                                Ar_CargoMats(j, 1) = 9999
                                If AzCargoMats > 1 Then ArrSort(1, Ar_CargoMats, AzCargoMats - 1)
                                AzCargoMats -= 1
                                If AzCargoMats < 1 Then
                                    ReDim Ar_CargoMats(0 To 0, 0 To 5)
                                    Exit For
                                End If
                                ReDimEx(Ar_CargoMats, AzCargoMats - 1, 5)
                                Exit For
                            End If
                            ' A partial use just subtracts and keeps the row.
                            Ar_CargoMats(j, 3) -= Mats_Count
                            Exit For
                        End If
                    Next j
                Next i
                If EveRep.Cargo = True Then Panel_EventReporter.EventBar(CheckLang("MATERIAL REMOVED"), 3, 2, 1000)
            End If

            If Show_Cargo = True Then
                If Not IsNothing(Materials) Then
                    Panel_Cargo.Filter_MATERIAL()
                    Panel_Cargo.Show_MATERIAL()
                End If
                If Not IsNothing(Commodities) Then
                    Panel_Cargo.Filter_Cargo()
                    Panel_Cargo.Show_Cargo()
                End If
            End If

        End If

    End Sub

    Public Sub Event_Touchdown()

        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        ' A touchdown while docked is ignored.
        If Current.ShipState = CL_Docked Then Exit Sub

        Dim LastState As String = CL_Landed

        Dim PlayerControlled As Boolean = JEntry("PlayerControlled")

        Dim Jump_Location As String = UCase(JEntry("StarSystem"))
        Dim Jump_ID64 = Convert.ToInt64(CStr(JEntry("SystemAddress")))

        Dim Jump_Body As String = UCase(JEntry("Body"))
        Dim Jump_BodyID As Integer = JEntry("BodyID")

        ' Only a player-controlled touchdown changes the ship state and clears the market;
        ' otherwise only the location fields below are updated.
        If PlayerControlled = True Then
            CL_LastShipState = Current.ShipState
            Current.MarketID = 0
            Current.MarketName = ""
            Current.ShipState = LastState
            If EveRep.Flight = True Then
                Panel_EventReporter.EventBar(CheckLang("TOUCHDOWN"), 3, 0, 1000)
                Panel_EventReporter.EventBar(CheckLang("POSITION COORDINATES"), 3, 0, 1000)
                ' The coordinates come from Current as already stored; this handler does not read
                ' them from the entry.
                Panel_EventReporter.EventBar(CheckLang("LATITUDE") & ": " & Current.Latitude & "°", 3, 0, 1000)
                Panel_EventReporter.EventBar(CheckLang("LONGITUDE") & ": " & Current.Longitude & "°", 3, 0, 1000)
            End If
        End If

        If Not IsNothing(Jump_Location) Then Current.StarName = Jump_Location
        If Not IsNothing(Jump_Body) Then Current.BodyName = Jump_Body
        ' A BodyID of 0 keeps the previous ID.
        If Not Jump_BodyID = 0 Then Current.BodyID = Jump_BodyID

    End Sub

    Public Sub Event_UnderAttack()

        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        ' The warning is raised on every new attack event while no hide key is set, even when
        ' auto-hide is off.
        If HK_Hide = 0 Then Panel_EventReporter.EventBar(CheckLang("HIDE/SHOW UI KEY NOT SELECTED!"), 0, 0, 1000)

        ' Auto-hide acts only when it is enabled and the UI is not already auto-hidden.
        If AutoHide_UI = False Or Auto_Main_hide = True Then Exit Sub

        If ClassicUI = True Then
            ' The UI is hidden only outside start, while the panel is visible and Main_Hide is not
            ' set.
            If VELRELIN_start = False And Panel_Classic.Visible = True And Main_Hide = False Then
                Hide_MainUI()
                Auto_Main_hide = True
            End If
            Exit Sub
        End If
        If VELRELIN_start = False And Panel_MainUI.Visible = True And Main_Hide = False Then
            Hide_MainUI()
            Auto_Main_hide = True
        End If

    End Sub

End Module
