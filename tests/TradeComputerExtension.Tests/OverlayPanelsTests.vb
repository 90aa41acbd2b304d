' The overlay panels' drawing, through their own routines: the classic HUD's position and destination
' lines (system name and location, shrunk until both fit the panel, at the panel font percent the
' user set), and the minimap's heading strip, where an object sits at its bearing relative to the
' ship's heading (-90 at 100 px left of the centre, +90 at 100 px right of it); the HUD's panel
' size committed in the panel control.
<Collection("Main program state")>
Public Class OverlayPanelsTests

    ' The leftmost and rightmost column of the picture that holds the given colour.
    Shared Function Span(picture As System.Drawing.Image, colour As System.Drawing.Color) As Integer()
        Dim bmp = CType(picture, System.Drawing.Bitmap)
        Dim columns = Enumerable.Range(0, bmp.Width).Where(Function(x) Enumerable.Range(0, bmp.Height).Any(
            Function(y) bmp.GetPixel(x, y).A > 100 AndAlso Math.Abs(CInt(bmp.GetPixel(x, y).R) - colour.R) < 90 AndAlso
                        Math.Abs(CInt(bmp.GetPixel(x, y).G) - colour.G) < 90 AndAlso Math.Abs(CInt(bmp.GetPixel(x, y).B) - colour.B) < 90)).ToList()
        Return {columns.First(), columns.Last()}
    End Function

    ' Docked, with a long system name and station name in the panel font set to 150 %: on each of the
    ' four lines the shrink loop runs, and the system name in red and the location in green stay
    ' inside the panel, side by side.
    <Fact>
    Sub ClassicHUD_SystemAndLocationStayInsideThePanelAtAFontOf150Percent()
        MD_VELRELIN_Vars.VELRELIN_Font_txt = "DejaVu Sans"
        MD_VELRELIN_Vars.Ar_DBPanel = New Object(30, 7) {}
        MD_VELRELIN_Vars.Ar_DBPanel(1, 5) = 100
        MD_VELRELIN_Vars.Ar_DBPanel(1, 7) = 150
        MD_VELRELIN_Vars.Current.MarketPresent = True
        MD_VELRELIN_Vars.ShipDestination.Destination.StarID = 5
        MD_VELRELIN_Vars.POSData = New POSState
        MD_VELRELIN_Vars.DESData = New DESState
        For Each line In {MD_VELRELIN_Vars.POSData.StarSystem, MD_VELRELIN_Vars.DESData.StarSystem, MD_VELRELIN_Vars.POSData.Location, MD_VELRELIN_Vars.DESData.Location}
            line.FontSize = 14
        Next
        MD_VELRELIN_Vars.POSData.StarSystem.Content = "COL 285 SECTOR AB-C D12-34" : MD_VELRELIN_Vars.POSData.StarSystem.FontColor = System.Drawing.Color.Red
        MD_VELRELIN_Vars.DESData.StarSystem.Content = "COL 285 SECTOR AB-C D12-34" : MD_VELRELIN_Vars.DESData.StarSystem.FontColor = System.Drawing.Color.Red
        MD_VELRELIN_Vars.POSData.Location.Content = "JAMESON MEMORIAL ORBITAL" : MD_VELRELIN_Vars.POSData.Location.FontColor = System.Drawing.Color.Lime
        MD_VELRELIN_Vars.DESData.Location.Content = "JAMESON MEMORIAL ORBITAL" : MD_VELRELIN_Vars.DESData.Location.FontColor = System.Drawing.Color.Lime
        MD_VELRELIN_Vars.POSData.ShipState = "DOCKED"
        MD_VELRELIN_Vars.DESData.Mode = "TRADE"

        Using panel As New Panel_Classic()
            For Each show In {"POSDisplaySmall", "POSDisplayMedium", "DESDisplaySmall", "DESDisplayMedium"}
                CallByName(panel, "Update_" & show, CallType.Method)
                Dim picture = CType(panel.Controls.Find(If(show.StartsWith("POS"), "Panel_PositionDisplay", "Panel_DestinationDisplay"), True)(0), PictureBox).Image
                Dim name = Span(picture, System.Drawing.Color.Red), location = Span(picture, System.Drawing.Color.Lime)
                Assert.True(name(0) > 0 AndAlso name(1) < location(0) AndAlso location(1) < picture.Width - 1, show & ": " & String.Join("..", name) & " / " & String.Join("..", location) & " of " & picture.Width)
            Next
        End Using
    End Sub

    ' The HUD, classic and main, at its large size: its panel size committed as 120 % in the panel
    ' control, and then once more as 120 %, leaves the displays at the height of the first commit.
    <Theory>
    <InlineData("Panel_Classic", "Panel_Classic_top")>
    <InlineData("Panel_MainUI", "Panel_MainUI_top")>
    Sub HUDSize_CommittedTwiceAt120Percent_KeepsTheDisplaysAtOneHeight(panelName As String, templateName As String)
        Dim forms = Global.Trade_Computer_Extension.My.MyProject.Forms
        Dim panel = CType(GetType(Global.Trade_Computer_Extension.My.MyProject.MyForms).GetProperty(panelName).GetValue(forms), Form)
        Dim template = CType(GetType(Global.Trade_Computer_Extension.My.MyProject.MyForms).GetProperty(templateName).GetValue(forms), Form)
        Dim display = panel.Controls.Find("Panel_PositionDisplay", True)(0)
        Dim saved = {MD_VELRELIN_Vars.Ar_CtrlData, MD_VELRELIN_Vars.ClassicUI, MD_VELRELIN_Vars.HUD_Size, MD_VELRELIN_Vars.HUD_BaseHeight, MD_VELRELIN_Vars.AppPath, MD_VELRELIN_Vars.FreePanelPos}
        MD_VELRELIN_Vars.AppPath = Path.Combine(Path.GetTempPath(), "hudsizetest_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(MD_VELRELIN_Vars.AppPath)
        MD_VELRELIN_Vars.ClassicUI = (panelName = "Panel_Classic")
        ' Panels set free stay where they are, so no other panel is checked or moved.
        MD_VELRELIN_Vars.FreePanelPos = True
        MD_VELRELIN_Vars.ScreenSize = New System.Drawing.Rectangle(0, 0, 2560, 1440)
        ' No game yet: the displays show that they wait for it. Each size is saved with the settings.
        MD_VELRELIN_Vars.Game_Path = "" : MD_VELRELIN_Vars.Current.StarName = ""
        MD_VELRELIN_Vars.POSData = New POSState : MD_VELRELIN_Vars.DESData = New DESState
        MD_VELRELIN_Vars.Manual_Commodities = New List(Of Long)
        MD_VELRELIN_Vars.Ar_DBPanel = New Object(30, 7) {}
        For column = 5 To 7
            MD_VELRELIN_Vars.Ar_DBPanel(1, column) = 100
        Next
        MD_VELRELIN_Vars.Ar_DBPanel(1, 3) = 0 : MD_VELRELIN_Vars.Ar_DBPanel(1, 4) = 0
        ' The HUD as it starts: its layout taken from the top template, its base height that of the
        ' displays at 100 %.
        MD_VELRELIN_Vars.Ar_CtrlData = New Object(26, 7, 250, 290) {}
        MD_Panel_Positions.Store_PanelData(template, 1)
        MD_Panel_Positions.Setup_Panel(panel, 1, False, 0)
        MD_VELRELIN_Vars.HUD_BaseHeight = display.Height
        MD_VELRELIN_Vars.HUD_Size = 1
        MD_VELRELIN_Vars.CTRPanel = panel : MD_VELRELIN_Vars.CTRPN = 1
        Try
            Using control As New Panel_Cont()
                Dim heights As New List(Of Integer)
                For Each commit In {"120", "120"}
                    control.TB_Data.Top = control.Value_PanelSize.Top
                    control.TB_Data.Text = commit
                    GetType(Panel_Cont).GetMethod("TB_Data_KeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {control.TB_Data, New KeyPressEventArgs(ChrW(13))})
                    heights.Add(display.Height)
                Next
                Assert.Equal(heights(0), heights(1))
            End Using
        Finally
            Directory.Delete(MD_VELRELIN_Vars.AppPath, True)
            MD_VELRELIN_Vars.Ar_CtrlData = saved(0) : MD_VELRELIN_Vars.ClassicUI = CBool(saved(1))
            MD_VELRELIN_Vars.HUD_Size = CInt(saved(2)) : MD_VELRELIN_Vars.HUD_BaseHeight = CInt(saved(3))
            MD_VELRELIN_Vars.AppPath = CStr(saved(4)) : MD_VELRELIN_Vars.FreePanelPos = CBool(saved(5))
        End Try
    End Sub

    ' Near a planet at latitude 30, longitude 40, facing north: a place due east (same latitude,
    ' 0.1 degree further east) shows at +90 on the heading strip; turned to face east, it shows
    ' straight ahead.
    <Fact>
    Sub Minimap_APlaceDueEastShowsAtItsBearingOnTheHeadingStrip()
        MD_VELRELIN_Vars.AzObjects = 1
        MD_VELRELIN_Vars.Ar_Objects = New Object(0, 7) {}
        MD_VELRELIN_Vars.Ar_Objects(0, 1) = 2
        MD_VELRELIN_Vars.Ar_Objects(0, 2) = 1
        MD_VELRELIN_Vars.Ar_Objects(0, 3) = "EAST POINT"
        MD_VELRELIN_Vars.Ar_Objects(0, 4) = 30.0
        MD_VELRELIN_Vars.Ar_Objects(0, 5) = 40.1
        MD_VELRELIN_Vars.Ar_DBStore = New Object(1, 3) {}
        MD_VELRELIN_Vars.Ar_DBStore(1, 3) = 0
        MD_VELRELIN_Vars.ICO_Locations = {New System.Drawing.Bitmap(8, 8)}
        MD_VELRELIN_Vars.Current.PlanetRadius = 3000
        MD_VELRELIN_Vars.Current.Latitude = 30.0
        MD_VELRELIN_Vars.Current.Longitude = 40.0

        Using map As New Panel_Minimap()
            Dim handle = map.Handle
            map.MapRange = 400
            map.CreateArray()
            Application.DoEvents()
            Dim centre = map.Controls.Find("Player_Pic", True)(0).Left + map.Controls.Find("Player_Pic", True)(0).Width \ 2
            Dim marker = map.Controls.Find("HObj1", True)(0)
            For Each turn In {New With {.Heading = 0, .Offset = 100}, New With {.Heading = 90, .Offset = 0}}
                MD_VELRELIN_Vars.Current.Heading = turn.Heading
                map.DrawObject(0)
                Application.DoEvents()
                Assert.InRange(marker.Left + marker.Width \ 2 - centre, turn.Offset - 2, turn.Offset + 2)
            Next
        End Using
    End Sub

    ' A body with 120 places, more than the 99 slots the minimap builds: no slot is built, and an
    ' update draws none instead of failing on a slot that does not exist.
    <Fact>
    Sub Minimap_ABodyWithMoreThan99PlacesUpdatesWithoutSlots()
        MD_VELRELIN_Vars.AzObjects = 120
        MD_VELRELIN_Vars.Ar_Objects = New Object(119, 8) {}
        For i = 0 To 119
            MD_VELRELIN_Vars.Ar_Objects(i, 1) = 2
            MD_VELRELIN_Vars.Ar_Objects(i, 2) = 1
            MD_VELRELIN_Vars.Ar_Objects(i, 3) = "PLACE " & i
            MD_VELRELIN_Vars.Ar_Objects(i, 4) = 30.0
            MD_VELRELIN_Vars.Ar_Objects(i, 5) = 40.1
            MD_VELRELIN_Vars.Ar_Objects(i, 7) = 10.0
        Next
        MD_VELRELIN_Vars.Ar_DBStore = New Object(1, 3) {}
        MD_VELRELIN_Vars.Ar_DBStore(1, 3) = 0
        MD_VELRELIN_Vars.ICO_Locations = {New System.Drawing.Bitmap(8, 8)}
        MD_VELRELIN_Vars.Current.PlanetRadius = 3000
        MD_VELRELIN_Vars.Current.Latitude = 30.0
        MD_VELRELIN_Vars.Current.Longitude = 40.0

        Using map As New Panel_Minimap()
            Dim handle = map.Handle
            map.MapRange = 400
            map.AutoRange = False
            map.CreateArray()
            map.UpdateObjects()
            Application.DoEvents()
            Assert.Empty(map.Controls.Find("Obj1", True))
        End Using
    End Sub

    ' A status update runs UpdateTick on a pool thread, as the panel's file watcher does: the ship's
    ' heading icon and a place's markers are set on the panel's own thread, so with cross-thread calls
    ' checked the update ends without error and the place's marker has its icon.
    <Fact>
    Sub Minimap_AnUpdateOnAPoolThreadSetsTheIconsOnThePanelThread()
        MD_VELRELIN_Vars.AzObjects = 1
        MD_VELRELIN_Vars.Ar_Objects = New Object(0, 7) {}
        MD_VELRELIN_Vars.Ar_Objects(0, 1) = 2
        MD_VELRELIN_Vars.Ar_Objects(0, 2) = 1
        MD_VELRELIN_Vars.Ar_Objects(0, 3) = "EAST POINT"
        MD_VELRELIN_Vars.Ar_Objects(0, 4) = 30.0
        MD_VELRELIN_Vars.Ar_Objects(0, 5) = 40.1
        MD_VELRELIN_Vars.Ar_Objects(0, 7) = 10.0
        MD_VELRELIN_Vars.Ar_DBStore = New Object(1, 3) {}
        MD_VELRELIN_Vars.Ar_DBStore(1, 3) = 0
        MD_VELRELIN_Vars.ICO_Locations = {New System.Drawing.Bitmap(8, 8)}
        MD_VELRELIN_Vars.Current.PlanetRadius = 3000
        MD_VELRELIN_Vars.Current.Latitude = 30.0
        MD_VELRELIN_Vars.Current.Longitude = 40.0
        MD_VELRELIN_Vars.Current.Altitude = 2000
        MD_VELRELIN_Vars.Current.Heading = 90

        Using map As New Panel_Minimap()
            Dim handle = map.Handle
            map.MapRange = 400
            map.AutoRange = False
            map.CreateArray()
            Application.DoEvents()
            ' The panel counts as shown and the pictures have their windows, as on the screen.
            Dim shown = GetType(Control).GetField("is_visible", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            shown.SetValue(map, True)
            For Each picture In {"Player_Pic", "Obj1", "HObj1"}
                handle = map.Controls.Find(picture, True)(0).Handle
            Next
            Dim loaded = MD_VELRELIN_Vars.PanelState.Minimap_Loaded
            MD_VELRELIN_Vars.PanelState.Minimap_Loaded = True
            Control.CheckForIllegalCrossThreadCalls = True
            Try
                Dim tick = New Action(AddressOf map.UpdateTick)
                tick.EndInvoke(tick.BeginInvoke(Nothing, Nothing))
                Application.DoEvents()
            Finally
                Control.CheckForIllegalCrossThreadCalls = False
                MD_VELRELIN_Vars.PanelState.Minimap_Loaded = loaded
                shown.SetValue(map, False)
            End Try
            Assert.NotNull(CType(map.Controls.Find("Obj1", True)(0), PictureBox).Image)
        End Using
    End Sub

End Class
