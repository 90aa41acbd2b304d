' Lays out, scrolls and handles pointer input for the star system summary form: two collapsible
' blocks on top, a list of up to five location rows fed from Ar_Summary, and a notes box that
' fills the remaining height. The open flags StarSystemOpen and SystemSummaryOpen, the entry count
' AzSummary and the scroll bar value are shared state. AdjustSummaryPanel reads all of them and
' recomputes every position from the top down, so each handler that changes one of them calls it
' afterwards. The expand and collapse handlers animate a block by resizing it in five steps, with
' a relayout after each. Hover handlers highlight one row, and click handlers map a row to an
' Ar_Summary entry through the scroll offset and place the shared BTN_DelDes button over it.
Imports Trade_Computer_Extension.MD_DB_Functions
Imports Trade_Computer_Extension.MD_VELRELIN_Vars
Imports Trade_Computer_Extension.MD_VELRELIN_Subs
Imports Trade_Computer_Extension.MD_VELRELIN_Calcs
Imports Trade_Computer_Extension.MD_SoundFX
Imports Trade_Computer_Extension.MD_XMLWork
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Security.Cryptography
Imports System.Drawing.Drawing2D
Imports Newtonsoft.Json

Partial Public Class Panel_Summary
    Inherits Form

    ''' <summary>
    ''' Shows column 7 of the current star's Ar_DBStars row in the notes box, so Current.StarID must
    ''' already index a loaded row.
    ''' </summary>
    Public Sub Fill_SystemNotesBlock()
        Notebox.Text = Ar_DBStars(Current.StarID, 7)
    End Sub

    ''' <summary>
    ''' Sets the initial open or closed state of the two upper blocks and their icon glyphs from the
    ''' shared flags, then leaves all positioning to AdjustSummaryPanel. The scroll bar visibility
    ''' set here is provisional, because AdjustSummaryPanel hides the scroll bar and shows it again
    ''' only when AzSummary is above zero.
    ''' </summary>
    Public Sub CreateSummaryPanel()
        StarSystemBlock_Panel.Visible = StarSystemOpen
        If (StarSystemOpen) Then StarSystemBlock_Icon.Text = Chr(113) Else StarSystemBlock_Icon.Text = Chr(114)

        SystemSummaryBlock_Panel.Visible = SystemSummaryOpen
        If (SystemSummaryOpen) Then SystemSummaryBlock_Icon.Text = Chr(113) Else SystemSummaryBlock_Icon.Text = Chr(114)

        If (AzSummary = 0) Then SLB_ScrollBar.Visible = False Else SLB_ScrollBar.Visible = True

        ' The notes block is shown whether or not there are any location entries.
        SystemNotesBlock.Visible = True
        SystemNotesBlock_Line.Visible = True
        SystemNotesBlock_Panel.Visible = True

        AdjustSummaryPanel()
    End Sub

    ''' <summary>
    ''' Recomputes the whole vertical layout from the current flags, AzSummary and the scroll bar
    ''' value, so it can be called repeatedly; it runs after every toggle step, scroll and wheel
    ''' move. Each block's Top is derived from the block above it, so a change to an upper panel's
    ''' Height pushes everything beneath it down. SuspendLayout and ResumeLayout bracket the moves
    ''' so the many Top changes are applied in one layout pass.
    ''' </summary>
    Public Sub AdjustSummaryPanel()
        SuspendLayout()

        ' AzCanShow is how many location rows fit. Each open upper block costs one row, which
        ' gives 3 with both open, 4 with one open and 5 with none, matching the five SLB panels.
        AzCanShow = 0
        If (StarSystemOpen = True) And (SystemSummaryOpen = True) Then
            AzCanShow = 3                'StarSystem, SystemSummary are both open
        ElseIf (StarSystemOpen = True) Or (SystemSummaryOpen = True) Then
            AzCanShow = 4                'StarSystem OR SystemSummary is open
        Else
            AzCanShow = 5
        End If

        StarSystemBlock_Panel.Top = StarSystemBlock_Line.Top + StarSystemBlock_Line.Height
        StarSystemBlock_Panel.Visible = StarSystemOpen

        ' A hidden panel still contributes its Height to these offsets, which is why the collapse
        ' animation shrinks a panel before hiding it.
        SystemSummaryBlock.Top = StarSystemBlock_Panel.Top + StarSystemBlock_Panel.Height
        SystemSummaryBlock_Icon.Top = SystemSummaryBlock.Top + 2
        SystemSummaryBlock_Line.Top = SystemSummaryBlock.Top + SystemSummaryBlock.Height

        SystemSummaryBlock_Panel.Top = SystemSummaryBlock_Line.Top + SystemSummaryBlock_Line.Height
        SystemSummaryBlock_Panel.Visible = SystemSummaryOpen

        SystemLocationsBlock.Top = SystemSummaryBlock_Panel.Top + SystemSummaryBlock_Panel.Height
        SystemLocationsBlock_Line.Top = SystemLocationsBlock.Top + SystemLocationsBlock.Height

        ' The filter and visualize buttons sit on the locations header row, so they share its Top.
        BTN_FilterMarkets.Top = SystemLocationsBlock.Top
        BTN_FilterLocs.Top = SystemLocationsBlock.Top
        BTN_FilterBodies.Top = SystemLocationsBlock.Top
        BTN_Visualize_WD0.Top = SystemLocationsBlock.Top
        StarSystemBlock.Visible = True
        StarSystemBlock_Icon.Visible = True
        StarSystemBlock_Line.Visible = True
        SystemSummaryBlock.Visible = True
        SystemSummaryBlock_Icon.Visible = True
        SystemSummaryBlock_Line.Visible = True

        SystemLocationsBlock.Visible = True
        SystemLocationsBlock_Line.Visible = True
        If (AzSummary > 0) Then
            BTN_FilterBodies.Visible = True
            BTN_FilterLocs.Visible = True
            BTN_FilterMarkets.Visible = True
            BTN_Visualize_WD0.Visible = True
        End If

        ' A filter button turns dark red while its filter flag is set and otherwise takes the dark
        ' theme color.
        If (SummaryFilter_Markets = True) Then BTN_FilterMarkets.BackColor = Color.DarkRed Else BTN_FilterMarkets.BackColor = VELRELIN_Color_Dark
        If (SummaryFilter_Locs = True) Then BTN_FilterLocs.BackColor = Color.DarkRed Else BTN_FilterLocs.BackColor = VELRELIN_Color_Dark
        If (SummaryFilter_Bodies = True) Then BTN_FilterBodies.BackColor = Color.DarkRed Else BTN_FilterBodies.BackColor = VELRELIN_Color_Dark

        ' All five rows and the scroll bar are hidden first, so rows beyond the current count do
        ' not stay visible from an earlier layout; only the needed ones are shown again below.
        SLB_Panel1.Visible = False
        SLB_Panel2.Visible = False
        SLB_Panel3.Visible = False
        SLB_Panel4.Visible = False
        SLB_Panel5.Visible = False
        SLB_ScrollBar.Visible = False

        SLB_ScrollBar.Top = SystemLocationsBlock_Line.Top + SystemLocationsBlock_Line.Height + 1
        BTN_FilterBodies.Visible = True
        BTN_FilterLocs.Visible = True
        BTN_FilterMarkets.Visible = True
        BTN_Visualize_WD0.Visible = True
        ' Rows are shown only when there is at least one summary entry; otherwise the notes block
        ' moves straight up under the locations header.
        If (AzSummary > 0) Then
            ' Shows min(AzCanShow, AzSummary) rows and finds each one by name through a recursive
            ' Controls.Find. Row 1 starts directly under the header line, and each later row sits
            ' 3 pixels below the previous one. For example, AzSummary 2 with AzCanShow 4 shows
            ' rows 1 and 2 only. Row N looks up row N-1, so it relies on row N-1 having been
            ' placed earlier in the same pass.
            For AzLoop As Integer = 1 To AzCanShow
                If (AzLoop <= AzSummary) Then
                    Dim PanelName As String = "SLB_Panel"
                    Dim Pan = Controls.Find(PanelName & AzLoop, True)
                    If (AzLoop = 1) Then
                        Pan(0).Top = SystemLocationsBlock_Line.Top + SystemLocationsBlock_Line.Height
                    Else
                        Dim Pan2 = Controls.Find(PanelName & (AzLoop - 1), True)
                        Pan(0).Top = Pan2(0).Top + Pan2(0).Height + 3
                    End If
                    Pan(0).Visible = True
                End If
            Next
            ' The scroll range is the entry count minus the visible rows minus 2, and zero when
            ' that would not be positive. With AzSummary 10 and both blocks open (AzCanShow 3),
            ' Maximum becomes 5; with AzSummary 5 and AzCanShow 3, it is 0. Value is clamped
            ' because closing a block raises AzCanShow and a smaller AzSummary both lower Maximum
            ' below the old position.
            If (AzSummary > AzCanShow + 2) Then
                SLB_ScrollBar.Maximum = AzSummary - AzCanShow - 2
                If (SLB_ScrollBar.Value > SLB_ScrollBar.Maximum) Then SLB_ScrollBar.Value = SLB_ScrollBar.Maximum
            Else
                SLB_ScrollBar.Maximum = 0
            End If

            ' The scroll bar height is the sum of the visible rows, each counted as SLB_Panel1's
            ' height plus the 3-pixel gap, minus 4, so all rows are treated as having row 1's
            ' height. Three visible rows of height 60 give 3 × 63 − 4 = 185.
            Dim AzHeight As Integer = 0
            If (SLB_Panel1.Visible) Then AzHeight = SLB_Panel1.Height + 3
            If (SLB_Panel2.Visible) Then AzHeight += SLB_Panel1.Height + 3
            If (SLB_Panel3.Visible) Then AzHeight += SLB_Panel1.Height + 3
            If (SLB_Panel4.Visible) Then AzHeight += SLB_Panel1.Height + 3
            If (SLB_Panel5.Visible) Then AzHeight += SLB_Panel1.Height + 3
            SLB_ScrollBar.Height = AzHeight - 4

            SLB_ScrollBar.Visible = True
            ' The notes block follows the scroll bar, whose height now matches the row stack. Its
            ' panel stretches to 10 pixels above the bottom of Summary_BG, and Notebox takes the
            ' same height.
            SystemNotesBlock.Top = SLB_ScrollBar.Top + SLB_ScrollBar.Height
            SystemNotesBlock_Line.Top = SystemNotesBlock.Top + SystemNotesBlock.Height
            SystemNotesBlock_Panel.Top = SystemNotesBlock_Line.Top + SystemNotesBlock_Line.Height
            SystemNotesBlock_Panel.Height = Summary_BG.Height - SystemNotesBlock_Panel.Top - 10
            Notebox.Height = SystemNotesBlock_Panel.Height
        Else
            ' With no entries, the notes block sits directly under the locations header line, and
            ' the scroll bar, hidden above, gets a zero Maximum.
            SystemNotesBlock.Top = SystemLocationsBlock_Line.Top + SystemLocationsBlock_Line.Height
            SystemNotesBlock_Line.Top = SystemNotesBlock.Top + SystemNotesBlock.Height
            SystemNotesBlock_Panel.Top = SystemNotesBlock_Line.Top + SystemNotesBlock_Line.Height
            SystemNotesBlock_Panel.Height = Summary_BG.Height - SystemNotesBlock_Panel.Top - 10
            Notebox.Height = SystemNotesBlock_Panel.Height

            SLB_ScrollBar.Maximum = 0
        End If

        ' Row contents are filled only after Maximum is set and Value clamped, so the fill sees
        ' the final scroll position.
        Fill_SystemLocationsBlock()

        SystemNotesBlock.Visible = True
        SystemNotesBlock_Line.Visible = True
        SystemNotesBlock_Panel.Visible = True

        ' Every relayout, including each scroll step, dismisses LB_Summary, BTN_Save and
        ' BTN_DelDes, so a row selection does not survive a scroll or a block toggle.
        LB_Summary.Visible = False
        BTN_Save.Visible = False
        BTN_DelDes.Visible = False

        ' ResumeLayout comes before the two trailing calls, so they run with layout processing
        ' back on and the new positions applied.
        ResumeLayout()
        ChkEliteProcess()
        ED_Activate()
    End Sub

    ''' <summary>
    ''' Toggles the star system block and animates it open or closed over five steps of one fifth of
    ''' StarSystemPanelHeight each, relaying out and repainting after every step.
    ''' Application.DoEvents lets each frame paint before the next one. The flag is flipped first,
    ''' so AzCanShow already reflects the new state during the whole animation.
    ''' </summary>
    Private Sub StarSystemBlock_Click(sender As Object, e As EventArgs) Handles StarSystemBlock.Click, StarSystemBlock_Icon.Click
        StarSystemOpen = Not StarSystemOpen
        Play_Click()

        ' On open, the panel is made visible before it grows so each step can be seen. On close,
        ' it is hidden only after shrinking, and its remaining Height keeps shifting the blocks
        ' below until then.
        If (StarSystemOpen) Then
            StarSystemBlock_Panel.Visible = StarSystemOpen
            StarSystemBlock_Icon.Text = Chr(113)
            For Az As Integer = 1 To 5
                ' The division yields a Double, and the sum is rounded back to an Integer on every
                ' step. A StarSystemPanelHeight that is not a multiple of 5 can therefore end at a
                ' different height: 152 gives steps of 30.4 and a final height of 150 when
                ' starting from zero.
                StarSystemBlock_Panel.Height += (StarSystemPanelHeight / 5)
                AdjustSummaryPanel()
                Refresh()
                Application.DoEvents()
            Next
        Else
            StarSystemBlock_Icon.Text = Chr(117)
            For Az As Integer = 5 To 1 Step -1
                StarSystemBlock_Panel.Height -= (StarSystemPanelHeight / 5)
                AdjustSummaryPanel()
                Refresh()
                Application.DoEvents()
            Next
            StarSystemBlock_Panel.Visible = StarSystemOpen
        End If

        Refresh()
        ChkEliteProcess()
        ED_Activate()
    End Sub

    ''' <summary>
    ''' Runs the same five-step toggle as the star system block, here on the system summary panel
    ''' with SystemSummaryPanelHeight as the full height, including the same per-step rounding.
    ''' </summary>
    Private Sub SystemSummaryBlock_Click(sender As Object, e As EventArgs) Handles SystemSummaryBlock.Click, SystemSummaryBlock_Icon.Click
        SystemSummaryOpen = Not SystemSummaryOpen
        Play_Click()

        If (SystemSummaryOpen) Then
            SystemSummaryBlock_Icon.Text = Chr(113)
            SystemSummaryBlock_Panel.Visible = SystemSummaryOpen
            For Az As Integer = 1 To 5
                SystemSummaryBlock_Panel.Height += (SystemSummaryPanelHeight / 5)
                AdjustSummaryPanel()
                Refresh()
                Application.DoEvents()
            Next
        Else
            SystemSummaryBlock_Icon.Text = Chr(117)
            For Az As Integer = 5 To 1 Step -1
                SystemSummaryBlock_Panel.Height -= (SystemSummaryPanelHeight / 5)
                AdjustSummaryPanel()
                Refresh()
                Application.DoEvents()
            Next
            SystemSummaryBlock_Panel.Visible = SystemSummaryOpen
        End If

        Refresh()
        ChkEliteProcess()
        ED_Activate()
    End Sub

    ''' <summary>
    ''' Dragging or clicking the scroll bar only changes Value; the relayout and the refill it
    ''' triggers pick up the new offset.
    ''' </summary>
    Private Sub SLB_ScrollBar_Scroll(sender As Object, e As ScrollEventArgs) Handles SLB_ScrollBar.Scroll
        AdjustSummaryPanel()
    End Sub

    ''' <summary>
    ''' Wheel input over any part of the summary area moves the location list by exactly one entry
    ''' per event, whatever the wheel delta, and only while the scroll bar is enabled.
    ''' </summary>
    Private Sub Summary_BG_MouseWheel(sender As Object, e As MouseEventArgs) Handles SLB_Panel1.MouseWheel, SLB_Panel2.MouseWheel, SLB_Panel3.MouseWheel, SLB_Panel4.MouseWheel, SLB_Panel5.MouseWheel, SLB_ScrollBar.MouseWheel, Summary_BG.MouseWheel, SystemLocationsBlock.MouseWheel, SystemLocationsBlock_Line.MouseWheel, SystemSummaryBlock.MouseWheel, SystemSummaryBlock_Icon.MouseWheel, SystemSummaryBlock_Line.MouseWheel, SystemSummaryBlock_Panel.MouseWheel, StarSystemBlock.MouseWheel, StarSystemBlock_Icon.MouseWheel, StarSystemBlock_Line.MouseWheel, StarSystemBlock_Panel.MouseWheel
        If (SLB_ScrollBar.Enabled = False) Then Exit Sub
        ' AzNum is the signed notch count with down as positive: Delta −120 gives 1 and +120 gives
        ' −1, rounded to the nearest integer on assignment.
        Dim AzNum As Integer = e.Delta / -120
        Dim AzCheck As Long = SLB_ScrollBar.Value

        ' Scrolling down requires both Value plus the full notch count and Value plus one to stay
        ' within Maximum. A multi-notch event near the end is therefore dropped even when one step
        ' would fit: at Value 4, Maximum 5 and Delta −240, 4 + 2 exceeds 5 and nothing moves.
        If (e.Delta < 0) Then
            If (AzCheck + AzNum <= SLB_ScrollBar.Maximum) And (AzCheck + 1 <= SLB_ScrollBar.Maximum) Then
                SLB_ScrollBar.Value += 1
            Else
                Exit Sub
            End If
        End If

        ' Scrolling up mirrors this against Minimum, using the negative AzNum. A zero Delta skips
        ' both branches and only relays out.
        If (e.Delta > 0) Then
            If (AzCheck + AzNum >= SLB_ScrollBar.Minimum) And (AzCheck - 1 >= SLB_ScrollBar.Minimum) Then
                SLB_ScrollBar.Value -= 1
            Else
                Exit Sub
            End If
        End If

        AdjustSummaryPanel()
    End Sub

    ''' <summary>
    ''' Hovering on any part of row 1 gives its name and type labels the highlight colors and
    ''' returns rows 2 to 5 to the dark scheme. The color check skips this recoloring while the
    ''' pointer stays on a row that is already highlighted.
    ''' </summary>
    Private Sub Value_Black1Loc1_MouseMove(sender As Object, e As MouseEventArgs) Handles SLB_Panel1.MouseMove, Value_LocationPic1.MouseMove, Value_Data1Loc1.MouseMove, Value_Data2Loc1.MouseMove, Value_Data3Loc1.MouseMove, Value_Data4Loc1.MouseMove, Value_Data5Loc1.MouseMove, Value_Data6Loc1.MouseMove, Value_Data7Loc1.MouseMove, Value_Data8Loc1.MouseMove, Value_Data9Loc1.MouseMove, Value_Data10Loc1.MouseMove, Value_LocationName1.MouseMove, Value_LocationType1.MouseMove, PIC1_Service2.MouseMove, PIC1_Service3.MouseMove, PIC1_Service4.MouseMove, PIC1_Service5.MouseMove, PIC1_Service6.MouseMove
        If (Value_LocationName1.BackColor <> VELRELIN_Color) Then
            Value_LocationName1.BackColor = VELRELIN_Color
            Value_LocationType1.BackColor = VELRELIN_Color
            Value_LocationName1.ForeColor = Color.Black
            Value_LocationType1.ForeColor = Color.Black

            Value_LocationName2.BackColor = VELRELIN_Color_Dark
            Value_LocationType2.BackColor = VELRELIN_Color_Dark
            Value_LocationName2.ForeColor = VELRELIN_Color
            Value_LocationType2.ForeColor = VELRELIN_Color
            Value_LocationName3.BackColor = VELRELIN_Color_Dark
            Value_LocationType3.BackColor = VELRELIN_Color_Dark
            Value_LocationName3.ForeColor = VELRELIN_Color
            Value_LocationType3.ForeColor = VELRELIN_Color
            Value_LocationName4.BackColor = VELRELIN_Color_Dark
            Value_LocationType4.BackColor = VELRELIN_Color_Dark
            Value_LocationName4.ForeColor = VELRELIN_Color
            Value_LocationType4.ForeColor = VELRELIN_Color
            Value_LocationName5.BackColor = VELRELIN_Color_Dark
            Value_LocationType5.BackColor = VELRELIN_Color_Dark
            Value_LocationName5.ForeColor = VELRELIN_Color
            Value_LocationType5.ForeColor = VELRELIN_Color

            ' BTN_DelDes is kept only while it sits over this row's picture. Otherwise it is
            ' hidden and its Top reset to 0, so moving to another row drops a pending selection
            ' button.
            If (BTN_DelDes.Top <> SLB_Panel1.Top + Value_LocationPic1.Top) Then BTN_DelDes.Visible = False : BTN_DelDes.Top = 0
        End If
        ' LB_Summary is hidden and the form repainted on every mouse move, whether or not the
        ' highlight changed.
        LB_Summary.Visible = False
        Refresh()
    End Sub

    ''' <summary>
    ''' Row 2 counterpart of the row 1 hover handler. The four hover handlers for rows 2 to 5 differ
    ''' only in which row is highlighted, and unlike row 1 none of them handles service icon
    ''' controls.
    ''' </summary>
    Private Sub Value_Black2Loc2_MouseMove(sender As Object, e As MouseEventArgs) Handles SLB_Panel2.MouseMove, Value_LocationPic2.MouseMove, Value_Data1Loc2.MouseMove, Value_Data2Loc2.MouseMove, Value_Data3Loc2.MouseMove, Value_Data4Loc2.MouseMove, Value_Data5Loc2.MouseMove, Value_Data6Loc2.MouseMove, Value_Data7Loc2.MouseMove, Value_Data8Loc2.MouseMove, Value_Data9Loc2.MouseMove, Value_Data10Loc2.MouseMove, Value_LocationName2.MouseMove, Value_LocationType2.MouseMove
        If (Value_LocationName2.BackColor <> VELRELIN_Color) Then
            Value_LocationName2.BackColor = VELRELIN_Color
            Value_LocationType2.BackColor = VELRELIN_Color
            Value_LocationName2.ForeColor = Color.Black
            Value_LocationType2.ForeColor = Color.Black

            Value_LocationName1.BackColor = VELRELIN_Color_Dark
            Value_LocationType1.BackColor = VELRELIN_Color_Dark
            Value_LocationName1.ForeColor = VELRELIN_Color
            Value_LocationType1.ForeColor = VELRELIN_Color
            Value_LocationName3.BackColor = VELRELIN_Color_Dark
            Value_LocationType3.BackColor = VELRELIN_Color_Dark
            Value_LocationName3.ForeColor = VELRELIN_Color
            Value_LocationType3.ForeColor = VELRELIN_Color
            Value_LocationName4.BackColor = VELRELIN_Color_Dark
            Value_LocationType4.BackColor = VELRELIN_Color_Dark
            Value_LocationName4.ForeColor = VELRELIN_Color
            Value_LocationType4.ForeColor = VELRELIN_Color
            Value_LocationName5.BackColor = VELRELIN_Color_Dark
            Value_LocationType5.BackColor = VELRELIN_Color_Dark
            Value_LocationName5.ForeColor = VELRELIN_Color
            Value_LocationType5.ForeColor = VELRELIN_Color

            If (BTN_DelDes.Top <> SLB_Panel2.Top + Value_LocationPic2.Top) Then BTN_DelDes.Visible = False : BTN_DelDes.Top = 0
        End If
        LB_Summary.Visible = False
        Refresh()
    End Sub


    ''' <summary>
    ''' Row 3 hover highlight, using the same color scheme and button check.
    ''' </summary>
    Private Sub Value_Black3Loc3_MouseMove(sender As Object, e As MouseEventArgs) Handles SLB_Panel3.MouseMove, Value_LocationPic3.MouseMove, Value_Data1Loc3.MouseMove, Value_Data2Loc3.MouseMove, Value_Data3Loc3.MouseMove, Value_Data4Loc3.MouseMove, Value_Data5Loc3.MouseMove, Value_Data6Loc3.MouseMove, Value_Data7Loc3.MouseMove, Value_Data8Loc3.MouseMove, Value_Data9Loc3.MouseMove, Value_Data10Loc3.MouseMove, Value_LocationName3.MouseMove, Value_LocationType3.MouseMove
        If (Value_LocationName3.BackColor <> VELRELIN_Color) Then
            Value_LocationName3.BackColor = VELRELIN_Color
            Value_LocationType3.BackColor = VELRELIN_Color
            Value_LocationName3.ForeColor = Color.Black
            Value_LocationType3.ForeColor = Color.Black

            Value_LocationName1.BackColor = VELRELIN_Color_Dark
            Value_LocationType1.BackColor = VELRELIN_Color_Dark
            Value_LocationName1.ForeColor = VELRELIN_Color
            Value_LocationType1.ForeColor = VELRELIN_Color
            Value_LocationName2.BackColor = VELRELIN_Color_Dark
            Value_LocationType2.BackColor = VELRELIN_Color_Dark
            Value_LocationName2.ForeColor = VELRELIN_Color
            Value_LocationType2.ForeColor = VELRELIN_Color
            Value_LocationName4.BackColor = VELRELIN_Color_Dark
            Value_LocationType4.BackColor = VELRELIN_Color_Dark
            Value_LocationName4.ForeColor = VELRELIN_Color
            Value_LocationType4.ForeColor = VELRELIN_Color
            Value_LocationName5.BackColor = VELRELIN_Color_Dark
            Value_LocationType5.BackColor = VELRELIN_Color_Dark
            Value_LocationName5.ForeColor = VELRELIN_Color
            Value_LocationType5.ForeColor = VELRELIN_Color

            If (BTN_DelDes.Top <> SLB_Panel3.Top + Value_LocationPic3.Top) Then BTN_DelDes.Visible = False : BTN_DelDes.Top = 0
        End If
        LB_Summary.Visible = False
        Refresh()
    End Sub

    ''' <summary>
    ''' Row 4 hover highlight; the other rows are reset in a different order, with the same end
    ''' result.
    ''' </summary>
    Private Sub Value_Black4Loc4_MouseMove(sender As Object, e As MouseEventArgs) Handles SLB_Panel4.MouseMove, Value_LocationPic4.MouseMove, Value_Data1Loc4.MouseMove, Value_Data2Loc4.MouseMove, Value_Data3Loc4.MouseMove, Value_Data4Loc4.MouseMove, Value_Data5Loc4.MouseMove, Value_Data6Loc4.MouseMove, Value_Data7Loc4.MouseMove, Value_Data8Loc4.MouseMove, Value_Data9Loc4.MouseMove, Value_Data10Loc4.MouseMove, Value_LocationName4.MouseMove, Value_LocationType4.MouseMove
        If (Value_LocationName4.BackColor <> VELRELIN_Color) Then
            Value_LocationName4.BackColor = VELRELIN_Color
            Value_LocationType4.BackColor = VELRELIN_Color
            Value_LocationName4.ForeColor = Color.Black
            Value_LocationType4.ForeColor = Color.Black

            Value_LocationName1.BackColor = VELRELIN_Color_Dark
            Value_LocationType1.BackColor = VELRELIN_Color_Dark
            Value_LocationName1.ForeColor = VELRELIN_Color
            Value_LocationType1.ForeColor = VELRELIN_Color
            Value_LocationName3.BackColor = VELRELIN_Color_Dark
            Value_LocationType3.BackColor = VELRELIN_Color_Dark
            Value_LocationName3.ForeColor = VELRELIN_Color
            Value_LocationType3.ForeColor = VELRELIN_Color
            Value_LocationName2.BackColor = VELRELIN_Color_Dark
            Value_LocationType2.BackColor = VELRELIN_Color_Dark
            Value_LocationName2.ForeColor = VELRELIN_Color
            Value_LocationType2.ForeColor = VELRELIN_Color
            Value_LocationName5.BackColor = VELRELIN_Color_Dark
            Value_LocationType5.BackColor = VELRELIN_Color_Dark
            Value_LocationName5.ForeColor = VELRELIN_Color
            Value_LocationType5.ForeColor = VELRELIN_Color

            If (BTN_DelDes.Top <> SLB_Panel4.Top + Value_LocationPic4.Top) Then BTN_DelDes.Visible = False : BTN_DelDes.Top = 0
        End If
        LB_Summary.Visible = False
        Refresh()
    End Sub

    ''' <summary>
    ''' Row 5 hover highlight, using the same color scheme and button check.
    ''' </summary>
    Private Sub Value_Black5Loc5_MouseMove(sender As Object, e As MouseEventArgs) Handles SLB_Panel5.MouseMove, Value_LocationPic5.MouseMove, Value_Data1Loc5.MouseMove, Value_Data2Loc5.MouseMove, Value_Data3Loc5.MouseMove, Value_Data4Loc5.MouseMove, Value_Data5Loc5.MouseMove, Value_Data6Loc5.MouseMove, Value_Data7Loc5.MouseMove, Value_Data8Loc5.MouseMove, Value_Data9Loc5.MouseMove, Value_Data10Loc5.MouseMove, Value_LocationName5.MouseMove, Value_LocationType5.MouseMove
        If (Value_LocationName5.BackColor <> VELRELIN_Color) Then
            Value_LocationName5.BackColor = VELRELIN_Color
            Value_LocationType5.BackColor = VELRELIN_Color
            Value_LocationName5.ForeColor = Color.Black
            Value_LocationType5.ForeColor = Color.Black

            Value_LocationName1.BackColor = VELRELIN_Color_Dark
            Value_LocationType1.BackColor = VELRELIN_Color_Dark
            Value_LocationName1.ForeColor = VELRELIN_Color
            Value_LocationType1.ForeColor = VELRELIN_Color
            Value_LocationName3.BackColor = VELRELIN_Color_Dark
            Value_LocationType3.BackColor = VELRELIN_Color_Dark
            Value_LocationName3.ForeColor = VELRELIN_Color
            Value_LocationType3.ForeColor = VELRELIN_Color
            Value_LocationName4.BackColor = VELRELIN_Color_Dark
            Value_LocationType4.BackColor = VELRELIN_Color_Dark
            Value_LocationName4.ForeColor = VELRELIN_Color
            Value_LocationType4.ForeColor = VELRELIN_Color
            Value_LocationName2.BackColor = VELRELIN_Color_Dark
            Value_LocationType2.BackColor = VELRELIN_Color_Dark
            Value_LocationName2.ForeColor = VELRELIN_Color
            Value_LocationType2.ForeColor = VELRELIN_Color

            If (BTN_DelDes.Top <> SLB_Panel5.Top + Value_LocationPic5.Top) Then BTN_DelDes.Visible = False : BTN_DelDes.Top = 0
        End If
        LB_Summary.Visible = False
        Refresh()
    End Sub

    ''' <summary>
    ''' Maps a click on row 1 to Ar_Summary entry Value + 1, where column 1 holds a type code and
    ''' column 2 an ID; with Value 3, row 1 shows entry 4. The entry is ignored when it is type 1
    ''' matching Current.MarketID or type 2 matching Current.StoredID, because And binds tighter
    ''' than Or in this condition.
    ''' </summary>
    Private Sub Value_Data10Loc1_Click(sender As Object, e As EventArgs) Handles Value_Data10Loc1.Click, Value_Data9Loc1.Click, Value_Data8Loc1.Click, Value_Data7Loc1.Click, Value_Data6Loc1.Click, Value_Data5Loc1.Click, Value_Data4Loc1.Click, Value_Data3Loc1.Click, Value_Data2Loc1.Click, Value_Data1Loc1.Click, Value_LocationPic1.Click, Value_LocationName1.Click, Value_LocationType1.Click, PIC1_Service2.Click, PIC1_Service3.Click, PIC1_Service4.Click, PIC1_Service5.Click, PIC1_Service6.Click
        Dim AzReq As Integer = SLB_ScrollBar.Value + 1
        If Not ((Ar_Summary(AzReq, 1) = 1) And (Ar_Summary(AzReq, 2) = Current.MarketID) Or (Ar_Summary(AzReq, 1) = 2) And (Ar_Summary(AzReq, 2) = Current.StoredID)) Then
            Value_LocationName1.BackColor = VELRELIN_Color
            Value_LocationType1.BackColor = VELRELIN_Color
            Value_LocationName1.ForeColor = Color.Black
            Value_LocationType1.ForeColor = Color.Black
            ' BTN_DelDes is laid over the row's picture; the hover handlers compare against this
            ' exact position to decide whether to keep it.
            BTN_DelDes.Top = SLB_Panel1.Top + Value_LocationPic1.Top
            BTN_DelDes.Left = SLB_Panel1.Left + Value_LocationPic1.Left
            ' Types below 3 get the destination caption and type 4 gets the delete caption. Any
            ' other type changes no caption and leaves the button hidden, though the selection
            ' below is still recorded.
            If (Ar_Summary(AzReq, 1) < 3) Then
                Play_Click()
                BTN_DelDes.Text = CL_Destination
            End If
            If (Ar_Summary(AzReq, 1) = 4) Then
                Play_Click()
                BTN_DelDes.Text = CL_Delete
            End If
            ' SumSelectID and SumSelectType record the chosen entry's ID and type code for the
            ' code that acts on BTN_DelDes.
            SumSelectID = Ar_Summary(AzReq, 2)
            SumSelectType = Ar_Summary(AzReq, 1)
            BTN_DelDes.Visible = (Ar_Summary(AzReq, 1) < 3 Or Ar_Summary(AzReq, 1) = 4)
        End If
    End Sub

    ''' <summary>
    ''' Row 2 version of the click mapping, which reads entry Value + 2; with the scroll bar at 0,
    ''' that is entry 2.
    ''' </summary>
    Private Sub Value_Data10Loc2_Click(sender As Object, e As EventArgs) Handles Value_Data10Loc2.Click, Value_Data9Loc2.Click, Value_Data8Loc2.Click, Value_Data7Loc2.Click, Value_Data6Loc2.Click, Value_Data5Loc2.Click, Value_Data4Loc2.Click, Value_Data3Loc2.Click, Value_Data2Loc2.Click, Value_Data1Loc2.Click, Value_LocationPic2.Click, Value_LocationName2.Click, Value_LocationType2.Click
        Dim AzReq As Integer = SLB_ScrollBar.Value + 2
        If Not ((Ar_Summary(AzReq, 1) = 1) And (Ar_Summary(AzReq, 2) = Current.MarketID) Or (Ar_Summary(AzReq, 1) = 2) And (Ar_Summary(AzReq, 2) = Current.StoredID)) Then
            Value_LocationName2.BackColor = VELRELIN_Color
            Value_LocationType2.BackColor = VELRELIN_Color
            Value_LocationName2.ForeColor = Color.Black
            Value_LocationType2.ForeColor = Color.Black
            BTN_DelDes.Top = SLB_Panel2.Top + Value_LocationPic2.Top
            BTN_DelDes.Left = SLB_Panel2.Left + Value_LocationPic2.Left
            If (Ar_Summary(AzReq, 1) < 3) Then
                Play_Click()
                BTN_DelDes.Text = CL_Destination
            End If
            If (Ar_Summary(AzReq, 1) = 4) Then
                Play_Click()
                BTN_DelDes.Text = CL_Delete
            End If
            SumSelectID = Ar_Summary(AzReq, 2)
            SumSelectType = Ar_Summary(AzReq, 1)
            BTN_DelDes.Visible = (Ar_Summary(AzReq, 1) < 3 Or Ar_Summary(AzReq, 1) = 4)
        End If
    End Sub

End Class
