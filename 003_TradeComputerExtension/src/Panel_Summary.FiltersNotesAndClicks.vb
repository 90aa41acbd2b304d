' Handles clicks and pointer movement on the summary panel's location rows, filter buttons, star
' notes box and star property labels. A row click reads the matching Ar_Summary entry, highlights
' the row and moves the shared BTN_DelDes over it, storing the entry's ID and type in SumSelectID
' and SumSelectType. BTN_DelDes_Click later acts on those two fields: it either deletes an
' unregistered market and rebuilds counts and views, or sets a manual ship destination. Moving the
' pointer over surrounding controls clears the highlights and hides the button. Note edits are
' saved through Save_Notes, and the star class and status labels fill and show LB_Summary.
Partial Public Class Panel_Summary
    Inherits Form

    ''' <summary>
    ''' Type code of the row last picked by a row click, read by BTN_DelDes_Click to choose between
    ''' a market destination and a stored destination.
    ''' </summary>
    Private SumSelectType As Integer

    'LINK: MOUSE BLOCK'
    Private Sub Value_Data10Loc3_Click(sender As Object, e As EventArgs) Handles Value_LocationName3.Click, Value_LocationPic3.Click, Value_LocationType3.Click, Value_Data1Loc3.Click, Value_Data2Loc3.Click, Value_Data3Loc3.Click, Value_Data4Loc3.Click, Value_Data5Loc3.Click, Value_Data6Loc3.Click, Value_Data7Loc3.Click, Value_Data8Loc3.Click, Value_Data9Loc3.Click, Value_Data10Loc3.Click
        ' Row 3 on screen shows the summary entry at the scroll value plus 3; with the scroll bar
        ' at 7 this reads Ar_Summary(10, ...), where column 1 holds the type and column 2 the ID.
        Dim a As Integer = SLB_ScrollBar.Value + 3
        ' A row that is the current market (type 1) or the current stored entry (type 2) is
        ' ignored: it gets no highlight and no button, and the previous selection stays.
        If Not ((Ar_Summary(a, 1) = 1 And Ar_Summary(a, 2) = Current.MarketID) Or (Ar_Summary(a, 1) = 2 And Ar_Summary(a, 2) = Current.StoredID)) Then
            Value_LocationName3.BackColor = VELRELIN_Color
            Value_LocationType3.BackColor = VELRELIN_Color
            Value_LocationName3.ForeColor = Color.Black
            Value_LocationType3.ForeColor = Color.Black
            ' The button is placed over the row's picture, offset by the row panel's position.
            BTN_DelDes.Top = SLB_Panel3.Top + Value_LocationPic3.Top
            BTN_DelDes.Left = SLB_Panel3.Left + Value_LocationPic3.Left
            ' Types 1 and 2 offer a destination and type 4 offers delete; any other type updates
            ' the selection but leaves the button hidden.
            If Ar_Summary(a, 1) < 3 Then
                Play_Click()
                BTN_DelDes.Text = CL_Destination
            End If
            If Ar_Summary(a, 1) = 4 Then
                Play_Click()
                BTN_DelDes.Text = CL_Delete
            End If
            ' SumSelectID and SumSelectType are set even when the button stays hidden.
            SumSelectID = Ar_Summary(a, 2)
            SumSelectType = Ar_Summary(a, 1)
            BTN_DelDes.Visible = (Ar_Summary(a, 1) < 3 Or Ar_Summary(a, 1) = 4)
        End If
    End Sub

    Private Sub Value_Data10Loc4_Click(sender As Object, e As EventArgs) Handles Value_LocationName4.Click, Value_LocationPic4.Click, Value_LocationType4.Click, Value_Data1Loc4.Click, Value_Data2Loc4.Click, Value_Data3Loc4.Click, Value_Data4Loc4.Click, Value_Data5Loc4.Click, Value_Data6Loc4.Click, Value_Data7Loc4.Click, Value_Data8Loc4.Click, Value_Data9Loc4.Click, Value_Data10Loc4.Click
        ' Same as row 3, with an offset of 4 from the scroll value.
        Dim a As Integer = SLB_ScrollBar.Value + 4
        If Not ((Ar_Summary(a, 1) = 1 And Ar_Summary(a, 2) = Current.MarketID) Or (Ar_Summary(a, 1) = 2 And Ar_Summary(a, 2) = Current.StoredID)) Then
            Value_LocationName4.BackColor = VELRELIN_Color
            Value_LocationType4.BackColor = VELRELIN_Color
            Value_LocationName4.ForeColor = Color.Black
            Value_LocationType4.ForeColor = Color.Black
            BTN_DelDes.Top = SLB_Panel4.Top + Value_LocationPic4.Top
            BTN_DelDes.Left = SLB_Panel4.Left + Value_LocationPic4.Left
            If Ar_Summary(a, 1) < 3 Then
                Play_Click()
                BTN_DelDes.Text = CL_Destination
            End If
            If Ar_Summary(a, 1) = 4 Then
                Play_Click()
                BTN_DelDes.Text = CL_Delete
            End If
            SumSelectID = Ar_Summary(a, 2)
            SumSelectType = Ar_Summary(a, 1)
            BTN_DelDes.Visible = (Ar_Summary(a, 1) < 3 Or Ar_Summary(a, 1) = 4)
        End If
    End Sub

    Private Sub Value_Data10Loc5_Click(sender As Object, e As EventArgs) Handles Value_LocationName5.Click, Value_LocationPic5.Click, Value_LocationType5.Click, Value_Data1Loc5.Click, Value_Data2Loc5.Click, Value_Data3Loc5.Click, Value_Data4Loc5.Click, Value_Data5Loc5.Click, Value_Data6Loc5.Click, Value_Data7Loc5.Click, Value_Data8Loc5.Click, Value_Data9Loc5.Click, Value_Data10Loc5.Click
        ' Same as row 3, with an offset of 5 from the scroll value.
        Dim a As Integer = SLB_ScrollBar.Value + 5
        If Not ((Ar_Summary(a, 1) = 1 And Ar_Summary(a, 2) = Current.MarketID) Or (Ar_Summary(a, 1) = 2 And Ar_Summary(a, 2) = Current.StoredID)) Then
            Value_LocationName5.BackColor = VELRELIN_Color
            Value_LocationType5.BackColor = VELRELIN_Color
            Value_LocationName5.ForeColor = Color.Black
            Value_LocationType5.ForeColor = Color.Black
            BTN_DelDes.Top = SLB_Panel5.Top + Value_LocationPic5.Top
            BTN_DelDes.Left = SLB_Panel5.Left + Value_LocationPic5.Left
            If Ar_Summary(a, 1) < 3 Then
                Play_Click()
                BTN_DelDes.Text = CL_Destination
            End If
            If Ar_Summary(a, 1) = 4 Then
                Play_Click()
                BTN_DelDes.Text = CL_Delete
            End If
            SumSelectID = Ar_Summary(a, 2)
            SumSelectType = Ar_Summary(a, 1)
            BTN_DelDes.Visible = (Ar_Summary(a, 1) < 3 Or Ar_Summary(a, 1) = 4)
        End If
    End Sub

    ''' <summary>
    ''' Clears the highlight on all five rows and hides BTN_DelDes when the pointer moves over the
    ''' surrounding controls; SumSelectID and SumSelectType keep their values.
    ''' </summary>
    Private Sub SystemLocationsBlock_MouseMove(sender As Object, e As MouseEventArgs) Handles SLB_ScrollBar.MouseMove, SystemNotesBlock.MouseMove, BTN_FilterMarkets.MouseMove, BTN_FilterLocs.MouseMove, BTN_FilterBodies.MouseMove
        Value_LocationName1.BackColor = VELRELIN_Color_Dark
        Value_LocationType1.BackColor = VELRELIN_Color_Dark
        Value_LocationName1.ForeColor = VELRELIN_Color
        Value_LocationType1.ForeColor = VELRELIN_Color
        Value_LocationName2.BackColor = VELRELIN_Color_Dark
        Value_LocationType2.BackColor = VELRELIN_Color_Dark
        Value_LocationName2.ForeColor = VELRELIN_Color
        Value_LocationType2.ForeColor = VELRELIN_Color
        Value_LocationName3.BackColor = VELRELIN_Color_Dark
        Value_LocationType3.BackColor = VELRELIN_Color_Dark
        Value_LocationName3.ForeColor = VELRELIN_Color
        Value_LocationType3.ForeColor = VELRELIN_Color
        Value_LocationName4.BackColor = VELRELIN_Color_Dark
        Value_LocationType4.BackColor = VELRELIN_Color_Dark
        Value_LocationName4.ForeColor = VELRELIN_Color
        Value_LocationType4.ForeColor = VELRELIN_Color
        Value_LocationName5.BackColor = VELRELIN_Color_Dark
        Value_LocationType5.BackColor = VELRELIN_Color_Dark
        Value_LocationName5.ForeColor = VELRELIN_Color
        Value_LocationType5.ForeColor = VELRELIN_Color
        BTN_DelDes.Visible = False
        BTN_DelDes.Top = 0
        Refresh()
    End Sub

    Private Sub BTN_FilterMarkets_Click(sender As Object, e As EventArgs) Handles BTN_FilterMarkets.Click
        ' Each filter button flips its flag, then rebuilds the summary list before resizing the
        ' panel to fit it.
        SummaryFilter_Markets = Not SummaryFilter_Markets
        Play_Click()
        Create_Summary()
        AdjustSummaryPanel()
    End Sub

    Private Sub BTN_FilterLocs_Click(sender As Object, e As EventArgs) Handles BTN_FilterLocs.Click
        SummaryFilter_Locs = Not SummaryFilter_Locs
        Play_Click()
        Create_Summary()
        AdjustSummaryPanel()
    End Sub

    Private Sub BTN_FilterBodies_Click(sender As Object, e As EventArgs) Handles BTN_FilterBodies.Click
        SummaryFilter_Bodies = Not SummaryFilter_Bodies
        Play_Click()
        Create_Summary()
        AdjustSummaryPanel()
    End Sub

    Private Sub BTN_DelDes_Click(sender As Object, e As EventArgs) Handles BTN_DelDes.Click
        ' Delete path. The wait text plus DoEvents repaints the button before the database call
        ' runs.
        If BTN_DelDes.Text = CL_Delete Then
            BTN_DelDes.Text = CL_PleaseWait
            Application.DoEvents()
            ' MarketID_UR is filled from column 1 of the selected entry before
            ' DB_URegMarkets_DelEntry is called.
            MarketID_UR = Ar_DBURegMarkets(SumSelectID, 1)
            DB_URegMarkets_DelEntry()
            Dim aStar As Integer = Current.StarID
            ' Column 9 is read here, before column 3 is zeroed, and picks which extra per-system
            ' counter drops.
            Dim bType As Integer = Ar_DBURegMarkets(SumSelectID, 9)
            Ar_DBURegMarkets(SumSelectID, 3) = 0
            ' Every deletion lowers columns 0 and 21 of the current star's counters. bType then
            ' lowers one more column: 1 and 10 lower column 1; 2, 4 and 11 lower column 3; 3
            ' lowers column 2; 5 to 9 and 12 lower column 4; 13, 14 and 15 lower columns 5, 6 and
            ' 8. For example, bType 11 lowers columns 0, 21 and 3, while type 0 or any unlisted
            ' value lowers only the first two.
            Ar_SystemContent(aStar, 0) -= 1
            Ar_SystemContent(aStar, 21) -= 1
            If bType <> 0 Then
                If bType = 1 Then
                    Ar_SystemContent(aStar, 1) -= 1
                End If
                If bType = 2 Then
                    Ar_SystemContent(aStar, 3) -= 1
                End If
                If bType = 3 Then
                    Ar_SystemContent(aStar, 2) -= 1
                End If
                If bType = 4 Then
                    Ar_SystemContent(aStar, 3) -= 1
                End If
                If bType = 5 Then
                    Ar_SystemContent(aStar, 4) -= 1
                End If
                If bType = 6 Then
                    Ar_SystemContent(aStar, 4) -= 1
                End If
                If bType = 7 Then
                    Ar_SystemContent(aStar, 4) -= 1
                End If
                If bType = 8 Then
                    Ar_SystemContent(aStar, 4) -= 1
                End If
                If bType = 9 Then
                    Ar_SystemContent(aStar, 4) -= 1
                End If
                If bType = 10 Then
                    Ar_SystemContent(aStar, 1) -= 1
                End If
                If bType = 11 Then
                    Ar_SystemContent(aStar, 3) -= 1
                End If
                If bType = 12 Then
                    Ar_SystemContent(aStar, 4) -= 1
                End If
                If bType = 13 Then
                    Ar_SystemContent(aStar, 5) -= 1
                End If
                If bType = 14 Then
                    Ar_SystemContent(aStar, 6) -= 1
                End If
                If bType = 15 Then
                    Ar_SystemContent(aStar, 8) -= 1
                End If
            End If
            ' Open navigation views are rebuilt so their counts match the lowered totals.
            If Panel_Navigation.Visible Then
                If Nav_StarSystems Then
                    Panel_Navigation.Create_Nav_StarSystemTable()
                    Panel_Navigation.Filter_StarSystems()
                    Panel_Navigation.Show_StarSystems()
                End If
                If Nav_Region Then
                    Panel_Navigation.Filter_Region()
                    Panel_Navigation.Show_Region()
                End If
            End If
            ' Clears the selection, then reloads the unregistered market list and rebuilds, fills
            ' and resizes the summary, in this order.
            SumSelectID = 0
            L1_GetURegMarkets()
            Create_Summary()
            Fill_SystemSummaryBlock()
            AdjustSummaryPanel()
        End If
        ' Tested after the delete branch has finished, and the delete branch sets the button text
        ' to CL_PleaseWait.
        If BTN_DelDes.Text = CL_Destination Then
            ShipDestination.Mode.Manual = True
            If SumSelectType = 1 Then
                ' A market row's ID is passed as the registered-market argument, and the market's
                ' column 3 is passed as the first argument.
                ShipDestination.Set_Destination_Manual(Ar_DBRegMarkets(SumSelectID, 3), SumSelectID, 0, 0)
            Else
                ' Any selected type other than 1 lands here: the stored entry's ID goes in the
                ' third argument and its column 4 in the first.
                ShipDestination.Set_Destination_Manual(Ar_DBStore(SumSelectID, 4), 0, SumSelectID, 0)
            End If
        End If
        ' Both paths end by hiding the button, as does a click whose text matched neither branch.
        BTN_DelDes.Visible = False
        Refresh()
    End Sub

    Private Sub BTN_Visualize_WD0_Click(sender As Object, e As EventArgs) Handles BTN_Visualize_WD0.Click
        ' Opens the cartography panel on the current star, with Stars_Del set first.
        SystemViewID = Current.StarID
        Play_Click()
        Stars_Del = True
        Panel_Cartography.Show()
    End Sub

    Private Sub Notebox_TextChanged(sender As Object, e As EventArgs) Handles Notebox.TextChanged
        ' Skips changes made while the box is hidden or while Saving is set. Save appears once the
        ' text differs from the stored note in column 7, and stays visible if the text is changed
        ' back.
        If Notebox.Visible = True And Saving = False Then
            Play_Click()
            If Notebox.Text <> Ar_DBStars(Current.StarID, 7) Then
                BTN_Save.Visible = True
            End If
        End If
    End Sub

    Private Sub TB_Notes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Notebox.KeyPress
        Dim key = Asc(e.KeyChar)
        ' A line-feed character (code 10) triggers a save instead of being inserted, because
        ' Handled suppresses it; focus then moves to Panel_Info.
        If key = 10 Then
            Save_Notes()
            e.Handled = True
            Panel_Info.Focus()
        End If
    End Sub

    Private Sub BTN_Save_Click(sender As Object, e As EventArgs) Handles BTN_Save.Click
        Save_Notes()
    End Sub

    Sub Save_Notes()
        ' The text check blocks a second save while the first still shows CL_PleaseWait, which
        ' DoEvents could otherwise let in. The note is written to column 7, then AddData_StarData
        ' and DB_StarSystems_ModEntry are called in that order.
        If BTN_Save.Text = CL_SC Then
            BTN_Save.Text = CL_PleaseWait
            Application.DoEvents()
            Ar_DBStars(Current.StarID, 7) = Notebox.Text
            AddData_StarData(Current.StarID)
            DB_StarSystems_ModEntry()
            BTN_Save.Visible = False
            BTN_Save.Text = CL_SC
            SystemNotesBlock.Focus()
        End If
    End Sub

    Private Sub Value_StarClass_Click(sender As Object, e As EventArgs) Handles Value_StarClass.Click
        ' Fills the pop-up list with CL_Unknown and column 4 of star types 1 to AzStarTypes;
        ' because Sorted is set afterwards, CL_Unknown is sorted along with the rest.
        LB_Summary.Items.Clear()
        LB_Summary.Items.Add(CL_Unknown)
        For i As Long = 1 To AzStarTypes
            Application.DoEvents()
            LB_Summary.Items.Add(Ar_DBStarTypes(i, 4))
        Next
        ' Places the list just below the clicked label inside StarSystemBlock_Panel; SelectedIndex
        ' -1 leaves no item chosen.
        LB_Summary.Top = StarSystemBlock_Panel.Top + Value_StarClass.Top + Value_StarClass.Height
        LB_Summary.Height = 100
        LB_Summary.Sorted = True
        LB_Summary.SelectedIndex = -1
        LB_Summary.Visible = True
    End Sub

    Private Sub Value_StarSOK_Click(sender As Object, e As EventArgs) Handles Value_StarSOK.Click
        LB_Summary.Items.Clear()
        ' Sorted is turned off before adding, so the five states keep the order given, unlike the
        ' star class list.
        LB_Summary.Sorted = False
        LB_Summary.Items.Add(CL_Unknown)
        LB_Summary.Items.Add(CL_Visited)
        LB_Summary.Items.Add(CL_Scanned)
        LB_Summary.Items.Add(CL_Explored)
        LB_Summary.Items.Add(CL_Mapped)
        LB_Summary.Top = StarSystemBlock_Panel.Top + Value_StarSOK.Top + Value_StarSOK.Height
        LB_Summary.Height = 60
        LB_Summary.SelectedIndex = -1
        LB_Summary.Visible = True
    End Sub

    Private Sub StarSystemBlock_MouseMove(sender As Object, e As MouseEventArgs) Handles StarSystemBlock.MouseMove, SystemLocationsBlock.MouseMove
        ' Moving over either block closes the pop-up list without making a choice.
        LB_Summary.Visible = False
    End Sub

End Class
