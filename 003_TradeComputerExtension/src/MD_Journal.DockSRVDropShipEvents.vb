' Handles three journal events for the MD_Journal module. Each event is gated by CheckNewEvent on
' the shared Timestamp, so its work runs only for entries that call accepts. The two docking
' handlers only move Current.ShipState. Event_DropShipDeploy reads the entry held in JEntry and
' updates the current star, station and body. When the station has no registered ID, it builds a
' full MarketData row, merges any pending to-register data, picks a market type, stores the row in
' Ar_DBRegMarkets and the database, and reruns the trade calculations. It then adds or updates the
' logbook entry.
Imports System.Data.SQLite
Imports System.Math
Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Trade_Computer_Extension.MD_VELRELIN_Vars
Imports Newtonsoft
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Module MD_Journal

    ''' <summary>
    ''' Keeps the prior state in CL_LastShipState, then chooses docked for a registered location or
    ''' landed otherwise; this depends on Current.Registered, which Event_DropShipDeploy sets for
    ''' new stations.
    ''' </summary>
    Public Sub Event_DockSRV()

        If CheckNewEvent(Timestamp, False) = True Then

            CL_LastShipState = Current.ShipState

            If Current.Registered = True Then
                Current.ShipState = CL_Docked
            Else
                Current.ShipState = CL_Landed
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns the ship to normal flight, and shows a localized event bar only when flight
    ''' reporting is enabled in EveRep.
    ''' </summary>
    Public Sub Event_DockingTimeout()

        If CheckNewEvent(Timestamp, False) = True Then

            Current.ShipState = CL_NormalFlight

            If EveRep.Flight = True Then Panel_EventReporter.EventBar(CheckLang("DOCKING TIMEOUT"), 1, 0, 1000)

        End If

    End Sub

    ''' <summary>
    ''' Parses the deploy entry. The station branch runs only when OnStation is true and
    ''' Markets_FindID returns 0, which the code treats as an unregistered station.
    ''' </summary>
    Public Sub Event_DropShipDeploy()

        If CheckNewEvent(Timestamp, False) = True Then

            Dim StarSystem As String = UCase(CStr(JEntry("StarSystem")))
            Dim SystemAddress As Long = Convert.ToInt64(CStr(JEntry("SystemAddress")))
            Dim StationName As String = UCase(CStr(JEntry("StationName")))
            Dim StationType As String = UCase(CStr(JEntry("StationType")))
            Dim MarketID As Long = Convert.ToInt64(CStr(JEntry("MarketID")))
            Dim Body As String = UCase(CStr(JEntry("Body")))
            Dim BodyID As Integer = CInt(JEntry("BodyID"))
            Dim OnStation As Boolean = CBool(JEntry("OnStation"))
            Dim OnPlanet As Boolean = CBool(JEntry("OnPlanet"))
            Dim LandingPads = JEntry("LandingPads")

            'StarSystem*************************************************************************************************************

            If IsNothing(StarSystem) = False Then
                Current.StarName = StarSystem
            End If
            ' Looked up again even when the name is unchanged, so StarID always matches
            ' Current.StarName before the new row copies it.
            Current.StarID = Stars_FindID(Current.StarName, 0)

            If OnStation = True Then

                Current.MarketName = StationName
                Current.MarketID = Markets_FindID(Current.MarketName, Current.StarName, False)

                Current.MarketPresent = True

                If Current.MarketID = 0 Then

                    If Current.MarketPresent = True Then
                        ' A new row takes a fresh ID from GetNewMarketID plus the current star and
                        ' body; every other column starts as 0 or empty, so only known data fills
                        ' it later.
                        MarketData(1) = GetNewMarketID()
                        MarketData(2) = Current.MarketName
                        MarketData(3) = Current.StarID
                        MarketData(4) = Current.StarName
                        MarketData(5) = Current.BodyID
                        MarketData(6) = 0
                        MarketData(7) = 0
                        MarketData(8) = 0
                        MarketData(9) = 0
                        MarketData(9) = 0
                        MarketData(10) = 0
                        MarketData(11) = ""
                        MarketData(12) = 0
                        MarketData(13) = 0
                        MarketData(14) = 0
                        MarketData(15) = 0
                        MarketData(16) = 0
                        MarketData(17) = 0
                        MarketData(18) = 0
                        MarketData(19) = 0
                        MarketData(20) = 0
                        MarketData(21) = 0
                        MarketData(22) = ""
                        MarketData(23) = 0
                        MarketData(24) = 0
                        MarketData(25) = 0
                        MarketData(26) = ""    ' Economy 1
                        MarketData(27) = ""    ' Economy 2
                        MarketData(28) = ""
                        MarketData(29) = ""
                        MarketData(30) = ""
                        MarketData(31) = 0
                        MarketData(32) = 0
                        MarketData(33) = 0
                        MarketData(34) = 0
                        MarketData(35) = 0
                        MarketData(36) = 0
                        MarketData(37) = ""

                        ' Only the first to-register entry whose name equals the station name is
                        ' used. Note the column mapping is not in order, such as 11 to 15 and 12
                        ' to 14.
                        For k As Integer = 1 To AzToReg

                            If Ar_ToReg(k, 2) = Current.MarketName Then

                                MarketData(9) = Ar_ToReg(k, 5)
                                MarketData(6) = Ar_ToReg(k, 6)
                                MarketData(7) = Ar_ToReg(k, 7)
                                MarketData(8) = Ar_ToReg(k, 8)
                                MarketData(12) = Ar_ToReg(k, 9)
                                MarketData(13) = Ar_ToReg(k, 10)
                                MarketData(14) = Ar_ToReg(k, 12)
                                MarketData(15) = Ar_ToReg(k, 11)
                                MarketData(16) = Ar_ToReg(k, 13)
                                MarketData(17) = Ar_ToReg(k, 14)
                                MarketData(18) = Ar_ToReg(k, 15)
                                MarketData(20) = Ar_ToReg(k, 16)

                                ' Finds the unregistered-market record with the same star ID and
                                ' name, deletes it, blanks that array row and refreshes the list
                                ' in the background through BeginInvoke. Only one record is
                                ' removed.
                                For i = 1 To AzDBURegMarkets

                                    If Ar_DBURegMarkets(i, 3) = MarketData(3) And Ar_DBURegMarkets(i, 2) = MarketData(2) Then

                                        ' MarketID_UR is set from the matched row before the
                                        ' argument-less delete call runs.
                                        MarketID_UR = Ar_DBURegMarkets(i, 1)
                                        DB_URegMarkets_DelEntry()
                                        Ar_DBURegMarkets(i, 2) = ""
                                        Ar_DBURegMarkets(i, 3) = 0
                                        Dim NCS_Task_L1_GetURegMarkets As New Action(AddressOf L1_GetURegMarkets)
                                        NCS_Task_L1_GetURegMarkets.BeginInvoke(Nothing, Nothing)
                                        Exit For

                                    End If

                                Next

                                Exit For

                            End If

                        Next

                        ' A zero in column 12 means no to-register entry supplied it, so the type
                        ' is derived from StationType instead; the result goes to
                        ' Current.MarketTypeID.
                        If MarketData(12) = 0 Then

                            For i = 1 To AzType

                                ' Spaces are stripped on both sides, but Contains is
                                ' case-sensitive and StationType is upper-cased, so a table name
                                ' matches only in that case; the first containing row wins.
                                If Replace(Ar_DBType(i, 2), " ", "").ToString.Contains(Replace(StationType, " ", "")) Then
                                    Current.MarketTypeID = Ar_DBType(i, 1)
                                    Exit For
                                End If

                            Next

                            ' These fixed assignments run after the table scan, so they override
                            ' any match it found.
                            If StationType = "BERNAL" Then Current.MarketTypeID = 19
                            If StationType = "SURFACESTATION" Then Current.MarketTypeID = 13
                            If StationType = "CRATERPORT" Then Current.MarketTypeID = 13
                            If StationType = "CRATEROUTPOST" Then Current.MarketTypeID = 14
                            If StationType = "FLEETCARRIER" Then Current.MarketTypeID = 20

                            ' Settlements are classed by pad counts. For example, Small 2, Medium
                            ' 1 and Large 0 gives 22; Small 1 alone gives 21; any large pad, all
                            ' zero or no LandingPads gives 23.
                            If StationType = "ONFOOTSETTLEMENT" Then

                                If Not IsNothing(LandingPads) Then

                                    Dim Sm As Integer = 0
                                    Dim Med As Integer = 0
                                    Dim Lrg As Integer = 0

                                    ' The key text is checked in the serialized token before
                                    ' indexing, so a missing pad size stays 0.
                                    If LandingPads.ToString.Contains("Small") Then Sm = LandingPads("Small")
                                    If LandingPads.ToString.Contains("Medium") Then Med = LandingPads("Medium")
                                    If LandingPads.ToString.Contains("Large") Then Lrg = LandingPads("Large")

                                    If Lrg = 0 And Med > 0 Then
                                        Current.MarketTypeID = 22
                                    ElseIf Lrg = 0 And Sm > 0 Then
                                        Current.MarketTypeID = 21
                                    Else
                                        Current.MarketTypeID = 23
                                    End If

                                Else

                                    Current.MarketTypeID = 23

                                End If

                            End If

                        End If

                        ' Runs on the completed row before it is copied into the array.
                        MarketData_Check()

                        Dim ExistingMarket As Boolean = False

                        ' Three cases. ID 1 with an empty list creates the array. An ID beyond the
                        ' count grows it with ReDimEx, keeping the column count; for example,
                        ' count 5 and new ID 6 give 6 rows. Any other ID is treated as an existing
                        ' row to overwrite. The count rises by one even if the ID skips ahead.
                        If MarketData(1) = 1 And AzDBRegMarkets = 0 Then

                            AzDBRegMarkets += 1
                            ReDim Ar_DBRegMarkets(MarketData(1), UBound(MarketData))

                        ElseIf MarketData(1) > AzDBRegMarkets Then

                            AzDBRegMarkets += 1
                            ReDimEx(Ar_DBRegMarkets, MarketData(1), UBound(Ar_DBRegMarkets, 2))

                        Else

                            ExistingMarket = True

                        End If

                        ' Copies up to the array's column bound, so MarketData must be at least
                        ' that long.
                        For c As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                            Ar_DBRegMarkets(MarketData(1), c) = MarketData(c)
                        Next

                        CountContentInSystem(Current.StarID)

                        ' New rows get matrix data and a database insert; existing rows get a
                        ' matrix reset for that ID and a database update.
                        If ExistingMarket = False Then
                            L1_Add_MatrixData()
                            DB_RegMarkets_AddEntry()
                        Else
                            L1_Reset_MatrixData(MarketData(1))
                            DB_RegMarkets_ModEntry()
                        End If

                        ' Marking the location as registered makes a later DockSRV report docked
                        ' instead of landed.
                        Current.Registered = True
                        Current.MarketID = MarketData(1)
                        Current.Locationname = MarketData(2)

                        ' Bubble, discounts and profits are recalculated in this order for the
                        ' newly stored station.
                        L1_Calc_TradeStation_Bubble()
                        L1_Calc_TradeStation_Discounts()
                        L1_Calc_TradeStation_Profits()

                        ' The star-system table is rebuilt only if the navigation panel is already
                        ' loaded.
                        If PanelState.Navigation_Loaded Then Panel_Navigation.Create_Nav_StarSystemTable()

                        Check_PositionByID()

                    End If

                End If

            End If

            If OnPlanet = True Then
                Current.BodyName = Body
            End If

            ' A BodyID of 0 leaves the stored body unchanged. This update runs after the market
            ' row was built, so MarketData(5) took the body ID held before this event.
            If BodyID > 0 Then
                Current.BodyID = BodyID
            End If

            ' The first logbook entry is added; after that, the existing entry is modified.
            If AzLogbook = 0 Then
                Add_Logbook_Entry()
            Else
                Mod_Logbook_Entry()
            End If

        End If

    End Sub

End Module
