' Handles the completed-mission wheel scrolling, saving a note onto the current destination
' mission, switching the mission summary between total and session, and building the bounty views.
' Each Filter_Bounty method copies the Ar_HistoryBounty rows whose column 2 is not empty into a
' DataTable, sorts them through the shared dv_stand view, and writes them back into a zero-based
' Ar_FTR array with its count. Show_BountyTreeFactions runs Filter_BountyFactions first and then
' builds the faction tree from its result. Every call on BountyTreeView and PIC_Wait goes through
' Invoke, so the tree can be built from a thread other than the one that owns the controls.
Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each event moves the scrollbar by at most one step, whatever the wheel delta. Delta is
    ''' e.Delta / -120, so one notch down (-120) gives 1 and one notch up (120) gives -1. For
    ''' example, with Value 5 and Maximum 10, one notch down checks 6 against 10 and sets Value to
    ''' 6.
    ''' </summary>
    Private Sub MissionH_Mousewheel(sender As Object, e As MouseEventArgs) Handles SB_CompletedMissions.MouseWheel, MissionH_EDate6.MouseWheel, MissionH_SDate6.MouseWheel, MissionH_Status6.MouseWheel, MissionH_Name6.MouseWheel, MissionH_EDate5.MouseWheel, MissionH_SDate5.MouseWheel, MissionH_Status5.MouseWheel, MissionH_Name5.MouseWheel, MissionH_EDate4.MouseWheel, MissionH_SDate4.MouseWheel, MissionH_Status4.MouseWheel, MissionH_Name4.MouseWheel, MissionH_EDate3.MouseWheel, MissionH_SDate3.MouseWheel, MissionH_Status3.MouseWheel, MissionH_Name3.MouseWheel, MissionH_EDate2.MouseWheel, MissionH_SDate2.MouseWheel, MissionH_Status2.MouseWheel, MissionH_Name2.MouseWheel, MissionH_EDate1.MouseWheel, MissionH_SDate1.MouseWheel, MissionH_Status1.MouseWheel, MissionH_Name1.MouseWheel, TXT_End.MouseWheel, TXT_Start.MouseWheel, TXT_Status.MouseWheel, TXT_MissionType.MouseWheel, SortDir_Status_WD3.MouseWheel, SortDir_End_WD3.MouseWheel, SortDir_Start_WD3.MouseWheel, SortDir_Type_WD3.MouseWheel, MissionH_EDate9.MouseWheel, MissionH_SDate9.MouseWheel, MissionH_Status9.MouseWheel, MissionH_EDate8.MouseWheel, MissionH_SDate8.MouseWheel, MissionH_Status8.MouseWheel, MissionH_EDate7.MouseWheel, MissionH_SDate7.MouseWheel, MissionH_Status7.MouseWheel, MissionH_Name9.MouseWheel, MissionH_Name8.MouseWheel, MissionH_Name7.MouseWheel
        ' While the scrollbar is hidden, the wheel does nothing.
        If SB_CompletedMissions.Visible = True Then
            Dim Delta = CInt(e.Delta / -120)
            Dim Step1 As Long = SB_CompletedMissions.Value
            If e.Delta < 0 Then
                ' Both the whole Delta and a single step must stay within Maximum. If either would
                ' pass it, the handler exits before the redraw.
                If Step1 + Delta > SB_CompletedMissions.Maximum OrElse Step1 + 1 > SB_CompletedMissions.Maximum Then Exit Sub
                SB_CompletedMissions.Value += 1
            End If
            If e.Delta > 0 Then
                If Step1 + Delta < SB_CompletedMissions.Minimum OrElse Step1 - 1 < SB_CompletedMissions.Minimum Then Exit Sub
                SB_CompletedMissions.Value -= 1
            End If
            ' This line is reached only when the value moved or e.Delta was zero, because an early
            ' exit above skips the redraw.
            Show_MissionsComplete()
        End If
    End Sub
    Private Sub MissionNote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MissionNote.TextChanged
        ' While Saving is True, text changes do not reveal the save button.
        If Saving = False Then BTN_SaveNote.Visible = True
    End Sub
    Private Sub BTN_SaveNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SaveNote.Click
        Play_Click()
        ' The button is hidden before the search, so it disappears even when no mission matches.
        BTN_SaveNote.Visible = False
        For i = 0 To AzMissions - 1
            ' The AndAlso test on MissionID comes first, which keeps index MissionID - 1 from
            ' being -1. MissionID is one-based into Ar_Missions, and a row matches when its column
            ' 1 equals that of the destination mission.
            If ShipDestination.Destination.MissionID > 0 AndAlso Ar_Missions(i, 1) = Ar_Missions(ShipDestination.Destination.MissionID - 1, 1) Then
                Dim iArd As Integer
                For iArd = 1 To 27
                    ' Copies all 27 columns so that the re-added entry keeps every field except
                    ' the note.
                    MissionData(iArd) = Ar_Missions(i, iArd)
                Next
                MissionData(26) = MissionNote.Text
                ' MissionData must be fully filled before DB_Missions_DelEntry and
                ' DB_Missions_AddEntry run. The in-memory row is updated afterwards so that it
                ' matches the stored one.
                DB_Missions_DelEntry()
                DB_Missions_AddEntry()
                Ar_Missions(i, 26) = MissionData(26)
                ' Only the first matching row is saved.
                Exit For
            End If
        Next
    End Sub

    Private Sub BTN_MissionTotal_Click(sender As Object, e As EventArgs) Handles BTN_MissionTotal.Click
        Play_Click()
        Button_Dehighlight(BTN_MissionSession)
        BTN_MissionTotal.BackColor = VELRELIN_Color
        BTN_MissionTotal.ForeColor = Color.Black
        ' The flag is set before Show_MissionsSummary runs, and it is the only difference from the
        ' session button.
        Show_MSession = False
        Show_MissionsSummary()
    End Sub
    Private Sub BTN_MissionSession_Click(sender As Object, e As EventArgs) Handles BTN_MissionSession.Click
        Play_Click()
        Button_Dehighlight(BTN_MissionTotal)
        BTN_MissionSession.BackColor = VELRELIN_Color
        BTN_MissionSession.ForeColor = Color.Black
        Show_MSession = True
        Show_MissionsSummary()
    End Sub

    ''' <summary>
    ''' The result is sorted by faction name ascending, then by FactionRedeem descending. Within one
    ''' faction, the rows with the largest redeem value come first.
    ''' </summary>
    Sub Filter_BountyFactions()
        Dim SortText As String = ""
        Dim i As Long
        Dim Ar_MissionsTable As New DataTable
        Ar_MissionsTable.Columns.Add("ID", GetType(Integer))
        Ar_MissionsTable.Columns.Add("FactionName")
        Ar_MissionsTable.Columns.Add("FactionVictim")
        Ar_MissionsTable.Columns.Add("FactionTarget")
        Ar_MissionsTable.Columns.Add("FactionReward")
        ' Typed columns convert the array values on Rows.Add. The untyped name columns are
        ' strings, so they sort alphabetically.
        Ar_MissionsTable.Columns.Add("FactionStarID", GetType(Integer))
        Ar_MissionsTable.Columns.Add("FactionRedeem", GetType(Decimal))

        Dim AzArray As Integer = (AzHistoryBounty)
        ' Ar_HistoryBounty is read from index 1 to AzHistoryBounty, while the output array is
        ' filled from index 0.
        For cnt = 1 To AzArray
            If Ar_HistoryBounty(cnt, 2) <> "" Then Ar_MissionsTable.Rows.Add(Ar_HistoryBounty(cnt, 1), Ar_HistoryBounty(cnt, 2), Ar_HistoryBounty(cnt, 3), Ar_HistoryBounty(cnt, 4), Ar_HistoryBounty(cnt, 5), Ar_HistoryBounty(cnt, 6), Ar_HistoryBounty(cnt, 7))
        Next

        SortText = "FactionName" & " ASC, " & "FactionRedeem" & " DESC"
        dv_stand = Ar_MissionsTable.DefaultView
        dv_stand.Sort = SortText
        ' ToTable materialises the rows in the view's sort order. That order is then copied into
        ' the array.
        Dim dt_initial As DataTable = dv_stand.ToTable()

        AzFTRBountyFactions = dt_initial.Rows.Count
        ' ReDim discards the previous contents. Rows 0 to count-1 are filled, row count stays
        ' empty, and column 0 is unused.
        ReDim Ar_FTRBountyFactions(AzFTRBountyFactions, 7)
        For Each Row As DataRow In dt_initial.Rows
            Ar_FTRBountyFactions(i, 1) = Row(0)
            Ar_FTRBountyFactions(i, 2) = Row(1)
            Ar_FTRBountyFactions(i, 3) = Row(2)
            Ar_FTRBountyFactions(i, 4) = Row(3)
            Ar_FTRBountyFactions(i, 5) = Row(4)
            Ar_FTRBountyFactions(i, 6) = Row(5)
            Ar_FTRBountyFactions(i, 7) = Row(6)
            i = i + 1
        Next
    End Sub
    ''' <summary>
    ''' This method works the same way as Filter_BountyFactions, but the primary sort key is
    ''' FactionTarget.
    ''' </summary>
    Sub Filter_BountyTargets()
        Dim SortText As String = ""
        Dim i As Long
        Dim Ar_MissionsTable As New DataTable
        Ar_MissionsTable.Columns.Add("ID", GetType(Integer))
        Ar_MissionsTable.Columns.Add("FactionName")
        Ar_MissionsTable.Columns.Add("FactionVictim")
        Ar_MissionsTable.Columns.Add("FactionTarget")
        Ar_MissionsTable.Columns.Add("FactionReward")
        Ar_MissionsTable.Columns.Add("FactionStarID", GetType(Integer))
        Ar_MissionsTable.Columns.Add("FactionRedeem", GetType(Decimal))

        Dim AzArray As Integer = (AzHistoryBounty)
        For cnt = 1 To AzArray
            If Ar_HistoryBounty(cnt, 2) <> "" Then Ar_MissionsTable.Rows.Add(Ar_HistoryBounty(cnt, 1), Ar_HistoryBounty(cnt, 2), Ar_HistoryBounty(cnt, 3), Ar_HistoryBounty(cnt, 4), Ar_HistoryBounty(cnt, 5), Ar_HistoryBounty(cnt, 6), Ar_HistoryBounty(cnt, 7))
        Next

        SortText = "FactionTarget" & " ASC, " & "FactionRedeem" & " DESC"
        ' dv_stand is shared by all three filters, and each call replaces it with its own table's
        ' view.
        dv_stand = Ar_MissionsTable.DefaultView
        dv_stand.Sort = SortText
        Dim dt_initial As DataTable = dv_stand.ToTable()

        AzFTRBountyTargets = dt_initial.Rows.Count
        ReDim Ar_FTRBountyTargets(AzFTRBountyTargets, 7)
        For Each Row As DataRow In dt_initial.Rows
            Ar_FTRBountyTargets(i, 1) = Row(0)
            Ar_FTRBountyTargets(i, 2) = Row(1)
            Ar_FTRBountyTargets(i, 3) = Row(2)
            Ar_FTRBountyTargets(i, 4) = Row(3)
            Ar_FTRBountyTargets(i, 5) = Row(4)
            Ar_FTRBountyTargets(i, 6) = Row(5)
            Ar_FTRBountyTargets(i, 7) = Row(6)
            i = i + 1
        Next
    End Sub
    ''' <summary>
    ''' This method sorts by star system name, which comes from Ar_DBStars using the star ID in
    ''' column 6. Only the seven history columns are copied out, so the name itself is not stored in
    ''' Ar_FTRBountySystems.
    ''' </summary>
    Sub Filter_BountySystems()
        Dim SortText As String = ""
        Dim i As Long
        Dim Ar_MissionsTable As New DataTable
        Ar_MissionsTable.Columns.Add("ID", GetType(Integer))
        Ar_MissionsTable.Columns.Add("FactionName")
        Ar_MissionsTable.Columns.Add("FactionVictim")
        Ar_MissionsTable.Columns.Add("FactionTarget")
        Ar_MissionsTable.Columns.Add("FactionReward")
        Ar_MissionsTable.Columns.Add("FactionStarID", GetType(Integer))
        Ar_MissionsTable.Columns.Add("FactionRedeem", GetType(Decimal))
        Ar_MissionsTable.Columns.Add("FactionStarName")

        Dim AzArray As Integer = (AzHistoryBounty)
        For cnt = 1 To AzArray
            ' Column 6 of each history row must be a valid first index into Ar_DBStars.
            If Ar_HistoryBounty(cnt, 2) <> "" Then Ar_MissionsTable.Rows.Add(Ar_HistoryBounty(cnt, 1), Ar_HistoryBounty(cnt, 2), Ar_HistoryBounty(cnt, 3), Ar_HistoryBounty(cnt, 4), Ar_HistoryBounty(cnt, 5), Ar_HistoryBounty(cnt, 6), Ar_HistoryBounty(cnt, 7), Ar_DBStars(Ar_HistoryBounty(cnt, 6), 2))
        Next

        SortText = "FactionStarName" & " ASC, " & "FactionRedeem" & " DESC"
        dv_stand = Ar_MissionsTable.DefaultView
        dv_stand.Sort = SortText
        Dim dt_initial As DataTable = dv_stand.ToTable()

        AzFTRBountySystems = dt_initial.Rows.Count
        ReDim Ar_FTRBountySystems(AzFTRBountySystems, 7)
        For Each Row As DataRow In dt_initial.Rows
            Ar_FTRBountySystems(i, 1) = Row(0)
            Ar_FTRBountySystems(i, 2) = Row(1)
            Ar_FTRBountySystems(i, 3) = Row(2)
            Ar_FTRBountySystems(i, 4) = Row(3)
            Ar_FTRBountySystems(i, 5) = Row(4)
            Ar_FTRBountySystems(i, 6) = Row(5)
            Ar_FTRBountySystems(i, 7) = Row(6)
            i = i + 1
        Next
    End Sub
    ''' <summary>
    ''' The root node has three children in a fixed order: index 0 is the current session, 1 is the
    ''' last session, and 2 is older. The loop below addresses them by those indices.
    ''' </summary>
    Sub Show_BountyTreeFactions()
        Filter_BountyFactions()
        ' BeginUpdate stops the control from repainting during the rebuild. EndUpdate at the end
        ' turns painting back on.
        Me.BountyTreeView.Invoke(Sub() Me.BountyTreeView.BeginUpdate())
        Me.BountyTreeView.Invoke(Sub() Me.BountyTreeView.Nodes.Clear())

        Dim i0 As Integer = 0
        Dim i1 As Integer = 0
        Dim RNr As Integer
        Dim Trace2 As Integer
        Dim Tmp_Location As String = ""
        Dim Tmp_Object As String = ""
        Dim Tmp_Older As String = ""

        Dim TreeView As TreeNode
        Dim Node3 As TreeNode
        Dim Node4 As TreeNode
        Dim Node5 As TreeNode
        Dim Node6 As TreeNode


        Dim Tmp_NodeBase As String = ""
        Dim Tmp_NodeDate As Date = Date.UtcNow
        Dim Tmp_NodeTime As Integer = Tmp_NodeDate.ToOADate
        Dim Tmp_NodeID As Integer = 0

        Tmp_NodeBase = CheckLang("BOUNTIES")
        ' The older bucket is labelled with the recent count, not with a count of its own rows.
        Trace2 = GetCountBountyRecent("FACTIONS")

        TreeView = New TreeNode(Tmp_NodeBase)

        RNr = GetCountBountySession("FACTIONS")
        Node4 = New TreeNode(CL_Session & ": " & RNr)
        RNr = GetCountBountyLastSession("FACTIONS")
        Node5 = New TreeNode(CheckLang("LAST SESSION") & ": " & RNr)
        Node3 = New TreeNode(CL_Last & ": " & Trace2)

        TreeView.Nodes.Add(Node4)
        TreeView.Nodes.Add(Node5)
        TreeView.Nodes.Add(Node3)

        ' Node4 and Node5 are reused as scratch variables later. Reassigning them does not affect
        ' the nodes already added here.
        Node4.ForeColor = Color.White
        Node3.ForeColor = Color.Gray

        For i = 0 To AzFTRBountyFactions - 1
            Tmp_NodeDate = Date.FromOADate(Ar_FTRBountyFactions(i, 7))
            Tmp_NodeTime = Tmp_NodeDate.ToOADate

            ' Node6 is the faction heading, and Node5 is the target entry placed under it.
            Node6 = New TreeNode(CStr(Ar_FTRBountyFactions(i, 2))) ''New SubCategory
            Node5 = New TreeNode(CStr(Ar_FTRBountyFactions(i, 4))) ''New List Item

            ' Kills are bucketed by redeem date. From LastEDSessionStarted on they go to the session
            ' node. From LastSessionPlayed up to that point they go to the last session node.
            ' Before LastSessionPlayed they go to older.
            If Tmp_NodeDate >= LastEDSessionStarted Then
                Tmp_NodeID = 0
                ' The rows are sorted by faction name, so a faction's rows arrive together.
                ' Comparing against the last name added to this bucket keeps one heading per
                ' faction, and each bucket has its own tracker.
                If Node6.Text <> Tmp_Location Then TreeView.Nodes.Item(Tmp_NodeID).Nodes.Add(Node6)
                Tmp_Location = Node6.Text
            End If
            If Tmp_NodeDate >= Player.LastSessionPlayed And Tmp_NodeDate < LastEDSessionStarted Then
                Tmp_NodeID = 1
                If Node6.Text <> Tmp_Object Then TreeView.Nodes.Item(Tmp_NodeID).Nodes.Add(Node6)
                Tmp_Object = Node6.Text
            End If
            If Tmp_NodeDate < Player.LastSessionPlayed Then
                Tmp_NodeID = 2
                If Node6.Text <> Tmp_Older Then TreeView.Nodes.Item(Tmp_NodeID).Nodes.Add(Node6)
                Tmp_Older = Node6.Text
            End If

            ' i0 is the bucket's last faction heading, which is either the one just added or the
            ' existing one with the same name.
            i0 = TreeView.Nodes.Item(Tmp_NodeID).GetNodeCount(False) - 1
            TreeView.Nodes.Item(Tmp_NodeID).Nodes(i0).Nodes.Add(Node5)
            ' i1 is the target entry just added, and the detail nodes below attach to it.
            i1 = TreeView.Nodes.Item(Tmp_NodeID).Nodes.Item(i0).GetNodeCount(False) - 1

            ''1st Level
            Node4 = New TreeNode(CL_StarSystem & ": " & Ar_DBStars(Ar_FTRBountyFactions(i, 6), 2)) With {.ForeColor = Color.LightSteelBlue}
            TreeView.Nodes.Item(Tmp_NodeID).Nodes.Item(i0).Nodes.Item(i1).Nodes.Add(Node4)
            Node4 = New TreeNode(CheckLang("KILLED") & ": " & Ar_FTRBountyFactions(i, 3)) With {.ForeColor = Color.Salmon}
            TreeView.Nodes.Item(Tmp_NodeID).Nodes.Item(i0).Nodes.Item(i1).Nodes.Add(Node4)
            ' The date is read again because Tmp_NodeDate was only needed for bucketing. The year
            ' offset applies to the displayed value alone.
            Tmp_NodeDate = Date.FromOADate(Ar_FTRBountyFactions(i, 7))
            Tmp_NodeDate = Tmp_NodeDate.AddYears(1286)
            Node4 = New TreeNode(CL_Completed & ": " & Tmp_NodeDate) With {.ForeColor = Color.LightGray}
            TreeView.Nodes.Item(Tmp_NodeID).Nodes.Item(i0).Nodes.Item(i1).Nodes.Add(Node4)
            Node4 = New TreeNode(CL_Faction & ": " & Ar_FTRBountyFactions(i, 2)) With {.ForeColor = Color.Yellow}
            TreeView.Nodes.Item(Tmp_NodeID).Nodes.Item(i0).Nodes.Item(i1).Nodes.Add(Node4)
            ' CDec and the "#,##0" format group the thousands, so 1234567 is shown as "1,234,567
            ' CR.".
            Node4 = New TreeNode(CL_Reward & ": " & Format(CDec(Ar_FTRBountyFactions(i, 5)), "#,##0") & " CR.") With {.ForeColor = Color.Gold}
            TreeView.Nodes.Item(Tmp_NodeID).Nodes.Item(i0).Nodes.Item(i1).Nodes.Add(Node4)
        Next

        TreeView.ForeColor = Color.White

        ' The finished tree is attached in a single call, so the control receives it complete.
        Me.BountyTreeView.Invoke(Sub() Me.BountyTreeView.Nodes.AddRange({TreeView}))
        Me.BountyTreeView.Invoke(Sub() Me.BountyTreeView.EndUpdate())
        Me.BountyTreeView.Invoke(Sub() Me.BountyTreeView.Visible = True)
        ' Selecting and expanding the root makes the three bucket nodes visible straight away.
        Me.BountyTreeView.Invoke(Sub() Me.BountyTreeView.SelectedNode = Me.BountyTreeView.Nodes.Item(0))
        Me.BountyTreeView.Invoke(Sub() Me.BountyTreeView.SelectedNode.Expand())
        ' The wait picture is hidden only after the tree is shown.
        Me.PIC_Wait.Invoke(Sub() Me.PIC_Wait.Visible = False)
    End Sub

End Class
