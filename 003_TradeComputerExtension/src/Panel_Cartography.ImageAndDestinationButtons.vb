' Scroll bars, image-data buttons, set-destination buttons and the exploration-value label of the
' cartography form. A selection is read as row IDSelected - 1 of Ar_SystemData, whose column 1
' indexes the star or body tables and whose column 7 gives the camera object. Image buttons fill
' shared fields before opening Panel_Camera. Destination buttons hand a star ID to
' ShipDestination.
Imports System.Data.SQLite

Partial Public Class Panel_Cartography
    Inherits Form

    ' SYSTEM BAR SCROLLING
    Private Sub SB_SystemY_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles SB_SystemY.Scroll
        ' Show_System runs only when the value really changed, so repeated events at the same
        ' position do not redraw.
        If ScrolY <> SB_SystemY.Value Then
            ScrolY = SB_SystemY.Value
            Show_System()
        End If
    End Sub
    Private Sub SB_SystemX_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles SB_SystemX.Scroll
        If ScrolX <> SB_SystemX.Value Then
            ScrolX = SB_SystemX.Value
            Show_System()
        End If
    End Sub

    ' BUTTONS - IMAGE DATA
    Private Sub BTN_ImageData_Click(sender As Object, e As EventArgs) Handles BTN_StarImageData.Click, BTN_PlanetImageData.Click
        ' The minimap and this form are hidden by setting Opacity to 0, not by closing them.
        If Panel_Minimap.Visible = True Then Panel_Minimap.Opacity = 0
        If EveRep.Scan = True Then Panel_EventReporter.EventBar(CheckLang("REMOVE HUD SHIFT+ALT+CTRL+G"), 3, 0, 1000)

        ' ShotID, CameraObject and CameraPanelUsedBy are all set before Panel_Camera.Show is
        ' called.
        ShotID = Ar_SystemData(IDSelected - 1, 1)
        CameraObject = Ar_SystemData(IDSelected - 1, 7)
        Opacity = 0
        CameraPanelUsedBy = "Cartography"
        Panel_Camera.Show()
    End Sub

    Private Sub BTN_ImageData_MouseLeave(sender As Object, e As EventArgs) Handles BTN_StarImageData.MouseLeave, BTN_PlanetImageData.MouseLeave
        Button_Dehighlight(sender)
    End Sub
    Private Sub BTN_ImageData_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_StarImageData.MouseMove, BTN_PlanetImageData.MouseMove
        Button_Highlight(sender)
    End Sub

    ' BUTTONS - SET DESTINATION
    Private Sub BTN_Destination_Click(sender As Object, e As EventArgs) Handles BTN_StarSetDestination.Click, BTN_PlanetSetDestination.Click
        ' An IDSelected of 0 means nothing is selected, and it would also index row -1.
        If IDSelected = 0 Then Exit Sub
        ' DENY IF CURRENT IS ALREADY THE DESTINATION (AVOID RESETTING USEFUL INFO)
        If Panel_StarDetails.Visible = True Then
            ' When the star panel is visible the star table is used, otherwise the body table.
            ' Column 1 of that row is a star ID, compared with the current star and the existing
            ' destination.
            If Ar_CartoStars(Ar_SystemData(IDSelected - 1, 1), 1) = Current.StarID Or Ar_CartoStars(Ar_SystemData(IDSelected - 1, 1), 1) = ShipDestination.Destination.StarID Then Exit Sub
        Else
            If Ar_CartoBodies(Ar_SystemData(IDSelected - 1, 1), 1) = Current.StarID Or Ar_CartoBodies(Ar_SystemData(IDSelected - 1, 1), 1) = ShipDestination.Destination.StarID Then Exit Sub
        End If

        Play_Click()
        Button_Dehighlight(sender)

        ' Manual mode is set before the destination is passed, with the three trailing arguments
        ' as 0.
        ShipDestination.Mode.Manual = True
        If Panel_StarDetails.Visible = True Then
            Call ShipDestination.Set_Destination_Manual(Ar_CartoStars(Ar_SystemData(IDSelected - 1, 1), 1), 0, 0, 0)
        Else
            Call ShipDestination.Set_Destination_Manual(Ar_CartoBodies(Ar_SystemData(IDSelected - 1, 1), 1), 0, 0, 0)
        End If
    End Sub
    Private Sub BTN_Destination_MouseLeave(sender As Object, e As EventArgs) Handles BTN_StarSetDestination.MouseLeave, BTN_PlanetSetDestination.MouseLeave
        Button_Dehighlight(sender)
    End Sub
    Private Sub BTN_Destination_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_StarSetDestination.MouseMove, BTN_PlanetSetDestination.MouseMove
        Button_Highlight(sender)
    End Sub

    ' RESET VALUE
    Private Sub TXT_ExploreDataValue_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles TXT_ExploreDataValue.DoubleClick
        Play_Click()
        ' The value is zeroed, shown again and saved, so 12500 becomes "SELL PRICE: 0 CR." (with
        ' "#,##0", 1234567 shows as "1,234,567").
        Player.ExplorationData = 0
        TXT_ExploreDataValue.Text = CheckLang("SELL PRICE") & ": " & Format(Player.ExplorationData, "#,##0") & " CR."
        Save_Player_Data()
    End Sub
End Class
