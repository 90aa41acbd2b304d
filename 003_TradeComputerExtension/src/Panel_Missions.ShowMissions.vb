' Fills a fixed grid of eight mission rows on the form from the Ar_FTRMissions table, starting at
' the entry chosen by the SB_Missions scrollbar. Each row's controls are looked up by a name
' prefix plus the row number 1 to 8, so the form must hold every prefixed control for each row.
' Rows past the end of the table are hidden, and an empty table puts a notice in the top row
' instead. The same controls are reused on every call, so each filled row resets its icons,
' alignment and colours. The row whose mission is the ship's current destination is drawn with
' inverted colours.
Partial Public Class Panel_Missions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds all eight rows in one pass and can be called again after the scrollbar moves or the
    ''' mission list changes, since each row is fully rewritten or hidden.
    ''' </summary>
    Public Sub Show_Missions()
        Dim ChildName_MissIcon As String
        Dim ChildName_MissLoc As String
        Dim ChildName_MissDist As String
        Dim ChildName_MissName As String
        Dim ChildName_MissTime As String
        Dim ChildName_MissInf As String
        Dim ChildName_MissRep As String
        Dim ChildName_MissReward As String
        Dim ChildName_MissDES As String
        Dim ChildName_MissDiv As String
        Dim ChildName_MissInfo As String
        Dim ChildName_MissDelete As String

        ' Prefixes of the per-row control names. Row n uses names such as "MissIcon" followed by
        ' n, for example "MissIcon3" for the third row.
        ChildName_MissIcon = "MissIcon"
        ChildName_MissLoc = "MissLoc"
        ChildName_MissDist = "MissDist"
        ChildName_MissName = "MissName"
        ChildName_MissTime = "MissTime"
        ChildName_MissInf = "MissInf"
        ChildName_MissRep = "MissRep"
        ChildName_MissReward = "MissReward"
        ChildName_MissDES = "MissDES"
        ChildName_MissDiv = "MissDiv"
        ChildName_MissInfo = "MissInfo"
        ChildName_MissDelete = "MissDelete"

        ' Scroll offset into the mission table. With the scrollbar at 3, the loop visits entries 4
        ' to 11 and puts them in rows 1 to 8.
        Dim MissionIDX As Integer = SB_Missions.Value
        Dim hObject() As Control
        Dim hObject1() As Control
        Dim hObject2() As Control
        Dim hObject3() As Control
        Dim hObject4() As Control
        Dim hObject5() As Control
        Dim hObject8() As Control
        Dim hObject9() As Control
        Dim hObject10() As Control
        Dim hObject11() As Control
        Dim hObject12() As Control
        Dim hObject30() As Control


        ' zz is the table index, and zz - MissionIDX is always the on-screen row number from 1 to
        ' 8.
        For zz As Integer = 1 + MissionIDX To 8 + MissionIDX

            ' Find searches nested containers too. Only the first match is used, and indexing (0)
            ' throws if no control with that name exists.
            hObject = Me.Controls.Find(ChildName_MissIcon & (zz - MissionIDX), True)
            Dim H_MissIcon As PictureBox = hObject(0)

            hObject1 = Me.Controls.Find(ChildName_MissLoc & (zz - MissionIDX), True)

            hObject2 = Me.Controls.Find(ChildName_MissDist & (zz - MissionIDX), True)

            hObject3 = Me.Controls.Find(ChildName_MissName & (zz - MissionIDX), True)
            Dim H_MissName As Label = hObject3(0)

            hObject4 = Me.Controls.Find(ChildName_MissTime & (zz - MissionIDX), True)

            hObject5 = Me.Controls.Find(ChildName_MissInf & (zz - MissionIDX), True)
            Dim H_MissInf As PictureBox = hObject5(0)

            hObject8 = Me.Controls.Find(ChildName_MissRep & (zz - MissionIDX), True)

            hObject9 = Me.Controls.Find(ChildName_MissReward & (zz - MissionIDX), True)

            hObject10 = Me.Controls.Find(ChildName_MissDES & (zz - MissionIDX), True)

            hObject11 = Me.Controls.Find(ChildName_MissInfo & (zz - MissionIDX), True)

            hObject12 = Me.Controls.Find(ChildName_MissDelete & (zz - MissionIDX), True)

            Dim H_MissRep_Icon As PictureBox = hObject8(0)
            Dim H_MissDES_Icon As PictureBox = hObject10(0)
            Dim H_MissInfo_Icon As PictureBox = hObject11(0)
            Dim H_MissDelete_Icon As PictureBox = hObject12(0)

            ' Entries past the table's upper bound fall to the Else branch and their row is
            ' hidden.
            If zz <= UBound(Ar_FTRMissions, 1) Then


                ' Column 3 is a type code from 0 to 20 that picks the row icon. Any other code
                ' leaves whatever image the reused PictureBox already showed.
                If Ar_FTRMissions(zz, 3) = 0 Then
                    H_MissIcon.Image = My.Resources.Miss_Unknown
                End If
                If Ar_FTRMissions(zz, 3) = 1 Then
                    H_MissIcon.Image = My.Resources.Miss_Assassination
                End If
                If Ar_FTRMissions(zz, 3) = 2 Then
                    H_MissIcon.Image = My.Resources.Miss_AssassinationTimed
                End If
                If Ar_FTRMissions(zz, 3) = 3 Then
                    H_MissIcon.Image = My.Resources.Miss_BaseAssault
                End If
                If Ar_FTRMissions(zz, 3) = 4 Then
                    H_MissIcon.Image = My.Resources.Miss_Charity
                End If
                If Ar_FTRMissions(zz, 3) = 5 Then
                    H_MissIcon.Image = My.Resources.Miss_Courier
                End If
                If Ar_FTRMissions(zz, 3) = 6 Then
                    H_MissIcon.Image = My.Resources.Miss_CourierNoScan
                End If
                If Ar_FTRMissions(zz, 3) = 7 Then
                    H_MissIcon.Image = My.Resources.Miss_CourierPlanet
                End If
                If Ar_FTRMissions(zz, 3) = 8 Then
                    H_MissIcon.Image = My.Resources.Miss_CourierTimed
                End If
                If Ar_FTRMissions(zz, 3) = 9 Then
                    H_MissIcon.Image = My.Resources.Miss_Salvage
                End If
                If Ar_FTRMissions(zz, 3) = 10 Then
                    H_MissIcon.Image = My.Resources.Miss_Collect
                End If
                If Ar_FTRMissions(zz, 3) = 11 Then
                    H_MissIcon.Image = My.Resources.Miss_Delivery
                End If
                If Ar_FTRMissions(zz, 3) = 12 Then
                    H_MissIcon.Image = My.Resources.Miss_DeliveryPlanet
                End If
                If Ar_FTRMissions(zz, 3) = 13 Then
                    H_MissIcon.Image = My.Resources.Miss_DeliverySmuggle
                End If
                If Ar_FTRMissions(zz, 3) = 14 Then
                    H_MissIcon.Image = My.Resources.Miss_IllegalActivity
                End If
                If Ar_FTRMissions(zz, 3) = 15 Then
                    H_MissIcon.Image = My.Resources.Miss_Mercenary
                End If
                If Ar_FTRMissions(zz, 3) = 16 Then
                    H_MissIcon.Image = My.Resources.Miss_Mining
                End If
                If Ar_FTRMissions(zz, 3) = 17 Then
                    H_MissIcon.Image = My.Resources.Miss_PlanetaryData
                End If
                If Ar_FTRMissions(zz, 3) = 18 Then
                    H_MissIcon.Image = My.Resources.Miss_Passenger
                End If
                If Ar_FTRMissions(zz, 3) = 19 Then
                    H_MissIcon.Image = My.Resources.Miss_Rescue
                End If
                If Ar_FTRMissions(zz, 3) = 20 Then
                    H_MissIcon.Image = My.Resources.Miss_SkimmerHunt
                End If
                hObject(0).Visible = True

                ' The tooltip text comes from GetMissionString, using column 1 converted to
                ' Integer.
                Panel_ToolTip.SetToolTip(hObject(0), GetMissionString(CInt(Ar_FTRMissions(zz, 1))))

                ' With no market name in column 6, the row shows the star name from Ar_DBStars
                ' plus CL_StarSystem. Otherwise it shows "star : market". The market name's "&" is
                ' doubled because a WinForms Label would otherwise read a single "&" as a mnemonic
                ' prefix and hide it.
                If Ar_FTRMissions(zz, 6) = "" Then
                    hObject1(0).Text = Ar_DBStars(Ar_FTRMissions(zz, 5), 2) & " " & CL_StarSystem
                Else
                    hObject1(0).Text = Ar_DBStars(Ar_FTRMissions(zz, 5), 2) & " : " & Replace(Ar_FTRMissions(zz, 6), "&", "&&")
                End If
                ' Reset on every filled row because the empty-list notice below centres this same
                ' label in row 1.
                H_MissName.TextAlign = ContentAlignment.MiddleLeft
                hObject1(0).Visible = True
                ' The distance depends on where the ship is. In the same system and at the same
                ' market it shows "0 ls". In the same system but a different market it shows that
                ' market's distance in ls from Ar_DBRegMarkets column 9, looked up through column
                ' 7. In another system it shows light years with two decimals, so 1234.5 reads
                ' "1,234.50 ly".
                If Current.StarID = Ar_FTRMissions(zz, 5) Then
                    If Current.MarketName = Ar_FTRMissions(zz, 6) Then
                        hObject2(0).Text = "0" & " " & CL_ls
                    Else
                        hObject2(0).Text = Format(Ar_DBRegMarkets(Ar_FTRMissions(zz, 7), 9), "#,##0") & " " & CL_ls
                    End If
                Else
                    hObject2(0).Text = Format(Ar_FTRMissions(zz, 8), "#,##0.00") & " " & CL_ly
                End If
                ' Brought to the front so the label draws above any sibling control it overlaps.
                hObject2(0).BringToFront()
                hObject2(0).Visible = True
                H_MissName.Text = Ar_FTRMissions(zz, 2)
                H_MissName.Visible = True
                ' Column 12 is formatted with thousands separators and no decimals, so 1500000
                ' reads "1,500,000 CR.".
                hObject9(0).Text = Format(Ar_FTRMissions(zz, 12), "#,##0") & " CR."
                hObject9(0).Visible = True
                ' The current time is taken in UTC, so ConvertDate must give the expiry from
                ' column 9 in UTC for the remaining time to be right.
                Dim ExpDate As Date = DateTime.UtcNow

                Dim temp_tms As TimeSpan = ConvertDate(Ar_FTRMissions(zz, 9)) - ExpDate
                Dim TMP_days As String
                Dim TMP_Hours As String
                Dim TMP_Min As String

                ' Each unit is padded to two digits, so 3 becomes "03". A day count of 100 or more
                ' keeps all its digits.
                If temp_tms.Days < 10 Then
                    TMP_days = "0" & temp_tms.Days.ToString
                Else
                    TMP_days = temp_tms.Days.ToString
                End If
                If temp_tms.Hours < 10 Then
                    TMP_Hours = "0" & temp_tms.Hours.ToString
                Else
                    TMP_Hours = temp_tms.Hours.ToString
                End If
                If temp_tms.Minutes < 10 Then
                    TMP_Min = "0" & temp_tms.Minutes.ToString
                Else
                    TMP_Min = temp_tms.Minutes.ToString
                End If

                ' Only the largest non-zero unit and those below it are shown. For example, 1 day
                ' 3 h 5 min reads "01:03:05", 3 h 5 min reads "03:05" and 5 min reads "0:05". A
                ' negative time, meaning the mission is past expiry, shows CL_Unknown.
                If temp_tms.Days > 0 Then
                    hObject4(0).Text = TMP_days & ":" & TMP_Hours & ":" & TMP_Min & " " & CL_Left
                ElseIf temp_tms.Hours > 0 Then
                    hObject4(0).Text = TMP_Hours & ":" & TMP_Min & " " & CL_Left
                ElseIf temp_tms < TimeSpan.Zero Then
                    hObject4(0).Text = CL_Unknown
                Else
                    hObject4(0).Text = "0:" & TMP_Min & " " & CL_Left
                End If
                hObject4(0).BringToFront()
                hObject4(0).Visible = True
                ' Column 10 selects one of three influence images from either symbol form ("+",
                ' "++", "+++") or word form ("LOW", "MED", "HIGH"). Other values leave the
                ' previous image.
                If Ar_FTRMissions(zz, 10) = "+" Or Ar_FTRMissions(zz, 10) = "LOW" Then
                    H_MissInf.Image = My.Resources.MissInf1
                End If
                If Ar_FTRMissions(zz, 10) = "++" Or Ar_FTRMissions(zz, 10) = "MED" Then
                    H_MissInf.Image = My.Resources.MissInf2
                End If
                If Ar_FTRMissions(zz, 10) = "+++" Or Ar_FTRMissions(zz, 10) = "HIGH" Then
                    H_MissInf.Image = My.Resources.MissInf3
                End If

                H_MissInf.Visible = True

                ' Column 11 follows the same three-level mapping for the reputation image.
                If Ar_FTRMissions(zz, 11) = "+" Or Ar_FTRMissions(zz, 11) = "LOW" Then
                    H_MissRep_Icon.Image = My.Resources.MissRep1
                End If
                If Ar_FTRMissions(zz, 11) = "++" Or Ar_FTRMissions(zz, 11) = "MED" Then
                    H_MissRep_Icon.Image = My.Resources.MissRep2
                End If
                If Ar_FTRMissions(zz, 11) = "+++" Or Ar_FTRMissions(zz, 11) = "HIGH" Then
                    H_MissRep_Icon.Image = My.Resources.MissRep3
                End If

                H_MissRep_Icon.Visible = True
                H_MissInfo_Icon.Image = My.Resources.Details
                H_MissInfo_Icon.Visible = True
                H_MissDelete_Icon.Image = My.Resources.RedX
                H_MissDelete_Icon.BackColor = Color.Black
                H_MissDelete_Icon.Visible = True
                ' The route button appears only while the destination filter includes missions.
                If ShipDestination.Filter.Missions = True Then
                    H_MissDES_Icon.Visible = True
                Else
                    H_MissDES_Icon.Visible = False
                End If


                ' Only rows 1 to 7 have a divider below them. Dividers show only when more than
                ' one mission is loaded.
                If zz - MissionIDX < 8 Then
                    hObject30 = Me.Controls.Find(ChildName_MissDiv & (zz - MissionIDX), True)
                    If AzFTRMissions > 1 Then
                        hObject30(0).Visible = True
                    Else
                        hObject30(0).Visible = False
                    End If

                End If
                ' MissionID is 1-based and Ar_Missions is indexed from 0, hence the "- 1". The
                ' mission whose column 1 matches is drawn as the selected route: light background,
                ' black text and the Routeoff icon.
                If ShipDestination.Destination.MissionID > 0 Then
                    If Ar_FTRMissions(zz, 1) = Ar_Missions(ShipDestination.Destination.MissionID - 1, 1) Then
                        hObject(0).BackColor = Color.Black
                        hObject1(0).BackColor = VELRELIN_Color
                        hObject2(0).BackColor = VELRELIN_Color
                        H_MissName.BackColor = VELRELIN_Color
                        hObject4(0).BackColor = VELRELIN_Color
                        hObject9(0).BackColor = VELRELIN_Color
                        hObject1(0).ForeColor = Color.Black
                        hObject2(0).ForeColor = Color.Black
                        H_MissName.ForeColor = Color.Black
                        hObject4(0).ForeColor = Color.Black
                        hObject9(0).ForeColor = Color.Black

                        H_MissDES_Icon.Image = My.Resources.Routeoff
                    Else
                        ' Rows that are not the destination get the normal dark palette and the
                        ' RouteTo icon. These colours must be set explicitly, because a reused
                        ' control may still carry the highlight from an earlier call.
                        hObject(0).BackColor = Color.Black
                        hObject1(0).BackColor = VELRELIN_Color_Dark
                        hObject2(0).BackColor = VELRELIN_Color_Dark
                        H_MissName.BackColor = VELRELIN_Color_Dark
                        hObject4(0).BackColor = VELRELIN_Color_Dark
                        hObject9(0).BackColor = VELRELIN_Color_Dark
                        hObject1(0).ForeColor = VELRELIN_Color
                        hObject2(0).ForeColor = VELRELIN_Color
                        H_MissName.ForeColor = Color.White
                        hObject4(0).ForeColor = Color.LightSkyBlue
                        hObject9(0).ForeColor = Color.Gold
                        H_MissDES_Icon.Image = My.Resources.RouteTo
                    End If
                Else
                    ' With no mission destination set, every filled row gets the same normal
                    ' palette as the non-matching rows above.
                    hObject(0).BackColor = Color.Black
                    hObject1(0).BackColor = VELRELIN_Color_Dark
                    hObject2(0).BackColor = VELRELIN_Color_Dark
                    H_MissName.BackColor = VELRELIN_Color_Dark
                    hObject4(0).BackColor = VELRELIN_Color_Dark
                    hObject9(0).BackColor = VELRELIN_Color_Dark
                    hObject1(0).ForeColor = VELRELIN_Color
                    hObject2(0).ForeColor = VELRELIN_Color
                    H_MissName.ForeColor = Color.White
                    hObject4(0).ForeColor = Color.LightSkyBlue
                    hObject9(0).ForeColor = Color.Gold
                    H_MissDES_Icon.Image = My.Resources.RouteTo
                End If
            Else
                ' The notice appears only when the table is empty and the top row is entry 1,
                ' which means the scrollbar is at 0. The name label stays visible in that case so
                ' it can carry the centred message.
                If AzFTRMissions = 0 And zz = 1 Then
                    H_MissName.Text = CheckLang("NO MISSION ACTIVE")
                    H_MissName.TextAlign = ContentAlignment.MiddleCenter
                    H_MissName.ForeColor = VELRELIN_Color
                    H_MissName.BackColor = Color.Black

                Else
                    H_MissName.Visible = False
                End If

                ' The name label is handled above, so every other control in the row is hidden
                ' here.
                hObject(0).Visible = False
                hObject1(0).Visible = False
                hObject2(0).Visible = False
                hObject4(0).Visible = False
                hObject5(0).Visible = False
                hObject8(0).Visible = False
                hObject9(0).Visible = False
                hObject10(0).Visible = False
                ' Row 8 has no divider, so the lookup is skipped for it just as in the filled
                ' branch.
                If zz - MissionIDX < 8 Then
                    hObject30 = Me.Controls.Find(ChildName_MissDiv & (zz - MissionIDX), True)
                    hObject30(0).Visible = False
                End If

                hObject11(0).Visible = False
                hObject12(0).Visible = False
            End If
        Next zz
        ' Forces an immediate repaint so all eight rows update together rather than on the next
        ' idle paint.
        Me.Refresh()
    End Sub
End Class
