' Handles game journal events from FSDTarget to LoadGame by reading fields of the current entry
' through JEntry. It updates shared state such as Current, CurrentShip, Player, Ar_DBStars,
' StarData and FSSSignals. Most handlers begin with CheckNewEvent(Timestamp, False) and stop when
' it returns false. Event_LeaveBody and Event_LoadGame instead move LastTimeStampProcessed forward
' themselves. While VELRELIN_start is set, several handlers skip their stored data and panel
' changes. Messages go to Panel_EventReporter.EventBar, mostly gated by the EveRep flag for their
' kind, and panels are refreshed only when visible.
Imports Newtonsoft.Json

Partial Module MD_Journal

    Sub Event_FSDTarget()
        If Not CheckNewEvent(Timestamp, False) Then Exit Sub
        Dim StN = UCase(JEntry("Name"))
        Dim STx = UCase(JEntry("StarClass"))
        Dim SA = Convert.ToInt64(CStr(JEntry("SystemAddress")))
        Dim STID = GetStarClassID(STx)
        ' Looks up the targeted star by its upper-cased name and system address. A result of 0
        ' means no match, so DES_Data_Update runs only for a known star.
        GameDES_StarID = MD_Tables.Stars_FindID(StN, SA)
        If GameDES_StarID = 0 Then
            Exit Sub
        End If
        DES_Data_Update()
    End Sub

    Sub Event_FSSAllBodiesFound()
        ' Events read while VELRELIN_start is set don't change stored exploration data or the panels.
        If Not CheckNewEvent(Timestamp, False) Or VELRELIN_start Then Exit Sub
        Dim StN = UCase(JEntry("SystemName"))
        Dim SA = Convert.ToInt64(CStr(JEntry("SystemAddress")))
        ' Column 6 of Ar_DBStars holds a level that this handler raises to 3 and
        ' Event_FSSDiscoveryScan raises to 2. The < 3 test keeps it from dropping or being
        ' rewritten: a system at 2 goes to 3, and one already at 3 is left alone. The event must
        ' also name the current system.
        If StN = Current.StarName And Ar_DBStars(Current.StarID, 6) < 3 Then
            ' StarData is filled from the star's row before column 6 is changed. It is then
            ' written back to the array, the star system database and the stars table.
            AddData_StarData(Current.StarID)
            StarData(6) = 3
            Ar_DBStars(Current.StarID, 6) = StarData(6)
            DB_StarSystems_ModEntry()
            Stars_ModEntry(Current.StarID)
            If EveRep.Scan Then
                Panel_EventReporter.EventBar(CL_StarSystem & " " & CheckLang("EXPLORATION") & " " & CL_Completed, 3, 0, 1000)
                Panel_EventReporter.EventBar(CheckLang("STATE OF KNOWLEDGE") & " " & CheckLang("UPDATED"), 3, 0, 1000)
            End If
            ' The star system list is redrawn only while its tab button shows VELRELIN_Color.
            If Panel_Navigation.Visible AndAlso Panel_Navigation.BTN_StarSystems.BackColor = VELRELIN_Color Then
                Panel_Navigation.Show_StarSystems()
                If Panel_Navigation.SSD_TXT_StarSystemName.Text.Contains(Current.StarName) Then
                    Panel_Navigation.Show_SS_Details(Current.StarID)
                End If
            End If
            If Panel_Summary.Visible Then
                Panel_Summary.UpdateSummaryData()
            End If
        End If
    End Sub

    Sub Event_FSSBodySignals()
        If Not CheckNewEvent(Timestamp, False) Or VELRELIN_start Then Exit Sub
        Dim BN = UCase(JEntry("BodyName"))
        Dim BID As Integer = CInt(CStr(JEntry("BodyID")))
        Dim SA As Int64 = Convert.ToInt64(CStr(JEntry("SystemAddress")))
        Dim Sig = JEntry("Signals")
        ' The Terraformable field of the last entry holds the star ID it was recorded under. When
        ' that differs from Current.StarID the list is cleared, so it only holds bodies of the
        ' current system.
        If FSSSignals.Count > 0 AndAlso CInt(FSSSignals(FSSSignals.Count - 1).Terraformable) <> Current.StarID Then FSSSignals.Clear()
        Dim Dupe As Boolean = False
        Dim D As Integer

        ' Finds an existing entry with the same body name. D then points at it, so new signals are
        ' appended there instead of creating a second entry.
        For i As Integer = 0 To FSSSignals.Count - 1
            If FSSSignals(i).BodyName = BN Then
                Dupe = True
                D = i
                Exit For
            End If
        Next

        If Not IsNothing(Sig) Then

            If EveRep.Scan Then
                Panel_EventReporter.EventBar(CheckLang("SIGNAL CONTACTS DETECTED"), 3, 0, 1000)
                Panel_EventReporter.EventBar(BN, 3, 0, 1000)
            End If

            If Not Dupe Then
                FSSSignals.Add(New CartoInfoClass)
                FSSSignals(FSSSignals.Count - 1).BodyName = BN
                FSSSignals(FSSSignals.Count - 1).Terraformable = Current.StarID
                D = FSSSignals.Count - 1
            End If

            ' Each signal becomes a line of count and name; for example, a Count of 3 gives "3 "
            ' followed by the upper-cased localised type. Lines after the first are joined with a
            ' newline. A repeated event for a body already listed appends its lines again.
            For Each s In Sig
                Dim TP = UCase(s("Type"))
                Dim TPL = UCase(s("Type_Localised"))
                Dim C = CInt(CStr(s("Count")))
                If FSSSignals(D).Signals = "" Then
                    FSSSignals(D).Signals &= C & " " & TPL
                Else
                    FSSSignals(D).Signals &= Environment.NewLine & C & " " & TPL
                End If
                If EveRep.Scan Then
                    Panel_EventReporter.EventBar(C & " " & TPL, 3, 0, 1000)
                End If
            Next
        End If

    End Sub

    Sub Event_FSSDiscoveryScan()
        If Not CheckNewEvent(Timestamp, False) Or VELRELIN_start Then Exit Sub
        Dim StN = UCase(JEntry("SystemName"))
        Dim SA = Convert.ToInt64(CStr(JEntry("SystemAddress")))
        ' Raises the level only from below 2 to 2. A system already at 2, or at 3 from
        ' Event_FSSAllBodiesFound, is not touched, so a later discovery scan cannot lower it.
        If StN = Current.StarName And Ar_DBStars(Current.StarID, 6) < 2 Then
            AddData_StarData(Current.StarID)
            StarData(6) = 2
            Ar_DBStars(Current.StarID, 6) = StarData(6)
            DB_StarSystems_ModEntry()
            If EveRep.Scan Then
                Panel_EventReporter.EventBar(CL_StarSystem & " " & CL_Scanned, 3, 0, 1000)
                Panel_EventReporter.EventBar(CheckLang("STATE OF KNOWLEDGE") & " " & CheckLang("UPDATED"), 3, 0, 1000)
            End If
        End If
    End Sub

    Sub Event_HeatDamage()
        If Not CheckNewEvent(Timestamp, False) Then Exit Sub
        If EveRep.Warning Then
            Panel_EventReporter.EventBar(CheckLang("HEAT DAMAGE DETECTED"), 0, 3, 1000)
        End If
    End Sub

    Sub Event_HeatWarning()
        If Not CheckNewEvent(Timestamp, False) Then Exit Sub
        If EveRep.Warning Then
            Panel_EventReporter.EventBar(CheckLang("HEAT WARNING"), 1, 3, 1000)
        End If
    End Sub

    Sub Event_HullDamage()
        If Not CheckNewEvent(Timestamp, False) Then Exit Sub
        If EveRep.Damage Then
            Dim Hlt As Double = TryCDec(JEntry("Health"), 0)
            ' Health is read as a fraction: below 1 down to 0.8 is small, below 0.8 down to 0.4 is
            ' medium, and below 0.4 is heavy. For example, 0.55 gives medium, and a value of 1 or
            ' above shows nothing.
            If Hlt < 1 And Hlt >= 0.8 Then
                Panel_EventReporter.EventBar(CheckLang("SMALL") & " " & CheckLang("HULL DAMAGE"), 2, 3, 100)
            End If
            If Hlt < 0.8 And Hlt >= 0.4 Then
                Panel_EventReporter.EventBar(CheckLang("MEDIUM") & " " & CheckLang("HULL DAMAGE"), 1, 3, 100)
            End If
            If Hlt < 0.4 Then
                Panel_EventReporter.EventBar(CheckLang("HEAVY") & " " & CheckLang("HULL DAMAGE"), 0, 3, 100)
            End If
        End If
    End Sub

    Sub Event_Interdicted()
        If Not CheckNewEvent(Timestamp, False) Then Exit Sub
        ' The main UI is hidden only when auto-hide is on and the UI isn't already hidden, with
        ' the classic and main layouts checked through their own panel. Auto_Main_hide records
        ' that the hide was automatic.
        If AutoHide_UI AndAlso Not Main_Hide Then
            If ClassicUI Then
                If Not VELRELIN_start And Panel_Classic.Visible = True Then
                    Hide_MainUI()
                    Auto_Main_hide = True
                End If
            Else
                If Not VELRELIN_start And Panel_MainUI.Visible = True Then
                    Hide_MainUI()
                    Auto_Main_hide = True
                End If
            End If
            If EveRep.Flight Then
                Panel_EventReporter.EventBar(CheckLang("INTERDICTION DETECTED"), 0, 0, 1000)
                Panel_EventReporter.EventBar(CheckLang("INTERFACE HIDDEN"), 3, 0, 1000)
            End If
        End If
    End Sub

    Sub Event_Interdiction()
        If Not CheckNewEvent(Timestamp, False) Then Exit Sub
        ' Does the same hiding as Event_Interdicted, but only when the entry's Success value is
        ' true.
        If AutoHide_UI AndAlso JEntry("Success") Then
            If Not Main_Hide Then
                If ClassicUI Then
                    If Not VELRELIN_start And Panel_Classic.Visible = True Then
                        Hide_MainUI()
                        Auto_Main_hide = True
                    End If
                Else
                    If Not VELRELIN_start And Panel_MainUI.Visible = True Then
                        Hide_MainUI()
                        Auto_Main_hide = True
                    End If
                End If
                If EveRep.Flight Then
                    Panel_EventReporter.EventBar(CheckLang("INTERDICTION DETECTED"), 0, 0, 1000)
                    Panel_EventReporter.EventBar(CheckLang("INTERFACE HIDDEN"), 3, 0, 1000)
                End If
            End If
        End If
    End Sub

    Sub Event_LaunchSRV()
        If Not CheckNewEvent(Timestamp, False) Then Exit Sub
        Dim CurState As String = CL_SRV
        ' The previous state is saved before being overwritten with the SRV state, so the check
        ' below compares against the state before launch.
        CL_LastShipState = Current.ShipState
        Current.ShipState = CurState
        If Not VELRELIN_start Then
            ' The UI changes only when launching directly from docked. In the classic layout, the
            ' minimap button is relabelled and shown on planets if the minimap is hidden, and
            ' hidden elsewhere. In the main layout, the connect button is hidden and the trade
            ' view is recentred.
            If CL_LastShipState = CL_Docked Then
                If ClassicUI Then
                    If Current.Planetary Then
                        If MiniMapHidden Then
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
                    Move_Trade2Center()
                End If
                If Current.Registered Then
                    Update_MarketData()
                End If
            End If
        End If
    End Sub

    Sub Event_LaunchDrone()
        ' Only passes the entry through CheckNewEvent; nothing else is done for a drone launch.
        If Not CheckNewEvent(Timestamp, False) Then Exit Sub
    End Sub

    Sub Event_LeaveBody()
        ' Moves LastTimeStampProcessed forward directly rather than through CheckNewEvent, and
        ' does so even when VELRELIN_start then ends the handler.
        If Timestamp >= LastTimeStampProcessed Then LastTimeStampProcessed = Timestamp
        If VELRELIN_start = True Then Exit Sub
        Dim STN As String = UCase(JEntry("StarSystem"))
        Dim STA As Int64 = Convert.ToInt64(CStr(JEntry("SystemAddress")))
        Dim Body As String = UCase(JEntry("Body"))
        Dim BodyID As String = UCase(JEntry("BodyID"))

        Current.StarName = STN
        Current.SystemAddress = STA

        ' Leaving the body clears the position mode and also hides and stops the minimap.
        PositionDisplayMode = ""
        Panel_Minimap.Hide()

        MiniMap_Controller.Stop()

    End Sub

    Sub Event_Liftoff()
        If Not CheckNewEvent(Timestamp, False) Then Exit Sub
        Dim CurState As String = CL_Liftoff
        Dim StN = UCase(JEntry("StarSystem"))
        Dim SA = Convert.ToInt64(CStr(JEntry("SystemAddress")))
        Dim Bd = UCase(JEntry("Body"))
        Dim BID As Integer = JEntry("BodyID")
        Dim Lat As Decimal = TryCDec(JEntry("Latitude"), 0)
        Dim Lon As Decimal = TryCDec(JEntry("Longitude"), 0)
        ' Ship state and coordinates change only for a player-controlled liftoff. The system name,
        ' body name and a nonzero body ID below are taken in either case, and a missing name or a
        ' body ID of 0 keeps the stored value.
        If JEntry("PlayerControlled") Then
            CL_LastShipState = Current.ShipState
            Current.ShipState = CurState
            Current.Latitude = Lat
            Current.Longitude = Lon

            PositionDisplayMode = ""

        End If

        If Not IsNothing(StN) Then Current.StarName = StN
        If Not IsNothing(Bd) Then Current.BodyName = Bd
        If BID <> 0 Then Current.BodyID = BID
    End Sub

    Sub Event_LoadGame()
        ' Like Event_LeaveBody, this moves LastTimeStampProcessed forward without CheckNewEvent,
        ' so a load game entry is always handled.
        If Timestamp >= LastTimeStampProcessed Then LastTimeStampProcessed = Timestamp
        Dim G = UCase(JEntry("Group"))
        Dim SN = UCase(JEntry("ShipName"))
        Dim SIdent = UCase(JEntry("ShipIdent"))
        Dim SID As Int64 = Convert.ToInt64(JEntry("ShipID"))
        Dim TPR = UCase(JEntry("Ship"))
        Dim Loan As Decimal = JEntry("Loan")
        Dim Credits As Decimal = JEntry("Credits")
        Dim FC = TryCDec(JEntry("FuelCapacity"), 0)
        Dim FL = TryCDec(JEntry("FuelLevel"), 0)
        Player.Group = G
        Player.BalanceTotal = Credits
        Player.BalanceLoan = Loan
        ' Stored ship data is searched only when the entry reports a nonzero fuel capacity.
        If FC <> 0 Then
            Load_ShipData()
            Dim x As Integer
            ' Entries are read from index 1. The scan stops at the first empty slot or at the
            ' first entry whose ShipID matches the loaded ship.
            For x = 1 To UBound(Ar_ShipData)
                If IsNothing(Ar_ShipData(x)) Then Exit For
                Dim Entry As Object = JsonConvert.DeserializeObject(Of Object)(Ar_ShipData(x))
                If CInt(Entry("ShipID")) = SID Then
                    ' Range, mass, cargo and fuel are taken only from stored JSON whose text
                    ' contains MinJump. Each CurrentShip value is filled only while it is 0: a
                    ' JumpMaxRange already set to 30 stays 30, while 0 takes MaxJumpRange.
                    ' ShipJsonData is set for any matching entry.
                    If Ar_ShipData(x).ToString.Contains("MinJump") Then
                        Dim MinJ As Decimal = TryCDec(Entry("MinJump"), 0)
                        Dim UnladM As Decimal = TryCDec(Entry("UnladenMass"), 0)
                        Dim MaxJ As Decimal = TryCDec(Entry("MaxJumpRange"), 0)
                        Dim Cargo As Decimal = TryCDec(Entry("CargoCapacity"), 0)
                        Dim Fuel
                        ' Uses the entry's FuelCapacity as it is, and falls back to TryCDec if
                        ' reading it throws.
                        Try
                            Fuel = JEntry("FuelCapacity")
                        Catch ex As Exception
                            Fuel = TryCDec(JEntry("FuelCapacity"), 0)
                        End Try

                        CurrentShip.ShipName = SN
                        CurrentShip.ShipID = SID
                        CurrentShip.ShipIdent = SIdent
                        If CurrentShip.JumpMinRange = 0 Then CurrentShip.JumpMinRange = MinJ
                        If CurrentShip.JumpMaxRange = 0 Then CurrentShip.JumpMaxRange = MaxJ
                        If CurrentShip.ShipSize = 0 Then CurrentShip.ShipSize = UnladM
                        If CurrentShip.CargoSize = 0 Then CurrentShip.CargoSize = Cargo
                        If CurrentShip.CurrentFuelCapacity = 0 Then CurrentShip.CurrentFuelCapacity = Fuel
                    End If
                    CurrentShip.ShipJsonData = Ar_ShipData(x)
                    Exit For
                End If
            Next
        End If

        ' This message is shown regardless of the EveRep flags.
        Panel_EventReporter.EventBar(CheckLang("LOADING GAME DETECTED"), 3, 0, 1000)

    End Sub

End Module
