' Handles the clicks on the star-system filter panel of Panel_Navigation. Value controls fill the
' shared LB_FilterSystem list with the choices for one filter, preselect the stored choice and
' show the list beside the clicked control. Clear, checkbox and jump-step controls change
' NAV_Filter and then call Update_Systems to rebuild the results. Each state-changing handler
' works on one of two parallel filter sets: the SSF_ fields when Nav_StarSystems is True and the
' RGF_ fields otherwise, so a new filter needs fields in both sets. Those handlers do nothing
' while BTN_TradeRange shows CL_PleaseWait.
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the shared list with the faction-state names and opens it upward from the clicked
    ''' control. The handler changes no filter state itself and has no busy check; it only prepares
    ''' and shows the list.
    ''' </summary>
    Private Sub Value_SSF_Factionstate_Click(sender As Object, e As EventArgs) Handles Value_SSF_FactionState.Click

        ' The same list box serves every filter, so without this clear the items of the filter
        ' opened before would remain mixed in.
        LB_FilterSystem.Items.Clear()
        ' With Sorted on, each Add inserts in alphabetical order, so the order of the Add calls
        ' below does not decide the display order.
        LB_FilterSystem.Sorted = True

        LB_FilterSystem.Items.Add(CL_None)
        LB_FilterSystem.Items.Add(CL_Boom)
        LB_FilterSystem.Items.Add(CL_Outbreak)
        LB_FilterSystem.Items.Add(CL_Lockdown)
        LB_FilterSystem.Items.Add(CL_CivilUnrest)
        LB_FilterSystem.Items.Add(CL_War)
        LB_FilterSystem.Items.Add(CL_CivilWar)
        LB_FilterSystem.Items.Add(CL_Election)
        LB_FilterSystem.Items.Add(CL_Retreat)
        LB_FilterSystem.Items.Add(CL_Famine)
        LB_FilterSystem.Items.Add(CL_Bust)
        LB_FilterSystem.Items.Add(CL_Investment)
        LB_FilterSystem.Items.Add(CL_Expansion)

        ' The list is sized to fit all its items before the upward placement further down, which
        ' relies on this height.
        LB_FilterSystem.Height = LB_FilterSystem.PreferredHeight

        ' Setting Text on a ListBox selects the item whose text matches, which raises
        ' SelectedIndexChanged. Detaching the handler first keeps the preset from acting like a
        ' new user choice.
        RemoveHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged
        ' Only an active filter preselects an item; for an inactive one nothing stays selected,
        ' because the list was just cleared.
        If Nav_StarSystems = True Then
            If NAV_Filter.SSF_FactionStateActive = True Then
                LB_FilterSystem.Text = NAV_Filter.SSF_FactionStateValue
            End If
        Else
            If NAV_Filter.RGF_FactionStateActive = True Then
                LB_FilterSystem.Text = NAV_Filter.RGF_FactionStateValue
            End If
        End If
        ' This must stay paired with the RemoveHandler above. Dropping it leaves selections
        ' without effect, and adding it without the removal runs the handler twice per selection.
        AddHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged

        Show_SSF_Listbox(sender)
        ' Lines up the list's bottom edge with the control's bottom edge so that it opens upward.
        ' Example: a control with Top 40 and Height 20 and a list 200 high gives Top = 40 + 20 -
        ' 200 = -140.
        LB_FilterSystem.Top = Value_SSF_FactionState.Top + Value_SSF_FactionState.Height - LB_FilterSystem.Height
        ' When the list would start above the client area, it is shortened to the space that is
        ' available. With the numbers above, Height becomes 60 and Top becomes 0.
        If LB_FilterSystem.Top < 0 Then
            LB_FilterSystem.Height = Value_SSF_FactionState.Top + Value_SSF_FactionState.Height
            LB_FilterSystem.Top = Value_SSF_FactionState.Top + Value_SSF_FactionState.Height - LB_FilterSystem.Height
        End If

    End Sub

    ''' <summary>
    ''' Removes the faction-state filter from the current set. The flag is switched off, the stored
    ''' value is emptied and the results are rebuilt.
    ''' </summary>
    Private Sub Clear_SSF_Factionstate_WD0_Click(sender As Object, e As EventArgs) Handles Clear_SSF_FactionState_WD0.Click
        ' The click is ignored while the trade-range button shows CL_PleaseWait, the same guard
        ' used by every state-changing handler in this class.
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_FactionStateActive = False
                NAV_Filter.SSF_FactionStateValue = ""
            Else
                NAV_Filter.RGF_FactionStateActive = False
                NAV_Filter.RGF_FactionStateValue = ""
            End If
            ' Runs only after both the flag and the value are reset, so the rebuilt results
            ' already leave out this filter.
            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' The economy choices come from a loaded table, not from constants: column 2 of rows 0 through
    ''' AzEconomy - 1 of Ar_DBEconomy. When AzEconomy is 0 the loop does not run and the list stays
    ''' empty.
    ''' </summary>
    Private Sub Value_SSF_Economy_Click(sender As Object, e As EventArgs) Handles Value_SSF_Economy.Click

        LB_FilterSystem.Items.Clear()
        LB_FilterSystem.Sorted = True

        For i = 0 To AzEconomy - 1
            LB_FilterSystem.Items.Add(Ar_DBEconomy(i, 2))
        Next

        LB_FilterSystem.Height = LB_FilterSystem.PreferredHeight

        RemoveHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged
        If Nav_StarSystems = True Then
            If NAV_Filter.SSF_EconomyActive = True Then
                LB_FilterSystem.Text = NAV_Filter.SSF_EconomyValue
            End If
        Else
            If NAV_Filter.RGF_EconomyActive = True Then
                LB_FilterSystem.Text = NAV_Filter.RGF_EconomyValue
            End If
        End If
        AddHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged
        Show_SSF_Listbox(sender)
        ' Uses the same upward placement as the faction-state list, but without the shortening
        ' step.
        LB_FilterSystem.Top = Value_SSF_Economy.Top + Value_SSF_Economy.Height - LB_FilterSystem.Height

    End Sub

    ''' <summary>
    ''' Removes the economy filter from whichever set Nav_StarSystems selects, then rebuilds the
    ''' results.
    ''' </summary>
    Private Sub Clear_SSF_Economy_WD0_Click(sender As Object, e As EventArgs) Handles Clear_SSF_Economy_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_EconomyActive = False
                NAV_Filter.SSF_EconomyValue = ""
            Else
                NAV_Filter.RGF_EconomyActive = False
                NAV_Filter.RGF_EconomyValue = ""
            End If

            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' The government choices are fixed constants. Sorting places CL_None among them according to
    ''' its text, not at the top.
    ''' </summary>
    Private Sub Value_SSF_Government_Click(sender As Object, e As EventArgs) Handles Value_SSF_Government.Click

        LB_FilterSystem.Items.Clear()
        LB_FilterSystem.Sorted = True

        LB_FilterSystem.Items.Add(CL_Anarchy)
        LB_FilterSystem.Items.Add(CL_GOV_Colony)
        LB_FilterSystem.Items.Add(CL_GOV_Communism)
        LB_FilterSystem.Items.Add(CL_GOV_Confederacy)
        LB_FilterSystem.Items.Add(CL_GOV_Cooperation)
        LB_FilterSystem.Items.Add(CL_GOV_Corporate)
        LB_FilterSystem.Items.Add(CL_GOV_Democracy)
        LB_FilterSystem.Items.Add(CL_GOV_DetentionCenter)
        LB_FilterSystem.Items.Add(CL_GOV_Dictatorship)
        LB_FilterSystem.Items.Add(CL_GOV_Feudal)
        LB_FilterSystem.Items.Add(CL_GOV_Imperial)
        LB_FilterSystem.Items.Add(CL_None)
        LB_FilterSystem.Items.Add(CL_GOV_PrisonColony)
        LB_FilterSystem.Items.Add(CL_GOV_Theocracy)

        LB_FilterSystem.Height = LB_FilterSystem.PreferredHeight

        RemoveHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged
        If Nav_StarSystems = True Then
            If NAV_Filter.SSF_GovernmentActive = True Then
                LB_FilterSystem.Text = NAV_Filter.SSF_GovernmentValue
            End If
        Else
            If NAV_Filter.RGF_GovernmentActive = True Then
                LB_FilterSystem.Text = NAV_Filter.RGF_GovernmentValue
            End If
        End If
        AddHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged

        ' Top is not changed after Show_SSF_Listbox here, unlike for the faction-state, economy,
        ' location and service lists.
        Show_SSF_Listbox(sender)

    End Sub

    ''' <summary>
    ''' Turns off and empties the government filter of the current set before the results are
    ''' rebuilt.
    ''' </summary>
    Private Sub Clear_SSF_Government_WD0_Click(sender As Object, e As EventArgs) Handles Clear_SSF_Government_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_GovernmentActive = False
                NAV_Filter.SSF_GovernmentValue = ""
            Else
                NAV_Filter.RGF_GovernmentActive = False
                NAV_Filter.RGF_GovernmentValue = ""
            End If
            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' The security levels are added unsorted, so they keep the order of the Add calls, from
    ''' CL_Unknown up to CL_High.
    ''' </summary>
    Private Sub Value_SSF_Security_Click(sender As Object, e As EventArgs) Handles Value_SSF_Security.Click

        LB_FilterSystem.Items.Clear()
        ' Sorted is set on each opening because the list opened before may have left it True.
        LB_FilterSystem.Sorted = False

        LB_FilterSystem.Items.Add(CL_Unknown)
        LB_FilterSystem.Items.Add(CL_Lawless)
        LB_FilterSystem.Items.Add(CL_Anarchy)
        LB_FilterSystem.Items.Add(CL_Low)
        LB_FilterSystem.Items.Add(CL_Med)
        LB_FilterSystem.Items.Add(CL_High)

        LB_FilterSystem.Height = LB_FilterSystem.PreferredHeight

        RemoveHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged
        If Nav_StarSystems = True Then
            If NAV_Filter.SSF_SecurityActive = True Then
                ' The stored security value goes through CheckLang before it is matched against
                ' the list text. The other filters use their stored value as it is.
                LB_FilterSystem.Text = CheckLang(NAV_Filter.SSF_SecurityValue)
            End If
        Else
            If NAV_Filter.RGF_SecurityActive = True Then
                LB_FilterSystem.Text = CheckLang(NAV_Filter.RGF_SecurityValue)
            End If
        End If
        AddHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged

        Show_SSF_Listbox(sender)

    End Sub

    ''' <summary>
    ''' Clears the security flag and value of the current set, then rebuilds the results.
    ''' </summary>
    Private Sub Clear_SSF_Security_WD0_Click(sender As Object, e As EventArgs) Handles Clear_SSF_Security_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_SecurityActive = False
                NAV_Filter.SSF_SecurityValue = ""
            Else
                NAV_Filter.RGF_SecurityActive = False
                NAV_Filter.RGF_SecurityValue = ""
            End If
            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' The allegiance names are column 2 of Ar_DBAllegiance, rows 1 through AzAllegiance, so row 0
    ''' is not read. When AzAllegiance is 0 the list stays empty.
    ''' </summary>
    Private Sub Value_SSF_Allegiance_Click(sender As Object, e As EventArgs) Handles Value_SSF_Allegiance.Click

        LB_FilterSystem.Items.Clear()
        LB_FilterSystem.Sorted = True

        For i = 1 To AzAllegiance
            LB_FilterSystem.Items.Add(Ar_DBAllegiance(i, 2))
        Next

        LB_FilterSystem.Height = LB_FilterSystem.PreferredHeight

        RemoveHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged
        If Nav_StarSystems = True Then
            If NAV_Filter.SSF_AllegianceActive = True Then
                LB_FilterSystem.Text = NAV_Filter.SSF_AllegianceValue
            End If
        Else
            If NAV_Filter.RGF_AllegianceActive = True Then
                LB_FilterSystem.Text = NAV_Filter.RGF_AllegianceValue
            End If
        End If
        AddHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged

        Show_SSF_Listbox(sender)


    End Sub

    ''' <summary>
    ''' Clears the allegiance filter of the current set and rebuilds the results.
    ''' </summary>
    Private Sub Clear_SSF_Allegiance_WD0_Click(sender As Object, e As EventArgs) Handles Clear_SSF_Allegiance_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_AllegianceActive = False
                NAV_Filter.SSF_AllegianceValue = ""
            Else
                NAV_Filter.RGF_AllegianceActive = False
                NAV_Filter.RGF_AllegianceValue = ""
            End If
            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' The location types mix fixed text, CheckLang results and column 2 of Ar_DBType rows 13 to
    ''' 17, and sorting orders them by their final text. A stored value is preselected only if some
    ''' item's text matches it.
    ''' </summary>
    Private Sub Value_SSF_InnerSystemLocs_Click(sender As Object, e As EventArgs) Handles Value_SSF_InnerSystemLocs.Click

        LB_FilterSystem.Items.Clear()
        LB_FilterSystem.Sorted = True
        LB_FilterSystem.Items.Add(CL_None)
        LB_FilterSystem.Items.Add("CORIOLIS")
        LB_FilterSystem.Items.Add("OCELLUS")
        LB_FilterSystem.Items.Add("ORBIS")
        LB_FilterSystem.Items.Add(CheckLang("OUTPOST"))
        LB_FilterSystem.Items.Add(Ar_DBType(13, 2))
        LB_FilterSystem.Items.Add(Ar_DBType(14, 2))
        LB_FilterSystem.Items.Add(Ar_DBType(15, 2))
        LB_FilterSystem.Items.Add(Ar_DBType(16, 2))
        LB_FilterSystem.Items.Add(Ar_DBType(17, 2))
        LB_FilterSystem.Items.Add(CheckLang("STORED LOCATION"))

        LB_FilterSystem.Height = LB_FilterSystem.PreferredHeight

        RemoveHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged
        If Nav_StarSystems = True Then
            If NAV_Filter.SSF_InnerSystemLocsActive = True Then
                LB_FilterSystem.Text = NAV_Filter.SSF_InnerSystemLocsValue
            End If
        Else
            If NAV_Filter.RGF_InnerSystemLocsActive = True Then
                LB_FilterSystem.Text = NAV_Filter.RGF_InnerSystemLocsValue
            End If
        End If
        AddHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged

        Show_SSF_Listbox(sender)
        ' Uses the same upward placement and shortening as the faction-state list, measured from
        ' this control.
        LB_FilterSystem.Top = Value_SSF_InnerSystemLocs.Top + Value_SSF_InnerSystemLocs.Height - LB_FilterSystem.Height
        If LB_FilterSystem.Top < 0 Then
            LB_FilterSystem.Height = Value_SSF_InnerSystemLocs.Top + Value_SSF_InnerSystemLocs.Height
            LB_FilterSystem.Top = Value_SSF_InnerSystemLocs.Top + Value_SSF_InnerSystemLocs.Height - LB_FilterSystem.Height
        End If


    End Sub

    ''' <summary>
    ''' Clears the inner-location filter of the current set and rebuilds the results.
    ''' </summary>
    Private Sub Clear_SSF_InnerSystemLocs_WD0_Click(sender As Object, e As EventArgs) Handles Clear_SSF_InnerSystemLocs_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_InnerSystemLocsActive = False
                NAV_Filter.SSF_InnerSystemLocsValue = ""
            Else
                NAV_Filter.RGF_InnerSystemLocsActive = False
                NAV_Filter.RGF_InnerSystemLocsValue = ""
            End If
            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' The services are added unsorted, so they appear in the order of the Add calls below.
    ''' </summary>
    Private Sub Value_SSF_Services_Click(sender As Object, e As EventArgs) Handles Value_SSF_Services.Click

        LB_FilterSystem.Items.Clear()
        LB_FilterSystem.Sorted = False

        LB_FilterSystem.Items.Add(CL_Refuel)
        LB_FilterSystem.Items.Add(CL_Repair)
        LB_FilterSystem.Items.Add(CL_Rearm)
        LB_FilterSystem.Items.Add(CL_Outfit)
        LB_FilterSystem.Items.Add(CL_Shipyard)
        LB_FilterSystem.Items.Add(CL_BMarket)
        LB_FilterSystem.Items.Add(CL_Broker)
        LB_FilterSystem.Items.Add(CL_MatBroker)
        LB_FilterSystem.Items.Add(CL_TechBroker)

        LB_FilterSystem.Height = LB_FilterSystem.PreferredHeight

        RemoveHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged
        If Nav_StarSystems = True Then
            If NAV_Filter.SSF_ServicesActive = True Then
                LB_FilterSystem.Text = NAV_Filter.SSF_ServicesValue
            End If
        Else
            If NAV_Filter.RGF_ServicesActive = True Then
                LB_FilterSystem.Text = NAV_Filter.RGF_ServicesValue
            End If
        End If
        AddHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged
        Show_SSF_Listbox(sender)
        ' Opens upward from the services control, without the shortening step.
        LB_FilterSystem.Top = Value_SSF_Services.Top + Value_SSF_Services.Height - LB_FilterSystem.Height

    End Sub

    ''' <summary>
    ''' Clears the services filter of the current set and rebuilds the results.
    ''' </summary>
    Private Sub Clear_SSF_Services_WD0_Click(sender As Object, e As EventArgs) Handles Clear_SSF_Services_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_ServicesActive = False
                NAV_Filter.SSF_ServicesValue = ""
            Else
                NAV_Filter.RGF_ServicesActive = False
                NAV_Filter.RGF_ServicesValue = ""
            End If
            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' Each click flips the landables flag, so a second click restores the earlier state. The text
    ''' control next to the checkbox is wired to the same handler.
    ''' </summary>
    Private Sub CBX_SSF_HasLandables_Click(sender As Object, e As EventArgs) Handles CBX_SSF_HasLandables.Click, TXT_SSF_HasLandables.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_HasLandablesActive = Not NAV_Filter.SSF_HasLandablesActive
            Else
                NAV_Filter.RGF_HasLandablesActive = Not NAV_Filter.RGF_HasLandablesActive
            End If
            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' Flips the explored flag of the current set. Both the checkbox and its text control trigger
    ''' it.
    ''' </summary>
    Private Sub CBX_SSF_HasExplored_Click(sender As Object, e As EventArgs) Handles CBX_SSF_HasExplored.Click, TXT_SSF_HasExplored.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_HasExploredActive = Not NAV_Filter.SSF_HasExploredActive
            Else
                NAV_Filter.RGF_HasExploredActive = Not NAV_Filter.RGF_HasExploredActive
            End If
            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' Flips the notes flag of the current set, then rebuilds the results.
    ''' </summary>
    Private Sub CBX_SSF_HasNotes_Click(sender As Object, e As EventArgs) Handles CBX_SSF_HasNotes.Click, TXT_SSF_HasNotes.Click

        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_HasNotesActive = Not NAV_Filter.SSF_HasNotesActive
            Else
                NAV_Filter.RGF_HasNotesActive = Not NAV_Filter.RGF_HasNotesActive
            End If
            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' Flips the populated-only flag of the current set. Both the checkbox and its text control
    ''' trigger it.
    ''' </summary>
    Private Sub CBX_SSF_PopulatedOnly_Click(sender As Object, e As EventArgs) Handles CBX_SSF_PopulatedOnly.Click, TXT_SSF_PopulatedOnly.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_PopulatedOnlyActive = Not NAV_Filter.SSF_PopulatedOnlyActive
            Else
                NAV_Filter.RGF_PopulatedOnlyActive = Not NAV_Filter.RGF_PopulatedOnlyActive
            End If
            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' Flips the scoopable-only flag of the current set, then rebuilds the results.
    ''' </summary>
    Private Sub CBX_SSF_ScoopableOnly_Click(sender As Object, e As EventArgs) Handles CBX_SSF_ScoopableOnly.Click, TXT_SSF_ScoopableOnly.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_ScoopableOnlyActive = Not NAV_Filter.SSF_ScoopableOnlyActive
            Else
                NAV_Filter.RGF_ScoopableOnlyActive = Not NAV_Filter.RGF_ScoopableOnlyActive
            End If
            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' Flips the unregistered flag of the current set. Both the checkbox and its text control
    ''' trigger it.
    ''' </summary>
    Private Sub CBX_SSF_HasUnregistered_Click(sender As Object, e As EventArgs) Handles CBX_SSF_HasUnregistered.Click, TXT_SSF_HasUnregistered.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_HasUnregisteredActive = Not NAV_Filter.SSF_HasUnregisteredActive
            Else
                NAV_Filter.RGF_HasUnregisteredActive = Not NAV_Filter.RGF_HasUnregisteredActive
            End If
            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the neighbouring toggles, this one is wired to the checkbox only and not to a text
    ''' control.
    ''' </summary>
    Private Sub CBX_SSF_HasRegistered_Click(sender As Object, e As EventArgs) Handles CBX_SSF_HasRegistered.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_HasRegisteredActive = Not NAV_Filter.SSF_HasRegisteredActive
            Else
                NAV_Filter.RGF_HasRegisteredActive = Not NAV_Filter.RGF_HasRegisteredActive
            End If
            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' Switches the jump-count limit on or off. The stored count is left as it is and is changed
    ''' only by the two step buttons below.
    ''' </summary>
    Private Sub CBX_SSF_JumpRangeOnly_Click(sender As Object, e As EventArgs) Handles CBX_SSF_JumpRangeOnly.Click, TXT_SSF_JumpRangeOnly.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            If Nav_StarSystems = True Then
                NAV_Filter.SSF_JumpRangeOnlyActive = Not NAV_Filter.SSF_JumpRangeOnlyActive
            Else
                NAV_Filter.RGF_JumpRangeOnlyActive = Not NAV_Filter.RGF_JumpRangeOnlyActive
            End If
            Update_Systems()
        End If
    End Sub

    ''' <summary>
    ''' Lowers the jump count by one, never below 1. Nothing happens unless the jump filter of the
    ''' current set is active.
    ''' </summary>
    Private Sub TXT_SSF_JumpDec_WD3_Click(sender As Object, e As EventArgs) Handles BTN_SSF_JumpDec_WD3.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then

            If Nav_StarSystems = True Then
                If NAV_Filter.SSF_JumpRangeOnlyActive = True Then
                    ' In this branch the click sound plays whenever the filter is active, even
                    ' when the count is already 1 and stays unchanged. The RGF branch plays it
                    ' only on an actual step.
                    Play_Click()
                    ' Example: a count of 2 passes (2 - 1 = 1 >= 1) and becomes 1. At 1 the test
                    ' (0 >= 1) fails and nothing changes.
                    If NAV_Filter.SSF_JumpRangeOnlyValue - 1 >= 1 Then
                        NAV_Filter.SSF_JumpRangeOnlyValue -= 1
                        ' The display shows the count followed by "x", so a count of 3 reads "3x".
                        Value_SSF_JumpRangeOnly.Text = CStr(NAV_Filter.SSF_JumpRangeOnlyValue) + "x"
                        ' After each successful step down, the increment button's text is set to
                        ' character code 117.
                        BTN_SSF_JumpInc_WD3.Text = ChrW(117)
                        ' After a step to 1 the next step would fall below 1, so the decrement
                        ' button's text is switched to character code 118.
                        If NAV_Filter.SSF_JumpRangeOnlyValue - 1 < 1 Then
                            BTN_SSF_JumpDec_WD3.Text = ChrW(118)
                        End If
                        Update_Systems()
                    End If
                End If
            Else
                If NAV_Filter.RGF_JumpRangeOnlyActive = True Then
                    ' This is the same floor of 1, applied to the RGF count.
                    If NAV_Filter.RGF_JumpRangeOnlyValue - 1 >= 1 Then
                        Play_Click()
                        NAV_Filter.RGF_JumpRangeOnlyValue -= 1
                        Value_SSF_JumpRangeOnly.Text = CStr(NAV_Filter.RGF_JumpRangeOnlyValue) + "x"
                        BTN_SSF_JumpInc_WD3.Text = ChrW(117)
                        If NAV_Filter.RGF_JumpRangeOnlyValue - 1 < 1 Then
                            BTN_SSF_JumpDec_WD3.Text = ChrW(118)
                        End If
                        Update_Systems()
                    End If
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Raises the jump count only while count × CurrentShip.JumpRange stays within range. The range
    ''' is Player.Trade_Range for star systems and Player.Region_Range otherwise.
    ''' </summary>
    Private Sub TXT_SSF_JumpInc_WD3_Click(sender As Object, e As EventArgs) Handles BTN_SSF_JumpInc_WD3.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            If Nav_StarSystems = True Then
                If NAV_Filter.SSF_JumpRangeOnlyActive = True Then
                    ' Example: with JumpRange 10, Trade_Range 35 and a count of 2, 3 × 10 = 30 <=
                    ' 35, so the count becomes 3. The check below then gives 4 × 10 = 40 > 35 and
                    ' switches the increment button's text.
                    If (NAV_Filter.SSF_JumpRangeOnlyValue + 1) * CurrentShip.JumpRange <= Player.Trade_Range Then
                        Play_Click()
                        NAV_Filter.SSF_JumpRangeOnlyValue += 1
                        Value_SSF_JumpRangeOnly.Text = CStr(NAV_Filter.SSF_JumpRangeOnlyValue) + "x"
                        ' After each successful step up, the decrement button's text is set to
                        ' character code 116.
                        BTN_SSF_JumpDec_WD3.Text = ChrW(116)
                        ' This runs the test for the next step in advance, so the increment
                        ' button's text changes to character code 119 as soon as one more step
                        ' would exceed the range.
                        If (NAV_Filter.SSF_JumpRangeOnlyValue + 1) * CurrentShip.JumpRange > Player.Trade_Range Then
                            BTN_SSF_JumpInc_WD3.Text = ChrW(119)
                        End If
                        Update_Systems()
                    End If
                End If
            Else
                If NAV_Filter.RGF_JumpRangeOnlyActive = True Then
                    ' This is the same bound as above, checked against Player.Region_Range for the
                    ' RGF count.
                    If (NAV_Filter.RGF_JumpRangeOnlyValue + 1) * CurrentShip.JumpRange <= Player.Region_Range Then
                        Play_Click()
                        NAV_Filter.RGF_JumpRangeOnlyValue += 1
                        Value_SSF_JumpRangeOnly.Text = CStr(NAV_Filter.RGF_JumpRangeOnlyValue) + "x"
                        BTN_SSF_JumpDec_WD3.Text = ChrW(116)
                        ' The increment button's text switches once the next RGF step would pass
                        ' Player.Region_Range.
                        If (NAV_Filter.RGF_JumpRangeOnlyValue + 1) * CurrentShip.JumpRange > Player.Region_Range Then
                            BTN_SSF_JumpInc_WD3.Text = ChrW(119)
                        End If
                        Update_Systems()
                    End If
                End If

            End If
        End If
    End Sub

End Class
