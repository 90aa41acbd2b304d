' Drives the flight plan and bookmarks views of the panel. It fills a fixed grid of seven waypoint
' rows and six bookmark rows from the shared Waypoints list and the Ar_Bookmarks array, offset by
' each view's scroll bar value. The row controls are found by a name prefix plus the row number
' through Controls.Find. Open_Waypoints and Open_Bookmarks switch which frame is visible and
' restyle the tab buttons before redrawing. Bookmarks need two calls in order: Filter_Bookmarks
' rebuilds Ar_Bookmarks and resets the scroll bar from the stored bookmarks, the type filter and
' the sort flags, then Show_Bookmarks paints rows from it. Mouse handlers share LastRow to move a
' hover highlight and to show or hide the summary panel for the hovered waypoint.
Partial Public Class Panel_Waypoints
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints the seven waypoint rows for the current scroll offset SB. Screen row n shows
    ''' Waypoints(n + SB - 1), so with SB = 2 the rows show list indexes 2 through 8. Positions past
    ''' the end of the list hide their row.
    ''' </summary>
    Public Sub Show_Waypoints()
        Dim TypeFOUND As Boolean = False
        Dim TypeCOLOR As Color = VELRELIN_Color_Dark
        Dim TempCurID As Integer = 0
        Dim wayp As String = "WayP"
        Dim classp As String = "Class"
        Dim scoopp As String = "Scoop"
        Dim distancep As String = "Distance"
        Dim PIC As String = "PIC_WP"
        Dim SB As Integer = SB_Waypoints.Value
        ' The current-system marker is hidden first and shown again only when a visible row holds
        ' the current system, so scrolling that system out of view leaves the marker hidden.
        PIC_WPCurrent_WD3.Visible = False
        ' Finds the 0-based list index of the current system for the arrow choice further down. It
        ' stays 0 when the current system is not in the plan.
        For i As Integer = 0 To Waypoints.Count - 1
            If Current.StarID = Waypoints(i).StarSystemID Then
                TempCurID = i
                Exit For
            End If
        Next

        ' i is the 1-based position in the plan, and i - SB is the on-screen row number 1 to 7
        ' used in control names such as WayP3 or Distance3. Passing True searches nested
        ' containers, and ctrl(0) expects each named control to exist.
        For i As Integer = 1 + SB To 7 + SB
            Dim ctrl() As Control = Controls.Find(wayp & CStr(i - SB), True)
            Dim ctrl2() As Control = Controls.Find(classp & CStr(i - SB), True)
            Dim ctrl3() As Control = Controls.Find(scoopp & CStr(i - SB), True)
            Dim ctrl4() As Control = Controls.Find(distancep & CStr(i - SB), True)
            Dim ctrl5() As Control = Controls.Find(PIC & CStr(i - SB) & "_WD1", True)

            Dim frmwaypoint As Label
            frmwaypoint = CType(ctrl(0), Label)
            If i <= Waypoints.Count Then
                ctrl(0).Text = Waypoints(i - 1).StarSystemName
                frmwaypoint.TextAlign = ContentAlignment.MiddleLeft
                frmwaypoint.ForeColor = Color.White
                ctrl(0).Visible = True
                ' A StarClassID of 0 has no lookup row, so the raw StarClass text is shown with
                ' "?" for scooping. Otherwise column 4 of Ar_DBStarTypes gives the class text, and
                ' a 0 in column 3 means not scoopable.
                If Waypoints(i - 1).StarClassID = 0 Then
                    ctrl2(0).Text = Waypoints(i - 1).StarClass
                    ctrl3(0).Text = "?"
                Else
                    ctrl2(0).Text = Ar_DBStarTypes(Waypoints(i - 1).StarClassID, 4)
                    If Ar_DBStarTypes(Waypoints(i - 1).StarClassID, 3) = 0 Then
                        ctrl3(0).Text = CL_No
                    Else
                        ctrl3(0).Text = CL_Yes
                    End If
                End If
                ctrl2(0).Visible = True
                ctrl3(0).Visible = True

                ' When Current.StarID equals Nothing, which is the default value of its type, no
                ' distance can be worked out, so the no-data text is shown.
                If Current.StarID = Nothing Then
                    ctrl4(0).Text = CL_NoData
                    ctrl4(0).Visible = True
                Else
                    If Current.StarID = Waypoints(i - 1).StarSystemID Then
                        ctrl4(0).Text = CheckLang("CURRENT")
                    Else
                        ' The first waypoint is measured from the current system, and every later
                        ' one from the waypoint before it (index i - 2). Each row therefore shows
                        ' the length of one leg, not the distance from where the player is.
                        If i = 1 And Waypoints(i - 1).StarSystemID <> Current.StarID Then
                            ctrl4(0).Text = CStr(GetStarDistance(Waypoints(i - 1).StarSystemID, Current.StarID)) & " " & CL_ly
                        Else
                            ctrl4(0).Text = CStr(GetStarDistance(Waypoints(i - 1).StarSystemID, Waypoints(i - 2).StarSystemID)) & " " & CL_ly
                        End If
                    End If
                    ctrl4(0).Visible = True
                End If

                ' Moves the red current marker onto the arrow picture of the row whose system is
                ' the current one, and brings it to the front so the arrow does not cover it.
                If Current.StarID = Waypoints(i - 1).StarSystemID Then
                    PIC_WPCurrent_WD3.Top = ctrl5(0).Top
                    PIC_WPCurrent_WD3.Left = ctrl5(0).Left
                    PIC_WPCurrent_WD3.Visible = True
                    PIC_WPCurrent_WD3.ForeColor = Color.Red
                    PIC_WPCurrent_WD3.BringToFront()
                End If
                ' Compares the 1-based position i with the 0-based TempCurID. With the current
                ' system at index 2, rows i = 1 and 2 get "u", and i = 3 (the current system
                ' itself) and every later row get "v".
                If i > TempCurID Then
                    ctrl5(0).Text = "v"
                Else
                    ctrl5(0).Text = "u"
                End If
                ctrl5(0).Visible = True

                If TypeFOUND = True Then
                    If Current.StarID = Waypoints(i - 1).StarSystemID Then
                        ctrl(0).ForeColor = Color.White
                        ctrl2(0).ForeColor = Color.White
                        ctrl3(0).ForeColor = Color.White
                        ctrl4(0).ForeColor = Color.White
                    Else
                        ctrl(0).ForeColor = VELRELIN_Color
                        ctrl2(0).ForeColor = VELRELIN_Color
                        ctrl3(0).ForeColor = VELRELIN_Color
                        ctrl4(0).ForeColor = VELRELIN_Color
                        ctrl5(0).ForeColor = VELRELIN_Color
                    End If
                Else
                    ctrl(0).ForeColor = VELRELIN_Color
                    ctrl2(0).ForeColor = VELRELIN_Color
                    ctrl3(0).ForeColor = VELRELIN_Color
                    ctrl4(0).ForeColor = VELRELIN_Color
                    ctrl5(0).ForeColor = VELRELIN_Color
                End If
            Else
                ' With an empty plan, the first row's label is reused to show the centred
                ' no-destination message. Filled rows set TextAlign back to MiddleLeft, so the
                ' reuse undoes itself once waypoints exist.
                If Waypoints.Count = 0 And i = 1 Then
                    frmwaypoint.Text = CL_NoDES
                    frmwaypoint.TextAlign = ContentAlignment.MiddleCenter
                    frmwaypoint.ForeColor = VELRELIN_Color
                Else
                    ctrl(0).Visible = False
                End If
                ctrl2(0).Visible = False
                ctrl3(0).Visible = False
                ctrl4(0).Visible = False
                ctrl5(0).Visible = False
            End If
        Next
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Switches to the flight plan frame. It clears both hover highlights and the first bookmark
    ''' row's buttons, fills the flight plan tab and dehighlights the bookmarks tab. The menu
    ''' indicator is then placed 5 pixels inside the right edge of the flight plan button.
    ''' </summary>
    Public Sub Open_Waypoints()
        FRM_Bookmarks.BringToFront()
        FRM_Bookmarks.Visible = False
        FRM_FlightPlan.Visible = True
        Bookmark_Highlight.Visible = False
        Waypoint_Highlight.Visible = False
        BTN_Delete1.Visible = False
        BTN_Destination1.Visible = False

        BTN_FlightPlan.BackColor = VELRELIN_Color
        BTN_FlightPlan.ForeColor = Color.Black
        Button_Dehighlight(BTN_Bookmarks)

        Menu_Indicator.Left = BTN_FlightPlan.Left + BTN_FlightPlan.Width - 5
        Me.Refresh()
        Show_Waypoints()
    End Sub

    ''' <summary>
    ''' One handler serves all 28 cells of the seven rows. The row number comes from the last
    ''' character of the control name, so "Distance4" gives 4; this only works because the rows are
    ''' numbered 1 to 7. The LastRow check skips all work while the mouse keeps moving inside the
    ''' same row.
    ''' </summary>
    Private Sub Scoop7_MouseMove(sender As Object, e As MouseEventArgs) Handles Scoop7.MouseMove, Class7.MouseMove, Distance7.MouseMove, Scoop6.MouseMove, Class6.MouseMove, Distance6.MouseMove, Scoop5.MouseMove, Class5.MouseMove, Distance5.MouseMove, Scoop4.MouseMove, Class4.MouseMove, Distance4.MouseMove, Scoop3.MouseMove, Class3.MouseMove, Distance3.MouseMove, Scoop2.MouseMove, Class2.MouseMove, Distance2.MouseMove, Scoop1.MouseMove, Class1.MouseMove, Distance1.MouseMove, WayP7.MouseMove, WayP6.MouseMove, WayP5.MouseMove, WayP4.MouseMove, WayP3.MouseMove, WayP2.MouseMove, WayP1.MouseMove
        Dim row As Long
        row = Val(Strings.Right(CType(sender, Control).Name, 1))
        If Waypoints.Count <> 0 AndAlso LastRow <> row Then
            LastRow = row
            Dim chk() As Control
            chk = Me.Controls.Find("WayP" & row, True)
            ' Play_List is called and the highlight moved only when the highlight is not already 2
            ' pixels above the hovered row.
            If Waypoint_Highlight.Top <> chk(0).Top - 2 Then
                Play_List()
                Waypoint_Highlight.Top = chk(0).Top - 2
                Waypoint_Highlight.Left = chk(0).Left - 2
                Waypoint_Highlight.Visible = True
            End If
            Me.Refresh()

            ' The hovered waypoint is Waypoints(row + sb - 1); for example, screen row 3 with a
            ' scroll offset of 2 gives list index 4.
            Dim sb As Integer = SB_Waypoints.Value
            Panel_SummaryInfo.Top = Me.Top + FRM_FlightPlan.Top
            ' The summary panel is placed and filled only while it is hidden. Moving straight from
            ' one row to another keeps the summary it already shows until FRM_FlightPlan_MouseMove
            ' hides it.
            If Panel_SummaryInfo.Visible = False Then
                ' Places the summary 5 pixels right of this form when Me.Left minus the summary
                ' width is below ScreenSize.X, and otherwise 5 pixels to its left. The top is then
                ' pulled up if the panel would run past ScreenSize.Height.
                If Me.Left - Panel_SummaryInfo.Width < ScreenSize.X Then
                    Panel_SummaryInfo.Left = Me.Left + Me.Width + 5
                Else
                    Panel_SummaryInfo.Left = Me.Left - Panel_SummaryInfo.Width - 5
                End If
                Panel_SummaryInfo.Show_SystemSummary(Waypoints(row + sb - 1).StarSystemID, False)
                If Panel_SummaryInfo.Top + Panel_SummaryInfo.Height > ScreenSize.Height Then
                    Panel_SummaryInfo.Top = ScreenSize.Height - Panel_SummaryInfo.Height - 5
                End If
                Panel_SummaryInfo.FRM_StarSummary.Visible = True
                Panel_SummaryInfo.Show()
                Application.DoEvents()
                Me.Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moving onto the frame background or the column headers ends the hover. LastRow returns to 0
    ''' so the next row entered counts as new, the highlight and summary are hidden, and
    ''' ChkEliteProcess and ED_Activate are called. The check on LastRow stops this from repeating
    ''' on every move.
    ''' </summary>
    Private Sub FRM_FlightPlan_MouseMove(sender As Object, e As MouseEventArgs) Handles FRM_FlightPlan.MouseMove, TXT_Systems.MouseMove, TXT_Class.MouseMove, TXT_Distance.MouseMove, TXT_Scoop.MouseMove
        If LastRow <> 0 Then
            LastRow = 0
            Waypoint_Highlight.Visible = False
            Panel_SummaryInfo.Hide()
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

    ''' <summary>
    ''' Each wheel event moves the scroll bar exactly one step, whatever the delta. One notch down
    ''' gives Delta -120 and ScrollValue 1. Both checks keep Value inside Minimum to Maximum, and at
    ''' either limit the handler returns without redrawing.
    ''' </summary>
    Private Sub WP_Mousewheel(sender As Object, e As MouseEventArgs) Handles FRM_FlightPlan.MouseWheel
        If SB_Waypoints.Visible Then
            Dim ScrollValue As Integer = e.Delta / -120
            Dim Val As Long = SB_Waypoints.Value
            If e.Delta < 0 Then
                If Val + ScrollValue <= SB_Waypoints.Maximum AndAlso Val + 1 <= SB_Waypoints.Maximum Then
                    SB_Waypoints.Value += 1
                Else
                    Exit Sub
                End If
            End If

            If e.Delta > 0 Then
                If Val + ScrollValue >= SB_Waypoints.Minimum AndAlso Val - 1 >= SB_Waypoints.Minimum Then
                    SB_Waypoints.Value -= 1
                Else
                    Exit Sub
                End If
            End If
            Show_Waypoints()
        End If
    End Sub

    ''' <summary>
    ''' Dragging or clicking the scroll bar repaints the rows at the new offset.
    ''' </summary>
    Private Sub SB_Waypoints_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_Waypoints.Scroll
        Show_Waypoints()
    End Sub

    ''' <summary>
    ''' Mirrors Open_Waypoints for the bookmarks frame and also restyles the sort buttons. The data
    ''' is rebuilt only when PanelState.Waypoints_Loaded is set, and Filter_Bookmarks must run
    ''' before Show_Bookmarks because it fills Ar_Bookmarks and AzBookmarks.
    ''' </summary>
    Public Sub Open_Bookmarks()
        FRM_Bookmarks.BringToFront()
        FRM_Bookmarks.Visible = True
        FRM_FlightPlan.Visible = False
        Bookmark_Highlight.Visible = False
        Waypoint_Highlight.Visible = False
        BTN_Delete1.Visible = False
        BTN_Destination1.Visible = False

        BTN_Bookmarks.BackColor = VELRELIN_Color
        BTN_Bookmarks.ForeColor = Color.Black
        Button_Dehighlight(BTN_FlightPlan)

        Menu_Indicator.Left = Panel_Info.Left + Panel_Info.Width - 5
        Color_SRT_Buttons()
        Me.Refresh()
        If PanelState.Waypoints_Loaded Then
            Call Filter_Bookmarks()
            Call Show_Bookmarks()
        End If
    End Sub

    ''' <summary>
    ''' Copies stored bookmarks 1 to AzDBBookmarks into a table, adding a distance and an InDB flag
    ''' to each. Columns 1 to 6 of Ar_DBBookmarks hold id, name, type, star name, location name and
    ''' favourite. The table is then filtered and sorted into Ar_Bookmarks.
    ''' </summary>
    Public Sub Filter_Bookmarks()
        Dim i As Long
        Dim row As Long
        Dim SortOrder As String = ""
        Dim FilterString As String = ""
        Dim chk1 As Integer

        Dim dr As DataRow
        Dim boolinDB As Boolean
        Dim BMDistance As Decimal

        Dim dtTemp As New DataTable

        dtTemp.Columns.Add("BookID", GetType(Long))
        dtTemp.Columns.Add("BookName")
        dtTemp.Columns.Add("BookType", GetType(Long))
        dtTemp.Columns.Add("StarName")
        dtTemp.Columns.Add("LocName")
        dtTemp.Columns.Add("Fav", GetType(Long))
        dtTemp.Columns.Add("Distance", GetType(Decimal))
        dtTemp.Columns.Add("InDB", GetType(Boolean))

        For i = 1 To AzDBBookmarks
            ' A positive result from Stars_FindID on the star name indexes Ar_StarDistance. InDB
            ' becomes false when the star is not found, or when the location (type 2) or market
            ' (type 3) lookup returns 0. Missing stars get distance 0.
            chk1 = Stars_FindID(Ar_DBBookmarks(i, 4), 0)
            If chk1 > 0 Then
                BMDistance = Ar_StarDistance(chk1)
                boolinDB = True
                If Ar_DBBookmarks(i, 3) = 2 Then
                    If Query_Get_LocationID(Ar_DBBookmarks(i, 4), Ar_DBBookmarks(i, 5)) = 0 Then boolinDB = False
                End If
                If Ar_DBBookmarks(i, 3) = 3 Then
                    If Query_Get_MarketID(Ar_DBBookmarks(i, 4), Ar_DBBookmarks(i, 5)) = 0 Then boolinDB = False
                End If
            Else
                BMDistance = 0
                boolinDB = False
            End If
            dtTemp.Rows.Add(Ar_DBBookmarks(i, 1), Ar_DBBookmarks(i, 2), Ar_DBBookmarks(i, 3), Ar_DBBookmarks(i, 4), Ar_DBBookmarks(i, 5), Ar_DBBookmarks(i, 6), BMDistance, boolinDB)
        Next

        ' BMType 0 keeps type 1, BMType 1 keeps type 3, and BMType 2 keeps type 2. Any other value
        ' leaves the filter empty, which a DataView treats as no filter.
        If BMType = 0 Then FilterString = "BookType = 1"
        If BMType = 1 Then FilterString = "BookType = 3"
        If BMType = 2 Then FilterString = "BookType = 2"


        ' Checked in sequence, so a later flag would override an earlier one, but the click
        ' handlers always leave exactly one set. Sort_BM_Dir 0 means ascending for name and
        ' distance but descending for system name. With no flag set, SortOrder stays empty and the
        ' rows keep their stored order.
        If Sort_BM_Name = True Then
            If Sort_BM_Dir = 0 Then
                SortOrder = "BookName ASC"
            Else
                SortOrder = "BookName DESC"
            End If
        End If

        If Sort_BM_System = True Then
            If Sort_BM_Dir = 0 Then
                SortOrder = "StarName DESC"
            Else
                SortOrder = "StarName ASC"
            End If
        End If

        If Sort_BM_Distance = True Then
            If Sort_BM_Dir = 0 Then
                SortOrder = "Distance ASC"
            Else
                SortOrder = "Distance DESC"
            End If
        End If

        dv_stand = dtTemp.DefaultView
        dv_stand.RowFilter = FilterString
        dv_stand.Sort = SortOrder
        ' ToTable copies the rows of the shared dv_stand view in their filtered and sorted order.
        Dim dTableBM As DataTable = dv_stand.ToTable()

        AzBookmarks = dTableBM.Rows.Count
        ' The rows are 0-based and columns 1 to 8 are used. With zero matches the upper bound is
        ' -1, which gives an empty first dimension and lets the copy loop run zero times.
        ReDim Ar_Bookmarks(AzBookmarks - 1, 8)
        row = 0
        For Each dr In dTableBM.Rows
            Ar_Bookmarks(row, 1) = CLng(dr.Item(0).ToString)
            Ar_Bookmarks(row, 2) = dr.Item(1).ToString
            Ar_Bookmarks(row, 3) = CLng(dr.Item(2).ToString)
            Ar_Bookmarks(row, 4) = dr.Item(3).ToString
            Ar_Bookmarks(row, 5) = dr.Item(4).ToString
            Ar_Bookmarks(row, 6) = CLng(dr.Item(5).ToString)
            Ar_Bookmarks(row, 7) = TryCDec(dr.Item(6).ToString, 0D)
            Ar_Bookmarks(row, 8) = CBool(dr.Item(7).ToString)
            row = row + 1
        Next

        ' Six rows are visible, so Maximum = count - 6 lets the last offset show the final six; 10
        ' bookmarks give Maximum 4. Value is reset to 0, so every refilter returns the list to the
        ' top.
        If AzBookmarks > 6 Then
            SB_Bookmarks.Maximum = AzBookmarks - 6
            SB_Bookmarks.Visible = True
        Else
            SB_Bookmarks.Maximum = 0
            SB_Bookmarks.Visible = False
        End If
        SB_Bookmarks.Value = 0
    End Sub

    ''' <summary>
    ''' Paints six bookmark rows from Ar_Bookmarks at the scroll offset. Screen row n shows entry n
    ''' + SB - 1, and positions past AzBookmarks hide their row.
    ''' </summary>
    Public Sub Show_Bookmarks()
        Dim SB As Integer = SB_Bookmarks.Value
        Dim bmarkp As String = "Mark"
        Dim systemp As String = "System"
        Dim distancep As String = "MDistance"
        Dim backp As String = "Back"
        Dim buttonp As String = "BTN_Destination"
        Dim deletep As String = "BTN_Delete"
        For i As Integer = 1 + SB To 6 + SB
            Dim ctrl() As Control = Controls.Find(bmarkp & CStr(i - SB), True)
            Dim ctrl2() As Control = Controls.Find(systemp & CStr(i - SB), True)
            Dim ctrl3() As Control = Controls.Find(distancep & CStr(i - SB), True)
            Dim ctrl4() As Control = Controls.Find(backp & CStr(i - SB), True)
            Dim ctrl5() As Control = Controls.Find(buttonp & CStr(i - SB), True)
            Dim ctrl6() As Control = Controls.Find(deletep & CStr(i - SB), True)
            Dim frmbookmark As Label

            frmbookmark = CType(ctrl(0), Label)
            If i <= AzBookmarks Then
                ctrl(0).Text = Ar_Bookmarks(i - 1, 2)
                frmbookmark.BackColor = VELRELIN_Color_Dark
                frmbookmark.TextAlign = ContentAlignment.MiddleLeft
                ctrl(0).Visible = True
                ctrl2(0).Text = Ar_Bookmarks(i - 1, 4)
                ctrl2(0).Visible = True
                ctrl3(0).Text = Ar_Bookmarks(i - 1, 7) & " " & CL_ly
                ctrl3(0).Visible = True
                ctrl4(0).Visible = True
                ctrl5(0).Visible = True
                ' The destination button is hidden for the place the player is already at. System
                ' bookmarks compare the star name, and the other types compare the location name.
                If BMType = 0 Then
                    If Current.StarName = Ar_Bookmarks(i - 1, 4) Then ctrl5(0).Visible = False
                End If
                If BMType > 0 Then
                    If Current.Locationname = Ar_Bookmarks(i - 1, 5) Then ctrl5(0).Visible = False
                End If
                ctrl6(0).Visible = True
                ' Column 8 is the InDB flag. Entries not found are drawn red, get the CL_NA
                ' tooltip and lose the destination button. Found entries clear the tooltips,
                ' because the same controls are reused for other entries when scrolling.
                If Ar_Bookmarks(i - 1, 8) Then
                    ctrl(0).ForeColor = VELRELIN_Color
                    ctrl2(0).ForeColor = VELRELIN_Color
                    ctrl3(0).ForeColor = VELRELIN_Color
                    Panel_ToolTip.SetToolTip(ctrl(0), "")
                    Panel_ToolTip.SetToolTip(ctrl2(0), "")
                    Panel_ToolTip.SetToolTip(ctrl3(0), "")
                Else
                    ctrl(0).ForeColor = Color.Red
                    ctrl2(0).ForeColor = Color.Red
                    ctrl3(0).ForeColor = Color.Red
                    ctrl5(0).Visible = False
                    Panel_ToolTip.SetToolTip(ctrl(0), CL_NA)
                    Panel_ToolTip.SetToolTip(ctrl2(0), CL_NA)
                    Panel_ToolTip.SetToolTip(ctrl3(0), CL_NA)
                End If
            Else
                ' With no bookmarks, the first row's label shows a centred message on black.
                ' Filled rows restore the dark back colour and left alignment.
                If AzBookmarks = 0 And i = 1 Then
                    frmbookmark.Text = CheckLang("NO BOOKMARK CREATED")
                    frmbookmark.TextAlign = ContentAlignment.MiddleCenter
                    frmbookmark.BackColor = Color.Black
                Else
                    ctrl(0).Visible = False
                End If

                ctrl2(0).Visible = False
                ctrl3(0).Visible = False
                ctrl4(0).Visible = False
                ctrl5(0).Visible = False
                ctrl6(0).Visible = False
            End If
        Next
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Fills the active sort button with VELRELIN_Color and black text, and passes the others to
    ''' Button_Dehighlight, so the styling follows the three Sort_BM flags.
    ''' </summary>
    Public Sub Color_SRT_Buttons()
        If Sort_BM_Distance = False Then
            Button_Dehighlight(SRT_BM_Distance)
        Else
            SRT_BM_Distance.BackColor = VELRELIN_Color
            SRT_BM_Distance.ForeColor = Color.Black
        End If
        If Sort_BM_Name = False Then
            Button_Dehighlight(SRT_BM_Name)
        Else
            SRT_BM_Name.BackColor = VELRELIN_Color
            SRT_BM_Name.ForeColor = Color.Black
        End If
        If Sort_BM_System = False Then
            Button_Dehighlight(SRT_BM_System)
        Else
            SRT_BM_System.BackColor = VELRELIN_Color
            SRT_BM_System.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Clicking the active sort button flips the direction between 0 and 1, and switching from
    ''' another sort starts at 0. The handler then sets exactly one flag, restyles, refilters (which
    ''' also resets the scroll position) and redraws.
    ''' </summary>
    Private Sub SRT_BM_Name_Click(sender As Object, e As EventArgs) Handles SRT_BM_Name.Click
        Call Play_Click()
        If Sort_BM_Name = True Then
            If Sort_BM_Dir = 0 Then
                Sort_BM_Dir = 1
            Else
                Sort_BM_Dir = 0
            End If
        Else
            Sort_BM_Dir = 0
        End If
        Sort_BM_Name = True
        Sort_BM_System = False
        Sort_BM_Distance = False
        Call Color_SRT_Buttons()
        Call Filter_Bookmarks()
        Call Show_Bookmarks()
    End Sub

    ''' <summary>
    ''' Same toggle pattern as the name sort, applied to the system sort flag.
    ''' </summary>
    Private Sub SRT_BM_System_Click(sender As Object, e As EventArgs) Handles SRT_BM_System.Click
        Call Play_Click()
        If Sort_BM_System = True Then
            If Sort_BM_Dir = 0 Then
                Sort_BM_Dir = 1
            Else
                Sort_BM_Dir = 0
            End If
        Else
            Sort_BM_Dir = 0
        End If
        Sort_BM_Name = False
        Sort_BM_System = True
        Sort_BM_Distance = False
        Call Color_SRT_Buttons()
        Call Filter_Bookmarks()
        Call Show_Bookmarks()
    End Sub

    ''' <summary>
    ''' Same toggle pattern, applied to the distance sort flag.
    ''' </summary>
    Private Sub SRT_BM_Distance_Click(sender As Object, e As EventArgs) Handles SRT_BM_Distance.Click
        Call Play_Click()
        If Sort_BM_Distance = True Then
            If Sort_BM_Dir = 0 Then
                Sort_BM_Dir = 1
            Else
                Sort_BM_Dir = 0
            End If
        Else
            Sort_BM_Dir = 0
        End If
        Sort_BM_Name = False
        Sort_BM_System = False
        Sort_BM_Distance = True
        Call Color_SRT_Buttons()
        Call Filter_Bookmarks()
        Call Show_Bookmarks()
    End Sub

    ''' <summary>
    ''' On leave, the active sort button keeps its fill and only inactive ones are dehighlighted.
    ''' </summary>
    Private Sub SORT_MouseLeave(sender As Object, e As EventArgs) Handles SRT_BM_Name.MouseLeave, SRT_BM_System.MouseLeave, SRT_BM_Distance.MouseLeave
        Dim clicked As Control = CType(sender, Control)
        If clicked.Name = "SRT_BM_Distance" And Sort_BM_Distance = True Then Exit Sub
        If clicked.Name = "SRT_BM_System" And Sort_BM_System = True Then Exit Sub
        If clicked.Name = "SRT_BM_Name" And Sort_BM_Name = True Then Exit Sub
        Button_Dehighlight(CType(sender, Control))
    End Sub

    ''' <summary>
    ''' Returns early when the button is already filled or is the active sort, so Button_Highlight
    ''' runs only for inactive, unfilled buttons and not on every move over a filled one.
    ''' </summary>
    Private Sub SORT_MouseMove(sender As Object, e As MouseEventArgs) Handles SRT_BM_Name.MouseMove, SRT_BM_System.MouseMove, SRT_BM_Distance.MouseMove
        Dim clicked As Control = CType(sender, Control)
        If clicked.BackColor = VELRELIN_Color Then Exit Sub
        If clicked.Name = "SRT_BM_Distance" And Sort_BM_Distance = True Then Exit Sub
        If clicked.Name = "SRT_BM_System" And Sort_BM_System = True Then Exit Sub
        If clicked.Name = "SRT_BM_Name" And Sort_BM_Name = True Then Exit Sub
        Button_Highlight(CType(sender, Control))
    End Sub
End Class
