' Rebuilds the navigation panel's list of region systems. Each star ID in Ar_RegionBubble becomes
' a row of a DataTable filled from the shared star, star-type and system-content arrays. A
' DataView then applies a RowFilter built from the active NAV_Filter options and a sort chosen by
' the Sort_RG flags. The filtered, sorted rows are copied into Ar_FTRRegion, AzFTRRegion holds
' their count, and SB_StarSystems is resized to fit. The previously selected star is then found
' again by ID, so RG_RowID and the scroll position follow it into the new order; Ar_RegionBubble
' and Ar_RegionDistance are only read here, so they need to be filled before the call.
Imports System.Math
Imports System.Data.SQLite
Imports Newtonsoft.Json


Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    'Region
    Public Sub Filter_Region()

        Dim X As Long

        ' Nothing compares as the type's default value, 0 for a number, so the whole rebuild is
        ' skipped while Player.Region_StarID holds it and the previous list, count and scroll bar
        ' stay as they were.
        If Player.Region_StarID <> Nothing Then

            Dim SystemGrid As New DataTable
            Dim SystemRow As DataRow
            Dim Filter, Sorting As String
            Dim Element As Decimal

            ' Receives the star ID of the row selected before the rebuild; assigning Nothing makes
            ' it 0 when no row was selected.
            Dim Current_Rec As Integer = Nothing
            Dim Slist As Integer

            'Check if current selection is existing. Return value (current_rec must bei >= 0) 
            If RG_RowID <> Nothing And AzFTRRegion >= RG_RowID Then
                ' RG_RowID is a 1-based row number, hence the -1; comparing it against AzFTRRegion
                ' keeps the index inside the previous result array.
                Current_Rec = Ar_FTRRegion(RG_RowID - 1, 1)
            End If

            'Check if Slist is not below 0 - If value already on 0, ignore.
            Slist = RG_RowID - SB_StarSystems.Value
            ' Slist is the selected row's offset from the top of the visible window. For example,
            ' RG_RowID 20 with scroll value 15 gives 5, and it is reused after the rebuild to keep
            ' the selection at the same height on screen.
            If Slist < 0 Then
                Slist = 0
            End If

            ' Columns are positional. Rows.Add below passes values in exactly this order, and
            ' SystemRow(0), (1) and (14) later read StarID, StarName and Distance by index, so
            ' inserting or reordering a column shifts all of them.
            SystemGrid.Columns.Add("StarID")
            SystemGrid.Columns.Add("StarName")
            SystemGrid.Columns.Add("State")
            SystemGrid.Columns.Add("Class")
            SystemGrid.Columns.Add("Scoop")
            SystemGrid.Columns.Add("Unregistered")
            SystemGrid.Columns.Add("Coriolis")
            SystemGrid.Columns.Add("Ocellus")
            SystemGrid.Columns.Add("Orbis")
            SystemGrid.Columns.Add("Outpost")
            SystemGrid.Columns.Add("Port")
            SystemGrid.Columns.Add("Settlement")
            SystemGrid.Columns.Add("Location")
            SystemGrid.Columns.Add("Engineer")
            ' Columns added without a type hold strings. Distance, Population and the flag and
            ' count columns are typed so that their comparisons and sorts are numeric rather than
            ' textual, where "10" would sort before "9".
            SystemGrid.Columns.Add("Distance", GetType(Double))
            SystemGrid.Columns.Add("Note")
            SystemGrid.Columns.Add("Markets")
            SystemGrid.Columns.Add("Faction")
            SystemGrid.Columns.Add("FactionState")
            SystemGrid.Columns.Add("Government")
            SystemGrid.Columns.Add("Security")
            SystemGrid.Columns.Add("Economy")
            SystemGrid.Columns.Add("Allegiance")
            SystemGrid.Columns.Add("Population", GetType(Decimal))
            SystemGrid.Columns.Add("AsteroidBase", GetType(Integer))
            SystemGrid.Columns.Add("MegaShip", GetType(Integer))
            SystemGrid.Columns.Add("Refuel", GetType(Integer))
            SystemGrid.Columns.Add("Rearm", GetType(Integer))
            SystemGrid.Columns.Add("Repair", GetType(Integer))
            SystemGrid.Columns.Add("Outfit", GetType(Integer))
            SystemGrid.Columns.Add("Shipyard", GetType(Integer))
            SystemGrid.Columns.Add("Blackmarket", GetType(Integer))
            SystemGrid.Columns.Add("Broker", GetType(Integer))
            SystemGrid.Columns.Add("Explored", GetType(Integer))
            SystemGrid.Columns.Add("Landable", GetType(Integer))
            SystemGrid.Columns.Add("Visits", GetType(Integer))
            SystemGrid.Columns.Add("Locations", GetType(Integer))

            ' DoEvents lets the form keep processing messages while a large bubble is being
            ' loaded.
            For signalcount As Integer = 0 To Ar_RegionBubble.Count - 1
                Application.DoEvents()

                Dim StarID As Integer = Ar_RegionBubble(signalcount)
                Dim RF As Decimal

                ' A missing population becomes -1, which keeps it apart from a stored 0 and fails
                ' the Population > 0 filter; any other value goes through TryCDec with 0 as its
                ' second argument.
                If IsNothing(Ar_DBStars(StarID, 15)) Then
                    RF = -1
                Else
                    RF = CDec(TryCDec(Ar_DBStars(StarID, 15), 0))
                End If

                ' Class and Scoop come from Ar_DBStarTypes, indexed by the star's type in
                ' Ar_DBStars column 8. Location counts and service flags come from
                ' Ar_SystemContent columns 0 to 21, and Distance comes from Ar_RegionDistance,
                ' each placed to match the column order above.
                SystemGrid.Rows.Add(StarID, Ar_DBStars(StarID, 2), Ar_DBStars(StarID, 6), Ar_DBStarTypes(Ar_DBStars(StarID, 8), 4), Ar_DBStarTypes(Ar_DBStars(StarID, 8), 3), Ar_SystemContent(StarID, 0), Ar_SystemContent(StarID, 1), Ar_SystemContent(StarID, 2), Ar_SystemContent(StarID, 3), Ar_SystemContent(StarID, 4), Ar_SystemContent(StarID, 5), Ar_SystemContent(StarID, 6), Ar_SystemContent(StarID, 7), Ar_SystemContent(StarID, 8), Ar_RegionDistance(StarID), Ar_DBStars(StarID, 7), Ar_SystemContent(StarID, 9), Ar_DBStars(StarID, 9), Ar_DBStars(StarID, 10), Ar_DBStars(StarID, 11), Ar_DBStars(StarID, 12), Ar_DBStars(StarID, 13), Ar_DBStars(StarID, 14), RF, Ar_SystemContent(StarID, 10), Ar_SystemContent(StarID, 11), Ar_SystemContent(StarID, 12), Ar_SystemContent(StarID, 13), Ar_SystemContent(StarID, 14), Ar_SystemContent(StarID, 15), Ar_SystemContent(StarID, 16), Ar_SystemContent(StarID, 17), Ar_SystemContent(StarID, 18), Ar_SystemContent(StarID, 19), Ar_SystemContent(StarID, 20), Ar_DBStars(StarID, 19), Ar_SystemContent(StarID, 21))

            Next

            'Step 3: Filter und Suchen

            'Filters
            Filter = ""

            ' Each active option appends one clause to the RowFilter expression, preceded by AND
            ' only when Filter already holds a clause, so all active options must hold at once.
            If NAV_Filter.RGF_StarNameActive = True Then
                ' Quotes are doubled and [, ], * and % are wrapped in brackets, so the typed name
                ' is matched literally between the leading and trailing wildcards.
                Filter = Filter & "StarName LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NAV_Filter.RGF_StarNameValue, "[\[\]*%]", "[$0]"), "'", "''") & "*'"
            End If

            If NAV_Filter.RGF_SystemStateActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                ' The selected exploration state maps to a numeric State code, from 0 for
                ' CL_Unknown up to 4 for CL_Mapped.
                If NAV_Filter.RGF_SystemStateValue = CL_Unknown Then Filter = Filter & "State = 0"
                If NAV_Filter.RGF_SystemStateValue = CL_Visited Then Filter = Filter & "State = 1"
                If NAV_Filter.RGF_SystemStateValue = CL_Scanned Then Filter = Filter & "State = 2"
                If NAV_Filter.RGF_SystemStateValue = CL_Explored Then Filter = Filter & "State = 3"
                If NAV_Filter.RGF_SystemStateValue = CL_Mapped Then Filter = Filter & "State = 4"

            End If

            If NAV_Filter.RGF_StarClassActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                ' An unknown class selects rows whose Class is null. Other values use LIKE without
                ' wildcards, which matches the whole value and ignores case, because a DataTable's
                ' CaseSensitive defaults to False.
                If NAV_Filter.RGF_StarClassValue = CL_Unknown Then
                    Filter = Filter & "Class IS NULL"
                Else

                    Filter = Filter & "Class LIKE '" & NAV_Filter.RGF_StarClassValue & "'"

                End If

            End If

            If NAV_Filter.RGF_FactionActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                Filter = Filter & "Faction LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NAV_Filter.RGF_FactionValue, "[\[\]*%]", "[$0]"), "'", "''") & "*'"

            End If

            If NAV_Filter.RGF_FactionStateActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                ' A row passes when it holds either the selected text or its CheckLang form, so
                ' both stored spellings are accepted.
                Filter = Filter & "(FactionState LIKE '" & NAV_Filter.RGF_FactionStateValue & "' OR FactionState LIKE  '" & CheckLang(NAV_Filter.RGF_FactionStateValue) & "')"

            End If

            If NAV_Filter.RGF_EconomyActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                Filter = Filter & "Economy LIKE '" & NAV_Filter.RGF_EconomyValue & "'"

            End If

            If NAV_Filter.RGF_GovernmentActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                Filter = Filter & "(Government LIKE '" & NAV_Filter.RGF_GovernmentValue & "' OR Government LIKE  '" & CheckLang(NAV_Filter.RGF_GovernmentValue) & "')"

            End If

            If NAV_Filter.RGF_SecurityActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                ' UNKNOWN is matched as an empty Security value rather than as the literal word.
                If NAV_Filter.RGF_SecurityValue = "UNKNOWN" Then
                    Filter = Filter & "Security LIKE ''"
                Else
                    Filter = Filter & "(Security LIKE '" & NAV_Filter.RGF_SecurityValue & "' OR Security LIKE  '" & CheckLang(NAV_Filter.RGF_SecurityValue) & "')"
                End If
            End If

            If NAV_Filter.RGF_AllegianceActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                Filter = Filter & "Allegiance LIKE '" & NAV_Filter.RGF_AllegianceValue & "'"

            End If

            If NAV_Filter.RGF_InnerSystemLocsActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                ' CL_None requires every location column to be 0; each other choice tests one
                ' column against non-zero. Port, Settlement, Engineer, AsteroidBase and MegaShip
                ' are recognised by comparing with the names in Ar_DBType rows 13 to 17, column 2.
                If NAV_Filter.RGF_InnerSystemLocsValue = CL_None Then
                    Filter = Filter & "Unregistered = 0 AND Coriolis = 0 AND Ocellus = 0 AND Orbis = 0 AND Outpost = 0 AND Port = 0 AND Settlement = 0 AND Location = 0 AND Engineer = 0 AND AsteroidBase = 0 AND MegaShip = 0"
                End If
                If NAV_Filter.RGF_InnerSystemLocsValue = "CORIOLIS" Then Filter = Filter & "Coriolis <> 0"
                If NAV_Filter.RGF_InnerSystemLocsValue = "OCELLUS" Then Filter = Filter & "Ocellus <> 0"
                If NAV_Filter.RGF_InnerSystemLocsValue = "ORBIS" Then Filter = Filter & "Orbis <> 0"
                If NAV_Filter.RGF_InnerSystemLocsValue = CheckLang("OUTPOST") Then Filter = Filter & "Outpost <> 0"
                If NAV_Filter.RGF_InnerSystemLocsValue = Ar_DBType(13, 2) Then Filter = Filter & "Port <> 0"
                If NAV_Filter.RGF_InnerSystemLocsValue = Ar_DBType(14, 2) Then Filter = Filter & "Settlement <> 0"
                If NAV_Filter.RGF_InnerSystemLocsValue = Ar_DBType(15, 2) Then Filter = Filter & "Engineer <> 0"
                If NAV_Filter.RGF_InnerSystemLocsValue = Ar_DBType(16, 2) Then Filter = Filter & "AsteroidBase <> 0"
                If NAV_Filter.RGF_InnerSystemLocsValue = Ar_DBType(17, 2) Then Filter = Filter & "MegaShip <> 0"
                If NAV_Filter.RGF_InnerSystemLocsValue = CheckLang("STORED LOCATION") Then Filter = Filter & "Location <> 0"
            End If

            If NAV_Filter.RGF_ServicesActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                ' Each service choice requires its matching flag column to be non-zero.
                If NAV_Filter.RGF_ServicesValue = CL_Refuel Then Filter = Filter & "Refuel <> 0"
                If NAV_Filter.RGF_ServicesValue = CL_Rearm Then Filter = Filter & "Rearm <> 0"
                If NAV_Filter.RGF_ServicesValue = CL_Repair Then Filter = Filter & "Repair <> 0"
                If NAV_Filter.RGF_ServicesValue = CL_Outfit Then Filter = Filter & "Outfit <> 0"
                If NAV_Filter.RGF_ServicesValue = CL_Shipyard Then Filter = Filter & "Shipyard <> 0"
                If NAV_Filter.RGF_ServicesValue = CL_BMarket Then Filter = Filter & "Blackmarket <> 0"
                If NAV_Filter.RGF_ServicesValue = CL_Broker Then Filter = Filter & "Broker <> 0"

            End If

            If NAV_Filter.RGF_StarNoteActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                Filter = Filter & "Note LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NAV_Filter.RGF_StarNoteValue, "[\[\]*%]", "[$0]"), "'", "''") & "*'"

            End If

            If NAV_Filter.RGF_HasExploredActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                Filter = Filter & "Explored = 1"

            End If

            If NAV_Filter.RGF_HasLandablesActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                Filter = Filter & "Landable = 1"

            End If

            If NAV_Filter.RGF_HasNotesActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                Filter = Filter & "Note <> ''"

            End If

            ' When both the registered and unregistered options are on, a system with either kind
            ' of market passes (OR). When only one option is on, that kind alone is required.
            If NAV_Filter.RGF_HasUnregisteredActive = True Or NAV_Filter.RGF_HasRegisteredActive = True Then

                If NAV_Filter.RGF_HasUnregisteredActive = True And NAV_Filter.RGF_HasRegisteredActive = True Then
                    If Filter <> "" Then
                        Filter = Filter & " AND "
                    End If

                    Filter = Filter & "(Markets > 0 OR Unregistered > 0)"

                ElseIf NAV_Filter.RGF_HasRegisteredActive = True Then
                    If Filter <> "" Then
                        Filter = Filter & " AND "
                    End If

                    Filter = Filter & "Markets > 0"
                Else
                    If Filter <> "" Then
                        Filter = Filter & " AND "
                    End If

                    Filter = Filter & "Unregistered > 0"
                End If

            End If

            If NAV_Filter.RGF_PopulatedOnlyActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                Filter = Filter & "Population > 0"

            End If

            If NAV_Filter.RGF_ScoopableOnlyActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                Filter = Filter & "Scoop = 1"

            End If

            If NAV_Filter.RGF_JumpRangeOnlyActive = True Then
                If Filter <> "" Then
                    Filter = Filter & " AND "
                End If

                ' The limit is the filter's multiplier times the current ship's jump range, for
                ' example 2 × 15.5 = 31. The quoted number is converted to Distance's Double type
                ' for the comparison.
                Filter = Filter & "Distance <= '" & NAV_Filter.RGF_JumpRangeOnlyValue * CurrentShip.JumpRange & "'"

            End If

            'Sorting
            Sorting = ""

            ' The sort flags are checked in sequence and each assignment overwrites Sorting, so
            ' when several are set the last one checked wins. With none set, the view keeps the
            ' insertion order of Ar_RegionBubble.
            If Sort_RG_Distance = True Then
                Sorting = "Distance"
                If Sort_RG_Dir = 0 Then
                    Sorting = Sorting & " ASC"
                Else
                    Sorting = Sorting & " DESC"
                End If
            End If

            If Sort_RG_Economy = True Then
                Sorting = "Economy"
                If Sort_RG_Dir = 0 Then
                    Sorting = Sorting & " ASC"
                Else
                    Sorting = Sorting & " DESC"
                End If
            End If

            If Sort_RG_Explore = True Then
                Sorting = "State"
                If Sort_RG_Dir = 0 Then
                    Sorting = Sorting & " ASC"
                Else
                    Sorting = Sorting & " DESC"
                End If
            End If

            If Sort_RG_FState = True Then
                Sorting = "FactionState"
                If Sort_RG_Dir = 0 Then
                    Sorting = Sorting & " ASC"
                Else
                    Sorting = Sorting & " DESC"
                End If
            End If

            If Sort_RG_Population = True Then
                Sorting = "Population"
                If Sort_RG_Dir = 0 Then
                    Sorting = Sorting & " ASC"
                Else
                    Sorting = Sorting & " DESC"
                End If
            End If

            If Sort_RG_Security = True Then
                Sorting = "Security"
                If Sort_RG_Dir = 0 Then
                    Sorting = Sorting & " ASC"
                Else
                    Sorting = Sorting & " DESC"
                End If
            End If

            If Sort_RG_StarClass = True Then
                Sorting = "Class"
                If Sort_RG_Dir = 0 Then
                    Sorting = Sorting & " ASC"
                Else
                    Sorting = Sorting & " DESC"
                End If
            End If

            If Sort_RG_StarName = True Then
                Sorting = "StarName"
                If Sort_RG_Dir = 0 Then
                    Sorting = Sorting & " ASC"
                Else
                    Sorting = Sorting & " DESC"
                End If
            End If

            ' Visits and Locations invert the direction: here Sort_RG_Dir 0 gives descending, so
            ' the largest counts come first, while the other keys give ascending for 0.
            If Sort_RG_Visits = True Then
                Sorting = "Visits"
                If Sort_RG_Dir = 0 Then
                    Sorting = Sorting & " DESC"
                Else
                    Sorting = Sorting & " ASC"
                End If
            End If

            If Sort_RG_Locs = True Then
                Sorting = "Locations"
                If Sort_RG_Dir = 0 Then
                    Sorting = Sorting & " DESC"
                Else
                    Sorting = Sorting & " ASC"
                End If
            End If

            'Erg. in Array
            dv_stand = SystemGrid.DefaultView
            ' The view is kept in dv_stand, and both RowFilter and Sort take effect when ToTable
            ' materialises the result.
            dv_stand.RowFilter = Filter
            dv_stand.Sort = Sorting

            ' ToTable copies only the rows that pass the filter, in sorted order, so positions in
            ' SystemGrid2 become the new row numbers.
            Dim SystemGrid2 As DataTable = dv_stand.ToTable

            AzFTRRegion = SystemGrid2.Rows.Count

            Dim Counter As Long = 0

            ' Re-created with one row per result; only columns 1 (star ID), 2 (name) and 3
            ' (distance) are written here. With zero results the bounds are (-1, 3), which gives
            ' an empty array.
            Ar_FTRRegion = New Object(AzFTRRegion - 1, 3) {}

            'FTRResult
            For Each SystemRow In SystemGrid2.Rows
                Application.DoEvents()

                ' SystemRow(0) is the StarID column; it is later compared with Current_Rec to
                ' restore the selection.
                Ar_FTRRegion(Counter, 1) = CLng(SystemRow(0).ToString)
                Ar_FTRRegion(Counter, 2) = SystemRow(1).ToString

                ' Column 14 is Distance; TryCDec receives its string form with 0 as second
                ' argument.
                Element = TryCDec(SystemRow(14).ToString, 0)
                Ar_FTRRegion(Counter, 3) = Element

                Counter = Counter + 1

            Next

            ' With an empty result no row can stay selected, so the 1-based RG_RowID drops to 0.
            If AzFTRRegion = 0 Then
                RG_RowID = 0
            End If

            'Scrollbar:
            If AzFTRRegion < 12 Then
                ' Fewer than 12 results disable scrolling entirely. Otherwise the maximum is
                ' AzFTRRegion - 11, so 30 results give a maximum of 19.
                SB_StarSystems.Value = 0
                SB_StarSystems.Maximum = 0
                SB_StarSystems.Enabled = False
            Else
                SB_StarSystems.Value = 0
                SB_StarSystems.Maximum = AzFTRRegion - 11
                SB_StarSystems.Enabled = True
            End If

            'Auswahl Neu setzen:
            For X = 0 To AzFTRRegion - 1

                ' Looks for the previously selected star in the new result. When it is found,
                ' RG_RowID becomes its 1-based position and the scroll value becomes that position
                ' minus Slist, capped at the maximum. For example, Slist 5 and new position 30
                ' give 25, while a difference at or below 0 leaves the value at 0. If the star is
                ' absent, RG_RowID keeps its old value.
                If Current_Rec = Ar_FTRRegion(X, 1) Then
                    RG_RowID = X + 1
                    If RG_RowID - Slist > SB_StarSystems.Maximum Then
                        SB_StarSystems.Value = SB_StarSystems.Maximum
                        Exit For
                    ElseIf RG_RowID - Slist > 0 Then
                        SB_StarSystems.Value = RG_RowID - Slist
                        Exit For
                    ElseIf RG_RowID - Slist <= 0 Then
                        Exit For
                    End If
                End If

            Next X

            ' The highlight is hidden after every rebuild, since the row it marked may have moved
            ' or left the list.
            SS_Highlight.Visible = False

            ' With the jump-range filter on, the counter shows the filter's limit instead of
            ' Player.Region_Range. The format adds group separators and still prints 0 for an
            ' empty result; for example, 1234 becomes 1,234 in an English culture.
            If NAV_Filter.RGF_JumpRangeOnlyActive = False Then
                TXT_Counter.Text = "[" & CheckLang("RANGE") & ": " & Player.Region_Range & " " & CL_ly & "/ " & Format(AzFTRRegion, "###,###,###,##0") & " " & CheckLang("SYSTEMS") & "]"
            Else
                TXT_Counter.Text = "[" & CheckLang("RANGE") & ": " & CurrentShip.JumpRange * NAV_Filter.RGF_JumpRangeOnlyValue & " " & CL_ly & "/ " & Format(AzFTRRegion, "###,###,###,##0") & " " & CheckLang("SYSTEMS") & "]"
            End If

            ' Runs last, once the list, count, scroll bar and counter text all reflect the new
            ' filter.
            IsSystemFilterActive()

        End If

    End Sub

End Class
