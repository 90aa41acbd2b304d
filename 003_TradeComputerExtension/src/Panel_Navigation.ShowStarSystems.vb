' Fills a fixed grid of eleven rows of designer controls on the navigation form with one page of
' the filtered star-system list. Show_StarSystems uses the scroll bar value as the offset into
' that list. It finds each row's controls by name prefix plus row number, fills them from the star
' database, and colors them by selection and exploration state. It relies on state shared across
' the partial class: the filtered list and its count, the selected row, the color-mode flag and
' the PRun guard that blocks a second redraw while one is running.
Imports System.Math
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Management
Imports System.Drawing.Imaging
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

#Region "3D Panel Mode Selector"

    ''' <summary>
    ''' Redraws all eleven visible rows. Row r shows filtered entry v + r, where v is the scroll
    ''' position. For example, with SB_StarSystems.Value = 20, row 1 shows entry 21 (array index 20)
    ''' and row 11 shows entry 31.
    ''' </summary>
    Sub Show_StarSystems()

        ' PRun blocks re-entry, for example when a control change raises an event that calls this
        ' method again mid-draw. It is only cleared at the end of the method.
        If PRun = True Then Exit Sub
        PRun = True

        ' Each cell control is named with one of these prefixes plus its row number 1 to 11, such
        ' as "SS_StarName3". Renaming a designer control breaks the lookup below.
        Dim Back_Name As String = "SS_Back"
        Dim StarPic_Name As String = "SS_PIC_All"
        Dim StarName_Name As String = "SS_StarName"
        Dim Explore_Name As String = "SS_Explore"
        Dim StarType_Name As String = "SS_StarClass"
        Dim Population_Name As String = "SS_Population"
        Dim Security_Name As String = "SS_Security"
        Dim FState_Name As String = "SS_FState"
        Dim Economy_Name As String = "SS_Economy"
        Dim Visits_Name As String = "SS_Visits"
        Dim Distance_Name As String = "SS_Distance"
        Dim ContentLabel_Name As String = "SS_Locs"

        ' While the filter form is open, the standby picture is hidden so it does not cover the
        ' list.
        If FRM_FilterStarSystems.Visible = True Then PIC_SSF_Standby.Visible = False

        Dim i2 As Integer
        Dim v As Integer
        ' The scroll bar value is the zero-based offset of the first visible entry in
        ' Ar_FTRStarSystems.
        v = SB_StarSystems.Value
        ' Clears any text left on the fifth row's background control before the rows are redrawn.
        SS_Back5.Text = ""
        ' i2 is the one-based position in the filtered list; i2 - v is the on-screen row number 1
        ' to 11.
        For i2 = 1 + v To 11 + v
            ' Controls.Find with True searches nested containers too, so cells can sit inside
            ' panels. Every lookup must return at least one control, because element 0 is used
            ' without a check.
            Dim c() As Control = Me.Controls.Find(Back_Name & (i2 - v), True)
            Dim c0() As Control = Me.Controls.Find(StarPic_Name & (i2 - v), True)
            ' The allegiance cell must be a PictureBox, since its Image property is set directly.
            Dim Pic_Star As PictureBox = c0(0)
            Dim c1() As Control = Me.Controls.Find(StarName_Name & (i2 - v), True)
            Dim c2() As Control = Me.Controls.Find(Explore_Name & (i2 - v), True)
            Dim c3() As Control = Me.Controls.Find(StarType_Name & (i2 - v), True)
            Dim c4() As Control = Me.Controls.Find(Population_Name & (i2 - v), True)
            Dim c5() As Control = Me.Controls.Find(Security_Name & (i2 - v), True)
            Dim c6() As Control = Me.Controls.Find(FState_Name & (i2 - v), True)
            Dim c7() As Control = Me.Controls.Find(Economy_Name & (i2 - v), True)
            Dim c8() As Control = Me.Controls.Find(Visits_Name & (i2 - v), True)
            Dim c9() As Control = Me.Controls.Find(Distance_Name & (i2 - v), True)
            Dim c10() As Control = Me.Controls.Find(ContentLabel_Name & (i2 - v), True)

            ' Positions past the filtered count (AzFTRStarSystems) have no data, so those rows are
            ' hidden in the Else branch instead of being filled.
            If i2 <= AzFTRStarSystems Then

                'Background
                c(0).Visible = True
                'Allegiance
                Pic_Star.Image = Nothing
                ' Ar_FTRStarSystems(index, 1) holds the star ID used as the row into Ar_DBStars;
                ' column 14 there is the allegiance text. Each known allegiance picks a fixed slot
                ' in GFX_AllegianceTypes.
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 14) = "ALLIANCE" Then Pic_Star.Image = GFX_AllegianceTypes(3)
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 14) = "FEDERATION" Then Pic_Star.Image = GFX_AllegianceTypes(5)
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 14) = "EMPIRE" Then Pic_Star.Image = GFX_AllegianceTypes(2)
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 14) = "INDEPENDENT" Then Pic_Star.Image = GFX_AllegianceTypes(4)
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 14) = "NONE" Then Pic_Star.Image = GFX_AllegianceTypes(0)
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 14) = "ENGINEER" Then Pic_Star.Image = GFX_AllegianceTypes(6)
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 14) = "PILOTS FEDERATION" Then Pic_Star.Image = GFX_AllegianceTypes(7)
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 14) = "THARGOID" Then Pic_Star.Image = GFX_AllegianceTypes(8)
                ' Any allegiance text not matched above, including an empty one, leaves the image
                ' at Nothing, so the Unknown_off icon is shown instead.
                If IsNothing(Pic_Star.Image) Then Pic_Star.Image = My.Resources.Unknown_off
                ' The tooltip shows the allegiance text passed through CheckLang, even when the
                ' icon fell back to Unknown_off.
                Panel_ToolTip.SetToolTip(Pic_Star, (CheckLang(Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 14))))
                Pic_Star.Visible = True
                'Name
                c1(0).Text = (Ar_FTRStarSystems(i2 - 1, 2))
                c1(0).Visible = True
                'Explore
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 6) = 0 Then c2(0).Text = "?"
                ' Column 6 of Ar_DBStars is the exploration level 0 to 4. Level 0 shows "?" and
                ' levels 1 to 4 show the matching localized label. The same level chooses the row
                ' colors further down.
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 6) = 1 Then c2(0).Text = CL_Visited
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 6) = 2 Then c2(0).Text = CL_Scanned
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 6) = 3 Then c2(0).Text = CL_Explored
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 6) = 4 Then c2(0).Text = CL_Mapped
                c2(0).Visible = True
                'Class
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 8) = 0 Then c3(0).Text = "?" : Else c3(0).Text = Ar_DBStarTypes(Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 8), 4)
                c3(0).Visible = True
                'Population
                If IsNothing(Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 15)) = True Then
                    c4(0).Text = "?"
                Else
                    c4(0).Text = GetRealPop(Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 15))
                End If
                c4(0).Visible = True
                'Security
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 12) = "" Then c5(0).Text = "?" : Else c5(0).Text = CheckLang(Replace(Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 12), " SECURITY", ""))
                c5(0).Visible = True
                'Faction State
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 9) = "" Then
                    c6(0).Text = "-"
                ElseIf Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 10) = "" Then
                    c6(0).Text = CL_Normal
                Else
                    ' Only a non-empty faction state reaches GetRealFactionState; the second
                    ' argument is passed as True.
                    c6(0).Text = GetRealFactionState(Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 10), True)
                End If
                c6(0).Visible = True
                'Economy
                If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 13) = "" Then c7(0).Text = "?" : Else c7(0).Text = CheckLang(Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 13))
                c7(0).Visible = True
                'Visits
                c8(0).Text = (Format(CInt(Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 19)), "#,##0"))
                c8(0).Visible = True
                'Distance
                c9(0).Text = (Format((Ar_FTRStarSystems(i2 - 1, 3)), "#,##0.#0") & " " & CL_ly)
                c9(0).Visible = True
                'Content
                c10(0).Text = CStr(Ar_SystemContent(Ar_FTRStarSystems(i2 - 1, 1), 21))
                c10(0).Visible = True

                ' SS_RowID is compared with the list position i2, not the screen row, so the
                ' highlight follows its system while scrolling. When the selected system scrolls
                ' off screen, no row is highlighted.
                If i2 = SS_RowID Then
                    c(0).BackColor = VELRELIN_Color
                    c1(0).ForeColor = Color.Black : c1(0).BackColor = VELRELIN_Color
                    c2(0).ForeColor = Color.Black : c2(0).BackColor = VELRELIN_Color
                    c3(0).ForeColor = Color.Black : c3(0).BackColor = VELRELIN_Color
                    c4(0).ForeColor = Color.Black : c4(0).BackColor = VELRELIN_Color
                    c5(0).ForeColor = Color.Black : c5(0).BackColor = VELRELIN_Color
                    c6(0).ForeColor = Color.Black : c6(0).BackColor = VELRELIN_Color
                    c7(0).ForeColor = Color.Black : c7(0).BackColor = VELRELIN_Color
                    c8(0).ForeColor = Color.Black : c8(0).BackColor = VELRELIN_Color
                    c9(0).ForeColor = Color.Black : c9(0).BackColor = VELRELIN_Color
                    c10(0).ForeColor = Color.Black : c10(0).BackColor = VELRELIN_Color
                Else
                    ' With Color_Nav on, each row's background reflects its exploration level.
                    ' With it off, every unselected row uses the dark background.
                    If Color_Nav = True Then
                        If i2 <= AzFTRStarSystems Then
                            ' Level 0 (unexplored) uses the dark background, and the current
                            ' star's name is drawn in violet.
                            If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 6) = 0 Then
                                c(0).BackColor = VELRELIN_Color_Dark
                                ' The player's current star is found by comparing its star ID with
                                ' Player.Region_StarID. Only that row's name gets a special
                                ' foreground color.
                                If Ar_FTRStarSystems(i2 - 1, 1) = Player.Region_StarID Then c1(0).ForeColor = Color.Violet : Else c1(0).ForeColor = VELRELIN_Color
                                c1(0).BackColor = VELRELIN_Color_Dark
                                c2(0).ForeColor = VELRELIN_Color : c2(0).BackColor = VELRELIN_Color_Dark
                                'Class
                                If Ar_DBStarTypes(Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 8), 3) = 1 Then
                                    c3(0).ForeColor = SystemColors.ActiveCaption
                                Else
                                    c3(0).ForeColor = VELRELIN_Color
                                End If
                                c3(0).BackColor = VELRELIN_Color_Dark
                                'Faction State
                                c6(0).ForeColor = VELRELIN_Color : c6(0).BackColor = VELRELIN_Color_Dark
                                'Security
                                c5(0).ForeColor = VELRELIN_Color : c5(0).BackColor = VELRELIN_Color_Dark
                                'Economy
                                c7(0).ForeColor = VELRELIN_Color : c7(0).BackColor = VELRELIN_Color_Dark
                                'Population
                                c4(0).ForeColor = VELRELIN_Color : c4(0).BackColor = VELRELIN_Color_Dark
                                'Visits
                                c8(0).ForeColor = VELRELIN_Color : c8(0).BackColor = VELRELIN_Color_Dark
                                'Distance
                                c9(0).ForeColor = VELRELIN_Color : c9(0).BackColor = VELRELIN_Color_Dark
                                'Content
                                c10(0).ForeColor = VELRELIN_Color : c10(0).BackColor = VELRELIN_Color_Dark
                            End If
                            ' Level 1 (visited) uses NavColorVisited, and the current star's name
                            ' turns gold instead of violet.
                            If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 6) = 1 Then
                                c(0).BackColor = NavColorVisited
                                If Ar_FTRStarSystems(i2 - 1, 1) = Player.Region_StarID Then c1(0).ForeColor = Color.Gold : Else c1(0).ForeColor = VELRELIN_Color
                                c1(0).BackColor = NavColorVisited
                                c2(0).ForeColor = VELRELIN_Color : c2(0).BackColor = NavColorVisited
                                'Class
                                If Ar_DBStarTypes(Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 8), 3) = 1 Then
                                    c3(0).ForeColor = SystemColors.ActiveCaption
                                Else
                                    c3(0).ForeColor = VELRELIN_Color
                                End If
                                c3(0).BackColor = NavColorVisited
                                'Faction State
                                c6(0).ForeColor = VELRELIN_Color : c6(0).BackColor = NavColorVisited
                                'Security
                                c5(0).ForeColor = VELRELIN_Color : c5(0).BackColor = NavColorVisited
                                'Economy
                                c7(0).ForeColor = VELRELIN_Color : c7(0).BackColor = NavColorVisited
                                'Population
                                c4(0).ForeColor = VELRELIN_Color : c4(0).BackColor = NavColorVisited
                                'Visits
                                c8(0).ForeColor = VELRELIN_Color : c8(0).BackColor = NavColorVisited
                                'Distance
                                c9(0).ForeColor = VELRELIN_Color : c9(0).BackColor = NavColorVisited
                                'Content
                                c10(0).ForeColor = VELRELIN_Color : c10(0).BackColor = NavColorVisited
                            End If
                            ' Level 2 (scanned) matches the visited styling except the background
                            ' uses NavColorScanned.
                            If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 6) = 2 Then
                                c(0).BackColor = NavColorScanned
                                If Ar_FTRStarSystems(i2 - 1, 1) = Player.Region_StarID Then c1(0).ForeColor = Color.Gold : Else c1(0).ForeColor = VELRELIN_Color
                                c1(0).BackColor = NavColorScanned
                                c2(0).ForeColor = VELRELIN_Color : c2(0).BackColor = NavColorScanned
                                'Class
                                If Ar_DBStarTypes(Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 8), 3) = 1 Then
                                    c3(0).ForeColor = SystemColors.ActiveCaption
                                Else
                                    c3(0).ForeColor = VELRELIN_Color
                                End If
                                c3(0).BackColor = NavColorScanned
                                'Faction State
                                c6(0).ForeColor = VELRELIN_Color : c6(0).BackColor = NavColorScanned
                                'Security
                                c5(0).ForeColor = VELRELIN_Color : c5(0).BackColor = NavColorScanned
                                'Economy
                                c7(0).ForeColor = VELRELIN_Color : c7(0).BackColor = NavColorScanned
                                'Population
                                c4(0).ForeColor = VELRELIN_Color : c4(0).BackColor = NavColorScanned
                                'Visits
                                c8(0).ForeColor = VELRELIN_Color : c8(0).BackColor = NavColorScanned
                                'Distance
                                c9(0).ForeColor = VELRELIN_Color : c9(0).BackColor = NavColorScanned
                                'Content
                                c10(0).ForeColor = VELRELIN_Color : c10(0).BackColor = NavColorScanned
                            End If
                            ' Levels 3 and 4 share one style because this test is >= 3. Only the
                            ' text in the exploration cell tells them apart.
                            If Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 6) >= 3 Then
                                ' Explored and mapped rows use NavColorExplored for the background
                                ' of every cell.
                                c(0).BackColor = NavColorExplored
                                If Ar_FTRStarSystems(i2 - 1, 1) = Player.Region_StarID Then c1(0).ForeColor = Color.Gold : Else c1(0).ForeColor = VELRELIN_Color
                                c1(0).BackColor = NavColorExplored
                                c2(0).ForeColor = VELRELIN_Color : c2(0).BackColor = NavColorExplored
                                'Class
                                If Ar_DBStarTypes(Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 8), 3) = 1 Then
                                    c3(0).ForeColor = SystemColors.ActiveCaption
                                Else
                                    c3(0).ForeColor = VELRELIN_Color
                                End If
                                c3(0).BackColor = NavColorExplored
                                'Faction State
                                c6(0).ForeColor = VELRELIN_Color : c6(0).BackColor = NavColorExplored
                                'Security
                                c5(0).ForeColor = VELRELIN_Color : c5(0).BackColor = NavColorExplored
                                'Economy
                                c7(0).ForeColor = VELRELIN_Color : c7(0).BackColor = NavColorExplored
                                'Population
                                c4(0).ForeColor = VELRELIN_Color : c4(0).BackColor = NavColorExplored
                                'Visits
                                c8(0).ForeColor = VELRELIN_Color : c8(0).BackColor = NavColorExplored
                                'Distance
                                c9(0).ForeColor = VELRELIN_Color : c9(0).BackColor = NavColorExplored
                                'Content
                                c10(0).ForeColor = VELRELIN_Color : c10(0).BackColor = NavColorExplored
                            End If
                        End If
                    Else
                        ' This is the same styling as level 0 above, applied to every row whatever
                        ' its exploration level, including the violet name for the current star.
                        If i2 <= AzFTRStarSystems Then
                            c(0).BackColor = VELRELIN_Color_Dark
                            If Ar_FTRStarSystems(i2 - 1, 1) = Player.Region_StarID Then c1(0).ForeColor = Color.Violet : Else c1(0).ForeColor = VELRELIN_Color
                            c1(0).BackColor = VELRELIN_Color_Dark
                            c2(0).ForeColor = VELRELIN_Color : c2(0).BackColor = VELRELIN_Color_Dark
                            'Class
                            If Ar_DBStarTypes(Ar_DBStars(Ar_FTRStarSystems(i2 - 1, 1), 8), 3) = 1 Then
                                c3(0).ForeColor = SystemColors.ActiveCaption
                            Else
                                c3(0).ForeColor = VELRELIN_Color
                            End If
                            c3(0).BackColor = VELRELIN_Color_Dark
                            'Security
                            c5(0).ForeColor = VELRELIN_Color : c5(0).BackColor = VELRELIN_Color_Dark
                            'Faction State
                            c6(0).ForeColor = VELRELIN_Color : c6(0).BackColor = VELRELIN_Color_Dark
                            'Economy
                            c7(0).ForeColor = VELRELIN_Color : c7(0).BackColor = VELRELIN_Color_Dark
                            'Population
                            c4(0).ForeColor = VELRELIN_Color : c4(0).BackColor = VELRELIN_Color_Dark
                            'Visits
                            c8(0).ForeColor = VELRELIN_Color : c8(0).BackColor = VELRELIN_Color_Dark
                            'Distance
                            c9(0).ForeColor = VELRELIN_Color : c9(0).BackColor = VELRELIN_Color_Dark
                            'Content
                            c10(0).ForeColor = VELRELIN_Color : c10(0).BackColor = VELRELIN_Color_Dark
                        End If
                    End If
                End If
            Else
                ' Rows past the end of the filtered list are hidden cell by cell, so a short
                ' result list leaves blank rows instead of stale data from an earlier page.
                c(0).Visible = False
                c0(0).Visible = False
                c1(0).Visible = False
                c2(0).Visible = False
                c3(0).Visible = False
                c4(0).Visible = False
                c5(0).Visible = False
                c6(0).Visible = False
                c7(0).Visible = False
                c8(0).Visible = False
                c9(0).Visible = False
                c10(0).Visible = False
            End If
        Next
        ' Clearing the guard lets the next scroll, filter change or selection trigger a redraw.
        PRun = False
    End Sub

#End Region

End Class
