' Runs the exploration side of the cartography form. It fills a five-slot list of system bodies
' that is paged by a scrollbar or the mouse wheel, saves a screenshot of the work area as a system
' map image and saves system notes. It also opens the create-exploration panel, deletes an
' exploration after a second confirming click, and switches the active exploration on or off.
' Show_SystemBodyContent reads rows of EX_SystemContent, starting at SB_Content.Value, into
' controls found by name suffixes 1 to 5. The create, delete and switch handlers ignore clicks
' while ProgressBar1 or Wait_For_EDSM is visible.
Imports System.IO

Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each slot is a set of controls named with a fixed prefix plus the slot number, for example
    ''' SSC_Name3, looked up with Controls.Find across all child controls. Each lookup takes element
    ''' 0, so it relies on every named control existing. Example: with SB_Content.Value = 2, b runs
    ''' from 3 to 7, slot 1 shows row index 2 and slot 5 shows row index 6.
    ''' </summary>
    Public Sub Show_SystemBodyContent()
        Dim xi As Integer = SB_Content.Value
        Dim S_P As String = "SSC_Pic"
        Dim S_B As String = "SSC_Back"
        Dim S_N As String = "SSC_Name"
        Dim S_C As String = "SSC_Class"
        Dim S_D As String = "SSC_Distance"
        Dim S_V As String = "SSC_Value"
        ' b - xi turns the row counter back into a slot number from 1 to 5, while b - 1 is the
        ' zero-based row index into EX_SystemContent.
        For b = 1 + xi To 5 + xi
            Dim x() = Controls.Find(S_P & b - xi, True)
            Dim S_Planet = CType(x(0), PictureBox)
            Dim x_b() = Controls.Find(S_B & b - xi, True)
            Dim x_SN() = Controls.Find(S_N & b - xi, True)
            Dim x_CL() = Controls.Find(S_C & b - xi, True)
            Dim x_Dist() = Controls.Find(S_D & b - xi, True)
            Dim x_Val() = Controls.Find(S_V & b - xi, True)

            ' AzExSystemcontent is the count of body rows. Because b is one-based, b <= count
            ' means row b - 1 exists, and slots past the last row are hidden.
            If b <= AzExSystemcontent Then

                Dim Bm_Ptype As Bitmap

                ' Column 3 picks star or planet handling. Column 4 holds the type string, which
                ' chooses the bitmap and becomes the class text.
                If EX_SystemContent(b - 1, 3) Then
                    Bm_Ptype = StarType(EX_SystemContent(b - 1, 4))

                    ' A star type shorter than 3 characters gets Ar_CartoStars column 24 appended,
                    ' taken from the star row indexed by column 1, unless that value is -1. It is
                    ' then followed by the CL_Class label. Longer star type strings are shown
                    ' unchanged.
                    If Len(EX_SystemContent(b - 1, 4)) < 3 Then
                        If Ar_CartoStars(EX_SystemContent(b - 1, 1), 24) > -1 Then
                            x_CL(0).Text = EX_SystemContent(b - 1, 4) & Ar_CartoStars(EX_SystemContent(b - 1, 1), 24) & " - " & CL_Class
                        Else
                            x_CL(0).Text = EX_SystemContent(b - 1, 4) & " - " & CL_Class
                        End If

                    Else
                        x_CL(0).Text = EX_SystemContent(b - 1, 4)
                    End If

                Else
                    Bm_Ptype = PlanetType(EX_SystemContent(b - 1, 4))

                    x_CL(0).Text = EX_SystemContent(b - 1, 4)

                End If

                x_SN(0).Text = EX_SystemContent(b - 1, 2)
                ' Distance comes from column 6 and value from column 5, both with thousands
                ' separators, so 12345 shows as "12,345".
                x_Dist(0).Text = Format(EX_SystemContent(b - 1, 6), "#,##0") & " " & CL_ls
                x_Val(0).Text = Format(EX_SystemContent(b - 1, 5), "#,##0") & " CR."

                ' Wrapping the type image in a new Bitmap gives each PictureBox its own copy
                ' rather than sharing the source image.
                S_Planet.Image = New Bitmap(Bm_Ptype)

                S_Planet.Visible = True
                x_b(0).Visible = True
                ' The background control is pushed behind the picture and labels so it does not
                ' cover them.
                x_b(0).SendToBack()
                x_SN(0).Visible = True
                x_CL(0).Visible = True
                x_Dist(0).Visible = True
                x_Val(0).Visible = True

            Else

                ' x(0) is the same picture control as S_Planet, hidden here because this slot has
                ' no row.
                x(0).Visible = False
                x_b(0).Visible = False

                x_SN(0).Visible = False
                x_CL(0).Visible = False
                x_Dist(0).Visible = False
                x_Val(0).Visible = False

            End If


        Next

        ' Refresh repaints the info panel at once, so the new slot contents appear during
        ' scrolling.
        Panel_ExplorationSystemInfo.Refresh()

    End Sub

    Private Sub SB_Content_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_Content.Scroll
        Show_SystemBodyContent()
    End Sub

    ''' <summary>
    ''' Each wheel event moves the scrollbar by exactly one step, whatever the size of the delta.
    ''' Setting Value in code does not raise the Scroll event, so the list is redrawn explicitly at
    ''' the end. At either limit the handler exits without redrawing.
    ''' </summary>
    Private Sub Panel_SystemSummary_MouseWheel(sender As Object, e As MouseEventArgs) Handles Panel_ExplorationSystemInfo.MouseWheel



        Dim Val As Integer
        If SB_Content.Enabled Then

            ' One notch down (Delta -120) gives Val = 1 and one notch up gives -1. A 240 delta
            ' gives 2, which makes the bounds test stricter than the single step actually taken.
            Val = e.Delta / -120
            Dim VSB_Value As Long = SB_Content.Value 'CurrentValue of VSB

            If e.Delta < 0 Then 'scroll down

                ' Both tests must pass: the full wheel distance and the single step must stay
                ' within Maximum.
                If VSB_Value + Val <= SB_Content.Maximum AndAlso VSB_Value + 1 <= SB_Content.Maximum Then
                    SB_Content.Value += 1
                Else
                    Exit Sub
                End If

            End If

            If e.Delta > 0 Then 'scroll up

                ' Mirrors the downward check against Minimum.
                If VSB_Value + Val >= SB_Content.Minimum AndAlso VSB_Value - 1 >= SB_Content.Minimum Then
                    SB_Content.Value -= 1
                Else
                    Exit Sub
                End If

            End If
            Show_SystemBodyContent()
        End If

    End Sub

    ''' <summary>
    ''' This form and the visible overlay panels are set to opacity 0 so they do not appear in the
    ''' capture. The WorkSpace window is then captured and saved as a PNG. Afterwards each opacity
    ''' is restored from Ar_DBPanel column 6, stored as a percentage: 85 becomes 0.85.
    ''' </summary>
    Private Sub BTN_AddSystemMap_Click(sender As Object, e As EventArgs) Handles BTN_AddSystemMap.Click
        MD_SoundFX.Play_Click()
        If Panel_Minimap.Visible Then Panel_Minimap.Opacity = 0

        ' A level 2 node in the tree replaces CameraObject with its text; at other levels the
        ' previous CameraObject is kept.
        If ExplorationView.SelectedNode.Level = 2 Then CameraObject = ExplorationView.SelectedNode.Text

        Dim S_File = CartoPicsPath & UCase(CameraObject) & "\" & UCase(CameraObject) & "_SystemMap.png"

        Opacity = 0
        CameraPanelUsedBy = "Exploration"
        If ClassicUI Then Panel_Classic.Opacity = 0 Else Panel_MainUI.Opacity = 0
        If Show_Summary Then
            If NewSummaryPanel Then
                If RemoveSumBTN = False Then Panel_Sum2.Opacity = 0
            Else
                Panel_Summary.Opacity = 0
            End If
        End If
        If Show_Cargo AndAlso RemoveCargoBTN = False Then Panel_Cargo.Opacity = 0
        If Show_Waypoint AndAlso RemoveWaypointBTN = False Then Panel_Waypoints.Opacity = 0

        '*****Screenshot
        Dim BodyPath = CartoPicsPath & CameraObject
        Dim FilePath = CartoPicsPath & CameraObject & "\" & CameraObject & "_SystemMap.png"

        ' The '*' character is not allowed in Windows file names, so it is stripped from both the
        ' folder and the file path.
        BodyPath = Replace(BodyPath, "*", "")
        FilePath = Replace(FilePath, "*", "")

        If Not Directory.Exists(BodyPath) Then Directory.CreateDirectory(BodyPath)
        Dim bmp = RalmedexPerformanceMonitor.ScreenCapturer.Capture(WorkSpace.Handle)

        ' An existing map file is deleted, and the loop pumps messages until the file is really
        ' gone, so Save writes a fresh file.
        If File.Exists(FilePath) Then
            File.Delete(FilePath)
            Do Until File.Exists(FilePath) = False
                Application.DoEvents()
            Loop
        End If
        ' Backslashes are converted to the platform directory separator before saving.
        bmp.Save(FilePath.Replace("\"c, IO.Path.DirectorySeparatorChar))

        Show_SystemSummary()
        Opacity = Ar_DBPanel(5, 6) / 100
        ' The minimap is restored only if it is loaded, visible and still at the 0 opacity set
        ' above.
        If PanelState.Minimap_Loaded AndAlso Panel_Minimap.Visible AndAlso Panel_Minimap.Opacity = 0 Then Panel_Minimap.Opacity = Ar_DBPanel(16, 6) / 100
        If ClassicUI Then Panel_Classic.Opacity = Ar_DBPanel(1, 6) / 100 Else Panel_MainUI.Opacity = Ar_DBPanel(1, 6) / 100
        If Show_Summary Then
            If NewSummaryPanel Then
                If RemoveSumBTN = False Then Panel_Sum2.Opacity = Ar_DBPanel(15, 6) / 100
            Else
                Panel_Summary.Opacity = Ar_DBPanel(15, 6) / 100
            End If
        End If
        If Show_Cargo AndAlso RemoveCargoBTN = False Then Panel_Cargo.Opacity = Ar_DBPanel(3, 6) / 100
        If Show_Waypoint AndAlso RemoveWaypointBTN = False Then Panel_Waypoints.Opacity = Ar_DBPanel(7, 6) / 100

    End Sub

    Private Sub BTN_AddSystemMap_MouseLeave(sender As Object, e As EventArgs) Handles BTN_AddSystemMap.MouseLeave
        Button_Dehighlight(sender)
    End Sub

    Private Sub BTN_AddSystemMap_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_AddSystemMap.MouseMove
        Button_Highlight(sender)
    End Sub

    ''' <summary>
    ''' Any edit to the notes plays a click and reveals the save button.
    ''' </summary>
    Private Sub Value_SystemNotes_TextChanged(sender As Object, e As EventArgs) Handles Value_SystemNotes.TextChanged
        MD_SoundFX.Play_Click()
        If BTN_SaveNotes.Visible = False Then BTN_SaveNotes.Visible = True
    End Sub

    ''' <summary>
    ''' The note goes into ExploreData slot 18 and DB_Exploration_ModEntry writes it.
    ''' Fill_EXV_TreeView rebuilds the tree and drops the selection, so the node and parent texts
    ''' are captured first and used to find and reselect the node. Parent.Text requires the selected
    ''' node to have a parent.
    ''' </summary>
    Private Sub BTN_SaveNotes_Click(sender As Object, e As EventArgs) Handles BTN_SaveNotes.Click
        MD_SoundFX.Play_Click()
        ExploreData(18) = Value_SystemNotes.Text

        DB_Exploration_ModEntry()
        BTN_SaveNotes.Visible = False
        Dim Nd = ExplorationView.SelectedNode.Text
        Dim NP = ExplorationView.SelectedNode.Parent.Text

        Fill_EXV_TreeView()
        ExplorationView.SelectedNode = SearchExplorationNode(Nd, ExplorationView, NP)

        ExplorationView.TopNode = ExplorationView.SelectedNode
        ExplorationView.SelectedNode.Expand()

        PIC_SystemMap.Focus()
        Panel_ExplorationSystemInfo.Refresh()

    End Sub

    Private Sub BTN_CreateExplorationEntry_Click(sender As Object, e As EventArgs) Handles BTN_CreateExplorationEntry.Click
        ' The empty Then branch makes the click do nothing while a progress bar or the EDSM wait
        ' indicator is shown.
        If ProgressBar1.Visible Or Wait_For_EDSM.Visible Then
        Else
            Panel_ExplorationSummary.Visible = False
            Panel_ExplorationSystemInfo.Visible = False
            ' Starting a new entry clears the working flight plan, and the first root node is
            ' selected with DoEvents so its selection handling runs before the panel is set up.
            TMP_FlightPlan = New List(Of Integer)
            If ExplorationView.Nodes.Count > 0 Then ExplorationView.SelectedNode = ExplorationView.Nodes(0) : Application.DoEvents()

            MD_SoundFX.Play_Click()
            BTN_UpdateExploration.Visible = False
            BTN_ExplorationData.ForeColor = Color.Black
            BTN_ExplorationData.BackColor = VELRELIN_Color

            BTN_ShipSummary.ForeColor = Color.DarkGray
            BTN_ShipSummary.BackColor = Color.Black

            BTN_ExplorationSummary.ForeColor = Color.DarkGray
            BTN_ExplorationSummary.BackColor = Color.Black

            BTN_SystemSummary.ForeColor = Color.DarkGray
            BTN_SystemSummary.BackColor = Color.Black


            ' Name fields are prefilled: the start is the current star and the end, waypoint and
            ' database system are CL_StarSystemName.
            Value_ExplorationName.Text = CL_ExplorationName
            Value_StartSystem.Text = Current.StarName
            Value_EndSystem.Text = CL_StarSystemName
            Value_SystemWaypoint.Text = CL_StarSystemName
            Value_DB_StarSystemName.Text = CL_StarSystemName

            Value_ExplorationName.ForeColor = Color.White
            Value_StartSystem.ForeColor = Color.White
            Value_EndSystem.ForeColor = Color.White
            Value_SystemWaypoint.ForeColor = Color.White
            Value_DB_StarSystemName.ForeColor = Color.White

            BTN_MoveStartSystemToFlightPlan_WD3.Text = "w"
            BTN_MoveEndSystemToFlightPlan_WD3.Text = "w"
            BTN_MoveWaypointToFlightPlan_WD3.Text = "w"
            BTN_GetRoute_WD3.Text = "w"
            Value_RouteEff.Text = EDNF_Eff & " %"
            BTN_SelectRoute_WD3.Text = "q"

            Wait_For_EDSM.Visible = False

            Value_DB_X.Text = "X"
            Value_DB_Y.Text = "Y"
            Value_DB_Z.Text = "Z"

            SB_Waypoints.Visible = False
            TB_ExploreData.Visible = False
            LB_Routes.Visible = False
            ProgressBar1.Visible = False
            BTN_Import.Visible = True
            BTN_Export.Visible = False
            BTN_CreateExploration.Visible = True
            Panel_ExplorationCreate.Visible = True
            Panel_ExplorationCreate.BringToFront()
            ' The Check_ routines and Show_FlightPlan run after the fields are filled so they see
            ' the new values. The shared edit box then opens over the exploration name.
            Check_StartSystem()
            Check_EndSystem()
            Check_WPSystem()
            Check_AddStarSystem()
            Check_Exploration()
            Show_FlightPlan()
            Panel_ExplorationCreate.Refresh()
            TB_SetPosition(Value_ExplorationName)
        End If
    End Sub

    Private Sub BTN_CreateExplorationEntry_MouseLeave(sender As Object, e As EventArgs) Handles BTN_CreateExplorationEntry.MouseLeave
        Button_Dehighlight(sender)
    End Sub

    Private Sub BTN_CreateExplorationEntry_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_CreateExplorationEntry.MouseMove
        Button_Highlight(sender)
    End Sub



    ''' <summary>
    ''' The first click turns the button red and changes its text to CL_Confirm; only a second click
    ''' while it shows CL_Confirm deletes.
    ''' </summary>
    Private Sub BTN_DeleteExploration_Click(sender As Object, e As EventArgs) Handles BTN_DeleteExploration.Click
        If ProgressBar1.Visible Or Wait_For_EDSM.Visible Then
        Else
            MD_SoundFX.Play_Click()
            If BTN_DeleteExploration.Text = CL_Confirm Then
                ' A level 1 node is the exploration itself and a level 2 node is a system under
                ' it, so the exploration name comes from the node or from its parent.
                If ExplorationView.SelectedNode.Level = 1 Then ExploreData(1) = ExplorationView.SelectedNode.Text
                If ExplorationView.SelectedNode.Level = 2 Then ExploreData(1) = ExplorationView.SelectedNode.Parent.Text

                DB_Exploration_DelRoute()
                ' Deleting the active exploration also deactivates it in the player data and saves
                ' that data.
                If ExploreData(1) = Player.ExplorationName Then
                    Player.ExplorationActive = False
                    Player.ExplorationName = ""
                    Save_Player_Data()
                End If
                BTN_DeleteExploration.Text = CheckLang("DELETE EXPLORATION")
                EXV.Start()
            Else
                BTN_DeleteExploration.BackColor = Color.Red
                BTN_DeleteExploration.ForeColor = Color.White
                BTN_DeleteExploration.Text = CL_Confirm
            End If
        End If
    End Sub

    Private Sub BTN_DeleteExploration_MouseLeave(sender As Object, e As EventArgs) Handles BTN_DeleteExploration.MouseLeave
        Button_Dehighlight(sender)
    End Sub

    Private Sub BTN_DeleteExploration_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_DeleteExploration.MouseMove
        ' No highlight is drawn while the button is red, so the confirm colour stays visible.
        If BTN_DeleteExploration.BackColor <> Color.Red Then Button_Highlight(sender)
    End Sub

    ''' <summary>
    ''' The button text shows the current state: CL_DeactExploration means an exploration is active
    ''' and a click turns it off.
    ''' </summary>
    Private Sub BTN_SwitchExploration_Click(sender As Object, e As EventArgs) Handles BTN_SwitchExploration.Click
        If ProgressBar1.Visible Or Wait_For_EDSM.Visible Then
        Else
            MD_SoundFX.Play_Click()
            If BTN_SwitchExploration.Text = CL_DeactExploration Then
                Player.ExplorationActive = False
                Player.ExplorationName = ""
                BTN_SwitchExploration.Text = CL_ActExploration

                Ar_Exploration = Nothing

                ' If the destination was in exploration mode with the exploration filter on, trade
                ' mode is set before the trade destination is recomputed.
                If ShipDestination.Filter.Explorations And ShipDestination.Mode.Exploration Then ShipDestination.Mode.Trade = True
                ShipDestination.Set_Destination_Trade()
            Else
                Player.ExplorationActive = True

                ' MaxDate is the current UTC time plus 1286 years. DateNow2 is its OLE Automation
                ' date, with Fix dropping the time-of-day fraction to leave a whole day number.
                Dim MaxDate As Date = DateTime.UtcNow.AddYears(1286)

                Dim Datenow = DateTime.UtcNow.ToString("HH:mm:ss")
                Dim DateNow2 = CLng(Fix(MaxDate.ToOADate))

                If ExplorationView.SelectedNode.Level = 1 Then Player.ExplorationName = ExplorationView.SelectedNode.Text
                If ExplorationView.SelectedNode.Level = 2 Then Player.ExplorationName = ExplorationView.SelectedNode.Parent.Text

                BTN_SwitchExploration.Text = CL_DeactExploration

                Ar_Exploration = Get_ExplorationData(Player.ExplorationName)

                ' When the ship is at the first flight plan star and Ar_Exploration has upper
                ' bound 1 in its first dimension, the stored entry is rewritten. The row is copied
                ' into ExploreData and deleted, then fields 5 and 6 get the new day number and
                ' time and the entry is added again.
                If Current.StarID = Ar_FlightPlan(0) And UBound(Ar_Exploration, 1) = 1 Then 'Update the Exploration Entry data_  Player.ExplorationName
                    For B = 1 To UBound(Ar_Exploration, 2)
                        ExploreData(B) = Ar_Exploration(1, B)
                    Next
                    DB_Exploration_DelEntry()
                    ExploreData(5) = DateNow2
                    ExploreData(6) = Datenow
                    Ar_Exploration(1, 5) = DateNow2
                    Ar_Exploration(1, 6) = Datenow
                    DB_Exploration_AddEntry()
                End If

                ' If exploration mode was off and the filter is on, the destination becomes the
                ' flight plan star indexed by column 17 of the last exploration row. The station
                ' is cleared and the star name from Ar_DBStars column 2 is copied to the
                ' clipboard.
                If Not ShipDestination.Mode.Exploration And ShipDestination.Filter.Explorations Then
                    ShipDestination.Mode.Exploration = True
                    ShipDestination.Destination.StarID = Ar_FlightPlan(Ar_Exploration(UBound(Ar_Exploration, 1), 17))
                    ShipDestination.Destination.StationID = 0
                    Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Cartography > Switch Exploration BTN")
                End If

            End If
            ' Both branches end by updating and writing the destination and saving player data.
            DES_Data_Update()
            SendDestinationToFile()
            Save_Player_Data()

            EXV.Start()
        End If
    End Sub

    Private Sub BTN_SwitchExploration_MouseLeave(sender As Object, e As EventArgs) Handles BTN_SwitchExploration.MouseLeave
        ' Highlighting is only toggled while the button offers activation.
        If BTN_SwitchExploration.Text = CL_ActExploration Then Button_Dehighlight(sender)
    End Sub

    Private Sub BTN_SwitchExploration_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_SwitchExploration.MouseMove
        If BTN_SwitchExploration.Text = CL_ActExploration Then Button_Highlight(sender)
    End Sub


    ''' <summary>
    ''' Lays the shared TB_ExploreData box over ctrl with small offsets. Example: a ctrl at Left 100
    ''' and Width 200 gives a box at Left 103 and Width 197. The control's text and back colour are
    ''' copied, and the text is selected and focused so typing replaces it.
    ''' </summary>
    Public Sub TB_SetPosition(ctrl As Control)
        TB_ExploreData.BringToFront()
        TB_ExploreData.Top = ctrl.Top + 4
        TB_ExploreData.Left = ctrl.Left + 3
        TB_ExploreData.Width = ctrl.Width - 3

        TB_ExploreData.Text = ctrl.Text
        TB_ExploreData.BackColor = ctrl.BackColor
        TB_ExploreData.ForeColor = Color.White

        TB_ExploreData.Visible = True
        TB_ExploreData.SelectAll()
        TB_ExploreData.Focus()

    End Sub
End Class
