' Handles the crew roster and the credit balance view of the personal panel. Hiring builds a row
' from the crew detail labels and appends it to the shared Ar_Crew table. Firing removes the
' selected row, and in both cases the roster is saved and redrawn. UpdateBalance fills the revenue
' and expense labels from either the session counters or the player totals, then draws the cash
' chart through Show_Diagramm. Clicking a category label maps its control name to a history column
' and redraws the chart for that column, after Show_Diagramm derives a rounded axis maximum and
' hands a row range to Show_Graph.
Imports System.IO

Partial Public Class Panel_Personal
    Inherits Form

    ''' <summary>
    ''' Wage editing opens only after a name has been entered. While the name label still shows the
    ''' entry prompt, the click is ignored.
    ''' </summary>
    Private Sub PIC_CrewWage_Click(sender As Object, e As EventArgs) Handles PIC_CrewWage.Click, TXT_CrewWageNote.Click, TXT_CrewWage.Click
        If TXT_CrewName.Text = CL_EnterName Then Exit Sub

        Play_Click()
        TB_SetPosition(TXT_CrewWageNote)
    End Sub
    ''' <summary>
    ''' Hires when the selection index is past the last row, otherwise fires the selected member.
    ''' Ar_Crew is 1-based with columns 1 to 7, and AzCrew holds its row count.
    ''' </summary>
    Private Sub BTN_CrewHireFire_Click(sender As Object, e As EventArgs) Handles BTN_CrewHireFire.Click

        Play_Click()

        If Crew_SelectedID > AzCrew Then
            AzCrew += 1
            ' The first hire creates the array with ReDim; later hires grow it through ReDimEx
            ' instead.
            If AzCrew = 1 Then
                ReDim Ar_Crew(AzCrew, 7)
            Else
                ReDimEx(Ar_Crew, AzCrew, 7)
            End If
            Ar_Crew(AzCrew, 1) = TXT_CrewName.Text
            ' Labels that still show the unknown marker are stored as empty text or zero, so only
            ' real values enter the table.
            If TXT_CrewFactionNote.Text <> CL_Unknown Then
                Ar_Crew(AzCrew, 2) = TXT_CrewFactionNote.Text
            Else
                Ar_Crew(AzCrew, 2) = ""
            End If
            If TXT_CrewRankNote.Text <> CL_Unknown Then
                Dim x As Integer
                ' Rank text is turned into its numeric rank by scanning the nine rows of
                ' Ar_DBRanks. With no match, this loop does not assign column 3.
                For x = 1 To 9
                    If Ar_DBRanks(x, 2) = TXT_CrewRankNote.Text Then Ar_Crew(AzCrew, 3) = Ar_DBRanks(x, 1)
                Next
            Else
                Ar_Crew(AzCrew, 3) = 0
            End If
            Ar_Crew(AzCrew, 4) = False
            If TXT_CrewStatusNote.Text = CL_Active Then Ar_Crew(AzCrew, 4) = True
            Ar_Crew(AzCrew, 5) = 0
            Dim Sum1 As Decimal
            If TXT_CrewWageNote.Text = CL_Unknown Then
                Sum1 = 0
            Else

                ' Wage text is reduced to digits by stripping dots, commas and the " CR" suffix,
                ' so "1,250,000 CR" becomes 1250000. CDec throws if anything non-numeric is left.
                Sum1 = CDec(Replace(Replace(Replace(TXT_CrewWageNote.Text, ".", ""), ",", ""), " CR", ""))
            End If
            Ar_Crew(AzCrew, 6) = Sum1
            ' Column 7 holds the power note, or empty text when the label shows the undocked
            ' marker.
            If TXT_CrewPowerNote.Text = CL_UnDocked Then
                Ar_Crew(AzCrew, 7) = ""
            Else
                Ar_Crew(AzCrew, 7) = TXT_CrewPowerNote.Text
            End If
        Else
            ' Firing deletes the member's portrait under AppPath\CREW, whose file name is the crew
            ' name with spaces removed.
            If File.Exists(AppPath & "\CREW\" & Replace(Ar_Crew(Crew_SelectedID, 1), " ", "") & ".png") Then File.Delete(AppPath & "\CREW\" & Replace(Ar_Crew(Crew_SelectedID, 1), " ", "") & ".png")
            ' The row is renamed to a run of Z characters and the table is sorted, then the count
            ' is cut by one and the array resized. This removal relies on that row sorting to the
            ' last position. With a single member no sort runs, and when the count reaches zero
            ' the array is not resized.
            Ar_Crew(Crew_SelectedID, 1) = "ZZZZZZZZZZZZ"
            If AzCrew > 1 Then ArrSort(1, Ar_Crew, AzCrew)
            AzCrew -= 1
            If AzCrew <> 0 Then ReDimEx(Ar_Crew, AzCrew, 7)
            ' Selection falls back to the first row because the old index may now be past the end.
            Crew_SelectedID = 1
        End If
        ' The roster stays hidden while the data is saved and rebuilt, then the hire/fire button
        ' state is refreshed.
        TB_CrewRoster.Visible = False
        Save_Player_Data()
        Show_CrewRoster2()
        Check_CrewRosterBTN()
    End Sub

    ''' <summary>
    ''' Calc_CashpHour runs first so the per-hour figure shown below is current. The highlighted
    ''' statistics button decides the header and whether the session load/save controls appear, and
    ''' Show_Session decides which source feeds the labels.
    ''' </summary>
    Sub UpdateBalance()

        Calc_CashpHour()

        If BTN_TotalStats.BackColor = VELRELIN_Color Then
            TXT_CreditSummary.Text = BTN_TotalStats.Text & " " & CheckLang("SUMMARY")
            BTN_SessionLoad.Visible = False
            BTN_SessionSave.Visible = False
            TXT_SessionValues.Visible = False
            Line_SessionValues.Visible = False
        Else
            TXT_CreditSummary.Text = BTN_SessionStats.Text & " " & CheckLang("SUMMARY")
            BTN_SessionLoad.Visible = True
            BTN_SessionSave.Visible = True
            TXT_SessionValues.Visible = True
            Line_SessionValues.Visible = True
        End If

        Value_Cash.Text = Format(Player.BalanceTotal, "###,###,###,##0") & " CR."
        Value_pHour.Text = Format(Player.PHour, "###,###,###,##0") & " CR."

        TXT_Crew.Text = CheckLang("CREW")

        ' Session mode sums eleven expense and seven revenue counters as stored, without changing
        ' their sign. Load and save buttons are shown here regardless of the header choice above.
        If Show_Session = True Then
            Dim ExpenseSum As Decimal = Session_Shipyard + Session_Module + Session_Restock + Session_Repair + Session_Refuel _
            + Session_Fine + Session_Loan + Session_Crew + Session_Donation + Session_Gear + Session_Travel

            Dim RevenueSum As Decimal = Session_Bounty + Session_Mission + Session_Exploration + Session_Trade +
                Session_Combat + Session_Smuggling + Session_Powerplay

            Value_Revs.Text = Format(RevenueSum, "###,###,###,##0") & " CR."
            Value_Exps.Text = Format(ExpenseSum, "###,###,###,##0") & " CR."

            Value_Bounty.Text = Format(Session_Bounty, "###,###,###,##0") & " CR."
            Value_Mission.Text = Format(Session_Mission, "###,###,###,##0") & " CR."
            Value_Exploration.Text = Format(Session_Exploration, "###,###,###,##0") & " CR."
            Value_Trade.Text = Format(Session_Trade, "###,###,###,##0") & " CR."
            Value_CombatZone.Text = Format(Session_Combat, "###,###,###,##0") & " CR."
            Value_Smuggling.Text = Format(Session_Smuggling, "###,###,###,##0") & " CR."
            Value_Powerplay.Text = Format(Session_Powerplay, "###,###,###,##0") & " CR."
            Value_Shipyard.Text = Format(Session_Shipyard, "###,###,###,##0") & " CR."
            Value_Module.Text = Format(Session_Module, "###,###,###,##0") & " CR."
            Value_Restock.Text = Format(Session_Restock, "###,###,###,##0") & " CR."
            Value_Repair.Text = Format(Session_Repair, "###,###,###,##0") & " CR."
            Value_Refuel.Text = Format(Session_Refuel, "###,###,###,##0") & " CR."
            Value_Fine.Text = Format(Session_Fine, "###,###,###,##0") & " CR."
            Value_Loan.Text = Format(Session_Loan, "###,###,###,##0") & " CR."
            Value_Crew.Text = Format(Session_Crew, "###,###,###,##0") & " CR."
            Value_Donation.Text = Format(Session_Donation, "###,###,###,##0") & " CR."
            Value_Gear.Text = Format(Session_Gear, "###,###,###,##0") & " CR."
            Value_Travel.Text = Format(Session_Travel, "###,###,###,##0") & " CR."

            BTN_SessionLoad.Visible = True
            BTN_SessionSave.Visible = True

        Else

            ' Otherwise the cumulative Player balances feed the same labels, with
            ' Player.CrewPayment in the crew slot.
            Dim ExpenseSum As Decimal = Player.BalanceShipyard + Player.BalanceModule + Player.BalanceRestock + Player.BalanceRepair + Player.BalanceRefuel _
            + Player.BalanceFine + Player.BalanceLoan + Player.CrewPayment + Player.BalanceDonation + Player.BalanceGear + Player.BalanceTravel

            Dim RevenueSum As Decimal = Player.BalanceBounty + Player.BalanceMission + Player.BalanceExplore + Player.BalanceTrade +
                Player.BalanceCombat + Player.BalanceSmuggling + Player.BalancePowerplay

            Value_Revs.Text = Format(RevenueSum, "###,###,###,##0") & " CR."
            Value_Exps.Text = Format(ExpenseSum, "###,###,###,##0") & " CR."

            Value_Bounty.Text = Format(Player.BalanceBounty, "###,###,###,##0") & " CR."
            Value_Mission.Text = Format(Player.BalanceMission, "###,###,###,##0") & " CR."
            Value_Exploration.Text = Format(Player.BalanceExplore, "###,###,###,##0") & " CR."
            Value_Trade.Text = Format(Player.BalanceTrade, "###,###,###,##0") & " CR."
            Value_CombatZone.Text = Format(Player.BalanceCombat, "###,###,###,##0") & " CR."
            Value_Smuggling.Text = Format(Player.BalanceSmuggling, "###,###,###,##0") & " CR."
            Value_Powerplay.Text = Format(Player.BalancePowerplay, "###,###,###,##0") & " CR."
            Value_Shipyard.Text = Format(Player.BalanceShipyard, "###,###,###,##0") & " CR."
            Value_Module.Text = Format(Player.BalanceModule, "###,###,###,##0") & " CR."
            Value_Restock.Text = Format(Player.BalanceRestock, "###,###,###,##0") & " CR."
            Value_Repair.Text = Format(Player.BalanceRepair, "###,###,###,##0") & " CR."
            Value_Refuel.Text = Format(Player.BalanceRefuel, "###,###,###,##0") & " CR."
            Value_Fine.Text = Format(Player.BalanceFine, "###,###,###,##0") & " CR."
            Value_Loan.Text = Format(Player.BalanceLoan, "###,###,###,##0") & " CR."
            Value_Crew.Text = Format(Player.CrewPayment, "###,###,###,##0") & " CR."
            Value_Donation.Text = Format(Player.BalanceDonation, "###,###,###,##0") & " CR."
            Value_Gear.Text = Format(Player.BalanceGear, "###,###,###,##0") & " CR."
            Value_Travel.Text = Format(Player.BalanceTravel, "###,###,###,##0") & " CR."
            BTN_SessionLoad.Visible = False
            BTN_SessionSave.Visible = False
        End If

        ' Ends by drawing the cash chart (history column 2) and repainting the form.
        Show_Diagramm(2)
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' One click handler serves all the category labels. The sender's control name is stored in
    ''' CatInfo and matched by substring, and the first hit wins, so TXT_CombatZone selects column 7
    ''' through "Combat".
    ''' </summary>
    Private Sub TXT_Bounty_Click(sender As Object, e As EventArgs) Handles TXT_Bounty.Click, TXT_Mission.Click, TXT_Exploration.Click, TXT_Trade.Click, TXT_CombatZone.Click, TXT_Smuggling.Click, TXT_Powerplay.Click, TXT_Revs.Click, TXT_Cash.Click,
        TXT_Shipyard.Click, TXT_Module.Click, TXT_Restock.Click, TXT_Repair.Click, TXT_Refuel.Click, TXT_Fine.Click, TXT_Loan.Click, TXT_Donation.Click
        CatInfo = DirectCast(sender, Control).Name

        Play_Click()

        ' The numbers passed are history column IDs for Show_Diagramm. A label whose name contains
        ' none of these texts only plays the click sound.
        If CatInfo.Contains("Cash") Then
            Show_Diagramm(2)

        ElseIf CatInfo.Contains("Bounty") Then
            Show_Diagramm(3)

        ElseIf CatInfo.Contains("Mission") Then
            Show_Diagramm(4)

        ElseIf CatInfo.Contains("Exploration") Then
            Show_Diagramm(5)

        ElseIf CatInfo.Contains("Trade") Then
            Show_Diagramm(6)

        ElseIf CatInfo.Contains("Combat") Then
            Show_Diagramm(7)

        ElseIf CatInfo.Contains("Smuggling") Then
            Show_Diagramm(8)

        ElseIf CatInfo.Contains("Powerplay") Then
            Show_Diagramm(9)

        ElseIf CatInfo.Contains("Shipyard") Then
            Show_Diagramm(10)

        ElseIf CatInfo.Contains("Module") Then
            Show_Diagramm(11)

        ElseIf CatInfo.Contains("Restock") Then
            Show_Diagramm(12)

        ElseIf CatInfo.Contains("Repair") Then
            Show_Diagramm(13)

        ElseIf CatInfo.Contains("Refuel") Then
            Show_Diagramm(14)

        ElseIf CatInfo.Contains("Fine") Then
            Show_Diagramm(15)

        ElseIf CatInfo.Contains("Loan") Then
            Show_Diagramm(16)

        ElseIf CatInfo.Contains("Crew") Then
            Show_Diagramm(17)

        ElseIf CatInfo.Contains("Donation") Then
            Show_Diagramm(18)

        End If
    End Sub

    ''' <summary>
    ''' Draws the chart for history column ID. Bar1 to Bar130 must exist on the form, since each
    ''' lookup takes the first match unchecked.
    ''' </summary>
    Sub Show_Diagramm(ID As Long)

        Dim x, Scale As Long
        Dim Min As Long
        Dim Max2 As Long
        Dim Max As Decimal = 0

        Dim BarName As String = "Bar"

        For x = 1 To 130
            Controls.Find(BarName & x, True)(0).Visible = False
        Next

        ' The window covers the most recent history rows, up to 130 of them. With AzHistory = 200
        ' it spans rows 71 to 200, and with fewer than 130 rows it starts at 1.
        Dim NNew As Long = AzHistory - 129
        If NNew < 1 Then NNew = 1
        ' Scale is the pixel height between the Y and X axis lines, less a 10-pixel margin, and is
        ' passed on to Show_Graph.
        Scale = XLine.Top - YLine.Top - 10

        For x = NNew To AzHistory

            If Max < Ar_History(x, ID) Then
                Max = Ar_History(x, ID)
            End If
        Next

        Dim Div1 As Decimal = 0

        ' For cash, the current balance is folded into the maximum, and Div1 records how many
        ' times larger the maximum is than the balance. A zero balance sets Div1 to 1, which
        ' avoids dividing by zero.
        If ID = 2 Then ' Cash
            TXT_Notes.Text = CheckLang("CASH") & " " & CL_History
            If Max < Player.BalanceTotal Then Max = Player.BalanceTotal
            If Player.BalanceTotal = 0 Then
                Div1 = 1
            Else
                Div1 = Max / Player.BalanceTotal
            End If
        End If

        ' Revenue categories also fold in the current session counter so the live value fits under
        ' the axis.
        If ID = 3 Then
            TXT_Notes.Text = CheckLang("BOUNTY") & " " & CL_History
            If Max < Session_Bounty Then Max = Session_Bounty
        End If

        If ID = 4 Then
            TXT_Notes.Text = CheckLang("MISSION") & " " & CL_History
            If Max < Session_Mission Then Max = Session_Mission
        End If

        If ID = 5 Then
            TXT_Notes.Text = CheckLang("EXPLORATION") & " " & CL_History
            If Max < Session_Exploration Then Max = Session_Exploration
        End If

        If ID = 6 Then
            TXT_Notes.Text = CheckLang("TRADE") & " " & CL_History
            If Max < Session_Trade Then Max = Session_Trade
        End If

        If ID = 7 Then
            TXT_Notes.Text = CheckLang("COMBAT") & " " & CL_History
            If Max < Session_Combat Then Max = Session_Combat
        End If

        If ID = 8 Then
            TXT_Notes.Text = CheckLang("SMUGGLING") & " " & CL_History
            If Max < Session_Smuggling Then Max = Session_Smuggling
        End If

        If ID = 9 Then
            TXT_Notes.Text = CheckLang("POWERPLAY") & " " & CL_History
            If Max < Session_Powerplay Then Max = Session_Powerplay
        End If

        ' Expense categories compare the negated session counter, so a counter of -40,000 raises
        ' the maximum to 40,000.
        If ID = 10 Then ' Shipyard
            TXT_Notes.Text = CL_Shipyard & " " & CL_History
            If Max < Session_Shipyard * -1 Then Max = Session_Shipyard * -1
        End If

        If ID = 11 Then ' Module
            TXT_Notes.Text = CheckLang("MODULE") & " " & CL_History
            If Max < Session_Module * -1 Then Max = Session_Module * -1
        End If

        If ID = 12 Then ' Restock
            TXT_Notes.Text = CL_Rearm & " " & CL_History
            If Max < Session_Restock * -1 Then Max = Session_Restock * -1
        End If

        If ID = 13 Then ' Repair
            TXT_Notes.Text = CL_Repair & " " & CL_History
            If Max < Session_Repair * -1 Then Max = Session_Repair * -1
        End If

        If ID = 14 Then ' Refuel
            TXT_Notes.Text = CL_Refuel & " " & CL_History
            If Max < Session_Refuel * -1 Then Max = Session_Refuel * -1
        End If

        If ID = 15 Then ' Fine
            TXT_Notes.Text = CheckLang("FINE") & " " & CL_History
            If Max < Session_Fine * -1 Then Max = Session_Fine * -1
        End If

        If ID = 16 Then ' Loan
            TXT_Notes.Text = CheckLang("LOAN") & " " & CL_History
            If Max < Session_Loan * -1 Then Max = Session_Loan * -1
        End If

        If ID = 17 Then ' Crew
            TXT_Notes.Text = CheckLang("CREW") & " " & CL_History
            If Max < Session_Crew * -1 Then Max = Session_Crew * -1
        End If

        If ID = 18 Then ' Donation
            TXT_Notes.Text = CheckLang("DONATION") & " " & CL_History
            If Max < Session_Donation * -1 Then Max = Session_Donation * -1
        End If

        If ID = 19 Then ' Gear
            TXT_Notes.Text = CheckLang("GEAR") & " " & CL_History
            If Max < Session_Gear * -1 Then Max = Session_Gear * -1
        End If

        If ID = 20 Then ' Travel
            TXT_Notes.Text = CheckLang("TRAVEL") & " " & CL_History
            If Max < Session_Travel * -1 Then Max = Session_Travel * -1
        End If

        ' Only the cash chart sets Div1, and each threshold it passes divides the maximum by ten
        ' again. A maximum of 5,000,000 against a balance of 4,000 gives Div1 = 1,250 and a
        ' maximum of 5,000.
        If Div1 > 10 Then Max = Max / 10
        If Div1 > 100 Then Max = Max / 10
        If Div1 > 1000 Then Max = Max / 10

        ' Min repeats the window start. Max2 is the last row, but it is raised to 130 while the
        ' history has fewer than 114 rows, so 50 rows give the range 1 to 130.
        Min = AzHistory - 129
        Max2 = AzHistory

        If Min < 1 Then Min = 1
        If Max2 < 114 Then Max2 = 130

        ' Length counts the characters of the decimal's text, so any sign or decimal point counts
        ' too.
        Dim Length = Len(Max.ToString)

        ' Large maxima are rounded to one decimal of their leading digit and then stepped up:
        ' 123,456,789 has length 9, so it becomes 1.2 + 0.1 = 1.3 and then 130,000,000. Shorter
        ' values become the next power of ten, so 45,000 becomes 100,000.
        If Length > 8 Then
            Max = CDec((Math.Round(CDbl(Max) / (10 ^ (Length - 1)), 1) + 0.1))
            Max *= 10 ^ (Length - 1)
        Else
            Max = 10 ^ Length
        End If

        ' The label format is chosen from the length measured before rounding. A length of 7 gives
        ' 10^7, shown as "10 MILLION CR.", and a length of 12 or more leaves the previous text.
        If Length < 3 Then TXT_MaxValue.Text = Max
        If Length > 2 And Length < 6 Then TXT_MaxValue.Text = Format(Max, "###,###,###,##0") & " CR."
        If Length > 5 And Length < 9 Then TXT_MaxValue.Text = CDec(Max / 1000000) & " " & CheckLang("MILLION") & " CR."
        If Length > 8 And Length < 12 Then TXT_MaxValue.Text = CDec(Max / 1000000000) & " " & CheckLang("BILLION") & " CR."

        ' Pending window messages are processed before Show_Graph draws the bars. The blink timer
        ' is then restarted with BlinkInit set to True.
        Application.DoEvents()
        Show_Graph(ID, Min, Max2, Max, Scale)
        BarBlink.Stop()
        BlinkInit = True
        BarBlink.Start()
    End Sub
End Class
