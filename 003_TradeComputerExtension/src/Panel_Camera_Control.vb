''' <summary>
''' Floating control strip for a separate camera form (Panel_Camera), which it keeps 20 pixels below
''' itself and centred horizontally while the strip is dragged or zoomed. While visible it sets
''' other panels' opacity to 0 and gives them back their configured opacity when hidden.
''' Picture_Button captures the camera form's window to a PNG file, plus a 100x56 thumbnail for
''' Cartography and Scan. The output path depends on the CameraPanelUsedBy string, and afterwards
''' the panel that asked for the shot is refreshed and shown again. Camera size and strip position
''' are stored in My.Settings after every zoom or drag.
''' </summary>
Public Class Panel_Camera_Control

    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If ClassicUI = True Then
            ' Setting Owner keeps this strip above whichever main form is active and minimises it
            ' together with that form.
            Me.Owner = Panel_Classic
        Else
            Me.Owner = Panel_MainUI
        End If

        Call md_Color_Panels.ChangeColor(Me)

        Panel_Info.Text = CheckLang("CAMERA") & " " & CheckLang("CONTROL")

        BTN_ZoomIn.Text = CheckLang("ZOOM IN")
        BTN_Hide.Text = CL_Hide
        BTN_ZoomOut.Text = CheckLang("ZOOM OUT")
        BTN_TakePic.Text = CheckLang("TAKE PICTURE")

        ' The header colour is set after ChangeColor, so this value wins over anything ChangeColor
        ' assigns to Panel_Info.
        Panel_Info.BackColor = VELRELIN_Color


    End Sub

#Region "Movable Panel"

    Private Sub Panel_info_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_Info.MouseDown

        ' MouseX and MouseY hold the cursor's offset inside the strip. For example, with Left at
        ' 200 and the cursor at X 250, MouseX is 50, so moving the cursor to 400 puts Left at 350.
        drag = True
        MouseX = Windows.Forms.Cursor.Position.X - Me.Left
        MouseY = Windows.Forms.Cursor.Position.Y - Me.Top

    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_Info.MouseMove

        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - MouseY
            Me.Left = Windows.Forms.Cursor.Position.X - MouseX
            ' The camera form follows 20 pixels below the strip. The centring offset is a Double,
            ' which VB rounds on assignment: a width difference of 101 gives 50.5, stored as 50.
            Panel_Camera.Top = Windows.Forms.Cursor.Position.Y - MouseY + 20
            If Me.Width <> Panel_Camera.Width Then
                Panel_Camera.Left = (Windows.Forms.Cursor.Position.X - MouseX) + (((Me.Width - Panel_Camera.Width) / 2))
            Else
                Panel_Camera.Left = Windows.Forms.Cursor.Position.X - MouseX
            End If

        End If

    End Sub

    Private Sub Panel_info_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_Info.MouseUp

        If drag Then
            drag = False
        End If

        ' Position is saved on every mouse-up on the header, including a plain click with no
        ' movement.
        Me.Refresh()
        Me.BringToFront()
        My.Settings.CamTop = Me.Top
        My.Settings.CamLeft = Me.Left
        My.Settings.Save()

    End Sub

#End Region

    Private Sub Panel_Camera_Control_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged

        ' Panels are set to opacity 0 rather than hidden, so they stay loaded and can be brought
        ' back by resetting opacity alone. Summary, cargo and waypoint panels are touched only
        ' when their Show flag is on and their Remove flag is off.
        If Me.Visible = True Then
            ObjectName.Text = CameraObject
            ObjectName.Visible = True
            ObjectName.BackColor = Color.DodgerBlue

            If ClassicUI = True Then
                Panel_Classic.Opacity = 0
            Else
                Panel_MainUI.Opacity = 0
            End If

            If Show_Summary = True Then
                If NewSummaryPanel = True Then
                    If RemoveSumBTN = False Then
                        Panel_Sum2.Opacity = 0
                    End If
                Else
                    Panel_Summary.Opacity = 0
                End If
            End If

            If Show_Cargo = True Then
                If RemoveCargoBTN = False Then
                    Panel_Cargo.Opacity = 0
                End If
            End If

            If Show_Waypoint = True Then
                If RemoveWaypointBTN = False Then
                    Panel_Waypoints.Opacity = 0
                End If
            End If
        Else
            If ClassicUI = True Then
                ' Column 6 of the Ar_DBPanel row is divided by 100 to get a 0–1 opacity, so 80
                ' gives 0.8. The row number picks the panel: 1 for the main form, 15 for summary,
                ' 3 for cargo and 7 for waypoints.
                Panel_Classic.Opacity = Ar_DBPanel(1, 6) / 100
            Else
                Panel_MainUI.Opacity = Ar_DBPanel(1, 6) / 100
            End If

            If Show_Summary = True Then
                If NewSummaryPanel = True Then
                    If RemoveSumBTN = False Then
                        Panel_Sum2.Opacity = Ar_DBPanel(15, 6) / 100
                    End If
                Else
                    Panel_Summary.Opacity = Ar_DBPanel(15, 6) / 100
                End If
            End If

            If Show_Cargo = True Then
                If RemoveCargoBTN = False Then
                    Panel_Cargo.Opacity = Ar_DBPanel(3, 6) / 100
                End If
            End If

            If Show_Waypoint = True Then
                If RemoveWaypointBTN = False Then
                    Panel_Waypoints.Opacity = Ar_DBPanel(7, 6) / 100
                End If
            End If
        End If
    End Sub

    Private Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click

        Close_Click()

        Panel_Camera.Hide()
        Me.Hide()
        ' Both star flags are cleared here, so a later Scan capture takes the body path, not the
        ' star path.
        Stars_Add = False
        Stars_Mod = False

        ' Each panel is given back its opacity only if it is currently at 0, so a panel the user
        ' never had faded keeps its current value.
        If Panel_Cartography.Opacity = 0 Then
            Panel_Cartography.Opacity = Ar_DBPanel(5, 6) / 100
        End If

        If Panel_Personal.Opacity = 0 Then
            Panel_Personal.Opacity = Ar_DBPanel(13, 6) / 100
        End If

        If Panel_Scan.Opacity = 0 Then
            Panel_Scan.Opacity = Ar_DBPanel(6, 6) / 100
        End If

        ChkEliteProcess()
        ED_Activate()

    End Sub

#Region "BUTTONS"

    Private Sub BTN_TakePic_Click(sender As Object, e As EventArgs) Handles BTN_TakePic.Click
        Call Picture_Button()
    End Sub

    Private Sub BTN_ZoomIn_Click(sender As Object, e As EventArgs) Handles BTN_ZoomIn.Click
        Call ZoomIn()
    End Sub

    Private Sub BTN_ZoomOut_Click(sender As Object, e As EventArgs) Handles BTN_ZoomOut.Click
        Call ZoomOut()
    End Sub

#End Region

#Region "SUBS/FUNCTIONS"

    Public Sub Picture_Button()

        Dim JpgToSave As String = ""
        Dim DirToSavePicture As String = ""
        Dim ThumbNailToSave As String = ""

        Call Play_Click()

        ' The name label is hidden and pending window messages are run before the capture, so the
        ' label's removal is painted before the window is grabbed.
        ObjectName.Visible = False
        System.Windows.Forms.Application.DoEvents()

        ' Cartography picks a star or a body record depending on whether the star details view is
        ' open. Both paths index Ar_CartoStars or Ar_CartoBodies by ShotID, which must already be
        ' set.
        If CameraPanelUsedBy = "Cartography" Then
            If Panel_Cartography.Panel_StarDetails.Visible = True Then
                DirToSavePicture = CartoPicsPath & Ar_DBStars(Ar_CartoStars(ShotID, 1), 2)
                JpgToSave = CartoPicsPath & Ar_DBStars(Ar_CartoStars(ShotID, 1), 2) & "\" & Ar_CartoStars(ShotID, 2) & ".png"
                ThumbNailToSave = CartoPicsPath & Ar_DBStars(Ar_CartoStars(ShotID, 1), 2) & "\" & Ar_CartoStars(ShotID, 2) & "_sml.png"
            Else
                DirToSavePicture = CartoPicsPath & Ar_CartoBodies(ShotID, 2)
                JpgToSave = CartoPicsPath & Ar_CartoBodies(ShotID, 2) & "\" & Ar_CartoBodies(ShotID, 3) & ".png"
                ThumbNailToSave = CartoPicsPath & Ar_CartoBodies(ShotID, 2) & "\" & Ar_CartoBodies(ShotID, 3) & "_sml.png"
            End If
            MarketID_UR = ShotID 'We Use This Var To Store the StarID
            DirToSavePicture = Replace(DirToSavePicture, "*", "")   'Delete Wrong Char For The OS Naming of the systeme
            JpgToSave = Replace(JpgToSave, "*", "")
            ThumbNailToSave = Replace(ThumbNailToSave, "*", "")
        End If

        ' Scan and ScanProtocol use the same layout as Cartography, but Stars_Add, not the details
        ' view, chooses the star path.
        If CameraPanelUsedBy = "Scan" Or CameraPanelUsedBy = "ScanProtocol" Then
            If Stars_Add = True Then
                DirToSavePicture = CartoPicsPath & Ar_DBStars(Ar_CartoStars(ShotID, 1), 2)
                JpgToSave = CartoPicsPath & Ar_DBStars(Ar_CartoStars(ShotID, 1), 2) & "\" & Ar_CartoStars(ShotID, 2) & ".png"
                ThumbNailToSave = CartoPicsPath & Ar_DBStars(Ar_CartoStars(ShotID, 1), 2) & "\" & Ar_CartoStars(ShotID, 2) & "_sml.png"
            Else
                DirToSavePicture = CartoPicsPath & Ar_CartoBodies(ShotID, 2)
                JpgToSave = CartoPicsPath & Ar_CartoBodies(ShotID, 2) & "\" & Ar_CartoBodies(ShotID, 3) & ".png"
                ThumbNailToSave = CartoPicsPath & Ar_CartoBodies(ShotID, 2) & "\" & Ar_CartoBodies(ShotID, 3) & "_sml.png"
            End If
            MarketID_UR = ShotID 'We Use This Var To Store the StarID
            DirToSavePicture = Replace(DirToSavePicture, "*", "")   'Delete Wrong Char For The OS Naming of the systeme
            JpgToSave = Replace(JpgToSave, "*", "")
            ThumbNailToSave = Replace(ThumbNailToSave, "*", "")
        End If

        If CameraPanelUsedBy = "Crew" Then
            DirToSavePicture = AppPath & "\CREW"
            ' An ID above AzCrew takes the name typed in the text box; otherwise the stored crew
            ' name is used. Spaces are removed either way, so "John Doe" saves as JohnDoe.png.
            If Panel_Personal.Crew_SelectedID > AzCrew Then
                JpgToSave = AppPath & "\CREW\" & Replace(Panel_Personal.TXT_CrewName.Text, " ", "") & ".png"
            Else
                JpgToSave = AppPath & "\CREW\" & Replace(Ar_Crew(Panel_Personal.Crew_SelectedID, 1), " ", "") & ".png"
            End If
            ThumbNailToSave = ""
        End If

        If CameraPanelUsedBy = "CarrierCrew" Then
            DirToSavePicture = AppPath & "\CREW"
            JpgToSave = AppPath & "\CREW\" & Replace(CameraObject, " ", "") & ".png"
            ThumbNailToSave = ""
        End If

        If CameraPanelUsedBy = "Ship" Then
            DirToSavePicture = Player.Folder & "\SHIPS"
            ' The ship file name joins the ship ID and the upper-cased type without spaces, for
            ' example ID3_COBRAMKIII.png.
            JpgToSave = Player.Folder & "\SHIPS\ID" & Panel_Personal.ShipID_selected & "_" & Replace(UCase(Panel_Personal.ShipType_selected), " ", "") & ".png"
            ThumbNailToSave = ""
        End If

        If CameraPanelUsedBy = "FleetCarrier" Then
            DirToSavePicture = Player.Folder & "\SHIPS"
            JpgToSave = Player.Folder & "\SHIPS\" & Stats.CarrierID & ".png"
            ThumbNailToSave = ""
        End If


        ' CameraPanelUsedBy has to be one of the six values handled above; any other value leaves
        ' these paths as empty strings.
        If Not System.IO.Directory.Exists(DirToSavePicture) Then
            System.IO.Directory.CreateDirectory(DirToSavePicture)
        End If

        ' The camera form is activated before capture so its window is on top when its handle is
        ' grabbed.
        Panel_Camera.Activate()
        Dim CamScreenShot As Bitmap
        CamScreenShot = RalmedexPerformanceMonitor.ScreenCapturer.Capture(Panel_Camera.Handle)

        ' Delete The Old One If Exists
        If System.IO.File.Exists(JpgToSave) Then
            System.IO.File.Delete(JpgToSave)
        End If
        ' Wait For The File To Be Deleted
        While System.IO.File.Exists(JpgToSave)
            Windows.Forms.Application.DoEvents()
        End While

        ' Backslashes are turned into the platform's directory separator before saving.
        CamScreenShot.Save(JpgToSave.Replace("\"c, IO.Path.DirectorySeparatorChar))

        If CameraPanelUsedBy = "Cartography" Or CameraPanelUsedBy = "Scan" Or CameraPanelUsedBy = "ScanProtocol" Then
            ' Delete the old One If Exists
            If System.IO.File.Exists(ThumbNailToSave) Then
                System.IO.File.Delete(ThumbNailToSave)
            End If
            ' Wait For The File To Be Deleted
            While System.IO.File.Exists(ThumbNailToSave)
                Windows.Forms.Application.DoEvents()
            End While
            ' Then Save The New one

            CamScreenShot = CamScreenShot.GetThumbnailImage(100, 56, Nothing, New IntPtr)
            CamScreenShot.Save(ThumbNailToSave.Replace("\"c, IO.Path.DirectorySeparatorChar))
        End If

        Stars_Add = False
        Me.Hide()
        Panel_Camera.Hide()

        'Need To Up Date My Summary If We Are Selecting A Station From Cartography
        If CameraPanelUsedBy = "Cartography" Then
            ' Cartography is redrawn and the summary panel updated so the new picture appears at
            ' once.
            Call Panel_Cartography.Show_SystemData()

            If Panel_Cartography.Opacity = 0 Then
                Panel_Cartography.Opacity = Ar_DBPanel(5, 6) / 100
            End If

            If NewSummaryPanel = True Then
                Panel_Sum2.UpdateSummaryData()
            Else
                Panel_Summary.UpdateSummaryData()
            End If
        End If

        If CameraPanelUsedBy = "ScanProtocol" Or (CameraPanelUsedBy = "Scan" And Auto_ScanProtocol = True) Then
            Call Panel_Scan.Show_Object()

            If Panel_Scan.Opacity = 0 Then
                Panel_Scan.Opacity = Ar_DBPanel(6, 6) / 100
            End If

            If NewSummaryPanel = True Then
                Panel_Sum2.UpdateSummaryData()
            Else
                Panel_Summary.UpdateSummaryData()
            End If
        End If

        If CameraPanelUsedBy = "Crew" Then
            ' Copies are made with New Bitmap because CamScreenShot is disposed at the end of this
            ' method.
            Panel_Personal.PIC_CrewPhoto.Image = New Bitmap(CamScreenShot)

            ' Find returns matches by exact name among direct children only. Element 0 is taken,
            ' so a PictureBox named PIC_Crew plus the selected ID must exist there.
            DirectCast(Panel_Personal.FRM_HiredCrew.Controls.Find("PIC_Crew" & Panel_Personal.Crew_SelectedID, False)(0), PictureBox).Image = New Bitmap(CamScreenShot)

            If Panel_Personal.Opacity = 0 Then
                Panel_Personal.Opacity = Ar_DBPanel(13, 6) / 100
            End If

        End If
        If CameraPanelUsedBy = "CarrierCrew" Or CameraPanelUsedBy = "FleetCarrier" Then
            Panel_Personal.Show_FleetCarrier()
            If Panel_Personal.Opacity = 0 Then
                Panel_Personal.Opacity = Ar_DBPanel(13, 6) / 100
            End If
        End If

        If CameraPanelUsedBy = "Ship" Then
            Panel_Personal.Show_HangarList()
            If Panel_Personal.Opacity = 0 Then
                Panel_Personal.Opacity = Ar_DBPanel(13, 6) / 100
            End If
        End If

        ' The minimap is restored only if it has been loaded, is visible and was faded to 0.
        If PanelState.Minimap_Loaded = True Then
            If Panel_Minimap.Visible = True Then
                If Panel_Minimap.Opacity = 0 Then
                    Panel_Minimap.Opacity = Ar_DBPanel(16, 6) / 100
                End If
            End If
        End If

        CamScreenShot.Dispose()
        GC.Collect()

    End Sub

    Public Sub ZoomIn()

        Call Play_Click()

        With Panel_Camera
            ' Each zoom-in step shrinks the view by 100x56. Width and height are clamped
            ' separately to 300 and 158, so 400x214 becomes 300x158, and a further step stays at
            ' 300x158.
            .Width -= 100
            .Height -= 56
        End With

        If Panel_Camera.Width < 300 Then
            Panel_Camera.Width = 300
        End If
        If Panel_Camera.Height < 158 Then
            Panel_Camera.Height = 158
        End If
        ' The camera form is centred again under the strip after resizing, using the same rounding
        ' as during a drag.
        If Me.Width <> Panel_Camera.Width Then
            Panel_Camera.Left = Me.Left + ((Me.Width - Panel_Camera.Width) / 2)
        Else
            Panel_Camera.Left = Me.Left
        End If

        Panel_Camera.Refresh()

        ' The new size is saved so the next session starts at this zoom level.
        My.Settings.CamWidth = Panel_Camera.Width
        My.Settings.CamHeight = Panel_Camera.Height
        My.Settings.Save()

    End Sub

    Public Sub ZoomOut()

        Call Play_Click()

        ' The view grows only if both new dimensions stay strictly below the screen size. On a
        ' 1920-wide screen, a width of 1900 does not grow, and neither does the height.
        If (Panel_Camera.Width + 100) < ScreenSize.Width And (Panel_Camera.Height + 56) < ScreenSize.Height Then
            With Panel_Camera
                .Width += 100
                .Height += 56
            End With
        End If

        If Me.Width <> Panel_Camera.Width Then
            Panel_Camera.Left = Me.Left + ((Me.Width - Panel_Camera.Width) / 2)
        Else
            Panel_Camera.Left = Me.Left
        End If

        Panel_Camera.Refresh()

        My.Settings.CamWidth = Panel_Camera.Width
        My.Settings.CamHeight = Panel_Camera.Height
        My.Settings.Save()

    End Sub

#End Region

End Class
