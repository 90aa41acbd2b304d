' Lets the user pick one of up to three tracked factions and switches the panel to that faction's
' star-system view. Clicking the faction button either builds the view or, once the button already
' has VELRELIN_Color, toggles a dropdown of tracked factions; picking from that dropdown runs the
' same view setup. The setup resolves FactionID from the button text, queries and sorts the
' faction's systems, preselects the current star system if it is listed, loads that system's
' factions and notes, then starts chart data building in the background. The Saving flag is set
' around changes the code makes to the dropdown so the selection handler ignores them.
' Fill_FactionButtons compacts and sorts the tracked names that these handlers read.
Partial Public Class Panel_Factions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Late-bound 2-D table read by rows 0 to AzFactionSystems - 1; column 2 is compared with
    ''' Current.StarID and indexes Ar_DBStars, and column 3 is passed to QRY_FactionsInSystem and
    ''' shown in the notes heading.
    ''' </summary>
    Public Ar_FactionSystems As Object

    Private Sub BTN_Factions_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Factions.MouseMove
        ' A button already showing VELRELIN_Color keeps that colour instead of taking the hover
        ' highlight.
        If BTN_Factions.BackColor <> VELRELIN_Color Then
            Button_Highlight(CType(sender, Control))
        End If
    End Sub
    Private Sub BTN_Faction_Click(sender As Object, e As EventArgs) Handles BTN_Faction.Click
        ' Nothing happens while no faction is tracked and the button shows the unselected caption.
        If BTN_Faction.Text <> CL_Unselected Then
            ' A first click builds the view; once the button carries VELRELIN_Color, later clicks
            ' only toggle the dropdown in the Else branch.
            If BTN_Faction.BackColor <> VELRELIN_Color Then
                ' Ar_TrackFaction is 1-based; if no name matches, FactionID keeps its previous
                ' value.
                For z = 1 To AzTrackFaction
                    If BTN_Faction.Text = Ar_TrackFaction(z) Then
                        FactionID = z
                        Exit For
                    End If
                Next
                Button_Dehighlight(BTN_Factions)
                LB_Faction.Visible = False
                EditMode = False
                Play_Click()
                Button_Highlight(BTN_Faction)
                TB_Data.Visible = False
                BTN_AddFaction.Visible = False
                SS_LB_Data.Visible = False
                FacNameEnter = False
                BTN_AddRow = 0
                FRM_SSD.Visible = False
                FRM_SSD_Notes.Visible = False
                FactionChart.Visible = False
                BTN_Current.Visible = False
                BTN_AllFactions.Visible = False
                Info2.Visible = True
                BTN_Notes.Visible = True
                BTN_History.Visible = True
                BTN_7Days.Visible = False
                BTN_14Days.Visible = False
                BTN_28Days.Visible = False
                BTN_History.Text = CheckLang("SHOW HISTORY")
                Button_Dehighlight(BTN_Notes)
                Button_Dehighlight(BTN_History)
                FRM_StarSystems.Visible = True
                QRY_FactionSystems(CStr(Ar_TrackFaction(FactionID)))
                ' Ten system rows are visible, so scrolling is needed only from 11 systems on; for
                ' example, 15 systems give Maximum 5, so rows 5 to 14 can be shown last.
                If AzFactionSystems < 11 Then
                    SB_StarSystems.Maximum = 0
                    SB_StarSystems.Value = 0
                    SB_StarSystems.Enabled = False
                Else
                    SB_StarSystems.Maximum = AzFactionSystems - 10
                    SB_StarSystems.Value = 0
                    SB_StarSystems.Enabled = True
                End If
                If AzFactionSystems > 0 Then
                    Color_SRT_SS_Buttons()
                    Sort_FactionSystems()
                    ' FactionSubID is a 1-based index into the sorted rows; it defaults to the
                    ' first row and moves to the current star's row if that star is listed.
                    FactionSubID(FactionID) = 1
                    For fac = 0 To AzFactionSystems - 1
                        If Ar_FactionSystems(fac, 2) = Current.StarID Then
                            FactionSubID(FactionID) = fac + 1
                            ' A match past the first ten rows scrolls so it becomes the bottom
                            ' visible row; for example, fac 12 gives Value 3, showing rows 3 to
                            ' 12.
                            If SB_StarSystems.Maximum > 0 And fac > 9 Then SB_StarSystems.Value = fac - 9
                            Exit For
                        End If
                    Next
                    Show_FactionSystems()
                    ' This runs after the sort, because FactionSubID points into the sorted order.
                    QRY_FactionsInSystem(CStr(Ar_FactionSystems(FactionSubID(FactionID) - 1, 3)))
                    SSD_Head_Notes.Text = Ar_FactionSystems(FactionSubID(FactionID) - 1, 3) & " " & CheckLang("STAR SYSTEM NOTES")
                    SSD_Notebox.Text = Ar_DBStars(Ar_FactionSystems(FactionSubID(FactionID) - 1, 2), 7)
                End If
                SSD_BTN_SSNSave.Visible = False
                ' The faction list shows nine rows, so its scroll limit is the count minus nine.
                If AzFactionList < 10 Then
                    SB_Factions.Maximum = 0
                    SB_Factions.Value = 0
                    SB_Factions.Enabled = False
                Else
                    SB_Factions.Maximum = AzFactionList - 9
                    SB_Factions.Value = 0
                    SB_Factions.Enabled = True
                End If
                Color_SRT_Fac_Buttons()
                Sort_FactionsInSystem()
                Show_FactionsInSystem()
                ' BeginInvoke runs Create_ChartData on a thread-pool thread, so this handler
                ' returns without waiting for the chart data.
                Dim ChartTask As New Action(AddressOf Create_ChartData)
                ChartTask.BeginInvoke(Nothing, Nothing)
            Else
                ' A second click closes a dropdown that is already open.
                If LB_Faction.Visible = True Then
                    LB_Faction.Visible = False
                    Me.Refresh()
                    Exit Sub
                End If
                LB_Faction.Left = BTN_Faction.Left
                LB_Faction.Width = BTN_Faction.Width
                ' While Saving is True, LB_Faction_SelectedIndexChanged ignores the item and text
                ' changes instead of treating them as a user pick.
                Saving = True
                LB_Faction.Items.Clear()
                For z = 1 To AzTrackFaction
                    LB_Faction.Items.Add(Ar_TrackFaction(z))
                Next
                LB_Faction.Sorted = True
                Saving = False
                LB_Faction.Height = LB_Faction.PreferredHeight
                ' The height is cut to the space left on the form below the list's Top, so the
                ' list is not drawn past the bottom edge.
                If LB_Faction.Height > Me.Height - LB_Faction.Top Then LB_Faction.Height = Me.Height - LB_Faction.Top
                LB_Faction.Top = BTN_Faction.Top + BTN_Faction.Height
                Saving = True
                LB_Faction.Text = BTN_Faction.Text
                Saving = False
                LB_Faction.BringToFront()
                LB_Faction.Visible = True
            End If
            Me.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Toggles the same dropdown as the faction button, whatever the button's colour, but without
    ''' the height cap.
    ''' </summary>
    Private Sub BTN_Faction_Selected_WD3_Click(sender As Object, e As EventArgs) Handles BTN_Faction_Selected_WD3.Click
        If BTN_Faction.Text <> CL_Unselected Then
            If LB_Faction.Visible = True Then
                LB_Faction.Visible = False
                Me.Refresh()
            Else
                LB_Faction.Left = BTN_Faction.Left
                LB_Faction.Width = BTN_Faction.Width
                Saving = True
                LB_Faction.Items.Clear()
                For z = 1 To AzTrackFaction
                    LB_Faction.Items.Add(Ar_TrackFaction(z))
                Next
                LB_Faction.Sorted = True
                Saving = False
                LB_Faction.Height = LB_Faction.PreferredHeight
                LB_Faction.Top = BTN_Faction.Top + BTN_Faction.Height
                Saving = True
                LB_Faction.Text = BTN_Faction.Text
                Saving = False
                LB_Faction.BringToFront()
                LB_Faction.Visible = True
            End If
        End If
    End Sub
    Private Sub LB_Faction_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB_Faction.SelectedIndexChanged
        ' Only user selections get through; changes made while Saving is True are skipped.
        If Not Saving Then
            BTN_Faction.Text = LB_Faction.Text
            For z = 1 To AzTrackFaction
                If BTN_Faction.Text = Ar_TrackFaction(z) Then
                    FactionID = z
                    Exit For
                End If
            Next
            LB_Faction.Visible = False
            EditMode = False
            Play_Click()
            Button_Highlight(BTN_Faction)
            TB_Data.Visible = False
            BTN_AddFaction.Visible = False
            SS_LB_Data.Visible = False
            FacNameEnter = False
            BTN_AddRow = 0
            FRM_SSD.Visible = False
            FRM_SSD_Notes.Visible = False
            FactionChart.Visible = False
            BTN_7Days.Visible = False
            BTN_14Days.Visible = False
            BTN_28Days.Visible = False
            BTN_Current.Visible = False
            BTN_AllFactions.Visible = False
            Info2.Visible = True
            BTN_Notes.Visible = True
            BTN_History.Visible = True
            Button_Dehighlight(BTN_Notes)
            Button_Dehighlight(BTN_History)
            Button_Dehighlight(BTN_Factions)
            BTN_History.Text = CheckLang("SHOW HISTORY")
            FRM_StarSystems.Visible = True
            QRY_FactionSystems(CStr(Ar_TrackFaction(FactionID)))
            ' Sorting and display run before the current-star search here, and the scroll step
            ' below relies on the SB_StarSystems.Maximum that is already set.
            Sort_FactionSystems()
            Show_FactionSystems()
            If AzFactionSystems > 0 Then
                FactionSubID(FactionID) = 1
                For fac = 0 To AzFactionSystems - 1
                    If Ar_FactionSystems(fac, 2) = Current.StarID Then
                        FactionSubID(FactionID) = fac + 1
                        If SB_StarSystems.Maximum > 0 And fac > 9 Then SB_StarSystems.Value = fac - 9
                        Exit For
                    End If
                Next
                QRY_FactionsInSystem(CStr(Ar_FactionSystems(FactionSubID(FactionID) - 1, 3)))
                SSD_Head_Notes.Text = Ar_FactionSystems(FactionSubID(FactionID) - 1, 3) & " " & CheckLang("STAR SYSTEM NOTES")
                SSD_Notebox.Text = Ar_DBStars(Ar_FactionSystems(FactionSubID(FactionID) - 1, 2), 7)
            End If
            SSD_BTN_SSNSave.Visible = False
            Sort_FactionsInSystem()
            Show_FactionsInSystem()
            ' Chart data is built in the background, as in BTN_Faction_Click.
            Dim ChartTask As New Action(AddressOf Create_ChartData)
            ChartTask.BeginInvoke(Nothing, Nothing)
            Me.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Compacts the three tracked-faction slots into alphabetical order with blanks at the end, and
    ''' shows the first name on the faction button.
    ''' </summary>
    Public Sub Fill_FactionButtons()
        Dim x As Int32
        Dim y As Int32
        Dim zTrackFaction(2) As String
        y = 0
        For x = 1 To 3
            If Ar_TrackFaction(x) <> "" Then
                zTrackFaction(x - 1) = Ar_TrackFaction(x)
                y = y + 1
            Else
                zTrackFaction(x - 1) = ""
            End If
        Next
        ' Array.Sort puts empty strings before names, so the y names sit at indices 3 - y to 2.
        Array.Sort(zTrackFaction)
        For x = 1 To 3
            If x <= y Then
                ' For example, slots ("B", "", "A") sort to ("", "A", "B") with y = 2, giving
                ' Ar_TrackFaction(1) = "A", (2) = "B" and (3) = "".
                Ar_TrackFaction(x) = zTrackFaction(x + 2 - y)
            Else
                Ar_TrackFaction(x) = ""
            End If
        Next
        ' With no tracked faction the button shows CL_Unselected, and both click handlers above
        ' then do nothing.
        If Ar_TrackFaction(1) <> "" Then
            BTN_Faction.Text = Ar_TrackFaction(1)
        Else
            BTN_Faction.Text = CL_Unselected
        End If
    End Sub
End Class
