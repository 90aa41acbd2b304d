' Imports a route file into the cartography panel's flight plan, exports that plan again, and
' creates or updates an exploration from it. Import reads every line of the file, resolves each
' system name to a star ID (asking Check_EDSM_System and Read_EDSM_Coordinates when the name is
' unknown) and fills the shared TMP_FlightPlan list. It also builds a buffer of rows that is
' stored in the database under the route name. Export writes TMP_FlightPlan out as "name,system"
' lines, which the import reads back. Create and update both expect TMP_FlightPlan to be filled
' already: they copy it into the shared ExploreData array, write it through the DB routines and
' then start EXV.
Imports System.IO

Partial Public Class Panel_Cartography
    Inherits Form

    Private Sub BTN_Import_Click(sender As Object, e As EventArgs) Handles BTN_Import.Click
        Play_Click()

        Dim IMF As New OpenFileDialog With {
                            .InitialDirectory = AppPath & "\ROUTES\",
                            .Filter = "Route Plotter File (*.csv)|*.csv|VELRELIN Flight Plan File|*.exp",
                            .Title = "Select a Neutron Highway Route Plotter or VELRELIN Flight Plan file"
                        }
        Dim ReadFlightPlan As String = ""
        Dim ImportFrom As String

        IMF.ShowDialog()

        ' An empty FileName means the dialog was cancelled, and the handler then does nothing.
        If Not (IMF.FileName = "") Then
            ImportFrom = IMF.FileName

            Dim isCSV As Boolean = False
            Dim StartLine As Integer = 1
            If IMF.FileName.Contains(".csv") Then
                isCSV = True
                StartLine = 2
                ' A name the user typed, anything other than the CL_ExplorationName placeholder,
                ' takes priority. Otherwise the name comes from the file name.
                If Not (Value_ExplorationName.Text = CL_ExplorationName) Then
                    ReadFlightPlan = Value_ExplorationName.Text
                Else
                    ' Example: for "neutron-sol-colonia-123.csv" the prefix is removed to give
                    ' "sol-colonia-123.csv". IDX1=4, and the rest "colonia-123.csv" gives IDX2=8,
                    ' so Left takes 4+8-1=11 characters, which is "SOL-COLONIA". With no dash the
                    ' length is Max(-1,0)=0, giving an empty name; with one dash the text before
                    ' it is used.
                    Dim TMP_ExploreName As String = Replace(Replace(IMF.SafeFileName, "riches-", ""), "neutron-", "")
                    Dim IDX1 As Integer = InStr(TMP_ExploreName, "-", CompareMethod.Text)
                    Dim IDX2 As Integer = InStr(Microsoft.VisualBasic.Right(TMP_ExploreName, Len(TMP_ExploreName) - IDX1), "-", CompareMethod.Text)
                    ReadFlightPlan = UCase(Microsoft.VisualBasic.Left(TMP_ExploreName, Math.Max(IDX1 + IDX2 - 1, 0)))
                End If
            End If


            TB_ExploreData.Visible = False

            ' Lines are stored from index 1 and index 0 stays unused, so at most 1,000,000 lines
            ' fit.
            Dim Ar_TMP(1000000), Ar_Buffer As Object
            Dim Ar_CL_Expl As New List(Of String)
            Dim Ar_CL_Dist As New List(Of Decimal)
            Dim Ar_CL_RJumps As New List(Of Decimal)
            Dim StarAmount, OldID As Integer
            Dim HasUnMapped As Boolean = False

            Wait_For_EDSM.Location = BTN_Import.Location
            Wait_For_EDSM.BringToFront()
            Wait_For_EDSM.Visible = True
            ProgressBar1.Visible = True

            StarAmount = 0
            ' If the file is missing, StarAmount stays 0. The loop below then never runs and the
            ' empty-plan exit is taken.
            If IO.File.Exists(ImportFrom) Then
                ' FileShare.ReadWrite lets the file be read while another process still has it
                ' open for writing.
                Dim objReader = New StreamReader(New FileStream(ImportFrom, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                Do While objReader.Peek() <> -1
                    StarAmount += 1
                    Ar_TMP(StarAmount) = objReader.ReadLine()
                Loop
            End If

            ' Only the first line is checked. A header containing "Body Name" means each row also
            ' carries body columns 1 to 6, which are kept in buffer columns 3 to 8.
            If Ar_TMP(1) IsNot Nothing AndAlso Ar_TMP(1).ToString.Contains("Body Name") Then
                HasUnMapped = True
            End If

            ' Buffer rows run 0 to StarAmount-1, and columns 1 to 8 are used: 1 is the route name,
            ' 2 the system, 3 to 8 the body data. After the ReDim, UBound(Ar_TMP) equals
            ' StarAmount, which is used below to give the count of remaining lines.
            Ar_Buffer = New Object(StarAmount - 1, 8) {}
            ReDim Preserve Ar_TMP(StarAmount)
            TMP_FlightPlan = New List(Of Integer)
            Dim BufferID As Integer = 0
            For X As Integer = StartLine To StarAmount
                Application.DoEvents()

                ' X/StarAmount is a Double, so the percentage is rounded when it is assigned.
                ProgressBar1.Value = X / StarAmount * 100
                Dim SplitLine As String = Ar_TMP(X).ToString

                Dim saCSV = SplitLine.Split(","c)

                Dim SysName, NoDuplicate As String
                Dim StarID As Integer
                Dim BufferFileRouteDuplication As Boolean = False
                ' In an .exp file the first column of every line overwrites ReadFlightPlan, so the
                ' name on the last line wins. A single-column line holds only a system name.
                If isCSV Then
                    SysName = Replace(UCase(saCSV(0)), Chr(34), "")

                Else
                    If saCSV.Length > 1 Then
                        ReadFlightPlan = saCSV(0)
                        SysName = UCase(saCSV(1))
                    Else
                        SysName = UCase(saCSV(0))
                    End If
                End If


                StarID = Stars_FindID(SysName, 0)

                ' Consecutive rows for the same system, one per body, merge into one buffer row.
                ' BufferID steps back so the same row is written again, and the body fields are
                ' joined with ";". For example, rows "A,b1,…" and "A,b2,…" give column 3 =
                ' "B1;B2".
                If BufferID > 0 AndAlso SysName = Ar_Buffer(BufferID - 1, 2) Then
                    BufferID -= 1
                    BufferFileRouteDuplication = True
                End If

                Ar_Buffer(BufferID, 1) = ReadFlightPlan
                Ar_Buffer(BufferID, 2) = SysName

                If HasUnMapped Then
                    If IsNothing(Ar_Buffer(BufferID, 3)) Then
                        Ar_Buffer(BufferID, 3) = Replace(UCase(saCSV(1)), Chr(34), "")
                        Ar_Buffer(BufferID, 4) = Replace(UCase(saCSV(2)), Chr(34), "")
                        Ar_Buffer(BufferID, 5) = Replace(UCase(saCSV(3)), Chr(34), "")
                        Ar_Buffer(BufferID, 6) = Replace(UCase(saCSV(4)), Chr(34), "")
                        Ar_Buffer(BufferID, 7) = Replace(UCase(saCSV(5)), Chr(34), "")
                        Ar_Buffer(BufferID, 8) = Replace(UCase(saCSV(6)), Chr(34), "")
                    Else
                        Ar_Buffer(BufferID, 3) &= ";" & Replace(UCase(saCSV(1)), Chr(34), "")
                        Ar_Buffer(BufferID, 4) &= ";" & Replace(UCase(saCSV(2)), Chr(34), "")
                        Ar_Buffer(BufferID, 5) &= ";" & Replace(UCase(saCSV(3)), Chr(34), "")
                        Ar_Buffer(BufferID, 6) &= ";" & Replace(UCase(saCSV(4)), Chr(34), "")
                        Ar_Buffer(BufferID, 7) &= ";" & Replace(UCase(saCSV(5)), Chr(34), "")
                        Ar_Buffer(BufferID, 8) &= ";" & Replace(UCase(saCSV(6)), Chr(34), "")
                    End If


                Else
                    Ar_Buffer(BufferID, 3) = ""
                    Ar_Buffer(BufferID, 4) = ""
                    Ar_Buffer(BufferID, 5) = ""
                    Ar_Buffer(BufferID, 6) = ""
                    Ar_Buffer(BufferID, 7) = ""
                    Ar_Buffer(BufferID, 8) = ""
                End If

                ' When the loop ends, BufferID is the number of merged rows, and that number is
                ' passed to DB_ExplorationFlightPlan_AddEntries.
                BufferID += 1

                ' A system that is still unknown after fetching aborts the whole import. Nothing
                ' is stored, but TMP_FlightPlan keeps the systems added so far. If
                ' Check_EDSM_System is False, the system is left out of the flight plan but stays
                ' in the buffer.
                If StarID = 0 AndAlso Check_EDSM_System(SysName) Then
                    Read_EDSM_Coordinates(SysName, UBound(Ar_TMP) - X)
                    StarID = Stars_FindID(SysName, 0)
                    If StarID = 0 Then
                        Wait_For_EDSM.Visible = False
                        ProgressBar1.Visible = False
                        Check_ExplorationName()
                        Check_Exploration()
                        Check_NFPlotter()
                        Exit Sub
                    End If
                End If

                ' A merged duplicate is added to the plan only once. The scrollbar appears from 12
                ' entries on, with Maximum = Count-11; for example, 15 systems give 4, while 11
                ' systems give 9 < 10 and the bar stays hidden.
                If StarID <> 0 And Not BufferFileRouteDuplication Then
                    TMP_FlightPlan.Add(StarID)
                    If TMP_FlightPlan.Count - 2 < 10 Then
                        SB_Waypoints.Maximum = 0
                        SB_Waypoints.Visible = False
                    Else
                        SB_Waypoints.Maximum = TMP_FlightPlan.Count - 11
                        SB_Waypoints.Visible = True
                    End If
                    Show_FlightPlan()
                End If
            Next

            ' The export button is shown only when Check_ExplorationName returns False and the
            ' plan has more than 2 systems.
            If Not (ReadFlightPlan = "") Then
                Value_ExplorationName.Text = ReadFlightPlan
                If Not Check_ExplorationName() Then
                    Value_ExplorationName.ForeColor = Color.LimeGreen
                    If TMP_FlightPlan.Count > 2 Then
                        BTN_Export.Visible = True
                    End If
                End If
            Else
                Value_ExplorationName.Text = CL_ExplorationName
                Value_ExplorationName.ForeColor = Color.White
            End If

            If TMP_FlightPlan.Count = 0 Then
                Wait_For_EDSM.Visible = False
                ProgressBar1.Visible = False
                Check_ExplorationName()
                Check_Exploration()
                Check_NFPlotter()
                Exit Sub
            End If

            ' The first and last resolved systems become the start and end. Column 2 of Ar_DBStars
            ' holds the system name.
            Value_StartSystem.Text = Ar_DBStars(TMP_FlightPlan(0), 2)
            Check_StartSystem()
            BTN_MoveStartSystemToFlightPlan_WD3.Text = "w"

            Value_EndSystem.Text = Ar_DBStars(TMP_FlightPlan(TMP_FlightPlan.Count - 1), 2)
            Check_EndSystem()
            BTN_MoveEndSystemToFlightPlan_WD3.Text = "w"

            ' If the route name already exists, its old entries are deleted first, so a re-import
            ' replaces the route instead of adding to it. The list box is then rebuilt from the
            ' database.
            If Not (ReadFlightPlan = "") Then
                Dim RouteNames As List(Of String) = Get_PreDefRouteNames()
                For Y As Integer = 0 To RouteNames.Count - 1
                    If ReadFlightPlan = RouteNames(Y) Then
                        DB_ExplorationFlightPlan_DelEntries(ReadFlightPlan)
                        Exit For
                    End If
                Next
                DB_ExplorationFlightPlan_AddEntries(Ar_Buffer, BufferID)
                RouteNames = Get_PreDefRouteNames()
                If IsNothing(RouteNames) Then Exit Sub
                LB_Routes.Items.Clear()
                LB_Routes.Items.AddRange(RouteNames.ToArray)
            End If

            Check_ExplorationName()
            Check_Exploration()
            Check_NFPlotter()
            Wait_For_EDSM.Visible = False
            ProgressBar1.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Writes one "name,system" line per plan entry, which is the format the import's .exp branch
    ''' parses. False makes the writer overwrite any existing file.
    ''' </summary>
    Private Sub BTN_Export_Click(sender As Object, e As EventArgs) Handles BTN_Export.Click
        Dim IMF As New SaveFileDialog
        Dim ExportTo, ExplName As String
        Dim ExportRouteList As Bitmap
        ExplName = ""
        Play_Click()
        IMF.InitialDirectory = AppPath & "\ROUTES\"
        IMF.Filter = "VELRELIN Flight Plan File|*.exp"
        IMF.Title = "Export a VELRELIN Flight Plan"
        IMF.ShowDialog()
        If Not (IMF.FileName = "") Then
            ExportTo = IMF.FileName
            ExplName = Value_ExplorationName.Text
            'write file
            Wait_For_EDSM.Location = BTN_Export.Location
            Wait_For_EDSM.BringToFront()
            Wait_For_EDSM.Visible = True
            Application.DoEvents()
            Using writer As StreamWriter = New StreamWriter(ExportTo, False)

                For X As Integer = 0 To TMP_FlightPlan.Count - 1
                    Application.DoEvents()
                    writer.WriteLine(ExplName & "," & Ar_DBStars(TMP_FlightPlan(X), 2))
                Next
            End Using

            'done
            Wait_For_EDSM.Visible = False
            ' The checkmark stays for one second. Sleep blocks the UI thread for that time.
            ExportRouteList = My.Resources.Checkmark
            BTN_Export.Image = New Bitmap(ExportRouteList)
            Application.DoEvents()
            Threading.Thread.Sleep(1000)
            ExportRouteList = My.Resources.Export
            BTN_Export.Image = New Bitmap(ExportRouteList)
        End If

    End Sub

    Private Sub BTN_CreateExploration_Click(sender As Object, e As EventArgs) Handles BTN_CreateExploration.Click
        ' Ignored while an import is running or while the button is greyed out.
        If ProgressBar1.Visible Or Wait_For_EDSM.Visible Then Exit Sub
        If BTN_CreateExploration.ForeColor = Color.DarkGray Then Exit Sub
        Dim tmpDate As DateTime = DateTime.UtcNow.AddYears(1286)
        Dim TT As String = DateTime.UtcNow().ToString("HH:mm:ss")
        Dim DB_UnixTime As Long = CLng(Fix(tmpDate.ToOADate))

        ' The shared ExploreData array is filled before DB_Exploration_AddEntry, which takes no
        ' arguments. Reading TMP_FlightPlan(0) requires at least one system in the plan.
        ExploreData(1) = Value_ExplorationName.Text
        ExploreData(2) = TMP_FlightPlan(0)
        ExploreData(3) = Ar_DBStars(TMP_FlightPlan(0), 2)
        ExploreData(4) = 0 'unix time
        ExploreData(5) = 0 'km left
        ExploreData(6) = "" 'time left
        ExploreData(7) = 0 'ls jumped
        ExploreData(8) = 0 'Bodies
        ExploreData(9) = 0 'Mapping Value
        ExploreData(10) = 0 'Cartography
        ExploreData(11) = 0 'Covas
        ExploreData(12) = 0 'actual mapping value
        ExploreData(13) = "" 'used ship names
        ExploreData(14) = "" 'used ship ids
        ExploreData(15) = CurrentShip.ShipID
        Dim SysIDs As String = ""
        ' The star IDs are joined with commas; for example, [5,9,12] gives "5,9,12".
        For X As Integer = 0 To TMP_FlightPlan.Count - 1
            If X = 0 Then
                SysIDs = TMP_FlightPlan(0)
            Else
                SysIDs &= "," & TMP_FlightPlan(X)
            End If
        Next
        ExploreData(16) = SysIDs
        ' Index 17 is the next waypoint index. It starts at 1 when the ship is already at the
        ' start system, and at 0 otherwise.
        If Current.StarID = ExploreData(2) Then
            ExploreData(17) = 1
        Else
            ExploreData(17) = 0
        End If
        ExploreData(18) = ""
        DB_Exploration_AddEntry()
        Panel_ExplorationCreate.Visible = False
        WaitForCalc.Visible = True
        EXV.Start()

    End Sub

    Private Sub BTN_UpdateExploration_Click(sender As Object, e As EventArgs) Handles BTN_UpdateExploration.Click
        If ProgressBar1.Visible Or Wait_For_EDSM.Visible Then Exit Sub

        Dim CL_Expl As Object = Nothing
        Dim SL_BoxCriterium As Boolean = False
        ' A level-2 node stands for an entry below an exploration, so its parent's text names the
        ' exploration.
        If ExplorationView.Nodes.Count > 0 And Not (BTN_CreateExploration.Visible = True) Then
            If ExplorationView.SelectedNode.Level = 2 Then
                CL_Expl = Get_ExplorationData(ExplorationView.SelectedNode.Parent.Text)
            Else
                CL_Expl = Get_ExplorationData(ExplorationView.SelectedNode.Text)
            End If
        End If
        Dim SysIDs As String = ""
        For X As Integer = 0 To TMP_FlightPlan.Count - 1
            If X = 0 Then
                SysIDs = TMP_FlightPlan(0)
            Else
                SysIDs &= "," & TMP_FlightPlan(X)
            End If
        Next

        ' The old name is kept because the name box may hold a new name that is written below.
        OldExplName = CL_Expl(1, 1) 'store old name to solve problems when flightplan changed

        If ShipDestination.Filter.Explorations Then
            ShipDestination.Mode.Exploration = True
            ShipDestination.Clear_Destination()
            ' Example with 5 systems: an index below 4 targets that waypoint and copies its name
            ' to the clipboard. Being at the last system, or an index above 4, completes the
            ' exploration. Otherwise the destination is TMP_FlightPlan(4).
            If ExploreData(17) < TMP_FlightPlan.Count - 1 Then
                ShipDestination.Destination.StarID = TMP_FlightPlan(ExploreData(17))
                Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Cartography > Update 1 Exploration BTN")
                DES_Data_Update()
                SendDestinationToFile()
            ElseIf (Current.StarID = (TMP_FlightPlan(TMP_FlightPlan.Count - 1))) Or ExploreData(17) > (TMP_FlightPlan.Count - 1) Then
                ' For completion, ExploreData is reloaded from the last row of CL_Expl and index
                ' 17 is set to -1 before the entry is stored. If this was the player's active
                ' exploration, the ship returns to trade mode and the player data is saved.
                For X As Integer = 1 To UBound(CL_Expl, 2)
                    ExploreData(X) = CL_Expl(UBound(CL_Expl, 1), X)
                Next
                ExploreData(17) = -1
                DB_Exploration_ModEntry()
                If Player.ExplorationName = ExploreData(1) Then
                    ShipDestination.Mode.Trade = True
                    Player.ExplorationActive = False
                    Player.ExplorationName = ""
                    ShipDestination.Set_Destination_Trade()
                    Save_Player_Data()
                End If
                If EveRep.Flight Then
                    Panel_EventReporter.EventBar(CheckLang("EXPLORATION COMPLETE"), 3, 0, 1000)
                End If
            Else
                ShipDestination.Destination.StarID = TMP_FlightPlan(ExploreData(17))
                Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Cartography > Update 2 Exploration BTN")
                DES_Data_Update()
                SendDestinationToFile()
            End If
        End If

        ' The name and system list are written in every case, whether or not the destination
        ' filter is on.
        ExploreData(1) = Value_ExplorationName.Text
        ExploreData(16) = SysIDs
        DB_ExplorationUpdate_ModEntry()

        ' Ar_Exploration is reloaded only after the database write, so it reflects the updated
        ' entry.
        If ExplorationView.Nodes.Count > 0 And Not (BTN_CreateExploration.Visible = True) Then
            If ExplorationView.SelectedNode.Level = 2 Then
                Ar_Exploration = Get_ExplorationData(ExplorationView.SelectedNode.Parent.Text)
            Else
                Ar_Exploration = Get_ExplorationData(ExplorationView.SelectedNode.Text)
            End If

        End If
        BTN_UpdateExploration.ForeColor = Color.DarkGray
        Panel_ExplorationCreate.Visible = False
        WaitForCalc.Visible = True
        EXV.Start()
    End Sub

End Class
