' Fills the personal panel's active-missions list and its mission statistics area.
' Show_MissionsActive uses the scroll bar value as an offset into Ar_Missions. It fills three
' fixed rows of controls, found by name plus row number 1–3, and hides any row past AzMissions.
' Show_MissionInfoText uses the button colours to pick which mission tree to redraw, or else
' resets the buttons and falls back to Show_MissionsSummary. Show_MissionsSummary either totals
' Ar_MissionHistory or reads the Player session counters, depending on Show_MSession.
Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws the three visible mission rows for the current scroll position, so it must be called
    ''' again after the scroll bar, the mission list, the selection or the current location changes.
    ''' </summary>
    Sub Show_MissionsActive()
        ' Runs before any row is filled, because rows for missions in another system read
        ' Ar_StarDistance below.
        L0_Calc_Distance_between_Stars(Current.StarID)
        ' Each name gets the row number 1–3 appended, so the form must hold controls such as
        ' MissIcon1 to MissIcon3.
        Dim CtrlNameIcon = "MissIcon",
        CtrlNamePlace = "MissLoc",
        CtrlNameDist = "MissDist",
        CtrlNameTargetName = "MissName",
        CtrlNameETC = "MissTime",
        CtrlNameBack = "Mission_Back",
        TXT1() As Control,
        TXT2() As Control,
        TXT3() As Control,
        TXT4() As Control,
        TXT5() As Control,
        TXT6() As Control
        Dim Offset As Integer = SB_ActiveMissions.Value ' ‰ÀÌ⁄ «·ÕﬁÌﬁÌ - Offset ·Ã»  ⁄œÌ· «„ﬂ«‰ ŒÌ«— «·—ÊÊ— »Õ”» «·”ﬂ—ÊœfÅ—
        For I As Integer = 1 + Offset To 3 + Offset
            TXT1 = Controls.Find(CtrlNameIcon & I - Offset, True)
            Dim MissionTypePic As PictureBox = TXT1(0)
            TXT2 = Controls.Find(CtrlNamePlace & I - Offset, True)
            TXT3 = Controls.Find(CtrlNameDist & I - Offset, True)
            TXT4 = Controls.Find(CtrlNameTargetName & I - Offset, True)
            TXT5 = Controls.Find(CtrlNameETC & I - Offset, True)
            TXT6 = Controls.Find(CtrlNameBack & I - Offset, True)
            If I <= AzMissions Then
                ' Column 3 holds the type code 0–20. A code outside that range sets no image, so
                ' the picture box keeps whatever image it last showed.
                If Ar_Missions(I - 1, 3) = 0 Then MissionTypePic.Image = My.Resources.Miss_Unknown 'Message " Ì⁄œ „⁄Ì‰ "
                If Ar_Missions(I - 1, 3) = 1 Then MissionTypePic.Image = My.Resources.Miss_Assassination   '1 ÃÊÂœ
                If Ar_Missions(I - 1, 3) = 2 Then MissionTypePic.Image = My.Resources.Miss_AssassinationTimed '2 ÃÊÂœ „Êﬁ« 
                If Ar_Missions(I - 1, 3) = 3 Then MissionTypePic.Image = My.Resources.Miss_BaseAssault      '3 ÂÃÊ„ ⁄·Ï ﬁ«⁄œ…
                If Ar_Missions(I - 1, 3) = 4 Then MissionTypePic.Image = My.Resources.Miss_Charity          '4 ⁄„·ÌÂ  »— ⁄ 
                If Ar_Missions(I - 1, 3) = 5 Then MissionTypePic.Image = My.Resources.Miss_Courier          '5 ”«⁄Ï
                If Ar_Missions(I - 1, 3) = 6 Then MissionTypePic.Image = My.Resources.Miss_CourierNoScan    '7 ”«⁄Ï »œÊ‰  Ã”Ì” 
                If Ar_Missions(I - 1, 3) = 7 Then MissionTypePic.Image = My.Resources.Miss_CourierPlanet    '6 ”«⁄Ï ÊÕœ… ﬂ√” —ÊÌœ…
                If Ar_Missions(I - 1, 3) = 8 Then MissionTypePic.Image = My.Resources.Miss_CourierTimed    '35 ”«⁄Ï „Êﬁ« 
                If Ar_Missions(I - 1, 3) = 9 Then MissionTypePic.Image = My.Resources.Miss_Salvage         '13 ﬁÿ⁄ ﬂÊÌ·…
                If Ar_Missions(I - 1, 3) = 10 Then MissionTypePic.Image = My.Resources.Miss_Collect        '19 „Â„…  Ã„Ì⁄
                If Ar_Missions(I - 1, 3) = 11 Then MissionTypePic.Image = My.Resources.Miss_Delivery       '7 „Â„… ‰ﬁ·
                If Ar_Missions(I - 1, 3) = 12 Then MissionTypePic.Image = My.Resources.Miss_DeliveryPlanet  '33 „Â„… ‰ﬁ· ÊÕœ… ﬂ√” —ÊÌœ…
                If Ar_Missions(I - 1, 3) = 13 Then MissionTypePic.Image = My.Resources.Miss_DeliverySmuggle '12 „Â„… „Â—»…
                If Ar_Missions(I - 1, 3) = 14 Then MissionTypePic.Image = My.Resources.Miss_IllegalActivity '31 ‰‘«ÿ €Ì— ﬁ«‰ Ì
                If Ar_Missions(I - 1, 3) = 15 Then MissionTypePic.Image = My.Resources.Miss_Mercenary      '6  ŒﬁÌ— ‰ﬁ«ÿ »Ÿ«„
                If Ar_Missions(I - 1, 3) = 16 Then MissionTypePic.Image = My.Resources.Miss_Mining         '27 Ã„⁄ „Ên«œ
                If Ar_Missions(I - 1, 3) = 17 Then MissionTypePic.Image = My.Resources.Miss_PlanetaryData  '32 »Ì«‰«  ﬂ ﬂÊ »Ì…
                If Ar_Missions(I - 1, 3) = 18 Then MissionTypePic.Image = My.Resources.Miss_Passenger      '7 —Õ·… —ﬂ«»
                If Ar_Missions(I - 1, 3) = 19 Then MissionTypePic.Image = My.Resources.Miss_Rescue         '3 ≈‰ﬁ«–
                If Ar_Missions(I - 1, 3) = 20 Then MissionTypePic.Image = My.Resources.Miss_SkimmerHunt    '4 «ﬁ «„ ÿÌ«œ
                ' The background control is sent behind the row's other controls so it cannot
                ' cover them.
                TXT6(0).Visible = True
                TXT6(0).SendToBack()
                TXT1(0).Visible = True
                ' With column 6 empty, the location is column 4 plus the star-system caption.
                ' Otherwise column 6 is appended, with & doubled so the control shows it literally
                ' and does not treat it as a mnemonic marker.
                If Ar_Missions(I - 1, 6) = "" Then
                    TXT2(0).Text = Ar_Missions(I - 1, 4) & " " & CL_StarSystem
                Else
                    TXT2(0).Text = Ar_Missions(I - 1, 4) & " : " & Replace(Ar_Missions(I - 1, 6), "&", "&&")
                End If

                TXT2(0).Visible = True
                ' Column 5 is the mission's star ID. In the current system the distance is in
                ' light-seconds; elsewhere it is the light-year distance from Ar_StarDistance.
                If Current.StarID = Ar_Missions(I - 1, 5) Then
                    ' A named station (column 6) with market ID 0 in column 7 has no known
                    ' distance.
                    If Ar_Missions(I - 1, 6) <> "" And Ar_Missions(I - 1, 7) = 0 Then
                        TXT3(0).Text = CL_NoData
                    Else
                        ' The player's own market is shown as 0 ls; any other market takes column
                        ' 9 of its Ar_DBRegMarkets row.
                        If Current.MarketID = Ar_Missions(I - 1, 7) Then
                            TXT3(0).Text = "0 " & CL_ls
                        Else
                            TXT3(0).Text = Ar_DBRegMarkets(Ar_Missions(I - 1, 7), 9) & " " & CL_ls '  Ê›Ì— ”«  «·≈Õ«œÌÅ—
                        End If
                    End If
                Else
                    TXT3(0).Text = Ar_StarDistance(Ar_Missions(I - 1, 5)) & " " & CL_ly
                End If
                TXT3(0).BringToFront()
                TXT3(0).Visible = True
                TXT4(0).Text = Ar_Missions(I - 1, 2)
                TXT4(0).Visible = True
                ' The deadline in column 22 is parsed with CDate under the current culture and
                ' subtracted from the UTC clock, so the stored time has to be UTC for the result
                ' to be right.
                Dim CurrentTime = DateTime.UtcNow
                Dim ETC_Time = CDate(Ar_Missions(I - 1, 22))

                Dim ETC As TimeSpan = ETC_Time - CurrentTime
                ' Expired missions are clamped to zero so they show 00 rather than negative parts.
                If ETC < TimeSpan.Zero Then ETC = TimeSpan.Zero
                Dim ETC_Days, ETC_Hours, ETC_Minutes As String
                ' Each part is padded to two digits; a day count of 100 or more simply shows all
                ' its digits.
                If ETC.Days < 10 Then ETC_Days = "0" & ETC.Days.ToString Else ETC_Days = ETC.Days.ToString
                If ETC.Hours < 10 Then ETC_Hours = "0" & ETC.Hours.ToString Else ETC_Hours = ETC.Hours.ToString
                If ETC.Minutes < 10 Then ETC_Minutes = "0" & ETC.Minutes.ToString Else ETC_Minutes = ETC.Minutes.ToString
                ' Example: 1 d 5 h 7 m gives "01:05:07", 3 h 2 m gives "03:02", and 45 m gives
                ' "45" followed by the minutes caption.
                If ETC.Days > 0 Then
                    TXT5(0).Text = ETC_Days & ":" & ETC_Hours & ":" & ETC_Minutes & " " & CL_Left
                ElseIf ETC.Hours > 0 Then
                    TXT5(0).Text = ETC_Hours & ":" & ETC_Minutes & " " & CL_Left
                Else : TXT5(0).Text = ETC_Minutes & " " & CL_Minutes & " " & CL_Left
                End If

                ' Brought in front of the background control, which was sent to the back above.
                TXT5(0).BringToFront()
                TXT5(0).Visible = True

                ' Mission_RowID is a 0-based Ar_Missions index, compared with I - 1. A value of -1
                ' means nothing is selected. The selected row is inverted: VELRELIN_Color background
                ' with black text.
                If Mission_RowID > -1 Then
                    If I - 1 = Mission_RowID Then
                        ' The icon background stays black in every case; only the text controls
                        ' and the background control switch colours.
                        MissionTypePic.BackColor = Color.Black
                        TXT2(0).BackColor = VELRELIN_Color
                        TXT3(0).BackColor = VELRELIN_Color
                        TXT4(0).BackColor = VELRELIN_Color
                        TXT5(0).BackColor = VELRELIN_Color
                        TXT6(0).BackColor = VELRELIN_Color
                        TXT2(0).ForeColor = Color.Black
                        TXT3(0).ForeColor = Color.Black
                        TXT4(0).ForeColor = Color.Black
                        TXT5(0).ForeColor = Color.Black
                    Else
                        ' Unselected rows get the same dark styling as when nothing is selected at
                        ' all.
                        MissionTypePic.BackColor = Color.Black
                        TXT2(0).BackColor = VELRELIN_Color_Dark
                        TXT3(0).BackColor = VELRELIN_Color_Dark
                        TXT4(0).BackColor = VELRELIN_Color_Dark
                        TXT5(0).BackColor = VELRELIN_Color_Dark
                        TXT6(0).BackColor = VELRELIN_Color_Dark
                        TXT2(0).ForeColor = VELRELIN_Color
                        TXT3(0).ForeColor = VELRELIN_Color
                        TXT4(0).ForeColor = VELRELIN_Color
                        TXT5(0).ForeColor = VELRELIN_Color
                    End If
                Else
                    MissionTypePic.BackColor = Color.Black
                    TXT2(0).BackColor = VELRELIN_Color_Dark
                    TXT3(0).BackColor = VELRELIN_Color_Dark
                    TXT4(0).BackColor = VELRELIN_Color_Dark
                    TXT5(0).BackColor = VELRELIN_Color_Dark
                    TXT6(0).BackColor = VELRELIN_Color_Dark
                    TXT2(0).ForeColor = VELRELIN_Color
                    TXT3(0).ForeColor = VELRELIN_Color
                    TXT4(0).ForeColor = VELRELIN_Color
                    TXT5(0).ForeColor = VELRELIN_Color
                End If

            Else
                ' The empty slot's six controls are hidden so that rows from an earlier, longer
                ' list do not stay on screen.
                TXT1(0).Visible = False
                TXT2(0).Visible = False
                TXT3(0).Visible = False
                TXT4(0).Visible = False
                TXT5(0).Visible = False
                TXT6(0).Visible = False
            End If
        Next
        ' Forces an immediate repaint of the form and its children instead of waiting for queued
        ' paint messages.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' The open tab is the button whose BackColor equals VELRELIN_Color. If none matches, the summary is
    ''' shown.
    ''' </summary>
    Sub Show_MissionInfoText()
        If BTN_MissionsClients.BackColor = VELRELIN_Color Then
            Dim CB As New Action(AddressOf Show_MissionTreeClients)
            ' BeginInvoke runs the tree method on a thread-pool thread and returns without waiting
            ' for it.
            CB.BeginInvoke(Nothing, Nothing)
        ElseIf BTN_MissionsTarget.BackColor = VELRELIN_Color Then
            Dim CB As New Action(AddressOf Show_MissionTreeTargets)
            CB.BeginInvoke(Nothing, Nothing)
        ElseIf BTN_MissionsSystems.BackColor = VELRELIN_Color Then
            Dim CB As New Action(AddressOf Show_MissionTreeSystems)
            CB.BeginInvoke(Nothing, Nothing)
        Else
            ' Runs only when none of the three tree buttons is highlighted.
            Button_Dehighlight(BTN_MissionsClients)
            Button_Dehighlight(BTN_MissionsTarget)
            Button_Dehighlight(BTN_MissionsDetails)
            Show_MissionsSummary()

        End If
    End Sub
    ''' <summary>
    ''' Fills the completed, failed, cargo, passenger, salary and kill fields from either the
    ''' history totals or the current session counters.
    ''' </summary>
    Sub Show_MissionsSummary()
        Dim MissionsCompleted, MissionsFailed,
            MissionsCargo, MissionsPassenger, MissionsKilled As Integer
        ' The history is scanned even when Show_MSession later selects the session counters.
        For I = 0 To AzMissionHistory - 1 Step 1
            ' Column 24 marks a completed mission. A row counts as failed only when both column 24
            ' and column 25 are zero, so a row with column 25 set and column 24 clear is counted
            ' as neither.
            If Ar_MissionHistory(I, 24) = True Then
                MissionsCompleted += 1
            End If
            If Ar_MissionHistory(I, 24) = 0 And Ar_MissionHistory(I, 25) = 0 Then
                MissionsFailed += 1
            End If
            ' Only positive values are summed: cargo from column 12, kills from 16 and passengers
            ' from 17.
            If Ar_MissionHistory(I, 12) > 0 Then MissionsCargo += Ar_MissionHistory(I, 12)
            If Ar_MissionHistory(I, 16) > 0 Then MissionsKilled += Ar_MissionHistory(I, 16)
            If Ar_MissionHistory(I, 17) > 0 Then MissionsPassenger += Ar_MissionHistory(I, 17)
        Next

        ' Zero selects the history totals and exits early; any other value falls through to the
        ' Player session counters.
        If Show_MSession = 0 Then

            Dim TotalMissions = MissionsCompleted + MissionsFailed
            ' The zero check shows 0 % for both fields instead of dividing by zero.
            If TotalMissions > 0 Then
                ' Math.Round uses banker's rounding and each percentage is rounded on its own.
                ' Example: 1 completed and 7 failed gives 12.5 → 12 and 87.5 → 88.
                Dim Mcomplete As Integer = Math.Round(MissionsCompleted / TotalMissions * 100, 0)
                Dim Mfailed As Integer = Math.Round(MissionsFailed / TotalMissions * 100, 0)
                TXT_PComplete.Text = "[" & Mcomplete & " %]"
                TXT_PFailed.Text = "[" & Mfailed & " %]"
            Else
                TXT_PComplete.Text = "[0 %]"
                TXT_PFailed.Text = "[0 %]"
            End If

            ' The "#,##0" format adds the culture's group separators, so 12345 is shown as 12,345
            ' in an English locale.
            Value_MissionCompleted.Text = Format(MissionsCompleted, "#,##0") & " " & CL_Missions
            Value_MissionFailed.Text = Format(MissionsFailed, "#,##0") & " " & CL_Missions
            Value_MissionsCargo.Text = Format(MissionsCargo, "#,##0") & " " & CL_Units
            Value_MissionsPassengers.Text = Format(MissionsPassenger, "#,##0") & " " & CL_Passengers
            ' Salary comes from Player.BalanceMission even in history mode; it is not summed from
            ' the history rows.
            Value_MissionsSalary.Text = Format(Player.BalanceMission, "#,###,##0") & " CR."
            Value_MissionsKilled.Text = Format(MissionsKilled, "#,##0") & " " & CheckLang("KILLED")
            Exit Sub
        End If


        ' Session mode uses the same percentage logic on the Player session counters.
        Dim TotalSess = Player.SessionCompleted + Player.SessionFailed
        If TotalSess > 0 Then
            Dim Session_Mcomplete As Integer = Math.Round(Player.SessionCompleted / TotalSess * 100, 0)
            Dim Session_Mfailed As Integer = Math.Round(Player.SessionFailed / TotalSess * 100, 0)
            TXT_PComplete.Text = "[" & Session_Mcomplete & " %]"
            TXT_PFailed.Text = "[" & Session_Mfailed & " %]"
        Else
            TXT_PComplete.Text = "[0 %]"
            TXT_PFailed.Text = "[0 %]"
        End If

        Value_MissionCompleted.Text = Format(Player.SessionCompleted, "#,##0") & " " & CL_Missions
        Value_MissionFailed.Text = Format(Player.SessionFailed, "#,##0") & " " & CL_Missions
        Value_MissionsCargo.Text = Format(Player.SessionCargo, "#,##0") & " " & CL_Units
        Value_MissionsPassengers.Text = Format(Player.SessionPassengers, "#,##0") & " " & CL_Passengers
        Value_MissionsSalary.Text = Format(Player.SessionSalery, "#,###,##0") & " CR."
        ' In session mode, the kills field shows Player.SessionWanted.
        Value_MissionsKilled.Text = Format(Player.SessionWanted, "#,##0") & " " & CheckLang("KILLED")
    End Sub
End Class
