' Builds a distance-sorted list of the markets and stored locations on the current star and body,
' and re-targets the minimap on the ship's destination if it is among them. Matching rows from
' Ar_DBRegMarkets (type 1) and Ar_DBStore (type 2) are copied with their coordinates, and with
' distance and bearing from RealDistance and GetBearing, into a scratch array. A DataTable sorts
' that array, and the result goes into Ar_Objects, with AzObjects as its count.
' ScanningLocationsReady works as a busy flag: the routine waits, pumping UI messages, until the
' flag is True, clears it while it builds, and sets it again at the end.
Partial Module MD_Journal_Sub

    Public Sub Create_LocationObjects()

        If ScanningLocationsReady = False Then
            Do Until ScanningLocationsReady = True
                Application.DoEvents()
            Loop
        End If

        ScanningLocationsReady = False

        ' Sized for every market plus every store row, so io cannot run past the end even if every
        ' row matches. Column 0 is unused.
        Dim ar_O(AzDBRegMarkets + AzStore, 10)
        Dim ic As Integer = AzDBRegMarkets
        Dim ir As Integer = AzStore
        Dim io As Integer
        Dim i As Integer
        Dim ivr As Integer
        Dim n As String
        Dim imsys As Integer
        Dim imbod As Integer
        Dim tX As Double
        Dim tY As Double

        AzObjects = 0

        Dim d_T As DataTable
        Dim d_S As DataTable
        Dim d_V As DataView

        Dim y As Integer

        ' Resolves MarketID from the first registry row whose name and star both match. Without a
        ' match, the MarketID set earlier stays.
        If Current.MarketName <> "" Then
            For i = 1 To AzDBRegMarkets
                If Current.MarketName = Ar_DBRegMarkets(i, 2) And Current.StarName = Ar_DBRegMarkets(i, 4) Then Current.MarketID = Ar_DBRegMarkets(i, 1) : Exit For
            Next
        End If

        ' Walks the registry from the last row to the first. A market qualifies when its system
        ' matches, its body or name matches, its column 12 is not 20, and the current BodyID is
        ' nonzero.
        For ivr = ic To 1 Step -1

            n = Ar_DBRegMarkets(ivr, 2)
            imsys = Ar_DBRegMarkets(ivr, 3)
            imbod = Ar_DBRegMarkets(ivr, 5)
            If Current.StarID = imsys And (Current.BodyID = imbod Or Current.MarketName = n) And Ar_DBRegMarkets(ivr, 12) <> 20 And (Current.BodyID <> 0) Then
                ' DBNull coordinates are replaced with 0 in the shared array itself, not only in
                ' the local copy.
                If IsDBNull(Ar_DBRegMarkets(ivr, 23)) Then Ar_DBRegMarkets(ivr, 23) = 0#
                If IsDBNull(Ar_DBRegMarkets(ivr, 24)) Then Ar_DBRegMarkets(ivr, 24) = 0#
                If IsDBNull(Ar_DBRegMarkets(ivr, 25)) Then Ar_DBRegMarkets(ivr, 25) = 0#
                tX = Ar_DBRegMarkets(ivr, 23)
                tY = Ar_DBRegMarkets(ivr, 24)
                ' A latitude outside ±90 or a longitude outside ±180 counts as unknown and becomes
                ' 0,0.
                If tX > 90 Or tX < -90 Or tY > 180 Or tY < -180 Then tX = 0 : tY = 0
                ar_O(io, 1) = 1
                ar_O(io, 2) = Ar_DBRegMarkets(ivr, 1)
                ar_O(io, 3) = Ar_DBRegMarkets(ivr, 2)
                ar_O(io, 4) = tX
                ar_O(io, 5) = tY
                ar_O(io, 6) = 0
                ar_O(io, 7) = 0
                ' Distance is computed only on a planet, so off-planet every entry keeps 0. An
                ' entry at 0,0 gets 99999, which puts it after real positions in the ascending
                ' sort.
                If Current.Planetary Then
                    If tX = 0 And tY = 0 Then
                        ar_O(io, 7) = 99999
                    Else
                        ar_O(io, 7) = RealDistance(tX, tY)
                    End If
                End If
                ar_O(io, 8) = Math.Round(GetBearing(tX, tY), 0)
                io += 1
            End If
        Next

        ' Store entries match on star plus body ID or body name. Unlike markets, they have no
        ' check for a zero BodyID.
        For ivr = ir To 1 Step -1
            imsys = Ar_DBStore(ivr, 4)
            imbod = Ar_DBStore(ivr, 5)

            If Current.StarID = imsys And (Current.BodyID = imbod Or Current.BodyName = Ar_DBStore(ivr, 8)) Then
                If IsDBNull(Ar_DBStore(ivr, 11)) Then Ar_DBStore(ivr, 11) = 0#
                If IsDBNull(Ar_DBStore(ivr, 12)) Then Ar_DBStore(ivr, 12) = 0#
                If IsDBNull(Ar_DBStore(ivr, 13)) Then Ar_DBStore(ivr, 13) = 0#
                tX = Ar_DBStore(ivr, 11)
                tY = Ar_DBStore(ivr, 12)
                If tX > 90 Or tX < -90 Or tY > 180 Or tY < -180 Then tX = 0 : tY = 0
                ar_O(io, 1) = 2
                ar_O(io, 2) = Ar_DBStore(ivr, 1)
                ar_O(io, 3) = Ar_DBStore(ivr, 8)
                ar_O(io, 4) = tX
                ar_O(io, 5) = tY
                ar_O(io, 6) = 0
                ar_O(io, 7) = 0
                If Current.Planetary Then
                    If tX = 0 And tY = 0 Then
                        ar_O(io, 7) = 99999
                    Else
                        ar_O(io, 7) = RealDistance(tX, tY)
                    End If
                End If
                ar_O(io, 8) = Math.Round(GetBearing(tX, tY), 0)
                io += 1
            End If
        Next

        If Current.PlanetRadius <= 0# And Current.Planetary = True Then Current.PlanetRadius = GetPlanetRadius()

        AzObjects = io

        If AzObjects > 0 Then

            d_T = New DataTable
            d_T.Columns.Add("Type", GetType(Long))
            d_T.Columns.Add("ObjID", GetType(Integer))
            d_T.Columns.Add("Name")
            d_T.Columns.Add("SX", GetType(Double))
            d_T.Columns.Add("SY", GetType(Double))
            d_T.Columns.Add("SZ", GetType(Double))
            d_T.Columns.Add("Distance", GetType(Double))
            d_T.Columns.Add("Bearing", GetType(Double))


            For i = 0 To AzObjects - 1
                d_T.Rows.Add(ar_O(i, 1), ar_O(i, 2), ar_O(i, 3), ar_O(i, 4), ar_O(i, 5), ar_O(i, 6), ar_O(i, 7), ar_O(i, 8))
            Next

            d_V = d_T.DefaultView
            ' ToTable returns a copy in sorted order, and that copy is what fills Ar_Objects.
            d_V.Sort = "Distance ASC"
            d_S = d_V.ToTable

            ' ReDim discards the previous contents. When nothing matched, Ar_Objects keeps its old
            ' rows, but AzObjects is 0.
            ReDim Ar_Objects(AzObjects - 1, 8)

            For Each m_R As DataRow In d_S.Rows
                Ar_Objects(y, 1) = CLng(m_R(0).ToString)
                Ar_Objects(y, 2) = CInt(m_R(1).ToString)
                Ar_Objects(y, 3) = m_R(2).ToString
                Ar_Objects(y, 4) = CDbl(m_R(3).ToString)
                Ar_Objects(y, 5) = CDbl(m_R(4).ToString)
                Ar_Objects(y, 6) = CDbl(m_R(5).ToString)
                Ar_Objects(y, 7) = CDbl(m_R(6).ToString)
                Ar_Objects(y, 8) = CDbl(m_R(7).ToString)
                y += 1
            Next

            For i = 0 To AzObjects - 1
                ' Station destinations are compared only with type 1 rows and location
                ' destinations only with type 2 rows, because the IDs come from different tables.
                ' TargetID is the index in the sorted list. The display name is read by using the
                ' ID as a row index.
                If ShipDestination.Destination.StationID <> 0 AndAlso Ar_Objects(i, 1) = 1 AndAlso ShipDestination.Destination.StationID = Ar_Objects(i, 2) Then
                    Panel_Minimap.TargetID = i
                    Panel_Minimap.TargetIDName = Ar_DBRegMarkets(ShipDestination.Destination.StationID, 2)
                    Panel_Minimap.TargetLocked = True

                    Exit For

                ElseIf ShipDestination.Destination.LocationID <> 0 AndAlso Ar_Objects(i, 1) = 2 AndAlso ShipDestination.Destination.LocationID = Ar_Objects(i, 2) Then
                    Panel_Minimap.TargetID = i
                    Panel_Minimap.TargetIDName = Ar_DBStore(ShipDestination.Destination.LocationID, 8)
                    Panel_Minimap.TargetLocked = True

                    Exit For

                End If
            Next

        End If

        ' Setting the flag again releases any caller that is waiting in the loop at the top.
        ScanningLocationsReady = True
    End Sub

End Module
