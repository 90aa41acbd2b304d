' Keeps crew, faction, cash-history and owned-ship arrays up to date, and drives small pieces of
' the two alternative UI panels. Most data routines scan module-wide arrays from row 1 to their
' matching Az count and match on one column; Ar_SystemFactions is instead filled from row 0.
' Save_History fills the shared HistoryData buffer before each DB_CashHistory_AddEntry call. Most
' UI routines branch on ClassicUI to act on either Panel_Classic or Panel_MainUI. Several call
' Application.DoEvents so that their changes appear while the UI thread stays busy.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement


Partial Module MD_VELRELIN_Subs

#Region "GUI Access"

#Region "Search"

    ''' <summary>
    ''' Gives CrewID to the first row with this name that still has 0 in column 5, then stops. Two
    ''' members with the same name therefore get IDs in successive calls. If every matching row
    ''' already has an ID, nothing changes.
    ''' </summary>
    Public Sub CheckCrewID(CrewName As String, CrewID As Integer)

        For i = 1 To AzCrew
            If Ar_Crew(i, 1) = CrewName _
         And Ar_Crew(i, 5) = 0 Then

                Ar_Crew(i, 5) = CrewID
                Exit For

            End If
        Next

    End Sub
    ''' <summary>
    ''' Splits Wage across the rows flagged in column 4 in proportion to their column 3 factor, and
    ''' adds each share to column 6. For example, factors 1 and 3 with Wage 1000 give 250 and 750.
    ''' </summary>
    Public Sub SplitCrewWages(Wage As Decimal)

        Dim factor_sum = 0
        For n = 1 To AzCrew
            If Ar_Crew(n, 4) Then factor_sum += Ar_Crew(n, 3)
        Next

        ' With no flagged rows, or only zero factors, the sum is 0 and nothing is paid, which also
        ' avoids dividing by zero.
        If factor_sum = 0 Then Exit Sub

        For n = 1 To AzCrew
            ' The tiny addend pushes exact halves past Math.Round's round-to-even default, so 2.5
            ' becomes 3. Two equal shares of 5 therefore each get 3, and the rounded shares need
            ' not add up to Wage.
            If Ar_Crew(n, 4) _
         Then Ar_Crew(n, 6) += Math.Round(Ar_Crew(n, 3) / factor_sum * Wage + 0.000001, 0)
        Next

    End Sub

    ''' <summary>
    ''' Collects the factions whose column 2 equals starid into Ar_SystemFactions, resized to
    ''' exactly the matches and 0-based. If nothing matches, the old array is left in place, so
    ''' callers must go by AzSystemFactions.
    ''' </summary>
    Public Sub GetSystemFactions(starid As Integer)

        Dim count = 0

        ' Scratch buffer with rows 0 to 50; only columns 1 to 10 are copied, so column 0 stays
        ' unused.
        Dim arsystemfactions
        ReDim arsystemfactions(50, 10)


        For i = 1 To AzDBFactions
            If Ar_DBFactions(i, 2) = starid Then
                For c = 1 To 10
                    arsystemfactions(count, c) = Ar_DBFactions(i, c)
                Next
                count += 1
            End If
        Next

        AzSystemFactions = count

        If AzSystemFactions > 0 Then

            ReDim Ar_SystemFactions(count - 1, 10)

            For i = 0 To count - 1
                For c = 1 To 10
                    Ar_SystemFactions(i, c) = arsystemfactions(i, c)
                Next
            Next

            ' Sorting a single row is skipped; ArrSort gets the last row index, count - 1.
            If count > 1 Then ArrSort(-6, Ar_SystemFactions, count - 1)

        End If

    End Sub

    ''' <summary>
    ''' Appends a cash-history entry. DB_CashHistory_AddEntry takes no arguments, so every
    ''' HistoryData slot is set before each call.
    ''' </summary>
    Public Sub Save_History()

        Dim max_day As Long = 10

        ' With no history yet, ten seeded entries are written instead of one. Slot 2 ramps
        ' linearly: a total of 5000 gives 500, 1000 and so on up to 5000. Each category slot gets
        ' one tenth of its balance in every seeded entry.
        If AzHistory = 0 Then

            For i = 1 To max_day

                HistoryData(1) = i
                HistoryData(2) = Math.Round(Player.BalanceTotal / max_day * i, 0)
                HistoryData(3) = Math.Round(Player.BalanceBounty / max_day, 0)
                HistoryData(4) = Math.Round(Player.BalanceMission / max_day, 0)
                HistoryData(5) = Math.Round(Player.BalanceExplore / max_day, 0)
                HistoryData(6) = Math.Round(Player.BalanceTrade / max_day, 0)
                HistoryData(7) = Math.Round(Player.BalanceCombat / max_day, 0)
                HistoryData(8) = Math.Round(Player.BalanceSmuggling / max_day, 0)
                HistoryData(9) = Math.Round(Player.BalancePowerplay / max_day, 0)
                HistoryData(10) = Math.Round(Player.BalanceShipyard / max_day, 0)
                HistoryData(11) = Math.Round(Player.BalanceModule / max_day, 0)
                HistoryData(12) = Math.Round(Player.BalanceRestock / max_day, 0)
                HistoryData(13) = Math.Round(Player.BalanceRepair / max_day, 0)
                HistoryData(14) = Math.Round(Player.BalanceRefuel / max_day, 0)
                HistoryData(15) = Math.Round(Player.BalanceFine / max_day, 0)
                HistoryData(16) = Math.Round(Player.BalanceBounty / max_day, 0)
                HistoryData(17) = Math.Round(Player.CrewPayment / max_day, 0)
                HistoryData(18) = Math.Round(Player.BalanceDonation / max_day, 0)
                HistoryData(19) = Math.Round(Player.BalanceGear / max_day, 0)
                HistoryData(20) = Math.Round(Player.BalanceTravel / max_day, 0)

                DB_CashHistory_AddEntry()

            Next

            Exit Sub

        End If

        ' Normal case: the next entry number, the current total balance, and the per-session
        ' amounts for each category.
        HistoryData(1) = AzHistory + 1
        HistoryData(2) = Player.BalanceTotal
        HistoryData(3) = Session_Bounty
        HistoryData(4) = Session_Mission
        HistoryData(5) = Session_Exploration
        HistoryData(6) = Session_Trade
        HistoryData(7) = Session_Combat
        HistoryData(8) = Session_Smuggling
        HistoryData(9) = Session_Powerplay
        HistoryData(10) = Session_Shipyard
        HistoryData(11) = Session_Module
        HistoryData(12) = Session_Restock
        HistoryData(13) = Session_Repair
        HistoryData(14) = Session_Refuel
        HistoryData(15) = Session_Fine
        HistoryData(16) = Session_Loan
        HistoryData(17) = Session_Crew
        HistoryData(18) = Session_Donation
        HistoryData(19) = Session_Gear
        HistoryData(20) = Session_Travel

        DB_CashHistory_AddEntry()

    End Sub

    ''' <summary>
    ''' Updates the row of the ship in use with its current name, star and market, and adds dist to
    ''' the running figure in column 7. Only the first row with that ID is touched; if no row
    ''' matches, nothing changes.
    ''' </summary>
    Public Sub UpdatePlayerShip(dist As Decimal)

        For i = 1 To AzPlayerShips
            If Ar_PlayerShips(i, 1) = CurrentShip.ShipID Then

                Ar_PlayerShips(i, 3) = CurrentShip.ShipName
                Ar_PlayerShips(i, 4) = Current.StarName
                Ar_PlayerShips(i, 5) = Current.MarketName
                Ar_PlayerShips(i, 7) += dist

                Exit For

            End If
        Next

    End Sub

    ''' <summary>
    ''' Removes the owned ship with this ID and deletes its image. The file name is built from the
    ''' ID and the ship type's name taken from Ar_DBShips, uppercased with spaces removed. For
    ''' example, ID 12 of type "Ship One" gives SHIPS\ID12_SHIPONE.png.
    ''' </summary>
    Public Sub RemovePlayerShip(ID As Long)

        For n = 1 To AzPlayerShips
            If ID = Ar_PlayerShips(n, 1) Then

                If File.Exists(Player.Folder & "\SHIPS\ID" & Ar_PlayerShips(n, 1) & "_" & Replace(UCase(Ar_DBShips(Ar_PlayerShips(n, 2), 2)), " ", "") & ".png") Then
                    File.Delete(Player.Folder & "\SHIPS\ID" & Ar_PlayerShips(n, 1) & "_" & Replace(UCase(Ar_DBShips(Ar_PlayerShips(n, 2), 2)), " ", "") & ".png")
                End If

                ' The sort places the marker ID 99999 last, where the lowered count leaves it out;
                ' real ship IDs must stay below it.
                Ar_PlayerShips(n, 1) = 99999
                ArrSort(1, Ar_PlayerShips, AzPlayerShips)

                AzPlayerShips -= 1
                ' The array keeps its size; only the count falls.
                If AzPlayerShips <= 0 Then Exit For

                Exit Sub

            End If
        Next

    End Sub

