' Fills and switches the pages of the options window and keeps its position and its Panel_Cont in
' step. Each menu button hides every page through ClearFrames, fills the chosen page from the
' current settings with its Show_ method, and then shows it. Only the online page leaves
' VELRELIN_StatusTimer running; every other menu button stops it. When a drag ends, the window can
' be snapped, and its position is stored in row 2 of Ar_DBPanel and in the database. Showing the
' window again refills whatever page is visible, and BTN_Hide saves the config before hiding. The
' bug report button builds an error archive on a worker, then opens a mail link or the install
' folder.
Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ends a drag of the window by its title label. SetPanelBounds runs only when FreePanelPos is
    ''' False, and it runs before Left and Top are read, so the stored position is the snapped one.
    ''' </summary>
    Private Sub Panel_info_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_info.MouseUp
        drag = False
        If FreePanelPos = False Then SetPanelBounds(MonitorID, False)
        Ar_DBPanel(2, 3) = Left 'set X value for Panel in array
        Ar_DBPanel(2, 4) = Top 'set Y value for Panel in array
        DB_Panels_ModEntry() 'write values to database
        ' An open Panel_Cont for this panel shows the same X and Y, so its fields are updated to
        ' match the new position.
        If Panel_Cont.Visible = True AndAlso Panel_Cont.Panel_info.Text = Panel_info.Text & " " & CL_Control Then
            Panel_Cont.ValueX.Text = Left
            Panel_Cont.ValueY.Text = Top
        End If
    End Sub
    ''' <summary>
    ''' Runs both when the window is shown and when it is hidden. ChkEliteProcess and ED_Activate
    ''' run first in either case, then Open_Click on show or Close_Click on hide, and Refresh
    ''' repaints last.
    ''' </summary>
    Private Sub Panel_Options_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ChkEliteProcess()
        ED_Activate()
        If Visible Then
            ' Page values are reloaded only when VELRELIN_start is False and VELRELIN_run is True; otherwise
            ' the visible page keeps what it last showed.
            If VELRELIN_start = False And VELRELIN_run Then
                TB_Value.Visible = False
                LB_KeySelect.Visible = False
                WaitForTest.Visible = False
                ' If the general and sound pages are both visible, all frames are reset and only
                ' the general page is left, so just Show_General runs below. For example, with
                ' both set True, ClearFrames hides all nine pages and general is turned back on.
                If FRM_General.Visible = True And FRM_Sound.Visible = True Then
                    ClearFrames()
                    FRM_General.Visible = True
                End If
                ' Each check is independent. After a menu click exactly one page is visible, so in
                ' that case only one of these calls runs.
                If FRM_General.Visible Then Show_General()
                If FRM_Sound.Visible Then Show_Sound()
                If FRM_Color.Visible Then Show_Color()
                If FRM_Online.Visible Then Show_Online()
                If FRM_System.Visible Then Show_System()
                If FRM_Panel.Visible Then Show_Panel()
                If FRM_AutoDestination.Visible Then Show_AutoDestination()
                If FRM_EventReporter.Visible Then Show_EventReporter()
                If FRM_Keybinds.Visible Then Show_Keyboard()
            End If
            Open_Click()
        Else
            Close_Click()
        End If
        Refresh()
    End Sub
    Private Sub Panel_Hide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Hide.Click
        ' Panel_Cont's values are saved only when it is open for this window, recognised by its
        ' title being this window's title plus a space and CL_Control. Panel_info_MouseUp uses the
        ' same text match.
        If Panel_Cont.Visible Then If Panel_Cont.Panel_info.Text = Panel_info.Text & " " & CL_Control Then Panel_Cont.Save_Values()
        ' The control button is dehighlighted in whichever layout is active: Panel_Classic's
        ' button for the classic UI, otherwise the icon keyed by CL_Control.
        If ClassicUI Then
            Button_Dehighlight(Panel_Classic.BTN_Control)
        Else
            Icon_DeHighlight(CL_Control)
        End If
        ' The config is saved before Hide. Hide then raises VisibleChanged, which runs
        ' Close_Click.
        Save_VELRELIN_config()
        VELRELIN_StatusTimer.Stop()
        Hide()
        Refresh()
    End Sub
    ''' <summary>
    ''' Opens Panel_Cont only if it is not already open. CTRPanel, CTRPN and CTRString are shared
    ''' values, set before Show so they are in place when Panel_Cont appears. CTRPN 2 is the same
    ''' row index this window uses in Ar_DBPanel.
    ''' </summary>
    Private Sub BTN_Control_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Control.Click
        If Panel_Cont.Visible = False Then
            Play_Click()
            CTRPanel = Me
            CTRPN = 2
            CTRString = Panel_info.Text
            Panel_Cont.Show()
        End If
    End Sub
    ''' <summary>
    ''' One handler serves every listed button, with sender being the hovered button. While
    ''' Speedtest is True no highlight is drawn, and the leave handler checks the same flag, so
    ''' highlight and dehighlight stay paired.
    ''' </summary>
    Private Sub BTN_General_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BTN_General.MouseMove, BTN_Sound.MouseMove, BTN_Color.MouseMove, BTN_Online.MouseMove, BTN_System.MouseMove, BTN_ConfigPanel.MouseMove, BTN_Keybinds.MouseMove, BTN_EventReporter.MouseMove, BTN_AutoDestination.MouseMove, BTN_Donate.MouseMove, BTN_Wiki.MouseMove, BTN_StartBenchmark.MouseMove, BTN_ADAllegiance.MouseMove, BTN_ADEco.MouseMove, BTN_ADFaction.MouseMove, BTN_ADSecurity.MouseMove, BTN_Report.MouseMove, BTN_ResetColorScanned.MouseMove, BTN_ResetColorVisited.MouseMove, BTN_ResetColorExplored.MouseMove, BTN_ResetPColor.MouseMove, BTN_ResetSColor.MouseMove
        If Speedtest = False Then Button_Highlight(sender)
    End Sub
    Private Sub BTN_General_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_General.MouseLeave, BTN_Sound.MouseLeave, BTN_Color.MouseLeave, BTN_Online.MouseLeave, BTN_System.MouseLeave, BTN_ConfigPanel.MouseLeave, BTN_Keybinds.MouseLeave, BTN_EventReporter.MouseLeave, BTN_AutoDestination.MouseLeave, BTN_Donate.MouseLeave, BTN_Wiki.MouseLeave, BTN_StartBenchmark.MouseLeave, BTN_ADAllegiance.MouseLeave, BTN_ADEco.MouseLeave, BTN_ADFaction.MouseLeave, BTN_ADSecurity.MouseLeave, BTN_Report.MouseLeave, BTN_ResetColorScanned.MouseLeave, BTN_ResetColorVisited.MouseLeave, BTN_ResetColorExplored.MouseLeave, BTN_ResetPColor.MouseLeave, BTN_ResetSColor.MouseLeave
        If Speedtest = False Then Button_Dehighlight(sender)
    End Sub
    ''' <summary>
    ''' Every page button follows this pattern behind the Speedtest guard: click sound, ClearFrames,
    ''' fill the page, set the timer, show the page. The page's controls are set while the page is
    ''' still hidden.
    ''' </summary>
    Private Sub BTN_General_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_General.Click
        If Speedtest = False Then
            Play_Click()
            ClearFrames()
            Show_General()
            VELRELIN_StatusTimer.Stop()
            FRM_General.Visible = True
        End If
    End Sub
    Private Sub BTN_Sound_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Sound.Click
        If Speedtest = False Then
            Play_Click()
            ClearFrames()
            Show_Sound()
            VELRELIN_StatusTimer.Stop()
            FRM_Sound.Visible = True
        End If
    End Sub
    Private Sub BTN_Color_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Color.Click
        If Speedtest = False Then
            Play_Click()
            ClearFrames()
            Show_Color()
            VELRELIN_StatusTimer.Stop()
            FRM_Color.Visible = True
        End If
    End Sub
    Private Sub BTN_Online_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Online.Click
        If Speedtest = False Then
            Play_Click()
            ClearFrames()
            Show_Online()
            ' Only the online page starts VELRELIN_StatusTimer. Show_Online starts it as well, so
            ' it also runs when the page is refilled from VisibleChanged.
            VELRELIN_StatusTimer.Start()
            FRM_Online.Visible = True
        End If
    End Sub
    Private Sub BTN_System_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_System.Click
        If Speedtest = False Then
            Play_Click()
            ClearFrames()
            Show_System()
            VELRELIN_StatusTimer.Stop()
            FRM_System.Visible = True
        End If
    End Sub
    Private Sub BTN_ConfigPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_ConfigPanel.Click
        If Speedtest = False Then
            Play_Click()
            ClearFrames()
            Show_Panel()
            VELRELIN_StatusTimer.Stop()
            FRM_Panel.Visible = True
        End If
    End Sub
    Private Sub BTN_AutoDestination_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_AutoDestination.Click
        If Speedtest = False Then
            Play_Click()
            ClearFrames()
            Show_AutoDestination()
            VELRELIN_StatusTimer.Stop()
            FRM_AutoDestination.Visible = True
        End If
    End Sub
    Private Sub BTN_EventReporter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_EventReporter.Click
        If Speedtest = False Then
            Play_Click()
            ClearFrames()
            Show_EventReporter()
            VELRELIN_StatusTimer.Stop()
            FRM_EventReporter.Visible = True
        End If
    End Sub
    Private Sub BTN_Keybinds_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Keybinds.Click
        If Speedtest = False Then
            Play_Click()
            ClearFrames()
            Show_Keyboard()
            VELRELIN_StatusTimer.Stop()
            FRM_Keybinds.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Opens the donation page and sets Player.Donated, which Save_Player_Data stores at once. The
    ''' flag is set as soon as the page is opened.
    ''' </summary>
    Private Sub BTN_Donate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Donate.Click
        If Speedtest = False Then
            Play_Click()
            ' The shell's Run passes the URL to the system's default handler for web links.
            Dim objShell = CreateObject("WScript.Shell")
            Dim link As String = "https://donate.example/velrelin?locale.x=de_DE"
            objShell.Run(link)
            Player.Donated = True
            Save_Player_Data()
        End If
    End Sub
    ''' <summary>
    ''' Unlike the page buttons, this handler ignores Speedtest and plays Play_Menu instead of
    ''' Play_Click.
    ''' </summary>
    Private Sub BTN_Wiki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Wiki.Click
        Play_Menu()
        Dim objShell = CreateObject("WScript.Shell")
        Dim link As String = "https://wiki.example/wiki/Main_Page"
        objShell.Run(link)
    End Sub
    Private Sub BTN_Report_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Report.Click
        ' An archive left from an earlier report for this version is deleted first. A failed
        ' delete is ignored and the report goes on.
        If IO.File.Exists(AppPath & "\ErrorReportFiles_V" & VersionNr & ".7z") Then
            Try
                IO.File.Delete(AppPath & "\ErrorReportFiles_V" & VersionNr & ".7z")
            Catch ex As Exception
            End Try
        End If

        BTN_Report.Text = "CREATING REPORT"
        ' BeginInvoke runs PrepareErrorFiles on a thread-pool thread. The loop pumps window
        ' messages until ErrorFilesReady turns True, so the window keeps repainting the new
        ' caption meanwhile. The flag is then reset, so the next report waits again.
        Dim asyncWorker = New Action(AddressOf PrepareErrorFiles)
        asyncWorker.BeginInvoke(Nothing, Nothing)
        While Not ErrorFilesReady
            Application.DoEvents()
        End While
        ErrorFilesReady = False
        BTN_Report.Text = "REPORT A BUG"
        Button_Dehighlight(BTN_Report)
        Dim mailclient As String = ""
        Try
            ' The default value of HKCU\Software\Clients\Mail names the user's mail client. If the
            ' key is missing, the exception is swallowed and mailclient stays empty.
            mailclient = Convert.ToString(Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Clients\Mail").GetValue(""))
            If IsNothing(mailclient) Then mailclient = ""
        Catch
        End Try
        ' With no mail client found, the user gets written instructions, and the installation
        ' folder is opened so the archive can be attached by hand. AppPath is wrapped in quotes so
        ' a path with spaces stays a single argument.
        If mailclient = "" Then
            MsgBox("VELRELIN can't detect any installed E-mail client on your system." & vbCrLf & vbCrLf & "If you are using an online client, please open it and send a mail to:" & vbCrLf & vbCrLf & "bugreport@mail.example" & vbCrLf & vbCrLf & "Add your forum name, any screenshot and the error message details (click the DETAILS button at the error message), if available and attach the ErrorReportFiles_V" & VersionNr & ".7z file from your VELRELIN installation folder." & vbCrLf & vbCrLf & "Thank you!", MsgBoxStyle.Information, "NO EMAIL CLIENT INSTALLED")
            CreateObject("WScript.Shell").Run("""" & AppPath & """")
            Exit Sub
        End If
        Dim subj As String = "Error Report " & VersionNr
        Dim body As String = "Please describe your error and attach the 'ErrorReportFiles_V" & VersionNr & ".7z' archive from your VELRELIN installation (" & AppPath & "), " & vbCrLf & "your forum name, any screenshot and the error message details (click the DETAILS button at the error message), if available. " & vbCrLf & "Thank you!"
        ' The mailto link is built as the address, then ?subject=, then &body=, in that order. For
        ' example, the subject reads "Error Report " followed by VersionNr.
        Dim sb As New Text.StringBuilder()
        Dim subjx As String = "?subject=" + subj
        Dim bodyx As String = "&body=" + body
        sb.Append("mailto:bugreport@mail.example")
        sb.Append(subjx)
        sb.Append(bodyx)
        SendMail(sb.ToString())
        CreateObject("WScript.Shell").Run("""" & AppPath & """")
    End Sub
    ''' <summary>
    ''' Hides all nine option pages and the shared TB_Value, LB_KeySelect and WaitForTest controls,
    ''' then repaints. Every page button calls it before turning one page on, which leaves exactly
    ''' one page visible.
    ''' </summary>
    Public Sub ClearFrames()
        FRM_AutoDestination.Visible = False
        FRM_Color.Visible = False
        FRM_EventReporter.Visible = False
        FRM_Keybinds.Visible = False
        FRM_Online.Visible = False
        FRM_Panel.Visible = False
        FRM_Sound.Visible = False
        FRM_System.Visible = False
        FRM_General.Visible = False
        FRM_Keybinds.Visible = False
        TB_Value.Visible = False
        LB_KeySelect.Visible = False
        WaitForTest.Visible = False
        Refresh()
    End Sub
    ''' <summary>
    ''' SetOption maps a Boolean setting to a button back color. For paired choices the chosen side
    ''' gets VELRELIN_Color and the other side black. Clock_Type 0 selects local time and any other
    ''' value UTC; Clock_Format 0 selects 12-hour and any other value 24-hour.
    ''' </summary>
    Public Sub Show_General()
        OPT_ClassicUI.BackColor = SetOption(ClassicUI)
        OPT_MainUI.BackColor = SetOption([ClassicUI] = False)
        OPT_ClockDisplay.BackColor = SetOption(Show_Clock)
        If Clock_Type = 0 Then
            OPT_ClockLocal.BackColor = VELRELIN_Color
            OPT_ClockUTC.BackColor = Color.Black
        Else
            OPT_ClockLocal.BackColor = Color.Black
            OPT_ClockUTC.BackColor = VELRELIN_Color
        End If
        If Clock_Format = 0 Then
            OPT_Clock12H.BackColor = VELRELIN_Color
            OPT_Clock24H.BackColor = Color.Black
        Else
            OPT_Clock12H.BackColor = Color.Black
            OPT_Clock24H.BackColor = VELRELIN_Color
        End If
        OPT_ClockVisible.BackColor = SetOption(ClockVisible)
        OPT_Tooltip.BackColor = SetOption(Show_ToolTips)
        OPT_ExportStars.BackColor = SetOption(ExportStars2ED)
        OPT_Quickstart.BackColor = SetOption(Quickstart)
        OPT_AutoConnect.BackColor = SetOption(EDMC.AutoConnect)
        OPT_AutoHideUI.BackColor = SetOption(AutoHide_UI)
        OPT_DailyBackup.BackColor = SetOption(Backup)
        OPT_RemoveBTNs.BackColor = SetOption(UIButtonsRemoval)
        OPT_ClipboardBTNs.BackColor = SetOption(Show_ClipBTNs)
        ' The manual focus option is shown only when UIButtonsRemoval is on. With no key bound
        ' (HK_Focus 0), the label says the key is unassigned, and ManualFocus is forced off and
        ' saved at once, so the option shows as off. When UIButtonsRemoval is off, these controls
        ' are not hidden here.
        If UIButtonsRemoval Then
            If HK_Focus = 0 Then
                Label_ManualFocus.Text = CL_ManualFocus & " (" & CL_Key & " " & CL_Unassigned & ")"
                ManualFocus = False
                Save_VELRELIN_config()
            Else
                Label_ManualFocus.Text = CL_ManualFocus
            End If
            OPT_ManualFocus.BackColor = SetOption(ManualFocus)
            OPT_ManualFocus.Visible = True
            Label_ManualFocus.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' VolumeBar.Value takes VolLevel as it is, so VolLevel must lie within the bar's Minimum to
    ''' Maximum or the assignment throws. A level of 75 shows as "75 %".
    ''' </summary>
    Public Sub Show_Sound()
        OPT_SoundFX.BackColor = SetOption(SoundOn)
        VolumeBar.Value = VolLevel
        Value_VolumeLevel.Text = VolLevel & " %"
        OPT_Text2Speech.BackColor = SetOption(Text2Speech)
    End Sub
    ''' <summary>
    ''' Each of the two theme colors and the three navigation state colors gets a swatch plus its R,
    ''' G and B values as text. For example, a color of 255,128,0 shows "255", "128" and "0".
    ''' </summary>
    Public Sub Show_Color()
        BTN_PColor.BackColor = VELRELIN_Color
        Value_PColor_R.Text = CStr(VELRELIN_Color.R)
        Value_PColor_G.Text = CStr(VELRELIN_Color.G)
        Value_PColor_B.Text = CStr(VELRELIN_Color.B)
        BTN_SColor.BackColor = VELRELIN_Color_Dark
        Value_SColor_R.Text = CStr(VELRELIN_Color_Dark.R)
        Value_SColor_G.Text = CStr(VELRELIN_Color_Dark.G)
        Value_SColor_B.Text = CStr(VELRELIN_Color_Dark.B)
        OPT_StateColor.BackColor = SetOption(Color_Nav)
        BTN_ColorVisited.BackColor = NavColorVisited
        Value_ColorVisited_R.Text = CStr(NavColorVisited.R)
        Value_ColorVisited_G.Text = CStr(NavColorVisited.G)
        Value_ColorVisited_B.Text = CStr(NavColorVisited.B)
        BTN_ColorScanned.BackColor = NavColorScanned
        Value_ColorScanned_R.Text = CStr(NavColorScanned.R)
        Value_ColorScanned_G.Text = CStr(NavColorScanned.G)
        Value_ColorScanned_B.Text = CStr(NavColorScanned.B)
        BTN_ColorExplored.BackColor = NavColorExplored
        Value_ColorExplored_R.Text = CStr(NavColorExplored.R)
        Value_ColorExplored_G.Text = CStr(NavColorExplored.G)
        Value_ColorExplored_B.Text = CStr(NavColorExplored.B)
    End Sub
    Public Sub Show_Online()
        OPT_EDDN.BackColor = SetOption(EDMC.SendDataToEDDN)
        ' LastEDDBUpdate holds an OLE Automation date as a number, with 0 meaning no update yet.
        ' The age is colored by whole days: 0 to 1 green, 2 to 7 yellow, 8 or more dark red. For
        ' example, 3 days and 5 hours gives Days 3, which is yellow.
        If Player.LastEDDBUpdate <> 0 Then
            Value_LastEDDBUpdate.Text = CStr(Date.FromOADate(CDbl(Player.LastEDDBUpdate)))
            Dim TS = Date.UtcNow - Date.FromOADate(CDbl(Player.LastEDDBUpdate))
            If TS.Days < 2 Then Value_LastEDDBUpdate.ForeColor = Color.LimeGreen
            If TS.Days > 1 And TS.Days < 8 Then Value_LastEDDBUpdate.ForeColor = Color.Yellow
            If TS.Days > 7 Then Value_LastEDDBUpdate.ForeColor = Color.DarkRed
        Else
            Value_LastEDDBUpdate.Text = CL_NoData
        End If
        ' Show_RelayUI fills the relay part of the page, and the status timer is started here, so
        ' it runs whenever this page is filled.
        Show_RelayUI()
        VELRELIN_StatusTimer.Start()
    End Sub
    ''' <summary>
    ''' MonitorID 0 means all monitors and 1 to 5 a single monitor. A single monitor option is
    ''' marked only when more than one monitor exists, and only the chosen option is set here. Row
    ''' n-1 of Ar_Monitors describes monitor n, with columns 2 and 3 holding its width and height.
    ''' </summary>
    Public Sub Show_System()
        OPT_MMSetup.BackColor = SetOption(MultiMonitor)
        Dim MonLang = CheckLang("MONITOR")
        SetMonPics(AzMonitors, MonitorID)
        If MonitorID = 0 Then OPT_MonitorsAll.BackColor = SetOption(True)
        If MonitorID = 1 And AzMonitors > 1 Then OPT_Monitor1.BackColor = SetOption(True)
        If MonitorID = 2 And AzMonitors > 1 Then OPT_Monitor2.BackColor = SetOption(True)
        If MonitorID = 3 And AzMonitors > 1 Then OPT_Monitor3.BackColor = SetOption(True)
        If MonitorID = 4 And AzMonitors > 1 Then OPT_Monitor4.BackColor = SetOption(True)
        If MonitorID = 5 And AzMonitors > 1 Then OPT_Monitor5.BackColor = SetOption(True)
        ' The virtual screen is the rectangle that bounds all monitors. For example, two 1920x1080
        ' monitors side by side show 3840x1080.
        Label_MonitorsAll.Text = CheckLang("ALL MONITORS") & " [" & SystemInformation.VirtualScreen.Width & "x" & SystemInformation.VirtualScreen.Height & "]"
        ' Monitors 1 and 2 both depend on AzMonitors > 1, so a single monitor system lists only
        ' the all-monitors option. With AzMonitors 3, options 1 to 3 are shown and 4 to 5 hidden.
        If AzMonitors > 1 Then
            OPT_Monitor1.Visible = True
            Label_Monitor1.Visible = True
            Label_Monitor1.Text = MonLang & " 1 [" & Ar_Monitors(0, 2) & "x" & Ar_Monitors(0, 3) & "]"
        Else
            OPT_Monitor1.Visible = False
            Label_Monitor1.Visible = False
        End If
        If AzMonitors > 1 Then
            OPT_Monitor2.Visible = True
            Label_Monitor2.Visible = True
            Label_Monitor2.Text = MonLang & " 2 [" & Ar_Monitors(1, 2) & "x" & Ar_Monitors(1, 3) & "]"
        Else
            OPT_Monitor2.Visible = False
            Label_Monitor2.Visible = False
        End If
        If AzMonitors > 2 Then
            OPT_Monitor3.Visible = True
            Label_Monitor3.Visible = True
            Label_Monitor3.Text = MonLang & " 3 [" & Ar_Monitors(2, 2) & "x" & Ar_Monitors(2, 3) & "]"
        Else
            OPT_Monitor3.Visible = False
            Label_Monitor3.Visible = False
        End If
        If AzMonitors > 3 Then
            OPT_Monitor4.Visible = True
            Label_Monitor4.Visible = True
            Label_Monitor4.Text = MonLang & " 4 [" & Ar_Monitors(3, 2) & "x" & Ar_Monitors(3, 3) & "]"
        Else
            OPT_Monitor4.Visible = False
            Label_Monitor4.Visible = False
        End If
        If AzMonitors > 4 Then
            OPT_Monitor5.Visible = True
            Label_Monitor5.Visible = True
            Label_Monitor5.Text = MonLang & " 5 [" & Ar_Monitors(4, 2) & "x" & Ar_Monitors(4, 3) & "]"
        Else
            OPT_Monitor5.Visible = False
            Label_Monitor5.Visible = False
        End If
        ' Both benchmark options are always drawn as on. Results are filled in and rated only
        ' after a run has happened, as BenchRun shows.
        OPT_BenchCPURAM.BackColor = SetOption(True)
        OPT_BenchHDDSSD.BackColor = SetOption(True)
        If BenchRun Then
            Value_BenchCPURAM.Text = CStr(BResultCPURAM)
            Value_BenchHDDSSD.Text = CStr(BResultHDDSSD)
            RateBenchmark()
        End If
        OPT_EventTrackerLog.BackColor = SetOption(EventLog)
        OPT_RelayLog.BackColor = SetOption(RelayLog)
    End Sub
End Class
