' Handles typing in the floating TB_Data editor that the panel lays over one grid cell, and works
' out which cell is being edited from the box's left offset: a column's first label's Left plus 2,
' measured from FRM_Factions or FRM_StarSystems. Pressing Enter commits the edit. An influence
' edit rebuilds FactionData with a new record ID, time and rise/fall trend, replaces the faction
' and history entries, then requeries, re-sorts and redraws both faction lists. A population edit
' rewrites the star record. Adding a faction runs in steps (name, then influence, then a state
' chosen from SS_LB_Data), with FacNameEnter and BTN_AddRow carrying the state between them, while
' TB_Data_TextChanged fills SS_LB_Data with name matches as the user types.
Partial Public Class Panel_Factions
    Inherits System.Windows.Forms.Form

    Private Sub TB_Data_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_Data.KeyPress

        ' Only the faction-name column accepts free text; every other column is numeric.
        If TB_Data.Left - FRM_Factions.Left <> Faction1.Left + 2 Then
            ' Allowed codes are digits 48–57, comma 44, period 46, backspace 8 and Enter 13; any
            ' other key is swallowed by setting Handled.
            If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) And Asc(e.KeyChar) <> 44 And Asc(e.KeyChar) <> 46 And Asc(e.KeyChar) <> 8 And Asc(e.KeyChar) <> 13 Then
                e.Handled = True
                End If
            End If

        ' The click sound plays only for keys that were not rejected above.
        If Not e.Handled Then
            Play_Click()
            End If

        Dim Influence As Decimal
        Dim RecID As Long
        Dim RecTime As Date
        Dim DataTime As String

        If Asc(e.KeyChar) = 13 Then

            ' Stars
            If TB_Data.Left - FRM_StarSystems.Left = SS_Influence1.Left + 2 Then
                ' A star-system influence edit: the box is hidden first so the redraws below do
                ' not show it.
                TB_Data.Visible = False

                Try
                    ' Text that cannot be converted gives 0 through TryCDec's fallback or the
                    ' Catch; only values above 100 are clamped.
                    Influence = TryCDec(TB_Data.Text, 0)
                Catch ex As Exception
                    Influence = 0
                    End Try

                If Influence > 100 Then
                    Influence = 100
                    End If

                ' EditID is 1-based, so row EditID - 1 is the edited line; columns 1–10 become the
                ' working record.
                For CL As Integer = 1 To 10
                    FactionData(CL) = Ar_FactionSystems(EditID - 1, CL)
                    Next

                'If System.Factions Ledger line editing the System Faction Summary... set the value in the array for / so it matches the Faction panel.
                If FactionData(2) = Current.StarID Then
                    ' Column 6 is copied as it stands in Ar_FactionSystems at this point, before
                    ' FactionData(6) receives the typed value further down.
                    For SystemFac As Integer = 0 To AzSystemFactions - 1
                        If Ar_SystemFactions(SystemFac, 1) = Ar_FactionSystems(EditID - 1, 1) Then
                            Ar_SystemFactions(SystemFac, 6) = Ar_FactionSystems(EditID - 1, 6)
                            Exit For
                            End If
                        Next
                    End If

                RecTime = Date.UtcNow
                ' ToOADate counts days with the time of day as a fraction, and Fix drops that
                ' fraction, so RecID is a whole-day number that stays the same for every edit made
                ' on one UTC day.
                RecID = CLng(Fix(RecTime.AddYears(1286).ToOADate))
                DataTime = Date.UtcNow.ToString("HH:mm:ss")

                ' Influence is stored as a fraction, so typing 45.5 stores 0.455.
                FactionData(6) = Influence / 100
                FactionData(8) = RecID
                FactionData(9) = DataTime

                ' The matching stored record (same columns 1 and 3) gets a trend flag in column
                ' 10: 1 if the new value is higher, 0 if equal, -1 if lower. For example, 0.40
                ' stored and 0.455 typed gives 1. Both copies receive the flag and the new value.
                For CL As Integer = 1 To AzDBFactions

                    If Ar_DBFactions(CL, 1) = FactionData(1) And Ar_DBFactions(CL, 3) = FactionData(3) Then
                        If FactionData(6) > Ar_DBFactions(CL, 6) Then
                            FactionData(10) = 1
                            Ar_DBFactions(CL, 6) = FactionData(6)
                            Ar_DBFactions(CL, 10) = 1
                            Exit For
                        ElseIf FactionData(6) = Ar_DBFactions(CL, 6) Then
                            FactionData(10) = 0
                            Ar_DBFactions(CL, 6) = FactionData(6)
                            Ar_DBFactions(CL, 10) = 0
                            Exit For
                        ElseIf FactionData(6) < Ar_DBFactions(CL, 6) Then
                            FactionData(10) = -1
                            Ar_DBFactions(CL, 6) = FactionData(6)
                            Ar_DBFactions(CL, 10) = -1
                            Exit For
                            End If
                        End If

                    Next

                ' Each entry is replaced by a delete followed by an add, and this happens only
                ' after FactionData holds the new influence, record ID, time and trend.
                DB_Factions_DelEntry()
                DB_Factions_AddEntry()

                DB_FactionHistory_DelEntry_Edit()
                DB_FactionHistory_AddEntry_Edit()

                QRY_FactionSystems(Ar_TrackFaction(FactionID))
                Sort_FactionSystems()

                ' Sorting can move the edited system, so its row is found again by column 3 and
                ' kept 1-based in FactionSubID. If nothing matches, the previous selection stays.
                For CL As Integer = 0 To AzFactionSystems - 1
                    If Ar_FactionSystems(CL, 3) = FactionData(3) Then
                        FactionSubID(FactionID) = CL + 1
                        Exit For
                        End If
                    Next

                Show_FactionSystems()
                ' The lower list is requeried for the system in the reselected row, so it depends
                ' on the search just above.
                QRY_FactionsInSystem(Ar_FactionSystems(FactionSubID(FactionID) - 1, 3))
                Sort_FactionsInSystem()
                Show_FactionsInSystem()

                ' Clearing EditMode ends the edit session started when the box was opened.
                EditMode = False
                End If

            ' Pops
            If Asc(e.KeyChar) = 13 AndAlso TB_Data.Left - FRM_StarSystems.Left = Pop1.Left + 2 Then
                ' Population belongs to the system of the currently selected faction-system row;
                ' column 2 holds that star's index into Ar_DBStars.
                Dim SystemID As Integer = Ar_FactionSystems(FactionSubID(FactionID) - 1, 2)

                TB_Data.Visible = False
                ' Separators are stripped before storing, so "1,234,567" and "1.234.567" both
                ' become "1234567".
                Ar_DBStars(SystemID, 15) = Replace(Replace(TB_Data.Text, ".", ""), ",", "")
                AddData_StarData(SystemID)
                DB_StarSystems_ModEntry()
                Show_FactionSystems()
                Me.Refresh()
                e.Handled = True
                End If


            ' Factions
            If TB_Data.Left - FRM_Factions.Left = Influence1.Left + 2 And FacNameEnter = False Then
                ' An influence edit on the faction panel for an existing faction, as opposed to
                ' the new-faction flow below.
                TB_Data.Visible = False

                Try
                    Influence = TryCDec(TB_Data.Text, 0)
                Catch ex As Exception
                    Influence = 0
                    End Try

                If Influence > 100 Then
                    Influence = 100
                    End If

                For CL As Integer = 1 To 10
                    FactionData(CL) = Ar_FactionList(EditID - 1, CL)
                    Next

                'If System.Factions Ledger line editing the System Faction Summary... set the value in the array for / so it matches the Faction panel.
                If FactionData(2) = Current.StarID Then
                    For SystemFac As Integer = 0 To AzSystemFactions - 1
                        If Ar_SystemFactions(SystemFac, 1) = Ar_FactionList(EditID - 1, 1) Then
                            Ar_SystemFactions(SystemFac, 6) = Ar_FactionList(EditID - 1, 6)
                            Exit For
                            End If
                        Next
                    End If

                ' An influence of 0 (including unparseable text) removes the faction entry only;
                ' no new entry or history record is written.
                If Influence = 0 Then
                    DB_Factions_DelEntry()

                Else

                    RecTime = Date.UtcNow
                    RecID = CLng(Fix(RecTime.AddYears(1286).ToOADate))
                    DataTime = Date.UtcNow.ToString("HH:mm:ss")

                    FactionData(6) = Influence / 100
                    FactionData(8) = RecID
                    FactionData(9) = DataTime

                    For CL As Integer = 1 To AzDBFactions

                        If Ar_DBFactions(CL, 1) = FactionData(1) And Ar_DBFactions(CL, 3) = FactionData(3) Then
                            If FactionData(6) > Ar_DBFactions(CL, 6) Then
                                FactionData(10) = 1
                                Ar_DBFactions(CL, 6) = FactionData(6)
                                Ar_DBFactions(CL, 10) = 1
                                Exit For
                            ElseIf FactionData(6) = Ar_DBFactions(CL, 6) Then
                                FactionData(10) = 0
                                Ar_DBFactions(CL, 6) = FactionData(6)
                                Ar_DBFactions(CL, 10) = 0
                                Exit For
                            ElseIf FactionData(6) < Ar_DBFactions(CL, 6) Then
                                FactionData(10) = -1
                                Ar_DBFactions(CL, 6) = FactionData(6)
                                Ar_DBFactions(CL, 10) = -1
                                Exit For
                                End If
                            End If

                        Next

                    DB_Factions_DelEntry()
                    DB_Factions_AddEntry()

                    DB_FactionHistory_DelEntry_Edit()
                    DB_FactionHistory_AddEntry_Edit()

                    End If

                QRY_FactionSystems(Ar_TrackFaction(FactionID))
                Sort_FactionSystems()

                For CL As Integer = 0 To AzFactionSystems - 1
                    If Ar_FactionSystems(CL, 3) = FactionData(3) Then
                        FactionSubID(FactionID) = CL + 1
                        Exit For
                        End If
                    Next

                Show_FactionSystems()
                ' Unlike the star-system branch, the lower list is requeried for the current star
                ' by name rather than for the selected row.
                QRY_FactionsInSystem(Current.StarName)
                Sort_FactionsInSystem()
                Show_FactionsInSystem()

                EditMode = False
                End If

            ' Factions - New Faction
            If TB_Data.Left - FRM_Factions.Left = Influence1.Left + 2 And FacNameEnter = True Then
                ' The final step of adding a faction: the influence typed for the new row is
                ' shown, then the state picker opens.
                Dim Controls() As Control

                TB_Data.Visible = False

                Try
                    Influence = TryCDec(TB_Data.Text, 0)
                Catch ex As Exception
                    Influence = 0
                    End Try

                If Influence > 100 Then
                    Influence = 100
                    End If

                ' Row controls are located by name plus BTN_AddRow; index 0 is taken directly, so
                ' the named label must exist.
                Controls = Me.Controls.Find("Influence" & BTN_AddRow, True)
                Dim StateControls() As Control = Me.Controls.Find("State" & BTN_AddRow, True)

                ' The value is formatted with one decimal, so 45 shows as "45.0 %".
                Controls(0).Text = Format(Influence, "#0.0") & " %"
                Controls(0).Visible = True

                ' The state list is placed over the State column and sized to that row's State
                ' label.
                SS_LB_Data.Left = FRM_Factions.Left + State1.Left
                SS_LB_Data.Width = StateControls(0).Width

                SS_LB_Data.Items.Clear()

                SS_LB_Data.Items.Add(CL_None)
                SS_LB_Data.Items.Add(CL_Boom)
                SS_LB_Data.Items.Add(CL_Outbreak)
                SS_LB_Data.Items.Add(CL_Lockdown)
                SS_LB_Data.Items.Add(CL_CivilUnrest)
                SS_LB_Data.Items.Add(CL_War)
                SS_LB_Data.Items.Add(CL_CivilWar)
                SS_LB_Data.Items.Add(CL_Election)
                SS_LB_Data.Items.Add(CL_Retreat)
                SS_LB_Data.Items.Add(CL_Famine)
                SS_LB_Data.Items.Add(CL_Bust)
                SS_LB_Data.Items.Add(CL_Investment)
                SS_LB_Data.Items.Add(CL_Expansion)

                ' Sorted puts the states in alphabetical order whatever order they were added in,
                ' and PreferredHeight then fits every item without scrolling.
                SS_LB_Data.Sorted = True
                SS_LB_Data.Height = SS_LB_Data.PreferredHeight
                SS_LB_Data.Top = FRM_Factions.Top + State1.Top

                SS_LB_Data.BringToFront()
                SS_LB_Data.Visible = True

                End If


            ' Faction Name
            If TB_Data.Left - FRM_Factions.Left = Faction1.Left + 2 Then
                ' This branch comes after both influence branches because it moves TB_Data into
                ' the Influence column. Placed earlier, the same Enter would also fire an
                ' influence branch.
                Dim Controls() As Control
                Dim FacName As String = TB_Data.Text

                TB_Data.Visible = False

                Controls = Me.Controls.Find("Faction" & BTN_AddRow, True)
                Controls(0).Text = FacName

                Controls = Me.Controls.Find("Influence" & BTN_AddRow, True)

                ' The editor reopens over the same row's Influence label, preset to "0" and
                ' selected so typing replaces it.
                TB_Data.Top = FRM_Factions.Top + Controls(0).Top + 2
                TB_Data.Left = FRM_Factions.Left + Influence1.Left + 2
                TB_Data.Width = Controls(0).Width - 2
                TB_Data.BackColor = Controls(0).BackColor
                TB_Data.ForeColor = Controls(0).ForeColor
                TB_Data.TextAlign = HorizontalAlignment.Center
                TB_Data.Text = "0"
                TB_Data.Visible = True

                TB_Data.BringToFront()
                TB_Data.SelectAll()
                TB_Data.Focus()

                End If

            Me.Refresh()
            ' Marking Enter handled stops the TextBox from reacting to the key itself; Exit Sub
            ' skips the list-hiding check below.
            e.Handled = True
            Exit Sub

            End If

        ' KeyPress fires before the key reaches Text, so this length check sees the text as it was
        ' before the key. Outside the name column, a short text hides the list.
        If Not (TB_Data.Left - FRM_Factions.Left = Faction1.Left + 2) And Len(TB_Data.Text) < 2 Then
            SS_LB_Data.Visible = False
            End If

        End Sub

    Private Sub TB_Data_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_Data.TextChanged
        ' The search list is driven only while a new faction name is being typed.
        Dim LB_Search As New Object

        If FacNameEnter = True Then
            ' Searching starts at two characters; with one or none the list is left as it was.
            If Len(TB_Data.Text) > 1 Then
                LB_Search = AllFactionList(TB_Data.Text)
                SS_LB_Data.Items.Clear()
                ' An empty first element means no match, which hides the list.
                If LB_Search(0) <> "" Then
                    SS_LB_Data.Items.AddRange(LB_Search)

                    ' For rows 1–5 the list drops below the new row and runs down to the bottom of
                    ' Faction10. With BTN_AddRow = 3, it spans Faction4 to Faction10.
                    If BTN_AddRow < 6 Then
                        Dim CL_Controls() As Control = Me.Controls.Find("Faction" & (BTN_AddRow + 1), True)
                        SS_LB_Data.Top = FRM_Factions.Top + CL_Controls(0).Top
                        SS_LB_Data.Left = FRM_Factions.Left + CL_Controls(0).Left
                        SS_LB_Data.Height = Faction10.Top + Faction10.Height - CL_Controls(0).Top
                    Else
                        ' For row 6 and later the list sits above, from the top of Faction1 to the
                        ' bottom of the row before. With BTN_AddRow = 8, it spans Faction1 to
                        ' Faction7.
                        Dim CL_Controls() As Control = Me.Controls.Find("Faction" & (BTN_AddRow - 1), True)
                        SS_LB_Data.Top = FRM_Factions.Top + Faction1.Top
                        SS_LB_Data.Left = FRM_Factions.Left + Faction1.Left
                        SS_LB_Data.Height = CL_Controls(0).Top + CL_Controls(0).Height - Faction1.Top
                        End If

                    ' The width covers the whole name column, up to where the Influence column
                    ' starts.
                    SS_LB_Data.Width = Influence1.Left - Faction1.Left

                    SS_LB_Data.Visible = True
                Else
                    SS_LB_Data.Visible = False
                    End If
                End If
            End If

        End Sub

    End Class
