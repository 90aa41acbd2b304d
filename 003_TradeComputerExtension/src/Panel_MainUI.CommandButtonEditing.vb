' Lets the user reassign which function each bottom command button shows, using one shared list
' box that pops up under the clicked edit control. Each edit click handler toggles and positions
' LB_Buttons and stores its 1-based slot in EditButtonID. LB_Buttons_SelectedIndexChanged then
' reads that slot and swaps entries in the parallel arrays CommandButtons and LANG_CommandButtons
' between it and the slot already holding the chosen label. It redraws both buttons' icons and
' saves the configuration. The shared Saving flag tells the selection handler to ignore list
' changes made by code while the picker opens. RelayUpdate separately posts changes of the relay
' status to the event reporter bar.
Imports Newtonsoft.Json
Imports System.Data.SQLite

Imports System.Management
Imports Newtonsoft
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Data.Common
Imports System.CodeDom

Partial Public Class Panel_MainUI
    Inherits System.Windows.Forms.Form


#Region "Top Level Variables"
#End Region

#Region "Main Variables"

#End Region

#Region "Command Button Editing"

    ''' <summary>
    ''' Opens or closes the slot picker for command button 3. A click while the list is open only
    ''' hides it, so the control acts as a toggle. Otherwise the list is placed under the button,
    ''' preselected with the slot's current label, and slot 3 is remembered for the selection
    ''' handler.
    ''' </summary>
    Private Sub COM_Edit3_Click(sender As Object, e As EventArgs) Handles COM_Edit3_WD3.Click

        Dim ComPointer As System.Windows.Forms.Control

        ComPointer = BTN_Command3

        ' Saving stays True for the whole routine, and both exit paths reach ExitRoutine, which
        ' clears it. While it is True, setting LB_Buttons.Text below can move the list's selection
        ' without being taken as a user pick.
        Saving = True

        If LB_Buttons.Visible = True Then
            LB_Buttons.Visible = False
            GoTo ExitRoutine
        End If

        ' The list sits 2 pixels below the bottom edge of BotMidLine.
        LB_Buttons.Top = BotMidLine.Top + BotMidLine.Height + 2
        ' Centres the list horizontally on the button. The "/" divisions give a Double that is
        ' rounded to an Integer when stored in Left. For example, a button at Left 400 with Width
        ' 50 and a list 120 wide gives 400 + 25 - 60 = 365.
        LB_Buttons.Left = ComPointer.Left + (ComPointer.Width / 2) - (LB_Buttons.Width / 2)

        ' Keeps the list from starting left of the screen edge.
        If LB_Buttons.Left < 0 Then LB_Buttons.Left = 0
        ' For a button left of Panel_PositionDisplay, a list that would overlap that panel is
        ' pulled left so its right edge stops 3 pixels short of it. For example, with the panel at
        ' 900 and a list 120 wide, Left becomes 777.
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width - 3
        ' Keeps the right edge within ScreenSize.Width, which can push the list back to the right
        ' after the previous shift.
        If LB_Buttons.Left + LB_Buttons.Width > ScreenSize.Width Then LB_Buttons.Left = ScreenSize.Width - LB_Buttons.Width
        ' Repeats the panel check after the screen clamp, this time with no 3-pixel gap. A list
        ' moved right by the clamp is brought back to end exactly at the panel's left edge.
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width
        ' For a button right of Panel_DestinationDisplay.Left, a list starting left of that panel
        ' is moved to start at the panel's left edge. This check runs last, so it overrides the
        ' earlier adjustments.
        If LB_Buttons.Left < Panel_DestinationDisplay.Left And ComPointer.Left > Panel_DestinationDisplay.Left Then LB_Buttons.Left = Panel_DestinationDisplay.Left

        ' Slots are 1-based and the arrays 0-based, so slot 3 reads index 2. Setting Text to that
        ' label highlights the current assignment when the list opens.
        LB_Buttons.Text = LANG_CommandButtons(2)
        LB_Buttons.Visible = True

        ' EditButtonID is read later by LB_Buttons_SelectedIndexChanged; it is set only when the
        ' list is opened, not when a click closes it.
        EditButtonID = 3

