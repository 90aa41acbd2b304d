' Builds and shows the summary panel for the star system selected in the exploration tree. The row
' comes from the exploration array returned for the parent node's name, and the system's contents
' come from the cartography arrays. Show_SystemSummary accumulates distance and value along the
' route, counts signals and body types, and computes waypoint, reference-star and galactic-core
' distances plus time spent. It merges stars and bodies into one list sorted by distance in the
' shared EX_SystemContent array, then resets SB_Content before Show_SystemBodyContent draws the
' list. It then loads the system map image and fills the labels.
Imports System.Data.SQLite
Imports System.IO
Imports Newtonsoft.Json

Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

#Region "Window-Control"

#End Region

#Region "Exploration Panel"

    ''' <summary>
    ''' Expects a child node of ExplorationView to be selected, because the parent's text names the
    ''' exploration and the child's text names the system.
    ''' </summary>
    Public Sub Show_SystemSummary()
        Dim par_name As String = ExplorationView.SelectedNode.Parent.Text
        Dim ls_fullname As String = ExplorationView.SelectedNode.Text
        ' The tree index is 0-based and the exploration array's rows are 1-based, so index 0 maps
        ' to row 1.
        Dim ln_row As Integer = ExplorationView.SelectedNode.Index + 1
        Dim ls_ID As Integer = Stars_FindID(ls_fullname, 0)
        Dim lc_data As List(Of CartoInfoClass) = GetData_Cartography(ls_ID, "")
        Dim ar_explore As Object = Get_ExplorationData(par_name)

        If IsNothing(ar_explore) Or ls_ID = 0 Or ln_row = 0 Then Exit Sub

        ' Copies the selected row into the shared ExploreData array, starting at column 1 and
        ' stopping at ExploreData's upper bound.
        For r = 1 To UBound(ExploreData)
            ExploreData(r) = ar_explore(ln_row, r)
        Next

        Dim ln_distance As Decimal, ln_value As Decimal
        ' Adds column 4 (jump distance) for every row up to and including the selected one, giving
        ' the distance travelled so far. Column 12 (value) is added only on rows whose system name
        ' in column 3 matches, so repeat visits up to this row all count.
        For r = 1 To UBound(ar_explore)
            ln_distance += ar_explore(r, 4)
            If ar_explore(r, 3) = ls_fullname Then ln_value += ar_explore(r, 12)
            If r = ln_row Then
                Exit For
            End If
        Next

        Dim lo_stars As Integer
        Dim lo_planets As Integer
        For Each tp In lc_data
            ' Signals hold one entry per line. Val reads the leading number left after the label
            ' is removed, and gives 0 if there is none.
            Dim data() As String = tp.Signals.Split(CChar(vbCr))
            For Each dt In data
                If dt.Contains(CL_Bio) Then lo_stars += Val(Replace(dt, CL_Bio, ""))
                If dt.Contains(CL_Geo) Then lo_planets += Val(Replace(dt, CL_Geo, ""))
            Next
        Next

        ' Columns 13 and 14 hold comma-separated ID lists of the stars and bodies recorded for
        ' this row. Column 16 holds the route's star IDs, and column 17 holds the current route
        ' position, 1-based.
        Dim ls_stars As String = CStr(ar_explore(ln_row, 13))
        Dim ls_bods As String = CStr(ar_explore(ln_row, 14))

        Dim ar_stars() As String = ls_stars.Split(CChar(","))
        Dim ar_bods() As String = ls_bods.Split(CChar(","))

        Dim ar_jumpedBods() As String = ar_explore(ln_row, 16).ToString.Split(CChar(","))
        Dim ln_CurrentBody As Integer = ar_explore(ln_row, 17) - 1

        ' Splitting an empty string returns one empty element, so the array is redimensioned to
        ' length 0 and the loops and counts see no entries.
        If ar_stars(0) = "" Then ReDim ar_stars(-1)
        If ar_bods(0) = "" Then ReDim ar_bods(-1)

        Dim ln_DistSys As Decimal
        Dim ln_DistLWP As Decimal
        Dim ln_DistNWP As Decimal
        Dim ln_DistEWP As Decimal

        ' Route entry 0 gives the distance from the route start. The entry at the current position
        ' gives the last waypoint; if that entry is this system itself, the previous entry is used
        ' instead. The following entry gives the next waypoint, and the final entry gives the end.
        ' Example: route "10,20,30", column 17 = 2, system 20 → last = 10, next = 30, end = 30.
        For r = 0 To ar_jumpedBods.Length - 1
            If r = 0 Then ln_DistSys = GetStarDistance(CLng(ar_jumpedBods(0)), ls_ID)
            If r = ln_CurrentBody Then
                If CInt(ar_jumpedBods(r)) = ls_ID And r <> 0 Then
                    ln_DistLWP = GetStarDistance(CLng(ar_jumpedBods(r - 1)), ls_ID)
                Else
                    ln_DistLWP = GetStarDistance(CLng(ar_jumpedBods(r)), ls_ID)
                End If
            End If
            If r = ln_CurrentBody + 1 Then
                ln_DistNWP = GetStarDistance(CLng(ar_jumpedBods(r)), ls_ID)
            End If
            If r = (ar_jumpedBods.Length - 1) Then
                ln_DistEWP = GetStarDistance(CLng(ar_jumpedBods(ar_jumpedBods.Length - 1)), ls_ID)
            End If
        Next

        Dim ln_DistSol As Decimal = GetStarDistance(17072, CLng(ar_explore(ln_row, 2)))

        ' Euclidean distance from the system's coordinates to SagA_X/Y/Z. Math.Round rounds halves
        ' to even by default, so the added 0.000001 pushes exact midpoints up; for example, 2.345
        ' becomes 2.35 instead of 2.34.
        Dim ln_DistGalCore As Decimal = CDec(Math.Round(Math.Sqrt((CDbl(Ar_DBStars(ls_ID, 3) - SagA_X) ^ 2) + (CDbl(Ar_DBStars(ls_ID, 4) - SagA_Y) ^ 2) + (CDbl(Ar_DBStars(ls_ID, 5) - SagA_Z) ^ 2)) + 0.000001, 2))

        Dim lo_jumped As Integer = ar_stars.Length
        ' Starts as the raw body count, and the body loop later subtracts each body whose class is
        ' empty.
        Dim lo_planetsfound As Integer = ar_bods.Length
        Dim ln_totalvisits As Integer = CInt(ar_explore(ln_row, 5))
        Dim ls_totalvisittime As String = CStr(ar_explore(ln_row, 6))

        Dim lc_sysvis As DateTime
        Dim lc_jumptime As DateTime
        Dim lc_jumpdat As DateTime
        Dim lc_totaltime As TimeSpan

        Dim ln_jumpO As Integer

        ' When a later row exists, time spent is the day difference (column 5, OLE date) plus the
        ' time-of-day difference (column 6). Example: 45000 at 23:00, then 45001 at 01:30 → 1 day
        ' − 21:30 = 2:30.
        If UBound(ar_explore) > ln_row Then

            lc_sysvis = DateTime.Parse(ls_totalvisittime)
            lc_jumpdat = DateTime.FromOADate(CDbl(ln_totalvisits))

            ln_jumpO = CInt(ar_explore(ln_row + 1, 5))
            lc_jumptime = DateTime.Parse(CStr(ar_explore(ln_row + 1, 6)))
            lc_totaltime = DateTime.FromOADate(CDbl(ln_jumpO)) - lc_jumpdat
            lc_totaltime += lc_jumptime - lc_sysvis

        ElseIf ln_totalvisits = 0 Then

            lc_totaltime = TimeSpan.Zero

        Else

            ' For the last row, the span runs from midnight of the stored day, because only the
            ' integer day is subtracted and column 6 is not. The current UTC time is first
            ' advanced by 1286 years.
            lc_totaltime = DateTime.UtcNow.AddYears(1286) - DateTime.FromOADate(CDbl(ln_totalvisits))

        End If

        Dim ln_days As Integer = Fix(lc_totaltime.Days)
        Dim ln_hours As Integer = Fix(lc_totaltime.Hours)
        Dim ln_minutes As Integer = Fix(lc_totaltime.Minutes)

        ' Stars and bodies share one table. BodyType is True for stars and False for bodies, and
        ' BodyDistance is the sort key.
        Dim dt_tableStand As New DataTable

        dt_tableStand.Columns.Add("BodyID", GetType(Integer))
        dt_tableStand.Columns.Add("BodyName")
        dt_tableStand.Columns.Add("BodyType", GetType(Boolean))
        dt_tableStand.Columns.Add("BodyClass")
        dt_tableStand.Columns.Add("BodyValue", GetType(Decimal))
        dt_tableStand.Columns.Add("BodyDistance", GetType(Decimal))

        Dim ln_extent As Decimal
        Dim lo_planetsmapped As Integer
        Dim lo_terraforms As Integer
        Dim lo_terra As Integer
        Dim lo_ammonia As Integer
        Dim lb_mapped As Boolean

        ' IDs above AzCartoStars are skipped, so stale IDs add neither a row nor extent.
        For i = 0 To ar_stars.Length - 1
            If CDbl(ar_stars(i)) <= AzCartoStars Then
                ' ln_extent is shared with the body loop and ends as the largest distance over all
                ' stars and bodies, provided the values are non-negative.
                If ln_extent = 0 Then
                    ln_extent = Ar_CartoStars(CInt(ar_stars(i)), 3)
                ElseIf ln_extent < Ar_CartoStars(CInt(ar_stars(i)), 3) Then
                    ln_extent = Ar_CartoStars(CInt(ar_stars(i)), 3)
                End If

                Dim ls_class As String = CStr(Ar_CartoStars(CInt(ar_stars(i)), 4))
                ' Replaces the class code with its text in the current language column (2 +
                ' VELRELIN_LanguageID). An unmatched code is kept as it is.
                For n = 1 To AzStarTypes
                    If ls_class = Ar_DBStarTypes(n, 2) Then
                        ls_class = CStr(Ar_LANG_StarTypes(n, 2 + VELRELIN_LanguageID))
                        Exit For
                    End If
                Next

                dt_tableStand.Rows.Add(CInt(ar_stars(i)),
                       Ar_CartoStars(CInt(ar_stars(i)), 2),
                       True,
                       ls_class,
                       GetStarValue(
                       GetStarClassID(CStr(Ar_CartoStars(CInt(ar_stars(i)), 4))), CDbl(Ar_CartoStars(CInt(ar_stars(i)), 5)), True),
                       Ar_CartoStars(CInt(ar_stars(i)), 3))
            End If
        Next

        For i = 0 To ar_bods.Length - 1
            If CDbl(ar_bods(i)) <= AzCartoBodies Then
                lb_mapped = False

                If ln_extent = 0 Then
                    ln_extent = Ar_CartoBodies(CInt(ar_bods(i)), 4)
                ElseIf ln_extent < Ar_CartoBodies(CInt(ar_bods(i)), 4) Then
                    ln_extent = Ar_CartoBodies(CInt(ar_bods(i)), 4)
                End If

                ' These are substring tests on the class text, so any class containing "EARTH"
                ' counts toward lo_terra.
                If Ar_CartoBodies(CInt(ar_bods(i)), 7).ToString.Contains("EARTH") Then lo_terra += 1
                If Ar_CartoBodies(CInt(ar_bods(i)), 7).ToString.Contains("WATER WORLD") Then lo_terraforms += 1
                If Ar_CartoBodies(CInt(ar_bods(i)), 7).ToString.Contains("AMMONIA WORLD") Then lo_ammonia += 1
                If Ar_CartoBodies(CInt(ar_bods(i)), 7) = "" Then lo_planetsfound -= 1
                ' In a single-line If, both statements after Then run only when column 6 is
                ' non-empty, which marks the body as mapped for GetPlanetValue.
                If Ar_CartoBodies(CInt(ar_bods(i)), 6) <> "" Then lo_planetsmapped += 1 : lb_mapped = True

                Dim ls_class As String = CStr(Ar_CartoBodies(CInt(ar_bods(i)), 7))
                For n = 1 To AzPlanetClass
                    If ls_class = Ar_PlanetClass(n, 2) Then
                        ls_class = CStr(Ar_LANG_PlanetClass(n, 2 + VELRELIN_LanguageID))
                        Exit For
                    End If
                Next
                dt_tableStand.Rows.Add(CInt(ar_bods(i)),
                                        Ar_CartoBodies(CInt(ar_bods(i)), 3),
                                        False,
                                        ls_class,
                                        GetPlanetValue(
                                        GetPlanetClassID(CStr(Ar_CartoBodies(CInt(ar_bods(i)), 7))), CDbl(Ar_CartoBodies(CInt(ar_bods(i)), 11)), lb_mapped, True, True),
                                        Ar_CartoBodies(CInt(ar_bods(i)), 4))
            End If
        Next


        dv_stand = dt_tableStand.DefaultView
        ' ToTable copies the rows in the view's sort order, so EX_SystemContent comes out
        ' nearest-first.
        dv_stand.Sort = "BodyDistance ASC"

        Dim dt_tableDiff As DataTable

        dt_tableDiff = dv_stand.ToTable

        AzExSystemcontent = dt_tableDiff.Rows.Count
        ' Rows are 0-based and columns 1 to 6 are used, leaving column 0 empty. With no rows, the
        ' array has length 0.
        EX_SystemContent = New Object(AzExSystemcontent - 1, 6) {}

        Dim i1 As Integer = 0
        For Each row As DataRow In dt_tableDiff.Rows
            EX_SystemContent(i1, 1) = row(0)
            EX_SystemContent(i1, 2) = row(1)
            EX_SystemContent(i1, 3) = row(2)
            EX_SystemContent(i1, 4) = row(3)
            EX_SystemContent(i1, 5) = row(4)
            EX_SystemContent(i1, 6) = row(5)
            i1 += 1
        Next

        ' With 6 or more entries, the scrollbar range is count − 5. For example, 8 entries allow
        ' values 0 to 3.
        If AzExSystemcontent < 6 Then
            SB_Content.Maximum = 0
            SB_Content.Value = 0
            SB_Content.Visible = False
        Else
            SB_Content.Maximum = AzExSystemcontent - 5
            SB_Content.Value = 0
            SB_Content.Visible = True
        End If

        ' Runs only after EX_SystemContent and SB_Content have been reset for this system.
        Show_SystemBodyContent()

        Dim ls_mapPath As String = CStr(CartoPicsPath & Ar_DBStars(ls_ID, 2) & "\" & Ar_DBStars(ls_ID, 2) & "_SystemMap.png")

        If File.Exists(ls_mapPath) Then
            ' The copy into a new Bitmap lets Using dispose the loaded image, which releases the
            ' file lock that Image.FromFile holds. Backslashes become the platform separator.
            Using l_bitmap As Bitmap = CType(Image.FromFile((ls_mapPath).Replace("\"c, IO.Path.DirectorySeparatorChar)), Bitmap)
                TXT_NoImage.Visible = False
                PIC_SystemMap.Image = New Bitmap(l_bitmap)
            End Using
        Else
            TXT_NoImage.ForeColor = Color.Maroon
            TXT_NoImage.Visible = True
            PIC_SystemMap.Image = Nothing
        End If
        TXT_SystemName.Text = ls_fullname
        TXT_SystemCoords.Text = CStr("X [" & Ar_DBStars(ls_ID, 3) & "]  Y [" & Ar_DBStars(ls_ID, 4) & "]  Z [" & Ar_DBStars(ls_ID, 5) & "]")
        Value_SystemValue.Text = Format(ln_value, "#,##0") & " CR."
        Value_SystemExtent.Text = Format(ln_extent, "#,##0") & " " & CL_ls
        ' Shows the star count against the count of bodies that have a class.
        Value_NumberStars.Text = CStr(lo_jumped) & " / " & CStr(lo_planetsfound)
        Value_NumberPlanets.Text = CStr(lo_stars) & " / " & CStr(lo_planets)
        Value_NumberTerra.Text = CStr(lo_planetsmapped) & " / " & CStr(lo_terra)
        Value_NumberEarth.Text = CStr(lo_terraforms) & " / " & CStr(lo_ammonia)

        Value_DistanceStart.Text = Format(ln_DistSys, "#,##0.00") & " " & CL_ly
        ' Last and next waypoints are shown only when the route has more than two entries.
        If ar_jumpedBods.Length > 2 Then
            Value_DistanceLastWP.Text = Format(ln_DistLWP, "#,##0.00") & " " & CL_ly
            Value_DistanceNextWP.Text = Format(ln_DistNWP, "#,##0.00") & " " & CL_ly
        Else
            Value_DistanceLastWP.Text = "-"
            Value_DistanceNextWP.Text = "-"
        End If

        Value_DistanceEnd.Text = Format(ln_DistEWP, "#,##0.00") & " " & CL_ly
        Value_DistanceSol.Text = Format(ln_DistSol, "#,##0.00") & " " & CL_ly
        Value_DistanceGalCore.Text = Format(ln_DistGalCore, "#,##0.00") & " " & CL_ly
        Value_DistanceJumped.Text = Format(ln_distance, "#,##0.00") & " " & CL_ly

        Dim day0 As String
        Dim hour0 As String
        Dim minute0 As String

        ' Pads each part to two digits. Days can exceed 99 and are then shown in full. Example: 1
        ' day 2 h 5 min → "01:02:05".
        If ln_days < 10 Then
            day0 = "0" & ln_days.ToString
        Else
            day0 = ln_days.ToString
        End If
        If ln_hours < 10 Then
            hour0 = "0" & ln_hours.ToString
        Else
            hour0 = ln_hours.ToString
        End If

        If ln_minutes < 10 Then
            minute0 = "0" & ln_minutes.ToString
        Else
            minute0 = ln_minutes.ToString
        End If

        If ln_days > 0 Then
            Value_SystemTime.Text = day0 & ":" & hour0 & ":" & minute0
        ElseIf ln_hours > 0 Then
            Value_SystemTime.Text = hour0 & ":" & minute0
        Else
            Value_SystemTime.Text = "00:" & minute0
        End If

        ' Column 5 holds the visit date as an OLE date number, and 0 means the system has not been
        ' visited.
        If ar_explore(ln_row, 5) <> 0 Then
            Value_SystemVisited.Text = CStr(DateTime.FromOADate(CDbl(ar_explore(ln_row, 5)))) & " - " & ar_explore(ln_row, 6)
        Else
            Value_SystemVisited.Text = CL_No
        End If

        Value_SystemNotes.Text = CStr(ar_explore(ln_row, 18))

        BTN_SaveNotes.Visible = False

        Panel_ExplorationSystemInfo.Visible = True
        Panel_ExplorationSystemInfo.BringToFront()
        Panel_ExplorationSystemInfo.Refresh()

    End Sub

#End Region

End Class
