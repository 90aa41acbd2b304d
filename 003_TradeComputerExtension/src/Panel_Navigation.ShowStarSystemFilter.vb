' Refreshes the filter editor on the navigation form so each value label and option box reflects
' the current NAV_Filter settings. Nav_StarSystems picks which set to show: the SSF_* settings or
' the RGF_* settings. Both sets are written into the same Value_SSF_*, CBX_SSF_* and BTN_SSF_*
' controls, so only one set is visible at a time. Show_SSF_Textbox and Show_SSF_Listbox lay a
' single shared edit box or list box over a chosen control. Show_FilterStarSystems hides both of
' them again at its start, so calling it ends any open edit.
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Sub Show_FilterStarSystems()

        ' Hiding the shared overlays first means a refresh never leaves an edit box or list from
        ' an earlier Show_SSF_Textbox or Show_SSF_Listbox call covering the labels that are about
        ' to be rewritten.
        TB_FilterSystem.Visible = False
        LB_FilterSystem.Visible = False

        ' When this is False, the RGF_* branch below fills the same controls. A label shows
        ' whichever set was chosen on the most recent call.
        If Nav_StarSystems Then

            ' ALLEGIANCE
            If NAV_Filter.SSF_AllegianceActive Then
                ' An active filter is shown highlighted, with black text on VELRELIN_Color. An unset
                ' one is shown inverted, with VELRELIN_Color text on VELRELIN_Color_Dark and a prompt in
                ' place of a value.
                Value_SSF_Allegiance.Text = NAV_Filter.SSF_AllegianceValue
                ' An active label always gets both colors set, so its look never depends on what
                ' the previous call left behind.
                Value_SSF_Allegiance.BackColor = VELRELIN_Color
                Value_SSF_Allegiance.ForeColor = Color.Black
            Else
                ' The inactive prompt is CL_Select followed by a word passed through CheckLang.
                ' Economy, government, inner system locations and services use CL_Type as that
                ' word instead.
                Value_SSF_Allegiance.Text = CL_Select + " " + CheckLang("SUPERPOWER")
                Value_SSF_Allegiance.BackColor = VELRELIN_Color_Dark
                Value_SSF_Allegiance.ForeColor = VELRELIN_Color
            End If

            ' ECONOMY
            If NAV_Filter.SSF_EconomyActive Then
                Value_SSF_Economy.Text = NAV_Filter.SSF_EconomyValue
                Value_SSF_Economy.BackColor = VELRELIN_Color
                Value_SSF_Economy.ForeColor = Color.Black
            Else
                Value_SSF_Economy.Text = CL_Select + " " + CL_Type
                Value_SSF_Economy.BackColor = VELRELIN_Color_Dark
                Value_SSF_Economy.ForeColor = VELRELIN_Color
            End If

            ' FACTION
            If NAV_Filter.SSF_FactionActive Then
                Value_SSF_Faction.Text = NAV_Filter.SSF_FactionValue
                Value_SSF_Faction.BackColor = VELRELIN_Color
                Value_SSF_Faction.ForeColor = Color.Black
            Else
                ' Faction uses an "ENTER NAME" prompt rather than the CL_Select form, as do star
                ' name and star note with their own words.
                Value_SSF_Faction.Text = CheckLang("ENTER NAME")
                Value_SSF_Faction.BackColor = VELRELIN_Color_Dark
                Value_SSF_Faction.ForeColor = VELRELIN_Color
            End If

            ' FACTION STATE
            If NAV_Filter.SSF_FactionStateActive Then
                ' Faction state, government and security values are passed through CheckLang
                ' before display. Allegiance, economy, faction and the other values are shown
                ' exactly as stored in NAV_Filter.
                Value_SSF_FactionState.Text = CheckLang(NAV_Filter.SSF_FactionStateValue)
                Value_SSF_FactionState.BackColor = VELRELIN_Color
                Value_SSF_FactionState.ForeColor = Color.Black
            Else
                Value_SSF_FactionState.Text = CL_Select + " " + CheckLang("STATE")
                Value_SSF_FactionState.BackColor = VELRELIN_Color_Dark
                Value_SSF_FactionState.ForeColor = VELRELIN_Color
            End If

            ' GOVERNMENT
            If NAV_Filter.SSF_GovernmentActive Then
                Value_SSF_Government.Text = CheckLang(NAV_Filter.SSF_GovernmentValue)
                Value_SSF_Government.BackColor = VELRELIN_Color
                Value_SSF_Government.ForeColor = Color.Black
            Else
                Value_SSF_Government.BackColor = VELRELIN_Color_Dark
                Value_SSF_Government.ForeColor = VELRELIN_Color
                Value_SSF_Government.Text = CL_Select + " " + CL_Type
            End If

            ' INNER SYSTEM LOCATIONS
            If NAV_Filter.SSF_InnerSystemLocsActive Then
                Value_SSF_InnerSystemLocs.Text = NAV_Filter.SSF_InnerSystemLocsValue
                Value_SSF_InnerSystemLocs.BackColor = VELRELIN_Color
                Value_SSF_InnerSystemLocs.ForeColor = Color.Black
            Else
                Value_SSF_InnerSystemLocs.BackColor = VELRELIN_Color_Dark
                Value_SSF_InnerSystemLocs.ForeColor = VELRELIN_Color
                Value_SSF_InnerSystemLocs.Text = CL_Select + " " + CL_Type
            End If

            ' STAR NOTE
            If NAV_Filter.SSF_StarNoteActive Then
                Value_SSF_StarNote.Text = NAV_Filter.SSF_StarNoteValue
                Value_SSF_StarNote.BackColor = VELRELIN_Color
                Value_SSF_StarNote.ForeColor = Color.Black
            Else
                Value_SSF_StarNote.BackColor = VELRELIN_Color_Dark
                Value_SSF_StarNote.ForeColor = VELRELIN_Color
                Value_SSF_StarNote.Text = CheckLang("ENTER NOTE")
            End If

            ' SECURITY
            If NAV_Filter.SSF_SecurityActive Then
                Value_SSF_Security.Text = CheckLang(NAV_Filter.SSF_SecurityValue)
                Value_SSF_Security.BackColor = VELRELIN_Color
                Value_SSF_Security.ForeColor = Color.Black
            Else
                Value_SSF_Security.BackColor = VELRELIN_Color_Dark
                Value_SSF_Security.ForeColor = VELRELIN_Color
                ' The inactive security prompt reuses the "STATE" word from faction state, so both
                ' labels read the same when unset.
                Value_SSF_Security.Text = CL_Select + " " + CheckLang("STATE")
            End If

            ' SERVICES
            If NAV_Filter.SSF_ServicesActive Then
                Value_SSF_Services.Text = NAV_Filter.SSF_ServicesValue
                Value_SSF_Services.BackColor = VELRELIN_Color
                Value_SSF_Services.ForeColor = Color.Black
            Else
                Value_SSF_Services.BackColor = VELRELIN_Color_Dark
                Value_SSF_Services.ForeColor = VELRELIN_Color
                Value_SSF_Services.Text = CL_Select + " " + CL_Type
            End If

            ' STAR CLASS
            If NAV_Filter.SSF_StarClassActive Then
                Value_SSF_StarClass.Text = NAV_Filter.SSF_StarClassValue
                Value_SSF_StarClass.BackColor = VELRELIN_Color
                Value_SSF_StarClass.ForeColor = Color.Black
            Else
                Value_SSF_StarClass.BackColor = VELRELIN_Color_Dark
                Value_SSF_StarClass.ForeColor = VELRELIN_Color
                Value_SSF_StarClass.Text = CL_Select + " " + CL_Class
            End If

            ' STAR NAME
            If NAV_Filter.SSF_StarNameActive Then
                Value_SSF_StarName.Text = NAV_Filter.SSF_StarNameValue
                Value_SSF_StarName.BackColor = VELRELIN_Color
                Value_SSF_StarName.ForeColor = Color.Black
            Else
                Value_SSF_StarName.BackColor = VELRELIN_Color_Dark
                Value_SSF_StarName.ForeColor = VELRELIN_Color
                Value_SSF_StarName.Text = CheckLang("ENTER NAME")
            End If

            ' SYSTEM STATE
            If NAV_Filter.SSF_SystemStateActive Then
                ' System state is shown as stored. It does not go through CheckLang the way
                ' faction state does.
                Value_SSF_SystemState.Text = NAV_Filter.SSF_SystemStateValue
                Value_SSF_SystemState.BackColor = VELRELIN_Color
                Value_SSF_SystemState.ForeColor = Color.Black
            Else
                Value_SSF_SystemState.BackColor = VELRELIN_Color_Dark
                Value_SSF_SystemState.ForeColor = VELRELIN_Color
                Value_SSF_SystemState.Text = CL_Select + " " + CheckLang("STATUS")
            End If

            ' HAS EXPLORED DATA
            CBX_SSF_HasExplored.BackColor = SetOption(NAV_Filter.SSF_HasExploredActive)
            ' HAS LANDABLE BODIES
            CBX_SSF_HasLandables.BackColor = SetOption(NAV_Filter.SSF_HasLandablesActive)
            ' HAS NOTES
            CBX_SSF_HasNotes.BackColor = SetOption(NAV_Filter.SSF_HasNotesActive)
            ' HAS POPULATED ONLY
            CBX_SSF_PopulatedOnly.BackColor = SetOption(NAV_Filter.SSF_PopulatedOnlyActive)
            ' HAS UNREGISTERED ONLY
            CBX_SSF_HasUnregistered.BackColor = SetOption(NAV_Filter.SSF_HasUnregisteredActive)
            ' HAS REGISTERED ONLY
            CBX_SSF_HasRegistered.BackColor = SetOption(NAV_Filter.SSF_HasRegisteredActive)
            ' HAS SCOOPABLES ONLY
            CBX_SSF_ScoopableOnly.BackColor = SetOption(NAV_Filter.SSF_ScoopableOnlyActive)
            ' JUMP RANGE ONLY
            CBX_SSF_JumpRangeOnly.BackColor = SetOption(NAV_Filter.SSF_JumpRangeOnlyActive)
            ' The multiplier is shown with an x suffix. For example, a value of 3 reads "3x".
            Value_SSF_JumpRangeOnly.Text = NAV_Filter.SSF_JumpRangeOnlyValue & "x"

            ' Both step buttons are reset to their default captions on every refresh before the
            ' limit checks below. Without this reset, a caption set on an earlier call would stay
            ' even after the limit no longer applies.
            BTN_SSF_JumpDec_WD3.Text = "t"
            BTN_SSF_JumpInc_WD3.Text = "u"

            ' The increase caption changes when one more step would pass the trade range. For
            ' example, with a multiplier of 3, JumpRange 12.5 and Trade_Range 45: (3+1)*12.5 = 50,
            ' which is greater than 45, so the caption becomes "w". With Trade_Range 50 the
            ' product is not greater, so it stays "u".
            If (NAV_Filter.SSF_JumpRangeOnlyValue + 1) * CurrentShip.JumpRange > Player.Trade_Range Then
                BTN_SSF_JumpInc_WD3.Text = "w"
            End If
            ' The decrease caption changes once the multiplier cannot drop below 1. A value of 1
            ' gives 0 < 1, so it becomes "v". A value of 2 gives 1, which is not below 1, so it
            ' stays "t".
            If (NAV_Filter.SSF_JumpRangeOnlyValue - 1) < 1 Then
                BTN_SSF_JumpDec_WD3.Text = "v"
            End If

            ' The jump range is rounded to two decimals here, so 12.3456 shows as "12.35". The
            ' region branch shows JumpRange unrounded.
            Value_SSF_JumpRange.Text = Math.Round(CurrentShip.JumpRange, 2) & " " & CL_ly
            Value_SSF_TradeRange.Text = Player.Trade_Range & " " & CL_ly

        Else

            ' ALLEGIANCE
            If NAV_Filter.RGF_AllegianceActive Then
                ' From here the branch mirrors the star system branch field by field, reading
                ' RGF_* values into the same controls. A change to one branch's display rules
                ' needs the same change in the other to keep the two views consistent.
                Value_SSF_Allegiance.Text = NAV_Filter.RGF_AllegianceValue
                Value_SSF_Allegiance.BackColor = VELRELIN_Color
                Value_SSF_Allegiance.ForeColor = Color.Black
            Else
                Value_SSF_Allegiance.Text = CL_Select + " " + CheckLang("SUPERPOWER")
                Value_SSF_Allegiance.BackColor = VELRELIN_Color_Dark
                Value_SSF_Allegiance.ForeColor = VELRELIN_Color
            End If

            ' ECONOMY
            If NAV_Filter.RGF_EconomyActive Then
                Value_SSF_Economy.Text = NAV_Filter.RGF_EconomyValue
                Value_SSF_Economy.BackColor = VELRELIN_Color
                Value_SSF_Economy.ForeColor = Color.Black
            Else
                Value_SSF_Economy.Text = CL_Select + " " + CL_Type
                Value_SSF_Economy.BackColor = VELRELIN_Color_Dark
                Value_SSF_Economy.ForeColor = VELRELIN_Color
            End If

            ' FACTION
            If NAV_Filter.RGF_FactionActive Then
                Value_SSF_Faction.Text = NAV_Filter.RGF_FactionValue
                Value_SSF_Faction.BackColor = VELRELIN_Color
                Value_SSF_Faction.ForeColor = Color.Black
            Else
                Value_SSF_Faction.Text = CheckLang("ENTER NAME")
                Value_SSF_Faction.BackColor = VELRELIN_Color_Dark
                Value_SSF_Faction.ForeColor = VELRELIN_Color
            End If

            ' FACTION STATE
            If NAV_Filter.RGF_FactionStateActive Then
                ' Faction state, government and security again go through CheckLang. The remaining
                ' values are shown as stored, matching the star system branch.
                Value_SSF_FactionState.Text = CheckLang(NAV_Filter.RGF_FactionStateValue)
                Value_SSF_FactionState.BackColor = VELRELIN_Color
                Value_SSF_FactionState.ForeColor = Color.Black
            Else
                Value_SSF_FactionState.Text = CL_Select + " " + CheckLang("STATE")
                Value_SSF_FactionState.BackColor = VELRELIN_Color_Dark
                Value_SSF_FactionState.ForeColor = VELRELIN_Color
            End If

            ' GOVERNMENT
            If NAV_Filter.RGF_GovernmentActive Then
                Value_SSF_Government.Text = CheckLang(NAV_Filter.RGF_GovernmentValue)
                Value_SSF_Government.BackColor = VELRELIN_Color
                Value_SSF_Government.ForeColor = Color.Black
            Else
                Value_SSF_Government.BackColor = VELRELIN_Color_Dark
                Value_SSF_Government.ForeColor = VELRELIN_Color
                Value_SSF_Government.Text = CL_Select + " " + CL_Type
            End If

            ' INNER SYSTEM LOCATIONS
            If NAV_Filter.RGF_InnerSystemLocsActive Then
                Value_SSF_InnerSystemLocs.Text = NAV_Filter.RGF_InnerSystemLocsValue
                Value_SSF_InnerSystemLocs.BackColor = VELRELIN_Color
                Value_SSF_InnerSystemLocs.ForeColor = Color.Black
            Else
                Value_SSF_InnerSystemLocs.BackColor = VELRELIN_Color_Dark
                Value_SSF_InnerSystemLocs.ForeColor = VELRELIN_Color
                Value_SSF_InnerSystemLocs.Text = CL_Select + " " + CL_Type
            End If

            ' STAR NOTE
            If NAV_Filter.RGF_StarNoteActive Then
                Value_SSF_StarNote.Text = NAV_Filter.RGF_StarNoteValue
                Value_SSF_StarNote.BackColor = VELRELIN_Color
                Value_SSF_StarNote.ForeColor = Color.Black
            Else
                Value_SSF_StarNote.BackColor = VELRELIN_Color_Dark
                Value_SSF_StarNote.ForeColor = VELRELIN_Color
                Value_SSF_StarNote.Text = CheckLang("ENTER NOTE")
            End If

            ' SECURITY
            If NAV_Filter.RGF_SecurityActive Then
                Value_SSF_Security.Text = CheckLang(NAV_Filter.RGF_SecurityValue)
                Value_SSF_Security.BackColor = VELRELIN_Color
                Value_SSF_Security.ForeColor = Color.Black
            Else
                Value_SSF_Security.BackColor = VELRELIN_Color_Dark
                Value_SSF_Security.ForeColor = VELRELIN_Color
                Value_SSF_Security.Text = CL_Select + " " + CheckLang("STATE")
            End If

            ' SERVICES
            If NAV_Filter.RGF_ServicesActive Then
                Value_SSF_Services.Text = NAV_Filter.RGF_ServicesValue
                Value_SSF_Services.BackColor = VELRELIN_Color
                Value_SSF_Services.ForeColor = Color.Black
            Else
                Value_SSF_Services.BackColor = VELRELIN_Color_Dark
                Value_SSF_Services.ForeColor = VELRELIN_Color
                Value_SSF_Services.Text = CL_Select + " " + CL_Type
            End If

            ' STAR CLASS
            If NAV_Filter.RGF_StarClassActive Then
                Value_SSF_StarClass.Text = NAV_Filter.RGF_StarClassValue
                Value_SSF_StarClass.BackColor = VELRELIN_Color
                Value_SSF_StarClass.ForeColor = Color.Black
            Else
                Value_SSF_StarClass.BackColor = VELRELIN_Color_Dark
                Value_SSF_StarClass.ForeColor = VELRELIN_Color
                Value_SSF_StarClass.Text = CL_Select + " " + CL_Class
            End If

            ' STAR NAME
            If NAV_Filter.RGF_StarNameActive Then
                Value_SSF_StarName.Text = NAV_Filter.RGF_StarNameValue
                Value_SSF_StarName.BackColor = VELRELIN_Color
                Value_SSF_StarName.ForeColor = Color.Black
            Else
                Value_SSF_StarName.BackColor = VELRELIN_Color_Dark
                Value_SSF_StarName.ForeColor = VELRELIN_Color
                Value_SSF_StarName.Text = CheckLang("ENTER NAME")
            End If

            ' SYSTEM STATE
            If NAV_Filter.RGF_SystemStateActive Then
                ' As in the star system branch, the system state value is not passed through
                ' CheckLang.
                Value_SSF_SystemState.Text = NAV_Filter.RGF_SystemStateValue
                Value_SSF_SystemState.BackColor = VELRELIN_Color
                Value_SSF_SystemState.ForeColor = Color.Black
            Else
                Value_SSF_SystemState.BackColor = VELRELIN_Color_Dark
                Value_SSF_SystemState.ForeColor = VELRELIN_Color
                Value_SSF_SystemState.Text = CL_Select + " " + CheckLang("STATUS")
            End If

            ' HAS EXPLORED DATA
            CBX_SSF_HasExplored.BackColor = SetOption(NAV_Filter.RGF_HasExploredActive)
            ' HAS LANDABLE BODIES
            CBX_SSF_HasLandables.BackColor = SetOption(NAV_Filter.RGF_HasLandablesActive)
            ' HAS NOTES
            CBX_SSF_HasNotes.BackColor = SetOption(NAV_Filter.RGF_HasNotesActive)
            ' HAS UNREGISTERED ONLY
            CBX_SSF_HasUnregistered.BackColor = SetOption(NAV_Filter.RGF_HasUnregisteredActive)
            ' HAS REGISTERED ONLY
            CBX_SSF_HasRegistered.BackColor = SetOption(NAV_Filter.RGF_HasRegisteredActive)
            ' HAS POPULATED ONLY
            CBX_SSF_PopulatedOnly.BackColor = SetOption(NAV_Filter.RGF_PopulatedOnlyActive)
            ' HAS SCOOPABLES ONLY
            CBX_SSF_ScoopableOnly.BackColor = SetOption(NAV_Filter.RGF_ScoopableOnlyActive)
            ' JUMP RANGE ONLY
            CBX_SSF_JumpRangeOnly.BackColor = SetOption(NAV_Filter.RGF_JumpRangeOnlyActive)
            ' The region multiplier uses the same "x" suffix format, so a value of 2 reads "2x".
            Value_SSF_JumpRangeOnly.Text = NAV_Filter.RGF_JumpRangeOnlyValue & "x"

            ' These captions are reset to their defaults each time for the same reason as in the
            ' star system branch, before the region limit checks may change them.
            BTN_SSF_JumpDec_WD3.Text = "t"
            BTN_SSF_JumpInc_WD3.Text = "u"

            ' This is the same caption rule as the star system view, applied to the region
            ' multiplier and checked against the region range.
            If (NAV_Filter.RGF_JumpRangeOnlyValue + 1) * CurrentShip.JumpRange > Player.Region_Range Then
                BTN_SSF_JumpInc_WD3.Text = "w"
            End If
            ' The lower limit is the same as before. A multiplier of 1 makes 0 < 1 true, so the
            ' decrease caption changes.
            If (NAV_Filter.RGF_JumpRangeOnlyValue - 1) < 1 Then
                BTN_SSF_JumpDec_WD3.Text = "v"
            End If

            ' JumpRange is concatenated without Math.Round here, so every decimal digit the value
            ' carries is shown.
            Value_SSF_JumpRange.Text = CurrentShip.JumpRange & " " & CL_ly
            ' In this view the second range label shows Player.Region_Range rather than
            ' Player.Trade_Range. That matches the value the increase check above compares
            ' against.
            Value_SSF_TradeRange.Text = Player.Region_Range & " " & CL_ly

        End If

        ' DoEvents processes pending window messages, so the rewritten labels repaint before the
        ' caller continues. Any other queued events on this form are also run at this point.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Opens the shared edit box over ctrl so the filter value can be typed in place. Top and Left
    ''' are copied directly, so the box lines up only when it and ctrl share the same parent
    ''' container.
    ''' </summary>
    Sub Show_SSF_Textbox(ctrl As Control)

        TB_FilterSystem.BringToFront()
        TB_FilterSystem.Top = ctrl.Top
        ' The box is shifted 3 pixels right and made 3 pixels narrower, which keeps the right
        ' edges aligned. For a control at Left 100 and Width 200, the box sits at Left 103 with
        ' Width 197.
        TB_FilterSystem.Left = ctrl.Left + 3
        TB_FilterSystem.Width = ctrl.Width - 3
        ' Copying the control's colors lets the edit box keep the active or inactive look that
        ' Show_FilterStarSystems gave the label underneath.
        TB_FilterSystem.BackColor = ctrl.BackColor
        TB_FilterSystem.ForeColor = ctrl.ForeColor
        TB_FilterSystem.Visible = True
        ' All existing text is selected before focusing, so the first keystroke replaces the
        ' label's current value or prompt instead of appending to it.
        TB_FilterSystem.SelectAll()
        TB_FilterSystem.Focus()

    End Sub

    ''' <summary>
    ''' Opens the shared list box over ctrl for choosing a value. Unlike the edit box, it uses the
    ''' control's exact Left and Width and keeps its own colors and height.
    ''' </summary>
    Sub Show_SSF_Listbox(ctrl As Control)

        LB_FilterSystem.BringToFront()
        LB_FilterSystem.Top = ctrl.Top
        LB_FilterSystem.Left = ctrl.Left
        LB_FilterSystem.Width = ctrl.Width
        LB_FilterSystem.Visible = True
        ' The list box takes focus so keyboard selection works at once. It stays visible until a
        ' later Show_FilterStarSystems call hides it.
        LB_FilterSystem.Focus()

    End Sub

End Class
