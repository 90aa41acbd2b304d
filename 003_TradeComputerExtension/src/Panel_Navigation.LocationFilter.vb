' Runs the location filter panel. The filter state lives in NAV_Filter. Each filter label opens
' either one shared text box or one shared list box placed over it, and pressing Enter or picking
' a list item writes the value back into NAV_Filter. Every change goes through Update_Locations,
' which hides both editors, repaints the labels, reruns Filter_Locations, restores the selected
' row by its id and saves player data. The handlers that change filters do nothing while
' BTN_TradeRange shows CL_PleaseWait. The key and selection handlers find the target filter by
' comparing the editor's Top and Left with each label, so editor placement and those comparisons
' must change together.
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Repaints each filter control from NAV_Filter. Active filters show their value in black on
    ''' VELRELIN_Color. Inactive ones show a placeholder in VELRELIN_Color on VELRELIN_Color_Dark.
    ''' </summary>
    Public Sub Show_FilterLocations()
        ' Hiding both editors here closes any editor still open when the labels are repainted,
        ' including after Enter or a list pick.
        TB_FilterLocations.Visible = False
        LB_FilterLocations.Visible = False

        If NAV_Filter.SLF_LocNameActive = True Then
            Value_SLF_LocName.Text = NAV_Filter.SLF_LocNameValue
            Value_SLF_LocName.BackColor = VELRELIN_Color
            Value_SLF_LocName.ForeColor = Color.Black
        Else
            Value_SLF_LocName.Text = CheckLang("ENTER NAME")
            Value_SLF_LocName.BackColor = VELRELIN_Color_Dark
            Value_SLF_LocName.ForeColor = VELRELIN_Color
        End If
        If NAV_Filter.SLF_StarNameActive = True Then
            Value_SLF_SystemName.Text = NAV_Filter.SLF_StarNameValue
            Value_SLF_SystemName.BackColor = VELRELIN_Color
            Value_SLF_SystemName.ForeColor = Color.Black
        Else
            Value_SLF_SystemName.Text = CheckLang("ENTER NAME")
            Value_SLF_SystemName.BackColor = VELRELIN_Color_Dark
            Value_SLF_SystemName.ForeColor = VELRELIN_Color
        End If
        Dim TmpType As Integer
        If NAV_Filter.SLF_TypeActive = True Then
            ' SLF_TypeValue holds the index into LocationTypes as a string. For example, "2" shows
            ' LocationTypes(2). The list handler sets it, and the clear paths reset it to "0".
            TmpType = CInt(NAV_Filter.SLF_TypeValue)
            Value_SLF_Type.Text = LocationTypes(TmpType)
            Value_SLF_Type.BackColor = VELRELIN_Color
            Value_SLF_Type.ForeColor = Color.Black
        Else
            Value_SLF_Type.Text = CL_Select & " " & CL_Type
            Value_SLF_Type.BackColor = VELRELIN_Color_Dark
            Value_SLF_Type.ForeColor = VELRELIN_Color
        End If

        If NAV_Filter.SLF_NoteActive = True Then
            Value_SLF_LocNote.Text = NAV_Filter.SLF_NoteValue
            Value_SLF_LocNote.BackColor = VELRELIN_Color
            Value_SLF_LocNote.ForeColor = Color.Black
        Else
            Value_SLF_LocNote.BackColor = VELRELIN_Color_Dark
            Value_SLF_LocNote.ForeColor = VELRELIN_Color
            Value_SLF_LocNote.Text = CheckLang("ENTER NOTE")
        End If

        If NAV_Filter.SLF_SecurityActive = True Then
            ' SLF_SecurityValue holds a fixed key such as "LOW", set by the list handler.
            ' CheckLang turns that key into the displayed label.
            Value_SLF_Security.Text = CheckLang(NAV_Filter.SLF_SecurityValue)
            Value_SLF_Security.BackColor = VELRELIN_Color
            Value_SLF_Security.ForeColor = Color.Black
        Else
            Value_SLF_Security.BackColor = VELRELIN_Color_Dark
            Value_SLF_Security.ForeColor = VELRELIN_Color
            Value_SLF_Security.Text = CL_Select & " " & CL_State
        End If

        If NAV_Filter.SLF_PlanetNameActive = True Then
            Value_SLF_PlanetName.Text = NAV_Filter.SLF_PlanetNameValue
            Value_SLF_PlanetName.BackColor = VELRELIN_Color
            Value_SLF_PlanetName.ForeColor = Color.Black
        Else
            Value_SLF_PlanetName.BackColor = VELRELIN_Color_Dark
            Value_SLF_PlanetName.ForeColor = VELRELIN_Color
            Value_SLF_PlanetName.Text = CheckLang("ENTER NAME")
        End If

        ' Each checkbox shows its state only through the background colour that SetOption returns
        ' for the flag.
        CBX_SLF_HasNotes.BackColor = SetOption(NAV_Filter.SLF_HasNotesActive)
        CBX_SLF_PlanetaryOnly.BackColor = SetOption(NAV_Filter.SLF_PlanetOnlyActive)
        CBX_SLF_SpaceOnly.BackColor = SetOption(NAV_Filter.SLF_SpaceOnlyActive)

        ' Both step buttons start with their "t" and "u" texts. The lines below switch a button to
        ' "w" or "v" when a step that way would leave the allowed range. The jump step handlers
        ' use the same letters.
        BTN_SLF_JumpDec_WD3.Text = "t"
        BTN_SLF_JumpInc_WD3.Text = "u"
        ' Increasing is blocked once the next multiplier's reach exceeds the trade range. For
        ' example, with multiplier 2, jump range 10 and trade range 25, (2+1)*10 = 30 > 25, so the
        ' increase button shows "w".
        If (NAV_Filter.SLF_JumpRangeOnlyValue + 1) * CurrentShip.JumpRange > Player.Trade_Range Then BTN_SLF_JumpInc_WD3.Text = "w"
        ' The multiplier never goes below 1. At 1, the test gives 0 < 1, so the decrease button
        ' shows "v".
        If (NAV_Filter.SLF_JumpRangeOnlyValue - 1) < 1 Then BTN_SLF_JumpDec_WD3.Text = "v"

        CBX_SLF_JumpRangeOnly.BackColor = SetOption(NAV_Filter.SLF_JumpRangeOnlyActive)
        Value_SLF_JumpRangeOnly.Text = NAV_Filter.SLF_JumpRangeOnlyValue & "x"
        ' Rounded for display only. For example, 12.3456 is shown as 12.35 followed by the
        ' light-year unit.
        Value_SLF_JumpRange.Text = Math.Round(CurrentShip.JumpRange, 2) & " " & CL_ly
        Value_SLF_TradeRange.Text = Player.Trade_Range & " " & CL_ly
        ' Lets the form repaint the labels before the caller continues. Update_Locations calls
        ' this before the filtering work.
        System.Windows.Forms.Application.DoEvents()
    End Sub
    Public Sub Show_SLF_Textbox(ByVal ctrl As Control)
        TB_FilterLocations.BringToFront()
        TB_FilterLocations.Top = ctrl.Top
        ' The 3-pixel offset also serves as an identifier: KeyPress tells the system-name and
        ' planet-name boxes apart by checking Left against the label's Left + 3.
        TB_FilterLocations.Left = ctrl.Left + 3
        TB_FilterLocations.Width = ctrl.Width - 3
        TB_FilterLocations.BackColor = ctrl.BackColor
        TB_FilterLocations.ForeColor = ctrl.ForeColor
        TB_FilterLocations.Visible = True
        ' Selecting all the text means typing replaces either the placeholder or the current value
        ' straight away.
        TB_FilterLocations.SelectAll()
        TB_FilterLocations.Focus()
    End Sub
    ''' <summary>
    ''' The list is placed at the clicked control, opening above it for the Security label. Its
    ''' width comes from the clicked control. SelectedIndexChanged finds the target filter by
    ''' comparing the list's position with the Type and Security labels, so keep the two in step.
    ''' </summary>
    Public Sub Show_SLF_Listbox(ByVal ctrl As Control)
        LB_FilterLocations.BringToFront()
        LB_FilterLocations.Left = ctrl.Left
        LB_FilterLocations.Width = ctrl.Width
        ' PreferredHeight fits the items the click handler has just loaded, so the list shows all
        ' of them.
        LB_FilterLocations.Height = LB_FilterLocations.PreferredHeight
        If ctrl Is Value_SLF_Security Then
            ' The Security list opens upward, ending at the label's top edge. SelectedIndexChanged
            ' recognises Security by exactly this Top, which is the label's Top minus the list's
            ' Height.
            LB_FilterLocations.Top = ctrl.Top - LB_FilterLocations.Height
        Else
            LB_FilterLocations.Top = ctrl.Top
        End If
        LB_FilterLocations.Visible = True
        LB_FilterLocations.Focus()
    End Sub
    Private Sub TB_FilterLocations_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TB_FilterLocations.KeyPress
        ' While the busy text is shown, keys get no click sound and Enter commits nothing.
        ' Characters are still typed into the box, because Handled stays False.
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            ' Only Enter (character code 13) commits. Other keys just play the click and reach the
            ' text box as normal.
            If Asc(e.KeyChar) = 13 Then
                ' The location-name and note boxes are matched on Top alone. The system-name and
                ' planet-name boxes are also matched on the Left + 3 offset from Show_SLF_Textbox.
                If TB_FilterLocations.Top = Value_SLF_LocName.Top Then
                    ' Empty text, or the localized placeholder left unchanged, turns the filter
                    ' off. Any other text becomes the filter value as typed.
                    If TB_FilterLocations.Text = "" Or TB_FilterLocations.Text = CheckLang("ENTER NAME") Then
                        NAV_Filter.SLF_LocNameActive = False
                        NAV_Filter.SLF_LocNameValue = ""
                    Else
                        NAV_Filter.SLF_LocNameActive = True
                        NAV_Filter.SLF_LocNameValue = TB_FilterLocations.Text
                    End If
                End If
                If TB_FilterLocations.Top = Value_SLF_SystemName.Top And TB_FilterLocations.Left = Value_SLF_SystemName.Left + 3 Then
                    If TB_FilterLocations.Text = "" Or TB_FilterLocations.Text = CheckLang("ENTER NAME") Then
                        NAV_Filter.SLF_StarNameActive = False
                        NAV_Filter.SLF_StarNameValue = ""
                    Else
                        NAV_Filter.SLF_StarNameActive = True
                        NAV_Filter.SLF_StarNameValue = TB_FilterLocations.Text
                    End If
                End If
                If TB_FilterLocations.Top = Value_SLF_PlanetName.Top And TB_FilterLocations.Left = Value_SLF_PlanetName.Left + 3 Then
                    If TB_FilterLocations.Text = "" Or TB_FilterLocations.Text = CheckLang("ENTER NAME") Then
                        NAV_Filter.SLF_PlanetNameActive = False
                        NAV_Filter.SLF_PlanetNameValue = ""
                    Else
                        NAV_Filter.SLF_PlanetNameActive = True
                        NAV_Filter.SLF_PlanetNameValue = TB_FilterLocations.Text
                    End If
                End If

                If TB_FilterLocations.Top = Value_SLF_LocNote.Top Then
                    If TB_FilterLocations.Text = "" Or TB_FilterLocations.Text = CheckLang("ENTER NOTE") Then
                        NAV_Filter.SLF_NoteActive = False
                        NAV_Filter.SLF_NoteValue = ""
                    Else
                        NAV_Filter.SLF_NoteActive = True
                        NAV_Filter.SLF_NoteValue = TB_FilterLocations.Text
                    End If
                End If

                ' Update_Locations hides the text box, repaints the labels and reapplies the
                ' filter with the new value.
                Update_Locations()
                ' Marking the key as handled keeps the Enter character from being passed on to the
                ' text box.
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub LB_FilterLocations_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles LB_FilterLocations.SelectedIndexChanged
        ' Skips the event when nothing is selected (empty Text) or while the busy text is shown,
        ' so no filter is set and no refilter runs.
        If BTN_TradeRange.Text = CL_PleaseWait Or LB_FilterLocations.Text = "" Then Exit Sub
        Play_Click()
        ' The Type list sits at the label's own Top and Left, unlike the Security list, which
        ' opens above its label.
        If LB_FilterLocations.Top = Value_SLF_Type.Top And LB_FilterLocations.Left = Value_SLF_Type.Left Then
            Dim TmpText As String = LB_FilterLocations.Text
            NAV_Filter.SLF_TypeActive = True
            ' Turns the displayed text back into its index by a linear search, then stores that
            ' index as a string, matching what Show_FilterLocations expects.
            For i As Integer = 0 To UBound(LocationTypes)
                If TmpText = LocationTypes(i) Then
                    NAV_Filter.SLF_TypeValue = CStr(i)
                    Exit For
                End If
            Next
        End If

        ' Matches the upward placement that Show_SLF_Listbox uses for the Security label.
        If LB_FilterLocations.Top = Value_SLF_Security.Top - LB_FilterLocations.Height Then
            Dim TmpText As String = LB_FilterLocations.Text
            NAV_Filter.SLF_SecurityActive = True
            ' The value is cleared first and then mapped from the localized CL_ label to a fixed
            ' key, so the stored value does not depend on the language. For example, picking
            ' CL_Low stores "LOW".
            NAV_Filter.SLF_SecurityValue = ""
            If TmpText = CL_Unknown Then NAV_Filter.SLF_SecurityValue = "UNKNOWN"
            If TmpText = CL_Lawless Then NAV_Filter.SLF_SecurityValue = "LAWLESS"
            If TmpText = CL_Anarchy Then NAV_Filter.SLF_SecurityValue = "ANARCHY"
            If TmpText = CL_Low Then NAV_Filter.SLF_SecurityValue = "LOW"
            If TmpText = CL_Med Then NAV_Filter.SLF_SecurityValue = "MEDIUM"
            If TmpText = CL_High Then NAV_Filter.SLF_SecurityValue = "HIGH"
        End If

        Update_Locations()
    End Sub
    Public Sub Update_Locations()
        ' Closes whichever editor is open and shows the standby picture before the filtering work
        ' begins.
        LB_FilterLocations.Visible = False
        TB_FilterLocations.Visible = False
        PIC_SLF_Standby.Visible = True

        IsLocationFilterActive()
        Show_FilterLocations()

        ' SL_RowID is a 1-based position in Ar_FTRLocations, where 0 means no selection. Column 1
        ' holds the row id. The id is read before filtering, because Filter_Locations can change
        ' row positions.
        Dim LastRowID As Integer = 0
        ' The bounds check stops the read from going past the current row count. Otherwise
        ' LastRowID stays 0.
        If SL_RowID <> 0 And AzFTRLocations >= SL_RowID Then
            LastRowID = CInt(Ar_FTRLocations(SL_RowID - 1, 1))
        End If
        Filter_Locations()
        ' After filtering, the remembered id is searched for again. For example, if the selection
        ' was position 5 with id 812 and id 812 now sits at index 1, SL_RowID becomes 2. If the id
        ' is not found, SL_RowID stays 0.
        If SL_RowID <> 0 Then
            SL_RowID = 0
            For i As Long = 0 To AzFTRLocations - 1
                If LastRowID = Ar_FTRLocations(i, 1) Then
                    SL_RowID = i + 1
                    Exit For
                End If
            Next
        End If
        Show_Locations()
        ' Saving here stores the new filter state after every change that goes through this
        ' method.
        Save_Player_Data()
    End Sub
    Private Sub Value_SLF_LocName_Click(sender As Object, e As System.EventArgs) Handles Value_SLF_LocName.Click
        ' When the filter is active, the box opens with the real value. Otherwise it opens with
        ' the placeholder, which SelectAll highlights and which KeyPress treats as empty if
        ' submitted unchanged.
        If NAV_Filter.SLF_LocNameActive = True Then
            TB_FilterLocations.Text = NAV_Filter.SLF_LocNameValue
        Else
            TB_FilterLocations.Text = Value_SLF_LocName.Text
        End If

        Show_SLF_Textbox(CType(sender, Control))
    End Sub

    ''' <summary>
    ''' Each clear button turns off one filter and empties its value, then reapplies the filters
    ''' through Update_Locations.
    ''' </summary>
    Private Sub Clear_SLF_LocName_WD0_Click(sender As Object, e As System.EventArgs) Handles Clear_SLF_LocName_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()

            NAV_Filter.SLF_LocNameActive = False
            NAV_Filter.SLF_LocNameValue = ""

            Update_Locations()
        End If
    End Sub

    Private Sub Value_SLF_SystemName_Click(sender As Object, e As System.EventArgs) Handles Value_SLF_SystemName.Click
        If NAV_Filter.SLF_StarNameActive = True Then
            TB_FilterLocations.Text = NAV_Filter.SLF_StarNameValue
        Else
            TB_FilterLocations.Text = Value_SLF_SystemName.Text
        End If

        Show_SLF_Textbox(CType(sender, Control))
    End Sub

    Private Sub Clear_SLF_SystemName_WD0_Click(sender As Object, e As System.EventArgs) Handles Clear_SLF_SystemName_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.SLF_StarNameActive = False
            NAV_Filter.SLF_StarNameValue = ""

            Update_Locations()
        End If
    End Sub

    Private Sub Value_SLF_PlanetName_Click(sender As Object, e As System.EventArgs) Handles Value_SLF_PlanetName.Click
        If NAV_Filter.SLF_PlanetNameActive = True Then
            TB_FilterLocations.Text = NAV_Filter.SLF_PlanetNameValue
        Else
            TB_FilterLocations.Text = Value_SLF_PlanetName.Text
        End If

        Show_SLF_Textbox(CType(sender, Control))
    End Sub

    Private Sub Clear_SLF_PlanetName_WD0_Click(sender As Object, e As System.EventArgs) Handles Clear_SLF_PlanetName_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.SLF_PlanetNameActive = False
            NAV_Filter.SLF_PlanetNameValue = ""

            Update_Locations()
        End If
    End Sub

    Private Sub Value_SLF_Type_Click(sender As Object, e As EventArgs) Handles Value_SLF_Type.Click
        ' With sorting off, the list shows LocationTypes in index order.
        LB_FilterLocations.Sorted = False
        LB_FilterLocations.Items.Clear()
        For i As Integer = 0 To UBound(LocationTypes)
            LB_FilterLocations.Items.Add(LocationTypes(i))
        Next

        LB_FilterLocations.Height = LB_FilterLocations.PreferredHeight

        If NAV_Filter.SLF_TypeActive = True Then
            Dim TmpType As Integer = CInt(NAV_Filter.SLF_TypeValue)
            ' The handler is detached while the current type is preselected. Otherwise setting
            ' Text would fire SelectedIndexChanged and rerun the filtering before the list is even
            ' shown.
            RemoveHandler LB_FilterLocations.SelectedIndexChanged, AddressOf LB_FilterLocations_SelectedIndexChanged
            LB_FilterLocations.Text = LocationTypes(TmpType)
            AddHandler LB_FilterLocations.SelectedIndexChanged, AddressOf LB_FilterLocations_SelectedIndexChanged
        End If

        Show_SLF_Listbox(CType(sender, Control))
    End Sub

    Private Sub Clear_SLF_Type_WD0_Click(sender As Object, e As System.EventArgs) Handles Clear_SLF_Type_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.SLF_TypeActive = False
            ' Resetting to "0" rather than an empty string keeps SLF_TypeValue a numeric string.
            NAV_Filter.SLF_TypeValue = CStr(0)

            Update_Locations()
        End If
    End Sub

    Private Sub Value_SLF_Security_Click(sender As Object, e As EventArgs) Handles Value_SLF_Security.Click
        ' The six security levels are added in a fixed order, from unknown to high, using their
        ' localized labels.
        LB_FilterLocations.Items.Clear()
        LB_FilterLocations.Sorted = False

        LB_FilterLocations.Items.Add(CL_Unknown)
        LB_FilterLocations.Items.Add(CL_Lawless)
        LB_FilterLocations.Items.Add(CL_Anarchy)
        LB_FilterLocations.Items.Add(CL_Low)
        LB_FilterLocations.Items.Add(CL_Med)
        LB_FilterLocations.Items.Add(CL_High)

        LB_FilterLocations.Height = LB_FilterLocations.PreferredHeight

        If NAV_Filter.SLF_SecurityActive = True Then
            RemoveHandler LB_FilterLocations.SelectedIndexChanged, AddressOf LB_FilterLocations_SelectedIndexChanged
            ' The stored key is translated with CheckLang, and the result is used to preselect the
            ' matching localized item.
            LB_FilterLocations.Text = CheckLang(NAV_Filter.SLF_SecurityValue)
            AddHandler LB_FilterLocations.SelectedIndexChanged, AddressOf LB_FilterLocations_SelectedIndexChanged
        End If

        Show_SLF_Listbox(CType(sender, Control))
    End Sub

    Private Sub Clear_SLF_Security_WD0_Click(sender As Object, e As System.EventArgs) Handles Clear_SLF_Security_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.SLF_SecurityActive = False
            NAV_Filter.SLF_SecurityValue = ""

            Update_Locations()
        End If
    End Sub

    Private Sub Value_SLF_LocNote_Click(sender As Object, e As System.EventArgs) Handles Value_SLF_LocNote.Click
        If NAV_Filter.SLF_NoteActive = True Then
            TB_FilterLocations.Text = NAV_Filter.SLF_NoteValue
        Else
            TB_FilterLocations.Text = Value_SLF_LocNote.Text
        End If

        Show_SLF_Textbox(CType(sender, Control))
    End Sub
    Private Sub Clear_SLF_LocNote_WD0_Click(sender As Object, e As System.EventArgs) Handles Clear_SLF_LocNote_WD0.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.SLF_NoteActive = False
            NAV_Filter.SLF_NoteValue = ""

            Update_Locations()
        End If
    End Sub
    Private Sub CBX_SLF_HasNotes_Click(sender As Object, e As EventArgs) Handles CBX_SLF_HasNotes.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            ' Each click flips the flag. Update_Locations then repaints the checkbox colour and
            ' refilters.
            NAV_Filter.SLF_HasNotesActive = Not NAV_Filter.SLF_HasNotesActive
            Update_Locations()
        End If
    End Sub
    Private Sub CBX_SLF_SpaceOnly_Click(sender As Object, e As EventArgs) Handles CBX_SLF_SpaceOnly.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.SLF_SpaceOnlyActive = Not NAV_Filter.SLF_SpaceOnlyActive
            Update_Locations()
        End If
    End Sub
    Private Sub CBX_SLF_PlanetaryOnly_Click(sender As Object, e As EventArgs) Handles CBX_SLF_PlanetaryOnly.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.SLF_PlanetOnlyActive = Not NAV_Filter.SLF_PlanetOnlyActive
            Update_Locations()
        End If
    End Sub
    ''' <summary>
    ''' Handles both the checkbox and its text label, so a click on either one toggles the
    ''' jump-range filter.
    ''' </summary>
    Private Sub CBX_SLF_JumpRangeOnly_Click(sender As Object, e As EventArgs) Handles CBX_SLF_JumpRangeOnly.Click, TXT_SLF_JumpRangeOnly.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.SLF_JumpRangeOnlyActive = Not NAV_Filter.SLF_JumpRangeOnlyActive
            Update_Locations()
        End If
    End Sub
    ''' <summary>
    ''' The multiplier changes only while the jump-range filter is on. The step is refused at the
    ''' lower bound of 1.
    ''' </summary>
    Private Sub TXT_SLF_JumpDec_WD3_Click(sender As Object, e As EventArgs) Handles BTN_SLF_JumpDec_WD3.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            If NAV_Filter.SLF_JumpRangeOnlyActive = True Then
                Play_Click()
                If NAV_Filter.SLF_JumpRangeOnlyValue - 1 >= 1 Then
                    NAV_Filter.SLF_JumpRangeOnlyValue -= 1
                    Value_SLF_JumpRangeOnly.Text = NAV_Filter.SLF_JumpRangeOnlyValue & "x"
                    ' For example, going from 2 to 1 sets the decrease button to "v". The increase
                    ' button goes back to "u", because the value just left was one step higher.
                    If NAV_Filter.SLF_JumpRangeOnlyValue - 1 < 1 Then BTN_SLF_JumpDec_WD3.Text = "v"
                    BTN_SLF_JumpInc_WD3.Text = "u"

                    Update_Locations()
                End If
            End If
        End If
    End Sub
    Private Sub TXT_SLF_JumpInc_WD3_Click(sender As Object, e As EventArgs) Handles BTN_SLF_JumpInc_WD3.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            If NAV_Filter.SLF_JumpRangeOnlyActive = True Then
                ' The step is refused when the next multiplier's reach would exceed the trade
                ' range. For example, with jump range 8.5, trade range 30 and value 2, (2+1)*8.5 =
                ' 25.5 ≤ 30, so the value becomes 3. Then (3+1)*8.5 = 34 > 30, so the increase
                ' button shows "w".
                If (NAV_Filter.SLF_JumpRangeOnlyValue + 1) * CurrentShip.JumpRange > Player.Trade_Range Then Exit Sub

                Play_Click()
                NAV_Filter.SLF_JumpRangeOnlyValue += 1
                Value_SLF_JumpRangeOnly.Text = NAV_Filter.SLF_JumpRangeOnlyValue & "x"
                If (NAV_Filter.SLF_JumpRangeOnlyValue + 1) * CurrentShip.JumpRange > Player.Trade_Range Then BTN_SLF_JumpInc_WD3.Text = "w"
                BTN_SLF_JumpDec_WD3.Text = "t"

                Update_Locations()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Turns off every filter and empties every value, setting the jump multiplier back to 1 and
    ''' the type index to "0", then refilters and saves.
    ''' </summary>
    Private Sub BTN_SL_ClearFilter_Click(sender As Object, e As System.EventArgs) Handles BTN_SLF_ClearFilter.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()
            NAV_Filter.SLF_PlanetNameActive = False
            NAV_Filter.SLF_PlanetNameValue = ""
            NAV_Filter.SLF_HasNotesActive = False
            NAV_Filter.SLF_PlanetOnlyActive = False
            NAV_Filter.SLF_SpaceOnlyActive = False
            NAV_Filter.SLF_JumpRangeOnlyActive = False
            NAV_Filter.SLF_JumpRangeOnlyValue = 1
            NAV_Filter.SLF_StarNameActive = False
            NAV_Filter.SLF_StarNameValue = ""
            NAV_Filter.SLF_LocNameActive = False
            NAV_Filter.SLF_LocNameValue = ""
            NAV_Filter.SLF_SecurityActive = False
            NAV_Filter.SLF_SecurityValue = ""
            NAV_Filter.SLF_NoteActive = False
            NAV_Filter.SLF_NoteValue = ""
            NAV_Filter.SLF_TypeActive = False
            NAV_Filter.SLF_TypeValue = CStr(0)

            Update_Locations()
            Save_Player_Data()
        End If
    End Sub
    ''' <summary>
    ''' The Clear Filter button is highlighted while the mouse moves over it and returns to normal
    ''' when the mouse leaves.
    ''' </summary>
    Private Sub BTN_SL_ClearFilter_MouseLeave(sender As Object, e As System.EventArgs) Handles BTN_SLF_ClearFilter.MouseLeave
        Button_Dehighlight(CType(sender, Control))
    End Sub
    Private Sub BTN_SL_ClearFilter_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles BTN_SLF_ClearFilter.MouseMove
        Button_Highlight(CType(sender, Control))
    End Sub
End Class
