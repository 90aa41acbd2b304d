' Replaces single game databases with their template copies, and creates, restores and deletes
' 7-Zip backups of the launcher's data folders. Each Replace_ method overwrites one .db file with
' its .tdm template, sets that database's status field, and then reloads its tables through
' SQLite_Import. It repaints the form between steps so the progress labels show while the work
' blocks the UI thread. Backup names carry the running VersionNr. A restore extracts into
' Backup_tmp and swaps the data in only when the version read from the file name matches.
' DB_indicator, StandbyGif and the REMOTE DATABASE label text act as shared busy and mode flags
' that the button handlers check.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports System.Runtime.InteropServices
Imports Newtonsoft.Json
Imports System.Data.SQLite
Imports System.Text.RegularExpressions


Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the shared DB_indicator onto this row's checkbox and paints the labels white, then
    ''' overwrites the live Panel.db with the template and reloads the PanelPosition table. Each
    ''' DoEvents lets the label changes paint before the next blocking file or database step, since
    ''' all of this runs on the UI thread.
    ''' </summary>
    Public Sub Replace_Panels()


        ' INDICATE DATABASE REPLACEMENT IN PROGRESS
        DB_indicator.Location = CHK_Panel.Location
        DB_indicator.Visible = True
        STA_Panel.Text = "REPLACING"
        STA_Panel.ForeColor = Color.White
        TXT_Panel.ForeColor = Color.White
        TXT_PanelFile.ForeColor = Color.White
        ENT_Panel.ForeColor = Color.White
        Application.DoEvents()

        ' REPLACE DB
        File.Copy(AppPath & "\TDM\Panel.tdm", AppPath & "\DB\Panel.db", True)
        Status_Panel = 2
        STA_Panel.Text = "READING"
        STA_Panel.ForeColor = Color.White
        Application.DoEvents()
        ' The import runs only after the copy has finished, so it reads the fresh template
        ' contents rather than the old data.
        SQLite_Import(AppPath & "\DB\Panel.db", "PanelPosition")
        STA_Panel.Text = "REPLACED"
        ENT_Panel.ForeColor = VELRELIN_Color
        TXT_Panel.ForeColor = VELRELIN_Color
        TXT_PanelFile.ForeColor = VELRELIN_Color
        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Follows the same sequence as Replace_Panels, but for the factions database in the
    ''' application DB folder, and it reloads only the Factions table.
    ''' </summary>
    Public Sub Replace_Factions()


        ' INDICATE DATABASE REPLACEMENT IN PROGRESS
        DB_indicator.Location = CHK_Factions.Location
        DB_indicator.Visible = True
        STA_Factions.Text = "REPLACING"
        STA_Factions.ForeColor = Color.White
        TXT_Factions.ForeColor = Color.White
        TXT_FactionsFile.ForeColor = Color.White
        ENT_Factions.ForeColor = Color.White
        Application.DoEvents()

        ' REPLACE DB
        File.Copy(AppPath & "\TDM\VELRELIN_Factions.tdm", AppPath & "\DB\VELRELIN_Factions.db", True)
        Status_Factions = 1
        STA_Factions.Text = "READING"
        STA_Factions.ForeColor = Color.White
        Application.DoEvents()
        SQLite_Import(AppPath & "\DB\VELRELIN_Factions.db", "Factions")
        STA_Factions.Text = "REPLACED"
        ENT_Factions.ForeColor = VELRELIN_Color
        TXT_Factions.ForeColor = VELRELIN_Color
        TXT_FactionsFile.ForeColor = VELRELIN_Color
        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' The logbook database lives under the commander's Player.Folder instead of AppPath, so
    ''' Player.Folder must be set before this is called. This method neither moves nor shows
    ''' DB_indicator; it only hides it at the end.
    ''' </summary>
    Public Sub Replace_Logbooks()

        ' INDICATE DATABASE REPLACEMENT IN PROGRESS
        STA_Logbook.Text = "REPLACING"
        STA_Logbook.ForeColor = Color.White
        TXT_Logbook.ForeColor = Color.White
        TXT_LogbookFile.ForeColor = Color.White
        ENT_Logbook.ForeColor = Color.White
        Application.DoEvents()

        ' REPLACE DB
        File.Copy(AppPath & "\TDM\VELRELIN_Logbook.tdm", Player.Folder & "\DB\VELRELIN_Logbook.db", True)
        Status_Logbook = 1
        STA_Logbook.Text = "READING"
        STA_Logbook.ForeColor = Color.White
        Application.DoEvents()
        SQLite_Import(Player.Folder & "\DB\VELRELIN_Logbook.db", "Log")
        STA_Logbook.Text = "REPLACED"
        ENT_Logbook.ForeColor = VELRELIN_Color
        TXT_Logbook.ForeColor = VELRELIN_Color
        TXT_LogbookFile.ForeColor = VELRELIN_Color
        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Replaces the commander's missions database and then imports two tables from the same file,
    ''' Missions first and MissionHistory second.
    ''' </summary>
    Public Sub Replace_Missions()

        ' INDICATE DATABASE REPLACEMENT IN PROGRESS
        DB_indicator.Location = CHK_Missions.Location
        DB_indicator.Visible = True
        STA_Missions.Text = "REPLACING"
        STA_Missions.ForeColor = Color.White
        TXT_Missions.ForeColor = Color.White
        TXT_MissionsFile.ForeColor = Color.White
        ENT_Missions.ForeColor = Color.White
        Application.DoEvents()

        ' REPLACE DB
        File.Copy(AppPath & "\TDM\VELRELIN_Missions.tdm", Player.Folder & "\DB\VELRELIN_Missions.db", True)
        Status_Missions = 1
        STA_Missions.Text = "READING"
        STA_Missions.ForeColor = Color.White
        Application.DoEvents()
        SQLite_Import(Player.Folder & "\DB\VELRELIN_Missions.db", "Missions")
        SQLite_Import(Player.Folder & "\DB\VELRELIN_Missions.db", "MissionHistory")
        STA_Missions.Text = "REPLACED"
        ENT_Missions.ForeColor = VELRELIN_Color
        TXT_Missions.ForeColor = VELRELIN_Color
        TXT_MissionsFile.ForeColor = VELRELIN_Color
        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Replaces the history database. After the copy and before any import, it calls
    ''' DB_CommoditiesHistory_AddInitialEntries, so the four tables read afterwards include whatever
    ''' that call adds.
    ''' </summary>
    Public Sub Replace_History()

        ' INDICATE DATABASE REPLACEMENT IN PROGRESS
        DB_indicator.Location = CHK_History.Location
        DB_indicator.Visible = True
        STA_History.Text = "REPLACING"
        STA_History.ForeColor = Color.White
        TXT_History.ForeColor = Color.White
        TXT_HistoryFile.ForeColor = Color.White
        ENT_History.ForeColor = Color.White
        Application.DoEvents()

        ' REPLACE DB
        File.Copy(AppPath & "\TDM\VELRELIN_History.tdm", Player.Folder & "\DB\VELRELIN_History.db", True)
        Status_History = 2
        DB_CommoditiesHistory_AddInitialEntries()
        STA_History.Text = "READING"
        STA_History.ForeColor = Color.White
        Application.DoEvents()
        SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "Bounty")
        SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "History_Bounty")
        SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "History_Cash")
        SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "History_Commodity")
        STA_History.Text = "REPLACED"
        ENT_History.ForeColor = VELRELIN_Color
        TXT_History.ForeColor = VELRELIN_Color
        TXT_HistoryFile.ForeColor = VELRELIN_Color
        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Unlike the other Replace_ methods, this one reads no tables back. Instead it clears the
    ''' player's active exploration and its name and persists that through Save_Player_Data, so the
    ''' player record no longer points at an exploration held in the replaced database.
    ''' </summary>
    Public Sub Replace_Explorationss()

        ' INDICATE DATABASE REPLACEMENT IN PROGRESS
        STA_Explorations.Text = "REPLACING"
        STA_Explorations.ForeColor = Color.White
        TXT_Explorations.ForeColor = Color.White
        TXT_ExplorationsFile.ForeColor = Color.White
        ENT_Explorations.ForeColor = Color.White
        Application.DoEvents()

        ' REPLACE DB
        File.Copy(AppPath & "\TDM\VELRELIN_Explorations.tdm", Player.Folder & "\DB\VELRELIN_Explorations.db", True)
        Status_Explorations = 2
        Player.ExplorationActive = False
        Player.ExplorationName = ""
        Save_Player_Data()
        STA_Explorations.Text = "REPLACED"
        ENT_Explorations.ForeColor = VELRELIN_Color
        TXT_Explorations.ForeColor = VELRELIN_Color
        TXT_ExplorationsFile.ForeColor = VELRELIN_Color
        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Creating a backup is refused while a database replacement shows DB_indicator, or when the
    ''' database label reports a remote database. Cancelling the dialog leaves FileName empty, so
    ''' nothing is archived.
    ''' </summary>
    Private Sub BTN_Create_Click(sender As Object, e As EventArgs) Handles BTN_Create.Click

        ' SAVE BACKUP
        If DB_indicator.Visible = True Then Exit Sub
        If TXT_Database.Text.Contains("REMOTE DATABASE") Then Exit Sub
        Dim TMP_Filename As String
        Dim SaveDialog As New SaveFileDialog

        Play_Click()
        SaveDialog.InitialDirectory = AppPath & "\BACKUP\"
        SaveDialog.Filter = "VELRELIN Backup File|*.7z"
        SaveDialog.Title = "Save Backup file"
        SaveDialog.ShowDialog()

        ' ZIP DB FILES TO BACKUP FILE
        If SaveDialog.FileName <> "" Then
            BTN_Create.Text = "PLEASE WAIT"
            BTN_LaunchVELRELIN.BackColor = Color.Black
            BTN_LaunchVELRELIN.ForeColor = Color.White
            BTN_LaunchVELRELIN.Text = ""
            StandbyGif.Visible = True
            Application.DoEvents()
            TMP_Filename = SaveDialog.FileName
            Dim Backup_Filename As String
            ' The chosen name gets the version appended before the extension. For example,
            ' C:\B\save.7z loses three characters to give C:\B\save, which becomes C:\B\save_V
            ' plus VersionNr plus .7z. Any other name loses four characters, which assumes a
            ' three-letter extension.
            If TMP_Filename.Contains("7z") Then
                Backup_Filename = Microsoft.VisualBasic.Left(TMP_Filename, (Len(TMP_Filename) - 3)) & "_V" & VersionNr & ".7z"
            Else
                Backup_Filename = Microsoft.VisualBasic.Left(TMP_Filename, (Len(TMP_Filename) - 4)) & "_V" & VersionNr & ".7z"
            End If
            ' The 7-Zip "a" command adds to an archive, so the second call adds the DB folder to
            ' the archive that the first call created with CMDR. Each run waits for 7-Zip to exit.
            Run_7z("a """ & Backup_Filename & """ """ & AppPath & "\CMDR""")
            Thread.Sleep(1000)
            Run_7z("a """ & Backup_Filename & """ """ & AppPath & "\DB""")
            Thread.Sleep(1000)
            ' Writes a separate ErrorReportFiles archive of the DB folder into the application
            ' folder, tagged with VersionNr. It goes through cmd with a hidden window, and Shell
            ' waits for it because its last argument is True.
            Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" a """ & AppPath & "\ErrorReportFiles_V" & VersionNr & ".7z"" """ & AppPath & "\DB""""", AppWinStyle.Hide, True)
            BTN_Create.Text = "BACKUP CREATED"
            BTN_Create.ForeColor = Color.LimeGreen
            Application.DoEvents()
            Thread.Sleep(2000)
            BTN_Create.Text = "CREATE"
            BTN_Create.ForeColor = Color.White
            StandbyGif.Visible = False
            ' Check_Launch runs after StandbyGif is hidden, which resets the launch button that
            ' was blanked when the backup started.
            Check_Launch()
            Me.Refresh()

        End If
    End Sub

    ''' <summary>
    ''' Runs 7-Zip from the BIN folder with the given command-line arguments and blocks until it
    ''' exits. If the executable is missing, it returns silently and no archive is written.
    ''' </summary>
    Private Sub Run_7z(Arguments As String)
        ' RUN 7-ZIP HIDDEN AND WAIT UNTIL IT IS DONE
        If Not File.Exists(AppPath & "\BIN\7z.EXE") Then Exit Sub
        Dim ZipInfo As New ProcessStartInfo(Path.Combine(AppPath, "BIN", "7z.EXE"), Arguments)
        ZipInfo.UseShellExecute = False
        ZipInfo.CreateNoWindow = True
        ZipInfo.WindowStyle = ProcessWindowStyle.Hidden
        Using ZipProcess As Process = Process.Start(ZipInfo)
            ZipProcess.WaitForExit()
        End Using
    End Sub

    ''' <summary>
    ''' Removes the highlight only when no replacement or backup is in progress, so the busy look of
    ''' the buttons stays during those operations.
    ''' </summary>
    Private Sub BTN_Create_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Delete.MouseLeave, BTN_Restore.MouseLeave, BTN_Create.MouseLeave
        If DB_indicator.Visible = False And StandbyGif.Visible = False Then Button_Dehighlight(sender)
    End Sub

    ''' <summary>
    ''' Shows the last captured EDMC debug output. The OK/Cancel result is not used.
    ''' </summary>
    Private Sub Value_EDMC_Status_Click(sender As Object, e As EventArgs) Handles Value_EDMC_Status.Click
        MsgBox(EXT_EDMC.DebugEDMCOutput, MsgBoxStyle.OkCancel, "EDMC OUTPUT")
    End Sub
    Private Sub BTN_Create_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Delete.MouseMove, BTN_Restore.MouseMove, BTN_Create.MouseMove
        ' BACKUP CONTROLS
        If DB_indicator.Visible = True Then Exit Sub
        If StandbyGif.Visible = True Then Exit Sub
        If TXT_Database.Text.Contains("REMOTE") Then Exit Sub
        Button_Highlight(sender)
    End Sub

    ''' <summary>
    ''' Restores a backup in these steps: unpack into a fresh Backup_tmp, normalise its layout,
    ''' compare the version in the file name with VersionNr, and only on a match replace the DB,
    ''' CMDR and config files and reload everything.
    ''' </summary>
    Private Sub BTN_Restore_Click(sender As Object, e As EventArgs) Handles BTN_Restore.Click


        ' RESTORE BACKUP
        If DB_indicator.Visible = True Then Exit Sub
        If TXT_Database.Text.Contains("REMOTE DATABASE") Then Exit Sub
        Dim LoadDialog As New OpenFileDialog
        Dim Backup_Filename As String
        Dim MoveData_Filename As String
        Dim Backup_Version As String = ""
        Dim position As Long

        ' IF REQUESTED, START RESTORE PROCESS
        Play_Click()
        LoadDialog.InitialDirectory = AppPath & "\BACKUP\"
        LoadDialog.Filter = "VELRELIN Backup File|*.7z;*.rar"
        LoadDialog.Title = "Select the VELRELIN Backup file to load"
        LoadDialog.ShowDialog()

        ' COPY BACKUP FILE(S) FROM BACKUP\DIRECTORY TO VELRELIN BASE DIRECTORY
        If LoadDialog.FileName <> "" Then

            ' INDICATE START OF BACKUP RESTORE
            Saving = True
            BTN_Restore.BackColor = VELRELIN_Color
            BTN_Restore.ForeColor = Color.Black
            BTN_Restore.Text = "PLEASE WAIT"
            BTN_LaunchVELRELIN.BackColor = Color.Black
            BTN_LaunchVELRELIN.ForeColor = Color.White
            BTN_LaunchVELRELIN.Text = ""
            StandbyGif.Visible = True
            Application.DoEvents()
            Backup_Filename = LoadDialog.FileName
            ' SafeFileName is the name without its folder. The version is read from it, so folder
            ' names in the path cannot give a false "_V1" match.
            MoveData_Filename = LoadDialog.SafeFileName

            ' CLEAR BACKUP_TMP DIRECTORY (CREATES CONFLICTS OTHERWISE)
            If Directory.Exists(AppPath & "\Backup_tmp") Then
                ' Subfolders are removed recursively first. The non-recursive Directory.Delete
                ' below throws if files remain at the top level, and in that case the catch
                ' deletes those files and tries again.
                For Each foundFile As String In Directory.GetDirectories(AppPath & "\Backup_tmp")
                    Directory.Delete(foundFile, True)
                    Application.DoEvents()
                Next
                Try
                    Directory.Delete(AppPath & "\Backup_tmp")
                    Application.DoEvents()
                Catch ex As Exception
                    For Each foundFile As String In Directory.GetFiles(AppPath & "\Backup_tmp")
                        File.Delete(foundFile)
                        Application.DoEvents()
                    Next
                    Directory.Delete(AppPath & "\Backup_tmp")
                End Try
            End If

            ' START BACKUP_TMP DIRECTORY
            Directory.CreateDirectory(AppPath & "\Backup_tmp")
            Application.DoEvents()
            Directory.CreateDirectory(AppPath & "\Backup_tmp\DB")
            Application.DoEvents()
            Directory.CreateDirectory(AppPath & "\Backup_tmp\CMDR")
            Application.DoEvents()

            ' MOVE BACKUP FILE TO BACKUP_TMP DIRECTORY, UNZIP AND DELETE BACKUP FILE AGAIN
            File.Copy(Backup_Filename, AppPath & "\Backup_tmp\backup_tmp.7z")
            Application.DoEvents()
            ' Extracts with 7-Zip's "x" command into Backup_tmp, which keeps the archive's folder
            ' structure, such as DB and CMDR. Shell waits for it to finish because its last
            ' argument is True.
            Shell("cmd /c """"" & AppPath & "\BIN\7z.EXE"" x """ & AppPath & "\Backup_tmp\backup_tmp.7z"" -o""" & AppPath & "\Backup_tmp""""", AppWinStyle.Hide, True)
            Thread.Sleep(1000)
            File.Delete(AppPath & "\Backup_tmp\backup_tmp.7z")
            Thread.Sleep(1000)

            ' DELETE BAD DB FILES IF EXISTING
            File.Delete(AppPath & "\Backup_tmp\DB\Resources.db")
            File.Delete(AppPath & "\Backup_tmp\DB\Languages.db")
            Thread.Sleep(1000)

            ' MOVE FILES FROM BACKUP_TMP TO DB FOLDER IF PROPER VELRELIN BACKUP
            If File.Exists(AppPath & "\Backup_tmp\VELRELIN_Stars.db") Then
                DirectoryCopy(AppPath & "\Backup_tmp", AppPath & "\Backup_tmp\DB", False)
                Directory.Delete(AppPath & "\Backup_tmp\CMDR", True)
            End If

            ' CHECK IF BACKUP FILE IS PROPER VELRELIN BACKUP FILE BY POSITION OF "_V1"
            position = InStr(MoveData_Filename, "_V1")
            If position <> 0 Then
                If Backup_Filename.Contains(".rar") Then
                    Backup_Version = Mid(MoveData_Filename, CInt(position + 2), CInt(InStr(MoveData_Filename, ".rar") - position - 2))
                Else
                    ' For example, Backup_V1.5.7z has "_V1" at position 7 and ".7z" at 12. Mid
                    ' starts at 9 and takes 12 - 7 - 2 = 3 characters, giving "1.5".
                    Backup_Version = Mid(MoveData_Filename, CInt(position + 2), CInt(InStr(MoveData_Filename, ".7z") - position - 2))
                End If
            End If

            ' CHECK VERSION NR. TO PREVENT MISMATCHES OF DATABASE VERSION AND VELRELIN VERSION
            If Backup_Version = "" Or Backup_Version <> VersionNr Then

                ' IF NO MATCH OF BACKUP_TMP AND VELRELIN DATABASE VERSIONS EXISTS, THEN ABORT RESTORE PROCESS
                MsgBox(
                    "DATABASE FROM A DIFFERENT VERSION!" & vbCrLf & "-------------------------------------------" & vbCrLf & "Please use TRANSFER now and select the 'backup_tmp' folder in your VELRELIN installation folder as your source.",
                    MsgBoxStyle.OkOnly)
                Saving = False
                BTN_Restore.Text = "RESTORE"
                BTN_Restore.BackColor = Color.Black
                BTN_Restore.ForeColor = Color.White

            Else

                ' IF VERSION NR. IS THE SAME, CONTINUE RESTORE PROCESS
                EDDB_Service_Ready = False
                Player.Relay_Activated = False
                EDDB_Status = ""
                EDDB_Breaker = True
                ENT_Bookmarks.Text = "0"
                ENT_Locations.Text = "0"
                ENT_Logbook.Text = "0"
                ENT_Markets.Text = "0"
                ENT_Panel.Text = "0"
                ENT_Cmdrs.Text = "0"
                ENT_Stars.Text = "0"
                ENT_UMarkets.Text = "0"
                ENT_Wares.Text = "0"
                ENT_Factions.Text = "0"
                ENT_Missions.Text = "0"
                ENT_History.Text = "0"
                ENT_Explorations.Text = "0"
                Application.DoEvents()

                ' CLEAR DB DIRECTORY (CREATES CONFLICTS OTHERWISE) AND RE-FILL BY CONTENT OF BACKUP_TMP
                Directory.Delete(AppPath & "\DB", True)
                If Directory.Exists(AppPath & "\CMDR") Then Directory.Delete(AppPath & "\CMDR", True)
                DirectoryCopy(AppPath & "\Backup_tmp\DB", AppPath & "\DB", True)
                DirectoryCopy(AppPath & "\Backup_tmp\CMDR", AppPath & "\CMDR", True)
                ' The old config is deleted first because File.Move fails when the target exists.
                ' If the backup has no VELRELIN.config, the current one is kept.
                If File.Exists(AppPath & "\Backup_tmp\VELRELIN.config") Then
                    File.Delete(AppPath & "\VELRELIN.config")
                    File.Move(AppPath & "\Backup_tmp\VELRELIN.config", AppPath & "\VELRELIN.config")
                End If
                ' Backup_tmp is removed only after all copies and the config move have finished,
                ' because each of them reads from it.
                Directory.Delete(AppPath & "\Backup_tmp", True)

                ' READ THE RESTORED CONFIG; THE COMMANDER'S FOLDER AND THE DATABASES THE BACKUP LACKS (RESOURCES, LANGUAGES) COME FROM THE TEMPLATES
                Read_VELRELIN_config()
                ' The restored config must be read before this line, because this is where the
                ' commander's folder path is first used to create its DB folder.
                Directory.CreateDirectory(Player.Folder & "\DB")
                Check_Databases()

                ' NOW IMPORT ALL BACKUP DATABASE TO VELRELIN
                Import_Databases()

                ' REFERENCE WITH VELRELIN VERSION (DB SUBVERSION INCLUDED)
                Check_DBFiles()

                ' CHECK AND READ DB ENTRIES
                Count_Database_Entries(True)

                ' READ PLAYER DATA
                Read_Player_Data()

                ' THE CURRENT STAR AS THE LAUNCHER'S START FINDS IT, IN THE RESTORED STAR TABLE (0 WHERE IT LACKS IT)
                StarID = 0
                ' StarID is cleared before GetLastPosition, so a star from before the restore is
                ' not carried into Current.StarID.
                GetLastPosition()
                Current.StarID = StarID

                ' UPDATE VELRELIN DB IF REQUIRED
                Upgrade_Check()

            End If

            ' STOP SAVING
            Check_Launch()
            BTN_Restore.BackColor = Color.Black
            BTN_Restore.ForeColor = Color.White
            BTN_Restore.Text = "BACKUP RESTORED"
            BTN_Restore.ForeColor = Color.LimeGreen
            Application.DoEvents()
            Thread.Sleep(2000)
            Saving = False
            BTN_Restore.Text = "RESTORE"
            BTN_Restore.ForeColor = Color.White


        End If

    End Sub

    ''' <summary>
    ''' Deleting a backup is refused only while StandbyGif shows or the database is remote. The
    ''' dialog lists both .7z and .rar files, and the chosen file is deleted without a further
    ''' prompt.
    ''' </summary>
    Private Sub BTN_Delete_Click(sender As Object, e As EventArgs) Handles BTN_Delete.Click

        ' DELETE BACKUP
        If StandbyGif.Visible = True Then Exit Sub
        If TXT_Database.Text.Contains("REMOTE DATABASE") Then Exit Sub
        Dim LoadDialog As New OpenFileDialog
        Dim Backup_Filename As String

        ' IF REQUESTED, DELETE BACKUP
        Play_Click()
        LoadDialog.InitialDirectory = AppPath & "\BACKUP\"
        LoadDialog.Filter = "VELRELIN Backup File|*.7z;*.rar"
        LoadDialog.Title = "Select the VELRELIN Backup file to delete"
        LoadDialog.ShowDialog()
        If LoadDialog.FileName <> "" Then
            Backup_Filename = LoadDialog.FileName
            ' A cancelled dialog leaves FileName empty, so this line runs only for a file the user
            ' picked.
            File.Delete(Backup_Filename)
            BTN_Delete.Text = "BACKUP DELETED"
            BTN_Delete.ForeColor = Color.LimeGreen
            Application.DoEvents()
            Thread.Sleep(2000)
            BTN_Delete.Text = "DELETE"
            BTN_Delete.ForeColor = Color.White
        End If

    End Sub


End Class
