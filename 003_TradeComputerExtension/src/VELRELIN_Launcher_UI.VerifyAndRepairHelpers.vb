Imports System.IO

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

#Region "Verification & Repair"

    ''' <summary>
    ''' Stars: readable, and no missing names or coordinates, duplicates or broken quotes.
    ''' </summary>
    Public Sub Verify_Stars()
        ' Moves the marker onto the stars row and whitens its labels; the DoEvents lets that
        ' repaint before the blocking import starts.
        DB_indicator.Location = CHK_Stars.Location : DB_indicator.Visible = True
        STA_Stars.Text = "READING" : STA_Stars.ForeColor = Color.White
        TXT_Stars.ForeColor = Color.White : TXT_StarsFile.ForeColor = Color.White : ENT_Stars.ForeColor = Color.White
        Application.DoEvents()

        ' Status values used throughout: 2 means verified, 1 means unverified or repaired, and -1
        ' means error. The run starts optimistic at 2, and each failing check lowers it.
        Status_Stars = 2

        Try
            ' The import reports a read failure through RetCode rather than by throwing, so both
            ' RetCode and the Catch below map to -1.
            DB_StarSystems_IMPORT()
            If RetCode = -1 Then
                Status_Stars = -1
            Else
                STA_Stars.Text = "VERIFYING" : STA_Stars.ForeColor = Color.Yellow
                Application.DoEvents()
                ' The check's result replaces the status, so it alone decides between verified and
                ' error once the read has succeeded.
                Status_Stars = Verify_Stars_IllegalEntries()
            End If
        Catch ex As Exception
            Status_Stars = -1
        End Try

        ' A verified database is deselected, so a transfer or repair run afterwards skips it.
        If Status_Stars = 2 Then Selected_Stars = False
        DB_indicator.Visible = False

        ' Only 2 and -1 change the label here; any other value leaves the VERIFYING text in place.
        If Status_Stars = 2 Then : STA_Stars.ForeColor = Color.LimeGreen : STA_Stars.Text = "VERIFIED" : End If
        If Status_Stars = -1 Then : STA_Stars.ForeColor = Color.Red : STA_Stars.Text = "ERROR" : End If

        ENT_Stars.ForeColor = VELRELIN_Color : TXT_Stars.ForeColor = VELRELIN_Color : TXT_StarsFile.ForeColor = VELRELIN_Color
        Application.DoEvents()
        Refresh()
    End Sub

    ''' <summary>
    ''' Locations: no empty fields, the star ID (column 4) within the star list and naming the star
    ''' of column 6, latitude (column 11) within ±90 and longitude (column 12) within ±180. Rows
    ''' emptied by a repair (star ID 0) are skipped.
    ''' </summary>
    Public Sub Verify_Locations()
        DB_indicator.Location = CHK_Locations.Location : DB_indicator.Visible = True
        STA_Locations.Text = "READING" : STA_Locations.ForeColor = Color.White
        TXT_Locations.ForeColor = Color.White : TXT_LocationsFile.ForeColor = Color.White : ENT_Locations.ForeColor = Color.White
        Application.DoEvents()

        Status_Locations = 2

        Try
            ' Fills Ar_DBStore with AzStore rows, indexed from 1, which the loop below walks.
            SQLite_Import(AppPath & "\DB\VELRELIN_Locations.db", "Store")

            If RetCode = -1 Then
                Status_Locations = -1
            Else
                STA_Locations.Text = "VERIFYING" : STA_Locations.ForeColor = Color.Yellow
                Application.DoEvents()

                ' With AzStore at 0 the loop never runs and the status stays 2.
                For Line = 1 To AzStore

                    ' A halt returns at once with status 1, skipping the label and colour reset
                    ' below. Start_Verify hides the indicator afterwards.
                    If Transfer_Halted = True Then : Status_Locations = 1 : Return : End If

                    ' The row counter is refreshed and repainted for every row, so long tables
                    ' update the screen row by row.
                    ENT_Locations.Text = Format(Line, "###,###,###,##0")
                    Application.DoEvents()

                    ' Column 1 is not tested; any null from column 2 to 15 fails the whole
                    ' database, and scanning stops at that row.
                    For Column = 2 To 15
                        If IsDBNull(Ar_DBStore(Line, Column)) Then : Status_Locations = -1 : Exit For : End If
                    Next
                    If Status_Locations = -1 Then Exit For

                    ' The star ID must not exceed the star count. For example, with AzDBStars =
                    ' 500, an ID of 501 fails.
                    If Ar_DBStore(Line, 4) > AzDBStars Then
                        Status_Locations = -1
                    ElseIf Ar_DBStore(Line, 4) <> 0 AndAlso Ar_DBStore(Line, 6) <> Ar_DBStars(Ar_DBStore(Line, 4), 2) Then
                        Status_Locations = -1
                    End If
                    ' Bounds are inclusive: latitude 90 passes, 90.5 fails, and longitude -180
                    ' passes.
                    If Ar_DBStore(Line, 11) > 90 Or Ar_DBStore(Line, 11) < -90 Or Ar_DBStore(Line, 12) > 180 Or Ar_DBStore(Line, 12) < -180 Then Status_Locations = -1

                    ' The first bad row ends the scan; later rows are not examined.
                    If Status_Locations = -1 Then Exit For

                Next
            End If
        Catch ex As Exception
            Status_Locations = -1
        End Try

        If Status_Locations = 2 Then Selected_Locations = False
        DB_indicator.Visible = False

        If Status_Locations = 2 Then : STA_Locations.ForeColor = Color.LimeGreen : STA_Locations.Text = "VERIFIED" : End If
        If Status_Locations = 1 And DB_indicator.Visible = False Then : STA_Locations.ForeColor = Color.White : STA_Locations.Text = "UNVERIFIED" : End If
        If Status_Locations = -1 Then : STA_Locations.ForeColor = Color.Red : STA_Locations.Text = "ERROR" : End If

        ENT_Locations.ForeColor = VELRELIN_Color : TXT_Locations.ForeColor = VELRELIN_Color : TXT_LocationsFile.ForeColor = VELRELIN_Color
        Application.DoEvents()
        Refresh()
    End Sub

    Private Sub BTN_Verify_Click(sender As Object, e As EventArgs) Handles BTN_Verify.Click
        Start_Verify()
    End Sub

    ''' <summary>
    ''' VERIFY checks each selected local database; the same button stops a running check, which
    ''' ends after the database in work. Like Start_Repair, nothing else may run meanwhile.
    ''' </summary>
    Public Sub Start_Verify()
        ' Verify, transfer, repair and default-reset exclude each other through these shared
        ' flags.
        If Transfer_DB = True Or Repair_DB = True Or Default_DB = True Then Exit Sub

        ' A click arriving during a check, through one of the DoEvents calls, lands here. It only
        ' raises the shared halt flag, and the running steps notice it between databases or, for
        ' locations, between rows.
        If BTN_Verify.Text = "STOP VERIFY" Then
            BTN_Verify.Text = "VERIFY"
            Transfer_Halted = True
            Exit Sub
        End If

        ' Databases shown as remote are not verified here.
        If TXT_Database.Text.Contains("REMOTE") Then Exit Sub

        ' Set before any DoEvents, so the transfer click and the hover highlight stay blocked for
        ' the whole run.
        Verify_DB = True
        Play_Click()
        PreTransferSetup_Screen()
        ' The button text is the state: once it reads STOP VERIFY, the next click takes the halt
        ' branch above.
        BTN_Verify.Text = "STOP VERIFY"
        BTN_LaunchVELRELIN.BackColor = Color.Black
        BTN_LaunchVELRELIN.ForeColor = Color.White
        BTN_LaunchVELRELIN.Text = ""
        StandbyGif.Visible = True
        Application.DoEvents()

        If Selected_Stars = True And Transfer_Halted = False Then Verify_Stars()
        ' Cartography and unique markets are checked straight from the check functions, without a
        ' separate read step, and any exception counts as error.
        If Selected_Carto = True And Transfer_Halted = False Then
            Try
                Status_Cartography = Verify_Cartography_IllegalEntries()
            Catch ex As Exception
                Status_Cartography = -1
            End Try
        End If
        If Selected_UMarkets = True And Transfer_Halted = False Then
            Try
                Status_UMarkets = Verify_UMarkets_IllegalEntries()
            Catch ex As Exception
                Status_UMarkets = -1
            End Try
        End If
        If Selected_Locations = True And Transfer_Halted = False Then Verify_Locations()
        ' Markets, commanders and bookmarks are only read; see Verify_Readable.
        If Selected_Markets = True And Transfer_Halted = False Then Status_Markets = Verify_Readable(AddressOf DB_RegMarkets_IMPORT)
        If Selected_Personal = True And Transfer_Halted = False Then Status_Personal = Verify_Readable(AddressOf IMP_Personal)
        If Selected_Bookmarks = True And Transfer_Halted = False Then Status_Bookmarks = Verify_Readable(AddressOf IMP_Bookmarks)
        If Selected_Wares = True And Transfer_Halted = False Then Verify_Wares()
        If Selected_Panel = True And Transfer_Halted = False Then Verify_Panels()
        If Selected_Factions = True And Transfer_Halted = False Then Verify_Factions()
        If Selected_Logbook = True And Transfer_Halted = False Then Verify_Logbooks()
        If Selected_Missions = True And Transfer_Halted = False Then Verify_Missions()
        If Selected_History = True And Transfer_Halted = False Then Verify_History()
        If Selected_Explorations = True And Transfer_Halted = False Then Verify_Explorations()

        ' Cleared here so the next verify or transfer does not start out already halted.
        Transfer_Halted = False
        BTN_Verify.Text = "VERIFY"
        Button_Dehighlight(BTN_Verify)
        ' A stopped check leaves the indicator on its row; the statuses are shown for all rows.
        DB_indicator.Visible = False
        Count_Database_Entries(False)
        Check_Status()
        Check_CHK()
        Check_Launch()
        Me.Refresh()
        ' Cleared last, so other actions stay blocked until the screen has been restored.
        Verify_DB = False
    End Sub

    ''' <summary>
    ''' Markets, commanders and bookmarks have no check rules of their own: VERIFY only reads them, as
    ''' their repair does. Returns 2 when read, -1 otherwise.
    ''' </summary>
    Private Function Verify_Readable(ReadDB As Action) As Integer
        Dim Status As Integer = 2
        ' Reset first, so a -1 left by an earlier import is not taken for a failure of this read.
        RetCode = 0
        Try
            ReadDB()
            If RetCode = -1 Then Status = -1
        Catch ex As Exception
            Status = -1
        End Try
        Return Status
    End Function

    ''' <summary>
    ''' The question every repair asks when a database can't be mended.
    ''' </summary>
    Private Function Ask_Default() As Boolean
        ' Returns True only for Yes; closing the box counts as No.
        Return MsgBox("DATABASE NOT REPAIRABLE!" & vbCrLf & vbCrLf & "Do you want to replace it with the default one?", MsgBoxStyle.YesNo, "DATABASE ERROR") = vbYes
    End Function

    ''' <summary>
    ''' A database without repair rules of its own is only re-read: one that can't be read is
    ''' replaced by its template on request. Returns the new status: 1 when read or replaced, -1
    ''' otherwise.
    ''' </summary>
    Private Function Repair_Readable(STA As Label, Template As String, Target As String, ReadDB As Action) As Integer
        STA.Text = "READING"
        STA.ForeColor = Color.White
        Application.DoEvents()
        ' A readable database becomes 1, not 2, so a repair never deselects it.
        Dim Status As Integer = If(Verify_Readable(ReadDB) = -1, -1, 1)
        If Status = -1 AndAlso Ask_Default() Then
            ' The template file from the TDM folder overwrites the live file, which is then
            ' re-read. The status becomes 1 without checking that re-read, and a failing copy or
            ' read raises to the caller, as no Try surrounds them.
            File.Copy(AppPath & "\TDM\" & Template, Target, True)
            ReadDB()
            Status = 1
        End If
        If Status = 1 Then
            STA.Text = "REPAIRED"
            STA.ForeColor = Color.White
        Else
            STA.Text = "ERROR"
            STA.ForeColor = Color.Red
        End If
        Return Status
    End Function

    ''' <summary>
    ''' Must be paired with Repair_End: it places the indicator on the row of the given checkbox
    ''' label and whitens that row's texts.
    ''' </summary>
    Private Sub Repair_Begin(CHK As Label, TXT As Label, TXTFile As Label, ENT As Label)
        DB_indicator.Location = CHK.Location
        DB_indicator.Visible = True
        TXT.ForeColor = Color.White
        TXTFile.ForeColor = Color.White
        ENT.ForeColor = Color.White
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Undoes Repair_Begin: hides the indicator and restores the theme colour.
    ''' </summary>
    Private Sub Repair_End(TXT As Label, TXTFile As Label, ENT As Label)
        DB_indicator.Visible = False
        ENT.ForeColor = VELRELIN_Color
        TXT.ForeColor = VELRELIN_Color
        TXTFile.ForeColor = VELRELIN_Color
        Application.DoEvents()
        Refresh()
    End Sub

    ''' <summary>
    ''' Cartography: entries of unknown stars are mended against the star list; a database that
    ''' still fails its check can be replaced by the default one.
    ''' </summary>
    Public Sub Repair_Cartography()
        Repair_Begin(CHK_Cartography, TXT_Cartography, TXT_CartographyFile, ENT_Cartography)
        STA_Cartography.Text = "READING"
        STA_Cartography.ForeColor = Color.White
        Application.DoEvents()
        Try
            SQLite_Import(AppPath & "\DB\VELRELIN_Cartography.db", "CartoStars")
            ' Both tables are loaded, but only the RetCode left by the second import is tested.
            SQLite_Import(AppPath & "\DB\VELRELIN_Cartography.db", "CartoBodies")
            If RetCode = -1 Then
                Status_Cartography = -1
            Else
                STA_Cartography.Text = "REPAIRING"
                STA_Cartography.ForeColor = Color.Yellow
                Application.DoEvents()
                ' The repair's status is provisional; the check on the next line can still turn it
                ' to -1.
                Status_Cartography = Repair_Cartography_IllegalEntries()
                If Verify_Cartography_IllegalEntries() = -1 Then Status_Cartography = -1
            End If
        Catch ex As Exception
            Status_Cartography = -1
        End Try
        ' Reached for a read failure, a thrown error or a failed re-check alike; a default copy
        ' counts as repaired with status 1.
        If Status_Cartography = -1 AndAlso Ask_Default() Then
            File.Copy(AppPath & "\TDM\VELRELIN_Cartography.tdm", AppPath & "\DB\VELRELIN_Cartography.db", True)
            Status_Cartography = 1
        End If
        ' Either 1 or 2 reloads stars and planets, so the in-memory lists match the file now on
        ' disk.
        If Status_Cartography > 0 Then
            IMP_Cartography_Stars()
            IMP_Cartography_Planets()
            STA_Cartography.Text = "REPAIRED"
            STA_Cartography.ForeColor = Color.White
        Else
            STA_Cartography.Text = "ERROR"
            STA_Cartography.ForeColor = Color.Red
        End If
        ' Only a repair that itself returned 2 deselects cartography.
        If Status_Cartography = 2 Then Selected_Carto = False
        Repair_End(TXT_Cartography, TXT_CartographyFile, ENT_Cartography)
    End Sub

    Public Sub Repair_Markets()
        Repair_Begin(CHK_Markets, TXT_Markets, TXT_MarketsFile, ENT_Markets)
        Status_Markets = Repair_Readable(STA_Markets, "VELRELIN_RMarkets.tdm", AppPath & "\DB\VELRELIN_RMarkets.db", AddressOf DB_RegMarkets_IMPORT)
        Repair_End(TXT_Markets, TXT_MarketsFile, ENT_Markets)
    End Sub

    Public Sub Repair_Commanders()
        Repair_Begin(CHK_Cmdrs, TXT_Cmdrs, TXT_CmdrsFile, ENT_Cmdrs)
        Status_Personal = Repair_Readable(STA_Cmdrs, "VELRELIN_Personal.tdm", AppPath & "\DB\VELRELIN_Personal.db", AddressOf IMP_Personal)
        Repair_End(TXT_Cmdrs, TXT_CmdrsFile, ENT_Cmdrs)
    End Sub

    Public Sub Repair_Bookmarks()
        Repair_Begin(CHK_Bookmarks, TXT_Bookmarks, TXT_BookmarksFile, ENT_Bookmarks)
        Status_Bookmarks = Repair_Readable(STA_Bookmarks, "VELRELIN_Bookmarks.tdm", AppPath & "\DB\VELRELIN_Bookmarks.db", AddressOf IMP_Bookmarks)
        Repair_End(TXT_Bookmarks, TXT_BookmarksFile, ENT_Bookmarks)
    End Sub

    ''' <summary>
    ''' Wares are the reference tables of Resources.db; one that fails its check is replaced by the
    ''' default one on request.
    ''' </summary>
    Public Sub Repair_Wares()
        ' The check runs first, so its status decides whether the default is offered.
        Verify_Wares()
        If Status_Wares = -1 AndAlso Ask_Default() Then
            File.Copy(AppPath & "\TDM\Resources.tdm", AppPath & "\DB\Resources.db", True)
            ' Checked again after the copy, so Status_Wares reflects the replaced file.
            Verify_Wares()
        End If
    End Sub

    Public Sub Repair_Panels()
        Verify_Panels()
        If Status_Panel = -1 AndAlso Ask_Default() Then Replace_Panels()
    End Sub

    ''' <summary>
    ''' Factions: bad entries are removed from both tables before the check.
    ''' </summary>
    Public Sub Repair_Factions()
        Repair_Begin(CHK_Factions, TXT_Factions, TXT_FactionsFile, ENT_Factions)
        STA_Factions.Text = "REPAIRING"
        STA_Factions.ForeColor = Color.Yellow
        Application.DoEvents()
        Try
            Status_Factions = Repair_Factions_IllegalEntries()
            ' The history table is repaired only if the faction table repair succeeded; otherwise
            ' its -1 stands.
            If Status_Factions > 0 Then Status_Factions = Repair_FactionHistory_IllegalEntries()
        Catch ex As Exception
            Status_Factions = -1
        End Try
        ' Status_Factions is tested after this check, so whatever value it leaves decides whether
        ' the default is offered.
        Verify_Factions()
        If Status_Factions = -1 AndAlso Ask_Default() Then Replace_Factions()
        Repair_End(TXT_Factions, TXT_FactionsFile, ENT_Factions)
    End Sub

    Public Sub Repair_Logbooks()
        Verify_Logbooks()
        ' Logbooks, missions, history and explorations share one pattern: check, then on -1 and a
        ' Yes replace the database. No re-check follows the replacement.
        If Status_Logbook = -1 AndAlso Ask_Default() Then Replace_Logbooks()
    End Sub

    Public Sub Repair_Missions()
        Verify_Missions()
        If Status_Missions = -1 AndAlso Ask_Default() Then Replace_Missions()
    End Sub

    Public Sub Repair_History()
        Verify_History()
        If Status_History = -1 AndAlso Ask_Default() Then Replace_History()
    End Sub

    Public Sub Repair_Explorations()
        Verify_Explorations()
        If Status_Explorations = -1 AndAlso Ask_Default() Then Replace_Explorationss()
    End Sub

#End Region

End Class