ExitRoutine:
        Saving = False

    End Sub

    ''' <summary>
    ''' Same toggle and placement as the slot 3 handler, anchored on BTN_Command4; it preselects
    ''' LANG_CommandButtons(3) and records slot 4.
    ''' </summary>
    Private Sub COM_Edit4_Click(sender As Object, e As EventArgs) Handles COM_Edit4_WD3.Click

        Dim ComPointer As System.Windows.Forms.Control

        ComPointer = BTN_Command4

        Saving = True

        If LB_Buttons.Visible = True Then
            LB_Buttons.Visible = False
            GoTo ExitRoutine
        End If

        LB_Buttons.Top = BotMidLine.Top + BotMidLine.Height + 2
        LB_Buttons.Left = ComPointer.Left + (ComPointer.Width / 2) - (LB_Buttons.Width / 2)

        If LB_Buttons.Left < 0 Then LB_Buttons.Left = 0
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width - 3
        If LB_Buttons.Left + LB_Buttons.Width > ScreenSize.Width Then LB_Buttons.Left = ScreenSize.Width - LB_Buttons.Width
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width
        If LB_Buttons.Left < Panel_DestinationDisplay.Left And ComPointer.Left > Panel_DestinationDisplay.Left Then LB_Buttons.Left = Panel_DestinationDisplay.Left

        LB_Buttons.Text = LANG_CommandButtons(3)
        LB_Buttons.Visible = True

        EditButtonID = 4

ExitRoutine:
        Saving = False

    End Sub

    ''' <summary>
    ''' Picker toggle for slot 5: centred on BTN_Command5, preselects index 4, records EditButtonID
    ''' 5.
    ''' </summary>
    Private Sub COM_Edit5_Click(sender As Object, e As EventArgs) Handles COM_Edit5_WD3.Click

        Dim ComPointer As System.Windows.Forms.Control

        ComPointer = BTN_Command5

        Saving = True

        If LB_Buttons.Visible = True Then
            LB_Buttons.Visible = False
            GoTo ExitRoutine
        End If

        LB_Buttons.Top = BotMidLine.Top + BotMidLine.Height + 2
        LB_Buttons.Left = ComPointer.Left + (ComPointer.Width / 2) - (LB_Buttons.Width / 2)

        If LB_Buttons.Left < 0 Then LB_Buttons.Left = 0
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width - 3
        If LB_Buttons.Left + LB_Buttons.Width > ScreenSize.Width Then LB_Buttons.Left = ScreenSize.Width - LB_Buttons.Width
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width
        If LB_Buttons.Left < Panel_DestinationDisplay.Left And ComPointer.Left > Panel_DestinationDisplay.Left Then LB_Buttons.Left = Panel_DestinationDisplay.Left

        LB_Buttons.Text = LANG_CommandButtons(4)
        LB_Buttons.Visible = True

        EditButtonID = 5

ExitRoutine:
        Saving = False

    End Sub

    ''' <summary>
    ''' Picker toggle for slot 6: centred on BTN_Command6, preselects index 5, records EditButtonID
    ''' 6.
    ''' </summary>
    Private Sub COM_Edit6_Click(sender As Object, e As EventArgs) Handles COM_Edit6_WD3.Click

        Dim ComPointer As System.Windows.Forms.Control

        ComPointer = BTN_Command6

        Saving = True

        If LB_Buttons.Visible = True Then
            LB_Buttons.Visible = False
            GoTo ExitRoutine
        End If

        LB_Buttons.Top = BotMidLine.Top + BotMidLine.Height + 2
        LB_Buttons.Left = ComPointer.Left + (ComPointer.Width / 2) - (LB_Buttons.Width / 2)

        If LB_Buttons.Left < 0 Then LB_Buttons.Left = 0
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width - 3
        If LB_Buttons.Left + LB_Buttons.Width > ScreenSize.Width Then LB_Buttons.Left = ScreenSize.Width - LB_Buttons.Width
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width
        If LB_Buttons.Left < Panel_DestinationDisplay.Left And ComPointer.Left > Panel_DestinationDisplay.Left Then LB_Buttons.Left = Panel_DestinationDisplay.Left

        LB_Buttons.Text = LANG_CommandButtons(5)
        LB_Buttons.Visible = True

        EditButtonID = 6

