' Handles highlighting in the navigation form's region list, the summary and region-summary
' buttons, mouse-leave highlighting, and edits picked from the pop-up list SSD_LB_Data.
' RG_Select_Row repaints the eleven visible list slots using the scroll bar position, the selected
' line in RG_RowID and each star's exploration state in column 6 of Ar_DBStars. A value picked in
' the pop-up list is written into Ar_DBStars and saved through DB_StarSystems_ModEntry. It is then
' copied into the cached Nav_StarSystemTable, after which the active list is re-filtered and
' redrawn and the summary panel is refreshed. RG_RowID, SystemID and the Nav_ mode flags are
' shared state that these handlers both read and set.
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

#Region "All Navigation Interactions"
#Region "Variables"

#End Region
#Region "Highlight LIST Row"
    ''' <summary>
    ''' Colours the eleven visible region rows. The row whose line number equals ID gets VELRELIN_Color
    ''' with black text; the rest are coloured by exploration state when Color_Nav is on, and dark
    ''' otherwise.
    ''' </summary>
    Public Sub RG_Select_Row(ID As Long)

        ' These are name prefixes for the per-slot controls. The slot number 1 to 11 is appended
        ' to each one to find the control for that slot, as in SS_StarName3.
        Dim SS_Back As String = "SS_Back"
        Dim SS_StarName As String = "SS_StarName"
        Dim SS_Explore As String = "SS_Explore"
        Dim SS_StarClass As String = "SS_StarClass"
        Dim SS_Population As String = "SS_Population"
        Dim SS_Security As String = "SS_Security"
        Dim SS_FState As String = "SS_FState"
        Dim SS_Economy As String = "SS_Economy"
        Dim SS_Visits As String = "SS_Visits"
        Dim SS_Distance As String = "SS_Distance"
        Dim SS_Locs As String = "SS_Locs"

        ' RG_RowID holds an absolute 1-based line of the filtered list, not a visible slot. An ID
        ' of 0 therefore matches no line, so every visible row gets its normal colour.
        RG_RowID = ID

        Dim ScrollOffset As Long = SB_StarSystems.Value
        Dim ScrollLines As Long = ScrollOffset + 1
        Dim ScrollTo As Long = ScrollOffset + 11
        Dim CurrentLine As Long

        For CurrentLine = ScrollLines To ScrollTo
            ' Controls.Find with True also searches nested containers. Each slot control must
            ' exist under exactly this name, because only element 0 of the result is used.
            Dim NavBack() As Control = Me.Controls.Find(SS_Back & (CurrentLine - ScrollOffset), True)
            Dim NavName() As Control = Me.Controls.Find(SS_StarName & (CurrentLine - ScrollOffset), True)
            Dim NavExplore() As Control = Me.Controls.Find(SS_Explore & (CurrentLine - ScrollOffset), True)
            Dim NavClass() As Control = Me.Controls.Find(SS_StarClass & (CurrentLine - ScrollOffset), True)
            Dim NavPop() As Control = Me.Controls.Find(SS_Population & (CurrentLine - ScrollOffset), True)
            Dim NavSecurity() As Control = Me.Controls.Find(SS_Security & (CurrentLine - ScrollOffset), True)
            Dim NavFState() As Control = Me.Controls.Find(SS_FState & (CurrentLine - ScrollOffset), True)
            Dim NavEconomy() As Control = Me.Controls.Find(SS_Economy & (CurrentLine - ScrollOffset), True)
            Dim NavVisits() As Control = Me.Controls.Find(SS_Visits & (CurrentLine - ScrollOffset), True)
            Dim NavDistance() As Control = Me.Controls.Find(SS_Distance & (CurrentLine - ScrollOffset), True)
            Dim NavLocs() As Control = Me.Controls.Find(SS_Locs & (CurrentLine - ScrollOffset), True)
            ' The selected line is drawn in the plain highlight colour with black text, whatever
            ' its exploration state.
            If CurrentLine = RG_RowID Then
                NavBack(0).BackColor = VELRELIN_Color
                NavName(0).ForeColor = Color.Black
                NavName(0).BackColor = VELRELIN_Color
                NavExplore(0).ForeColor = Color.Black
                NavExplore(0).BackColor = VELRELIN_Color
                NavClass(0).ForeColor = Color.Black
                NavClass(0).BackColor = VELRELIN_Color
                NavPop(0).ForeColor = Color.Black
                NavPop(0).BackColor = VELRELIN_Color
                NavSecurity(0).ForeColor = Color.Black
                NavSecurity(0).BackColor = VELRELIN_Color
                NavFState(0).ForeColor = Color.Black
                NavFState(0).BackColor = VELRELIN_Color
                NavEconomy(0).ForeColor = Color.Black
                NavEconomy(0).BackColor = VELRELIN_Color
                NavVisits(0).ForeColor = Color.Black
                NavVisits(0).BackColor = VELRELIN_Color
                NavDistance(0).ForeColor = Color.Black
                NavDistance(0).BackColor = VELRELIN_Color
                NavLocs(0).ForeColor = Color.Black
                NavLocs(0).BackColor = VELRELIN_Color
            Else
                If Color_Nav = True Then
                    ' In colour mode, slots past the end of the filtered list (lines above
                    ' AzFTRRegion) are not repainted and keep their previous colours.
                    If CurrentLine <= AzFTRRegion Then
                        ' Ar_FTRRegion is 0-based, so line n reads row n - 1, whose column 1 holds
                        ' the star ID. Column 6 of that star then picks the colour: 0 gives dark,
                        ' 1 visited, 2 scanned, and 3 or more explored. The four checks are
                        ' separate Ifs; only one can match, and a negative value matches none and
                        ' leaves the slot unchanged.
                        If Ar_DBStars(Ar_FTRRegion(CurrentLine - 1, 1), 6) = 0 Then
                            NavBack(0).BackColor = VELRELIN_Color_Dark
                            NavName(0).ForeColor = VELRELIN_Color
                            NavName(0).BackColor = VELRELIN_Color_Dark
                            NavExplore(0).ForeColor = VELRELIN_Color
                            NavExplore(0).BackColor = VELRELIN_Color_Dark
                            NavClass(0).ForeColor = VELRELIN_Color
                            NavClass(0).BackColor = VELRELIN_Color_Dark
                            NavPop(0).ForeColor = VELRELIN_Color
                            NavPop(0).BackColor = VELRELIN_Color_Dark
                            NavSecurity(0).ForeColor = VELRELIN_Color
                            NavSecurity(0).BackColor = VELRELIN_Color_Dark
                            NavFState(0).ForeColor = VELRELIN_Color
                            NavFState(0).BackColor = VELRELIN_Color_Dark
                            NavEconomy(0).ForeColor = VELRELIN_Color
                            NavEconomy(0).BackColor = VELRELIN_Color_Dark
                            NavVisits(0).ForeColor = VELRELIN_Color
                            NavVisits(0).BackColor = VELRELIN_Color_Dark
                            NavDistance(0).ForeColor = VELRELIN_Color
                            NavDistance(0).BackColor = VELRELIN_Color_Dark
                            NavLocs(0).ForeColor = VELRELIN_Color
                            NavLocs(0).BackColor = VELRELIN_Color_Dark
                        End If
                        ' Visited systems keep the normal text colour and change only the
                        ' background.
                        If Ar_DBStars(Ar_FTRRegion(CurrentLine - 1, 1), 6) = 1 Then
                            NavBack(0).BackColor = NavColorVisited
                            NavName(0).ForeColor = VELRELIN_Color
                            NavName(0).BackColor = NavColorVisited
                            NavExplore(0).ForeColor = VELRELIN_Color
                            NavExplore(0).BackColor = NavColorVisited
                            NavClass(0).ForeColor = VELRELIN_Color
                            NavClass(0).BackColor = NavColorVisited
                            NavPop(0).ForeColor = VELRELIN_Color
                            NavPop(0).BackColor = NavColorVisited
                            NavSecurity(0).ForeColor = VELRELIN_Color
                            NavSecurity(0).BackColor = NavColorVisited
                            NavFState(0).ForeColor = VELRELIN_Color
                            NavFState(0).BackColor = NavColorVisited
                            NavEconomy(0).ForeColor = VELRELIN_Color
                            NavEconomy(0).BackColor = NavColorVisited
                            NavVisits(0).ForeColor = VELRELIN_Color
                            NavVisits(0).BackColor = NavColorVisited
                            NavDistance(0).ForeColor = VELRELIN_Color
                            NavDistance(0).BackColor = NavColorVisited
                            NavLocs(0).ForeColor = VELRELIN_Color
                            NavLocs(0).BackColor = NavColorVisited
                        End If
                        If Ar_DBStars(Ar_FTRRegion(CurrentLine - 1, 1), 6) = 2 Then
                            NavBack(0).BackColor = NavColorScanned
                            NavName(0).ForeColor = VELRELIN_Color
                            NavName(0).BackColor = NavColorScanned
                            NavExplore(0).ForeColor = VELRELIN_Color
                            NavExplore(0).BackColor = NavColorScanned
                            NavClass(0).ForeColor = VELRELIN_Color
                            NavClass(0).BackColor = NavColorScanned
                            NavPop(0).ForeColor = VELRELIN_Color
                            NavPop(0).BackColor = NavColorScanned
                            NavSecurity(0).ForeColor = VELRELIN_Color
                            NavSecurity(0).BackColor = NavColorScanned
                            NavFState(0).ForeColor = VELRELIN_Color
                            NavFState(0).BackColor = NavColorScanned
                            NavEconomy(0).ForeColor = VELRELIN_Color
                            NavEconomy(0).BackColor = NavColorScanned
                            NavVisits(0).ForeColor = VELRELIN_Color
                            NavVisits(0).BackColor = NavColorScanned
                            NavDistance(0).ForeColor = VELRELIN_Color
                            NavDistance(0).BackColor = NavColorScanned
                            NavLocs(0).ForeColor = VELRELIN_Color
                            NavLocs(0).BackColor = NavColorScanned
                        End If
                        ' Every state from 3 upward shares the explored colour.
                        If Ar_DBStars(Ar_FTRRegion(CurrentLine - 1, 1), 6) >= 3 Then
                            NavBack(0).BackColor = NavColorExplored
                            NavName(0).ForeColor = VELRELIN_Color
                            NavName(0).BackColor = NavColorExplored
                            NavExplore(0).ForeColor = VELRELIN_Color
                            NavExplore(0).BackColor = NavColorExplored
                            NavClass(0).ForeColor = VELRELIN_Color
                            NavClass(0).BackColor = NavColorExplored
                            NavPop(0).ForeColor = VELRELIN_Color
                            NavPop(0).BackColor = NavColorExplored
                            NavSecurity(0).ForeColor = VELRELIN_Color
                            NavSecurity(0).BackColor = NavColorExplored
                            NavFState(0).ForeColor = VELRELIN_Color
                            NavFState(0).BackColor = NavColorExplored
                            NavEconomy(0).ForeColor = VELRELIN_Color
                            NavEconomy(0).BackColor = NavColorExplored
                            NavVisits(0).ForeColor = VELRELIN_Color
                            NavVisits(0).BackColor = NavColorExplored
                            NavDistance(0).ForeColor = VELRELIN_Color
                            NavDistance(0).BackColor = NavColorExplored
                            NavLocs(0).ForeColor = VELRELIN_Color
                            NavLocs(0).BackColor = NavColorExplored
                        End If
                    End If
                Else
                    ' With colour mode off, every unselected slot gets dark colours, including
                    ' empty slots beyond the list's end.
                    NavBack(0).BackColor = VELRELIN_Color_Dark
                    NavName(0).ForeColor = VELRELIN_Color
                    NavName(0).BackColor = VELRELIN_Color_Dark
                    NavExplore(0).ForeColor = VELRELIN_Color
                    NavExplore(0).BackColor = VELRELIN_Color_Dark
                    NavClass(0).ForeColor = VELRELIN_Color
                    NavClass(0).BackColor = VELRELIN_Color_Dark
                    NavPop(0).ForeColor = VELRELIN_Color
                    NavPop(0).BackColor = VELRELIN_Color_Dark
                    NavSecurity(0).ForeColor = VELRELIN_Color
                    NavSecurity(0).BackColor = VELRELIN_Color_Dark
                    NavFState(0).ForeColor = VELRELIN_Color
                    NavFState(0).BackColor = VELRELIN_Color_Dark
                    NavEconomy(0).ForeColor = VELRELIN_Color
                    NavEconomy(0).BackColor = VELRELIN_Color_Dark
                    NavVisits(0).ForeColor = VELRELIN_Color
                    NavVisits(0).BackColor = VELRELIN_Color_Dark
                    NavDistance(0).ForeColor = VELRELIN_Color
                    NavDistance(0).BackColor = VELRELIN_Color_Dark
                    NavLocs(0).ForeColor = VELRELIN_Color
                    NavLocs(0).BackColor = VELRELIN_Color_Dark
                End If
            End If
        Next CurrentLine

        ' Refresh forces an immediate repaint, so all eleven slots show their new colours
        ' together.
        Me.Refresh()
    End Sub
#End Region
#Region "Navigation Summary Click"
    ''' <summary>
    ''' The two mode checks below are independent Ifs, so each one that is True runs.
    ''' </summary>
    Private Sub BTN_Summary_Click(sender As Object, e As EventArgs) Handles BTN_Summary.Click
        Play_Click()

        If Nav_Region = True Then
            BTN_Summary.Visible = False
            Clear_Details_Frame()
            ' Resetting RG_RowID to 0 before RG_Select_Row clears the row highlight while the
            ' region summary replaces the details.
            RG_RowID = 0
            TXT_Summary.Text = CheckLang("REGION SUMMARY")
            RG_Select_Row(RG_RowID)
            Show_Region_Summary()
        End If

        If Nav_Log = True Then
            'Show NOTES, Else Jump TO location
            If BTN_Summary.Text = CheckLang("LOGBOOK NOTES") Then
                Clear_Details_Frame()
                ' Column 7 of the logbook entry at filtered row FL_RowID is shown in the notes
                ' field, with the save button hidden.
                FLD_LogNotes.Text = Ar_DBLogbook(Ar_FTRLogbook(FL_RowID, 1), 7)
                FLD_BTN_SaveNote.Visible = False
                FRM_Logbook_Notes.Visible = True
                TXT_Summary.Text = CheckLang("ENTRY SUMMARY")
                ' Relabelling the button makes the next click take the Else branch, which shows
                ' the entry details again.
                BTN_Summary.Text = CheckLang("LOCATION SUMMARY")
                Saving = False
            Else
                Show_FL_Details(Ar_FTRLogbook(FL_RowID, 1))
            End If
        End If
    End Sub