#End Region

#Region "UI special"

    ''' <summary>
    ''' Writes the time and an in-game date, 1286 years ahead of now, into the active panel and
    ''' places both labels. Clock_Type 0 uses local time and 1 uses UTC; other values leave the text
    ''' as it was.
    ''' </summary>
    Public Sub Display_Clock()

        Dim Date_Local = Date.Now
        Dim Date_UTC = Date.UtcNow

        Dim Date_LTT = Date_UTC.AddYears(1286)
        Dim Date_TTL = Date_Local.AddYears(1286)

        ' Fix drops the fraction of the OA date, so FromOADate returns midnight and the label
        ' shows only the date.
        Dim Date_LTT_OADate As Integer = CInt(Fix(Date_LTT.ToOADate))
        Dim Date_TTL_OADate As Integer = CInt(Fix(Date_TTL.ToOADate))

        If ClassicUI Then

            ' Clock_Format 0 gives a 12-hour clock with AM/PM; any other value gives a 24-hour
            ' clock.
            If Clock_Format = 0 Then

                If Clock_Type = 0 Then

                    Panel_Classic.TXT_Time.Text = Date_Local.ToString("h:mm tt")
                    Panel_Classic.TXT_Date.Text = Date.FromOADate(Date_TTL_OADate)

                End If

                If Clock_Type = 1 Then

                    Panel_Classic.TXT_Time.Text = Date_UTC.ToString("h:mm tt")
                    Panel_Classic.TXT_Date.Text = Date.FromOADate(Date_LTT_OADate)

                End If

            Else

                If Clock_Type = 0 Then

                    Panel_Classic.TXT_Time.Text = Date_Local.ToString("HH:mm")
                    Panel_Classic.TXT_Date.Text = Date.FromOADate(Date_TTL_OADate)

                End If

                If Clock_Type = 1 Then

                    Panel_Classic.TXT_Time.Text = Date_UTC.ToString("HH:mm")
                    Panel_Classic.TXT_Date.Text = Date.FromOADate(Date_LTT_OADate)

                End If

            End If

            ' If the panel's column 4 value lies above the screen's vertical middle, the time sits
            ' just above POS_TopLine; otherwise it sits just below POS_BottomLine. In both cases
            ' it is right-aligned to that line, using the label's size from before the
            ' PreferredSize resize.
            If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then

                Panel_Classic.TXT_Time.Top = Panel_Classic.POS_TopLine.Top - Panel_Classic.TXT_Time.Height
                Panel_Classic.TXT_Time.Left = Panel_Classic.POS_TopLine.Left + Panel_Classic.POS_TopLine.Width - Panel_Classic.TXT_Time.Width

            Else

                Panel_Classic.TXT_Time.Top = Panel_Classic.POS_BottomLine.Top + Panel_Classic.POS_BottomLine.Height
                Panel_Classic.TXT_Time.Left = Panel_Classic.POS_BottomLine.Left + Panel_Classic.POS_BottomLine.Width - Panel_Classic.TXT_Time.Width

            End If

            Panel_Classic.TXT_Time.Size = Panel_Classic.TXT_Time.PreferredSize
            Panel_Classic.TXT_Time.Visible = True

            ' The date is left-aligned to DES_TopLine on the same row as the time.
            Panel_Classic.TXT_Date.Left = Panel_Classic.DES_TopLine.Left
            Panel_Classic.TXT_Date.Top = Panel_Classic.TXT_Time.Top
            Panel_Classic.TXT_Date.Size = Panel_Classic.TXT_Date.PreferredSize
            Panel_Classic.TXT_Date.Visible = True

        Else

            ' Same logic as the classic branch, applied to Panel_MainUI.
            If Clock_Format = 0 Then

                If Clock_Type = 0 Then

                    Panel_MainUI.TXT_Time.Text = Date_Local.ToString("h:mm tt")
                    Panel_MainUI.TXT_Date.Text = Date.FromOADate(Date_TTL_OADate)

                End If

                If Clock_Type = 1 Then

                    Panel_MainUI.TXT_Time.Text = Date_UTC.ToString("h:mm tt")
                    Panel_MainUI.TXT_Date.Text = Date.FromOADate(Date_LTT_OADate)

                End If

            Else

                If Clock_Type = 0 Then

                    Panel_MainUI.TXT_Time.Text = Date_Local.ToString("HH:mm")
                    Panel_MainUI.TXT_Date.Text = Date.FromOADate(Date_TTL_OADate)

                End If

                If Clock_Type = 1 Then

                    Panel_MainUI.TXT_Time.Text = Date_UTC.ToString("HH:mm")
                    Panel_MainUI.TXT_Date.Text = Date.FromOADate(Date_LTT_OADate)

                End If

            End If

            If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then

                Panel_MainUI.TXT_Time.Top = Panel_MainUI.POS_TopLine.Top - Panel_MainUI.TXT_Time.Height
                Panel_MainUI.TXT_Time.Left = Panel_MainUI.POS_TopLine.Left + Panel_MainUI.POS_TopLine.Width - Panel_MainUI.TXT_Time.Width

            Else

                Panel_MainUI.TXT_Time.Top = Panel_MainUI.POS_BottomLine.Top + Panel_MainUI.POS_BottomLine.Height
                Panel_MainUI.TXT_Time.Left = Panel_MainUI.POS_BottomLine.Left + Panel_MainUI.POS_BottomLine.Width - Panel_MainUI.TXT_Time.Width

            End If

            Panel_MainUI.TXT_Time.Size = Panel_MainUI.TXT_Time.PreferredSize
            Panel_MainUI.TXT_Time.Visible = True

            Panel_MainUI.TXT_Date.Left = Panel_MainUI.DES_TopLine.Left
            Panel_MainUI.TXT_Date.Top = Panel_MainUI.TXT_Time.Top
            Panel_MainUI.TXT_Date.Size = Panel_MainUI.TXT_Date.PreferredSize
            Panel_MainUI.TXT_Date.Visible = True

        End If

    End Sub
    ''' <summary>
    ''' Collapses the three blender controls to zero height when UIButtonsRemoval is set.
    ''' </summary>
    Public Sub RemoveUIBlender()

        If UIButtonsRemoval Then

            If ClassicUI Then

                Panel_Classic.Blender1.Height = 0
                Panel_Classic.Blender2.Height = 0
                Panel_Classic.Blender3.Height = 0

            Else

                Panel_MainUI.Blender1.Height = 0
                Panel_MainUI.Blender2.Height = 0
                Panel_MainUI.Blender3.Height = 0

            End If

            'forcibly draw gui back layer
            If Not Panel_Cont.Visible Then

                ' Both assignments are needed: setting Enabled to True on its own would be no
                ' change if it were already on.
                UIActiveCheck.Enabled = False
                UIActiveCheck.Enabled = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' DoEvents handles pending messages so the standby label paints now, even if the caller then
    ''' keeps the UI thread busy.
    ''' </summary>
    Public Sub StandbyInfoOn()

        If ClassicUI Then

            Panel_Classic.TXT_Standby.Visible = True
            Panel_Classic.TXT_Standby.BringToFront()

        Else

            Panel_MainUI.TXT_Standby.Visible = True
            Panel_MainUI.TXT_Standby.BringToFront()

        End If

        Application.DoEvents()

    End Sub
    Public Sub StandbyInfoOff()

        If ClassicUI Then

            Panel_Classic.TXT_Standby.Visible = False

        Else

            Panel_MainUI.TXT_Standby.Visible = False

        End If

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Slides the trade button right, one pixel per 10 ms step, until it is centred on TopMidLine
    ''' less 2 pixels. For example, Left 100, Width 400 and a button 80 wide give 100 + 200 - 40 - 2
    ''' = 258. If the button is already past the target, the loop does not run.
    ''' </summary>
    Public Sub Move_Trade2Center()

        Dim button_pos_local = Panel_MainUI.BTN_Trade.Left

        Dim target_pos As Integer = Panel_MainUI.TopMidLine.Left + Panel_MainUI.TopMidLine.Width / 2 _
                       - Panel_MainUI.BTN_Trade.Width / 2 - 2

        For i = button_pos_local To target_pos

            Panel_MainUI.BTN_Trade.Left = i
            Panel_MainUI.Invalidate()

            Thread.Sleep(10)
            Application.DoEvents()

        Next

    End Sub
    ''' <summary>
    ''' Slides the trade button back left to TopMidLine's left edge in the same way; if it is
    ''' already there or further left, it does not move.
    ''' </summary>
    Public Sub Move_Trade2Side()

        Dim button_pos_local = Panel_MainUI.BTN_Trade.Left

        Dim target_pos = Panel_MainUI.TopMidLine.Left

        For i = button_pos_local To target_pos Step -1

            Panel_MainUI.BTN_Trade.Left = i
            Panel_MainUI.Invalidate()

            Thread.Sleep(10)
            Application.DoEvents()

        Next

    End Sub

#End Region

#End Region

End Module
