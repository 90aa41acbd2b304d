' Drives the route finder's filter panel. Click handlers flip the jurisdiction, landing-pad,
' station-type and commodity-category flags, paint each tile black for off or VELRELIN_Color for
' on, and save through Save_VELRELIN_config. ShowFilter repaints every tile and value label from
' the stored flags, then calls Set_ComExclude, which rebuilds Ar_Exclude and hands off to
' Fill_ListViews to split the goods into the included and excluded lists. ListViewItemComparer
' sorts those lists by column, but only in manual mode; auto-select mode locks both item selection
' and the headers.
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Panel_Route_Finder
  Inherits System.Windows.Forms.Form

  'CurrentLanguage Lists

  'ListviewSorter

  Private Sub TF_Juris_Fed_Click(sender As Object, e As EventArgs) Handles TF_Juris_Fed.Click, TXT_Federation.Click
    If PanelOpen = False Then Exit Sub
    ' Refuses the click when every other jurisdiction flag is off, so the last selected
    ' jurisdiction can never be switched off; e.g. with only All_Fed on, clicking Fed exits here
    ' and All_Fed stays True.
    If All_All = False And All_Emp = False And All_Ana = False And All_Ind = False Then Exit Sub
    Play_Click()

    ' The tile colour always mirrors the flag, with black meaning off.
    If All_Fed = True Then
      All_Fed = False
      TF_Juris_Fed.BackColor = Color.Black
    Else
      All_Fed = True
      TF_Juris_Fed.BackColor = VELRELIN_Color
    End If
    ' Every toggle saves at once, so the choice survives reopening the panel.
    Save_VELRELIN_config()
  End Sub

  Private Sub TF_Juris_Ind_Click(sender As Object, e As EventArgs) Handles TF_Juris_Ind.Click, TXT_Independent.Click
    If PanelOpen = False Then Exit Sub
    ' Same rule as Fed: the last remaining jurisdiction cannot be turned off.
    If All_All = False And All_Emp = False And All_Fed = False And All_Ana = False Then Exit Sub
    Play_Click()

    If All_Ind = True Then
      All_Ind = False
      TF_Juris_Ind.BackColor = Color.Black
    Else
      All_Ind = True
      TF_Juris_Ind.BackColor = VELRELIN_Color
    End If
    Save_VELRELIN_config()
  End Sub

  Private Sub TF_Pad_small_Click(sender As Object, e As EventArgs) Handles TF_Pad_small.Click, TXT_Small.Click
    If PanelOpen = False Then Exit Sub
    ' At least one pad size must stay selected, so a click on the only active size is ignored.
    If Pad_med = False And Pad_lrg = False Then Exit Sub
    Play_Click()

    If Pad_sml = True Then
      Pad_sml = False
      TF_Pad_small.BackColor = Color.Black
    Else
      Pad_sml = True
      TF_Pad_small.BackColor = VELRELIN_Color
    End If
    Save_VELRELIN_config()
  End Sub

  Private Sub TF_Pad_medium_Click(sender As Object, e As EventArgs) Handles TF_Pad_medium.Click, TXT_Medium.Click
    If PanelOpen = False Then Exit Sub
    ' Blocks turning off medium when it is the only pad size left.
    If Pad_sml = False And Pad_lrg = False Then Exit Sub
    Play_Click()

    If Pad_med = True Then
      Pad_med = False
      TF_Pad_medium.BackColor = Color.Black
    Else
      Pad_med = True
      TF_Pad_medium.BackColor = VELRELIN_Color
    End If
    Save_VELRELIN_config()
  End Sub

  Private Sub TF_Pad_large_Click(sender As Object, e As EventArgs) Handles TF_Pad_large.Click, TXT_Large.Click
    If PanelOpen = False Then Exit Sub
    ' Blocks turning off large when it is the only pad size left.
    If Pad_med = False And Pad_sml = False Then Exit Sub
    Play_Click()

    If Pad_lrg = True Then
      Pad_lrg = False
      TF_Pad_large.BackColor = Color.Black
    Else
      Pad_lrg = True
      TF_Pad_large.BackColor = VELRELIN_Color
    End If
    Save_VELRELIN_config()
  End Sub

  Private Sub TF_Space_Click(sender As Object, e As EventArgs) Handles TF_Space.Click
    Play_Click()

    ' The current state is read from the tile colour, not from FSpace.
    If TF_Space.BackColor = VELRELIN_Color Then
      ' Turning Space off forces Planetary on, so at least one station type stays selected.
      If TF_Planetary.BackColor = Color.Black Then
        TF_Planetary.BackColor = VELRELIN_Color
        FPlanetary = True
      End If
      TF_Space.BackColor = Color.Black
      FSpace = False
    Else
      TF_Space.BackColor = VELRELIN_Color
      FSpace = True
    End If

    Save_VELRELIN_config()
  End Sub

  Private Sub TF_Planetary_Click(sender As Object, e As EventArgs) Handles TF_Planetary.Click
    Play_Click()

    If TF_Planetary.BackColor = VELRELIN_Color Then
      ' Mirror of the Space rule: turning Planetary off re-enables Space, and FSpace is set True
      ' even when it was already on.
      If TF_Space.BackColor = Color.Black Then
        TF_Space.BackColor = VELRELIN_Color
      End If
      TF_Planetary.BackColor = Color.Black
      FPlanetary = False
      FSpace = True
    Else
      TF_Planetary.BackColor = VELRELIN_Color
      FPlanetary = True
    End If

    Save_VELRELIN_config()
  End Sub

  Private Sub TF_Contraband_Click(sender As Object, e As EventArgs) Handles TF_Contraband.Click, TXT_Contraband.Click
    Play_Click()
    ' The contraband flag plays no part in commodity exclusion, so unlike the next two handlers
    ' this one does not call Set_ComExclude.
    Filter_Contraband = Not Filter_Contraband
    If Filter_Contraband Then
      TF_Contraband.BackColor = VELRELIN_Color
    Else
      TF_Contraband.BackColor = Color.Black
    End If
    Save_VELRELIN_config()
  End Sub

  Private Sub TF_MiningResources_Click(sender As Object, e As EventArgs) Handles TF_MiningResources.Click, TXT_MiningResources.Click
    Play_Click()
    Filter_MiningResources = Not Filter_MiningResources
    If Filter_MiningResources Then
      TF_MiningResources.BackColor = VELRELIN_Color
    Else
      TF_MiningResources.BackColor = Color.Black
    End If
    Save_VELRELIN_config()
    ' The mining filter changes which goods the automatic rules exclude, so both lists are rebuilt
    ' right away.
    Set_ComExclude()
  End Sub

  Private Sub TF_Salvage_Click(sender As Object, e As EventArgs) Handles TF_Salvage.Click, TXT_Salvage.Click
    Play_Click()
    Filter_Salvage = Not Filter_Salvage
    If Filter_Salvage Then
      TF_Salvage.BackColor = VELRELIN_Color
    Else
      TF_Salvage.BackColor = Color.Black
    End If
    Save_VELRELIN_config()
    Set_ComExclude()
  End Sub

  Public Sub Set_ComExclude()
    ' ReDim throws away the old flags and zeroes the array. Index 0 stays unused because every
    ' loop starts at 1. AzExclude counts the 1 entries.
    ReDim Ar_Exclude(AzGoods)
    AzExclude = 0
    Dim Z As Long
    Dim PUnit1 As Long = PUnit

    ' Manual selection applies only when auto-select is off and the list has at least one entry.
    ' An empty manual list falls back to the automatic rules below.
    If AutoSelect_Commodities = False And Manual_Commodities.Count > 0 Then
      ' Every good not in Manual_Commodities is excluded; e.g. 40 goods with 3 picked manually
      ' gives AzExclude = 37.
      For Z = 1 To AzGoods
        If Manual_Commodities.Contains(Z) Then
          Ar_Exclude(Z) = 0
        Else
          Ar_Exclude(Z) = 1
          AzExclude += 1
        End If
      Next
    Else
      ' The rules are tried in order and the first match excludes the good; a good counts once
      ' even if several rules apply.
      For Z = 1 To AzGoods
        ' With the salvage filter on, goods whose Ar_DBGoods column 3 equals 15 are excluded.
        If Filter_Salvage And Ar_DBGoods(Z, 3) = 15 Then
          Ar_Exclude(Z) = 1
          AzExclude += 1
        ElseIf Filter_MiningResources And Ar_MinMaxPrices(Z, 1) = 0 Then
          Ar_Exclude(Z) = 1
          AzExclude += 1
        ElseIf (Ar_MinMaxPrices(Z, 4) - Ar_MinMaxPrices(Z, 1)) < PUnit1 Or Ar_MinMaxPrices(Z, 1) = 0 Then
          Ar_Exclude(Z) = 1
          AzExclude += 1
        Else
          Ar_Exclude(Z) = 0
        End If
      Next
    End If
    ' The lists are redrawn from the fresh Ar_Exclude before the count labels are updated.
    Fill_ListViews()

    TXT_Selected.Text = CStr(AzGoods - AzExclude) & " " & CL_SelComs
    TXT_Excluded.Text = CStr(AzExclude) & " " & CL_ExComs
  End Sub

  Sub Fill_ListViews()
    Dim Commodity As ListViewItem
    Dim Margin As Integer
    Dim Z As Long

    LV_ExcludedCommodities.Items.Clear()
    LV_IncludedCommodities.Items.Clear()

    For Z = 1 To AzGoods
      ' Same margin as in Set_ComExclude, but shown as 0 instead of excluded when column 1 is zero
      ' or the difference is negative.
      If Ar_MinMaxPrices(Z, 1) = 0 Then
        Margin = 0
      Else
        Margin = Ar_MinMaxPrices(Z, 4) - Ar_MinMaxPrices(Z, 1)
      End If
      If Margin < 0 Then Margin = 0

      Dim Articles(1) As String
      Articles(0) = Ar_DBGoods(Z, 2)
      ' The margin text, e.g. "1,250 CR.", is what ListViewItemComparer parses back into a number.
      Articles(1) = Format(Margin, "#,##0") & " CR."

      Commodity = New ListViewItem(Articles)
      ' Fill_ListViews relies on Ar_Exclude already being sized to AzGoods by Set_ComExclude.
      If Ar_Exclude(Z) = 1 Then
        LV_ExcludedCommodities.Items.Add(Commodity)
      Else
        LV_IncludedCommodities.Items.Add(Commodity)
      End If
    Next

    TXT_Selected.Text = CStr(AzGoods - AzExclude) & " " & CL_SelComs
    TXT_Excluded.Text = CStr(AzExclude) & " " & CL_ExComs
  End Sub

  Sub ShowFilter()
    ' Repairs an empty jurisdiction set (All_Ana is switched on) and an empty pad set (small is
    ' switched on) before painting, so the at-least-one rules in the click handlers hold from the
    ' start.
    If All_All = False And All_Ana = False And All_Emp = False And All_Fed = False And All_Ind = False Then
      All_Ana = True
      Save_VELRELIN_config()
    End If
    If Pad_lrg = False And Pad_med = False And Pad_sml = False Then
      Pad_sml = True
      Save_VELRELIN_config()
    End If

    TB_Data.Visible = False

    ' The search range is capped at the player's trade range.
    If Search_FinderRange > Player.Trade_Range Then Search_FinderRange = Player.Trade_Range
    Value_Range.Text = CStr(Search_FinderRange) & " " & CheckLang("LIGHTYEARS")
    Value_Distance.Text = CStr(Station2Station) & " " & CheckLang("LIGHTYEARS")
    Value_StarDistance.Text = Format(Distance2Star, "#,##0") & " " & CL_ls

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

    TF_Contraband.BackColor = SetOption(Filter_Contraband)
    TF_MiningResources.BackColor = SetOption(Filter_MiningResources)
    TF_Salvage.BackColor = SetOption(Filter_Salvage)

    Value_Unit.Text = Format(PUnit, "#,##0") & " CR."
    ' The route profit is floored at 1000 and the stock at 1 before they are displayed.
    If PRoute < 1000 Then PRoute = 1000
    Value_Route.Text = Format(PRoute, "#,##0") & " CR."
    If PStock < 1 Then PStock = 1
    Value_Stock.Text = Format(PStock, "#,##0") & " " & CL_Units
    ' An age of 0 shows the "ACTUAL" text, 1 uses the singular day word, and anything else uses
    ' the plural CL_Days.
    If PAge = 0 Then
      Value_Age.Text = CheckLang("ACTUAL")
    ElseIf PAge = 1 Then
      Value_Age.Text = CStr(PAge) & " " & CheckLang("DAY")
    Else
      Value_Age.Text = CStr(PAge) & " " & CL_Days
    End If

    ' The lists are built before the buttons are styled for the current mode.
    Set_ComExclude()

    ' In auto mode the manual buttons are dimmed, the arrows get their alternate images and
    ' sorting is locked.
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

      ' The sort is reset to column 0 ascending, and one comparer is shared by both lists.
      IC_SortColumn = 0
      EC_SortColumn = 0
      IC_SortOrder = SortOrder.Ascending
      EC_SortOrder = SortOrder.Ascending

      Dim lvwColumnSorter As New ListViewItemComparer(IC_SortColumn, EC_SortOrder)
      LV_IncludedCommodities.ListViewItemSorter = lvwColumnSorter
      LV_ExcludedCommodities.ListViewItemSorter = lvwColumnSorter

      ' With non-clickable headers, clicks do not change the sort, so it stays on column 0
      ' ascending.
      LV_IncludedCommodities.HeaderStyle = ColumnHeaderStyle.Nonclickable
      LV_ExcludedCommodities.HeaderStyle = ColumnHeaderStyle.Nonclickable
    Else
      ' In manual mode every button is shown as active and the headers become clickable for
      ' sorting.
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

  Private Sub LV_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles LV_ExcludedCommodities.ItemSelectionChanged, LV_IncludedCommodities.ItemSelectionChanged
    ' In auto mode any selection is cleared as soon as it is made, so the user cannot pick items.
    If AutoSelect_Commodities Then
      e.Item.Selected = False
      e.Item.Focused = False
    End If
  End Sub

  ' Kolom klikbaar maken voor sorting
  Private Sub LV_IncludedCommodities_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LV_IncludedCommodities.ColumnClick
    Dim new_sort_col As Integer = e.Column

    ' Clicking the same column reverses its direction. Clicking a new column keeps the current
    ' direction rather than resetting it.
    If new_sort_col = IC_SortColumn Then
      ' Reverse the current sort direction for this column.
      If IC_SortOrder = SortOrder.Ascending Then
        IC_SortOrder = SortOrder.Descending
      Else
        IC_SortOrder = SortOrder.Ascending
      End If
    Else
      IC_SortColumn = new_sort_col
    End If

    ' Assigning a new sorter makes the ListView re-sort its items straight away.
    Dim lvwColumnSorter As New ListViewItemComparer(new_sort_col, IC_SortOrder)
    LV_IncludedCommodities.ListViewItemSorter = lvwColumnSorter
  End Sub

  Private Sub LV_ExcludedCommodities_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LV_ExcludedCommodities.ColumnClick
    Dim new_sort_col As Integer = e.Column

    ' Same logic as the included list, but with its own EC_ sort state.
    If new_sort_col = EC_SortColumn Then
      ' Reverse the current sort direction for this column.
      If EC_SortOrder = SortOrder.Ascending Then
        EC_SortOrder = SortOrder.Descending
      Else
        EC_SortOrder = SortOrder.Ascending
      End If
    Else
      EC_SortColumn = new_sort_col
    End If

    Dim lvwColumnSorter As New ListViewItemComparer(new_sort_col, EC_SortOrder)
    LV_ExcludedCommodities.ListViewItemSorter = lvwColumnSorter
  End Sub

  ''' <summary>
  ''' Compares ListView rows by one column for either list, numerically for column 1 and as text
  ''' otherwise.
  ''' </summary>
  Friend Class ListViewItemComparer
    Implements IComparer
    Private ReadOnly col As Integer
    Private ReadOnly _sort As SortOrder = SortOrder.Ascending

    Public Sub New(column As Integer, sort As SortOrder)
      col = column
      _sort = sort
    End Sub

    Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
      Dim returnVal As Integer
      ' Compare the var as number only if the column is 1 (col = 1) which is prices column.
      If col = 1 Then
        ' Strips " CR." and parses the rest, so "1,250 CR." becomes 1250. Decimal.Parse accepts
        ' the grouping separator that Format wrote under the same culture.
        Dim getNumX As Decimal = Decimal.Parse(CType(x, ListViewItem).SubItems(col).Text.Replace(" CR.", ""))
        Dim getNumY As Decimal = Decimal.Parse(CType(y, ListViewItem).SubItems(col).Text.Replace(" CR.", ""))
        returnVal = Decimal.Compare(getNumX, getNumY)
      Else
        ' Compare the var as string
        Dim getStringX As String = CType(x, ListViewItem).SubItems(col).Text
        Dim getStringY As String = CType(y, ListViewItem).SubItems(col).Text
        ' Other columns, such as the name, use String.Compare, which is culture-aware and
        ' case-sensitive.
        returnVal = [String].Compare(getStringX, getStringY)
      End If

      ' Descending order just negates the ascending result.
      If _sort = SortOrder.Descending Then returnVal *= -1
      Return returnVal
    End Function
  End Class

End Class
