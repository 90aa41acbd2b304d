' Recomputes the distance and bearing of each object in Ar_Objects from its latitude and
' longitude, reorders the array nearest first, and then uses the nearest object to settle the
' ship's current location. An object row points either at a registered market row in
' Ar_DBRegMarkets (type 1) or at a stored location row in Ar_DBStore. The chosen record is copied
' into Current before SubEvent_Marketfound or SubEvent_Location is raised. On a planet, the sub
' also refreshes the destination distance when the destination is one of the listed objects on the
' current body.
Imports System.Data
Imports System.Math
Partial Module MD_Journal_Sub

    ''' <summary>
    ''' Ar_Objects columns read here: 1 is the object type, 2 is the row index into the source
    ''' table, 3 to 6 are carried through unchanged, 7 is the distance and 8 is the bearing; column
    ''' 0 is neither read nor written.
    ''' </summary>
    Public Sub Update_Object_Distance()
        ' Returns at once while Saving is True, leaving Ar_Objects and Current untouched.
        If Saving = True Then Exit Sub
        If AzObjects > 0 Then
            Dim RT As Double
            Dim LT As Double
            Dim i As Integer
            For i = 0 To AzObjects - 1
                ' Type 1 takes coordinates from market columns 23/24; every other type takes them
                ' from store columns 11/12.
                If Ar_Objects(i, 1) = 1 Then
                    RT = Ar_DBRegMarkets((Ar_Objects(i, 2)), 23)
                    LT = Ar_DBRegMarkets((Ar_Objects(i, 2)), 24)
                Else
                    Dim Z As Integer = Ar_Objects(i, 2)
                    RT = Ar_DBStore((Z), 11)
                    LT = Ar_DBStore((Z), 12)
                End If
                ' Coordinates outside latitude ±90 or longitude ±180 are treated as 0,0. For
                ' example, RT = 95 becomes 0,0, and the object then gets the 99999 distance below.
                If RT > 90 Or RT < -90 Or LT > 180 Or LT < -180 Then
                    RT = 0.0
                    LT = 0.0
                End If
                ' Distances are only recomputed on a planet. Otherwise column 7 keeps whatever
                ' value it already held, and that old value still drives the sort.
                If Current.Planetary = True Then
                    If RT = 0 And LT = 0 Then
                        ' 99999 marks an object without usable coordinates, so the ascending sort
                        ' places it after real distances.
                        Ar_Objects(i, 7) = 99999
                    Else : Ar_Objects(i, 7) = RealDistance(RT, LT)
                    End If
                End If
                ' The bearing is refreshed in both modes and rounded to a whole number, e.g. 123.6
                ' becomes 124.
                Ar_Objects(i, 8) = Math.Round(GetBearing(RT, LT), 0)
            Next i
            ' The table exists only to sort the rows by distance. Its columns follow array columns
            ' 1 to 8 in order, so row(0) maps back to column 1.
            Dim DT As New DataTable
            DT.Columns.Add("Type", GetType(Long))
            DT.Columns.Add("ObjID", GetType(Integer))
            DT.Columns.Add("Name", GetType(String))
            DT.Columns.Add("Lat", GetType(Double))
            DT.Columns.Add("Long", GetType(Double))
            DT.Columns.Add("SZ", GetType(Double))
            DT.Columns.Add("Distance", GetType(Double))
            DT.Columns.Add("Bearing", GetType(Double))

            For i = 0 To AzObjects - 1
                DT.Rows.Add(Ar_Objects(i, 1), Ar_Objects(i, 2), Ar_Objects(i, 3), Ar_Objects(i, 4), Ar_Objects(i, 5), Ar_Objects(i, 6), Ar_Objects(i, 7), Ar_Objects(i, 8))
            Next i
            Dim dv As DataView = DT.DefaultView
            ' With distances 99999, 3.2 and 40, the sorted order is 3.2, 40, 99999, so row 0
            ' becomes the nearest object.
            dv.Sort = ("Distance ASC")
            Dim SDT As DataTable = dv.ToTable()
            ' ReDim without Preserve discards the old contents. The loop below refills all
            ' AzObjects rows from SDT, which has the same row count.
            ReDim Ar_Objects(AzObjects - 1, 8)
            Dim row As DataRow, C_O As Integer
            For Each row In SDT.Rows
                Ar_Objects(C_O, 1) = CLng(row(0).ToString)
                Ar_Objects(C_O, 2) = CInt(row(1).ToString)
                Ar_Objects(C_O, 3) = row(2).ToString
                Ar_Objects(C_O, 4) = CDbl(row(3).ToString)
                Ar_Objects(C_O, 5) = CDbl(row(4).ToString)
                Ar_Objects(C_O, 6) = CDbl(row(5).ToString)
                Ar_Objects(C_O, 7) = CDbl(row(6).ToString)
                Ar_Objects(C_O, 8) = CDbl(row(7).ToString)
                C_O += 1
            Next
            ' Row 0 now holds the smallest distance, so this is the distance to the nearest
            ' object.
            CurrentPosDistance = Ar_Objects(0, 7)
            If Current.Planetary = True Then
                ' A market within 25 is adopted only if it differs from the current MarketID.
                ' PositionDisplayMode is cleared only when no market was set before.
                If (Ar_Objects(0, 1) = 1) And (CurrentPosDistance < 25) Then
                    If Current.MarketID <> Ar_Objects(0, 2) Then
                        i = Ar_Objects(0, 2)
                        If Current.MarketID = 0 Then PositionDisplayMode = ""
                        Current.MarketPresent = True
                        Current.Registered = True
                        Current.MarketID = Ar_DBRegMarkets(i, 1)
                        Current.MarketName = Ar_DBRegMarkets(i, 2)
                        Current.EconomyAID = CInt(Ar_DBRegMarkets(i, 7))
                        Current.EconomyBID = CInt(Ar_DBRegMarkets(i, 8))
                        Current.MarketTypeID = CInt(Ar_DBRegMarkets(i, 12))
                        Current.Locationname = Current.MarketName
                        Current.StationFactionState = Ar_DBRegMarkets(i, 27)
                        ' A DBNull visit count is replaced with 0 in the market table itself, so
                        ' Current.Visits always receives a number.
                        If IsDBNull(Ar_DBRegMarkets(i, 32)) Then Ar_DBRegMarkets(i, 32) = 0
                        Current.Visits = Ar_DBRegMarkets(i, 32)
                        SubEvent_Marketfound()
                    End If
                ElseIf (Ar_Objects(0, 1) = 2) And (CurrentPosDistance < 0.05) Then
                    If Current.StoredID <> Ar_Objects(0, 2) Then
                        If Current.StoredID = 0 Then PositionDisplayMode = ""
                        i = Ar_Objects(0, 2)
                        Current.StoredID = Ar_DBStore(i, 1)
                        Current.Storedname = Ar_DBStore(i, 8)
                        Current.Locationname = Current.Storedname
                        POS_Loc_Mode = True
                        POS_Loc_ID = Ar_DBStore(i, 1)
                        Dim locname As String = Current.Storedname
                        POS_Loc_CatID = Ar_DBStore(i, 3)
                        POS_Loc_Cat = LocationTypes(POS_Loc_CatID)
                        SubEvent_Location()
                    End If
                ElseIf ((Not (Current.ShipState = CL_Docked)) And (Not (Current.ShipState = CL_Approach)) And (Not (Current.ShipState = CL_UnDocked))) Then
                    If Current.StoredID <> 0 Or Current.MarketID <> 0 Then PositionDisplayMode = ""
                    Current.Locationname = Current.BodyName
                    Current.StoredID = 0
                    Current.Storedname = ""
                    Current.MarketPresent = False
                    Current.Registered = False
                    Current.MarketID = 0
                    Current.MarketName = ""
                    POS_Loc_Mode = False
                ElseIf (Not (Current.MarketName = "")) And (Current.Registered = True) Then
                    If Current.MarketID = 0 Then PositionDisplayMode = ""
                    i = Markets_FindID(Current.MarketName, Current.StarName, False)
                    Current.MarketPresent = True
                    Current.Registered = True
                    Current.MarketID = Ar_DBRegMarkets(i, 1)
                    Current.MarketName = Ar_DBRegMarkets(i, 2)
                    Current.EconomyAID = CInt(Ar_DBRegMarkets(i, 7))
                    Current.EconomyBID = CInt(Ar_DBRegMarkets(i, 8))
                    Current.MarketTypeID = CInt(Ar_DBRegMarkets(i, 12))
                    Current.Locationname = Current.MarketName
                    Current.StationFactionState = Ar_DBRegMarkets(i, 27)
                    If IsDBNull(Ar_DBRegMarkets(i, 32)) Then Ar_DBRegMarkets(i, 32) = 0
                    Current.Visits = Ar_DBRegMarkets(i, 32)
                    SubEvent_Marketfound()
                End If
                ' Scans every object for the destination. It matches only when the destination is
                ' in the current star system and its record's column 5 equals Current.BodyID.
                For ZLA As Integer = 0 To AzObjects - 1
                    If ShipDestination.Destination.StarID = Current.StarID Then
                        If ShipDestination.Destination.StationID <> Nothing Then
                            If (ShipDestination.Destination.StationID = Ar_Objects(ZLA, 2)) And (Ar_DBRegMarkets(ShipDestination.Destination.StationID, 5) = Current.BodyID) Then
                                CurrentDesDistance = Ar_Objects(ZLA, 7)
                                ' The destination distance is taken from the matched object's
                                ' column 7, then pushed to DES_Data_Update and written out by
                                ' SendDestinationToFile.
                                DES_Data_Update()
                                SendDestinationToFile()
                            End If
                        ElseIf ShipDestination.Destination.LocationID <> Nothing Then
                            If (ShipDestination.Destination.LocationID = Ar_Objects(ZLA, 2)) And (Ar_DBStore(ShipDestination.Destination.LocationID, 5) = Current.BodyID) Then
                                CurrentDesDistance = Ar_Objects(ZLA, 7)
                                DES_Data_Update()
                                SendDestinationToFile()
                                ' A stored-location match ends the sub here. A station match lets
                                ' the scan continue over the remaining objects.
                                Exit Sub
                            End If
                        End If
                    End If
                Next
            Else
                ' Off a planet, the nearest object counts within 50, using the column 7 values
                ' carried over rather than recomputed ones.
                If CurrentPosDistance < 50 Then
                    If Ar_Objects(0, 1) = 1 Then
                        ' The market's column 30 must also equal the current body name, so a near
                        ' market on another body is ignored.
                        If (Current.MarketID <> Ar_Objects(0, 2)) And (Current.BodyName = Ar_DBRegMarkets((Ar_Objects(0, 2)), 30)) Then
                            i = Ar_Objects(0, 2)
                            Current.MarketPresent = True
                            Current.Registered = True
                            Current.MarketID = Ar_DBRegMarkets(i, 1)
                            Current.MarketName = Ar_DBRegMarkets(i, 2)
                            Current.EconomyAID = CInt(Ar_DBRegMarkets(i, 7))
                            Current.EconomyBID = CInt(Ar_DBRegMarkets(i, 8))
                            Current.MarketTypeID = CInt(Ar_DBRegMarkets(i, 12))
                            Current.Locationname = Current.MarketName
                            Current.StationFactionState = Ar_DBRegMarkets(i, 27)
                            If IsDBNull(Ar_DBRegMarkets(i, 32)) Then Ar_DBRegMarkets(i, 32) = 0
                            Current.Visits = Ar_DBRegMarkets(i, 32)
                            SubEvent_Marketfound()
                            Exit Sub
                        End If
                    Else
                        ' Stored locations are matched the same way, using the body name in store
                        ' column 14.
                        If (Current.StoredID <> Ar_Objects(0, 2)) And (Current.BodyName = Ar_DBStore((Ar_Objects(0, 2)), 14)) Then
                            i = Ar_Objects(0, 2)
                            Current.StoredID = Ar_DBStore(i, 1)
                            Current.Storedname = Ar_DBStore(i, 8)
                            Current.Locationname = Current.Storedname
                            POS_Loc_Mode = True
                            POS_Loc_ID = Ar_DBStore(i, 1)
                            Dim locname As String = Current.Storedname
                            POS_Loc_CatID = Ar_DBStore(i, 3)
                            POS_Loc_Cat = LocationTypes(POS_Loc_CatID)
                            SubEvent_Location()
                            Exit Sub
                        End If
                    End If
                End If
            End If
        Else
            ' With no objects listed, normal flight without a market name resets the location to
            ' the current body.
            If (Current.ShipState = CL_NormalFlight) And (Current.MarketName = "") Then
                Current.Locationname = Current.BodyName
                Current.StoredID = 0
                Current.Storedname = ""
                Current.MarketPresent = False
                Current.Registered = False
                Current.MarketID = 0
                Current.MarketName = ""
                POS_Loc_Mode = False
                If (Current.Planetary = True) And (Current.BodyName <> "") Then Current.Locationname = Current.BodyName
                Exit Sub
            End If
        End If

    End Sub

End Module
