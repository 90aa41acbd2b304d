Imports System.IO

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

#Region "TDM Transfer - databases"

    ''' <summary>
    ''' Stars: an older database is read and written into the TDM copy row by row (duplicates
    ''' included), a current one is copied.
    ''' </summary>
    Public Sub Transfer_Stars()
        ' The source database must exist in the unpacked TempDir\DB folder; if it is missing, no
        ' copy or import is tried and the row ends as FAILED, though its colours are still reset
        ' at the end.
        If File.Exists(TempDir & "\DB\VELRELIN_Stars.db") Then
            ' DB_indicator is moved next to this database's checkbox and shown only while it is
            ' processed, so one indicator serves every row.
            DB_indicator.Location = CHK_Stars.Location
            DB_indicator.Visible = True
            TXT_Stars.ForeColor = Color.White
            TXT_StarsFile.ForeColor = Color.White
            ENT_Stars.ForeColor = Color.White

            ' Only a strictly older remote version is imported table by table. An equal or newer
            ' version is copied as a whole file, so an old layout is never copied over the current
            ' TDM database.
            If RemoteDBVersion < Version_DBStars Then
                STA_Stars.Text = "READING"
                STA_Stars.ForeColor = Color.White
                ' All work runs on the UI thread, so DoEvents is what lets the new status text
                ' paint before the long read starts.
                Application.DoEvents()
                ' Both tables are read before anything is written; the transfer steps below use
                ' Ar_IMPStars and Ar_IMPDuplicates with their counts AzIMPStars and
                ' AzIMPDuplicates.
                SQLite_IMP_Import(TempDir & "\DB\VELRELIN_Stars.db", "Stars")
                SQLite_IMP_Import(TempDir & "\DB\VELRELIN_Stars.db", "Duplicates")

                STA_Stars.Text = "TRANSFERRING"
                Application.DoEvents()
                ' A zero count skips the write. Duplicates are written only if the stars step did
                ' not set Transfer_Halted.
                If AzIMPStars > 0 Then SQLite_Transfer_DBStars(AppPath & "\TDM\DB\VELRELIN_Stars.db", Ar_IMPStars)
                If AzIMPDuplicates > 0 And Transfer_Halted = False Then SQLite_Transfer_DBStars_Duplicates(AppPath & "\TDM\DB\VELRELIN_Stars.db", Ar_IMPDuplicates)

                ' Exit Sub leaves straight away, so the colour reset and the hiding of
                ' DB_indicator at the end of the method do not run for a stopped transfer.
                If Transfer_Halted = True Then
                    STA_Stars.Text = "STOPPED"
                    STA_Stars.ForeColor = Color.Red
                    Exit Sub
                End If
            Else
                STA_Stars.Text = "COPYING"
                STA_Stars.ForeColor = Color.White
                Application.DoEvents()
                ' The True argument lets the copy overwrite the existing TDM database.
                File.Copy(TempDir & "\DB\VELRELIN_Stars.db", AppPath & "\TDM\DB\VELRELIN_Stars.db", True)
            End If

            STA_Stars.Text = "FINALIZE"
            STA_Stars.ForeColor = Color.White
            Application.DoEvents()
            ' SQLite_Import_Count leaves its result in DataCount, which must be read before
            ' another count call replaces it. The format groups thousands, e.g. 1234567 shows as
            ' "1,234,567" and 0 as "0".
            SQLite_Import_Count(AppPath & "\TDM\DB\VELRELIN_Stars.db", "Stars", False)
            ENT_Stars.Text = Format(DataCount, "###,###,###,##0")

            STA_Stars.Text = "TRANSFERRED"
            STA_Stars.ForeColor = Color.LimeGreen
            Application.DoEvents()
        Else
            STA_Stars.Text = "FAILED"
            STA_Stars.ForeColor = Color.Red
        End If

        ' This reset runs after both TRANSFERRED and FAILED, returning the row to VELRELIN_Color.
        ENT_Stars.ForeColor = VELRELIN_Color
        TXT_Stars.ForeColor = VELRELIN_Color
        TXT_StarsFile.ForeColor = VELRELIN_Color
        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Cartography: the stars are written before the bodies, whose progress continues the stars'
    ''' count.
    ''' </summary>
    Public Sub Transfer_Cartography()
        If File.Exists(TempDir & "\DB\VELRELIN_Cartography.db") Then
            DB_indicator.Location = CHK_Cartography.Location
            DB_indicator.Visible = True
            TXT_Cartography.ForeColor = Color.White
            TXT_CartographyFile.ForeColor = Color.White
            ENT_Cartography.ForeColor = Color.White

            If RemoteDBVersion < Version_DBCartography Then
                STA_Cartography.Text = "READING"
                STA_Cartography.ForeColor = Color.White
                Application.DoEvents()
                SQLite_IMP_Import(TempDir & "\DB\VELRELIN_Cartography.db", "CartoStars")
                SQLite_IMP_Import(TempDir & "\DB\VELRELIN_Cartography.db", "CartoBodies")

                STA_Cartography.Text = "TRANSFERRING"
                Application.DoEvents()
                ' Unlike the stars database, each cartography transfer is also given its row
                ' count.
                If AzIMPCartoStars > 0 Then SQLite_Transfer_DBCartoStars(AppPath & "\TDM\DB\VELRELIN_Cartography.db", Ar_IMPCartoStars, AzIMPCartoStars)
                ' Bodies are written only after the stars and only if the stars step did not halt.
                If AzIMPCartoBodies > 0 And Transfer_Halted = False Then SQLite_Transfer_DBCartoBodies(AppPath & "\TDM\DB\VELRELIN_Cartography.db", Ar_IMPCartoBodies, AzIMPCartoBodies)

                If Transfer_Halted = True Then
                    STA_Cartography.Text = "STOPPED"
                    STA_Cartography.ForeColor = Color.Red
                    Exit Sub
                End If
            Else
                STA_Cartography.Text = "COPYING"
                STA_Cartography.ForeColor = Color.White
                Application.DoEvents()
                File.Copy(TempDir & "\DB\VELRELIN_Cartography.db", AppPath & "\TDM\DB\VELRELIN_Cartography.db", True)
            End If

            STA_Cartography.Text = "FINALIZE"
            STA_Cartography.ForeColor = Color.White
            Application.DoEvents()
            Dim Total As Long
            ' Total keeps the stars count because the bodies count below overwrites DataCount,
            ' e.g. 120 stars and 480 bodies show "600".
            SQLite_Import_Count(AppPath & "\TDM\DB\VELRELIN_Cartography.db", "CartoStars", False)
            Total = DataCount
            SQLite_Import_Count(AppPath & "\TDM\DB\VELRELIN_Cartography.db", "CartoBodies", False)
            ENT_Cartography.Text = Format(Total + DataCount, "###,###,###,##0")

            STA_Cartography.Text = "TRANSFERRED"
            STA_Cartography.ForeColor = Color.LimeGreen
            Application.DoEvents()
        Else
            STA_Cartography.Text = "FAILED"
            STA_Cartography.ForeColor = Color.Red
        End If

        ENT_Cartography.ForeColor = VELRELIN_Color
        TXT_Cartography.ForeColor = VELRELIN_Color
        TXT_CartographyFile.ForeColor = VELRELIN_Color
        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Registered markets: an older database goes through Transferring_RMarkets_Database, a current
    ''' one is copied.
    ''' </summary>
    Public Sub Transfer_Markets()
        If File.Exists(TempDir & "\DB\VELRELIN_RMarkets.db") Then
            DB_indicator.Location = CHK_Markets.Location
            DB_indicator.Visible = True
            TXT_Markets.ForeColor = Color.White
            TXT_MarketsFile.ForeColor = Color.White
            ENT_Markets.ForeColor = Color.White

            If RemoteDBVersion < Version_DBRMarkets Then
                STA_Markets.Text = "READING"
                STA_Markets.ForeColor = Color.White
                Application.DoEvents()
                SQLite_IMP_Import(TempDir & "\DB\VELRELIN_RMarkets.db", "Markets")
                ' After the Markets table is read, Transferring_RMarkets_Database does the
                ' writing, and its halt is checked right after.
                Transferring_RMarkets_Database()

                If Transfer_Halted = True Then
                    STA_Markets.Text = "STOPPED"
                    STA_Markets.ForeColor = Color.Red
                    Exit Sub
                End If
            Else
                STA_Markets.Text = "COPYING"
                STA_Markets.ForeColor = Color.White
                Application.DoEvents()
                File.Copy(TempDir & "\DB\VELRELIN_RMarkets.db", AppPath & "\TDM\DB\VELRELIN_RMarkets.db", True)
            End If

            STA_Markets.Text = "FINALIZE"
            STA_Markets.ForeColor = Color.White
            Application.DoEvents()
            SQLite_Import_Count(AppPath & "\TDM\DB\VELRELIN_RMarkets.db", "Markets", False)
            ENT_Markets.Text = Format(DataCount, "###,###,###,##0")

            STA_Markets.Text = "TRANSFERRED"
            STA_Markets.ForeColor = Color.LimeGreen
            Application.DoEvents()
        Else
            STA_Markets.Text = "FAILED"
            STA_Markets.ForeColor = Color.Red
        End If

        ENT_Markets.ForeColor = VELRELIN_Color
        TXT_Markets.ForeColor = VELRELIN_Color
        TXT_MarketsFile.ForeColor = VELRELIN_Color
        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Writes the logbook read by Transfer_Logbook (Ar_IMPLogbook) into the logbook of one commander
    ''' folder under TDM\DB\CMDR.
    ''' </summary>
    Public Sub Transferring_Logbook_Database(CmdrFolder As String, SourceDB As String)
        ' Nothing changes on screen if the source is missing or no logbook rows were read. The Or
        ' evaluates both sides, which is harmless here.
        If Not File.Exists(SourceDB) Or AzIMPLogbook = 0 Then Exit Sub

        STA_Logbook.Text = "TRANSFERRING"
        STA_Logbook.ForeColor = Color.White
        Application.DoEvents()

        ' An existing logbook is kept, so the rows are added to it. Only a commander without one
        ' gets a fresh copy of the VELRELIN_Logbook.tdm template.
        If Not Directory.Exists(CmdrFolder & "\DB") Then Directory.CreateDirectory(CmdrFolder & "\DB")
        If Not File.Exists(CmdrFolder & "\DB\VELRELIN_Logbook.db") Then File.Copy(AppPath & "\TDM\VELRELIN_Logbook.tdm", CmdrFolder & "\DB\VELRELIN_Logbook.db")
        ' The transfer shows its progress up to DataCount.
        DataCount = AzIMPLogbook
        SQLite_Transfer_DBLogbook(CmdrFolder & "\DB\VELRELIN_Logbook.db", Ar_IMPLogbook, AzIMPLogbook)
    End Sub

    ''' <summary>
    ''' Missions, history and explorations belong to each commander: the database of every
    ''' commander found in the old folder replaces the one of the same commander under TDM\DB\CMDR
    ''' (an old single-commander folder goes to the current commander).
    ''' </summary>
    Private Sub Transfer_CmdrDB(DBFile As String, Tables() As String, STA As Label, ENT As Label, TXT As Label, TXTFile As Label, CHK As Label)
        Dim Sources() As String
        ' A CMDR folder means the backup holds one subfolder per commander; without it, TempDir
        ' itself is treated as a single commander's folder.
        If Directory.Exists(TempDir & "\CMDR") Then
            Sources = Directory.GetDirectories(TempDir & "\CMDR")
        Else
            Sources = {TempDir}
        End If
        ' PName is both the fallback target folder and the folder whose database is counted at the
        ' end.
        Dim PName As String = CleanPlayerName(Player.Name)
        Dim Found As Boolean = False

        DB_indicator.Location = CHK.Location
        DB_indicator.Visible = True
        TXT.ForeColor = Color.White
        TXTFile.ForeColor = Color.White
        ENT.ForeColor = Color.White
        STA.Text = "COPYING"
        STA.ForeColor = Color.White
        Application.DoEvents()

        For Each Source As String In Sources
            ' The halt is checked before each commander's copy, so files already copied stay in
            ' place and the row keeps its white colours.
            If Transfer_Halted = True Then
                STA.Text = "STOPPED"
                STA.ForeColor = Color.Red
                Exit Sub
            End If
            If File.Exists(Source & "\DB\" & DBFile) Then
                ' The local folder is matched by the source folder's name, e.g. TempDir\CMDR\Alpha
                ' goes to TDM\DB\CMDR\Alpha if that folder already exists.
                Dim Target As String = AppPath & "\TDM\DB\CMDR\" & Path.GetFileName(Source)
                ' A single-commander source, or a commander with no local folder, goes to PName
                ' instead. With several such sources, the last one copied is the one kept.
                If Source = TempDir Or Not Directory.Exists(Target) Then Target = AppPath & "\TDM\DB\CMDR\" & PName
                ' CreateDirectory also creates the commander folder and does nothing if the path
                ' already exists.
                Directory.CreateDirectory(Target & "\DB")
                File.Copy(Source & "\DB\" & DBFile, Target & "\DB\" & DBFile, True)
                Found = True
                Application.DoEvents()
            End If
        Next

        ' Found is set only when at least one commander's file was copied, so an empty or
        ' unmatched backup is reported as FAILED.
        If Found = True Then
            STA.Text = "FINALIZE"
            Application.DoEvents()
            ' The count shown is the current commander's.
            Dim Total As Long = 0
            ' If the current commander got no file, the row still shows TRANSFERRED with a count
            ' of 0.
            If File.Exists(AppPath & "\TDM\DB\CMDR\" & PName & "\DB\" & DBFile) Then
                ' The count is the sum over the listed tables, e.g. Missions plus MissionHistory
                ' for the missions database.
                For Each Table As String In Tables
                    SQLite_Import_Count(AppPath & "\TDM\DB\CMDR\" & PName & "\DB\" & DBFile, Table, False)
                    Total += DataCount
                Next
            End If
            ENT.Text = Format(Total, "###,###,###,##0")
            STA.Text = "TRANSFERRED"
            STA.ForeColor = Color.LimeGreen
        Else
            STA.Text = "FAILED"
            STA.ForeColor = Color.Red
        End If

        ENT.ForeColor = VELRELIN_Color
        TXT.ForeColor = VELRELIN_Color
        TXTFile.ForeColor = VELRELIN_Color
        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()
    End Sub

    Public Sub Transfer_Missions()
        ' The table array decides only which tables are counted for the display; the whole
        ' database file is copied regardless.
        Transfer_CmdrDB("VELRELIN_Missions.db", {"Missions", "MissionHistory"}, STA_Missions, ENT_Missions, TXT_Missions, TXT_MissionsFile, CHK_Missions)
    End Sub

    Public Sub Transfer_History()
        ' The history count adds up the bounty table and the three history tables.
        Transfer_CmdrDB("VELRELIN_History.db", {"Bounty", "History_Bounty", "History_Cash", "History_Commodity"}, STA_History, ENT_History, TXT_History, TXT_HistoryFile, CHK_History)
    End Sub

    Public Sub Transfer_Explorations()
        Transfer_CmdrDB("VELRELIN_Explorations.db", {"Explorations", "Routes"}, STA_Explorations, ENT_Explorations, TXT_Explorations, TXT_ExplorationsFile, CHK_Explorations)
    End Sub

#End Region

#Region "TDM Transfer - folders"

    ''' <summary>
    ''' Backups, map pictures and routes are folders: their files are copied into the local folder,
    ''' files of the same name overwritten.
    ''' </summary>
    Private Sub Transfer_Folder(Source As String, Target As String, STA As Label, ENT As Label, TXT As Label, TXTFolder As Label)
        ' Folder rows do not move DB_indicator; only the status and colours show the progress.
        If Directory.Exists(Source) Then
            TXT.ForeColor = Color.White
            TXTFolder.ForeColor = Color.White
            ENT.ForeColor = Color.White
            STA.Text = "COPYING"
            STA.ForeColor = Color.White
            Application.DoEvents()
            ' Files with the same name in Target are overwritten by the copy.
            DirectoryCopy(Source, Target, True)
            ' The count covers every file now under Target, including its subfolders and files
            ' that were there before the copy, not only the ones just copied.
            ENT.Text = Format(Directory.GetFiles(Target, "*.*", SearchOption.AllDirectories).Length, "###,###,###,##0")
            STA.Text = "TRANSFERRED"
            STA.ForeColor = Color.LimeGreen
        Else
            STA.Text = "FAILED"
            STA.ForeColor = Color.Red
        End If
        ENT.ForeColor = VELRELIN_Color
        TXT.ForeColor = VELRELIN_Color
        TXTFolder.ForeColor = VELRELIN_Color
        Application.DoEvents()
        Me.Refresh()
    End Sub

    Public Sub Transfer_Backups()
        Transfer_Folder(TempDir & "\BACKUP", AppPath & "\BACKUP", STA_Backups, ENT_Backups, TXT_Backups, TXT_BackupsFolder)
    End Sub

    Public Sub Transfer_CartoPics()
        ' Map pictures go to CartoPicsPath, while backups and routes go under AppPath.
        Transfer_Folder(TempDir & "\Cartography", CartoPicsPath, STA_CartoPics, ENT_CartoPics, TXT_CartoPics, TXT_CartoPicsFolder)
    End Sub

    Public Sub Transfer_Routes()
        Transfer_Folder(TempDir & "\ROUTES", AppPath & "\ROUTES", STA_Routes, ENT_Routes, TXT_Routes, TXT_RoutesFolder)
    End Sub

#End Region

End Class
