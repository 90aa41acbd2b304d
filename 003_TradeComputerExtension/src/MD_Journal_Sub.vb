' Handles arrival in a star system: the current system is matched to a row of the star database,
' added or updated there, and checked against the duplicate-name table. After that the exploration
' log and the trade and location figures are refreshed, the waypoint and navigation panels are
' redrawn, the destination is cleared and the HUD is updated. Check_StarSystem is the entry point;
' it calls Add_NewStarSystem when the lookup returns 0, then Check_DuplicateStar, which may
' replace Current.StarID. State is shared through Current, Ar_DBStars, AzDBStars, StarData and the
' panel flags, and Current.LastStarID decides whether a call does any work at all.
Partial Module MD_Journal_Sub

    Private ScanningLocationsReady As Boolean = True

    Public Sub Check_StarSystem()

        ' An empty star name makes the whole call do nothing.
        If Not Current.StarName = "" Then

            '#Get Star Data

            Current.StarID = Stars_FindID(Current.StarName, Current.SystemAddress) '---> Function searches for starsystem using SystemAdress or unique journal name creation

            ' Only a repeat of the last processed, known system is skipped. An ID of 0 means the
            ' system was not found, so it always falls through and gets added, even when
            ' LastStarID is also 0.
            If Current.StarID = Current.LastStarID And Not Current.StarID = 0 Then
                'Same
            Else

                'New/Unknown Star System
                If Current.StarID = 0 Then Add_NewStarSystem() Else Update_Star(Current.StarID)
                ' Runs after the add or update, so it can point Current.StarID at the stored row
                ' of a same-named system at the same coordinates.
                Check_DuplicateStar()

                ' During startup this block runs only once FinalLoadJD is set. The exploration
                ' part also requires VELRELIN_start to be off.
                If Not (VELRELIN_start And Not FinalLoadJD) Then
                    '#Exploration
                    If Player.ExplorationActive And Not VELRELIN_start And ShipState.PlayerInShip Then
                        ' The last row of Ar_Exploration is the one examined. Column 17 selects
                        ' the branch: above 0 is running, 0 is inactive, and any other value stops
                        ' the exploration. Column 2 is compared against star IDs.
                        Ar_Exploration = Get_ExplorationData(Player.ExplorationName)
                        'UBound,17 (JumpInStar system will add value into it) shows whether the exploration is active or inactive
                        If Ar_Exploration(UBound(Ar_Exploration), 17) > 0 Then
                            If Ar_Exploration(UBound(Ar_Exploration), 2) <> Current.StarID Then
                                ' ExploreData(4) is filled with the distance from the
                                ' exploration's star before Update_Exploration is called.
                                ExploreData(4) = GetStarDistance(Current.StarID, Ar_Exploration(UBound(Ar_Exploration), 2)) 'if active find star distance
                                Update_Exploration()                                                                       'update star data
                            End If
                        ElseIf Ar_Exploration(UBound(Ar_Exploration), 17) = 0 Then
                            ' An inactive exploration is started only when the player is in its
                            ' recorded star system, with the distance reset to 0.
                            If Ar_Exploration(UBound(Ar_Exploration), 2) = Current.StarID Then 'find same star system and activates it(if exploration inactive)
                                ExploreData(4) = 0
                                Start_Exploration()
                            End If
                        Else
                            Stop_Exploration()
                        End If
                        ' Checked again after the branch above rather than reusing the earlier
                        ' test.
                        If Player.ExplorationActive Then
                            Dim ScanObjectsList As List(Of String) = Get_ScanObjects(Current.StarName)
                            If ScanObjectsList.Count > 0 Then
                                For i As Integer = 0 To ScanObjectsList.Count - 1
                                    ' Each entry is split on ";" and fields 0 to 5 are used: name,
                                    ' planet class, terraformable, distance, scan value and
                                    ' mapping value.
                                    Dim Values() As String = ScanObjectsList(i).Split(CType(";", Char))
                                    ' A body is appended to the column 7 text only when its name
                                    ' is not already in that text and FindDuplicate_CartoBodies
                                    ' reports no duplicate.
                                    If Not Ar_DBStars(Current.StarID, 7).ToString.Contains(Values(0)) And Not FindDuplicate_CartoBodies(Current.StarID, Values(0)) Then
                                        ' The line break is added only between entries, so the
                                        ' text never begins with an empty line.
                                        If Ar_DBStars(Current.StarID, 7) <> "" Then Ar_DBStars(Current.StarID, 7) &= vbCrLf
                                        Ar_DBStars(Current.StarID, 7) &= "++++++++++++++++++++++++++++++++++++++++++++++" & vbCrLf
                                        Ar_DBStars(Current.StarID, 7) &= CL_Name & ": " & Values(0) & vbCrLf
                                        ' With language ID 0 the class string is kept as given.
                                        ' Otherwise a match on the upper-cased Ar_LANG_PlanetClass
                                        ' column 2 takes the translation from Ar_PlanetClass
                                        ' column 2 + language ID; for example, language 1 reads
                                        ' column 3.
                                        If VELRELIN_LanguageID > 0 Then
                                            For n As Integer = 1 To AzPlanetClass
                                                If UCase(Ar_LANG_PlanetClass(n, 2)) = Values(1) Then
                                                    Values(1) = Ar_PlanetClass(n, 2 + VELRELIN_LanguageID)
                                                    Exit For
                                                End If
                                            Next
                                        End If
                                        Ar_DBStars(Current.StarID, 7) &= CL_Type & ": " & Values(1) & vbCrLf
                                        Ar_DBStars(Current.StarID, 7) &= CL_Terraformable & ": " & CheckLang(Values(2)) & vbCrLf
                                        ' Fields 3 to 5 go through CInt, so they must be numeric.
                                        ' "#,##0" groups thousands, so 12345 prints as 12,345 with
                                        ' the current culture's separator.
                                        Ar_DBStars(Current.StarID, 7) &= CL_Distance & ": " & Format(CInt(Values(3)), "#,##0") & " " & CL_ls & vbCrLf
                                        Ar_DBStars(Current.StarID, 7) &= CL_Scanned & ": " & Format(CInt(Values(4)), "#,##0") & " CR." & vbCrLf
                                        Ar_DBStars(Current.StarID, 7) &= CL_Mapped & ": " & Format(CInt(Values(5)), "#,##0") & " CR."
                                    End If
                                Next

                                ' Saving runs once after the loop, even when no new body was
                                ' appended.
                                AddData_StarData(Current.StarID)
                                DB_StarSystems_ModEntry()
                                Stars_ModEntry(Current.StarID)
                            End If
                        End If
                    End If

                    ' The bubble, market, discount and profit figures are recomputed for the new
                    ' system before the panels below are redrawn.
                    L0_Calc_StarSystem_Bubble()
                    L0_Calc_Region_Bubble()
                    L1_Calc_TradeStation_Bubble()
                    L1_Calc_Location_Bubble()
                    L1_GetURegMarkets()
                    L1_Calc_TradeStation_Discounts()
                    L1_Calc_TradeStation_Profits()

                    ' LastStarID is set only inside the startup guard. Until FinalLoadJD is set,
                    ' the test above keeps failing and every call repeats the add or update.
                    Current.LastStarID = Current.StarID
                    Current.LastBodyID = Current.BodyID

                    'Daten für Lokale Stationsliste 'Load SystemID 
                    SystemViewID = 0
                    POS_Loc_Mode = False

                    If PanelState.Waypoints_Loaded Then
                        Panel_Waypoints.Show_Waypoints()
                        Panel_Waypoints.Filter_Bookmarks()
                        Panel_Waypoints.Show_Bookmarks()
                    End If

                    If PanelState.Navigation_Loaded Then

                        Panel_Navigation.Create_Nav_StarSystemTable()
                        Panel_Navigation.StarSystemFilterchanged = True

                        ' The selected row and ID values are zeroed so the rebuilt navigation
                        ' tables do not keep a selection from the previous system.
                        SS_RowID = 0
                        SS_StarID = 0
                        MD_RowID = 0
                        MDD_Market_ID = 0
                        SL_RowID = 0
                        RG_RowID = 0

                        ' Only a visible panel is filtered and redrawn; a hidden one is just
                        ' rebuilt and flagged as changed.
                        If Panel_Navigation.Visible Then  'Reset Global Control Value for New Selection
                            'Calculate new Values
                            If Nav_StarSystems Then
                                Panel_Navigation.Filter_StarSystems()
                                Panel_Navigation.Show_StarSystems()
                            End If
                            If Nav_Markets Then
                                Panel_Navigation.Filter_Markets()
                                Panel_Navigation.Show_Markets()
                            End If
                            If Nav_Locations Then
                                Panel_Navigation.Filter_Locations()
                                Panel_Navigation.Show_Locations()
                            End If
                            If Nav_Region Then
                                Panel_Navigation.Filter_Region()
                                Panel_Navigation.Show_Region()
                            End If
                        End If
                    End If

                    'Destination WIdget
                    If ShipDestination.Destination.StarID = Current.StarID And ShipDestination.Destination.MissionID = 0 And ShipDestination.Destination.StationID = 0 And ShipDestination.Destination.LocationID = 0 And Not Player.ExplorationActive Then
                        ' The destination is cleared when it names only this star system, with no
                        ' mission, station or location, and no exploration is running.
                        ShipDestination.Clear_Destination()
                    End If

                    '#HUD
                    DES_Data_Update()
                    SendDestinationToFile()

                    If PanelState.Summary_Loaded Or PanelState.NewSummary_Loaded Then
                        ' The summary opens through a delayed timer, and only outside startup and
                        ' while the main window is not hidden.
                        If Fade_Summary And Not VELRELIN_start And Not Main_Hide Then
                            Close_Summary_cancel = False
                            SummaryOpenDelay.Start()
                            ChkEliteProcess()
                            ED_Activate()
                        End If
                    End If

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Fills StarData from Current, then either reuses the row found for the name "#EMPTY" or
    ''' appends a new row, and writes the row to storage.
    ''' </summary>
    Public Sub Add_NewStarSystem()

        '#Neues Sonnensystem in die Datenbank aufnehmen
        StarData(1) = Stars_FindID("#EMPTY", 0)

        Dim Check_SearchID As Boolean
        ' A lookup result of 0 means there is no reusable row, so the next index is used; for
        ' example, AzDBStars 1200 gives 1201.
        If StarData(1) = 0 Then StarData(1) = AzDBStars + 1 Else Check_SearchID = True

        UnknownStar = False
        StarData(2) = Current.StarName
        StarData(3) = Current.StarPosX
        StarData(4) = Current.StarPosY
        StarData(5) = Current.StarPosZ

        StarData(6) = 1
        StarData(7) = ""
        StarData(8) = 0
        StarData(9) = Current.SystemFaction
        StarData(10) = Current.SystemFactionState
        StarData(11) = Current.SystemGovernment
        StarData(12) = Current.SystemSecurity
        StarData(13) = Current.SystemEconomy
        StarData(14) = Current.SystemAllegiance
        StarData(15) = CStr(Current.SystemPopulation)
        ' Fix drops the time of day from the OLE Automation date, so only the whole day number is
        ' stored.
        StarData(16) = Fix(Date.UtcNow().ToOADate())
        StarData(17) = Current.PowerID
        StarData(18) = Current.SystemAddress
        StarData(19) = 1

        ' Current.StarID is set before either branch writes, so the store calls and later code all
        ' use the new row.
        Current.StarID = CInt(StarData(1))

        If Not Check_SearchID Then

            'Add New System
            AzDBStars += 1
            ' The array grows in steps of 500 rows; for example, AzDBStars 1201 against an upper
            ' bound of 1200 resizes it to 1701. Ar_SystemContent is resized only when JournalScan
            ' is off.
            If UBound(Ar_DBStars, 1) < AzDBStars Then
                ReDimEx(Ar_DBStars, AzDBStars + 500, UBound(StarData, 1))
                If Not JournalScan Then ReDimEx(Ar_SystemContent, AzDBStars + 500, UBound(Ar_SystemContent, 2))     'for water world 
            End If
            ' The append branch copies from column 1, including the ID. The reuse branch starts at
            ' column 2 and keeps the row's existing column 1.
            For n As Integer = 1 To UBound(Ar_DBStars, 2)
                Ar_DBStars(AzDBStars, n) = StarData(n)
            Next
            Stars_AddEntry(Current.StarID)
            DB_StarSystems_AddEntry()
        Else
            For n As Integer = 2 To UBound(Ar_DBStars, 2)
                Ar_DBStars(Current.StarID, n) = StarData(n)
            Next
            Stars_ModEntry(Current.StarID)
            DB_StarSystems_ModEntry()
        End If
        ' Zeroing the system-content row and showing the event-bar messages happen only when
        ' JournalScan is off.
        If Not JournalScan Then
            For i As Integer = 0 To UBound(Ar_SystemContent, 2)       'for system content part
                Ar_SystemContent(Current.StarID, i) = 0
            Next
            If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("NEW STAR SYSTEM DETECTED"), 3, 0, 1000)
            If EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("ADDED TO DATABASE"), 2, 0, 1000)
        End If
    End Sub

    Public Sub Check_DuplicateStar()

        ' GetID returns the first row whose column 3 equals the name, or 0 when the name is not
        ' listed. The loop then checks every row from that one to AzDuplicates.
        Dim CheckID As Integer = GetID(Current.StarName, Ar_Duplicates, AzDuplicates, 3)
        Dim Check_Double As Boolean = False
        If CheckID > 0 Then
            For i As Integer = CheckID To AzDuplicates
                If Current.StarName = Ar_Duplicates(i, 3) Then
                    ' All three coordinates must match exactly, and column 2 must not be DBNull,
                    ' before that ID replaces Current.StarID.
                    If Current.StarPosX = Ar_Duplicates(i, 4) And Current.StarPosY = Ar_Duplicates(i, 5) And Current.StarPosZ = Ar_Duplicates(i, 6) Then
                        If Not IsDBNull(Ar_Duplicates(i, 2)) Then
                            Current.StarID = CInt(Ar_Duplicates(i, 2))
                            Check_Double = True
                            Exit For
                        End If
                    End If
                End If
            Next
            ' When the name is listed but no row matched both position and ID, the duplicates
            ' table is modified and re-imported.
            If Check_Double = False Then
                DB_StarSystems_DuplicatesModEntry()
                IMP_Duplicates()
            End If
        End If

    End Sub

End Module