ExitRoutine:
        Saving = False

    End Sub

    ''' <summary>
    ''' Picker toggle for slot 7: centred on BTN_Command7, preselects index 6, records EditButtonID
    ''' 7.
    ''' </summary>
    Private Sub COM_Edit7_Click(sender As Object, e As EventArgs) Handles COM_Edit7_WD3.Click

        Dim ComPointer As System.Windows.Forms.Control

        ComPointer = BTN_Command7

        Saving = True

        If LB_Buttons.Visible = True Then
            LB_Buttons.Visible = False
            GoTo ExitRoutine
        End If

        LB_Buttons.Top = BotMidLine.Top + BotMidLine.Height + 2
        LB_Buttons.Left = ComPointer.Left + (ComPointer.Width / 2) - (LB_Buttons.Width / 2)

        If LB_Buttons.Left < 0 Then LB_Buttons.Left = 0
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width - 3
        If LB_Buttons.Left + LB_Buttons.Width > ScreenSize.Width Then LB_Buttons.Left = ScreenSize.Width - LB_Buttons.Width
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width
        If LB_Buttons.Left < Panel_DestinationDisplay.Left And ComPointer.Left > Panel_DestinationDisplay.Left Then LB_Buttons.Left = Panel_DestinationDisplay.Left

        LB_Buttons.Text = LANG_CommandButtons(6)
        LB_Buttons.Visible = True

        EditButtonID = 7

ExitRoutine:
        Saving = False

    End Sub

    ''' <summary>
    ''' Picker toggle for slot 8: centred on BTN_Command8, preselects index 7, records EditButtonID
    ''' 8.
    ''' </summary>
    Private Sub COM_Edit8_Click(sender As Object, e As EventArgs) Handles COM_Edit8_WD3.Click

        Dim ComPointer As System.Windows.Forms.Control

        ComPointer = BTN_Command8

        Saving = True

        If LB_Buttons.Visible = True Then
            LB_Buttons.Visible = False
            GoTo ExitRoutine
        End If

        LB_Buttons.Top = BotMidLine.Top + BotMidLine.Height + 2
        LB_Buttons.Left = ComPointer.Left + (ComPointer.Width / 2) - (LB_Buttons.Width / 2)

        If LB_Buttons.Left < 0 Then LB_Buttons.Left = 0
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width - 3
        If LB_Buttons.Left + LB_Buttons.Width > ScreenSize.Width Then LB_Buttons.Left = ScreenSize.Width - LB_Buttons.Width
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width
        If LB_Buttons.Left < Panel_DestinationDisplay.Left And ComPointer.Left > Panel_DestinationDisplay.Left Then LB_Buttons.Left = Panel_DestinationDisplay.Left

        LB_Buttons.Text = LANG_CommandButtons(7)
        LB_Buttons.Visible = True

        EditButtonID = 8

ExitRoutine:
        Saving = False

    End Sub

    ''' <summary>
    ''' Picker toggle for slot 9: centred on BTN_Command9, preselects index 8, records EditButtonID
    ''' 9.
    ''' </summary>
    Private Sub COM_Edit9_Click(sender As Object, e As EventArgs) Handles COM_Edit9_WD3.Click

        Dim ComPointer As System.Windows.Forms.Control

        ComPointer = BTN_Command9

        Saving = True

        If LB_Buttons.Visible = True Then
            LB_Buttons.Visible = False
            GoTo ExitRoutine
        End If

        LB_Buttons.Top = BotMidLine.Top + BotMidLine.Height + 2
        LB_Buttons.Left = ComPointer.Left + (ComPointer.Width / 2) - (LB_Buttons.Width / 2)

        If LB_Buttons.Left < 0 Then LB_Buttons.Left = 0
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width - 3
        If LB_Buttons.Left + LB_Buttons.Width > ScreenSize.Width Then LB_Buttons.Left = ScreenSize.Width - LB_Buttons.Width
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width
        If LB_Buttons.Left < Panel_DestinationDisplay.Left And ComPointer.Left > Panel_DestinationDisplay.Left Then LB_Buttons.Left = Panel_DestinationDisplay.Left

        LB_Buttons.Text = LANG_CommandButtons(8)
        LB_Buttons.Visible = True

        EditButtonID = 9

