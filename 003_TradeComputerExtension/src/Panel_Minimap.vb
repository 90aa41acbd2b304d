' Shows a north-up round minimap of the stations and locations around the player on a planet, with
' a heading strip above it, and feeds it from the game's Status.json. A FileSystemWatcher triggers
' MiniMapTracker_ReadFile, which copies the status flags and position into ShipState and Current
' and then starts UpdateTick on a worker thread. UpdateTick turns the player icon, rebuilds the
' per-object controls when the object count changes, and has UpdateObjects place each object
' through DrawObject. Because that path runs off the UI thread, it queues control changes with
' BeginInvoke, and the flags DoUpdate, ProcUpdate and ProcessArray keep refreshes from overlapping
' a rebuild. The scale MapRange is either picked from the nearest or locked object by Set_MapRange
' or chosen by hand in the Ranges list, and clicking an object locks it as the target and sets a
' manual destination.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports Newtonsoft.Json

Public Class Panel_Minimap
    ''' <summary>
    ''' Distance that Set_MapRange fits the scale to: the nearest object's distance, or the locked
    ''' target's distance.
    ''' </summary>
    Dim distmax As Double
    ''' <summary>
    ''' Heading as a signed angle from -180 to 180, set by Player_Dir.
    ''' </summary>
    Dim PWinkel As Double
    ''' <summary>
    ''' Map scale in km: an object this far away is drawn 200 pixels from the player's centre.
    ''' </summary>
    Public MapRange As Double
    ''' <summary>
    ''' True while Set_MapRange picks the scale on each update; a manual choice in Ranges clears it.
    ''' </summary>
    Public AutoRange As Boolean = True
    ''' <summary>
    ''' Set while UpdateTick runs, so that overlapping calls return at once.
    ''' </summary>
    Public DoUpdate As Boolean
    ''' <summary>
    ''' 1-based index into Ar_Objects of the locked target, matching the number in the control
    ''' names.
    ''' </summary>
    Public TargetID As Integer
    Public TargetLocked As Boolean
    Public TargetIDName As String
    ''' <summary>
    ''' Set while UpdateObjects runs, so that its calls do not overlap.
    ''' </summary>
    Public ProcUpdate As Boolean
    Public AzObj As Integer
    Public IDsObjDisplay As List(Of Integer)()
    ''' <summary>
    ''' Slots 0 to 99; slot i belongs to Ar_Objects row i and to the controls whose names end in i +
    ''' 1.
    ''' </summary>
    Private ObjPics(99) As PictureBox
    Private ObjHPics(99) As PictureBox
    Private ObjLabel(99) As Label
    Private ErrHappened As Boolean
    ''' <summary>
    ''' Set while CreateArray builds controls; the update code skips its work in the meantime.
    ''' </summary>
    Private ProcessArray As Boolean
    Public Tracker_Minimap As FileSystemWatcher
    ''' <summary>
    ''' Timer for ShowUpdate, which stops it after one tick.
    ''' </summary>
    Private tim As New Timer With {.Interval = 30}

    ''' <summary>
    ''' Runs once when the form loads. It attaches the panel to the main window of the active UI
    ''' style, applies the stored layout of panel slot 16 in Ar_DBPanel, fills the range list and
    ''' centres the player icon below the heading band that ends at Line_Top.Top.
    ''' </summary>
    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles Me.Load
        If ClassicUI Then
            Me.Owner = Panel_Classic
        Else
            Me.Owner = Panel_MainUI
        End If

        Setup_Panel(Me, 16, False, 0)
        ChangeColor(Me)

        PanelState.Minimap_Loaded = True

        Me.DoubleBuffered = True

        ' Opacity is stored as a percentage in column 6 of the panel row, so 80 becomes 0.8; the
        ' opacity buttons and ShowUpdate use the same column.
        Opacity = Ar_DBPanel(16, 6) / 100

        ' The order matters: Ranges_SelectedIndexChanged maps index 0 to automatic range and
        ' indexes 1 to 16 to these distances in this order, so an entry added or moved here must
        ' be matched there.
        Ranges.Items.Clear()
        Ranges.Items.Add(CheckLang("AUTO"))
        Ranges.Items.Add(Format(51200, "#,##0") & " KM")
        Ranges.Items.Add(Format(25600, "#,##0") & " KM")
        Ranges.Items.Add(Format(12800, "#,##0") & " KM")
        Ranges.Items.Add(Format(6400, "#,##0") & " KM")
        Ranges.Items.Add(Format(3200, "#,##0") & " KM")
        Ranges.Items.Add(Format(1600, "#,##0") & " KM")
        Ranges.Items.Add("800 KM")
        Ranges.Items.Add("400 KM")
        Ranges.Items.Add("200 KM")
        Ranges.Items.Add("100 KM")
        Ranges.Items.Add("50 KM")
        Ranges.Items.Add("25 KM")
        Ranges.Items.Add("10 KM")
        Ranges.Items.Add("5 KM")
        Ranges.Items.Add("1 KM")
        Ranges.Items.Add("500 M")

        Ranges.SelectedIndex = 0
        Ranges.Height = Ranges.PreferredHeight

        TXT_Info.Visible = False

        Player_Pic.Width = 18 * ScreenScaling
        Player_Pic.Height = 18 * ScreenScaling
        ' Centres the icon in the map area; the map lies below Line_Top.Top, so that offset is
        ' added to the vertical centre.
        Player_Pic.Top = CInt(Me.Height / 2 - Player_Pic.Height / 2 + Line_Top.Top)
        Player_Pic.Left = CInt(Me.Width / 2 - Player_Pic.Width / 2)

        ' The timer only runs ShowUpdate, and ShowUpdate stops it at once, so each Set_Panel call
        ' gives one status check about 30 ms later.
        AddHandler tim.Tick, Sub() ShowUpdate()

        ' The backslash path is turned into the platform's separator, so the same string works
        ' where the separator differs.
        BTN_Range2.Image = Image.FromFile((AppPath & "\GFX\Gifs\AutoRange.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
        ' Centres the range text button vertically on the image button; both buttons share
        ' BTN_Auto_Click.
        BTN_Range.Top = BTN_Range2.Top + BTN_Range2.Height / 2 - BTN_Range.Height / 2

        ToolTip1.AutomaticDelay = 100
        ToolTip1.AutoPopDelay = 5000

        ToolTip1.SetToolTip(BTN_Close, CL_Hide)
        ToolTip1.SetToolTip(PIC_Opacity, CheckLang("PANEL OPACITY"))
        ToolTip1.SetToolTip(BTN_Map, CheckLang("PLANETARY MAP"))
        ToolTip1.SetToolTip(BTN_Range2, CheckLang("RANGE"))

        ToolTip1.SetToolTip(TXT_Alt, CheckLang("ABOVE GROUND LEVEL"))
        ToolTip1.SetToolTip(TXT_Lat, CheckLang("LATITUDE"))
        ToolTip1.SetToolTip(TXT_Lng, CheckLang("LONGITUDE"))
        ToolTip1.SetToolTip(TXT_Rad, CheckLang("PLANET RADIUS"))
    End Sub

    ''' <summary>
    ''' Showing the panel restarts tracking through Set_Panel unless VELRELIN_start is set, while
    ''' hiding it only dims the toolbar icon in the non-classic UI. IsMinimapVisible copies the
    ''' final visibility for other code.
    ''' </summary>
    Private Sub Panel_Minimap_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ChkEliteProcess()
        ED_Activate()

        If Me.Visible Then
            If VELRELIN_start = False Then
                Set_Panel()
                ' MiniMapHidden is set by the close button; while it is set, showing the form does
                ' not run Open_Click.
                If MiniMapHidden = False Then
                    Open_Click()
                End If
                ChkEliteProcess()
                ED_Activate()

                PanelOpen = True
            End If
        Else
            If Not ClassicUI Then Icon_DeHighlight(CL_Minimap)
        End If

        IsMinimapVisible = Visible
    End Sub

    Private Sub Map_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        DrawUpdate(e.Graphics)
    End Sub

    ''' <summary>
    ''' Draws the radar grid: an outer circle whose diameter is the form width, a circle of half
    ''' that diameter around the same centre, both diagonals, and the vertical and horizontal axes.
    ''' Everything is shifted down by Line_Top.Top to sit under the heading band; with a width of
    ''' 400 the centre is at (200, 200 + Line_Top.Top) and the inner circle has radius 100.
    ''' </summary>
    Sub DrawUpdate(gr As Graphics)
        Dim VertikalLine As Integer
        Dim HorizontalLine As Integer

        Dim DrawingPen As New Pen(VELRELIN_Color)
        VertikalLine = CInt(Me.Width / 2)
        HorizontalLine = CInt(Me.Width / 2)

        gr.DrawEllipse(DrawingPen, CInt(VertikalLine / 2), CInt(HorizontalLine / 2) + Line_Top.Top, VertikalLine, HorizontalLine)

        gr.DrawEllipse(DrawingPen, 0, Line_Top.Top, 2 * VertikalLine, 2 * HorizontalLine)
        gr.DrawLine(DrawingPen, 0, Line_Top.Top, 2 * VertikalLine, 2 * HorizontalLine + Line_Top.Top)
        gr.DrawLine(DrawingPen, 0, 2 * VertikalLine + Line_Top.Top, 2 * VertikalLine, Line_Top.Top)
        gr.DrawLine(DrawingPen, VertikalLine, Line_Top.Top, VertikalLine, 2 * HorizontalLine + Line_Top.Top)
        gr.DrawLine(DrawingPen, 0, HorizontalLine + Line_Top.Top, 2 * VertikalLine, HorizontalLine + Line_Top.Top)
        ' The compass letters are child controls and are raised on each repaint, so object icons
        ' that DrawObject brings to the front do not cover them.
        Indicator_N.BringToFront()
        Indicator_E.BringToFront()
        Indicator_S.BringToFront()
        Indicator_W.BringToFront()
    End Sub

    ''' <summary>
    ''' Draws a dashed, semi-transparent white line from the start point to the end point with a
    ''' filled arrowhead at the end, antialiased on the given Graphics. A new pen and cap are made
    ''' on each call.
    ''' </summary>
    Sub Draw_FlightPath(ByRef g As Graphics, SPosX As Integer, SPosY As Integer, EPosX As Integer, EPosY As Integer)
        Dim Pfad As Pen
        Dim APath As AdjustableArrowCap
        Dim DashPen As New Pen(Color.FromArgb(192, 255, 255, 255))
        With DashPen
            .Width = 1F
            .DashCap = DashCap.Triangle
            ' Dash and gap lengths count in pen widths, so with width 1 this gives 5-pixel dashes
            ' and 5-pixel gaps.
            .DashPattern = {5.0F, 5.0F, 5.0F, 5.0F}
        End With

        Pfad = DashPen
        APath = New AdjustableArrowCap(6F, 6F)
        APath.Filled = True
        Pfad.CustomEndCap = APath

        g.SmoothingMode = SmoothingMode.AntiAlias
        g.DrawLine(Pfad, CType(SPosX, Single), CType(SPosY, Single), CType(EPosX, Single), CType(EPosY, Single))
    End Sub

    Private Sub Panel_Minimap_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        ED_Activate()
    End Sub

    ''' <summary>
    ''' Starts a drag by storing the cursor's offset from the form's top-left corner; MouseMove
    ''' keeps that offset, so the form follows the cursor without jumping.
    ''' </summary>
    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        drag = True
        MouseX = Cursor.Position.X - Me.Left
        MouseY = Cursor.Position.Y - Me.Top
    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If drag Then
            Me.Top = Cursor.Position.Y - MouseY
            Me.Left = Cursor.Position.X - MouseX
        Else
            If Me.Focused Then ED_Activate()
        End If
    End Sub

    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        drag = False

        ' Unless free placement is allowed, SetPanelBounds adjusts the position for MonitorID
        ' before the coordinates are read, so the adjusted values are the ones stored.
        If Not FreePanelPos Then SetPanelBounds(MonitorID, False)

        ' Columns 3 and 4 of panel row 16 hold the left and top position, and DB_Panels_ModEntry
        ' then writes out the changed row.
        Ar_DBPanel(16, 3) = Me.Left
        Ar_DBPanel(16, 4) = Me.Top

        DB_Panels_ModEntry()

        ChkEliteProcess()
        ED_Activate()
    End Sub

    ''' <summary>
    ''' Clears any target lock and then runs the start-up steps in a set order. The controls are
    ''' rebuilt first so the object slots exist, distances are refreshed before Set_MapRange uses
    ''' them, and the tracker starts last because its first read may already start an update. The
    ''' one-shot timer then runs ShowUpdate.
    ''' </summary>
    Sub Set_Panel()
        TargetID = 0
        TargetLocked = False
        TargetIDName = ""
        ' Clears the rebuild guard so that CreateArray below is not skipped.
        ProcessArray = False

        CreatePanel()
        Update_Object_Distance()
        Set_MapRange()
        MinimapTracker_Start()

        tim.Start()
    End Sub

    Sub CreatePanel()
        CreateArray()

        ' The width is used for the vertical centre as well, because the map area is a square as
        ' wide as the form below Line_Top.Top, matching DrawUpdate.
        Player_Pic.Top = CInt(Me.Width / 2 - Player_Pic.Height / 2 + Line_Top.Top)
        Player_Pic.Left = CInt(Me.Width / 2 - Player_Pic.Width / 2)

        Indicator_E.Left = Me.Width - Indicator_E.Width - 1
        ' The south letter is placed by the side of that square, the form width, at the bottom of
        ' the map circle.
        Indicator_S.Top = Me.Width - Indicator_E.Height - 1 + Line_Top.Top

        ' The range list is a drop-down overlay that starts closed; BTN_Auto_Click opens and
        ' closes it.
        Ranges.Visible = False

        Player_Pic.Visible = True
    End Sub

    ''' <summary>
    ''' Drops the old object controls and builds, for each of AzObjects objects, one map icon, one
    ''' heading-strip icon and one label, stored in ObjPics, ObjHPics and ObjLabel at index i under
    ''' names ending in i + 1. ProcessArray stays set while this runs, which makes UpdateTick,
    ''' UpdateObjects and a nested call skip their work. With zero objects or more than 99, nothing
    ''' new is built and the arrays keep their earlier controls.
    ''' </summary>
    Sub CreateArray()
        If ProcessArray = False Then
            ProcessArray = True
            Dim MaxIndex As Integer = 1
            Dim Found As Boolean

            ' The removal is queued to the UI thread because UpdateTick also reaches this method
            ' from a worker thread. BeginInvoke calls run in the order they were queued, so the
            ' removal runs before the additions queued below.
            Me.BeginInvoke(Sub()
                               ' Names are scanned from 1 upward and the scan stops at the first
                               ' missing Obj number; with Obj1 to Obj3 present it removes three
                               ' icons and their labels and stops when Obj4 is not found.
                               Dim t() As Control = Me.Controls.Find("Obj" & MaxIndex, False)
                               If t.Count > 0 Then
                                   Found = True
                                   Me.Controls.Remove(t(0))
                                   Dim LabelN() As Control = Me.Controls.Find("ObjLabel" & MaxIndex, False)
                                   If LabelN.Count > 0 Then
                                       Me.Controls.Remove(LabelN(0))
                                   End If
                                   While Found
                                       MaxIndex += 1
                                       t = Me.Controls.Find("Obj" & MaxIndex, False)
                                       If t.Count = 0 Then
                                           Found = False
                                       Else
                                           Me.Controls.Remove(t(0))
                                       End If
                                       LabelN = Me.Controls.Find("ObjLabel" & MaxIndex, False)
                                       If LabelN.Count > 0 Then
                                           Me.Controls.Remove(LabelN(0))
                                       End If
                                   End While
                               End If

                               ' Heading-strip icons are scanned separately with the same rule of
                               ' stopping at the first gap.
                               MaxIndex = 1
                               Dim t1() As Control = Me.Controls.Find("HObj" & MaxIndex, False)
                               If t1.Count > 0 Then
                                   Found = True
                                   Me.Controls.Remove(t1(0))
                                   While Found
                                       MaxIndex += 1
                                       t1 = Me.Controls.Find("HObj" & MaxIndex, False)
                                       If t1.Count = 0 Then
                                           Found = False
                                       Else
                                           Me.Controls.Remove(t1(0))
                                       End If
                                   End While
                               End If
                           End Sub)

            ' AzObj records the count the controls were built for; UpdateTick compares it with
            ' AzObjects to decide when to rebuild.
            AzObj = AzObjects
            ' The slot arrays hold 100 entries and this check keeps the count at 99 or less;
            ' UpdateObjects applies the same limit when drawing.
            If AzObjects = 0 Or AzObjects > 99 Then
                ProcessArray = False
                Exit Sub
            End If
            For i As Integer = 0 To AzObjects - 1
                Dim Obj As New PictureBox With {
                    .Name = "Obj" & i + 1,
                    .Width = CInt(18 * ScreenScaling),
                    .Height = CInt(18 * ScreenScaling),
                    .BackColor = Color.Transparent,
                    .SizeMode = PictureBoxSizeMode.Zoom,
                    .Visible = False
                }
                ' Clicking an icon selects that object as target; Obj3_Click reads the object
                ' number back from the trailing digits of the control name.
                AddHandler Obj.Click, AddressOf Obj3_Click
                ' The heading-strip icon is two thirds of the height of the band above
                ' Line_Top.Top, so it fits inside that band.
                Dim HObj As New PictureBox With {
                    .Name = "HObj" & i + 1,
                    .Width = CInt(Line_Top.Top / 3 * 2),
                    .Height = CInt(Line_Top.Top / 3 * 2),
                    .BackColor = Color.Transparent,
                    .SizeMode = PictureBoxSizeMode.Zoom,
                    .Visible = False
                }

                ' The controls are added on the UI thread, but the array slots are filled right
                ' away, so later code can reach a control before it is on the form.
                Me.BeginInvoke(Sub()
                                   Me.Controls.Add(Obj)
                                   Me.Controls.Add(HObj)
                               End Sub)
                ObjPics(i) = Obj
                ObjHPics(i) = HObj

                Dim ObjL As New Label With {
                    .Name = "ObjLabel" & i + 1,
                    .Height = CInt(18 * ScreenScaling),
                    .Font = New Font(VELRELIN_Font_txt, CSng(8 * ScreenScaling), FontStyle.Regular),
                    .TextAlign = ContentAlignment.MiddleCenter,
                    .ForeColor = Color.White,
                    .AutoSize = True,
                    .BackColor = Color.Black,
                    .Visible = False
                }
                AddHandler ObjL.Click, AddressOf Obj3_Click
                Me.BeginInvoke(Sub() Me.Controls.Add(ObjL))
                ObjLabel(i) = ObjL
            Next
            ProcessArray = False
        End If
    End Sub

    ''' <summary>
    ''' Shows a status message instead of the map while the position data cannot be used. Without a
    ''' planet radius it asks the player to leave supercruise, blinks the message through Blicking
    ''' and, if the watcher is not raising events, reads the file once and restarts tracking. With a
    ''' radius but zero altitude and zero heading it shows a synchronising message; otherwise it
    ''' only repaints.
    ''' </summary>
    Sub ShowUpdate()
        ' Puts back the stored opacity, undoing the zero opacity set when the planetary map was
        ' opened, unless the close button hid the panel.
        If MiniMapHidden = False Then Opacity = Ar_DBPanel(16, 6) / 100

        ' Stopping the timer here makes it one-shot.
        tim.Stop()

        ' A radius of 0 means none has been read yet, so GetPlanetRadius is asked first; a result
        ' still at or below 0 leads to the message branch.
        If Current.PlanetRadius = 0 Then Current.PlanetRadius = GetPlanetRadius()
        If Current.PlanetRadius <= 0 Then
            TXT_Info.BringToFront()
            TXT_Info.Top = CInt(Me.Height / 2 - TXT_Info.Height / 2 + Line_Top.Top)
            TXT_Info.Text = CheckLang("EXIT SUPERCRUISE TO SYCHRONIZE")
            TXT_Info.Left = CInt(Me.Width / 2 - TXT_Info.Width / 2)
            Player_Pic.Visible = False
            TXT_Info.Visible = True
            Blicking.Enabled = True

            If Not (Tracker_Minimap.EnableRaisingEvents = True) Then
                MiniMapTracker_ReadFile()
                MinimapTracker_Start()
            End If

            Exit Sub
        Else
            ' Altitude and heading both exactly 0 count as not yet received; UpdateTick waits on
            ' the same condition.
            If Current.Altitude = 0 And Current.Heading = 0 Then
                TXT_Info.BringToFront()
                TXT_Info.Top = CInt(Me.Height / 2 - TXT_Info.Height / 2 + Line_Top.Top)
                TXT_Info.Text = CheckLang("SYNCHRONIZING")
                TXT_Info.Left = CInt(Me.Width / 2 - TXT_Info.Width / 2)
                Player_Pic.Visible = False
                TXT_Info.Visible = True
                Blicking.Enabled = True
            End If

            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Finds the distance that should fit on the map and picks the matching scale. distmax starts
    ''' at 51200 and drops to the smallest object distance in column 7 of Ar_Objects, and the locked
    ''' target's own distance replaces it while a lock is set. On the way the locked target's index
    ''' is found again by name, so TargetID stays right if the object list was rebuilt in another
    ''' order.
    ''' </summary>
    Sub Set_MapRange()
        Dim ResetRange As Boolean = False
        distmax = 51200
        If AzObjects > 0 Then Update_Object_Distance()

        For i As Integer = 0 To AzObjects - 1
            If TargetLocked Then
                If TargetIDName = Ar_Objects(i, 3) Then
                    TargetID = i + 1
                End If
            End If

            If Ar_Objects(i, 7) < distmax Then distmax = Ar_Objects(i, 7)
        Next

        ' TargetID is 1-based, hence the minus one.
        If TargetLocked Then distmax = Ar_Objects(TargetID - 1, 7)

        ' Each band maps the distance to a range that is half the one above it, starting at 51200
        ' km. Any distance above 20480 gives 51200. From 25600 km down to 25 km a band covers 40 %
        ' to 80 % of its range; for example, 3000 km falls in (2560, 5120] and gives 6400. From 10
        ' km down the top of a band equals the range. The Not MapRange test sets ResetRange only
        ' when the range really changes, and with no objects distmax stays 51200.
        If distmax > 20480 And Not MapRange = 51200 Then
            MapRange = 51200
            ResetRange = True
        End If
        If distmax > 10240 And distmax <= 20480 And Not MapRange = 25600 Then
            MapRange = 25600
            ResetRange = True
        End If
        If distmax > 5120 And distmax <= 10240 And Not MapRange = 12800 Then
            MapRange = 12800
            ResetRange = True
        End If
        If distmax > 2560 And distmax <= 5120 And Not MapRange = 6400 Then
            MapRange = 6400
            ResetRange = True
        End If
        If distmax > 1280 And distmax <= 2560 And Not MapRange = 3200 Then
            MapRange = 3200
            ResetRange = True
        End If
        If distmax > 640 And distmax <= 1280 And Not MapRange = 1600 Then
            MapRange = 1600
            ResetRange = True
        End If
        If distmax > 320 And distmax <= 640 And Not MapRange = 800 Then
            MapRange = 800
            ResetRange = True
        End If
        If distmax > 160 And distmax <= 320 And Not MapRange = 400 Then
            MapRange = 400
            ResetRange = True
        End If
        If distmax > 80 And distmax <= 160 And Not MapRange = 200 Then
            MapRange = 200
            ResetRange = True
        End If
        If distmax > 40 And distmax <= 80 And Not MapRange = 100 Then
            MapRange = 100
            ResetRange = True
        End If
        If distmax > 20 And distmax <= 40 And Not MapRange = 50 Then
            MapRange = 50
            ResetRange = True
        End If
        If distmax > 10 And distmax <= 20 And Not MapRange = 25 Then
            MapRange = 25
            ResetRange = True
        End If
        If distmax > 5 And distmax <= 10 And Not MapRange = 10 Then
            MapRange = 10
            ResetRange = True
        End If
        If distmax > 1 And distmax <= 5 And Not MapRange = 5 Then
            MapRange = 5
            ResetRange = True
        End If
        If distmax > 0.5 And distmax <= 1 And Not MapRange = 1 Then
            MapRange = 1
            ResetRange = True
        End If
        If distmax <= 0.5 And Not MapRange = 0.5 Then
            MapRange = 0.5
            ResetRange = True
        End If

        ' When the scale changes, all object icons are hidden so that none stays at a spot
        ' computed for the old scale; DrawObject shows again those that land on the map.
        If AzObjects <> 0 And ResetRange = True Then
            For I As Integer = 0 To AzObjects - 1
                Dim ATmp = I
                Dim t() As Control = Me.Controls.Find("Obj" & ATmp + 1, False)
                Dim t1() As Control = Me.Controls.Find("HObj" & ATmp + 1, False)

                If t.Count > 0 Then
                    t(0).BeginInvoke(Sub() t(0).Visible = False)
                End If
                If t1.Count > 0 Then
                    t1(0).BeginInvoke(Sub() t1(0).Visible = False)
                End If
            Next
        End If

        BTN_Range.BeginInvoke(Sub()
                                  ' Below 1 km the range is shown in metres, so 0.5 becomes 500 M.
                                  If MapRange < 1 Then
                                      BTN_Range.Text = Format(MapRange * 1000, "#,##0") & " M"
                                  Else
                                      BTN_Range.Text = Format(MapRange, "#,##0") & " KM"
                                  End If
                              End Sub)
    End Sub

    ''' <summary>
    ''' Worker-thread entry for one map refresh, started by MiniMapTracker_ReadFile after each
    ''' status read. Because of DoUpdate, file events that arrive during a refresh are dropped, not
    ''' queued. It pumps messages with Application.DoEvents until a radius and a non-zero altitude
    ''' or heading exist, and gives up if the player leaves the planet. It then hides the status
    ''' message, turns the player icon, rebuilds the controls if the object count changed, and
    ''' places the objects.
    ''' </summary>
    Sub UpdateTick()
        ' Skips while a rebuild or save is running, while the close or map button has faded the
        ' panel to 0 opacity, or before the form has loaded.
        If DoUpdate Or ProcessArray Or Saving Or Opacity = 0 Or PanelState.Minimap_Loaded = False Then Exit Sub

        DoUpdate = True

        If Current.PlanetRadius <= 0 Then
            ' Both waiting loops run until other code changes Current; the Planetary test lets
            ' them end when the player leaves the planet.
            Do While Current.PlanetRadius <= 0 And Current.Planetary
                Application.DoEvents()
            Loop

            If Not Current.Planetary Then

                ' DoUpdate must be cleared on each exit path, or every later tick would be
                ' skipped.
                DoUpdate = False
                Exit Sub
            End If
        End If

        If Current.Altitude = 0 And Current.Heading = 0 Then
            Do Until Not Current.Altitude = 0 Or Not Current.Heading = 0 Or Not Current.Planetary
                Application.DoEvents()
            Loop

            If Not Current.Planetary Then

                DoUpdate = False
                Exit Sub
            End If
        End If

        TXT_Info.BeginInvoke(Sub() TXT_Info.Visible = False)
        Blicking.Enabled = False

        Player_Dir()
        ' A changed object count means the slot arrays no longer match Ar_Objects, so they are
        ' rebuilt before any object is drawn.
        If AzObj <> AzObjects Then CreateArray()
        UpdateObjects()

        DoUpdate = False
    End Sub

    ''' <summary>
    ''' Refreshes the readouts and places or hides each object. An object is drawn when its distance
    ''' in column 7 of Ar_Objects is below MapRange, and a type 1 object also needs a station-type
    ''' code in Ar_DBRegMarkets column 12 other than 20. Out-of-range objects have their icon,
    ''' heading-strip icon and label hidden. UpdateTick, the range list and target clicks all call
    ''' it, and ProcUpdate keeps these calls from overlapping.
    ''' </summary>
    Sub UpdateObjects()
        If ProcUpdate Or ProcessArray Or Saving Then Exit Sub
        ProcUpdate = True
        ' In automatic mode the scale is recomputed first, so the positions below use the current
        ' MapRange.
        If AutoRange Then Set_MapRange()

        Me.BeginInvoke(Sub()
                           ' Altitude arrives in metres and is shown in km, so 1523 becomes 1.52
                           ' KM; the planet radius is already in km.
                           Value_Alt.Text = Format(Current.Altitude / 1000, "0.00") & " KM"
                           Value_Lng.Text = Format(Current.Longitude, "0.0000") & "°"
                           Value_Lat.Text = Format(Current.Latitude, "0.0000") & "°"
                           Value_Rad.Text = Format(Current.PlanetRadius, "#,##0") & " KM"
                       End Sub)

        ' CreateArray builds no slots for more than 99 objects, so then none is drawn.
        For i As Integer = 0 To If(AzObjects > 99, 0, AzObjects) - 1
            Dim ObjID = i
            If ObjID + 1 <= AzObjects Then

                If Ar_Objects(i, 7) < MapRange Then
                    If Ar_Objects(i, 1) = 1 Then
                        If Ar_DBRegMarkets(Ar_Objects(i, 2), 12) <> 20 Then

                            DrawObject(ObjID)
                        End If
                    Else
                        DrawObject(ObjID)
                    End If

                Else
                    Me.BeginInvoke(Sub()
                                       ObjHPics(ObjID).Visible = False
                                       ObjPics(ObjID).Visible = False
                                       ObjLabel(ObjID).Visible = False
                                   End Sub)
                End If

            End If
        Next

        ' The player icon is raised over any object icon at the centre, and Invalidate repaints
        ' the grid.
        Me.BeginInvoke(Sub()
                           Player_Pic.BringToFront()
                           Me.Invalidate()
                       End Sub)

        ProcUpdate = False
    End Sub

    ''' <summary>
    ''' Turns the heading into a signed angle, stores it in Current.Bearing and picks one of 72
    ''' arrow images in 5° steps, all on the UI thread.
    ''' </summary>
    Sub Player_Dir()
        Me.BeginInvoke(Sub()
                           PWinkel = Current.Heading
                           ' Headings above 180 become negative, so 270 becomes -90; turns to the
                           ' left are negative and turns to the right are positive.
                           If PWinkel > 180 Then PWinkel -= 360

                           Current.Bearing = PWinkel

                           ' Each test is an open window 6° wide around a multiple of 5, so
                           ' neighbouring windows overlap by 1° and the later line wins. For
                           ' example, -2.5 matches the 0° and then the 355° window and keeps the
                           ' 355° image, while 2.5 matches the 0° and then the 5° window and gets
                           ' the 5° image. Both ends near ±180 use the 180° image.
                           If PWinkel > -3 And PWinkel < 3 Then Player_Pic.Image = My.Resources.Icon_000
                           If PWinkel > -8 And PWinkel < -2 Then Player_Pic.Image = My.Resources.Icon_355
                           If PWinkel > -13 And PWinkel < -7 Then Player_Pic.Image = My.Resources.Icon_350
                           If PWinkel > -18 And PWinkel < -12 Then Player_Pic.Image = My.Resources.Icon_345
                           If PWinkel > -23 And PWinkel < -17 Then Player_Pic.Image = My.Resources.Icon_340
                           If PWinkel > -28 And PWinkel < -22 Then Player_Pic.Image = My.Resources.Icon_335
                           If PWinkel > -33 And PWinkel < -27 Then Player_Pic.Image = My.Resources.Icon_330
                           If PWinkel > -38 And PWinkel < -32 Then Player_Pic.Image = My.Resources.Icon_325
                           If PWinkel > -43 And PWinkel < -37 Then Player_Pic.Image = My.Resources.Icon_320
                           If PWinkel > -48 And PWinkel < -42 Then Player_Pic.Image = My.Resources.Icon_315
                           If PWinkel > -53 And PWinkel < -47 Then Player_Pic.Image = My.Resources.Icon_310
                           If PWinkel > -58 And PWinkel < -52 Then Player_Pic.Image = My.Resources.Icon_305
                           If PWinkel > -63 And PWinkel < -57 Then Player_Pic.Image = My.Resources.Icon_300
                           If PWinkel > -68 And PWinkel < -62 Then Player_Pic.Image = My.Resources.Icon_295
                           If PWinkel > -73 And PWinkel < -67 Then Player_Pic.Image = My.Resources.Icon_290
                           If PWinkel > -78 And PWinkel < -72 Then Player_Pic.Image = My.Resources.Icon_285
                           If PWinkel > -83 And PWinkel < -77 Then Player_Pic.Image = My.Resources.Icon_280
                           If PWinkel > -88 And PWinkel < -82 Then Player_Pic.Image = My.Resources.Icon_275
                           If PWinkel > -93 And PWinkel < -87 Then Player_Pic.Image = My.Resources.Icon_270
                           If PWinkel > -98 And PWinkel < -92 Then Player_Pic.Image = My.Resources.Icon_265
                           If PWinkel > -103 And PWinkel < -97 Then Player_Pic.Image = My.Resources.Icon_260
                           If PWinkel > -108 And PWinkel < -102 Then Player_Pic.Image = My.Resources.Icon_255
                           If PWinkel > -113 And PWinkel < -107 Then Player_Pic.Image = My.Resources.Icon_250
                           If PWinkel > -118 And PWinkel < -112 Then Player_Pic.Image = My.Resources.Icon_245
                           If PWinkel > -123 And PWinkel < -117 Then Player_Pic.Image = My.Resources.Icon_240
                           If PWinkel > -128 And PWinkel < -122 Then Player_Pic.Image = My.Resources.Icon_235
                           If PWinkel > -133 And PWinkel < -127 Then Player_Pic.Image = My.Resources.Icon_230
                           If PWinkel > -138 And PWinkel < -132 Then Player_Pic.Image = My.Resources.Icon_225
                           If PWinkel > -143 And PWinkel < -137 Then Player_Pic.Image = My.Resources.Icon_220
                           If PWinkel > -148 And PWinkel < -142 Then Player_Pic.Image = My.Resources.Icon_215
                           If PWinkel > -153 And PWinkel < -147 Then Player_Pic.Image = My.Resources.Icon_210
                           If PWinkel > -158 And PWinkel < -152 Then Player_Pic.Image = My.Resources.Icon_205
                           If PWinkel > -163 And PWinkel < -157 Then Player_Pic.Image = My.Resources.Icon_200
                           If PWinkel > -168 And PWinkel < -162 Then Player_Pic.Image = My.Resources.Icon_195
                           If PWinkel > -173 And PWinkel < -167 Then Player_Pic.Image = My.Resources.Icon_190
                           If PWinkel > -178 And PWinkel < -172 Then Player_Pic.Image = My.Resources.Icon_185
                           If PWinkel < -177 Then Player_Pic.Image = My.Resources.Icon_180
                           If PWinkel < 8 And PWinkel > 2 Then Player_Pic.Image = My.Resources.Icon_005
                           If PWinkel < 13 And PWinkel > 7 Then Player_Pic.Image = My.Resources.Icon_010
                           If PWinkel < 18 And PWinkel > 12 Then Player_Pic.Image = My.Resources.Icon_015
                           If PWinkel < 23 And PWinkel > 17 Then Player_Pic.Image = My.Resources.Icon_020
                           If PWinkel < 28 And PWinkel > 22 Then Player_Pic.Image = My.Resources.Icon_025
                           If PWinkel < 33 And PWinkel > 27 Then Player_Pic.Image = My.Resources.Icon_030
                           If PWinkel < 38 And PWinkel > 32 Then Player_Pic.Image = My.Resources.Icon_035
                           If PWinkel < 43 And PWinkel > 37 Then Player_Pic.Image = My.Resources.Icon_040
                           If PWinkel < 48 And PWinkel > 42 Then Player_Pic.Image = My.Resources.Icon_045
                           If PWinkel < 53 And PWinkel > 47 Then Player_Pic.Image = My.Resources.Icon_050
                           If PWinkel < 58 And PWinkel > 52 Then Player_Pic.Image = My.Resources.Icon_055
                           If PWinkel < 63 And PWinkel > 57 Then Player_Pic.Image = My.Resources.Icon_060
                           If PWinkel < 68 And PWinkel > 62 Then Player_Pic.Image = My.Resources.Icon_065
                           If PWinkel < 73 And PWinkel > 67 Then Player_Pic.Image = My.Resources.Icon_070
                           If PWinkel < 78 And PWinkel > 72 Then Player_Pic.Image = My.Resources.Icon_075
                           If PWinkel < 83 And PWinkel > 77 Then Player_Pic.Image = My.Resources.Icon_080
                           If PWinkel < 88 And PWinkel > 82 Then Player_Pic.Image = My.Resources.Icon_085
                           If PWinkel < 93 And PWinkel > 87 Then Player_Pic.Image = My.Resources.Icon_090
                           If PWinkel < 98 And PWinkel > 92 Then Player_Pic.Image = My.Resources.Icon_095
                           If PWinkel < 103 And PWinkel > 97 Then Player_Pic.Image = My.Resources.Icon_100
                           If PWinkel < 108 And PWinkel > 102 Then Player_Pic.Image = My.Resources.Icon_105
                           If PWinkel < 113 And PWinkel > 107 Then Player_Pic.Image = My.Resources.Icon_110
                           If PWinkel < 118 And PWinkel > 112 Then Player_Pic.Image = My.Resources.Icon_115
                           If PWinkel < 123 And PWinkel > 117 Then Player_Pic.Image = My.Resources.Icon_120
                           If PWinkel < 128 And PWinkel > 122 Then Player_Pic.Image = My.Resources.Icon_125
                           If PWinkel < 133 And PWinkel > 127 Then Player_Pic.Image = My.Resources.Icon_130
                           If PWinkel < 138 And PWinkel > 132 Then Player_Pic.Image = My.Resources.Icon_135
                           If PWinkel < 143 And PWinkel > 137 Then Player_Pic.Image = My.Resources.Icon_140
                           If PWinkel < 148 And PWinkel > 142 Then Player_Pic.Image = My.Resources.Icon_145
                           If PWinkel < 153 And PWinkel > 147 Then Player_Pic.Image = My.Resources.Icon_150
                           If PWinkel < 158 And PWinkel > 152 Then Player_Pic.Image = My.Resources.Icon_155
                           If PWinkel < 163 And PWinkel > 157 Then Player_Pic.Image = My.Resources.Icon_160
                           If PWinkel < 168 And PWinkel > 162 Then Player_Pic.Image = My.Resources.Icon_165
                           If PWinkel < 173 And PWinkel > 167 Then Player_Pic.Image = My.Resources.Icon_170
                           If PWinkel < 178 And PWinkel > 172 Then Player_Pic.Image = My.Resources.Icon_175
                           If PWinkel > 177 Then Player_Pic.Image = My.Resources.Icon_180
                       End Sub)

        Player_Pic.BeginInvoke(Sub() Player_Pic.Visible = True)
    End Sub

    ''' <summary>
    ''' Places object a on the north-up map and on the heading strip, then labels it and sets its
    ''' image. Its latitude and longitude (columns 4 and 5 of Ar_Objects) become km east and north
    ''' of the player through a flat approximation, and MapRange km is drawn as 200 pixels from the
    ''' player's centre. The strip uses the bearing relative to the heading instead, with ±180°
    ''' spanning ±200 pixels. Three queued UI-thread steps then set position and visibility, the
    ''' label, and the image.
    ''' </summary>
    Sub DrawObject(a As Integer)
        Dim tmpI As Integer = a
        If Current.PlanetRadius <= 0 Then Exit Sub

        Dim PosXObj As Integer
        Dim PosYObj As Integer

        Dim pRadius As Double = Current.PlanetRadius
        Dim distRadLat2 As Double = Ar_Objects(tmpI, 4)
        Dim distRadLong As Double = Ar_Objects(tmpI, 5)
        Dim distRadLong0 As Double = distRadLong - Current.Longitude
        Dim distRadLat As Double = distRadLat2 - Current.Latitude

        ' An object at exactly 0, 0 is skipped and keeps its earlier position and visibility.
        If distRadLat2 = 0 And distRadLong = 0 Then Exit Sub

        ' This is the bearing from the player to the object, in the atan2 form used for a
        ' great-circle initial bearing. Latitude and longitude are in degrees, so they are turned
        ' into radians for the trig functions.
        Dim y As Double = Math.Cos(distRadLat2 * Math.PI / 180) * Math.Sin(distRadLong0 * Math.PI / 180)
        Dim x As Double = Math.Cos(Current.Latitude * Math.PI / 180) * Math.Sin(distRadLat2 * Math.PI / 180) -
                Math.Sin(Current.Latitude * Math.PI / 180) * Math.Cos(distRadLat2 * Math.PI / 180) * Math.Cos(distRadLong0 * Math.PI / 180)

        Dim angBrng As Double = Math.Atan2(y, x)
        Dim angBrng_D As Double
        If angBrng <> 0 Then
            ' The bearing is converted to degrees, clockwise from north like the heading, and
            ' 360 is added. The next lines make it relative to the heading and wrap it into
            ' -180..180.
            angBrng_D = 360 + angBrng * (180 / Math.PI)
        Else
            ' When atan2 gives exactly 0 (due north), the 360 offset is left out; after the wrap
            ' below the angle comes out the same.
            angBrng_D = 0
        End If
        ' For an object due east, 90 + 360 = 450; with heading 0 this is above 180, so 360 is
        ' taken off and 90 remains, meaning 90° to the right. Before this step the value is at
        ' most 540, so one wrap in each direction is enough.
        angBrng_D = angBrng_D - Current.Heading
        If angBrng_D > 180 Then angBrng_D -= 360
        If angBrng_D < -180 Then angBrng_D += 360
        ' Km per degree along a meridian is 2πR/360, about 17.45 km for a radius of 1000 km.
        ' East-west distance is shortened by the cosine of the mean latitude, and 0.01745 turns
        ' degrees into radians.
        Dim distM_radLong As Double = 2 * Math.PI * pRadius / 360
        Dim lat_ratio = Math.Cos((Current.Latitude + distRadLat2) / 2 * 0.01745)
        Dim distM_lat = distRadLat * distM_radLong
        Dim distM_long = distRadLong0 * distM_radLong * lat_ratio

        ' The relative bearing as a share of a half turn: 45° to the right of the heading gives
        ' 0.25, which puts the strip icon 50 pixels right of centre.
        Dim strAngleBinng = angBrng_D / 180

        ' Screen x grows to the east and screen y grows downward, so the north offset is
        ' subtracted; an object 100 km east with MapRange 400 sits 50 pixels right of the player's
        ' centre. Half the icon size is taken off so that the icon's centre marks the spot, and
        ' the y value is relative to the map area below Line_Top.Top.
        PosXObj = CInt((Player_Pic.Left + Player_Pic.Width / 2 + (distM_long * 200) / MapRange) - ObjPics(tmpI).Width / 2)
        PosYObj = CInt((Player_Pic.Top + Player_Pic.Height / 2 - (distM_lat * 200) / MapRange) - ObjPics(tmpI).Height / 2)

        Dim HPositionX As Integer = CInt((Player_Pic.Left + (Player_Pic.Width / 2) + strAngleBinng * 200) - ObjHPics(tmpI).Width / 2)
        ' Centres the strip icon vertically in the band above Line_Top.Top.
        Dim HPositionY As Integer = CInt((Line_Top.Top - ObjHPics(tmpI).Height) / 2)

        Me.BeginInvoke(Sub()
                           ObjPics(tmpI).Top = PosYObj + Line_Top.Top
                           ObjPics(tmpI).Left = PosXObj

                           ObjHPics(tmpI).Top = HPositionY
                           ObjHPics(tmpI).Left = HPositionX

                           ' The map icon is shown only while its corner lies inside the map area;
                           ' the strip icon may hang off the left edge by up to its own width.
                           If PosXObj >= 0 And PosXObj <= Me.Width And PosYObj >= 0 And PosYObj <= Me.Height - Line_Top.Top Then
                               ObjPics(tmpI).Visible = True
                           Else
                               ObjPics(tmpI).Visible = False
                           End If

                           If HPositionX >= -ObjHPics(tmpI).Width And HPositionX <= Me.Width Then
                               ObjHPics(tmpI).Visible = True
                           Else
                               ObjHPics(tmpI).Visible = False
                           End If
                       End Sub)

        Me.BeginInvoke(Sub()

                           ObjLabel(tmpI).Top = CInt(ObjPics(tmpI).Top + (ObjPics(tmpI).Height / 2) - (ObjLabel(tmpI).Height / 2))
                           ObjLabel(tmpI).Text = Ar_Objects(tmpI, 3)
                           ObjLabel(tmpI).BringToFront()

                           ' The label colour also holds the selection state: gold for the locked
                           ' target, grey for the other objects while a lock is set, white when
                           ' there is no lock. Obj3_Click reads this colour to decide what a click
                           ' does.
                           If TargetLocked Then
                               If TargetID = tmpI + 1 Then
                                   ObjLabel(tmpI).ForeColor = Color.Gold
                               Else
                                   ObjLabel(tmpI).ForeColor = Color.Gray
                               End If
                           Else
                               ObjLabel(tmpI).ForeColor = Color.White
                           End If

                           ' A label that would run past the right edge is put on the left side of
                           ' the icon instead.
                           If ObjPics(tmpI).Left + ObjPics(tmpI).Width + ObjLabel(tmpI).Width > Me.Width Then
                               ObjLabel(tmpI).Left = ObjPics(tmpI).Left - ObjLabel(tmpI).Width
                           Else
                               ObjLabel(tmpI).Left = ObjPics(tmpI).Left + ObjPics(tmpI).Width + 2
                           End If

                           If PosXObj >= 0 And PosXObj <= Me.Width And PosYObj >= 0 And PosYObj <= Me.Height Then
                               If ShowLocNames Then ObjLabel(tmpI).Visible = True
                           Else
                               ObjLabel(tmpI).Visible = False
                           End If
                       End Sub)

        Dim bit As Bitmap = Nothing

        ' Picks the image. The locked target gets the full image, and so does each object when
        ' nothing is locked; the other objects get dimmed versions while a target is locked. Type
        ' 1 objects take their image by the station-type code in Ar_DBRegMarkets column 12, and
        ' type 2 by the location type in Ar_DBStore column 3. The locked target is raised and the
        ' others are sent back, so it is drawn over icons that overlap it.
        Me.BeginInvoke(Sub()
                           If TargetLocked Then
                               If TargetID = tmpI + 1 Then
                                   If Ar_Objects(tmpI, 1) = 1 Then bit = GFX_StationTypes(Ar_DBRegMarkets(Ar_Objects(tmpI, 2), 12))

                                   If Ar_Objects(tmpI, 1) = 2 Then bit = New Bitmap(ICO_Locations(Ar_DBStore(Ar_Objects(tmpI, 2), 3)))

                                   ObjPics(tmpI).BringToFront()
                                   ObjHPics(tmpI).BringToFront()
                               Else
                                   If Ar_Objects(tmpI, 1) = 1 Then
                                       If Ar_DBRegMarkets(Ar_Objects(tmpI, 2), 12) = 13 Then
                                           bit = My.Resources.Port_dark
                                       Else
                                           bit = My.Resources.poi_dark
                                       End If
                                   End If

                                   If Ar_Objects(tmpI, 1) = 2 Then bit = New Bitmap(ICO_Locations_Shadow(Ar_DBStore(Ar_Objects(tmpI, 2), 3)))

                                   ObjPics(tmpI).SendToBack()
                                   ObjHPics(tmpI).SendToBack()
                               End If
                           Else
                               If Ar_Objects(tmpI, 1) = 1 Then bit = GFX_StationTypes(Ar_DBRegMarkets(Ar_Objects(tmpI, 2), 12))

                               If Ar_Objects(tmpI, 1) = 2 Then bit = New Bitmap(ICO_Locations(Ar_DBStore(Ar_Objects(tmpI, 2), 3)))

                               ObjPics(tmpI).SendToBack()
                               ObjHPics(tmpI).SendToBack()
                           End If

                           ' Each PictureBox gets its own new Bitmap made from the chosen image,
                           ' so the two controls do not share one image object.
                           ObjPics(tmpI).Image = New Bitmap(bit)
                           ObjHPics(tmpI).Image = New Bitmap(bit)
                       End Sub)
    End Sub

    ''' <summary>
    ''' Raises the opacity by 0.1, up to 1, and stores it as a percentage in panel row 16, column 6;
    ''' from 0.7 it goes to 0.8 and 80 is stored.
    ''' </summary>
    Private Sub BTN_OpacityUp_Click(sender As Object, e As EventArgs) Handles BTN_OpacityUp.Click
        If Opacity >= 1 Then Exit Sub

        Play_Click()

        Opacity += 0.1
        Ar_DBPanel(16, 6) = Opacity * 100
        DB_Panels_ModEntry()
    End Sub

    Private Sub BTN_OpacityDown_Click(sender As Object, e As EventArgs) Handles BTN_OpacityDown.Click
        ' With these buttons the panel keeps at least half opacity; 0 comes only from closing it
        ' or opening the map, which also stops UpdateTick.
        If Opacity <= 0.5 Then Exit Sub

        Play_Click()

        Opacity -= 0.1
        Ar_DBPanel(16, 6) = Opacity * 100
        DB_Panels_ModEntry()
    End Sub

    ''' <summary>
    ''' Sets the hover tooltip to the object's name and distance, such as a name followed by "
    ''' (1,234 KM)", and does so only when the text differs, so the tooltip is not reset on every
    ''' mouse move. The number is read from the name as in Obj3_Click.
    ''' </summary>
    Private Sub Obj1_mousemove(sender As Object, e As MouseEventArgs)
        Dim bt As Control = sender
        Dim a = CInt(Val(Microsoft.VisualBasic.Right(bt.Name, 2)))
        If a = 0 Then a = CInt(Val(Microsoft.VisualBasic.Right(bt.Name, 1)))

        If ToolTip1.GetToolTip(bt).ToString <> Ar_Objects(a - 1, 3) & " (" & Format(Ar_Objects(a - 1, 7), "#,##0") & " KM)" Then
            ToolTip1.SetToolTip(bt, Ar_Objects(a - 1, 3) & " (" & Format(Ar_Objects(a - 1, 7), "#,##0") & " KM)")
        End If
    End Sub

    ''' <summary>
    ''' Fades the panel to 0 opacity instead of hiding the form, which also makes UpdateTick skip
    ''' its work; MiniMapHidden stops ShowUpdate from putting back the stored opacity. In the
    ''' classic UI the minimap button and its border lines are shown again.
    ''' </summary>
    Private Sub BTN_Close_Click(sender As Object, e As EventArgs) Handles BTN_Close.Click
        Opacity = 0

        MiniMapHidden = True
        Close_Click()
        If ClassicUI Then
            Panel_Classic.BTN_EDMC.Text = CheckLang("MINIMAP")
            Panel_Classic.BTN_EDMC.Visible = True
            Panel_Classic.BTN_EDMC_TopLine.Visible = True
            Panel_Classic.BTN_EDMC_BotLine.Visible = True
        Else
            Icon_DeHighlight(CheckLang("MINIMAP"))
        End If
        ChkEliteProcess()
        ED_Activate()
    End Sub

    ''' <summary>
    ''' Both range buttons open or close the range list; nothing happens while a status message is
    ''' shown.
    ''' </summary>
    Private Sub BTN_Auto_Click(sender As Object, e As EventArgs) Handles BTN_Range2.Click, BTN_Range.Click
        If TXT_Info.Visible Then Exit Sub
        If Ranges.Visible = False Then
            Ranges.Visible = True
            Ranges.Invalidate()
        Else
            Ranges.Visible = False
        End If
    End Sub

    Private Sub BTN_Map_Click(sender As Object, e As EventArgs) Handles BTN_Map.Click
        If TXT_Info.Visible Then Exit Sub
        ' The minimap fades to 0, which pauses its updates, while the planetary map is open;
        ' ShowUpdate puts back the stored opacity.
        Opacity = 0

        Panel_Map.Show()
    End Sub

    ''' <summary>
    ''' Index 0 returns to automatic range and recomputes it at once. Any other index fixes MapRange
    ''' to the matching list entry in km and turns automatic range off until AUTO is chosen again.
    ''' In both cases the button text is updated, the objects are redrawn at the new scale and the
    ''' list closes.
    ''' </summary>
    Private Sub Ranges_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Ranges.SelectedIndexChanged
        If TXT_Info.Visible Then Exit Sub
        If Ranges.SelectedIndex <> 0 Then
            If Ranges.SelectedIndex = 1 Then MapRange = 51200
            If Ranges.SelectedIndex = 2 Then MapRange = 25600
            If Ranges.SelectedIndex = 3 Then MapRange = 12800
            If Ranges.SelectedIndex = 4 Then MapRange = 6400
            If Ranges.SelectedIndex = 5 Then MapRange = 3200
            If Ranges.SelectedIndex = 6 Then MapRange = 1600
            If Ranges.SelectedIndex = 7 Then MapRange = 800
            If Ranges.SelectedIndex = 8 Then MapRange = 400
            If Ranges.SelectedIndex = 9 Then MapRange = 200
            If Ranges.SelectedIndex = 10 Then MapRange = 100
            If Ranges.SelectedIndex = 11 Then MapRange = 50
            If Ranges.SelectedIndex = 12 Then MapRange = 25
            If Ranges.SelectedIndex = 13 Then MapRange = 10
            If Ranges.SelectedIndex = 14 Then MapRange = 5
            If Ranges.SelectedIndex = 15 Then MapRange = 1
            If Ranges.SelectedIndex = 16 Then MapRange = 0.5

            AutoRange = False

            BTN_Range2.Image = New Bitmap(Image.FromFile((AppPath & "\GFX\Misc\ManualRange.png").Replace("\"c, IO.Path.DirectorySeparatorChar)))
        Else
            AutoRange = True
            BTN_Range2.Image = Image.FromFile((AppPath & "\GFX\Gifs\AutoRange.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
            Set_MapRange()
        End If

        If MapRange < 1 Then
            BTN_Range.Text = Format(MapRange * 1000, "#,##0") & " M"
        Else
            BTN_Range.Text = Format(MapRange, "#,##0") & " KM"
        End If

        UpdateObjects()
        Ranges.Visible = False
    End Sub

    ''' <summary>
    ''' Creates the watcher once, on Status.json in SGPath, reacting only to changes of the last
    ''' write time. Its Changed events arrive on a thread-pool thread, which is why the update path
    ''' queues its control changes with BeginInvoke.
    ''' </summary>
    Sub MinimapTracker_Initialise()
        If IsNothing(Tracker_Minimap) = True Then
            Tracker_Minimap = New FileSystemWatcher With {
                    .Path = SGPath.Replace("\"c, IO.Path.DirectorySeparatorChar),
                    .Filter = "Status.json",
                    .NotifyFilter = IO.NotifyFilters.LastWrite
                }
            AddHandler Tracker_Minimap.Changed, Sub() MinimapTracker_Watcher()
        End If
    End Sub

    Sub MinimapTracker_Start()
        ' Only one of the two watchers on the status file is active at a time: this one takes over
        ' from the ship-status watcher, and MinimapTracker_Stop hands control back. A first read
        ' runs at once, so the map does not wait for the next write.
        If IsNothing(Tracker_Minimap) = True Then MinimapTracker_Initialise()
        If IsNothing(Tracker_ShipStatus) = True Then ShipStatus_Initialise()

        Tracker_ShipStatus.EnableRaisingEvents = False
        Tracker_Minimap.EnableRaisingEvents = True

        MiniMapTracker_ReadFile()
        POS_Data_Update()

    End Sub

    Sub MinimapTracker_Stop()
        If Not IsNothing(Tracker_Minimap) Then Tracker_Minimap.EnableRaisingEvents = False
        ' Tracker_ShipStatus must exist by now; MinimapTracker_Start creates it.
        Tracker_ShipStatus.EnableRaisingEvents = True
    End Sub

    Sub MinimapTracker_Watcher()
        MiniMapTracker_ReadFile()
        ' After each read, tracking goes back to the ship-status watcher once the player is no
        ' longer near a planet or is docked.
        If Not Current.Planetary Or Current.ShipState = CL_Docked Then
            MinimapTracker_Stop()
        End If

    End Sub

    ''' <summary>
    ''' Reads Status.json and copies its flags and position into ShipState and Current. Then it
    ''' either clears the planet data and stops tracking, when in supercruise away from a planet, or
    ''' starts UpdateTick on a worker thread. It returns early when the file is missing, during
    ''' VELRELIN_start, or before the watcher exists.
    ''' </summary>
    Sub MiniMapTracker_ReadFile()
        If Not File.Exists(SGPath & "\Status.json") Or VELRELIN_start Or IsNothing(Tracker_Minimap) Then

            Exit Sub
        End If

        Dim memStr As String = ""
        Dim HasBodyID As Boolean = False

        ' FileShare.ReadWrite lets the file open while the game still holds it open for writing.
        Dim jsonString As New StreamReader(
            New FileStream(SGPath & "\Status.json", FileMode.Open, FileAccess.Read, FileShare.ReadWrite))

        ' Lines are joined with no separator, which JSON parsing does not need.
        While jsonString.Peek <> -1
            memStr &= jsonString.ReadLine
        End While
        jsonString.Close()

        ' Deserializing as Object yields a JSON token, so fields are read by name and a missing
        ' field comes back Nothing. A file read while the game is still writing it does not parse;
        ' that read is dropped, and the game's next write raises another event.
        Dim data As Object
        Try
            data = JsonConvert.DeserializeObject(Of Object)(memStr)
        Catch ex As JsonException
            Exit Sub
        End Try

        If IsNothing(data) Then
            Exit Sub
        End If

        ' The presence of BodyID is remembered, so the supercruise branch below clears
        ' Current.BodyID only when the file has none.
        If Not IsNothing(data("BodyID")) Then HasBodyID = True

        Dim AuxTime = data("timestamp")
        Dim TimeUpdate As DateTime = DateTime.Parse(AuxTime)

        ' Flags and Flags2 are bit sets, each tested one bit at a time below.
        Dim Flags As Double = data("Flags")
        Dim Flags2 As Double = data("Flags2")
        Dim PosLAT As Decimal = TryCDec(data("Latitude"), 0)
        Dim PosLON As Decimal = TryCDec(data("Longitude"), 0)
        Dim PosHead As Decimal = TryCDec(data("Heading"), 0)
        Dim PosALT As Decimal = TryCDec(data("Altitude"), 0)
        Dim PosRad As Decimal = TryCDec(data("PlanetRadius"), 0)
        Dim CurLEG As String = UCase(data("LegalState"))
        Dim PlanetName As String = UCase(data("BodyName"))


        If IsNothing(PlanetName) Then PlanetName = ""

        Dim ShStDocked As Boolean
        Dim ShStLanded As Boolean
        Dim ShSTGear As Boolean
        Dim ShSTShields As Boolean
        Dim ShStSuper As Boolean
        Dim ShStNoHUD As Boolean
        Dim ShStFSD As Boolean
        Dim ShStWing As Boolean
        Dim ShStLights As Boolean
        Dim ShStCScoop As Boolean
        Dim ShStSRunning As Boolean
        Dim ShStFScoop As Boolean
        Dim ShStSHandB As Boolean
        Dim ShStSInTurr As Boolean
        Dim ShStSUShip As Boolean
        Dim ShStSDriveA As Boolean
        Dim ShStFSDMLock As Boolean
        Dim ShStFSDCHarge As Boolean
        Dim ShStFSDCDown As Boolean
        Dim ShStLowFuel As Boolean
        Dim ShStOverHeat As Boolean
        Dim ShStPlOErect As Boolean
        Dim ShStInDanger As Boolean
        Dim ShStInterdicted As Boolean
        Dim ShStInMainShip As Boolean
        Dim ShStInFighter As Boolean
        Dim ShStInSRV As Boolean
        Dim ShSTInAnalysisMode As Boolean
        Dim ShStInNightVision As Boolean
        Dim ShStAltFromRadius As Boolean
        Dim ShStFSDJump As Boolean
        Dim ShStSRVLights As Boolean

        Dim OnFoot As Boolean = False
        Dim InTaxi As Boolean = False
        Dim InMultiCrew As Boolean = False
        Dim InStation As Boolean = False
        Dim OnPlanet As Boolean = False
        Dim ADS As Boolean = False
        Dim LowOxygen As Boolean = False
        Dim LowHealth As Boolean = False
        Dim Cold As Boolean = False
        Dim VeryCold As Boolean = False
        Dim Hot As Boolean = False
        Dim VeryHot As Boolean = False

        ' Each line tests one bit n, worth 2^n; Flags = 5 has bits 0 and 2 set, which marks docked
        ' and landing gear.
        If (Flags And 2 ^ 0) <> 0 Then ShStDocked = True
        If (Flags And 2 ^ 1) <> 0 Then ShStLanded = True
        If (Flags And 2 ^ 2) <> 0 Then ShSTGear = True
        If (Flags And 2 ^ 3) <> 0 Then ShSTShields = True
        If (Flags And 2 ^ 4) <> 0 Then ShStSuper = True
        If (Flags And 2 ^ 5) <> 0 Then ShStNoHUD = True
        If (Flags And 2 ^ 6) <> 0 Then ShStFSD = True
        If (Flags And 2 ^ 7) <> 0 Then ShStWing = True
        If (Flags And 2 ^ 8) <> 0 Then ShStLights = True
        If (Flags And 2 ^ 9) <> 0 Then ShStCScoop = True
        If (Flags And 2 ^ 10) <> 0 Then ShStSRunning = True
        If (Flags And 2 ^ 11) <> 0 Then ShStFScoop = True
        If (Flags And 2 ^ 12) <> 0 Then ShStSHandB = True
        If (Flags And 2 ^ 13) <> 0 Then ShStSInTurr = True
        If (Flags And 2 ^ 14) <> 0 Then ShStSUShip = True
        If (Flags And 2 ^ 15) <> 0 Then ShStSDriveA = True
        If (Flags And 2 ^ 16) <> 0 Then ShStFSDMLock = True
        If (Flags And 2 ^ 17) <> 0 Then ShStFSDCHarge = True
        If (Flags And 2 ^ 18) <> 0 Then ShStFSDCDown = True
        If (Flags And 2 ^ 19) <> 0 Then ShStLowFuel = True
        If (Flags And 2 ^ 20) <> 0 Then ShStOverHeat = True
        If (Flags And 2 ^ 21) <> 0 Then ShStPlOErect = True
        If (Flags And 2 ^ 22) <> 0 Then ShStInDanger = True
        If (Flags And 2 ^ 23) <> 0 Then ShStInterdicted = True
        If (Flags And 2 ^ 24) <> 0 Then ShStInMainShip = True
        If (Flags And 2 ^ 25) <> 0 Then ShStInFighter = True
        If (Flags And 2 ^ 26) <> 0 Then ShStInSRV = True
        If (Flags And 2 ^ 27) <> 0 Then ShSTInAnalysisMode = True
        If (Flags And 2 ^ 28) <> 0 Then ShStInNightVision = True
        If (Flags And 2 ^ 29) <> 0 Then ShStAltFromRadius = True
        If (Flags And 2 ^ 30) <> 0 Then ShStFSDJump = True
        If (Flags And 2 ^ 31) <> 0 Then ShStSRVLights = True

        ' Flags2 is decoded the same way, so Flags2 = 1 marks on foot and nothing else.
        If (Flags2 And 2 ^ 0) <> 0 Then OnFoot = True
        If (Flags2 And 2 ^ 1) <> 0 Then InTaxi = True
        If (Flags2 And 2 ^ 2) <> 0 Then InMultiCrew = True
        If (Flags2 And 2 ^ 3) <> 0 Then InStation = True
        If (Flags2 And 2 ^ 4) <> 0 Then OnPlanet = True
        If (Flags2 And 2 ^ 5) <> 0 Then ADS = True
        If (Flags2 And 2 ^ 6) <> 0 Then LowOxygen = True
        If (Flags2 And 2 ^ 7) <> 0 Then LowHealth = True
        If (Flags2 And 2 ^ 8) <> 0 Then Cold = True
        If (Flags2 And 2 ^ 9) <> 0 Then Hot = True
        If (Flags2 And 2 ^ 10) <> 0 Then VeryCold = True
        If (Flags2 And 2 ^ 11) <> 0 Then VeryHot = True

        ' VB compares from left to right, so (LandingGear = True) = (Not ShSTGear) is true exactly
        ' when the stored gear state differs from the new one; stored True with new False gives
        ' True = True. PositionDisplayMode is therefore reset on each gear change, and this test
        ' has to run before LandingGear is overwritten below.
        If ShipState.LandingGear = True = Not ShSTGear Then
            PositionDisplayMode = ""
        End If
        ShipState.LegalState = CurLEG
        ShipState.Docked = ShStDocked
        ShipState.Landed = ShStLanded
        ShipState.LandingGear = ShSTGear
        ShipState.Shields = ShSTShields
        ShipState.SuperCruise = ShStSuper
        ShipState.NoFlightAssistant = ShStNoHUD
        ShipState.HardpointDeployed = ShStFSD
        ShipState.PlayerInWing = ShStWing
        ShipState.Lights = ShStLights
        ShipState.CargoScoop = ShStCScoop
        ShipState.SilentRunning = ShStSRunning
        ShipState.FuelScoop = ShStFScoop
        ShipState.SRV_Handbrake = ShStSHandB
        ShipState.SRV_InTurret = ShStSInTurr
        ShipState.SRV_UnderShip = ShStSUShip
        ShipState.SRV_DriveAssist = ShStSDriveA
        ShipState.FSD_MassLock = ShStFSDMLock
        ShipState.FSD_Charging = ShStFSDCHarge
        ShipState.FSD_CoolDown = ShStFSDCDown
        ShipState.LowFuel = ShStLowFuel
        ShipState.OverHeat = ShStOverHeat
        ShipState.PlanetNear = ShStPlOErect
        ShipState.PlayerInDanger = ShStInDanger
        ShipState.Interdicted = ShStInterdicted
        ShipState.PlayerInShip = ShStInMainShip
        ShipState.PlayerInFighter = ShStInFighter
        ShipState.PlayerInSRV = ShStInSRV
        ShipState.HUDAnalyseMode = ShSTInAnalysisMode
        ShipState.NightVision = ShStInNightVision
        ShipState.AltFromRadius = ShStAltFromRadius
        ShipState.FSD_Jump = ShStFSDJump
        ShipState.SRV_Lights = ShStSRVLights

        Current.OnFoot = OnFoot
        Current.InTaxi = InTaxi
        Current.InMultiCrew = InMultiCrew
        Current.OnPlanet = OnPlanet
        Current.InStation = InStation
        Current.AimDownSight = ADS
        Current.LowOxygen = LowOxygen
        Current.LowHealth = LowHealth
        Current.Cold = Cold
        Current.VeryCold = VeryCold
        Current.Hot = Hot
        Current.VeryHot = VeryHot

        ' During a jump, supercruise and FSD charging are cleared even when their bits are set.
        If ShipState.FSD_Jump Then
            ShipState.SuperCruise = False
            ShipState.FSD_Charging = False
        End If

        Current.Latitude = PosLAT
        Current.Longitude = PosLON
        Current.Heading = PosHead
        Current.Altitude = PosALT
        ' The near-planet bit is what the update code treats as planetary; the waiting loops in
        ' UpdateTick end when it clears.
        Current.Planetary = ShStPlOErect
        ' The file gives the radius in metres and it is kept in km, so 2500000 becomes 2500.
        Current.PlanetRadius = CDbl(PosRad / 1000)
        Current.BodyName = PlanetName
        If Not IsNothing(PlanetName) Then Current.Locationname = PlanetName

        ' In the SRV the distance moved since the last reading is added up: Get_SRV_Distance gets
        ' the changes in latitude and longitude in degrees, and its result is scaled by km per
        ' degree, 2πR/360.
        If ShStInSRV Then
            Dim distRadLong0 As Double = (2 * Math.PI * Current.PlanetRadius / 360)
            Dim distRadLat As Double = Current.SRV_LastLat - Current.Latitude
            Dim distRadLong As Double = Current.SRV_LastLong - Current.Longitude

            Current.SRV_Distance += Get_SRV_Distance(distRadLat, distRadLong) * distRadLong0

            Current.SRV_LastLat = Current.Latitude
            Current.SRV_LastLong = Current.Longitude
        End If

        ' CL_LastShipState is docked for a registered location and landed otherwise.
        If Current.Registered Then
            CL_LastShipState = CL_Docked
        Else
            CL_LastShipState = CL_Landed
        End If

        ' In supercruise away from a planet all planet data is cleared and AzObjects set to 0, so
        ' the next rebuild creates no objects; tracking stops and no map update starts.
        If ShStSuper And Not ShStPlOErect Then
            If Not HasBodyID Then
                Current.BodyID = 0
            End If
            PositionDisplayMode = ""
            Current.BodyName = ""
            Current.MarketID = Nothing
            Current.Locationname = ""
            Current.StoredID = Nothing
            AzObjects = 0
            Current.PlanetLocations = 0
            Current.PlanetMarkets = 0
            Current.PlanetClass = ""
            Current.PlanetRadius = 0
            Current.PlanetTemp = 0
            Current.GForce = 0

            MinimapTracker_Stop()
            Exit Sub
        End If

        ' The update runs on a worker thread through the delegate's BeginInvoke, so the file event
        ' returns at once; with no radius, no update starts.
        If Current.PlanetRadius <= 0 Then Current.PlanetRadius = GetPlanetRadius()
        If Current.PlanetRadius > 0 Then
            Dim t = New Action(AddressOf UpdateTick)
            t.BeginInvoke(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Makes the status message pulse between bright and dim orange. Red drops by 20 each tick from
    ''' 255 until it is 140 or less, then climbs by 20 back to 255, and green is half of red. On the
    ''' tick that turns the direction both blocks run, so 155 drops to 135 and comes back to 155
    ''' within that tick. A pending Saving flag restarts the pulse at full brightness and is cleared
    ''' here, which also ends the Saving guard in UpdateTick and UpdateObjects.
    ''' </summary>
    Private Sub Blicking_Tick(sender As Object, e As EventArgs) Handles Blicking.Tick
        If Saving Then
            Blinkcounter = &HFF
            BlinkDir = False
            Saving = False
        End If

        If Not BlinkDir Then
            Blinkcounter -= &H14
            If Blinkcounter <= &H8C Then
                BlinkDir = True
            End If
        End If

        If BlinkDir Then
            Blinkcounter += &H14
            If Blinkcounter >= 255 Then
                Blinkcounter = &HFF
                BlinkDir = False
            End If
        End If

        TXT_Info.ForeColor = Color.FromArgb(Blinkcounter, Blinkcounter / 2, 0)
    End Sub

    ''' <summary>
    ''' Handles clicks on object icons and labels. The object number comes from the control name:
    ''' the last two characters are tried first, and if they do not start with a digit the last one
    ''' is used. So "Obj12" gives 12, while "Obj5" gives "j5", which Val reads as 0, and then 5.
    ''' Numbers are 1-based, so Ar_Objects row i - 1 is used.
    ''' </summary>
    Private Sub Obj3_Click(sender As Object, e As EventArgs)
        Dim a As Control = sender
        Dim i As Long = Val(Microsoft.VisualBasic.Right(a.Name, 2))
        If i = 0 Then i = Val(Microsoft.VisualBasic.Right(a.Name, 1))
        ' The label colour set by DrawObject holds the selection state, and white means no lock.
        Dim t() As Control = Me.Controls.Find("ObjLabel" & i, True)

        ' The old destination is cleared before either branch sets a new one.
        ShipDestination.Clear_Destination()


        If t(0).ForeColor = Color.White Then
            TargetLocked = True
            TargetID = CInt(i)
            ' The name is kept so that Set_MapRange can find the target again after the object
            ' list changes.
            TargetIDName = Ar_Objects(i - 1, 3)
            ShipDestination.Mode.Manual = True

            ' A type 1 object passes its index as the second argument of the manual destination,
            ' and other types pass it as the third.
            If Ar_Objects(i - 1, 1) = 1 Then
                ShipDestination.Set_Destination_Manual(Current.StarID, Ar_Objects(i - 1, 2), 0, 0)
            Else
                ShipDestination.Set_Destination_Manual(Current.StarID, 0, Ar_Objects(i - 1, 2), 0)
            End If

            Update_Object_Distance()
        Else
            ' When a lock is already shown, the click switches the destination back to trade mode
            ' if destinations are enabled.
            If ShipDestination.Enabled Then
                ShipDestination.Mode.Trade = True
                ShipDestination.Set_Destination_Trade()
            End If
        End If

        ' Redraws at once so the label colours show the new selection.
        UpdateObjects()
    End Sub

End Class
