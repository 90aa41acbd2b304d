' Shows the mission-history part of the personal panel: a nine-row page of completed missions,
' counts of mission-history rows by game session, sort and type-filter controls, and buttons for
' the active-mission views. Every sort-header and filter click calls Filter_MissionsComplete and
' then Show_MissionsComplete, so the filter always runs before the page is redrawn from
' Ar_FTRMissions and AzFTRMissions. Clicking a row sets MissionID (history rows) or Mission_RowID
' (active rows) before Show_MissionDetails is called. The Clients, Targets and Systems buttons
' start their tree builds through a delegate's BeginInvoke and do not wait for them.
Imports System.Drawing.Drawing2D
Imports System.Data.SQLite
Imports Newtonsoft
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar


Partial Public Class Panel_Personal
    Inherits Form

#Region "Search Missions"

    Public Sub Show_MissionsComplete()

        Dim TMP_Name As String = "MissionH_Name"
        Dim TMP_SDate As String = "MissionH_SDate"
        Dim TMP_EDate As String = "MissionH_EDate"
        Dim TMP_Status As String = "MissionH_Status"
        Dim TMP_Row, TMP_Cnt As Integer
        Dim TMP_Date As DateTime

        TMP_Cnt = SB_CompletedMissions.Value
        ' In VB, & binds more loosely than subtraction, so "TMP_Name & I - TMP_Cnt" builds the
        ' name from the slot number 1..9 and not from I.
        For I As Integer = 1 + TMP_Cnt To 9 + TMP_Cnt
            Dim M_Name() As Control = Me.Controls.Find(TMP_Name & I - TMP_Cnt, True)
            Dim M_SDate() As Control = Me.Controls.Find(TMP_SDate & I - TMP_Cnt, True)
            Dim M_EDate() As Control = Me.Controls.Find(TMP_EDate & I - TMP_Cnt, True)
            Dim M_Status() As Control = Me.Controls.Find(TMP_Status & I - TMP_Cnt, True)
            ' A slot stays visible only while the zero-based index I - 1 is below the filtered
            ' count AzFTRMissions. Slots past the end are hidden in the Else branch.
            If I <= AzFTRMissions Then
                M_Name(0).Text = Ar_FTRMissions(I - 1, 2)
                ToolTip1.SetToolTip(M_Name(0), Ar_FTRMissions(I - 1, 2))
                M_Name(0).Visible = True

                ' Column 3 holds the start date as an OLE Automation number. It is shifted by 1286
                ' years, and then Fix drops the fractional day, so a value ending in .75 (18:00)
                ' is shown as the date alone, at midnight.
                TMP_Date = Date.FromOADate(Ar_FTRMissions(I - 1, 3))
                TMP_Date = TMP_Date.AddYears(1286)
                TMP_Row = CInt(Fix(TMP_Date.ToOADate))
                ' The Date is put into Text by implicit conversion, which uses the current
                ' culture's date format.
                M_SDate(0).Text = Date.FromOADate(TMP_Row)
                M_SDate(0).Visible = True

                ' The end date in column 4 goes through the same shift and truncation as the start
                ' date.
                TMP_Date = Date.FromOADate(Ar_FTRMissions(I - 1, 4))
                TMP_Date = TMP_Date.AddYears(1286)
                TMP_Row = CInt(Fix(TMP_Date.ToOADate))
                M_EDate(0).Text = Date.FromOADate(TMP_Row)
                M_EDate(0).Visible = True


                ' Status codes 0, 1 and 2 map to the failed, aborted and completed captions. Any
                ' other value leaves whatever text the label already had.
                If Ar_FTRMissions(I - 1, 5) = 0 Then M_Status(0).Text = CL_Failed
                If Ar_FTRMissions(I - 1, 5) = 1 Then M_Status(0).Text = CL_Aborted
                If Ar_FTRMissions(I - 1, 5) = 2 Then M_Status(0).Text = CL_Completed
                M_Status(0).Visible = True

                ' Column 1 holds the mission ID. The row matching the selected MissionID is drawn
                ' in inverted colours (accent background, black text), and all other rows use the
                ' dark background with accent text.
                If Ar_FTRMissions(I - 1, 1) = MissionID Then
                    M_Name(0).BackColor = VELRELIN_Color
                    M_SDate(0).BackColor = VELRELIN_Color
                    M_EDate(0).BackColor = VELRELIN_Color
                    M_Status(0).BackColor = VELRELIN_Color
                    M_Name(0).ForeColor = Color.Black
                    M_SDate(0).ForeColor = Color.Black
                    M_EDate(0).ForeColor = Color.Black
                    M_Status(0).ForeColor = Color.Black
                Else
                    M_Name(0).BackColor = VELRELIN_Color_Dark
                    M_SDate(0).BackColor = VELRELIN_Color_Dark
                    M_EDate(0).BackColor = VELRELIN_Color_Dark
                    M_Status(0).BackColor = VELRELIN_Color_Dark
                    M_Name(0).ForeColor = VELRELIN_Color
                    M_SDate(0).ForeColor = VELRELIN_Color
                    M_EDate(0).ForeColor = VELRELIN_Color
                    M_Status(0).ForeColor = VELRELIN_Color
                End If
            Else
                M_Name(0).Visible = False
                M_SDate(0).Visible = False
                M_EDate(0).Visible = False
                M_Status(0).Visible = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Counts Ar_MissionHistory rows whose date (column 22 through ConvertDate) is at or after
    ''' LastEDSessionStarted. "CLIENTS" needs only a non-empty column 2. "TARGETS" also needs column
    ''' 16 to be non-zero. "SYSTEMS" also needs column 28 to be non-zero. Any other Type is compared
    ''' with columns 8 and 27 joined with no separator, so "A" and "B" match the Type "AB", and
    ''' column 28 must also be non-zero.
    ''' </summary>
    Public Function GetCountMissionSession(ByVal Type As String) As Integer

        Dim TMP_Cnt As Integer = 0
        Dim TMP_Date As DateTime
        Dim TMP_Row As Integer
        For I As Integer = 0 To AzMissionHistory - 1
            TMP_Date = ConvertDate(Ar_MissionHistory(I, 22))
            TMP_Row = CInt(Fix(TMP_Date.ToOADate))
            If Type = "CLIENTS" Then
                If TMP_Date >= LastEDSessionStarted And Ar_MissionHistory(I, 2) <> "" Then TMP_Cnt = TMP_Cnt + 1
            End If
            If Type = "TARGETS" Then
                If Type = "TARGETS" And Ar_MissionHistory(I, 2) <> "" And Ar_MissionHistory(I, 16) <> 0 Then
                    If TMP_Date >= LastEDSessionStarted Then TMP_Cnt = TMP_Cnt + 1
                End If
            End If
            If Type = "SYSTEMS" Then
                If Type = "SYSTEMS" And Ar_MissionHistory(I, 2) <> "" And Ar_MissionHistory(I, 28) <> 0 Then
                    If TMP_Date >= LastEDSessionStarted Then TMP_Cnt = TMP_Cnt + 1
                End If
            End If
            ' This is the fallback for any Type that is not one of the three keywords. Note that
            ' it does not check column 2, unlike the keyword cases.
            If Type <> "CLIENTS" And Type <> "TARGETS" And Type <> "SYSTEMS" Then
                If Ar_MissionHistory(I, 8) & Ar_MissionHistory(I, 27) = Type And Ar_MissionHistory(I, 28) <> 0 Then
                    If TMP_Date >= LastEDSessionStarted Then TMP_Cnt = TMP_Cnt + 1
                End If
            End If
        Next
        Return TMP_Cnt
    End Function
    ''' <summary>
    ''' Applies the same per-Type row rules as GetCountMissionSession, but only to dates in the
    ''' half-open window from Player.LastSessionPlayed up to, but not including,
    ''' LastEDSessionStarted.
    ''' </summary>
    Public Function GetCountMissionLastSession(ByVal Type As String) As Integer
        Dim TMP_Cnt As Integer = 0
        Dim TMP_Date As DateTime
        For I As Integer = 0 To AzMissionHistory - 1
            TMP_Date = ConvertDate(Ar_MissionHistory(I, 22))
            If Type = "CLIENTS" Then
                If TMP_Date >= Player.LastSessionPlayed And TMP_Date < LastEDSessionStarted And Ar_MissionHistory(I, 2) <> "" Then TMP_Cnt = TMP_Cnt + 1
            End If
            If Type = "TARGETS" Then
                If Type = "TARGETS" And Ar_MissionHistory(I, 2) <> "" And Ar_MissionHistory(I, 16) <> 0 Then
                    If TMP_Date >= Player.LastSessionPlayed And TMP_Date < LastEDSessionStarted Then TMP_Cnt = TMP_Cnt + 1
                End If
            End If
            If Type = "SYSTEMS" Then
                If Type = "SYSTEMS" And Ar_MissionHistory(I, 2) <> "" And Ar_MissionHistory(I, 28) <> 0 Then
                    If TMP_Date >= Player.LastSessionPlayed And TMP_Date < LastEDSessionStarted Then TMP_Cnt = TMP_Cnt + 1
                End If
            End If
            If Type <> "CLIENTS" And Type <> "TARGETS" And Type <> "SYSTEMS" Then
                If Ar_MissionHistory(I, 8) & Ar_MissionHistory(I, 27) = Type And Ar_MissionHistory(I, 28) <> 0 Then
                    If TMP_Date >= Player.LastSessionPlayed And TMP_Date < LastEDSessionStarted Then TMP_Cnt = TMP_Cnt + 1
                End If
            End If
        Next
        Return TMP_Cnt
    End Function
    ''' <summary>
    ''' Applies the same per-Type row rules, but only to dates strictly before
    ''' Player.LastSessionPlayed. Together with the two functions above, this splits the dates into
    ''' three ranges. When LastSessionPlayed is not later than LastEDSessionStarted, each qualifying
    ''' row is counted by exactly one of the three functions.
    ''' </summary>
    Public Function GetCountMissionRecent(ByVal Type As String) As Integer

        Dim TMP_Cnt As Integer = 0
        Dim TMP_Date As DateTime
        For I As Integer = 0 To AzMissionHistory - 1
            TMP_Date = ConvertDate(Ar_MissionHistory(I, 22))
            If Type = "CLIENTS" Then
                If TMP_Date < Player.LastSessionPlayed And Ar_MissionHistory(I, 2) <> "" Then TMP_Cnt = TMP_Cnt + 1
            End If
            If Type = "TARGETS" Then
                If Type = "TARGETS" And Ar_MissionHistory(I, 2) <> "" And Ar_MissionHistory(I, 16) <> 0 Then
                    If TMP_Date < Player.LastSessionPlayed Then TMP_Cnt = TMP_Cnt + 1
                End If
            End If
            If Type = "SYSTEMS" Then
                If Type = "SYSTEMS" And Ar_MissionHistory(I, 2) <> "" And Ar_MissionHistory(I, 28) <> 0 Then
                    If TMP_Date < Player.LastSessionPlayed Then TMP_Cnt = TMP_Cnt + 1
                End If
            End If
            If Type <> "CLIENTS" And Type <> "TARGETS" And Type <> "SYSTEMS" Then
                If Ar_MissionHistory(I, 8) & Ar_MissionHistory(I, 27) = Type And Ar_MissionHistory(I, 28) <> 0 Then
                    If TMP_Date < Player.LastSessionPlayed Then TMP_Cnt = TMP_Cnt + 1
                End If
            End If
        Next
        Return TMP_Cnt
    End Function
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths

    ''' <summary>
    ''' Clicking the header or its arrow label either flips the active indicator between "q" and
    ''' "p", or makes this column the only visible indicator, starting at "q". Here, the visibility
    ''' and text of the four SortDir_*_WD3 labels are the only sort state kept.
    ''' </summary>
    Private Sub TXT_MissionType_Click(sender As Object, e As EventArgs) Handles TXT_MissionType.Click, SortDir_Type_WD3.Click
        If SortDir_Type_WD3.Visible = True Then
            If SortDir_Type_WD3.Text = "q" Then
                SortDir_Type_WD3.Text = "p"
            Else
                SortDir_Type_WD3.Text = "q"
            End If
        Else
            ' The other three indicators are hidden so that at most one column ever shows a
            ' direction.
            SortDir_Start_WD3.Visible = False
            SortDir_End_WD3.Visible = False
            SortDir_Status_WD3.Visible = False
            SortDir_Type_WD3.Text = "q"
            SortDir_Type_WD3.Visible = True
        End If
        ' The filter runs first so that Show_MissionsComplete reads the updated array and count.
        Filter_MissionsComplete()
        Show_MissionsComplete()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' This is the same toggle as for the type column, applied to the start-date indicator.
    ''' </summary>
    Private Sub TXT_Start_Click(sender As Object, e As EventArgs) Handles TXT_Start.Click, SortDir_Start_WD3.Click
        If SortDir_Start_WD3.Visible = True Then
            If SortDir_Start_WD3.Text = "q" Then
                SortDir_Start_WD3.Text = "p"
            Else
                SortDir_Start_WD3.Text = "q"
            End If
        Else
            SortDir_Type_WD3.Visible = False
            SortDir_End_WD3.Visible = False
            SortDir_Status_WD3.Visible = False
            SortDir_Start_WD3.Text = "q"
            SortDir_Start_WD3.Visible = True
        End If
        Filter_MissionsComplete()
        Show_MissionsComplete()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' This is the same toggle, applied to the end-date indicator.
    ''' </summary>
    Private Sub TXT_End_Click(sender As Object, e As EventArgs) Handles TXT_End.Click, SortDir_End_WD3.Click
        If SortDir_End_WD3.Visible = True Then
            If SortDir_End_WD3.Text = "q" Then
                SortDir_End_WD3.Text = "p"
            Else
                SortDir_End_WD3.Text = "q"
            End If
        Else
            SortDir_Type_WD3.Visible = False
            SortDir_Start_WD3.Visible = False
            SortDir_Status_WD3.Visible = False
            SortDir_End_WD3.Text = "q"
            SortDir_End_WD3.Visible = True
        End If
        Filter_MissionsComplete()
        Show_MissionsComplete()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' This is the same toggle, applied to the status indicator.
    ''' </summary>
    Private Sub TXT_Status_Click(sender As Object, e As EventArgs) Handles TXT_Status.Click, SortDir_Status_WD3.Click
        If SortDir_Status_WD3.Visible = True Then
            If SortDir_Status_WD3.Text = "q" Then
                SortDir_Status_WD3.Text = "p"
            Else
                SortDir_Status_WD3.Text = "q"
            End If
        Else
            SortDir_Type_WD3.Visible = False
            SortDir_End_WD3.Visible = False
            SortDir_Start_WD3.Visible = False
            SortDir_Status_WD3.Text = "q"
            SortDir_Status_WD3.Visible = True
        End If
        Filter_MissionsComplete()
        Show_MissionsComplete()
        Me.Refresh()
    End Sub

