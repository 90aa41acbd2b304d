' Tracks the commander's missions from journal events in the table Ar_Missions, which holds
' AzMissions rows and uses columns 1 to 27, with column 1 the mission ID and column 22 the expiry.
' Event_Missions checks that table against the journal's Active, Failed and Complete lists: it
' finalises missions that ended and rewrites the expiry of those still running.
' Event_MissionAccepted adds one row, copies it into the MissionData buffer and stores it through
' DB_Missions_AddEntry, then refreshes the destination, the shopping list and the panels. Both
' handlers stop at once when CheckNewEvent rejects the event's Timestamp, and MissionData must be
' filled before any DB_Missions call.
Partial Module MD_Journal

    Sub Event_Missions()

        ' Skips the whole event when CheckNewEvent does not accept the Timestamp, so the table is
        ' not checked against stale data.
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim Active = JEntry("Active")
        Dim Failed = JEntry("Failed")
        Dim Complete = JEntry("Complete")

        Dim myID As String
        Dim eTime As Double
        Dim found As Boolean
        Dim Innactive As New List(Of String)

        ' First we process Completed and Failed Flags
        If Failed.count > 0 Then
            For k = 0 To Failed.count - 1
                myID = Failed(k)("MissionID").ToString
                ' Failed missions are finalised with the second flag False, and completed missions
                ' below with True.
                MC_Finialize_Mission(myID, False, False)
            Next
        End If

        If Complete.count > 0 Then
            For k = 0 To Complete.count - 1
                myID = Complete(k)("MissionID").ToString
                MC_Finialize_Mission(myID, True, False)
            Next
        End If

        'Upate Mission Timers
        If Active.count > 0 Then

            ' For each stored row, searches Active for a matching ID whose Expires is nonzero.
            ' Expires counts seconds from now, so a value of 3600 stores UtcNow plus one hour in
            ' column 22.
            For k = 0 To AzMissions - 1
                found = False
                'get update the expiry if Active

                For n = 0 To Active.count - 1
                    eTime = CInt(Active(n)("Expires"))
                    myID = Active(n)("MissionID").ToString
                    If Ar_Missions(k, 1) = myID And eTime <> 0 Then
                        found = True
                        Ar_Missions(k, 22) = Date.UtcNow.AddSeconds(eTime).ToString 'Expiration Time

                        ' DB_Missions_DelEntry and DB_Missions_AddEntry work from the MissionData
                        ' buffer, so the row is copied there first. Deleting and then adding
                        ' rewrites the stored record with the new expiry.
                        For k1 = 1 To UBound(MissionData)
                            MissionData(k1) = Ar_Missions(k, k1)
                        Next
                        DB_Missions_DelEntry()
                        DB_Missions_AddEntry()
                        ' Only the first matching Active entry is used for a row.
                        Exit For
                    End If
                Next

                ' A row is collected here when its ID is not in Active, or appears there only with
                ' Expires 0. All collected rows are finalised as completed once the scan has
                ' ended.
                If found = False Then
                    Innactive.Add(Ar_Missions(k, 1))
                End If
            Next

            For k = 0 To Innactive.Count - 1
                MC_Finialize_Mission(Innactive(k), True, False)
            Next
        Else
            ' An empty Active list only sets the row count to zero, and no mission is finalised.
            AzMissions = 0
        End If

    End Sub

