' Fills the sections of a personal panel form. It covers a statistics page, the current ship
' summary, credits, the crew roster, the hangar list, missions, notes and bounties, and adds
' animated rank bars and a picture chooser. Most Show_ routines start by setting CatInfo to the
' section's tag and stopping the BarBlink timer if it is running. They then call the form's other
' helpers in a fixed order: calculate or filter first, then draw, then Refresh. State shared with
' the rest of the form includes CatInfo, the hangar sort flags, Show_NoteTabID, Saving, Stats and
' Player.
Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies each counter from Stats into its label. The "#,##0" pattern inserts the current
    ''' culture's group separator and rounds to a whole number, so 1234567.6 becomes "1,234,568"
    ''' under an English culture. Credit amounts get a " CR." suffix, and distances and quantities
    ''' get the localized unit strings CL_ly and CL_Units.
    ''' </summary>
    Sub Show_Statistics()

        ' Tags the panel as showing the statistics section; every other Show_ routine here writes
        ' its own tag to the same field.
        CatInfo = "Statistics"

        Value_BountiesClaimed.Text = Format(Stats.BountiesClaimed, "#,##0")
        Value_BountiesProfit.Text = Format(Stats.BountiesProfit, "#,##0") & " CR."

        Value_BondsClaimed.Text = Format(Stats.BondsClaimed, "#,##0")
        Value_BondsProfit.Text = Format(Stats.BondsProfit, "#,##0") & " CR."

        Value_AssCount.Text = Format(Stats.Assassinations, "#,##0")
        Value_AssProfit.Text = Format(Stats.AssassinProfit, "#,##0") & " CR."

        Value_HightestReward.Text = Format(Stats.HighestReward, "#,##0") & " CR."
        Value_SkimmerKilled.Text = Format(Stats.SkimmerKilled, "#,##0")

        Value_Notoriety.Text = Format(Stats.Notoriety, "#,##0")
        Value_FinesCount.Text = Format(Stats.FinesCount, "#,##0")
        Value_FinesTotal.Text = Format(Stats.FinesTotal, "#,##0") & " CR."

        Value_BountiesReceived.Text = Format(Stats.Bounties, "#,##0")
        Value_BountiesTotal.Text = Format(Stats.BountiesTotal, "#,##0") & " CR."
        Value_HighestBounty.Text = Format(Stats.HighestBounty, "#,##0") & " CR."

        Value_BMTrades.Text = Format(Stats.BMTrades, "#,##0")
        Value_BMProfits.Text = Format(Stats.BMProfit, "#,##0") & " CR."
        Value_ResSmuggled.Text = Format(Stats.ResourcesSmuggled, "#,##0")
        Value_BMAverage.Text = Format(Stats.BMAverage, "#,##0") & " CR."
        Value_BMHighest.Text = Format(Stats.BMHighest, "#,##0") & " CR."

        Value_MTrades.Text = Format(Stats.MTrades, "#,##0")
        Value_MProfits.Text = Format(Stats.MProfit, "#,##0") & " CR."
        Value_ResTransported.Text = Format(Stats.ResourcesTraded, "#,##0")
        Value_MAverage.Text = Format(Stats.MAverage, "#,##0") & " CR."
        Value_MHighest.Text = Format(Stats.MHighest, "#,##0") & " CR."

        Value_MineProfit.Text = Format(Stats.MineProfit, "#,##0") & " CR."
        Value_MineQTY.Text = Format(Stats.MinedUnits, "#,##0") & " " & CL_Units
        Value_Materials.Text = Format(Stats.MatsCollected, "#,##0") & " " & CL_Units

        Value_SystemsVisited.Text = Format(Stats.SystemsVisited, "#,##0")
        Value_EProfits.Text = Format(Stats.ExploreProfit, "#,##0") & " CR."
        Value_Scan2.Text = Format(Stats.PlanetScanLvl2, "#,##0")
        Value_Scan3.Text = Format(Stats.PlanetScanLvl3, "#,##0")
        Value_EHighest.Text = Format(Stats.HighestPayout, "#,##0") & " CR."

        Value_TotalHyperspace.Text = Format(Stats.TravelDistance, "#,##0") & " " & CL_ly
        Value_TotalJumps.Text = Format(Stats.TotalJumps, "#,##0")
        ' This is the only statistic kept to two decimals, so 45.678 shows as "45.68".
        Value_GreatestDistance.Text = Format(Stats.HighestDistance, "#,##0.00") & " " & CL_ly

        ' Each duration below is turned into days, hours and minutes by adding its seconds to a
        ' fresh DateTime. The days from a fresh DateTime to it are the whole elapsed days, and
        ' leftover seconds are dropped. For example, 93784 seconds (1 d 2 h 3 min 4 s) shows as
        ' "01:02:03".
        Dim Stamp2 As New DateTime
        ' These three strings are reused in turn for all four durations, and each block overwrites
        ' all three before it builds its label.
        Dim Day, Hour, Min As String

        Stamp2 = New DateTime
        ' New DateTime is the earliest value DateTime can hold, so a negative second count would
        ' fall before it and AddSeconds would throw ArgumentOutOfRangeException.
        Stamp2 = Stamp2.AddSeconds(Stats.TimePlayed)

        ' Days get a leading zero only below 10, so 7 days shows "07" and 123 days shows "123".
        ' Hour and Minute come from the time of day of the shifted stamp, which is what remains
        ' after the whole days.
        If (Stamp2 - New DateTime).Days < 10 Then Day = "0" & CStr((Stamp2 - New DateTime).Days) Else Day = CStr((Stamp2 - New DateTime).Days)
        If Stamp2.Hour < 10 Then Hour = "0" & Stamp2.Hour.ToString Else Hour = Stamp2.Hour.ToString
        If Stamp2.Minute < 10 Then Min = "0" & Stamp2.Minute.ToString Else Min = Stamp2.Minute.ToString

        Value_TimePlayed.Text = Day & ":" & Hour & ":" & Min

        Value_PASSBulk.Text = Format(Stats.PassengerBulk, "#,##0")
        Value_PASSVIP.Text = Format(Stats.PassengerVIP, "#,##0")
        Value_PASSComplete.Text = Format(Stats.PassengerCompleted, "#,##0")
        Value_PASSEjected.Text = Format(Stats.PassengerEjected, "#,##0")

        Value_SARCount.Text = Format(Stats.SARCount, "#,##0")
        Value_SARProfit.Text = Format(Stats.SARProfits, "#,##0") & " CR."
        Value_SARTraded.Text = Format(Stats.SARTraded, "#,##0")

        Value_Engineers.Text = Format(Stats.Engineers, "#,##0")
        Value_Recipes.Text = Format(Stats.RecipesCrafted, "#,##0")
        Value_RecipesR1.Text = Format(Stats.RecipesRank1, "#,##0")
        Value_RecipesR2.Text = Format(Stats.RecipesRank2, "#,##0")
        Value_RecipesR3.Text = Format(Stats.RecipesRank3, "#,##0")
        Value_RecipesR4.Text = Format(Stats.RecipesRank4, "#,##0")
        Value_RecipesR5.Text = Format(Stats.RecipesRank5, "#,##0")

        Value_Hired.Text = Format(Stats.CrewHired, "#,##0")
        Value_Fired.Text = Format(Stats.CrewFired, "#,##0")

        Stamp2 = New DateTime
        ' The same conversion is applied to total multi-crew time, then to the gunner and fighter
        ' times, each starting again from a fresh DateTime.
        Stamp2 = Stamp2.AddSeconds(Stats.MultiCrewTotal)

        If (Stamp2 - New DateTime).Days < 10 Then Day = "0" & CStr((Stamp2 - New DateTime).Days) Else Day = CStr((Stamp2 - New DateTime).Days)
        If Stamp2.Hour < 10 Then Hour = "0" & Stamp2.Hour.ToString Else Hour = Stamp2.Hour.ToString
        If Stamp2.Minute < 10 Then Min = "0" & Stamp2.Minute.ToString Else Min = Stamp2.Minute.ToString

        Value_TotalTime.Text = Day & ":" & Hour & ":" & Min

        Stamp2 = New DateTime
        ' For example, 5400 seconds of gunner time gives 0 days, hour 1 and minute 30, shown as
        ' "00:01:30".
        Stamp2 = Stamp2.AddSeconds(Stats.MultiCrewGunner)

        If (Stamp2 - New DateTime).Days < 10 Then Day = "0" & CStr((Stamp2 - New DateTime).Days) Else Day = CStr((Stamp2 - New DateTime).Days)
        If Stamp2.Hour < 10 Then Hour = "0" & Stamp2.Hour.ToString Else Hour = Stamp2.Hour.ToString
        If Stamp2.Minute < 10 Then Min = "0" & Stamp2.Minute.ToString Else Min = Stamp2.Minute.ToString

        Value_Gunner.Text = Day & ":" & Hour & ":" & Min

        Stamp2 = New DateTime
        Stamp2 = Stamp2.AddSeconds(Stats.MultiCrewFighter)

        If (Stamp2 - New DateTime).Days < 10 Then Day = "0" & CStr((Stamp2 - New DateTime).Days) Else Day = CStr((Stamp2 - New DateTime).Days)
        If Stamp2.Hour < 10 Then Hour = "0" & Stamp2.Hour.ToString Else Hour = Stamp2.Hour.ToString
        If Stamp2.Minute < 10 Then Min = "0" & Stamp2.Minute.ToString Else Min = Stamp2.Minute.ToString

        Value_Fighter.Text = Day & ":" & Hour & ":" & Min

        Value_TotalCredits.Text = Format(Stats.MultiCrewProfits, "#,##0") & " CR."
        Value_TotalFines.Text = Format(Stats.MultiCrewFines, "#,##0") & " CR."

        Value_MatsTraded.Text = Format(Stats.MaterialTraded, "#,##0")
        Value_TradesCompleted.Text = Format(Stats.MaterialTrades, "#,##0")

        Value_FC_DistanceTravelled.Text = Format(Stats.CarrierDistanceTraveled, "#,##0") & " " & CL_ly
        Value_FC_Export.Text = Format(Stats.CarrierExportTotal, "#,##0")
        Value_FC_Hyperjumps.Text = Format(Stats.CarrierTotalJumps, "#,##0")
        Value_FC_Import.Text = Format(Stats.CarrierImportTotal, "#,##0")
        Value_FC_OutfitProfit.Text = Format(Stats.CarrierOutfittingProfit, "#,##0") & " CR."
        Value_FC_OutfitSales.Text = Format(Stats.CarrierOutfittingSold, "#,##0")
        Value_FC_RearmTotal.Text = Format(Stats.CarrierRearmTotal, "#,##0")
        Value_FC_RefuelProfit.Text = Format(Stats.CarrierRefuelProfit, "#,##0") & " CR."
        Value_FC_RefuelTotal.Text = Format(Stats.CarrierRefuelTotal, "#,##0")
        Value_FC_RepairsTotal.Text = Format(Stats.CarrierRepairsTotal, "#,##0")
        Value_FC_ShipyardProfit.Text = Format(Stats.CarrierShipyardProfit, "#,##0") & " CR."
        Value_FC_ShipyardSales.Text = Format(Stats.CarrierShipyardSold, "#,##0")
        Value_FC_StolenProfit.Text = Format(Stats.CarrierStolenProfitTotal, "#,##0") & " CR."
        Value_FC_StolenSpend.Text = Format(Stats.CarrierStolenSpendTotal, "#,##0") & " CR."
        Value_FC_TradeProfit.Text = Format(Stats.CarrierTradeProfitTotal, "#,##0") & " CR."
        Value_FC_TradeSpend.Text = Format(Stats.CarrierTradeSpendTotal, "#,##0") & " CR."
        Value_FC_VouchersProfit.Text = Format(Stats.CarrierVouchersProfit, "#,##0") & " CR."
        Value_FC_VouchersRedeemed.Text = Format(Stats.CarrierVouchersRedeemed, "#,##0")

        Value_TE_Imprint.Text = Format(Stats.Thargoid_Imprint, "#,##0")
        ' The last ship, system and time are copied as they are, with no number formatting.
        Value_TE_LastShip.Text = Stats.Thargoid_LastShip
        Value_TE_LastSystem.Text = Stats.Thargoid_LastSystem
        Value_TE_LastTime.Text = Stats.Thargoid_LastTime
        Value_TE_Scouts.Text = Format(Stats.Thargoid_Scouts, "#,##0")
        Value_TE_Total.Text = Format(Stats.Thargoid_Total, "#,##0")
        Value_TE_Wakes.Text = Format(Stats.Thargoid_Wakes, "#,##0")

        ' Repaints the form right away so all the new label texts appear together.
        Refresh()

    End Sub

    ''' <summary>
    ''' Hides two value boxes, filters the module list, and then shows the ship summary frame.
    ''' </summary>
    Sub Show_Ship2()

        TB_Value1.Visible = False
        TB_Value2.Visible = False

        Filter_Modules()

        CatInfo = "CurrentShip"
        FRM_ShipSummary.Visible = True

        Refresh()

    End Sub

    Sub Show_Credits()

        CatInfo = "Credit"

        ' This section only tags itself and leaves the balance display to UpdateBalance; unlike
        ' most sections, it calls no Refresh here.
        UpdateBalance()

    End Sub

    Sub Show_Crew2()

        ' Stop is only called while BarBlink is running.
        If BarBlink.Enabled = True Then BarBlink.Stop()

        CatInfo = "Crew"

        ' Each time the crew section opens, the selection is reset to ID 1. This happens before
        ' the roster is drawn and before Check_CrewRosterBTN updates the buttons to match it.
        Crew_SelectedID = 1

        Show_CrewRoster2()
        Check_CrewRosterBTN()

    End Sub

    Sub Show_Hanger()

        If BarBlink.Enabled = True Then
            BarBlink.Stop()
        End If

        CatInfo = "Hanger"

        ' If none of the five sort flags is set, distance sorting becomes the default, so at least
        ' one flag is set before Sort_HangarList runs.
        If Not Sort_Distance And Not Sort_Name And Not Sort_Size And Not Sort_Type And Not Sort_Value Then Sort_Distance = True

        ' Scrolls the hangar list back to the top, and Color_SRT_Buttons then colours the sort
        ' buttons from the current flags.
        SB_Hangar.Value = 0
        Color_SRT_Buttons()
        ' The hangar is fetched here only when EDMC.InstallPathfound is False; otherwise the list
        ' is sorted and shown as it stands.
        If Not EDMC.InstallPathfound Then Get_Hangar()
        Sort_HangarList()
        Show_HangarList()

        Refresh()

    End Sub

    Sub Show_Missions()

        If BarBlink.Enabled = True Then BarBlink.Stop()

        CatInfo = "Missions"

        MissionTreeView.Visible = True
        MissionNote.Visible = False

        PIC_Wait.Visible = False

        BTN_SaveNote.Visible = False
        BTN_Trash.Visible = False

        ' The scroll bar is only needed above three missions. With 7 missions, Maximum is 4 and
        ' Value can range from 0 to 4. With 3 or fewer, the bar is hidden and both Maximum and
        ' Value are set to zero.
        If AzMissions > 3 Then
            SB_ActiveMissions.Visible = True
            SB_ActiveMissions.Maximum = AzMissions - 3
            SB_ActiveMissions.Value = 0
        Else
            SB_ActiveMissions.Visible = False
            SB_ActiveMissions.Maximum = 0
            SB_ActiveMissions.Value = 0
        End If

        ' Builds the header from the localized words plus the count, for example the two words
        ' followed by "[7]".
        TXT_ActiveMissions.Text = CL_Active & " " & CL_Missions & " [" & CStr(AzMissions) & "]"

        Show_MissionsActive()

        Show_MissionInfoText()

        ' When the Type and Start direction markers are both visible, the markers are reset. Only
        ' the End marker stays shown, with text "q", and Type, Start and Status are hidden.
        If SortDir_Type_WD3.Visible = True And SortDir_Start_WD3.Visible = True Then
            SortDir_End_WD3.Text = "q"
            SortDir_End_WD3.Visible = True
            SortDir_Type_WD3.Visible = False
            SortDir_Start_WD3.Visible = False
            SortDir_Status_WD3.Visible = False
        End If

        ' The completed missions are filtered before they are drawn, so the list shows the current
        ' filter.
        Filter_MissionsComplete()
        Show_MissionsComplete()

        Refresh()

    End Sub

    Sub Show_Notes()

        If BarBlink.Enabled = True Then
            BarBlink.Stop()
        End If

        CatInfo = "Notes"

        ' All five note buttons are first reset to black on white, so at most one is highlighted
        ' below.
        BTN_Note1.BackColor = Color.Black
        BTN_Note1.ForeColor = Color.White

        BTN_Note2.BackColor = Color.Black
        BTN_Note2.ForeColor = Color.White

        BTN_Note3.BackColor = Color.Black
        BTN_Note3.ForeColor = Color.White

        BTN_Note4.BackColor = Color.Black
        BTN_Note4.ForeColor = Color.White

        BTN_Note5.BackColor = Color.Black
        BTN_Note5.ForeColor = Color.White

        ' Saving is held True only while TB_Notes.Text is replaced from Player, so the change made
        ' in code is bracketed by this flag.
        Saving = True

        ' A tab ID of 0 is treated as tab 1. An ID outside 1 to 5 leaves every button
        ' unhighlighted and TB_Notes unchanged.
        If Show_NoteTabID = 0 Then Show_NoteTabID = 1

        ' The selected tab gets VELRELIN_Color with black text, and its stored note is loaded into
        ' the shared text box.
        If Show_NoteTabID = 1 Then
            BTN_Note1.BackColor = VELRELIN_Color
            BTN_Note1.ForeColor = Color.Black
            TB_Notes.Text = Player.Note1
        End If

        If Show_NoteTabID = 2 Then
            BTN_Note2.BackColor = VELRELIN_Color
            BTN_Note2.ForeColor = Color.Black
            TB_Notes.Text = Player.Note2
        End If

        If Show_NoteTabID = 3 Then
            BTN_Note3.BackColor = VELRELIN_Color
            BTN_Note3.ForeColor = Color.Black
            TB_Notes.Text = Player.Note3
        End If

        If Show_NoteTabID = 4 Then
            BTN_Note4.BackColor = VELRELIN_Color
            BTN_Note4.ForeColor = Color.Black
            TB_Notes.Text = Player.Note4
        End If

        If Show_NoteTabID = 5 Then
            BTN_Note5.BackColor = VELRELIN_Color
            BTN_Note5.ForeColor = Color.Black
            TB_Notes.Text = Player.Note5
        End If

        ' Places the caret after the last character with nothing selected.
        TB_Notes.Select(Len(TB_Notes.Text), 0)

        Saving = False

        ' The save button is hidden right after a note is loaded, before any edit is made.
        BTN_NotesSave.Visible = False

    End Sub

    Sub Show_Bounties()

        If BarBlink.Enabled = True Then
            BarBlink.Stop()
        End If

        CatInfo = "Bounties"

        ' Totals are calculated before the list is filtered and drawn.
        Calc_TotalBounties()

        Filter_Bounties()
        Show_BountiesList()

        ' The button whose BackColor equals VELRELIN_Color marks the selected tree mode. Only that
        ' mode's tree is filtered and rebuilt.
        If BTN_BFactions.BackColor = VELRELIN_Color Then
            Filter_BountyFactions()
            Show_BountyTreeFactions()
        End If

        If BTN_BTargets.BackColor = VELRELIN_Color Then
            Filter_BountyTargets()
            Show_BountyTreeTargets()
        End If

        If BTN_BSystems.BackColor = VELRELIN_Color Then
            Filter_BountySystems()
            Show_BountyTreeSystems()
        End If

        FRM_Bounties.Visible = True

    End Sub

    Sub Show_Bars()

        ' Stops the ShowBarDelay timer first so it fires no further ticks while the bars animate.
        ShowBarDelay.Stop()

        For I As Long = 0 To 100
            ' Lets pending window messages run at each step, because the loop blocks the UI thread
            ' for at least about 808 ms (101 steps of 8 ms).
            Application.DoEvents()

            If Player.CombatRankValue > I Then
                ' The width is computed as a Double and converted to Integer when assigned, with
                ' halves rounding to the nearest even number.
                Value_CombatBar.Width = (Value_CombatBarMax.Width / 100) * I
                Value_CombatBar.Refresh()
            End If
            If Player.TradeRankValue > I Then
                Value_TradeBar.Width = (Value_TradeBarMax.Width / 100) * I
                Value_TradeBar.Refresh()
            End If
            If Player.ExploreRankValue > I Then
                Value_ExplorerBar.Width = (Value_ExplorerBarMax.Width / 100) * I
                Value_ExplorerBar.Refresh()
            End If
            If Player.FederationRepValue > I Then
                Value_FederationRepBar.Width = (Value_FederationRepBarMax.Width / 100) * I
                Value_FederationRepBar.Refresh()
            End If
            If Player.EmpireRepValue > I Then
                Value_EmpireRepBar.Width = (Value_EmpireRepBarMax.Width / 100) * I
                Value_EmpireRepBar.Refresh()
            End If
            If Player.AllianceRepValue > I Then
                Value_AllianceBar.Width = (Value_AllianceBarMax.Width / 100) * I
                Value_AllianceBar.Refresh()
            End If
            If Player.FederationRankValue > I Then
                Value_FederationRankBar.Width = (Value_FederationRankBarMax.Width / 100) * I
                Value_FederationRankBar.Refresh()
            End If
            If Player.EmpireRankValue > I Then
                Value_EmpireRankBar.Width = (Value_EmpireRankBarMax.Width / 100) * I
                Value_EmpireRankBar.Refresh()
            End If

            Threading.Thread.Sleep(8)
        Next

    End Sub

    ''' <summary>
    ''' Lets the user pick an image file, shows it as the player's picture, and saves its path into
    ''' Player data.
    ''' </summary>
    Private Sub BTN_Picture_Click(sender As Object, e As EventArgs) Handles BTN_Picture.Click

        Dim myStream As Object

        Dim openFileDialog1 As New OpenFileDialog

        Play_Click()

        openFileDialog1.InitialDirectory = "::{20D04FE0-3AEA-1069-A2D8-08002B30309D}"
        ' The dialog offers two filter entries: common image types, or all files.
        openFileDialog1.Filter = "Image Files(*.BMP;*.JPG;*.PNG;*.GIF)|*.jpg;*.bmp;*.png;*.gif|All files (*.*)|*.*"
        openFileDialog1.Title = "SELECT YOUR PICTURE FILE"

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            ' myStream is declared Object, so the .name used below is resolved late-bound at run
            ' time on the stream the dialog opened.
            myStream = openFileDialog1.OpenFile()

            ' Backslashes are swapped for the platform's directory separator before loading; on
            ' Windows this leaves the path unchanged.
            Dim Bit As Bitmap = Image.FromFile((myStream.name).Replace("\"c, IO.Path.DirectorySeparatorChar))
            IMG_Player.Image = Bit
            ' The file path and the Pic flag are stored on Player, and Save_Player_Data then saves
            ' them.
            Player.PicPath = myStream.name
            Player.Pic = True
            Save_Player_Data()

        End If

    End Sub

End Class