#End Region
#Region "Region Summary Table Buttons"
    ''' <summary>
    ''' Each region-summary button flips its caption between "#" and "%" and then redraws the
    ''' summary. Any caption other than "#" becomes "#".
    ''' </summary>
    Private Sub RGD_BTN_SOK_Click(sender As Object, e As EventArgs) Handles RGD_BTN_SOK.Click
        Play_Click()
        If RGD_BTN_SOK.Text = "#" Then
            RGD_BTN_SOK.Text = "%"
        Else
            RGD_BTN_SOK.Text = "#"
        End If
        Show_Region_Summary()
    End Sub
    Private Sub RGD_BTN_All_Click(sender As Object, e As EventArgs) Handles RGD_BTN_All.Click
        Play_Click()
        If RGD_BTN_All.Text = "#" Then
            RGD_BTN_All.Text = "%"
        Else
            RGD_BTN_All.Text = "#"
        End If
        Show_Region_Summary()
    End Sub
    Private Sub RGD_BTN_Eco_Click(sender As Object, e As EventArgs) Handles RGD_BTN_Eco.Click
        Play_Click()
        If RGD_BTN_Eco.Text = "#" Then
            RGD_BTN_Eco.Text = "%"
        Else
            RGD_BTN_Eco.Text = "#"
        End If
        Show_Region_Summary()
    End Sub
    Private Sub RGD_BTN_Loc_Click(sender As Object, e As EventArgs) Handles RGD_BTN_Loc.Click
        Play_Click()
        If RGD_BTN_Loc.Text = "#" Then
            RGD_BTN_Loc.Text = "%"
        Else
            RGD_BTN_Loc.Text = "#"
        End If
        Show_Region_Summary()
    End Sub