#Region "Missions"

    ' { "timestamp":"2016-09-05T07:20:42Z", "event":"MissionAccepted", "Faction":"Valhalla", "Name":"Mission_TW_ValhallaServices_Mining", "LocalisedName":"Contracts with the $FactionName;", "TargetFaction":"Valhalla", "DestinationSystem":"Boquila", "DestinationStation":"Aulis Prospect", "Expiry":"2016-09-06T07:19:07Z", "Influence":"med", "Reputation":"med", "Reward":6052120, "Missions":[ { "MissionID":95574249, "Commodity":"$MiningFragment_Silicates_Name;", "Commodity_Localised":"Silicates", "Count":10 } ], "Donation":400000 }

    Sub Event_MissionAccepted()

        'DB record

        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        '{ "timestamp":"2018-08-05T15:36:08Z", "MissionID":582554256, "event":"MissionAccepted", "Faction":"EMPIRE OF LUPOPO", "Name":"Mission_MassacreWing_name", "LocalisedName":"Kill Empire of Lupopo ships$MISSIONUTIL_Interfix_MassacreWing_factions; in Unknown Federal Scout Area near Rocksda", "TargetType_Localised":"Federal ships", "TargetFaction":"Federation", "DestinationSystem":"Garnavil", "TargetFaction":"", "DestinationStation":"", "DestinationSettlement":"$EXT_PANEL_ColonisationShip;", "Expiry":"2018-08-08T16:03:00Z", "Wing":false, "Influence":"Low", "Reputation":"Low", "Reward":862485, "PassengerCount":1, "PassengerVIPs":false, "PassengerWanted":false, "PassengerType":"Tourist", "Target":"Gorgon squadrons", "TargetType":"FederationSquadronShips", "KillCount":30 }

        Dim SysName As String = UCase(JEntry("Name"))
        Dim MissionID As String = JEntry("MissionID")
        Dim MissionName As String = UCase(JEntry("LocalisedName")) 'COLLECT, DETLIVER, DONATE, DISABLE satelite, IODINE refine, etc. NO Counters - Mission Timers....
        Dim Faction As String = UCase(JEntry("Faction"))
        Dim Influence As String = UCase(JEntry("Influence"))
        Dim Reputation As String = UCase(JEntry("Reputation"))
        ' Both multiple-destination separators become ";". For example
        ' "ALPHA$MISSIONUTIL_MULTIPLE_FINAL_SEPARATOR;BETA" turns into "ALPHA;BETA", and only
        ' ALPHA is later used to find the star.
        Dim DestSystem As String = Replace(Replace(UCase(JEntry("DestinationSystem")), "$MISSIONUTIL_MULTIPLE_FINAL_SEPARATOR;", ";"), "$MISSIONUTIL_MULTIPLE_INNER_SEPARATOR;", ";")
        Dim DestStation As String = UCase(JEntry("DestinationStation"))
        Dim Reward As Decimal = JEntry("Reward")

        Dim Expires As Date

        Try
            ' If ConvertDate throws, Expires keeps the default Date value. An empty Expiry is then
            ' replaced with Timestamp plus 24 hours below.
            Expires = ConvertDate(JEntry("Expiry"))
        Catch e As Exception
        End Try

        Dim Expires_Str As String = UCase(JEntry("Expiry"))
        Dim TarSystem As String = UCase(JEntry("Target"))
        Dim TarSystemType As String = UCase(JEntry("TargetType_Localised"))
        Dim TarFaction As String = UCase(JEntry("TargetFaction"))
        Dim Amount As Integer = JEntry("Count")
        Dim KillCount As Integer = JEntry("KillCount")
        Dim Psngrs As Integer = JEntry("PassengerCount")
        Dim VIP As Boolean = JEntry("PassengerVIPs")
        Dim Wanted As Boolean = JEntry("PassengerWanted")
        Dim PsngrType As String = UCase(JEntry("PassengerType"))
        Dim Commodity As String = UCase(JEntry("Commodity"))
        Dim Commodity_Loc As String = TranslateNames_EDtoVELRELIN(UCase(JEntry("Commodity_Localised")))

        ' Missions without an expiry get a 24h time limit
        If Expires_Str = "" Then Expires = Timestamp.AddHours(24)

        ' An event already past its expiry is a replay of an old acceptance. If the history holds
        ' the same ID with the same expiry, that mission was already handled, so nothing is added.
        If Timestamp > Expires Then
            For k = 0 To AzMissionHistory - 1
                If Ar_MissionHistory(k, 1) = MissionID And ConvertDate(Ar_MissionHistory(k, 22)) = Expires Then
                    Exit Sub
                End If
            Next
        End If

        ' A mission ID that already has a row is never added twice.
        For k = 0 To AzMissions - 1
            If Ar_Missions(k, 1) = MissionID Then
                Exit Sub
            End If

        Next

        'regular statement processing
        Dim StarID As Integer

        ' Altruism missions use the current star, and they fill an empty destination system or
        ' station with the current location.
        If SysName.Contains("ALTRUISM") Then
            StarID = Current.StarID
            If DestSystem = "" Then DestSystem = Current.StarName
            If DestStation = "" Then DestStation = Current.MarketName

        Else

            If DestSystem = "" Then
                StarID = Current.StarID
                ' With no destination system, the star name comes from the star database row for
                ' the current star, and the station falls back to the current market.
                DestSystem = Ar_DBStars(Current.StarID, 2) ' StarName
                If DestStation = "" Then DestStation = Current.MarketName
            Else
                If DestSystem.Contains(";") Then
                    ' Only the first system of a list is looked up. For "ALPHA;BETA", InStr
                    ' returns 6, so Left takes 5 characters and the lookup uses "ALPHA".
                    StarID = Stars_FindID(Left(DestSystem, InStr(DestSystem, ";") - 1), 0)
                Else
                    StarID = Stars_FindID(UCase(DestSystem), 0)
                End If

            End If
        End If

        ' Grows the table by one row. The first row is allocated with ReDim and later rows go
        ' through ReDimEx. Column bounds follow UBound(MissionData), so each row lines up with the
        ' buffer.
        AzMissions += 1
        If AzMissions = 1 Then
            ReDim Ar_Missions(AzMissions - 1, UBound(MissionData))
        Else
            ReDimEx(Ar_Missions, AzMissions - 1, UBound(MissionData))
        End If

        Dim Cargo As Integer = Cargo_FindGoodID(Commodity_Loc) ' if good is not matched we just return the enitial value

        ' Cargo_FindGoodID gives 0 when no good matches, which counts as False here. The database
        ' name is used only for a matched good.
        If Cargo Then
            Ar_Missions(AzMissions - 1, 11) = Ar_DBGoods(Cargo, 2) ' 2 Good Name
        Else
            Ar_Missions(AzMissions - 1, 11) = Commodity_Loc ' good not matched, using full name
        End If

        Ar_Missions(AzMissions - 1, 1) = MissionID
        Ar_Missions(AzMissions - 1, 2) = MissionName

        ' Chain, scan and start-zone missions take their icon from the localised name rather than
        ' the internal one.
        If SysName.Contains("CHAIN_") = True Or SysName.Contains("_SCAN") = True Or SysName.Contains("STARTZONE") = True Then 'special exceptions

            Ar_Missions(AzMissions - 1, 3) = GetMissionIconID(MissionName) 'Mission Counter Only get ICON ID
        Else
            Ar_Missions(AzMissions - 1, 3) = GetMissionIconID(SysName) ' mission classification - Different Mission Types, Drop/Collect, Kill..
        End If

        Ar_Missions(AzMissions - 1, 4) = DestSystem
        Ar_Missions(AzMissions - 1, 5) = StarID
        Ar_Missions(AzMissions - 1, 6) = DestStation
        ' Looks up the market ID from the final destination system and station, after the
        ' fallbacks above.
        Ar_Missions(AzMissions - 1, 7) = Query_Get_MarketID(DestSystem, DestStation)
        Ar_Missions(AzMissions - 1, 8) = Faction
        Ar_Missions(AzMissions - 1, 9) = Influence
        Ar_Missions(AzMissions - 1, 10) = Reputation
        Ar_Missions(AzMissions - 1, 12) = Amount
        Ar_Missions(AzMissions - 1, 13) = TarSystem
        Ar_Missions(AzMissions - 1, 14) = TarSystemType
        Ar_Missions(AzMissions - 1, 15) = TarFaction
        Ar_Missions(AzMissions - 1, 16) = KillCount
        Ar_Missions(AzMissions - 1, 17) = Psngrs
        Ar_Missions(AzMissions - 1, 18) = VIP
        Ar_Missions(AzMissions - 1, 19) = Wanted
        Ar_Missions(AzMissions - 1, 20) = PsngrType
        Ar_Missions(AzMissions - 1, 21) = ""
        Ar_Missions(AzMissions - 1, 22) = Expires.ToString
        Ar_Missions(AzMissions - 1, 23) = Timestamp.ToString ' this time is used to upate existing mission or delete finalized mission (same time, same ID, - remove)
        Ar_Missions(AzMissions - 1, 24) = Current.StarName
        Ar_Missions(AzMissions - 1, 25) = Current.StarID
        Ar_Missions(AzMissions - 1, 26) = "" ' Used for Supercruse Mission Expiration


        Ar_Missions(AzMissions - 1, 27) = Reward

        'Add new Mission to DB, ONLY higher function for data
        For k = 1 To UBound(Ar_Missions, 2)
            ' Copies columns 1 to the last into MissionData, because DB_Missions_AddEntry reads
            ' the new record from that buffer. Column 0 is not copied.
            MissionData(k) = Ar_Missions(AzMissions - 1, k)
        Next

        DB_Missions_AddEntry()

        If SysName.Contains("COLLECT") And Cargo Then
            ' Collect missions with a matched good add their Amount to the shopping panel.
            Panel_Shopping.AddCommodity(Cargo, Amount)
        End If

        ' All destination and UI updates are skipped while VELRELIN_start is True.
        If VELRELIN_start = False Then
            If ShipDestination.Filter.Missions Then
                ShipDestination.Mode.Mission = True
                ' The argument AzMissions is the 1-based number of the new row, which is the last
                ' row before sorting.
                ShipDestination.Set_Destination_Mission(AzMissions)

                If ShipDestination.Destination.StationID Then

                    ' check if there are other missions with same destination added in this stetup
                    Dim CargoAmount As Integer

                    ' Adds up column 12 over every row with the same icon type, star and station,
                    ' the new row included. For example, rows needing 10 and 6 units report 16.
                    For i = 0 To AzMissions - 1
                        If Ar_Missions(i, 3) = Ar_Missions(AzMissions - 1, 3) And Ar_Missions(i, 5) = ShipDestination.Destination.StarID And Ar_Missions(i, 6) = DestStation Then
                            CargoAmount += Ar_Missions(i, 12)
                        End If
                    Next

                    If CargoAmount > 0 And EveRep.Missions Then
                        Panel_EventReporter.EventBar(CheckLang("CARGO SPACE REQUIRED: " & CargoAmount), 3, 2, 1000)
                    End If

                End If
            End If

            ' Sort Missions
            If AzMissions > 1 Then ArrSort(UBound(Ar_Missions, 2), Ar_Missions, AzMissions - 1)
            ' The sort moves rows, so the destination set above follows the new mission to its row.
            If ShipDestination.Filter.Missions Then
                For i = 0 To AzMissions - 1
                    ' The destination stores a 1-based row number, so the row index i is stored as
                    ' i + 1.
                    If Ar_Missions(i, 1) = MissionID Then ShipDestination.Destination.MissionID = i + 1
                Next
            End If

            If VIP Then
                Panel_EventReporter.EventBar(CheckLang("PASSENGER") & " " & CheckLang("SECURITY") & " " & CheckLang("CHECK") & ":", 1, 0, 1000)

                If Wanted Then
                    Panel_EventReporter.EventBar(CheckLang("PASSENGER") & " " & CheckLang("WANTED"), 0, 3, 2000)
                Else
                    Panel_EventReporter.EventBar(CheckLang("NO") & " " & CheckLang("CRIME") & " " & CheckLang("WARNING"), 2, 0, 1000)
                End If

            End If


            ' Refreshes the mission indicators of whichever UI is active, classic or icon.
            If ClassicUI Then Panel_Classic.Check_Missions_ClassicUI() Else Panel_MainUI.Check_Missions_IconUI()

            Panel_Missions.Sort_Missions()
            Panel_Missions.Show_Missions()

            If VELRELIN_start = False AndAlso SysName.Contains("DELIVERY") Then
                ' Delivery missions also report that cargo was loaded, when cargo reports are
                ' enabled.
                If EveRep.Cargo Then Panel_EventReporter.EventBar(CheckLang("CARGO LOADED"), 3, 2, 1000)
            End If

        End If

    End Sub

#End Region

End Module
