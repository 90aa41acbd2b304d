' Manages the market filter panel on the navigation form and clears the star-system or route
' filters. All filter state is held in NAV_Filter: Show_FilterMarkets copies the TMF fields into
' the panel's labels, while Show_TMF_Textbox and Show_TMF_Listbox place one shared text box or
' list box over a label. The KeyPress and SelectedIndexChanged handlers then work out which field
' is being edited from that overlay's Top and Left, write the value into NAV_Filter and call
' Update_Markets. Update_Markets refreshes the filter icon and the labels, reruns Filter_Markets
' while keeping the selected market by its ID, redraws the list and saves the player data. Each
' handler that changes a filter does nothing while BTN_TradeRange shows the please-wait text.
Partial Public Class Panel_Navigation
    Inherits Form

    Private Sub BTN_SS_ClearFilter_Click(sender As Object, e As EventArgs) Handles BTN_SS_ClearFilter.Click
        ' While the trade-range button shows the please-wait text, the click is ignored, so the
        ' filters are never reset while that work is running.
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()
        ' Nav_StarSystems picks which filter set is reset: the SSF fields in star-system mode,
        ' otherwise the RGF fields. The other set keeps its values.
        If Nav_StarSystems Then
            NAV_Filter.SSF_AllegianceActive = False
            NAV_Filter.SSF_AllegianceValue = ""
            NAV_Filter.SSF_EconomyActive = False
            NAV_Filter.SSF_EconomyValue = ""
            NAV_Filter.SSF_FactionActive = False
            NAV_Filter.SSF_FactionValue = ""
            NAV_Filter.SSF_FactionStateActive = False
            NAV_Filter.SSF_FactionStateValue = ""
            NAV_Filter.SSF_GovernmentActive = False
            NAV_Filter.SSF_GovernmentValue = ""
            NAV_Filter.SSF_HasExploredActive = False
            NAV_Filter.SSF_HasLandablesActive = False
            NAV_Filter.SSF_HasNotesActive = False
            NAV_Filter.SSF_HasUnregisteredActive = False
            NAV_Filter.SSF_HasRegisteredActive = False
            NAV_Filter.SSF_InnerSystemLocsActive = False
            NAV_Filter.SSF_InnerSystemLocsValue = ""
            NAV_Filter.SSF_JumpRangeOnlyActive = False
            ' The jump-range multiplier goes back to 1, not 0, because it is a multiple of the
            ' ship's jump range and the market filter's decrement button stops at 1.
            NAV_Filter.SSF_JumpRangeOnlyValue = 1
            NAV_Filter.SSF_PopulatedOnlyActive = False
            NAV_Filter.SSF_ScoopableOnlyActive = False
            NAV_Filter.SSF_SecurityActive = False
            NAV_Filter.SSF_SecurityValue = ""
            NAV_Filter.SSF_ServicesActive = False
            NAV_Filter.SSF_ServicesValue = ""
            NAV_Filter.SSF_StarClassActive = False
            NAV_Filter.SSF_StarClassValue = ""
            NAV_Filter.SSF_StarNameActive = False
            NAV_Filter.SSF_StarNameValue = ""
            NAV_Filter.SSF_StarNoteActive = False
            NAV_Filter.SSF_StarNoteValue = ""
            NAV_Filter.SSF_SystemStateActive = False
            NAV_Filter.SSF_SystemStateValue = ""
        Else
            NAV_Filter.RGF_AllegianceActive = False
            NAV_Filter.RGF_AllegianceValue = ""
            NAV_Filter.RGF_EconomyActive = False
            NAV_Filter.RGF_EconomyValue = ""
            NAV_Filter.RGF_FactionActive = False
            NAV_Filter.RGF_FactionValue = ""
            NAV_Filter.RGF_FactionStateActive = False
            NAV_Filter.RGF_FactionStateValue = ""
            NAV_Filter.RGF_GovernmentActive = False
            NAV_Filter.RGF_GovernmentValue = ""
            NAV_Filter.RGF_HasExploredActive = False
            NAV_Filter.RGF_HasLandablesActive = False
            NAV_Filter.RGF_HasNotesActive = False
            NAV_Filter.RGF_HasUnregisteredActive = False
            NAV_Filter.RGF_HasRegisteredActive = False
            NAV_Filter.RGF_InnerSystemLocsActive = False
            NAV_Filter.RGF_InnerSystemLocsValue = ""
            NAV_Filter.RGF_JumpRangeOnlyActive = False
            NAV_Filter.RGF_JumpRangeOnlyValue = 1
            NAV_Filter.RGF_PopulatedOnlyActive = False
            NAV_Filter.RGF_ScoopableOnlyActive = False
            NAV_Filter.RGF_SecurityActive = False
            NAV_Filter.RGF_SecurityValue = ""
            NAV_Filter.RGF_ServicesActive = False
            NAV_Filter.RGF_ServicesValue = ""
            NAV_Filter.RGF_StarClassActive = False
            NAV_Filter.RGF_StarClassValue = ""
            NAV_Filter.RGF_StarNameActive = False
            NAV_Filter.RGF_StarNameValue = ""
            NAV_Filter.RGF_StarNoteActive = False
            NAV_Filter.RGF_StarNoteValue = ""
            NAV_Filter.RGF_SystemStateActive = False
            NAV_Filter.RGF_SystemStateValue = ""
        End If
        ' The list is rebuilt first and the cleared filters are saved afterwards, so both the
        ' display and the stored data reflect the reset.
        Call Update_Systems()
        Save_Player_Data()
    End Sub
    Private Sub BTN_SS_ClearFilter_MouseLeave(sender As Object, e As EventArgs) Handles BTN_SS_ClearFilter.MouseLeave
        Call Button_Dehighlight(sender)
    End Sub
    Private Sub BTN_SS_ClearFilter_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_SS_ClearFilter.MouseMove
        ' MouseMove fires repeatedly while the pointer is over the button, so Button_Highlight
        ' runs for each movement, not just once on entry.
        Call Button_Highlight(sender)
    End Sub
    Private Sub BTN_FilterMarkets_Click(sender As Object, e As EventArgs) Handles BTN_FilterMarkets.Click
        ' Any open editor overlay and the standby picture are hidden first, so none stays on
        ' screen over the panel as it opens or closes.
        TB_FilterMarkets.Visible = False
        LB_FilterMarkets.Visible = False
        PIC_TMF_Standby.Visible = False
        ' The button toggles the panel: a visible panel is rolled up, otherwise it is opened.
        If FRM_FilterMarkets.Visible = True Then
            Call HideMarketFilter(FRM_FilterMarkets)
        Else
            ' The labels are filled before the panel opens, so the roll-down animation shows
            ' current values rather than stale ones.
            Call Show_FilterMarkets()
            Call ShowMarketFilter(FRM_FilterMarkets)
        End If
    End Sub
    Public Sub ShowMarketFilter(frm As Control)
        frm.Left = TXT_Summary.Left
        frm.Visible = True
        frm.BringToFront()
        ' Grows the panel 5 pixels at a time up to FRM_SSD's height less one thirty-fifth of it.
        ' DoEvents lets the form repaint between steps, and any other queued events also run
        ' during this loop.
        For h = 1 To FRM_SSD.Height - FRM_SSD.Height / 35 Step 5
            frm.Height = h
            Application.DoEvents()
        Next
        ' The 5-pixel steps usually stop short of the target, so the exact height is set
        ' afterwards. Example: FRM_SSD.Height 700 gives a target of 680, the loop stops at 676,
        ' and this line sets 680.
        frm.Height = FRM_SSD.Height - FRM_SSD.Height / 35
        TXT_Summary.Text = CheckLang("TRADE MARKET") & " " & CheckLang("FILTER")
        Me.Refresh()
    End Sub

    Public Sub HideMarketFilter(frm As Control)
        ' Shrinks the panel in 5-pixel steps before hiding it. The height stays near 1 afterwards,
        ' and ShowMarketFilter grows it again from 1.
        For h = frm.Height To 1 Step -5
            frm.Height = h
            Application.DoEvents()
        Next
        frm.Visible = False
        TXT_Summary.Text = CheckLang("TRADE MARKET SUMMARY")
        Me.Refresh()
    End Sub
    Public Sub IsMarketFilterActive()
        ' Any active TMF flag turns the search icon red, so the user can see that markets are
        ' being filtered even when the panel is closed. TMF_MarketNameActive is tested as a plain
        ' Boolean, which gives the same result as comparing it with True.
        If NAV_Filter.TMF_AllegianceActive = True Or NAV_Filter.TMF_EconomyActive = True Or NAV_Filter.TMF_FactionActive = True Or
            NAV_Filter.TMF_FactionStateActive = True Or NAV_Filter.TMF_DistanceLSActive = True Or
            NAV_Filter.TMF_HasHangarActive = True Or NAV_Filter.TMF_HasRareActive = True Or NAV_Filter.TMF_HasNotesActive = True Or
            NAV_Filter.TMF_JumpRangeOnlyActive = True Or NAV_Filter.TMF_VisitedOnlyActive = True Or
            NAV_Filter.TMF_StationTypeActive = True Or NAV_Filter.TMF_ServicesActive = True Or
            NAV_Filter.TMF_StarNameActive = True Or NAV_Filter.TMF_MarketNoteActive = True Or NAV_Filter.TMF_MarketNameActive Or
            NAV_Filter.TMF_LUpdateActive = True Then
            BTN_FilterMarkets.Image = My.Resources.searchiconred
        Else
            BTN_FilterMarkets.Image = My.Resources.searchicon
        End If
    End Sub
    Public Sub Show_FilterMarkets()
        TB_FilterMarkets.Visible = False
        LB_FilterMarkets.Visible = False
        ' Each field follows one pattern. An active filter shows its stored value in black on the
        ' light colour. An inactive one shows a localized prompt on the dark colour. The KeyPress
        ' handler compares the typed text with these same prompts, so changing a prompt here also
        ' affects that handler.
        If NAV_Filter.TMF_AllegianceActive = True Then
            Value_TMF_Allegiance.Text = NAV_Filter.TMF_AllegianceValue
            Value_TMF_Allegiance.BackColor = VELRELIN_Color
            Value_TMF_Allegiance.ForeColor = Color.Black
        Else
            Value_TMF_Allegiance.Text = CL_Select & " " & CheckLang("SUPERPOWER")
            Value_TMF_Allegiance.BackColor = VELRELIN_Color_Dark
            Value_TMF_Allegiance.ForeColor = VELRELIN_Color
        End If
        If NAV_Filter.TMF_EconomyActive = True Then
            Value_TMF_Economy.Text = NAV_Filter.TMF_EconomyValue
            Value_TMF_Economy.BackColor = VELRELIN_Color
            Value_TMF_Economy.ForeColor = Color.Black
        Else
            Value_TMF_Economy.Text = CL_Select & " " & CL_Type
            Value_TMF_Economy.BackColor = VELRELIN_Color_Dark
            Value_TMF_Economy.ForeColor = VELRELIN_Color
        End If

        If NAV_Filter.TMF_FactionActive = True Then
            Value_TMF_FactionName.Text = NAV_Filter.TMF_FactionValue
            Value_TMF_FactionName.BackColor = VELRELIN_Color
            Value_TMF_FactionName.ForeColor = Color.Black
        Else
            Value_TMF_FactionName.Text = CheckLang("ENTER NAME")
            Value_TMF_FactionName.BackColor = VELRELIN_Color_Dark
            Value_TMF_FactionName.ForeColor = VELRELIN_Color
        End If
        If NAV_Filter.TMF_FactionStateActive = True Then
            Value_TMF_FactionState.Text = NAV_Filter.TMF_FactionStateValue
            Value_TMF_FactionState.BackColor = VELRELIN_Color
            Value_TMF_FactionState.ForeColor = Color.Black
        Else
            Value_TMF_FactionState.Text = CL_Select & " " & CheckLang("STATE")
            Value_TMF_FactionState.BackColor = VELRELIN_Color_Dark
            Value_TMF_FactionState.ForeColor = VELRELIN_Color
        End If

        If NAV_Filter.TMF_DistanceLSActive = True Then
            ' The distance is shown with thousands separators: 12500 becomes "12,500" followed by
            ' the light-seconds unit.
            Value_TMF_DistanceLS.Text = Format(NAV_Filter.TMF_DistanceLSValue, "#,##0") & " " & CL_ls
            Value_TMF_DistanceLS.BackColor = VELRELIN_Color
            Value_TMF_DistanceLS.ForeColor = Color.Black
        Else
            Value_TMF_DistanceLS.BackColor = VELRELIN_Color_Dark
            Value_TMF_DistanceLS.ForeColor = VELRELIN_Color
            Value_TMF_DistanceLS.Text = CheckLang("ENTER DISTANCE")
        End If
        If NAV_Filter.TMF_MarketNoteActive = True Then
            Value_TMF_Note.Text = NAV_Filter.TMF_MarketNoteValue
            Value_TMF_Note.BackColor = VELRELIN_Color
            Value_TMF_Note.ForeColor = Color.Black
        Else
            Value_TMF_Note.BackColor = VELRELIN_Color_Dark
            Value_TMF_Note.ForeColor = VELRELIN_Color
            Value_TMF_Note.Text = CheckLang("ENTER NOTE")
        End If
        If NAV_Filter.TMF_LUpdateActive = True Then
            ' TMF_LUpdateValue comes from the timespan list's SelectedIndex. Index 0 is shown as
            ' the "actual" text, 1 uses the singular day word, and any other value uses the
            ' plural. For example, 3 gives "3" plus the plural day word.
            If NAV_Filter.TMF_LUpdateValue = 0 Then
                Value_TMF_Update.Text = CheckLang("ACTUAL")
            ElseIf NAV_Filter.TMF_LUpdateValue = 1 Then
                Value_TMF_Update.Text = NAV_Filter.TMF_LUpdateValue & " " & CL_Day
            Else
                Value_TMF_Update.Text = NAV_Filter.TMF_LUpdateValue & " " & CL_Days
            End If
            Value_TMF_Update.BackColor = VELRELIN_Color
            Value_TMF_Update.ForeColor = Color.Black
        Else
            Value_TMF_Update.BackColor = VELRELIN_Color_Dark
            Value_TMF_Update.ForeColor = VELRELIN_Color
            Value_TMF_Update.Text = CL_Select & " " & CheckLang("TIMESPAN")
        End If

        If NAV_Filter.TMF_ServicesActive = True Then
            Value_TMF_Service.Text = NAV_Filter.TMF_ServicesValue
            Value_TMF_Service.BackColor = VELRELIN_Color
            Value_TMF_Service.ForeColor = Color.Black
        Else
            Value_TMF_Service.BackColor = VELRELIN_Color_Dark
            Value_TMF_Service.ForeColor = VELRELIN_Color
            Value_TMF_Service.Text = CL_Select & " " & CL_Type
        End If
        If NAV_Filter.TMF_StationTypeActive = True Then
            Value_TMF_StationType.Text = NAV_Filter.TMF_StationTypeValue
            Value_TMF_StationType.BackColor = VELRELIN_Color
            Value_TMF_StationType.ForeColor = Color.Black
        Else
            Value_TMF_StationType.BackColor = VELRELIN_Color_Dark
            Value_TMF_StationType.ForeColor = VELRELIN_Color
            Value_TMF_StationType.Text = CL_Select & " " & CL_Type
        End If

        If NAV_Filter.TMF_StarNameActive = True Then
            Value_TMF_StarName.Text = NAV_Filter.TMF_StarNameValue
            Value_TMF_StarName.BackColor = VELRELIN_Color
            Value_TMF_StarName.ForeColor = Color.Black
        Else
            Value_TMF_StarName.BackColor = VELRELIN_Color_Dark
            Value_TMF_StarName.ForeColor = VELRELIN_Color
            Value_TMF_StarName.Text = CheckLang("ENTER NAME")
        End If

        If NAV_Filter.TMF_MarketNameActive = True Then
            Value_TMF_MarketName.Text = NAV_Filter.TMF_MarketNameValue
            Value_TMF_MarketName.BackColor = VELRELIN_Color
            Value_TMF_MarketName.ForeColor = Color.Black
        Else
            Value_TMF_MarketName.BackColor = VELRELIN_Color_Dark
            Value_TMF_MarketName.ForeColor = VELRELIN_Color
            Value_TMF_MarketName.Text = CheckLang("ENTER NAME")
        End If

        ' The four check options have only an on/off state, so SetOption maps each flag straight
        ' to a background colour.
        CBX_TMF_HasHangar.BackColor = SetOption(NAV_Filter.TMF_HasHangarActive)
        CBX_TMF_HasRare.BackColor = SetOption(NAV_Filter.TMF_HasRareActive)
        CBX_TMF_HasNote.BackColor = SetOption(NAV_Filter.TMF_HasNotesActive)
        CBX_TMF_VisitedOnly.BackColor = SetOption(NAV_Filter.TMF_VisitedOnlyActive)

        ' The jump buttons are reset to their normal glyphs first, then switched to other glyphs
        ' at the limits of the multiplier range.
        BTN_TMF_JumpDec_WD3.Text = "t"
        BTN_TMF_JumpInc_WD3.Text = "u"
        ' The increment button changes when one more multiplier step would pass the trade range.
        ' Example: multiplier 2, jump range 15.5 and trade range 40 give 3 × 15.5 = 46.5, which is
        ' greater than 40, so the text becomes "w".
        If (NAV_Filter.TMF_JumpRangeOnlyValue + 1) * CurrentShip.JumpRange > Player.Trade_Range Then
            BTN_TMF_JumpInc_WD3.Text = "w"
        End If
        ' The multiplier's lower limit is 1, so the decrement button changes when the current
        ' value is 1.
        If NAV_Filter.TMF_JumpRangeOnlyValue - 1 < 1 Then
            BTN_TMF_JumpDec_WD3.Text = "v"
        End If
        CBX_TMF_JumpRangeOnly.BackColor = SetOption(NAV_Filter.TMF_JumpRangeOnlyActive)
        Value_TMF_JumpRangeOnly.Text = NAV_Filter.TMF_JumpRangeOnlyValue & "x"
        Value_TMF_JumpRange.Text = Math.Round(CurrentShip.JumpRange, 2) & " " & CL_ly
        Value_TMF_TradeRange.Text = Player.Trade_Range & " " & CL_ly
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Places the shared text box over a label's area, shifted 3 pixels right. The KeyPress handler
    ''' identifies the field being edited by this exact Top and Left + 3, so the offset here and the
    ''' checks there must stay in step.
    ''' </summary>
    Public Sub Show_TMF_Textbox(ctrl As Control)
        TB_FilterMarkets.BringToFront()
        TB_FilterMarkets.Top = ctrl.Top
        TB_FilterMarkets.Left = ctrl.Left + 3
        TB_FilterMarkets.Width = ctrl.Width - 3
        TB_FilterMarkets.BackColor = ctrl.BackColor
        TB_FilterMarkets.ForeColor = ctrl.ForeColor
        TB_FilterMarkets.Visible = True
        ' The whole text is selected so that typing replaces the prompt or old value instead of
        ' adding to it.
        TB_FilterMarkets.SelectAll()
        TB_FilterMarkets.Focus()
    End Sub

    ''' <summary>
    ''' Lines the shared list box up with a label. The selection handler matches most lists by this
    ''' Top and Left, but it matches the faction-state and economy lists by a Top aligned with the
    ''' label's bottom, and this method does not set that Top.
    ''' </summary>
    Public Sub Show_TMF_Listbox(ctrl As Control)
        LB_FilterMarkets.BringToFront()
        LB_FilterMarkets.Top = ctrl.Top
        LB_FilterMarkets.Left = ctrl.Left
        LB_FilterMarkets.Width = ctrl.Width
        LB_FilterMarkets.Visible = True
        LB_FilterMarkets.Focus()
    End Sub
    Private Sub TB_FilterMarket_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_FilterMarkets.KeyPress
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        ' The click sound plays for every key pressed, but filters are only changed when Enter
        ' (code 13) is pressed.
        Play_Click()
        If Asc(e.KeyChar) = 13 Then
            ' The field is found by the text box's position. The market-name, faction-name and
            ' note checks compare only Top, so any two fields that share a Top would both be set
            ' from the same text.
            If TB_FilterMarkets.Top = Value_TMF_MarketName.Top Then
                ' Empty text, or the prompt left unchanged, switches the filter off and clears its
                ' value, rather than filtering for an empty name.
                If TB_FilterMarkets.Text = "" Or TB_FilterMarkets.Text = CheckLang("ENTER NAME") Then
                    NAV_Filter.TMF_MarketNameActive = False
                    NAV_Filter.TMF_MarketNameValue = ""
                Else
                    NAV_Filter.TMF_MarketNameActive = True
                    NAV_Filter.TMF_MarketNameValue = TB_FilterMarkets.Text
                End If
            End If
            If TB_FilterMarkets.Top = Value_TMF_StarName.Top And TB_FilterMarkets.Left = Value_TMF_StarName.Left + 3 Then
                If TB_FilterMarkets.Text = "" Or TB_FilterMarkets.Text = CheckLang("ENTER NAME") Then
                    NAV_Filter.TMF_StarNameActive = False
                    NAV_Filter.TMF_StarNameValue = ""
                Else
                    NAV_Filter.TMF_StarNameActive = True
                    NAV_Filter.TMF_StarNameValue = TB_FilterMarkets.Text
                End If
            End If
            If TB_FilterMarkets.Top = Value_TMF_DistanceLS.Top And TB_FilterMarkets.Left = Value_TMF_DistanceLS.Left + 3 Then
                ' Val reads only the leading number. "1500 ls" gives 1500, "abc" gives 0 and turns
                ' the filter off, and "1,500" gives 1 because Val stops at the comma.
                If Val(TB_FilterMarkets.Text) = 0 Or TB_FilterMarkets.Text = CheckLang("ENTER DISTANCE") Then
                    NAV_Filter.TMF_DistanceLSActive = False
                    NAV_Filter.TMF_DistanceLSValue = 0
                Else
                    NAV_Filter.TMF_DistanceLSActive = True
                    NAV_Filter.TMF_DistanceLSValue = Val(TB_FilterMarkets.Text)
                End If
            End If
            If TB_FilterMarkets.Top = Value_TMF_FactionName.Top Then
                If TB_FilterMarkets.Text = "" Or TB_FilterMarkets.Text = CheckLang("ENTER NAME") Then
                    NAV_Filter.TMF_FactionActive = False
                    NAV_Filter.TMF_FactionValue = ""
                Else
                    NAV_Filter.TMF_FactionActive = True
                    NAV_Filter.TMF_FactionValue = TB_FilterMarkets.Text
                End If
            End If
            If TB_FilterMarkets.Top = Value_TMF_Note.Top Then
                If TB_FilterMarkets.Text = "" Or TB_FilterMarkets.Text = CheckLang("ENTER NOTE") Then
                    NAV_Filter.TMF_MarketNoteActive = False
                    NAV_Filter.TMF_MarketNoteValue = ""
                Else
                    NAV_Filter.TMF_MarketNoteActive = True
                    NAV_Filter.TMF_MarketNoteValue = TB_FilterMarkets.Text
                End If
            End If
            Call Update_Markets()
            ' Marking the Enter key as handled keeps it from being passed on to the text box after
            ' the filter has been applied.
            e.Handled = True
        End If
    End Sub
    Private Sub LB_FilterMarket_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB_FilterMarkets.SelectedIndexChanged
        ' An empty list text, as when the selection is cleared, is ignored, so no filter is
        ' switched on with an empty value.
        If BTN_TradeRange.Text = CL_PleaseWait Or LB_FilterMarkets.Text = "" Then Exit Sub
        Play_Click()
        If LB_FilterMarkets.Top = Value_TMF_StationType.Top And LB_FilterMarkets.Left = Value_TMF_StationType.Left Then
            NAV_Filter.TMF_StationTypeActive = True
            NAV_Filter.TMF_StationTypeValue = LB_FilterMarkets.Text
        End If

        If LB_FilterMarkets.Top = Value_TMF_FactionState.Top + Value_TMF_FactionState.Height - LB_FilterMarkets.Height And
            LB_FilterMarkets.Left = Value_TMF_FactionState.Left Then
            Dim FacSt = LB_FilterMarkets.Text
            ' The list shows faction states in the UI language. The loop finds the row of
            ' Ar_LangUI whose entry for the current language matches the chosen text and stores
            ' that row's column-2 text, so the saved filter does not depend on the UI language. If
            ' no row matches, the text is stored as shown.
            For p = 1 To AzLangUI
                If Ar_LangUI(p, 2 + VELRELIN_LanguageID) = FacSt Then
                    FacSt = Ar_LangUI(p, 2)
                    Exit For
                End If
            Next
            NAV_Filter.TMF_FactionStateActive = True
            NAV_Filter.TMF_FactionStateValue = FacSt
        End If

        If LB_FilterMarkets.Top = Value_TMF_Economy.Top + Value_TMF_Economy.Height - LB_FilterMarkets.Height And
            LB_FilterMarkets.Left = Value_TMF_Economy.Left Then
            NAV_Filter.TMF_EconomyActive = True
            NAV_Filter.TMF_EconomyValue = LB_FilterMarkets.Text
        End If
        If LB_FilterMarkets.Top = Value_TMF_Update.Top And LB_FilterMarkets.Left = Value_TMF_Update.Left Then
            NAV_Filter.TMF_LUpdateActive = True
            ' The index is stored instead of the text, so the timespan list must list its entries
            ' in the order Show_FilterMarkets expects: index 0 for "actual", then one entry per
            ' day count.
            NAV_Filter.TMF_LUpdateValue = LB_FilterMarkets.SelectedIndex
        End If

        ' The services list is matched only by its Top, unlike the station-type and allegiance
        ' lists, which also check Left.
        If LB_FilterMarkets.Top = Value_TMF_Service.Top Then
            NAV_Filter.TMF_ServicesActive = True
            NAV_Filter.TMF_ServicesValue = LB_FilterMarkets.Text
        End If
        If LB_FilterMarkets.Top = Value_TMF_Allegiance.Top And LB_FilterMarkets.Left = Value_TMF_Allegiance.Left Then
            NAV_Filter.TMF_AllegianceActive = True
            NAV_Filter.TMF_AllegianceValue = LB_FilterMarkets.Text
        End If
        Call Update_Markets()
    End Sub

    Public Sub Update_Markets()
        LB_FilterMarkets.Visible = False
        TB_FilterMarkets.Visible = False
        ' The editor overlays are hidden and the standby picture is shown before the filtering
        ' starts.
        PIC_TMF_Standby.Visible = True
        Call IsMarketFilterActive()
        Call Show_FilterMarkets()

        ' MD_RowID is a 1-based row into Ar_FTRMarkets, and 0 means no market is selected. The
        ' market ID in column 1 is saved before filtering because Filter_Markets can remove rows
        ' and move the others.
        Dim FocusMarketID As Integer = 0
        If MD_RowID <> 0 And AzFTRMarkets >= MD_RowID Then
            FocusMarketID = Ar_FTRMarkets(MD_RowID - 1, 1)
        End If
        ' After filtering, the saved ID is looked up again. Example: row 4 (index 3) holds ID 57,
        ' and after filtering ID 57 sits at index 1, so MD_RowID becomes 2. If the market was
        ' filtered out, MD_RowID stays 0 and nothing is selected.
        Call Filter_Markets() 'Delete non matching Market Entries
        If MD_RowID <> 0 Then
            MD_RowID = 0
            For e = 0 To AzFTRMarkets - 1
                If FocusMarketID = Ar_FTRMarkets(e, 1) Then
                    MD_RowID = e + 1 'Try to set ID on System or Reset it on No Match
                    Exit For
                End If
            Next
        End If
        ' The list is redrawn with the new selection, then the changed filter state is saved
        ' through Save_Player_Data.
        Call Show_Markets()
        Call Save_Player_Data()
    End Sub
End Class