ExitRoutine:
        Saving = False

    End Sub

    ''' <summary>
    ''' Picker toggle for slot 10. The placement rules are written out in every handler, so a change
    ''' to them must be repeated in each.
    ''' </summary>
    Private Sub COM_Edit10_Click(sender As Object, e As EventArgs) Handles COM_Edit10_WD3.Click

        Dim ComPointer As System.Windows.Forms.Control

        ComPointer = BTN_Command10

        Saving = True

        If LB_Buttons.Visible = True Then
            LB_Buttons.Visible = False
            GoTo ExitRoutine
        End If

        LB_Buttons.Top = BotMidLine.Top + BotMidLine.Height + 2
        LB_Buttons.Left = ComPointer.Left + (ComPointer.Width / 2) - (LB_Buttons.Width / 2)

        If LB_Buttons.Left < 0 Then LB_Buttons.Left = 0
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width - 3
        If LB_Buttons.Left + LB_Buttons.Width > ScreenSize.Width Then LB_Buttons.Left = ScreenSize.Width - LB_Buttons.Width
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width
        If LB_Buttons.Left < Panel_DestinationDisplay.Left And ComPointer.Left > Panel_DestinationDisplay.Left Then LB_Buttons.Left = Panel_DestinationDisplay.Left

        LB_Buttons.Text = LANG_CommandButtons(9)
        LB_Buttons.Visible = True

        EditButtonID = 10

ExitRoutine:
        Saving = False

    End Sub

    ''' <summary>
    ''' Picker toggle for slot 11: centred on BTN_Command11, preselects index 10, records
    ''' EditButtonID 11.
    ''' </summary>
    Private Sub COM_Edit11_Click(sender As Object, e As EventArgs) Handles COM_Edit11_WD3.Click

        Dim ComPointer As System.Windows.Forms.Control

        ComPointer = BTN_Command11

        Saving = True

        If LB_Buttons.Visible = True Then
            LB_Buttons.Visible = False
            GoTo ExitRoutine
        End If

        LB_Buttons.Top = BotMidLine.Top + BotMidLine.Height + 2
        LB_Buttons.Left = ComPointer.Left + (ComPointer.Width / 2) - (LB_Buttons.Width / 2)

        If LB_Buttons.Left < 0 Then LB_Buttons.Left = 0
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width - 3
        If LB_Buttons.Left + LB_Buttons.Width > ScreenSize.Width Then LB_Buttons.Left = ScreenSize.Width - LB_Buttons.Width
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width
        If LB_Buttons.Left < Panel_DestinationDisplay.Left And ComPointer.Left > Panel_DestinationDisplay.Left Then LB_Buttons.Left = Panel_DestinationDisplay.Left

        LB_Buttons.Text = LANG_CommandButtons(10)
        LB_Buttons.Visible = True

        EditButtonID = 11

