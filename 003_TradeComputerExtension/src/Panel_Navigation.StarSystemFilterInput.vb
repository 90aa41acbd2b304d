' Lets the user edit the star-system and region filters from the navigation panel. Clicking a
' filter label opens the shared TB_FilterSystem text box or the shared LB_FilterSystem list box,
' preloaded with the current value, and the clear buttons reset one filter. Because one editor
' control serves several filters, the handlers work out which filter is being edited by comparing
' the editor's Top and Left with each value label's position. Every change writes to NAV_Filter,
' using the SSF_ fields when Nav_StarSystems is True and the RGF_ fields otherwise, then re-runs
' Filter_StarSystems or Filter_Region and redraws. Before re-filtering, the handlers note the
' selected row's ID and afterwards look that ID up again, so the selection follows the same system
' or region even if its row number changed.
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

#Region "FUNCTIONS"

#Region "- STARSSYTEM - FILTER"

    ''' <summary>
    ''' Only Enter commits an edit. Any other key just plays the click sound and is passed on to the
    ''' text box unchanged. Nothing happens at all while BTN_TradeRange shows CL_PleaseWait.
    ''' </summary>
    Private Sub TB_FilterSystem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_FilterSystem.KeyPress

        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()

            If Asc(e.KeyChar) = 13 Then
                ' The text box is placed over the label being edited, so its Top identifies the
                ' filter: a Top equal to Value_SSF_StarName.Top means the star name filter is
                ' being edited.
                If TB_FilterSystem.Top = Value_SSF_StarName.Top Then
                    ' An empty box, or one still holding the localized "ENTER NAME" prompt from
                    ' CheckLang, turns the filter off and clears its stored value instead of
                    ' filtering for that text. The comparison is exact, so the prompt with any
                    ' character added is stored as a filter value.
                    If TB_FilterSystem.Text = "" Or TB_FilterSystem.Text = CheckLang("ENTER NAME") Then
                        If Nav_StarSystems Then
                            NAV_Filter.SSF_StarNameActive = False
                            NAV_Filter.SSF_StarNameValue = ""
                        Else
                            NAV_Filter.RGF_StarNameActive = False
                            NAV_Filter.RGF_StarNameValue = ""
                        End If
                    Else
                        If Nav_StarSystems Then
                            NAV_Filter.SSF_StarNameActive = True
                            NAV_Filter.SSF_StarNameValue = TB_FilterSystem.Text
                        Else
                            NAV_Filter.RGF_StarNameActive = True
                            NAV_Filter.RGF_StarNameValue = TB_FilterSystem.Text
                        End If
                    End If
                End If
                ' The faction filter checks for the same "ENTER NAME" prompt as the star name
                ' filter.
                If TB_FilterSystem.Top = Value_SSF_Faction.Top Then
                    If TB_FilterSystem.Text = "" Or TB_FilterSystem.Text = CheckLang("ENTER NAME") Then
                        If Nav_StarSystems Then
                            NAV_Filter.SSF_FactionActive = False
                            NAV_Filter.SSF_FactionValue = ""
                        Else
                            NAV_Filter.RGF_FactionActive = False
                            NAV_Filter.RGF_FactionValue = ""
                        End If
                    Else
                        If Nav_StarSystems Then
                            NAV_Filter.SSF_FactionActive = True
                            NAV_Filter.SSF_FactionValue = TB_FilterSystem.Text
                        Else
                            NAV_Filter.RGF_FactionActive = True
                            NAV_Filter.RGF_FactionValue = TB_FilterSystem.Text
                        End If
                    End If
                End If
                ' The note filter checks for the "ENTER NOTE" prompt instead of "ENTER NAME".
                If TB_FilterSystem.Top = Value_SSF_StarNote.Top Then
                    If TB_FilterSystem.Text = "" Or TB_FilterSystem.Text = CheckLang("ENTER NOTE") Then
                        If Nav_StarSystems Then
                            NAV_Filter.SSF_StarNoteActive = False
                            NAV_Filter.SSF_StarNoteValue = ""
                        Else
                            NAV_Filter.RGF_StarNoteActive = False
                            NAV_Filter.RGF_StarNoteValue = ""
                        End If
                    Else
                        If Nav_StarSystems Then
                            NAV_Filter.SSF_StarNoteActive = True
                            NAV_Filter.SSF_StarNoteValue = TB_FilterSystem.Text
                        Else
                            NAV_Filter.RGF_StarNoteActive = True
                            NAV_Filter.RGF_StarNoteValue = TB_FilterSystem.Text
                        End If
                    End If
                End If

                ' The editor is hidden and PIC_SSF_Standby is shown before re-filtering, and
                ' DoEvents then lets the form repaint that waiting state before Filter_StarSystems
                ' or Filter_Region runs on the UI thread.
                TB_FilterSystem.Visible = False
                PIC_SSF_Standby.Visible = True
                Show_FilterStarSystems()
                Application.DoEvents()

                Dim SS_SystemID As Integer = 0
                If Nav_StarSystems = True Then
                    ' SS_RowID is one-based, and Nothing (0 for an Integer) means no selection.
                    ' The selected row's system ID is therefore at index SS_RowID - 1, column 1 of
                    ' Ar_FTRStarSystems. For example, SS_RowID 3 reads Ar_FTRStarSystems(2, 1).
                    If SS_RowID <> Nothing Then SS_SystemID = Ar_FTRStarSystems(SS_RowID - 1, 1)
                    StarSystemFilterchanged = True ' Toggle Filter - Distances of Systems needs to be recalculated
                    Filter_StarSystems()
                    ' After re-filtering, the rows may have shrunk or moved, so the saved ID is
                    ' searched for in the new Ar_FTRStarSystems. A match at index 4 sets SS_RowID
                    ' to 5, and no match leaves SS_RowID as Nothing, which drops the selection.
                    If SS_RowID <> Nothing Then
                        SS_RowID = Nothing
                        For iz As Long = 0 To AzFTRStarSystems - 1
                            If SS_SystemID = Ar_FTRStarSystems(iz, 1) Then
                                SS_RowID = iz + 1
                                Exit For
                            End If
                        Next iz
                    End If

                    ' Show_StarSystems runs only after SS_RowID has been pointed at the row's new
                    ' position.
                    Show_StarSystems()
                Else
                    Dim RG_Region As Integer = 0
                    ' The same one-based convention applies here: RG_RowID - 1 indexes
                    ' Ar_FTRRegion, whose column 1 holds the ID used to find the row again.
                    If RG_RowID <> Nothing Then RG_Region = Ar_FTRRegion(RG_RowID - 1, 1)
                    Filter_Region()
                    ' In the region path, Show_Region runs before the row is looked up again.
                    ' RG_Select_Row then applies the found row, or Nothing if the entry is no
                    ' longer in the filtered list.
                    Show_Region()
                    If RG_RowID <> Nothing Then
                        RG_RowID = Nothing
                        For iz As Long = 0 To AzFTRRegion - 1
                            If RG_Region = Ar_FTRRegion(iz, 1) Then
                                RG_RowID = iz + 1
                                Exit For
                            End If
                        Next iz
                    End If
                    RG_Select_Row(RG_RowID)
                End If

                ' Marking the Enter key as handled keeps the text box from processing the carriage
                ' return itself.
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fires when the user picks an entry in the shared list box, and the list's position tells
    ''' which filter it is serving. The empty-text check also skips the event that can be raised
    ''' when a click handler calls Items.Clear while this handler is attached.
    ''' </summary>
    Private Sub LB_FilterSystem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB_FilterSystem.SelectedIndexChanged
        If Not (BTN_TradeRange.Text = CL_PleaseWait Or LB_FilterSystem.Text = "") Then
            Play_Click()

            ' For these labels the list opens with its top edge level with the label's top edge,
            ' so both Top and Left must equal the label's.
            If LB_FilterSystem.Top = Value_SSF_SystemState.Top And LB_FilterSystem.Left = Value_SSF_SystemState.Left Then
                If Nav_StarSystems Then
                    NAV_Filter.SSF_SystemStateActive = True
                    NAV_Filter.SSF_SystemStateValue = LB_FilterSystem.Text
                Else
                    NAV_Filter.RGF_SystemStateActive = True
                    NAV_Filter.RGF_SystemStateValue = LB_FilterSystem.Text
                End If
            End If
            If LB_FilterSystem.Top = Value_SSF_StarClass.Top And LB_FilterSystem.Left = Value_SSF_StarClass.Left Then
                If Nav_StarSystems Then
                    NAV_Filter.SSF_StarClassActive = True
                    NAV_Filter.SSF_StarClassValue = LB_FilterSystem.Text
                Else
                    NAV_Filter.RGF_StarClassActive = True
                    NAV_Filter.RGF_StarClassValue = LB_FilterSystem.Text
                End If
            End If
            ' Here the list sits above the label, with its bottom edge level with the label's
            ' bottom edge. For example, a label at Top 300 and Height 20 with a list 100 high
            ' requires the list's Top to be 220.
            If LB_FilterSystem.Top = Value_SSF_FactionState.Top + Value_SSF_FactionState.Height - LB_FilterSystem.Height And LB_FilterSystem.Left = Value_SSF_FactionState.Left Then
                ' The displayed text is in the current UI language. It is mapped back to column 2
                ' of Ar_LangUI so the filter stores the language-independent entry. With
                ' VELRELIN_LanguageID 1, column 3 is searched. If no row matches, the displayed text is
                ' stored unchanged.
                Dim SSFString As String = LB_FilterSystem.Text
                ' The scan starts at row 1 and stops at the first row whose language column
                ' matches. If a translation appears in more than one row, the earliest row's
                ' column-2 value is stored.
                For Ix As Long = 1 To AzLangUI
                    If Ar_LangUI(Ix, 2 + VELRELIN_LanguageID) = SSFString Then SSFString = Ar_LangUI(Ix, 2) : Exit For
                Next Ix
                If Nav_StarSystems Then
                    NAV_Filter.SSF_FactionStateActive = True
                    NAV_Filter.SSF_FactionStateValue = SSFString
                Else
                    NAV_Filter.RGF_FactionStateActive = True
                    NAV_Filter.RGF_FactionStateValue = SSFString
                End If
            End If
            ' Economy, services and inner-system locations use the same bottom-aligned placement
            ' as faction state, but their text is stored as displayed, with no translation lookup.
            If LB_FilterSystem.Top = Value_SSF_Economy.Top + Value_SSF_Economy.Height - LB_FilterSystem.Height And LB_FilterSystem.Left = Value_SSF_Economy.Left Then
                If Nav_StarSystems Then
                    NAV_Filter.SSF_EconomyActive = True
                    NAV_Filter.SSF_EconomyValue = LB_FilterSystem.Text
                Else
                    NAV_Filter.RGF_EconomyActive = True
                    NAV_Filter.RGF_EconomyValue = LB_FilterSystem.Text
                End If
            End If
            ' Government text goes through the same reverse lookup to column 2 of Ar_LangUI as
            ' faction state before it is stored.
            If LB_FilterSystem.Top = Value_SSF_Government.Top And LB_FilterSystem.Left = Value_SSF_Government.Left Then
                Dim SSFString As String = LB_FilterSystem.Text
                For Ix As Long = 1 To AzLangUI
                    If Ar_LangUI(Ix, 2 + VELRELIN_LanguageID) = SSFString Then SSFString = Ar_LangUI(Ix, 2) : Exit For
                Next Ix
                If Nav_StarSystems Then
                    NAV_Filter.SSF_GovernmentActive = True
                    NAV_Filter.SSF_GovernmentValue = SSFString
                Else
                    NAV_Filter.RGF_GovernmentActive = True
                    NAV_Filter.RGF_GovernmentValue = SSFString
                End If
            End If
            If LB_FilterSystem.Top = Value_SSF_Services.Top + Value_SSF_Services.Height - LB_FilterSystem.Height And LB_FilterSystem.Left = Value_SSF_Services.Left Then
                If Nav_StarSystems Then
                    NAV_Filter.SSF_ServicesActive = True
                    NAV_Filter.SSF_ServicesValue = LB_FilterSystem.Text
                Else
                    NAV_Filter.RGF_ServicesActive = True
                    NAV_Filter.RGF_ServicesValue = LB_FilterSystem.Text
                End If
            End If
            ' Security is the third filter mapped back through Ar_LangUI. Allegiance, like system
            ' state and star class, stores LB_FilterSystem.Text directly.
            If LB_FilterSystem.Top = Value_SSF_Security.Top And LB_FilterSystem.Left = Value_SSF_Security.Left Then
                Dim SSFString As String = LB_FilterSystem.Text
                For Ix As Long = 1 To AzLangUI
                    If Ar_LangUI(Ix, 2 + VELRELIN_LanguageID) = SSFString Then SSFString = Ar_LangUI(Ix, 2) : Exit For
                Next Ix
                If Nav_StarSystems Then
                    NAV_Filter.SSF_SecurityActive = True
                    NAV_Filter.SSF_SecurityValue = SSFString
                Else
                    NAV_Filter.RGF_SecurityActive = True
                    NAV_Filter.RGF_SecurityValue = SSFString
                End If
            End If
            If LB_FilterSystem.Top = Value_SSF_InnerSystemLocs.Top + Value_SSF_InnerSystemLocs.Height - LB_FilterSystem.Height And LB_FilterSystem.Left = Value_SSF_InnerSystemLocs.Left Then
                If Nav_StarSystems Then
                    NAV_Filter.SSF_InnerSystemLocsActive = True
                    NAV_Filter.SSF_InnerSystemLocsValue = LB_FilterSystem.Text
                Else
                    NAV_Filter.RGF_InnerSystemLocsActive = True
                    NAV_Filter.RGF_InnerSystemLocsValue = LB_FilterSystem.Text
                End If
            End If
            If LB_FilterSystem.Top = Value_SSF_Allegiance.Top And LB_FilterSystem.Left = Value_SSF_Allegiance.Left Then
                If Nav_StarSystems Then
                    NAV_Filter.SSF_AllegianceActive = True
                    NAV_Filter.SSF_AllegianceValue = LB_FilterSystem.Text
                Else
                    NAV_Filter.RGF_AllegianceActive = True
                    NAV_Filter.RGF_AllegianceValue = LB_FilterSystem.Text
                End If
            End If

            ' The refresh that follows mirrors the Enter path of TB_FilterSystem_KeyPress: hide
            ' the editor, show the standby picture, pump messages, re-filter, then find the
            ' previously selected ID again.
            LB_FilterSystem.Visible = False
            PIC_SSF_Standby.Visible = True
            Show_FilterStarSystems()
            Application.DoEvents()

            Dim SS_SystemID As Integer = 0
            If Nav_StarSystems = True Then
                If SS_RowID <> Nothing Then SS_SystemID = Ar_FTRStarSystems(SS_RowID - 1, 1)
                StarSystemFilterchanged = True ' Toggle Filter - Distances of Systems needs to be recalculated
                Filter_StarSystems()
                If SS_RowID <> Nothing Then
                    SS_RowID = Nothing
                    For iz As Long = 0 To AzFTRStarSystems - 1
                        If SS_SystemID = Ar_FTRStarSystems(iz, 1) Then
                            SS_RowID = iz + 1
                            Exit For
                        End If
                    Next iz
                End If

                Show_StarSystems()
            Else
                Dim RG_Region As Integer = 0
                If RG_RowID <> Nothing Then RG_Region = Ar_FTRRegion(RG_RowID - 1, 1)
                Filter_Region()
                Show_Region()
                If RG_RowID <> Nothing Then
                    RG_RowID = Nothing
                    For iz As Long = 0 To AzFTRRegion - 1
                        If RG_Region = Ar_FTRRegion(iz, 1) Then
                            RG_RowID = iz + 1
                            Exit For
                        End If
                    Next iz
                End If
                RG_Select_Row(RG_RowID)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Called by each clear handler here to rebuild the current list. It hides both editors,
    ''' redraws the filter panel, re-filters and looks up the previous selection by ID. Unlike the
    ''' edit handlers, it reads the saved ID only when the row number is within AzFTRStarSystems or
    ''' AzFTRRegion.
    ''' </summary>
    Public Sub Update_Systems()
        LB_FilterSystem.Visible = False
        TB_FilterSystem.Visible = False
        If Nav_StarSystems Then
            IsSystemFilterActive()
            Show_FilterStarSystems()
            ' Only the star-system branch sets this flag. The region branch goes straight to
            ' Filter_Region.
            StarSystemFilterchanged = True ' Toggle Filter - Distances of Systems needs to be recalculated
            Dim TempSystemID As Integer = 0
            ' The bounds check keeps SS_RowID - 1 inside the filled part of Ar_FTRStarSystems. If
            ' SS_RowID is larger than AzFTRStarSystems, TempSystemID stays 0.
            If SS_RowID <> Nothing And AzFTRStarSystems >= SS_RowID Then TempSystemID = Ar_FTRStarSystems(SS_RowID - 1, 1)
            Filter_StarSystems()
            If SS_RowID <> Nothing Then
                SS_RowID = Nothing
                For Ix As Long = 0 To AzFTRStarSystems - 1
                    If TempSystemID = Ar_FTRStarSystems(Ix, 1) Then SS_RowID = Ix + 1 : Exit For
                Next Ix
            End If
            Show_StarSystems()
        Else
            IsSystemFilterActive()
            Show_FilterStarSystems()
            Dim TempSystemID As Integer = 0
            If RG_RowID <> Nothing And AzFTRRegion >= RG_RowID Then TempSystemID = Ar_FTRRegion(RG_RowID - 1, 1)
            Filter_Region()
            Show_Region()

            ' Here the match is applied through RG_Select_Row with the one-based row, so index 2
            ' selects row 3. RG_RowID is set to Nothing first, and no select call is made when the
            ' ID is no longer in the filtered list.
            If RG_RowID <> Nothing Then
                RG_RowID = Nothing
                For Ix As Long = 0 To AzFTRRegion - 1
                    If TempSystemID = Ar_FTRRegion(Ix, 1) Then RG_Select_Row(Ix + 1) : Exit For
                Next Ix
            End If
        End If
        ' Save_Player_Data runs after either branch, so each clear that gets past the
        ' CL_PleaseWait check is followed by a save.
        Save_Player_Data()
    End Sub

#Region "- SSF_STARNAME -"

    ''' <summary>
    ''' When the filter is active, the box is preloaded with the stored value. Otherwise it takes
    ''' the label's own text, so if that text is the localized prompt, pressing Enter without typing
    ''' leaves the filter off. Show_SSF_Textbox receives the clicked label as sender.
    ''' </summary>
    Private Sub Value_SSF_StarName_Click(sender As Object, e As EventArgs) Handles Value_SSF_StarName.Click
        If Nav_StarSystems Then
            If NAV_Filter.SSF_StarNameActive Then
                TB_FilterSystem.Text = NAV_Filter.SSF_StarNameValue
            Else
                TB_FilterSystem.Text = Value_SSF_StarName.Text
            End If
        Else
            If NAV_Filter.RGF_StarNameActive Then
                TB_FilterSystem.Text = NAV_Filter.RGF_StarNameValue
            Else
                TB_FilterSystem.Text = Value_SSF_StarName.Text
            End If
        End If

        Show_SSF_Textbox(sender)
    End Sub

    ''' <summary>
    ''' Each clear button resets one filter for the current list (SSF_ or RGF_, chosen by
    ''' Nav_StarSystems) and leaves re-filtering, reselection and saving to Update_Systems. Clicks
    ''' are ignored while BTN_TradeRange shows CL_PleaseWait.
    ''' </summary>
    Private Sub Clear_SSF_StarName_WD0_Click(sender As Object, e As EventArgs) Handles Clear_SSF_StarName_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()

            If Nav_StarSystems Then
                NAV_Filter.SSF_StarNameActive = False
                NAV_Filter.SSF_StarNameValue = ""
            Else
                NAV_Filter.RGF_StarNameActive = False
                NAV_Filter.RGF_StarNameValue = ""
            End If
            Update_Systems()
        End If
    End Sub

#End Region

#Region "- SSF_SYSTEMSTATE -"
    Private Sub Value_SSF_SystemState_Click(sender As Object, e As EventArgs) Handles Value_SSF_SystemState.Click
        LB_FilterSystem.Items.Clear()
        ' Sorting is off so the five states keep their fixed order from Unknown through Mapped,
        ' and PreferredHeight sizes the list to the combined height of those items.
        LB_FilterSystem.Sorted = False
        LB_FilterSystem.Items.Add(CL_Unknown)
        LB_FilterSystem.Items.Add(CL_Visited)
        LB_FilterSystem.Items.Add(CL_Scanned)
        LB_FilterSystem.Items.Add(CL_Explored)
        LB_FilterSystem.Items.Add(CL_Mapped)
        LB_FilterSystem.Height = LB_FilterSystem.PreferredHeight

        ' The handler is detached while the current value is preselected. Setting Text selects the
        ' matching item, which would otherwise fire LB_FilterSystem_SelectedIndexChanged and
        ' re-run the filter. The handler is reattached before the list is shown.
        RemoveHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged
        If Nav_StarSystems Then
            If NAV_Filter.SSF_SystemStateActive Then
                LB_FilterSystem.Text = NAV_Filter.SSF_SystemStateValue
            End If
        Else
            If NAV_Filter.RGF_SystemStateActive Then
                LB_FilterSystem.Text = NAV_Filter.RGF_SystemStateValue
            End If
        End If
        AddHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged

        Show_SSF_Listbox(sender)
    End Sub

    Private Sub Clear_SSF_SystemState_WD0_Click(sender As Object, e As EventArgs) Handles Clear_SSF_SystemState_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()

            If Nav_StarSystems Then
                NAV_Filter.SSF_SystemStateActive = False
                NAV_Filter.SSF_SystemStateValue = ""
            Else
                NAV_Filter.RGF_SystemStateActive = False
                NAV_Filter.RGF_SystemStateValue = ""
            End If
            Update_Systems()
        End If
    End Sub
#End Region

#Region "- SSF_STARNOTE -"
    ''' <summary>
    ''' The note editor follows the star-name pattern; when Enter is pressed, its prompt check uses
    ''' "ENTER NOTE".
    ''' </summary>
    Private Sub Value_SSF_StarNote_Click(sender As Object, e As EventArgs) Handles Value_SSF_StarNote.Click
        If Nav_StarSystems Then
            If NAV_Filter.SSF_StarNoteActive Then
                TB_FilterSystem.Text = NAV_Filter.SSF_StarNoteValue
            Else
                TB_FilterSystem.Text = Value_SSF_StarNote.Text
            End If
        Else
            If NAV_Filter.RGF_StarNoteActive Then
                TB_FilterSystem.Text = NAV_Filter.RGF_StarNoteValue
            Else
                TB_FilterSystem.Text = Value_SSF_StarNote.Text
            End If
        End If
        Show_SSF_Textbox(sender)
    End Sub

    Private Sub Clear_SSF_StarNote_WD0_Click(sender As Object, e As EventArgs) Handles Clear_SSF_StarNote_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()

            If Nav_StarSystems Then
                NAV_Filter.SSF_StarNoteActive = False
                NAV_Filter.SSF_StarNoteValue = ""
            Else
                NAV_Filter.RGF_StarNoteActive = False
                NAV_Filter.RGF_StarNoteValue = ""
            End If
            Update_Systems()
        End If
    End Sub
#End Region

#Region "- SSF_FACTION -"

    ''' <summary>
    ''' Faction uses the shared text box as well, so only its label's Top distinguishes it from the
    ''' star name and note filters in TB_FilterSystem_KeyPress.
    ''' </summary>
    Private Sub Value_SSF_Faction_Click(sender As Object, e As EventArgs) Handles Value_SSF_Faction.Click
        If Nav_StarSystems Then
            If NAV_Filter.SSF_FactionActive Then
                TB_FilterSystem.Text = NAV_Filter.SSF_FactionValue
            Else
                TB_FilterSystem.Text = Value_SSF_Faction.Text
            End If
        Else
            If NAV_Filter.RGF_FactionActive Then
                TB_FilterSystem.Text = NAV_Filter.RGF_FactionValue
            Else
                TB_FilterSystem.Text = Value_SSF_Faction.Text
            End If
        End If

        Show_SSF_Textbox(sender)
    End Sub

    Private Sub Clear_SSF_Faction_WD0_Click(sender As Object, e As EventArgs) Handles Clear_SSF_Faction_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()

            If Nav_StarSystems Then
                NAV_Filter.SSF_FactionActive = False
                NAV_Filter.SSF_FactionValue = ""
            Else
                NAV_Filter.RGF_FactionActive = False
                NAV_Filter.RGF_FactionValue = ""
            End If
            Update_Systems()
        End If
    End Sub

#End Region

#Region "- SSF_STARCLASS -"

    Private Sub Value_SSF_StarClass_Click(sender As Object, e As EventArgs) Handles Value_SSF_StarClass.Click
        LB_FilterSystem.Items.Clear()
        ' The list is rebuilt from column 4 of Ar_DBStarTypes, rows 1 to AzStarTypes, upper-cased,
        ' with CL_Unknown added last. Setting Sorted afterwards orders all entries alphabetically,
        ' so CL_Unknown ends up wherever it sorts.
        For I As Long = 1 To AzStarTypes
            LB_FilterSystem.Items.Add(UCase(Ar_DBStarTypes(I, 4)))
        Next I
        LB_FilterSystem.Items.Add(CL_Unknown)
        LB_FilterSystem.Sorted = True

        ' The same detach, preselect and reattach sequence as for system state keeps the restore
        ' of the stored class from triggering a re-filter.
        RemoveHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged
        If Nav_StarSystems Then
            If NAV_Filter.SSF_StarClassActive Then
                LB_FilterSystem.Text = NAV_Filter.SSF_StarClassValue
            End If
        Else
            If NAV_Filter.RGF_StarClassActive Then
                LB_FilterSystem.Text = NAV_Filter.RGF_StarClassValue
            End If
        End If
        AddHandler LB_FilterSystem.SelectedIndexChanged, AddressOf LB_FilterSystem_SelectedIndexChanged

        Show_SSF_Listbox(sender)
        ' The height is set after Show_SSF_Listbox, so it uses the Top the list has once shown and
        ' stretches the list to the bottom of FRM_FilterStarSystems. For example, a frame 400 high
        ' and a Top of 150 give a list 250 high.
        LB_FilterSystem.Height = FRM_FilterStarSystems.Height - LB_FilterSystem.Top
    End Sub

    Private Sub Clear_SSF_StarClass_WD0_Click(sender As Object, e As EventArgs) Handles Clear_SSF_StarClass_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()

            If Nav_StarSystems Then
                NAV_Filter.SSF_StarClassActive = False
                NAV_Filter.SSF_StarClassValue = ""
            Else
                NAV_Filter.RGF_StarClassActive = False
                NAV_Filter.RGF_StarClassValue = ""
            End If
            Update_Systems()
        End If
    End Sub

#End Region

#End Region

#End Region

End Class
