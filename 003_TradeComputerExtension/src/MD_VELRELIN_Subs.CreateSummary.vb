' Create_Summary gathers the entries tied to the current star, matched by Current.StarID, from
' shared arrays: cartography stars, allegiances, regional and universal regional markets, stores
' and cartography bodies. The star and its allegiance fill fixed rows 0 and 1 of a local work
' array. The other matches are appended from row 2 with a type code: 1 market, 4 universal market,
' 2 store, 3 body. Those appended rows pass the SummaryFilter flags into a DataTable, and a
' DataView sorts them by the mode in SortByID. The result goes into the shared Ar_Summary, whose
' upper bound is AzSummary, and the Az counters record how many of each kind matched.
Partial Module MD_VELRELIN_Subs

    Sub Create_Summary()

        Dim i As Long
        Dim j As Long
        ' n counts the entries appended after the two fixed rows, so entry k sits at row 2+k of
        ' Ar_Sum and must stay within its upper bound of 1000.
        Dim n As Long = 0
        '1 - Type (number)	2 - ID (number)	3 - Name (string)	4 - Distance (number)	5 - Updated	6 - Visited	7 - Visits
        Dim Ar_Sum(1000, 7)
        ' For each matching cartography star record, Ar_Temp holds the record's row index in
        ' column 1 and that record's column 5 in column 2, filled from row 0.
        Dim Ar_Temp(1000, 2)
        Dim p As Long = 0

        ' These counters are only ever incremented below, so they are reset on each call.
        AzSummaryLocs = 0
        AzSummaryPlanet = 0
        AzSummarySpace = 0
        AzSummaryURegs = 0
        AzSummaryBodies = 0

        'Cartography Stars
        For i = 1 To AzCartoStars
            ' Records whose star column holds DBNull are skipped before the comparison.
            If Not IsDBNull(Ar_CartoStars(i, 1)) Then
                If Ar_CartoStars(i, 1) = Current.StarID Then
                    Ar_Temp(p, 1) = i
                    Ar_Temp(p, 2) = Ar_CartoStars(i, 5)
                    p = p + 1
                End If
            End If
        Next

        '*** Don't really need to do this, as the latest Cartography won't change...
        '*** Just need to pick out the Star with the highest CartoID: most recent...
        If p > 0 Then
            ' With more than one match, ArrSort reorders the first p rows of Ar_Temp before row 0
            ' is read. With one match, row 0 is already the answer, and with none the star index
            ' is 0.
            If p > 1 Then
                Call ArrSort(-2, Ar_Temp, p)
            End If
            Ar_Sum(0, 2) = Ar_Temp(0, 1)
        Else
            Ar_Sum(0, 2) = 0
        End If
        ' AzSummaryStars holds the number of matching records, not an index.
        AzSummaryStars = p
        ' The star row has type 5, and its numeric columns hold -2 instead of real data. Of these,
        ' only column 4 is later copied to Ar_Summary.
        Ar_Sum(0, 1) = 5
        Ar_Sum(0, 3) = Current.StarName
        Ar_Sum(0, 4) = -2 'Distance
        Ar_Sum(0, 5) = -2 'Updated
        Ar_Sum(0, 6) = -2 'Visited
        Ar_Sum(0, 7) = -2 'Visits

        ' The allegiance index stays 0 when no entry in column 2 of Ar_LANG_Allegiance equals
        ' Current.SystemAllegiance. Otherwise it takes the first matching index.
        Ar_Sum(1, 2) = 0
        'Stellar Allegience...
        For i = 1 To AzAllegiance
            If Ar_LANG_Allegiance(i, 2) = Current.SystemAllegiance Then
                Ar_Sum(1, 2) = i
                Exit For
            End If
        Next
        ' The allegiance row has type 6, with -1 in its numeric columns.
        Ar_Sum(1, 1) = 6
        Ar_Sum(1, 3) = Current.SystemAllegiance
        Ar_Sum(1, 4) = -1
        Ar_Sum(1, 5) = -1
        Ar_Sum(1, 6) = -1
        Ar_Sum(1, 6) = -1

        '*** Store Stations first...

        'Regional Markets
        For j = AzDBRegMarkets To 1 Step -1
            If Current.StarID = Ar_DBRegMarkets(j, 3) Then
                ' With NoPlanetaries off, every matching market is kept and counted as planetary
                ' or space by column 4 of its Ar_DBType row. With it on, only non-planetary
                ' markets are kept, all counted as space. For example, a planetary market under
                ' the filter is skipped and n is unchanged.
                If Not NoPlanetaries Then '=== Not filtered out
                    Ar_Sum(2 + n, 1) = 1
                    Ar_Sum(2 + n, 2) = j
                    Ar_Sum(2 + n, 3) = Ar_DBRegMarkets(j, 2)
                    Ar_Sum(2 + n, 4) = Ar_DBRegMarkets(j, 9)
                    Ar_Sum(2 + n, 5) = Ar_DBRegMarkets(j, 10)
                    Ar_Sum(2 + n, 6) = GetLVisitLoc(Ar_DBRegMarkets(j, 4), Ar_DBRegMarkets(j, 2))
                    Ar_Sum(2 + n, 7) = Ar_DBRegMarkets(j, 32)
                    n = n + 1
                    If Ar_DBType(Ar_DBRegMarkets(j, 12), 4) = "PLANETARY" Then
                        AzSummaryPlanet = AzSummaryPlanet + 1
                    Else
                        AzSummarySpace = AzSummarySpace + 1
                    End If
                ElseIf Not Ar_DBType(Ar_DBRegMarkets(j, 12), 4) = "PLANETARY" Then '=== Filtered out, however non-Plan HQ entries are vital
                    Ar_Sum(2 + n, 1) = 1
                    Ar_Sum(2 + n, 2) = j
                    Ar_Sum(2 + n, 3) = Ar_DBRegMarkets(j, 2)
                    Ar_Sum(2 + n, 4) = Ar_DBRegMarkets(j, 9)
                    Ar_Sum(2 + n, 5) = Ar_DBRegMarkets(j, 10)
                    Ar_Sum(2 + n, 6) = GetLVisitLoc(Ar_DBRegMarkets(j, 4), Ar_DBRegMarkets(j, 2))
                    Ar_Sum(2 + n, 7) = Ar_DBRegMarkets(j, 32)
                    n = n + 1
                    AzSummarySpace = AzSummarySpace + 1
                End If
            End If
        Next

        'Universal Regional markets
        For j = AzDBURegMarkets To 1 Step -1
            If Current.StarID = Ar_DBURegMarkets(j, 3) Then
                If Not NoPlanetaries Then 'Not filtered out
                    Ar_Sum(2 + n, 1) = 4
                    Ar_Sum(2 + n, 2) = j
                    Ar_Sum(2 + n, 3) = Ar_DBURegMarkets(j, 2)
                    Ar_Sum(2 + n, 4) = Ar_DBURegMarkets(j, 5)
                    Ar_Sum(2 + n, 5) = 0
                    Ar_Sum(2 + n, 6) = 0
                    Ar_Sum(2 + n, 7) = 0
                    n = n + 1
                    AzSummaryURegs = AzSummaryURegs + 1
                ElseIf Not Ar_DBType(Ar_DBURegMarkets(j, 9), 4) = "PLANETARY" Then '=== Filtered out, however non-Plan HQ entries are vital
                    Ar_Sum(2 + n, 1) = 4
                    Ar_Sum(2 + n, 2) = j
                    Ar_Sum(2 + n, 3) = Ar_DBURegMarkets(j, 2)
                    Ar_Sum(2 + n, 4) = Ar_DBURegMarkets(j, 5)
                    Ar_Sum(2 + n, 5) = 0
                    Ar_Sum(2 + n, 6) = 0
                    Ar_Sum(2 + n, 7) = 0
                    n = n + 1
                    AzSummaryURegs = AzSummaryURegs + 1
                End If
            End If
        Next

        'Stores (locations approach)
        For j = AzStore To 1 Step -1
            If Current.StarID = Ar_DBStore(j, 4) Then
                Ar_Sum(2 + n, 1) = 2
                Ar_Sum(2 + n, 2) = j
                Ar_Sum(2 + n, 3) = Ar_DBStore(j, 8)
                Ar_Sum(2 + n, 4) = Ar_DBStore(j, 7)
                Ar_Sum(2 + n, 5) = Ar_DBStore(j, 15)
                Ar_Sum(2 + n, 6) = GetLVisitLoc(Ar_DBStore(j, 6), Ar_DBStore(j, 8))
                Ar_Sum(2 + n, 7) = Ar_DBStore(j, 15)
                n = n + 1
                AzSummaryLocs = AzSummaryLocs + 1
            End If
        Next

        'Cartography Bodies (Asteroids)
        For j = AzCartoBodies To 1 Step -1
            If Current.StarID = Ar_CartoBodies(j, 1) Then
                Ar_Sum(2 + n, 1) = 3
                Ar_Sum(2 + n, 2) = j
                Ar_Sum(2 + n, 3) = Ar_CartoBodies(j, 3)
                Ar_Sum(2 + n, 4) = Ar_CartoBodies(j, 4)
                Ar_Sum(2 + n, 5) = Ar_CartoBodies(j, 21)
                Ar_Sum(2 + n, 6) = 0
                Ar_Sum(2 + n, 7) = 0
                n = n + 1
                AzSummaryBodies = AzSummaryBodies + 1
            End If
        Next

        'Construct a summary for sorting...
        Dim dt As New DataTable
        dt.Columns.Add("Type", GetType(Long))
        dt.Columns.Add("ObjID", GetType(Integer))
        dt.Columns.Add("Name")
        dt.Columns.Add("Distance", GetType(Double))
        dt.Columns.Add("Updated", GetType(Integer))
        dt.Columns.Add("Visited", GetType(Integer))
        dt.Columns.Add("Visits", GetType(Integer))

        ' d is an Integer, so the Distance stored in the table is always a whole number.
        Dim d As Integer
        ' When n is 0 this loop does not run, and the table stays empty.
        For i = 2 To 1 + n
            'Do not overload the dt with bodies or locs (can add/remove entries faster)
            If NewSummaryPanel Then
                If Not SummaryFilter_Bodies Then
                    If Ar_Sum(i, 1) = 3 Then
                        If Not SortByID = 1 Then
                            d = Ar_Sum(i, 4)
                        Else
                            ' Under SortByID 1, distance is measured from Current.SystemLocation
                            ' as an absolute difference. For example, with location 20, an entry
                            ' at 12 gives 8 and one at 25 gives 5, so the entry at 25 sorts first.
                            d = Ar_Sum(i, 4) - Current.SystemLocation
                            If d < 0 Then d = d * -1
                        End If
                        dt.Rows.Add(Ar_Sum(i, 1), Ar_Sum(i, 2), Ar_Sum(i, 3), d, Ar_Sum(i, 5), Ar_Sum(i, 6), Ar_Sum(i, 7))
                    End If
                End If
                If Not SummaryFilter_Markets Then
                    If Ar_Sum(i, 1) = 1 Or Ar_Sum(i, 1) = 4 Then
                        If SortByID = 1 Then
                            d = Ar_Sum(i, 4) - Current.SystemLocation
                            If d < 0 Then d = d * -1
                        Else
                            d = Ar_Sum(i, 4)
                        End If
                        dt.Rows.Add(Ar_Sum(i, 1), Ar_Sum(i, 2), Ar_Sum(i, 3), d, Ar_Sum(i, 5), Ar_Sum(i, 6), Ar_Sum(i, 7))
                    End If
                End If
                If Not SummaryFilter_Locs Then
                    If Ar_Sum(i, 1) = 2 Then
                        If SortByID = 1 Then
                            d = Ar_Sum(i, 4) - Current.SystemLocation
                            If d < 0 Then d = d * -1
                        Else
                            d = Ar_Sum(i, 4)
                        End If
                        dt.Rows.Add(Ar_Sum(i, 1), Ar_Sum(i, 2), Ar_Sum(i, 3), d, Ar_Sum(i, 5), Ar_Sum(i, 6), Ar_Sum(i, 7))
                    End If
                End If
            Else
                If Not SummaryFilter_Bodies Then
                    If Ar_Sum(i, 1) = 3 Then
                        If Not SortByID = 1 Then
                            d = Ar_Sum(i, 4)
                        Else
                            d = Ar_Sum(i, 4) - Current.SystemLocation
                            If d < 0 Then d = d * -1
                        End If
                        dt.Rows.Add(Ar_Sum(i, 1), Ar_Sum(i, 2), Ar_Sum(i, 3), d, Ar_Sum(i, 5), Ar_Sum(i, 6), Ar_Sum(i, 7))
                    End If
                End If
                If Not SummaryFilter_Markets Then
                    If Ar_Sum(i, 1) = 1 Or Ar_Sum(i, 1) = 4 Then
                        If Not SortByID = 1 Then
                            d = Ar_Sum(i, 4)
                        Else
                            d = Ar_Sum(i, 4) - Current.SystemLocation
                            If d < 0 Then d = d * -1
                        End If
                        dt.Rows.Add(Ar_Sum(i, 1), Ar_Sum(i, 2), Ar_Sum(i, 3), d, Ar_Sum(i, 5), Ar_Sum(i, 6), Ar_Sum(i, 7))
                    End If
                End If
                If Not SummaryFilter_Locs Then
                    If Ar_Sum(i, 1) = 2 Then
                        If SortByID = 1 Then
                            d = Ar_Sum(i, 4) - Current.SystemLocation
                            If d < 0 Then d = d * -1
                        Else
                            d = Ar_Sum(i, 4)
                        End If
                        dt.Rows.Add(Ar_Sum(i, 1), Ar_Sum(i, 2), Ar_Sum(i, 3), d, Ar_Sum(i, 5), Ar_Sum(i, 6), Ar_Sum(i, 7))
                    End If
                End If
            End If
        Next

        'Sort it
        Dim VwStr As String = ""
        ' SortByID 1 or below sorts by distance ascending. Values above 5 leave VwStr empty, so
        ' the view keeps the table's insertion order.
        If SortByID < 2 Then VwStr = "Distance ASC"
        If SortByID = 2 Then VwStr = "Visited DESC"
        If SortByID = 3 Then VwStr = "Visits DESC"
        If SortByID = 4 Then VwStr = "Visited ASC"
        If SortByID = 5 Then VwStr = "Updated DESC"

        Dim DV As DataView = dt.DefaultView
        DV.Sort = VwStr
        ' ToTable copies the rows in view order, so iterating VT follows the chosen sort.
        Dim VT As DataTable = DV.ToTable

        'And prepare
        AzSummary = VT.Rows.Count + 2
        ' AzSummary is the number of sorted rows plus the star and allegiance rows. ReDim clears
        ' the old contents, and rows 1 to AzSummary are filled while row 0 stays unused. For
        ' example, 3 sorted rows give AzSummary 5.
        ReDim Ar_Summary(AzSummary, 4)

        'This Staion entry
        j = 0
        ' i walks Ar_Sum rows 0 and 1 while j fills Ar_Summary rows 1 and 2. Do...Loop While tests
        ' after the body, so the body runs exactly twice.
        i = 0
        Do
            j = j + 1
            Ar_Summary(j, 1) = Ar_Sum(i, 1)
            Ar_Summary(j, 2) = Ar_Sum(i, 2)
            Ar_Summary(j, 3) = Ar_Sum(i, 3)
            Ar_Summary(j, 4) = Ar_Sum(i, 4)
            i = i + 1
        Loop While i < 2

        ' Only Type, ObjID, Name and Distance are copied, each converted through its string form.
        ' Updated, Visited and Visits serve only the sort.
        For Each R As DataRow In VT.Rows
            j = j + 1
            Ar_Summary(j, 1) = CInt(R(0).ToString)
            Ar_Summary(j, 2) = CInt(R(1).ToString)
            Ar_Summary(j, 3) = R(2).ToString
            Ar_Summary(j, 4) = CDbl(R(3).ToString)
        Next
    End Sub

End Module
