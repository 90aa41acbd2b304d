' Handles the expanded system map's mouse interaction and the system-list filter panel of
' Panel_Cartography. Clicking a map picture marks it with a cross overlay and shows star, belt or
' planet details, looked up through StarTable and BodyTable; clicking the cross again clears the
' selection. Dragging with the left button scrolls the map panel, and the drag flag is held in
' MD_VELRELIN_Vars. Filter state also lives in MD_VELRELIN_Vars, as paired Active flags and
' values: the edit handlers write it, IsSystemFilterActive and Show_FilterContent redraw the
' panel, WaitForCalc is shown and SSV is started. A single TB_Filter and a single LB_Filter are
' moved over whichever filter label was clicked, and their Top position later tells the commit
' handlers which filter is being edited.
Partial Public Class Panel_Cartography
    Inherits Form

    ''' <summary>
    ''' Returns True when the first element of BCStr, read as an Integer, matches no StarTable row's
    ''' third column (Item(2)). It returns False on the first match. An empty array or a StarTable
    ''' of Nothing also gives True. The first element goes through VB's implicit conversion, so "42"
    ''' is compared as 42.
    ''' </summary>
    Public Function IsNoStar(ByVal BCStr() As String) As Boolean
        Dim StringValue As Integer
        Dim BCStr_State As Boolean = True

        If BCStr.Length > 0 Then
            StringValue = BCStr(0)

            If Not IsNothing(StarTable) Then
                For ss As Integer = 0 To StarTable.Rows.Count - 1
                    If StringValue = StarTable.Rows(ss).Item(2) Then
                        BCStr_State = False
                        Exit For
                    End If
                Next
            End If
        End If
        Return BCStr_State
    End Function
