' Validates and lays out the exploration flight-plan panel as the user edits it. One floating text
' box, TB_ExploreData, edits whichever value label it sits over; on Enter its text is committed
' and the matching Check_ routine recolours labels and buttons. TMP_FlightPlan holds star IDs
' indexing Ar_DBStars: entry 0 is the start system (0 when none is chosen), the last is the end
' system, and those between are waypoints. Show_FlightPlan redraws the plan from that list, taking
' SB_Waypoints.Value as its scroll offset, and the wheel and scrollbar handlers call it after that
' offset moves. Whether BTN_CreateExploration is visible separates creating an exploration from
' updating a stored one.
Imports System.Math
Imports Newtonsoft

Partial Public Class Panel_Cartography
    Inherits Form

#Region "Form-Control"

    ''' <summary>
    ''' Every key press plays a click, but only Enter commits. The field being edited is found by
    ''' position: the editor's Top sits 4 px below that label's Top, and for the coordinate fields
    ''' its Left also sits 3 px right. Each matching block either copies the text to the label, or
    ''' restores the placeholder when the text is empty or equals it. It then runs that field's
    ''' check.
    ''' </summary>
    Private Sub TB_ExploreData_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_ExploreData.KeyPress
        MD_SoundFX.Play_Click()
        If Asc(e.KeyChar) = Keys.Enter Then
            If TB_ExploreData.Top = Value_ExplorationName.Top + 4 Then
                ' In create mode an empty entry resets the name to its placeholder. Update mode
                ' below ignores an empty or placeholder entry and keeps the current name.
                If BTN_CreateExploration.Visible Then
                    If TB_ExploreData.Text = "" Or TB_ExploreData.Text = CL_ExplorationName Then
                        Value_ExplorationName.Text = CL_ExplorationName
                        Value_ExplorationName.ForeColor = Color.White
                        BTN_Export.Visible = False
                    Else
                        ' On a duplicate, Check_ExplorationName paints the label maroon and the
                        ' label text is left unchanged. Export is offered only once the plan holds
                        ' more than a start and an end.
                        If Not Check_ExplorationName() Then
                            Value_ExplorationName.Text = TB_ExploreData.Text
                            Value_ExplorationName.ForeColor = Color.LimeGreen
                            If TMP_FlightPlan.Count > 2 Then
                                BTN_Export.Visible = True
                            End If
                        End If
                    End If
                    ' This runs after the name is set, so its verdict on BTN_Export is the one
                    ' that stands. A maroon or placeholder name greys the create button.
                    Check_Exploration()
                Else
                    If TB_ExploreData.Text <> "" And TB_ExploreData.Text <> CL_ExplorationName Then
                        If Not Check_ExplorationName() Then
                            Value_ExplorationName.Text = TB_ExploreData.Text
                            Value_ExplorationName.ForeColor = Color.LimeGreen
                            If TMP_FlightPlan.Count > 2 Then
                                BTN_Export.Visible = True
                            End If
                        End If
                    End If
                    Check_UpdateExploration()
                End If
            End If
            If TB_ExploreData.Top = Value_StartSystem.Top + 4 Then
                If TB_ExploreData.Text = "" Or TB_ExploreData.Text = CL_StarSystemName Then
                    Value_StartSystem.Text = CL_StarSystemName
                    Value_StartSystem.ForeColor = Color.White
                Else
                    Value_StartSystem.Text = TB_ExploreData.Text
                    ' The wait indicator is placed over the button it concerns. DoEvents lets it
                    ' paint before Check_StartSystem runs on this thread, since that check may
                    ' call Check_EDSM_System.
                    Wait_For_EDSM.Location = BTN_MoveStartSystemToFlightPlan_WD3.Location
                    Wait_For_EDSM.Visible = True
                    Application.DoEvents()
                    Check_StartSystem()
                End If
            End If
            If TB_ExploreData.Top = Value_EndSystem.Top + 4 Then
                If TB_ExploreData.Text = "" Or TB_ExploreData.Text = CL_StarSystemName Then
                    Value_EndSystem.Text = CL_StarSystemName
                    Value_EndSystem.ForeColor = Color.White
                Else
                    Value_EndSystem.Text = TB_ExploreData.Text
                    ' Same pattern as the start system, applied to the end system.
                    Wait_For_EDSM.Location = BTN_MoveEndSystemToFlightPlan_WD3.Location
                    Wait_For_EDSM.Visible = True
                    Application.DoEvents()
                    Check_EndSystem()
                End If
            End If
            If TB_ExploreData.Top = Value_SystemWaypoint.Top + 4 Then
                If TB_ExploreData.Text = "" Or TB_ExploreData.Text = CL_StarSystemName Then
                    Value_SystemWaypoint.Text = CL_StarSystemName
                    Value_SystemWaypoint.ForeColor = Color.White
                Else
                    Value_SystemWaypoint.Text = TB_ExploreData.Text
                    ' Same pattern again, applied to the waypoint being added.
                    Wait_For_EDSM.Location = BTN_MoveWaypointToFlightPlan_WD3.Location
                    Wait_For_EDSM.Visible = True
                    Application.DoEvents()
                    Check_WPSystem()
                End If
            End If
            If TB_ExploreData.Top = Value_RouteEff.Top + 4 Then
                ' Unparsable text becomes 0 and is rejected along with the empty case, so only 0 <
                ' value <= 100 is accepted. For example, "150" or "0" leave EDNF_Eff as it was and
                ' just redisplay it. "80" stores 80 and rechecks the route button.
                Dim Temp As Decimal = TryCDec(TB_ExploreData.Text, 0D)
                If TB_ExploreData.Text = "" Or Temp <= 0D Or Temp > 100D Then
                    Value_RouteEff.Text = EDNF_Eff & " %"
                Else
                    EDNF_Eff = Temp
                    Value_RouteEff.Text = EDNF_Eff & " %"
                    Application.DoEvents()
                    Check_NFPlotter()
                End If
            End If
            If TB_ExploreData.Top = Value_DB_StarSystemName.Top + 4 Then
                If TB_ExploreData.Text = "" Or TB_ExploreData.Text = CL_StarSystemName Then
                    Value_DB_StarSystemName.Text = CL_StarSystemName
                Else
                    Value_DB_StarSystemName.Text = TB_ExploreData.Text
                    Check_AddStarSystem()
                End If
            End If
            ' Left is compared too, so the X, Y and Z editors are told apart by column as well as
            ' by row.
            If TB_ExploreData.Top = Value_DB_X.Top + 4 And TB_ExploreData.Left = Value_DB_X.Left + 3 Then
                If TB_ExploreData.Text = "" Or TB_ExploreData.Text = "X" Then
                    Value_DB_X.Text = "X"
                Else
                    Value_DB_X.Text = TB_ExploreData.Text
                    Check_AddStarSystem()
                End If
            End If
            If TB_ExploreData.Top = Value_DB_Y.Top + 4 And TB_ExploreData.Left = Value_DB_Y.Left + 3 Then
                If TB_ExploreData.Text = "" Or TB_ExploreData.Text = "Y" Then
                    Value_DB_Y.Text = "Y"
                Else
                    Value_DB_Y.Text = TB_ExploreData.Text
                    Check_AddStarSystem()
                End If
            End If
            If TB_ExploreData.Top = Value_DB_Z.Top + 4 And TB_ExploreData.Left = Value_DB_Z.Left + 3 Then
                If TB_ExploreData.Text = "" Or TB_ExploreData.Text = "Z" Then
                    Value_DB_Z.Text = "Z"
                Else
                    Value_DB_Z.Text = TB_ExploreData.Text
                    Check_AddStarSystem()
                End If
            End If
            ' This cleanup runs on every Enter, whichever field matched. e.Handled stops the Enter
            ' character from being processed further by the text box.
            Wait_For_EDSM.Visible = False
            TB_ExploreData.Visible = False
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Lights the add-to-database button only for a named system with all three coordinates typed
    ''' that is new both by name and by position. Coordinates go through TryCDec, so non-numeric
    ''' text counts as 0. A name already in the table turns maroon. A taken position only greys the
    ''' button and leaves the name white from the reset above.
    ''' </summary>
    Sub Check_AddStarSystem()
        Value_DB_StarSystemName.ForeColor = Color.White
        If Value_DB_StarSystemName.Text = CL_StarSystemName Then
            BTN_AddSystemToDatabase.ForeColor = Color.DarkGray
        ElseIf Value_DB_X.Text = "X" Or Value_DB_Y.Text = "Y" Or Value_DB_Z.Text = "Z" Then
            BTN_AddSystemToDatabase.ForeColor = Color.DarkGray
        Else
            If MD_Tables.Stars_FindID(Value_DB_StarSystemName.Text, 0) > 0 Then
                BTN_AddSystemToDatabase.ForeColor = Color.DarkGray
                Value_DB_StarSystemName.ForeColor = Color.Maroon
            ElseIf MD_Tables.Stars_FindXYZ(TryCDec(Value_DB_X.Text, 0D), TryCDec(Value_DB_Y.Text, 0D), TryCDec(Value_DB_Z.Text, 0D)) <> "" Then
                BTN_AddSystemToDatabase.ForeColor = Color.DarkGray
            Else
                BTN_AddSystemToDatabase.ForeColor = Color.LimeGreen
            End If
        End If
    End Sub

    ''' <summary>
    ''' The create button is live only when the plan has entries, the name is green (set and not a
    ''' duplicate) and entry 0 holds a start system. Export visibility follows the same verdict.
    ''' </summary>
    Sub Check_Exploration()
        If TMP_FlightPlan.Count = 0 Or Value_ExplorationName.Text = CL_StarSystemName Or Value_ExplorationName.ForeColor <> Color.LimeGreen Then
            BTN_CreateExploration.ForeColor = Color.DarkGray
            BTN_Export.Visible = False
        Else
            If TMP_FlightPlan.Item(0) = 0 Then
                BTN_CreateExploration.ForeColor = Color.DarkGray
                BTN_Export.Visible = False
            Else
                BTN_CreateExploration.ForeColor = Color.LimeGreen
                BTN_Export.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Update-mode twin of Check_Exploration with the same rules, driving BTN_UpdateExploration
    ''' instead.
    ''' </summary>
    Sub Check_UpdateExploration()
        If TMP_FlightPlan.Count = 0 Or Value_ExplorationName.Text = CL_StarSystemName Or Value_ExplorationName.ForeColor <> Color.LimeGreen Then
            BTN_UpdateExploration.ForeColor = Color.DarkGray
            BTN_Export.Visible = False
        Else
            If TMP_FlightPlan.Item(0) = 0 Then
                BTN_UpdateExploration.ForeColor = Color.DarkGray
                BTN_Export.Visible = False
            Else
                BTN_UpdateExploration.ForeColor = Color.LimeGreen
                BTN_Export.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scans every stored exploration name for an exact match with the editor text, not the label.
    ''' On a hit it paints the name label maroon and returns True. On a miss it changes no colour,
    ''' so callers set green themselves.
    ''' </summary>
    Function Check_ExplorationName() As Boolean
        Dim Temp As List(Of String) = Get_ExplorationNames()
        Dim RC As Boolean = False
        For i As Integer = 0 To Temp.Count - 1
            If TB_ExploreData.Text = Temp.Item(i) Then
                Value_ExplorationName.ForeColor = Color.Maroon
                RC = True
                Exit For
            End If
        Next
        Return RC
    End Function

    ''' <summary>
    ''' The button shows "u" in green when the system can be used, or "w" in grey otherwise. The
    ''' local star table is tried first, and only a system it lacks (ID 0) goes to
    ''' Check_EDSM_System. A system found in neither turns the label maroon. An empty or placeholder
    ''' entry resets the label to white without any lookup.
    ''' </summary>
    Sub Check_StartSystem()
        If Value_StartSystem.Text = CL_StarSystemName Or Value_StartSystem.Text = "" Then
            BTN_MoveStartSystemToFlightPlan_WD3.Text = "w"
            BTN_MoveStartSystemToFlightPlan_WD3.ForeColor = Color.DarkGray
            Value_StartSystem.ForeColor = Color.White
        Else
            Dim SystemName As String = Value_StartSystem.Text
            If MD_Tables.Stars_FindID(SystemName, 0) = 0 Then
                If Check_EDSM_System(SystemName) Then
                    BTN_MoveStartSystemToFlightPlan_WD3.Text = "u"
                    BTN_MoveStartSystemToFlightPlan_WD3.ForeColor = Color.LimeGreen
                    Value_StartSystem.ForeColor = Color.LimeGreen
                Else
                    BTN_MoveStartSystemToFlightPlan_WD3.Text = "w"
                    Value_StartSystem.ForeColor = Color.Maroon
                    BTN_MoveStartSystemToFlightPlan_WD3.ForeColor = Color.DarkGray
                End If
            Else
                BTN_MoveStartSystemToFlightPlan_WD3.Text = "u"
                BTN_MoveStartSystemToFlightPlan_WD3.ForeColor = Color.LimeGreen
                Value_StartSystem.ForeColor = Color.LimeGreen
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same decision as Check_StartSystem, applied to the end system label and button.
    ''' </summary>
    Sub Check_EndSystem()
        If Value_EndSystem.Text = CL_StarSystemName Or Value_EndSystem.Text = "" Then
            BTN_MoveEndSystemToFlightPlan_WD3.Text = "w"
            BTN_MoveEndSystemToFlightPlan_WD3.ForeColor = Color.DarkGray
            Value_EndSystem.ForeColor = Color.White
        Else
            Dim SystemName As String = Value_EndSystem.Text
            If MD_Tables.Stars_FindID(SystemName, 0) = 0 Then
                If Check_EDSM_System(SystemName) Then
                    BTN_MoveEndSystemToFlightPlan_WD3.Text = "u"
                    BTN_MoveEndSystemToFlightPlan_WD3.ForeColor = Color.LimeGreen
                    Value_EndSystem.ForeColor = Color.LimeGreen
                Else
                    BTN_MoveEndSystemToFlightPlan_WD3.Text = "w"
                    BTN_MoveEndSystemToFlightPlan_WD3.ForeColor = Color.DarkGray
                    Value_EndSystem.ForeColor = Color.Maroon
                End If
            Else
                BTN_MoveEndSystemToFlightPlan_WD3.Text = "u"
                BTN_MoveEndSystemToFlightPlan_WD3.ForeColor = Color.LimeGreen
                Value_EndSystem.ForeColor = Color.LimeGreen
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same decision as Check_StartSystem, applied to the waypoint label and button.
    ''' </summary>
    Sub Check_WPSystem()
        If Value_SystemWaypoint.Text = CL_StarSystemName Or Value_SystemWaypoint.Text = "" Then
            BTN_MoveWaypointToFlightPlan_WD3.Text = "w"
            BTN_MoveWaypointToFlightPlan_WD3.ForeColor = Color.DarkGray
            Value_SystemWaypoint.ForeColor = Color.White
        Else
            Dim SystemName As String = Value_SystemWaypoint.Text
            If MD_Tables.Stars_FindID(SystemName, 0) = 0 Then
                If Check_EDSM_System(SystemName) Then
                    BTN_MoveWaypointToFlightPlan_WD3.Text = "u"
                    BTN_MoveWaypointToFlightPlan_WD3.ForeColor = Color.LimeGreen
                    Value_SystemWaypoint.ForeColor = Color.LimeGreen
                Else
                    BTN_MoveWaypointToFlightPlan_WD3.Text = "w"
                    BTN_MoveWaypointToFlightPlan_WD3.ForeColor = Color.DarkGray
                    Value_SystemWaypoint.ForeColor = Color.Maroon
                End If
            Else
                BTN_MoveWaypointToFlightPlan_WD3.Text = "u"
                BTN_MoveWaypointToFlightPlan_WD3.ForeColor = Color.LimeGreen
                Value_SystemWaypoint.ForeColor = Color.LimeGreen
            End If
        End If
    End Sub

    ''' <summary>
    ''' The route button is offered only in create mode, with at least a start and an end, a start
    ''' system chosen, and more than 500 ly between the first and last entries. For example, a
    ''' start-to-end distance of 480 gives grey "w"; 650 gives green "u".
    ''' </summary>
    Sub Check_NFPlotter()
        If TMP_FlightPlan.Count > 1 And BTN_CreateExploration.Visible Then
            If TMP_FlightPlan.Item(0) <> 0 Then
                If CDec(GetStarDistance(TMP_FlightPlan.Item(0), TMP_FlightPlan.Item(TMP_FlightPlan.Count - 1))) > 500D Then
                    BTN_GetRoute_WD3.Text = "u"
                    BTN_GetRoute_WD3.ForeColor = Color.LimeGreen
                Else
                    BTN_GetRoute_WD3.Text = "w"
                    BTN_GetRoute_WD3.ForeColor = Color.DarkGray
                End If
            Else
                BTN_GetRoute_WD3.Text = "w"
                BTN_GetRoute_WD3.ForeColor = Color.DarkGray
            End If
        Else
            BTN_GetRoute_WD3.Text = "w"
            BTN_GetRoute_WD3.ForeColor = Color.DarkGray
        End If
    End Sub

    ''' <summary>
    ''' Lays out the plan top to bottom from TLine_FlightPlan, advancing Ypos row by row, then moves
    ''' BLine_FlightPlan under the last row. Waypoints use nine fixed row controls found by name
    ''' plus slot number. SB_Waypoints.Value (IC) is how many waypoints are scrolled off above them.
    ''' </summary>
    Sub Show_FlightPlan()
        Dim IDWP As String = "WP_ID"
        Dim IDUP As String = "BTN_Up_WP"
        Dim IDDW As String = "BTN_Down_WP"
        Dim IDWPsys As String = "Value_FP_Waypoint"
        Dim IDWPly As String = "Value_FP_Waypoint_LY"
        Dim IDClose As String = "BTN_Remove_WP"
        ' Both arrays are sized to the plan. For an empty plan they are empty and the distance
        ' loop does nothing.
        Dim LY(TMP_FlightPlan.Count - 1) As Integer
        Dim LYS(TMP_FlightPlan.Count - 1) As Integer
        Dim Ypos As Integer = TLine_FlightPlan.Top + 10
        Dim Img_Back As Bitmap = My.Resources.WP_Back
        Dim Img_Close As Bitmap
        Dim ImgS As New Size(29, 29)
        Dim IC As Integer = SB_Waypoints.Value
        Dim Tmp As Object = Nothing
        Dim SysID As Integer = 0
        ' In update mode the selected exploration's stored rows are loaded, using the parent node
        ' when a level-2 child is selected. Column 17 of the last row gives the stage index SysID,
        ' and -1 becomes Count so the whole plan lies before it. In create mode Tmp stays Nothing
        ' and SysID stays 0.
        If ExplorationView.Nodes.Count > 0 And Not BTN_CreateExploration.Visible Then
            If ExplorationView.SelectedNode.Level = 2 Then
                Tmp = Get_ExplorationData(ExplorationView.SelectedNode.Parent.Text)
            Else
                Tmp = Get_ExplorationData(ExplorationView.SelectedNode.Text)
            End If
            SysID = Tmp(UBound(Tmp), 17)
            If SysID = -1 Then SysID = TMP_FlightPlan.Count
        End If
        ' Leg lengths are rounded to whole ly and anchored at Current.StarID. Entries before SysID
        ' measure to the next entry, except the one just before SysID, which measures to
        ' Current.StarID (0 when SysID is Count). Entry SysID measures from Current.StarID, and
        ' later entries measure from their predecessor.
        For i As Integer = 0 To TMP_FlightPlan.Count - 1
            If i < SysID Then
                If i + 1 = SysID Then
                    If SysID <> TMP_FlightPlan.Count Then LY(i) = Round(GetStarDistance(TMP_FlightPlan.Item(i), Current.StarID), 0) Else LY(i) = 0
                Else
                    LY(i) = Round(GetStarDistance(TMP_FlightPlan.Item(i), TMP_FlightPlan.Item(i + 1)), 0)
                End If
            End If
            If i = SysID Then LY(i) = Round(GetStarDistance(Current.StarID, TMP_FlightPlan.Item(i)), 0)
            If i > SysID Then LY(i) = Round(GetStarDistance(TMP_FlightPlan.Item(i), TMP_FlightPlan.Item(i - 1)), 0)
        Next

        If TMP_FlightPlan.Count > 0 Then
            LYS = Calc_ExDistance(LY, SysID)
        End If

        If TMP_FlightPlan.Count > 0 Then
            Value_FP_StartSystem.Top = Ypos
            Value_FP_StartSystem_LY.Top = Ypos
            BTN_Remove_StartSystem.Top = Ypos
            ' ID 0 in the start slot means no start was chosen. A localized notice then replaces
            ' the name, and the distance and remove button are hidden.
            If TMP_FlightPlan.Item(0) = 0 Then
                Value_FP_StartSystem.Text = CheckLang("NO START SYSTEM SELECTED")
                Value_FP_StartSystem_LY.Text = ""
                BTN_Remove_StartSystem.Visible = False
            Else
                Value_FP_StartSystem.Text = Ar_DBStars(TMP_FlightPlan.Item(0), 2)
                Value_FP_StartSystem_LY.Text = Format(LYS(0), "#,##0") & " " & CL_ly
                BTN_Remove_StartSystem.Visible = True
            End If
            Ypos = Ypos + Value_FP_StartSystem.Height + 10
            Value_FP_StartSystem.Visible = True
            Value_FP_StartSystem_LY.Visible = True
            ' The remove button gets a checkmark and Tag True when the start name equals row 1,
            ' column 3 of the loaded data. Otherwise it gets a close icon and Tag False. Each
            ' image is a new Bitmap built from the resource.
            Img_Close = My.Resources.close
            BTN_Remove_StartSystem.Tag = False
            If IsNothing(Tmp) = False Then
                If Tmp(1, 3) = Value_FP_StartSystem.Text Then
                    Img_Close = My.Resources.Checkmark
                    BTN_Remove_StartSystem.Tag = True
                End If
            End If
            BTN_Remove_StartSystem.Image = New Bitmap(Img_Close)
        Else
            Value_FP_StartSystem.Visible = False
            Value_FP_StartSystem_LY.Visible = False
            BTN_Remove_StartSystem.Visible = False
        End If
        ' Slot k = i - IC shows plan entry i, and only entries 1 to Count - 2 are waypoints.
        ' Example: Count 5 with IC 0 fills slots 1-3 and hides slots 4-9. With IC 2, slot 1 shows
        ' entry 3 and the rest are hidden.
        For i As Integer = 1 + IC To 9 + IC
            Dim WaypointID_L() As Control = Controls.Find(IDWP & CStr(i - IC), True)
            Dim WaypointID As Label = WaypointID_L(0)
            Dim WaypointOPD_WD3() As Control = Controls.Find(IDUP & CStr(i - IC) & "_WD3", True)
            Dim WaypointOPU_WD3() As Control = Controls.Find(IDDW & CStr(i - IC) & "_WD3", True)
            Dim WaypointSystem() As Control = Controls.Find(IDWPsys & CStr(i - IC), True)
            Dim WaypointLY() As Control = Controls.Find(IDWPly & CStr(i - IC), True)
            Dim WaypointRBox() As Control = Controls.Find(IDClose & CStr(i - IC), True)
            Dim WaypointAddRBox As PictureBox = WaypointRBox(0)
            If i <= TMP_FlightPlan.Count - 2 Then
                WaypointID_L(0).Top = Ypos
                WaypointOPD_WD3(0).Top = Ypos
                WaypointOPU_WD3(0).Top = Ypos
                WaypointSystem(0).Top = Ypos
                WaypointLY(0).Top = Ypos
                WaypointRBox(0).Top = Ypos
                Ypos = Ypos + WaypointID_L(0).Height + 6
                WaypointID.Text = i
                ' The number label is at least as wide as its 29x29 background and widens to fit
                ' longer numbers, while the image stays 29x29.
                If WaypointID.PreferredWidth <= ImgS.Width Then
                    WaypointID.Width = ImgS.Width
                    WaypointID.Image = New Bitmap(Img_Back, ImgS)
                Else
                    WaypointID.Image = New Bitmap(Img_Back, ImgS)
                    WaypointID.Width = WaypointID.PreferredWidth
                End If
                ' The first waypoint and the one at SysID get "r", and others get "p". The last
                ' waypoint gets "s", as does any waypoint when Count < 4 (at most one waypoint
                ' exists); others get "q".
                If i = 1 Or i = SysID Then WaypointOPD_WD3(0).Text = "r" Else WaypointOPD_WD3(0).Text = "p"
                If (TMP_FlightPlan.Count < 4) Or i = TMP_FlightPlan.Count - 2 Then WaypointOPU_WD3(0).Text = "s" Else WaypointOPU_WD3(0).Text = "q"
                WaypointSystem(0).Text = Ar_DBStars(TMP_FlightPlan.Item(i), 2)
                ' Distances are shown only when a start system is set.
                If TMP_FlightPlan.Item(0) <> 0 Then
                    WaypointLY(0).Text = Format(LYS(i), "#,##0") & " " & CL_ly
                Else
                    WaypointLY(0).Text = ""
                End If
                Img_Close = My.Resources.close
                WaypointAddRBox.Tag = False
                ' A waypoint whose star ID appears in column 2 of any loaded row gets a checkmark,
                ' Tag True, and the same "r"/"s" texts used at the list ends.
                If IsNothing(Tmp) = False Then
                    For l As Integer = 1 To UBound(Tmp)
                        If Tmp(l, 2) = TMP_FlightPlan.Item(i) Then
                            Img_Close = My.Resources.Checkmark
                            WaypointOPD_WD3(0).Text = "r"
                            WaypointOPU_WD3(0).Text = "s"
                            WaypointAddRBox.Tag = True
                            Exit For
                        End If
                    Next
                End If
                WaypointAddRBox.Image = New Bitmap(Img_Close)
                WaypointID_L(0).Visible = True
                WaypointOPD_WD3(0).Visible = True
                WaypointOPU_WD3(0).Visible = True
                WaypointSystem(0).Visible = True
                WaypointLY(0).Visible = True
                WaypointRBox(0).Visible = True
            Else
                WaypointID_L(0).Visible = False
                WaypointOPD_WD3(0).Visible = False
                WaypointOPU_WD3(0).Visible = False
                WaypointSystem(0).Visible = False
                WaypointLY(0).Visible = False
                WaypointRBox(0).Visible = False
            End If
        Next
        ' The end row needs at least two entries. Its checkmark needs the last loaded row's column
        ' 3 to equal the end name, and UBound(Tmp) to equal the plan length.
        If TMP_FlightPlan.Count > 1 Then
            Ypos = Ypos + 4
            Value_FP_EndSystem.Top = Ypos
            Value_FP_EndSystem_LY.Top = Ypos
            BTN_Remove_EndSystem.Top = Ypos
            Value_FP_EndSystem.Text = Ar_DBStars(TMP_FlightPlan.Item(TMP_FlightPlan.Count - 1), 2)
            Value_FP_EndSystem_LY.Text = Format(LYS(TMP_FlightPlan.Count - 1), "#,##0") & " " & CL_ly
            Ypos = Ypos + Value_FP_EndSystem.Height + 10
            Value_FP_EndSystem.Visible = True
            Value_FP_EndSystem_LY.Visible = True
            BTN_Remove_EndSystem.Visible = True
            Img_Close = My.Resources.close
            BTN_Remove_EndSystem.Tag = False
            If IsNothing(Tmp) = False Then
                If Tmp(UBound(Tmp), 3) = Value_FP_EndSystem.Text And UBound(Tmp) = TMP_FlightPlan.Count Then
                    Img_Close = My.Resources.Checkmark
                    BTN_Remove_EndSystem.Tag = True
                End If
            End If
            BTN_Remove_EndSystem.Image = New Bitmap(Img_Close)
        Else
            Value_FP_EndSystem.Visible = False
            Value_FP_EndSystem_LY.Visible = False
            BTN_Remove_EndSystem.Visible = False
        End If
        BLine_FlightPlan.Top = Ypos
    End Sub

    ''' <summary>
    ''' Turns leg distances into running totals measured from StageID. Entries from StageID on
    ''' accumulate forward. Entries before it accumulate backward as negatives, reading the 0 still
    ''' held in TSys(StageID) because the forward pass runs later. The extra slot from ReDim lets
    ''' that read work when StageID equals the length, and it stays 0. Example: [10, 4, 6, 8] with
    ''' StageID 2 gives [-14, -4, 6, 14]. [10, 20, 5] with StageID 0 gives [10, 30, 35].
    ''' </summary>
    Function Calc_ExDistance(ByVal TDist() As Integer, ByVal StageID As Integer) As Integer()
        Dim TSys() As Integer
        ReDim TSys(TDist.Length)
        For i As Integer = StageID - 1 To 0 Step -1
            TSys(i) += TSys(i + 1) - TDist(i)
        Next
        For i As Integer = StageID To TDist.Length - 1
            If i = StageID Then
                TSys(i) = TDist(i)
            Else
                TSys(i) += TSys(i - 1) + TDist(i)
            End If
        Next
        Return TSys
    End Function

    ''' <summary>
    ''' Each wheel event moves the waypoint window by exactly one row: down for negative Delta, up
    ''' for positive. Step_ is the notch count (Delta -120 gives 1; +240 gives -2), and it too must
    ''' stay in range. So Delta -240 with Value one below Maximum is refused outright. A refused
    ''' move exits without redrawing. Scrolling is ignored while the progress bar or EDSM wait is
    ''' shown.
    ''' </summary>
    Private Sub Panel_ExplorationCreate_Mousewheel(sender As Object, e As MouseEventArgs) Handles Panel_ExplorationCreate.MouseWheel
        If Not ProgressBar1.Visible And Not Wait_For_EDSM.Visible Then
            If SB_Waypoints.Enabled Then
                Dim Step_ As Integer = e.Delta / -120
                Dim IC As Long = SB_Waypoints.Value
                If e.Delta < 0 Then
                    If IC + Step_ <= SB_Waypoints.Maximum And IC + 1 <= SB_Waypoints.Maximum Then
                        SB_Waypoints.Value += 1
                    Else
                        Exit Sub
                    End If
                End If
                If e.Delta > 0 Then
                    If IC + Step_ >= SB_Waypoints.Minimum And IC - 1 >= SB_Waypoints.Minimum Then
                        SB_Waypoints.Value -= 1
                    Else
                        Exit Sub
                    End If
                End If
                ' Value is set in code, which does not raise the Scroll event, so the redraw is
                ' called here.
                Show_FlightPlan()
            End If
        End If
    End Sub

    ''' <summary>
    ''' User scrolling redraws the rows for the new offset, except while the progress bar or EDSM
    ''' wait indicator is showing.
    ''' </summary>
    Private Sub SB_Waypoints_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_Waypoints.Scroll
        If Not ProgressBar1.Visible And Not Wait_For_EDSM.Visible Then
            Show_FlightPlan()
        End If
    End Sub
#End Region

End Class
