Imports System.Data.SQLite
Partial Public Class Panel_Missions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns an empty string when no mission has this ID. Only the first match is used.
    ''' </summary>
    Public Function GetMissionString(ByVal ID As Integer) As String
        ' The text is built as one line per field, each label taken from a CL_ variable and each
        ' line ended by vbNewLine, so a found mission gives six lines that end in a newline.
        Dim Mission_Data As String = ""
        Dim n As Integer = 0
        ' This is a linear scan over the first AzMissions rows that compares column 1, which holds
        ' the mission ID, with ID; when AzMissions is 0 the loop body never runs.
        Do Until n >= AzMissions
            If Ar_Missions(n, 1) = ID Then
                Mission_Data += "ID: " & Ar_Missions(n, 1) & vbNewLine
                Mission_Data += CL_MissionName + ": " & Ar_Missions(n, 2) & vbNewLine
                ' Reward is read from column 27, not from a column next to the name.
                Mission_Data += CL_Reward + ": " & Ar_Missions(n, 27) & vbNewLine

                ' Faction, influence and reputation come from columns 8, 9 and 10 of the same row.
                Mission_Data += CL_Faction + ": " & Ar_Missions(n, 8) & vbNewLine

                Mission_Data += CL_Influence + ": " & Ar_Missions(n, 9) & vbNewLine
                Mission_Data += CL_Reputation + ": " & Ar_Missions(n, 10) & vbNewLine
                Exit Do
            Else
                n = n + 1
            End If
        Loop
        Return Mission_Data
    End Function

    Private Sub MissDES1_Click(sender As Object, e As EventArgs) Handles MissDES8.Click, MissDES7.Click, MissDES6.Click, MissDES5.Click, MissDES4.Click, MissDES3.Click, MissDES2.Click, MissDES1.Click
        Dim Rcvr As Control
        Rcvr = CType(sender, Control)

        Dim Shift As Object
        ' SB_Missions.Value is the number of rows scrolled past, so adding it to the button's
        ' digit turns a visible slot into a row index of Ar_FTRMissions.
        Shift = SB_Missions.Value


        Dim Var As Integer
        Dim CodeNum As String
        ' The row is taken from the last character of the control name, so these controls must end
        ' in one digit. For example, MissDES3 with the scroll value at 4 reads Ar_FTRMissions row
        ' 7.
        CodeNum = "" + Strings.Right(Rcvr.Name, 1)
        ' CInt throws if the last character of the name is not a digit.
        Var = CInt(CodeNum)
        Var = Var + Shift

        ' Stays 0 if no stored mission has the listed ID, so row 0 is used then.
        Dim RealMission As Integer = 0
        ' When mission destinations are filtered off, the destination is left unchanged, but the
        ' list and destination display are still refreshed.
        If ShipDestination.Filter.Missions = False Then
        Else
            Dim n As Integer = 0
            Do Until n >= AzMissions
                ' Ar_FTRMissions column 1 holds mission IDs, so matching it against Ar_Missions
                ' column 1 maps the listed row back to the Ar_Missions row with the same ID.
                If Ar_FTRMissions(Var, 1) = Ar_Missions(n, 1) Then
                    RealMission = n
                    Exit Do
                Else
                    n = n + 1
                End If
            Loop

            ' MissionID is 1-based and 0 means no mission destination, so it is compared through
            ' MissionID - 1 and set from RealMission + 1.
            If ShipDestination.Destination.MissionID > 0 Then
                ' Clicking a mission other than the current destination switches to it, while
                ' clicking the current one turns it off. For example, with MissionID 3 the check
                ' reads Ar_Missions row 2, and if RealMission is also 2 the IDs match and the else
                ' branch runs.
                If Ar_Missions(RealMission, 1) <> Ar_Missions(ShipDestination.Destination.MissionID - 1, 1) Then
                    ShipDestination.Mode.Mission = True
                    ShipDestination.Set_Destination_Mission(RealMission + 1)
                Else
                    ' When turned off, the destination falls back to trade mode if ShipDestination
                    ' is enabled, and otherwise to manual mode with the destination cleared.
                    If ShipDestination.Enabled = True Then
                        ShipDestination.Mode.Trade = True
                        ShipDestination.Set_Destination_Trade()
                    Else
                        ShipDestination.Mode.Manual = True
                        ShipDestination.Clear_Destination()
                    End If
                End If
            Else
                ' No mission destination is set yet, so the chosen mission becomes the destination
                ' without any comparison.
                ShipDestination.Mode.Mission = True
                ShipDestination.Set_Destination_Mission(RealMission + 1)
            End If
        End If

        ' Both refreshes run on every path, including when mission destinations are filtered off.
        Call Show_Missions()
        Call DES_Data_Update()
    End Sub

    Private Sub MissInfo1_Click(sender As Object, e As EventArgs) Handles MissInfo1.Click, MissInfo8.Click, MissInfo7.Click, MissInfo6.Click, MissInfo5.Click, MissInfo4.Click, MissInfo3.Click, MissInfo2.Click
        Dim Rcvr As Control
        Rcvr = CType(sender, Control)

        Dim Shift As Object
        Shift = SB_Missions.Value

        Dim Var As Integer
        Dim CodeNum As String
        ' The same slot-to-row mapping as in MissDES1_Click is used, so these buttons also need
        ' names that end in one digit.
        CodeNum = "" + Strings.Right(Rcvr.Name, 1)
        Var = CInt(CodeNum)
        Var = Var + Shift

        Dim RealMission As Integer = 0
        ' The same ID search is done as for the destination buttons, so RealMission stays 0 if the
        ' listed ID is not found.
        Dim n As Integer = 0
        Do Until n >= AzMissions
            If Ar_FTRMissions(Var, 1) = Ar_Missions(n, 1) Then
                RealMission = n
                Exit Do
            Else
                n = n + 1
            End If
        Loop

        ' Panel_Personal is shown and its mission tree is cleared before Mission_RowID is set and
        ' the active missions and details are loaded. The mission ID from column 1 is passed on as
        ' a Decimal.
        Call Panel_Personal.Show()
        Call Panel_Personal.PersoMissions()
        Call Panel_Personal.MissionTreeView.Nodes.Clear()
        Panel_Personal.Mission_RowID = RealMission
        Call Panel_Personal.Show_MissionsActive()
        Call Panel_Personal.Show_MissionDetails(CDec(Ar_Missions(RealMission, 1)), True)

        ' Saving is True only while the note box is filled from column 26 or given the
        ' placeholder, and it is reset before the note is shown.
        Saving = True
        ' Column 26 holds the mission note. An empty note is replaced with the placeholder text
        ' translated by CheckLang.
        Panel_Personal.MissionNote.Text = Ar_Missions(RealMission, 26)
        If Panel_Personal.MissionNote.Text = "" Then
            Panel_Personal.MissionNote.Text = CheckLang("ENTER NOTE HERE")
        End If
        Saving = False
        ' The note box is made visible only after its text has been set and Saving has been reset.
        Panel_Personal.MissionNote.Visible = True
    End Sub

    Private Sub MissDelete1_Click(sender As Object, e As EventArgs) Handles MissDelete1.Click, MissDelete8.Click, MissDelete7.Click, MissDelete6.Click, MissDelete5.Click, MissDelete4.Click, MissDelete3.Click, MissDelete2.Click
        ' Nothing is read or changed unless the user answers Yes. The row is resolved only after
        ' that confirmation.
        If MsgBox("Are you sure to delete this mission?", vbYesNo, "Mission Deletion") = vbYes Then
            Dim Rcvr As Control
            Rcvr = CType(sender, Control)

            Dim Shift As Object
            Shift = SB_Missions.Value


            Dim Var As Integer
            Dim CodeNum As String
            ' The same slot-to-row mapping and ID search as for the other row buttons find the row
            ' to delete.
            CodeNum = "" + Strings.Right(Rcvr.Name, 1)
            Var = CInt(CodeNum)
            Var = Var + Shift

            Dim RealMission As Integer = 0
            Dim n As Integer = 0
            Do Until n >= AzMissions
                If Ar_FTRMissions(Var, 1) = Ar_Missions(n, 1) Then
                    RealMission = n
                    Exit Do
                Else
                    n = n + 1
                End If
            Loop

            ' DB_Missions_DelEntry is called with MissionData filled from the chosen row, columns
            ' 1 through UBound(MissionData). Column 0 is not copied.
            Dim ij As Integer
            ij = 1
            Do Until ij > UBound(MissionData)
                MissionData(ij) = Ar_Missions(RealMission, ij)
                ij = ij + 1
            Loop

            ' DB_Missions_DelEntry takes no arguments and is called right after MissionData is
            ' filled, so the copy loop has to run before it.
            Call DB_Missions_DelEntry()
            ' The missions are reloaded and re-sorted after the delete, so the list does not show
            ' the removed row.
            Call IMP_MissionData()

            Call Sort_Missions()
            Call Show_Missions()


            ' RealMission is the row index found before the reload. A destination is cleared only
            ' when it was set to this mission in mission mode.
            If ShipDestination.Destination.MissionID = RealMission + 1 And ShipDestination.Mode.Mission = True Then
                ' The mission flag is dropped and MissionID is set to 0, meaning no mission
                ' destination, before manual mode is set and the position and destination displays
                ' are refreshed.
                ShipDestination.Mode.Mission = False
                ShipDestination.Destination.MissionID = 0
                ShipDestination.Mode.Manual = True
                ShipDestination.Clear_Destination()
                Call POS_Data_Update()
                Call DES_Data_Update()
            End If

            ' The form is repainted whether or not the destination was reset.
            Call Me.Refresh()
        Else
        End If
    End Sub

    Private Sub MissDES_MouseLeave(sender As Object, e As EventArgs) Handles MissDES8.MouseLeave, MissDES7.MouseLeave, MissDES6.MouseLeave, MissDES5.MouseLeave, MissDES4.MouseLeave, MissDES3.MouseLeave, MissDES2.MouseLeave, MissDES1.MouseLeave, MissInfo1.MouseLeave, MissInfo8.MouseLeave, MissInfo7.MouseLeave, MissInfo6.MouseLeave, MissInfo5.MouseLeave, MissInfo4.MouseLeave, MissInfo3.MouseLeave, MissInfo2.MouseLeave, MissDelete1.MouseLeave, MissDelete8.MouseLeave, MissDelete7.MouseLeave, MissDelete6.MouseLeave, MissDelete5.MouseLeave, MissDelete4.MouseLeave, MissDelete3.MouseLeave, MissDelete2.MouseLeave
        Dim Rcvr As Control
        Rcvr = CType(sender, Control)
        ' One handler serves all 24 DES, Info and Delete buttons, so the sender's own BackColor is
        ' restored and not a fixed control's.
        Rcvr.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Hover highlight: DimGray while the pointer moves over a button, and Black again on
    ''' MouseLeave.
    ''' </summary>
    Private Sub MissDES_MouseMove(sender As Object, e As MouseEventArgs) Handles MissDES8.MouseMove, MissDES7.MouseMove, MissDES6.MouseMove, MissDES5.MouseMove, MissDES4.MouseMove, MissDES3.MouseMove, MissDES2.MouseMove, MissDES1.MouseMove, MissInfo1.MouseMove, MissInfo8.MouseMove, MissInfo7.MouseMove, MissInfo6.MouseMove, MissInfo5.MouseMove, MissInfo4.MouseMove, MissInfo3.MouseMove, MissInfo2.MouseMove, MissDelete1.MouseMove, MissDelete8.MouseMove, MissDelete7.MouseMove, MissDelete6.MouseMove, MissDelete5.MouseMove, MissDelete4.MouseMove, MissDelete3.MouseMove, MissDelete2.MouseMove
        Dim Rcvr As Control
        Rcvr = CType(sender, Control)
        Rcvr.BackColor = Color.DimGray
    End Sub

    Private Sub SB_Missions_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_Missions.Scroll
        ' Each scroll event redraws the list, so the rows follow the new scroll value.
        Show_Missions()
    End Sub

    Private Sub Mission_Panel_Mousewheel(sender As Object, e As MouseEventArgs) Handles MissDist1.MouseWheel, MissTime1.MouseWheel, MissName1.MouseWheel, MissLoc1.MouseWheel, MissIcon1.MouseWheel, MissRep1.MouseWheel, MissInf1.MouseWheel, MissReward1.MouseWheel, MissDES8.MouseWheel, MissIcon8.MouseWheel, MissRep8.MouseWheel, MissInf8.MouseWheel, MissLoc8.MouseWheel, MissName8.MouseWheel, MissDist8.MouseWheel, MissTime8.MouseWheel, MissReward8.MouseWheel, MissDES7.MouseWheel, MissIcon7.MouseWheel, MissRep7.MouseWheel, MissInf7.MouseWheel, MissLoc7.MouseWheel, MissName7.MouseWheel, MissDist7.MouseWheel, MissTime7.MouseWheel, MissReward7.MouseWheel, MissDES6.MouseWheel, MissIcon6.MouseWheel, MissRep6.MouseWheel, MissInf6.MouseWheel, MissLoc6.MouseWheel, MissName6.MouseWheel, MissDist6.MouseWheel, MissTime6.MouseWheel, MissReward6.MouseWheel, MissDES5.MouseWheel, MissIcon5.MouseWheel, MissRep5.MouseWheel, MissInf5.MouseWheel, MissLoc5.MouseWheel, MissName5.MouseWheel, MissDist5.MouseWheel, MissTime5.MouseWheel, MissReward5.MouseWheel, MissDES4.MouseWheel, MissIcon4.MouseWheel, MissRep4.MouseWheel, MissInf4.MouseWheel, MissLoc4.MouseWheel, MissName4.MouseWheel, MissDist4.MouseWheel, MissTime4.MouseWheel, MissReward4.MouseWheel, MissDES3.MouseWheel, MissIcon3.MouseWheel, MissRep3.MouseWheel, MissInf3.MouseWheel, MissLoc3.MouseWheel, MissName3.MouseWheel, MissDist3.MouseWheel, MissTime3.MouseWheel, MissReward3.MouseWheel, MissDES2.MouseWheel, MissDES1.MouseWheel, MissIcon2.MouseWheel, MissRep2.MouseWheel, MissInf2.MouseWheel, MissLoc2.MouseWheel, MissName2.MouseWheel, MissDist2.MouseWheel, MissTime2.MouseWheel, MissReward2.MouseWheel, MissInfo1.MouseWheel, MissInfo8.MouseWheel, MissInfo7.MouseWheel, MissInfo6.MouseWheel, MissInfo5.MouseWheel, MissInfo4.MouseWheel, MissInfo3.MouseWheel, MissInfo2.MouseWheel
        ' The wheel is ignored while the scroll bar is hidden.
        If SB_Missions.Visible = True Then
            ' One wheel notch is a Delta of 120, and a negative Delta scrolls down. For example, a
            ' Delta of -240 gives I = 2.
            Dim I As Integer = CInt(e.Delta / -120)
            Dim CurValue As Long = SB_Missions.Value
            If e.Delta < 0 Then
                If CurValue + I > SB_Missions.Maximum OrElse CurValue + 1 > SB_Missions.Maximum Then
                    Exit Sub
                End If
                SB_Missions.Value += 1
            End If
            If e.Delta > 0 Then
                If CurValue + I < SB_Missions.Minimum OrElse CurValue - 1 < SB_Missions.Minimum Then
                    Exit Sub
                End If
                SB_Missions.Value -= 1
            End If
            ' The list is also redrawn when Delta is 0 and neither branch ran.
            Show_Missions()
        End If
    End Sub

    Private Sub SRT_System_Click(sender As Object, e As EventArgs) Handles SRT_System.Click
        ' Clicking the column that is already active only flips SortDir between 0 and 1. Clicking
        ' another column makes Sort_System the only flag that is set and resets SortDir to 0.
        Call Play_Click()
        If Sort_System = True Then
            If SortDir = 0 Then
                SortDir = 1
            Else
                SortDir = 0
            End If
        Else
            Sort_System = True
            Sort_Distance = False
            Sort_Time = False
            Sort_Type = False
            Sort_Reward = False
            SortDir = 0
        End If
        ' Sort_Missions runs before Show_Missions so the rows are drawn in the new order.
        Display_SortBTN()
        Sort_Missions()
        Show_Missions()
    End Sub

    Private Sub SRT_Type_Click(sender As Object, e As EventArgs) Handles SRT_Type.Click
        ' This is the same toggle as SRT_System_Click, keyed on Sort_Type, and it clears the other
        ' four sort flags when Sort_Type becomes active.
        Call Play_Click()
        If Sort_Type = True Then
            If SortDir = 0 Then
                SortDir = 1
            Else
                SortDir = 0
            End If
        Else
            Sort_Type = True
            Sort_Distance = False
            Sort_Time = False
            Sort_System = False
            Sort_Reward = False
            SortDir = 0
        End If
        Display_SortBTN()
        Sort_Missions()
        Show_Missions()
    End Sub

    Private Sub SRT_Distance_Click(sender As Object, e As EventArgs) Handles SRT_Distance.Click
        ' This is the same toggle keyed on Sort_Distance, and a newly chosen column always starts
        ' with SortDir 0.
        Call Play_Click()
        If Sort_Distance = True Then
            If SortDir = 0 Then
                SortDir = 1
            Else
                SortDir = 0
            End If
        Else
            Sort_Distance = True
            Sort_System = False
            Sort_Time = False
            Sort_Type = False
            Sort_Reward = False
            SortDir = 0
        End If
        Display_SortBTN()
        Sort_Missions()
        Show_Missions()
    End Sub

    Private Sub SRT_Time_Click(sender As Object, e As EventArgs) Handles SRT_Time.Click
        ' This is the same toggle keyed on Sort_Time, and it keeps exactly one of the five sort
        ' flags set after a new column is chosen.
        Call Play_Click()
        If Sort_Time = True Then
            If SortDir = 0 Then
                SortDir = 1
            Else
                SortDir = 0
            End If
        Else
            Sort_Time = True
            Sort_System = False
            Sort_Distance = False
            Sort_Type = False
            Sort_Reward = False
            SortDir = 0
        End If
        Display_SortBTN()
        Sort_Missions()
        Show_Missions()
    End Sub

    Private Sub SRT_Reward_Click(sender As Object, e As EventArgs) Handles SRT_Reward.Click
        ' This is the same toggle keyed on Sort_Reward. Display_SortBTN, Sort_Missions and
        ' Show_Missions then run in the same order as in the other sort handlers.
        Call Play_Click()
        If Sort_Reward = True Then
            If SortDir = 0 Then
                SortDir = 1
            Else
                SortDir = 0
            End If
        Else
            Sort_Reward = True
            Sort_System = False
            Sort_Distance = False
            Sort_Time = False
            Sort_Type = False
            SortDir = 0
        End If
        Display_SortBTN()
        Sort_Missions()
        Show_Missions()
    End Sub

End Class
