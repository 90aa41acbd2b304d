' Scans outfitting rows in eight fixed slices, adds each row's matching outfit type to OID, and
' runs the form's menu tooltip, menu reset, clock tick and global hotkeys. Each OF_BlockNNew
' method covers one slice of MC_Outfitting rows, BR rows wide, and the eighth runs on to
' AzMC_Outfitting to take any remainder. Each sets its OBlockReady entry to False before its scan
' and True after it, so other code can see which slices have finished. Register_Hotkeys and
' Unregister_HotKeys use the same ids, 1 to 48, on the form's handle, so the second releases
' exactly what the first claimed.
Imports Newtonsoft.Json
Imports System.IO.Path
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Data.SQLite

Partial Public Class Panel_MainUI
    Inherits System.Windows.Forms.Form

    Public Sub OF_Block1New()

        ' The flag is cleared first and set only after the last row of the slice is checked, so a
        ' True value means every row in rows 1 to BR has been compared.
        OBlockReady(1) = False
        ' If BR is 0 this range is empty and nothing is added, but the flag still ends True.
        For LineCount = 1 To BR
            For Counter As Long = 1 To AzDBOutfitTypes
                ' The inner loop is a linear search on column 1 of Ar_DBOutfitTypes. Exit For
                ' stops at the first match, so a row adds at most one entry and a row with no
                ' match adds none. Rows that share a type each add their own entry, so OID can
                ' hold duplicates.
                If MC_Outfitting(LineCount, 10) = Ar_DBOutfitTypes(Counter, 1) Then
                    OID.Add(Ar_DBOutfitTypes(Counter, 1))
                    Exit For
                End If
            Next
        Next
        OBlockReady(1) = True

    End Sub
    Public Sub OF_Block2New()

        OBlockReady(2) = False
        ' With BR = 100, slice 1 is rows 1 to 100, this slice is rows 101 to 200, and so on up to
        ' slice 7 at rows 601 to 700.
        For LineCount = BR + 1 To 2 * BR
            For Counter As Long = 1 To AzDBOutfitTypes
                If MC_Outfitting(LineCount, 10) = Ar_DBOutfitTypes(Counter, 1) Then
                    OID.Add(Ar_DBOutfitTypes(Counter, 1))
                    Exit For
                End If
            Next
        Next
        OBlockReady(2) = True

    End Sub
    Public Sub OF_Block3New()

        OBlockReady(3) = False
        For LineCount = (2 * BR) + 1 To 3 * BR
            For Counter As Long = 1 To AzDBOutfitTypes
                If MC_Outfitting(LineCount, 10) = Ar_DBOutfitTypes(Counter, 1) Then
                    OID.Add(Ar_DBOutfitTypes(Counter, 1))
                    Exit For
                End If
            Next
        Next
        OBlockReady(3) = True

    End Sub
    Public Sub OF_Block4New()

        OBlockReady(4) = False
        For LineCount = (3 * BR) + 1 To 4 * BR
            For Counter As Long = 1 To AzDBOutfitTypes
                If MC_Outfitting(LineCount, 10) = Ar_DBOutfitTypes(Counter, 1) Then
                    OID.Add(Ar_DBOutfitTypes(Counter, 1))
                    Exit For
                End If
            Next
        Next
        OBlockReady(4) = True

    End Sub
    Public Sub OF_Block5New()

        OBlockReady(5) = False
        For LineCount = (4 * BR) + 1 To 5 * BR
            For Counter As Long = 1 To AzDBOutfitTypes
                If MC_Outfitting(LineCount, 10) = Ar_DBOutfitTypes(Counter, 1) Then
                    OID.Add(Ar_DBOutfitTypes(Counter, 1))
                    Exit For
                End If
            Next
        Next
        OBlockReady(5) = True

    End Sub
    Public Sub OF_Block6New()

        OBlockReady(6) = False
        For LineCount = (5 * BR) + 1 To 6 * BR
            For Counter As Long = 1 To AzDBOutfitTypes
                If MC_Outfitting(LineCount, 10) = Ar_DBOutfitTypes(Counter, 1) Then
                    OID.Add(Ar_DBOutfitTypes(Counter, 1))
                    Exit For
                End If
            Next
        Next
        OBlockReady(6) = True

    End Sub
    Public Sub OF_Block7New()

        OBlockReady(7) = False
        For LineCount = (6 * BR) + 1 To 7 * BR
            For Counter As Long = 1 To AzDBOutfitTypes
                If MC_Outfitting(LineCount, 10) = Ar_DBOutfitTypes(Counter, 1) Then
                    OID.Add(Ar_DBOutfitTypes(Counter, 1))
                    Exit For
                End If
            Next
        Next
        OBlockReady(7) = True

    End Sub
    Public Sub OF_Block8New()

        OBlockReady(8) = False
        ' Unlike slices 1 to 7, the upper bound here is AzMC_Outfitting rather than 8 * BR. With
        ' BR = 100 and 850 rows this slice covers 701 to 850. If AzMC_Outfitting is below 7 * BR +
        ' 1, the loop does not run.
        For LineCount = (7 * BR) + 1 To AzMC_Outfitting
            For Counter As Long = 1 To AzDBOutfitTypes
                If MC_Outfitting(LineCount, 10) = Ar_DBOutfitTypes(Counter, 1) Then
                    OID.Add(Ar_DBOutfitTypes(Counter, 1))
                    Exit For
                End If
            Next
        Next
        OBlockReady(8) = True

    End Sub
    ''' <summary>
    ''' Each timer tick only redraws the clock through Display_Clock.
    ''' </summary>
    Public Sub TXT_Time_Tick(ByVal sender As Object, ByVal e As System.EventArgs)

        Display_Clock()

    End Sub

    Public Sub Display_MenuInfo(ByVal ctrl As Control)

        ' The button number comes from the end of the control name. Val reads leading digits only,
        ' so "BTN12" gives 12. "BTN_7" gives Val("_7") = 0, so the line after it falls back to the
        ' last character and gets 7.
        Dim elementNum As Long = Val(Strings.Right(ctrl.Name, 2))
        If elementNum = 0 Then elementNum = Val(Strings.Right(ctrl.Name, 1))
        ' Control numbers start at 1 and LANG_CommandButtons starts at 0, so control 7 shows entry
        ' 6.
        TXT_MenuInfo.Text = LANG_CommandButtons(elementNum - 1)
        ' When Ar_DBPanel(1, 4) is below the vertical middle of ScreenSize, the tip goes just
        ' above TopMidLine. Otherwise it goes just below BotMidLine.
        If Ar_DBPanel(1, 4) > (ScreenSize.Y + ScreenSize.Height / 2) Then
            TXT_MenuInfo.Top = TopMidLine.Top - TXT_MenuInfo.Height - 1
        Else
            TXT_MenuInfo.Top = BotMidLine.Top + BotMidLine.Height + 2
        End If
        ' The width is set to the text's preferred width before centering, because the centering
        ' on the next line depends on it.
        TXT_MenuInfo.Width = TXT_MenuInfo.PreferredWidth
        ' The tip is centered over the control. For example, a control at Left 200 and Width 40
        ' with a tip 100 wide gives 200 + 20 - 50 = 170.
        TXT_MenuInfo.Left = ctrl.Left + (ctrl.Width / 2) - (TXT_MenuInfo.Width / 2)
        ' These two checks keep the tip between 0 and ScreenSize.Width.
        If TXT_MenuInfo.Left < 0 Then
            TXT_MenuInfo.Left = 0
        End If
        If TXT_MenuInfo.Left + TXT_MenuInfo.Width > ScreenSize.Width Then
            TXT_MenuInfo.Left = ScreenSize.Width - TXT_MenuInfo.Width
        End If
        ' For a control left of Panel_PositionDisplay, a tip that would reach into that panel is
        ' pulled left so its right edge meets the panel. This check runs after the screen clamp,
        ' so it wins over it.
        If TXT_MenuInfo.Left + TXT_MenuInfo.Width > Panel_PositionDisplay.Left And ctrl.Left < Panel_PositionDisplay.Left Then
            TXT_MenuInfo.Left = Panel_PositionDisplay.Left - TXT_MenuInfo.Width
        End If
        ' For a control right of Panel_DestinationDisplay's left edge, a tip that starts inside
        ' that panel is pushed to begin at the panel's right edge.
        If TXT_MenuInfo.Left < Panel_DestinationDisplay.Left + Panel_DestinationDisplay.Width And ctrl.Left > Panel_DestinationDisplay.Left Then
            TXT_MenuInfo.Left = Panel_DestinationDisplay.Left + Panel_DestinationDisplay.Width
        End If
        TXT_MenuInfo.Visible = True

    End Sub

    ''' <summary>
    ''' Hides every submenu button, the tooltip and the menu divider lines, then sets each button
    ''' back to the dark background with white text, which undoes any highlight.
    ''' </summary>
    Public Sub Reset_Main_Buttons()

        BTN_Quit.Visible = False
        BTN_Panel.Visible = False
        BTN_Options.Visible = False
        BTN_DB_Stations.Visible = False
        BTN_DB_Wares.Visible = False
        BTN_DB_Locations.Visible = False
        BTN_Finder.Visible = False
        BTN_Planner.Visible = False
        BTN_DB_Option1.Visible = False
        BTN_DB_Option2.Visible = False
        TXT_MenuInfo.Visible = False

        Menu_Control_BotLine.Visible = False
        Menu_Control_Topline.Visible = False
        Menu_Database_BotLine.Visible = False
        Menu_Database_TopLine.Visible = False
        Menu_Routes_BotLine.Visible = False
        Menu_Routes_TopLine.Visible = False
        Menu_POS_TopLine.Visible = False
        Menu_POS_BotLine.Visible = False

        BTN_Options.BackColor = VELRELIN_Color_Dark
        BTN_Options.ForeColor = Color.White
        BTN_Panel.BackColor = VELRELIN_Color_Dark
        BTN_Panel.ForeColor = Color.White
        BTN_DB_Locations.BackColor = VELRELIN_Color_Dark
        BTN_DB_Locations.ForeColor = Color.White
        BTN_DB_Stations.BackColor = VELRELIN_Color_Dark
        BTN_DB_Stations.ForeColor = Color.White
        BTN_DB_Wares.BackColor = VELRELIN_Color_Dark
        BTN_DB_Wares.ForeColor = Color.White
        BTN_Finder.BackColor = VELRELIN_Color_Dark
        BTN_Finder.ForeColor = Color.White
        BTN_Planner.BackColor = VELRELIN_Color_Dark
        BTN_Planner.ForeColor = Color.White
        BTN_DB_Option1.BackColor = VELRELIN_Color_Dark
        BTN_DB_Option2.BackColor = VELRELIN_Color_Dark
        BTN_DB_Option1.ForeColor = Color.White
        BTN_DB_Option2.ForeColor = Color.White

        ' A category icon is dimmed only when its panel is closed, so the icon of an open panel
        ' stays lit. The routes icon stays lit while either the finder or the planner panel is
        ' visible.
        If Panel_Options.Visible = False Then Icon_DeHighlight(CL_Control)
        If Panel_Database.Visible = False Then Icon_DeHighlight(CL_Database)
        If Panel_Commodities.Visible = False Then Icon_DeHighlight(CL_Commodities)
        If Panel_Route_Finder.Visible = False And Panel_Route_Planner.Visible = False Then Icon_DeHighlight(CL_Routes)

        ' DoEvents handles pending window messages so the hidden controls repaint before the
        ' caller goes on.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Each call pairs an id with a modifier and key setting. Unregister_HotKeys depends on these
    ''' exact ids, so an id changed here must be changed there too.
    ''' </summary>
    Public Sub Register_Hotkeys()

        ' Only EntryPointNotFoundException is caught, and it ends the whole block, so the calls
        ' after the one that threw are skipped. Any other exception reaches the caller.
        Try
        RegisterHotKey(Me.Handle, 1, HK_Hide_Mod, HK_Hide)
        RegisterHotKey(Me.Handle, 2, HK_Commodity_Mod, HK_Commodity)
        RegisterHotKey(Me.Handle, 3, HK_Cargo_Mod, HK_Cargo)
        RegisterHotKey(Me.Handle, 4, HK_EDMC_Mod, HK_EDMC)
        RegisterHotKey(Me.Handle, 5, HK_Finder_Mod, HK_Finder)
        RegisterHotKey(Me.Handle, 6, HK_Navigation_Mod, HK_Navigation)
        RegisterHotKey(Me.Handle, 7, HK_Options_Mod, HK_Options)
        RegisterHotKey(Me.Handle, 8, HK_Personal_Mod, HK_Personal)
        RegisterHotKey(Me.Handle, 9, HK_Planner_Mod, HK_Planner)
        RegisterHotKey(Me.Handle, 10, HK_Summary_Mod, HK_Summary)
        RegisterHotKey(Me.Handle, 11, HK_Trade_Mod, HK_Trade)
        RegisterHotKey(Me.Handle, 12, HK_Waypoints_Mod, HK_Waypoints)
        RegisterHotKey(Me.Handle, 13, HK_Cartography_mod, HK_Cartography)
        RegisterHotKey(Me.Handle, 14, HK_Database_Mod, HK_Database)
        RegisterHotKey(Me.Handle, 15, HK_ScanProt_mod, HK_ScanProt)
        RegisterHotKey(Me.Handle, 16, HK_Minimap_Mod, HK_Minimap)
        RegisterHotKey(Me.Handle, 17, HK_Focus_mod, HK_Focus)
        RegisterHotKey(Me.Handle, 18, HK_Bookmarks_mod, HK_Bookmarks)
        RegisterHotKey(Me.Handle, 19, HK_Favorites_mod, HK_Favorites)
        RegisterHotKey(Me.Handle, 20, HK_Camera_Picture_mod, HK_Camera_Picture)
        RegisterHotKey(Me.Handle, 21, HK_Notes_mod, HK_Notes)
        RegisterHotKey(Me.Handle, 22, HK_Factions_Mod, HK_Factions)
        RegisterHotKey(Me.Handle, 23, HK_Camera_Mod, HK_Camera)
        RegisterHotKey(Me.Handle, 24, HK_Camera_Zin_Mod, HK_Camera_Zin)
        RegisterHotKey(Me.Handle, 25, HK_Camera_Zout_Mod, HK_Camera_Zout)
        RegisterHotKey(Me.Handle, 26, HK_Clock_Mod, HK_Clock)

        ' Ids 27 to 43 hold the navigation and personal entries, and 44 to 48 hold missions,
        ' shopping, log, exit and HUD change. The numbering has no gaps, which the release list
        ' depends on.
        RegisterHotKey(Me.Handle, 27, HK_NavSystems_Mod, HK_NavSystems)
        RegisterHotKey(Me.Handle, 28, HK_NavMarkets_Mod, HK_NavMarkets)
        RegisterHotKey(Me.Handle, 29, HK_NavLocations_Mod, HK_NavLocations)
        RegisterHotKey(Me.Handle, 30, HK_NavRegion_Mod, HK_NavRegion)
        RegisterHotKey(Me.Handle, 31, HK_NavLog_Mod, HK_NavLog)
        RegisterHotKey(Me.Handle, 32, HK_PersoCommander_Mod, HK_PersoCommander)
        RegisterHotKey(Me.Handle, 33, HK_PersoShip_Mod, HK_PersoShip)
        RegisterHotKey(Me.Handle, 34, HK_PersoCredits_Mod, HK_PersoCredits)
        RegisterHotKey(Me.Handle, 35, HK_PersoCrew_Mod, HK_PersoCrew)
        RegisterHotKey(Me.Handle, 36, HK_PersoMissions_Mod, HK_PersoMissions)
        RegisterHotKey(Me.Handle, 37, HK_PersoBounties_Mod, HK_PersoBounties)
        RegisterHotKey(Me.Handle, 38, HK_PersoHangar_Mod, HK_PersoHangar)
        RegisterHotKey(Me.Handle, 39, HK_PersoNote1_Mod, HK_PersoNote1)
        RegisterHotKey(Me.Handle, 40, HK_PersoNote2_Mod, HK_PersoNote2)
        RegisterHotKey(Me.Handle, 41, HK_PersoNote3_Mod, HK_PersoNote3)
        RegisterHotKey(Me.Handle, 42, HK_PersoNote4_Mod, HK_PersoNote4)
        RegisterHotKey(Me.Handle, 43, HK_PersoNote5_Mod, HK_PersoNote5)

        RegisterHotKey(Me.Handle, 44, HK_Missions_Mod, HK_Missions)
        RegisterHotKey(Me.Handle, 45, HK_Shopping_Mod, HK_Shopping)
        RegisterHotKey(Me.Handle, 46, HK_ERLog_Mod, HK_ERLog)

        RegisterHotKey(Me.Handle, 47, HK_Exit_mod, HK_Exit)
        RegisterHotKey(Me.Handle, 48, HK_ChangeHUD_mod, HK_ChangeHUD)
        Catch ex As EntryPointNotFoundException
        End Try

    End Sub
    Public Sub Unregister_HotKeys()

        Try
        ' The ids are released one by one, 1 to 48, on the same form handle used to register them.
        ' If the entry point is missing, none of them are released, because the first call throws
        ' and the Catch ends the block.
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

End Class
