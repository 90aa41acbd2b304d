Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Diagnostics.Eventing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime
Imports System.Text
Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The replacement WDB VELRELIN_Launcher_TRANSFER_Locations subroutine
    ''' </summary>
    Public Sub Transfer_Locations()

        '   Check for included database
        If IO.File.Exists(TempDir & "\DB\VELRELIN_Locations.db") Then

            '   Activate indicator
            DB_indicator.Location = CHK_Locations.Location
            DB_indicator.Visible = True

            '   Update indicator
            TXT_Locations.ForeColor = Color.White
            TXT_LocationsFile.ForeColor = Color.White
            ENT_Locations.ForeColor = Color.White

            '   Check version, and either copy the file or import and transfer the data
            If RemoteDBVersion < Version_DBLocations Then

                '   Update indicator
                STA_Locations.Text = "READING"
                STA_Locations.ForeColor = Color.White
                ' Lets pending window messages run so the new status text paints before the
                ' blocking read starts.
                Application.DoEvents()

                '   Read the included database
                SQLite_IMP_Import(TempDir & "\DB\VELRELIN_Locations.db", "Store")

                '   If there is no data, skip the transfer
                If AzIMPStore > 0 Then

                    '   Import and transfer the content
                    Transferring_Locations_Database()
                End If

                '   Check to see if there was a user_halted transfer
                If Transfer_Halted = True Then
                    ' Returning here skips the colour reset and indicator hiding at the end, so
                    ' the labels stay white and the indicator stays visible.
                    STA_Locations.Text = "STOPPED"
                    STA_Locations.ForeColor = Color.Red
                    Exit Sub
                End If
            Else

                '   Update indicator
                STA_Locations.Text = "COPYING"
                STA_Locations.ForeColor = Color.White
                Application.DoEvents()

                '   File is current, so just copy it
                IO.File.Copy(TempDir & "\DB\VELRELIN_Locations.db", AppPath & "\TDM\DB\VELRELIN_Locations.db", True)
            End If


            '   Finalize
            STA_Locations.Text = "FINALIZE"
            STA_Locations.ForeColor = Color.White
            Application.DoEvents()

            '   Import the content of the database
            SQLite_Import(AppPath & "\TDM\DB\VELRELIN_Locations.db", "Store")
            ' This pattern groups thousands and always keeps one digit, so 1234567 shows as
            ' 1,234,567 and 0 shows as 0.
            ENT_Locations.Text = Format(AzStore, "###,###,###,##0")

            '   Update indicator
            STA_Locations.Text = "TRANSFERRED"
            STA_Locations.ForeColor = Color.LimeGreen
            Application.DoEvents()
        Else

            '   Update  indicator
            STA_Locations.Text = "FAILED"
            STA_Locations.ForeColor = Color.Red
        End If

        '   Reset color
        ENT_Locations.ForeColor = VELRELIN_Color
        TXT_Locations.ForeColor = VELRELIN_Color
        TXT_LocationsFile.ForeColor = VELRELIN_Color

        '   Deactivate indicator
        DB_indicator.Visible = False
        Application.DoEvents()
        ' Forces an immediate repaint so the hidden indicator and reset colours show before the
        ' next step begins.
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' The replacement WDB VELRELIN_Launcher_TRANSFER_Locations subroutine
    ''' </summary>
    Public Sub Transferring_Locations_Database()

        ' Holds a 2-D Object array sized (AzIMPStore, 15). Row 0 and column 0 are never written,
        ' since every loop starts at 1.
        Dim AR As Object
        Dim j As Integer = 0
        Dim SystemEntry As String

        '   Check for included database
        If IO.File.Exists(TempDir & "\DB\VELRELIN_Locations.db") Then


            '   Update indicator
            STA_Locations.Text = "PROCESSING"
            STA_Locations.ForeColor = Color.White
            ENT_Locations.ForeColor = Color.White
            Application.DoEvents()

            '   If there is no data, skip the transfer
            If AzIMPStore > 0 Then

                '   Create new array with updated content
                AR = New Object(AzIMPStore, 15) {}

                '   Clean up the import data
                If AzIMPStore <> Ar_IMPStore(AzIMPStore, 1) Then

                    '   Fix ID values
                    For i As Integer = 1 To AzIMPStore

                        ' Renumbering runs only when the last row's ID differs from the row count.
                        ' For example, three rows with IDs 2, 5, 9 become 1, 2, 3, while a table
                        ' whose last ID already equals its count keeps any earlier gaps.
                        Ar_IMPStore(i, 1) = i
                    Next

                End If

                '   Check for locations to transfer
                For i As Integer = 1 To AzIMPStore

                    '   Allow for halt
                    If Transfer_Halted = True Then GoTo ExitSub

                    '   Update entry display
                    ENT_Locations.Text = Format(i, "###,###,###,##0")
                    Application.DoEvents()

                    '   Update database id using system name
                    SystemEntry = CStr(Ar_IMPStore(i, 6))
                    ' A colon in the system field marks a combined entry. The name is reset to the
                    ' star name held for the current ID in column 4, and the trailing text moves
                    ' to column 14.
                    If SystemEntry.Contains(":") = True Then
                        Ar_IMPStore(i, 6) = Ar_DBStars(Ar_IMPStore(i, 4), 2)
                        ' Strings.Right drops the colon and the character after it. For "ABC:
                        ' Dock" (length 9, colon at position 4) it keeps 9 - 4 - 1 = 4 characters,
                        ' giving "Dock".
                        Ar_IMPStore(i, 14) = Strings.Right(SystemEntry, Len(SystemEntry) - InStr(SystemEntry, ":") - 1)
                    End If

                    '   Check for system name in database
                    If Ar_IMPStore(i, 4) <= Table_StarSystems.Rows.Count Then '   If the system is more than the current database, then don't bother trying to update the encoding

                        ' When the name stored at this ID no longer matches, the ID is looked up
                        ' again by name. A colon entry always matches here, because its name was
                        ' just copied from the same ID.
                        If Ar_IMPStore(i, 6) <> Ar_DBStars(Ar_IMPStore(i, 4), 2) Then

                            '   Update database id using system name
                            Ar_IMPStore(i, 4) = Stars_FindID(CStr(Ar_IMPStore(i, 6)), 0)

                        End If
                    Else

                        '   Database entry not present
                        Ar_IMPStore(i, 10) = 0  '   Clearing this value will exclude it

                    End If

                    '   If the entry is suspect, exclude it
                    If Ar_IMPStore(i, 10) <> 0 Then

                        ' A zero in column 10 drops the row. j counts only kept rows, so AR is
                        ' packed from row 1 and rows j+1 onward stay Nothing.
                        j += 1

                        '   Regeneration of tandem table
                        AR(j, 1) = j '   Sequence number
                        ' Copies from column 2 up to the source's upper bound into an array whose
                        ' columns end at 15.
                        For k As Long = 2 To UBound(Ar_IMPStore, 2)

                            AR(j, k) = Ar_IMPStore(i, k)

                        Next

                        If IsNothing(AR(j, 15)) Then AR(j, 15) = 0    '   An entry may be nothing if it is from the old format - making a blank variable for import

                    End If
                Next

                '   Update indicator
                STA_Locations.Text = "TRANSFERRING"
                STA_Locations.ForeColor = Color.White
                Application.DoEvents()

                '   Transfer the data to the database
                SQLite_Transfer_DBLocations(AppPath & "\TDM\DB\VELRELIN_Locations.db", AR, j)

            End If
        End If

