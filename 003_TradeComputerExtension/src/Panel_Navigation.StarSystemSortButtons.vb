' Handles the sort buttons shared by the star-system list and the region list, with
' Nav_StarSystems choosing which list a press applies to. Each click handler ignores the press
' while BTN_TradeRange shows CL_PleaseWait. Otherwise it sets the direction, makes its own flag
' the only true flag in the Sort_SS_* or Sort_RG_* set, and records the column-1 key of the
' selected row. It then recolours the buttons through Color_SRT_SS_Buttons, refilters, redisplays
' and reselects the row with the same key. The row ids (SS_RowID, RG_RowID) are 1-based, with 0
' meaning no selection.
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Repaints every sort button from the current flags, so it must run after a handler has
    ''' finished changing the Sort_* flags.
    ''' </summary>
    Public Sub Color_SRT_SS_Buttons()
        ' Both lists share the same SRT_SS_* buttons; only the flag set read differs (Sort_SS_*
        ' here, Sort_RG_* in the Else branch).
        If Nav_StarSystems = True Then
            ' The active sort column gets a VELRELIN_Color background with black text. Every other
            ' column goes through Button_Dehighlight.
            If Sort_SS_Distance = False Then Button_Dehighlight(SRT_SS_Distance) Else SRT_SS_Distance.BackColor = VELRELIN_Color : SRT_SS_Distance.ForeColor = Color.Black
            If Sort_SS_Economy = False Then Button_Dehighlight(SRT_SS_Economy) Else SRT_SS_Economy.BackColor = VELRELIN_Color : SRT_SS_Economy.ForeColor = Color.Black
            If Sort_SS_Explore = False Then Button_Dehighlight(SRT_SS_Exploration) Else SRT_SS_Exploration.BackColor = VELRELIN_Color : SRT_SS_Exploration.ForeColor = Color.Black
            If Sort_SS_FState = False Then Button_Dehighlight(SRT_SS_FState) Else SRT_SS_FState.BackColor = VELRELIN_Color : SRT_SS_FState.ForeColor = Color.Black
            If Sort_SS_Population = False Then Button_Dehighlight(SRT_SS_Population) Else SRT_SS_Population.BackColor = VELRELIN_Color : SRT_SS_Population.ForeColor = Color.Black
            If Sort_SS_Security = False Then Button_Dehighlight(SRT_SS_Security) Else SRT_SS_Security.BackColor = VELRELIN_Color : SRT_SS_Security.ForeColor = Color.Black
            If Sort_SS_StarClass = False Then Button_Dehighlight(SRT_SS_StarClass) Else SRT_SS_StarClass.BackColor = VELRELIN_Color : SRT_SS_StarClass.ForeColor = Color.Black
            If Sort_SS_StarName = False Then Button_Dehighlight(SRT_SS_StarName) Else SRT_SS_StarName.BackColor = VELRELIN_Color : SRT_SS_StarName.ForeColor = Color.Black
            If Sort_SS_Visits = False Then Button_Dehighlight(SRT_SS_Visits) Else SRT_SS_Visits.BackColor = VELRELIN_Color : SRT_SS_Visits.ForeColor = Color.Black
            ' The Locations button shows an image instead of text, so the inactive state sets a
            ' black background with the Location image rather than calling Button_Dehighlight. The
            ' active state uses VELRELIN_Color with Location_on.
            If Sort_SS_Locs = False Then SRT_SS_Locations.BackColor = Color.Black : SRT_SS_Locations.Image = My.Resources.Location Else SRT_SS_Locations.BackColor = VELRELIN_Color : SRT_SS_Locations.Image = My.Resources.Location_on
        Else
            ' Region mode mirrors the block above but reads the Sort_RG_* flags, so switching
            ' Nav_StarSystems and calling this again shows that list's own sort choice.
            If Sort_RG_Distance = False Then Button_Dehighlight(SRT_SS_Distance) Else SRT_SS_Distance.BackColor = VELRELIN_Color : SRT_SS_Distance.ForeColor = Color.Black
            If Sort_RG_Economy = False Then Button_Dehighlight(SRT_SS_Economy) Else SRT_SS_Economy.BackColor = VELRELIN_Color : SRT_SS_Economy.ForeColor = Color.Black
            If Sort_RG_Explore = False Then Button_Dehighlight(SRT_SS_Exploration) Else SRT_SS_Exploration.BackColor = VELRELIN_Color : SRT_SS_Exploration.ForeColor = Color.Black
            If Sort_RG_FState = False Then Button_Dehighlight(SRT_SS_FState) Else SRT_SS_FState.BackColor = VELRELIN_Color : SRT_SS_FState.ForeColor = Color.Black
            If Sort_RG_Population = False Then Button_Dehighlight(SRT_SS_Population) Else SRT_SS_Population.BackColor = VELRELIN_Color : SRT_SS_Population.ForeColor = Color.Black
            If Sort_RG_Security = False Then Button_Dehighlight(SRT_SS_Security) Else SRT_SS_Security.BackColor = VELRELIN_Color : SRT_SS_Security.ForeColor = Color.Black
            If Sort_RG_StarClass = False Then Button_Dehighlight(SRT_SS_StarClass) Else SRT_SS_StarClass.BackColor = VELRELIN_Color : SRT_SS_StarClass.ForeColor = Color.Black
            If Sort_RG_StarName = False Then Button_Dehighlight(SRT_SS_StarName) Else SRT_SS_StarName.BackColor = VELRELIN_Color : SRT_SS_StarName.ForeColor = Color.Black
            If Sort_RG_Visits = False Then Button_Dehighlight(SRT_SS_Visits) Else SRT_SS_Visits.BackColor = VELRELIN_Color : SRT_SS_Visits.ForeColor = Color.Black
            If Sort_RG_Locs = False Then SRT_SS_Locations.BackColor = Color.Black : SRT_SS_Locations.Image = My.Resources.Location Else SRT_SS_Locations.BackColor = VELRELIN_Color : SRT_SS_Locations.Image = My.Resources.Location_on
        End If
    End Sub

    '===============================================================================================================
    ' StarName button press 
    '===============================================================================================================

    Private Sub SRT_SS_Name_Click(sender As Object, e As EventArgs) Handles SRT_SS_StarName.Click
        ' Holds the column-1 value of the selected row, used to find that same row again after
        ' refiltering changes the row positions.
        Dim RowPos As Integer
        ' A busy caption on BTN_TradeRange means work is still running; the press is dropped
        ' before any flag changes, so the sort state stays consistent.
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub 'Check if currently processing
        Play_Click()

        If Nav_StarSystems = True Then
            ' Pressing the active column flips the shared direction, and pressing a new column
            ' starts at 0. For example, StarName active with Sort_SS_Dir 0 gives 1 and a second
            ' press gives 0, while pressing StarName after Population gives 0.
            If Sort_SS_StarName = True Then
                If Sort_SS_Dir = 0 Then Sort_SS_Dir = 1 Else Sort_SS_Dir = 0
            Else
                Sort_SS_Dir = 0
            End If

            ' Every flag is written, not just the two that changed, so exactly one Sort_SS_* flag
            ' is true whatever the earlier state was.
            Sort_SS_Locs = False
            Sort_SS_Distance = False
            Sort_SS_Economy = False
            Sort_SS_Explore = False
            Sort_SS_FState = False
            Sort_SS_Population = False
            Sort_SS_Security = False
            Sort_SS_StarClass = False
            Sort_SS_Visits = False
            Sort_SS_StarName = True
            ' Marked as changed so the following filter pass runs with the new sort choice; the
            ' region branch has no such flag.
            StarSystemFilterchanged = True


            RowPos = 0
            ' SS_RowID is 1-based, so row 3 reads Ar_FTRStarSystems(2, 1). When nothing is
            ' selected, RowPos stays 0 and the lookup is skipped.
            If SS_RowID <> 0 Then RowPos = Ar_FTRStarSystems(SS_RowID - 1, 1)
            ' Recolouring happens after the flags are final, so the new column is highlighted and
            ' the old one dehighlighted.
            Color_SRT_SS_Buttons()
            Filter_StarSystems()
            ' The selection is cleared and then searched for by key. If the key now sits at index
            ' 7, SS_RowID becomes 8, and if the row was filtered out, SS_RowID stays 0.
            If SS_RowID <> 0 Then
                SS_RowID = 0
                For C = 0 To AzFTRStarSystems - 1
                    If RowPos = Ar_FTRStarSystems(C, 1) Then SS_RowID = C + 1 : Exit For
                Next
            End If
            ' Drawn only after SS_RowID is restored, so the display uses the reselected row.
            Show_StarSystems()
        Else
            ' Region mode keeps its own direction in Sort_RG_Dir, separate from Sort_SS_Dir, so
            ' each list keeps its own ascending or descending state.
            If Sort_RG_StarName = True Then
                If Sort_RG_Dir = 0 Then Sort_RG_Dir = 1 Else Sort_RG_Dir = 0
            Else
                Sort_RG_Dir = 0
            End If
            Sort_RG_Locs = False
            Sort_RG_Distance = False
            Sort_RG_Economy = False
            Sort_RG_Explore = False
            Sort_RG_FState = False
            Sort_RG_Population = False
            Sort_RG_Security = False
            Sort_RG_StarClass = False
            Sort_RG_Visits = False
            Sort_RG_StarName = True
            RowPos = 0
            ' Same 1-based key capture as the star-system branch, but read from Ar_FTRRegion.
            If RG_RowID <> 0 Then RowPos = Ar_FTRRegion(RG_RowID - 1, 1)
            Color_SRT_SS_Buttons()
            Filter_Region()
            ' Unlike the star-system branch, the region list is shown first and the row is then
            ' selected through RG_Select_Row with the new 1-based position.
            Show_Region()
            ' If no row in the refiltered region list has the key, no row is passed to
            ' RG_Select_Row.
            If RG_RowID <> 0 Then
                For C = 0 To AzFTRRegion - 1
                    If RowPos = Ar_FTRRegion(C, 1) Then RG_Select_Row(C + 1) : Exit For
                Next
            End If
        End If
    End Sub

    '===============================================================================================================
    ' Exploration button press 
    '===============================================================================================================

    Private Sub SRT_SS_Exploration_Click(sender As Object, e As EventArgs) Handles SRT_SS_Exploration.Click
        Dim RowPos As Integer
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub 'Check if currently processing
        Play_Click()

        If Nav_StarSystems = True Then
            ' Same toggle rule as the StarName button: a repeated press on Exploration flips
            ' Sort_SS_Dir, and any other active column resets it to 0.
            If Sort_SS_Explore = True Then
                If Sort_SS_Dir = 0 Then Sort_SS_Dir = 1 Else Sort_SS_Dir = 0
            Else
                Sort_SS_Dir = 0
            End If
            Sort_SS_Locs = False
            Sort_SS_Distance = False
            Sort_SS_Economy = False
            ' Only the Explore flag is set true; Color_SRT_SS_Buttons keys off these flags, so two
            ' true flags would highlight two buttons.
            Sort_SS_Explore = True
            Sort_SS_FState = False
            Sort_SS_Population = False
            Sort_SS_Security = False
            Sort_SS_StarClass = False
            Sort_SS_Visits = False
            Sort_SS_StarName = False
            StarSystemFilterchanged = True
            RowPos = 0
            ' The key has to be read before Filter_StarSystems runs, because the index SS_RowID -
            ' 1 only refers to the old row order.
            If SS_RowID <> 0 Then RowPos = Ar_FTRStarSystems(SS_RowID - 1, 1)

            Color_SRT_SS_Buttons()

            Filter_StarSystems()
            If SS_RowID <> 0 Then
                SS_RowID = 0
                For C = 0 To AzFTRStarSystems - 1
                    If RowPos = Ar_FTRStarSystems(C, 1) Then SS_RowID = C + 1 : Exit For
                Next
            End If

            ' Show_StarSystems comes last so the list reflects both the new order and the restored
            ' selection.
            Show_StarSystems()
        Else
            If Sort_RG_Explore = True Then
                If Sort_RG_Dir = 0 Then Sort_RG_Dir = 1 Else Sort_RG_Dir = 0
            Else
                Sort_RG_Dir = 0
            End If
            Sort_RG_Locs = False
            Sort_RG_Distance = False
            Sort_RG_Economy = False
            Sort_RG_Explore = True
            Sort_RG_FState = False
            Sort_RG_Population = False
            Sort_RG_Security = False
            Sort_RG_StarClass = False
            Sort_RG_Visits = False
            Sort_RG_StarName = False
            RowPos = 0
            If RG_RowID <> 0 Then RowPos = Ar_FTRRegion(RG_RowID - 1, 1)
            Color_SRT_SS_Buttons()
            Filter_Region()
            Show_Region()
            If RG_RowID <> 0 Then
                For C = 0 To AzFTRRegion - 1
                    ' A row found here is selected by its position plus one, matching the 1-based
                    ' row id scheme.
                    If RowPos = Ar_FTRRegion(C, 1) Then RG_Select_Row(C + 1) : Exit For
                Next
            End If
        End If
    End Sub

    '===============================================================================================================
    ' StarClass button press 
    '===============================================================================================================

    Private Sub SRT_SS_StarClass_Click(sender As Object, e As EventArgs) Handles SRT_SS_StarClass.Click
        Dim RowPos As Integer
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub 'Check if currently processing
        Play_Click()

        If Nav_StarSystems = True Then
            ' StarClass follows the same pattern: toggle when it is already active, otherwise
            ' start again at direction 0.
            If Sort_SS_StarClass = True Then
                If Sort_SS_Dir = 0 Then Sort_SS_Dir = 1 Else Sort_SS_Dir = 0
            Else
                Sort_SS_Dir = 0
            End If
            Sort_SS_Locs = False
            Sort_SS_Distance = False
            Sort_SS_Economy = False
            Sort_SS_Explore = False
            Sort_SS_FState = False
            Sort_SS_Population = False
            Sort_SS_Security = False
            Sort_SS_StarClass = True
            Sort_SS_Visits = False
            Sort_SS_StarName = False
            StarSystemFilterchanged = True
            RowPos = 0
            ' With SS_RowID 0 the array is never indexed, so an empty selection needs no valid
            ' row.
            If SS_RowID <> 0 Then RowPos = Ar_FTRStarSystems(SS_RowID - 1, 1)
            Color_SRT_SS_Buttons()
            Filter_StarSystems()
            If SS_RowID <> 0 Then
                SS_RowID = 0
                For C = 0 To AzFTRStarSystems - 1
                    ' Exit For stops at the first match, so if several rows share a column-1 value
                    ' the earliest one in the new order is selected.
                    If RowPos = Ar_FTRStarSystems(C, 1) Then SS_RowID = C + 1 : Exit For
                Next
            End If
            Show_StarSystems()
        Else
            If Sort_RG_StarClass = True Then
                If Sort_RG_Dir = 0 Then Sort_RG_Dir = 1 Else Sort_RG_Dir = 0
            Else
                Sort_RG_Dir = 0
            End If
            Sort_RG_Locs = False
            Sort_RG_Distance = False
            Sort_RG_Economy = False
            Sort_RG_Explore = False
            Sort_RG_FState = False
            Sort_RG_Population = False
            Sort_RG_Security = False
            Sort_RG_StarClass = True
            Sort_RG_Visits = False
            Sort_RG_StarName = False
            RowPos = 0
            If RG_RowID <> 0 Then RowPos = Ar_FTRRegion(RG_RowID - 1, 1)
            Color_SRT_SS_Buttons()
            Filter_Region()
            ' Show_Region runs before the lookup loop, so the list is drawn from the refiltered
            ' data before the old row is reselected.
            Show_Region()
            If RG_RowID <> 0 Then
                For C = 0 To AzFTRRegion - 1
                    If RowPos = Ar_FTRRegion(C, 1) Then RG_Select_Row(C + 1) : Exit For
                Next
            End If
        End If
    End Sub

    '===============================================================================================================
    ' Population button press 
    '===============================================================================================================

    Private Sub SRT_SS_Population_Click(sender As Object, e As EventArgs) Handles SRT_SS_Population.Click
        Dim RowPos As Integer
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub 'Check if currently processing
        Play_Click()

        If Nav_StarSystems = True Then
            ' Population uses the same single direction variable as every other column, so the
            ' direction is not remembered per column.
            If Sort_SS_Population = True Then
                If Sort_SS_Dir = 0 Then Sort_SS_Dir = 1 Else Sort_SS_Dir = 0
            Else
                Sort_SS_Dir = 0
            End If
            Sort_SS_Locs = False
            Sort_SS_Distance = False
            Sort_SS_Economy = False
            Sort_SS_Explore = False
            Sort_SS_FState = False
            Sort_SS_Population = True
            Sort_SS_Security = False
            Sort_SS_StarClass = False
            Sort_SS_Visits = False
            Sort_SS_StarName = False
            ' Setting the changed flag before Filter_StarSystems keeps the filter call in step
            ' with the new Population sort.
            StarSystemFilterchanged = True
            RowPos = 0
            If SS_RowID <> 0 Then RowPos = Ar_FTRStarSystems(SS_RowID - 1, 1)
            Color_SRT_SS_Buttons()
            Filter_StarSystems()
            If SS_RowID <> 0 Then
                SS_RowID = 0
                For C = 0 To AzFTRStarSystems - 1
                    ' C + 1 converts the 0-based array index back to the 1-based SS_RowID
                    ' convention.
                    If RowPos = Ar_FTRStarSystems(C, 1) Then SS_RowID = C + 1 : Exit For
                Next
            End If
            Show_StarSystems()
        Else
            If Sort_RG_Population = True Then
                If Sort_RG_Dir = 0 Then Sort_RG_Dir = 1 Else Sort_RG_Dir = 0
            Else
                Sort_RG_Dir = 0
            End If
            Sort_RG_Locs = False
            Sort_RG_Distance = False
            Sort_RG_Economy = False
            Sort_RG_Explore = False
            Sort_RG_FState = False
            Sort_RG_Population = True
            Sort_RG_Security = False
            Sort_RG_StarClass = False
            Sort_RG_Visits = False
            Sort_RG_StarName = False
            RowPos = 0
            If RG_RowID <> 0 Then RowPos = Ar_FTRRegion(RG_RowID - 1, 1)
            Color_SRT_SS_Buttons()
            Filter_Region()
            ' Region refresh order is filter, then show, then reselect, the same in every handler.
            Show_Region()
            If RG_RowID <> 0 Then
                For C = 0 To AzFTRRegion - 1
                    If RowPos = Ar_FTRRegion(C, 1) Then RG_Select_Row(C + 1) : Exit For
                Next
            End If
        End If
    End Sub

    '===============================================================================================================
    ' Security button press 
    '===============================================================================================================

    Private Sub SRT_SS_Security_Click(sender As Object, e As EventArgs) Handles SRT_SS_Security.Click
        Dim RowPos As Integer
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub 'Check if currently processing
        Play_Click()

        If Nav_StarSystems = True Then
            ' Security keeps the shared rule: a repeat press inverts Sort_SS_Dir between 0 and 1,
            ' and a new column sets it to 0.
            If Sort_SS_Security = True Then
                If Sort_SS_Dir = 0 Then Sort_SS_Dir = 1 Else Sort_SS_Dir = 0
            Else
                Sort_SS_Dir = 0
            End If
            Sort_SS_Locs = False
            Sort_SS_Distance = False
            Sort_SS_Economy = False
            Sort_SS_Explore = False
            Sort_SS_FState = False
            Sort_SS_Population = False
            Sort_SS_Security = True
            Sort_SS_StarClass = False
            Sort_SS_Visits = False
            Sort_SS_StarName = False
            StarSystemFilterchanged = True
            RowPos = 0
            ' RowPos keeps the old row's key across the filter call; the old index may no longer
            ' point to it afterwards.
            If SS_RowID <> 0 Then RowPos = Ar_FTRStarSystems(SS_RowID - 1, 1)
            Color_SRT_SS_Buttons()
            Filter_StarSystems()
            If SS_RowID <> 0 Then
                SS_RowID = 0
                For C = 0 To AzFTRStarSystems - 1
                    ' The loop runs over AzFTRStarSystems entries, so an empty result leaves
                    ' SS_RowID at 0.
                    If RowPos = Ar_FTRStarSystems(C, 1) Then SS_RowID = C + 1 : Exit For
                Next
            End If
            Show_StarSystems()
        Else
            If Sort_RG_Security = True Then
                If Sort_RG_Dir = 0 Then Sort_RG_Dir = 1 Else Sort_RG_Dir = 0
            Else
                Sort_RG_Dir = 0
            End If
            Sort_RG_Locs = False
            Sort_RG_Distance = False
            Sort_RG_Economy = False
            Sort_RG_Explore = False
            Sort_RG_FState = False
            Sort_RG_Population = False
            Sort_RG_Security = True
            Sort_RG_StarClass = False
            Sort_RG_Visits = False
            Sort_RG_StarName = False
            RowPos = 0
            If RG_RowID <> 0 Then RowPos = Ar_FTRRegion(RG_RowID - 1, 1)
            Color_SRT_SS_Buttons()
            Filter_Region()
            Show_Region()
            ' The region selection is restored only when a row was selected before the press.
            If RG_RowID <> 0 Then
                For C = 0 To AzFTRRegion - 1
                    If RowPos = Ar_FTRRegion(C, 1) Then RG_Select_Row(C + 1) : Exit For
                Next
            End If
        End If
    End Sub

    '===============================================================================================================
    ' Fstate button press 
    '===============================================================================================================

    Private Sub SRT_SS_Fstate_Click(sender As Object, e As EventArgs) Handles SRT_SS_FState.Click
        Dim RowPos As Integer
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub 'Check if currently processing
        Play_Click()

        If Nav_StarSystems = True Then
            ' FState follows the same toggle: pressing it again reverses the direction, and
            ' switching to it resets the direction to 0.
            If Sort_SS_FState = True Then
                If Sort_SS_Dir = 0 Then Sort_SS_Dir = 1 Else Sort_SS_Dir = 0
            Else
                Sort_SS_Dir = 0
            End If
            Sort_SS_Locs = False
            Sort_SS_Distance = False
            Sort_SS_Economy = False
            Sort_SS_Explore = False
            Sort_SS_FState = True
            Sort_SS_Population = False
            Sort_SS_Security = False
            Sort_SS_StarClass = False
            Sort_SS_Visits = False
            Sort_SS_StarName = False
            StarSystemFilterchanged = True
            RowPos = 0
            If SS_RowID <> 0 Then RowPos = Ar_FTRStarSystems(SS_RowID - 1, 1)
            ' Buttons are recoloured before the filter runs, so the highlight changes even while
            ' filtering is still under way.
            Color_SRT_SS_Buttons()
            Filter_StarSystems()
            If SS_RowID <> 0 Then
                SS_RowID = 0
                For C = 0 To AzFTRStarSystems - 1
                    ' Matching is by column-1 value rather than by position, because refiltering
                    ' can change row positions.
                    If RowPos = Ar_FTRStarSystems(C, 1) Then SS_RowID = C + 1 : Exit For
                Next
            End If
            Show_StarSystems()
        Else
            If Sort_RG_FState = True Then
                If Sort_RG_Dir = 0 Then Sort_RG_Dir = 1 Else Sort_RG_Dir = 0
            Else
                Sort_RG_Dir = 0
            End If
            Sort_RG_Locs = False
            Sort_RG_Distance = False
            Sort_RG_Economy = False
            Sort_RG_Explore = False
            Sort_RG_FState = True
            Sort_RG_Population = False
            Sort_RG_Security = False
            Sort_RG_StarClass = False
            Sort_RG_Visits = False
            Sort_RG_StarName = False
            RowPos = 0
            ' The index RG_RowID - 1 addresses the region array as it was before Filter_Region
            ' runs.
            If RG_RowID <> 0 Then RowPos = Ar_FTRRegion(RG_RowID - 1, 1)
            Color_SRT_SS_Buttons()
            Filter_Region()
            Show_Region()
            If RG_RowID <> 0 Then
                For C = 0 To AzFTRRegion - 1
                    ' RG_Select_Row receives the new 1-based position of the row that had the same
                    ' key before the sort.
                    If RowPos = Ar_FTRRegion(C, 1) Then RG_Select_Row(C + 1) : Exit For
                Next
            End If
        End If
    End Sub

End Class