#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths

    ''' <summary>
    ''' All thirteen type-filter labels share this handler. A non-black label is reset to black,
    ''' which turns it off. A black label first clears every other label and is then marked DarkRed,
    ''' so these clicks leave at most one label DarkRed.
    ''' </summary>
    Private Sub FTR_Skim_Click(sender As Object, e As EventArgs) Handles FTR_Skim.Click, FTR_Scan.Click, FTR_Resc.Click,
           FTR_Pass.Click, FTR_Mine.Click, FTR_Merc.Click, FTR_Ill.Click, FTR_Deliv.Click, FTR_Cour.Click, FTR_Coll.Click,
           FTR_Char.Click, FTR_Base.Click, FTR_Ass.Click

        Dim CTRL As Control = CType(sender, Control)
        If CTRL.BackColor <> Color.Black Then
            CTRL.BackColor = Color.Black
        Else
            Clear_FilterColor()
            CTRL.BackColor = Color.DarkRed
        End If
        Play_Click()
        Filter_MissionsComplete()
        Show_MissionsComplete()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Resets all thirteen filter labels to black. FTR_Skim_Click relies on this to keep a single
    ''' DarkRed selection.
    ''' </summary>
    Public Sub Clear_FilterColor()
        FTR_Skim.BackColor = Color.Black
        FTR_Scan.BackColor = Color.Black
        FTR_Resc.BackColor = Color.Black
        FTR_Pass.BackColor = Color.Black
        FTR_Mine.BackColor = Color.Black
        FTR_Merc.BackColor = Color.Black
        FTR_Ill.BackColor = Color.Black
        FTR_Deliv.BackColor = Color.Black
        FTR_Cour.BackColor = Color.Black
        FTR_Coll.BackColor = Color.Black
        FTR_Char.BackColor = Color.Black
        FTR_Base.BackColor = Color.Black
        FTR_Ass.BackColor = Color.Black
    End Sub


#End Region

#Region "Search Missions - Action Buttons"

    ''' <summary>
    ''' BTN_Trash is made visible only when a completed-mission row is clicked, so MissionID here
    ''' comes from Ar_FTRMissions. It is copied into MissionData(1) before
    ''' DB_MissionHistory_DelEntry runs.
    ''' </summary>
    Private Sub BTN_Trash_Click(sender As Object, e As EventArgs) Handles BTN_Trash.Click
        Play_Click()
        MissionData(1) = MissionID
        DB_MissionHistory_DelEntry()
        ' After the delete, the MissionHistory table is re-imported from VELRELIN_Missions.db in
        ' the player's DB folder, and then the list is redrawn from the reloaded data.
        SQLite_Import(Player.Folder & "\DB\" & "VELRELIN_Missions.db", "MissionHistory")
        Show_Missions()
    End Sub

    ''' <summary>
    ''' Clears the selected mission, highlights this button and de-highlights the other three, and
    ''' redraws the active list. The client tree is built asynchronously through BeginInvoke, so
    ''' this handler returns before the tree is filled. The note editor and its save button are
    ''' hidden.
    ''' </summary>
    Private Sub BTN_MissionsClients_Click(sender As Object, e As EventArgs) Handles BTN_MissionsClients.Click
        Play_Click()
        MissionID = 0
        BTN_MissionsClients.BackColor = VELRELIN_Color
        BTN_MissionsClients.ForeColor = Color.Black
        Button_Dehighlight(BTN_MissionsTarget)
        Button_Dehighlight(BTN_MissionsDetails)
        Button_Dehighlight(BTN_MissionsSystems)
        Show_MissionsActive()

        Dim T_ASync = New Action(AddressOf Show_MissionTreeClients)
        T_ASync.BeginInvoke(Nothing, Nothing)

        MissionNote.Visible = False
        BTN_SaveNote.Visible = False
    End Sub
    ''' <summary>
    ''' This handler follows the same steps as the Clients button, but starts the target tree build.
    ''' </summary>
    Private Sub BTN_MissionsTarget_Click(sender As Object, e As EventArgs) Handles BTN_MissionsTarget.Click
        Play_Click()
        MissionID = 0
        BTN_MissionsTarget.BackColor = VELRELIN_Color
        BTN_MissionsTarget.ForeColor = Color.Black
        Button_Dehighlight(BTN_MissionsClients)
        Button_Dehighlight(BTN_MissionsDetails)
        Button_Dehighlight(BTN_MissionsSystems)
        Show_MissionsActive()

        Dim T_ASync = New Action(AddressOf Show_MissionTreeTargets)
        T_ASync.BeginInvoke(Nothing, Nothing)

        MissionNote.Visible = False
        BTN_SaveNote.Visible = False
    End Sub
    ''' <summary>
    ''' This handler follows the same steps as the Clients button, but starts the systems tree
    ''' build.
    ''' </summary>
    Private Sub BTN_MissionSystems_Click(sender As Object, e As EventArgs) Handles BTN_MissionsSystems.Click
        Play_Click()
        MissionID = 0
        BTN_MissionsSystems.BackColor = VELRELIN_Color
        BTN_MissionsSystems.ForeColor = Color.Black
        Button_Dehighlight(BTN_MissionsClients)
        Button_Dehighlight(BTN_MissionsDetails)
        Button_Dehighlight(BTN_MissionsTarget)
        Show_MissionsActive()

        Dim T_ASync = New Action(AddressOf Show_MissionTreeSystems)
        T_ASync.BeginInvoke(Nothing, Nothing)

        MissionNote.Visible = False
        BTN_SaveNote.Visible = False
    End Sub

    ''' <summary>
    ''' One handler serves every cell of the three active-mission rows and the nine history rows.
    ''' The row is taken from the last character of the control's name, and the matching scroll bar
    ''' value is added to it.
    ''' </summary>
    Private Sub MissionClicked_Click(sender As Object, e As EventArgs) Handles MissIcon1.Click, MissTime1.Click, MissDist1.Click, MissName1.Click, MissLoc1.Click, Mission_Back1.Click,
                                                                               MissIcon2.Click, MissTime2.Click, MissDist2.Click, MissName2.Click, MissLoc2.Click, Mission_Back2.Click,
                                                                               MissIcon3.Click, MissTime3.Click, MissDist3.Click, MissName3.Click, MissLoc3.Click, Mission_Back3.Click,
                                                                               MissionH_Name1.Click, MissionH_SDate1.Click, MissionH_EDate1.Click, MissionH_Status1.Click,
                                                                               MissionH_Name2.Click, MissionH_SDate2.Click, MissionH_EDate2.Click, MissionH_Status2.Click,
                                                                               MissionH_Name3.Click, MissionH_SDate3.Click, MissionH_EDate3.Click, MissionH_Status3.Click,
                                                                               MissionH_Name4.Click, MissionH_SDate4.Click, MissionH_EDate4.Click, MissionH_Status4.Click,
                                                                               MissionH_Name5.Click, MissionH_SDate5.Click, MissionH_EDate5.Click, MissionH_Status5.Click,
                                                                               MissionH_Name6.Click, MissionH_SDate6.Click, MissionH_EDate6.Click, MissionH_Status6.Click,
                                                                               MissionH_Name7.Click, MissionH_SDate7.Click, MissionH_EDate7.Click, MissionH_Status7.Click,
                                                                               MissionH_Name8.Click, MissionH_SDate8.Click, MissionH_EDate8.Click, MissionH_Status8.Click,
                                                                               MissionH_Name9.Click, MissionH_SDate9.Click, MissionH_EDate9.Click, MissionH_Status9.Click

        Dim CTRL As Control = CType(sender, Control)
        ' Only one trailing character is read, which is enough for slot numbers 1 to 9. For
        ' example, MissionH_Status7 gives 7, and with SB_CompletedMissions at 10 the total is 17,
        ' which selects array row 16.
        Dim TMP_Cnt As Integer = CInt(Val(Strings.Right(CTRL.Name.ToString, 1)))

        BTN_MissionSession.Visible = False

        Dim I As Integer

        Dim ActiveBLN As Boolean
        If CTRL.Name.ToString.Contains("MissionH_") Then
            I = SB_CompletedMissions.Value
            TMP_Cnt = TMP_Cnt + I
            ' For a history row, MissionID is taken from column 1 of the filtered array. The page
            ' is then redrawn so that the highlight moves to the clicked row.
            MissionID = Ar_FTRMissions(TMP_Cnt - 1, 1)
            ActiveBLN = False
            Show_MissionsComplete()
            MissionNote.Visible = False
            BTN_SaveNote.Visible = False
            BTN_Trash.Visible = True
        Else
            I = SB_ActiveMissions.Value
            TMP_Cnt = TMP_Cnt + I
            BTN_Trash.Visible = False

            ActiveBLN = True
            ' For an active row, Mission_RowID is the zero-based index into Ar_Missions. It is set
            ' before Show_MissionsActive and ED_Activate run.
            Mission_RowID = TMP_Cnt - 1
            Show_MissionsActive()
            ED_Activate()
            ' Saving is True only while the stored note (column 26) is copied into MissionNote. An
            ' empty note is replaced with the translated placeholder text.
            Saving = True
            MissionNote.Text = Ar_Missions(TMP_Cnt - 1, 26)
            If MissionNote.Text = "" Then MissionNote.Text = CheckLang("ENTER NOTE HERE")
            Saving = False
            MissionNote.Visible = True

        End If

        ' The tree is emptied before Show_MissionDetails runs with the chosen ID and a flag that
        ' says whether the row came from the active list.
        MissionTreeView.Nodes.Clear()
        Show_MissionDetails(MissionID, ActiveBLN)
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Dragging the active-missions scroll bar redraws the list from the bar's new Value.
    ''' </summary>
    Private Sub SB_ActiveMissions_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_ActiveMissions.Scroll
        Show_MissionsActive()
    End Sub

    ''' <summary>
    ''' Wheel events on any active-row cell, or on the bar itself, move SB_ActiveMissions by exactly
    ''' one step per event, whatever the size of the delta.
    ''' </summary>
    Private Sub MissionA_Mousewheel(sender As Object, e As MouseEventArgs) Handles MissIcon1.MouseWheel, MissTime1.MouseWheel, MissDist1.MouseWheel, MissName1.MouseWheel, MissLoc1.MouseWheel, Mission_Back1.MouseWheel,
                                                                                   MissIcon2.MouseWheel, MissTime2.MouseWheel, MissDist2.MouseWheel, MissName2.MouseWheel, MissLoc2.MouseWheel, Mission_Back2.MouseWheel,
                                                                                   MissIcon3.MouseWheel, MissTime3.MouseWheel, MissDist3.MouseWheel, MissName3.MouseWheel, MissLoc3.MouseWheel, Mission_Back3.MouseWheel,
                                                                                   SB_ActiveMissions.MouseWheel
        If SB_ActiveMissions.Visible = False Then Exit Sub

        ' _Direction is the number of notches with the sign flipped. A delta of -120 (one notch
        ' toward the user) gives +1, and a delta of 240 gives -2.
        Dim _Direction As Integer = CInt(e.Delta / -120)
        Dim _Value As Long = SB_ActiveMissions.Value
        If e.Delta < 0 Then
            ' The move is refused when either the full notch count or a single step would pass
            ' Maximum. With Maximum 5, Value 4 and a delta of -240, 4 + 2 = 6 exceeds 5, so
            ' nothing moves.
            If _Value + _Direction > SB_ActiveMissions.Maximum OrElse _Value + 1 > SB_ActiveMissions.Maximum Then Exit Sub
            SB_ActiveMissions.Value += 1
        End If

        If e.Delta > 0 Then
            ' This is the matching bound check against Minimum for upward wheel movement.
            If _Value + _Direction < SB_ActiveMissions.Minimum OrElse _Value - 1 < SB_ActiveMissions.Minimum Then Exit Sub
            SB_ActiveMissions.Value -= 1
        End If
        Show_MissionsActive()
    End Sub
    ''' <summary>
    ''' Dragging the completed-missions bar redraws the nine-row page at the new offset.
    ''' </summary>
    Private Sub SB_CompletedMissions_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_CompletedMissions.Scroll
        Show_MissionsComplete()
    End Sub

#End Region

End Class
