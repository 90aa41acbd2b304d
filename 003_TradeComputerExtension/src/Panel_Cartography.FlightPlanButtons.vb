' Click handlers on the cartography form that build and edit a flight plan stored in
' TMP_FlightPlan, a list of star IDs where index 0 holds the start system (0 marks an empty start
' slot) and, once set, the last entry holds the end system. Every handler first exits while
' ProgressBar1 or Wait_For_EDSM is visible, so those two controls act as a shared busy flag. Typed
' system names are turned into IDs with Stars_FindID; on a miss, the EDSM check and coordinate
' read run and the search is retried. After each edit the waypoint scrollbar range is recomputed,
' Show_FlightPlan redraws the rows, and the exploration and plotter checks run. A separate handler
' writes a typed system into the local star arrays, reusing an "#EMPTY" slot when one is found.
Imports System.Threading

Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resolves the start system name and places its ID at index 0, so it is first in the plan.
    ''' </summary>
    Private Sub BTN_MoveStartSystemToFlightPlan_WD3_Click(sender As Object, e As EventArgs) Handles BTN_MoveStartSystemToFlightPlan_WD3.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible = True Then Exit Sub
        ' The button text works as a state marker: the handler only acts on "u" and sets "w" on
        ' success, so a start that is already placed cannot be added again.
        If BTN_MoveStartSystemToFlightPlan_WD3.Text <> "u" Then Exit Sub

        Play_Click()

        Dim SearchResult As Integer
        Dim CurrentPosition As String = Value_StartSystem.Text

        ' A result of 0 is treated as "not in the local star list".
        SearchResult = Stars_FindID(CurrentPosition, 0)
        If SearchResult = 0 Then
            ' The wait indicator is moved over the button, and DoEvents paints it before the EDSM
            ' calls block the UI thread.
            Wait_For_EDSM.Location = BTN_MoveStartSystemToFlightPlan_WD3.Location
            Wait_For_EDSM.Visible = True
            Application.DoEvents()
            If Check_EDSM_System(CurrentPosition) = True Then
                Read_EDSM_Coordinates(Value_StartSystem.Text, 0)
                ' The second search finds the name only if reading the EDSM coordinates made it
                ' known to Stars_FindID.
                SearchResult = Stars_FindID(CurrentPosition, 0)
            End If
            If SearchResult = 0 Then
                ' On failure the name flashes red for two seconds; DoEvents paints the red first,
                ' because Thread.Sleep blocks the UI thread. The text stays "u" so the user can
                ' retry.
                BTN_MoveStartSystemToFlightPlan_WD3.Text = "u"
                Wait_For_EDSM.Visible = False
                Value_StartSystem.ForeColor = Color.Red
                Application.DoEvents()
                Thread.Sleep(2000)
                Value_StartSystem.ForeColor = Color.LimeGreen
                Exit Sub
            End If
        End If

        ' There are three cases: an empty plan gets its first entry; a cleared start slot (ID 0)
        ' is filled in place; otherwise the ID is prepended by copying into a new list, e.g. [12,
        ' 40] with start 7 becomes [7, 12, 40].
        If TMP_FlightPlan.Count = 0 Then
            TMP_FlightPlan.Add(SearchResult)
        ElseIf TMP_FlightPlan((0)) = 0 Then
            TMP_FlightPlan((0)) = SearchResult
        Else
            Dim BU_FlightPlan As New List(Of Integer) From {
                SearchResult
            }
            For IDX As Integer = 0 To TMP_FlightPlan.Count - 1
                BU_FlightPlan.Add(TMP_FlightPlan(IDX))
            Next
            TMP_FlightPlan = BU_FlightPlan
        End If
        ' Count - 2 is the number of entries between the start and the end. Nine waypoint rows
        ' fit, so the scrollbar appears only at ten or more. For example, Count 12 gives ten
        ' middle entries and Maximum 1, which lets the rows shift by one.
        If TMP_FlightPlan.Count - 2 < 10 Then
            SB_Waypoints.Maximum = 0
            SB_Waypoints.Value = 0
            SB_Waypoints.Visible = False
        Else
            SB_Waypoints.Maximum = TMP_FlightPlan.Count - 11
            SB_Waypoints.Value = 0
            SB_Waypoints.Visible = True
        End If
        Show_FlightPlan()
        ' Export only makes sense once the plan has more than two entries.
        If TMP_FlightPlan.Count > 2 Then BTN_Export.Visible = True
        BTN_MoveStartSystemToFlightPlan_WD3.Text = "w"
        Wait_For_EDSM.Visible = False
        Value_StartSystem.ForeColor = Color.LimeGreen
        ' The update variant of the exploration check is chosen while BTN_UpdateExploration is
        ' visible.
        If BTN_UpdateExploration.Visible = True Then
            Check_UpdateExploration()
        Else
            Check_Exploration()
        End If
        Check_NFPlotter()

    End Sub

    ''' <summary>
    ''' Same resolve-and-fallback flow as the start button, but the end system is appended as the
    ''' last entry.
    ''' </summary>
    Private Sub BTN_MoveEndSystemToFlightPlan_WD3_Click(sender As Object, e As EventArgs) Handles BTN_MoveEndSystemToFlightPlan_WD3.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible = True Then Exit Sub
        If BTN_MoveEndSystemToFlightPlan_WD3.Text <> "u" Then Exit Sub

        Play_Click()

        Dim SearchResult As Integer
        Dim CurrentPosition As String = Value_EndSystem.Text

        SearchResult = Stars_FindID(CurrentPosition, 0)
        If SearchResult = 0 Then
            Wait_For_EDSM.Location = BTN_MoveEndSystemToFlightPlan_WD3.Location
            Wait_For_EDSM.Visible = True
            Application.DoEvents()
            If Check_EDSM_System(CurrentPosition) = True Then
                Read_EDSM_Coordinates(Value_EndSystem.Text, 0)
                SearchResult = Stars_FindID(CurrentPosition, 0)
            End If
            If SearchResult = 0 Then
                BTN_MoveEndSystemToFlightPlan_WD3.Text = "u"
                Wait_For_EDSM.Visible = False
                Value_EndSystem.ForeColor = Color.Red
                Application.DoEvents()
                Thread.Sleep(2000)
                Value_EndSystem.ForeColor = Color.LimeGreen
                Exit Sub
            End If
        End If

        ' Since the handler only runs while the text is "u", no end system is present yet, so
        ' appending makes this the last entry.
        TMP_FlightPlan.Add(SearchResult)
        If TMP_FlightPlan.Count - 2 < 10 Then
            SB_Waypoints.Maximum = 0
            SB_Waypoints.Value = 0
            SB_Waypoints.Visible = False
        Else
            SB_Waypoints.Maximum = TMP_FlightPlan.Count - 11
            SB_Waypoints.Value = 0
            SB_Waypoints.Visible = True
        End If
        Show_FlightPlan()
        If TMP_FlightPlan.Count > 2 Then BTN_Export.Visible = True
        BTN_MoveEndSystemToFlightPlan_WD3.Text = "w"
        Wait_For_EDSM.Visible = False
        Value_EndSystem.ForeColor = Color.LimeGreen
        If BTN_UpdateExploration.Visible = True Then
            Check_UpdateExploration()
        Else
            Check_Exploration()
        End If
        Check_NFPlotter()

    End Sub

    ''' <summary>
    ''' Resolves a waypoint name the same way and adds it to the plan while keeping the end system
    ''' last.
    ''' </summary>
    Private Sub BTN_MoveWaypointToFlightPlan_WD3_Click(sender As Object, e As EventArgs) Handles BTN_MoveWaypointToFlightPlan_WD3.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible = True Then Exit Sub
        If BTN_MoveWaypointToFlightPlan_WD3.Text <> "u" Then Exit Sub

        Play_Click()

        Dim SearchResult As Integer
        Dim CurrentPosition As String = Value_SystemWaypoint.Text

        SearchResult = Stars_FindID(CurrentPosition, 0)
        If SearchResult = 0 Then
            Wait_For_EDSM.Location = BTN_MoveWaypointToFlightPlan_WD3.Location
            Wait_For_EDSM.Visible = True
            Application.DoEvents()
            If Check_EDSM_System(CurrentPosition) = True Then
                Read_EDSM_Coordinates(Value_SystemWaypoint.Text, 0)
                SearchResult = Stars_FindID(CurrentPosition, 0)
            End If
            If SearchResult = 0 Then
                BTN_MoveWaypointToFlightPlan_WD3.Text = "u"
                Wait_For_EDSM.Visible = False
                Value_SystemWaypoint.ForeColor = Color.Red
                Application.DoEvents()
                Thread.Sleep(2000)
                Value_SystemWaypoint.ForeColor = Color.LimeGreen
                Exit Sub
            End If
        End If

        ' The ID is appended first; the swap below moves it in front of an already placed end
        ' system.
        TMP_FlightPlan.Add(SearchResult)
        If TMP_FlightPlan.Count - 2 < 10 Then
            SB_Waypoints.Maximum = 0
            SB_Waypoints.Value = 0
            SB_Waypoints.Visible = False
        Else
            SB_Waypoints.Maximum = TMP_FlightPlan.Count - 11
            SB_Waypoints.Value = 0
            SB_Waypoints.Visible = True
        End If
        ' The end counts as placed when its field is green and its button reads "w". Example: [5,
        ' 9, 20] with end 20 and new waypoint 33 becomes [5, 9, 20, 33], and the swap gives [5, 9,
        ' 33, 20].
        If Value_EndSystem.ForeColor = Color.LimeGreen And BTN_MoveEndSystemToFlightPlan_WD3.Text = "w" Then
            Dim BU_STAR As Integer = TMP_FlightPlan((TMP_FlightPlan.Count - 2))
            TMP_FlightPlan((TMP_FlightPlan.Count - 2)) = SearchResult
            TMP_FlightPlan((TMP_FlightPlan.Count - 1)) = BU_STAR
        End If
        Show_FlightPlan()
        If TMP_FlightPlan.Count > 2 Then BTN_Export.Visible = True
        BTN_MoveWaypointToFlightPlan_WD3.Text = "w"
        ' The waypoint field is reset to white with the CL_StarSystemName text, ready for the next
        ' entry.
        Value_SystemWaypoint.ForeColor = Color.White
        Value_SystemWaypoint.Text = CL_StarSystemName
        Wait_For_EDSM.Visible = False
        If BTN_UpdateExploration.Visible = True Then
            Check_UpdateExploration()
        Else
            Check_Exploration()
        End If
        Check_NFPlotter()
        If BTN_UpdateExploration.Visible = True Then BTN_UpdateExploration.ForeColor = Color.LimeGreen

    End Sub

    ''' <summary>
    ''' Fetches a route through Read_EDNRF. It is refused in update-exploration mode, while
    ''' EDDB_Updating is set, or when Player.Offline is set.
    ''' </summary>
    Private Sub BTN_GetRoute_WD3_Click(sender As Object, e As EventArgs) Handles BTN_GetRoute_WD3.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible = True Then Exit Sub
        If BTN_UpdateExploration.Visible = True Then Exit Sub
        If EDDB_Updating = True Then Exit Sub
        If Player.Offline = True Then Exit Sub

        If BTN_GetRoute_WD3.Text <> "u" Then Exit Sub

        Play_Click()

        Wait_For_EDSM.Location = BTN_GetRoute_WD3.Location
        Wait_For_EDSM.BringToFront()
        ' Showing ProgressBar1 during Read_EDNRF also makes every other handler here exit through
        ' its busy check.
        ProgressBar1.Visible = True
        Application.DoEvents()

        Read_EDNRF()

        If TMP_FlightPlan.Count > 2 Then BTN_Export.Visible = True
        ProgressBar1.Visible = False
        Wait_For_EDSM.Visible = False
        Check_NFPlotter()

    End Sub

    ''' <summary>
    ''' Shared click handler for the editable value fields; each click is passed to TB_SetPosition.
    ''' </summary>
    Private Sub Value_ExplorationName_Click(sender As Object, e As EventArgs) Handles Value_StartSystem.Click, Value_EndSystem.Click, Value_DB_X.Click, Value_DB_Y.Click, Value_DB_Z.Click, Value_DB_StarSystemName.Click, Value_SystemWaypoint.Click, Value_ExplorationName.Click, Value_RouteEff.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible = True Then Exit Sub

        Dim curBox As Control = sender
        ' A start or end field whose system is already in the plan (button "w", green text) is
        ' locked against editing.
        If (curBox.Name = "Value_StartSystem" And BTN_MoveStartSystemToFlightPlan_WD3.Text = "w") Or (curBox.Name = "Value_EndSystem" And BTN_MoveEndSystemToFlightPlan_WD3.Text = "w") Then
            If curBox.ForeColor = Color.LimeGreen Then
                Exit Sub
            End If
        End If

        TB_SetPosition(sender)
        ' The route efficiency value has its " %" suffix stripped in the editor, so only the
        ' number is edited.
        If curBox.Name = "Value_RouteEff" Then TB_ExploreData.Text = Replace(TB_ExploreData.Text, " %", "")

    End Sub

    ''' <summary>
    ''' Writes the typed name and coordinates as a star record into Ar_DBStars, either in a reused
    ''' "#EMPTY" slot or in a new slot at the end.
    ''' </summary>
    Private Sub BTN_AddSystemToDatabase_Click(sender As Object, e As EventArgs) Handles BTN_AddSystemToDatabase.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible = True Then Exit Sub

        Dim ExistingStar As Boolean
        Wait_For_EDSM.Top = BTN_AddSystemToDatabase.Top
        Wait_For_EDSM.Left = BTN_AddSystemToDatabase.Left - Wait_For_EDSM.Width - 10
        Wait_For_EDSM.Visible = True
        Application.DoEvents()
        ' Saving stays True for the whole write and is cleared only after the bubble recalculation
        ' and Check_AddStarSystem.
        Saving = True
        ' StarData(1) holds the record ID: a found "#EMPTY" entry is overwritten; otherwise the
        ' next ID after AzDBStars is used.
        StarData(1) = Stars_FindID("#EMPTY", 0)
        If StarData(1) = 0 Then
            StarData(1) = AzDBStars + 1
        Else
            ExistingStar = True
        End If
        UnknownStar = False
        StarData(2) = Value_DB_StarSystemName.Text
        ' Unparsable coordinate text falls back to 0 through TryCDec.
        StarData(3) = TryCDec(Value_DB_X.Text, 0)
        StarData(4) = TryCDec(Value_DB_Y.Text, 0)
        StarData(5) = TryCDec(Value_DB_Z.Text, 0)
        StarData(6) = 0
        StarData(7) = ""
        StarData(8) = 0
        StarData(9) = ""
        StarData(10) = ""
        StarData(11) = ""
        StarData(12) = ""
        StarData(13) = ""
        StarData(14) = ""
        StarData(15) = ""
        StarData(16) = 0
        StarData(17) = 0
        StarData(18) = 0
        StarData(19) = 0
        If ExistingStar = False Then
            AzDBStars = AzDBStars + 1
            ' Both arrays grow with 2500 spare rows whenever the new ID passes the upper bound, so
            ' most additions need no resize.
            If UBound(Ar_DBStars, 1) < AzDBStars Then
                ReDimEx(Ar_DBStars, AzDBStars + 2500, UBound(StarData, 1))
                ReDimEx(Ar_SystemContent, AzDBStars + 2500, UBound(Ar_SystemContent, 2))
            End If
            ' A new record copies every field, including the ID at index 1.
            For K As Integer = 1 To UBound(StarData, 1)
                Ar_DBStars(AzDBStars, K) = StarData(K)
            Next
            Stars_AddEntry(StarData(1))
            DB_StarSystems_AddEntry()
        Else
            ' A reused slot keeps its existing ID, so the copy starts at field 2.
            For K As Integer = 2 To UBound(StarData, 1)
                Ar_DBStars(StarData(1), K) = StarData(K)
            Next
            Stars_ModEntry(StarData(1))
            DB_StarSystems_ModEntry()
        End If
        ' The system content row for this ID is zeroed, whether the slot is new or reused.
        For K As Integer = 0 To UBound(Ar_SystemContent, 2)
            Ar_SystemContent(StarData(1), K) = 0
        Next
        ' The inputs are reset to their placeholders after the save.
        Value_DB_StarSystemName.Text = CL_StarSystemName
        Value_DB_StarSystemName.ForeColor = Color.White
        Value_DB_X.Text = "X"
        Value_DB_Y.Text = "Y"
        Value_DB_Z.Text = "Z"
        Ar_StarDistance(0) = 0
        L0_Calc_StarSystem_Bubble()
        L0_Calc_Region_Bubble()
        Check_AddStarSystem()
        Saving = False
        Wait_For_EDSM.Visible = False

    End Sub

    ''' <summary>
    ''' Clears the start system. If the start is the only entry it is removed; otherwise index 0 is
    ''' set to 0, so the other entries keep their positions and the next start click fills that
    ''' slot.
    ''' </summary>
    Private Sub BTN_Remove_StartSystem_Click(sender As Object, e As EventArgs) Handles BTN_Remove_StartSystem.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible = True Then Exit Sub
        ' A truthy Tag disables the button.
        If BTN_Remove_StartSystem.Tag Then Exit Sub

        Play_Click()

        If TMP_FlightPlan.Count = 1 Then
            TMP_FlightPlan.RemoveAt(0)
        Else
            TMP_FlightPlan((0)) = 0
        End If
        ' Resetting the text to "u" lets the start button add a start again.
        BTN_MoveStartSystemToFlightPlan_WD3.Text = "u"
        Show_FlightPlan()
        If BTN_UpdateExploration.Visible = True Then
            Check_UpdateExploration()
        Else
            Check_Exploration()
        End If
        Check_NFPlotter()

    End Sub

    ''' <summary>
    ''' Drops the last entry, which is the end system, and reopens the end button with "u".
    ''' </summary>
    Private Sub BTN_Remove_EndSystem_Click(sender As Object, e As EventArgs) Handles BTN_Remove_EndSystem.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible = True Then Exit Sub
        If BTN_Remove_EndSystem.Tag Then Exit Sub

        Play_Click()

        TMP_FlightPlan.RemoveAt(TMP_FlightPlan.Count - 1)
        BTN_MoveEndSystemToFlightPlan_WD3.Text = "u"
        If BTN_UpdateExploration.Visible = True Then
            Check_UpdateExploration()
        Else
            Check_Exploration()
        End If
        Show_FlightPlan()
        Check_NFPlotter()

    End Sub

    ''' <summary>
    ''' Shared handler for the nine waypoint remove buttons.
    ''' </summary>
    Private Sub BTN_Remove_WP1_Click(sender As Object, e As EventArgs) Handles BTN_Remove_WP1.Click,
                                                                                BTN_Remove_WP2.Click,
                                                                                BTN_Remove_WP3.Click,
                                                                                BTN_Remove_WP4.Click,
                                                                                BTN_Remove_WP5.Click,
                                                                                BTN_Remove_WP6.Click,
                                                                                BTN_Remove_WP7.Click,
                                                                                BTN_Remove_WP8.Click,
                                                                                BTN_Remove_WP9.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible = True Then Exit Sub

        Dim b As Control = sender
        Dim pb As PictureBox = CType(b, PictureBox)
        ' The row number comes from the last character of the control name. Adding the scroll
        ' offset gives the list index, because index 0 is the start; e.g. BTN_Remove_WP3 with
        ' offset 2 removes index 5.
        Dim BTN_Num As Integer = Val(Strings.Right(b.Name, 1))
        Dim SB_Val As Integer = SB_Waypoints.Value
        BTN_Num += SB_Val
        ' The Tag check runs after the index is computed, and a truthy Tag skips the removal.
        If pb.Tag Then Exit Sub

        Play_Click()

        TMP_FlightPlan.RemoveAt(BTN_Num)
        If BTN_UpdateExploration.Visible = True Then
            Check_UpdateExploration()
        Else
            Check_Exploration()
        End If
        Show_FlightPlan()
        Check_NFPlotter()

    End Sub

    ''' <summary>
    ''' Moves a waypoint one place up by swapping it with the entry before it.
    ''' </summary>
    Private Sub BTN_Up_WP1_WD3_Click(sender As Object, e As EventArgs) Handles BTN_Up_WP1_WD3.Click,
                                                                           BTN_Up_WP2_WD3.Click,
                                                                           BTN_Up_WP3_WD3.Click,
                                                                           BTN_Up_WP4_WD3.Click,
                                                                           BTN_Up_WP5_WD3.Click,
                                                                           BTN_Up_WP6_WD3.Click,
                                                                           BTN_Up_WP7_WD3.Click,
                                                                           BTN_Up_WP8_WD3.Click,
                                                                           BTN_Up_WP9_WD3.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible = True Then Exit Sub

        Dim b As Control = sender
        ' "_WD3" is stripped first so that the last character is the row digit; e.g.
        ' BTN_Up_WP4_WD3 with offset 1 swaps indices 5 and 4.
        Dim BTN_Num As Integer = Val(Strings.Right(Replace(b.Name, "_WD3", ""), 1))
        Dim SB_Val As Integer = SB_Waypoints.Value
        ' A button whose text is "r" does nothing.
        If b.Text = "r" Then
            Exit Sub
        Else
            BTN_Num += SB_Val

            Play_Click()

            Dim BU_STAR As Integer = TMP_FlightPlan((BTN_Num))
            Dim BU_STARMinus1 As Integer = TMP_FlightPlan((BTN_Num - 1))
            TMP_FlightPlan((BTN_Num)) = BU_STARMinus1
            TMP_FlightPlan((BTN_Num - 1)) = BU_STAR
            If BTN_UpdateExploration.Visible = True Then
                Check_UpdateExploration()
            Else
                Check_Exploration()
            End If
            Show_FlightPlan()
        End If

    End Sub

    ''' <summary>
    ''' Moves a waypoint one place down by swapping it with the entry after it; the index comes from
    ''' the row digit plus the scroll offset, as in the up handler.
    ''' </summary>
    Private Sub BTN_Down_WP1_WD3_Click(sender As Object, e As EventArgs) Handles BTN_Down_WP1_WD3.Click,
                                                                           BTN_Down_WP2_WD3.Click,
                                                                           BTN_Down_WP3_WD3.Click,
                                                                           BTN_Down_WP4_WD3.Click,
                                                                           BTN_Down_WP5_WD3.Click,
                                                                           BTN_Down_WP6_WD3.Click,
                                                                           BTN_Down_WP7_WD3.Click,
                                                                           BTN_Down_WP8_WD3.Click,
                                                                           BTN_Down_WP9_WD3.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible = True Then Exit Sub

        Dim b As Control = sender
        Dim BTN_Num As Integer = Val(Strings.Right(Replace(b.Name, "_WD3", ""), 1))
        Dim SB_Val As Integer = SB_Waypoints.Value
        ' A button whose text is "s" does nothing.
        If b.Text = "s" Then
            Exit Sub
        Else
            BTN_Num += SB_Val

            Play_Click()

            Dim BU_STAR As Integer = TMP_FlightPlan((BTN_Num))
            Dim BU_STARPlus1 As Integer = TMP_FlightPlan((BTN_Num + 1))
            TMP_FlightPlan((BTN_Num)) = BU_STARPlus1
            TMP_FlightPlan((BTN_Num + 1)) = BU_STAR
            If BTN_UpdateExploration.Visible = True Then
                Check_UpdateExploration()
            Else
                Check_Exploration()
            End If
            Show_FlightPlan()
        End If

    End Sub

End Class