' A halt jumps here and skips the database write. The caller then sees Transfer_Halted and shows
' STOPPED.
ExitSub:

        Exit Sub
    End Sub

    ''' <summary>
    ''' The replacement WDB VELRELIN_Launcher_TRANSFER_Personal subroutine
    ''' </summary>
    Public Sub Transfer_Personal()

        '   Check for included database
        If IO.File.Exists(TempDir & "\DB\VELRELIN_Personal.db") Then

            '   Activate indicator
            DB_indicator.Location = CHK_Cmdrs.Location
            DB_indicator.Visible = True

            '   Update indicator
            TXT_Cmdrs.ForeColor = Color.White
            TXT_CmdrsFile.ForeColor = Color.White
            ENT_Cmdrs.ForeColor = Color.White

            '   Check version, and either copy the file or import and transfer the data
            If RemoteDBVersion < Version_DBPersonal Then

                '   Update indicator
                STA_Cmdrs.Text = "READING"
                STA_Cmdrs.ForeColor = Color.White
                Application.DoEvents()

                '   Read the included database
                SQLite_IMP_Import(TempDir & "\DB\VELRELIN_Personal.db", "Personal")

                '   Import and transfer the content
                Transferring_Personal_Database()

                '   Check to see if there was a user_halted transfer
                If Transfer_Halted = True Then

                    '   Update indicator
                    STA_Cmdrs.Text = "STOPPED"
                    STA_Cmdrs.ForeColor = Color.Red
                    Exit Sub
                End If
            Else

                '   Update indicator
                STA_Cmdrs.Text = "COPYING"
                STA_Cmdrs.ForeColor = Color.White
                Application.DoEvents()

                '   File is current, so just copy it
                IO.File.Copy(TempDir & "\DB\VELRELIN_Personal.db", AppPath & "\TDM\DB\VELRELIN_Personal.db", True)
            End If


            '   Finalize
            STA_Cmdrs.Text = "FINALIZE"
            STA_Cmdrs.ForeColor = Color.White
            Application.DoEvents()

            '   Import the content of the database
            SQLite_Import(AppPath & "\TDM\DB\VELRELIN_Personal.db", "Personal")
            ENT_Cmdrs.Text = Format(AzPersonal, "###,###,###,##0")

            '   Update indicator
            STA_Cmdrs.Text = "TRANSFERRED"
            STA_Cmdrs.ForeColor = Color.LimeGreen
            Application.DoEvents()
        Else

            '   Update  indicator
            STA_Cmdrs.Text = "FAILED"
            STA_Cmdrs.ForeColor = Color.Red
        End If

        '   Reset color
        ENT_Cmdrs.ForeColor = VELRELIN_Color
        TXT_Cmdrs.ForeColor = VELRELIN_Color
        TXT_CmdrsFile.ForeColor = VELRELIN_Color

        '   Deactivate indicator
        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' The replacement WDB VELRELIN_Launcher_TRANSFER_Personal subroutine
    ''' </summary>
    Public Sub Transferring_Personal_Database()

        ' Sized (AzIMPPersonal, 26) with no count guard. With zero rows the loop does not run and
        ' j stays 0.
        Dim ArUpdate As Object
        Dim j As Integer = 0

        '   Check for included database
        If IO.File.Exists(TempDir & "\DB\VELRELIN_Personal.db") Then

            '   Update indicator
            STA_Cmdrs.Text = "PROCESSING"
            STA_Cmdrs.ForeColor = Color.White
            Application.DoEvents()

            '   Create new array with updated content
            ArUpdate = New Object(AzIMPPersonal, 26) {}

            '   Check for entries to transfer
            For i As Integer = 1 To AzIMPPersonal

                '   Allow for halt
                If Transfer_Halted = True Then GoTo ExitSub

                '   Only transfer entries that are not filtered
                If Ar_IMPPersonal(i, 1) = i Then
                    ' An entry is kept only when column 1 equals its own row index. Any other
                    ' value filters it out.
                    ENT_Cmdrs.Text = Format(i, "###,###,###,##0")
                    Application.DoEvents()

                    '   Regeneration of tandem table
                    j = j + 1 '   Sequence number
                    For k As Long = 1 To UBound(Ar_IMPPersonal, 2)

                        ' Kept rows are written at index j, so they are packed from row 1
                        ' and j counts the kept ones.
                        ArUpdate(j, k) = Ar_IMPPersonal(i, k)

                    Next
                End If
            Next

            '   Update indicator
            STA_Cmdrs.Text = "TRANSFERRING"
            STA_Cmdrs.ForeColor = Color.White
            Application.DoEvents()

            '   Transfer the data to the database
            SQLite_Transfer_DBPersonal(AppPath & "\TDM\DB\VELRELIN_Personal.db", ArUpdate, j)
        End If

