' Checks the launcher's SQLite databases one area at a time (wares, panel, factions, logbooks,
' missions and history) and shows each result on that area's status label. Every Verify_ method
' parks DB_indicator on its area's checkbox, turns its labels white and sets its status field to
' 2. It then imports tables through MD_SQLite_Import and reads the shared RetCode, where -1 marks
' a failed import, and in most areas it walks the loaded row arrays for DBNull cells or
' out-of-range values. The status ends as 2 (VERIFIED), as 1 when Transfer_Halted stops a scan
' (UNVERIFIED), or as -1 for a failed import, a bad cell or an exception (ERROR). The
' commander-based methods scan every folder under AppPath\CMDR and then import the current
' player's tables again.
Imports Newtonsoft.Json

Imports System.IO
Imports System.Data.SQLite

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Goods rows must have columns 2 to 4 filled and outfit-type rows columns 2 to 8. LOC_Goods is
    ''' imported but its rows are not scanned. A halt returns at once, so the closing steps that
    ''' hide the indicator and set the label colours do not run for it.
    ''' </summary>
    Public Sub Verify_Wares()

        ' DB_indicator is one control shared by all Verify_ methods. Moving it onto the area's
        ' checkbox marks which area is busy, and DoEvents lets the form repaint while this work
        ' runs on the UI thread.
        DB_indicator.Location = CHK_Wares.Location : DB_indicator.Visible = True

        STA_Wares.Text = "READING" : STA_Wares.ForeColor = Color.White
        TXT_Wares.ForeColor = Color.White : TXT_WaresFile.ForeColor = Color.White : ENT_Wares.ForeColor = Color.White
        Application.DoEvents()

        ' The status starts at 2, and the checks below can only lower it. It therefore reads
        ' VERIFIED unless an import, a cell or an exception changes it.
        Status_Wares = 2

        Try

            ' Each import resets RetCode, so a failed one ends the imports and is read below.
            MD_SQLite_Import.SQLite_Import(AppPath & "\DB\Resources.db", "Goods")
            If RetCode <> -1 Then MD_SQLite_Import.SQLite_Import(AppPath & "\DB\Resources.db", "OutfitTypes")
            If RetCode <> -1 Then MD_SQLite_Import.SQLite_Import(AppPath & "\DB\Languages.db", "LOC_Goods")

            If RetCode = -1 Then
                Status_Wares = -1
            Else

                STA_Wares.Text = "VERIFYING" : STA_Wares.ForeColor = Color.Yellow
                Application.DoEvents()

                For Line = 1 To AzGoods

                    ' Transfer_Halted is tested before each row's counter update. The number shown
                    ' is therefore the last row actually checked.
                    If Transfer_Halted = True Then : Status_Wares = 1 : Return : End If

                    ENT_Wares.Text = Format(Line, "###,###,###,##0")
                    Application.DoEvents()

                    For Column = 2 To 4
                        ' Exit For leaves only the column loop, so the row-level test below is
                        ' what stops the row loop. For example, a null in column 3 of row 10 skips
                        ' column 4 and rows 11 onward.
                        If IsDBNull(Ar_DBGoods(Line, Column)) Then : Status_Wares = -1 : Exit For : End If
                    Next

                    If Status_Wares = -1 Then Exit For

                Next

                ' This loop runs even when the goods scan has already set -1, and that value can
                ' only stay. Transfer_Halted is not read in this loop.
                For Line = 1 To AzDBOutfitTypes

                    For Column = 2 To 8
                        ' OufitListData(1) is rewritten with column 1 of the current row on every
                        ' column pass. After the loop it holds the first column of the last row
                        ' scanned.
                        OufitListData(1) = Ar_DBOutfitTypes(Line, 1)
                        If IsDBNull(Ar_DBOutfitTypes(Line, Column)) Then : Status_Wares = -1 : Exit For : End If
                    Next

                    If Status_Wares = -1 Then Exit For

                Next

            End If

        Catch ex As Exception
            ' Any exception from the imports or the array reads ends as ERROR rather than leaving
            ' the method.
            Status_Wares = -1
        End Try

        ' Only a pass that finished clean clears the area's selection. An error keeps it set.
        If Status_Wares = 2 Then Selected_Wares = False
        DB_indicator.Visible = False

        If Status_Wares = 2 Then : STA_Wares.ForeColor = Color.LimeGreen : STA_Wares.Text = "VERIFIED" : End If
        ' The line above has just hidden the indicator, so this test comes down to Status_Wares =
        ' 1 alone.
        If Status_Wares = 1 And DB_indicator.Visible = False Then : STA_Wares.ForeColor = Color.White : STA_Wares.Text = "UNVERIFIED" : End If
        If Status_Wares = -1 Then : STA_Wares.ForeColor = Color.Red : STA_Wares.Text = "ERROR" : End If

        ' The labels go back to the theme colour after every outcome, replacing the white set at
        ' the start.
        ENT_Wares.ForeColor = VELRELIN_Color : TXT_Wares.ForeColor = VELRELIN_Color : TXT_WaresFile.ForeColor = VELRELIN_Color
        Application.DoEvents()
        Refresh()
    End Sub

    ''' <summary>
    ''' Panel rows must have columns 2 to 7 of Ar_DBPanel filled. The same status codes and
    ''' halt-by-Return behaviour as the wares check apply.
    ''' </summary>
    Public Sub Verify_Panels()

        DB_indicator.Location = CHK_Panel.Location : DB_indicator.Visible = True

        STA_Panel.Text = "READING" : STA_Panel.ForeColor = Color.White
        TXT_Panel.ForeColor = Color.White : TXT_PanelFile.ForeColor = Color.White : ENT_Panel.ForeColor = Color.White
        Application.DoEvents()

        Status_Panel = 2

        Try

            MD_SQLite_Import.SQLite_Import(AppPath & "\DB\Panel.db", "PanelPosition")

            If RetCode = -1 Then
                Status_Panel = -1
            Else

                STA_Panel.Text = "VERIFYING" : STA_Panel.ForeColor = Color.Yellow
                Application.DoEvents()

                For Line = 1 To AzPanel

                    ENT_Panel.Text = Format(Line, "###,###,###,##0")
                    Application.DoEvents()

                    ' Unlike the wares scan, the counter is updated before the halt test. The
                    ' number shown therefore includes the row the scan was halted on.
                    If Transfer_Halted = True Then : Status_Panel = 1 : Return : End If

                    For Column = 2 To 7
                        If IsDBNull(Ar_DBPanel(Line, Column)) Then : Status_Panel = -1 : Exit For : End If
                    Next

                    If Status_Panel = -1 Then Exit For

                Next

            End If

        Catch ex As Exception
            Status_Panel = -1
        End Try

        If Status_Panel = 2 Then Selected_Panel = False
        DB_indicator.Visible = False

        If Status_Panel = 2 Then : STA_Panel.ForeColor = Color.LimeGreen : STA_Panel.Text = "VERIFIED" : End If
        If Status_Panel = 1 And DB_indicator.Visible = False Then : STA_Panel.ForeColor = Color.White : STA_Panel.Text = "UNVERIFIED" : End If
        If Status_Panel = -1 Then : STA_Panel.ForeColor = Color.Red : STA_Panel.Text = "ERROR" : End If

        ENT_Panel.ForeColor = VELRELIN_Color : TXT_Panel.ForeColor = VELRELIN_Color : TXT_PanelFile.ForeColor = VELRELIN_Color
        Application.DoEvents()
        Refresh()
    End Sub

    ''' <summary>
    ''' The row checks are left to Verify_Factions_IllegalEntries and
    ''' Verify_FactionHistory_IllegalEntries, whose return values become the status directly.
    ''' </summary>
    Public Sub Verify_Factions()

        DB_indicator.Location = CHK_Factions.Location : DB_indicator.Visible = True

        STA_Factions.Text = "READING" : STA_Factions.ForeColor = Color.White
        TXT_Factions.ForeColor = Color.White : TXT_FactionsFile.ForeColor = Color.White : ENT_Factions.ForeColor = Color.White
        Application.DoEvents()

        DataCount = 0
        Status_Factions = 2

        Try

            MD_SQLite_Import.SQLite_Import(AppPath & "\DB\VELRELIN_Factions.db", "Factions")
            ' FactionsHistory is loaded through MD_Transfer.SQLite_IMP_Import instead of
            ' MD_SQLite_Import. RetCode is read only after both calls, so a failed Factions import
            ' does not stop the second import from running.
            MD_Transfer.SQLite_IMP_Import(AppPath & "\DB\VELRELIN_Factions.db", "FactionsHistory")

            If RetCode = -1 Then
                Status_Factions = -1
            Else

                STA_Factions.Text = "VERIFYING" : STA_Factions.ForeColor = Color.Yellow
                Application.DoEvents()

                Status_Factions = Verify_Factions_IllegalEntries()

                ' The history check runs only when the first check returned more than zero, such
                ' as 2 or 1, and its result replaces the status. A value of -1 skips it and is
                ' kept.
                If Status_Factions > 0 Then Status_Factions = Verify_FactionHistory_IllegalEntries()

            End If

        Catch ex As Exception
            Status_Factions = -1
        End Try

        If Status_Factions = 2 Then Selected_Factions = False
        DB_indicator.Visible = False

        If Status_Factions = 2 Then : STA_Factions.ForeColor = Color.LimeGreen : STA_Factions.Text = "VERIFIED" : End If
        If Status_Factions = 1 And DB_indicator.Visible = False Then : STA_Factions.ForeColor = Color.White : STA_Factions.Text = "UNVERIFIED" : End If
        If Status_Factions = -1 Then : STA_Factions.ForeColor = Color.Red : STA_Factions.Text = "ERROR" : End If

        ENT_Factions.ForeColor = VELRELIN_Color : TXT_Factions.ForeColor = VELRELIN_Color : TXT_FactionsFile.ForeColor = VELRELIN_Color
        Application.DoEvents()
        Refresh()

    End Sub

    ''' <summary>
    ''' Only each folder's Log import is checked here, with no row scan and no halt test. The status
    ''' therefore ends as 2 or -1.
    ''' </summary>
    Public Sub Verify_Logbooks()

        Directory.CreateDirectory(AppPath & "\CMDR") ' a fresh install has no commander folders yet
        ' Both calls list the same folders, so AzCMDR equals the array's length. With no commander
        ' folders the loop never runs, and the status stays 2 and shows VERIFIED.
        Dim AzCMDR As Integer = Directory.GetDirectories(AppPath & "\CMDR").Length
        Dim AzDirectories() As String = Directory.GetDirectories(AppPath & "\CMDR")

        DB_indicator.Location = CHK_Logbook.Location : DB_indicator.Visible = True

        TXT_Logbook.ForeColor = Color.White : TXT_LogbookFile.ForeColor = Color.White : ENT_Logbook.ForeColor = Color.White
        Application.DoEvents()

        Status_Logbook = 2

        For c = 1 To AzCMDR

            STA_Logbook.Text = "READING" : STA_Logbook.ForeColor = Color.White : Application.DoEvents()
            ' A commander without a DB folder of its own keeps this database in Player.Folder.
            If Not File.Exists(AzDirectories(c - 1) & "\DB\VELRELIN_Logbook.db") Then AzDirectories(c - 1) = Player.Folder

            Try

                ' Nothing inside the loop sets 2 again. Once one folder fails, later folders
                ' cannot restore VERIFIED.
                MD_SQLite_Import.SQLite_Import(AzDirectories(c - 1) & "\DB\VELRELIN_Logbook.db", "Log")
                If RetCode = -1 Then
                    Status_Logbook = -1
                Else
                    STA_Logbook.Text = "VERIFYING" : STA_Logbook.ForeColor = Color.Yellow
                    Application.DoEvents()
                End If

            Catch ex As Exception
                Status_Logbook = -1
            End Try

        Next

        ' The player's Log table is imported again after scanning the other folders, and this
        ' call's RetCode is not checked.
        MD_SQLite_Import.SQLite_Import(Player.Folder & "\DB\VELRELIN_Logbook.db", "Log")
        If Status_Logbook = 2 Then Selected_Logbook = False
        DB_indicator.Visible = False

        If Status_Logbook = 2 Then : STA_Logbook.ForeColor = Color.LimeGreen : STA_Logbook.Text = "VERIFIED" : End If
        If Status_Logbook = 1 And DB_indicator.Visible = False Then : STA_Logbook.ForeColor = Color.White : STA_Logbook.Text = "UNVERIFIED" : End If
        If Status_Logbook = -1 Then : STA_Logbook.ForeColor = Color.Red : STA_Logbook.Text = "ERROR" : End If

        ENT_Logbook.ForeColor = VELRELIN_Color : TXT_Logbook.ForeColor = VELRELIN_Color : TXT_LogbookFile.ForeColor = VELRELIN_Color
        Application.DoEvents()
        Refresh()
    End Sub

    ''' <summary>
    ''' Missions and mission history are checked for every commander folder. Each row must have no
    ''' DBNull in the checked columns.
    ''' </summary>
    Public Sub Verify_Missions()

        Directory.CreateDirectory(AppPath & "\CMDR") ' a fresh install has no commander folders yet
        Dim AzCMDR As Integer = Directory.GetDirectories(AppPath & "\CMDR").Length
        Dim AzDirectories() As String = Directory.GetDirectories(AppPath & "\CMDR")
        Dim Line As Integer
        Dim Column As Integer
        ' Recs counts rows across every folder and both tables, so the counter shows a running
        ' total. For example, 40 missions plus 60 history rows in one folder shows 100 before the
        ' next folder starts.
        Dim Recs As Integer

        DB_indicator.Location = CHK_Missions.Location : DB_indicator.Visible = True

        TXT_Missions.ForeColor = Color.White : TXT_MissionsFile.ForeColor = Color.White : ENT_Missions.ForeColor = Color.White
        Application.DoEvents()

        Status_Missions = 2

        For c = 1 To AzCMDR

            STA_Missions.Text = "READING" : STA_Missions.ForeColor = Color.White : Application.DoEvents()
            ' A commander without a DB folder of its own keeps this database in Player.Folder.
            If Not File.Exists(AzDirectories(c - 1) & "\DB\VELRELIN_Missions.db") Then AzDirectories(c - 1) = Player.Folder

            Try

                ' When several commander folders lack the file, the player's database is imported
                ' and scanned once for each of them.
                MD_SQLite_Import.SQLite_Import(AzDirectories(c - 1) & "\DB\VELRELIN_Missions.db", "Missions")
                MD_SQLite_Import.SQLite_Import(AzDirectories(c - 1) & "\DB\VELRELIN_Missions.db", "MissionHistory")

                ' RetCode is read only after both imports, so a failed Missions import does not
                ' stop the MissionHistory import.
                If RetCode = -1 Then
                    Status_Missions = -1
                Else

                    STA_Missions.Text = "VERIFYING" : STA_Missions.ForeColor = Color.Yellow
                    Application.DoEvents()

                    ' Mission rows are walked from 0 to AzMissions - 1, unlike the 1-based scans
                    ' elsewhere in this file. The columns run from 1 to the array's second upper
                    ' bound.
                    For Line = 0 To AzMissions - 1

                        Recs += 1
                        ' GoTo Halted leaves both loops and the Try, skipping the remaining
                        ' folders. It still reaches the reload of the player's tables and the
                        ' label update, so a halt here shows UNVERIFIED.
                        If Transfer_Halted = True Then : Status_Missions = 1 : GoTo Halted : End If
                        ENT_Missions.Text = Format(Recs, "###,###,###,##0") : Application.DoEvents()

                        For Column = 1 To UBound(Ar_Missions, 2)
                            If IsDBNull(Ar_Missions(Line, Column)) Then : Status_Missions = -1 : Exit For : End If
                        Next

                        ' This Exit For ends only the mission rows. The history scan and later
                        ' folders still run, but the status stays -1.
                        If Status_Missions = -1 Then Exit For

                    Next

                    For Line = 0 To AzMissionHistory - 1

                        Recs += 1
                        If Transfer_Halted = True Then : Status_Missions = 1 : GoTo Halted : End If
                        ENT_Missions.Text = Format(Recs, "###,###,###,##0") : Application.DoEvents()

                        ' Mission history rows are checked over a fixed 28 columns, not over the
                        ' array's width.
                        For Column = 1 To 28
                            If IsDBNull(Ar_MissionHistory(Line, Column)) Then : Status_Missions = -1 : Exit For : End If
                        Next

                        If Status_Missions = -1 Then Exit For

                    Next

                End If

            Catch ex As Exception
                Status_Missions = -1
            End Try

        Next

        ' Each pass of the loop imports the same table names from another folder. These calls load
        ' the current player's tables again once the scan is done or stopped.
Halted:
        MD_SQLite_Import.SQLite_Import(Player.Folder & "\DB\VELRELIN_Missions.db", "Missions")
        MD_SQLite_Import.SQLite_Import(Player.Folder & "\DB\VELRELIN_Missions.db", "MissionHistory")

        If Status_Missions = 2 Then Selected_Missions = False
        DB_indicator.Visible = False

        If Status_Missions = 2 Then : STA_Missions.ForeColor = Color.LimeGreen : STA_Missions.Text = "VERIFIED" : End If
        If Status_Missions = 1 And DB_indicator.Visible = False Then : STA_Missions.ForeColor = Color.White : STA_Missions.Text = "UNVERIFIED" : End If
        If Status_Missions = -1 Then : STA_Missions.ForeColor = Color.Red : STA_Missions.Text = "ERROR" : End If

        ENT_Missions.ForeColor = VELRELIN_Color : TXT_Missions.ForeColor = VELRELIN_Color : TXT_MissionsFile.ForeColor = VELRELIN_Color
        Application.DoEvents()
        Refresh()
    End Sub

    ''' <summary>
    ''' Four tables are imported from each commander's history database, and the rows of Ar_Bounty,
    ''' Ar_HistoryBounty, Ar_History and Ar_HistoryCom are checked for nulls. The bounty tables also
    ''' get range checks.
    ''' </summary>
    Public Sub Verify_History()

        Directory.CreateDirectory(AppPath & "\CMDR") ' a fresh install has no commander folders yet
        Dim AzCMDR As Integer = Directory.GetDirectories(AppPath & "\CMDR").Length
        Dim AzDirectories() As String = Directory.GetDirectories(AppPath & "\CMDR")
        Dim Line As Integer
        Dim Column As Integer
        Dim Recs As Integer

        DB_indicator.Location = CHK_History.Location
        DB_indicator.Visible = True

        TXT_History.ForeColor = Color.White
        TXT_HistoryFile.ForeColor = Color.White
        ENT_History.ForeColor = Color.White
        Application.DoEvents()

        Status_History = 2

        For c = 1 To AzCMDR

            STA_History.Text = "READING" : STA_History.ForeColor = Color.White : Application.DoEvents()
            ' A commander without a DB folder of its own keeps this database in Player.Folder.
            If Not File.Exists(AzDirectories(c - 1) & "\DB\VELRELIN_History.db") Then AzDirectories(c - 1) = Player.Folder

            Try

                ' RetCode is read only once, after all four imports have run.
                MD_SQLite_Import.SQLite_Import(AzDirectories(c - 1) & "\DB\VELRELIN_History.db", "Bounty")
                MD_SQLite_Import.SQLite_Import(AzDirectories(c - 1) & "\DB\VELRELIN_History.db", "History_Bounty")
                MD_SQLite_Import.SQLite_Import(AzDirectories(c - 1) & "\DB\VELRELIN_History.db", "History_Cash")
                MD_SQLite_Import.SQLite_Import(AzDirectories(c - 1) & "\DB\VELRELIN_History.db", "History_Commodity")

                If RetCode = -1 Then
                    Status_History = -1
                Else

                    STA_History.Text = "VERIFYING" : STA_History.ForeColor = Color.Yellow
                    Application.DoEvents()

                    For Line = 1 To AzBounty

                        Recs += 1
                        If Transfer_Halted = True Then : Status_History = 1 : GoTo Halted : End If
                        ENT_History.Text = Format(Recs, "###,###,###,##0") : Application.DoEvents()

                        For Column = 1 To 6
                            If IsDBNull(Ar_Bounty(Line, Column)) Then : Status_History = -1 : Exit For : End If
                        Next

                        ' Column 6 must not exceed AzDBStars: with AzDBStars = 5, a value of 7
                        ' sets ERROR. This Exit For leaves the row loop itself, not only a column
                        ' loop.
                        If Ar_Bounty(Line, 6) > AzDBStars Then : Status_History = -1 : Exit For : End If
                        If Status_History = -1 Then Exit For

                    Next

                    For Line = 1 To AzHistoryBounty

                        Recs += 1
                        If Transfer_Halted = True Then : Status_History = 1 : GoTo Halted : End If
                        ENT_History.Text = Format(Recs, "###,###,###,##0") : Application.DoEvents()

                        For Column = 1 To 7
                            If IsDBNull(Ar_HistoryBounty(Line, Column)) Then : Status_History = -1 : Exit For : End If
                        Next

                        If Ar_HistoryBounty(Line, 6) > AzDBStars Then Status_History = -1
                        ' Column 2 must read as zero through Val, which takes the leading number
                        ' of the text. "0" passes and "12" gives 12 and fails, while text with no
                        ' leading digits also reads as 0.
                        If Val(Ar_HistoryBounty(Line, 2)) <> 0 Then Status_History = -1
                        If Status_History = -1 Then Exit For

                    Next

                    For Line = 1 To AzHistory

                        Recs += 1
                        If Transfer_Halted = True Then : Status_History = 1 : GoTo Halted : End If
                        ENT_History.Text = Format(Recs, "###,###,###,##0") : Application.DoEvents()

                        ' History rows need all 18 columns filled. Commodity rows, checked next,
                        ' need only columns 1 and 2.
                        For Column = 1 To 18
                            If IsDBNull(Ar_History(Line, Column)) Then : Status_History = -1 : Exit For : End If
                        Next

                        If Status_History = -1 Then Exit For

                    Next

                    For Line = 1 To AzHistoryCom

                        Recs += 1
                        If Transfer_Halted = True Then : Status_History = 1 : GoTo Halted : End If
                        ENT_History.Text = Format(Recs, "###,###,###,##0") : Application.DoEvents()

                        For Column = 1 To 2
                            If IsDBNull(Ar_HistoryCom(Line, Column)) Then : Status_History = -1 : Exit For : End If
                        Next

                        If Status_History = -1 Then Exit For

                    Next

                End If

            Catch ex As Exception
                Status_History = -1
            End Try

        Next

' As in Verify_Missions, the player's four tables are imported again after the scan finishes or a
' halt jumps here, and RetCode is not checked for these calls.
Halted:
        MD_SQLite_Import.SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "Bounty")
        MD_SQLite_Import.SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "History_Bounty")
        MD_SQLite_Import.SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "History_Cash")
        MD_SQLite_Import.SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "History_Commodity")

        If Status_History = 2 Then Selected_History = False
        DB_indicator.Visible = False

        If Status_History = 2 Then : STA_History.ForeColor = Color.LimeGreen : STA_History.Text = "VERIFIED" : End If
        ' After the indicator is hidden this test is Status_History = 1. That value comes only
        ' from a halt, since nothing else in this method sets 1.
        If Status_History = 1 And DB_indicator.Visible = False Then : STA_History.ForeColor = Color.White : STA_History.Text = "UNVERIFIED" : End If
        If Status_History = -1 Then : STA_History.ForeColor = Color.Red : STA_History.Text = "ERROR" : End If

        ENT_History.ForeColor = VELRELIN_Color : TXT_History.ForeColor = VELRELIN_Color : TXT_HistoryFile.ForeColor = VELRELIN_Color
        Application.DoEvents()
        Refresh()
    End Sub

End Class
