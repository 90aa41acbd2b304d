Option Explicit On
Option Infer Off

Imports System.Drawing.Drawing2D

Partial Public Class Panel_Map
    Inherits System.Windows.Forms.Form

#Region "Panel - Setup"
    ''' <summary>
    ''' Owning the form by whichever main panel is in use keeps the map above that panel and
    ''' minimises it along with it, as WinForms does for owned forms.
    ''' </summary>
    Private Sub Panel_Map_Load(sender As Object, e As EventArgs) Handles Me.Load
        If ClassicUI Then
            Me.Owner = Panel_Classic
        Else
            Me.Owner = Panel_MainUI
        End If

        ' Row 22 of Ar_DBPanel holds this panel's position, size and opacity.
        Setup_Panel(Me, 22, False, 0)
        ChangeColor(Me)

        ' Other code checks these loaded flags before calling into a panel, as this form does with
        ' Minimap_Loaded, Waypoints_Loaded and Navigation_Loaded.
        PanelState.Map_Loaded = True

        ' Column 6 holds the opacity as a percentage, so a stored 85 becomes 0.85.
        Opacity = Ar_DBPanel(22, 6) / 100

        ' The captions are looked up once here. Later code reuses the CL_ fields, such as Set_Map,
        ' End_DelMode and Update_LocNamesButton, so they must be filled before that code runs.
        CL_PlanetaryMap = CheckLang("PLANETARY MAP")
        CL_Latitude = CheckLang("LATITUDE")
        CL_Longitude = CheckLang("LONGITUDE")
        CL_Radius = CheckLang("PLANET RADIUS")
        CL_Heading = CheckLang("HEADING")
        CL_Altitude = CheckLang("ABOVE GROUND LEVEL")
        CL_EnterName = CheckLang("ENTER LOCATION NAME")
        CL_ManualDestination = CheckLang("SET AS DESTINATION")
        CL_CreationDate = CheckLang("DATE CREATED")
        CL_CurPos = CheckLang("CURRENT POSITION")
        CL_ShowLocNames = CheckLang("SHOW LOCATION NAMES")
        CL_HideLocNames = CheckLang("HIDE LOCATION NAMES")
        ' The question mark is part of the stored text, and BTN_Delete_Click appends the location
        ' name after it.
        cl_DelLoc = CheckLang("DELETE LOCATION") & "?"

        Panel_Info.Text = CL_PlanetaryMap
        BTN_Hide.Text = CL_Hide
        BTN_Control.Text = CL_Control

        TXT_Latitude.Text = CL_Latitude
        TXT_Lng.Text = CL_Longitude
        TXT_Alt.Text = CL_Altitude
        TXT_Head.Text = CL_Heading
        TXT_Rad.Text = CL_Radius

        INFOB_TXT_Latitude.Text = CL_Latitude
        INFOB_TXT_Longitude.Text = CL_Longitude
        INFOB_TXT_DateCreated.Text = CL_CreationDate
        INFOB_TXT_Distance.Text = CL_Distance
        INFOB_TXT_Visits.Text = CL_Visits

        TXT_SVLatitude.Text = CL_Latitude
        TXT_SVLongitude.Text = CL_Longitude
        TXT_SVNotes.Text = CL_Notes
        BTN_Save.Text = CL_SC
        BTN_Cancel.Text = CheckLang("CANCEL")
        BTN_Yes.Text = CL_Yes
        BTN_No.Text = CL_No

        ' One entry per zoom level 1 to 9; each level doubles the scale of the one before.
        Map_ZoomLevelValues.Clear()
        For z As Integer = 1 To 9
            ' The list index is the level minus one, as Update_ZoomLevel reads it. For example, z
            ' = 1 gives "1x", z = 4 gives 2^3 = "8x" and z = 9 gives "256x".
            Map_ZoomLevelValues.Add(Format(2 ^ (z - 1), "#,##0") & "x")
        Next

        ' The type pictures follow the tags: Add_TypeN and PICFilter_LocTypeN show location type N.
        If Not IsNothing(ICO_Locations) Then
            ' All 13 types, 0 to 12, need a control of exactly these names in both boxes, because
            ' each one is fetched by name and cast to a PictureBox.
            For n As Integer = 0 To 12
                CType(Panel_Add.Controls("Add_Type" & n), PictureBox).Image = ICO_Locations(n)
                CType(Panel_Filter.Controls("PICFilter_LocType" & n), PictureBox).Image = ICO_Locations(n)
            Next
        End If
        PICFilter_Port.Image = My.Resources.Port_dark
        PICFilter_Settlement.Image = My.Resources.poi_dark

        ' Setting AutomaticDelay also resets AutoPopDelay (to ten times the value, here 1000 ms),
        ' so AutoPopDelay has to be set after it to keep a tip up for 5 seconds.
        ToolTip1.AutomaticDelay = 100
        ToolTip1.AutoPopDelay = 5000
        ToolTip1.SetToolTip(Panel_Info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))
        ToolTip1.SetToolTip(BTN_FilterLocations, CheckLang("FILTER"))
        ToolTip1.SetToolTip(BTN_AddLocation, CheckLang("ADD LOCATION"))
        ToolTip1.SetToolTip(BTN_Legend, CheckLang("LEGEND"))
        ToolTip1.SetToolTip(BTN_ZoomIn, CheckLang("ZOOM IN"))
        ToolTip1.SetToolTip(BTN_ZoomOut, CheckLang("ZOOM OUT"))
        ToolTip1.SetToolTip(BTN_Destination, CL_ManualDestination)
        ToolTip1.SetToolTip(BTN_Bookmark, CheckLang("SET BOOKMARK"))
        ToolTip1.SetToolTip(BTN_Notes, CL_Notes)
        ToolTip1.SetToolTip(BTN_Delete, CL_Delete)
        ToolTip1.SetToolTip(BTN_Close, CheckLang("CLOSE"))
        ToolTip1.SetToolTip(PICFilter_Port, CheckLang("PLANETARY PORT"))
        ToolTip1.SetToolTip(PICFilter_Settlement, CheckLang("SETTLEMENT"))

        ' This runs after the CL_ captions are set, because it picks the show or hide caption as
        ' the button's tooltip.
        Update_LocNamesButton()
        Update_FilterDisplay()

        ' The map follows the ship once a second while it is shown; VisibleChanged starts and
        ' stops it.
        MapUpdateTimer = New Timer With {.Interval = 1000}
        ' The lambda drops the Tick arguments. UpdateTick itself returns early while a redraw,
        ' placement or save is running, so a tick that arrives then is skipped, not queued.
        AddHandler MapUpdateTimer.Tick, Sub() UpdateTick()
    End Sub

    ''' <summary>
    ''' This handler fires on both show and hide, and ChkEliteProcess and ED_Activate run first in
    ''' either case.
    ''' </summary>
    Private Sub Panel_Map_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ChkEliteProcess()
        ED_Activate()

        ' Only a show while VELRELIN_start is False builds the map. A show while it is True takes
        ' the else branch and closes, the same as a hide.
        If Me.Visible And VELRELIN_start = False Then
            Open_Click()
            PanelOpen = True
            Set_Map()
            MapUpdateTimer.Start()
        Else
            ' MapUpdateTimer is created only in Load, so it is checked for Nothing before it is
            ' stopped.
            If Not IsNothing(MapUpdateTimer) Then MapUpdateTimer.Stop()
            Close_Click()
        End If
    End Sub

    ''' <summary>
    ''' Closes every tool box, drops the selection and rebuilds all markers for the objects around
    ''' the ship.
    ''' </summary>
    Sub Set_Map()
        ' Clearing PlaceMode here lets UpdateTick run again. A map reopened during placement or
        ' during a delete confirmation starts with no mode active.
        LocSelected = False
        PlaceMode = False
        DelMode = False
        Panel_LocationInfo.Visible = False
        Panel_LocData.Visible = False
        Panel_Confirm.Visible = False
        Panel_Add.Visible = False
        Panel_Filter.Visible = False
        Panel_Legend.Visible = False
        Panel_Info.Text = CL_PlanetaryMap

        ' The order is the same as in the zoom handlers. The level flags come first because
        ' Map_GetPoint and the grid read Zoomed, and the markers are cleared before they are
        ' placed again.
        Update_ZoomLevel()
        Clear_MapDisplay()
        Update_MapDisplayPlayer()
        Update_MapDisplayLocations()
        Panel_MapDisplay.Refresh()
    End Sub

    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseDown
        ' The cursor offset from the form's top-left corner is kept so that the grabbed point
        ' stays under the cursor. For example, with Left 100 and cursor X 130, MouseX is 30;
        ' moving the cursor to 200 then sets Left to 170.
        drag = True
        MouseX = Cursor.Position.X - Me.Left
        MouseY = Cursor.Position.Y - Me.Top
    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseMove
        If drag Then
            Me.Top = Cursor.Position.Y - MouseY
            Me.Left = Cursor.Position.X - MouseX
        End If
    End Sub

    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseUp
        drag = False
        ' SetPanelBounds runs before the position is read back, so columns 3 and 4 of row 22
        ' receive the adjusted Left and Top before DB_Panels_ModEntry is called.
        If Not FreePanelPos Then SetPanelBounds(MonitorID, False)
        Ar_DBPanel(22, 3) = Me.Left
        Ar_DBPanel(22, 4) = Me.Top
        DB_Panels_ModEntry()

        ' While the control panel is open, its X and Y fields follow the new position.
        If Panel_Cont.Visible = True Then
            Panel_Cont.ValueX.Text = Me.Left
            Panel_Cont.ValueY.Text = Me.Top
        End If
    End Sub

    Private Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click
        If Panel_Cont.Visible = True Then
            ' Save_Values runs only when the control panel's caption equals this panel's caption
            ' followed by CL_Control.
            If Panel_Cont.Panel_info.Text = Panel_Info.Text & " " & CL_Control Then Panel_Cont.Save_Values()
        End If
        PanelOpen = False
        Me.Hide()
        ' The minimap was faded out when the map was opened from it, so it comes back unless the
        ' user had hidden it.
        If PanelState.Minimap_Loaded And Not MiniMapHidden Then
            ' Column 6 of row 16 holds the minimap's opacity as a percentage, the same layout as
            ' this panel's row 22.
            Panel_Minimap.Opacity = Ar_DBPanel(16, 6) / 100
            Panel_Minimap.ProcUpdate = False
        End If
        ChkEliteProcess()
        ED_Activate()
    End Sub

    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        If Not Panel_Cont.Visible Then
            ' The three CTR values are set before Show. The 22 matches the Ar_DBPanel row this
            ' panel uses everywhere else.
            Play_Click()

            CTRPanel = Me
            CTRPN = 22
            CTRString = Panel_Info.Text
            Panel_Cont.Show()
        End If
    End Sub

    ''' <summary>
    ''' This one handler draws a solid one-pixel border in VELRELIN_Color around the client area of
    ''' each listed control.
    ''' </summary>
    Private Sub Control_BorderPaint(sender As Object, e As PaintEventArgs) Handles Border_LocInfo.Paint, Panel_Confirm.Paint, BTN_Yes.Paint, BTN_No.Paint,
            BTN_Bookmark.Paint, BTN_Close.Paint, BTN_Delete.Paint, BTN_Destination.Paint, BTN_Notes.Paint,
            Add_Type0.Paint, Add_Type1.Paint, Add_Type2.Paint, Add_Type3.Paint, Add_Type4.Paint, Add_Type5.Paint, Add_Type6.Paint,
            Add_Type7.Paint, Add_Type8.Paint, Add_Type9.Paint, Add_Type10.Paint, Add_Type11.Paint, Add_Type12.Paint
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Button_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Save.MouseMove, BTN_Cancel.MouseMove, BTN_Yes.MouseMove, BTN_No.MouseMove
        Button_Highlight(CType(sender, Control))
    End Sub

    Private Sub Button_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Save.MouseLeave, BTN_Cancel.MouseLeave, BTN_Yes.MouseLeave, BTN_No.MouseLeave
        Button_Dehighlight(CType(sender, Control))
    End Sub
