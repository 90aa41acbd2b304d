' Picks the player's heading icon, handles mouse-wheel zoom, and paints the map panel and the
' border of the zoom-level label. A wheel event changes the zoom level within 1 to 9 and clears
' any selected location. It then rebuilds the display in a fixed order: zoom value, cleared map,
' player marker, location markers, then a forced repaint. Each repaint of the map panel draws the
' grid. When a target is set on the player's current body, the repaint also draws a flight path
' between the centres of the player icon and the target's location icon. The shared UpdateMap flag
' stops a wheel-driven rebuild from starting while it is set.
Option Explicit On
Option Infer Off

Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Drawing.Drawing2D

Partial Public Class Panel_Map
    Inherits System.Windows.Forms.Form

#Region "Map - Assign Color"
    ''' <summary>
    ''' Maps Current.Bearing to one of 72 icons in 5-degree steps. The suffix is the bearing rounded
    ''' to a multiple of 5, with negative bearings wrapped to 360 plus the bearing, so -5 gives
    ''' Icon_355. Neighbouring ranges overlap by one degree and every If runs, so the last matching
    ''' test wins. For example, 2.5 first matches Icon_000 and is then replaced by Icon_005, and 7.5
    ''' ends on Icon_010. The net bands are: Icon_000 for -2 to 2 inclusive, Icon_005 for above 2 up
    ''' to 7, and Icon_355 for -7 up to but not including -2.
    ''' </summary>
    Public Function Get_PlayerDir() As Bitmap
        Dim PlayerDir As Double = Current.Bearing
        Dim PlayerBMP As Bitmap = Nothing
        ' Later tests override this one where the ranges overlap, so reordering the blocks would
        ' move the band edges.
        If PlayerDir > -3 And PlayerDir < 3 Then
            PlayerBMP = My.Resources.Icon_000   'N
        End If
        If PlayerDir > -8 And PlayerDir < -2 Then
            PlayerBMP = My.Resources.Icon_355
        End If
        If PlayerDir > -13 And PlayerDir < -7 Then
            PlayerBMP = My.Resources.Icon_350
        End If
        If PlayerDir > -18 And PlayerDir < -12 Then
            PlayerBMP = My.Resources.Icon_345
        End If
        If PlayerDir > -23 And PlayerDir < -17 Then
            PlayerBMP = My.Resources.Icon_340
        End If
        If PlayerDir > -28 And PlayerDir < -22 Then
            PlayerBMP = My.Resources.Icon_335
        End If
        If PlayerDir > -33 And PlayerDir < -27 Then
            PlayerBMP = My.Resources.Icon_330
        End If
        If PlayerDir > -38 And PlayerDir < -32 Then
            PlayerBMP = My.Resources.Icon_325
        End If
        If PlayerDir > -43 And PlayerDir < -37 Then
            PlayerBMP = My.Resources.Icon_320
        End If
        If PlayerDir > -48 And PlayerDir < -42 Then
            PlayerBMP = My.Resources.Icon_315
        End If
        If PlayerDir > -53 And PlayerDir < -47 Then
            PlayerBMP = My.Resources.Icon_310
        End If
        If PlayerDir > -58 And PlayerDir < -52 Then
            PlayerBMP = My.Resources.Icon_305
        End If
        If PlayerDir > -63 And PlayerDir < -57 Then
            PlayerBMP = My.Resources.Icon_300
        End If
        If PlayerDir > -68 And PlayerDir < -62 Then
            PlayerBMP = My.Resources.Icon_295
        End If
        If PlayerDir > -73 And PlayerDir < -67 Then
            PlayerBMP = My.Resources.Icon_290
        End If
        If PlayerDir > -78 And PlayerDir < -72 Then
            PlayerBMP = My.Resources.Icon_285
        End If
        If PlayerDir > -83 And PlayerDir < -77 Then
            PlayerBMP = My.Resources.Icon_280
        End If
        If PlayerDir > -88 And PlayerDir < -82 Then
            PlayerBMP = My.Resources.Icon_275
        End If
        If PlayerDir > -93 And PlayerDir < -87 Then
            PlayerBMP = My.Resources.Icon_270
        End If
        If PlayerDir > -98 And PlayerDir < -92 Then
            PlayerBMP = My.Resources.Icon_265
        End If
        If PlayerDir > -103 And PlayerDir < -97 Then
            PlayerBMP = My.Resources.Icon_260
        End If
        If PlayerDir > -108 And PlayerDir < -102 Then
            PlayerBMP = My.Resources.Icon_255
        End If
        If PlayerDir > -113 And PlayerDir < -107 Then
            PlayerBMP = My.Resources.Icon_250
        End If
        If PlayerDir > -118 And PlayerDir < -112 Then
            PlayerBMP = My.Resources.Icon_245
        End If
        If PlayerDir > -123 And PlayerDir < -117 Then
            PlayerBMP = My.Resources.Icon_240
        End If
        If PlayerDir > -128 And PlayerDir < -122 Then
            PlayerBMP = My.Resources.Icon_235
        End If
        If PlayerDir > -133 And PlayerDir < -127 Then
            PlayerBMP = My.Resources.Icon_230
        End If
        If PlayerDir > -138 And PlayerDir < -132 Then
            PlayerBMP = My.Resources.Icon_225
        End If
        If PlayerDir > -143 And PlayerDir < -137 Then
            PlayerBMP = My.Resources.Icon_220
        End If
        If PlayerDir > -148 And PlayerDir < -142 Then
            PlayerBMP = My.Resources.Icon_215
        End If
        If PlayerDir > -153 And PlayerDir < -147 Then
            PlayerBMP = My.Resources.Icon_210
        End If
        If PlayerDir > -158 And PlayerDir < -152 Then
            PlayerBMP = My.Resources.Icon_205
        End If
        If PlayerDir > -163 And PlayerDir < -157 Then
            PlayerBMP = My.Resources.Icon_200
        End If
        If PlayerDir > -168 And PlayerDir < -162 Then
            PlayerBMP = My.Resources.Icon_195
        End If
        If PlayerDir > -173 And PlayerDir < -167 Then
            PlayerBMP = My.Resources.Icon_190
        End If
        If PlayerDir > -178 And PlayerDir < -172 Then
            PlayerBMP = My.Resources.Icon_185
        End If
        ' Any value below -177, including values below -180, gives Icon_180; exactly -177 stays on
        ' Icon_185 from the test above.
        If PlayerDir < -177 Then
            PlayerBMP = My.Resources.Icon_180
        End If
        If PlayerDir < 8 And PlayerDir > 2 Then
            PlayerBMP = My.Resources.Icon_005
        End If
        If PlayerDir < 13 And PlayerDir > 7 Then
            PlayerBMP = My.Resources.Icon_010
        End If
        If PlayerDir < 18 And PlayerDir > 12 Then
            PlayerBMP = My.Resources.Icon_015
        End If
        If PlayerDir < 23 And PlayerDir > 17 Then
            PlayerBMP = My.Resources.Icon_020
        End If
        If PlayerDir < 28 And PlayerDir > 22 Then
            PlayerBMP = My.Resources.Icon_025
        End If
        If PlayerDir < 33 And PlayerDir > 27 Then
            PlayerBMP = My.Resources.Icon_030
        End If
        If PlayerDir < 38 And PlayerDir > 32 Then
            PlayerBMP = My.Resources.Icon_035
        End If
        If PlayerDir < 43 And PlayerDir > 37 Then
            PlayerBMP = My.Resources.Icon_040
        End If
        If PlayerDir < 48 And PlayerDir > 42 Then
            PlayerBMP = My.Resources.Icon_045
        End If
        If PlayerDir < 53 And PlayerDir > 47 Then
            PlayerBMP = My.Resources.Icon_050
        End If
        If PlayerDir < 58 And PlayerDir > 52 Then
            PlayerBMP = My.Resources.Icon_055
        End If
        If PlayerDir < 63 And PlayerDir > 57 Then
            PlayerBMP = My.Resources.Icon_060
        End If
        If PlayerDir < 68 And PlayerDir > 62 Then
            PlayerBMP = My.Resources.Icon_065
        End If
        If PlayerDir < 73 And PlayerDir > 67 Then
            PlayerBMP = My.Resources.Icon_070
        End If
        If PlayerDir < 78 And PlayerDir > 72 Then
            PlayerBMP = My.Resources.Icon_075
        End If
        If PlayerDir < 83 And PlayerDir > 77 Then
            PlayerBMP = My.Resources.Icon_080
        End If
        If PlayerDir < 88 And PlayerDir > 82 Then
            PlayerBMP = My.Resources.Icon_085
        End If
        If PlayerDir < 93 And PlayerDir > 87 Then
            PlayerBMP = My.Resources.Icon_090
        End If
        If PlayerDir < 98 And PlayerDir > 92 Then
            PlayerBMP = My.Resources.Icon_095
        End If
        If PlayerDir < 103 And PlayerDir > 97 Then
            PlayerBMP = My.Resources.Icon_100
        End If
        If PlayerDir < 108 And PlayerDir > 102 Then
            PlayerBMP = My.Resources.Icon_105
        End If
        If PlayerDir < 113 And PlayerDir > 107 Then
            PlayerBMP = My.Resources.Icon_110
        End If
        If PlayerDir < 118 And PlayerDir > 112 Then
            PlayerBMP = My.Resources.Icon_115
        End If
        If PlayerDir < 123 And PlayerDir > 117 Then
            PlayerBMP = My.Resources.Icon_120
        End If
        If PlayerDir < 128 And PlayerDir > 122 Then
            PlayerBMP = My.Resources.Icon_125
        End If
        If PlayerDir < 133 And PlayerDir > 127 Then
            PlayerBMP = My.Resources.Icon_130
        End If
        If PlayerDir < 138 And PlayerDir > 132 Then
            PlayerBMP = My.Resources.Icon_135
        End If
        If PlayerDir < 143 And PlayerDir > 137 Then
            PlayerBMP = My.Resources.Icon_140
        End If
        If PlayerDir < 148 And PlayerDir > 142 Then
            PlayerBMP = My.Resources.Icon_145
        End If
        If PlayerDir < 153 And PlayerDir > 147 Then
            PlayerBMP = My.Resources.Icon_150
        End If
        If PlayerDir < 158 And PlayerDir > 152 Then
            PlayerBMP = My.Resources.Icon_155
        End If
        If PlayerDir < 163 And PlayerDir > 157 Then
            PlayerBMP = My.Resources.Icon_160
        End If
        If PlayerDir < 168 And PlayerDir > 162 Then
            PlayerBMP = My.Resources.Icon_165
        End If
        If PlayerDir < 173 And PlayerDir > 167 Then
            PlayerBMP = My.Resources.Icon_170
        End If
        If PlayerDir < 178 And PlayerDir > 172 Then
            PlayerBMP = My.Resources.Icon_175
        End If
        ' Values above 177 also give Icon_180, so both ends of the range meet on the same icon,
        ' and exactly 177 stays on Icon_175.
        If PlayerDir > 177 Then
            PlayerBMP = My.Resources.Icon_180
        End If
        ' Every finite or infinite Double matches at least one test, so Nothing is returned only
        ' for NaN.
        Return PlayerBMP
    End Function

    Private Sub Panel_MapZoom_MouseWheel(sender As Object, e As MouseEventArgs) Handles Panel_MapDisplay.MouseWheel, Panel_Zoom.MouseWheel
        ' While UpdateMap is True, wheel events are ignored; every path that sets it also resets
        ' it to False before leaving.
        If Not UpdateMap Then
            UpdateMap = True
            If e.Delta > 0 Then 'MOUSE SCROLL UP
                ' Zoom stays within 1 to 9; at a limit the flag is reset and nothing is redrawn,
                ' so scrolling up at level 9 does nothing.
                If Map_ZoomLevel + 1 > 9 Then UpdateMap = False : Exit Sub
                Map_ZoomLevel += 1
            End If : If e.Delta < 0 Then 'MOUSE SCROLL DOWN
                If Map_ZoomLevel - 1 < 1 Then UpdateMap = False : Exit Sub
                Map_ZoomLevel -= 1
            End If
            ' Zooming drops any location selection, and the five buttons follow LocSelected, so
            ' all of them are hidden.
            LocSelected = False
            Panel_LocationInfo.Visible = False          'Toggle info panel visibility
            BTN_Bookmark.Visible = LocSelected
            BTN_Close.Visible = LocSelected
            BTN_Delete.Visible = LocSelected
            BTN_Destination.Visible = LocSelected
            BTN_Notes.Visible = LocSelected

            ' Clearing must come before the player and location updates so their markers land on a
            ' fresh map. Refresh then repaints the panel immediately, which runs
            ' Panel_MapDisplay_Paint to redraw the grid and flight path.
            Update_ZoomLevel()
            Clear_MapDisplay()              'Draw grid and clear any markers/icons
            Update_MapDisplayPlayer()       'Update Player position
            Update_MapDisplayLocations()    'Update Locations positions
            Panel_MapDisplay.Refresh()      'Refresh draw
            UpdateMap = False
        End If
    End Sub

    Private Sub Value_ZoomLevel_Paint(sender As Object, e As PaintEventArgs) Handles Value_ZoomLevel.Paint
        ' Draws a one-pixel solid border around the label's client area in VELRELIN_Color each
        ' time the label paints.
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Panel_MapDisplay_Paint(sender As Object, e As PaintEventArgs) Handles Panel_MapDisplay.Paint
        ' The grid is redrawn on every paint because drawing done in a Paint handler is not kept
        ' between repaints.
        Update_MapDisplayGrid(e.Graphics)
        ' A negative TargetID means no target is set, so only the grid is drawn.
        If TargetID >= 0 Then
            Dim TargetBody As Integer
            ' Column 1 of Ar_Objects selects the source table: 1 means Ar_DBRegMarkets and any
            ' other value means Ar_DBStore. Column 2 gives the row in that table, and column 5 of
            ' that row is the body compared with Current.BodyID.
            If Ar_Objects(TargetID, 1) = 1 Then
                TargetBody = Ar_DBRegMarkets(Ar_Objects(TargetID, 2), 5)
            Else
                TargetBody = Ar_DBStore(Ar_Objects(TargetID, 2), 5)
            End If
            ' The path is drawn only when the target lies on the same body as the player.
            If TargetBody = Current.BodyID Then
                Dim copies As Control() = Panel_MapDisplay.Controls.Find("Player_Icon", False)  'Get player icon markers
                ' The + binds tighter than &, so a TargetID of 4 looks up "Loc_Icon5"; location
                ' icon names are one higher than TargetID.
                Dim locations As Control() = Panel_MapDisplay.Controls.Find("Loc_Icon" & TargetID + 1, False)  'Get locations icons markers
                ' Find searches only the panel's direct children, so if either icon is not found
                ' there, no path is drawn.
                If copies.Count > 0 And locations.Count > 0 Then
                    ' Each centre is Left plus half the Width. The / yields a Double, and
                    ' assigning it to an Integer rounds halves to even: Left 100 with Width 15
                    ' gives 107.5, which becomes 108, while Width 13 gives 106.5, which becomes
                    ' 106.
                    Dim Xs As Integer = copies(0).Left + (copies(0).Width / 2)
                    Dim Ys As Integer = copies(0).Top + (copies(0).Height / 2)
                    Dim Xe As Integer = locations(0).Left + (locations(0).Width / 2)
                    Dim Ye As Integer = locations(0).Top + (locations(0).Height / 2)
                    ' The path is drawn on the same Graphics after the grid so it appears above
                    ' the grid lines; the icon controls themselves paint over the panel's own
                    ' drawing.
                    Draw_FlightPath(e.Graphics, CSng(Xs), CSng(Ys), CSng(Xe), CSng(Ye))
                End If
            End If
        End If
    End Sub
#End Region

End Class
