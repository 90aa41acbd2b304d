Imports System.IO

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks each data category under TempDir and fills in its status label, entry count and
    ''' selection flag, then calls Check_CHK. The paths are built as TempDir &amp; "\DB\...", so
    ''' TempDir is expected without a trailing backslash. Every count arrives through the shared
    ''' MD_VELRELIN_Vars.DataCount, so it has to be read right after its SQLite_Import_Count call, before
    ''' the next call replaces it.
    ''' </summary>
    Public Sub Remote_CountDBEntries(TempDir As String)
        ' Every database category below follows the same order of steps as Stars. The indicator is
        ' placed, the row is marked FOUND and the form is repainted. Then the count is read, the
        ' formatted number is shown and the Selected_ flag is set from it. Last, the marker is
        ' shown and the indicator hidden. A missing file only clears the flag and sets the MISSING
        ' look. The ENT_ label and the marker's visibility are then left as they were.
        If File.Exists(TempDir & "\DB\VELRELIN_Stars.db") Then
            ' The indicator is placed over the marker of the category being counted and is hidden
            ' again once its count is shown.
            DB_indicator.Location = CHK_Stars.Location
            DB_indicator.Visible = True
            ' A found row's marker takes the shared MD_VELRELIN_Vars.VELRELIN_Color, so changing
            ' that one variable recolors every found marker this method sets.
            CHK_Stars.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Stars.Text = "FOUND"
            STA_Stars.ForeColor = Color.LimeGreen
            ' The count call blocks the UI thread, so DoEvents lets the form repaint the indicator
            ' and FOUND label before it starts.
            Application.DoEvents()
            ' The table name is the second argument, and the third is False in every count call in
            ' this method. The count is not read from the call itself; it is picked up from
            ' MD_VELRELIN_Vars.DataCount on the next line.
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_Stars.db", "Stars", False)
            ' With this pattern, 1234567 shows as "1,234,567" in en-US, and the final 0 makes a
            ' zero count show "0" instead of an empty label.
            ENT_Stars.Text = Format(MD_VELRELIN_Vars.DataCount, "###,###,###,##0")
            ' A database file that exists but has no rows is shown as FOUND but is not selected.
            If MD_VELRELIN_Vars.DataCount > 0 Then
                Selected_Stars = True
            Else
                Selected_Stars = False
            End If
            ' The marker is made visible only on this branch. On a missing file its visibility is
            ' not touched here, so it keeps whatever state it had before the call.
            CHK_Stars.Visible = True
            ' Hiding the indicator before the second DoEvents lets the repaint show this row in
            ' its final state before the next block moves the indicator elsewhere.
            DB_indicator.Visible = False
            Application.DoEvents()
        Else
            ' The flag is cleared explicitly, so a True left by an earlier call for another folder
            ' does not survive into Check_CHK.
            Selected_Stars = False
            ' A black marker with red MISSING text means the expected database file is absent.
            CHK_Stars.BackColor = Color.Black
            STA_Stars.Text = "MISSING"
            STA_Stars.ForeColor = Color.Red
        End If

        ' Total is reused by every following category. Each block either assigns it or resets it
        ' to 0 before adding, so no count carries over from an earlier category.
        Dim Total As Integer
        If File.Exists(TempDir & "\DB\VELRELIN_Cartography.db") Then
            DB_indicator.Location = CHK_Cartography.Location
            DB_indicator.Visible = True
            CHK_Cartography.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Cartography.Text = "FOUND"
            STA_Cartography.ForeColor = Color.LimeGreen
            Application.DoEvents()
            ' Two tables are read from the same file here. The first result has to be copied into
            ' Total before the second call, because the CartoBodies count replaces DataCount.
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_Cartography.db", "CartoStars", False)
            ' CInt raises OverflowException if the count is beyond the Integer range.
            Total = CInt(MD_VELRELIN_Vars.DataCount)
            ' After this call DataCount holds only the CartoBodies count, while Total still holds
            ' the CartoStars count.
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_Cartography.db", "CartoBodies", False)
            ' The shown figure is CartoStars plus CartoBodies. For example, 120 stars and 3,400
            ' bodies show as "3,520".
            ENT_Cartography.Text = Format(MD_VELRELIN_Vars.DataCount + Total, "###,###,###,##0")
            ' Selection uses the combined figure. A file with 0 CartoStars rows and 50 CartoBodies
            ' rows shows "50" and is still selected.
            If MD_VELRELIN_Vars.DataCount + Total > 0 Then
                Selected_Carto = True
            Else
                Selected_Carto = False
            End If
            CHK_Cartography.Visible = True
            DB_indicator.Visible = False
            Application.DoEvents()
        Else
            ' A missing file and an existing file with no rows both leave Selected_Carto False;
            ' only the STA_ label and the marker color tell the two apart.
            Selected_Carto = False
            CHK_Cartography.BackColor = Color.Black
            STA_Cartography.Text = "MISSING"
            STA_Cartography.ForeColor = Color.Red
        End If

        ' The market category is read from VELRELIN_RMarkets.db, table Markets.
        If File.Exists(TempDir & "\DB\VELRELIN_RMarkets.db") Then
            DB_indicator.Location = CHK_Markets.Location
            DB_indicator.Visible = True
            CHK_Markets.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Markets.Text = "FOUND"
            STA_Markets.ForeColor = Color.LimeGreen
            Application.DoEvents()
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_RMarkets.db", "Markets", False)
            ' One table gives the whole figure here, so DataCount is formatted directly and Total
            ' is not involved.
            ENT_Markets.Text = Format(MD_VELRELIN_Vars.DataCount, "###,###,###,##0")
            If MD_VELRELIN_Vars.DataCount > 0 Then
                Selected_Markets = True
            Else
                Selected_Markets = False
            End If
            CHK_Markets.Visible = True
            DB_indicator.Visible = False
            Application.DoEvents()
        Else
            Selected_Markets = False
            CHK_Markets.BackColor = Color.Black
            STA_Markets.Text = "MISSING"
            STA_Markets.ForeColor = Color.Red
        End If

        If File.Exists(TempDir & "\DB\VELRELIN_UMarkets.db") Then
            DB_indicator.Location = CHK_UMarkets.Location
            DB_indicator.Visible = True
            CHK_UMarkets.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_UMarkets.Text = "FOUND"
            STA_UMarkets.ForeColor = Color.LimeGreen
            Application.DoEvents()
            ' The second market category has its own file and the table Markets_UR.
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_UMarkets.db", "Markets_UR", False)
            ENT_UMarkets.Text = Format(MD_VELRELIN_Vars.DataCount, "###,###,###,##0")
            If MD_VELRELIN_Vars.DataCount > 0 Then
                Selected_UMarkets = True
            Else
                Selected_UMarkets = False
            End If
            CHK_UMarkets.Visible = True
            DB_indicator.Visible = False
            Application.DoEvents()
        Else
            Selected_UMarkets = False
            CHK_UMarkets.BackColor = Color.Black
            STA_UMarkets.Text = "MISSING"
            STA_UMarkets.ForeColor = Color.Red
        End If

        If File.Exists(TempDir & "\DB\VELRELIN_Locations.db") Then
            DB_indicator.Location = CHK_Locations.Location
            DB_indicator.Visible = True
            CHK_Locations.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Locations.Text = "FOUND"
            STA_Locations.ForeColor = Color.LimeGreen
            Application.DoEvents()
            ' Locations are counted from the Store table.
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_Locations.db", "Store", False)
            ' This block sets the flag before writing the label, unlike most blocks. Both steps
            ' read the same DataCount, so the order does not change the result.
            If MD_VELRELIN_Vars.DataCount > 0 Then
                Selected_Locations = True
            Else
                Selected_Locations = False
            End If
            ENT_Locations.Text = Format(MD_VELRELIN_Vars.DataCount, "###,###,###,##0")
            CHK_Locations.Visible = True
            DB_indicator.Visible = False
            Application.DoEvents()
        Else
            Selected_Locations = False
            CHK_Locations.BackColor = Color.Black
            STA_Locations.Text = "MISSING"
            STA_Locations.ForeColor = Color.Red
        End If

        If File.Exists(TempDir & "\DB\VELRELIN_Personal.db") Then
            ' The Personal database is shown on the Cmdrs labels.
            DB_indicator.Location = CHK_Cmdrs.Location
            DB_indicator.Visible = True
            CHK_Cmdrs.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Cmdrs.Text = "FOUND"
            STA_Cmdrs.ForeColor = Color.LimeGreen
            Application.DoEvents()
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_Personal.db", "Personal", False)
            ENT_Cmdrs.Text = Format(MD_VELRELIN_Vars.DataCount, "###,###,###,##0")
            If MD_VELRELIN_Vars.DataCount > 0 Then
                Selected_Personal = True
            Else
                Selected_Personal = False
            End If
            CHK_Cmdrs.Visible = True
            DB_indicator.Visible = False
            Application.DoEvents()
        Else
            Selected_Personal = False
            CHK_Cmdrs.BackColor = Color.Black
            STA_Cmdrs.Text = "MISSING"
            STA_Cmdrs.ForeColor = Color.Red
        End If

        ' Bookmarks repeats the single-table steps of Stars, with the Bookmarks table of
        ' VELRELIN_Bookmarks.db.
        If File.Exists(TempDir & "\DB\VELRELIN_Bookmarks.db") Then
            DB_indicator.Location = CHK_Bookmarks.Location
            DB_indicator.Visible = True
            CHK_Bookmarks.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Bookmarks.Text = "FOUND"
            STA_Bookmarks.ForeColor = Color.LimeGreen
            Application.DoEvents()
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_Bookmarks.db", "Bookmarks", False)
            ENT_Bookmarks.Text = Format(MD_VELRELIN_Vars.DataCount, "###,###,###,##0")
            If MD_VELRELIN_Vars.DataCount > 0 Then
                Selected_Bookmarks = True
            Else
                Selected_Bookmarks = False
            End If
            CHK_Bookmarks.Visible = True
            DB_indicator.Visible = False
            Application.DoEvents()
        Else
            Selected_Bookmarks = False
            CHK_Bookmarks.BackColor = Color.Black
            STA_Bookmarks.Text = "MISSING"
            STA_Bookmarks.ForeColor = Color.Red
        End If

        ' Wares come from Resources.db. The shown count is Goods plus Rares.
        If File.Exists(TempDir & "\DB\Resources.db") Then
            DB_indicator.Location = CHK_Wares.Location
            DB_indicator.Visible = True
            ' Selected_Wares is set True before counting, but the If further down assigns it again
            ' on both of its branches. The value that survives depends only on
            ' MD_VELRELIN_Vars.AzRares.
            Selected_Wares = True
            CHK_Wares.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Wares.Text = "FOUND"
            STA_Wares.ForeColor = Color.LimeGreen
            Application.DoEvents()
            ' The Goods count is copied into Total before the Rares call replaces DataCount.
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\Resources.db", "Goods", False)
            Total = CInt(MD_VELRELIN_Vars.DataCount)
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\Resources.db", "Rares", False)
            ' For example, 500 Goods rows and 40 Rares rows show as "540".
            ENT_Wares.Text = Format(MD_VELRELIN_Vars.DataCount + Total, "###,###,###,##0")
            ' This flag ignores the displayed count. It is True only when the shared AzRares value
            ' equals 136 exactly, a value this method reads but never sets, whatever the Goods and
            ' Rares tables hold.
            If MD_VELRELIN_Vars.AzRares = 136 Then
                Selected_Wares = True
            Else
                Selected_Wares = False
            End If
            CHK_Wares.Visible = True
            DB_indicator.Visible = False
            Application.DoEvents()
        Else
            Selected_Wares = False
            CHK_Wares.BackColor = Color.Black
            STA_Wares.Text = "MISSING"
            STA_Wares.ForeColor = Color.Red
        End If

        ' For Panel, only the PanelPosition count is displayed; this block does not compare it to
        ' zero.
        If File.Exists(TempDir & "\DB\Panel.db") Then
            DB_indicator.Location = CHK_Panel.Location
            DB_indicator.Visible = True
            ' Selected_Panel becomes True as soon as the file exists, and nothing later in this
            ' block changes it. An empty PanelPosition table therefore still leaves Panel
            ' selected.
            Selected_Panel = True
            CHK_Panel.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Panel.Text = "FOUND"
            STA_Panel.ForeColor = Color.LimeGreen
            Application.DoEvents()
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\Panel.db", "PanelPosition", False)
            ENT_Panel.Text = Format(MD_VELRELIN_Vars.DataCount, "###,###,###,##0")
            CHK_Panel.Visible = True
            DB_indicator.Visible = False
            Application.DoEvents()
        Else
            Selected_Panel = False
            CHK_Panel.BackColor = Color.Black
            STA_Panel.Text = "MISSING"
            STA_Panel.ForeColor = Color.Red
        End If

        If File.Exists(TempDir & "\DB\VELRELIN_Factions.db") Then
            DB_indicator.Location = CHK_Factions.Location
            DB_indicator.Visible = True
            CHK_Factions.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Factions.Text = "FOUND"
            STA_Factions.ForeColor = Color.LimeGreen
            Application.DoEvents()
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_Factions.db", "Factions", False)
            ' Factions are shown as the sum of the Factions and FactionsHistory tables.
            Total = CInt(MD_VELRELIN_Vars.DataCount)
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_Factions.db", "FactionsHistory", False)
            ' The test uses the sum, so rows in either table select Factions. A file with 0
            ' Factions rows and 8 FactionsHistory rows shows "8" and is selected.
            If MD_VELRELIN_Vars.DataCount + Total > 0 Then
                Selected_Factions = True
            Else
                Selected_Factions = False
            End If
            ENT_Factions.Text = Format(MD_VELRELIN_Vars.DataCount + Total, "###,###,###,##0")
            CHK_Factions.Visible = True
            DB_indicator.Visible = False
            Application.DoEvents()
        Else
            Selected_Factions = False
            CHK_Factions.BackColor = Color.Black
            STA_Factions.Text = "MISSING"
            STA_Factions.ForeColor = Color.Red
        End If

        ' CmdrDirs is declared once and refilled by each category that falls back to the CMDR
        ' folders.
        Dim CmdrDirs As String()
        ' A top-level logbook file takes precedence. The per-commander folders are searched only
        ' when it is absent.
        If File.Exists(TempDir & "\DB\VELRELIN_Logbook.db") Then
            DB_indicator.Location = CHK_Logbook.Location
            DB_indicator.Visible = True
            CHK_Logbook.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Logbook.Text = "FOUND"
            STA_Logbook.ForeColor = Color.LimeGreen
            Application.DoEvents()
            ' The top-level logbook is counted from its Log table, the same table that is read
            ' from each commander's file in the fallback branch.
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_Logbook.db", "Log", False)
            ENT_Logbook.Text = Format(MD_VELRELIN_Vars.DataCount, "###,###,###,##0")
            CHK_Logbook.Visible = True
            If MD_VELRELIN_Vars.DataCount > 0 Then
                Selected_Logbook = True
            Else
                Selected_Logbook = False
            End If
            DB_indicator.Visible = False
            Application.DoEvents()
        ElseIf Directory.Exists(TempDir & "\CMDR") Then
            ' DirCount comes from one GetDirectories call and CmdrDirs from a second, and the loop
            ' relies on both returning the same number of entries. Only the direct subfolders of
            ' CMDR are listed, not deeper ones. An empty CMDR folder gives DirCount = 0, so the
            ' loop does not run and Total stays 0.
            Dim DirCount As Integer = Directory.GetDirectories(TempDir & "\CMDR").Length
            CmdrDirs = Directory.GetDirectories(TempDir & "\CMDR")
            DB_indicator.Location = CHK_Logbook.Location
            DB_indicator.Visible = True
            ' The FOUND look is applied as soon as the CMDR folder exists, before any commander
            ' file is checked. A CMDR folder holding no logbook files therefore still shows FOUND
            ' with "0" and stays unselected.
            CHK_Logbook.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Logbook.Text = "FOUND"
            STA_Logbook.ForeColor = Color.LimeGreen
            ' This reset is needed because Total may still hold the count of a previous category.
            Total = 0
            ' The loop is 1-based, so the array is indexed with i - 1.
            For i As Integer = 1 To DirCount
                ' Subfolders without the file are skipped and add nothing. For example, three
                ' commander folders where two hold logbooks of 40 and 60 rows give 100. DoEvents
                ' is not called inside the loop, so the form does not repaint while the folders
                ' are counted.
                If File.Exists(CmdrDirs(i - 1) & "\DB\VELRELIN_Logbook.db") Then
                    MD_SQLite_Import.SQLite_Import_Count(CmdrDirs(i - 1) & "\DB\VELRELIN_Logbook.db", "Log", False)
                    Total = CInt(Total + MD_VELRELIN_Vars.DataCount)
                End If
            Next
            If Total > 0 Then
                Selected_Logbook = True
            Else
                Selected_Logbook = False
            End If
            ENT_Logbook.Text = Format(Total, "###,###,###,##0")
            CHK_Logbook.Visible = True
            DB_indicator.Visible = False
            Application.DoEvents()
        Else
            Selected_Logbook = False
            CHK_Logbook.BackColor = Color.Black
            STA_Logbook.Text = "MISSING"
            STA_Logbook.ForeColor = Color.Red
        End If

        ' Same precedence as the logbook: the top-level file is used first, then the per-commander
        ' files under CMDR.
        If File.Exists(TempDir & "\DB\VELRELIN_Explorations.db") Then
            DB_indicator.Location = CHK_Explorations.Location
            DB_indicator.Visible = True
            CHK_Explorations.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Explorations.Text = "FOUND"
            STA_Explorations.ForeColor = Color.LimeGreen
            Application.DoEvents()
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_Explorations.db", "Explorations", False)
            ENT_Explorations.Text = Format(MD_VELRELIN_Vars.DataCount, "###,###,###,##0")
            CHK_Explorations.Visible = True
            If MD_VELRELIN_Vars.DataCount > 0 Then
                Selected_Explorations = True
            Else
                Selected_Explorations = False
            End If
            DB_indicator.Visible = False
            Application.DoEvents()
        ElseIf Directory.Exists(TempDir & "\CMDR") Then
            ' This fallback mirrors the logbook one, reading the Explorations table from each
            ' commander's VELRELIN_Explorations.db and summing the results.
            Dim DirCount As Integer = Directory.GetDirectories(TempDir & "\CMDR").Length
            CmdrDirs = Directory.GetDirectories(TempDir & "\CMDR")
            DB_indicator.Location = CHK_Explorations.Location
            DB_indicator.Visible = True
            CHK_Explorations.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Explorations.Text = "FOUND"
            STA_Explorations.ForeColor = Color.LimeGreen
            Total = 0
            For i As Integer = 1 To DirCount
                If File.Exists(CmdrDirs(i - 1) & "\DB\VELRELIN_Explorations.db") Then
                    MD_SQLite_Import.SQLite_Import_Count(CmdrDirs(i - 1) & "\DB\VELRELIN_Explorations.db", "Explorations", False)
                    Total = CInt(Total + MD_VELRELIN_Vars.DataCount)
                End If
            Next
            If Total > 0 Then
                Selected_Explorations = True
            Else
                Selected_Explorations = False
            End If
            ENT_Explorations.Text = Format(Total, "###,###,###,##0")
            CHK_Explorations.Visible = True
            DB_indicator.Visible = False
            Application.DoEvents()
        Else
            Selected_Explorations = False
            CHK_Explorations.BackColor = Color.Black
            STA_Explorations.Text = "MISSING"
            STA_Explorations.ForeColor = Color.Red
        End If

        If File.Exists(TempDir & "\DB\VELRELIN_Missions.db") Then
            ' Missions show the sum of the Missions and MissionHistory tables. For example, 12
            ' open missions and 300 history rows show as "312".
            Total = 0
            DB_indicator.Location = CHK_Missions.Location
            DB_indicator.Visible = True
            CHK_Missions.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Missions.Text = "FOUND"
            STA_Missions.ForeColor = Color.LimeGreen
            Application.DoEvents()
            ' Missions is read first, and its count is added to the Total that was just reset
            ' above.
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_Missions.db", "Missions", False)
            Total = CInt(Total + MD_VELRELIN_Vars.DataCount)
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_Missions.db", "MissionHistory", False)
            ' Adding rather than assigning keeps the running sum, so after this line Total holds
            ' Missions plus MissionHistory.
            Total = CInt(Total + MD_VELRELIN_Vars.DataCount)
            ENT_Missions.Text = Format(Total, "###,###,###,##0")
            CHK_Missions.Visible = True
            If Total > 0 Then
                Selected_Missions = True
            Else
                Selected_Missions = False
            End If
            DB_indicator.Visible = False
            Application.DoEvents()
        ElseIf Directory.Exists(TempDir & "\CMDR") Then
            Dim DirCount As Integer = Directory.GetDirectories(TempDir & "\CMDR").Length
            CmdrDirs = Directory.GetDirectories(TempDir & "\CMDR")
            DB_indicator.Location = CHK_Missions.Location
            DB_indicator.Visible = True
            CHK_Missions.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_Missions.Text = "FOUND"
            STA_Missions.ForeColor = Color.LimeGreen
            Total = 0
            ' Each commander file adds both of its tables. For example, two folders with 5 + 20
            ' and 0 + 10 rows give 35.
            For i As Integer = 1 To DirCount
                If File.Exists(CmdrDirs(i - 1) & "\DB\VELRELIN_Missions.db") Then
                    MD_SQLite_Import.SQLite_Import_Count(CmdrDirs(i - 1) & "\DB\VELRELIN_Missions.db", "Missions", False)
                    Total = CInt(Total + MD_VELRELIN_Vars.DataCount)
                    MD_SQLite_Import.SQLite_Import_Count(CmdrDirs(i - 1) & "\DB\VELRELIN_Missions.db", "MissionHistory", False)
                    Total = CInt(Total + MD_VELRELIN_Vars.DataCount)
                End If
            Next
            If Total > 0 Then
                Selected_Missions = True
            Else
                Selected_Missions = False
            End If
            ENT_Missions.Text = Format(Total, "###,###,###,##0")
            CHK_Missions.Visible = True
            DB_indicator.Visible = False
            Application.DoEvents()
        Else
            Selected_Missions = False
            CHK_Missions.BackColor = Color.Black
            STA_Missions.Text = "MISSING"
            STA_Missions.ForeColor = Color.Red
        End If

        ' The top-level history file is counted over four tables: Bounty, History_Bounty,
        ' History_Cash and History_Commodity.
        If File.Exists(TempDir & "\DB\VELRELIN_History.db") Then
            ' Total restarts at 0 so the four table counts below build one sum. For example, 10,
            ' 200, 30 and 5 rows show as "245".
            Total = 0
            DB_indicator.Location = CHK_History.Location
            DB_indicator.Visible = True
            CHK_History.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_History.Text = "FOUND"
            STA_History.ForeColor = Color.LimeGreen
            Application.DoEvents()
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_History.db", "Bounty", False)
            Total = CInt(Total + MD_VELRELIN_Vars.DataCount)
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_History.db", "History_Bounty", False)
            Total = CInt(Total + MD_VELRELIN_Vars.DataCount)
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_History.db", "History_Cash", False)
            Total = CInt(Total + MD_VELRELIN_Vars.DataCount)
            MD_SQLite_Import.SQLite_Import_Count(TempDir & "\DB\VELRELIN_History.db", "History_Commodity", False)
            Total = CInt(Total + MD_VELRELIN_Vars.DataCount)
            ENT_History.Text = Format(Total, "###,###,###,##0")
            CHK_History.Visible = True
            If Total > 0 Then
                Selected_History = True
            Else
                Selected_History = False
            End If
            DB_indicator.Visible = False
            Application.DoEvents()
        ElseIf Directory.Exists(TempDir & "\CMDR") Then
            Dim DirCount As Integer = Directory.GetDirectories(TempDir & "\CMDR").Length
            CmdrDirs = Directory.GetDirectories(TempDir & "\CMDR")
            DB_indicator.Location = CHK_History.Location
            DB_indicator.Visible = True
            CHK_History.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            STA_History.Text = "FOUND"
            STA_History.ForeColor = Color.LimeGreen
            Total = 0
            For i As Integer = 1 To DirCount
                If File.Exists(CmdrDirs(i - 1) & "\DB\VELRELIN_History.db") Then
                    ' In each commander folder three tables are read: Bounty, History_Cash and
                    ' History_Commodity. History_Bounty is counted only from the top-level file.
                    MD_SQLite_Import.SQLite_Import_Count(CmdrDirs(i - 1) & "\DB\VELRELIN_History.db", "Bounty", False)
                    Total = CInt(Total + MD_VELRELIN_Vars.DataCount)
                    MD_SQLite_Import.SQLite_Import_Count(CmdrDirs(i - 1) & "\DB\VELRELIN_History.db", "History_Cash", False)
                    Total = CInt(Total + MD_VELRELIN_Vars.DataCount)
                    MD_SQLite_Import.SQLite_Import_Count(CmdrDirs(i - 1) & "\DB\VELRELIN_History.db", "History_Commodity", False)
                    Total = CInt(Total + MD_VELRELIN_Vars.DataCount)
                End If
            Next
            If Total > 0 Then
                Selected_History = True
            Else
                Selected_History = False
            End If
            ENT_History.Text = Format(Total, "###,###,###,##0")
            CHK_History.Visible = True
            DB_indicator.Visible = False
            Application.DoEvents()
        Else
            Selected_History = False
            CHK_History.BackColor = Color.Black
            STA_History.Text = "MISSING"
            STA_History.ForeColor = Color.Red
        End If

        ' The last three categories are plain folders, not databases. Their entry count is the
        ' number of files of any type, including files in nested subfolders.
        Total = 0
        ' These folder paths end in a backslash, unlike the DB file paths above.
        If Directory.Exists(TempDir & "\BACKUP\") Then
            ' GetFiles with SearchOption.AllDirectories builds the full list of paths before
            ' Length is taken. For example, a folder holding 3 files plus a subfolder with 2 more
            ' counts 5.
            Total = Directory.GetFiles(TempDir & "\BACKUP\", "*.*", SearchOption.AllDirectories).Length
            ENT_Backups.Text = Format(Total, "###,###,###,##0")
            STA_Backups.Text = "FOUND"
            STA_Backups.ForeColor = Color.LimeGreen
            CHK_Backups.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            ' No indicator is placed and DoEvents is not called for these three folder rows, so
            ' they repaint together with the rest of the form.
            CHK_Backups.Visible = True
        Else
            ' Whatever this line sets, the check below assigns the flag again. On this branch that
            ' check sees Total = 0, so the flag ends False either way.
            Selected_Backups = False
            ' A missing folder shows NONE rather than MISSING, in the same green as FOUND, and its
            ' count label is emptied. The marker's color and visibility are not touched.
            STA_Backups.Text = "NONE"
            ENT_Backups.Text = ""
            STA_Backups.ForeColor = Color.LimeGreen
        End If
        ' Whether the category is selected depends only on the file count, so an existing but
        ' empty folder shows FOUND with "0" and stays unselected.
        If Total > 0 Then
            Selected_Backups = True
        Else
            Selected_Backups = False
        End If

        ' The reset stops the Backups file count from deciding this row when the Cartography
        ' folder is absent.
        Total = 0
        ' This folder is separate from VELRELIN_Cartography.db counted earlier. Here every file
        ' under it is counted, of any type.
        If Directory.Exists(TempDir & "\Cartography\") Then
            Total = Directory.GetFiles(TempDir & "\Cartography\", "*.*", SearchOption.AllDirectories).Length
            ENT_CartoPics.Text = Format(Total, "###,###,###,##0")
            STA_CartoPics.Text = "FOUND"
            STA_CartoPics.ForeColor = Color.LimeGreen
            CHK_CartoPics.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            CHK_CartoPics.Visible = True
        Else
            Selected_CartoPics = False
            STA_CartoPics.Text = "NONE"
            ENT_CartoPics.Text = ""
            STA_CartoPics.ForeColor = Color.LimeGreen
        End If
        If Total > 0 Then
            Selected_CartoPics = True
        Else
            Selected_CartoPics = False
        End If

        Total = 0
        If Directory.Exists(TempDir & "\ROUTES\") Then
            Total = Directory.GetFiles(TempDir & "\ROUTES\", "*.*", SearchOption.AllDirectories).Length
            ENT_Routes.Text = Format(Total, "###,###,###,##0")
            STA_Routes.Text = "FOUND"
            STA_Routes.ForeColor = Color.LimeGreen
            CHK_Routes.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            CHK_Routes.Visible = True
        Else
            Selected_Routes = False
            STA_Routes.Text = "NONE"
            ENT_Routes.Text = ""
            STA_Routes.ForeColor = Color.LimeGreen
        End If
        ' For example, a ROUTES folder holding 2 files gives Total = 2 and selects the row. If the
        ' folder is missing, Total stays at the 0 set above and the row is not selected.
        If Total > 0 Then
            Selected_Routes = True
        Else
            Selected_Routes = False
        End If

        ' This runs only after every Selected_ flag has been given its value for this folder.
        Check_CHK()
    End Sub

End Class
