' Counts the records in each of the launcher's SQLite databases and the files in its backup,
' picture and route folders, writes those numbers into the form's labels, and then paints the
' matching selection checkboxes. Count_Database_Entries passes each database path and table name
' to SQLite_Import_Count and reads the result back from the shared DataCount field. For that
' reason DataCount is zeroed before every call, and the tables of one database are summed through
' the local aTempSum. When asked, it also sets each Selected_* flag from whether that count is
' above zero. Check_CHK then reads those flags and the count labels to colour and show the
' checkboxes, so it gives full results only after the counts have been written.
Imports System.IO

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes every count label. With aSel True it also rewrites the Selected_* flags of the
    ''' fourteen databases from their counts; with False the current selection is left as it is. The
    ''' folder counts at the end never touch a selection flag.
    ''' </summary>
    Public Sub Count_Database_Entries(Optional aSel As Boolean = False)

        ' DataCount is shared with SQLite_Import_Count and read back after each call, so it must
        ' start at zero for every database block.
        DataCount = 0

        'Stars
        If File.Exists(AppPath & "\DB\VELRELIN_Stars.db") Then
            SQLite_Import_Count(AppPath & "\DB\VELRELIN_Stars.db", "Stars", False)
        Else
            ' A missing file only marks the status label red. The entry label below is still
            ' written and shows 0, because DataCount stayed at zero.
            STA_Stars.Text = "ERROR"
            STA_Stars.ForeColor = Color.Red
        End If
        ' The format groups thousands and keeps a single 0 for an empty table. For example,
        ' 1234567 shows as 1,234,567 and 0 shows as 0.
        ENT_Stars.Text = Format(DataCount, "###,###,###,##0")
        ENT_Stars.ForeColor = VELRELIN_Color
        TXT_Stars.ForeColor = VELRELIN_Color
        TXT_StarsFile.ForeColor = VELRELIN_Color
        ' A database is selected only when it holds at least one row, so empty or missing
        ' databases come out deselected.
        If aSel = True Then
            If DataCount > 0 Then
                Selected_Stars = True
            Else
                Selected_Stars = False
            End If
        End If

        ' Holds the count of the earlier table or tables of a multi-table database while DataCount
        ' is reused for the next table. As a local Integer it starts at 0.
        Dim aTempSum As Integer

        DataCount = 0
        'Cartography
        If File.Exists(AppPath & "\DB\VELRELIN_Cartography.db") Then
            SQLite_Import_Count(AppPath & "\DB\VELRELIN_Cartography.db", "CartoBodies", False)
            ' Saves the CartoBodies count before DataCount is zeroed for CartoStars.
            aTempSum = DataCount
            DataCount = 0
            SQLite_Import_Count(AppPath & "\DB\VELRELIN_Cartography.db", "CartoStars", False)
        Else
            STA_Cartography.Text = "ERROR"
            STA_Cartography.ForeColor = Color.Red
        End If
        ' The sum is taken outside the If, so with a missing file both parts are 0. Example: 1,200
        ' CartoBodies and 300 CartoStars give aTempSum 1200 plus DataCount 300, shown as 1,500.
        DataCount += aTempSum
        ENT_Cartography.Text = Format(DataCount, "###,###,###,##0")
        ENT_Cartography.ForeColor = VELRELIN_Color
        TXT_Cartography.ForeColor = VELRELIN_Color
        TXT_CartographyFile.ForeColor = VELRELIN_Color
        If aSel = True Then
            If DataCount > 0 Then
                Selected_Carto = True
            Else
                Selected_Carto = False
            End If
        End If

        'RMarkets
        DataCount = 0
        If File.Exists(AppPath & "\DB\VELRELIN_RMarkets.db") Then
            SQLite_Import_Count(AppPath & "\DB\VELRELIN_RMarkets.db", "Markets", False)
        Else
            STA_Markets.Text = "ERROR"
            STA_Markets.ForeColor = Color.Red
        End If
        ' Each block below repeats the same pattern: zero DataCount, count if the file exists,
        ' write the label and colours, then update the flag when aSel is True.
        ENT_Markets.Text = Format(DataCount, "###,###,###,##0")
        ENT_Markets.ForeColor = VELRELIN_Color
        TXT_Markets.ForeColor = VELRELIN_Color
        TXT_MarketsFile.ForeColor = VELRELIN_Color
        If aSel = True Then
            If DataCount > 0 Then
                Selected_Markets = True
            Else
                Selected_Markets = False
            End If
        End If

        'UMarkets
        DataCount = 0
        If File.Exists(AppPath & "\DB\VELRELIN_UMarkets.db") Then
            SQLite_Import_Count(AppPath & "\DB\VELRELIN_UMarkets.db", "Markets_UR", False)
        Else
            STA_UMarkets.Text = "ERROR"
            STA_UMarkets.ForeColor = Color.Red
        End If
        ENT_UMarkets.Text = Format(DataCount, "###,###,###,##0")
        ENT_UMarkets.ForeColor = VELRELIN_Color
        TXT_UMarkets.ForeColor = VELRELIN_Color
        TXT_UMarketsFile.ForeColor = VELRELIN_Color
        If aSel = True Then
            If DataCount > 0 Then
                Selected_UMarkets = True
            Else
                Selected_UMarkets = False
            End If
        End If

        'VELRELIN_Locations.db
        DataCount = 0
        If File.Exists(AppPath & "\DB\VELRELIN_Locations.db") Then
            SQLite_Import_Count(AppPath & "\DB\VELRELIN_Locations.db", "Store", False)
        Else
            STA_Locations.Text = "ERROR"
            STA_Locations.ForeColor = Color.Red
        End If
        ENT_Locations.Text = Format(DataCount, "###,###,###,##0")
        ENT_Locations.ForeColor = VELRELIN_Color
        TXT_Locations.ForeColor = VELRELIN_Color
        TXT_LocationsFile.ForeColor = VELRELIN_Color
        If aSel = True Then
            If DataCount > 0 Then
                Selected_Locations = True
            Else
                Selected_Locations = False
            End If
        End If

        'VELRELIN_Logbook.db
        DataCount = 0
        ' Logbook, Missions, History and Explorations are read from Player.Folder rather than
        ' AppPath, so their counts follow that folder.
        If File.Exists(Player.Folder & "\DB\VELRELIN_Logbook.db") Then
            SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_Logbook.db", "Log", False)
        Else
            STA_Logbook.Text = "ERROR"
            STA_Logbook.ForeColor = Color.Red
        End If
        ENT_Logbook.Text = Format(DataCount, "###,###,###,##0")
        ENT_Logbook.ForeColor = VELRELIN_Color
        TXT_Logbook.ForeColor = VELRELIN_Color
        TXT_LogbookFile.ForeColor = VELRELIN_Color
        If aSel = True Then
            If DataCount > 0 Then
                Selected_Logbook = True
            Else
                Selected_Logbook = False
            End If
        End If

        'Personal (Commanders Database)
        DataCount = 0
        If File.Exists(AppPath & "\DB\VELRELIN_Personal.db") Then
            SQLite_Import_Count(AppPath & "\DB\VELRELIN_Personal.db", "Personal", False)
        Else
            STA_Cmdrs.Text = "ERROR"
            STA_Cmdrs.ForeColor = Color.Red
        End If
        ENT_Cmdrs.Text = Format(DataCount, "###,###,###,##0")
        ENT_Cmdrs.ForeColor = VELRELIN_Color
        TXT_Cmdrs.ForeColor = VELRELIN_Color
        TXT_CmdrsFile.ForeColor = VELRELIN_Color
        If aSel = True Then
            If DataCount > 0 Then
                Selected_Personal = True
            Else
                Selected_Personal = False
            End If
        End If

        'VELRELIN_Bookmarks.db
        DataCount = 0
        If File.Exists(AppPath & "\DB\VELRELIN_Bookmarks.db") Then
            SQLite_Import_Count(AppPath & "\DB\VELRELIN_Bookmarks.db", "Bookmarks", False)
        Else
            STA_Bookmarks.Text = "ERROR"
            STA_Bookmarks.ForeColor = Color.Red
        End If
        ENT_Bookmarks.Text = Format(DataCount, "###,###,###,##0")
        ENT_Bookmarks.ForeColor = VELRELIN_Color
        TXT_Bookmarks.ForeColor = VELRELIN_Color
        TXT_BookmarksFile.ForeColor = VELRELIN_Color
        If aSel = True Then
            If DataCount > 0 Then
                Selected_Bookmarks = True
            Else
                Selected_Bookmarks = False
            End If
        End If


        'Resources.db
        DataCount = 0
        ' aTempSum must be cleared here. Otherwise the Cartography count still held in it would be
        ' added to this total when Resources.db is missing.
        aTempSum = 0
        If File.Exists(AppPath & "\DB\Resources.db") Then
            SQLite_Import_Count(AppPath & "\DB\Resources.db", "Goods", False)
            aTempSum = DataCount
            DataCount = 0
            SQLite_Import_Count(AppPath & "\DB\Resources.db", "Rares", False)

        Else
            STA_Wares.Text = "ERROR"
            STA_Wares.ForeColor = Color.Red
        End If
        ' The shown total is Goods plus Rares, or 0 for both when the file is missing.
        DataCount += aTempSum
        ENT_Wares.Text = Format(DataCount, "###,###,###,##0")
        ENT_Wares.ForeColor = VELRELIN_Color
        TXT_Wares.ForeColor = VELRELIN_Color
        TXT_WaresFile.ForeColor = VELRELIN_Color
        If aSel = True Then
            If DataCount > 0 Then
                Selected_Wares = True
            Else
                Selected_Wares = False
            End If
        End If

        'Panel.db
        DataCount = 0
        If File.Exists(AppPath & "\DB\Panel.db") Then
            SQLite_Import_Count(AppPath & "\DB\Panel.db", "PanelPosition", False)
        Else
            STA_Panel.Text = "ERROR"
            STA_Panel.ForeColor = Color.Red
        End If
        ENT_Panel.Text = Format(DataCount, "###,###,###,##0")
        ENT_Panel.ForeColor = VELRELIN_Color
        TXT_Panel.ForeColor = VELRELIN_Color
        TXT_PanelFile.ForeColor = VELRELIN_Color
        If aSel = True Then
            If DataCount > 0 Then
                Selected_Panel = True
            Else
                Selected_Panel = False
            End If
        End If

        'VELRELIN_Factions.db
        DataCount = 0
        ' Cleared for the same reason as above, so a Resources sum never reaches the Factions
        ' total.
        aTempSum = 0
        If File.Exists(AppPath & "\DB\VELRELIN_Factions.db") Then
            SQLite_Import_Count(AppPath & "\DB\VELRELIN_Factions.db", "Factions", False)
            aTempSum = DataCount
            DataCount = 0
            SQLite_Import_Count(AppPath & "\DB\VELRELIN_Factions.db", "FactionsHistory", False)
        Else
            STA_Factions.Text = "ERROR"
            STA_Factions.ForeColor = Color.Red
        End If
        DataCount += aTempSum
        ENT_Factions.Text = Format(DataCount, "###,###,###,##0")
        ENT_Factions.ForeColor = VELRELIN_Color
        TXT_Factions.ForeColor = VELRELIN_Color
        TXT_FactionsFile.ForeColor = VELRELIN_Color
        If aSel = True Then
            If DataCount > 0 Then
                Selected_Factions = True
            Else
                Selected_Factions = False
            End If
        End If


        'VELRELIN_Missions.db
        DataCount = 0
        aTempSum = 0
        If File.Exists(Player.Folder & "\DB\VELRELIN_Missions.db") Then
            ' Missions and MissionHistory are summed the same way as the two Cartography tables.
            SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_Missions.db", "Missions", False)
            aTempSum = DataCount
            DataCount = 0
            SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_Missions.db", "MissionHistory", False)
        Else
            STA_Missions.Text = "ERROR"
            STA_Missions.ForeColor = Color.Red
        End If
        DataCount += aTempSum
        ENT_Missions.Text = Format(DataCount, "###,###,###,##0")
        ENT_Missions.ForeColor = VELRELIN_Color
        TXT_Missions.ForeColor = VELRELIN_Color
        TXT_MissionsFile.ForeColor = VELRELIN_Color
        If aSel = True Then
            If DataCount > 0 Then
                Selected_Missions = True
            Else
                Selected_Missions = False
            End If
        End If

        'VELRELIN_History.db
        DataCount = 0
        aTempSum = 0
        If File.Exists(Player.Folder & "\DB\VELRELIN_History.db") Then
            ' Four tables are chained here. Each of the first three is added into aTempSum and
            ' DataCount is then zeroed, while the fourth stays in DataCount until it is added
            ' below. Example: 10, 20, 30 and 40 rows give aTempSum 60 and a shown total of 100.
            SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_History.db", "Bounty", False) : aTempSum += DataCount : DataCount = 0
            SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_History.db", "History_Bounty", False) : aTempSum += DataCount : DataCount = 0
            SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_History.db", "History_Cash", False) : aTempSum += DataCount : DataCount = 0
            SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_History.db", "History_Commodity", False)
        Else
            STA_History.Text = "ERROR"
            STA_History.ForeColor = Color.Red
        End If
        DataCount += aTempSum
        ENT_History.Text = Format(DataCount, "###,###,###,##0")
        ENT_History.ForeColor = VELRELIN_Color
        TXT_History.ForeColor = VELRELIN_Color
        TXT_HistoryFile.ForeColor = VELRELIN_Color
        If aSel = True Then
            If DataCount > 0 Then
                Selected_History = True
            Else
                Selected_History = False
            End If
        End If

        'VELRELIN_Explorations.db
        DataCount = 0
        ' aTempSum is not cleared for this block. It is read only inside the branch, right after
        ' being overwritten with the Explorations count, so an earlier sum cannot reach this
        ' total.
        If File.Exists(Player.Folder & "\DB\VELRELIN_Explorations.db") Then
            SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_Explorations.db", "Explorations", False)
            aTempSum = DataCount
            DataCount = 0
            SQLite_Import_Count(Player.Folder & "\DB\VELRELIN_Explorations.db", "Routes", False)
            DataCount += aTempSum
        Else
            STA_Explorations.Text = "ERROR"
            STA_Explorations.ForeColor = Color.Red
        End If
        ENT_Explorations.Text = Format(DataCount, "###,###,###,##0")
        ENT_Explorations.ForeColor = VELRELIN_Color
        TXT_Explorations.ForeColor = VELRELIN_Color
        TXT_ExplorationsFile.ForeColor = VELRELIN_Color
        If aSel = True Then
            If DataCount > 0 Then
                Selected_Explorations = True
            Else
                Selected_Explorations = False
            End If
        End If

        'Backups
        If Directory.Exists(AppPath & "\BACKUP") Then
            ' Counts every file in the folder and all its subfolders. The folder blocks do not use
            ' DataCount or set any Selected flag.
            Dim aFileCount As Integer = Directory.GetFiles(AppPath & "\BACKUP\", "*.*", SearchOption.AllDirectories).Length
            ENT_Backups.Text = Format(aFileCount, "###,###,###,##0")
            ENT_Backups.ForeColor = VELRELIN_Color
            TXT_Backups.ForeColor = VELRELIN_Color
            TXT_BackupsFolder.ForeColor = VELRELIN_Color
        Else
            ' Unlike a missing database, a missing folder shows MISSING instead of a number and
            ' turns all three labels red.
            ENT_Backups.Text = "MISSING"
            ENT_Backups.ForeColor = Color.Red
            TXT_Backups.ForeColor = Color.Red
            TXT_BackupsFolder.ForeColor = Color.Red
        End If

        'CartoPics
        If Directory.Exists(CartoPicsPath) Then
            ' CartoPicsPath is used as given, while the other two folder paths are built from
            ' AppPath.
            Dim aFileCount As Integer = Directory.GetFiles(CartoPicsPath, "*.*", SearchOption.AllDirectories).Length
            ENT_CartoPics.Text = Format(aFileCount, "###,###,###,##0")
            ENT_CartoPics.ForeColor = VELRELIN_Color
            TXT_CartoPics.ForeColor = VELRELIN_Color
            TXT_CartoPicsFolder.ForeColor = VELRELIN_Color
        Else
            ENT_CartoPics.Text = "MISSING"
            ENT_CartoPics.ForeColor = Color.Red
            TXT_CartoPics.ForeColor = Color.Red
            TXT_CartoPicsFolder.ForeColor = Color.Red
        End If

        'Routes
        If Directory.Exists(AppPath & "\ROUTES") Then
            Dim aFileCount As Integer = Directory.GetFiles(AppPath & "\ROUTES\", "*.*", SearchOption.AllDirectories).Length

            ENT_Routes.Text = Format(aFileCount, "###,###,###,##0")
            ENT_Routes.ForeColor = VELRELIN_Color
            TXT_Routes.ForeColor = VELRELIN_Color
            TXT_RoutesFolder.ForeColor = VELRELIN_Color
        Else
            ENT_Routes.Text = "MISSING"
            ENT_Routes.ForeColor = Color.Red
            TXT_Routes.ForeColor = Color.Red
            TXT_RoutesFolder.ForeColor = Color.Red
        End If

    End Sub
    ''' <summary>
    ''' Colours each checkbox from its Selected flag, using the highlight colour when set and black
    ''' otherwise, and shows it once its count label has text. Because it reads what
    ''' Count_Database_Entries writes, labels that are still empty leave their checkboxes hidden.
    ''' </summary>
    Public Sub Check_CHK()
        ' Counts selected databases only; the Backups, CartoPics and Routes flags further down are
        ' not included.
        Dim aSumSel As Long

        If Selected_Bookmarks = True Then
            CHK_Bookmarks.BackColor = VELRELIN_Color
            aSumSel += 1
        Else
            CHK_Bookmarks.BackColor = Color.Black
        End If
        ' Visibility is only ever switched on here, never off, so a checkbox that has been shown
        ' stays visible on later calls.
        If ENT_Bookmarks.Text <> "" Then CHK_Bookmarks.Visible = True

        If Selected_Carto = True Then
            CHK_Cartography.BackColor = VELRELIN_Color
            aSumSel += 1
        Else
            CHK_Cartography.BackColor = Color.Black
        End If
        If ENT_Cartography.Text <> "" Then CHK_Cartography.Visible = True

        If Selected_Markets = True Then
            CHK_Markets.BackColor = VELRELIN_Color
            aSumSel += 1
        Else
            CHK_Markets.BackColor = Color.Black
        End If
        If ENT_Markets.Text <> "" Then CHK_Markets.Visible = True

        If Selected_Missions = True Then
            CHK_Missions.BackColor = VELRELIN_Color
            aSumSel += 1
        Else
            CHK_Missions.BackColor = Color.Black
        End If
        If ENT_Missions.Text <> "" Then CHK_Missions.Visible = True

        If Selected_Factions = True Then
            CHK_Factions.BackColor = VELRELIN_Color
            aSumSel += 1
        Else
            CHK_Factions.BackColor = Color.Black
        End If
        ' Factions is the one database checkbox shown without checking its count label.
        CHK_Factions.Visible = True

        If Selected_History = True Then
            CHK_History.BackColor = VELRELIN_Color
            aSumSel += 1
        Else
            CHK_History.BackColor = Color.Black
        End If
        If ENT_History.Text <> "" Then CHK_History.Visible = True

        If Selected_UMarkets = True Then
            CHK_UMarkets.BackColor = VELRELIN_Color
            aSumSel += 1
        Else
            CHK_UMarkets.BackColor = Color.Black
        End If
        If ENT_UMarkets.Text <> "" Then CHK_UMarkets.Visible = True

        If Selected_Locations = True Then
            CHK_Locations.BackColor = VELRELIN_Color
            aSumSel += 1
        Else
            CHK_Locations.BackColor = Color.Black
        End If
        If ENT_Locations.Text <> "" Then CHK_Locations.Visible = True

        If Selected_Logbook = True Then
            aSumSel += 1
            CHK_Logbook.BackColor = VELRELIN_Color
        Else
            CHK_Logbook.BackColor = Color.Black
        End If
        If ENT_Logbook.Text <> "" Then CHK_Logbook.Visible = True

        If Selected_Wares = True Then
            aSumSel += 1
            CHK_Wares.BackColor = VELRELIN_Color
        Else
            CHK_Wares.BackColor = Color.Black
        End If
        If ENT_Wares.Text <> "" Then CHK_Wares.Visible = True

        If Selected_Panel = True Then
            aSumSel += 1
            CHK_Panel.BackColor = VELRELIN_Color
        Else
            CHK_Panel.BackColor = Color.Black
        End If
        If ENT_Panel.Text <> "" Then CHK_Panel.Visible = True

        If Selected_Personal = True Then
            aSumSel += 1
            CHK_Cmdrs.BackColor = VELRELIN_Color
        Else
            CHK_Cmdrs.BackColor = Color.Black
        End If
        If ENT_Cmdrs.Text <> "" Then CHK_Cmdrs.Visible = True

        If Selected_Stars = True Then
            aSumSel += 1
            CHK_Stars.BackColor = VELRELIN_Color
        Else
            CHK_Stars.BackColor = Color.Black
        End If
        If ENT_Stars.Text <> "" Then CHK_Stars.Visible = True

        If Selected_Explorations = True Then
            aSumSel += 1
            CHK_Explorations.BackColor = VELRELIN_Color
        Else
            CHK_Explorations.BackColor = Color.Black
        End If
        If ENT_Explorations.Text <> "" Then CHK_Explorations.Visible = True

        ' 14 is the number of database flags counted above. The All box is therefore highlighted
        ' only when every database is selected, and any one cleared flag turns it black.
        If aSumSel = 14 Then
            CHK_All.BackColor = VELRELIN_Color
        Else
            CHK_All.BackColor = Color.Black
        End If

        ' The All box is made visible only when the database text does not contain REMOTE.
        ' Otherwise its visibility is left unchanged.
        If TXT_Database.Text.Contains("REMOTE") = False Then
            CHK_All.Visible = True
        End If

        ' The folder checkboxes follow the same colour and visibility rules, but they do not
        ' affect the All box.
        If Selected_Backups = True Then
            CHK_Backups.BackColor = VELRELIN_Color
        Else
            CHK_Backups.BackColor = Color.Black
        End If
        If ENT_Backups.Text <> "" Then CHK_Backups.Visible = True

        If Selected_CartoPics = True Then
            CHK_CartoPics.BackColor = VELRELIN_Color
        Else
            CHK_CartoPics.BackColor = Color.Black
        End If
        If ENT_CartoPics.Text <> "" Then CHK_CartoPics.Visible = True

        If Selected_Routes = True Then
            CHK_Routes.BackColor = VELRELIN_Color
        Else
            CHK_Routes.BackColor = Color.Black
        End If
        If ENT_Routes.Text <> "" Then CHK_Routes.Visible = True


    End Sub

End Class
