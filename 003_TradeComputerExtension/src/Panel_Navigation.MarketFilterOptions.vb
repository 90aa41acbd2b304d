' Handles the market filter and location filter panels of the navigation form, with NAV_Filter as
' the shared store for every filter flag and value. Each Value_ label click fills one shared
' editor, either TB_FilterMarkets or LB_FilterMarkets, with the stored value (or a default) and
' opens it next to the clicked label. Clear buttons, check toggles and jump step buttons write
' straight into NAV_Filter and then call Update_Markets to rebuild the market list. Every handler
' that changes filter state does nothing while BTN_TradeRange shows the CL_PleaseWait caption. The
' location filter panel opens and closes with a height animation driven by Application.DoEvents.
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

#Region "Trade Range Filter"

    ''' <summary>
    ''' The same TB_FilterMarkets box serves every text filter, so it is refilled on each click:
    ''' with the stored filter text when that filter is active, or else with the label's current
    ''' text. The clicked label is then passed to Show_TMF_Textbox.
    ''' </summary>
    Private Sub Value_TMF_MarketName_Click(sender As System.Object, e As System.EventArgs) Handles Value_TMF_MarketName.Click
        If NAV_Filter.TMF_MarketNameActive = True Then
            TB_FilterMarkets.Text = NAV_Filter.TMF_MarketNameValue
        Else
            TB_FilterMarkets.Text = Value_TMF_MarketName.Text
        End If
        Show_TMF_Textbox(sender)
    End Sub

    ''' <summary>
    ''' Every Clear_ handler has this shape. It is ignored while the trade range button shows
    ''' CL_PleaseWait. Otherwise it clears both the active flag and the stored value, so a later
    ''' reopen falls back to the label text, and Update_Markets reapplies the remaining filters.
    ''' </summary>
    Private Sub Clear_TMF_MarketName_WD0_Click(sender As System.Object, e As System.EventArgs) Handles Clear_TMF_MarketName_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_MarketNameActive = False
            NAV_Filter.TMF_MarketNameValue = ""
            Update_Markets()
        End If
    End Sub

    Private Sub Value_TMF_StarName_Click(sender As System.Object, e As System.EventArgs) Handles Value_TMF_StarName.Click
        If NAV_Filter.TMF_StarNameActive = True Then
            TB_FilterMarkets.Text = NAV_Filter.TMF_StarNameValue
        Else
            TB_FilterMarkets.Text = Value_TMF_StarName.Text
        End If
        Show_TMF_Textbox(sender)
    End Sub

    Private Sub Clear_TMF_StarName_WD0_Click(sender As System.Object, e As System.EventArgs) Handles Clear_TMF_StarName_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_StarNameActive = False
            NAV_Filter.TMF_StarNameValue = ""
            Update_Markets()
        End If
    End Sub

    ''' <summary>
    ''' Fills the list with column 2 of Ar_DBType rows 1 to AzType, plus two generic entries, and
    ''' sorts it, so the stored value is found by its text rather than by its position.
    ''' </summary>
    Private Sub Value_TMF_StationType_Click(sender As System.Object, e As System.EventArgs) Handles Value_TMF_StationType.Click
        LB_FilterMarkets.Items.Clear()
        For x = 1 To AzType
            LB_FilterMarkets.Items.Add(Ar_DBType(x, 2))
        Next
        LB_FilterMarkets.Items.Add(CheckLang("SPACE-BASED"))
        LB_FilterMarkets.Items.Add(CheckLang("PLANETARY-BASED"))
        LB_FilterMarkets.Sorted = True
        ' The selection handler is detached while the stored value is written into Text.
        ' Reselecting the current filter therefore does not run
        ' LB_FilterMarket_SelectedIndexChanged as if the user had picked it. The handler is
        ' reattached straight after.
        RemoveHandler LB_FilterMarkets.SelectedIndexChanged, AddressOf LB_FilterMarket_SelectedIndexChanged
        If NAV_Filter.TMF_StationTypeActive Then LB_FilterMarkets.Text = NAV_Filter.TMF_StationTypeValue
        AddHandler LB_FilterMarkets.SelectedIndexChanged, AddressOf LB_FilterMarket_SelectedIndexChanged
        Show_TMF_Listbox(sender)
        ' Stretches the list from its own top down to the bottom edge of FRM_FilterMarkets, so the
        ' full type list gets all the space left in the frame.
        LB_FilterMarkets.Height = FRM_FilterMarkets.Height - LB_FilterMarkets.Top
    End Sub

    Private Sub Clear_TMF_Stationtype_WD0_Click(sender As System.Object, e As System.EventArgs) Handles Clear_TMF_StationType_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_StationTypeActive = False
            NAV_Filter.TMF_StationTypeValue = ""
            Update_Markets()
        End If
    End Sub

    Private Sub Value_TMF_MarketNote_Click(sender As System.Object, e As System.EventArgs) Handles Value_TMF_Note.Click
        If NAV_Filter.TMF_MarketNoteActive = True Then
            TB_FilterMarkets.Text = NAV_Filter.TMF_MarketNoteValue
        Else
            TB_FilterMarkets.Text = Value_TMF_Note.Text
        End If
        Show_TMF_Textbox(sender)
    End Sub

    Private Sub Clear_TMF_MarketNote_WD0_Click(sender As System.Object, e As System.EventArgs) Handles Clear_TMF_Note_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_MarketNoteActive = False
            NAV_Filter.TMF_MarketNoteValue = ""
            Update_Markets()
        End If
    End Sub

    Private Sub Value_TMF_FactionName_Click(sender As System.Object, e As System.EventArgs) Handles Value_TMF_FactionName.Click
        If NAV_Filter.TMF_FactionActive = True Then
            TB_FilterMarkets.Text = NAV_Filter.TMF_FactionValue
        Else
            TB_FilterMarkets.Text = Value_TMF_FactionName.Text
        End If
        Show_TMF_Textbox(sender)
    End Sub

    Private Sub Clear_TMF_FactionName_WD0_Click(sender As System.Object, e As System.EventArgs) Handles Clear_TMF_FactionName_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_FactionActive = False
            NAV_Filter.TMF_FactionValue = ""
            Update_Markets()
        End If
    End Sub

    ''' <summary>
    ''' The list is left unsorted so that the index encodes the age. Index 0 is "ACTUAL", index 1 is
    ''' one day, and index n is n days, up to 30. TMF_LUpdateValue holds that index, so a stored 7
    ''' selects "7 days".
    ''' </summary>
    Private Sub Value_TMF_Update_Click(sender As System.Object, e As System.EventArgs) Handles Value_TMF_Update.Click
        LB_FilterMarkets.Items.Clear()
        LB_FilterMarkets.Sorted = False
        LB_FilterMarkets.Items.Add(CheckLang("ACTUAL"))
        LB_FilterMarkets.Items.Add("1 " & CL_Day)
        For x = 2 To 30
            LB_FilterMarkets.Items.Add(x & " " & CL_Days)
        Next
        ' Unlike the text-matched lists, this one restores the selection by index, with the
        ' selection handler still attached.
        If NAV_Filter.TMF_LUpdateActive = True Then LB_FilterMarkets.SelectedIndex = NAV_Filter.TMF_LUpdateValue
        Show_TMF_Listbox(sender)
        LB_FilterMarkets.Height = FRM_FilterMarkets.Height - LB_FilterMarkets.Top
    End Sub

    Private Sub Clear_TMF_Update_WD0_Click(sender As System.Object, e As System.EventArgs) Handles Clear_TMF_Update_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_LUpdateActive = False
            ' Resets to 0, the "ACTUAL" index, because this value is numeric rather than text.
            NAV_Filter.TMF_LUpdateValue = 0
            Update_Markets()
        End If
    End Sub

    Private Sub Value_TMF_Factionstate_Click(sender As System.Object, e As System.EventArgs) Handles Value_TMF_FactionState.Click
        LB_FilterMarkets.Items.Clear()
        LB_FilterMarkets.Items.Add(CL_None)
        LB_FilterMarkets.Items.Add(CL_Boom)
        LB_FilterMarkets.Items.Add(CL_Outbreak)
        LB_FilterMarkets.Items.Add(CL_Lockdown)
        LB_FilterMarkets.Items.Add(CL_CivilUnrest)
        LB_FilterMarkets.Items.Add(CL_War)
        LB_FilterMarkets.Items.Add(CL_CivilWar)
        LB_FilterMarkets.Items.Add(CL_Election)
        LB_FilterMarkets.Items.Add(CL_Retreat)
        LB_FilterMarkets.Items.Add(CL_Famine)
        LB_FilterMarkets.Items.Add(CL_Bust)
        LB_FilterMarkets.Items.Add(CL_Investment)
        LB_FilterMarkets.Items.Add(CL_Expansion)
        ' Sorting reorders the translated state names, so the add order above does not decide
        ' where an item ends up. The height is then fitted to the full item count.
        LB_FilterMarkets.Sorted = True
        LB_FilterMarkets.Height = LB_FilterMarkets.PreferredHeight
        RemoveHandler LB_FilterMarkets.SelectedIndexChanged, AddressOf LB_FilterMarket_SelectedIndexChanged
        If NAV_Filter.TMF_FactionStateActive = True Then LB_FilterMarkets.Text = NAV_Filter.TMF_FactionStateValue
        AddHandler LB_FilterMarkets.SelectedIndexChanged, AddressOf LB_FilterMarket_SelectedIndexChanged
        Show_TMF_Listbox(sender)
        ' Runs after Show_TMF_Listbox, so this placement is the last one applied. The list's
        ' bottom lines up with the label's bottom and the list grows upward. For example, a label
        ' with Top 300 and Height 20 and a list 250 high gives Top 70.
        LB_FilterMarkets.Top = Value_TMF_FactionState.Top + Value_TMF_FactionState.Height - LB_FilterMarkets.Height
        ' When growing upward would pass the top of the container, the list is cut to the label's
        ' bottom edge and pinned at Top 0. For example, label Top 100 and Height 20 with a 250
        ' list gives Top -130, so Height becomes 120 and Top becomes 0.
        If LB_FilterMarkets.Top < 0 Then
            LB_FilterMarkets.Height = Value_TMF_FactionState.Top + Value_TMF_FactionState.Height
            LB_FilterMarkets.Top = Value_TMF_FactionState.Top + Value_TMF_FactionState.Height - LB_FilterMarkets.Height
        End If
    End Sub

    Private Sub Clear_TMF_Factionstate_WD0_Click(sender As System.Object, e As System.EventArgs) Handles Clear_TMF_FactionState_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_FactionStateActive = False
            NAV_Filter.TMF_FactionStateValue = ""
            Update_Markets()
        End If
    End Sub

    ''' <summary>
    ''' Sorted is set before filling, so items are inserted in order. Ar_DBEconomy is read from row
    ''' 0 to AzEconomy - 1, while the type and allegiance arrays are read from row 1 up to their
    ''' count.
    ''' </summary>
    Private Sub Value_TMF_Economy_Click(sender As System.Object, e As System.EventArgs) Handles Value_TMF_Economy.Click
        LB_FilterMarkets.Items.Clear()
        LB_FilterMarkets.Sorted = True
        For x As Long = 0 To AzEconomy - 1
            LB_FilterMarkets.Items.Add(Ar_DBEconomy(x, 2))
        Next
        LB_FilterMarkets.Height = LB_FilterMarkets.PreferredHeight
        RemoveHandler LB_FilterMarkets.SelectedIndexChanged, AddressOf LB_FilterMarket_SelectedIndexChanged
        If NAV_Filter.TMF_EconomyActive Then LB_FilterMarkets.Text = NAV_Filter.TMF_EconomyValue
        AddHandler LB_FilterMarkets.SelectedIndexChanged, AddressOf LB_FilterMarket_SelectedIndexChanged
        Show_TMF_Listbox(sender)
        ' Opens upward with its bottom aligned to the label. Unlike the faction state list, there
        ' is no check for a negative Top here.
        LB_FilterMarkets.Top = Value_TMF_Economy.Top + Value_TMF_Economy.Height - LB_FilterMarkets.Height
    End Sub

    Private Sub Clear_TMF_Economy_WD0_Click(sender As System.Object, e As System.EventArgs) Handles Clear_TMF_Economy_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_EconomyActive = False
            NAV_Filter.TMF_EconomyValue = ""
            Update_Markets()
        End If
    End Sub

    ''' <summary>
    ''' When inactive, the distance editor starts at "0" rather than the label text, because the
    ''' label does not hold a number to edit.
    ''' </summary>
    Private Sub Value_TMF_DistanceLS_Click(sender As System.Object, e As System.EventArgs) Handles Value_TMF_DistanceLS.Click
        If NAV_Filter.TMF_DistanceLSActive = True Then
            TB_FilterMarkets.Text = NAV_Filter.TMF_DistanceLSValue
        Else
            TB_FilterMarkets.Text = "0"
        End If
        Show_TMF_Textbox(sender)
    End Sub

    Private Sub Clear_TMF_DistanceLS_WD0_Click(sender As System.Object, e As System.EventArgs) Handles Clear_TMF_DistanceLS_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_DistanceLSActive = False
            ' Numeric reset, in contrast to the empty-string resets of the text filters.
            NAV_Filter.TMF_DistanceLSValue = 0
            Update_Markets()
        End If
    End Sub

    Private Sub Value_TMF_Allegiance_Click(sender As System.Object, e As System.EventArgs) Handles Value_TMF_Allegiance.Click
        LB_FilterMarkets.Items.Clear()
        LB_FilterMarkets.Sorted = True
        ' Allegiance rows are read from 1 to AzAllegiance, column 2.
        For x = 1 To AzAllegiance
            LB_FilterMarkets.Items.Add(Ar_DBAllegiance(x, 2))
        Next
        LB_FilterMarkets.Height = LB_FilterMarkets.PreferredHeight
        RemoveHandler LB_FilterMarkets.SelectedIndexChanged, AddressOf LB_FilterMarket_SelectedIndexChanged
        If NAV_Filter.TMF_AllegianceActive Then LB_FilterMarkets.Text = NAV_Filter.TMF_AllegianceValue
        AddHandler LB_FilterMarkets.SelectedIndexChanged, AddressOf LB_FilterMarket_SelectedIndexChanged
        Show_TMF_Listbox(sender)
    End Sub

    Private Sub Clear_TMF_Allegiance_WD0_Click(sender As System.Object, e As System.EventArgs) Handles Clear_TMF_Allegiance_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_AllegianceActive = False
            NAV_Filter.TMF_AllegianceValue = ""
            Update_Markets()
        End If
    End Sub

    ''' <summary>
    ''' Unsorted, so the services keep this fixed order. The broker subtypes are built as "broker -
    ''' kind" strings, so a stored TMF_ServicesValue must match the combined text exactly.
    ''' </summary>
    Private Sub Value_TMF_Services_Click(sender As System.Object, e As System.EventArgs) Handles Value_TMF_Service.Click
        LB_FilterMarkets.Items.Clear()
        LB_FilterMarkets.Sorted = False
        LB_FilterMarkets.Items.Add(CL_Refuel)
        LB_FilterMarkets.Items.Add(CL_Repair)
        LB_FilterMarkets.Items.Add(CL_Rearm)
        LB_FilterMarkets.Items.Add(CL_Outfit)
        LB_FilterMarkets.Items.Add(CL_Shipyard)
        LB_FilterMarkets.Items.Add(CL_BMarket)
        LB_FilterMarkets.Items.Add(CL_Broker)
        LB_FilterMarkets.Items.Add(CL_TechBroker & " - " & CL_Human)
        LB_FilterMarkets.Items.Add(CL_TechBroker & " - " & CL_Guardian)
        LB_FilterMarkets.Items.Add(CL_MatBroker & " - " & CL_Raw)
        LB_FilterMarkets.Items.Add(CL_MatBroker & " - " & CL_Manufactured)
        LB_FilterMarkets.Items.Add(CL_MatBroker & " - " & CL_Data)
        LB_FilterMarkets.Height = LB_FilterMarkets.PreferredHeight
        RemoveHandler LB_FilterMarkets.SelectedIndexChanged, AddressOf LB_FilterMarket_SelectedIndexChanged
        If NAV_Filter.TMF_ServicesActive = True Then LB_FilterMarkets.Text = NAV_Filter.TMF_ServicesValue
        AddHandler LB_FilterMarkets.SelectedIndexChanged, AddressOf LB_FilterMarket_SelectedIndexChanged
        Show_TMF_Listbox(sender)
    End Sub

    Private Sub Clear_TMF_Services_WD0_Click(sender As System.Object, e As System.EventArgs) Handles Clear_TMF_Service_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_ServicesActive = False
            NAV_Filter.TMF_ServicesValue = ""
            Update_Markets()
        End If
    End Sub

    ''' <summary>
    ''' The check box and its caption both route here. Each click flips the flag with Not, so two
    ''' quick clicks cancel out. No stored value goes with this flag.
    ''' </summary>
    Private Sub CBX_TMF_HasHangar_Click(sender As System.Object, e As System.EventArgs) Handles CBX_TMF_HasHangar.Click, TXT_TMF_HasHangar.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_HasHangarActive = Not NAV_Filter.TMF_HasHangarActive
            Update_Markets()
        End If
    End Sub

    Private Sub CBX_TMF_HasRare_Click(sender As System.Object, e As System.EventArgs) Handles CBX_TMF_HasRare.Click, TXT_TMF_HasRare.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_HasRareActive = Not NAV_Filter.TMF_HasRareActive
            Update_Markets()
        End If
    End Sub

    Private Sub CBX_TMF_HasNote_Click(sender As System.Object, e As System.EventArgs) Handles CBX_TMF_HasNote.Click, TXT_TMF_HasNote.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_HasNotesActive = Not NAV_Filter.TMF_HasNotesActive
            Update_Markets()
        End If
    End Sub

    Private Sub CBX_TMF_VisitedOnly_Click(sender As System.Object, e As System.EventArgs) Handles CBX_TMF_VisitedOnly.Click, TXT_TMF_VisitedOnly.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_VisitedOnlyActive = Not NAV_Filter.TMF_VisitedOnlyActive
            Update_Markets()
        End If
    End Sub

    ''' <summary>
    ''' Only the flag flips here. TMF_JumpRangeOnlyValue keeps its multiplier, so turning the filter
    ''' back on restores the previous step count.
    ''' </summary>
    Private Sub CBX_TMF_JumpRangeOnly_Click(sender As System.Object, e As System.EventArgs) Handles CBX_TMF_JumpRangeOnly.Click, TXT_TMF_JumpRangeOnly.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.TMF_JumpRangeOnlyActive = Not NAV_Filter.TMF_JumpRangeOnlyActive
            Update_Markets()
        End If
    End Sub

    ''' <summary>
    ''' Steps the jump multiplier down, with 1 as the floor. When the next value would drop below 1
    ''' the handler exits without a change, although the click sound has already played. For
    ''' example, from 2 the value becomes 1; since 1 - 1 &lt; 1, the down button caption switches to
    ''' "v". A step down always leaves room to go up, so the up button's caption is reset to "u".
    ''' </summary>
    Private Sub TXT_TMF_JumpDec_WD3_Click(sender As System.Object, e As System.EventArgs) Handles BTN_TMF_JumpDec_WD3.Click
        Dim NewValue As Integer
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        If Not NAV_Filter.TMF_JumpRangeOnlyActive Then Exit Sub
        Play_Click()
        NewValue = NAV_Filter.TMF_JumpRangeOnlyValue - 1
        If NewValue < 1 Then Exit Sub
        NAV_Filter.TMF_JumpRangeOnlyValue -= 1
        Value_TMF_JumpRangeOnly.Text = NAV_Filter.TMF_JumpRangeOnlyValue & "x"
        If NewValue - 1 < 1 Then BTN_TMF_JumpDec_WD3.Text = "v"
        BTN_TMF_JumpInc_WD3.Text = "u"
        Update_Markets()
    End Sub

    ''' <summary>
    ''' An increase is allowed only while (value + 1) × CurrentShip.JumpRange stays within
    ''' Player.Trade_Range, and refused clicks exit before Play_Click. For example, with a jump
    ''' range of 20 and a trade range of 65, value 2 rises to 3 because 60 ≤ 65. Then 4 × 20 = 80
    ''' &gt; 65, so the up caption becomes "w", and the down caption becomes "t".
    ''' </summary>
    Private Sub TXT_TMF_JumpInc_WD3_Click(sender As System.Object, e As System.EventArgs) Handles BTN_TMF_JumpInc_WD3.Click
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        If Not NAV_Filter.TMF_JumpRangeOnlyActive Then Exit Sub
        If (NAV_Filter.TMF_JumpRangeOnlyValue + 1) * CurrentShip.JumpRange > Player.Trade_Range Then Exit Sub
        Play_Click()
        NAV_Filter.TMF_JumpRangeOnlyValue += 1
        Value_TMF_JumpRangeOnly.Text = NAV_Filter.TMF_JumpRangeOnlyValue & "x"
        If (NAV_Filter.TMF_JumpRangeOnlyValue + 1) * CurrentShip.JumpRange > Player.Trade_Range Then BTN_TMF_JumpInc_WD3.Text = "w"
        BTN_TMF_JumpDec_WD3.Text = "t"
        Update_Markets()
    End Sub

    ''' <summary>
    ''' Puts every TMF filter back to its cleared state, the same values the single Clear_ handlers
    ''' use. The jump multiplier returns to 1 rather than 0, matching the decrement floor. The
    ''' markets are rebuilt once and the cleared filters are saved through Save_Player_Data.
    ''' </summary>
    Private Sub BTN_TM_ClearFilter_Click(sender As System.Object, e As System.EventArgs) Handles BTN_TM_ClearFilter.Click
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()
        NAV_Filter.TMF_AllegianceActive = False
        NAV_Filter.TMF_AllegianceValue = ""
        NAV_Filter.TMF_EconomyActive = False
        NAV_Filter.TMF_EconomyValue = ""
        NAV_Filter.TMF_FactionActive = False
        NAV_Filter.TMF_FactionValue = ""
        NAV_Filter.TMF_FactionStateActive = False
        NAV_Filter.TMF_FactionStateValue = ""
        NAV_Filter.TMF_MarketNameActive = False
        NAV_Filter.TMF_MarketNameValue = ""
        NAV_Filter.TMF_HasHangarActive = False
        NAV_Filter.TMF_HasRareActive = False
        NAV_Filter.TMF_HasNotesActive = False
        NAV_Filter.TMF_JumpRangeOnlyActive = False
        NAV_Filter.TMF_JumpRangeOnlyValue = 1
        NAV_Filter.TMF_DistanceLSActive = False
        NAV_Filter.TMF_DistanceLSValue = 0
        NAV_Filter.TMF_ServicesActive = False
        NAV_Filter.TMF_ServicesValue = ""
        NAV_Filter.TMF_StationTypeActive = False
        NAV_Filter.TMF_StationTypeValue = ""
        NAV_Filter.TMF_StarNameActive = False
        NAV_Filter.TMF_StarNameValue = ""
        NAV_Filter.TMF_MarketNoteActive = False
        NAV_Filter.TMF_MarketNoteValue = ""
        NAV_Filter.TMF_LUpdateActive = False
        NAV_Filter.TMF_LUpdateValue = 0
        NAV_Filter.TMF_VisitedOnlyActive = False
        Update_Markets()
        'Save
        Save_Player_Data()
    End Sub

    ''' <summary>
    ''' Restores the normal look when the pointer leaves the button, undoing the highlight set on
    ''' MouseMove.
    ''' </summary>
    Private Sub BTN_TM_ClearFilter_MouseLeave(sender As System.Object, e As System.EventArgs) Handles BTN_TM_ClearFilter.MouseLeave
        Button_Dehighlight(sender)
    End Sub

    Private Sub BTN_TM_ClearFilter_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_TM_ClearFilter.MouseMove
        Button_Highlight(sender)
    End Sub

#End Region

#Region "Navigation"

    ''' <summary>
    ''' The inner editors and the standby picture are hidden first, so the panel always opens or
    ''' closes without a leftover editor showing. A second click on the button closes what the first
    ''' one opened.
    ''' </summary>
    Private Sub BTN_FilterLocations_Click(sender As System.Object, e As System.EventArgs) Handles BTN_FilterLocations.Click
        TB_FilterLocations.Visible = False
        LB_FilterLocations.Visible = False
        PIC_SLF_Standby.Visible = False
        If FRM_FilterLocations.Visible = True Then
            HideLocationFilter(FRM_FilterLocations)
        Else
            Show_FilterLocations()
            ShowLocationFilter(FRM_FilterLocations)
        End If
    End Sub

    ''' <summary>
    ''' Grows the panel from height 1 toward FRM_SSD.Height minus 1/35 of it, in steps of 5.
    ''' DoEvents repaints each step, which produces the slide animation. The steps can stop short of
    ''' the target, so the exact height is set afterwards. For example, FRM_SSD 700 high gives a
    ''' target of 680, the last loop step is 676, and the final assignment sets 680.
    ''' </summary>
    Public Sub ShowLocationFilter(ByVal frm As Control)
        Dim x As Double
        frm.Left = TXT_Summary.Left
        frm.Visible = True
        frm.BringToFront()
        x = FRM_SSD.Height - (FRM_SSD.Height / 35)
        For hd = 1 To x Step 5
            frm.Height = hd
            Application.DoEvents()
        Next
        frm.Height = FRM_SSD.Height - (FRM_SSD.Height / 35)
        TXT_Summary.Text = CheckLang("LOCATION") & " " & CheckLang("FILTER")
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Shrinks the panel in steps of 5 with a repaint each step, then hides it and restores the
    ''' summary caption set while it was open.
    ''' </summary>
    Public Sub HideLocationFilter(ByVal frm As Control)
        For hd = frm.Height To 1 Step -5
            frm.Height = hd
            Application.DoEvents()
        Next
        frm.Visible = False
        TXT_Summary.Text = CheckLang("LOCATION SUMMARY")
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Despite the name, returns nothing: it checks the ten SLF_ flags and shows the red search
    ''' icon on the button when any location filter is on.
    ''' </summary>
    Public Sub IsLocationFilterActive()
        If NAV_Filter.SLF_HasNotesActive = True Or NAV_Filter.SLF_JumpRangeOnlyActive Or NAV_Filter.SLF_LocNameActive = True Or NAV_Filter.SLF_NoteActive = True Or NAV_Filter.SLF_PlanetNameActive = True Or NAV_Filter.SLF_PlanetOnlyActive = True Or NAV_Filter.SLF_SecurityActive = True Or NAV_Filter.SLF_SpaceOnlyActive = True Or NAV_Filter.SLF_StarNameActive = True Or NAV_Filter.SLF_TypeActive = True Then
            BTN_FilterLocations.Image = My.Resources.searchiconred
        Else
            BTN_FilterLocations.Image = My.Resources.searchicon
        End If
    End Sub

#End Region

End Class
