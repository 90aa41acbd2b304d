Partial Public Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

#Region "Station filter"

    ''' <summary>
    ''' Shows the planner's filter settings and the commodity lists. Stored settings with every
    ''' jurisdiction, pad size or security level off are repaired, so the click guards never lock
    ''' them all off.
    ''' </summary>
    Sub ShowFilter()
        ' When every jurisdiction is off, Anarchy is switched on and the config is saved, so the
        ' repaired value also holds on the next start. The pad and security checks below work the
        ' same way, with small pads and high security as the fallback.
        If All_All = False And All_Ana = False And All_Emp = False And All_Fed = False And All_Ind = False Then
            All_Ana = True
            Save_VELRELIN_config()
        End If
        If Pad_lrg = False And Pad_med = False And Pad_sml = False Then
            Pad_sml = True
            Save_VELRELIN_config()
        End If
        If Security_Anarchy = False And Security_Low = False And Security_Medium = False And Security_High = False Then
            Security_High = True
            Save_VELRELIN_config()
        End If
        ' Unlike the three repairs above, this one is not saved here. The restored Space flag
        ' stays in memory until some later call saves the config.
        If FSpace = False And FPlanetary = False Then FSpace = True

        ' Hiding the edit box first drops any half-typed value from an earlier edit without
        ' storing it.
        TB_Data.Visible = False

        ' The search range cannot exceed the player's trade range.
        If Search_PlannerRange > Player.Trade_Range Then Search_PlannerRange = Player.Trade_Range
        ' CStr prints the range as a plain number, and CheckLang supplies the unit word in the
        ' current language.
        Value_Range.Text = CStr(Search_PlannerRange) & " " & CheckLang("LIGHTYEARS")
        Value_Distance.Text = CStr(Station2Station) & " " & CheckLang("LIGHTYEARS")
        ' "#,##0" groups thousands with the current culture's separator and drops decimals, so a
        ' distance of 12345.6 shows as "12,346".
        Value_StarDistance.Text = Format(Distance2Star, "#,##0") & " " & CL_ls

        ' SetOption turns each flag into the back colour of its switch. The same calls run again
        ' in the click handlers after a toggle.
        TF_Juris_Ana.BackColor = SetOption(All_Ana)
        TF_Juris_All.BackColor = SetOption(All_All)
        TF_Juris_Emp.BackColor = SetOption(All_Emp)
        TF_Juris_Fed.BackColor = SetOption(All_Fed)
        TF_Juris_Ind.BackColor = SetOption(All_Ind)

        TF_Pad_small.BackColor = SetOption(Pad_sml)
        TF_Pad_medium.BackColor = SetOption(Pad_med)
        TF_Pad_large.BackColor = SetOption(Pad_lrg)

        TF_Planetary.BackColor = SetOption(FPlanetary)
        TF_Space.BackColor = SetOption(FSpace)

        TF_Security_Anarchy.BackColor = SetOption(Security_Anarchy)
        TF_Security_Low.BackColor = SetOption(Security_Low)
        TF_Security_Medium.BackColor = SetOption(Security_Medium)
        TF_Security_High.BackColor = SetOption(Security_High)

        TF_Contraband.BackColor = SetOption(Filter_Contraband)
        TF_MiningResources.BackColor = SetOption(Filter_MiningResources)
        TF_Salvage.BackColor = SetOption(Filter_Salvage)

        Value_Unit.Text = Format(PUnit, "#,##0") & " CR."
        ' Stock and cargo are raised to at least 1 here as well as in TB_Data_KeyPress, so a
        ' stored 0 or negative value is corrected before it is shown. PUnit is not clamped here.
        If PStock < 1 Then PStock = 1
        Value_Stock.Text = Format(PStock, "#,##0") & " " & CL_Units
        If PCargo < 1 Then PCargo = 1
        Value_Cargo.Text = Format(PCargo, "#,##0") & " " & CL_Units
        ' An age of 0 shows the "actual" text, and an age of 1 uses the singular day word.
        If PAge = 0 Then
            Value_Age.Text = CL_Actual
        ElseIf PAge = 1 Then
            Value_Age.Text = CStr(PAge) & " " & CL_Day
        Else
            Value_Age.Text = CStr(PAge) & " " & CL_Days
        End If

        ' Set_ComExclude runs every time the filter is shown. It rebuilds Ar_Exclude and both
        ' lists from the current mode, the filter flags and PUnit.
        Set_ComExclude()

        ' In auto mode the manual buttons are dimmed and the arrows use the "_out" images. Their
        ' click handlers also exit early in this mode, so the dimming matches what the buttons do.
        If AutoSelect_Commodities Then
            BTN_AutoExclude.BackColor = VELRELIN_Color
            BTN_AutoExclude.ForeColor = Color.Black
            BTN_ExcludeAll.BackColor = Color.Black
            BTN_ExcludeAll.ForeColor = Color.DimGray
            BTN_ExcludeNone.BackColor = Color.Black
            BTN_ExcludeNone.ForeColor = Color.DimGray
            BTN_IncludeAll.BackColor = Color.Black
            BTN_IncludeAll.ForeColor = Color.DimGray
            BTN_IncludeNone.BackColor = Color.Black
            BTN_IncludeNone.ForeColor = Color.DimGray
            BTN_MoveToExcluded.Image = New Bitmap(My.Resources.arrow_red_out)
            BTN_MoveToSelected.Image = New Bitmap(My.Resources.arrow_green_out)

            ' In auto mode both lists go back to name order, ascending, with fixed headers.
            IC_SortColumn = 0
            EC_SortColumn = 0
            IC_SortOrder = SortOrder.Ascending
            EC_SortOrder = SortOrder.Ascending
            ' Both lists share one comparer. It is built from IC_SortColumn and EC_SortOrder,
            ' which were both reset just above, so it sorts column 0 ascending for either list.
            Dim lvwColumnSorter As New Panel_Route_Finder.ListViewItemComparer(IC_SortColumn, EC_SortOrder)
            LV_IncludedCommodities.ListViewItemSorter = lvwColumnSorter
            LV_ExcludedCommodities.ListViewItemSorter = lvwColumnSorter
            LV_IncludedCommodities.HeaderStyle = ColumnHeaderStyle.Nonclickable
            LV_ExcludedCommodities.HeaderStyle = ColumnHeaderStyle.Nonclickable
        Else
            BTN_AutoExclude.BackColor = Color.Black
            BTN_AutoExclude.ForeColor = Color.White
            BTN_ExcludeAll.BackColor = Color.Black
            BTN_ExcludeAll.ForeColor = Color.White
            BTN_ExcludeNone.BackColor = Color.Black
            BTN_ExcludeNone.ForeColor = Color.White
            BTN_IncludeAll.BackColor = Color.Black
            BTN_IncludeAll.ForeColor = Color.White
            BTN_IncludeNone.BackColor = Color.Black
            BTN_IncludeNone.ForeColor = Color.White
            BTN_MoveToExcluded.Image = New Bitmap(My.Resources.arrow_red)
            BTN_MoveToSelected.Image = New Bitmap(My.Resources.arrow_green)
            LV_IncludedCommodities.HeaderStyle = ColumnHeaderStyle.Clickable
            LV_ExcludedCommodities.HeaderStyle = ColumnHeaderStyle.Clickable
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the exclude flags: in manual mode Manual_Commodities holds the included goods, else
    ''' salvage, mining resources and goods with too little margin are excluded.
    ''' </summary>
    Private Sub Set_ComExclude()
        ' ReDim without Preserve sets every flag back to 0 and sizes the array for indexes 0 to
        ' AzGoods. Only 1 to AzGoods are used. AzExclude is reset so it can be recounted.
        ReDim Ar_Exclude(AzGoods)
        AzExclude = 0
        If IsNothing(Manual_Commodities) Then Manual_Commodities = New List(Of Long)
        ' Manual mode takes effect only when the list holds something. An empty manual list, such
        ' as after include none, falls through to the automatic rules below.
        If AutoSelect_Commodities = False And Manual_Commodities.Count > 0 Then
            For Z As Integer = 1 To AzGoods
                ' Contains is checked against the loop index Z, so a good stays included only when
                ' its index is in Manual_Commodities.
                If Manual_Commodities.Contains(Z) Then
                    Ar_Exclude(Z) = 0
                Else
                    Ar_Exclude(Z) = 1
                    AzExclude += 1
                End If
            Next
        Else
            For Z As Integer = 1 To AzGoods
                ' The first rule that matches excludes the good, so each good counts once.
                If Filter_Salvage And Ar_DBGoods(Z, 3) = 15 Then
                    Ar_Exclude(Z) = 1
                    AzExclude += 1
                ElseIf Filter_MiningResources And Ar_MinMaxPrices(Z, 1) = 0 Then
                    Ar_Exclude(Z) = 1
                    AzExclude += 1
                ElseIf (Ar_MinMaxPrices(Z, 4) - Ar_MinMaxPrices(Z, 1)) < PUnit Or Ar_MinMaxPrices(Z, 1) = 0 Then
                    Ar_Exclude(Z) = 1
                    AzExclude += 1
                Else
                    Ar_Exclude(Z) = 0
                End If
            Next
        End If
        ' The lists and the counter texts are rebuilt last, so they match the flags just set.
        Fill_ListViews()
    End Sub

    ''' <summary>
    ''' Fills the included and excluded lists with every good and its margin, in the text format
    ''' that ListViewItemComparer parses.
    ''' </summary>
    Private Sub Fill_ListViews()
        ' Both lists are cleared first, so repeated calls never duplicate rows.
        LV_ExcludedCommodities.Items.Clear()
        LV_IncludedCommodities.Items.Clear()
        For Z As Integer = 1 To AzGoods
            Dim Margin As Integer = 0
            ' A good with 0 in column 1 shows a margin of 0. A negative difference is also shown
            ' as 0: for example, column 4 of 3000 against column 1 of 3500 gives -500, which
            ' displays as "0 CR.".
            If Ar_MinMaxPrices(Z, 1) <> 0 Then Margin = Ar_MinMaxPrices(Z, 4) - Ar_MinMaxPrices(Z, 1)
            If Margin < 0 Then Margin = 0
            ' Appending "" turns a Nothing name into an empty string. The second subitem carries
            ' the margin text, which the move buttons copy unchanged.
            Dim Commodity As New ListViewItem({Ar_DBGoods(Z, 2) & "", Format(Margin, "#,##0") & " CR."})
            If Ar_Exclude(Z) = 1 Then
                LV_ExcludedCommodities.Items.Add(Commodity)
            Else
                LV_IncludedCommodities.Items.Add(Commodity)
            End If
        Next
        ' These counts depend on AzExclude matching the flags. Set_ComExclude and the button
        ' handlers keep the two in step.
        TXT_Selected.Text = CStr(AzGoods - AzExclude) & " " & CL_SelComs
        TXT_Excluded.Text = CStr(AzExclude) & " " & CL_ExComs
    End Sub

    ''' <summary>
    ''' Lays the edit box over the clicked value; its Top tells TB_Data_KeyPress which setting it
    ''' edits.
    ''' </summary>
    Private Sub Show_Textbox(Ctrl As Control)
        ' BringToFront lets the box cover the label. Left is moved by 3 and Width reduced by 3,
        ' which keeps the right edges aligned.
        TB_Data.BringToFront()
        TB_Data.Top = Ctrl.Top
        TB_Data.Left = Ctrl.Left + 3
        TB_Data.Width = Ctrl.Width - 3
        TB_Data.BackColor = Ctrl.BackColor
        TB_Data.ForeColor = Ctrl.ForeColor
        TB_Data.Visible = True
        ' With all the text selected, the first key typed replaces the old value.
        TB_Data.SelectAll()
        TB_Data.Focus()
    End Sub

    ''' <summary>
    ''' Enter stores the typed value into the setting under the edit box; non-numbers give 0 and
    ''' then the setting's minimum.
    ''' </summary>
    Private Sub TB_Data_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Data.KeyPress
        ' The click sound plays for every key typed, not only Enter and Escape.
        Play_Click()
        ' Escape hides the box and stores nothing. Setting Handled keeps the TextBox from
        ' processing the key itself.
        If Asc(e.KeyChar) = 27 Then
            TB_Data.Visible = False
            e.Handled = True
        End If
        If Asc(e.KeyChar) = 13 Then
            TB_Data.Visible = False
            ' The target setting is found only by comparing Top values. These are separate Ifs,
            ' not ElseIf, so two value labels with the same Top would both take the typed value.
            If TB_Data.Top = Value_Range.Top Then
                ' The range stays between Station2Station and the player's trade range.
                Search_PlannerRange = Val(TB_Data.Text)
                If Search_PlannerRange > Player.Trade_Range Then Search_PlannerRange = Player.Trade_Range
                ' The lower bound is applied last, so it wins when the two clash. With a trade
                ' range of 20, a Station2Station of 25 and an input of 30, the range becomes 20
                ' and then 25.
                If Search_PlannerRange < Station2Station Then Search_PlannerRange = Station2Station
            End If
            If TB_Data.Top = Value_Distance.Top Then
                Station2Station = Val(TB_Data.Text)
                ' The station distance is capped by the current search range, so with a range of
                ' 40 an input of 55 is stored as 40.
                If Station2Station > Search_PlannerRange Then Station2Station = Search_PlannerRange
                If Station2Station < 0 Then Station2Station = 0
            End If
            If TB_Data.Top = Value_StarDistance.Top Then
                Distance2Star = Val(TB_Data.Text)
                If Distance2Star < 0 Then Distance2Star = 0
            End If
            If TB_Data.Top = Value_Unit.Top Then
                PUnit = Val(TB_Data.Text)
                ' PUnit is the margin threshold used by Set_ComExclude. A new value changes the
                ' automatic exclusions through the ShowFilter call below.
                If PUnit < 1 Then PUnit = 1
            End If
            If TB_Data.Top = Value_Stock.Top Then
                PStock = Val(TB_Data.Text)
                If PStock < 1 Then PStock = 1
            End If
            If TB_Data.Top = Value_Cargo.Top Then
                PCargo = Val(TB_Data.Text)
                If PCargo < 1 Then PCargo = 1
            End If
            If TB_Data.Top = Value_Age.Top Then
                PAge = Val(TB_Data.Text)
                ' An age of 0 is allowed and shows the "actual" text in ShowFilter.
                If PAge < 0 Then PAge = 0
            End If
            ' The settings are saved before ShowFilter redraws the labels. ShowFilter also reruns
            ' Set_ComExclude, so the lists reflect the new values.
            Save_VELRELIN_config()
            ShowFilter()
            ' The route's profits are per unit times the cargo.
            Show_Register()
            e.Handled = True
        End If
    End Sub

    Private Sub Value_Range_Click(sender As Object, e As EventArgs) Handles Value_Range.Click
        Play_Click()
        ' Each value click loads the current setting into the box and then places the box over the
        ' clicked label. That label's Top later picks the setting to write.
        TB_Data.Text = Search_PlannerRange
        Show_Textbox(sender)
    End Sub

    Private Sub Value_Distance_Click(sender As Object, e As EventArgs) Handles Value_Distance.Click
        Play_Click()
        TB_Data.Text = Station2Station
        Show_Textbox(sender)
    End Sub

    Private Sub Value_StarDistance_Click(sender As Object, e As EventArgs) Handles Value_StarDistance.Click
        Play_Click()
        TB_Data.Text = Distance2Star
        Show_Textbox(sender)
    End Sub

    Private Sub Value_Unit_Click(sender As Object, e As EventArgs) Handles Value_Unit.Click
        Play_Click()
        TB_Data.Text = PUnit
        Show_Textbox(sender)
    End Sub

    Private Sub Value_Stock_Click(sender As Object, e As EventArgs) Handles Value_Stock.Click
        Play_Click()
        TB_Data.Text = PStock
        Show_Textbox(sender)
    End Sub

    Private Sub Value_Cargo_Click(sender As Object, e As EventArgs) Handles Value_Cargo.Click
        Play_Click()
        TB_Data.Text = PCargo
        Show_Textbox(sender)
    End Sub

    Private Sub Value_Age_Click(sender As Object, e As EventArgs) Handles Value_Age.Click
        Play_Click()
        TB_Data.Text = PAge
        Show_Textbox(sender)
    End Sub

    ''' <summary>
    ''' The jurisdiction switches; the last one on cannot be switched off.
    ''' </summary>
    Private Sub TF_Juris_Click(sender As Object, e As EventArgs) Handles TF_Juris_Ana.Click, TXT_Anarchy.Click, TF_Juris_All.Click, TXT_Alliance.Click,
        TF_Juris_Emp.Click, TXT_Empire.Click, TF_Juris_Fed.Click, TXT_Federation.Click, TF_Juris_Ind.Click, TXT_Independent.Click
        ' Clicks that arrive while PanelOpen is False are ignored and change nothing.
        If Not PanelOpen Then Exit Sub
        ' CInt(True) is -1 in Visual Basic, so the negated sum counts the switches that are on.
        ' For example, three switches on give -(-3) = 3.
        Dim Count As Integer = -(CInt(All_Ana) + CInt(All_All) + CInt(All_Emp) + CInt(All_Fed) + CInt(All_Ind))
        If sender Is TF_Juris_Ana Or sender Is TXT_Anarchy Then
            ' A switch can be turned off only if another one is still on. A refused click exits
            ' before Play_Click, so it makes no sound and saves nothing.
            If All_Ana And Count = 1 Then Exit Sub
            All_Ana = Not All_Ana
        ElseIf sender Is TF_Juris_All Or sender Is TXT_Alliance Then
            If All_All And Count = 1 Then Exit Sub
            All_All = Not All_All
        ElseIf sender Is TF_Juris_Emp Or sender Is TXT_Empire Then
            If All_Emp And Count = 1 Then Exit Sub
            All_Emp = Not All_Emp
        ElseIf sender Is TF_Juris_Fed Or sender Is TXT_Federation Then
            If All_Fed And Count = 1 Then Exit Sub
            All_Fed = Not All_Fed
        Else
            If All_Ind And Count = 1 Then Exit Sub
            All_Ind = Not All_Ind
        End If
        Play_Click()
        TF_Juris_Ana.BackColor = SetOption(All_Ana)
        TF_Juris_All.BackColor = SetOption(All_All)
        TF_Juris_Emp.BackColor = SetOption(All_Emp)
        TF_Juris_Fed.BackColor = SetOption(All_Fed)
        TF_Juris_Ind.BackColor = SetOption(All_Ind)
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' The pad size switches; the last one on cannot be switched off.
    ''' </summary>
    Private Sub TF_Pad_Click(sender As Object, e As EventArgs) Handles TF_Pad_small.Click, TXT_Small.Click, TF_Pad_medium.Click, TXT_Medium.Click,
        TF_Pad_large.Click, TXT_Large.Click
        If Not PanelOpen Then Exit Sub
        ' The pads use the same -CInt count. With only medium on, Count is 1, so clicking medium
        ' is ignored.
        Dim Count As Integer = -(CInt(Pad_sml) + CInt(Pad_med) + CInt(Pad_lrg))
        If sender Is TF_Pad_small Or sender Is TXT_Small Then
            If Pad_sml And Count = 1 Then Exit Sub
            Pad_sml = Not Pad_sml
        ElseIf sender Is TF_Pad_medium Or sender Is TXT_Medium Then
            If Pad_med And Count = 1 Then Exit Sub
            Pad_med = Not Pad_med
        Else
            If Pad_lrg And Count = 1 Then Exit Sub
            Pad_lrg = Not Pad_lrg
        End If
        Play_Click()
        TF_Pad_small.BackColor = SetOption(Pad_sml)
        TF_Pad_medium.BackColor = SetOption(Pad_med)
        TF_Pad_large.BackColor = SetOption(Pad_lrg)
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' The star system security switches; the last one on cannot be switched off.
    ''' </summary>
    Private Sub TF_Security_Click(sender As Object, e As EventArgs) Handles TF_Security_Anarchy.Click, TXT_Security_Anarchy.Click,
        TF_Security_Low.Click, TXT_Security_Low.Click, TF_Security_Medium.Click, TXT_Security_Medium.Click, TF_Security_High.Click, TXT_Security_High.Click
        If Not PanelOpen Then Exit Sub
        ' The same rule applies to the four security levels: the last one on stays on.
        Dim Count As Integer = -(CInt(Security_Anarchy) + CInt(Security_Low) + CInt(Security_Medium) + CInt(Security_High))
        If sender Is TF_Security_Anarchy Or sender Is TXT_Security_Anarchy Then
            If Security_Anarchy And Count = 1 Then Exit Sub
            Security_Anarchy = Not Security_Anarchy
        ElseIf sender Is TF_Security_Low Or sender Is TXT_Security_Low Then
            If Security_Low And Count = 1 Then Exit Sub
            Security_Low = Not Security_Low
        ElseIf sender Is TF_Security_Medium Or sender Is TXT_Security_Medium Then
            If Security_Medium And Count = 1 Then Exit Sub
            Security_Medium = Not Security_Medium
        Else
            If Security_High And Count = 1 Then Exit Sub
            Security_High = Not Security_High
        End If
        Play_Click()
        TF_Security_Anarchy.BackColor = SetOption(Security_Anarchy)
        TF_Security_Low.BackColor = SetOption(Security_Low)
        TF_Security_Medium.BackColor = SetOption(Security_Medium)
        TF_Security_High.BackColor = SetOption(Security_High)
        Save_VELRELIN_config()
    End Sub

    Private Sub TF_Space_Click(sender As Object, e As EventArgs) Handles TF_Space.Click
        Play_Click()
        ' Turning Space off while Planetary is off switches Planetary on, so one market type stays
        ' on.
        If FSpace Then
            If Not FPlanetary Then FPlanetary = True
            FSpace = False
        Else
            FSpace = True
        End If
        TF_Space.BackColor = SetOption(FSpace)
        TF_Planetary.BackColor = SetOption(FPlanetary)
        Save_VELRELIN_config()
    End Sub

    Private Sub TF_Planetary_Click(sender As Object, e As EventArgs) Handles TF_Planetary.Click
        Play_Click()
        ' This mirrors TF_Space_Click: turning Planetary off while Space is off switches Space on.
        If FPlanetary Then
            If Not FSpace Then FSpace = True
            FPlanetary = False
        Else
            FPlanetary = True
        End If
        TF_Space.BackColor = SetOption(FSpace)
        TF_Planetary.BackColor = SetOption(FPlanetary)
        Save_VELRELIN_config()
    End Sub

    Private Sub TF_Contraband_Click(sender As Object, e As EventArgs) Handles TF_Contraband.Click, TXT_Contraband.Click
        Play_Click()
        ' Unlike the salvage and mining switches, contraband does not rerun Set_ComExclude,
        ' because it is not one of the exclusion rules there.
        Filter_Contraband = Not Filter_Contraband
        TF_Contraband.BackColor = SetOption(Filter_Contraband)
        Save_VELRELIN_config()
    End Sub

    Private Sub TF_MiningResources_Click(sender As Object, e As EventArgs) Handles TF_MiningResources.Click, TXT_MiningResources.Click
        Play_Click()
        Filter_MiningResources = Not Filter_MiningResources
        TF_MiningResources.BackColor = SetOption(Filter_MiningResources)
        Save_VELRELIN_config()
        ' Mining resources change which goods are excluded.
        Set_ComExclude()
    End Sub

    Private Sub TF_Salvage_Click(sender As Object, e As EventArgs) Handles TF_Salvage.Click, TXT_Salvage.Click
        Play_Click()
        Filter_Salvage = Not Filter_Salvage
        TF_Salvage.BackColor = SetOption(Filter_Salvage)
        Save_VELRELIN_config()
        ' In manual mode with a non-empty list, this rerun ignores the salvage flag, because only
        ' the manual list decides.
        Set_ComExclude()
    End Sub

    ''' <summary>
    ''' Include all / exclude none take every good in, include none / exclude all leave every good
    ''' out. Manual list buttons do nothing while automatic selection is on.
    ''' </summary>
    Private Sub BTN_IncludeAll_Click(sender As Object, e As EventArgs) Handles BTN_IncludeAll.Click, BTN_ExcludeNone.Click, BTN_IncludeNone.Click, BTN_ExcludeAll.Click
        ' This exits before Play_Click, so in auto mode a click on these buttons makes no sound.
        If AutoSelect_Commodities Then Exit Sub
        Play_Click()
        If IsNothing(Manual_Commodities) Then Manual_Commodities = New List(Of Long)
        Manual_Commodities.Clear()
        ' IncludeAll and ExcludeNone take every good. IncludeNone and ExcludeAll leave the manual
        ' list empty and exclude everything.
        Dim TakeAll As Boolean = sender Is BTN_IncludeAll Or sender Is BTN_ExcludeNone
        For Cl As Integer = 1 To AzGoods
            If TakeAll Then
                Ar_Exclude(Cl) = 0
                ' The list gets column 1 of Ar_DBGoods for each good.
                Manual_Commodities.Add(Ar_DBGoods(Cl, 1))
            Else
                Ar_Exclude(Cl) = 1
            End If
        Next
        ' The filter receives the same List object, not a copy, so later changes to
        ' Manual_Commodities are seen through it as well.
        If ShipDestination.Filter.Commodities Then ShipDestination.Filter.CommodityList = Manual_Commodities
        ' The counter is set directly rather than counted, since every flag was just given the
        ' same value.
        If TakeAll Then AzExclude = 0 Else AzExclude = AzGoods
        Fill_ListViews()
        Save_VELRELIN_config()
    End Sub

    Private Sub BTN_MoveToExcluded_Click(sender As Object, e As EventArgs) Handles BTN_MoveToExcluded.Click
        If LV_IncludedCommodities.SelectedItems.Count <= 0 Or AutoSelect_Commodities Then Exit Sub
        Play_Click()
        If IsNothing(Manual_Commodities) Then Manual_Commodities = New List(Of Long)
        ' Backwards, because removing an item shrinks SelectedItems.
        For I As Integer = LV_IncludedCommodities.SelectedItems.Count - 1 To 0 Step -1
            Dim TGood As String = LV_IncludedCommodities.SelectedItems.Item(I).SubItems(0).Text
            Dim TStock As String = LV_IncludedCommodities.SelectedItems.Item(I).SubItems(1).Text
            ' The index comes from GetID, given the displayed name and column 2, which is the
            ' column Fill_ListViews takes names from.
            Dim ComID As Integer = GetID(TGood, Ar_DBGoods, AzGoods, 2)
            Ar_Exclude(ComID) = 1
            AzExclude += 1
            LV_IncludedCommodities.SelectedItems(I).Remove()
            LV_ExcludedCommodities.Items.Add(New ListViewItem({TGood, TStock}))
            ' List.Remove deletes the first matching value and does nothing when the value is
            ' absent.
            Manual_Commodities.Remove(ComID)
        Next
        If ShipDestination.Filter.Commodities Then ShipDestination.Filter.CommodityList = Manual_Commodities
        ' Only the counter texts are updated here. The moved rows keep their margin text and are
        ' not rebuilt.
        TXT_Selected.Text = AzGoods - AzExclude & " " & CL_SelComs
        TXT_Excluded.Text = AzExclude & " " & CL_ExComs
        Save_VELRELIN_config()
    End Sub

    Private Sub BTN_MoveToSelected_Click(sender As Object, e As EventArgs) Handles BTN_MoveToSelected.Click
        If LV_ExcludedCommodities.SelectedItems.Count <= 0 Or AutoSelect_Commodities Then Exit Sub
        Play_Click()
        If IsNothing(Manual_Commodities) Then Manual_Commodities = New List(Of Long)
        For I As Integer = LV_ExcludedCommodities.SelectedItems.Count - 1 To 0 Step -1
            Dim TGood As String = LV_ExcludedCommodities.SelectedItems.Item(I).SubItems(0).Text
            Dim TStock As String = LV_ExcludedCommodities.SelectedItems.Item(I).SubItems(1).Text
            Dim ComID As Integer = GetID(TGood, Ar_DBGoods, AzGoods, 2)
            Ar_Exclude(ComID) = 0
            ' AzExclude falls by one for each moved item, matching the increase in
            ' BTN_MoveToExcluded_Click.
            AzExclude -= 1
            LV_ExcludedCommodities.SelectedItems(I).Remove()
            LV_IncludedCommodities.Items.Add(New ListViewItem({TGood, TStock}))
            Manual_Commodities.Add(ComID)
        Next
        If ShipDestination.Filter.Commodities Then ShipDestination.Filter.CommodityList = Manual_Commodities
        TXT_Selected.Text = AzGoods - AzExclude & " " & CL_SelComs
        TXT_Excluded.Text = AzExclude & " " & CL_ExComs
        Save_VELRELIN_config()
    End Sub

    Private Sub BTN_AutoExclude_Click(sender As Object, e As EventArgs) Handles BTN_AutoExclude.Click
        Play_Click()
        AutoSelect_Commodities = Not AutoSelect_Commodities
        If IsNothing(Manual_Commodities) Then Manual_Commodities = New List(Of Long)
        ' The manual list is rebuilt from the exclude flags only when switching back to manual.
        Manual_Commodities.Clear()
        If Not AutoSelect_Commodities Then
            For Cl As Integer = 1 To AzGoods
                ' When switching to manual, the goods left in by the automatic rules become the
                ' manual selection. For example, if three of forty goods were included, the list
                ' gets those three.
                If Ar_Exclude(Cl) = 0 Then Manual_Commodities.Add(Ar_DBGoods(Cl, 1))
            Next
        End If
        If ShipDestination.Filter.Commodities Then ShipDestination.Filter.CommodityList = Manual_Commodities
        Save_VELRELIN_config()
        ' ShowFilter sets the button colours, the arrows and the list order for the new mode.
        ShowFilter()
    End Sub

    Private Sub LV_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles LV_ExcludedCommodities.ItemSelectionChanged, LV_IncludedCommodities.ItemSelectionChanged
        ' In auto mode selection is undone at once, so items cannot be picked for moving.
        If AutoSelect_Commodities Then
            ' Selection is undone inside the event itself. Both lists share this handler, so
            ' neither keeps a selection in auto mode.
            e.Item.Selected = False
            e.Item.Focused = False
        End If
    End Sub

    Private Sub LV_IncludedCommodities_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LV_IncludedCommodities.ColumnClick
        ' A repeat click on the same column reverses the direction.
        If e.Column = IC_SortColumn Then
            ' Clicking a different column keeps the current direction. So after a descending sort
            ' on column 0, a click on column 1 sorts column 1 descending.
            If IC_SortOrder = SortOrder.Ascending Then IC_SortOrder = SortOrder.Descending Else IC_SortOrder = SortOrder.Ascending
        Else
            IC_SortColumn = e.Column
        End If
        ' Assigning a new sorter makes the ListView re-sort at once.
        LV_IncludedCommodities.ListViewItemSorter = New Panel_Route_Finder.ListViewItemComparer(e.Column, IC_SortOrder)
    End Sub

    ''' <summary>
    ''' The excluded list follows the same scheme, with its own column and order fields.
    ''' </summary>
    Private Sub LV_ExcludedCommodities_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LV_ExcludedCommodities.ColumnClick
        If e.Column = EC_SortColumn Then
            If EC_SortOrder = SortOrder.Ascending Then EC_SortOrder = SortOrder.Descending Else EC_SortOrder = SortOrder.Ascending
        Else
            EC_SortColumn = e.Column
        End If
        LV_ExcludedCommodities.ListViewItemSorter = New Panel_Route_Finder.ListViewItemComparer(e.Column, EC_SortOrder)
    End Sub

#End Region

End Class
