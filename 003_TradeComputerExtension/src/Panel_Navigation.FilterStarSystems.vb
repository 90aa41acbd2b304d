' Filters and sorts the navigation panel's star system table by the NAV_Filter settings and the
' Sort_SS_* flags, then copies the result into Ar_FTRStarSystems for display. The list is rebuilt
' only when StarSystemFilterchanged is set. Either way, the method then looks for the previously
' selected system by its ID and keeps it at the same offset from the top of the SB_StarSystems
' scrollbar. Shared state includes SS_RowID (a 1-based row into Ar_FTRStarSystems),
' AzFTRStarSystems (its row count) and the scrollbar. The method ends by updating the counter
' label and calling IsSystemFilterActive.
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region
#Region "Procedures"
    ''' <summary>
    ''' Callers set StarSystemFilterchanged to True when the filter or sort has changed. Without it
    ''' the existing array is kept, and only the selection, scroll position and counter are
    ''' refreshed.
    ''' </summary>
    Public Sub Filter_StarSystems()
        Dim azRowIndex As Long
        'Current row of SS_Array
        Dim DBCSSystemID As Integer
        'RowID of the DB System for change control
        Dim SBV As Integer

        Dim AzSyscounter As Long

        'Save current OUTPUT system ID
        If SS_RowID <> Nothing And AzFTRStarSystems >= SS_RowID Then DBCSSystemID = CInt(Ar_FTRStarSystems(SS_RowID - 1, 1))

        'Save scrollbar position
        SBV = CInt(SS_RowID - SB_StarSystems.Value)
        ' SBV is how many rows the selection sits below the top visible row, e.g. SS_RowID 25 with
        ' the scrollbar at 20 gives 5. A negative value means the selection was above the visible
        ' window, so it is clamped to 0.
        If SBV < 0 Then SBV = 0

        ' The flag is cleared first, so a later call with no change skips the rebuild.
        If StarSystemFilterchanged = True Then
            StarSystemFilterchanged = False

            ' With no current star, the scrollbar is reset and disabled and Show_StarSystems is
            ' called. The method then returns without touching Ar_FTRStarSystems, the counter or
            ' IsSystemFilterActive.
            If Current.StarID = Nothing Then
                SB_StarSystems.Value = 0
                SB_StarSystems.Maximum = 0
                SB_StarSystems.Enabled = False
                Show_StarSystems()

                Exit Sub
            End If

            ' The table is created on first use only.
            If Nav_StarSystemTable Is Nothing Then Call Create_Nav_StarSystemTable()

            'Compose RowFilter-String
            Dim f As String

            ' f collects DataView RowFilter clauses. Each active criterion adds " AND " before
            ' itself only when f already holds a clause, so with no criteria active the filter
            ' stays empty and every row passes.
            f = ""

            If NAV_Filter.SSF_StarNameActive = True Then
                ' Quotes are doubled and [, ], * and % are wrapped in brackets, so the typed text
                ' is matched literally anywhere in the name.
                f = f & "StarName LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NAV_Filter.SSF_StarNameValue, "[\[\]*%]", "[$0]"), "'", "''") & "*'"
            End If

            If NAV_Filter.SSF_SystemStateActive = True Then
                If f <> "" Then f = f & " AND "

                ' Each state constant maps to a numeric State code from 0 to 4.
                If NAV_Filter.SSF_SystemStateValue = CL_Unknown Then f = f & "State = 0"
                If NAV_Filter.SSF_SystemStateValue = CL_Visited Then f = f & "State = 1"
                If NAV_Filter.SSF_SystemStateValue = CL_Scanned Then f = f & "State = 2"
                If NAV_Filter.SSF_SystemStateValue = CL_Explored Then f = f & "State = 3"
                If NAV_Filter.SSF_SystemStateValue = CL_Mapped Then f = f & "State = 4"
            End If

            If NAV_Filter.SSF_StarClassActive = True Then
                If f <> "" Then f = f & " AND "
                ' An unknown class selects rows whose Class is null. Any other value is matched
                ' with LIKE without wildcards, so it must match the whole class text.
                If NAV_Filter.SSF_StarClassValue = CL_Unknown Then
                    f = f & "Class IS NULL"
                Else
                    f = f & "Class LIKE '" & NAV_Filter.SSF_StarClassValue & "'"
                End If
            End If

            If NAV_Filter.SSF_FactionActive = True Then
                If f <> "" Then f = f & " AND "
                ' Escaped the same way as the star name and wrapped in * so the faction text may
                ' appear anywhere in the field.
                f = f & "Faction LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NAV_Filter.SSF_FactionValue, "[\[\]*%]", "[$0]"), "'", "''") & "*'"
            End If

            If NAV_Filter.SSF_FactionStateActive = True Then
                If f <> "" Then f = f & " AND "
                ' Matches either the stored value or its CheckLang form, so rows holding either
                ' text pass.
                f = f & "(FactionState LIKE '" & NAV_Filter.SSF_FactionStateValue & "' OR FactionState LIKE '" & CheckLang(NAV_Filter.SSF_FactionStateValue) & "')"
            End If

            If NAV_Filter.SSF_EconomyActive = True Then
                If f <> "" Then f = f & " AND "
                f = f & "Economy LIKE '" & NAV_Filter.SSF_EconomyValue & "'"
            End If

            If NAV_Filter.SSF_GovernmentActive = True Then
                If f <> "" Then f = f & " AND "
                f = f & "(Government LIKE '" & NAV_Filter.SSF_GovernmentValue & "' OR Government LIKE '" & CheckLang(NAV_Filter.SSF_GovernmentValue) & "')"
            End If

            If NAV_Filter.SSF_SecurityActive = True Then
                If f <> "" Then f = f & " AND "
                ' UNKNOWN selects systems whose Security text is empty.
                If NAV_Filter.SSF_SecurityValue = "UNKNOWN" Then
                    f = f & "Security LIKE ''"
                Else
                    f = f & "(Security LIKE '" & NAV_Filter.SSF_SecurityValue & "' OR Security LIKE '" & CheckLang(NAV_Filter.SSF_SecurityValue) & "')"
                End If
            End If

            If NAV_Filter.SSF_AllegianceActive = True Then
                If f <> "" Then f = f & " AND "
                f = f & "Allegiance LIKE '" & NAV_Filter.SSF_AllegianceValue & "'"
            End If

            If NAV_Filter.SSF_InnerSystemLocsActive = True Then
                If f <> "" Then f = f & " AND "
                ' CL_None keeps only systems where every location counter is zero; each other
                ' choice requires its matching counter to be non-zero. Port through MegaShip are
                ' compared against rows 13 to 17, column 2, of Ar_DBType.
                If NAV_Filter.SSF_InnerSystemLocsValue = CL_None Then f = f & "Unregistered = 0 AND Coriolis = 0 AND Ocellus = 0 AND Orbis = 0 AND Outpost = 0 AND Port = 0 AND Settlement = 0 AND Location = 0 AND Engineer = 0 AND AsteroidBase = 0 AND MegaShip = 0"
                If NAV_Filter.SSF_InnerSystemLocsValue = "CORIOLIS" Then f = f & "Coriolis <> 0"
                If NAV_Filter.SSF_InnerSystemLocsValue = "OCELLUS" Then f = f & "Ocellus <> 0"
                If NAV_Filter.SSF_InnerSystemLocsValue = "ORBIS" Then f = f & "Orbis <> 0"
                If NAV_Filter.SSF_InnerSystemLocsValue = CheckLang("OUTPOST") Then f = f & "Outpost <> 0"
                If NAV_Filter.SSF_InnerSystemLocsValue = Ar_DBType(13, 2) Then f = f & "Port <> 0"
                If NAV_Filter.SSF_InnerSystemLocsValue = Ar_DBType(14, 2) Then f = f & "Settlement <> 0"
                If NAV_Filter.SSF_InnerSystemLocsValue = Ar_DBType(15, 2) Then f = f & "Engineer <> 0"
                If NAV_Filter.SSF_InnerSystemLocsValue = Ar_DBType(16, 2) Then f = f & "AsteroidBase <> 0"
                If NAV_Filter.SSF_InnerSystemLocsValue = Ar_DBType(17, 2) Then f = f & "MegaShip <> 0"
                If NAV_Filter.SSF_InnerSystemLocsValue = CheckLang("STORED LOCATION") Then f = f & "Location <> 0"
            End If

            If NAV_Filter.SSF_ServicesActive = True Then
                If f <> "" Then f = f & " AND "
                If NAV_Filter.SSF_ServicesValue = CL_Refuel Then f = f & "Refuel <> 0"
                If NAV_Filter.SSF_ServicesValue = CL_Rearm Then f = f & "Rearm <> 0"
                If NAV_Filter.SSF_ServicesValue = CL_Repair Then f = f & "Repair <> 0"
                If NAV_Filter.SSF_ServicesValue = CL_Outfit Then f = f & "Outfit <> 0"
                If NAV_Filter.SSF_ServicesValue = CL_Shipyard Then f = f & "Shipyard <> 0"
                If NAV_Filter.SSF_ServicesValue = CL_BMarket Then f = f & "Blackmarket <> 0"
                If NAV_Filter.SSF_ServicesValue = CL_Broker Then f = f & "Broker <> 0"
                If NAV_Filter.SSF_ServicesValue = CL_MatBroker Then f = f & "MatsTrader <> 0"
                If NAV_Filter.SSF_ServicesValue = CL_TechBroker Then f = f & "TechTrader <> 0"
            End If

            If NAV_Filter.SSF_StarNoteActive = True Then
                If f <> "" Then f = f & " AND "
                f = f & "Note LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NAV_Filter.SSF_StarNoteValue, "[\[\]*%]", "[$0]"), "'", "''") & "*'"
            End If

            If NAV_Filter.SSF_HasExploredActive = True Then
                If f <> "" Then f = f & " AND "
                f = f & "Explored = 1"
            End If

            If NAV_Filter.SSF_HasLandablesActive = True Then
                If f <> "" Then f = f & " AND "
                f = f & "Landable = 1"
            End If

            If NAV_Filter.SSF_HasNotesActive = True Then
                If f <> "" Then f = f & " AND "
                f = f & "Note <> ''"
            End If

            ' With both flags set, a system passes if it has markets or unregistered locations;
            ' with one flag set, only that kind counts.
            If NAV_Filter.SSF_HasUnregisteredActive = True Or NAV_Filter.SSF_HasRegisteredActive = True Then
                If NAV_Filter.SSF_HasUnregisteredActive = True And NAV_Filter.SSF_HasRegisteredActive = True Then
                    If f <> "" Then f = f & " AND "
                    f = f & "(Markets > 0 OR Unregistered > 0)"
                ElseIf NAV_Filter.SSF_HasRegisteredActive = True Then
                    If f <> "" Then f = f & " AND "
                    f = f & "Markets > 0"
                Else
                    If f <> "" Then f = f & " AND "
                    f = f & "Unregistered > 0"
                End If
            End If

            If NAV_Filter.SSF_PopulatedOnlyActive = True Then
                If f <> "" Then f = f & " AND "
                f = f & "Population > 0"
            End If

            If NAV_Filter.SSF_ScoopableOnlyActive = True Then
                If f <> "" Then f = f & " AND "
                f = f & "Scoop = 1"
            End If

            If NAV_Filter.SSF_JumpRangeOnlyActive = True Then
                If f <> "" Then f = f & " AND "
                ' The limit is the filter's multiplier times the ship's jump range, e.g. 2 × 30 =
                ' 60, written into the filter as a quoted value.
                f = f & "Distance <= '" & NAV_Filter.SSF_JumpRangeOnlyValue * CurrentShip.JumpRange & "'"
            End If

            ' SP stays empty when no sort flag is set, which leaves the view in table order. Each
            ' set flag below overwrites SP, so when several are set, the last one in this sequence
            ' wins.
            Dim SP As String = ""

            If Sort_SS_Distance = True Then
                SP = "Distance"
                If Sort_SS_Dir = 0 Then
                    SP = SP & " ASC"
                Else
                    SP = SP & " DESC"
                End If
            End If

            If Sort_SS_Economy = True Then
                SP = "Economy"
                If Sort_SS_Dir = 0 Then
                    SP = SP & " ASC"
                Else
                    SP = SP & " DESC"
                End If
            End If

            If Sort_SS_Explore = True Then
                SP = "State"
                If Sort_SS_Dir = 0 Then
                    SP = SP & " ASC"
                Else
                    SP = SP & " DESC"
                End If
            End If

            If Sort_SS_FState = True Then
                SP = "FactionState"
                If Sort_SS_Dir = 0 Then
                    SP = SP & " ASC"
                Else
                    SP = SP & " DESC"
                End If
            End If

            If Sort_SS_Population = True Then
                SP = "Population"
                If Sort_SS_Dir = 0 Then
                    SP = SP & " ASC"
                Else
                    SP = SP & " DESC"
                End If
            End If

            If Sort_SS_Security = True Then
                SP = "Security"
                If Sort_SS_Dir = 0 Then
                    SP = SP & " ASC"
                Else
                    SP = SP & " DESC"
                End If
            End If

            If Sort_SS_StarClass = True Then
                SP = "Class"
                If Sort_SS_Dir = 0 Then
                    SP = SP & " ASC"
                Else
                    SP = SP & " DESC"
                End If
            End If

            If Sort_SS_StarName = True Then
                SP = "StarName"
                If Sort_SS_Dir = 0 Then
                    SP = SP & " ASC"
                Else
                    SP = SP & " DESC"
                End If
            End If

            ' Visits and TotalLocs invert the direction: Sort_SS_Dir 0 sorts them descending,
            ' putting the highest counts first.
            If Sort_SS_Visits = True Then
                SP = "Visits"
                If Sort_SS_Dir = 0 Then
                    SP = SP & " DESC"
                Else
                    SP = SP & " ASC"
                End If
            End If

            If Sort_SS_Locs = True Then
                SP = "TotalLocs"
                If Sort_SS_Dir = 0 Then
                    SP = SP & " DESC"
                Else
                    SP = SP & " ASC"
                End If
            End If

            dv_stand = Nav_StarSystemTable.DefaultView

            ' The filter and sort go onto the table's DefaultView, which dv_stand now refers to.
            dv_stand.RowFilter = f
            dv_stand.Sort = SP

            Dim df_output As DataTable

            ' ToTable copies the filtered, sorted rows, so the array below follows the view's
            ' order.
            df_output = dv_stand.ToTable
            AzFTRStarSystems = df_output.Rows.Count
            ' Array rows are 0-based while SS_RowID is 1-based, hence the SS_RowID - 1 lookup at
            ' the top. Column 0 of the array is left unfilled.
            ReDim Ar_FTRStarSystems(AzFTRStarSystems - 1, 3)

            For Each dbrow As DataRow In df_output.Rows
                Ar_FTRStarSystems(azRowIndex, 1) = CInt(dbrow(0).ToString)
                Ar_FTRStarSystems(azRowIndex, 2) = dbrow(1).ToString
                ' Table column 14 goes through TryCDec, with 0 as the fallback value.
                Ar_FTRStarSystems(azRowIndex, 3) = TryCDec(dbrow(14).ToString, 0D)

                azRowIndex += 1
            Next

            ' An empty result clears the selection.
            If AzFTRStarSystems = Nothing Then SS_RowID = Nothing

            ' Fewer than 12 rows need no scrolling. Otherwise Maximum is the count minus 11, e.g.
            ' 30 rows give 19. In both cases the value is reset to 0 here and restored below.
            If AzFTRStarSystems < 12 Then
                SB_StarSystems.Value = 0
                SB_StarSystems.Maximum = 0
                SB_StarSystems.Enabled = False
            Else
                SB_StarSystems.Value = 0
                SB_StarSystems.Maximum = CInt(AzFTRStarSystems - 11)
                SB_StarSystems.Enabled = True
            End If
        End If

        ' Searches the current list for the saved system ID. When found, SS_RowID becomes its
        ' 1-based position, and the scrollbar is moved so the row keeps its earlier offset SBV,
        ' e.g. new row 40 with SBV 5 gives 35. If the ID is not found, SS_RowID keeps its old
        ' value.
        For AzSyscounter = 0 To AzFTRStarSystems - 1
            If DBCSSystemID = Ar_FTRStarSystems(AzSyscounter, 1) Then
                SS_RowID = AzSyscounter + 1

                ' The value is clamped to Maximum when it would run past the end. When the result
                ' is zero or less, the scrollbar keeps its current value.
                If SS_RowID - SBV > SB_StarSystems.Maximum Then
                    SB_StarSystems.Value = SB_StarSystems.Maximum
                    Exit For
                ElseIf SS_RowID - SBV <= Nothing Then
                    Exit For
                End If

                SB_StarSystems.Value = CInt(SS_RowID - SBV)

                Exit For
            End If
        Next

        ' The highlight is hidden on every path that reaches here, whether or not the list was
        ' rebuilt.
        SS_Highlight.Visible = False

        'write counter
        If NAV_Filter.SSF_JumpRangeOnlyActive = False Then
            ' Without the jump-range filter, the counter shows the player's trade range; with it,
            ' the computed jump limit. The system count follows, grouped by thousands, e.g.
            ' 12,345.
            TXT_Counter.Text = "[" & CheckLang("RANGE") & ": " & Player.Trade_Range & " " & CL_ly & "/ " & Format$(AzFTRStarSystems, "###,###,###,##0") & " " & CheckLang("SYSTEMS") & "]"
        Else
            TXT_Counter.Text = "[" & CheckLang("RANGE") & ": " & CurrentShip.JumpRange * NAV_Filter.SSF_JumpRangeOnlyValue & " " & CL_ly & "/ " & Format$(AzFTRStarSystems, "###,###,###,##0") & " " & CheckLang("SYSTEMS") & "]"
        End If

        IsSystemFilterActive()
    End Sub
#End Region
End Class