ExitSub:

        Exit Sub
    End Sub

    ''' <summary>
    ''' The replacement WDB VELRELIN_Launcher_TRANSFER_Bookmarks subroutine
    ''' </summary>
    Public Sub Transfer_Bookmarks()

        '   Check for included database
        If IO.File.Exists(TempDir & "\DB\VELRELIN_Bookmarks.db") Then

            '   Activate indicator
            DB_indicator.Location = CHK_Bookmarks.Location
            DB_indicator.Visible = True

            '   Update indicator
            TXT_Bookmarks.ForeColor = Color.White
            TXT_BookmarksFile.ForeColor = Color.White
            ENT_Bookmarks.ForeColor = Color.White

            '   Check version, and either copy the file or import and transfer the data
            If RemoteDBVersion < Version_DBBookmarks Then

                '   Update indicator
                STA_Bookmarks.Text = "READING"
                STA_Bookmarks.ForeColor = Color.White
                Application.DoEvents()

                '   Read the included database
                SQLite_IMP_Import(TempDir & "\DB\VELRELIN_Bookmarks.db", "Bookmarks")

                '   Import and transfer the content
                Transferring_Bookmarks_Database()

                '   Check to see if there was a user_halted transfer
                If Transfer_Halted = True Then

                    '   Update indicator
                    STA_Bookmarks.Text = "STOPPED"
                    STA_Bookmarks.ForeColor = Color.Red
                    Exit Sub
                End If
            Else

                '   Update indicator
                STA_Bookmarks.Text = "COPYING"
                STA_Bookmarks.ForeColor = Color.White
                Application.DoEvents()

                '   File is current, so just copy it
                IO.File.Copy(TempDir & "\DB\VELRELIN_Bookmarks.db", AppPath & "\TDM\DB\VELRELIN_Bookmarks.db", True)
            End If

            '   Finalize
            STA_Bookmarks.Text = "FINALIZE"
            STA_Bookmarks.ForeColor = Color.White
            Application.DoEvents()

            '   Import the content of the database
            SQLite_Import(AppPath & "\TDM\DB\VELRELIN_Bookmarks.db", "Bookmarks")
            ENT_Bookmarks.Text = Format(AzBookmarks, "###,###,###,##0")

            '   Update indicator
            STA_Bookmarks.Text = "TRANSFERRED"
            STA_Bookmarks.ForeColor = Color.LimeGreen
            Application.DoEvents()
        Else

            '   Update  indicator
            STA_Bookmarks.Text = "FAILED"
            STA_Bookmarks.ForeColor = Color.Red
        End If

        '   Reset color
        ENT_Bookmarks.ForeColor = VELRELIN_Color
        TXT_Bookmarks.ForeColor = VELRELIN_Color
        TXT_BookmarksFile.ForeColor = VELRELIN_Color

        '   Deactivate indicator
        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' The replacement WDB VELRELIN_Launcher_TRANSFER_Bookmarks subroutine
    ''' </summary>
    Public Sub Transferring_Bookmarks_Database()

        Dim ArUpadate As Object
        ' z starts at 0, the Integer default. Every row is kept, so z ends equal to AzIMPBookmarks
        ' unless the transfer is halted.
        Dim z As Integer

        '   Check for included database
        If IO.File.Exists(TempDir & "\DB\VELRELIN_Bookmarks.db") Then

            '   Update indicator
            Me.STA_Bookmarks.Text = "PROCESSING"
            Me.STA_Bookmarks.ForeColor = Color.White
            Application.DoEvents()

            '   If there is no data, skip the transfer
            If AzIMPBookmarks > 0 Then

                '   Create new array with updated content
                ArUpadate = New Object(AzIMPBookmarks, UBound(BookmarkData)) {}

                '   Check for bookmarks to transfer
                For i As Integer = 1 To AzIMPBookmarks

                    '   Allow for halt
                    If Transfer_Halted = True Then GoTo ExitSub

                    '   Update entry display
                    ENT_Bookmarks.Text = Format(i, "###,###,###,##0")
                    Application.DoEvents()

                    z += 1
                    ' Only columns 1 to 6 are copied. The array width follows
                    ' UBound(BookmarkData), so any further columns stay Nothing.
                    ArUpadate(z, 1) = Ar_IMPBookmarks(i, 1)
                    ArUpadate(z, 2) = Ar_IMPBookmarks(i, 2)
                    ArUpadate(z, 3) = Ar_IMPBookmarks(i, 3)
                    ArUpadate(z, 4) = Ar_IMPBookmarks(i, 4)
                    ArUpadate(z, 5) = Ar_IMPBookmarks(i, 5)
                    ArUpadate(z, 6) = Ar_IMPBookmarks(i, 6)

                Next

                '   Update indicator
                STA_Bookmarks.Text = "TRANSFERRING"
                STA_Bookmarks.ForeColor = Color.White
                Application.DoEvents()

                '   Transfer the data to the database
                SQLite_Transfer_DBBookmarks(AppPath & "\TDM\DB\VELRELIN_Bookmarks.db", ArUpadate, z)

            End If
        End If