#Region "Map Move"
    ''' <summary>
    ''' Click handler shared by the map pictures and by the cross mark it creates; each carries a
    ''' body ID in its Tag. A click on the picture already selected deselects it, and any other
    ''' click moves the cross and shows the matching info panel.
    ''' </summary>
    Private Sub Map_Click(sender As Object, e As EventArgs)
        Dim thisPic As PictureBox = CType(sender, PictureBox)
        Dim BodyIDOnClick = DirectCast(thisPic.Tag, Integer)
        Dim TmpMark As New PictureBox
        MD_SoundFX.Play_Click()
        ' Any composition box left open on the map panel is dropped before the selection changes.
        Dim Composition = Me.Controls.Find("CompositionBox", True)
        If Composition.Length > 0 Then Panel_SystemMap_Expanded.Controls.Remove(Composition(0))
        ' The cross gets the same Tag as the picture under it, and BodyIDSelected is set to that
        ' ID, so clicking the cross lands here. The cross is removed and unhooked, the selection
        ' goes back to -1 and every detail panel is hidden.
        If BodyIDSelected = BodyIDOnClick Then
            thisPic.Parent.Controls.Remove(thisPic)
            BodyIDSelected = -1
            CrossControl = Nothing
            RemoveHandler thisPic.Click, AddressOf Map_Click
            Panel_BeltInfo.Visible = False
            Panel_PlanetInfo.Visible = False
            Panel_StarInfo.Visible = False
            FRM_Markets.Visible = False
            ' The two tab buttons swap colours: System-info turns dark and Star-catalog light
            ' here, and the other branch reverses this.
            BTN_SystemInfo.BackColor = Color.Black
            BTN_SystemInfo.ForeColor = Color.White
            BTN_StarCatalog.BackColor = Color.White
            BTN_StarCatalog.ForeColor = Color.Black
        Else
            BTN_SystemInfo.BackColor = Color.White
            BTN_SystemInfo.ForeColor = Color.Black
            BTN_StarCatalog.BackColor = Color.Black
            BTN_StarCatalog.ForeColor = Color.White
            ' Only one cross exists at a time, so the previous one is taken off its picture and
            ' unhooked before a new one is made.
            If Not IsNothing(CrossControl) Then
                CrossControl.Parent.Controls.Remove(CrossControl)
                RemoveHandler CrossControl.Click, AddressOf Map_Click
                BodyIDSelected = -1
            End If

            ' The cross is a child of the clicked picture and has the same size, so it covers the
            ' picture. Its Tag and handler make a later click on it act as the deselect above.
            TmpMark.Name = "CrossPic"
            TmpMark.Image = New Bitmap(My.Resources.cross)
            TmpMark.BackColor = Color.Transparent
            TmpMark.Visible = True
            TmpMark.SizeMode = PictureBoxSizeMode.Zoom
            TmpMark.Size = thisPic.Size
            TmpMark.Tag = BodyIDOnClick
            BodyIDSelected = BodyIDOnClick
            thisPic.Controls.Add(TmpMark)
            CrossControl = TmpMark
            AddHandler TmpMark.Click, AddressOf Map_Click
            ' StarTable is searched first, by its third column. A hit shows the star panel for the
            ' ID in the first column and returns, so BodyTable is never checked for that ID.
            For ii = 0 To StarTable.Rows.Count - 1
                If StarTable.Rows(ii).Item(2) = BodyIDOnClick Then
                    Info_Star(StarTable.Rows(ii).Item(0))
                    Panel_StarInfo.BringToFront()
                    Panel_StarInfo.Visible = True
                    Panel_PlanetInfo.Visible = False
                    FRM_Markets.Visible = False
                    Panel_BeltInfo.Visible = False
                    Return
                End If
            Next
            ' Otherwise BodyTable's first column picks the panel: 0 means a belt (looked up by the
            ' clicked ID), a negative value is a star ID stored negated, and a positive value is a
            ' body ID. Example: a row with -3 in the first column calls Info_Star(3). The loop has
            ' no exit, so every matching row is processed and the last one decides which panel is
            ' visible.
            For ii = 0 To BodyTable.Rows.Count - 1
                If BodyTable.Rows(ii).Item(2) = BodyIDOnClick Then
                    If BodyTable.Rows(ii).Item(0) = 0 Then
                        Info_Belt(BodyIDOnClick)
                        Panel_BeltInfo.BringToFront()
                        Panel_BeltInfo.Visible = True
                        Panel_StarInfo.Visible = False
                        Panel_PlanetInfo.Visible = False
                        FRM_Markets.Visible = False
                    Else
                        If BodyTable.Rows(ii).Item(0) < 0 Then
                            Info_Star(BodyTable.Rows(ii).Item(0) * -1)
                            Panel_StarInfo.BringToFront()
                            Panel_StarInfo.Visible = True
                            Panel_PlanetInfo.Visible = False
                        Else
                            Info_Body(BodyTable.Rows(ii).Item(0))
                            Panel_PlanetInfo.BringToFront()
                            Panel_PlanetInfo.Visible = True
                            Panel_StarInfo.Visible = False
                        End If
                        FRM_Markets.Visible = False
                        Panel_BeltInfo.Visible = False
                    End If
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' Starts a map drag. Control.MousePosition is in screen coordinates, so later deltas do not
    ''' shift as the panel scrolls under the pointer.
    ''' </summary>
    Private Sub Panel_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_SystemMap_Expanded.MouseDown
        If e.Button = MouseButtons.Left Then
            MD_VELRELIN_Vars.drag = True
            _StartPoint = Control.MousePosition
        End If
    End Sub

    Private Sub Panel_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_SystemMap_Expanded.MouseMove
        If e.Button = MouseButtons.Left And MD_VELRELIN_Vars.drag = True Then
            ' Difference is the start point minus the current pointer. _StartPoint is then moved
            ' to the current pointer, so each move applies only the new delta.
            Dim Difference As New Point(_StartPoint.X - Control.MousePosition.X, _StartPoint.Y - Control.MousePosition.Y)
            _StartPoint = New Point(_StartPoint.X - Difference.X, _StartPoint.Y - Difference.Y)
            ' AutoScrollPosition reads back negative but is set with positive values, hence the
            ' negation. Example: an offset of 100 reads as -100; a pointer move of 10 px to the
            ' right gives Difference.X = -10 and a new offset of 100 - (-10) = 110.
            Panel_SystemMap_Expanded.AutoScrollPosition = New Point(-Panel_SystemMap_Expanded.AutoScrollPosition.X - Difference.X, -Panel_SystemMap_Expanded.AutoScrollPosition.Y - Difference.Y)
            ' Repaints immediately so the map keeps up while dragging.
            Panel_SystemMap_Expanded.Refresh()
        End If

    End Sub

    Private Sub Panel_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_SystemMap_Expanded.MouseUp
        ' The drag flag lives in MD_VELRELIN_Vars, so it is cleared only here on mouse up.
        If MD_VELRELIN_Vars.drag = True Then
            MD_VELRELIN_Vars.drag = False
            ' Repaints the whole form, not only the map panel, once the drag ends.
            Me.Refresh()
        End If
    End Sub
#End Region
#Region "Filter Data"
    ''' <summary>
    ''' Shows the clear-filter button when any of the eleven filter flags is set. With none set, it
    ''' also resets BTN_Filter to the search icon; when a filter is active, that image is left
    ''' untouched.
    ''' </summary>
    Sub IsSystemFilterActive()
        If MD_VELRELIN_Vars.Filter_Name_Active = True Or MD_VELRELIN_Vars.Filter_Status_Active = True Or MD_VELRELIN_Vars.Filter_StarClass_Active = True Or MD_VELRELIN_Vars.Filter_PlanetClass_Active = True Or MD_VELRELIN_Vars.Filter_Composition_Active = True Or MD_VELRELIN_Vars.Filter_Reserve_Active = True Or MD_VELRELIN_Vars.Filter_RingType_Active = True Or MD_VELRELIN_Vars.Filter_HasLandable_Active = True Or MD_VELRELIN_Vars.Filter_PopulatedOnly_Active = True Or MD_VELRELIN_Vars.Filter_Scoopable_Active = True Or MD_VELRELIN_Vars.Filter_JumpRange_Active = True Then
            BTN_ClearFilter.Visible = True
        Else
            BTN_Filter.Image = My.Resources.searchicon
            BTN_ClearFilter.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Redraws every filter control from MD_VELRELIN_Vars. An active filter shows its value in
    ''' VELRELIN_Color with black text, and an inactive one shows a localized prompt in
    ''' VELRELIN_Color_Dark with white text. The controls hold no link to that state, so this must
    ''' run after each change to it.
    ''' </summary>
    Public Sub Show_FilterContent()
        ' Hiding both shared editors here means any refresh also closes an editor that is open.
        TB_Filter.Visible = False
        LB_Filter.Visible = False

        'Filter Name
        If MD_VELRELIN_Vars.Filter_Name_Active = True Then
            Value_FLT_ObjectName.Text = MD_VELRELIN_Vars.Filter_Name_Value
            Value_FLT_ObjectName.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            Value_FLT_ObjectName.ForeColor = Color.Black
        Else
            Value_FLT_ObjectName.Text = CheckLang("ENTER NAME")
            Value_FLT_ObjectName.BackColor = MD_VELRELIN_Vars.VELRELIN_Color_Dark
            Value_FLT_ObjectName.ForeColor = Color.White
        End If

        'Filter State
        If MD_VELRELIN_Vars.Filter_Status_Active = True Then
            Dim SState As String = ""
            ' Status values 0 to 4 map to the same names, in the same order, that
            ' Value_FLT_SystemState_Click puts into LB_Filter; any other value leaves the label
            ' empty.
            If MD_VELRELIN_Vars.Filter_Status_Value = 0 Then SState = MD_VELRELIN_Vars.CL_Unknown
            If MD_VELRELIN_Vars.Filter_Status_Value = 1 Then SState = MD_VELRELIN_Vars.CL_Visited
            If MD_VELRELIN_Vars.Filter_Status_Value = 2 Then SState = MD_VELRELIN_Vars.CL_Scanned
            If MD_VELRELIN_Vars.Filter_Status_Value = 3 Then SState = MD_VELRELIN_Vars.CL_Explored
            If MD_VELRELIN_Vars.Filter_Status_Value = 4 Then SState = MD_VELRELIN_Vars.CL_Mapped
            Value_FLT_SystemState.Text = SState
            Value_FLT_SystemState.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            Value_FLT_SystemState.ForeColor = Color.Black
        Else
            Value_FLT_SystemState.BackColor = MD_VELRELIN_Vars.VELRELIN_Color_Dark
            Value_FLT_SystemState.ForeColor = Color.White
            Value_FLT_SystemState.Text = CL_Select & " " & CheckLang("STATUS")
        End If

        'Filter StarClass
        If MD_VELRELIN_Vars.Filter_StarClass_Active = True Then
            Value_FLT_StarClass.Text = MD_VELRELIN_Vars.Filter_StarClass_Value
            Value_FLT_StarClass.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            Value_FLT_StarClass.ForeColor = Color.Black
        Else
            Value_FLT_StarClass.Text = CL_Select & " " & MD_VELRELIN_Vars.CL_Class
            Value_FLT_StarClass.BackColor = MD_VELRELIN_Vars.VELRELIN_Color_Dark
            Value_FLT_StarClass.ForeColor = Color.White
        End If

        'Filter PlanetClass
        If MD_VELRELIN_Vars.Filter_PlanetClass_Active = True Then
            Value_FLT_PlanetClass.Text = MD_VELRELIN_Vars.Filter_PlanetClass_Value
            Value_FLT_PlanetClass.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            Value_FLT_PlanetClass.ForeColor = Color.Black
        Else
            Value_FLT_PlanetClass.Text = CL_Select & " " & MD_VELRELIN_Vars.CL_Class
            Value_FLT_PlanetClass.BackColor = MD_VELRELIN_Vars.VELRELIN_Color_Dark
            Value_FLT_PlanetClass.ForeColor = Color.White
        End If

        'Filter Composition
        If MD_VELRELIN_Vars.Filter_Composition_Active = True Then
            Value_FLT_Composition.Text = MD_VELRELIN_Vars.Filter_Composition_Value
            Value_FLT_Composition.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            Value_FLT_Composition.ForeColor = Color.Black
        Else
            Value_FLT_Composition.BackColor = MD_VELRELIN_Vars.VELRELIN_Color_Dark
            Value_FLT_Composition.ForeColor = Color.White
            Value_FLT_Composition.Text = CL_Select & " " & CheckLang("ELEMENT")
        End If

        'Filter ReserveLevel
        If MD_VELRELIN_Vars.Filter_Reserve_Active = True Then
            Value_FLT_ReserveLevel.Text = MD_VELRELIN_Vars.Filter_Reserve_Value
            Value_FLT_ReserveLevel.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            Value_FLT_ReserveLevel.ForeColor = Color.Black
        Else
            Value_FLT_ReserveLevel.BackColor = MD_VELRELIN_Vars.VELRELIN_Color_Dark
            Value_FLT_ReserveLevel.ForeColor = Color.White
            Value_FLT_ReserveLevel.Text = CL_Select & " " & MD_VELRELIN_Vars.CL_ReserveLevel
        End If

        'Filter RingType
        If MD_VELRELIN_Vars.Filter_RingType_Active = True Then
            Value_FLT_RingType.Text = MD_VELRELIN_Vars.Filter_RingType_Value
            Value_FLT_RingType.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            Value_FLT_RingType.ForeColor = Color.Black
        Else
            Value_FLT_RingType.BackColor = MD_VELRELIN_Vars.VELRELIN_Color_Dark
            Value_FLT_RingType.ForeColor = Color.White
            Value_FLT_RingType.Text = CL_Select & " " & MD_VELRELIN_Vars.CL_Type
        End If

        'Filter Landables
        CBX_FLT_HasLandables.BackColor = SetOption(MD_VELRELIN_Vars.Filter_HasLandable_Active)

        'Filter Populated
        CBX_FLT_PopulatedOnly.BackColor = SetOption(MD_VELRELIN_Vars.Filter_PopulatedOnly_Active)

        'Filter Scoopable
        CBX_FLT_ScoopableOnly.BackColor = SetOption(MD_VELRELIN_Vars.Filter_Scoopable_Active)

        'Filter Jumprange
        CBX_FLT_JumpRangeOnly.BackColor = SetOption(MD_VELRELIN_Vars.Filter_JumpRange_Active)
        ' Shows the jump-range multiplier, so 3 gives "3x". It is shown even while the jump-range
        ' filter is off.
        Value_FLT_JumpRangeOnly.Text = MD_VELRELIN_Vars.Filter_JumpRange_Value & "x"

        ' Both step buttons start at their normal glyph letters and are switched to other letters
        ' when a step is not allowed.
        BTN_FLT_JumpDec_WD3.Text = "t"
        BTN_FLT_JumpInc_WD3.Text = "u"
        ' A further step is blocked once it would exceed the player's trade range. Example: value
        ' 3, ship jump range 20 and trade range 70 give (3 + 1) * 20 = 80 > 70, so the increase
        ' button changes to "w".
        If (MD_VELRELIN_Vars.Filter_JumpRange_Value + 1) * MD_VELRELIN_Vars.CurrentShip.JumpRange > MD_VELRELIN_Vars.Player.Trade_Range Then BTN_FLT_JumpInc_WD3.Text = "w"
        ' The multiplier may not drop below 1, so at value 1 the decrease button changes to "v".
        If MD_VELRELIN_Vars.Filter_JumpRange_Value - 1 < 1 Then BTN_FLT_JumpDec_WD3.Text = "v"

        Value_FLT_JumpRange.Text = MD_VELRELIN_Vars.CurrentShip.JumpRange & " " & MD_VELRELIN_Vars.CL_ly
        ' DoEvents processes pending messages so the updated labels paint before the caller
        ' continues, for example before SSV starts. Other queued event handlers can also run at
        ' this point.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Lays the one shared text box over the clicked label, 3 px in from its left edge, in the
    ''' label's colours. Its Top stays equal to the label's Top because TB_Filter_KeyPress uses that
    ''' Top to tell which filter is being edited. SelectAll lets typing replace the prefilled text.
    ''' </summary>
    Public Sub Show_FLT_Textbox(ctrl As Control)
        TB_Filter.BringToFront()
        TB_Filter.Top = ctrl.Top
        TB_Filter.Left = ctrl.Left + 3
        TB_Filter.Width = ctrl.Width - 3
        TB_Filter.BackColor = ctrl.BackColor
        TB_Filter.ForeColor = ctrl.ForeColor
        TB_Filter.Visible = True
        TB_Filter.SelectAll()
        TB_Filter.Focus()
    End Sub

    ''' <summary>
    ''' Lays LB_Filter over the clicked label. LB_Filter_SelectedIndexChanged compares its Top
    ''' against each label's Top, so no two list-driven labels may share a Top.
    ''' </summary>
    Public Sub Show_FLT_Listbox(ctrl As Control)
        LB_Filter.BringToFront()
        LB_Filter.Top = ctrl.Top
        LB_Filter.Left = ctrl.Left
        LB_Filter.Width = ctrl.Width
        LB_Filter.Height = LB_Filter.PreferredHeight
        ' Clips the list to FRM_Filter with a 2 px margin. Example: form height 400, Top 300 and
        ' preferred height 150 give 450 > 400, so the height becomes 98.
        If LB_Filter.Height + LB_Filter.Top > FRM_Filter.Height Then LB_Filter.Height = FRM_Filter.Height - LB_Filter.Top - 2
        LB_Filter.Visible = True
        LB_Filter.Focus()
    End Sub

    Private Sub TB_Filter_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Filter.KeyPress
        MD_SoundFX.Play_Click()
        ' Every keystroke plays the click sound, but only Enter commits; Asc of the Enter key
        ' character equals Keys.Enter, 13.
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Only the name filter uses the text box, and it is identified by the shared Top.
            ' Empty text or the untouched prompt switches the filter off instead of searching for
            ' the prompt.
            If TB_Filter.Top = Value_FLT_ObjectName.Top Then
                If TB_Filter.Text = "" Or TB_Filter.Text = CheckLang("ENTER NAME") Then
                    MD_VELRELIN_Vars.Filter_Name_Active = False
                    MD_VELRELIN_Vars.Filter_Name_Value = ""
                Else
                    MD_VELRELIN_Vars.Filter_Name_Active = True
                    MD_VELRELIN_Vars.Filter_Name_Value = TB_Filter.Text
                End If
            End If
            TB_Filter.Visible = False
            ' Handled stops the Enter key from reaching the text box itself.
            e.Handled = True
            Show_FilterContent()

            ' While WaitForCalc is visible, the label and clear handlers do nothing, because each
            ' one checks that it is hidden.
            WaitForCalc.Visible = True
            IsSystemFilterActive()
            Show_FilterContent()
            SSV.Start()
        End If
    End Sub


    ''' <summary>
    ''' Commits the list choice to the filter whose label shares LB_Filter's Top. The Saving check
    ''' lets code that sets SelectedIndex itself, as Value_FLT_SystemState_Click does, skip the
    ''' commit.
    ''' </summary>
    Private Sub LB_Filter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB_Filter.SelectedIndexChanged
        If Saving = False Then
            MD_SoundFX.Play_Click()
            If LB_Filter.Top = Value_FLT_SystemState.Top Then
                MD_VELRELIN_Vars.Filter_Status_Active = True
                ' The index itself is stored, so the list order must stay Unknown, Visited,
                ' Scanned, Explored, Mapped to match Show_FilterContent.
                MD_VELRELIN_Vars.Filter_Status_Value = LB_Filter.SelectedIndex
            End If

            If LB_Filter.Top = Value_FLT_StarClass.Top Then
                Dim StrSC As String = LB_Filter.Text
                ' The list shows localized names. The loop finds the row whose column 2 +
                ' VELRELIN_LanguageID equals the shown text and stores that row's column 2 in
                ' upper case; with LanguageID 1 it compares column 3. Without a match, the shown
                ' text is stored as it is, not upper-cased.
                For dd As Long = 1 To MD_VELRELIN_Vars.AzStarTypes
                    If MD_VELRELIN_Vars.Ar_LANG_StarTypes(dd, 2 + MD_VELRELIN_Vars.VELRELIN_LanguageID) = StrSC Then
                        StrSC = UCase(MD_VELRELIN_Vars.Ar_LANG_StarTypes(dd, 2))
                        Exit For
                    End If
                Next
                MD_VELRELIN_Vars.Filter_StarClass_Active = True
                MD_VELRELIN_Vars.Filter_StarClass_Value = StrSC
            End If

            If LB_Filter.Top = Value_FLT_PlanetClass.Top Then
                Dim StrPC As String = LB_Filter.Text
                ' Same reverse lookup as for star classes, over the planet-class table.
                For dd = 1 To MD_VELRELIN_Vars.AzPlanetClass
                    If MD_VELRELIN_Vars.Ar_LANG_PlanetClass(dd, 2 + MD_VELRELIN_Vars.VELRELIN_LanguageID) = StrPC Then
                        StrPC = UCase(MD_VELRELIN_Vars.Ar_LANG_PlanetClass(dd, 2))
                        Exit For
                    End If
                Next
                MD_VELRELIN_Vars.Filter_PlanetClass_Active = True
                MD_VELRELIN_Vars.Filter_PlanetClass_Value = StrPC
            End If

            If LB_Filter.Top = Value_FLT_Composition.Top Then
                Dim StrC As String = LB_Filter.Text
                ' Same reverse lookup, over the element table.
                For dd = 1 To MD_VELRELIN_Vars.AzElements
                    If MD_VELRELIN_Vars.Ar_LANG_Elements(dd, 2 + MD_VELRELIN_Vars.VELRELIN_LanguageID) = StrC Then
                        StrC = UCase(MD_VELRELIN_Vars.Ar_LANG_Elements(dd, 2))
                        Exit For
                    End If
                Next
                MD_VELRELIN_Vars.Filter_Composition_Active = True
                MD_VELRELIN_Vars.Filter_Composition_Value = StrC
            End If

            If LB_Filter.Top = Value_FLT_ReserveLevel.Top Then
                Dim StrC As String = LB_Filter.Text
                ' Reserve level and ring type both use the general UI table Ar_LangUI with the
                ' same columns, so the first matching row in that table decides the stored value.
                For dd = 1 To MD_VELRELIN_Vars.AzLangUI
                    If MD_VELRELIN_Vars.Ar_LangUI(dd, 2 + MD_VELRELIN_Vars.VELRELIN_LanguageID) = StrC Then
                        StrC = UCase(MD_VELRELIN_Vars.Ar_LangUI(dd, 2))
                        Exit For
                    End If
                Next
                MD_VELRELIN_Vars.Filter_Reserve_Active = True
                MD_VELRELIN_Vars.Filter_Reserve_Value = StrC
            End If

            If LB_Filter.Top = Value_FLT_RingType.Top Then
                Dim StrC As String = LB_Filter.Text
                For dd = 1 To MD_VELRELIN_Vars.AzLangUI
                    If MD_VELRELIN_Vars.Ar_LangUI(dd, 2 + MD_VELRELIN_Vars.VELRELIN_LanguageID) = StrC Then
                        StrC = UCase(MD_VELRELIN_Vars.Ar_LangUI(dd, 2))
                        Exit For
                    End If
                Next
                MD_VELRELIN_Vars.Filter_RingType_Active = True
                MD_VELRELIN_Vars.Filter_RingType_Value = StrC
            End If

            IsSystemFilterActive()
            Show_FilterContent()
            LB_Filter.Visible = False
            BTN_Filter.Image = My.Resources.searchicon
            WaitForCalc.Visible = True
            SSV.Start()
        End If

    End Sub

    ''' <summary>
    ''' Shared refresh after a filter change made outside the editors: it closes both editors, shows
    ''' the wait indicator, updates the clear button and labels, then starts SSV.
    ''' </summary>
    Public Sub Update_SystemList()
        LB_Filter.Visible = False
        TB_Filter.Visible = False
        WaitForCalc.Visible = True
        IsSystemFilterActive()
        Show_FilterContent()
        SSV.Start()
    End Sub

    ''' <summary>
    ''' Handles both clear buttons and is ignored while WaitForCalc is visible. Every Active flag is
    ''' cleared and each text value emptied, but Filter_JumpRange_Value is left as it is, so the
    ''' multiplier survives a reset.
    ''' </summary>
    Private Sub BTN_ClearFilter_Click(sender As Object, e As EventArgs) Handles BTN_ClearFilter.Click, BTN_ClearFilter2.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()
            MD_VELRELIN_Vars.Filter_Name_Active = False
            MD_VELRELIN_Vars.Filter_Name_Value = ""
            MD_VELRELIN_Vars.Filter_Status_Active = False
            MD_VELRELIN_Vars.Filter_Status_Value = 0
            MD_VELRELIN_Vars.Filter_StarClass_Active = False
            MD_VELRELIN_Vars.Filter_StarClass_Value = ""
            MD_VELRELIN_Vars.Filter_PlanetClass_Active = False
            MD_VELRELIN_Vars.Filter_PlanetClass_Value = ""
            MD_VELRELIN_Vars.Filter_Composition_Active = False
            MD_VELRELIN_Vars.Filter_Composition_Value = ""
            MD_VELRELIN_Vars.Filter_Reserve_Active = False
            MD_VELRELIN_Vars.Filter_Reserve_Value = ""
            MD_VELRELIN_Vars.Filter_RingType_Active = False
            MD_VELRELIN_Vars.Filter_RingType_Value = ""
            MD_VELRELIN_Vars.Filter_HasLandable_Active = False
            MD_VELRELIN_Vars.Filter_PopulatedOnly_Active = False
            MD_VELRELIN_Vars.Filter_Scoopable_Active = False
            MD_VELRELIN_Vars.Filter_JumpRange_Active = False

            Update_SystemList()
        End If

    End Sub


    ''' <summary>
    ''' Prefills the text box with the active name, or with the prompt label's text when the filter
    ''' is inactive; TB_Filter_KeyPress treats that prompt as empty. The sender is the label itself,
    ''' so the text box takes its Top.
    ''' </summary>
    Private Sub Value_FLT_ObjectName_Click(sender As Object, e As EventArgs) Handles Value_FLT_ObjectName.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()
            If MD_VELRELIN_Vars.Filter_Name_Active Then
                TB_Filter.Text = MD_VELRELIN_Vars.Filter_Name_Value
            Else
                TB_Filter.Text = Value_FLT_ObjectName.Text
            End If
            Show_FLT_Textbox(sender)
        End If

    End Sub

    ''' <summary>
    ''' Clears only the name filter and refreshes.
    ''' </summary>
    Private Sub Clear_FLT_ObjectName_Click(sender As Object, e As EventArgs) Handles Clear_FLT_ObjectName.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()
            MD_VELRELIN_Vars.Filter_Name_Active = False
            MD_VELRELIN_Vars.Filter_Name_Value = ""
            Update_SystemList()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the list each time in the fixed order that Filter_Status_Value indexes. Sorted is
    ''' turned off because sorting would reorder the localized names and break that mapping.
    ''' </summary>
    Private Sub Value_FLT_SystemState_Click(sender As Object, e As EventArgs) Handles Value_FLT_SystemState.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()
            LB_Filter.Items.Clear()
            LB_Filter.Sorted = False
            LB_Filter.Items.Add(MD_VELRELIN_Vars.CL_Unknown)
            LB_Filter.Items.Add(MD_VELRELIN_Vars.CL_Visited)
            LB_Filter.Items.Add(MD_VELRELIN_Vars.CL_Scanned)
            LB_Filter.Items.Add(MD_VELRELIN_Vars.CL_Explored)
            LB_Filter.Items.Add(MD_VELRELIN_Vars.CL_Mapped)
            LB_Filter.Height = LB_Filter.PreferredHeight
            ' The current status is preselected with Saving raised, so the SelectedIndexChanged
            ' handler does not treat it as a new choice.
            If MD_VELRELIN_Vars.Filter_Status_Active Then
                MD_VELRELIN_Vars.Saving = True
                LB_Filter.SelectedIndex = MD_VELRELIN_Vars.Filter_Status_Value
                MD_VELRELIN_Vars.Saving = False
            End If
            Show_FLT_Listbox(sender)
        End If

    End Sub

    ''' <summary>
    ''' Clears only the status filter and resets its value to 0.
    ''' </summary>
    Private Sub Clear_FLT_SystemState_Click(sender As Object, e As EventArgs) Handles Clear_FLT_SystemState.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()
            MD_VELRELIN_Vars.Filter_Status_Active = False
            MD_VELRELIN_Vars.Filter_Status_Value = 0
            Update_SystemList()
        End If

    End Sub
#End Region

End Class
