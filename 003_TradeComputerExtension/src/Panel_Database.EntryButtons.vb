' Handles the entry buttons of the database panel: hovering over the four category buttons and the
' New, Modify and Delete mode buttons, switching between those modes, saving, and placing the
' inline text editor. The category and mode handlers read and write shared flags
' (Selected_StarSystems, Selected_TradeMarkets, Selected_Locations, Selected_Commodities,
' Selected_NewEntry, Selected_ModifyEntry, Selected_DeleteEntry). Each flag change also decides
' which highlight is kept and which sub-form routine runs next. Clicking the active mode's button
' a second time turns the mode off and calls the category's Init routine. Commodities need two
' clicks: the first records the wanted mode in Selected_Temp and relabels the buttons, and the
' second opens the form with IsRare set. TB_SetPosition lays TB_Data over a value control so that
' its text can be edited in place.
Partial Public Class Panel_Database
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Category buttons only lose their highlight while no category is chosen yet, and a button
    ''' whose sub-form is showing stays lit even then.
    ''' </summary>
    Private Sub BTN_Database_MouseLeave(sender As Object, e As EventArgs) Handles BTN_StarSystems.MouseLeave, BTN_TradeMarkets.MouseLeave, BTN_Locations.MouseLeave, BTN_Commodities.MouseLeave
        If Selected_Commodities = False And Selected_Locations = False And Selected_StarSystems = False And Selected_TradeMarkets = False Then
            Dim Active_Button As Control = sender
            If Active_Button.Name = "BTN_StarSystems" And FRM_StarSystems.Visible = True Then Exit Sub
            If Active_Button.Name = "BTN_TradeMarkets" And FRM_Markets.Visible = True Then Exit Sub
            If Active_Button.Name = "BTN_Locations" And FRM_Locations.Visible = True Then Exit Sub
            If Active_Button.Name = "BTN_Commodities" And FRM_Commodities.Visible = True Then Exit Sub
            Button_Dehighlight(sender)
        End If
    End Sub

    Private Sub BTN_Database_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_StarSystems.MouseMove, BTN_TradeMarkets.MouseMove, BTN_Locations.MouseMove, BTN_Commodities.MouseMove
        ' Once any category is selected, hovering no longer changes the category buttons, so the
        ' chosen one keeps its look.
        If Selected_Commodities = False And Selected_Locations = False And Selected_StarSystems = False And Selected_TradeMarkets = False Then Button_Highlight(sender)
    End Sub

    Private Sub BTN_New_Click(sender As Object, e As EventArgs) Handles BTN_New.Click
        ' Outside commodities, New is ignored while Modify or Delete is active, so the user must
        ' first switch that mode off by clicking its own button again. In commodities the three
        ' buttons double as the common/rare choice, so no guard applies there.
        If Selected_Commodities = False And (Selected_ModifyEntry = True Or Selected_DeleteEntry = True) Then Exit Sub
        Play_Click() : BTN_New_Clicked()
    End Sub

    Public Sub BTN_New_Clicked()
        ' The editor overlay, list, Save button and side frames are hidden so that nothing from
        ' the previous mode stays on screen.
        TB_Data.Visible = False
        LB_Data.Visible = False
        BTN_Save.Text = CL_Save
        BTN_Save.Visible = False
        FRM_Notes.Visible = False
        FRM_MarketTypes.Visible = False
        ' For commodities the other mode flags are kept, because the pending choice in
        ' Selected_Temp decides them further down.
        If Selected_Commodities = False Then
            Selected_ModifyEntry = False
            Selected_DeleteEntry = False
        End If
        ManualEdit = False

        ' The ID is cleared and the form aborted before the toggle. A second New click therefore
        ' returns to Init, and a first click opens an empty New form.
        If Selected_StarSystems = True Then
            Star_MainID = 0
            FRM_StarSystem_Abort()
            If Selected_NewEntry = True Then
                Selected_NewEntry = False : FRM_StarSystem_Init()
            Else
                Selected_NewEntry = True
                FRM_StarSystem_New()
            End If
        End If
        If Selected_TradeMarkets = True Then
            Market_MainID = 0
            FRM_TradeMarket_Abort()
            If Selected_NewEntry = True Then
                Selected_NewEntry = False : FRM_TradeMarket_Init()
            Else
                Selected_NewEntry = True
                FRM_TradeMarket_New()
            End If
        End If
        If Selected_Locations = True Then
            Location_MainID = 0
            FRM_Location_Abort()
            If Selected_NewEntry = True Then
                Selected_NewEntry = False : FRM_Location_Init()
            Else
                Selected_NewEntry = True
                FRM_Location_New()
            End If
        End If
        If Selected_Commodities = True Then
            Commodity_MainID = 0
            FRM_Commodity_Abort()
            ' First stage: while the caption still reads CL_NewEntry, New becomes the common
            ' choice, Modify becomes the rare choice, Delete is hidden, and "Add" is remembered.
            ' Example: New then New again gives IsRare False and a new common commodity.
            If BTN_New.Text = CL_NewEntry Then
                BTN_New.Text = CheckLang("COMMON") & " " & CL_Commodities
                BTN_Modify.Text = CheckLang("RARE COMMODITIES")
                BTN_Delete.Visible = False
                Selected_Temp = "Add"
            ElseIf BTN_New.Text.Contains("[") = False Then
                IsRare = False
                ' With "Add" pending, the commodity form opens in New mode. With "Mod" or "Del"
                ' pending, it opens the modify form with that mode set instead.
                If Selected_Temp = "Add" Then
                    ' Selected_Temp is emptied in each second-stage path so that a later click
                    ' starts over from the first stage.
                    Selected_NewEntry = True : Selected_ModifyEntry = False : Selected_DeleteEntry = False : Selected_Temp = ""
                    Button_Dehighlight(BTN_Modify)
                    Button_Dehighlight(BTN_Delete)
                    BTN_New.BackColor = VELRELIN_Color : BTN_New.ForeColor = Color.Black
                    Create_Database_Commodity_Table()
                    FRM_Commodity_New()
                Else
                    ' ManualEdit is turned on here because modify and delete work on an existing
                    ' entry.
                    Selected_NewEntry = False : ManualEdit = True
                    If Selected_Temp = "Mod" Then
                        Selected_ModifyEntry = True : Selected_DeleteEntry = False
                        Button_Dehighlight(BTN_New)
                        Button_Dehighlight(BTN_Delete)
                        BTN_Modify.BackColor = VELRELIN_Color : BTN_Modify.ForeColor = Color.Black
                    Else
                        Selected_ModifyEntry = False : Selected_DeleteEntry = True
                        Button_Dehighlight(BTN_New)
                        Button_Dehighlight(BTN_Modify)
                        BTN_Delete.BackColor = VELRELIN_Color : BTN_Delete.ForeColor = Color.Black
                    End If
                    Selected_Temp = ""
                    ' As in the Add path, Create_Database_Commodity_Table runs before the form
                    ' routine is called.
                    Create_Database_Commodity_Table()
                    FRM_Commodity_Modify()
                End If
            Else
                Selected_NewEntry = False : Selected_ModifyEntry = False : Selected_DeleteEntry = False
                FRM_Commodity_Init()
            End If
        End If
        Me.Refresh()
    End Sub

    Private Sub BTN_Modify_Click(sender As Object, e As EventArgs) Handles BTN_Modify.Click
        ' Mirrors the New guard: Modify is ignored for non-commodity categories while New or
        ' Delete is active.
        If Selected_Commodities = False And (Selected_NewEntry = True Or Selected_DeleteEntry = True) Then Exit Sub
        Play_Click() : BTN_Modify_Clicked()
    End Sub

    Public Sub BTN_Modify_Clicked()
        TB_Data.Visible = False
        LB_Data.Visible = False
        BTN_Save.Text = CL_Save
        BTN_Save.Visible = False
        FRM_Notes.Visible = False
        FRM_MarketTypes.Visible = False
        If Selected_Commodities = False Then
            Selected_NewEntry = False
            Selected_DeleteEntry = False
        End If
        ' Modify always sets ManualEdit, whereas New clears it.
        ManualEdit = True

        If Selected_StarSystems = True Then
            Star_MainID = 0
            FRM_StarSystem_Abort()
            If Selected_ModifyEntry = True Then
                Selected_ModifyEntry = False : FRM_StarSystem_Init()
            Else
                Selected_ModifyEntry = True
                FRM_StarSystem_Modify()
            End If
        End If
        If Selected_TradeMarkets = True Then
            Market_MainID = 0
            FRM_TradeMarket_Abort()
            If Selected_ModifyEntry = True Then
                Selected_ModifyEntry = False : FRM_TradeMarket_Init()
            Else
                Selected_ModifyEntry = True
                FRM_TradeMarket_Modify()
            End If
        End If
        If Selected_Locations = True Then
            Location_MainID = 0
            FRM_Location_Abort()
            If Selected_ModifyEntry = True Then
                Selected_ModifyEntry = False : FRM_Location_Init()
            Else
                Selected_ModifyEntry = True
                FRM_Location_Modify()
            End If
        End If
        If Selected_Commodities = True Then
            Commodity_MainID = 0
            FRM_Commodity_Abort()
            ' Works like New's first stage but records "Mod". In the second stage, picking the
            ' relabelled Modify button means rare. Example: Delete, then Modify gives IsRare True,
            ' Delete mode and the modify form.
            If BTN_Modify.Text = CL_ModEntry Then
                BTN_New.Text = CheckLang("COMMON") & " " & CL_Commodities
                BTN_Modify.Text = CheckLang("RARE COMMODITIES")
                BTN_Delete.Visible = False
                Selected_Temp = "Mod"
            ElseIf BTN_Modify.Text.Contains("[") = False Then
                IsRare = True
                If Selected_Temp = "Add" Then
                    ' ManualEdit is cleared on this path so that adding a rare commodity matches
                    ' the flag state of adding a common one.
                    Selected_NewEntry = True : Selected_ModifyEntry = False : Selected_DeleteEntry = False : Selected_Temp = "" : ManualEdit = False
                    Button_Dehighlight(BTN_Modify)
                    Button_Dehighlight(BTN_Delete)
                    BTN_New.BackColor = VELRELIN_Color : BTN_New.ForeColor = Color.Black
                    Create_Database_Commodity_Table()
                    FRM_Commodity_New()
                Else
                    Selected_NewEntry = False
                    If Selected_Temp = "Mod" Then
                        Selected_ModifyEntry = True : Selected_DeleteEntry = False
                        Button_Dehighlight(BTN_New)
                        Button_Dehighlight(BTN_Delete)
                        BTN_Modify.BackColor = VELRELIN_Color : BTN_Modify.ForeColor = Color.Black
                    Else
                        Selected_ModifyEntry = False : Selected_DeleteEntry = True
                        Button_Dehighlight(BTN_New)
                        Button_Dehighlight(BTN_Modify)
                        BTN_Delete.BackColor = VELRELIN_Color : BTN_Delete.ForeColor = Color.Black
                    End If
                    Selected_Temp = ""
                    Create_Database_Commodity_Table()
                    FRM_Commodity_Modify()
                End If
            Else
                Selected_NewEntry = False : Selected_ModifyEntry = False : Selected_DeleteEntry = False
                FRM_Commodity_Init()
            End If
        End If
        Me.Refresh()
    End Sub

    Private Sub BTN_Delete_Click(sender As Object, e As EventArgs) Handles BTN_Delete.Click
        ' Delete is ignored for non-commodity categories while New or Modify is active.
        If Selected_Commodities = False And (Selected_ModifyEntry = True Or Selected_NewEntry = True) Then Exit Sub
        Play_Click() : BTN_Delete_Clicked()
    End Sub

    Public Sub BTN_Delete_Clicked()
        TB_Data.Visible = False
        LB_Data.Visible = False
        ' The Save button is captioned for deleting. It stays hidden until a later step shows it.
        BTN_Save.Text = CL_Delete
        BTN_Save.Visible = False
        FRM_Notes.Visible = False
        FRM_MarketTypes.Visible = False
        ' Unlike New and Modify, Delete clears the other two mode flags even for commodities.
        Selected_NewEntry = False
        Selected_ModifyEntry = False
        ManualEdit = True

        If Selected_StarSystems = True Then
            Star_MainID = 0
            FRM_StarSystem_Abort()
            If Selected_DeleteEntry = True Then
                Selected_DeleteEntry = False : FRM_StarSystem_Init()
            Else
                Selected_DeleteEntry = True
                ' Delete reuses each category's Modify form, and Selected_DeleteEntry tells the
                ' two uses apart.
                FRM_StarSystem_Modify()
            End If
        End If
        If Selected_TradeMarkets = True Then
            Market_MainID = 0
            FRM_TradeMarket_Abort()
            If Selected_DeleteEntry = True Then
                Selected_DeleteEntry = False : FRM_TradeMarket_Init()
            Else
                Selected_DeleteEntry = True
                FRM_TradeMarket_Modify()
            End If
        End If
        If Selected_Locations = True Then
            Location_MainID = 0
            FRM_Location_Abort()
            If Selected_DeleteEntry = True Then
                Selected_DeleteEntry = False : FRM_Location_Init()
            Else
                Selected_DeleteEntry = True
                FRM_Location_Modify()
            End If
        End If
        If Selected_Commodities = True Then
            Commodity_MainID = 0
            FRM_Commodity_Abort()
            ' Delete has only the first commodity stage. It hides itself there, so the second
            ' click lands on New or Modify, whose handlers act on the stored "Del". Any other
            ' caption resets to Init.
            If BTN_Delete.Text = CL_DelEntry Then
                BTN_New.Text = CheckLang("COMMON") & " " & CL_Commodities
                BTN_Modify.Text = CheckLang("RARE COMMODITIES")
                BTN_Delete.Visible = False
                Selected_Temp = "Del"
            Else
                Selected_NewEntry = False
                Selected_ModifyEntry = False
                Selected_DeleteEntry = False
                FRM_Commodity_Init()
            End If
        End If
        Me.Refresh()
    End Sub

    Private Sub BTN_Save_Click(sender As Object, e As EventArgs) Handles BTN_Save.Click
        Play_Click()
        ' Saving is entirely handled by SaveData, whatever mode is active.
        SaveData()
    End Sub

    Private Sub BTN_Entry_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Delete.MouseLeave, BTN_Modify.MouseLeave, BTN_New.MouseLeave
        ' Mode buttons keep their highlight while any mode is on, so the active one stays marked.
        If Selected_NewEntry = False And Selected_ModifyEntry = False And Selected_DeleteEntry = False Then Button_Dehighlight(sender)
    End Sub

    Private Sub BTN_Entry_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Delete.MouseMove, BTN_Modify.MouseMove, BTN_New.MouseMove
        If Selected_NewEntry = False And Selected_ModifyEntry = False And Selected_DeleteEntry = False Then Button_Highlight(sender)
    End Sub

    ''' <summary>
    ''' Places TB_Data over the clicked value control and recolours that control as the active one.
    ''' </summary>
    Public Sub TB_SetPosition(ctrl As Control)
        TB_Data.BringToFront()
        ctrl.ForeColor = Color.Black
        ctrl.BackColor = VELRELIN_Color

        ' The position is the FRM_StarSystems offset plus the control's own offset. The +1, +3 and
        ' -3 keep the box inside the control's edges.
        TB_Data.Top = FRM_StarSystems.Top + ctrl.Top + 1
        TB_Data.Left = FRM_StarSystems.Left + ctrl.Left + 3
        TB_Data.Width = ctrl.Width - 3

        TB_Data.Enabled = False

        ' Numeric fields lose dots, commas and " CR" so that a plain number can be typed. Example:
        ' "1.234.567 CR" becomes "1234567 CR" after dots are removed, then "1234567" once " CR" is
        ' removed.
        If ctrl.Name = "Value_Population" Or ctrl.Name = "Value_MarketVisits" Or ctrl.Name = "Value_MarketDistance" Or ctrl.Name = "Value_LocationVisits" Or ctrl.Name = "Value_LocationDistance" Or ctrl.Name = "Value_CommodityAverage" Then
            TB_Data.Text = Replace(Replace(Replace(ctrl.Text, ".", ""), ",", ""), " CR", "")
        Else
            TB_Data.Text = ctrl.Text
        End If
        TB_Data.Enabled = True

        ' The colours are copied after the control was recoloured above, so the box matches the
        ' highlighted control.
        TB_Data.BackColor = ctrl.BackColor
        TB_Data.ForeColor = ctrl.ForeColor

        TB_Data.Visible = True
        ' Selecting all the text and focusing the box lets the first keystroke replace the old
        ' value.
        TB_Data.SelectAll()
        TB_Data.Focus()

    End Sub

End Class
