' Walks the user through moving an older install's database into this one, with one click handler
' that acts as a three-state machine keyed on the transfer button's caption. "TRANSFER" picks and
' checks an old folder, counts its entries and arms the button as "START TRANSFER" when any
' category is selected. "START TRANSFER" runs the per-category transfer routines, copies
' commander, crew and shop files, and rebuilds the DB folder from the TDM staging copy before
' reloading everything. "STOP TRANSFER" only raises Transfer_Halted, which the running transfer
' polls between categories. TempDir, the Selected_* flags and Transfer_DB are shared across these
' clicks, and the mouse handlers keep the caption's colours consistent with the state.
Imports System.IO
Imports System.Threading

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

#Region "Launcher features"

#Region "TDM Transfer - OK"

    Private Sub BTN_Transfer_Click(sender As Object, e As EventArgs) Handles BTN_Transfer.Click
        ' Verify, repair and default operations share the same database files, so a transfer must
        ' not start while any of them is flagged.
        If Verify_DB Or Repair_DB Or Default_DB Then Exit Sub ' Actions are unavailable.
        MD_SoundFX.Play_Click()
        ' Transfer_DB stays raised for the whole click; each early Exit Sub clears it itself
        ' because those exits skip the reset at the end of the handler.
        Transfer_DB = True
        If BTN_Transfer.Text = "TRANSFER" Then ' Select the old VELRELIN folder.
            Dim TransferDir As New FolderBrowserDialog
            TransferDir.ShowNewFolderButton = False
            TransferDir.Description = "SELECT YOUR OLD VELRELIN MK.II FOLDER"
            ' The dialog result is not checked: cancelling leaves SelectedPath empty on this new
            ' dialog, and the next test treats that as no selection.
            TransferDir.ShowDialog()
            TempDir = TransferDir.SelectedPath
            If TempDir = "" Then ' No folder selected, revert to ready mode.
                Check_Launch()
                Me.Refresh()
            Else
                ' This is an exact string comparison, so only the identical path text is refused.
                If TempDir = AppPath Then ' Cannot transfer into itself.
                    MsgBox("You can't transfer a database into itself! Please select the folder of VELRELIN from a different, older version." & vbLf & vbLf & "Transfer aborted.", vbCritical, "ERROR DETECTED")
                    Transfer_DB = False
                    Exit Sub ' Cannot transfer into itself.
                End If
                StandbyGif.Visible = True
                BTN_LaunchVELRELIN.BackColor = Color.Black
                BTN_LaunchVELRELIN.ForeColor = Color.White
                BTN_LaunchVELRELIN.Text = ""

                ' Parse the config file to get VELRELIN_Beta and ask for confirmation if the DB is from a BETA version.
                ChkVELRELINVersion(TempDir)
                ' An empty Yes branch means the transfer simply continues; No hides the standby
                ' animation and returns to ready mode.
                If VELRELIN_Beta = True Then
                    If MsgBox("IT IS NOT RECOMMENDED TO TRANSFER A BETA DATABASE!" & vbLf & "Do you want to transfer it anyway?", vbYesNo, "BETA VERSION DETECTED") = vbYes Then
                    Else
                        StandbyGif.Visible = False
                        Check_Launch()
                        Transfer_DB = False
                        Exit Sub
                    End If
                End If

                TXT_Database.Text = "REMOTE DATABASE [" & RemoteDBVersionText & "]"
                BTN_Transfer.Text = "PLEASE WAIT"
                BTN_Transfer.BackColor = VELRELIN_Color
                BTN_Transfer.ForeColor = Color.Black
                ' Lets the new label and button caption paint before the pre-scan and entry count
                ' run on the UI thread.
                Application.DoEvents()
                PreScan_Screen()
                Remote_CountDBEntries(TempDir)
                StandbyGif.Visible = False
                DB_indicator.Visible = False
                ' The Selected_* flags are read as they stand after the remote count; at least one
                ' set arms the second click, otherwise the caption goes back to "TRANSFER" so the
                ' next click reopens the folder dialog.
                If Selected_Stars Or Selected_Markets Or Selected_UMarkets Or Selected_Locations Or Selected_Missions _
                    Or Selected_Logbook Or Selected_Personal Or Selected_Bookmarks Or Selected_Wares Or Selected_History _
                    Or Selected_Routes Or Selected_Panel Or Selected_CartoPics Or Selected_Backups Or Selected_Carto Or Selected_Explorations Or Selected_Factions Then
                    BTN_Transfer.BackColor = Color.Black
                    BTN_Transfer.ForeColor = Color.Yellow
                    BTN_Transfer.Text = "START TRANSFER"
                Else
                    BTN_Transfer.BackColor = Color.Black
                    BTN_Transfer.ForeColor = Color.White
                    BTN_Transfer.Text = "TRANSFER"
                End If
                Check_Launch()
                Me.Refresh()
            End If
            Transfer_DB = False
        ElseIf BTN_Transfer.Text = "START TRANSFER" Then
            ' Cleared here so that only Upgrade_Check near the end decides whether Upgrade1 runs
            ' after this transfer.
            Upgrade_required = False
            BTN_Transfer.Text = "STOP TRANSFER"
            StandbyGif.Visible = True
            BTN_LaunchVELRELIN.BackColor = Color.Black
            BTN_LaunchVELRELIN.ForeColor = Color.White
            BTN_LaunchVELRELIN.Text = ""
            ' Pumps messages so the "STOP TRANSFER" caption and standby animation appear before
            ' the long transfer work begins.
            Application.DoEvents()

            EDDB_Service_Ready = False
            Player.Relay_Activated = False
            EDDB_Status = ""
            EDDB_Breaker = True

            PreTransferSetup_Screen()
            Prepare_TDM_Folder()

            ' Categories run in this fixed order, and each is guarded by Transfer_Halted, so a
            ' stop request takes effect before the next category starts; a STOP click only reaches
            ' this handler while the message loop runs during these routines.
            If Selected_Stars = True And Transfer_Halted = False Then Transfer_Stars()
            If Selected_Carto = True And Transfer_Halted = False Then Transfer_Cartography()
            If Selected_Markets = True And Transfer_Halted = False Then Transfer_Markets()
            If Selected_UMarkets = True And Transfer_Halted = False Then Transfer_UMarkets()
            If Selected_Locations = True And Transfer_Halted = False Then Transfer_Locations()
            If Selected_Personal = True And Transfer_Halted = False Then Transfer_Personal()
            If Selected_Bookmarks = True And Transfer_Halted = False Then Transfer_Bookmarks()
            If Selected_Wares = True And Transfer_Halted = False Then Transfer_Wares()
            If Selected_Panel = True And Transfer_Halted = False Then Transfer_Panel()
            If Selected_Factions = True And Transfer_Halted = False Then Transfer_Factions()
            If Selected_Logbook = True And Transfer_Halted = False Then Transfer_Logbook()
            If Selected_Missions = True And Transfer_Halted = False Then Transfer_Missions()
            If Selected_History = True And Transfer_Halted = False Then Transfer_History()
            If Selected_Backups = True And Transfer_Halted = False Then Transfer_Backups()
            If Selected_CartoPics = True And Transfer_Halted = False Then Transfer_CartoPics()
            If Selected_Routes = True And Transfer_Halted = False Then Transfer_Routes()
            If Selected_Explorations = True And Transfer_Halted = False Then Transfer_Explorations()

            ' On cancel, TempDir and the selections are kept and the caption returns to "START
            ' TRANSFER", so the user can restart without choosing the folder again; only labels
            ' still showing PENDING are cleared.
            If Transfer_Halted = True Then ' Transfer has been cancelled.
                Transfer_Halted = False
                BTN_Transfer.Text = "START TRANSFER"
                If STA_Backups.Text = "PENDING" Then STA_Backups.Text = ""
                If STA_Bookmarks.Text = "PENDING" Then STA_Bookmarks.Text = ""
                If STA_Cartography.Text = "PENDING" Then STA_Cartography.Text = ""
                If STA_CartoPics.Text = "PENDING" Then STA_CartoPics.Text = ""
                If STA_Cmdrs.Text = "PENDING" Then STA_Cmdrs.Text = ""
                If STA_Factions.Text = "PENDING" Then STA_Factions.Text = ""
                If STA_History.Text = "PENDING" Then STA_History.Text = ""
                If STA_Locations.Text = "PENDING" Then STA_Locations.Text = ""
                If STA_Logbook.Text = "PENDING" Then STA_Logbook.Text = ""
                If STA_Markets.Text = "PENDING" Then STA_Markets.Text = ""
                If STA_Missions.Text = "PENDING" Then STA_Missions.Text = ""
                If STA_Panel.Text = "PENDING" Then STA_Panel.Text = ""
                If STA_Routes.Text = "PENDING" Then STA_Routes.Text = ""
                If STA_Stars.Text = "PENDING" Then STA_Stars.Text = ""
                If STA_UMarkets.Text = "PENDING" Then STA_UMarkets.Text = ""
                If STA_Wares.Text = "PENDING" Then STA_Wares.Text = ""
                If STA_Explorations.Text = "PENDING" Then STA_Explorations.Text = ""
                CHK_All.Visible = True
                CHK_Bookmarks.Visible = True
                CHK_Locations.Visible = True
                CHK_Logbook.Visible = True
                CHK_Markets.Visible = True
                CHK_Panel.Visible = True
                CHK_Cmdrs.Visible = True
                CHK_Stars.Visible = True
                CHK_UMarkets.Visible = True
                CHK_Wares.Visible = True
                CHK_Factions.Visible = True
                CHK_Missions.Visible = True
                CHK_History.Visible = True
                CHK_Backups.Visible = True
                CHK_CartoPics.Visible = True
                CHK_Routes.Visible = True
                CHK_Explorations.Visible = True
                StandbyGif.Visible = False
                DB_indicator.Visible = False
                Check_CHK()
                Check_Launch()
                Me.Refresh()
                Transfer_DB = False
                Exit Sub
            End If
            ' Replace the database structures with the old ones.
            Try
                ' The old config overwrites the current one and is re-read; any failure is
                ' swallowed, which leaves ini_found unchanged.
                If File.Exists(TempDir & "\VELRELIN.config") Then
                    File.Copy(TempDir & "\VELRELIN.config", AppPath & "\VELRELIN.config", True)
                End If
                Read_VELRELIN_config()
                ini_found = True
            Catch ex As Exception
            End Try

            Dim i, g As Integer
            Dim OriDB() As String
            Dim NewDB() As String
            CleanPlayerName(Player.Name)
            ' A CMDR folder means the old install keeps one subfolder per commander; without it
            ' the session, player and ship files sit at the root and go to the current player's
            ' folder.
            If Directory.Exists(TempDir & "\CMDR") Then
                g = Directory.GetDirectories(TempDir & "\CMDR").Length
                OriDB = Directory.GetDirectories(TempDir & "\CMDR")
                i = Directory.GetDirectories(AppPath & "\TDM\DB\CMDR").Length
                NewDB = Directory.GetDirectories(AppPath & "\TDM\DB\CMDR")
                ' Commanders are matched by folder name relative to CMDR. For example,
                ' "D:\OldVELRELIN\CMDR\Alpha" becomes "Alpha" and "...\TDM\DB\CMDR\Alpha" becomes
                ' "Alpha", so they match. The Replace calls use a binary comparison, so the match
                ' is case-sensitive. An old commander with no folder in TDM is skipped.
                For a As Integer = 1 To g
                    ' Each old commander folder is compared against every staged TDM commander
                    ' folder; a commander in TDM with no old counterpart keeps its staged files.
                    For b As Integer = 1 To i
                        Dim CopiedOri As String
                        Dim CopiedNew As String
                        CopiedOri = Replace(OriDB(a - 1), TempDir & "\", "", 1, -1, CompareMethod.Binary)
                        CopiedNew = Replace(NewDB(b - 1), AppPath & "\TDM\DB\", "", 1, -1, CompareMethod.Binary)
                        CopiedOri = CopiedOri.Replace("CMDR\", "")
                        CopiedNew = CopiedNew.Replace("CMDR\", "")
                        If CopiedOri = CopiedNew Then
                            If File.Exists(OriDB(a - 1) & "\Session.data") Then File.Copy(OriDB(a - 1) & "\Session.data", NewDB(b - 1) & "\Session.data", True)
                            If File.Exists(OriDB(a - 1) & "\player.data") Then File.Copy(OriDB(a - 1) & "\player.data", NewDB(b - 1) & "\player.data", True)
                            If File.Exists(OriDB(a - 1) & "\ShipData.json") Then File.Copy(OriDB(a - 1) & "\ShipData.json", NewDB(b - 1) & "\ShipData.json", True)
                            Try
                                ' Ship images are collected recursively but written flat into
                                ' SHIPS by file name, so same-named images in different subfolders
                                ' overwrite each other; a missing SHIPS folder throws and is
                                ' ignored.
                                Dim filez() As String = IO.Directory.GetFiles(OriDB(a - 1) & "\SHIPS", "ID*.png", System.IO.SearchOption.AllDirectories)
                                For Each fichier As String In filez
                                    If IO.File.Exists(fichier) Then IO.File.Copy(fichier, IO.Path.Combine(NewDB(b - 1) & "\SHIPS", Path.GetFileName(fichier)), True)
                                Next
                            Catch ex As Exception
                            End Try
                            ' Stops the inner search at the first matching folder so each old
                            ' commander is copied once.
                            Exit For
                        End If
                    Next
                Next
            Else
                If File.Exists(TempDir & "\Session.data") Then File.Copy(TempDir & "\Session.data", Player.Folder & "\Session.data", True)
                If File.Exists(TempDir & "\player.data") Then File.Copy(TempDir & "\player.data", Player.Folder & "\player.data", True)
                If File.Exists(TempDir & "\ShipData.json") Then File.Copy(TempDir & "\ShipData.json", Player.Folder & "\ShipData.json", True)
                Try
                    Dim filez() As String = IO.Directory.GetFiles(TempDir & "\SHIPS", "ID*.png", System.IO.SearchOption.AllDirectories)
                    For Each fichier As String In filez
                        If IO.File.Exists(fichier) Then IO.File.Copy(fichier, IO.Path.Combine(Player.Folder & "\SHIPS", Path.GetFileName(fichier)), True)
                    Next
                Catch ex As Exception
                End Try
            End If
            Try
                ' Crew and shop files are copied the same flattened way; a missing source or
                ' destination folder ends that copy silently through the empty Catch.
                Dim filez() As String = IO.Directory.GetFiles(TempDir & "\CREW", "*.png", System.IO.SearchOption.AllDirectories)
                For Each fichier As String In filez
                    If IO.File.Exists(fichier) Then IO.File.Copy(fichier, IO.Path.Combine(AppPath & "\CREW", Path.GetFileName(fichier)), True)
                Next
            Catch ex As Exception
            End Try
            Try
                Dim filez() As String = IO.Directory.GetFiles(TempDir & "\SHOP", "*.tsl", System.IO.SearchOption.AllDirectories)
                For Each fichier As String In filez
                    If IO.File.Exists(fichier) Then IO.File.Copy(fichier, IO.Path.Combine(AppPath & "\SHOP", Path.GetFileName(fichier)), True)
                Next
            Catch ex As Exception
            End Try
            ' Every subdirectory under DB is removed before the staged copies arrive; top-level
            ' files are left and then overwritten by the copies below. This step is outside any
            ' Try, so a locked folder aborts the handler with an exception.
            Dim TargetDirectories = Directory.GetDirectories(AppPath & "\DB")
            For Each subDir In TargetDirectories
                Directory.Delete(subDir, True)
            Next
            ' The staged commander folders from TDM become the live CMDR folder.
            DirectoryCopy(AppPath & "\TDM\DB\CMDR", AppPath & "\CMDR", True)
            ' Each staged database file replaces its live copy; these copies are not guarded, so a
            ' staged file that is missing raises an exception.
            File.Copy(AppPath & "\TDM\DB\VELRELIN_Stars.db", AppPath & "\DB\VELRELIN_Stars.db", True)
            File.Copy(AppPath & "\TDM\DB\VELRELIN_Bookmarks.db", AppPath & "\DB\VELRELIN_Bookmarks.db", True)
            File.Copy(AppPath & "\TDM\DB\VELRELIN_RMarkets.db", AppPath & "\DB\VELRELIN_RMarkets.db", True)
            File.Copy(AppPath & "\TDM\DB\VELRELIN_Factions.db", AppPath & "\DB\VELRELIN_Factions.db", True)
            File.Copy(AppPath & "\TDM\DB\VELRELIN_UMarkets.db", AppPath & "\DB\VELRELIN_UMarkets.db", True)
            File.Copy(AppPath & "\TDM\DB\VELRELIN_Locations.db", AppPath & "\DB\VELRELIN_Locations.db", True)
            File.Copy(AppPath & "\TDM\DB\VELRELIN_Personal.db", AppPath & "\DB\VELRELIN_Personal.db", True)
            File.Copy(AppPath & "\TDM\DB\VELRELIN_Cartography.db", AppPath & "\DB\VELRELIN_Cartography.db", True)
            File.Copy(AppPath & "\TDM\DB\Languages.db", AppPath & "\DB\Languages.db", True)
            File.Copy(AppPath & "\TDM\DB\Resources.db", AppPath & "\DB\Resources.db", True)
            File.Copy(AppPath & "\TDM\DB\Panel.db", AppPath & "\DB\Panel.db", True)

            Thread.Sleep(500)

            ' The fourteen status counters are zeroed; routes, backups, carto pictures and
            ' commanders have no counter here.
            Status_Stars = 0
            Status_Markets = 0
            Status_UMarkets = 0
            Status_Bookmarks = 0
            Status_Locations = 0
            Status_Logbook = 0
            Status_Panel = 0
            Status_Personal = 0
            Status_Wares = 0
            Status_Cartography = 0
            Status_Factions = 0
            Status_History = 0
            Status_Missions = 0
            Status_Explorations = 0

            ' The category checkboxes come back after the transfer, as on the cancelled path.
            CHK_All.Visible = True
            CHK_Bookmarks.Visible = True
            CHK_Locations.Visible = True
            CHK_Logbook.Visible = True
            CHK_Markets.Visible = True
            CHK_Panel.Visible = True
            CHK_Cmdrs.Visible = True
            CHK_Stars.Visible = True
            CHK_UMarkets.Visible = True
            CHK_Wares.Visible = True
            CHK_Factions.Visible = True
            CHK_Missions.Visible = True
            CHK_History.Visible = True
            CHK_Backups.Visible = True
            CHK_CartoPics.Visible = True
            CHK_Routes.Visible = True
            CHK_Explorations.Visible = True

            ' The condition joins negations with And, so messages are pumped only while none of
            ' these files exists; the loop ends as soon as any one of them is present.
            While Not IO.File.Exists(AppPath & "\DB\VELRELIN_Stars.db") And Not IO.File.Exists(AppPath & "\DB\VELRELIN_RMarkets.db") And Not IO.File.Exists(AppPath & "\DB\VELRELIN_UMarkets.db") _
                And Not IO.File.Exists(AppPath & "\DB\Languages.db") And Not IO.File.Exists(AppPath & "\DB\VELRELIN_Cartography.db") And Not IO.File.Exists(AppPath & "\DB\VELRELIN_Locations.db") _
                And Not IO.File.Exists(AppPath & "\DB\VELRELIN_Personal.db") And Not IO.File.Exists(AppPath & "\DB\VELRELIN_Factions.db") _
                And Not IO.File.Exists(AppPath & "\DB\VELRELIN_Bookmarks.db") And Not IO.File.Exists(AppPath & "\DB\Resources.db") And Not IO.File.Exists(AppPath & "\DB\Panel.db") _
                And Not IO.File.Exists(Player.Folder & "\DB\VELRELIN_History.db") And Not IO.File.Exists(Player.Folder & "\DB\VELRELIN_Logbook.db") And Not IO.File.Exists(Player.Folder & "\DB\VELRELIN_Explorations.db") And Not IO.File.Exists(Player.Folder & "\DB\VELRELIN_Missions.db")
                Application.DoEvents()
            End While

            ' The six imports read tables from the per-commander History, Missions and Logbook
            ' databases in the player's folder, after the file copies above have finished.
            SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "Bounty")
            SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "History_Cash")
            SQLite_Import(Player.Folder & "\DB\VELRELIN_History.db", "History_Commodity")
            SQLite_Import(Player.Folder & "\DB\VELRELIN_Missions.db", "Missions")
            SQLite_Import(Player.Folder & "\DB\VELRELIN_Missions.db", "MissionHistory")
            SQLite_Import(Player.Folder & "\DB\VELRELIN_Logbook.db", "Log")
            ' Reloads displays, config, player data and last position from the new files, then
            ' lets Upgrade_Check decide whether Upgrade1 must convert them.
            Show_Databases()
            Read_VELRELIN_config()
            Read_Player_Data()
            Check_Elite_Data()
            GetLastPosition()
            Upgrade_Check()
            If Upgrade_required Then Upgrade1()
            Check_Launch()
            Me.Refresh()
            Transfer_DB = False
        ElseIf BTN_Transfer.Text = "STOP TRANSFER" Then
            ' Only raises the flag; the click still running in the "START TRANSFER" branch notices
            ' it at its next category check.
            Transfer_Halted = True
        End If
        ' Reached by all three branches, so the flag is cleared even when no caption matched.
        Transfer_DB = False
    End Sub

    Private Sub BTN_Transfer_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Transfer.MouseLeave
        ' While the transfer is armed or running, the normal de-highlight is skipped so the state
        ' colours persist; "START TRANSFER" is forced back to yellow on black.
        If Not BTN_Transfer.Text = "STOP TRANSFER" And Not BTN_Transfer.Text = "START TRANSFER" Then Button_Dehighlight(sender)
        If BTN_Transfer.Text = "START TRANSFER" Then
            BTN_Transfer.BackColor = Color.Black
            BTN_Transfer.ForeColor = Color.Yellow
        End If

    End Sub

    Private Sub BTN_Transfer_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Transfer.MouseMove
        ' Hover highlighting is suppressed while a verify or repair is flagged.
        If Verify_DB = False And Repair_DB = False Then Button_Highlight(sender)
    End Sub

#End Region

#End Region

End Class
