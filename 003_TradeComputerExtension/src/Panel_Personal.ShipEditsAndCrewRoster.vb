' Runs the ship summary and crew roster on the personal panel: scrolling the module list, picking
' a module category, editing ship mass, cargo, fuel and jump ranges in place, and drawing the crew
' roster. The five category buttons each highlight themselves, dehighlight the other four and then
' call Filter_Modules. The edit buttons move the shared TB_Value1 (and TB_Value2 for ranges) over
' the value label being edited. On Enter, the key handlers find which value it was by comparing
' the box's Top with each label's Top, store it in CurrentShip, refresh the label and call
' Update_ShipData_Json. Show_CrewRoster2 lays out the crew thumbnails plus one "add" slot from
' Ar_Crew and AzCrew, and fills the detail fields for Crew_SelectedID. Check_CrewRosterBTN then
' sets the hire/fire button for that selection.
Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every scroll-bar movement redraws the module list at the new position.
    ''' </summary>
    Private Sub SB_Modules_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_Modules.Scroll
        Show_Modules()
    End Sub
    ''' <summary>
    ''' The wheel is ignored while the scroll bar is disabled, so it cannot move the list when the
    ''' scroll bar cannot.
    ''' </summary>
    Private Sub Panel_ShipSummary_Mousewheel(sender As Object, e As MouseEventArgs) Handles FRM_ShipSummary.MouseWheel
        If SB_Modules.Enabled = True Then
            ' One wheel notch is 120, so s is the notch count with the sign flipped. Delta -240
            ' gives s = 2 and Delta 120 gives s = -1. The Double result is rounded when assigned
            ' to Integer.
            Dim s As Integer = e.Delta / 120 * -1
            Dim x As Long = SB_Modules.Value
            If e.Delta < 0 Then
                ' The value moves by only one step per event, and s is used only in the bounds
                ' test. With Maximum 10, x = 9 and Delta -240, the test 9 + 2 > 10 returns, and
                ' the list does not move at all.
                If x + s > SB_Modules.Maximum OrElse x + 1 > SB_Modules.Maximum Then Return
                SB_Modules.Value += 1
            End If
            If e.Delta > 0 Then
                ' This mirrors the downward case. With Minimum 0, x = 1 and Delta 240 (s = -2),
                ' the test 1 - 2 < 0 returns without moving.
                If x + s < SB_Modules.Minimum OrElse x - 1 < SB_Modules.Minimum Then Return
                SB_Modules.Value -= 1
            End If
            Show_Modules()
        End If
    End Sub

    ''' <summary>
    ''' The same pattern repeats in the four handlers below. A new category button needs a
    ''' dehighlight line in each of the other handlers, or two buttons would appear selected.
    ''' </summary>
    Private Sub BTN_CoreInternal_Click(sender As Object, e As EventArgs) Handles BTN_CoreInternal.Click
        MD_SoundFX.Play_Click()
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_AllModules)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_OptionalInternal)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_Hardpoints)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_UtilityMounts)
        BTN_CoreInternal.BackColor = VELRELIN_Color
        BTN_CoreInternal.ForeColor = Color.Black
        Filter_Modules()
    End Sub

    Private Sub BTN_OptionalInternal_Click(sender As Object, e As EventArgs) Handles BTN_OptionalInternal.Click
        MD_SoundFX.Play_Click()
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_AllModules)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_CoreInternal)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_Hardpoints)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_UtilityMounts)
        BTN_OptionalInternal.BackColor = VELRELIN_Color
        BTN_OptionalInternal.ForeColor = Color.Black
        Filter_Modules()
    End Sub

    Private Sub BTN_Hardpoints_Click(sender As Object, e As EventArgs) Handles BTN_Hardpoints.Click
        MD_SoundFX.Play_Click()
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_AllModules)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_OptionalInternal)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_CoreInternal)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_UtilityMounts)
        BTN_Hardpoints.BackColor = VELRELIN_Color
        BTN_Hardpoints.ForeColor = Color.Black
        Filter_Modules()
    End Sub

    Private Sub BTN_UtilityMounts_Click(sender As Object, e As EventArgs) Handles BTN_UtilityMounts.Click
        MD_SoundFX.Play_Click()
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_AllModules)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_OptionalInternal)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_Hardpoints)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_CoreInternal)
        BTN_UtilityMounts.BackColor = VELRELIN_Color
        BTN_UtilityMounts.ForeColor = Color.Black
        Filter_Modules()
    End Sub

    Private Sub BTN_AllModules_Click(sender As Object, e As EventArgs) Handles BTN_AllModules.Click
        MD_SoundFX.Play_Click()
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_CoreInternal)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_OptionalInternal)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_Hardpoints)
        MD_VELRELIN_Subs.Button_Dehighlight(BTN_UtilityMounts)
        BTN_AllModules.BackColor = VELRELIN_Color
        BTN_AllModules.ForeColor = Color.Black
        Filter_Modules()
    End Sub

    ''' <summary>
    ''' Editing is blocked until a ship's JSON data is loaded. The Top of TB_Value1 later tells the
    ''' Enter handler which value is being edited, so each value label must sit on its own row.
    ''' </summary>
    Private Sub BTN_EditMass_Click(sender As Object, e As EventArgs) Handles BTN_EditMass.Click
        If CurrentShip.ShipJsonData = "" Then Return
        MD_SoundFX.Play_Click()
        ' Both statements after Then are conditional. Any open editor, including the second box
        ' left from a ranges edit, is hidden before TB_Value1 moves.
        If TB_Value1.Visible = True Then TB_Value1.Visible = False : TB_Value2.Visible = False
        TB_Value1.Location = Value_ShipMass.Location
        TB_Value1.Width = Value_ShipMass.Width
        TB_Value1.Text = CurrentShip.ShipSize
        TB_Value1.Visible = True
        TB_Value1.SelectAll()
        TB_Value1.Focus()
    End Sub

    Private Sub BTN_EditCargo_Click(sender As Object, e As EventArgs) Handles BTN_EditCargo.Click
        If CurrentShip.ShipJsonData = "" Then Return
        MD_SoundFX.Play_Click()
        If TB_Value1.Visible = True Then TB_Value1.Visible = False : TB_Value2.Visible = False
        TB_Value1.Location = Value_ShipCargo.Location
        TB_Value1.Width = Value_ShipCargo.Width
        TB_Value1.Text = CurrentShip.CargoSize
        TB_Value1.Visible = True
        TB_Value1.SelectAll()
        TB_Value1.Focus()
    End Sub

    Private Sub BTN_EditFuel_Click(sender As Object, e As EventArgs) Handles BTN_EditFuel.Click
        If CurrentShip.ShipJsonData = "" Then Return
        MD_SoundFX.Play_Click()
        If TB_Value1.Visible = True Then TB_Value1.Visible = False : TB_Value2.Visible = False
        TB_Value1.Location = Value_ShipFuel.Location
        TB_Value1.Width = Value_ShipFuel.Width
        TB_Value1.Text = CurrentShip.MaxFuelCapacity
        TB_Value1.Visible = True
        TB_Value1.SelectAll()
        TB_Value1.Focus()
    End Sub
    ''' <summary>
    ''' The ranges label is split in half. TB_Value1 takes the minimum range on the left and
    ''' TB_Value2 sits directly to its right for the maximum.
    ''' </summary>
    Private Sub BTN_EditRanges_Click(sender As Object, e As EventArgs) Handles BTN_EditRanges.Click
        If CurrentShip.ShipJsonData = "" Then Return
        MD_SoundFX.Play_Click()
        If TB_Value1.Visible = True Then TB_Value1.Visible = False : TB_Value2.Visible = False
        TB_Value1.Location = Value_ShipRanges.Location
        TB_Value1.Width = Value_ShipRanges.Width / 2
        TB_Value1.Text = CurrentShip.JumpMinRange
        TB_Value1.Visible = True
        TB_Value2.Top = Value_ShipRanges.Top
        TB_Value2.Left = TB_Value1.Left + TB_Value1.Width
        TB_Value2.Width = Value_ShipRanges.Width / 2
        TB_Value2.Text = CurrentShip.JumpMaxRange
        TB_Value2.Visible = True
        TB_Value1.SelectAll()
        TB_Value1.Focus()
        ' Focus moves to the maximum box unless the minimum reads exactly "0". For example, a
        ' minimum of 0 keeps the cursor in the minimum box.
        If TB_Value1.Text <> "0" Then
            TB_Value2.SelectAll()
            TB_Value2.Focus()
        End If
    End Sub

    Private Sub TB_Value1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Value1.KeyPress
        Dim ctch As Integer : ctch = Asc(e.KeyChar)
        ' The filter applies only while the box sits on one of the four editable rows. It allows
        ' digits (48 to 57), backspace (8), comma (44), period (46) and Enter (13). Any other
        ' character is swallowed by setting Handled.
        If TB_Value1.Top = TXT_ShipMass.Top Or TB_Value1.Top = TXT_ShipCargo.Top Or TB_Value1.Top = TXT_ShipFuel.Top Or TB_Value1.Top = TXT_ShipRanges.Top Then
            If (ctch < 48 Or ctch > 57) And ctch <> 8 And ctch <> 44 And ctch <> 46 And ctch <> 13 Then e.Handled = True   'dissallow anything but numbers and a selection of keys on KeyPress
        End If
        ' Enter commits the edit. The matching row is found by position, and the text is converted
        ' through TryCDec with 0 as its second argument.
        If ctch = 13 Then
            MD_SoundFX.Play_Click()
            TB_Value1.Visible = False
            TB_Value2.Visible = False
            If TB_Value1.Top = Value_ShipMass.Top Then
                CurrentShip.ShipSize = CDbl(TryCDec(TB_Value1.Text, 0))
                Value_ShipMass.Text = CurrentShip.ShipSize & " T"
            End If
            If TB_Value1.Top = Value_ShipCargo.Top Then
                ' Cargo is stored as an Integer, so CInt rounds a decimal entry. For example,
                ' "12.5" becomes 12 under banker's rounding, while mass and fuel keep their
                ' fractions as Double.
                CurrentShip.CargoSize = CInt(TryCDec(TB_Value1.Text, 0))
                Value_ShipCargo.Text = CurrentShip.CargoSize & " T"
            End If
            If TB_Value1.Top = Value_ShipFuel.Top Then
                CurrentShip.MaxFuelCapacity = CDbl(TryCDec(TB_Value1.Text, 0))
                Value_ShipFuel.Text = CurrentShip.MaxFuelCapacity & " T"
            End If
            ' The ranges row reads both boxes, so pressing Enter in either box commits the minimum
            ' and maximum together.
            If TB_Value1.Top = Value_ShipRanges.Top Then
                CurrentShip.JumpMinRange = CDbl(TryCDec(TB_Value1.Text, 0))
                CurrentShip.JumpMaxRange = CDbl(TryCDec(TB_Value2.Text, 0))
                Value_ShipRanges.Text = CurrentShip.JumpMinRange & " " & CL_ly & " / " & CurrentShip.JumpMaxRange & CL_ly
            End If
            ' The updated CurrentShip is written back through Update_ShipData_Json after every
            ' commit. Handled stops the Enter key from reaching the text box.
            MD_Player_Data.Update_ShipData_Json()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' TB_Value2 is only placed on the ranges row, so it checks only that row. It commits exactly
    ''' as TB_Value1 does for ranges.
    ''' </summary>
    Private Sub TB_Value2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Value2.KeyPress
        Dim ctch As Integer : ctch = Asc(e.KeyChar)
        If TB_Value2.Top = TXT_ShipRanges.Top Then
            If (ctch < 48 Or ctch > 57) And ctch <> 8 And ctch <> 44 And ctch <> 46 And ctch <> 13 Then e.Handled = True   'dissallow anything but numbers and a selection of keys
        End If
        If ctch = 13 Then
            MD_SoundFX.Play_Click()
            TB_Value1.Visible = False
            TB_Value2.Visible = False
            If TB_Value2.Top = Value_ShipRanges.Top Then
                CurrentShip.JumpMinRange = CDbl(TryCDec(TB_Value1.Text, 0))
                CurrentShip.JumpMaxRange = CDbl(TryCDec(TB_Value2.Text, 0))
                Value_ShipRanges.Text = CurrentShip.JumpMinRange & " " & CL_ly & " / " & CurrentShip.JumpMaxRange & CL_ly
            End If
            MD_Player_Data.Update_ShipData_Json()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A click selects the whole value, so typing replaces it instead of appending to it.
    ''' </summary>
    Private Sub TB_Value12_Click(sender As Object, e As EventArgs) Handles TB_Value1.Click, TB_Value2.Click
        CType(sender, TextBox).SelectAll()
    End Sub

    Public Sub Show_CrewRoster2()
        ' This is the starting left offset that centres the row. It takes five small thumbnails at
        ' half scale, one selected thumbnail at 0.75 scale and 30 px for five 6 px gaps. For
        ' example, width 400 with photo width 100 gives (400 - 250 - 30 - 75) / 2 = 22.5, stored
        ' as 22.
        Dim lof As Integer : lof = (FRM_HiredCrew.Width - 5 * PIC_CrewPhoto.Width * 0.5 - 30 - PIC_CrewPhoto.Width * 0.75) / 2
        Dim crewbox() As PictureBox = {PIC_Crew1, PIC_Crew2, PIC_Crew3, PIC_Crew4, PIC_Crew5, PIC_Crew6}
        Dim crew As String
        TB_CrewRoster.Visible = False
        If Crew_SelectedID > AzCrew Then Crew_SelectedID = AzCrew  'in case we removed the last crew member
        ' The loop runs AzCrew + 1 times, and the extra pass draws the "add crew member" slot.
        ' Index i is 1-based into Ar_Crew, while crewbox uses i - 1.
        For i = 1 To AzCrew + 1 Step 1
            crewbox(i - 1).Left = lof
            If i <= AzCrew Then
                ' The photo file name is the crew name with its spaces removed. For example, "Ann
                ' Bo" maps to CREW\AnnBo.png under AppPath.
                crew = AppPath & "\CREW\" & Replace(Ar_Crew(i, 1), " ", "") & ".png"
                ToolTip1.SetToolTip(crewbox(i - 1), "")
                ' The selected member is drawn at 0.75 scale and the others at 0.5. Setting Top
                ' from the height keeps every thumbnail's bottom on Crew_Line.
                If i = Crew_SelectedID Then crewbox(i - 1).Height = PIC_CrewPhoto.Height * 0.75 : crewbox(i - 1).Width = PIC_CrewPhoto.Width * 0.75 Else crewbox(i - 1).Height = PIC_CrewPhoto.Height * 0.5 : crewbox(i - 1).Width = PIC_CrewPhoto.Width * 0.5
                crewbox(i - 1).Top = Crew_Line.Top - crewbox(i - 1).Height
                If IO.File.Exists(crew) Then
                    ' Image.FromFile keeps the file locked until the image is disposed. Copying it
                    ' into a new Bitmap inside Using frees the file right after loading.
                    Using bmpTemp = Image.FromFile((crew).Replace("\"c, IO.Path.DirectorySeparatorChar))
                        crewbox(i - 1).Image = New Bitmap(bmpTemp)
                    End Using
                Else
                    crewbox(i - 1).Image = New Bitmap(My.Resources.avatar)
                End If
                crewbox(i - 1).Visible = True
                ' Each box advances the offset by its own width plus a 6 px gap, so the selected,
                ' wider thumbnail pushes the later ones right.
                lof += crewbox(i - 1).Width + 6
            Else
                crewbox(i - 1).Height = PIC_CrewPhoto.Height * 0.5 : crewbox(i - 1).Width = PIC_CrewPhoto.Width * 0.5
                crewbox(i - 1).Top = Crew_Line.Top - crewbox(i - 1).Height
                crewbox(i - 1).Image = New Bitmap(My.Resources.Crew_Add)
                crewbox(i - 1).Visible = True
                lof += crewbox(i - 1).Width + 6
                ToolTip1.SetToolTip(crewbox(i - 1), CheckLang("ADD") & " " & CheckLang("CREW MEMBER"))
            End If
        Next
        ' Boxes past the add slot are hidden, so a removed member's old thumbnail does not linger.
        For i = AzCrew + 2 To 6 Step 1
            crewbox(i - 1).Visible = False
        Next

        ' With no crew, Label_Blocker is shown and only the name field is updated. The other
        ' detail fields keep whatever they showed before.
        If AzCrew = 0 Then
            Label_Blocker.Visible = True
            TXT_CrewName.Text = CL_NoData
        Else
            TXT_CrewName.Text = Ar_Crew(Crew_SelectedID, 1)
            crew = AppPath & "\CREW\" & Replace(Ar_Crew(Crew_SelectedID, 1), " ", "") & ".png"
            If IO.File.Exists(crew) Then
                Using bmpTemp = Image.FromFile((crew).Replace("\"c, IO.Path.DirectorySeparatorChar))
                    PIC_CrewPhoto.Image = New Bitmap(bmpTemp)
                End Using
                TXT_CrewPhotoNote.Text = ""
            Else
                PIC_CrewPhoto.Image = New Bitmap(My.Resources.avatar)
                TXT_CrewPhotoNote.Text = CL_ImageDataMissing : TXT_CrewPhotoNote.ForeColor = Color.Maroon
            End If
            ' Column 7 holds the allegiance and column 2 the faction. A looked-up allegiance is
            ' written back into Ar_Crew, so later calls skip the lookup.
            If Ar_Crew(Crew_SelectedID, 7) = "" And Ar_Crew(Crew_SelectedID, 2) <> "" Then Ar_Crew(Crew_SelectedID, 7) = FindFactionAllegiance(Ar_Crew(Crew_SelectedID, 2)) 'If Allegiance is unknown but Faction/Empire is known, try to find a match

            If Ar_Crew(Crew_SelectedID, 7) = "" Then
                PIC_CrewPower.Image = My.Resources.Unknown_off
                TXT_CrewPowerNote.Text = CL_Unknown
            Else
                For i = 1 To AzAllegiance Step 1
                    ' Column 2 + VELRELIN_LanguageID holds the allegiance name in the current language.
                    ' If no row matches, PIC_CrewPower keeps the image it already had.
                    If CStr(Ar_LANG_Allegiance(i, 2 + VELRELIN_LanguageID)) = Ar_Crew(Crew_SelectedID, 7) Then PIC_CrewPower.Image = GFX_AllegianceTypes(i) : Exit For
                Next
                TXT_CrewPowerNote.Text = Ar_Crew(Crew_SelectedID, 7)
            End If

            ' Column 4 is tested as a Boolean active flag.
            If Ar_Crew(Crew_SelectedID, 4) Then
                PIC_CrewStatus.Image = My.Resources.Crew_Active
                TXT_CrewStatusNote.Text = CL_Active
                TXT_CrewStatusNote.ForeColor = Color.LimeGreen
            Else
                PIC_CrewStatus.Image = My.Resources.close
                TXT_CrewStatusNote.Text = CL_Inactive
                TXT_CrewStatusNote.ForeColor = Color.Maroon
            End If

            ' Column 3 is the rank, where 0 means unknown and 1 to 9 pick a combat rank image. Any
            ' other value leaves PIC_CrewRank with its previous image.
            If Ar_Crew(Crew_SelectedID, 3) = 0 Then
                PIC_CrewRank.Image = My.Resources.Unknown_off
                TXT_CrewRankNote.Text = CL_Unknown
            Else
                If Ar_Crew(Crew_SelectedID, 3) = 1 Then PIC_CrewRank.Image = My.Resources.rank_1_combat
                If Ar_Crew(Crew_SelectedID, 3) = 2 Then PIC_CrewRank.Image = My.Resources.rank_2_combat
                If Ar_Crew(Crew_SelectedID, 3) = 3 Then PIC_CrewRank.Image = My.Resources.rank_3_combat
                If Ar_Crew(Crew_SelectedID, 3) = 4 Then PIC_CrewRank.Image = My.Resources.rank_4_combat
                If Ar_Crew(Crew_SelectedID, 3) = 5 Then PIC_CrewRank.Image = My.Resources.rank_5_combat
                If Ar_Crew(Crew_SelectedID, 3) = 6 Then PIC_CrewRank.Image = My.Resources.rank_6_combat
                If Ar_Crew(Crew_SelectedID, 3) = 7 Then PIC_CrewRank.Image = My.Resources.rank_7_combat
                If Ar_Crew(Crew_SelectedID, 3) = 8 Then PIC_CrewRank.Image = My.Resources.rank_8_combat
                If Ar_Crew(Crew_SelectedID, 3) = 9 Then PIC_CrewRank.Image = My.Resources.rank_9_combat
                TXT_CrewRankNote.Text = Ar_DBRanks(Ar_Crew(Crew_SelectedID, 3), 2)
            End If

            If Ar_Crew(Crew_SelectedID, 2) = "" Then  'This only happens if we cant get a match between having a known allegiance to having a known alliance
                TXT_CrewFactionNote.Text = CL_Unknown
            Else
                TXT_CrewFactionNote.Text = Ar_Crew(Crew_SelectedID, 2)
            End If

            ' Column 6 is the wage, shown with digit grouping. For example, 12500 appears as
            ' "12,500 CR.", with the separator following the current culture.
            TXT_CrewWageNote.Text = Format(CDec(Ar_Crew(Crew_SelectedID, 6)), "#,##0") & " " & "CR."
            BTN_CrewHireFire.Image = My.Resources.Crew_Fire
            ToolTip1.SetToolTip(BTN_CrewHireFire, CheckLang("REMOVE") & " " & CheckLang("CREW MEMBER"))
            Label_Blocker.Visible = False
        End If
        ' Refresh repaints the form at once, so the resized and moved thumbnails show together.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' A Crew_SelectedID above AzCrew means the add slot is selected. In that case the button
    ''' becomes a save button, shown only once the name box no longer holds CL_EnterName. Any real
    ''' member gets the remove button.
    ''' </summary>
    Public Sub Check_CrewRosterBTN()
        If Crew_SelectedID > AzCrew Then
            If TXT_CrewName.Text <> CL_EnterName Then
                BTN_CrewHireFire.Image = My.Resources.Crew_Hire
                ToolTip1.SetToolTip(BTN_CrewHireFire, CheckLang("SAVE") & " " & CheckLang("CREW MEMBER"))
                BTN_CrewHireFire.Visible = True
            Else
                BTN_CrewHireFire.Visible = False
            End If
            Return
        End If
        BTN_CrewHireFire.Image = My.Resources.Crew_Fire
        ToolTip1.SetToolTip(BTN_CrewHireFire, CheckLang("REMOVE") & " " & CheckLang("CREW MEMBER"))
        BTN_CrewHireFire.Visible = True
    End Sub

End Class