#End Region

#Region "Map - Zoom and Drawing"
    ''' <summary>
    ''' Unlike the wheel handler, this checks the range before UpdateMap is set, so no early exit
    ''' leaves the guard stuck at True.
    ''' </summary>
    Private Sub BTN_Zoom_Click(sender As Object, e As EventArgs) Handles BTN_ZoomIn.Click, BTN_ZoomOut.Click
        If UpdateMap Then Exit Sub
        ' Any sender other than BTN_ZoomIn counts as zoom out. At level 9, ZoomIn gives 10, and
        ' the next line rejects it.
        Dim NewLevel As Integer = Map_ZoomLevel + If(sender Is BTN_ZoomIn, 1, -1)
        If NewLevel < 1 Or NewLevel > 9 Then Exit Sub
        UpdateMap = True
        Play_Click()
        Map_ZoomLevel = NewLevel

        LocSelected = False
        Panel_LocationInfo.Visible = False
        BTN_Bookmark.Visible = LocSelected
        BTN_Close.Visible = LocSelected
        BTN_Delete.Visible = LocSelected
        BTN_Destination.Visible = LocSelected
        BTN_Notes.Visible = LocSelected

        Update_ZoomLevel()
        Clear_MapDisplay()
        Update_MapDisplayPlayer()
        Update_MapDisplayLocations()
        Panel_MapDisplay.Refresh()
        UpdateMap = False
    End Sub

    ''' <summary>
    ''' Pixels per degree: level 1 shows the whole body (360° across the display, 180° down it),
    ''' each further level doubles the scale.
    ''' </summary>
    Private Function Map_PixelPerDegree() As Double
        ' ^ binds tightest, then / and * from left to right. With a width of 720, level 1 gives
        ' 720 / 360 × 1 = 2 px per degree and level 3 gives 2 × 4 = 8.
        Return Panel_MapDisplay.Width / 360 * 2 ^ (Map_ZoomLevel - 1)
    End Function

    ''' <summary>
    ''' Screen position of a latitude/longitude. Level 1 is centred on 0°/0°, zoomed levels on the
    ''' ship, with longitudes shortened by the cosine of the centre latitude.
    ''' </summary>
    Private Function Map_GetPoint(Lat As Double, Lng As Double) As PointF
        ' Zoomed is set by Update_ZoomLevel, so that has to run after a level change before any
        ' point is placed. At level 1 the centre stays at 0/0 with a ratio of 1.
        Dim CenLat As Double = 0, CLon As Double = 0, LngRatio As Double = 1
        If Zoomed Then
            CenLat = Current.Latitude
            CLon = Current.Longitude
            LngRatio = Math.Cos(CenLat * Math.PI / 180)
        End If
        ' Wrapping keeps a point just across the ±180° meridian beside the ship. For example, a
        ' centre of 179 and a point at -179 give -358, which becomes +2.
        Dim dLng As Double = Lng - CLon
        If dLng > 180 Then dLng -= 360
        If dLng < -180 Then dLng += 360
        Dim ppd As Double = Map_PixelPerDegree()
        ' Screen Y grows downward, so latitude is subtracted. With a 720×360 display at level 1 (2
        ' px per degree), latitude 10 and longitude 20 land at X 360 + 40 = 400 and Y 180 - 20 =
        ' 160.
        Return New PointF(CSng(Panel_MapDisplay.Width / 2 + dLng * ppd * LngRatio), CSng(Panel_MapDisplay.Height / 2 - (Lat - CenLat) * ppd))
    End Function

    Sub Update_ZoomLevel()
        ' Zoomed holds for levels 2 to 9, HighZoomed for 5 to 9 and UltraZoomed for 8 and 9. The
        ' grid spacing and Map_GetPoint depend on these flags.
        Zoomed = Map_ZoomLevel > 1
        HighZoomed = Map_ZoomLevel >= 5
        UltraZoomed = Map_ZoomLevel >= 8

        ' The level bar fills up to the current level.
        For z As Integer = 1 To 9
            ' Panel_Zoom must contain controls named Zoom_Level1 to Zoom_Level9.
            Panel_Zoom.Controls("Zoom_Level" & z).BackColor = If(z <= Map_ZoomLevel, VELRELIN_Color, Color.Black)
        Next
        ' The guard skips the caption until Load has filled one entry per level.
        If Map_ZoomLevelValues.Count >= Map_ZoomLevel Then Value_ZoomLevel.Text = Map_ZoomLevelValues(Map_ZoomLevel - 1)

        ' MapRange is the distance the range marker spans: its width in degrees times km per
        ' degree on this body.
        If Current.PlanetRadius <= 0 And Current.Planetary Then Current.PlanetRadius = GetPlanetRadius()
        If Current.PlanetRadius > 0 Then
            ' For example, with a 100 px marker at level 9 on a 720 px display, ppd is 512, so the
            ' marker spans 0.1953°. On a body of radius 100 km, one degree is 1.745 km, giving
            ' about 0.341 km, which is shown as "341 M".
            MapRange = PIC_RangeMarker.Width / Map_PixelPerDegree() * (2 * Math.PI * Current.PlanetRadius / 360)
            If MapRange < 1 Then
                Value_Range.Text = Format(MapRange * 1000, "#,##0") & " M"
            Else
                Value_Range.Text = Format(MapRange, "#,##0.0") & " KM"
            End If
        Else
            ' With no known radius, the range is 0 and the label shows CL_NoData.
            MapRange = 0
            Value_Range.Text = CL_NoData
        End If
    End Sub

    ''' <summary>
    ''' Removes the player and location markers; the grid is drawn again by the Paint handler.
    ''' </summary>
    Sub Clear_MapDisplay()
        ' Only the first icon with this name is removed. Update_MapDisplayPlayer creates a fresh
        ' one on its next call.
        Dim found() As Control = Panel_MapDisplay.Controls.Find("Player_Icon", False)
        If found.Count > 0 Then Panel_MapDisplay.Controls.Remove(found(0)) : found(0).Dispose()
        ' The 100 slots match the cap that Update_MapDisplayLocations puts on the object count.
        For i As Integer = 0 To 99
            If Not IsNothing(ObjPics(i)) Then
                Panel_MapDisplay.Controls.Remove(ObjPics(i))
                ObjPics(i).Dispose()
                ObjPics(i) = Nothing
            End If
            If Not IsNothing(ObjLabel(i)) Then
                Panel_MapDisplay.Controls.Remove(ObjLabel(i))
                ObjLabel(i).Dispose()
                ObjLabel(i) = Nothing
            End If
        Next
        ' Resetting AzObj makes the next Update_MapDisplayLocations take its rebuild path and
        ' create all slots again.
        AzObj = 0
        ' Invalidate only schedules a repaint. The callers follow with Refresh, which paints at
        ' once.
        Panel_MapDisplay.Invalidate()
    End Sub

    Sub Update_MapDisplayPlayer()
        ' The readouts are updated on every call, whether or not the icon is shown. Altitude is
        ' divided by 1000 for the KM label, so 12340 reads "12.34 KM".
        Val_Lat.Text = Format(Current.Latitude, "0.0000") & "°"
        Val_Lng.Text = Format(Current.Longitude, "0.0000") & "°"
        Value_Alt.Text = Format(Current.Altitude / 1000, "0.00") & " KM"
        Value_Head.Text = Format(Current.Heading, "0") & "°"
        Value_Rad.Text = Format(Current.PlanetRadius, "#,##0") & " KM"

        ' An existing icon is reused. A new one starts hidden until it has been placed below.
        Dim found() As Control = Panel_MapDisplay.Controls.Find("Player_Icon", False)
        Dim PlayerIcon As PictureBox
        If found.Count > 0 Then
            PlayerIcon = CType(found(0), PictureBox)
        Else
            PlayerIcon = New PictureBox With {
                .Name = "Player_Icon",
                .Width = CInt(18 * ScreenScaling),
                .Height = CInt(18 * ScreenScaling),
                .BackColor = Color.Transparent,
                .SizeMode = PictureBoxSizeMode.Zoom,
                .Visible = False
            }
            ToolTip1.SetToolTip(PlayerIcon, CL_CurPos)
            Panel_MapDisplay.Controls.Add(PlayerIcon)
        End If

        ' Current.Bearing is the signed heading that Get_PlayerDir turns into an icon.
        Dim PWinkel As Double = Current.Heading
        ' For example, a heading of 350 becomes -10, which Get_PlayerDir maps to Icon_350. A
        ' heading of 90 stays 90.
        If PWinkel > 180 Then PWinkel -= 360
        Current.Bearing = PWinkel
        PlayerIcon.Image = Get_PlayerDir()

        Dim p As PointF = Map_GetPoint(Current.Latitude, Current.Longitude)
        ' Subtracting half the icon size centres the icon on the point. CInt rounds halves to
        ' even.
        PlayerIcon.Left = CInt(p.X - PlayerIcon.Width / 2)
        PlayerIcon.Top = CInt(p.Y - PlayerIcon.Height / 2)
        ' The icon is positioned even off a planet but shown only when Current.Planetary is set.
        PlayerIcon.Visible = Current.Planetary
    End Sub

    ''' <summary>
    ''' One marker and one name label per object around the ship (Ar_Objects rows 0 to 99),
    ''' created at run time like the minimap's. Slot i is named Loc_Icon(i + 1) / Loc_Label(i + 1).
    ''' Markers outside the display sit on its border in their direction.
    ''' </summary>
    Sub Update_MapDisplayLocations()
        ' Objects beyond the 100th get no marker.
        Dim Count As Integer = Math.Min(AzObjects, 100)
        ' A changed object count rebuilds all slots.
        If AzObj <> Count Then
            For i As Integer = 0 To 99
                If Not IsNothing(ObjPics(i)) Then Panel_MapDisplay.Controls.Remove(ObjPics(i)) : ObjPics(i).Dispose() : ObjPics(i) = Nothing
                If Not IsNothing(ObjLabel(i)) Then Panel_MapDisplay.Controls.Remove(ObjLabel(i)) : ObjLabel(i).Dispose() : ObjLabel(i) = Nothing
            Next
            ' AzObj is also the upper bound that the click, tooltip and UpdateTick code check slot
            ' numbers against.
            AzObj = Count
        End If

        ' Ar_Objects is re-sorted by distance, so the destination's row is looked up on every pass.
        ' Only a destination in this system can be among the objects.
        TargetID = -1
        ' A StarID of 0 or less never matches, so TargetID stays -1. The Paint handler and
        ' Show_LocationInfo then treat the destination as absent.
        If ShipDestination.Destination.StarID > 0 And ShipDestination.Destination.StarID = Current.StarID Then
            ' Markets are matched by StationID and all other types by LocationID, and the first
            ' matching row wins.
            For i As Integer = 0 To Count - 1
                If (Ar_Objects(i, 1) = 1 And Ar_Objects(i, 2) = ShipDestination.Destination.StationID) Or
                   (Ar_Objects(i, 1) <> 1 And Ar_Objects(i, 2) = ShipDestination.Destination.LocationID) Then TargetID = i : Exit For
            Next
        End If

        For i As Integer = 0 To Count - 1
            If IsNothing(ObjPics(i)) Then
                ' Names carry the slot plus one. Get_LocSlot subtracts the one again, and the
                ' Paint handler adds it to TargetID.
                Dim Obj As New PictureBox With {
                    .Name = "Loc_Icon" & i + 1,
                    .Width = CInt(18 * ScreenScaling),
                    .Height = CInt(18 * ScreenScaling),
                    .BackColor = Color.Transparent,
                    .SizeMode = PictureBoxSizeMode.Zoom,
                    .Visible = False
                }
                ' The handlers are attached once, when the control is created. A slot keeps its
                ' control until a rebuild or Clear_MapDisplay disposes it.
                AddHandler Obj.Click, AddressOf LocIcon_Click
                AddHandler Obj.MouseMove, AddressOf LocIcon_MouseMove
                Panel_MapDisplay.Controls.Add(Obj)
                ObjPics(i) = Obj

                Dim ObjL As New Label With {
                    .Name = "Loc_Label" & i + 1,
                    .Height = CInt(18 * ScreenScaling),
                    .Font = New Font(VELRELIN_Font_txt, CSng(8 * ScreenScaling), FontStyle.Regular),
                    .TextAlign = ContentAlignment.MiddleCenter,
                    .ForeColor = Color.White,
                    .AutoSize = True,
                    .BackColor = Color.Black,
                    .Visible = False
                }
                AddHandler ObjL.Click, AddressOf LocIcon_Click
                Panel_MapDisplay.Controls.Add(ObjL)
                ObjLabel(i) = ObjL
            End If

            ' Ar_Objects columns as read here: 1 is the type (1 for a market), 2 is the row in the
            ' source table, 3 is the name, and 4 and 5 are latitude and longitude.
            Dim ObjType As Integer = CInt(Ar_Objects(i, 1))
            Dim ObjID As Integer = CInt(Ar_Objects(i, 2))
            Dim Lat As Double = CDbl(Ar_Objects(i, 4))
            Dim Lng As Double = CDbl(Ar_Objects(i, 5))

            ' The destination's marker is framed and its name shown in gold.
            ObjPics(i).BorderStyle = If(TargetID = i, BorderStyle.FixedSingle, BorderStyle.None)
            ObjLabel(i).ForeColor = If(TargetID = i, Color.Gold, Color.White)

            ' A market's picture is chosen by column 12 of its Ar_DBRegMarkets row. A stored
            ' location's picture is chosen by its type in column 3 of Ar_DBStore.
            If ObjType = 1 Then
                ObjPics(i).Image = GFX_StationTypes(Ar_DBRegMarkets(ObjID, 12))
            Else
                ObjPics(i).Image = ICO_Locations(Ar_DBStore(ObjID, 3))
            End If
            ' Name and picture are set even for objects about to be hidden, so a later filter
            ' change only needs to flip Visible.
            ObjLabel(i).Text = Ar_Objects(i, 3)

            ' 0/0 means the position is unknown, so such objects get no marker.
            If (Lat = 0 And Lng = 0) Or Is_LocFiltered(i) Then
                ObjPics(i).Visible = False
                ObjLabel(i).Visible = False
                Continue For
            End If

            Dim p As PointF = Map_GetPoint(Lat, Lng)
            Dim X As Double = p.X, Y As Double = p.Y
            ' The bounds are inclusive, so a point exactly on an edge counts as on the map.
            Dim OnMap As Boolean = X >= 0 And X <= Panel_MapDisplay.Width And Y >= 0 And Y <= Panel_MapDisplay.Height
            If Not OnMap Then
                ' GetOffscreenXY returns the border point as X at index 0 and Y at index 1.
                Dim Border As List(Of Integer) = GetOffscreenXY(X, Y)
                X = Border(0) : Y = Border(1)
            End If
            ' The clamp keeps the whole icon inside the display. With a 720 px display and an 18
            ' px icon, X 715 gives 706, which is clamped to 702.
            ObjPics(i).Left = CInt(Math.Min(Math.Max(X - ObjPics(i).Width / 2, 0), Panel_MapDisplay.Width - ObjPics(i).Width))
            ObjPics(i).Top = CInt(Math.Min(Math.Max(Y - ObjPics(i).Height / 2, 0), Panel_MapDisplay.Height - ObjPics(i).Height))
            ObjPics(i).Visible = True

            ' The label goes right of the marker and flips to the left at the right edge.
            ObjLabel(i).Top = CInt(ObjPics(i).Top + ObjPics(i).Height / 2 - ObjLabel(i).Height / 2)
            ' For example, with a 720 px display, an icon at Left 690, an icon width of 18 and a
            ' label width of 40, 748 exceeds 720, so the label moves to Left 650.
            If ObjPics(i).Left + ObjPics(i).Width + ObjLabel(i).Width > Panel_MapDisplay.Width Then
                ObjLabel(i).Left = ObjPics(i).Left - ObjLabel(i).Width
            Else
                ObjLabel(i).Left = ObjPics(i).Left + ObjPics(i).Width + 2
            End If
            ' Names of markers pinned to the border stay hidden even when names are on.
            ObjLabel(i).Visible = ShowLocNames And OnMap
        Next
    End Sub

    ''' <summary>
    ''' Draws the latitude/longitude grid. The spacing narrows with the zoom: 10° at level 1, 5°
    ''' when zoomed, 1° from level 5 and 0.1° from level 8. XBlock/YBlock are the line spacing in
    ''' pixels, XRest/YRest the offset of the first line from the left/top edge.
    ''' </summary>
    Sub Update_MapDisplayGrid(ByRef g As Graphics)
        ' The checks run in this order so that the finest spacing wins. At level 9 all three flags
        ' are set, which gives 0.1°.
        Dim StepDeg As Double = 10
        If Zoomed Then StepDeg = 5
        If HighZoomed Then StepDeg = 1
        If UltraZoomed Then StepDeg = 0.1

        Dim ppd As Double = Map_PixelPerDegree()
        Dim CenLat As Double = 0, CLon As Double = 0, LngRatio As Double = 1
        If Zoomed Then
            CenLat = Current.Latitude
            CLon = Current.Longitude
            LngRatio = Math.Cos(CenLat * Math.PI / 180)
        End If

        ' At level 1 on a 720 px display, ppd is 2 and the step is 10°, so lines are 20 px apart
        ' both ways.
        XBlock = StepDeg * ppd * LngRatio
        YBlock = StepDeg * ppd
        ' LeftLng and TopLat are the longitude and latitude under the left and top edges, worked
        ' back from the centre used by Map_GetPoint.
        Dim LeftLng As Double = CLon - Panel_MapDisplay.Width / 2 / (ppd * LngRatio)
        Dim TopLat As Double = CenLat + Panel_MapDisplay.Height / 2 / ppd
        ' This is the distance to the first multiple of StepDeg at or right of the left edge. For
        ' example, at level 2 (ppd 4) with a centre longitude of 3, latitude 0 and a step of 5:
        ' LeftLng is -87, the first multiple is -85, and XRest is 2 × 4 = 8 px.
        XRest = (Math.Ceiling(LeftLng / StepDeg) * StepDeg - LeftLng) * ppd * LngRatio
        ' This is the distance down to the first multiple of StepDeg at or below the top edge. At
        ' level 1 with a 360 px height, TopLat is exactly 90, so YRest is 0.
        YRest = (TopLat - Math.Floor(TopLat / StepDeg) * StepDeg) * ppd

        ' An alpha of 96 out of 255 keeps the grid faint under the markers.
        Dim GridPen As New Pen(Color.FromArgb(96, VELRELIN_Color))
        Dim x As Double = XRest
        ' The spacing check stops the loop from running forever when the spacing is 0, such as
        ' with a zero width.
        Do While x <= Panel_MapDisplay.Width And XBlock > 0
            g.DrawLine(GridPen, CSng(x), 0, CSng(x), Panel_MapDisplay.Height)
            x += XBlock
        Loop
        ' Latitude lines stop at the poles.
        Dim y As Double = YRest
        ' LineLat starts at the latitude of the first line and drops by one step per row, in step
        ' with y.
        Dim LineLat As Double = TopLat - YRest / ppd
        Do While y <= Panel_MapDisplay.Height And YBlock > 0
            ' At level 1 every line from 90 down to -90 is drawn. Near a pole at high zoom, rows
            ' past ±90 are skipped.
            If LineLat >= -90 And LineLat <= 90 Then g.DrawLine(GridPen, 0, CSng(y), Panel_MapDisplay.Width, CSng(y))
            y += YBlock
            LineLat -= StepDeg
        Loop
        GridPen.Dispose()
    End Sub

    ''' <summary>
    ''' A dashed white line at alpha 192 with a filled 6×6 arrow at the end point, as on the
    ''' minimap.
    ''' </summary>
    Sub Draw_FlightPath(ByRef g As Graphics, SPosX As Single, SPosY As Single, EPosX As Single, EPosY As Single)
        ' The dash lengths and the arrow size are in units of the pen width. At width 1 that is 5
        ' px on and 5 px off, and an arrow 6 px high and wide.
        Dim Pfad As New Pen(Color.FromArgb(192, 255, 255, 255))
        With Pfad
            .Width = 1.0F
            .DashCap = DashCap.Triangle
            .DashPattern = {5.0F, 5.0F, 5.0F, 5.0F}
        End With
        Dim APath As New AdjustableArrowCap(6.0F, 6.0F) With {.Filled = True}
        Pfad.CustomEndCap = APath

        ' The smoothing mode stays on the paint Graphics, but this call comes last in the Paint
        ' handler, after the grid.
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.DrawLine(Pfad, SPosX, SPosY, EPosX, EPosY)
    End Sub

    ''' <summary>
    ''' Moves the player and location markers to the ship's current state. It runs from the map's
    ''' timer while the map is shown and after a location was saved in the database panel.
    ''' </summary>
    Public Sub UpdateTick()
        ' Each flag blocks a pass for its own reason. DisplayUpdate stops re-entry, UpdateMap
        ' yields to a zoom redraw, PlaceMode holds the map still while a location is entered,
        ' Saving covers a bookmark or location write, and a hidden form needs no work.
        If DisplayUpdate Or UpdateMap Or PlaceMode Or Saving Or Not Me.Visible Then Exit Sub
        DisplayUpdate = True

        ' Zoomed levels follow the ship, so the range and grid are set again.
        Update_ZoomLevel()
        Update_MapDisplayPlayer()
        Update_MapDisplayLocations()
        ' The info box is refreshed only for a row index that still exists after the object count
        ' changed.
        If LocSelected And LocSelectedID < AzObj Then Show_LocationInfo(LocSelectedID)
        Panel_MapDisplay.Refresh()

        DisplayUpdate = False
    End Sub
#End Region

#Region "Map - Locations"
    ''' <summary>
    ''' Bits of ShowLocFilter hide a kind of object: bit 0 planetary ports (market type 13), bit 1
    ''' other markets (settlements), bit 2 + N stored locations of type N.
    ''' </summary>
    Private Function Is_LocFiltered(i As Integer) As Boolean
        ' For example, a market of type 13 uses bit 0 and a stored location of type 4 uses bit 6
        ' (mask 64). A ShowLocFilter of 65 therefore hides ports and type-4 locations. Types 0 to
        ' 12 use bits 2 to 14, matching Opt2 to Opt14.
        Dim Bit As Integer
        If Ar_Objects(i, 1) = 1 Then
            Bit = If(Ar_DBRegMarkets(Ar_Objects(i, 2), 12) = 13, 0, 1)
        Else
            Bit = 2 + CInt(Ar_DBStore(Ar_Objects(i, 2), 3))
        End If
        Return (ShowLocFilter And (1 << Bit)) <> 0
    End Function

    Private Sub Update_FilterDisplay()
        ' A filled box means the kind is shown.
        For Each c As Control In Panel_Filter.Controls
            ' Each Opt box's Tag is its bit number. The icon below shows "on" whenever any kind is
            ' hidden.
            If c.Name.StartsWith("Opt") Then
                c.BackColor = If((ShowLocFilter And (1 << CInt(c.Tag))) = 0, VELRELIN_Color, Color.Black)
            End If
        Next
        BTN_FilterLocations.Image = If(ShowLocFilter <> 0, My.Resources.Filter_on, My.Resources.Filter_off)
    End Sub

    Private Sub Update_LocNamesButton()
        If ShowLocNames Then
            BTN_LocNames.Image = My.Resources.LocNames_on
            ToolTip1.SetToolTip(BTN_LocNames, CL_HideLocNames)
        Else
            BTN_LocNames.Image = My.Resources.LocNames_off
            ToolTip1.SetToolTip(BTN_LocNames, CL_ShowLocNames)
        End If
    End Sub

    Private Sub Filter_Click(sender As Object, e As EventArgs) Handles Opt0.Click, Opt1.Click, Opt2.Click, Opt3.Click, Opt4.Click, Opt5.Click, Opt6.Click, Opt7.Click,
            Opt8.Click, Opt9.Click, Opt10.Click, Opt11.Click, Opt12.Click, Opt13.Click, Opt14.Click,
            PICFilter_Port.Click, PICFilter_Settlement.Click, PICFilter_LocType0.Click, PICFilter_LocType1.Click, PICFilter_LocType2.Click,
            PICFilter_LocType3.Click, PICFilter_LocType4.Click, PICFilter_LocType5.Click, PICFilter_LocType6.Click, PICFilter_LocType7.Click,
            PICFilter_LocType8.Click, PICFilter_LocType9.Click, PICFilter_LocType10.Click, PICFilter_LocType11.Click, PICFilter_LocType12.Click
        Play_Click()
        ' The tag is the filter bit of the box and of the picture beside it.
        ShowLocFilter = ShowLocFilter Xor (1 << CInt(CType(sender, Control).Tag))
        Update_FilterDisplay()
        ' Only the location markers change, so the player icon and the grid are not rebuilt.
        Update_MapDisplayLocations()
        Panel_MapDisplay.Refresh()
    End Sub

    Private Sub BTN_FilterLocations_Click(sender As Object, e As EventArgs) Handles BTN_FilterLocations.Click
        Play_Click()
        ' The filter and add boxes share space, so opening one closes the other.
        Panel_Add.Visible = False
        Panel_Filter.Visible = Not Panel_Filter.Visible
        If Panel_Filter.Visible Then Panel_Filter.BringToFront()
    End Sub

    Private Sub BTN_Legend_Click(sender As Object, e As EventArgs) Handles BTN_Legend.Click
        Play_Click()
        Panel_Legend.Visible = Not Panel_Legend.Visible
        If Panel_Legend.Visible Then Panel_Legend.BringToFront()
    End Sub

    Private Sub BTN_LocNames_Click(sender As Object, e As EventArgs) Handles BTN_LocNames.Click
        Play_Click()
        ShowLocNames = Not ShowLocNames
        Update_LocNamesButton()
        Update_MapDisplayLocations()
        Panel_MapDisplay.Refresh()
    End Sub

    Private Function Get_LocSlot(sender As Object) As Integer
        ' Marker and label names end in the 1-based slot number.
        Dim n As String = CType(sender, Control).Name
        ' Offset 8 is the length of "Loc_Icon" and 9 of "Loc_Label". For example, "Loc_Label12"
        ' gives 12, which becomes slot 11. A name with no digits gives Val 0, so the result is -1,
        ' which callers reject.
        Return CInt(Val(n.Substring(If(n.StartsWith("Loc_Icon"), 8, 9)))) - 1
    End Function

    Private Sub LocIcon_MouseMove(sender As Object, e As MouseEventArgs)
        Dim i As Integer = Get_LocSlot(sender)
        If i < 0 Or i >= AzObj Then Exit Sub
        ' The text is set only when it changed, so moving the mouse inside a marker does not set
        ' it again on every event.
        Dim tip As String = Ar_Objects(i, 3) & " (" & Format(RealDistance(Ar_Objects(i, 4), Ar_Objects(i, 5)), "#,##0.00") & " KM)"
        If ToolTip1.GetToolTip(CType(sender, Control)) <> tip Then ToolTip1.SetToolTip(CType(sender, Control), tip)
    End Sub

    Private Sub LocIcon_Click(sender As Object, e As EventArgs)
        Dim i As Integer = Get_LocSlot(sender)
        ' Markers ignore clicks while a location is being placed or a delete is awaiting
        ' confirmation.
        If i < 0 Or i >= AzObj Or PlaceMode Or DelMode Then Exit Sub
        Play_Click()
        LocSelected = True
        LocSelectedID = i
        ' The notes box is closed on each new selection so it never shows another location's text.
        Loc_Notes.Visible = False
        BTN_Notes.Image = My.Resources.Notes_off
        Show_LocationInfo(i)
        Panel_LocationInfo.Visible = True
        Panel_LocationInfo.BringToFront()
    End Sub

    ''' <summary>
    ''' Fills the info box for Ar_Objects row i. Markets (type 1) come from Ar_DBRegMarkets, stored
    ''' locations from Ar_DBStore; only stored locations have notes and can be deleted here.
    ''' </summary>
    Private Sub Show_LocationInfo(i As Integer)
        ' Every type other than 1 is read from Ar_DBStore.
        Dim ID As Integer = CInt(Ar_Objects(i, 2))
        Dim IsStore As Boolean = Ar_Objects(i, 1) <> 1

        INFOB_TXT_LocName.Text = Ar_Objects(i, 3)
        INFOB_Value_Latitude.Text = Format(Ar_Objects(i, 4), "0.0000") & "°"
        INFOB_Value_Longitude.Text = Format(Ar_Objects(i, 5), "0.0000") & "°"
        INFOB_Value_Distance.Text = Format(RealDistance(Ar_Objects(i, 4), Ar_Objects(i, 5)), "#,##0.00") & " KM"
        If IsStore Then
            INFOB_TXT_LocType.Text = LocationTypes(Ar_DBStore(ID, 3))
            ' Column 10 is an OLE Automation date serial. For locations added here, BTN_Save_Click
            ' writes a whole-day serial, so the time of day shows as midnight.
            INFOB_Value_DateCreated.Text = Date.FromOADate(Ar_DBStore(ID, 10))
            INFOB_Value_Visits.Text = Format(Ar_DBStore(ID, 15), "#,##0")
        Else
            ' A market's type text comes from column 2 of the Ar_DBType row named by the market's
            ' column 12.
            INFOB_TXT_LocType.Text = Ar_DBType(Ar_DBRegMarkets(ID, 12), 2)
            INFOB_Value_DateCreated.Text = Date.FromOADate(Ar_DBRegMarkets(ID, 10))
            INFOB_Value_Visits.Text = CL_NoData
        End If

        BTN_Bookmark.Visible = True
        BTN_Close.Visible = True
        BTN_Destination.Visible = True
        BTN_Delete.Visible = IsStore
        BTN_Notes.Visible = IsStore
        ' The route icon shows whether this row is the current destination, so TargetID must
        ' already be updated.
        BTN_Destination.Image = If(TargetID = i, My.Resources.RouteTo, My.Resources.Routeoff)
    End Sub

    Private Sub BTN_Close_Click(sender As Object, e As EventArgs) Handles BTN_Close.Click
        Play_Click()
        Close_LocationInfo()
    End Sub

    ''' <summary>
    ''' The close button, the delete confirmation and this routine share one way back to the
    ''' unselected state.
    ''' </summary>
    Private Sub Close_LocationInfo()
        LocSelected = False
        Loc_Notes.Visible = False
        Panel_LocationInfo.Visible = False
        BTN_Bookmark.Visible = LocSelected
        BTN_Close.Visible = LocSelected
        BTN_Delete.Visible = LocSelected
        BTN_Destination.Visible = LocSelected
        BTN_Notes.Visible = LocSelected
    End Sub

    Private Sub BTN_Destination_Click(sender As Object, e As EventArgs) Handles BTN_Destination.Click
        If Not LocSelected Then Exit Sub
        Play_Click()
        Dim i As Integer = LocSelectedID
        ' Manual mode is set before the destination. Set_Destination_Manual gets the star, then
        ' the station ID or 0, then the location ID or 0.
        ShipDestination.Mode.Manual = True
        ' Type 1 objects are markets, all others stored locations, as on the minimap.
        If Ar_Objects(i, 1) = 1 Then
            ShipDestination.Set_Destination_Manual(Current.StarID, Ar_Objects(i, 2), 0, 0)
        Else
            ShipDestination.Set_Destination_Manual(Current.StarID, 0, Ar_Objects(i, 2), 0)
        End If
        ' Update_MapDisplayLocations recomputes TargetID from the new destination, which
        ' Show_LocationInfo then reads for the route icon, so the order matters.
        Update_MapDisplayLocations()
        Show_LocationInfo(i)
        Panel_MapDisplay.Refresh()
    End Sub

    Private Sub BTN_Bookmark_Click(sender As Object, e As EventArgs) Handles BTN_Bookmark.Click
        If Not LocSelected Then Exit Sub
        Play_Click()
        Dim i As Integer = LocSelectedID
        Dim ID As Integer = CInt(Ar_Objects(i, 2))

        ' The new ID is the first gap in 1..AzDBBookmarks, else the last ID + 1.
        If AzDBBookmarks = 0 Then
            BookmarkData(1) = 1
        Else
            BookmarkData(1) = Ar_DBBookmarks(AzDBBookmarks, 1) + 1
            For b As Integer = 1 To AzDBBookmarks
                If b <> Ar_DBBookmarks(b, 1) Then
                    BookmarkData(1) = b
                    Exit For
                End If
            Next
        End If
        ' Stored locations are bookmark type 2, markets type 3.
        If Ar_Objects(i, 1) = 1 Then
            ' Columns 2 and 5 get the same name column, and 4 gets column 4 of the market row. The
            ' duplicate check compares columns 3, 4 and 5.
            BookmarkData(2) = Ar_DBRegMarkets(ID, 2)
            BookmarkData(3) = 3
            BookmarkData(4) = Ar_DBRegMarkets(ID, 4)
            BookmarkData(5) = Ar_DBRegMarkets(ID, 2)
        Else
            BookmarkData(2) = Ar_DBStore(ID, 8)
            BookmarkData(3) = 2
            BookmarkData(4) = Ar_DBStore(ID, 6)
            BookmarkData(5) = Ar_DBStore(ID, 8)
        End If
        BookmarkData(6) = 0

        ' While Saving is set, UpdateTick and BTN_Save_Click return at once.
        Saving = True
        Dim Dupe As Boolean = False
        ' A bookmark counts as a duplicate only when its type and columns 4 and 5 all match an
        ' existing row.
        For b As Integer = 1 To AzDBBookmarks
            If BookmarkData(4) = Ar_DBBookmarks(b, 4) And BookmarkData(5) = Ar_DBBookmarks(b, 5) And BookmarkData(3) = Ar_DBBookmarks(b, 3) Then Dupe = True
        Next
        If Dupe Then
            ' The notice is shown only when warnings are enabled in EveRep.
            If EveRep.Warning = True Then Panel_EventReporter.EventBar(CheckLang("ALREADY ADDED"), 1, 3, 2000)
        Else
            If EveRep.Flight = True Then Panel_EventReporter.EventBar(CheckLang("BOOKMARK") & " " & CheckLang("STORED"), 2, 3, 2000)
            ' The new row is written, bookmarks are imported again, and the waypoint panel's lists
            ' are refreshed only if it has been loaded.
            DB_Bookmarks_AddEntry()
            IMP_Bookmarks()
            If PanelState.Waypoints_Loaded = True Then
                Panel_Waypoints.Filter_Bookmarks()
                Panel_Waypoints.Show_Bookmarks()
            End If
        End If
        Saving = False
    End Sub

    Private Sub BTN_Notes_Click(sender As Object, e As EventArgs) Handles BTN_Notes.Click
        ' Only stored locations have notes. A market row returns here.
        If Not LocSelected Or Ar_Objects(LocSelectedID, 1) = 1 Then Exit Sub
        Play_Click()
        If Loc_Notes.Visible Then
            Loc_Notes.Visible = False
            BTN_Notes.Image = My.Resources.Notes_off
        Else
            ' DisplayUpdate keeps TextChanged from storing the text while it is loaded.
            DisplayUpdate = True
            ' A database null is shown as empty text.
            Loc_Notes.Text = If(IsDBNull(Ar_DBStore(Ar_Objects(LocSelectedID, 2), 9)), "", Ar_DBStore(Ar_Objects(LocSelectedID, 2), 9))
            DisplayUpdate = False
            Loc_Notes.Visible = True
            Loc_Notes.BringToFront()
            BTN_Notes.Image = My.Resources.Notes_on
            Loc_Notes.Focus()
        End If
    End Sub

    Private Sub Loc_Notes_TextChanged(sender As Object, e As EventArgs) Handles Loc_Notes.TextChanged
        ' This skips text loaded by BTN_Notes_Click and edits made when no location is selected or
        ' the box is closed.
        If DisplayUpdate Or Not LocSelected Or Not Loc_Notes.Visible Then Exit Sub
        Dim ID As Integer = CInt(Ar_Objects(LocSelectedID, 2))
        ' Each keystroke writes the whole text into column 9 of the row, then calls
        ' AddData_LocationData for that row and DB_Locations_ModEntry.
        Ar_DBStore(ID, 9) = Loc_Notes.Text
        AddData_LocationData(ID)
        DB_Locations_ModEntry()
    End Sub

    Private Sub BTN_Delete_Click(sender As Object, e As EventArgs) Handles BTN_Delete.Click
        If Not LocSelected Or Ar_Objects(LocSelectedID, 1) = 1 Then Exit Sub
        Play_Click()
        DelMode = True
        ' DelID holds the Ar_DBStore row, not the Ar_Objects row, so it still names the same
        ' location if UpdateTick re-sorts the objects while the confirmation is open.
        DelID = CInt(Ar_Objects(LocSelectedID, 2))
        ' The caption reads as CL_DelLoc with its question mark, then the location's name from
        ' column 8.
        Panel_Info.Text = cl_DelLoc & " " & Ar_DBStore(DelID, 8)
        Panel_Confirm.Visible = True
        Panel_Confirm.BringToFront()
    End Sub

    Private Sub BTN_Yes_Click(sender As Object, e As EventArgs) Handles BTN_Yes.Click
        If Not DelMode Then Exit Sub
        Play_Click()
        ' The database panel's reset empties the row to "#EMPTY", fixes the counters, objects,
        ' position and destination, and writes it.
        Panel_Database.Location_MainID = DelID
        Panel_Database.FRM_Locations_ResetEntry()
        ' Delete mode ends before the map is cleared, so UpdateTick is not held back and the
        ' location clicks work again.
        End_DelMode()
        Close_LocationInfo()
        ' Clearing resets AzObj, so UpdateTick rebuilds every slot from the changed objects.
        Clear_MapDisplay()
        UpdateTick()
    End Sub

    Private Sub BTN_No_Click(sender As Object, e As EventArgs) Handles BTN_No.Click
        Play_Click()
        End_DelMode()
    End Sub

    Private Sub End_DelMode()
        DelMode = False
        ' A DelID of 0 together with DelMode False marks that no deletion is pending.
        DelID = 0
        Panel_Confirm.Visible = False
        Panel_Info.Text = CL_PlanetaryMap
    End Sub
#End Region

#Region "Map - Add Location"
    Private Sub BTN_AddLocation_Click(sender As Object, e As EventArgs) Handles BTN_AddLocation.Click
        Play_Click()
        Panel_Filter.Visible = False
        Panel_Add.Visible = Not Panel_Add.Visible
        If Panel_Add.Visible Then Panel_Add.BringToFront()
    End Sub

    Private Sub Add_Type_MouseMove(sender As Object, e As MouseEventArgs) Handles Add_Type0.MouseMove, Add_Type1.MouseMove, Add_Type2.MouseMove, Add_Type3.MouseMove,
            Add_Type4.MouseMove, Add_Type5.MouseMove, Add_Type6.MouseMove, Add_Type7.MouseMove, Add_Type8.MouseMove, Add_Type9.MouseMove,
            Add_Type10.MouseMove, Add_Type11.MouseMove, Add_Type12.MouseMove
        Dim pic As Control = CType(sender, Control)
        ' The back colour doubles as the hover state, so the work is done only on the first move
        ' onto a type. Panel_Add_MouseMove first clears the highlight of every other type.
        If pic.BackColor <> VELRELIN_Color_Dark Then
            Panel_Add_MouseMove(sender, e)
            pic.BackColor = VELRELIN_Color_Dark
            ' The tag is the location type index, as in Add_Type_Click.
            ToolTip1.SetToolTip(pic, LocationTypes(CInt(pic.Tag)))
        End If
    End Sub

    ''' <summary>
    ''' The pointer over the box background is over no type, so every highlight goes.
    ''' </summary>
    Private Sub Panel_Add_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Add.MouseMove
        For Each c As Control In Panel_Add.Controls
            If c.Name.StartsWith("Add_Type") Then c.BackColor = Color.Black
        Next
    End Sub

    ''' <summary>
    ''' Picks the type of the new location and opens the entry box at the ship's position.
    ''' </summary>
    Private Sub Add_Type_Click(sender As Object, e As EventArgs) Handles Add_Type0.Click, Add_Type1.Click, Add_Type2.Click, Add_Type3.Click, Add_Type4.Click,
            Add_Type5.Click, Add_Type6.Click, Add_Type7.Click, Add_Type8.Click, Add_Type9.Click, Add_Type10.Click, Add_Type11.Click, Add_Type12.Click
        Play_Click()
        ' LocType keeps the tag as it is, and each later use converts it with CInt.
        LocType = CType(sender, Control).Tag
        ' PlaceMode holds UpdateTick and blocks marker clicks until the entry is saved or
        ' cancelled.
        PlaceMode = True
        Panel_Add.Visible = False

        Label_Type.Text = LocationTypes(CInt(LocType))
        ' The placeholder text counts as no name, and BTN_Save_Click rejects it.
        TB_LocName.Text = CL_EnterName
        TB_LAT.Text = Format(Current.Latitude, "0.0000")
        TB_LONG.Text = Format(Current.Longitude, "0.0000")
        TB_Notes.Text = ""
        Panel_LocData.Visible = True
        Panel_LocData.BringToFront()
        TB_LocName.Focus()
        TB_LocName.SelectAll()
    End Sub

    Private Sub TB_LocName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_LocName.KeyPress
        ' Enter goes on to the latitude.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            TB_LAT.Focus()
        End If
    End Sub

    Private Sub TB_LatLong_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_LAT.KeyPress, TB_LONG.KeyPress
        ' Coordinates take digits, one sign and the decimal separator; Enter saves.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            ' Enter in either coordinate box saves, going through the same checks as the button.
            BTN_Save_Click(BTN_Save, EventArgs.Empty)
            Exit Sub
        End If
        ' Control characters such as Backspace pass, as do digits. Every other key is swallowed
        ' unless the next line lets it through.
        If Char.IsControl(e.KeyChar) Or Char.IsDigit(e.KeyChar) Then Exit Sub
        If e.KeyChar = "-"c Or e.KeyChar = "."c Or e.KeyChar = ","c Then Exit Sub
        e.Handled = True
    End Sub

    Private Sub BTN_Cancel_Click(sender As Object, e As EventArgs) Handles BTN_Cancel.Click
        Play_Click()
        PlaceMode = False
        Panel_LocData.Visible = False
    End Sub

    ''' <summary>
    ''' Stores the new location as the database panel and the journal do: the first "#EMPTY" row is
    ''' reused (InsertLocation), else the store grows by one row.
    ''' </summary>
    Private Sub BTN_Save_Click(sender As Object, e As EventArgs) Handles BTN_Save.Click
        If Not PlaceMode Or Saving Then Exit Sub
        ' A blank name or the untouched placeholder sends the focus back to the name box instead
        ' of saving.
        If Trim(TB_LocName.Text) = "" Or TB_LocName.Text = CL_EnterName Then TB_LocName.Focus() : Exit Sub
        ' TryCDec is given 0 as the fallback value.
        Dim Lat As Double = CDbl(TryCDec(TB_LAT.Text, 0D))
        Dim Lng As Double = CDbl(TryCDec(TB_LONG.Text, 0D))
        ' Out-of-range latitudes and longitudes are refused and focus the offending box. A value
        ' exactly at a limit, such as -90 or 180, is accepted.
        If Lat > 90 Or Lat < -90 Then TB_LAT.Focus() : Exit Sub
        If Lng > 180 Or Lng < -180 Then TB_LONG.Focus() : Exit Sub
        Play_Click()

        ' The new ID defaults to one past the last row. A row whose name is "#EMPTY" is reused by
        ' taking its ID from column 1, and the first such row wins.
        InsertLocation = False
        LocationData(1) = AzStore + 1
        For i As Integer = 1 To CInt(AzStore)
            If Ar_DBStore(i, 8) = "#EMPTY" Then
                LocationData(1) = Ar_DBStore(i, 1)
                InsertLocation = True
                Exit For
            End If
        Next
        If Not InsertLocation Then
            ' An ID of 1 means the store was empty, so the array is created with columns 0 to 15.
            ' Otherwise ReDimEx adds a row while keeping the existing column count.
            If LocationData(1) = 1 Then
                AzStore += 1
                ReDim Ar_DBStore(LocationData(1), 15)
            Else
                AzStore += 1
                ReDimEx(Ar_DBStore, LocationData(1), UBound(Ar_DBStore, 2))
            End If
        End If

        starid = Current.StarID
        sd = Date.UtcNow
        LocationData(2) = AzLogbook
        LocationData(3) = CInt(LocType)
        LocationData(4) = starid
        LocationData(5) = Current.BodyID
        LocationData(6) = Current.StarName
        LocationData(7) = Current.SystemLocation
        LocationData(8) = Trim(TB_LocName.Text)
        LocationData(9) = TB_Notes.Text
        ' The UTC time is moved forward 1286 years and then cut to a whole-day OLE date serial,
        ' which Show_LocationInfo reads back from column 10.
        LocationData(10) = Fix(sd.AddYears(1286).ToOADate)
        ' Coordinates are stored to the four decimals the entry boxes show, with halves rounded
        ' away from zero. For example, 1.23456 is stored as 1.2346.
        LocationData(11) = Math.Round(Lat, 4, MidpointRounding.AwayFromZero)
        LocationData(12) = Math.Round(Lng, 4, MidpointRounding.AwayFromZero)
        LocationData(13) = 0
        LocationData(14) = Current.BodyName
        ' A location stored where the ship stands counts as visited once.
        LocationData(15) = If(RealDistance(Lat, Lng) < 1, 1, 0)

        ' Columns 1 to the last column of the store are copied, so LocationData must have an entry
        ' for each of them.
        For i As Integer = 1 To UBound(Ar_DBStore, 2)
            Ar_DBStore(LocationData(1), i) = LocationData(i)
        Next
        ' Columns 7 and 21 of the star's Ar_SystemContent row each gain one for the new location.
        Ar_SystemContent(starid, 7) += 1
        Ar_SystemContent(starid, 21) += 1

        If PanelState.Navigation_Loaded Then Panel_Navigation.Create_Nav_StarSystemTable()

        ' The object list is rebuilt and recalculated before the database write. InsertLocation
        ' decides whether an existing row is modified or a new one is added.
        Create_LocationObjects()
        L1_Calc_Location_Bubble()
        If InsertLocation Then
            DB_Locations_ModEntry()
        Else
            DB_Locations_AddEntry()
        End If

        ' The minimap is redrawn only while it is visible.
        If Panel_Minimap.Visible Then Panel_Minimap.UpdateTick()

        ' PlaceMode is cleared before UpdateTick, which would otherwise return without showing the
        ' new marker.
        PlaceMode = False
        Panel_LocData.Visible = False
        UpdateTick()
    End Sub
#End Region

End Class