#End Region
#Region "Main Buttons Highlight"
    ''' <summary>
    ''' Buttons_Move has no Handles clause, so it runs only for controls it is attached to at run
    ''' time.
    ''' </summary>
    Private Sub Buttons_Move(sender As Object, e As EventArgs)
        Button_Highlight(sender)
    End Sub
    Private Sub Buttons_Leave(sender As Object, e As EventArgs) Handles FL_FTR_Reset_WD0.MouseLeave, BTN_Summary.MouseLeave
        Button_Dehighlight(sender)
    End Sub
    Private Sub SL_FTR_DStar_MouseLeave(sender As Object, e As EventArgs)
        ' The highlight is removed only while SL_FTR_DistStar_Level is 0; any other level keeps
        ' the button highlighted after the mouse leaves.
        If SL_FTR_DistStar_Level = 0 Then Button_Dehighlight(sender)
    End Sub
#End Region
#Region "List Datagrid Values"
    ''' <summary>
    ''' Nothing is written while Saving is True, so selection changes made under that flag are
    ''' ignored.
    ''' </summary>
    Private Sub LB_Data_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SSD_LB_Data.SelectedIndexChanged
        If Saving = True Then Exit Sub
        Play_Click()
        ' The list box's position shows which field is being edited. Directly under the star-class
        ' value means the star class; directly under the SOK value means the exploration state.
        If SSD_LB_Data.Top = (SSD_Value_StarClass.Top + SSD_Value_StarClass.Height) Then
            If Nav_StarSystems = True Then
                ' SS_RowID and RG_RowID are 1-based while the filtered arrays are 0-based, hence
                ' the - 1. If neither mode flag is set, SystemID keeps its previous value.
                SystemID = Ar_FTRStarSystems(SS_RowID - 1, 1) 'FTRStarSystems have the StarID
            End If
            If Nav_Region = True Then
                SystemID = Ar_FTRRegion(RG_RowID - 1, 1)
            End If
            ' Unknown is stored as class 0. Any other text is matched by a linear search against
            ' the display name in column 4 of the star types, and the ID from column 1 is stored.
            ' If no name matches, column 8 stays unchanged.
            If SSD_LB_Data.Text = CL_Unknown Then
                Ar_DBStars(SystemID, 8) = 0
            Else
                For i As Long = 1 To AzStarTypes
                    If Ar_DBStarTypes(i, 4) = SSD_LB_Data.Text Then
                        Ar_DBStars(SystemID, 8) = Ar_DBStarTypes(i, 1)
                        Exit For
                    End If
                Next i
            End If
            Panel_Sum2.UpdateSummaryData()
            AddData_StarData(SystemID)
            DB_StarSystems_ModEntry()

            ' The cached table is built on first use so that the matching row can be patched in
            ' place.
            If Nav_StarSystemTable Is Nothing Then Create_Nav_StarSystemTable()

            For i As Integer = 0 To Nav_StarSystemTable.Rows.Count - 1
                If Nav_StarSystemTable.Rows(i)(0) = SystemID Then
                    ' Column 3 of the cached row takes the class name and column 4 the scoopable
                    ' flag from column 3 of the star types. Unknown forces the flag to 0.
                    Nav_StarSystemTable.Rows(i)(3) = Ar_DBStarTypes(Ar_DBStars(SystemID, 8), 4)
                    If Ar_DBStars(SystemID, 8) = 0 Then
                        Nav_StarSystemTable.Rows(i)(4) = 0
                    Else
                        Nav_StarSystemTable.Rows(i)(4) = Ar_DBStarTypes(Ar_DBStars(SystemID, 8), 3)
                    End If
                    Exit For
                End If
            Next
            ' Setting StarSystemFilterchanged before filtering makes the active list rebuild with
            ' the new class.
            StarSystemFilterchanged = True
            If Nav_StarSystems = True Then
                Filter_StarSystems()
                Show_StarSystems()
            Else
                Filter_Region()
                Show_Region()
            End If
            If NewSummaryPanel = True Then
                Panel_Sum2.UpdateSummaryData()
            Else
                Panel_Summary.UpdateSummaryData()
            End If
            ' Each waypoint holds its own star class, so each one is re-read from column 8. With
            ' no waypoint, nothing is refreshed.
            If Waypoints.Count > 0 Then
                For i As Integer = 0 To Waypoints.Count - 1
                    Waypoints(i).StarClassID = Ar_DBStars(Waypoints(i).StarSystemID, 8)
                Next i
                Panel_Waypoints.Show_Waypoints()
            End If
            ' The detail labels are refilled from the stored class. Class 0 shows Unknown for both
            ' labels; otherwise a scoopable value of 0 in column 3 shows No and any other value
            ' shows Yes.
            If Ar_DBStars(SystemID, 8) = 0 Then
                SSD_Value_StarClass.Text = CL_Unknown
                SSD_Value_Scoopable.Text = CL_Unknown
            Else
                SSD_Value_StarClass.Text = Ar_DBStarTypes(Ar_DBStars(SystemID, 8), 4)
                If Ar_DBStarTypes(Ar_DBStars(SystemID, 8), 3) = 0 Then
                    SSD_Value_Scoopable.Text = CL_No
                Else
                    SSD_Value_Scoopable.Text = CL_Yes
                End If
            End If
        End If
        If SSD_LB_Data.Top = (SSD_Value_SOK.Top + SSD_Value_SOK.Height) Then
            ' The list's SelectedIndex is stored directly as the exploration state. The list items
            ' must therefore be ordered as states 0, 1, 2, 3 and so on, matching the colours
            ' RG_Select_Row uses. SystemID is not reassigned here and keeps the value from the
            ' last star-class edit or earlier.
            Ar_DBStars(SystemID, 6) = SSD_LB_Data.SelectedIndex
            AddData_StarData(SystemID)
            DB_StarSystems_ModEntry()

            If Nav_StarSystemTable Is Nothing Then Create_Nav_StarSystemTable()

            For i As Integer = 0 To Nav_StarSystemTable.Rows.Count - 1
                If Nav_StarSystemTable.Rows(i)(0) = SystemID Then
                    ' Column 2 of the cached row mirrors column 6 so that filtering sees the new
                    ' state.
                    Nav_StarSystemTable.Rows(i)(2) = Ar_DBStars(SystemID, 6)
                    Exit For
                End If
            Next
            ' Here StarSystemFilterchanged is set only in star-systems mode. Region mode
            ' re-filters without it.
            If Nav_StarSystems = True Then
                StarSystemFilterchanged = True
                Filter_StarSystems()
                Show_StarSystems()
            Else
                Filter_Region()
                Show_Region()
            End If
            If NewSummaryPanel = True Then
                Panel_Sum2.UpdateSummaryData()
            Else
                Panel_Summary.UpdateSummaryData()
            End If
            ' The label takes the chosen item's text directly, with no lookup.
            SSD_Value_SOK.Text = SSD_LB_Data.Text
        End If
        ' The pop-up list is hidden after every selection change that passes the Saving check,
        ' even when its position matches neither field.
        SSD_LB_Data.Visible = False
    End Sub
#End Region
#End Region
End Class