ExitRoutine:
        Saving = False

    End Sub

    ''' <summary>
    ''' Picker toggle for slot 12, the last index (11) that the selection handler's loop covers.
    ''' </summary>
    Private Sub COM_Edit12_Click(sender As Object, e As EventArgs) Handles COM_Edit12_WD3.Click

        Dim ComPointer As System.Windows.Forms.Control

        ComPointer = BTN_Command12

        Saving = True

        If LB_Buttons.Visible = True Then
            LB_Buttons.Visible = False
            GoTo ExitRoutine
        End If

        LB_Buttons.Top = BotMidLine.Top + BotMidLine.Height + 2
        LB_Buttons.Left = ComPointer.Left + (ComPointer.Width / 2) - (LB_Buttons.Width / 2)

        If LB_Buttons.Left < 0 Then LB_Buttons.Left = 0
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width - 3
        If LB_Buttons.Left + LB_Buttons.Width > ScreenSize.Width Then LB_Buttons.Left = ScreenSize.Width - LB_Buttons.Width
        If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ComPointer.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width
        If LB_Buttons.Left < Panel_DestinationDisplay.Left And ComPointer.Left > Panel_DestinationDisplay.Left Then LB_Buttons.Left = Panel_DestinationDisplay.Left

        LB_Buttons.Text = LANG_CommandButtons(11)
        LB_Buttons.Visible = True

        EditButtonID = 12

ExitRoutine:
        Saving = False

    End Sub

    ''' <summary>
    ''' Applies a pick from LB_Buttons to the slot in EditButtonID by swapping it with the slot that
    ''' currently holds the picked label. The two buttons trade functions rather than one label
    ''' appearing twice. Both icons are then redrawn and the configuration is saved.
    ''' </summary>
    Private Sub LB_Buttons_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB_Buttons.SelectedIndexChanged

        If Saving = True Then Exit Sub


        Dim BTNPointer As System.Windows.Forms.PictureBox
        Dim EditButton As String
        Dim EditButton_lang As String

        ' The edited slot's values are copied first, because the loop overwrites that slot before
        ' it writes its old values into the other slot.
        EditButton = CommandButtons(EditButtonID - 1)
        EditButton_lang = LANG_CommandButtons(EditButtonID - 1)

        LB_Buttons.Visible = False

        ' Checks indices 0 to 11, so both arrays need at least 12 entries, and Exit For keeps only
        ' the first match. Picking the edited slot's own label makes CO equal EditButtonID - 1,
        ' which writes the same values back. If nothing matches, no swap happens and only the
        ' edited button is redrawn.
        For CO = 0 To 11

            If LB_Buttons.Text = LANG_CommandButtons(CO) Then
                ' Example: editing slot 3 (index 2) and picking the label held by slot 7 (index 6)
                ' moves slot 7's values into index 2 and slot 3's saved values into index 6.
                CommandButtons(EditButtonID - 1) = CommandButtons(CO)
                LANG_CommandButtons(EditButtonID - 1) = LB_Buttons.Text
                CommandButtons(CO) = EditButton
                LANG_CommandButtons(CO) = EditButton_lang

                ' Index CO maps to control BTN_Command(CO+1). Find searches child controls
                ' recursively, and the (0) requires that such a PictureBox exists.
                Dim ILSearch As String = "BTN_Command" & (CO + 1)
                Dim ILdisp As System.Windows.Forms.PictureBox = CType(Me.Controls.Find(ILSearch, True)(0), System.Windows.Forms.PictureBox)

                ' The icon is chosen by comparing the label with the CL_ values; a label matching
                ' none of them leaves the current image unchanged.
                If LANG_CommandButtons(CO) = CL_Control Then ILdisp.Image = My.Resources.Settings_off
                If LANG_CommandButtons(CO) = CL_Database Then ILdisp.Image = My.Resources.Database_off
                If LANG_CommandButtons(CO) = CL_Cartography Then ILdisp.Image = My.Resources.Cartography_off
                If LANG_CommandButtons(CO) = CL_Navigation Then ILdisp.Image = My.Resources.Navigation_off
                If LANG_CommandButtons(CO) = CL_Factions Then ILdisp.Image = My.Resources.Factions_off
                If LANG_CommandButtons(CO) = CL_Personal Then ILdisp.Image = My.Resources.Personal_off
                If LANG_CommandButtons(CO) = CL_Notes Then ILdisp.Image = My.Resources.Notes_off
                If LANG_CommandButtons(CO) = CL_Commodities Then ILdisp.Image = My.Resources.Commodity_off
                If LANG_CommandButtons(CO) = CL_Minimap Then
                    ' The minimap icon has two looks depending on whether Panel_Minimap is
                    ' currently shown.
                    If Panel_Minimap.Visible = True Then ILdisp.Image = My.Resources.Minimap_off Else ILdisp.Image = My.Resources.Minimap_out
                End If
                If LANG_CommandButtons(CO) = CL_Routes Then ILdisp.Image = My.Resources.Routes_off
                ' In a single-line If, the statement after the colon belongs to the Then part. The
                ' missions and shopping check routines therefore run only for their own label,
                ' after the base image is set.
                If LANG_CommandButtons(CO) = CL_Missions Then ILdisp.Image = My.Resources.Mission_off : Check_Missions_IconUI()
                If LANG_CommandButtons(CO) = CL_Shopping Then ILdisp.Image = My.Resources.shopping_off : Check_Shopping_IconUI()

                Exit For
            End If
        Next

        ' The edited button is found by the same naming rule and redrawn from its new label; this
        ' also covers the case where no other slot matched.
        BTNPointer = CType(Me.Controls.Find("BTN_Command" & EditButtonID, True)(0), System.Windows.Forms.PictureBox)

        If LANG_CommandButtons(EditButtonID - 1) = CL_Control Then BTNPointer.Image = My.Resources.Settings_off
        If LANG_CommandButtons(EditButtonID - 1) = CL_Database Then BTNPointer.Image = My.Resources.Database_off
        If LANG_CommandButtons(EditButtonID - 1) = CL_Cartography Then BTNPointer.Image = My.Resources.Cartography_off
        If LANG_CommandButtons(EditButtonID - 1) = CL_Navigation Then BTNPointer.Image = My.Resources.Navigation_off
        If LANG_CommandButtons(EditButtonID - 1) = CL_Factions Then BTNPointer.Image = My.Resources.Factions_off
        If LANG_CommandButtons(EditButtonID - 1) = CL_Personal Then BTNPointer.Image = My.Resources.Personal_off
        If LANG_CommandButtons(EditButtonID - 1) = CL_Notes Then BTNPointer.Image = My.Resources.Notes_off
        If LANG_CommandButtons(EditButtonID - 1) = CL_Commodities Then BTNPointer.Image = My.Resources.Commodity_off
        If LANG_CommandButtons(EditButtonID - 1) = CL_Minimap Then
            If Panel_Minimap.Visible = True Then BTNPointer.Image = My.Resources.Minimap_off Else BTNPointer.Image = My.Resources.Minimap_out
        End If
        If LANG_CommandButtons(EditButtonID - 1) = CL_Routes Then BTNPointer.Image = My.Resources.Routes_off
        If LANG_CommandButtons(EditButtonID - 1) = CL_Missions Then BTNPointer.Image = My.Resources.Mission_off : Check_Missions_IconUI()
        If LANG_CommandButtons(EditButtonID - 1) = CL_Shopping Then BTNPointer.Image = My.Resources.shopping_off : Check_Shopping_IconUI()

        ' Repaints the form so both changed icons show before the configuration is written.
        Refresh()

        ' Called only after both arrays hold the swapped order.
        Save_VELRELIN_config()

    End Sub

    ''' <summary>
    ''' Posts the relay status to the event reporter bar once for each new non-empty value of
    ''' EDDB_Status, and only while Panel_EventReporter is visible.
    ''' </summary>
    Public Sub RelayUpdate()

        If Panel_EventReporter.Visible = True Then
            ' LastRelayMessage changes only when a message is shown. A status that arrives while
            ' the reporter is hidden is therefore still posted by a later call once it is visible,
            ' if it is still current.
            If LastRelayMessage <> EDDB_Status And EDDB_Status <> "" Then
                If Relay_ForceUpdate = True Then
                    ' With Relay_ForceUpdate set, "STANDBY" is reported as preprocessing
                    ' completed. In every other case the bar shows "RELAY: " followed by the raw
                    ' status.
                    If EDDB_Status = "STANDBY" Then
                        Panel_EventReporter.EventBar("RELAY: PREPROCESSING COMPLETED", 1, 0, 1000)
                    Else
                        Panel_EventReporter.EventBar("RELAY: " & EDDB_Status, 1, 0, 1000)
                    End If
                Else
                    Panel_EventReporter.EventBar("RELAY: " & EDDB_Status, 1, 0, 1000)
                End If

                ' Recording the shown status stops later calls with an unchanged status from
                ' posting it again.
                LastRelayMessage = EDDB_Status

            End If
        End If

    End Sub


#End Region

End Class
