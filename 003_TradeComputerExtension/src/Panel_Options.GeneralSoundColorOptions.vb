' Handlers for the options form's general, sound, colour, EDMC and multi-monitor settings, each
' reacting to a click or scroll on one option control. Most follow the same sequence: flip or
' replace a shared setting, repaint the control from the new value (SetOption for on/off flags),
' apply any side effect to other panels, timers or the audio device, and then call
' Save_VELRELIN_config. The colour handlers also rewrite the R, G and B value labels, call
' SetColor and repaint every swatch button. The multi-monitor handler picks a screen area, copies
' panel layout data into Ar_TMPanel for monitor 0, and rebuilds the panels from it.
Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

#Region "VELRELIN - Options"

#Region "Visibility"

  ''' <summary>
  ''' Local and UTC act as a radio pair: the chosen button takes VELRELIN_Color and the other turns
  ''' black. Clock_Type is 0 for local and 1 for UTC.
  ''' </summary>
  Private Sub OPT_ClockLocal_Click(sender As Object, e As EventArgs) Handles OPT_ClockLocal.Click
    OPT_ClockLocal.BackColor = VELRELIN_Color
    OPT_ClockUTC.BackColor = Color.Black
    Clock_Type = 0
    If Show_Clock Then Display_Clock()
    Save_VELRELIN_config()
  End Sub


  ''' <summary>
  ''' The UTC half of the Local/UTC radio pair. Each click also saves the choice, even when the
  ''' clock is hidden and is not redrawn.
  ''' </summary>
  Private Sub OPT_ClockUTC_Click(sender As Object, e As EventArgs) Handles OPT_ClockUTC.Click
    OPT_ClockLocal.BackColor = Color.Black
    OPT_ClockUTC.BackColor = VELRELIN_Color
    Clock_Type = 1
    If Show_Clock Then Display_Clock()
    Save_VELRELIN_config()
  End Sub


  ''' <summary>
  ''' A second radio pair, set up like Local/UTC: Clock_Format is 0 for the 12-hour button and 1 for
  ''' the 24-hour button, and the chosen button takes VELRELIN_Color while the other turns black.
  ''' </summary>
  Private Sub OPT_Clock12H_Click(sender As Object, e As EventArgs) Handles OPT_Clock12H.Click
    OPT_Clock12H.BackColor = VELRELIN_Color
    OPT_Clock24H.BackColor = Color.Black
    Clock_Format = 0
    If Show_Clock Then Display_Clock()
    Save_VELRELIN_config()
  End Sub


  Private Sub OPT_Clock24H_Click(sender As Object, e As EventArgs) Handles OPT_Clock24H.Click
    OPT_Clock12H.BackColor = Color.Black
    OPT_Clock24H.BackColor = VELRELIN_Color
    Clock_Format = 1
    If Show_Clock Then Display_Clock()
    Save_VELRELIN_config()
  End Sub


  ''' <summary>
  ''' Turning tooltips off clears every tooltip on ToolTip1 at once. Turning them back on registers
  ''' this handler's tooltips again one by one, because RemoveAll left none.
  ''' </summary>
  Private Sub OPT_Tooltip_Click(sender As Object, e As EventArgs) Handles OPT_Tooltip.Click
    Show_ToolTips = Not Show_ToolTips
    OPT_Tooltip.BackColor = SetOption(Show_ToolTips)
    If Not Show_ToolTips Then
      ToolTip1.RemoveAll()
    Else
      ' If a tooltip is added to one of these controls elsewhere, it will not come back after an
      ' off/on toggle unless it is also set in this block.
      ToolTip1.SetToolTip(Label_UpdateManagement, "You can either update your stored trade markets by clicking the Start Service button manually or VELRELIN-Relay will do it for you automatically in game and on every start of VELRELIN.")
      ToolTip1.SetToolTip(Label_UpdateMarkets, "VELRELIN-Relay can update only visited stations or all stations within the information sphere.")
      ToolTip1.SetToolTip(Label_DynamicCores, "VELRELIN-Relay select dynamically the number of 'free' cores when performing an VELRELIN-Relay update." & vbCrLf &
                                              "When deactivated, VELRELIN using all available cores when Elite Dangerous is not running and only the half when the game is running.")
      ToolTip1.SetToolTip(Label_Efficiency, "Trading efficiency is the ratio of known to unknown trading information from markets that could potentially" & vbCrLf &
                                            "be added by traveling through space. If the calculated value falls below the selected value," & vbCrLf &
                                            "VELRELIN-Relay automatically updates the database with new trade informations.")
      ToolTip1.SetToolTip(Label_POI, "Planetary Attractions (Point of Interest) are objects and encounters found on the surface of landable planets and moons.")
      ToolTip1.SetToolTip(Info_Relay, "VELRELIN-Relay is a supportive tray tool for VELRELIN Mk.II to handle crowdsourced data of star systems, stations and trade informations." & vbCrLf &
                                      "Its purpose is to transfer these informations into the VELRELIN database schema to make them usable for VELRELIN Mk.II.")
      ToolTip1.SetToolTip(BTN_Relay_www, "Open the VELRELIN wiki page for more informations.")
    End If
    Save_VELRELIN_config()
  End Sub


  ''' <summary>
  ''' A plain on/off option: invert the flag, let SetOption choose the button colour from the new
  ''' state, then save. The handlers below that only do these three steps work the same way.
  ''' </summary>
  Private Sub OPT_ExportStars_Click(sender As Object, e As EventArgs) Handles OPT_ExportStars.Click
    ExportStars2ED = Not ExportStars2ED
    OPT_ExportStars.BackColor = SetOption(ExportStars2ED)
    Save_VELRELIN_config()
  End Sub


  Private Sub OPT_Quickstart_Click(sender As Object, e As EventArgs) Handles OPT_Quickstart.Click
    Quickstart = Not Quickstart
    OPT_Quickstart.BackColor = SetOption(Quickstart)
    Save_VELRELIN_config()
  End Sub


  Private Sub OPT_AutoConnect_Click(sender As Object, e As EventArgs) Handles OPT_AutoConnect.Click
    EDMC.AutoConnect = Not EDMC.AutoConnect
    OPT_AutoConnect.BackColor = SetOption(EDMC.AutoConnect)
    Save_VELRELIN_config()
  End Sub


  Private Sub OPT_AutoHideUI_Click(sender As Object, e As EventArgs) Handles OPT_AutoHideUI.Click
    AutoHide_UI = Not AutoHide_UI
    OPT_AutoHideUI.BackColor = SetOption(AutoHide_UI)
    Save_VELRELIN_config()
  End Sub


  Private Sub OPT_DailyBackup_Click(sender As Object, e As EventArgs) Handles OPT_DailyBackup.Click
    Backup = Not Backup
    OPT_DailyBackup.BackColor = SetOption(Backup)
    Save_VELRELIN_config()
  End Sub


  ''' <summary>
  ''' Turning this on only starts the UIActiveCheck timer. Turning it off stops and disables the
  ''' timer, then collapses Blender1 to Blender3 to a height of 1 on whichever panel matches the
  ''' current UI style, Panel_Classic or Panel_MainUI.
  ''' </summary>
  Private Sub OPT_RemoveBTNs_Click(sender As Object, e As EventArgs) Handles OPT_RemoveBTNs.Click
    UIButtonsRemoval = Not UIButtonsRemoval
    OPT_RemoveBTNs.BackColor = SetOption(UIButtonsRemoval)
    If UIButtonsRemoval Then
      UIActiveCheck.Start()
    Else
      UIActiveCheck.Stop()
      UIActiveCheck.Enabled = False
      If ClassicUI Then
        Panel_Classic.Blender1.Height = 1
        Panel_Classic.Blender2.Height = 1
        Panel_Classic.Blender3.Height = 1
        OPT_ManualFocus.Visible = True
        Label_ManualFocus.Visible = True
      Else
        Panel_MainUI.Blender1.Height = 1
        Panel_MainUI.Blender2.Height = 1
        Panel_MainUI.Blender3.Height = 1
        OPT_ManualFocus.Visible = False
        Label_ManualFocus.Visible = False
      End If
    End If
    ' With no focus hotkey (HK_Focus = 0), the label says that the key is unassigned and
    ' ManualFocus is forced off. This happens before the button is painted, so the option cannot
    ' be shown as on without a key.
    If HK_Focus = 0 Then
      Label_ManualFocus.Text = CL_ManualFocus & " (" & CL_Key & " " & CL_Unassigned & ")"
      ManualFocus = False
    Else
      Label_ManualFocus.Text = CL_ManualFocus
    End If
    OPT_ManualFocus.BackColor = SetOption(ManualFocus)
    ' These two lines decide the final visibility and override the assignments inside the If
    ' above. For example, if removal has just been turned off in the main UI (ClassicUI False),
    ' the result is False OrElse False, so the manual focus row is hidden.
    OPT_ManualFocus.Visible = UIButtonsRemoval OrElse ClassicUI
    Label_ManualFocus.Visible = UIButtonsRemoval OrElse ClassicUI
    Save_VELRELIN_config()
  End Sub


  Private Sub OPT_ManualFocus_Click(sender As Object, e As EventArgs) Handles Label_ManualFocus.Click, OPT_ManualFocus.Click
    ' Matches the rule above: without an assigned focus hotkey, clicking the button or its label
    ' leaves ManualFocus unchanged and saves nothing.
    If HK_Focus = 0 Then Exit Sub
    ManualFocus = Not ManualFocus
    OPT_ManualFocus.BackColor = SetOption(ManualFocus)
    Save_VELRELIN_config()
  End Sub


  Private Sub OPT_ClockVisible_Click(sender As Object, e As EventArgs) Handles OPT_ClockVisible.Click
    ClockVisible = Not ClockVisible
    OPT_ClockVisible.BackColor = SetOption(ClockVisible)
    Save_VELRELIN_config()
  End Sub


  ''' <summary>
  ''' Only the four clipboard buttons on the panel for the active UI style are shown or hidden here.
  ''' The other panel's buttons are not touched.
  ''' </summary>
  Private Sub OPT_ClipboardBTNs_Click(sender As Object, e As EventArgs) Handles OPT_ClipboardBTNs.Click
    Show_ClipBTNs = Not Show_ClipBTNs
    OPT_ClipboardBTNs.BackColor = SetOption(Show_ClipBTNs)
    If ClassicUI Then
      Panel_Classic.POS_ClipSystem.Visible = Show_ClipBTNs
      Panel_Classic.POS_ClipStation.Visible = Show_ClipBTNs
      Panel_Classic.DES_ClipStation.Visible = Show_ClipBTNs
      Panel_Classic.DES_ClipSystem.Visible = Show_ClipBTNs
    Else
      Panel_MainUI.POS_ClipSystem.Visible = Show_ClipBTNs
      Panel_MainUI.POS_ClipStation.Visible = Show_ClipBTNs
      Panel_MainUI.DES_ClipStation.Visible = Show_ClipBTNs
      Panel_MainUI.DES_ClipSystem.Visible = Show_ClipBTNs
    End If
    Save_VELRELIN_config()
  End Sub

#End Region

#Region "Volume"

  ''' <summary>
  ''' The click sound plays before SoundOn is inverted, so it runs while the old setting is still in
  ''' force.
  ''' </summary>
  Private Sub OPT_SoundFX_Click(sender As Object, e As EventArgs) Handles OPT_SoundFX.Click
    Play_Click()
    SoundOn = Not SoundOn
    OPT_SoundFX.BackColor = SetOption(SoundOn)
    Save_VELRELIN_config()
  End Sub


  Private Sub VolumeBar_Scroll(sender As Object, e As EventArgs) Handles VolumeBar.Scroll
    ' The 0-100 percent slider value is scaled to the 16-bit range. At 100, 655.35 × 100 = 65535,
    ' the maximum. At 50, the result 32767.5 is rounded by CInt to the even value 32768.
    Dim NewVolume As Int32 = CInt(655.35 * VolumeBar.Value)
    ' waveOutSetVolume reads the low 16 bits as the left-channel volume and the high 16 bits as
    ' the right-channel volume. The same masked value is placed in both halves, so at 50 percent
    ' the packed value is &H80008000.
    Dim NewVolumeAllChannels As UInt32 = (CType(NewVolume And UInt16.MaxValue, UInt32) Or (CType(NewVolume And UInt16.MaxValue, UInt32) << 16))
    VolLevel = VolumeBar.Value
    Value_VolumeLevel.Text = VolLevel & " %"
    ' If the audio library cannot be loaded, the device volume is left unchanged, but the
    ' percentage label and VolLevel are still updated and saved.
    Try
    waveOutSetVolume(System.IntPtr.Zero, NewVolumeAllChannels)
    Catch ex As DllNotFoundException
    End Try
    Save_VELRELIN_config()
  End Sub


  Private Sub OPT_Text2Speech_Click(sender As Object, e As EventArgs) Handles OPT_Text2Speech.Click
    Play_Click()
    Text2Speech = Not Text2Speech
    OPT_Text2Speech.BackColor = SetOption(Text2Speech)
    Save_VELRELIN_config()
    ' The configuration is saved before the speech timer on Panel_EventReporter is started or
    ' stopped to match the new setting.
    If Text2Speech Then
      Panel_EventReporter.SpeechTimer.Start()
    Else
      Panel_EventReporter.SpeechTimer.Stop()
    End If
  End Sub

#End Region

#Region "Color Management"

  ''' <summary>
  ''' VELRELIN_Color_old and VELRELIN_Color_dark_old are overwritten even when the dialog is
  ''' cancelled. After a cancel, both "old" values equal the current colours.
  ''' </summary>
  Private Sub BTN_PColor_Click(sender As Object, e As EventArgs) Handles BTN_PColor.Click
    Play_Click()
    ' The previous pair is captured before either colour is overwritten. Once VELRELIN_Color is
    ' replaced, the old value cannot be recovered.
    VELRELIN_Color_old = VELRELIN_Color
    VELRELIN_Color_dark_old = VELRELIN_Color_Dark
    If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
    VELRELIN_Color = ColorDialog1.Color
    ' Each Byte channel (0-255) becomes the text of its value label through implicit conversion,
    ' so the labels always match the stored colour.
    Value_PColor_R.Text = VELRELIN_Color.R
    Value_PColor_G.Text = VELRELIN_Color.G
    Value_PColor_B.Text = VELRELIN_Color.B
    Save_VELRELIN_config()
    ' SetColor runs after the save. All five swatch buttons are repainted afterwards, so they show
    ' the colour values that are current once it returns.
    SetColor()
    BTN_PColor.BackColor = VELRELIN_Color
    BTN_SColor.BackColor = VELRELIN_Color_Dark
    BTN_ColorVisited.BackColor = NavColorVisited
    BTN_ColorScanned.BackColor = NavColorScanned
    BTN_ColorExplored.BackColor = NavColorExplored
    Me.Refresh()
  End Sub


  Private Sub Value_PColor_R_Click(sender As Object, e As EventArgs) Handles Value_PColor_R.Click
    ' Each of the fifteen R, G and B value labels in this region passes itself to TB_positioning
    ' and does nothing else.
    TB_positioning(sender)

  End Sub

  Private Sub Value_PColor_G_Click(sender As Object, e As EventArgs) Handles Value_PColor_G.Click
    TB_positioning(sender)
  End Sub


  Private Sub Value_PColor_B_Click(sender As Object, e As EventArgs) Handles Value_PColor_B.Click
    TB_positioning(sender)
  End Sub


  ''' <summary>
  ''' Resets the primary colour to the PRI_Color application setting, with no dialog. The previous
  ''' pair is kept and the refresh steps are the same as after a colour is picked.
  ''' </summary>
  Private Sub BTN_ResetPColor_Click(sender As Object, e As EventArgs) Handles BTN_ResetPColor.Click
    Play_Click()
    VELRELIN_Color_old = VELRELIN_Color
    VELRELIN_Color_dark_old = VELRELIN_Color_Dark
    VELRELIN_Color = My.Settings.PRI_Color
    Value_PColor_R.Text = VELRELIN_Color.R
    Value_PColor_G.Text = VELRELIN_Color.G
    Value_PColor_B.Text = VELRELIN_Color.B
    Save_VELRELIN_config()
    SetColor()
    BTN_PColor.BackColor = VELRELIN_Color
    BTN_SColor.BackColor = VELRELIN_Color_Dark
    BTN_ColorVisited.BackColor = NavColorVisited
    BTN_ColorScanned.BackColor = NavColorScanned
    BTN_ColorExplored.BackColor = NavColorExplored
    Me.Refresh()
  End Sub


  ''' <summary>
  ''' The secondary colour goes through the same steps as the primary one, using ColorDialog2 and
  ''' VELRELIN_Color_Dark. The R, G and B labels updated are the SColor set.
  ''' </summary>
  Private Sub BTN_SColor_Click(sender As Object, e As EventArgs) Handles BTN_SColor.Click
    Play_Click()
    VELRELIN_Color_old = VELRELIN_Color
    VELRELIN_Color_dark_old = VELRELIN_Color_Dark
    If ColorDialog2.ShowDialog() <> DialogResult.OK Then Exit Sub
    VELRELIN_Color_Dark = ColorDialog2.Color
    Value_SColor_R.Text = VELRELIN_Color_Dark.R
    Value_SColor_G.Text = VELRELIN_Color_Dark.G
    Value_SColor_B.Text = VELRELIN_Color_Dark.B
    Save_VELRELIN_config()
    SetColor()
    BTN_PColor.BackColor = VELRELIN_Color
    BTN_SColor.BackColor = VELRELIN_Color_Dark
    BTN_ColorVisited.BackColor = NavColorVisited
    BTN_ColorScanned.BackColor = NavColorScanned
    BTN_ColorExplored.BackColor = NavColorExplored
    Me.Refresh()
  End Sub


  Private Sub Value_SColor_R_Click(sender As Object, e As EventArgs) Handles Value_SColor_R.Click
    TB_positioning(sender)
  End Sub


  Private Sub Value_SColor_G_Click(sender As Object, e As EventArgs) Handles Value_SColor_G.Click
    TB_positioning(sender)
  End Sub


  Private Sub Value_SColor_B_Click(sender As Object, e As EventArgs) Handles Value_SColor_B.Click
    TB_positioning(sender)
  End Sub


  ''' <summary>
  ''' Restores VELRELIN_Color_Dark from the SEC_Color application setting. The _old pair is captured
  ''' first, as in the other primary and secondary colour handlers.
  ''' </summary>
  Private Sub BTN_ResetSColor_Click(sender As Object, e As EventArgs) Handles BTN_ResetSColor.Click
    Play_Click()
    VELRELIN_Color_old = VELRELIN_Color
    VELRELIN_Color_dark_old = VELRELIN_Color_Dark
    VELRELIN_Color_Dark = My.Settings.SEC_Color
    Value_SColor_R.Text = VELRELIN_Color_Dark.R
    Value_SColor_G.Text = VELRELIN_Color_Dark.G
    Value_SColor_B.Text = VELRELIN_Color_Dark.B
    Save_VELRELIN_config()
    SetColor()
    BTN_PColor.BackColor = VELRELIN_Color
    BTN_SColor.BackColor = VELRELIN_Color_Dark
    BTN_ColorVisited.BackColor = NavColorVisited
    BTN_ColorScanned.BackColor = NavColorScanned
    BTN_ColorExplored.BackColor = NavColorExplored
    Me.Refresh()
  End Sub


  ''' <summary>
  ''' After the flag is saved, the navigation panel is redrawn only if it is visible. The star
  ''' system list is redrawn when Nav_StarSystems is set, and the row RG_RowID is selected again
  ''' when Nav_Region is set. Both can apply.
  ''' </summary>
  Private Sub OPT_StateColor_Click(sender As Object, e As EventArgs) Handles OPT_StateColor.Click
    Play_Click()
    Color_Nav = Not Color_Nav
    OPT_StateColor.BackColor = SetOption(Color_Nav)
    Save_VELRELIN_config()
    If Panel_Navigation.Visible Then
      If Nav_StarSystems Then Panel_Navigation.Show_StarSystems()
      If Nav_Region Then
        Panel_Navigation.RG_Select_Row(RG_RowID)
      End If
    End If
  End Sub


  ''' <summary>
  ''' Navigation state colours do not touch VELRELIN_Color_old or its dark pair, and they skip
  ''' SetColor. Only the matching swatch and the navigation view are refreshed.
  ''' </summary>
  Private Sub BTN_ColorVisited_Click(sender As Object, e As EventArgs) Handles BTN_ColorVisited.Click
    Play_Click()
    If ColorDialog3.ShowDialog() <> DialogResult.OK Then Exit Sub
    ' The dialog's colour is taken as-is once the dialog closes with OK.
    NavColorVisited = ColorDialog3.Color
    Value_ColorVisited_R.Text = NavColorVisited.R
    Value_ColorVisited_G.Text = NavColorVisited.G
    Value_ColorVisited_B.Text = NavColorVisited.B
    Save_VELRELIN_config()
    If Panel_Navigation.Visible Then
      If Nav_StarSystems Then Panel_Navigation.Show_StarSystems()
      If Nav_Region Then
        Panel_Navigation.RG_Select_Row(RG_RowID)
      End If
    End If
    BTN_ColorVisited.BackColor = NavColorVisited
    Me.Refresh()
  End Sub


  Private Sub Value_ColorVisited_R_Click(sender As Object, e As EventArgs) Handles Value_ColorVisited_R.Click
    TB_positioning(sender)
  End Sub


  Private Sub Value_ColorVisited_G_Click(sender As Object, e As EventArgs) Handles Value_ColorVisited_G.Click
    TB_positioning(sender)
  End Sub


  Private Sub Value_ColorVisited_B_Click(sender As Object, e As EventArgs) Handles Value_ColorVisited_B.Click
    TB_positioning(sender)
  End Sub


  Private Sub BTN_ResetColorVisited_Click(sender As Object, e As EventArgs) Handles BTN_ResetColorVisited.Click
    Play_Click()
    ' The defaults for the three navigation state colours are fixed in code: Yellow for visited,
    ' DarkOliveGreen for scanned and DarkGreen for explored. The primary and secondary defaults
    ' are read from My.Settings instead.
    NavColorVisited = System.Drawing.Color.Yellow
    Value_ColorVisited_R.Text = NavColorVisited.R
    Value_ColorVisited_G.Text = NavColorVisited.G
    Value_ColorVisited_B.Text = NavColorVisited.B
    Save_VELRELIN_config()
    If Panel_Navigation.Visible Then
      If Nav_StarSystems Then Panel_Navigation.Show_StarSystems()
      If Nav_Region Then
        Panel_Navigation.RG_Select_Row(RG_RowID)
      End If
    End If
    BTN_ColorVisited.BackColor = NavColorVisited
    Me.Refresh()
  End Sub


  Private Sub BTN_ColorScanned_Click(sender As Object, e As EventArgs) Handles BTN_ColorScanned.Click
    Play_Click()
    ' Same sequence as for the visited colour, using ColorDialog4, NavColorScanned and the Scanned
    ' value labels.
    If ColorDialog4.ShowDialog() <> DialogResult.OK Then Exit Sub
    NavColorScanned = ColorDialog4.Color
    Value_ColorScanned_R.Text = NavColorScanned.R
    Value_ColorScanned_G.Text = NavColorScanned.G
    Value_ColorScanned_B.Text = NavColorScanned.B
    Save_VELRELIN_config()
    If Panel_Navigation.Visible Then
      If Nav_StarSystems Then Panel_Navigation.Show_StarSystems()
      If Nav_Region Then
        Panel_Navigation.RG_Select_Row(RG_RowID)
      End If
    End If
    BTN_ColorScanned.BackColor = NavColorScanned
    Me.Refresh()
  End Sub


  Private Sub Value_ColorScanned_R_Click(sender As Object, e As EventArgs) Handles Value_ColorScanned_R.Click
    TB_positioning(sender)
  End Sub


  Private Sub Value_ColorScanned_G_Click(sender As Object, e As EventArgs) Handles Value_ColorScanned_G.Click
    TB_positioning(sender)
  End Sub


  Private Sub Value_ColorScanned_B_Click(sender As Object, e As EventArgs) Handles Value_ColorScanned_B.Click
    TB_positioning(sender)
  End Sub


  Private Sub BTN_ResetColorScanned_Click(sender As Object, e As EventArgs) Handles BTN_ResetColorScanned.Click
    Play_Click()
    NavColorScanned = System.Drawing.Color.DarkOliveGreen
    Value_ColorScanned_R.Text = NavColorScanned.R
    Value_ColorScanned_G.Text = NavColorScanned.G
    Value_ColorScanned_B.Text = NavColorScanned.B
    Save_VELRELIN_config()
    If Panel_Navigation.Visible Then
      If Nav_StarSystems Then Panel_Navigation.Show_StarSystems()
      If Nav_Region Then
        Panel_Navigation.RG_Select_Row(RG_RowID)
      End If
    End If
    BTN_ColorScanned.BackColor = NavColorScanned
    Me.Refresh()
  End Sub


  Private Sub BTN_ColorExplored_Click(sender As Object, e As EventArgs) Handles BTN_ColorExplored.Click
    Play_Click()
    ' Same sequence again, using ColorDialog5, NavColorExplored and the Explored value labels.
    If ColorDialog5.ShowDialog() <> DialogResult.OK Then Exit Sub
    NavColorExplored = ColorDialog5.Color
    Value_ColorExplored_R.Text = NavColorExplored.R
    Value_ColorExplored_G.Text = NavColorExplored.G
    Value_ColorExplored_B.Text = NavColorExplored.B
    Save_VELRELIN_config()
    If Panel_Navigation.Visible Then
      If Nav_StarSystems Then Panel_Navigation.Show_StarSystems()
      If Nav_Region Then
        Panel_Navigation.RG_Select_Row(RG_RowID)
      End If
    End If
    BTN_ColorExplored.BackColor = NavColorExplored
    Me.Refresh()
  End Sub


  Private Sub Value_ColorExplored_R_Click(sender As Object, e As EventArgs) Handles Value_ColorExplored_R.Click
    TB_positioning(sender)
  End Sub


  Private Sub Value_ColorExplored_G_Click(sender As Object, e As EventArgs) Handles Value_ColorExplored_G.Click
    TB_positioning(sender)
  End Sub


  Private Sub Value_ColorExplored_B_Click(sender As Object, e As EventArgs) Handles Value_ColorExplored_B.Click
    TB_positioning(sender)
  End Sub


  Private Sub BTN_ResetColorExplored_Click(sender As Object, e As EventArgs) Handles BTN_ResetColorExplored.Click
    Play_Click()
    NavColorExplored = System.Drawing.Color.DarkGreen
    Value_ColorExplored_R.Text = NavColorExplored.R
    Value_ColorExplored_G.Text = NavColorExplored.G
    Value_ColorExplored_B.Text = NavColorExplored.B
    Save_VELRELIN_config()
    If Panel_Navigation.Visible Then
      If Nav_StarSystems Then Panel_Navigation.Show_StarSystems()
      If Nav_Region Then
        Panel_Navigation.RG_Select_Row(RG_RowID)
      End If
    End If
    BTN_ColorExplored.BackColor = NavColorExplored
    Me.Refresh()
  End Sub