ExitSub:

        Exit Sub
    End Sub

    ''' <summary>
    ''' The replacement WDB VELRELIN_Launcher_TRANSFER_Wares subroutine
    ''' </summary>
    Public Sub Transfer_Wares()

        '   Check for included database
        If IO.File.Exists(TempDir & "\DB\Resources.db") Then

            '   Activate indicator
            DB_indicator.Location = CHK_Wares.Location
            DB_indicator.Visible = True

            '   Update indicator
            TXT_Wares.ForeColor = Color.White
            TXT_WaresFile.ForeColor = Color.White
            ENT_Wares.ForeColor = Color.White

            '   Update indicator
            STA_Wares.Text = "READING"
            STA_Wares.ForeColor = Color.White
            Application.DoEvents()

            '   Read the included databases
            SQLite_IMP_Import(TempDir & "\DB\Resources.db", "Goods")
            ' Goods and rares rows come from Resources.db, and their localized texts come from
            ' Languages.db.
            SQLite_IMP_Import(TempDir & "\DB\Languages.db", "LOC_Goods")
            SQLite_IMP_Import(TempDir & "\DB\Resources.db", "Rares")
            SQLite_IMP_Import(TempDir & "\DB\Languages.db", "LOC_Rares")

            '   Check counts and version, and either transfer the data or copy the file
            If AzGoods < AzIMPGoods Or AzRares < AzIMPRares Or RemoteDBVersion < Version_DBResources Then

                '   Check for updates needed
                Transferring_Wares_Database()

                '   Check to see if there was a user_halted transfer
                If Transfer_Halted = True Then

                    '   Update indicator
                    STA_Wares.Text = "STOPPED"
                    STA_Wares.ForeColor = Color.Red
                    Exit Sub
                End If
            Else

                '   Update indicator
                STA_Wares.Text = "COPYING"
                STA_Wares.ForeColor = Color.White
                ' Only Resources.db is copied. Languages.db in the application folder is left as
                ' it is, and the final import below reads that copy.
                Application.DoEvents()

                '   File is current, so just copy it
                IO.File.Copy(TempDir & "\DB\Resources.db", AppPath & "\TDM\DB\Resources.db", True)
            End If


            '   Finalize
            STA_Wares.Text = "FINALIZE"
            STA_Wares.ForeColor = Color.White
            Application.DoEvents()

            '   Import the content of the database
            SQLite_Import(AppPath & "\TDM\DB\Resources.db", "Goods")
            SQLite_Import(AppPath & "\TDM\DB\Languages.db", "LOC_Goods")
            SQLite_Import(AppPath & "\TDM\DB\Resources.db", "Rares")
            SQLite_Import(AppPath & "\TDM\DB\Languages.db", "LOC_Rares")
            ' Shows goods and rares together, so 312 goods and 18 rares show as 330.
            ENT_Wares.Text = Format(AzGoods + AzRares, "###,###,###,##0")

            '   Update indicator
            STA_Wares.Text = "TRANSFERRED"
            STA_Wares.ForeColor = Color.LimeGreen
            Application.DoEvents()
        Else

            '   Update  indicator
            STA_Wares.Text = "FAILED"
            STA_Wares.ForeColor = Color.Red
        End If

        '   Reset color
        ENT_Wares.ForeColor = VELRELIN_Color
        TXT_Wares.ForeColor = VELRELIN_Color
        TXT_WaresFile.ForeColor = VELRELIN_Color

        '   Deactivate indicator
        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()

    End Sub

End Class
