''' <summary>
''' Detects and applies schema upgrades to the program's SQLite databases, which are split between
''' the application folder and the player's folder. Upgrade_Check counts each table through
''' SQLite_Import_Count and compares the resulting dataCount with the upper bound of the matching
''' data array; any shortfall calls Set_Upgrade, which raises the shared Upgrade_required flag.
''' Upgrade1 repeats the same comparisons, adds the missing columns, reloads the affected data and
''' clears the flag only once every step has succeeded. RemoveInvalidDatabaseEntries separately
''' deletes stale cartography-body and faction-history rows.
''' </summary>
Module MD_Upgrade
    Public Sub Upgrade_Check()
        Try
            Dim I As Long
            ' Each table is checked in its own Try, so a missing or unreadable database shows a
            ' message but does not stop the remaining checks. Example: if dataCount comes back as
            ' 15 and UBound(MarketData) is 17, the markets table is flagged for upgrade.
            Try ' available in V1.0.10
                SQLite_Import_Count(AppPath & "\DB\VELRELIN_RMarkets.db", "Markets", True)
                If dataCount < UBound(MarketData) Then Set_Upgrade()
            Catch ex As Exception
                MessageBox.Show("Error while checking VELRELIN database (RMarkets): " & ex.Message, "DATABASE CHECK")
            End Try
            Try ' available in V1.0.10
                SQLite_Import_Count(AppPath & "\DB\VELRELIN_Stars.db", "Stars", True)
                If dataCount < UBound(StarData) Then Set_Upgrade()
            Catch ex As Exception
                MessageBox.Show("Error while checking VELRELIN database (Stars): " & ex.Message, "DATABASE CHECK")
            End Try

            Try ' available in V1.2.0.3
                SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_Missions.db", "Missions", True)
                If dataCount < UBound(MissionData) Then Set_Upgrade()
            Catch ex As Exception
                MessageBox.Show("Error while checking VELRELIN database (Missions): " & ex.Message, "DATABASE CHECK")
            End Try
            Try ' available in V1.4.0.2
                SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_Missions.db", "MissionHistory", True)
                If dataCount < UBound(MissionHistoryData) Then Set_Upgrade()
            Catch ex As Exception
                MessageBox.Show("Error while checking VELRELIN database (Missions): " & ex.Message, "DATABASE CHECK")
            End Try

            Try ' available in V1.5.0.3
                SQLite_Import_Count(AppPath & "\DB\VELRELIN_Cartography.db", "CartoStars", True)
                If dataCount < UBound(CartoStarData) Then Set_Upgrade()
            Catch ex As Exception
                MessageBox.Show("Error while checking VELRELIN database (Cartography): " & ex.Message, "DATABASE CHECK")
            End Try
            Try ' available in V1.5.0.3
                SQLite_Import_Count(AppPath & "\DB\VELRELIN_Cartography.db", "CartoBodies", True)
                If dataCount < UBound(CartoBodyData) Then Set_Upgrade()
            Catch ex As Exception
                MessageBox.Show("Error while checking VELRELIN database (Cartography): " & ex.Message, "DATABASE CHECK")
            End Try

            Try ' available in V1.1.1.2
                SQLite_Import_Count(AppPath & "\DB\VELRELIN_Locations.db", "Store", True)
                If dataCount < UBound(LocationData) Then Set_Upgrade()
            Catch ex As Exception
                MessageBox.Show("Error while checking VELRELIN database (Locations): " & ex.Message, "DATABASE CHECK")
            End Try

            Try ' available in V1.6.0.0
                SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_Explorations.db", "Routes", True)
                If dataCount < UBound(RouteData) Then Set_Upgrade()
            Catch ex As Exception
                MessageBox.Show("Error while checking VELRELIN database (Explorations): " & ex.Message, "DATABASE CHECK")
            End Try

            ' The cash-history table has no definition array to compare against, so it is tested
            ' against a fixed count of 20.
            Try ' available in 1.6.0.3 / cash history

                SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_History.db", "History_Cash", True)
                If dataCount < 20 Then Set_Upgrade()
            Catch ex As Exception
                MessageBox.Show("Error while counting VELRELIN database (History): " & ex.Message, "DATABASE CHECK")
            End Try
            ' This scans the loaded history rows 1 to azHistory. dataCount here still holds the
            ' History_Cash count from the block above. A null in column 17 flags the upgrade and
            ' ends the scan; column 18 is tested only when that count is above 17.
            Try ' available in 1.6.0.3 / cash history
                If azHistory > 0 Then
                    For I = 1 To azHistory
                        If IsDBNull(Ar_History(I, 17)) Then
                            Set_Upgrade()
                            Exit For
                        ElseIf dataCount > 17 AndAlso IsDBNull(Ar_History(I, 18)) Then
                            Set_Upgrade()
                        End If
                    Next
                End If
            Catch ex As Exception
                MessageBox.Show("Error while checking VELRELIN database (History): " & ex.Message, "DATABASE CHECK")
            End Try

        Catch ex As Exception
            MsgBox("Your database is not compatible with this version of VELRELIN!" & vbLf & vbLf & "Please reinstall VELRELIN and use the launcher to transfer your old database to the new installation.", MsgBoxStyle.Critical, "DATABASE INCOMPATIBLE")
        End Try
    End Sub
    ''' <summary>
    ''' This only ever sets the flag to True. Upgrade1 is the routine in this module that resets it.
    ''' </summary>
    Public Sub Set_Upgrade()
        Upgrade_required = True
    End Sub
    Public Sub RemoveInvalidDatabaseEntries()
        DB_CartoBodies_DelEntries()
        DB_FactionHistory_DelEntries_Outdated()
    End Sub
    ''' <summary>
    ''' The launcher button is blanked and the standby animation is shown first, and DoEvents lets
    ''' the form repaint before the database work blocks the UI thread.
    ''' </summary>
    Public Sub Upgrade1()
        Dim updFlag As Boolean = False
        With VELRELIN_Launcher_UI
            .BTN_LaunchVELRELIN.BackColor = Color.Black
            .BTN_LaunchVELRELIN.ForeColor = VELRELIN_Color
            .BTN_LaunchVELRELIN.Text = ""
            .StandbyGif.Visible = True
        End With
        Application.DoEvents()

        ' A single Try wraps every step. An exception stops all later tables from being upgraded
        ' and leaves Upgrade_required set, so the upgrade is still pending afterwards.
        Try
            SQLite_Import_Count(AppPath & "\DB\VELRELIN_RMarkets.db", "Markets", True)
            ' One added column may not close the gap, so the table is counted again. If it is
            ' still short, the second column routine runs before the markets are re-imported.
            If dataCount < UBound(MarketData) Then
                DB_RegMarkets_AddColumn()
                SQLite_Import_Count(AppPath & "\DB\VELRELIN_RMarkets.db", "Markets", True)
                If dataCount < UBound(MarketData) Then DB_RegMarkets_AddColumn_TDM()
                updFlag = True
            End If
            If updFlag Then DB_RegMarkets_IMPORT()
            ' updFlag is reset after each table, so a later table is only reloaded when its own
            ' columns were added.
            updFlag = False

            SQLite_Import_Count(AppPath & "\DB\VELRELIN_Locations.db", "Store", True)
            If dataCount < UBound(LocationData) Then
                DB_Locations_AddColumn()
                updFlag = True
            End If
            If updFlag Then SQLite_Import(AppPath & "\DB\VELRELIN_Locations.db", "Store")
            updFlag = False

            SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_Missions.db", "Missions", True)
            If dataCount < UBound(MissionData) Then
                DB_Missions_AddColumn()
                updFlag = True
            End If
            If updFlag Then SQLite_Import(Player.Folder & "\DB\VELRELIN_Missions.db", "Missions")
            updFlag = False

            SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_Missions.db", "MissionHistory", True)
            If dataCount < UBound(MissionHistoryData) Then
                DB_MissionHistory_AddColumn()
                updFlag = True
            End If
            If updFlag Then SQLite_Import(Player.Folder & "\DB\VELRELIN_Missions.db", "MissionHistory")
            updFlag = False

            SQLite_Import_Count(AppPath & "\DB\VELRELIN_Stars.db", "Stars", True)
            If dataCount < UBound(StarData) Then
                DB_StarSystems_AddColumn()
                ' This second count reads the star file in the TDM folder, not the database. It
                ' decides whether the TDM-specific column routine is needed before the stars are
                ' imported.
                SQLite_Import_Count(AppPath & "\TDM\VELRELIN_Stars.tdm", "Stars", True)
                If dataCount < UBound(StarData) Then DB_StarSystems_AddColumn_TDM()
                DB_StarSystems_IMPORT()
            End If
            updFlag = False

            SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_History.db", "History_Cash", True)
            If dataCount < 20 Then
                DB_CashHistory_AddColumn()
                updFlag = True
            End If
            ' updFlag is not reset after this block. It is not read again before the reset further
            ' down, so the cartography and route steps do not depend on it.
            If updFlag Then SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "History_Cash")

            SQLite_Import_Count(AppPath & "\DB\VELRELIN_Cartography.db", "CartoStars", True)
            ' The cartography tables are reloaded through their own import routines rather than
            ' SQLite_Import.
            If dataCount < UBound(CartoStarData) Then
                DB_CartoStars_AddColumn()
                IMP_Cartography_Stars()
            End If
            SQLite_Import_Count(AppPath & "\DB\VELRELIN_Cartography.db", "CartoBodies", True)
            If dataCount < UBound(CartoBodyData) Then
                DB_CartoBodies_AddColumn()
                IMP_Cartography_Planets()
            End If

            SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_Explorations.db", "Routes", True)
            ' The routes table only gets its column added here, with no reload afterwards.
            If dataCount < UBound(RouteData) Then
                DB_ExplorationFlightPlan_AddColumn()
            End If
            updFlag = False

            ' This line is reached only when every step above finished without an exception.
            Upgrade_required = False
        Catch ex As Exception
            MsgBox("Upgrade failed!" & vbNewLine & " Error Message: " & ex.Message)
        End Try

        ' The standby animation is hidden whether the upgrade succeeded or failed. The button's
        ' colours and empty text set at the start are not restored here.
        VELRELIN_Launcher_UI.StandbyGif.Visible = False
        Application.DoEvents()
    End Sub
End Module
