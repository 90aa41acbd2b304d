' Switches the cartography form between its four panels (exploration data, exploration summary,
' ship summary and system summary), loads a predefined route into the temporary flight plan, and
' builds the ship summary from stored JSON ship records. Every tab handler ignores clicks while
' ProgressBar1 or Wait_For_EDSM is visible. Each one hides the other panels, un-highlights the
' other buttons that are not DarkGray, and highlights its own button with VELRELIN_Color. Route
' loading resolves each system name to a star ID, asks EDSM when the name is unknown, and appends
' the ID to TMP_FlightPlan. Filter_Modules finds the ship used by the selected exploration, sorts
' its modules into four categories, and fills Ar_Modules and Ar_ModuleCat for Show_Modules.
Imports System.IO
Imports Newtonsoft.Json


Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the exploration panel in update mode for the current exploration, taking its name from
    ''' ExploreData(1) and its systems from Ar_FlightPlan.
    ''' </summary>
    Private Sub BTN_ExplorationData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_ExplorationData.Click

        ' No panel switch while a route lookup is running, so the panels cannot change under the
        ' progress display.
        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible Then Exit Sub
        ' Acts only when the panel is not already open and the button is not DarkGray, which the
        ' handlers treat as inactive.
        If Panel_ExplorationCreate.Visible = False And BTN_ExplorationData.ForeColor <> Color.DarkGray Then

            Play_Click()

            Panel_ExplorationSummary.Visible = False
            Panel_ExplorationSystemInfo.Visible = False
            Panel_ShipSummary.Visible = False

            ' Only active buttons are un-highlighted, so inactive buttons keep their DarkGray
            ' state.
            If BTN_ExplorationSummary.ForeColor <> Color.DarkGray Then Button_Dehighlight(BTN_ExplorationSummary)
            If BTN_ShipSummary.ForeColor <> Color.DarkGray Then Button_Dehighlight(BTN_ShipSummary)
            If BTN_SystemSummary.ForeColor <> Color.DarkGray Then Button_Dehighlight(BTN_SystemSummary)

            BTN_ExplorationData.BackColor = VELRELIN_Color
            BTN_ExplorationData.ForeColor = Color.Black

            ' Setting the text to "s" makes BTN_SelectRoute_Click exit at once, so a predefined
            ' route cannot be loaded in update mode.
            BTN_SelectRoute_WD3.Text = "s"
            BTN_MoveStartSystemToFlightPlan_WD3.Text = "w"
            BTN_MoveEndSystemToFlightPlan_WD3.Text = "w"
            BTN_MoveWaypointToFlightPlan_WD3.Text = "w"
            BTN_GetRoute_WD3.Text = "w"

            BTN_MoveStartSystemToFlightPlan_WD3.ForeColor = Color.DarkGray
            BTN_MoveEndSystemToFlightPlan_WD3.ForeColor = Color.DarkGray
            BTN_MoveWaypointToFlightPlan_WD3.ForeColor = Color.DarkGray

            Value_RouteEff.Text = EDNF_Eff & " %"

            BTN_GetRoute_WD3.ForeColor = Color.DarkGray

            Value_SystemWaypoint.Text = CL_StarSystemName
            Value_DB_StarSystemName.Text = CL_StarSystemName
            Value_SystemWaypoint.ForeColor = Color.White
            Value_DB_StarSystemName.ForeColor = Color.White
            Wait_For_EDSM.Visible = False
            ' Coordinate fields go back to their axis letters until a system is looked up again.
            Value_DB_X.Text = "X"
            Value_DB_Y.Text = "Y"
            Value_DB_Z.Text = "Z"

            ' Update mode: the create button is hidden and the update button starts DarkGray.
            BTN_CreateExploration.Visible = False
            BTN_UpdateExploration.Visible = True
            BTN_UpdateExploration.ForeColor = Color.DarkGray

            TB_ExploreData.Visible = False
            LB_Routes.Visible = False
            BTN_Export.Visible = True
            BTN_Import.Visible = False

            Value_ExplorationName.Text = ExploreData(1)
            Value_ExplorationName.ForeColor = Color.LimeGreen

            TMP_FlightPlan = Ar_FlightPlan

            ' Element 0 of the flight plan is the start system and is read without a check, so the
            ' plan must hold at least one entry; column 2 of Ar_DBStars supplies the displayed
            ' name.
            Value_StartSystem.Text = Ar_DBStars(TMP_FlightPlan(0), 2)
            Value_StartSystem.ForeColor = Color.LimeGreen

            ' With only the start entry there is no confirmed end, so the current system name is
            ' shown in white instead of green.
            If TMP_FlightPlan.Count > 1 Then

                Value_EndSystem.Text = Ar_DBStars(TMP_FlightPlan(TMP_FlightPlan.Count - 1), 2)
                Value_EndSystem.ForeColor = Color.LimeGreen

            Else

                Value_EndSystem.Text = CL_StarSystemName
                Value_EndSystem.ForeColor = Color.White

            End If

            Check_AddStarSystem()

            ' The scrollbar range is the number of entries beyond the first 11; for example, 15
            ' entries give Maximum 4, and fewer than 12 entries hide the bar.
            If TMP_FlightPlan.Count < 12 Then

                SB_Waypoints.Maximum = 0
                SB_Waypoints.Value = 0
                SB_Waypoints.Visible = False

            Else

                SB_Waypoints.Maximum = TMP_FlightPlan.Count - 11
                SB_Waypoints.Value = 0
                SB_Waypoints.Visible = True

            End If

            Show_FlightPlan()

            Panel_ExplorationCreate.Visible = True
            Panel_ExplorationCreate.BringToFront()
            Refresh()

        End If

    End Sub

    ''' <summary>
    ''' Shows the summary for the exploration owning the selected tree node.
    ''' </summary>
    Private Sub BTN_ExplorationSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_ExplorationSummary.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible Then Exit Sub
        If Panel_ExplorationSummary.Visible = False And BTN_ExplorationSummary.ForeColor <> Color.DarkGray Then

            Play_Click()

            Panel_ExplorationCreate.Visible = False
            Panel_ExplorationSystemInfo.Visible = False
            Panel_ShipSummary.Visible = False

            If BTN_ExplorationData.ForeColor <> Color.DarkGray Then Button_Dehighlight(BTN_ExplorationData)
            If BTN_ShipSummary.ForeColor <> Color.DarkGray Then Button_Dehighlight(BTN_ShipSummary)
            If BTN_SystemSummary.ForeColor <> Color.DarkGray Then Button_Dehighlight(BTN_SystemSummary)

            BTN_ExplorationSummary.BackColor = VELRELIN_Color
            BTN_ExplorationSummary.ForeColor = Color.Black

            Dim Current_Exploration As String = ""

            ' A level 1 node is the exploration itself and a level 2 node is one of its entries,
            ' so the parent text is used; any other level passes an empty name. A node must be
            ' selected, because SelectedNode is read directly.
            If ExplorationView.SelectedNode.Level = 1 Then Current_Exploration = ExplorationView.SelectedNode.Text
            If ExplorationView.SelectedNode.Level = 2 Then Current_Exploration = ExplorationView.SelectedNode.Parent.Text

            Show_ExplorationSummary(Current_Exploration)

        End If

    End Sub

    Private Sub BTN_ShipSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_ShipSummary.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible Then Exit Sub
        If Panel_ShipSummary.Visible = False And BTN_ShipSummary.ForeColor <> Color.DarkGray Then

            Play_Click()

            Panel_ExplorationCreate.Visible = False
            Panel_ExplorationSummary.Visible = False
            Panel_ExplorationSystemInfo.Visible = False

            If BTN_ExplorationData.ForeColor <> Color.DarkGray Then Button_Dehighlight(BTN_ExplorationData)
            If BTN_SystemSummary.ForeColor <> Color.DarkGray Then Button_Dehighlight(BTN_SystemSummary)
            If BTN_ExplorationSummary.ForeColor <> Color.DarkGray Then Button_Dehighlight(BTN_ExplorationSummary)

            BTN_ShipSummary.BackColor = VELRELIN_Color
            BTN_ShipSummary.ForeColor = Color.Black

            Show_ShipSummary()

        End If

    End Sub

    Private Sub BTN_SystemSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SystemSummary.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible Then Exit Sub
        If Panel_ExplorationSystemInfo.Visible = False And BTN_SystemSummary.ForeColor <> Color.DarkGray Then

            Play_Click()

            Panel_ExplorationCreate.Visible = False
            Panel_ExplorationSummary.Visible = False
            Panel_ShipSummary.Visible = False

            If BTN_ExplorationData.ForeColor <> Color.DarkGray Then Button_Dehighlight(BTN_ExplorationData)
            If BTN_ShipSummary.ForeColor <> Color.DarkGray Then Button_Dehighlight(BTN_ShipSummary)
            If BTN_ExplorationSummary.ForeColor <> Color.DarkGray Then Button_Dehighlight(BTN_ExplorationSummary)

            BTN_SystemSummary.BackColor = VELRELIN_Color
            BTN_SystemSummary.ForeColor = Color.Black

            Show_SystemSummary()

        End If

    End Sub
    ''' <summary>
    ''' Toggles the predefined-route list like a dropdown; a second click closes it.
    ''' </summary>
    Private Sub BTN_SelectRoute_Click(sender As Object, e As EventArgs) Handles BTN_SelectRoute_WD3.Click

        If ProgressBar1.Visible = True Or Wait_For_EDSM.Visible Then Exit Sub
        ' Works only in create mode and while the button text is not "s", the value set in update
        ' mode.
        If BTN_CreateExploration.Visible = False Or BTN_SelectRoute_WD3.Text = "s" Then Exit Sub

        If LB_Routes.Visible Then

            Play_Click()

            LB_Routes.Visible = False
            Panel_ExplorationCreate.Refresh()

        Else

            Dim Routes As List(Of String) = Get_PreDefRouteNames()

            ' When no route names are returned, nothing opens and no click is played.
            If Not IsNothing(Routes) Then

                LB_Routes.Items.Clear()
                LB_Routes.Items.AddRange(Routes.ToArray)
                ' The list is sized to its items and placed directly under the exploration name
                ' field, at the same width.
                LB_Routes.Height = LB_Routes.PreferredHeight
                LB_Routes.Top = Value_ExplorationName.Top + Value_ExplorationName.Height
                LB_Routes.Left = Value_ExplorationName.Left
                LB_Routes.Width = Value_ExplorationName.Width
                LB_Routes.Visible = True

                Play_Click()

            End If

        End If

    End Sub

    Private Sub LB_Routes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB_Routes.SelectedIndexChanged

        ' verifying duplicate exploration names

        Dim RName As String = LB_Routes.Text
        Value_ExplorationName.Text = RName
        LB_Routes.Visible = False
        TB_ExploreData.Visible = False

        ' A True result leaves the name red and returns before any systems are loaded.
        If Check_ExplorationName() = False Then

            Value_ExplorationName.ForeColor = Color.LimeGreen

        Else

            Value_ExplorationName.ForeColor = Color.Red
            Exit Sub

        End If

        ' Lets the hidden list and the recoloured name repaint before the possibly slow lookups
        ' start.
        Application.DoEvents()

        Dim Systems As List(Of String) = Get_RouteData(RName)

        Wait_For_EDSM.Location = BTN_SelectRoute_WD3.Location
        Wait_For_EDSM.Visible = True
        ProgressBar1.Visible = True

        ' Slot 0 is kept for the start system, so on an empty plan a 0 is added first and route
        ' systems begin at index 1.
        If TMP_FlightPlan.Count = 0 Then TMP_FlightPlan.Add(0)

        For i As Integer = 0 To Systems.Count - 1

            ' The percentage is i / (n - 1) * 100; for 5 systems, i = 2 gives 50. A single system
            ' goes straight to 100, which avoids dividing by zero.
            ProgressBar1.Value = If(Systems.Count > 1, CInt(i / (Systems.Count - 1) * 100), 100)
            Application.DoEvents()

            ' A result of 0 means the star is not in the local table; the name is upper-cased for
            ' this first lookup.
            Dim SysID As Integer = Stars_FindID(UCase(Systems(i)), 0)

            If SysID = 0 Then

                ' Unknown systems are checked on EDSM and their coordinates loaded, with the count
                ' of remaining systems passed along. If EDSM does not know the name, SysID stays 0
                ' and the system is skipped without stopping the loop.
                If Check_EDSM_System(Systems(i)) Then

                    Read_EDSM_Coordinates(Systems(i), Systems.Count - i)
                    SysID = Stars_FindID(Systems(i), 0)
                    ' If the system is still missing after the EDSM load, the whole load stops.
                    ' Systems already appended stay in TMP_FlightPlan, and the end-system and
                    ' export updates below are skipped.
                    If SysID = 0 Then

                        ProgressBar1.Visible = False
                        Wait_For_EDSM.Visible = False
                        Exit Sub

                    End If

                End If

            End If

            If SysID <> 0 Then

                TMP_FlightPlan.Add(SysID)

                ' Count - 2 < 10 is the same as Count < 12, the threshold used when the panel
                ' opens, so both places show the scrollbar under the same rule.
                If TMP_FlightPlan.Count - 2 < 10 Then

                    SB_Waypoints.Maximum = 0
                    SB_Waypoints.Visible = False

                Else

                    SB_Waypoints.Maximum = TMP_FlightPlan.Count - 11
                    SB_Waypoints.Visible = True

                End If

                ' The list is redrawn after each added system, so the route grows on screen while
                ' EDSM lookups run.
                Show_FlightPlan()

            End If

        Next

        ' The last plan entry becomes the end system. If nothing was added to an empty plan, this
        ' is the 0 placeholder.
        Value_EndSystem.Text = Ar_DBStars(TMP_FlightPlan(TMP_FlightPlan.Count - 1), 2)
        Check_EndSystem()
        BTN_MoveEndSystemToFlightPlan_WD3.Text = "w"

        ' Export appears only once the plan holds more than the start slot and one system.
        If TMP_FlightPlan.Count > 2 Then BTN_Export.Visible = True

        ProgressBar1.Visible = False
        Wait_For_EDSM.Visible = False
        Check_Exploration()

    End Sub
    ''' <summary>
    ''' The module data is built before the panel is made visible, so the panel never shows stale
    ''' modules.
    ''' </summary>
    Public Sub Show_ShipSummary()

        Filter_Modules()
        Panel_ShipSummary.Visible = True
        Refresh()

    End Sub
    ''' <summary>
    ''' Existing comment aside, this also fills the ship detail labels, or dashes when no ship
    ''' record matches.
    ''' </summary>
    Public Sub Filter_Modules()

        ' sorting current ship modules and populating Ar_Modules

        Dim ShipID As Integer
        Dim JsonObj As Object = Nothing
        Dim ModuleCount As Integer = 0
        Dim JObjectFound As Boolean = False
        Dim ShipImage As Bitmap
        Dim SlotName As String
        Dim ModuleName As String

        Dim RowFilter_Modules As String = ""

        ' getting the ShipID by comparing the ship type of the selected exploration with the ship types in Ar_ShipData

        Dim ShipTypeID As Integer

        ' For a level 1 node, the ship ID comes from column 15 of the exploration's last data row.
        ' For a level 2 node, child index k reads row k + 1. Any other level leaves ShipTypeID at
        ' 0.
        If ExplorationView.SelectedNode.Level = 1 Then

            Dim Exploration As Object = Get_ExplorationData(ExplorationView.SelectedNode.Text)
            ShipTypeID = Exploration(UBound(Exploration), 15)

        End If

        If ExplorationView.SelectedNode.Level = 2 Then

            Dim Exploration As Object = Get_ExplorationData(ExplorationView.SelectedNode.Parent.Text)
            ShipTypeID = Exploration(ExplorationView.SelectedNode.Index + 1, 15)

        End If

        ' Ar_ShipData holds JSON strings from index 1; empty slots are skipped, and the first
        ' record whose ShipID matches ends the scan.
        For i As Integer = 1 To UBound(Ar_ShipData)

            If Not IsNothing(Ar_ShipData(i)) Then

                JsonObj = JsonConvert.DeserializeObject(Of Object)(Ar_ShipData(i))
                ShipID = JsonObj("ShipID")

                If ShipID = ShipTypeID Then

                    JObjectFound = True
                    Exit For

                End If

            End If

        Next

        If JObjectFound Then

            Dim ShipName As String = UCase(JsonObj("ShipName"))
            Dim ShipType As String = UCase(JsonObj("Ship"))
            Dim ShipIdent As String = UCase(JsonObj("ShipIdent"))
            Dim Rebuy As Decimal = JsonObj("Rebuy")

            Dim HullValue As Decimal = JsonObj("HullValue")
            Dim ModulesValue As Decimal = JsonObj("ModulesValue")
            Dim Modules As Object = JsonObj("Modules")

            ' These fields go through TryCDec with 0 as the fallback, so a value that does not
            ' convert shows as 0.
            Dim MinJump As Double = TryCDec(JsonObj("MinJump"), 0)
            Dim MaxJumpRange As Double = TryCDec(JsonObj("MaxJumpRange"), 0)
            Dim UnladenMass As Decimal = TryCDec(JsonObj("UnladenMass"), 0)
            Dim FuelCapacity As Decimal = TryCDec(JsonObj("FuelCapacity")("Main"), 0)
            Dim CargoCapacity As Integer = JsonObj("CargoCapacity")
            Dim ShipModelID As Integer = JsonObj("ShipTypeID")

            ' The Module column carries the raw module object, so sorting and filtering keep each
            ' module with its slot, item and category.
            Dim dtShipModules As New DataTable : dtShipModules.Columns.Add("Slot") : dtShipModules.Columns.Add("Item") : dtShipModules.Columns.Add("Cat", GetType(Integer)) : dtShipModules.Columns.Add("Module", GetType(Object))
            Dim Category As Integer

            ' sorting the installed modules by core internals, optional internals, hardpoints and utility mounts in ascending order

            For i = 0 To Modules.count - 1

                Category = 0

                SlotName = UCase(Modules(i)("Slot"))
                ModuleName = UCase(Modules(i)("Item"))

                ' INT_ items go to category 1 in one of the eight core slots and to category 2
                ' elsewhere. HPT_ items go to category 4 in a slot containing TINY and to 3
                ' otherwise. For example, slot TINYHARDPOINT1 with an HPT_ item gives 4. Anything
                ' else stays 0 and is dropped.
                If ModuleName.Contains("INT_") Then

                    If SlotName = UCase("ARMOUR") Or SlotName = UCase("POWERPLANT") Or SlotName = UCase("MAINENGINES") Or SlotName = UCase("FRAMESHIFTDRIVE") Or SlotName = UCase("POWERDISTRIBUTOR") Or SlotName = UCase("LIFESUPPORT") Or SlotName = UCase("RADAR") Or SlotName = UCase("FUELTANK") Then

                        Category = 1

                    Else

                        Category = 2

                    End If

                End If

                If ModuleName.Contains("HPT_") Then

                    If SlotName.Contains("TINY") Then

                        Category = 4

                    Else

                        Category = 3

                    End If

                End If

                If Category <> 0 Then dtShipModules.Rows.Add(SlotName, ModuleName, Category, Modules(i))

            Next

            ' The highlighted category button picks the filter; with none highlighted the filter
            ' is empty and every category shows. If several are highlighted, the last matching
            ' line wins.
            If BTN_CoreInternal.BackColor = VELRELIN_Color Then RowFilter_Modules = "Cat = 1"
            If BTN_OptionalInternal.BackColor = VELRELIN_Color Then RowFilter_Modules = "Cat = 2"
            If BTN_Hardpoints.BackColor = VELRELIN_Color Then RowFilter_Modules = "Cat = 3"
            If BTN_UtilityMounts.BackColor = VELRELIN_Color Then RowFilter_Modules = "Cat = 4"

            ' dv_stand is a shared field; sorting by Cat orders the rows core, optional,
            ' hardpoints, then utility.
            dv_stand = dtShipModules.DefaultView
            dv_stand.Sort = "Cat ASC"
            dv_stand.RowFilter = RowFilter_Modules

            Dim ViewTable As DataTable = dv_stand.ToTable

            AzModules = ViewTable.Rows.Count
            ' Both arrays are one element longer than the row count, and entries are filled from
            ' index 0 in view order.
            Ar_Modules = Array.CreateInstance(GetType(Object), AzModules + 1)
            Ar_ModuleCat = Array.CreateInstance(GetType(Integer), AzModules + 1)

            For Each R As DataRow In ViewTable.Rows

                Ar_Modules(ModuleCount) = R(3)
                Ar_ModuleCat(ModuleCount) = R(2)
                ModuleCount += 1

            Next

            ' At most four modules fit without scrolling; for example, 9 modules give Maximum 5.
            If AzModules < 5 Then

                SB_Modules.Maximum = 0
                SB_Modules.Value = 0
                SB_Modules.Visible = False

            Else

                SB_Modules.Maximum = AzModules - 4
                SB_Modules.Value = 0
                SB_Modules.Visible = True

            End If

            ' A per-ship image in the player folder, named by ship ID and the spaceless upper-case
            ' type name, is preferred; otherwise the bundled image for the model ID is used.
            ' Separators are converted for the running platform.
            If File.Exists(Player.Folder & "\SHIPS\ID" & ShipID & "_" & Replace(UCase(Ar_DBShips(ShipModelID, 2)), " ", "") & ".png") Then

                ShipImage = Image.FromFile((Player.Folder & "\SHIPS\ID" & ShipID & "_" & Replace(UCase(Ar_DBShips(ShipModelID, 2)), " ", "") & ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))

            Else

                ShipImage = Image.FromFile((AppPath & "\GFX\Ships\Ship" & ShipModelID & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))

            End If

            ' The image is copied into a new Bitmap and the loaded one disposed, because
            ' Image.FromFile keeps the file open while the image lives.
            ShipPic.Image = New Bitmap(ShipImage)
            ShipImage.Dispose()

            If Not ShipIdent = "" Then

                Value_ShipNameID.Text = ShipName & " [" & ShipIdent & "]"

            Else

                Value_ShipNameID.Text = ShipName

            End If

            Value_ShipTypeName.Text = Ar_DBShips(ShipModelID, 2)
            Value_ShipMass.Text = Math.Round(UnladenMass, 2) & " T"

            ' Column 3 holds the pad size code L, M or S; any other value leaves the previous
            ' label text.
            If Ar_DBShips(ShipModelID, 3) = "L" Then Value_ShipPad.Text = CL_Large
            If Ar_DBShips(ShipModelID, 3) = "M" Then Value_ShipPad.Text = CL_Med
            If Ar_DBShips(ShipModelID, 3) = "S" Then Value_ShipPad.Text = CL_Small

            Value_ShipCargo.Text = CargoCapacity & " T"
            Value_ShipFuel.Text = Math.Round(FuelCapacity, 2) & " T"
            Value_ShipRanges.Text = MinJump & " " & CL_ly & " / " & Math.Round(MaxJumpRange, 2) & " " & CL_ly
            ' Hull and module values are added; for example, 1,000,000 and 234,567 show as
            ' "1,234,567 CR.".
            Value_ShipValues.Text = Format(HullValue + ModulesValue, "#,##0") & " CR. / " & Format(Rebuy, "#,##0") & " CR."

        Else

            ' No matching ship record: every detail shows a dash, and the module count is set to
            ' zero.
            Value_ShipNameID.Text = "-"
            Value_ShipTypeName.Text = "-"
            Value_ShipMass.Text = "-"
            Value_ShipPad.Text = "-"
            Value_ShipCargo.Text = "-"
            Value_ShipFuel.Text = "-"
            Value_ShipRanges.Text = "-"
            Value_ShipValues.Text = "-"

            AzModules = 0

        End If

        ' Called on both paths, so the module list always reflects AzModules as just set.
        Show_Modules()

    End Sub

End Class
