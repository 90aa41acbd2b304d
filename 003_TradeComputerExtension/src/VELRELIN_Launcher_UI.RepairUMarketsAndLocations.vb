' Repairs two of the launcher's SQLite databases, the user markets and the locations store, while
' showing progress on the form. Each routine first reads its database into memory with
' SQLite_Import. It then either fixes rows in place or, when the file cannot be read or fixed,
' asks the user whether to overwrite it with the default copy from the TDM folder. Progress is
' shown by moving DB_indicator next to the database's checkbox, setting the status label's text
' and colour, and calling Application.DoEvents so the form repaints and Transfer_Halted can change
' during the long loops. Results are left in the shared Status_UMarkets and Status_Locations
' fields, and a status of 2 clears the matching selection flag at the end.
Imports System.IO

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Imports the Markets_UR table, then runs Repair_UMarkets_IllegalEntries. An import return
    ''' code of -1, a repair result below 1, or any exception all lead to the same
    ''' replace-with-default prompt. After a replacement, every registered market in Ar_DBRegMarkets
    ''' is passed in turn to DB_URegMarkets_DelEntry_Transfer.
    ''' </summary>
    Sub Repair_UMarkets()

        ' AzCount first holds the MsgBox answer and is then reused as the loop counter, so the
        ' answer is overwritten once the loop starts.
        Dim AzCount As Integer

        DB_indicator.Location = CHK_UMarkets.Location
        DB_indicator.Visible = True

        STA_UMarkets.Text = "READING"
        STA_UMarkets.ForeColor = Color.White
        TXT_UMarkets.ForeColor = Color.White
        TXT_UMarketsFile.ForeColor = Color.White
        ENT_UMarkets.ForeColor = Color.White
        ' DoEvents lets the new label text paint before the import blocks the UI thread.
        Application.DoEvents()

        Try
            SQLite_Import(AppPath & "\DB\VELRELIN_UMarkets.db", "Markets_UR")

            ' RetCode is a shared field set by SQLite_Import; -1 is taken as a file that cannot be
            ' read at all, so no repair is tried.
            If RetCode = -1 Then
                AzCount = MsgBox("DATABASE NOT REPAIRABLE!" & vbCrLf & vbCrLf & "Do you want to replace it with the default one?", MsgBoxStyle.YesNo, "DATABASE ERROR")
                If AzCount = vbYes Then
                    ' Overwrite is True, so the damaged file is replaced in place by the default
                    ' copy.
                    File.Copy(AppPath & "\TDM\VELRELIN_UMarkets.tdm", AppPath & "\DB\VELRELIN_UMarkets.db", True)
                    Status_UMarkets = 1
                    STA_UMarkets.Text = "PROCESSING"
                    STA_UMarkets.ForeColor = Color.White
                    ' The transfer call takes no arguments, so fields 2 and 4 of each registered
                    ' market are staged in the shared MarketData array first; with AzDBRegMarkets
                    ' at 0 the loop does not run.
                    For AzCount = 1 To AzDBRegMarkets
                        Application.DoEvents()
                        ' A halt set while DoEvents runs returns at once, which also skips the
                        ' closing steps, so the indicator stays visible and the labels stay white.
                        If Transfer_Halted = True Then Exit Sub
                        MarketData(2) = Ar_DBRegMarkets(AzCount, 2)
                        MarketData(4) = Ar_DBRegMarkets(AzCount, 4)
                        DB_URegMarkets_DelEntry_Transfer()
                    Next
                End If
            Else

                STA_UMarkets.Text = "REPAIRING"
                STA_UMarkets.ForeColor = Color.Yellow
                Application.DoEvents()

                ' The repair routine's return value becomes the status; anything below 1 is taken
                ' as a failed repair.
                Status_UMarkets = Repair_UMarkets_IllegalEntries()

                If Status_UMarkets < 1 Then
                    AzCount = MsgBox("DATABASE NOT REPAIRABLE!" & vbCrLf & vbCrLf & "Do you want to replace it with the default one?", MsgBoxStyle.YesNo, "DATABASE ERROR")
                    If AzCount = vbYes Then
                        File.Copy(AppPath & "\TDM\VELRELIN_UMarkets.tdm", AppPath & "\DB\VELRELIN_UMarkets.db", True)
                        Status_UMarkets = 1
                        STA_UMarkets.Text = "PROCESSING"
                        STA_UMarkets.ForeColor = Color.White
                        For AzCount = 1 To AzDBRegMarkets
                            Application.DoEvents()
                            If Transfer_Halted = True Then Exit Sub
                            MarketData(2) = Ar_DBRegMarkets(AzCount, 2)
                            MarketData(4) = Ar_DBRegMarkets(AzCount, 4)
                            DB_URegMarkets_DelEntry_Transfer()
                        Next
                    End If
                End If
            End If

        Catch ex As Exception

            ' Any exception from the import, the repair or the transfer loop ends up here and
            ' offers the same replacement.
            AzCount = MsgBox("DATABASE NOT REPAIRABLE!" & vbCrLf & vbCrLf & "Do you want to replace it with the default one?", MsgBoxStyle.YesNo, "DATABASE ERROR")
            If AzCount = vbYes Then
                File.Copy(AppPath & "\TDM\VELRELIN_UMarkets.tdm", AppPath & "\DB\VELRELIN_UMarkets.db", True)
                Status_UMarkets = 1
                STA_UMarkets.Text = "PROCESSING"
                STA_UMarkets.ForeColor = Color.White
                For AzCount = 1 To AzDBRegMarkets
                    Application.DoEvents()
                    If Transfer_Halted = True Then Exit Sub
                    MarketData(2) = Ar_DBRegMarkets(AzCount, 2)
                    MarketData(4) = Ar_DBRegMarkets(AzCount, 4)
                    DB_URegMarkets_DelEntry_Transfer()
                Next
            End If
        End Try

        DB_indicator.Visible = False
        ' A final status of 2 deselects the markets database; any other value leaves the selection
        ' as it was.
        If Status_UMarkets = 2 Then Selected_UMarkets = False
        ENT_UMarkets.ForeColor = VELRELIN_Color
        TXT_UMarkets.ForeColor = VELRELIN_Color
        TXT_UMarketsFile.ForeColor = VELRELIN_Color
        Application.DoEvents()
        Refresh()

    End Sub
    ''' <summary>
    ''' Imports the Store table and checks every row. IDs must run from 1 to AzStore, no column from
    ''' 2 to 15 may be null, column 4 must index a star in Ar_DBStars whose name matches column 6,
    ''' and columns 11 to 13 must be non-Double values within range. A row that fails is rewritten
    ''' through DB_Locations_ModEntry and Status_Locations is set to 1, which makes the table be
    ''' imported again at the end.
    ''' </summary>
    Sub Repair_Locations()

        Dim AzCount As Integer
        Dim AzCount_Sub As Integer

        DB_indicator.Location = CHK_Locations.Location
        DB_indicator.Visible = True

        STA_Locations.Text = "READING"
        STA_Locations.ForeColor = Color.White
        TXT_Locations.ForeColor = Color.White
        TXT_LocationsFile.ForeColor = Color.White
        ENT_Locations.ForeColor = Color.White
        Application.DoEvents()

        Try
            SQLite_Import(AppPath & "\DB\VELRELIN_Locations.db", "Store")

            If RetCode = -1 Then
                AzCount = MsgBox("DATABASE NOT REPAIRABLE!" & vbCrLf & vbCrLf & "Do you want to replace it with the default one?", MsgBoxStyle.YesNo, "DATABASE ERROR")
                If AzCount = vbYes Then
                    ' Unlike the markets repair, a replaced locations file gets no follow-up
                    ' transfer; the re-import at the end reloads it.
                    File.Copy(AppPath & "\TDM\VELRELIN_Locations.tdm", AppPath & "\DB\VELRELIN_Locations.db", True)
                    Status_Locations = 1
                End If
            Else

                STA_Locations.Text = "REPAIRING"
                STA_Locations.ForeColor = Color.Yellow
                Application.DoEvents()

                ' Only the last row's ID is compared to the row count. For five rows with IDs 1,
                ' 2, 4, 5, 7 the last ID is 7, not 5, so the whole table is deleted and written
                ' back in array order with IDs 1 to 5.
                If Ar_DBStore(AzStore, 1) <> AzStore Then
                    DB_Locations_DelEntries()
                    For AzCount = 1 To AzStore
                        Application.DoEvents()
                        Ar_DBStore(AzCount, 1) = AzCount
                        AddData_LocationData(AzCount)
                        DB_Locations_AddEntry()
                    Next
                    Status_Locations = 1
                    ' Re-importing refreshes Ar_DBStore so the checks below see the renumbered
                    ' table.
                    SQLite_Import(AppPath & "\DB\VELRELIN_Locations.db", "Store")
                End If

                For AzCount = 1 To AzStore
                    ' The running row number is shown with group separators, so 12345 appears as
                    ' 12,345 in a culture that uses commas.
                    ENT_Locations.Text = Format(AzCount, "###,###,###,##0")
                    Application.DoEvents()
                    ' LocationData(1) keeps this row's ID for every DB_Locations_ModEntry call in
                    ' this iteration, because the blanking steps reset only slots 2 to 15.
                    LocationData(1) = Ar_DBStore(AzCount, 1)
                    If Transfer_Halted = True Then Exit Sub
                    For AzCount_Sub = 2 To 15
                        Application.DoEvents()
                        ' The first null column blanks the whole row: numeric slots become 0, text
                        ' slots become empty, and slot 8 gets the #EMPTY marker. Exit For then
                        ' skips the remaining columns.
                        If IsDBNull(Ar_DBStore(AzCount, AzCount_Sub)) Then
                            LocationData(2) = 0
                            LocationData(3) = 0
                            LocationData(4) = 0
                            LocationData(5) = 0
                            LocationData(6) = ""
                            LocationData(7) = 0
                            LocationData(8) = "#EMPTY"
                            LocationData(9) = ""
                            LocationData(10) = 0
                            LocationData(11) = 0
                            LocationData(12) = 0
                            LocationData(13) = 0
                            LocationData(14) = ""
                            LocationData(15) = 0
                            Ar_DBStore(AzCount, 3) = 0
                            For AzCount_Col As Integer = 2 To 15
                                ' Copying into Ar_DBStore keeps the in-memory row equal to what is
                                ' written, so the star checks below see the blanked values.
                                Ar_DBStore(AzCount, AzCount_Col) = LocationData(AzCount_Col)
                            Next
                            DB_Locations_ModEntry()
                            Status_Locations = 1
                            Exit For
                        End If
                    Next
                    ' A column 4 value above AzDBStars cannot index Ar_DBStars, so such rows go to
                    ' the final Else and are blanked.
                    If Ar_DBStore(AzCount, 4) <= AzDBStars Then
                        ' Nothing changes when column 6 already equals the name in column 2 of the
                        ' star that column 4 points to.
                        If Ar_DBStore(AzCount, 6) <> Ar_DBStars(Ar_DBStore(AzCount, 4), 2) Then
                            If Ar_DBStore(AzCount, 4) = 0 Or Ar_DBStore(AzCount, 6) = "#EMPTY" Then
                                LocationData(2) = 0
                                LocationData(3) = 0
                                LocationData(4) = 0
                                LocationData(5) = 0
                                LocationData(6) = ""
                                LocationData(7) = 0
                                LocationData(8) = "#EMPTY"
                                LocationData(9) = ""
                                LocationData(10) = 0
                                LocationData(11) = 0
                                LocationData(12) = 0
                                LocationData(13) = 0
                                LocationData(14) = ""
                                LocationData(15) = 0
                                DB_Locations_ModEntry()
                                Status_Locations = 1
                            Else
                                Dim AzCount_Location As Integer
                                ' A Stars_FindID result of 0 is treated as not found, and the row
                                ' is blanked.
                                AzCount_Location = Stars_FindID(Ar_DBStore(AzCount, 6), 0)
                                If AzCount_Location = 0 Then
                                    LocationData(2) = 0
                                    LocationData(3) = 0
                                    LocationData(4) = 0
                                    LocationData(5) = 0
                                    LocationData(6) = ""
                                    LocationData(7) = 0
                                    LocationData(8) = "#EMPTY"
                                    LocationData(9) = ""
                                    LocationData(10) = 0
                                    LocationData(11) = 0
                                    LocationData(12) = 0
                                    LocationData(13) = 0
                                    LocationData(14) = ""
                                    LocationData(15) = 0
                                    DB_Locations_ModEntry()
                                    Status_Locations = 1
                                Else
                                    ' When the lookup returns the same index, the index is kept
                                    ' and column 6 takes the star table's name. Otherwise the name
                                    ' is kept and column 4 moves to the found index; for example,
                                    ' column 4 = 3 with a name found at index 8 becomes column 4 =
                                    ' 8.
                                    If AzCount_Location = Ar_DBStore(AzCount, 4) Then
                                        Ar_DBStore(AzCount, 6) = Ar_DBStars(Ar_DBStore(AzCount, 4), 2)
                                        For AzCount_Sub = 1 To 15
                                            ' All 15 slots of the corrected Ar_DBStore row are
                                            ' copied into LocationData before writing.
                                            LocationData(AzCount_Sub) = Ar_DBStore(AzCount, AzCount_Sub)
                                        Next
                                        DB_Locations_ModEntry()
                                        Status_Locations = 1
                                    Else
                                        Ar_DBStore(AzCount, 4) = AzCount_Location
                                        For AzCount_Sub = 1 To 15
                                            LocationData(AzCount_Sub) = Ar_DBStore(AzCount, AzCount_Sub)
                                        Next
                                        DB_Locations_ModEntry()
                                        Status_Locations = 1
                                    End If
                                End If
                            End If
                        End If
                    Else
                        LocationData(2) = 0
                        LocationData(3) = 0
                        LocationData(4) = 0
                        LocationData(5) = 0
                        LocationData(6) = ""
                        LocationData(7) = 0
                        LocationData(8) = "#EMPTY"
                        LocationData(9) = ""
                        LocationData(10) = 0
                        LocationData(11) = 0
                        LocationData(12) = 0
                        LocationData(13) = 0
                        LocationData(14) = ""
                        LocationData(15) = 0
                        DB_Locations_ModEntry()
                        Status_Locations = 1
                    End If
                    ' Columns 11 to 13 are all zeroed if any of them is stored as a Double, if
                    ' column 11 lies outside -90 to 90, or if column 12 lies outside -180 to 180.
                    ' A Double triggers the reset even when in range, as 45.5 in column 11 does,
                    ' while an integer 95 triggers it by range. Or does not short-circuit, so
                    ' every test is evaluated.
                    If Type.GetTypeCode(Ar_DBStore(AzCount, 11).GetType()) = TypeCode.Double Or Ar_DBStore(AzCount, 11) > 90 Or Ar_DBStore(AzCount, 11) < -90 Or Type.GetTypeCode(Ar_DBStore(AzCount, 12).GetType()) = TypeCode.Double Or Ar_DBStore(AzCount, 12) > 180 Or Ar_DBStore(AzCount, 12) < -180 Or Type.GetTypeCode(Ar_DBStore(AzCount, 13).GetType()) = TypeCode.Double Then
                        Ar_DBStore(AzCount, 11) = 0
                        Ar_DBStore(AzCount, 12) = 0
                        Ar_DBStore(AzCount, 13) = 0
                        For AzCount_Sub = 1 To 15
                            LocationData(AzCount_Sub) = Ar_DBStore(AzCount, AzCount_Sub)
                        Next
                        DB_Locations_ModEntry()
                        Status_Locations = 1
                    End If
                Next
                ' A negative Status_Locations after Verify_Locations is the only case in this
                ' branch that offers the default file.
                Verify_Locations()
                If Status_Locations < 0 Then
                    AzCount = MsgBox("DATABASE NOT REPAIRABLE!" & vbCrLf & vbCrLf & "Do you want to replace it with the default one?", MsgBoxStyle.YesNo, "DATABASE ERROR")
                    If AzCount = vbYes Then
                        File.Copy(AppPath & "\TDM\VELRELIN_Locations.tdm", AppPath & "\DB\VELRELIN_Locations.db", True)
                        Status_Locations = 1
                    End If
                End If
            End If

        Catch ex As Exception

            ' Any exception from the import, the renumbering or the row checks ends up here.
            AzCount = MsgBox("DATABASE NOT REPAIRABLE!" & vbCrLf & vbCrLf & "Do you want to replace it with the default one?", MsgBoxStyle.YesNo, "DATABASE ERROR")
            If AzCount = vbYes Then
                File.Copy(AppPath & "\TDM\VELRELIN_Locations.tdm", AppPath & "\DB\VELRELIN_Locations.db", True)
                Status_Locations = 1
            End If
        End Try

        ' Status 1 means rows were rewritten or the file was replaced, so the table is imported
        ' again to bring Ar_DBStore in line with the file.
        If Status_Locations = 1 Then
            SQLite_Import(AppPath & "\DB\VELRELIN_Locations.db", "Store")
        End If

        DB_indicator.Visible = False
        ' A final status of 2 deselects the locations database; any other value leaves the
        ' selection as it was.
        If Status_Locations = 2 Then Selected_Locations = False
        ENT_Locations.ForeColor = VELRELIN_Color
        TXT_Locations.ForeColor = VELRELIN_Color
        TXT_LocationsFile.ForeColor = VELRELIN_Color
        Application.DoEvents()
        Refresh()

    End Sub

End Class
