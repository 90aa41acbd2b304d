' Handles a pick from the shared drop-down list SS_LB_Data, which serves several fields, so the
' handler works out which field is being edited from where the list or TB_Data sits relative to
' FRM_Factions and the column controls. With FacNameEnter off, it edits an existing row: it saves
' a new state for the faction, or writes a star-data value, and then reloads both faction views.
' Otherwise it steps through an add-row sequence. Each pick fills one cell of row BTN_AddRow and
' moves the list or text box to the next cell (name, influence, state, government, allegiance).
' The last pick writes the new faction and its history to the database.
Imports System.Data.SQLite

Partial Public Class Panel_Factions
    Inherits System.Windows.Forms.Form

    Private Sub SS_LB_Data_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SS_LB_Data.SelectedIndexChanged
        If Saving Then Exit Sub

        ' The list is hidden at once, and every path that goes on shows it again. Items.Clear
        ' further down can raise this event again, and the -1 check below ends that extra call.
        SS_LB_Data.Visible = False
        If SS_LB_Data.SelectedIndex = -1 Then Exit Sub

        'Text Box
        If Not FacNameEnter Then
            ' A list placed at or above the form's top is taken as editing the faction-systems
            ' grid, and anything lower as the faction list. EditID is one-based, so row EditID - 1
            ' is copied into columns 1 to 10.
            If SS_LB_Data.Top <= FRM_Factions.Top Then
                For I1 As Integer = 1 To 10
                    FactionData(I1) = Ar_FactionSystems(EditID - 1, I1)
                Next
            Else
                For I1 As Integer = 1 To 10
                    FactionData(I1) = Ar_FactionList(EditID - 1, I1)
                Next
            End If

            ' The stamp is the current UTC date moved forward 1286 years and stored as a whole OLE
            ' Automation day number. Fix drops the time-of-day fraction, so 0.75 of a day is lost
            ' and the time goes separately as HH:mm:ss text.
            Dim date1 As Date = Date.UtcNow.AddYears(1286)
            Dim Time1 As String = Date.UtcNow.ToString("HH:mm:ss")
            Dim Date2 As Long = CLng(Fix(date1.ToOADate()))
            ' A list holding exactly three items is treated as the star-data unit picker. Any
            ' other count is treated as a faction state choice.
            If SS_LB_Data.Items.Count <> 3 Then
                FactionData(4) = SS_LB_Data.Text
                FactionData(8) = Date2
                FactionData(9) = Time1
                ' The stored entry is deleted and FactionData, with its new state and stamp, is
                ' added again. The history edit entry is replaced the same way.
                DB_Factions_DelEntry()
                DB_Factions_AddEntry()

                DB_FactionHistory_DelEntry_Edit()
                DB_FactionHistory_AddEntry_Edit()
            Else
                ' Column 2 of the current faction-system row (FactionSubID is one-based) gives the
                ' index of the star row to change.
                Dim I5 = Ar_FactionSystems(FactionSubID(FactionID) - 1, 2)
                TB_Data.Visible = False
                If SS_LB_Data.SelectedIndex = 0 Then
                    ' The first choice stores the typed number with its dots and commas removed,
                    ' so "1.234,5" becomes "12345". The other choices store the number, with 0
                    ' passed as the fallback, followed by the unit text.
                    Ar_DBStars(I5, 15) = Replace(Replace(TB_Data.Text, ".", ""), ",", "")
                Else
                    Ar_DBStars(I5, 15) = TryCDec(TB_Data.Text, 0) & " " & SS_LB_Data.Text
                End If
                AddData_StarData(CInt(I5))
                DB_StarSystems_ModEntry()
            End If
            QRY_FactionSystems(Ar_TrackFaction(FactionID))
            Sort_FactionSystems()
            Show_FactionSystems()
            QRY_FactionsInSystem(Ar_FactionSystems(FactionSubID(FactionID) - 1, 3))
            Sort_FactionsInSystem()
            Show_FactionsInSystem()
            EditMode = False
            Exit Sub
        End If

        ' TB_Data sitting on the Faction column means a name is being entered. The picked name
        ' fills the cell, and the text box moves onto the row's Influence cell preset to "0" and
        ' selected for typing.
        If TB_Data.Left - FRM_Factions.Left = Faction1.Left + 2 And TB_Data.Visible Then
            SS_LB_Data.Visible = False
            TB_Data.Visible = False
            Me.Controls.Find("Faction" & BTN_AddRow, True)(0).Text = SS_LB_Data.Text
            Dim Ctrl() As Control = Me.Controls.Find("Influence" & BTN_AddRow, True)
            TB_Data.Top = FRM_Factions.Top + Ctrl(0).Top + 2
            TB_Data.Left = FRM_Factions.Left + Influence1.Left + 2
            TB_Data.Width = Ctrl(0).Width - 2
            TB_Data.BackColor = Ctrl(0).BackColor
            TB_Data.ForeColor = Ctrl(0).ForeColor
            TB_Data.Text = "0"
            TB_Data.Visible = True
            TB_Data.BringToFront()
            TB_Data.SelectAll()
            TB_Data.Focus()
            Exit Sub
        End If

        'State Board
        If SS_LB_Data.Left = FRM_Factions.Left + State1.Left Then
            SS_LB_Data.Visible = False
            Dim Ctrl() As Control = Me.Controls.Find("State" & BTN_AddRow, True)
            Ctrl(0).Text = SS_LB_Data.Text
            Ctrl(0).Visible = True
            Dim Ctrl2() As Control = Me.Controls.Find("Gov" & BTN_AddRow, True)
            SS_LB_Data.Left = FRM_Factions.Left + Gov1.Left
            SS_LB_Data.Width = Ctrl2(0).Width
            SS_LB_Data.Items.Clear()
            SS_LB_Data.Items.Add(CL_Anarchy)
            SS_LB_Data.Items.Add(CL_GOV_Colony)
            SS_LB_Data.Items.Add(CL_GOV_Communism)
            SS_LB_Data.Items.Add(CL_GOV_Confederacy)
            SS_LB_Data.Items.Add(CL_GOV_Cooperation)
            SS_LB_Data.Items.Add(CL_GOV_Corporate)
            SS_LB_Data.Items.Add(CL_GOV_Democracy)
            SS_LB_Data.Items.Add(CL_GOV_DetentionCenter)
            SS_LB_Data.Items.Add(CL_GOV_Dictatorship)
            SS_LB_Data.Items.Add(CL_GOV_Feudal)
            SS_LB_Data.Items.Add(CL_GOV_Imperial)
            SS_LB_Data.Items.Add(CL_None)
            SS_LB_Data.Items.Add(CL_GOV_PrisonColony)
            SS_LB_Data.Items.Add(CL_GOV_Theocracy)
            SS_LB_Data.Sorted = True
            SS_LB_Data.Height = SS_LB_Data.PreferredHeight
            SS_LB_Data.Top = FRM_Factions.Top + Gov1.Top
            SS_LB_Data.BringToFront()
            SS_LB_Data.Visible = True
            Exit Sub
        End If

        ' After the government pick, the list moves to the allegiance column with its five
        ' choices.
        If SS_LB_Data.Left = FRM_Factions.Left + Gov1.Left Then
            SS_LB_Data.Visible = False
            Dim Ctrl() As Control = Me.Controls.Find("Gov" & BTN_AddRow, True)
            Ctrl(0).Text = SS_LB_Data.Text
            Ctrl(0).Visible = True
            Dim Ctrl2() As Control = Me.Controls.Find("All" & BTN_AddRow, True)
            SS_LB_Data.Left = FRM_Factions.Left + All1.Left
            SS_LB_Data.Width = Ctrl2(0).Width
            SS_LB_Data.Items.Clear()
            SS_LB_Data.Items.Add(CL_Anarchy)
            SS_LB_Data.Items.Add(CheckLang("FEDERATION"))
            SS_LB_Data.Items.Add(CheckLang("ALLIANCE"))
            SS_LB_Data.Items.Add(CheckLang("EMPIRE"))
            SS_LB_Data.Items.Add(CheckLang("INDEPENDENT"))
            SS_LB_Data.Sorted = True
            SS_LB_Data.Height = SS_LB_Data.PreferredHeight
            SS_LB_Data.Top = FRM_Factions.Top + All1.Top
            SS_LB_Data.BringToFront()
            SS_LB_Data.Visible = True
            Exit Sub
        End If

        'Create Faction Helper
        If SS_LB_Data.Left = FRM_Factions.Left + All1.Left Then
            SS_LB_Data.Visible = False
            BTN_AddFaction.Visible = False
            Dim FactionName() As Control = Me.Controls.Find("Faction" & BTN_AddRow, True)
            Dim FactionInfluence() As Control = Me.Controls.Find("Influence" & BTN_AddRow, True)
            Dim FactionState() As Control = Me.Controls.Find("State" & BTN_AddRow, True)
            Dim FactionGov() As Control = Me.Controls.Find("Gov" & BTN_AddRow, True)
            Dim FactionAll() As Control = Me.Controls.Find("All" & BTN_AddRow, True)
            FactionData(1) = FactionName(0).Text
            FactionData(2) = Current.StarID
            FactionData(3) = Current.StarName
            FactionData(4) = FactionState(0).Text
            FactionData(5) = FactionGov(0).Text
            ' Influence text such as "45 %" becomes 45 and then 0.45, which is stored as a
            ' fraction.
            FactionData(6) = TryCDec(Replace(FactionInfluence(0).Text, " %", ""), 0) / 100
            FactionData(7) = SS_LB_Data.Text
            Dim date1 As Date = Date.UtcNow.AddYears(1286)
            Dim Time1 As String = Date.UtcNow.ToString("HH:mm:ss")
            Dim Date2 As Long = CLng(Fix(date1.ToOADate()))
            FactionData(8) = Date2
            FactionData(9) = Time1
            ' Slot 10 is set to 1 for a newly created faction.
            FactionData(10) = 1
            DB_Factions_AddEntry()
            DB_FactionHistory_AddEntry()
            Dim Ctrl1() As Control = Me.Controls.Find("TR_Select" & BTN_AddRow, True)
            Ctrl1(0).Visible = False
            QRY_FactionSystems(Ar_TrackFaction(FactionID))
            Sort_FactionSystems()
            Show_FactionSystems()
            ' The in-system list is reloaded for the star name just stored, so the new faction
            ' shows up at once.
            QRY_FactionsInSystem(FactionData(3))
            Sort_FactionsInSystem()
            Show_FactionsInSystem()
            Exit Sub
        End If

    End Sub

End Class
