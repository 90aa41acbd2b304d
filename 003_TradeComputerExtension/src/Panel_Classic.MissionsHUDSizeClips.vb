' Part of the classic panel form that releases its global hot keys, shows and toggles the missions
' panel, switches the position and destination HUD panels between three heights, and copies system
' or station names to the clipboard. HUD_Size holds the current size as -1, 0 or 1; the three size
' click handlers and ChangeHUDSize set it, recompute the panel layout, refresh the size selectors
' so HUD_Size_Paint moves the highlight border, refresh the data and save the config. Most click
' handlers first check ManualFocus and ManualOverride; when manual focus is on without override
' they only call ED_Activate and change nothing. The layout grows the panels downward when
' Ar_DBPanel(1, 4) lies in the upper half of the screen and upward otherwise.
Partial Public Class Panel_Classic
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public Sub Unregister_HotKeys()
        ' Each call releases the hot key with that ID on this form's window handle, covering IDs 1
        ' to 48. Only EntryPointNotFoundException is caught, so a missing native entry point ends
        ' the method quietly while any other exception still reaches the caller.
        Try
        UnregisterHotKey(Me.Handle, 1)
        UnregisterHotKey(Me.Handle, 2)
        UnregisterHotKey(Me.Handle, 3)
        UnregisterHotKey(Me.Handle, 4)
        UnregisterHotKey(Me.Handle, 5)
        UnregisterHotKey(Me.Handle, 6)
        UnregisterHotKey(Me.Handle, 7)
        UnregisterHotKey(Me.Handle, 8)
        UnregisterHotKey(Me.Handle, 9)
        UnregisterHotKey(Me.Handle, 10)
        UnregisterHotKey(Me.Handle, 11)
        UnregisterHotKey(Me.Handle, 12)
        UnregisterHotKey(Me.Handle, 13)
        UnregisterHotKey(Me.Handle, 14)
        UnregisterHotKey(Me.Handle, 15)
        UnregisterHotKey(Me.Handle, 16)
        UnregisterHotKey(Me.Handle, 17)
        UnregisterHotKey(Me.Handle, 18)
        UnregisterHotKey(Me.Handle, 19)

        UnregisterHotKey(Me.Handle, 20)
        UnregisterHotKey(Me.Handle, 21)
        UnregisterHotKey(Me.Handle, 22)
        UnregisterHotKey(Me.Handle, 23)
        UnregisterHotKey(Me.Handle, 24)
        UnregisterHotKey(Me.Handle, 25)
        UnregisterHotKey(Me.Handle, 26)
        UnregisterHotKey(Me.Handle, 27)
        UnregisterHotKey(Me.Handle, 28)
        UnregisterHotKey(Me.Handle, 29)

        UnregisterHotKey(Me.Handle, 30)
        UnregisterHotKey(Me.Handle, 31)
        UnregisterHotKey(Me.Handle, 32)
        UnregisterHotKey(Me.Handle, 33)
        UnregisterHotKey(Me.Handle, 34)
        UnregisterHotKey(Me.Handle, 35)
        UnregisterHotKey(Me.Handle, 36)
        UnregisterHotKey(Me.Handle, 37)
        UnregisterHotKey(Me.Handle, 38)
        UnregisterHotKey(Me.Handle, 39)

        UnregisterHotKey(Me.Handle, 40)
        UnregisterHotKey(Me.Handle, 41)
        UnregisterHotKey(Me.Handle, 42)
        UnregisterHotKey(Me.Handle, 43)
        UnregisterHotKey(Me.Handle, 44)
        UnregisterHotKey(Me.Handle, 45)
        UnregisterHotKey(Me.Handle, 46)
        UnregisterHotKey(Me.Handle, 47)
        UnregisterHotKey(Me.Handle, 48)
        Catch ex As EntryPointNotFoundException
        End Try
    End Sub

    ''' <summary>
    ''' The missions button and its two border lines are shown only when AzMissions is above zero
    ''' and the destination filter has missions on. With AzMissions = 3 the caption becomes
    ''' CL_Missions &amp; " [3]". In every other case all three controls are hidden.
    ''' </summary>
    Public Sub Check_Missions_ClassicUI()
        If AzMissions > 0 Then
            If ShipDestination.Filter.Missions = True Then
                BTN_Missions.Text = CL_Missions & " [" & CStr(AzMissions) & "]"
                BTN_Missions.Visible = True
                BTN_Missions_BotLine.Visible = True
                BTN_Missions_TopLine.Visible = True
            Else
                BTN_Missions.Visible = False
                BTN_Missions_BotLine.Visible = False
                BTN_Missions_TopLine.Visible = False
            End If
        Else
            BTN_Missions.Visible = False
            BTN_Missions_BotLine.Visible = False
            BTN_Missions_TopLine.Visible = False
        End If
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Toggles the missions panel: if it is open it fades out and hides; otherwise it plays the
    ''' click sound and shows it.
    ''' </summary>
    Private Sub BTN_Missions_Click(sender As Object, e As EventArgs) Handles BTN_Missions.Click
        If Panel_Missions.Visible = True Then
            ' These calls run before the fade starts, so their effects happen before the panel
            ' disappears.
            Close_Click()
            ChkEliteProcess()
            ED_Activate()
            ' The counter runs 100, 95, ..., 0, which is 21 steps of opacity from 1.0 down to 0.
            ' The loop blocks the UI thread, so each Refresh is what makes every step visible.
            Dim i As Integer = 100
            Do While i >= 0
                Panel_Missions.Opacity = i / 100
                Panel_Missions.Refresh()
                i -= 5
            Loop
            ' Opacity is put back to 1 after hiding, so the next Show displays the panel fully
            ' opaque rather than invisible.
            Panel_Missions.Hide()
            ' The highlight stays on while the panel is open because the MouseLeave handler skips
            ' dehighlighting then; it is removed here when the panel closes.
            Button_Dehighlight(BTN_Missions)
            Panel_Missions.Opacity = 1
        Else
            Play_Click()
            Panel_Missions.Show()
        End If
        Me.Refresh()
    End Sub

    Private Sub BTN_Missions_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Missions.MouseMove
        ' Highlights only when the background is not already VELRELIN_Color, so repeated mouse
        ' moves over a highlighted button do not highlight it again.
        If BTN_Missions.BackColor <> VELRELIN_Color Then
            Button_Highlight(sender)
        End If
    End Sub

    Private Sub BTN_Missions_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Missions.MouseLeave
        ' While the missions panel is open the button keeps its highlight as a sign that the panel
        ' is active.
        If Panel_Missions.Visible = False Then
            Button_Dehighlight(sender)
        End If
    End Sub

    ''' <summary>
    ''' One handler paints all three size selectors and draws a solid VELRELIN_Color border only on
    ''' the selector that matches HUD_Size (-1 small, 0 medium, 1 large). The Refresh calls after a
    ''' size change trigger it.
    ''' </summary>
    Private Sub HUD_Size_Paint(sender As Object, e As PaintEventArgs) Handles HUD_Large.Paint, HUD_Medium.Paint, HUD_Small.Paint
        Dim Ctrl As Control
        ' Assigning the Object sender to a Control compiles only with Option Strict Off; a sender
        ' that is not a Control would fail at run time.
        Ctrl = sender
        If HUD_Size = -1 AndAlso Ctrl.Name = "HUD_Small" Then
            ControlPaint.DrawBorder(e.Graphics, Ctrl.ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
        End If
        If HUD_Size = 0 AndAlso Ctrl.Name = "HUD_Medium" Then
            ControlPaint.DrawBorder(e.Graphics, Ctrl.ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
        End If
        If HUD_Size = 1 AndAlso Ctrl.Name = "HUD_Large" Then
            ControlPaint.DrawBorder(e.Graphics, Ctrl.ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
        End If
    End Sub

    Public Sub HUD_Small_Click(sender As Object, e As EventArgs) Handles HUD_Small.Click
        ' Manual-focus guard: when ManualFocus is on and ManualOverride is off, the click only
        ' calls ED_Activate and the size stays unchanged.
        If ManualFocus = True And ManualOverride = False Then
            ED_Activate()
        Else
            ' Clicking the size that is already active does nothing: no sound, no relayout and no
            ' config save.
            If HUD_Size <> -1 Then
                ' A Nothing sender means the handler was called from code rather than by a click,
                ' so the click sound is skipped.
                If IsNothing(sender) = False Then Play_Click()
                HUD_Size = -1

                ' Height is an Integer, so the Double product is rounded on assignment. With
                ' HUD_BaseHeight = 75 the small height is 45.
                Panel_PositionDisplay.Height = HUD_BaseHeight * 0.6
                Panel_DestinationDisplay.Height = HUD_BaseHeight * 0.6
                ' Threshold is the vertical middle of ScreenSize. With Y = 0 and Height = 1080 it
                ' is 540, so a stored value of 300 takes the upper branch, where panel tops stay
                ' fixed and the bottom lines move down to the new bottom.
                If Ar_DBPanel(1, 4) < (ScreenSize.Y + ScreenSize.Height / 2) Then
                    POS_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
                    ' Both bottom lines are placed from the position panel's Top and Height, so
                    ' the destination line aligns with the position panel rather than with its own
                    ' panel.
                    DES_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
                    If BTN_DB_Option1.Visible = True Then
                        ' The option buttons go below the bottom line, leaving room for
                        ' POS_Warning plus a 5 pixel gap. The two menu lines then sit directly
                        ' above and below Option1.
                        BTN_DB_Option1.Top = POS_BottomLine.Top + POS_BottomLine.Height + POS_Warning.Height + 5
                        BTN_DB_Option2.Top = BTN_DB_Option1.Top
                        Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                        Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
                    End If
                Else
                    ' Lower half: the bottom lines stay where they are and each panel's Top is
                    ' recomputed from its new height, so the panels grow or shrink upward with
                    ' their top lines following.
                    Panel_PositionDisplay.Top = POS_BottomLine.Top - Panel_PositionDisplay.Height
                    Panel_DestinationDisplay.Top = DES_BottomLine.Top - Panel_DestinationDisplay.Height
                    POS_TopLine.Top = Panel_PositionDisplay.Top - POS_TopLine.Height
                    DES_TopLine.Top = Panel_DestinationDisplay.Top - DES_TopLine.Height
                    If BTN_DB_Option1.Visible = True Then
                        ' With POS_TopLine.Top = 400 and POS_Warning.Height = 20 the option row is
                        ' placed at 385.
                        BTN_DB_Option1.Top = POS_TopLine.Top - POS_Warning.Height + 5
                        BTN_DB_Option2.Top = BTN_DB_Option1.Top
                        Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                        Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
                    End If
                End If

                ' The selectors are refreshed so the paint handler moves the border. The data is
                ' then redrawn at the new size, and the size is saved to the config.
                HUD_Small.Refresh()
                HUD_Medium.Refresh()
                HUD_Large.Refresh()
                POS_Data_Update()
                DES_Data_Update()
                Panel_PositionDisplay.Refresh()
                Panel_DestinationDisplay.Refresh()
                Save_VELRELIN_config()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors HUD_Small_Click for HUD_Size 0 at the full base height, with the same guard, layout
    ''' branches and save.
    ''' </summary>
    Public Sub HUD_Medium_Click(sender As Object, e As EventArgs) Handles HUD_Medium.Click
        If ManualFocus = True And ManualOverride = False Then
            ED_Activate()
        Else
            If HUD_Size <> 0 Then
                If IsNothing(sender) = False Then Play_Click()
                HUD_Size = 0

                ' The medium size is HUD_BaseHeight unscaled; the small and large sizes are
                ' derived from it.
                Panel_PositionDisplay.Height = HUD_BaseHeight
                Panel_DestinationDisplay.Height = HUD_BaseHeight
                If Ar_DBPanel(1, 4) < (ScreenSize.Y + ScreenSize.Height / 2) Then
                    POS_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
                    DES_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
                    If BTN_DB_Option1.Visible = True Then
                        BTN_DB_Option1.Top = POS_BottomLine.Top + POS_BottomLine.Height + POS_Warning.Height + 5
                        BTN_DB_Option2.Top = BTN_DB_Option1.Top
                        Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                        Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
                    End If
                Else
                    Panel_PositionDisplay.Top = POS_BottomLine.Top - Panel_PositionDisplay.Height
                    Panel_DestinationDisplay.Top = DES_BottomLine.Top - Panel_DestinationDisplay.Height
                    POS_TopLine.Top = Panel_PositionDisplay.Top - POS_TopLine.Height
                    DES_TopLine.Top = Panel_DestinationDisplay.Top - DES_TopLine.Height
                    If BTN_DB_Option1.Visible = True Then
                        BTN_DB_Option1.Top = POS_TopLine.Top - POS_Warning.Height + 5
                        BTN_DB_Option2.Top = BTN_DB_Option1.Top
                        Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                        Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
                    End If
                End If

                HUD_Small.Refresh()
                HUD_Medium.Refresh()
                HUD_Large.Refresh()
                POS_Data_Update()
                DES_Data_Update()
                Panel_PositionDisplay.Refresh()
                Panel_DestinationDisplay.Refresh()
                Save_VELRELIN_config()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors HUD_Small_Click for HUD_Size 1 at one and a half times the base height.
    ''' </summary>
    Public Sub HUD_Large_Click(sender As Object, e As EventArgs) Handles HUD_Large.Click
        If ManualFocus = True And ManualOverride = False Then
            ED_Activate()
        Else
            If HUD_Size <> 1 Then
                If IsNothing(sender) = False Then Play_Click()
                HUD_Size = 1

                ' With HUD_BaseHeight = 75 the product 112.5 is rounded to the even value 112 on
                ' assignment to Integer.
                Panel_PositionDisplay.Height = HUD_BaseHeight * 1.5
                Panel_DestinationDisplay.Height = HUD_BaseHeight * 1.5
                If Ar_DBPanel(1, 4) < (ScreenSize.Y + ScreenSize.Height / 2) Then
                    POS_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
                    DES_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
                    If BTN_DB_Option1.Visible = True Then
                        BTN_DB_Option1.Top = POS_BottomLine.Top + POS_BottomLine.Height + POS_Warning.Height + 5
                        BTN_DB_Option2.Top = BTN_DB_Option1.Top
                        Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                        Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
                    End If
                Else
                    Panel_PositionDisplay.Top = POS_BottomLine.Top - Panel_PositionDisplay.Height
                    Panel_DestinationDisplay.Top = DES_BottomLine.Top - Panel_DestinationDisplay.Height
                    POS_TopLine.Top = Panel_PositionDisplay.Top - POS_TopLine.Height
                    DES_TopLine.Top = Panel_DestinationDisplay.Top - DES_TopLine.Height
                    If BTN_DB_Option1.Visible = True Then
                        BTN_DB_Option1.Top = POS_TopLine.Top - POS_Warning.Height + 5
                        BTN_DB_Option2.Top = BTN_DB_Option1.Top
                        Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                        Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
                    End If
                End If

                HUD_Small.Refresh()
                HUD_Medium.Refresh()
                HUD_Large.Refresh()
                POS_Data_Update()
                DES_Data_Update()
                Panel_PositionDisplay.Refresh()
                Panel_DestinationDisplay.Refresh()
                Save_VELRELIN_config()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cycles the size small, medium, large, small. Any HUD_Size other than -1 or 0 goes to small.
    ''' Unlike the click handlers it has no manual-focus guard, plays no sound and always relays out
    ''' and saves, even when nothing else changed.
    ''' </summary>
    Public Sub ChangeHUDSize()
        If HUD_Size = -1 Then
            HUD_Size = 0

            Panel_PositionDisplay.Height = HUD_BaseHeight
            Panel_DestinationDisplay.Height = HUD_BaseHeight
        ElseIf HUD_Size = 0 Then
            HUD_Size = 1

            Panel_PositionDisplay.Height = HUD_BaseHeight * 1.5
            Panel_DestinationDisplay.Height = HUD_BaseHeight * 1.5
        Else
            HUD_Size = -1

            Panel_PositionDisplay.Height = HUD_BaseHeight * 0.6
            Panel_DestinationDisplay.Height = HUD_BaseHeight * 0.6
        End If
        ' Same upper-half and lower-half layout as the click handlers, applied after the new
        ' height is set.
        If Ar_DBPanel(1, 4) < (ScreenSize.Y + ScreenSize.Height / 2) Then
            POS_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
            DES_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
            If BTN_DB_Option1.Visible = True Then
                BTN_DB_Option1.Top = POS_BottomLine.Top + POS_BottomLine.Height + POS_Warning.Height + 5
                BTN_DB_Option2.Top = BTN_DB_Option1.Top
                Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
            End If
        Else
            Panel_PositionDisplay.Top = POS_BottomLine.Top - Panel_PositionDisplay.Height
            Panel_DestinationDisplay.Top = DES_BottomLine.Top - Panel_DestinationDisplay.Height
            POS_TopLine.Top = Panel_PositionDisplay.Top - POS_TopLine.Height
            DES_TopLine.Top = Panel_DestinationDisplay.Top - DES_TopLine.Height
            If BTN_DB_Option1.Visible = True Then
                BTN_DB_Option1.Top = POS_TopLine.Top - POS_Warning.Height + 5
                BTN_DB_Option2.Top = BTN_DB_Option1.Top
                Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
            End If
        End If

        HUD_Small.Refresh()
        HUD_Medium.Refresh()
        HUD_Large.Refresh()
        POS_Data_Update()
        DES_Data_Update()
        Panel_PositionDisplay.Refresh()
        Panel_DestinationDisplay.Refresh()
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' Copies column 2 of the current star's Ar_DBStars row, tagging the call "POS System BTN". A
    ''' StarID of 0 means no known system, so there is no sound and no copy.
    ''' </summary>
    Private Sub POS_ClipSystem_Click(sender As Object, e As EventArgs) Handles POS_ClipSystem.Click
        If ManualFocus = True And ManualOverride = False Then
            ED_Activate()
        Else
            If Current.StarID <> 0 Then
                Play_Click()
                Set_Clipboard(CStr(Ar_DBStars(Current.StarID, 2)), "POS System BTN")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the current market, read from Ar_DBRegMarkets. A MarketID of 0 skips the
    ''' copy.
    ''' </summary>
    Private Sub POS_ClipStation_Click(sender As Object, e As EventArgs) Handles POS_ClipStation.Click
        If ManualFocus = True And ManualOverride = False Then
            ED_Activate()
        Else
            If Current.MarketID <> 0 Then
                Play_Click()
                Set_Clipboard(CStr(Ar_DBRegMarkets(Current.MarketID, 2)), "POS Station BTN")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies from the destination's star row instead of the current position's.
    ''' </summary>
    Private Sub DES_ClipSystem_Click(sender As Object, e As EventArgs) Handles DES_ClipSystem.Click
        If ManualFocus = True And ManualOverride = False Then
            ED_Activate()
        Else
            If ShipDestination.Destination.StarID <> 0 Then
                Play_Click()
                Set_Clipboard(CStr(Ar_DBStars(ShipDestination.Destination.StarID, 2)), "DES System BTN")
            End If
        End If
    End Sub

    Private Sub DES_ClipStation_Click(sender As Object, e As EventArgs) Handles DES_ClipStation.Click
        If ManualFocus = True And ManualOverride = False Then
            ED_Activate()
        Else
            ' The destination StationID indexes Ar_DBRegMarkets, the same table that the current
            ' MarketID uses.
            If ShipDestination.Destination.StationID <> 0 Then
                Play_Click()
                Set_Clipboard(CStr(Ar_DBRegMarkets(ShipDestination.Destination.StationID, 2)), "DES Station BTN")
            End If
        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are disposed only on an explicit Dispose. The Finally block makes the
            ' base Dispose run even if that throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
