' Checks the Explorations table for broken references and runs the user-started repair pass over
' all databases, with the star database repair done here in full. Each database has a Status_
' value: 2 means verified, 1 means unverified or stopped, and a negative value means an error.
' Start_Repair treats any negative status as the trigger for a repair pass. It then calls each
' Repair_ routine whose Selected_ flag is set, in a fixed order. Transfer_Halted is shared between
' the Stop click and every loop and guard, so one flag ends the whole pass. Application.DoEvents
' runs throughout, which keeps the form live and lets those clicks arrive during long loops.
Imports System.Data.SQLite
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Imports Newtonsoft.Json


Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form


#Region "Verification & Repair"

    ''' <summary>
    ''' Collects the known ship IDs, imports the Explorations table into Ar_Exploration, then checks
    ''' every row. A failed check sets Status_Explorations to -1 but does not leave the loop.
    ''' Nothing sets the status back to 2, so one bad row makes the result ERROR.
    ''' </summary>
    Public Sub Verify_Explorations()

        Dim Count As Integer = 0
        Dim xChk As Long
        Dim DirCount As Integer
        ' Column 15 of each exploration row must be one of these IDs for the row to pass.
        Dim ShipList As New List(Of Long)

        ' Load_ShipData fills Ar_ShipData from index 1. The loop below stops at the first Nothing
        ' slot, so IDs after a gap are not collected.
        Call Load_ShipData()

        For i = 1 To UBound(Ar_ShipData)
            If IsNothing(Ar_ShipData(i)) Then Exit For
            ' Each entry is a JSON string, and the ShipID property is read from the parsed object
            ' by name.
            Dim currentShip = JsonConvert.DeserializeObject(Of Object)(Ar_ShipData(i))
            Dim sID As Integer = currentShip("ShipID")
            ShipList.Add(sID)
        Next

        Directory.CreateDirectory(AppPath & "\CMDR") ' a fresh install has no commander folders yet
        DirCount = Directory.GetDirectories(AppPath & "\CMDR").Length
        Dim DirEnt = Directory.GetDirectories(AppPath & "\CMDR")

        ' The indicator sits over this checkbox while work runs. While it is visible, the
        ' BTN_Repair mouse handlers leave the button's highlight unchanged.
        DB_indicator.Location = CHK_Explorations.Location
        DB_indicator.Visible = True
        TXT_Explorations.ForeColor = Color.White
        TXT_ExplorationsFile.ForeColor = Color.White
        ENT_Explorations.ForeColor = Color.White
        ' DoEvents repaints the form and handles pending clicks, which is how Transfer_Halted can
        ' become True during the loop below.
        Application.DoEvents()

        ' Starts at 2 (verified) and can only be lowered, so 2 at the end means every row passed.
        Status_Explorations = 2
        STA_Explorations.Text = "READING"
        STA_Explorations.ForeColor = Color.White
        Application.DoEvents()

        Try
            ' Loads the table into Ar_Exploration and reports a failed import through RetCode =
            ' -1.
            Call SQLite_Import(Player.Folder & "\DB\VELRELIN_Explorations.db", "Explorations")

            If RetCode = -1 Then
                Status_Explorations = -1
            Else

                STA_Explorations.Text = "VERIFYING"
                STA_Explorations.ForeColor = Color.Yellow
                Application.DoEvents()

                ' Rows are 1-based. Column 2 is checked against AzDBStars, columns 13 and 14
                ' against AzCartoStars and AzCartoBodies, and column 15 against ShipList.
                For i = 1 To UBound(Ar_Exploration)
                    Count = Count + 1

                    ' A stop returns at once with status 1, before the label and colour updates at
                    ' the end of this method.
                    If Transfer_Halted Then
                        Status_Explorations = 1
                        Exit Sub
                    End If

                    ENT_Explorations.Text = Format(Count, "###,###,###,##0")
                    Application.DoEvents()

                    ' Z-Error Check
                    If Ar_Exploration(i, 2) > AzDBStars Then
                        ' A value in column 2 larger than the star count refers to a row past the
                        ' end of the Stars table.
                        Status_Explorations = -1
                    End If

                    ' Check for missing data in List_SystemsDistantWorlds or List_SystemsValuableBodies
                    If Strings.Left(Ar_Exploration(i, 13).ToString, 1) = "," Then
                        ' A leading comma means the first ID in the list is empty.
                        Status_Explorations = -1
                    End If

                    ' Splitting an empty field gives one empty element, so SysChar(0) = "" means
                    ' no systems and skips the range check. Example: "12,40" gives {"12","40"},
                    ' and each must be at most AzCartoStars. A trailing comma, as in "12,", gives
                    ' an empty last piece, CInt throws, and the Catch reports ERROR.
                    Dim SysChar As String() = Ar_Exploration(i, 13).ToString.Split(","c)
                    If SysChar(0) <> "" Then
                        For ii = 0 To SysChar.Length - 1
                            Application.DoEvents()
                            ' System ID Integrity Check
                            If CInt(SysChar(ii)) > AzCartoStars Then
                                Status_Explorations = -1
                                ' Leaves only this ID scan; the remaining checks for the row still
                                ' run.
                                Exit For
                            End If
                        Next
                    End If

                    ' Check for missing data in List_BodiesDistantWorlds or List_BodiesValuableBodies

                    If Strings.Left(Ar_Exploration(i, 14).ToString, 1) = "," Then
                        Status_Explorations = -1
                    End If

                    ' Same scheme as the system list: an empty field means no bodies, and each ID
                    ' must be at most AzCartoBodies.
                    Dim BodChar As String() = Ar_Exploration(i, 14).ToString.Split(","c)

                    If BodChar(0) <> "" Then
                        For ii = 0 To BodChar.Length - 1
                            Application.DoEvents()

                            ' Body ID Integrity Check
                            If CInt(BodChar(ii)) > AzCartoBodies Then
                                Status_Explorations = -1
                                Exit For
                            End If
                        Next
                    End If

                    ' ShipID Check
                    xChk = Ar_Exploration(i, 15)

                    ' A row whose ship ID is not among the loaded ships fails.
                    If Not ShipList.Contains(xChk) Then
                        Status_Explorations = -1
                    End If

                Next
            End If
        Catch ex As Exception
            ' Any exception marks the table as an error, including a non-numeric ID in a list or a
            ' null column.
            Status_Explorations = -1
        End Try


        ' A verified table is deselected, so Start_Repair will not run Repair_Explorations for it.
        If Status_Explorations = 2 Then
            Selected_Explorations = False
        End If

        DB_indicator.Visible = False

        If Status_Explorations = 2 Then
            STA_Explorations.ForeColor = Color.LimeGreen
            STA_Explorations.Text = "VERIFIED"
        End If

        If Status_Explorations = 1 And Not DB_indicator.Visible Then
            STA_Explorations.ForeColor = Color.White
            STA_Explorations.Text = "UNVERIFIED"
        End If

        If Status_Explorations = -1 Then
            STA_Explorations.ForeColor = Color.Red
            STA_Explorations.Text = "ERROR"
        End If

        ' Restores the normal theme colour after the white "busy" colour used during the scan.
        ENT_Explorations.ForeColor = VELRELIN_Color
        TXT_Explorations.ForeColor = VELRELIN_Color
        TXT_ExplorationsFile.ForeColor = VELRELIN_Color
        Application.DoEvents()
        Me.Refresh()

    End Sub

    Private Sub BTN_Repair_Click(sender As Object, e As EventArgs) Handles BTN_Repair.Click

        ' The same button both starts and stops a repair; Start_Repair decides which from the
        ' button text.
        Call Start_Repair()

    End Sub

    Private Sub BTN_Repair_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Repair.MouseLeave

        ' Leaves the highlight alone while an operation is running.
        If DB_indicator.Visible = True Then
            Exit Sub
        End If

        Call Button_Dehighlight(sender)

    End Sub

    Private Sub BTN_Repair_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Repair.MouseMove

        ' Highlights only when at least one of the fourteen databases reports an error and no
        ' operation is running, the same condition Start_Repair uses to start.
        If (Status_Bookmarks < 0 Or Status_Cartography < 0 Or Status_Factions < 0 Or Status_History < 0 Or Status_Locations < 0 Or Status_Logbook < 0 Or Status_Markets < 0 Or Status_Missions < 0 Or Status_Panel < 0 Or Status_Personal < 0 Or Status_Stars < 0 Or Status_UMarkets < 0 Or Status_Wares < 0 Or Status_Explorations < 0) AndAlso DB_indicator.Visible = False Then
            Call Button_Highlight(sender)
        End If

    End Sub

    ''' <summary>
    ''' Ignored while a transfer, verify or default-restore operation runs. Otherwise the first
    ''' click starts a repair pass and a click during the pass stops it.
    ''' </summary>
    Public Sub Start_Repair()

        If Transfer_DB = True Or Verify_DB = True Or Default_DB = True Then

            ' Do Nothing

        Else

            ' This click arrives during a running pass through DoEvents. Setting Transfer_Halted
            ' makes the current Repair_ routine and every later guard below stop.
            If BTN_Repair.Text = "STOP REPAIR" Then
                BTN_Repair.Text = "REPAIR"
                Transfer_Halted = True
                Exit Sub
            End If

            If Status_Bookmarks < 0 Or Status_Cartography < 0 Or Status_Factions < 0 Or Status_History < 0 Or Status_Locations < 0 Or Status_Logbook < 0 Or Status_Markets < 0 Or Status_Missions < 0 Or Status_Panel < 0 Or Status_Personal < 0 Or Status_Stars < 0 Or Status_UMarkets < 0 Or Status_Wares < 0 Or Status_Explorations < 0 Then

                ' No repair is done when the database label contains REMOTE.
                If Not TXT_Database.Text.Contains("REMOTE") Then

                    Repair_DB = True

                    Play_Click()

                    ' The text check makes sure a pass is not started while one is already
                    ' running.
                    If BTN_Repair.Text = "REPAIR" Then

                        PreTransferSetup_Screen()

                        ' Initiate repair of each unverified database
                        BTN_Repair.Text = "STOP REPAIR"
                        BTN_LaunchVELRELIN.BackColor = Color.Black
                        BTN_LaunchVELRELIN.ForeColor = Color.White
                        BTN_LaunchVELRELIN.Text = ""
                        StandbyGif.Visible = True
                        Application.DoEvents()

                        ' The selection checkboxes are hidden so the Selected_ flags cannot change
                        ' during the pass.
                        CHK_All.Visible = False
                        CHK_Bookmarks.Visible = False
                        CHK_Locations.Visible = False
                        CHK_Logbook.Visible = False
                        CHK_Markets.Visible = False
                        CHK_Panel.Visible = False
                        CHK_Cmdrs.Visible = False
                        CHK_Stars.Visible = False
                        CHK_UMarkets.Visible = False
                        CHK_Wares.Visible = False
                        CHK_Backups.Visible = False
                        CHK_Cartography.Visible = False
                        CHK_CartoPics.Visible = False
                        CHK_Factions.Visible = False
                        CHK_Missions.Visible = False
                        CHK_History.Visible = False
                        CHK_Routes.Visible = False
                        CHK_Explorations.Visible = False

                        ' Each repair runs only if its database is selected and no stop has been
                        ' requested. The order is fixed, with stars first and explorations last.
                        If Selected_Stars = True And Transfer_Halted = False Then
                            Call Repair_Stars()
                        End If

                        If Selected_Carto = True And Transfer_Halted = False Then
                            Call Repair_Cartography()
                        End If

                        If Selected_Markets = True And Transfer_Halted = False Then
                            Call Repair_Markets()
                        End If

                        If Selected_UMarkets = True And Transfer_Halted = False Then
                            Call Repair_UMarkets()
                        End If

                        If Selected_Locations = True And Transfer_Halted = False Then
                            Call Repair_Locations()
                        End If

                        If Selected_Personal = True And Transfer_Halted = False Then
                            Call Repair_Commanders()
                        End If

                        If Selected_Bookmarks = True And Transfer_Halted = False Then
                            Call Repair_Bookmarks()
                        End If

                        If Selected_Wares = True And Transfer_Halted = False Then
                            Call Repair_Wares()
                        End If

                        If Selected_Panel = True And Transfer_Halted = False Then
                            Call Repair_Panels()
                        End If

                        If Selected_Factions = True And Transfer_Halted = False Then
                            Call Repair_Factions()
                        End If

                        If Selected_Logbook = True And Transfer_Halted = False Then
                            Call Repair_Logbooks()
                        End If

                        If Selected_Missions = True And Transfer_Halted = False Then
                            Call Repair_Missions()
                        End If

                        If Selected_History = True And Transfer_Halted = False Then
                            Call Repair_History()
                        End If

                        If Selected_Explorations = True And Transfer_Halted = False Then
                            Call Repair_Explorations()
                        End If

                        If Transfer_Halted Then
                            ' The flag is cleared so the next pass does not stop at once, and the
                            ' database view is redrawn.
                            Transfer_Halted = False
                            Call Show_Databases()
                        End If

                        BTN_Repair.Text = "REPAIR"
                        Call Button_Dehighlight(BTN_Repair)

                        ' Recounts entries and recomputes statuses, checkboxes and launch state
                        ' from the repaired files.
                        Call Count_Database_Entries(False)
                        Call Check_Status()
                        Call Check_CHK()
                        Call Check_Launch()

                        StandbyGif.Visible = False
                        Me.Refresh()

                        Repair_DB = False

                        ' The warning is hidden only when all fourteen statuses are non-negative.
                        If Status_Bookmarks >= 0 And Status_Cartography >= 0 And Status_Factions >= 0 And Status_History >= 0 And Status_Locations >= 0 And Status_Logbook >= 0 And Status_Markets >= 0 And Status_Missions >= 0 And Status_Panel >= 0 And Status_Personal >= 0 And Status_Stars >= 0 And Status_UMarkets >= 0 And Status_Wares >= 0 And Status_Explorations >= 0 Then
                            WARN_Database.Visible = False
                        End If

                    End If

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Imports the star database into Ar_DBStars. If the import fails, it offers the default file
    ''' instead. Otherwise the name in row 1 picks one of two modes. In migration mode, rows that
    ''' clash with the template are rewritten and the user's data is moved to new IDs at the end. In
    ''' healing mode, ID gaps are filled with "#EMPTY" placeholders. Illegal entries are then
    ''' handled, Verify_Stars runs, and the file is reloaded if the status is positive.
    ''' </summary>
    Public Sub Repair_Stars()

        Dim DResult As Integer
        Dim ItemPosition As Integer
        Dim DNo As Integer

        DB_indicator.Location = CHK_Stars.Location
        DB_indicator.Visible = True
        STA_Stars.Text = "READING"
        STA_Stars.ForeColor = Color.White
        TXT_Stars.ForeColor = Color.White
        TXT_StarsFile.ForeColor = Color.White
        ENT_Stars.ForeColor = Color.White
        Application.DoEvents()

        Try

            Call DB_StarSystems_IMPORT()

            If RetCode = -1 Then
                DResult = MsgBox("DATABASE NOT REPAIRABLE!" & vbCrLf & vbCrLf & "Do you want to replace it with the default one?", vbYesNo, "DATABASE ERROR")
                If DResult = vbYes Then
                    ' The default file is copied only when the status is already -1.
                    If Status_Stars = -1 Then
                        ' Overwrites the live database with the template file, and sets status 1
                        ' so the reload at the end runs.
                        System.IO.File.Copy(AppPath & "\TDM\VELRELIN_Stars.tdm", AppPath & "\DB\VELRELIN_Stars.db", True)
                        Status_Stars = 1
                    End If
                End If
            Else

                STA_Stars.Text = "REPAIRING"
                STA_Stars.ForeColor = Color.Yellow
                Application.DoEvents()

                ' Row 1's name decides the mode: any other first name leads to the migration from
                ' the template database.
                If Ar_DBStars(1, 2) <> "1 G. CAELI" Then

                    ' Do full migration from TDM DB

                    Call TDM_StarSystems_IMPORT()

                    ' Collects the user's rows that are overwritten by template rows, so they can
                    ' be re-added under new IDs.
                    Dim AddList As New List(Of StarSystem_Data)

                    For ix = 1 To AzDBStars
                        ' Compares only IDs present in both arrays and stops at the first ID past
                        ' the template count.
                        If ix <= AzTDMStars Then

                            ' A row is replaced when its name differs from the template's and the
                            ' template row is not a placeholder. Example: if DB ID 7 is "A" and
                            ' template ID 7 is "B", "A" is saved to AddList and ID 7 becomes "B".
                            If Ar_DBStars(ix, 2) <> Ar_TDMStars(ix, 2) And Ar_TDMStars(ix, 2) <> "#EMPTY" Then

                                Dim SysPos As New StarSystem_Data With {
                                    .ID = Ar_DBStars(ix, 1),
                                    .Name = Ar_DBStars(ix, 2),
                                    .X_coordinate = Ar_DBStars(ix, 3),
                                    .Y_coordinate = Ar_DBStars(ix, 4),
                                    .Z_coordinate = Ar_DBStars(ix, 5),
                                    .SOK_State = Ar_DBStars(ix, 6),
                                    .Note = Ar_DBStars(ix, 7),
                                    .StarClass = Ar_DBStars(ix, 8),
                                    .Faction = Ar_DBStars(ix, 9),
                                    .FactionState = Ar_DBStars(ix, 10),
                                    .Government = Ar_DBStars(ix, 11),
                                    .Security = Ar_DBStars(ix, 12),
                                    .Economy = Ar_DBStars(ix, 13),
                                    .Allegiance = Ar_DBStars(ix, 14)}
                                ' An empty population becomes 0, because Long.Parse throws on "".
                                If Ar_DBStars(ix, 15) = "" Then
                                    SysPos.Population = 0
                                Else
                                    SysPos.Population = Long.Parse(Ar_DBStars(ix, 15))
                                End If
                                With SysPos
                                    .LastUpdate = Ar_DBStars(ix, 16)
                                    .PowerID = Ar_DBStars(ix, 17)
                                    .AddressID = Ar_DBStars(ix, 18)
                                    .Visits = Ar_DBStars(ix, 19)
                                End With

                                AddList.Add(SysPos)

                                ' StarData is the one-row buffer read by StarData_Check and the
                                ' DB_ calls. The template row is copied both into it and into
                                ' Ar_DBStars before the database row and the display are updated.
                                For jx = 1 To UBound(StarData)
                                    StarData(jx) = Ar_TDMStars(ix, jx)
                                    Ar_DBStars(ix, jx) = Ar_TDMStars(ix, jx)
                                Next

                                Call StarData_Check()
                                Call DB_StarSystems_ModEntry()
                                Call Stars_ModEntry(SysPos.ID)

                            End If

                        Else

                            Exit For

                        End If
                    Next

                    If AddList.Count > 0 Then

                        ' The array grows first, then each saved row gets the next ID, and its old
                        ' ID is dropped. Example: with 1000 rows and 3 saved rows, they return as
                        ' IDs 1001 to 1003.
                        Call ReDimEx(Ar_DBStars, AzDBStars + AddList.Count, UBound(StarData))
                        For ix = 0 To AddList.Count - 1
                            AzDBStars = AzDBStars + 1
                            StarData(1) = AzDBStars
                            StarData(2) = AddList(ix).Name
                            StarData(3) = AddList(ix).X_coordinate
                            StarData(4) = AddList(ix).Y_coordinate
                            StarData(5) = AddList(ix).Z_coordinate
                            StarData(6) = AddList(ix).SOK_State
                            StarData(7) = AddList(ix).Note
                            StarData(8) = AddList(ix).StarClass
                            StarData(9) = AddList(ix).Faction
                            StarData(10) = AddList(ix).FactionState
                            StarData(11) = AddList(ix).Government
                            StarData(12) = AddList(ix).Security
                            StarData(13) = AddList(ix).Economy
                            StarData(14) = AddList(ix).Allegiance
                            StarData(15) = CStr(AddList(ix).Population)
                            StarData(16) = AddList(ix).LastUpdate
                            StarData(17) = AddList(ix).PowerID
                            StarData(18) = AddList(ix).AddressID
                            StarData(19) = AddList(ix).Visits

                            Call StarData_Check()
                            ' The database is written first, then the checked buffer is mirrored
                            ' into Ar_DBStars and the display.
                            Call DB_StarSystems_AddEntry()
                            For fx = 1 To UBound(StarData)
                                Ar_DBStars(AzDBStars, fx) = StarData(fx)
                            Next
                            Call Stars_AddEntry(AzDBStars)


                        Next

                    End If

                    Status_Stars = 1

                Else

                    ' Do repair/healing

                    For ix = 1 To AzDBStars

                        ' Placeholders are added only while DNo is below the row's ID, so a
                        ' duplicate or descending ID adds none. ItemPosition counts the placeholders already
                        ' added, so DNo is the next missing ID. Example: IDs 1, 2, 5, 6 get
                        ' placeholders 3 and 4 at ix = 3; at ix = 4, DNo = 4 + 2 = 6 matches and
                        ' nothing is added.
                        If Ar_DBStars(ix, 1) <> ix Then
                            DNo = ix + ItemPosition
                            Do While DNo < Ar_DBStars(ix, 1)
                                ' The placeholder name "#EMPTY" is the one the migration
                                ' comparison skips. Placeholders are written only to the database,
                                ' and the reload at the end brings them into Ar_DBStars.
                                StarData(1) = DNo
                                StarData(2) = "#EMPTY"
                                StarData(3) = 0
                                StarData(4) = 0
                                StarData(5) = 0
                                StarData(6) = 0
                                StarData(7) = ""
                                StarData(8) = 0
                                StarData(9) = ""
                                StarData(10) = ""
                                StarData(11) = ""
                                StarData(12) = ""
                                StarData(13) = ""
                                StarData(14) = ""
                                StarData(15) = ""
                                StarData(16) = 0
                                StarData(17) = 0
                                StarData(18) = 0
                                StarData(19) = 0

                                Call StarData_Check()
                                Call DB_StarSystems_AddEntry()
                                DNo = DNo + 1
                                ItemPosition = ItemPosition + 1
                                Status_Stars = 1
                            Loop
                        End If

                    Next

                End If

                ' The status after the repair comes from the illegal-entry pass, replacing any
                ' value set above.
                Status_Stars = Repair_Stars_IllegalEntries()

            End If

            Call Verify_Stars()

            ' The status is checked again after Verify_Stars. A status of 0 shows the dialog, but
            ' only -1 leads to the copy.
            If Status_Stars < 1 Then
                DResult = MsgBox("DATABASE NOT REPAIRABLE!" & vbCrLf & vbCrLf & "Do you want to replace it with the default one?", vbYesNo, "DATABASE ERROR")
                If DResult = vbYes Then
                    If Status_Stars = -1 Then
                        System.IO.File.Copy(AppPath & "\TDM\VELRELIN_Stars.tdm", AppPath & "\DB\VELRELIN_Stars.db", True)
                        Status_Stars = 1
                    End If
                End If
            End If

        Catch ex As Exception
            DResult = MsgBox("DATABASE NOT REPAIRABLE!" & vbCrLf & vbCrLf & "Do you want to replace it with the default one?", vbYesNo, "DATABASE ERROR")
            If DResult = vbYes Then
                ' Here the default file is copied on Yes whatever the status was.
                System.IO.File.Copy(AppPath & "\TDM\VELRELIN_Stars.tdm", AppPath & "\DB\VELRELIN_Stars.db", True)
                Status_Stars = 1
            End If

        End Try

        If Status_Stars > 0 Then

            ' Reloads from disk so Ar_DBStars matches the repaired or replaced file, including
            ' placeholders and appended rows.
            Call DB_StarSystems_IMPORT()

        End If

        If Status_Stars = 2 Then
            ' A verified star database is deselected, the same as in Verify_Explorations.
            Selected_Stars = False
        End If

        DB_indicator.Visible = False
        ENT_Stars.ForeColor = VELRELIN_Color
        TXT_Stars.ForeColor = VELRELIN_Color
        TXT_StarsFile.ForeColor = VELRELIN_Color
        Application.DoEvents()
        Me.Refresh()

    End Sub


#End Region


End Class