#End Region


#End Region

#Region "EDMC"

  ''' <summary>
  ''' Inverts EDMC.SendDataToEDDN and saves it, like the other on/off options.
  ''' </summary>
  Private Sub OPT_EDDN_Click(sender As Object, e As EventArgs) Handles OPT_EDDN.Click
    EDMC.SendDataToEDDN = Not EDMC.SendDataToEDDN
    OPT_EDDN.BackColor = SetOption(EDMC.SendDataToEDDN)
    Save_VELRELIN_config()
  End Sub

#End Region

#Region "Multimonitor Management"

  ''' <summary>
  ''' Each click inverts MultiMonitor and always resets MonitorID to 0 before any layout work, so
  ''' the code below only fills and applies monitor 0.
  ''' </summary>
  Private Sub OPT_MMSetup_Click(sender As Object, e As EventArgs) Handles OPT_MMSetup.Click
    Play_Click()
    MultiMonitor = Not MultiMonitor
    OPT_MMSetup.BackColor = SetOption(MultiMonitor)

    'Setup monitors
    Dim Monitornumber As Int32 = Screen.AllScreens.Length
    MonitorID = 0
    If MultiMonitor Then
      ' With multiple monitors, the area is the virtual screen that spans all displays. Otherwise
      ' it is the bounds of the first entry in Screen.AllScreens, which is not necessarily the
      ' primary display.
      ScreenSize = SystemInformation.VirtualScreen
    Else
      ScreenSize = Screen.AllScreens(0).Bounds
    End If

    ' Ar_TMPanel is allocated only when it is Nothing, with upper bounds (Monitornumber, AzPanel,
    ' 7). Later clicks reuse the existing size, even if the number of screens has changed.
    If IsNothing(Ar_TMPanel) Then ReDim Ar_TMPanel(Monitornumber, AzPanel, 7)

    ' Both loops start at 1, so index 0 of the panel and field dimensions is never copied. Only
    ' the monitor-0 slice is refreshed from Ar_DBPanel.
    For I3 As Long = 1 To AzPanel
      For I4 As Integer = 1 To 7
        Ar_TMPanel(MonitorID, I3, I4) = Ar_DBPanel(I3, I4)
      Next
    Next

    ' These steps run only after ScreenSize and the monitor-0 layout have been set above.
    ' SetPanelBounds then applies the result for MonitorID, which is 0.
    PreCheckZoomFactor()
    Panel_Resize()
    Resetup_Panels()

    SetPanelBounds(MonitorID, True)

    'Monitor Info pictures
    SetMonPics(Monitornumber, MonitorID)
    Save_VELRELIN_config()
  End Sub

#End Region

End Class
