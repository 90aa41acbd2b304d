Imports System.IO
Imports System.Net
Imports System.Threading

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

#Region "Launcher start"

    ''' <summary>
    ''' The launcher's start order: config, commander (his folder), databases, their imports,
    ''' player, game data, position, upgrade, database checks and counts, then the launch state.
    ''' </summary>
    Private Sub VELRELIN_Launcher_UI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If BetaNr <> "" Then
            TXT_Version.Text = "V" & VersionNr & " - BETA " & BetaNr
        Else
            TXT_Version.Text = "V" & VersionNr
        End If
        Application.DoEvents()

        Read_VELRELIN_config()
        Get_LoginName()
        Check_Databases()
        Import_Databases()
        Read_Player_Data()
        Check_Elite_Data()
        GetLastPosition()
        ' GetLastPosition leaves the star of the newest net log position in StarID.
        If StarID <> 0 Then Current.StarID = StarID
        Upgrade_Check()
        If Upgrade_required Then Upgrade1()
        Check_DBFiles()
        Count_Database_Entries(False)
        Check_Status()
        Check_CHK()
        Show_Commander()
        Check_Launch()

        ' Update checks run only for non-beta builds with the player online.
        If BetaNr = "" And Player.Offline = False Then Request_VELRELINVersion()

        ' AUTO LOGIN AT START: launches once the form is up, if nothing blocks the launch.
        If AutoLog = True And BTN_LaunchVELRELIN.Enabled = True Then BeginInvoke(New MethodInvoker(AddressOf Launch_VELRELIN))
    End Sub

    ''' <summary>
    ''' The launcher logs in the commander of the game's newest journal (its Commander event), whom
    ''' Read_Player_Data then looks up in the personal database.
    ''' </summary>
    Private Sub Get_LoginName()
        If SGPath <> "" AndAlso Directory.Exists(SGPath) Then
            Try
                EDJournal_bestimmen()
                Using reader As New StreamReader(New FileStream(JournalPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                    Do Until reader.EndOfStream
                        Dim Line As String = reader.ReadLine()
                        If Line.Contains("""event"":""Commander""") Then Player.LoginName = UCase(CStr(Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(Line)("Name")))
                    Loop
                End Using
            Catch ex As Exception
                ' Without a readable journal no commander is known yet.
            End Try
        End If
        If Player.LoginName = Nothing Then Player.LoginName = ""
        ' The commander's own folder holds player.data and the per-commander databases.
        If CleanPlayerName(Player.LoginName) <> "" Then Player.Folder = AppPath & "\CMDR\" & CleanPlayerName(Player.LoginName)
        Directory.CreateDirectory(Player.Folder & "\DB")
    End Sub

    ''' <summary>
    ''' Runs all SQLite imports of the local databases into memory.
    ''' </summary>
    Public Sub Import_Databases()
        IMP_DBAllegiance()
        IMP_DBCategory()
        IMP_DBEconomy()
        IMP_DBGoods()
        IMP_DBMarketType()
        IMP_Elements()
        IMP_Materials()
        IMP_Powers()
        IMP_ShipTypes()
        IMP_FactionRank()
        IMP_RoleRanks()
        IMP_Atmosphere()
        IMP_Volcanism()
        IMP_PlanetClass()
        IMP_LOG_StarTypes()
        IMP_LOG_OutfitTypes()
        IMP_LOG_Rares()
        IMP_LANG_UI()
        IMP_LANG_Goods()
        IMP_LANG_Rares()
        IMP_LANG_Category()
        IMP_LANG_Economy()
        IMP_LANG_FactionRanks()
        IMP_LANG_Allegiance()
        IMP_LANG_RoleRanks()
        IMP_LANG_Stations()
        IMP_LANG_Elements()
        IMP_LANG_StarTypes()
        IMP_LANG_Atmosphere()
        IMP_LANG_Volcanism()
        IMP_LANG_PlanetClass()
        DB_StarSystems_IMPORT()
        IMP_Duplicates()
        DB_RegMarkets_IMPORT()
        IMP_DBURegMarkets()
        IMP_LOG_Store()
        IMP_Personal()
        IMP_Bookmarks()
        IMP_PanelPos()
        IMP_Factions()
        IMP_Cartography_Stars()
        IMP_Cartography_Planets()
        IMP_LOG_Logbook()
        IMP_MissionData()
        IMP_Bounty()
        IMP_History()
    End Sub

    ''' <summary>
    ''' Shows what Read_VELRELIN_config found of the game: game folder (AppConfig.xml), net log folder
    ''' and journal folder. Verbose net logging, which the position search needs, is switched on
    ''' through AppConfigLocal.xml when the game folder is known.
    ''' </summary>
    Public Sub Check_Elite_Data()
        If AppConfig_found = True Then
            Value_ElitePath.Text = Game_Path
            Value_ElitePath.ForeColor = Color.LimeGreen
            If IsVerboseLoggingEnabled(Game_Path, "\AppConfig.xml") Or IsVerboseLoggingEnabled(Game_Path, "\AppConfigLocal.xml") Or CreateAppConfigLocal(Game_Path) Then
                Value_EliteLogVerbose.Text = "ACTIVATED"
                Value_EliteLogVerbose.ForeColor = Color.LimeGreen
            Else
                Value_EliteLogVerbose.Text = "DEACTIVATED"
                Value_EliteLogVerbose.ForeColor = Color.Red
            End If
        Else
            Value_ElitePath.Text = "NOT FOUND"
            Value_ElitePath.ForeColor = Color.Red
            Value_EliteLogVerbose.Text = "UNKNOWN"
            Value_EliteLogVerbose.ForeColor = Color.Red
        End If
        If NetLog_found = True Then
            Value_EliteLogs.Text = NetLog_Path
            Value_EliteLogs.ForeColor = Color.LimeGreen
        Else
            Value_EliteLogs.Text = "NOT FOUND"
            Value_EliteLogs.ForeColor = Color.Red
        End If
        If Directory.Exists(SGPath) Then
            Value_EliteJournals.Text = SGPath
            Value_EliteJournals.ForeColor = Color.LimeGreen
        Else
            Value_EliteJournals.Text = "NOT FOUND"
            Value_EliteJournals.ForeColor = Color.Red
        End If
        WARN_Settings.Visible = Not (AppConfig_found And NetLog_found)
    End Sub

    ''' <summary>
    ''' Decides whether LAUNCH is enabled: the game's folders must be known, no database may be
    ''' missing or in error, and no relay update may be running. Every caller has finished its work,
    ''' so the standby animation over the button ends here.
    ''' </summary>
    Public Sub Check_Launch()
        Dim DB_Error As Boolean = Status_Bookmarks < 0 Or Status_Cartography < 0 Or Status_Factions < 0 Or Status_History < 0 Or Status_Locations < 0 Or Status_Logbook < 0 Or Status_Markets < 0 Or Status_Missions < 0 Or Status_Panel < 0 Or Status_Personal < 0 Or Status_Stars < 0 Or Status_UMarkets < 0 Or Status_Wares < 0 Or Status_Explorations < 0
        StandbyGif.Visible = False
        WARN_Database.Visible = DB_Error
        WARN_Settings.Visible = Not (AppConfig_found And NetLog_found)
        BTN_LaunchVELRELIN.Text = "LAUNCH"
        If AppConfig_found And NetLog_found And Not DB_Error And Not EXT_NorriVan.EDDB_Updating Then
            BTN_LaunchVELRELIN.BackColor = VELRELIN_Color
            BTN_LaunchVELRELIN.ForeColor = Color.Black
            BTN_LaunchVELRELIN.Enabled = True
        Else
            BTN_LaunchVELRELIN.BackColor = Color.Black
            BTN_LaunchVELRELIN.ForeColor = Color.DimGray
            BTN_LaunchVELRELIN.Enabled = False
        End If
    End Sub

    Private Sub BTN_LaunchVELRELIN_Click(sender As Object, e As EventArgs) Handles BTN_LaunchVELRELIN.Click
        Play_Click()
        Launch_VELRELIN()
    End Sub

    ''' <summary>
    ''' LAUNCH: nothing may be running in the launcher; then the settings are stored, the launcher
    ''' closes its window and the main program starts.
    ''' </summary>
    Private Sub Launch_VELRELIN()
        If BTN_LaunchVELRELIN.Enabled = False Or StandbyGif.Visible = True Then Exit Sub
        If Transfer_DB Or Repair_DB Or Verify_DB Or Default_DB Or Saving Then Exit Sub
        If EXT_NorriVan.EDDB_Updating = True Then Exit Sub
        AutoUpdateTimer.Stop()
        Save_Player_Data()
        Save_VELRELIN_config()
        Me.Hide()
        VELRELIN_Start_Routine()
    End Sub

#End Region

#Region "Launcher menu"

    ''' <summary>
    ''' Hides every tab of the launcher, dehighlights the menu, then shows one tab with its button
    ''' highlighted.
    ''' </summary>
    Private Sub Show_Frame(Frame As Panel, Btn As Label)
        FRM_Commander.Visible = False
        FRM_Databases.Visible = False
        FRM_Extensions.Visible = False
        FRM_Settings.Visible = False
        FRM_Keyboard.Visible = False
        Panel_Changelog.Visible = False
        Button_Dehighlight(BTN_Commander)
        Button_Dehighlight(BTN_Databases)
        Button_Dehighlight(BTN_Extensions)
        Button_Dehighlight(BTN_Settings)
        Button_Dehighlight(BTN_Keyboard)
        Button_Dehighlight(BTN_Changelog)
        Frame.Visible = True
        Frame.BringToFront()
        Button_Highlight(Btn)
        Me.Refresh()
    End Sub

    Private Sub BTN_Commander_Click(sender As Object, e As EventArgs) Handles BTN_Commander.Click
        If StandbyGif.Visible = True Then Exit Sub
        Play_Click()
        Show_Commander()
    End Sub

    Private Sub BTN_Databases_Click(sender As Object, e As EventArgs) Handles BTN_Databases.Click
        If StandbyGif.Visible = True Then Exit Sub
        Play_Click()
        Show_Databases()
    End Sub

    Private Sub BTN_Extensions_Click(sender As Object, e As EventArgs) Handles BTN_Extensions.Click
        If StandbyGif.Visible = True Then Exit Sub
        Play_Click()
        Show_Extensions()
    End Sub

    Private Sub BTN_Settings_Click(sender As Object, e As EventArgs) Handles BTN_Settings.Click
        If StandbyGif.Visible = True Then Exit Sub
        Play_Click()
        Check_Elite_Data()
        Show_Options()
        Show_Frame(FRM_Settings, BTN_Settings)
    End Sub

    Private Sub BTN_Keyboard_Click(sender As Object, e As EventArgs) Handles BTN_Keyboard.Click
        If StandbyGif.Visible = True Then Exit Sub
        Play_Click()
        Show_Frame(FRM_Keyboard, BTN_Keyboard)
        If KeyCat = "" Then KeyCat = CAT_Interface.Name
        ' The key list offers every key of HK_keys.
        If LB_SelectKeys.DataSource Is Nothing Then LB_SelectKeys.DataSource = HK_keys
        ' Captions of key rows that MD_Language sets only at the launch.
        CL_Cartography = CheckLang("CARTOGRAPHY")
        CL_Personal = CheckLang("PERSONAL")
        Show_KeyCat()
    End Sub

    ''' <summary>
    ''' The key bindings of each category are listed in one place, the options panel (its Key_*
    ''' methods). Its rows are filled for the category in KeyCat and shown here on the rows of the
    ''' keyboard tab.
    ''' </summary>
    Private Sub Show_KeyCat()
        Dim Cats() As Label = {CAT_Interface, CAT_Camera, CAT_Databases, CAT_Navigation, CAT_Personal, CAT_Trade}
        Dim Opt As Panel_Options = Panel_Options
        ' Rows the chosen category leaves unused keep an empty text.
        For X As Integer = 1 To 17
            Opt.Controls.Find("KeyAct" & X, True)(0).Text = ""
            Opt.Controls.Find("KeyStr" & X, True)(0).Text = ""
        Next
        For Each Cat As Label In Cats
            Button_Dehighlight(Cat)
        Next
        If KeyCat = CAT_Interface.Name Then Opt.Key_Interface()
        If KeyCat = CAT_Camera.Name Then Opt.Key_Camera()
        If KeyCat = CAT_Databases.Name Then Opt.Key_Databases()
        If KeyCat = CAT_Navigation.Name Then Opt.Key_Navigation()
        If KeyCat = CAT_Personal.Name Then Opt.Key_Personal()
        If KeyCat = CAT_Trade.Name Then Opt.Key_Trade()
        For Each Cat As Label In Cats
            If Cat.Name = KeyCat Then Button_Highlight(Cat)
        Next
        LB_SelectKeys.Visible = False
        For X As Integer = 1 To 19
            Dim KeyAct As Control = Controls.Find("KeyAct" & X, True)(0)
            Dim KeyStr As Control = Controls.Find("KeyStr" & X, True)(0)
            If X <= 17 Then
                KeyAct.Text = Opt.Controls.Find("KeyAct" & X, True)(0).Text
                KeyStr.Text = Opt.Controls.Find("KeyStr" & X, True)(0).Text
            Else
                KeyAct.Text = ""
                KeyStr.Text = ""
            End If
            KeyAct.BackColor = Color.Black
            KeyAct.ForeColor = VELRELIN_Color
            KeyStr.ForeColor = Color.White
            KeyStr.BackColor = VELRELIN_Color_Dark
            KeyAct.Visible = (KeyAct.Text <> "")
            KeyStr.Visible = (KeyAct.Text <> "")
        Next
        Me.Refresh()
    End Sub

    Private Sub BTN_Changelog_Click(sender As Object, e As EventArgs) Handles BTN_Changelog.Click
        If StandbyGif.Visible = True Then Exit Sub
        Play_Click()
        If File.Exists(AppPath & "\" & ChangelogFile) Then LB_Log.Text = File.ReadAllText(AppPath & "\" & ChangelogFile)
        Show_Frame(Panel_Changelog, BTN_Changelog)
    End Sub

    Private Sub BTN_Wiki_Click(sender As Object, e As EventArgs) Handles BTN_Wiki.Click
        Play_Click()
        CreateObject("WScript.Shell").Run("https://wiki.example/wiki/Main_Page")
    End Sub

    Private Sub BTN_Donate_Click(sender As Object, e As EventArgs) Handles BTN_Donate.Click
        Play_Click()
        CreateObject("WScript.Shell").Run("https://donate.example/velrelin?locale.x=de_DE")
        ' The flag is set and saved on the click itself, as in the options panel.
        Player.Donated = True
        Save_Player_Data()
    End Sub

    Private Sub BTN_Forum_Click(sender As Object, e As EventArgs) Handles BTN_Forum.Click
        Play_Click()
        CreateObject("WScript.Shell").Run("https://forum.example/velrelin")
    End Sub

    ''' <summary>
    ''' Exit is refused while the launcher rewrites databases; a running relay update is stopped
    ''' first.
    ''' </summary>
    Private Sub BTN_Exit_Click(sender As Object, e As EventArgs) Handles BTN_Exit.Click
        If Transfer_DB Or Repair_DB Or Verify_DB Or Default_DB Or Saving Then Exit Sub
        Play_Click()
        If EXT_NorriVan.EDDB_Updating = True Then
            EDDB_Breaker = True
            AbortUpdate = True
            NorriVan_stop()
        End If
        Save_VELRELIN_config()
        Application.Exit()
    End Sub

    Private Sub BTN_Min_Click(sender As Object, e As EventArgs) Handles BTN_Min.Click
        Play_Click()
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub BTN_Menu_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Commander.MouseMove, BTN_Databases.MouseMove, BTN_Extensions.MouseMove, BTN_Settings.MouseMove, BTN_Keyboard.MouseMove, BTN_Changelog.MouseMove, BTN_Wiki.MouseMove, BTN_Donate.MouseMove, BTN_Forum.MouseMove
        If StandbyGif.Visible = False Then Button_Highlight(DirectCast(sender, Control))
    End Sub

    Private Sub BTN_Menu_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Commander.MouseLeave, BTN_Databases.MouseLeave, BTN_Extensions.MouseLeave, BTN_Settings.MouseLeave, BTN_Keyboard.MouseLeave, BTN_Changelog.MouseLeave, BTN_Wiki.MouseLeave, BTN_Donate.MouseLeave, BTN_Forum.MouseLeave
        ' The button of the tab on screen keeps its highlight.
        If sender Is BTN_Commander And FRM_Commander.Visible Then Exit Sub
        If sender Is BTN_Databases And FRM_Databases.Visible Then Exit Sub
        If sender Is BTN_Extensions And FRM_Extensions.Visible Then Exit Sub
        If sender Is BTN_Settings And FRM_Settings.Visible Then Exit Sub
        If sender Is BTN_Keyboard And FRM_Keyboard.Visible Then Exit Sub
        If sender Is BTN_Changelog And Panel_Changelog.Visible Then Exit Sub
        Button_Dehighlight(DirectCast(sender, Control))
    End Sub

#End Region

#Region "Tabs"

    ''' <summary>
    ''' COMMANDER tab: name, ranks, current ship, hired crew and credit balance of the player.
    ''' </summary>
    Public Sub Show_Commander()
        TXT_CommaderName.Text = "CMDR " & Player.Name
        If Player.Group = Nothing Then Player.Group = ""
        TXT_CmdrGroup.Text = Player.Group
        If Player.Pic And File.Exists(Player.PicPath) Then
            IMG_Player.ImageLocation = Player.PicPath
        ElseIf File.Exists(AppPath & "\GFX\Logos\default_logo.jpg") Then
            IMG_Player.ImageLocation = AppPath & "\GFX\Logos\default_logo.jpg"
        End If
        ' As in the personal panel: the shown rank number is 10 minus the level, the bars show the
        ' progress in percent of their full width.
        TXT_CombatRank.Text = CheckLang("COMBAT RANK") & " " & (10 - Player.CombatRankLevel)
        Value_CombatRank.Text = Player.CombatRank
        ValueP_CombatRank.Text = Player.CombatRankValue & "%"
        Value_CombatBar.Width = CInt(Value_CombatBarMax.Width * Player.CombatRankValue / 100)
        TXT_TradeRank.Text = CheckLang("TRADE RANK") & " " & (10 - Player.TradeRankLevel)
        Value_TradeRank.Text = Player.TradeRank
        ValueP_TradeRank.Text = Player.TradeRankValue & "%"
        Value_TradeBar.Width = CInt(Value_TradeBarMax.Width * Player.TradeRankValue / 100)
        TXT_ExplorerRank.Text = CheckLang("EXPLORER RANK") & " " & (10 - Player.ExploreRankLevel)
        Value_ExplorerRank.Text = Player.ExploreRank
        ValueP_ExplorerRank.Text = Player.ExploreRankValue & "%"
        Value_ExplorerBar.Width = CInt(Value_ExplorerBarMax.Width * Player.ExploreRankValue / 100)

        Value_ShipType.Text = UCase(CurrentShip.ShipType)
        Value_ShipSize.Text = CurrentShip.ShipSize
        Value_CargoSize.Text = CurrentShip.CargoSize & " T"
        Value_Pad.Text = CurrentShip.MinPad
        Value_FuelStorage.Text = CurrentShip.MaxFuelCapacity & " T"
        Value_JL_Unladen.Text = Format(CurrentShip.JumpMaxRange, "##0.00") & " LY"
        If File.Exists(AppPath & "\GFX\Ships\" & CurrentShip.ShipTypeID & ".png") Then ShipPic.ImageLocation = AppPath & "\GFX\Ships\" & CurrentShip.ShipTypeID & ".png"

        Dim CrewLabels() As Label = {Crew1, Crew2, Crew3, Crew4, Crew5, Crew6, Crew7, Crew8}
        For i As Integer = 1 To CrewLabels.Length
            If i <= AzCrew Then
                CrewLabels(i - 1).Text = Ar_Crew(i, 1)
            Else
                CrewLabels(i - 1).Text = ""
            End If
        Next

        Value_Cash.Text = Format(Player.BalanceTotal, "###,###,###,##0") & " CR"
        Value_ShipValue.Text = Format(CurrentShip.ShipHullValue + CurrentShip.ShipModulesValue, "###,###,###,##0") & " CR"
        Value_Ships.Text = CStr(AzPlayerShips)
        WARN_Commander.Visible = (Player.Name = "")

        Show_Frame(FRM_Commander, BTN_Commander)
    End Sub

    ''' <summary>
    ''' DATABASES tab with the local databases: status, entry counts and selections. A remote
    ''' scan or a halted run is replaced by the local view.
    ''' </summary>
    Public Sub Show_Databases()
        TXT_Database.Text = "LOCAL DATABASE"
        BTN_Transfer.Text = "TRANSFER"
        Button_Dehighlight(BTN_Transfer)
        DB_indicator.Visible = False
        Check_DBFiles()
        Count_Database_Entries(False)
        Check_Status()
        Check_CHK()
        Show_Frame(FRM_Databases, BTN_Databases)
    End Sub

    ''' <summary>
    ''' EXTENSIONS tab: the EDMC state and options, and the relay panel.
    ''' </summary>
    Public Sub Show_Extensions()
        Value_EDMC_Path.Text = EDMC.InstallPath
        Value_EDMC_Version.Text = EDMC.VersionID
        If EDMC.UpdateAvailable = True Then
            Value_EDMC_Status.Text = "UPDATE REQUIRED"
            Value_EDMC_Status.ForeColor = Color.Red
        Else
            Value_EDMC_Status.Text = EDMC_CodeInfo(EDMC.ErrorCode_Summary)
            Value_EDMC_Status.ForeColor = If(EDMC.ErrorCode_Summary = 0, Color.LimeGreen, Color.Red)
        End If
        ' Same switch positions as the relay: Left = 35 is on, Left = 3 is off.
        If EDMC.ServiceActivated = True Then
            Switch_EDMC_OnOff.Left = 35
            TXT_EDMCService_On.ForeColor = Color.White
            TXT_EDMCService_Off.ForeColor = Color.DimGray
        Else
            Switch_EDMC_OnOff.Left = 3
            TXT_EDMCService_On.ForeColor = Color.DimGray
            TXT_EDMCService_Off.ForeColor = Color.White
        End If
        Switchpanel_EDMC_OnOff.Invalidate()
        EDMC_OptPlayerData.BackColor = SetOption(EDMC.Data_PlayerEnabled)
        EDMC_OptShipData.BackColor = SetOption(EDMC.Data_ShipInfoEnabled)
        EDMC_OptHangarData.BackColor = SetOption(EDMC.Data_HangarEnabled)
        EDMC_OptCommodityData.BackColor = SetOption(EDMC.Data_MarketCommoditiesEnabled)
        EDMC_OptOutfittingData.BackColor = SetOption(EDMC.Data_MarketOutfittingEnabled)
        EDMC_OptShipyardData.BackColor = SetOption(EDMC.Data_MarketShipyardEnabled)
        EDMC_OptEDDN.BackColor = SetOption(EDMC.SendDataToEDDN)
        Show_RelayUI()
        Show_Frame(FRM_Extensions, BTN_Extensions)
    End Sub

#End Region

#Region "Database screens"

    ''' <summary>
    ''' Clears every row of the database list before a remote folder is scanned, so only what the
    ''' scan finds is shown and selected.
    ''' </summary>
    Public Sub PreScan_Screen()
        For Each Row As String In DB_Rows
            Dim STA As Control = FRM_Databases.Controls("STA_" & Row)
            Dim ENT As Control = FRM_Databases.Controls("ENT_" & Row)
            Dim CHK As Control = FRM_Databases.Controls("CHK_" & Row)
            STA.Text = ""
            STA.ForeColor = Color.White
            ENT.Text = ""
            CHK.Visible = False
            CHK.BackColor = Color.Black
        Next
        CHK_All.Visible = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Before a transfer or repair: the selections are fixed (checkboxes hidden), and each selected
    ''' row is marked PENDING until its step runs.
    ''' </summary>
    Public Sub PreTransferSetup_Screen()
        Dim Selected() As Boolean = {Selected_Stars, Selected_Carto, Selected_Markets, Selected_UMarkets, Selected_Locations, Selected_Personal, Selected_Bookmarks, Selected_Wares, Selected_Panel, Selected_Factions, Selected_Logbook, Selected_Missions, Selected_History, Selected_Backups, Selected_CartoPics, Selected_Routes, Selected_Explorations}
        For i As Integer = 0 To DB_Rows.Length - 1
            Dim STA As Control = FRM_Databases.Controls("STA_" & DB_Rows(i))
            FRM_Databases.Controls("CHK_" & DB_Rows(i)).Visible = False
            If Selected(i) = True Then
                STA.Text = "PENDING"
                STA.ForeColor = Color.White
            End If
        Next
        CHK_All.Visible = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The rows of the database list in the order of PreTransferSetup_Screen's selections.
    ''' </summary>
    Private ReadOnly DB_Rows() As String = {"Stars", "Cartography", "Markets", "UMarkets", "Locations", "Cmdrs", "Bookmarks", "Wares", "Panel", "Factions", "Logbook", "Missions", "History", "Backups", "CartoPics", "Routes", "Explorations"}

    ''' <summary>
    ''' Fills TDM\DB with the current databases (and CMDR with the commanders' folders). The
    ''' transfer steps write into these copies, which then replace the DB and CMDR folders.
    ''' </summary>
    Public Sub Prepare_TDM_Folder()
        If Directory.Exists(AppPath & "\TDM\DB") Then Directory.Delete(AppPath & "\TDM\DB", True)
        Directory.CreateDirectory(AppPath & "\TDM\DB\CMDR")
        For Each DBFile As String In {"VELRELIN_Stars", "VELRELIN_Bookmarks", "VELRELIN_RMarkets", "VELRELIN_Factions", "VELRELIN_UMarkets", "VELRELIN_Locations", "VELRELIN_Personal", "VELRELIN_Cartography", "Languages", "Resources", "Panel"}
            If File.Exists(AppPath & "\DB\" & DBFile & ".db") Then
                File.Copy(AppPath & "\DB\" & DBFile & ".db", AppPath & "\TDM\DB\" & DBFile & ".DB", True)
            Else
                File.Copy(AppPath & "\TDM\" & DBFile & ".tdm", AppPath & "\TDM\DB\" & DBFile & ".DB", True)
            End If
        Next
        If Directory.Exists(AppPath & "\CMDR") Then DirectoryCopy(AppPath & "\CMDR", AppPath & "\TDM\DB\CMDR", True)
        ' The current commander's folder must be there for the per-commander databases.
        Dim PName As String = CleanPlayerName(Player.Name)
        If PName <> "" AndAlso Not Directory.Exists(AppPath & "\TDM\DB\CMDR\" & PName & "\DB") Then
            Directory.CreateDirectory(AppPath & "\TDM\DB\CMDR\" & PName & "\DB")
            For Each DBFile As String In {"VELRELIN_Logbook", "VELRELIN_Missions", "VELRELIN_History", "VELRELIN_Explorations"}
                If File.Exists(Player.Folder & "\DB\" & DBFile & ".db") Then
                    File.Copy(Player.Folder & "\DB\" & DBFile & ".db", AppPath & "\TDM\DB\CMDR\" & PName & "\DB\" & DBFile & ".db", True)
                Else
                    File.Copy(AppPath & "\TDM\" & DBFile & ".tdm", AppPath & "\TDM\DB\CMDR\" & PName & "\DB\" & DBFile & ".db", True)
                End If
            Next
        End If
    End Sub

#End Region

#Region "Options"

    ''' <summary>
    ''' Colours an ON/OFF pair of the settings tab after its option.
    ''' </summary>
    Private Sub Set_OPT(OPT_On As Label, OPT_Off As Label, OptVal As Boolean)
        If OptVal = True Then
            OPT_On.BackColor = VELRELIN_Color
            OPT_On.ForeColor = Color.Black
            OPT_Off.BackColor = VELRELIN_Color_Dark
            OPT_Off.ForeColor = VELRELIN_Color
        Else
            OPT_On.BackColor = VELRELIN_Color_Dark
            OPT_On.ForeColor = VELRELIN_Color
            OPT_Off.BackColor = VELRELIN_Color
            OPT_Off.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Shows every option of the settings tab.
    ''' </summary>
    Public Sub Show_Options()
        Set_OPT(OPT_IconUI_On, OPT_IconUI_Off, Not ClassicUI)
        Set_OPT(OPT_Tooltips_On, OPT_Tooltips_Off, Show_ToolTips)
        Set_OPT(OPT_Sound_On, OPT_Sound_Off, SoundOn)
        Set_OPT(OPT_Backup_On, OPT_Backup_Off, Backup)
        Set_OPT(OPT_Summary_On, OPT_Summary_Off, Show_Summary)
        Set_OPT(OPT_Waypoint_On, OPT_Waypoint_Off, Show_Waypoint)
        Set_OPT(OPT_Cargo_On, OPT_Cargo_Off, Show_Cargo)
        Set_OPT(OPT_Minimap_On, OPT_Minimap_Off, Show_Minimap)
        Set_OPT(OPT_Camera_On, OPT_Camera_Off, Auto_Cam)
        Set_OPT(OPT_MultiPanels_On, OPT_MultiPanels_Off, Overlap)
        Set_OPT(OPT_Reporter_On, OPT_Reporter_Off, EventReporter)
        Set_OPT(OPT_AutoLog_On, OPT_AutoLog_Off, AutoLog)
        Set_OPT(OPT_ScanProtocol_On, OPT_ScanProtocol_Off, Auto_ScanProtocol)
    End Sub

    ' Each pair sets its option from the half that was clicked (ON or OFF), shows it and saves the
    ' configuration.
    Private Sub OPT_IconUI_Click(sender As Object, e As EventArgs) Handles OPT_IconUI_On.Click, OPT_IconUI_Off.Click
        Play_Click()
        ClassicUI = (sender Is OPT_IconUI_Off)
        Set_OPT(OPT_IconUI_On, OPT_IconUI_Off, Not ClassicUI)
        Save_VELRELIN_config()
    End Sub

    Private Sub OPT_Tooltips_Click(sender As Object, e As EventArgs) Handles OPT_Tooltips_On.Click, OPT_Tooltips_Off.Click
        Play_Click()
        Show_ToolTips = (sender Is OPT_Tooltips_On)
        Set_OPT(OPT_Tooltips_On, OPT_Tooltips_Off, Show_ToolTips)
        Save_VELRELIN_config()
    End Sub

    Private Sub OPT_Sound_Click(sender As Object, e As EventArgs) Handles OPT_Sound_On.Click, OPT_Sound_Off.Click
        SoundOn = (sender Is OPT_Sound_On)
        Play_Click()
        Set_OPT(OPT_Sound_On, OPT_Sound_Off, SoundOn)
        Save_VELRELIN_config()
    End Sub

    Private Sub OPT_Backup_Click(sender As Object, e As EventArgs) Handles OPT_Backup_On.Click, OPT_Backup_Off.Click
        Play_Click()
        Backup = (sender Is OPT_Backup_On)
        Set_OPT(OPT_Backup_On, OPT_Backup_Off, Backup)
        Save_VELRELIN_config()
    End Sub

    Private Sub OPT_Summary_Click(sender As Object, e As EventArgs) Handles OPT_Summary_On.Click, OPT_Summary_Off.Click
        Play_Click()
        Show_Summary = (sender Is OPT_Summary_On)
        Set_OPT(OPT_Summary_On, OPT_Summary_Off, Show_Summary)
        Save_VELRELIN_config()
    End Sub

    Private Sub OPT_Waypoint_Click(sender As Object, e As EventArgs) Handles OPT_Waypoint_On.Click, OPT_Waypoint_Off.Click
        Play_Click()
        Show_Waypoint = (sender Is OPT_Waypoint_On)
        Set_OPT(OPT_Waypoint_On, OPT_Waypoint_Off, Show_Waypoint)
        Save_VELRELIN_config()
    End Sub

    Private Sub OPT_Cargo_Click(sender As Object, e As EventArgs) Handles OPT_Cargo_On.Click, OPT_Cargo_Off.Click
        Play_Click()
        Show_Cargo = (sender Is OPT_Cargo_On)
        Set_OPT(OPT_Cargo_On, OPT_Cargo_Off, Show_Cargo)
        Save_VELRELIN_config()
    End Sub

    Private Sub OPT_Minimap_Click(sender As Object, e As EventArgs) Handles OPT_Minimap_On.Click, OPT_Minimap_Off.Click
        Play_Click()
        Show_Minimap = (sender Is OPT_Minimap_On)
        Set_OPT(OPT_Minimap_On, OPT_Minimap_Off, Show_Minimap)
        Save_VELRELIN_config()
    End Sub

    Private Sub OPT_Camera_Click(sender As Object, e As EventArgs) Handles OPT_Camera_On.Click, OPT_Camera_Off.Click
        Play_Click()
        Auto_Cam = (sender Is OPT_Camera_On)
        Set_OPT(OPT_Camera_On, OPT_Camera_Off, Auto_Cam)
        Save_VELRELIN_config()
    End Sub

    Private Sub OPT_MultiPanels_Click(sender As Object, e As EventArgs) Handles OPT_MultiPanels_On.Click, OPT_MultiPanels_Off.Click
        Play_Click()
        Overlap = (sender Is OPT_MultiPanels_On)
        Set_OPT(OPT_MultiPanels_On, OPT_MultiPanels_Off, Overlap)
        Save_VELRELIN_config()
    End Sub

    Private Sub OPT_Reporter_Click(sender As Object, e As EventArgs) Handles OPT_Reporter_On.Click, OPT_Reporter_Off.Click
        Play_Click()
        EventReporter = (sender Is OPT_Reporter_On)
        Set_OPT(OPT_Reporter_On, OPT_Reporter_Off, EventReporter)
        Save_VELRELIN_config()
    End Sub

    Private Sub OPT_AutoLog_Click(sender As Object, e As EventArgs) Handles OPT_AutoLog_On.Click, OPT_AutoLog_Off.Click
        Play_Click()
        AutoLog = (sender Is OPT_AutoLog_On)
        Set_OPT(OPT_AutoLog_On, OPT_AutoLog_Off, AutoLog)
        Save_VELRELIN_config()
    End Sub

    Private Sub OPT_ScanProtocol_Click(sender As Object, e As EventArgs) Handles OPT_ScanProtocol_On.Click, OPT_ScanProtocol_Off.Click
        Play_Click()
        Auto_ScanProtocol = (sender Is OPT_ScanProtocol_On)
        Set_OPT(OPT_ScanProtocol_On, OPT_ScanProtocol_Off, Auto_ScanProtocol)
        Save_VELRELIN_config()
    End Sub

#End Region

#Region "VELRELIN update"

    ''' <summary>
    ''' A newer version was found: the label offers the update, a click on it downloads the
    ''' package.
    ''' </summary>
    Private Sub TXT_NewVersionAvailable_Click(sender As Object, e As EventArgs) Handles TXT_NewVersionAvailable.Click
        If StandbyGif.Visible = True Or Downloadbar.Visible = True Then Exit Sub
        Play_Click()
        If MsgBox("NEW VELRELIN VERSION " & DL_Version & " AVAILABLE!" & vbCrLf & "Do you want to update now?", vbYesNo, "VELRELIN UPDATE") <> vbYes Then Exit Sub
        ' Both packages are unpacked into %TEMP%\VELRELIN, which must start empty.
        If Directory.Exists(WorkPath & "VELRELIN") Then Directory.Delete(WorkPath & "VELRELIN", True)
        Directory.CreateDirectory(WorkPath & "VELRELIN")
        TXT_NewVersionAvailable.Text = "DOWNLOADING VELRELIN " & DL_Version & "..."
        Downloadbar.Value = 0
        Downloadbar.Visible = True
        If DL_Link = NewFullDownload Then
            Request_VELRELINFullVersion()
        Else
            Request_VELRELINUpdateVersion()
        End If
    End Sub

    Private Sub Downloader_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles Downloader.DownloadProgressChanged
        If DL_File = "Full" Or DL_File = "Update" Then Downloadbar.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' version.txt: compares the release with this version and offers the update. Changelog.txt:
    ''' fills the changelog. VELRELIN_Update.7z / VELRELIN_Setup.7z: unpacks the package into
    ''' %TEMP%\VELRELIN, starts the updater with the install folder and the update type, and ends
    ''' the program, which the updater waits for.
    ''' </summary>
    Private Sub Downloader_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles Downloader.DownloadFileCompleted
        If DL_File = "Version" Then
            ' A failed download leaves at most an empty file, which is removed.
            If e.Error IsNot Nothing AndAlso File.Exists(AppPath & "\" & VersionFile) Then File.Delete(AppPath & "\" & VersionFile)
            If e.Error Is Nothing AndAlso File.Exists(AppPath & "\" & VersionFile) Then
                Dim Lines() As String = File.ReadAllLines(AppPath & "\" & VersionFile)
                File.Delete(AppPath & "\" & VersionFile)
                If Lines.Length > 0 Then ReleaseVersion = Lines(0)
                If Lines.Length > 1 Then NewUpdateDownload = Lines(1)
                If Lines.Length > 2 Then NewFullDownload = Lines(2)
                ' Same rule as the main program's check: a change in the first five characters
                ' needs the full package, any other difference the update.
                DL_Link = ""
                If ReleaseVersion <> "" AndAlso ReleaseVersion <> VersionNr Then
                    If Not IsNothing(NewFullDownload) AndAlso Strings.Left(VersionNr, 5) <> Strings.Left(ReleaseVersion, 5) Then
                        DL_Link = NewFullDownload
                    Else
                        DL_Link = NewUpdateDownload
                    End If
                    DL_Version = ReleaseVersion
                    TXT_NewVersionAvailable.Text = "NEW VELRELIN VERSION AVAILABLE"
                    TXT_NewVersionAvailable.Visible = True
                    Request_VELRELINChangelog()
                End If
            End If
        ElseIf DL_File = "Changelog" Then
            If e.Error Is Nothing AndAlso File.Exists(AppPath & "\" & ChangelogFile) Then LB_Log.Text = File.ReadAllText(AppPath & "\" & ChangelogFile)
        ElseIf DL_File = "Full" Or DL_File = "Update" Then
            Dim Package As String = WorkPath & "VELRELIN\" & If(DL_File = "Full", "VELRELIN_Setup.7z", "VELRELIN_Update.7z")
            If e.Error IsNot Nothing OrElse Not File.Exists(Package) Then
                Downloadbar.Visible = False
                TXT_NewVersionAvailable.Text = "DOWNLOAD FAILED - NEW VELRELIN VERSION AVAILABLE"
                Exit Sub
            End If
            TXT_NewVersionAvailable.Text = "INSTALLING VELRELIN " & DL_Version & "..."
            StandbyGif.Visible = True
            Application.DoEvents()
            Run_7z("x """ & Package & """ -o""" & WorkPath & "VELRELIN"" -y")
            File.Delete(Package)
            Save_Player_Data()
            Save_VELRELIN_config()
            ' VELRELINUpdate.exe <anything> <install folder> <type>: it waits until this program has
            ' ended, then installs.
            Process.Start(Path.Combine(AppPath, "VELRELINUpdate.exe"), "VELRELIN """ & AppPath & """ -" & DL_File)
            Application.Exit()
        End If
    End Sub

#End Region

End Class
