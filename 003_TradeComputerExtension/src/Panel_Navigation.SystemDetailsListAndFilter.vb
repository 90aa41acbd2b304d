' Handles the editable fields of the star system details panel and the slide-down system filter
' pane on the navigation form. Clicking the star class or state-of-knowledge value drops the
' shared list box SSD_LB_Data beneath the clicked label, while clicking population lays the text
' box TB_Pop over the label. Pressing Enter in TB_Pop writes the value into Ar_DBStars, hands it
' to AddData_StarData and DB_StarSystems_ModEntry, and redraws the active view. The
' inner-locations and factions buttons form a two-way toggle, and Show_SSD_List reads their
' highlight colour to decide which list to fill. IsSystemFilterActive swaps the filter button icon
' according to the filter flags of the current view.
Imports System.Drawing.Text
Imports System.Linq.Expressions
Imports System.Runtime.Remoting
Imports System.Security.Cryptography.Pkcs
Imports Newtonsoft.Json

Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

#Region "Form"

    ''' <summary>
    ''' One handler serves three labels and branches on the sender's Name. TB_Pop is hidden on every
    ''' click, so opening another field abandons an unfinished population edit.
    ''' </summary>
    Private Sub SSD_Value_SOK_Click(sender As Object, e As EventArgs) Handles SSD_Value_SOK.Click, SSD_Value_StarClass.Click, SSD_Value_Population.Click
        Dim Control = CType(sender, Control)

        Play_Click()

        TB_Pop.Visible = False

        ' A click while the list is already open only closes it, so a click on any of the three
        ' labels acts as a dismiss rather than switching straight to another list.
        If SSD_LB_Data.Visible Then
            SSD_LB_Data.Visible = False
            Exit Sub
        End If

        SSD_LB_Data.Visible = False
        SSD_LB_Data.Items.Clear()

        If Control.Name = "SSD_Value_StarClass" Then
            SSD_LB_Data.Top = SSD_Value_StarClass.Top + SSD_Value_StarClass.Height
            SSD_LB_Data.Left = SSD_Value_StarClass.Left
            SSD_LB_Data.Width = SSD_Value_StarClass.Width
            SSD_LB_Data.BringToFront()
            ' The list stretches from just under the star class label down to the bottom edge of
            ' SSD_Value_LVisit.
            SSD_LB_Data.Height = (SSD_Value_LVisit.Top + SSD_Value_LVisit.Height) - SSD_LB_Data.Top

            SSD_LB_Data.Items.Add(CL_Unknown)
            ' Star type names come from column 4 of Ar_DBStarTypes, rows 1 to AzStarTypes;
            ' DoEvents inside the loop keeps the form responsive while the list fills.
            For I = 1 To AzStarTypes
                Application.DoEvents()
                SSD_LB_Data.Items.Add(Ar_DBStarTypes(I, 4))
            Next
            ' Sorting is switched on after filling, so CL_Unknown is placed alphabetically among
            ' the star types rather than kept at the top.
            SSD_LB_Data.Sorted = True
            SSD_LB_Data.SelectedIndex = -1
            SSD_LB_Data.Visible = True
        End If

        If Control.Name = "SSD_Value_SOK" Then
            SSD_LB_Data.Top = SSD_Value_SOK.Top + SSD_Value_SOK.Height
            SSD_LB_Data.Left = SSD_Value_SOK.Left
            SSD_LB_Data.Width = SSD_Value_SOK.Width
            ' Sorted must be reset here because the star class branch leaves it True; without this
            ' the five states would be reordered alphabetically instead of staying in their fixed
            ' order.
            SSD_LB_Data.Sorted = False
            SSD_LB_Data.Items.Add(CL_Unknown)
            SSD_LB_Data.Items.Add(CL_Visited)
            SSD_LB_Data.Items.Add(CL_Scanned)
            SSD_LB_Data.Items.Add(CL_Explored)
            SSD_LB_Data.Items.Add(CL_Mapped)
            SSD_LB_Data.BringToFront()
            ' PreferredHeight sizes the box to show all five entries without a scrollbar.
            SSD_LB_Data.Height = SSD_LB_Data.PreferredHeight
            SSD_LB_Data.SelectedIndex = -1
            SSD_LB_Data.Visible = True
        End If

        If Control.Name = "SSD_Value_Population" Then
            TB_Pop.BackColor = SSD_Value_Population.BackColor
            TB_Pop.ForeColor = SSD_Value_Population.ForeColor
            TB_Pop.Top = SSD_Value_Population.Top + 2
            TB_Pop.Left = SSD_Value_Population.Left + 2
            TB_Pop.Width = SSD_Value_Population.Width - 2
            ' Removes the CL_Millions and CL_Billions suffixes and all spaces so the box holds a
            ' bare number, for example "12 345" becomes "12345".
            TB_Pop.Text = Replace(Replace(Replace(SSD_Value_Population.Text, CL_Millions, ""), CL_Billions, ""), " ", "")
            ' A population shown as CL_None is edited as "0".
            If TB_Pop.Text = CL_None Then TB_Pop.Text = "0"
            SSD_LB_Data.BringToFront()
            TB_Pop.SelectAll()
            TB_Pop.Visible = True
            TB_Pop.Focus()
        End If

        Refresh()
    End Sub

    Private Sub SSD_Value_StarClass_MouseLeave(sender As Object, e As EventArgs) Handles SSD_Value_StarClass.MouseLeave
        SSD_Value_StarClass.BackColor = VELRELIN_Color_Dark
        SSD_Value_StarClass.ForeColor = VELRELIN_Color
    End Sub

    Private Sub SSD_Value_StarClass_MouseMove(sender As Object, e As MouseEventArgs) Handles SSD_Value_StarClass.MouseMove
        ' Colours change only when the label is not yet highlighted, so Play_Highlight runs once
        ' on entry rather than on every mouse move.
        If SSD_Value_StarClass.BackColor <> VELRELIN_Color Then
            Play_Highlight()
            SSD_Value_StarClass.BackColor = VELRELIN_Color : SSD_Value_StarClass.ForeColor = Color.Black
        End If
    End Sub

    Private Sub SSD_Value_SOK_MouseLeave(sender As Object, e As EventArgs) Handles SSD_Value_SOK.MouseLeave
        SSD_Value_SOK.BackColor = VELRELIN_Color_Dark
        SSD_Value_SOK.ForeColor = VELRELIN_Color
    End Sub

    Private Sub SSD_Value_SOK_MouseMove(sender As Object, e As MouseEventArgs) Handles SSD_Value_SOK.MouseMove
        If SSD_Value_SOK.BackColor <> VELRELIN_Color Then
            Play_Highlight()
            SSD_Value_SOK.BackColor = VELRELIN_Color : SSD_Value_SOK.ForeColor = Color.Black
        End If
    End Sub

    Private Sub SSD_Value_Population_MouseLeave(sender As Object, e As EventArgs) Handles SSD_Value_Population.MouseLeave
        ' While TB_Pop is open over this label the highlight is kept, so the label does not fade
        ' behind the edit box.
        If TB_Pop.Visible = False Then
            SSD_Value_Population.BackColor = VELRELIN_Color_Dark
            SSD_Value_Population.ForeColor = VELRELIN_Color
        End If
    End Sub

    Private Sub SSD_Value_Population_MouseMove(sender As Object, e As MouseEventArgs) Handles SSD_Value_Population.MouseMove
        If SSD_Value_Population.BackColor <> VELRELIN_Color Then
            Play_Highlight()
            SSD_Value_Population.BackColor = VELRELIN_Color : SSD_Value_Population.ForeColor = Color.Black
        End If
    End Sub

    Private Sub SLD_BTN_SetDestination_MouseLeave(sender As Object, e As EventArgs) Handles SLD_BTN_SetDestination.MouseLeave, SSD_BTN_SetDestination.MouseLeave,
                                                                                            SSD_BTN_SetRegionCenter.MouseLeave, MDD_BTN_SetDestination.MouseLeave,
                                                                                            SLD_BTN_SetBookmark.MouseLeave, SSD_BTN_SetBookmark.MouseLeave,
                                                                                            MDD_BTN_SetBookmark.MouseLeave, SSD_BTN_DeleteUnregistered.MouseLeave
        ' One leave handler serves buttons on three frames, hiding the highlight overlay of
        ' whichever frames are visible.
        If FRM_SSD.Visible Then SSD_BTN_Highlight.Visible = False
        If FRM_MDD.Visible Then MDD_BTN_Highlight.Visible = False
        If FRM_SLD.Visible Then SLD_BTN_Highlight.Visible = False
    End Sub

    Private Sub SSD_BTN_InnerLocs_Click(sender As Object, e As EventArgs) Handles SSD_BTN_InnerLocs.Click
        Play_Click()
        ' The other tab button is dimmed first, because Show_SSD_List decides the list type by
        ' which button has VELRELIN_Color as its BackColor.
        Button_Dehighlight(SSD_BTN_Factions)

        SSD_BTN_InnerLocs.BackColor = VELRELIN_Color : SSD_BTN_InnerLocs.ForeColor = Color.Black

        Show_SSD_List()
    End Sub

    Private Sub SSD_BTN_Factions_Click(sender As Object, e As EventArgs) Handles SSD_BTN_Factions.Click
        Play_Click()
        ' Mirrors SSD_BTN_InnerLocs_Click, leaving factions as the highlighted button for
        ' Show_SSD_List.
        Button_Dehighlight(SSD_BTN_InnerLocs)

        SSD_BTN_Factions.BackColor = VELRELIN_Color : SSD_BTN_Factions.ForeColor = Color.Black

        Show_SSD_List()
    End Sub

    Public Sub Show_SSD_List()
        ' Resets the row position before the scrollbar is rebuilt. The list shows ten rows, so the
        ' maximum is count minus 9; for example, AzLOC = 25 gives Maximum 16, and fewer than ten
        ' entries disable scrolling with Maximum 0.
        SSD_RowID = 0
        If SSD_BTN_InnerLocs.BackColor = VELRELIN_Color Then
            If AzLOC < 10 Then
                SSD_SB_Locs.Value = 0 : SSD_SB_Locs.Maximum = 0
            Else
                SSD_SB_Locs.Value = 0 : SSD_SB_Locs.Maximum = AzLOC - 9
            End If
            Update_LocList(0)
        Else
            If AzSystemFactions < 10 Then
                SSD_SB_Locs.Value = 0 : SSD_SB_Locs.Maximum = 0
            Else
                SSD_SB_Locs.Value = 0 : SSD_SB_Locs.Maximum = AzSystemFactions - 9
            End If
            ' Update_LocList(1) fills factions, while Update_LocList(0) above fills inner
            ' locations.
            Update_LocList(1)

            ' A location detail frame has no meaning in the factions view, so it is swapped for
            ' the notes frame.
            If FRM_SSD_Location.Visible Then
                FRM_SSD_Location.Visible = False
                FRM_SSD_Notes.Visible = True
            End If
        End If
    End Sub

    Private Sub TB_Pop_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Pop.KeyPress
        ' Only digits (48 to 57), comma (44), period (46), backspace (8) and Enter (13) get
        ' through; every other key is swallowed.
        If ((Asc(e.KeyChar) < 48) Or (Asc(e.KeyChar) > 57)) And (Asc(e.KeyChar) <> 44) And (Asc(e.KeyChar) <> 46) And (Asc(e.KeyChar) <> 8) And (Asc(e.KeyChar) <> 13) Then
            e.Handled = True
        End If
        If Not e.Handled Then Play_Click()
        ' Enter commits the edit. An empty box stores Nothing (unknown); otherwise both separators
        ' are stripped, so "1.234,5" is stored as "12345".
        If (Asc(e.KeyChar) = 13) Then
            TB_Pop.Visible = False
            If TB_Pop.Text = "" Then
                Ar_DBStars(SystemID, 15) = Nothing
            Else
                Ar_DBStars(SystemID, 15) = Replace(Replace(TB_Pop.Text, ".", ""), ",", "")
            End If
            ' Both calls come after the array cell is written, so they work with the new
            ' population value.
            AddData_StarData(SystemID)
            DB_StarSystems_ModEntry()

            If IsNothing(Ar_DBStars(SystemID, 15)) Then
                SSD_Value_Population.Text = CL_Unknown
            Else
                ' The stored digits are shown with digit grouping, for example "12345" is
                ' displayed as "12,345" in the current culture.
                SSD_Value_Population.Text = Format(Val(Ar_DBStars(SystemID, 15)), "###,##0")
            End If
            SSD_Value_Population.BackColor = VELRELIN_Color_Dark
            SSD_Value_Population.ForeColor = VELRELIN_Color
            ' Redraws whichever view is active so the changed population shows up there too.
            If Nav_StarSystems Then Show_StarSystems() Else Show_Region()
            Refresh()
            ' Marks Enter as handled so the key itself is not passed on to the text box.
            e.Handled = True
        End If
    End Sub

    Private Sub Buttons_Move(sender As Object, e As MouseEventArgs) Handles FL_FTR_Date.MouseMove,
                                                                            FL_FTR_Time.MouseMove,
                                                                            FL_FTR_Distance.MouseMove,
                                                                            FL_FTR_Location.MouseMove,
                                                                            FL_FTR_Notes.MouseMove,
                                                                            FL_FTR_System.MouseMove,
                                                                            FL_FTR_Reset_WD0.MouseMove,
                                                                            BTN_StarSystems.MouseMove,
                                                                            BTN_Region.MouseMove,
                                                                            BTN_Log.MouseMove,
                                                                            BTN_Summary.MouseMove,
                                                                            BTN_Locations.MouseMove,
                                                                            BTN_MarketPlaces.MouseMove
        ' Hover highlighting is suppressed while BTN_TradeRange shows CL_PleaseWait.
        If BTN_TradeRange.Text <> CL_PleaseWait Then Button_Highlight(CType(sender, Control))
    End Sub

    Private Sub BTN_FilterSystems_Click(sender As Object, e As EventArgs) Handles BTN_FilterSystems.Click
        ' The search box, its list and the standby picture are hidden on every click, whether the
        ' pane is opening or closing.
        TB_FilterSystem.Visible = False : LB_FilterSystem.Visible = False : PIC_SSF_Standby.Visible = False
        If FRM_FilterStarSystems.Visible Then HideSystemFilter(FRM_FilterStarSystems) : Exit Sub

        Show_FilterStarSystems()
        ShowSystemFilter(FRM_FilterStarSystems)
    End Sub

    Sub ShowSystemFilter(frm As Control)
        frm.Left = TXT_Summary.Left
        frm.Visible = True
        frm.BringToFront()
        ' Grows the pane in steps of 5 pixels, calling DoEvents so each step is painted. The loop
        ' can stop short of the target, for example a FRM_SSD height of 700 gives a target of 680,
        ' but the last step is 676, so the next line sets the exact height.
        For i As Double = 1 To FRM_SSD.Height - FRM_SSD.Height / 35 Step 5
            frm.Height = i
            Application.DoEvents()
        Next
        frm.Height = FRM_SSD.Height - FRM_SSD.Height / 35 ' We keep a little space to simulate the slit in the slat blind.
        If Nav_StarSystems Then TXT_Summary.Text = CheckLang("STAR SYSTEM") & " " & CheckLang("FILTER") Else TXT_Summary.Text = CheckLang("REGION SUMMARY") & " " & CheckLang("FILTER")
        Refresh()
    End Sub

    Sub HideSystemFilter(frm As Control)
        ' Shrinks in steps of 5 pixels towards 1 before the frame is hidden, so the closing
        ' mirrors the opening.
        For i = frm.Height To 1 Step -5
            frm.Height = i
            Application.DoEvents()
        Next
        frm.Visible = False
        ' Restores the plain summary title that ShowSystemFilter replaced with a filter title.
        If Nav_StarSystems Then TXT_Summary.Text = CheckLang("STAR SYSTEM SUMMARY") Else TXT_Summary.Text = CheckLang("REGION SUMMARY")
        Refresh()
    End Sub

    ''' <summary>
    ''' Shows the red search icon if any of the twenty filter flags of the current view is set. When
    ''' neither Nav_StarSystems nor Nav_Region is set, the icon is left as it is.
    ''' </summary>
    Sub IsSystemFilterActive()
        If Nav_StarSystems Then
            ' StarSystemFilter Active?
            If NAV_Filter.SSF_AllegianceActive Or NAV_Filter.SSF_EconomyActive Or NAV_Filter.SSF_FactionActive Or NAV_Filter.SSF_FactionStateActive Or NAV_Filter.SSF_GovernmentActive Or NAV_Filter.SSF_HasExploredActive Or
                NAV_Filter.SSF_HasLandablesActive Or NAV_Filter.SSF_HasNotesActive Or NAV_Filter.SSF_HasUnregisteredActive Or NAV_Filter.SSF_InnerSystemLocsActive Or NAV_Filter.SSF_JumpRangeOnlyActive Or NAV_Filter.SSF_PopulatedOnlyActive Or NAV_Filter.SSF_ScoopableOnlyActive Or
                NAV_Filter.SSF_SecurityActive Or NAV_Filter.SSF_ServicesActive Or NAV_Filter.SSF_StarClassActive Or NAV_Filter.SSF_StarNameActive Or NAV_Filter.SSF_StarNoteActive Or NAV_Filter.SSF_SystemStateActive Or NAV_Filter.SSF_HasRegisteredActive Then
                BTN_FilterSystems.Image = My.Resources.searchiconred
            Else
                BTN_FilterSystems.Image = My.Resources.searchicon
            End If
        Else
            ' Same check against the RGF flags, which hold region filters apart from the star
            ' system filters.
            If Nav_Region Then
                ' RegionFilter Active?
                If NAV_Filter.RGF_AllegianceActive Or NAV_Filter.RGF_EconomyActive Or NAV_Filter.RGF_FactionActive Or NAV_Filter.RGF_FactionStateActive Or NAV_Filter.RGF_GovernmentActive Or NAV_Filter.RGF_HasExploredActive Or
                NAV_Filter.RGF_HasLandablesActive Or NAV_Filter.RGF_HasNotesActive Or NAV_Filter.RGF_HasUnregisteredActive Or NAV_Filter.RGF_InnerSystemLocsActive Or NAV_Filter.RGF_JumpRangeOnlyActive Or NAV_Filter.RGF_PopulatedOnlyActive Or NAV_Filter.RGF_ScoopableOnlyActive Or
                NAV_Filter.RGF_SecurityActive Or NAV_Filter.RGF_ServicesActive Or NAV_Filter.RGF_StarClassActive Or NAV_Filter.RGF_StarNameActive Or NAV_Filter.RGF_StarNoteActive Or NAV_Filter.RGF_SystemStateActive Or NAV_Filter.RGF_HasRegisteredActive Then
                    BTN_FilterSystems.Image = My.Resources.searchiconred
                Else
                    BTN_FilterSystems.Image = My.Resources.searchicon
                End If
            End If
        End If
    End Sub

#End Region

End Class
