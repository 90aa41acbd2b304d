' Handles the relay options panel of the launcher form: sliding on/off switches, the sphere and
' trade range track bars, the trade efficiency list, row hover highlighting, the log toggle and
' the tray setup button. Every handler reads shared state on Player and on the form
' (Relay_TempRadius, DynamicCores, RelayLog). Most of them refuse to act while
' Player.Relay_Activated is set, while the relay service is off, or while StandbyGif is showing.
' Ranges are edited either on one combined bar or on two separate bars, and BTN_SwitchSelector
' moves between the two modes and recomputes both ranges. Changes are written out through
' Save_Player_Data or Save_VELRELIN_config, depending on which store holds the setting.
Imports System.Threading

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

#Region "Options - Relay"


    ''' <summary>
    ''' Toggles Player.Relay_MiningSites and saves it with the player data. The knob's own position
    ''' is the state: Left = 3 means off and any other value is treated as on, so code that places
    ''' the knob must use exactly 3 or 35.
    ''' </summary>
    Private Sub Switch_Relay_RES_Click(sender As Object, e As EventArgs) Handles Switchpanel_Relay_RESOnOff.Click, Switch_Relay_RESOnOff.Click
        If Player.Relay_Activated = True Then Exit Sub
        If Player.Relay_Service = False Or StandbyGif.Visible = True Then Exit Sub
        Play_Click()

        If Switch_Relay_RESOnOff.Left = 3 Then
            ' The slide takes 17 steps of 2 pixels with a 5 ms sleep each, so it lasts at least
            ' about 85 ms. DoEvents keeps the form painting and handling messages while the UI
            ' thread sleeps.
            For i As Integer = 3 To 35 Step 2
                Switch_Relay_RESOnOff.Left = i
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_RESOnOff.Invalidate()
            Next i
            ' The flag is set only after the animation ends, and the coloured caption marks the
            ' active side.
            Player.Relay_MiningSites = True
            TXT_RES_On.ForeColor = Color.White
            TXT_RES_Off.ForeColor = Color.DimGray
        Else
            For i As Integer = 35 To 3 Step -2
                Switch_Relay_RESOnOff.Left = i
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_RESOnOff.Invalidate()
            Next i
            Player.Relay_MiningSites = False
            TXT_RES_On.ForeColor = Color.DimGray
            TXT_RES_Off.ForeColor = Color.White
        End If

        ' The whole player record is saved on each toggle, in either direction.
        Save_Player_Data()
    End Sub

    ''' <summary>
    ''' Same sliding switch as the mining sites toggle, but it sets the form-level DynamicCores
    ''' flag. That flag is stored in the launcher configuration, not in the player data.
    ''' </summary>
    Private Sub Switchpanel_Relay_DynCPU_Click(sender As Object, e As EventArgs) Handles Switch_Relay_DynCPU.Click, Switchpanel_Relay_DynCPU.Click
        If Player.Relay_Activated = True Then Exit Sub
        If Player.Relay_Service = False Or StandbyGif.Visible = True Then Exit Sub
        Play_Click()

        If Switch_Relay_DynCPU.Left = 3 Then
            For i As Integer = 3 To 35 Step 2
                Switch_Relay_DynCPU.Left = i
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_DynCPU.Invalidate()
            Next i
            DynamicCores = True
            TXT_DynCPU_On.ForeColor = Color.White
            TXT_DynCPU_Off.ForeColor = Color.DimGray
        Else
            For i As Integer = 35 To 3 Step -2
                Switch_Relay_DynCPU.Left = i
                Application.DoEvents()
                Thread.Sleep(5)
                Switchpanel_Relay_DynCPU.Invalidate()
            Next i
            DynamicCores = False
            TXT_DynCPU_On.ForeColor = Color.DimGray
            TXT_DynCPU_Off.ForeColor = Color.White
        End If

        ' Saved through Save_VELRELIN_config because DynamicCores lives in the launcher settings.
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' Swaps between the combined range bar and the two separate bars. Each branch snaps the stored
    ''' ranges to the chosen bar's steps: sphere bars step in 50 LY and trade bars in 25 LY.
    ''' </summary>
    Private Sub BTN_SwitchSelector_Click(sender As Object, e As EventArgs) Handles BTN_SwitchSelector.Click
        If Player.Relay_Activated = True Then Exit Sub
        If Player.Relay_Service = False Or StandbyGif.Visible = True Then Exit Sub
        Play_Click()

        If TrackBar_SphereTradeRadius.Visible = True Then
            BTN_SwitchSelector.Image = My.Resources.regler1
            TrackBar_SphereTradeRadius.Visible = False

            ' Assigning a TrackBar Value outside its Minimum..Maximum throws, so the stored ranges
            ' must map inside the bars' limits. CInt rounds halves to even, so a radius of 125
            ' gives 2.5, which becomes 2 (100 LY).
            TrackBar_SphereRadius.Value = CInt(Player.InformationSphere_Radius / 50)
            TrackBar_TradeRadius.Value = CInt(Player.Trade_Range / 25)

            TrackBar_SphereRadius.Visible = True
            TrackBar_TradeRadius.Visible = True

            ' Rebuilding from the bar values drops off-step amounts. For example, a trade range of
            ' 110 becomes 4.4, then 4, then 100 LY. The sphere result goes into Relay_TempRadius,
            ' while the trade range is written straight back to Player.
            Relay_TempRadius = TrackBar_SphereRadius.Value * 50
            Player.Trade_Range = TrackBar_TradeRadius.Value * 25

            Value_SphereRange.Text = CStr(Relay_TempRadius) & " LY"
            Value_TradeRange.Text = CStr(Player.Trade_Range) & " LY"
        Else
            BTN_SwitchSelector.Image = My.Resources.regler2
            ' In combined mode one value drives both ranges, and the trade range is forced to half
            ' the sphere radius. For example, a radius of 400 gives bar value 8, so the sphere is
            ' 400 LY and the trade range 200 LY.
            TrackBar_SphereTradeRadius.Value = CInt(Player.InformationSphere_Radius / 50)
            TrackBar_SphereTradeRadius.Visible = True
            TrackBar_SphereRadius.Visible = False
            TrackBar_TradeRadius.Visible = False

            Relay_TempRadius = TrackBar_SphereTradeRadius.Value * 50
            Player.Trade_Range = TrackBar_SphereTradeRadius.Value * 25

            Value_SphereRange.Text = CStr(Relay_TempRadius) & " LY"
            Value_TradeRange.Text = CStr(Player.Trade_Range) & " LY"
        End If
    End Sub

    ''' <summary>
    ''' Runs only when update management and sphere updates are both enabled. Otherwise the
    ''' selection changes on screen but the threshold is left as it was.
    ''' </summary>
    Private Sub CB_TradeEff_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_TradeEff.SelectedIndexChanged
        If Player.Relay_Activated = True Or Player.Relay_UpdateManagement = False Then Exit Sub
        If Player.Relay_Service = False Or Player.Relay_Update_Sphere = False Or StandbyGif.Visible = True Then Exit Sub
        ' The list index maps to 5 percent steps: index 0 gives 5 and index 3 gives 20. If nothing
        ' is selected the index is -1, which gives 0.
        Player.Relay_TradeEfficiencyThreshold = (CB_TradeEff.SelectedIndex + 1) * 5
        ' Focus moves off the list once a choice is made.
        Label_Efficiency.Focus()

        Save_Player_Data()
    End Sub

    ''' <summary>
    ''' Scrolling the combined bar sets both ranges from one value, so the trade range always stays
    ''' half the sphere radius. For example, value 6 gives a sphere of 300 LY and a trade range of
    ''' 150 LY.
    ''' </summary>
    Private Sub TrackBar_SphereTradeRadius_Scroll(sender As Object, e As EventArgs) Handles TrackBar_SphereTradeRadius.Scroll
        ' While the relay is active or blocked, the bar is pushed back from the stored ranges and
        ' nothing else changes, so the scroll has no lasting effect.
        If Player.Relay_Activated = True Then
            TrackBar_SphereTradeRadius.Value = CInt(Relay_TempRadius / 50)
            TrackBar_SphereTradeRadius.Value = CInt(Player.Trade_Range / 25)
            Exit Sub
        End If

        If Player.Relay_Service = False Or StandbyGif.Visible = True Then
            TrackBar_SphereTradeRadius.Value = CInt(Relay_TempRadius / 50)
            TrackBar_SphereTradeRadius.Value = CInt(Player.Trade_Range / 25)
            Exit Sub
        End If

        Relay_TempRadius = TrackBar_SphereTradeRadius.Value * 50
        Player.Trade_Range = TrackBar_SphereTradeRadius.Value * 25

        Value_SphereRange.Text = CStr(Relay_TempRadius) & " LY"
        Value_TradeRange.Text = CStr(Player.Trade_Range) & " LY"

        ' Only the combined bar's colouring applies in this mode.
        Color_Ranges_Regler1()
        BTN_SwitchSelector.Focus()
    End Sub

    ''' <summary>
    ''' Moving the sphere bar only changes Relay_TempRadius. The trade bar is left alone, and
    ''' instead the sphere is pushed up so it never falls below the current trade range.
    ''' </summary>
    Private Sub TrackBar_SphereRadius_Scroll(sender As Object, e As EventArgs) Handles TrackBar_SphereRadius.Scroll
        If Player.Relay_Activated = True Then
            TrackBar_SphereRadius.Value = CInt(Relay_TempRadius / 50)
            Exit Sub
        End If

        If Player.Relay_Service = False Or StandbyGif.Visible = True Then
            TrackBar_SphereRadius.Value = CInt(Relay_TempRadius / 50)
            Exit Sub
        End If

        ' The clamp compares light years through the step sizes. Sphere steps are 50 LY and trade steps
        ' 25 LY, so a trade value of 4 (100 LY) holds the sphere at 2 or more (100 LY or more).
        If TrackBar_SphereRadius.Value * 2 < TrackBar_TradeRadius.Value Then TrackBar_SphereRadius.Value = (TrackBar_TradeRadius.Value + 1) \ 2
        Relay_TempRadius = TrackBar_SphereRadius.Value * 50

        Value_SphereRange.Text = CStr(Relay_TempRadius) & " LY"

        Color_Ranges_Regler2()
        BTN_SwitchSelector.Focus()
    End Sub

    ''' <summary>
    ''' Keeps the trade range at or below the sphere radius in light years. With the sphere at 3
    ''' (150 LY), the trade bar is capped at 6 (150 LY).
    ''' </summary>
    Private Sub TrackBar_TradeRadius_Scroll(sender As Object, e As EventArgs) Handles TrackBar_TradeRadius.Scroll
        If Player.Relay_Activated = True Then
            TrackBar_TradeRadius.Value = CInt(Player.Trade_Range / 25)
            Exit Sub
        End If

        If Player.Relay_Service = False Or StandbyGif.Visible = True Then
            TrackBar_TradeRadius.Value = CInt(Player.Trade_Range / 25)
            Exit Sub
        End If

        If TrackBar_TradeRadius.Value > (TrackBar_SphereRadius.Value * 2) Then TrackBar_TradeRadius.Value = (TrackBar_SphereRadius.Value * 2)
        ' Player.Trade_Range is updated at once, unlike the sphere radius, which waits in
        ' Relay_TempRadius.
        Player.Trade_Range = TrackBar_TradeRadius.Value * 25

        Value_TradeRange.Text = CStr(Player.Trade_Range) & " LY"

        Color_Ranges_Regler2()
        BTN_SwitchSelector.Focus()
    End Sub

    ''' <summary>
    ''' Colours both range labels from the combined bar, green for small values through orange-red
    ''' at 7. Any other value, including 0 or anything above 7, falls through to red.
    ''' </summary>
    Public Sub Color_Ranges_Regler1()
        If TrackBar_SphereTradeRadius.Value = 1 Then
            Value_SphereRange.ForeColor = Color.LimeGreen
            Value_TradeRange.ForeColor = Color.LimeGreen
        ElseIf TrackBar_SphereTradeRadius.Value = 2 Then
            Value_SphereRange.ForeColor = Color.Lime
            Value_TradeRange.ForeColor = Color.Lime
        ElseIf TrackBar_SphereTradeRadius.Value = 3 Then
            Value_SphereRange.ForeColor = Color.GreenYellow
            Value_TradeRange.ForeColor = Color.GreenYellow
        ElseIf TrackBar_SphereTradeRadius.Value = 4 Then
            Value_SphereRange.ForeColor = Color.Yellow
            Value_TradeRange.ForeColor = Color.Yellow
        ElseIf TrackBar_SphereTradeRadius.Value = 5 Then
            Value_SphereRange.ForeColor = Color.Orange
            Value_TradeRange.ForeColor = Color.Orange
        ElseIf TrackBar_SphereTradeRadius.Value = 6 Then
            Value_SphereRange.ForeColor = Color.DarkOrange
            Value_TradeRange.ForeColor = Color.DarkOrange
        ElseIf TrackBar_SphereTradeRadius.Value = 7 Then
            Value_SphereRange.ForeColor = Color.OrangeRed
            Value_TradeRange.ForeColor = Color.OrangeRed
        Else
            Value_SphereRange.ForeColor = Color.Red
            Value_TradeRange.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Colours each label from its own bar, using the same 1..7 scale as Color_Ranges_Regler1, so
    ''' the two labels can show different colours.
    ''' </summary>
    Public Sub Color_Ranges_Regler2()
        If TrackBar_SphereRadius.Value = 1 Then
            Value_SphereRange.ForeColor = Color.LimeGreen
        ElseIf TrackBar_SphereRadius.Value = 2 Then
            Value_SphereRange.ForeColor = Color.Lime
        ElseIf TrackBar_SphereRadius.Value = 3 Then
            Value_SphereRange.ForeColor = Color.GreenYellow
        ElseIf TrackBar_SphereRadius.Value = 4 Then
            Value_SphereRange.ForeColor = Color.Yellow
        ElseIf TrackBar_SphereRadius.Value = 5 Then
            Value_SphereRange.ForeColor = Color.Orange
        ElseIf TrackBar_SphereRadius.Value = 6 Then
            Value_SphereRange.ForeColor = Color.DarkOrange
        ElseIf TrackBar_SphereRadius.Value = 7 Then
            Value_SphereRange.ForeColor = Color.OrangeRed
        Else
            Value_SphereRange.ForeColor = Color.Red
        End If

        If TrackBar_TradeRadius.Value = 1 Then
            Value_TradeRange.ForeColor = Color.LimeGreen
        ElseIf TrackBar_TradeRadius.Value = 2 Then
            Value_TradeRange.ForeColor = Color.Lime
        ElseIf TrackBar_TradeRadius.Value = 3 Then
            Value_TradeRange.ForeColor = Color.GreenYellow
        ElseIf TrackBar_TradeRadius.Value = 4 Then
            Value_TradeRange.ForeColor = Color.Yellow
        ElseIf TrackBar_TradeRadius.Value = 5 Then
            Value_TradeRange.ForeColor = Color.Orange
        ElseIf TrackBar_TradeRadius.Value = 6 Then
            Value_TradeRange.ForeColor = Color.DarkOrange
        ElseIf TrackBar_TradeRadius.Value = 7 Then
            Value_TradeRange.ForeColor = Color.OrangeRed
        Else
            Value_TradeRange.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Leaving any range bar hands focus to the selector button.
    ''' </summary>
    Private Sub TrackBar_SphereTradeRadius_MouseLeave(sender As Object, e As EventArgs) Handles TrackBar_SphereTradeRadius.MouseLeave, TrackBar_SphereRadius.MouseLeave, TrackBar_TradeRadius.MouseLeave
        BTN_SwitchSelector.Focus()
    End Sub

    ''' <summary>
    ''' Row highlight: Relay_Highlight is placed 3 pixels above the row's switch panel, and the
    ''' row's captions take its back colour. The position check skips the work when the highlight is
    ''' already on this row, so repeated mouse moves do nothing.
    ''' </summary>
    Private Sub Label_Service_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_Service.MouseMove, TXT_RelayService_On.MouseMove, TXT_RelayService_Off.MouseMove, Switchpanel_Relay_OnOff.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        With Switchpanel_Relay_OnOff
            If Not Relay_Highlight.Top - 3 = Switchpanel_Relay_OnOff.Top Then
                Relay_Highlight.Top = Switchpanel_Relay_OnOff.Top - 3
                Label_Service.BackColor = Relay_Highlight.BackColor
                TXT_RelayService_Off.BackColor = Relay_Highlight.BackColor
                TXT_RelayService_On.BackColor = Relay_Highlight.BackColor
                Relay_Highlight.Visible = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same highlight logic for the update management row.
    ''' </summary>
    Private Sub Label_Update_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_UpdateManagement.MouseMove, TXT_Update_Manual.MouseMove, TXT_Update_Automatic.MouseMove, Switchpanel_Relay_AutoManual.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        With Switchpanel_Relay_AutoManual
            If Not Relay_Highlight.Top - 3 = Switchpanel_Relay_AutoManual.Top Then
                Relay_Highlight.Top = Switchpanel_Relay_AutoManual.Top - 3
                Label_UpdateManagement.BackColor = Relay_Highlight.BackColor
                TXT_Update_Manual.BackColor = Relay_Highlight.BackColor
                TXT_Update_Automatic.BackColor = Relay_Highlight.BackColor
                Relay_Highlight.Visible = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same highlight logic for the market update row.
    ''' </summary>
    Private Sub Label_Management_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_UpdateMarkets.MouseMove, TXT_Update_VisitedOnly.MouseMove, TXT_UpdateAllInSphere.MouseMove, Switchpanel_Relay_VisitedSphere.MouseMove, Switch_Relay_VisitedSphere.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        With Switchpanel_Relay_VisitedSphere
            If Not Relay_Highlight.Top - 3 = Switchpanel_Relay_VisitedSphere.Top Then
                Relay_Highlight.Top = Switchpanel_Relay_VisitedSphere.Top - 3
                Label_UpdateMarkets.BackColor = Relay_Highlight.BackColor
                TXT_Update_VisitedOnly.BackColor = Relay_Highlight.BackColor
                TXT_UpdateAllInSphere.BackColor = Relay_Highlight.BackColor
                Relay_Highlight.Visible = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same highlight logic for the attractions row.
    ''' </summary>
    Private Sub Label_POI_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_POI.MouseMove, TXT_POI_Off.MouseMove, TXT_POI_All.MouseMove, Switchpanel_Relay_AttractionsNoYes.MouseMove, Switch_Relay_AttractionsNoYes.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        With Switchpanel_Relay_AttractionsNoYes
            If Not Relay_Highlight.Top - 3 = Switchpanel_Relay_AttractionsNoYes.Top Then
                Relay_Highlight.Top = Switchpanel_Relay_AttractionsNoYes.Top - 3
                Label_POI.BackColor = Relay_Highlight.BackColor
                TXT_POI_Off.BackColor = Relay_Highlight.BackColor
                TXT_POI_All.BackColor = Relay_Highlight.BackColor
                Relay_Highlight.Visible = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same highlight logic for the unknown stations row.
    ''' </summary>
    Private Sub Label_UnknownStations_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_UnknownStations.MouseMove, TXT_UnknownStations_Yes.MouseMove, TXT_UnknownStations_No.MouseMove, Switchpanel_Relay_UnknownStations.MouseMove, Switch_Relay_UnknownStations.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        With Switchpanel_Relay_UnknownStations
            If Not Relay_Highlight.Top - 3 = Switchpanel_Relay_UnknownStations.Top Then
                Relay_Highlight.Top = Switchpanel_Relay_UnknownStations.Top - 3
                Label_UnknownStations.BackColor = Relay_Highlight.BackColor
                TXT_UnknownStations_Yes.BackColor = Relay_Highlight.BackColor
                TXT_UnknownStations_No.BackColor = Relay_Highlight.BackColor
                Relay_Highlight.Visible = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same highlight logic for the dynamic cores row.
    ''' </summary>
    Private Sub Label_DynamicCores_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_DynamicCores.MouseMove, TXT_DynCPU_On.MouseMove, TXT_DynCPU_Off.MouseMove, Switchpanel_Relay_DynCPU.MouseMove, Switch_Relay_DynCPU.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        With Switchpanel_Relay_DynCPU
            If Not Relay_Highlight.Top - 3 = Switchpanel_Relay_DynCPU.Top Then
                Relay_Highlight.Top = Switchpanel_Relay_DynCPU.Top - 3
                Label_DynamicCores.BackColor = Relay_Highlight.BackColor
                TXT_DynCPU_On.BackColor = Relay_Highlight.BackColor
                TXT_DynCPU_Off.BackColor = Relay_Highlight.BackColor
                Relay_Highlight.Visible = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same highlight logic for the mining sites row.
    ''' </summary>
    Private Sub Label_RES_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_RES.MouseMove, TXT_RES_On.MouseMove, TXT_RES_Off.MouseMove, Switchpanel_Relay_RESOnOff.MouseMove, Switch_Relay_RESOnOff.MouseMove
        If Player.Relay_Activated = True Then Exit Sub

        With Switchpanel_Relay_RESOnOff
            If Not Relay_Highlight.Top - 3 = Switchpanel_Relay_RESOnOff.Top Then
                Relay_Highlight.Top = Switchpanel_Relay_RESOnOff.Top - 3
                Label_RES.BackColor = Relay_Highlight.BackColor
                TXT_RES_On.BackColor = Relay_Highlight.BackColor
                TXT_RES_Off.BackColor = Relay_Highlight.BackColor
                Relay_Highlight.Visible = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Repeats the dynamic cores highlight steps; it has no Handles clause of its own.
    ''' </summary>
    Private Sub Switchpanel_Relay_DynCPU_MouseMove(sender As Object, e As MouseEventArgs)
        If Player.Relay_Activated = True Then Exit Sub
        With Switchpanel_Relay_DynCPU
            If Not Relay_Highlight.Top - 3 = Switchpanel_Relay_DynCPU.Top Then
                Relay_Highlight.Top = Switchpanel_Relay_DynCPU.Top - 3
                Label_DynamicCores.BackColor = Relay_Highlight.BackColor
                TXT_DynCPU_Off.BackColor = Relay_Highlight.BackColor
                TXT_DynCPU_On.BackColor = Relay_Highlight.BackColor
                Relay_Highlight.Visible = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Moving over the surrounding panel hides the highlight and returns every row caption to
    ''' black. This undoes whatever row the hover handlers last lit.
    ''' </summary>
    Private Sub Panel_NorriVan_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_NorriVan.MouseMove
        If Player.Relay_Activated = True Then Exit Sub
        Relay_Highlight.Visible = False
        Label_Service.BackColor = Color.Black
        TXT_RelayService_Off.BackColor = Color.Black
        TXT_RelayService_On.BackColor = Color.Black
        Label_UpdateManagement.BackColor = Color.Black
        TXT_Update_Manual.BackColor = Color.Black
        TXT_Update_Automatic.BackColor = Color.Black
        Label_UpdateMarkets.BackColor = Color.Black
        TXT_Update_VisitedOnly.BackColor = Color.Black
        TXT_UpdateAllInSphere.BackColor = Color.Black
        Label_POI.BackColor = Color.Black
        TXT_POI_Off.BackColor = Color.Black
        TXT_POI_All.BackColor = Color.Black
        Label_UnknownStations.BackColor = Color.Black
        TXT_UnknownStations_No.BackColor = Color.Black
        TXT_UnknownStations_Yes.BackColor = Color.Black
        Label_DynamicCores.BackColor = Color.Black
        TXT_DynCPU_Off.BackColor = Color.Black
        TXT_DynCPU_On.BackColor = Color.Black
        Label_RES.BackColor = Color.Black
        TXT_RES_Off.BackColor = Color.Black
        TXT_RES_On.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Opens the help page through the Windows Script Host shell, which passes the address to the
    ''' system's default handler.
    ''' </summary>
    Private Sub BTN_Relay_www_Click(sender As Object, e As EventArgs) Handles BTN_Relay_www.Click
        Play_Click()
        CreateObject("WScript.Shell").Run("https://trade-computer-extension-mkii.fandom.com/wiki/VELRELIN_Launcher?veaction=edit&section=6")
    End Sub

    ''' <summary>
    ''' Toggles relay logging and recolours the option with the colour that SetOption returns.
    ''' Unlike the switches, this only checks Relay_Activated, not the service flag or the standby
    ''' image.
    ''' </summary>
    Private Sub RELAY_OptLogFile_Click(sender As Object, e As EventArgs) Handles RELAY_OptLogFile.Click
        If Player.Relay_Activated = True Then Exit Sub
        RelayLog = Not RelayLog
        RELAY_OptLogFile.BackColor = MD_VELRELIN_Functions.SetOption(RelayLog)
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' The "STOP SERVICE" button text is used as the sign that the service is running, so setup is
    ''' refused while it runs or while another standby phase is showing.
    ''' </summary>
    Private Sub BTN_TraySetup_Click(sender As Object, e As EventArgs) Handles BTN_TraySetup.Click
        If StandbyGif.Visible = True Or BTN_StartService.Text = "STOP SERVICE" Then Exit Sub
        Play_Click()

        ' StandbyGif stays visible for the whole setup call. The other handlers check it and exit
        ' if they run during this time.
        StandbyGif.Visible = True
        BTN_LaunchVELRELIN.BackColor = Color.Black
        BTN_LaunchVELRELIN.ForeColor = Color.White
        BTN_LaunchVELRELIN.Text = ""
        ' EDDB_Status holds "SETUP" only while NorriVan_Setup_start runs and is cleared right
        ' after. Check_Launch then re-evaluates the launch button that was blanked above.
        EDDB_Status = "SETUP"
        NorriVan_Setup_start()
        EDDB_Status = ""
        StandbyGif.Visible = False
        Check_Launch()
    End Sub

#End Region
End Class
