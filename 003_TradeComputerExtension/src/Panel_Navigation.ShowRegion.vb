' Fills a fixed grid of eleven on-screen rows with star systems from the region list, or hides
' every row and shows a prompt when no region center is set. Each row is a group of controls whose
' names are a fixed prefix plus the row number 1 to 11, so rows are found by name rather than held
' in fields. The vertical scroll bar's value gives how many region entries are skipped, and each
' row's fields are read from Ar_FTRRegion (star index, name, distance) and, through that star
' index, from Ar_DBStars and Ar_SystemContent. PRun is set while the grid is rebuilt, and the
' selected row is re-applied through RG_Select_Row once the rows are filled.
Imports Microsoft.VisualBasic.FileIO
Imports System.Math
Imports System.Data.SQLite
Imports System.Management
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.VisualStyles.VisualStyleElement


Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Redraws all eleven region rows for the current scroll position and can be called again after
    ''' each scroll or data change.
    ''' </summary>
    Public Sub Show_Region()
        ' If PRun is already set, the whole call does nothing; the flag is cleared again only at
        ' the end of this block.
        If Not PRun Then
            PRun = True
            ' Name prefixes for one row's controls; the row number 1 to 11 is appended to each
            ' before lookup.
            Dim nm_SS_Back As String = "SS_Back"
            Dim lv_SS_PIC_All As String = "SS_PIC_All"
            Dim nm_SS_StarName As String = "SS_StarName"
            Dim nm_SS_Explore As String = "SS_Explore"
            Dim nm_SS_StarClass As String = "SS_StarClass"
            Dim nm_SS_Population As String = "SS_Population"
            Dim nm_SS_Security As String = "SS_Security"
            Dim nm_SS_FState As String = "SS_FState"
            Dim nm_SS_Economy As String = "SS_Economy"
            Dim nm_SS_Visits As String = "SS_Visits"
            Dim nm_SS_Distance As String = "SS_Distance"
            Dim nm_SS_Locs As String = "SS_Locs"

            If FRM_FilterStarSystems.Visible = True Then
                PIC_SSF_Standby.Visible = False
            End If

            ' A is the number of region entries scrolled past. For example, with A = 5, row 1
            ' shows zero-based entry 5, the sixth system.
            Dim A As Integer = SB_StarSystems.Value
            ' SS_Back5 is row 5's background control, which doubles as the message label in the
            ' no-center branch, so any earlier prompt text is cleared first.
            SS_Back5.Text = ""

            ' A Region_StarID of 0 means no region center is set, which selects the branch that
            ' hides every row.
            If Player.Region_StarID <> 0 Then
                ' ii runs from A+1 to A+11. The value ii-A gives the on-screen row 1 to 11, and
                ' ii-1 gives the zero-based index into Ar_FTRRegion.
                For ii As Integer = 1 + A To 11 + A
                    Dim lv_SS_Back(0) As Control, lv_SS_PIC(0) As Control
                    Dim lv_SS_StarName(0) As Control, lv_SS_Explore(0) As Control
                    Dim lv_SS_StarClass(0) As Control, lv_SS_Population(0) As Control
                    Dim lv_SS_Security(0) As Control, lv_SS_FState(0) As Control
                    Dim lv_SS_Economy(0) As Control, lv_SS_Visits(0) As Control
                    Dim lv_SS_Distance(0) As Control, lv_SS_Locs(0) As Control

                    ' Controls.Find with searchAllChildren True also finds controls inside nested
                    ' containers, and only the first match, (0), is used for each name.
                    lv_SS_Back = Me.Controls.Find(nm_SS_Back & CStr(ii - A), True)
                    lv_SS_PIC = Me.Controls.Find(lv_SS_PIC_All & CStr(ii - A), True)
                    Dim lv_SS_PICBox As PictureBox = CType(lv_SS_PIC(0), PictureBox)
                    lv_SS_StarName = Me.Controls.Find(nm_SS_StarName & CStr(ii - A), True)
                    lv_SS_Explore = Me.Controls.Find(nm_SS_Explore & CStr(ii - A), True)
                    lv_SS_StarClass = Me.Controls.Find(nm_SS_StarClass & CStr(ii - A), True)
                    lv_SS_Population = Me.Controls.Find(nm_SS_Population & CStr(ii - A), True)
                    lv_SS_Security = Me.Controls.Find(nm_SS_Security & CStr(ii - A), True)
                    lv_SS_FState = Me.Controls.Find(nm_SS_FState & CStr(ii - A), True)
                    lv_SS_Economy = Me.Controls.Find(nm_SS_Economy & CStr(ii - A), True)
                    lv_SS_Visits = Me.Controls.Find(nm_SS_Visits & CStr(ii - A), True)
                    lv_SS_Distance = Me.Controls.Find(nm_SS_Distance & CStr(ii - A), True)
                    lv_SS_Locs = Me.Controls.Find(nm_SS_Locs & CStr(ii - A), True)

                    ' AzFTRRegion is the number of region entries. For example, with 14 entries
                    ' and A = 5, ii runs from 6 to 16, so rows 10 and 11 (ii 15 and 16) are
                    ' hidden.
                    If ii <= AzFTRRegion Then
                        lv_SS_Back(0).Visible = True
                        ' The image is cleared first, so an allegiance that matches none of the
                        ' checks below falls through to the Unknown image.
                        lv_SS_PICBox.Image = Nothing
                        ' Column 14 of the star record holds the allegiance text in upper case,
                        ' and each known value picks a fixed slot of GFX_AllegianceTypes.
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 14) = "ALLIANCE" Then
                            lv_SS_PICBox.Image = GFX_AllegianceTypes(3)
                        End If
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 14) = "FEDERATION" Then
                            lv_SS_PICBox.Image = GFX_AllegianceTypes(5)
                        End If
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 14) = "EMPIRE" Then
                            lv_SS_PICBox.Image = GFX_AllegianceTypes(2)
                        End If
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 14) = "INDEPENDENT" Then
                            lv_SS_PICBox.Image = GFX_AllegianceTypes(4)
                        End If
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 14) = "NONE" Then
                            lv_SS_PICBox.Image = GFX_AllegianceTypes(0)
                        End If
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 14) = "ENGINEER" Then
                            lv_SS_PICBox.Image = GFX_AllegianceTypes(6)
                        End If
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 14) = "PILOTS FEDERATION" Then
                            lv_SS_PICBox.Image = GFX_AllegianceTypes(7)
                        End If
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 14) = "THARGOID" Then
                            lv_SS_PICBox.Image = GFX_AllegianceTypes(8)
                        End If
                        If IsNothing(lv_SS_PICBox.Image) Then lv_SS_PICBox.Image = My.Resources.Unknown_off
                        ' The tooltip shows the translated raw allegiance text, including values
                        ' that have no dedicated icon.
                        Panel_ToolTip.SetToolTip(lv_SS_PICBox, CheckLang(Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 14)))
                        lv_SS_PICBox.Visible = True

                        lv_SS_StarName(0).Text = Ar_FTRRegion(ii - 1, 2)
                        lv_SS_StarName(0).Visible = True

                        ' Column 6 is an exploration level from 0 to 4. Any other value leaves the
                        ' label's text from the previous fill, because labels are reused as the
                        ' list scrolls.
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 6) = 0 Then lv_SS_Explore(0).Text = "?"
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 6) = 1 Then lv_SS_Explore(0).Text = CL_Visited
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 6) = 2 Then lv_SS_Explore(0).Text = CL_Scanned
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 6) = 3 Then lv_SS_Explore(0).Text = CL_Explored
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 6) = 4 Then lv_SS_Explore(0).Text = CL_Mapped
                        lv_SS_Explore(0).Visible = True

                        ' Column 8 is a star type index, where 0 means unknown; otherwise column 4
                        ' of that Ar_DBStarTypes row supplies the class text.
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 8) = 0 Then
                            lv_SS_StarClass(0).Text = "?"
                            lv_SS_StarClass(0).Visible = True
                        Else
                            lv_SS_StarClass(0).Text = Ar_DBStarTypes(Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 8), 4)
                            lv_SS_StarClass(0).Visible = True
                        End If

                        ' Population in column 15 may be Nothing, which shows "?"; otherwise
                        ' GetRealPop turns the stored value into display text.
                        If IsNothing(Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 15)) Then
                            lv_SS_Population(0).Text = "?"
                            lv_SS_Population(0).Visible = True
                        Else
                            lv_SS_Population(0).Text = GetRealPop(Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 15))
                            lv_SS_Population(0).Visible = True
                        End If

                        ' Security in column 12 has its " SECURITY" suffix removed before
                        ' translation, so "HIGH SECURITY" is looked up as "HIGH".
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 12) = "" Then
                            lv_SS_Security(0).Text = "?"
                            lv_SS_Security(0).Visible = True
                        Else
                            lv_SS_Security(0).Text = CheckLang(Replace(Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 12), " SECURITY", ""))
                            lv_SS_Security(0).Visible = True
                        End If

                        ' An empty column 9 means the faction data is unknown and shows "?". If
                        ' column 9 is filled but the state in column 10 is empty, the label shows
                        ' the "none" text instead.
                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 9) = "" Then
                            lv_SS_FState(0).Text = "?"
                            lv_SS_FState(0).Visible = True
                        Else
                            If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 10) = "" Then
                                lv_SS_FState(0).Text = CL_None
                                lv_SS_FState(0).Visible = True
                            Else
                                lv_SS_FState(0).Text = CheckLang(Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 10))
                                lv_SS_FState(0).Visible = True
                            End If
                        End If

                        If Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 13) = "" Then
                            lv_SS_Economy(0).Text = "?"
                            lv_SS_Economy(0).Visible = True
                        Else
                            lv_SS_Economy(0).Text = CheckLang(Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 13))
                            lv_SS_Economy(0).Visible = True
                        End If

                        ' Visits in column 19 are shown with group separators, for example 1234
                        ' becomes "1,234" under a culture that uses commas. An empty result
                        ' triggers the check on the next line.
                        lv_SS_Visits(0).Text = Format(Ar_DBStars(Ar_FTRRegion(ii - 1, 1), 19), "#,##0")
                        ' The system the player is in counts as at least one visit, even when no
                        ' visit count is stored for it.
                        If Ar_FTRRegion(ii - 1, 1) = Current.StarID And lv_SS_Visits(0).Text = "" Then lv_SS_Visits(0).Text = "1"
                        lv_SS_Visits(0).Visible = True

                        ' The format string forces two decimals, so a distance of 12.3 shows as
                        ' "12.30" followed by the light-year suffix CL_ly.
                        lv_SS_Distance(0).Text = Format(Ar_FTRRegion(ii - 1, 3), "#,##0.#0") & " " & CL_ly
                        lv_SS_Distance(0).Visible = True

                        ' Ar_SystemContent is indexed by the same star index as Ar_DBStars, and
                        ' its column 21 holds the locations text.
                        lv_SS_Locs(0).Text = Ar_SystemContent(Ar_FTRRegion(ii - 1, 1), 21)
                        lv_SS_Locs(0).Visible = True
                    Else
                        ' Rows past the end of the region list are hidden control by control, so
                        ' stale data from an earlier scroll position is not shown.
                        lv_SS_Back(0).Visible = False
                        lv_SS_PIC(0).Visible = False
                        lv_SS_StarName(0).Visible = False
                        lv_SS_Explore(0).Visible = False
                        lv_SS_StarClass(0).Visible = False
                        lv_SS_Population(0).Visible = False
                        lv_SS_Security(0).Visible = False
                        lv_SS_FState(0).Visible = False
                        lv_SS_Economy(0).Visible = False
                        lv_SS_Visits(0).Visible = False
                        lv_SS_Distance(0).Visible = False
                        lv_SS_Locs(0).Visible = False
                    End If
                Next
                ' Re-applies the highlight for the selected row RG_RowID now that the rows'
                ' contents have changed.
                RG_Select_Row(RG_RowID)
            Else
                ' A is set to 0, so row-A below is simply the row number 1 to 11.
                A = 0
                For row As Integer = 1 To 11
                    Dim lv_SS_Back(0) As Control, lv_SS_PIC(0) As Control
                    Dim lv_SS_StarName(0) As Control, lv_SS_Explore(0) As Control
                    Dim lv_SS_StarClass(0) As Control, lv_SS_Population(0) As Control
                    Dim lv_SS_Security(0) As Control, lv_SS_FState(0) As Control
                    Dim lv_SS_Economy(0) As Control, lv_SS_Visits(0) As Control
                    Dim lv_SS_Distance(0) As Control, lv_SS_Locs(0) As Control

                    lv_SS_Back = Me.Controls.Find(nm_SS_Back & CStr(row - A), True)
                    lv_SS_PIC = Me.Controls.Find(lv_SS_PIC_All & CStr(row - A), True)
                    lv_SS_StarName = Me.Controls.Find(nm_SS_StarName & CStr(row - A), True)
                    lv_SS_Explore = Me.Controls.Find(nm_SS_Explore & CStr(row - A), True)
                    lv_SS_StarClass = Me.Controls.Find(nm_SS_StarClass & CStr(row - A), True)
                    lv_SS_Population = Me.Controls.Find(nm_SS_Population & CStr(row - A), True)
                    lv_SS_Security = Me.Controls.Find(nm_SS_Security & CStr(row - A), True)
                    lv_SS_FState = Me.Controls.Find(nm_SS_FState & CStr(row - A), True)
                    lv_SS_Economy = Me.Controls.Find(nm_SS_Economy & CStr(row - A), True)
                    lv_SS_Visits = Me.Controls.Find(nm_SS_Visits & CStr(row - A), True)
                    lv_SS_Distance = Me.Controls.Find(nm_SS_Distance & CStr(row - A), True)
                    lv_SS_Locs = Me.Controls.Find(nm_SS_Locs & CStr(row - A), True)

                    ' All rows are hidden, including SS_Back5. This must happen before the message
                    ' below makes SS_Back5 visible again, or the loop would hide the prompt.
                    lv_SS_Back(0).Visible = False
                    lv_SS_PIC(0).Visible = False
                    lv_SS_StarName(0).Visible = False
                    lv_SS_Explore(0).Visible = False
                    lv_SS_StarClass(0).Visible = False
                    lv_SS_Population(0).Visible = False
                    lv_SS_Security(0).Visible = False
                    lv_SS_FState(0).Visible = False
                    lv_SS_Economy(0).Visible = False
                    lv_SS_Visits(0).Visible = False
                    lv_SS_Distance(0).Visible = False
                    lv_SS_Locs(0).Visible = False
                Next

                ' The prompt is passed through CheckLang for translation and is shown on row 5's
                ' background with fixed colors.
                SS_Back5.Text = CheckLang("NO REGION CENTER SET - SELECT ONE AT THE STAR SYSTEM TAB")
                SS_Back5.Visible = True
                SS_Back5.ForeColor = Color.Black
                SS_Back5.BackColor = VELRELIN_Color
            End If
            ' Clearing the flag lets the next call redraw the grid.
            PRun = False
        End If
    End Sub

End Class
