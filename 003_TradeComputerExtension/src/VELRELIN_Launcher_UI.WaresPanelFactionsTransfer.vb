' Moves downloaded database content from the temporary folder into the application's TDM\DB
' folder: wares and rare resources, panel positions, factions with their history, and
' per-commander logbooks. Each Transfer_ method checks for its temp file, marks its section on the
' form, and then takes one of two paths. If RemoteDBVersion is below the section's version
' constant, it imports the temp file and pushes rows through a Transferring_ helper; otherwise it
' copies the file over the target. It then re-imports the target to refresh the displayed count.
' All the methods share the Transfer_Halted flag, the progress labels and Application.DoEvents
' calls that keep the form responsive during long loops.
Imports System.Data.SQLite
Imports System.Security.Permissions
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar
Imports Microsoft.Win32
Imports System.Net.Sockets

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends only imported rows whose index is above the count already held. For example, AzGoods
    ''' 40 and AzIMPGoods 43 write rows 41 to 43. The import arrays and their counts must be loaded
    ''' before the call. Each row is staged into the shared WareData and LangData arrays before
    ''' SQLite_COV_Export_Add is called, and that call receives only a path and a table name.
    ''' </summary>
    Public Sub Transferring_Wares_Database()

        If IO.File.Exists(TempDir & "\DB\Resources.db") Then

            STA_Wares.Text = "TRANSFERRING"
            STA_Wares.ForeColor = Color.White
            Application.DoEvents()

            Dim Ar_COV_Wares(AzDBBookmarks, 7)
            Dim DataCount As Long
            Dim x As Integer
            '-----------------------------------------------------------------------------------------' WARES
            If AzGoods < AzIMPGoods Then
                For x = AzGoods + 1 To AzIMPGoods

                    ' Ends the whole method, so the resources section is skipped as well.
                    If Transfer_Halted Then Exit Sub

                    Dim z As Long

                    ENT_Wares.Text = Strings.Format(x, "###,###,###,##0")
                    Application.DoEvents()

                    For z = 1 To UBound(Ar_IMPGoods, 2)
                        WareData(z) = Ar_IMPGoods(x, z)
                    Next z
                    ' Four-column imports lack column 5, so it is set to 0 rather than keeping the
                    ' value left by the previous row in the shared WareData.
                    If UBound(Ar_IMPGoods, 2) = 4 Then WareData(5) = 0

                    ' If the language array is shorter than the goods array, or absent, the index
                    ' or UBound throws. The fallback then builds a language row keyed by x that
                    ' repeats the ware's column 2 in all five text slots.
                    Try

                        For z = 1 To UBound(Ar_IMPLANG_Goods, 2)
                            LangData(z) = Ar_IMPLANG_Goods(x, z)
                        Next z

                    Catch ex As Exception
                        LangData(1) = x
                        LangData(2) = Ar_IMPGoods(x, 2)
                        LangData(3) = Ar_IMPGoods(x, 2)
                        LangData(4) = Ar_IMPGoods(x, 2)
                        LangData(5) = Ar_IMPGoods(x, 2)
                        LangData(6) = Ar_IMPGoods(x, 2)
                    End Try

                    ' The same staged row is written to the goods table and to its localisation
                    ' table in the languages database.
                    SQLite_COV_Export_Add(AppPath & "\TDM\DB\Resources.db", "Goods")
                    SQLite_COV_Export_Add(AppPath & "\TDM\DB\Languages.db", "LOC_Goods")
                Next x
            End If
            '-----------------------------------------------------------------------------------------' RESOURCES
            If AzRares < AzIMPRares Then
                For x = AzRares + 1 To AzIMPRares

                    ' Ends only this loop, which has the same effect as leaving the method because
                    ' nothing else follows it.
                    If Transfer_Halted Then Exit For

                    Dim z As Long
                    ' The counter continues after the goods. With 43 goods, rare row 2 shows 45.
                    ENT_Wares.Text = Strings.Format(AzIMPGoods + x, "###,###,###,##0")
                    Application.DoEvents()

                    ' Only rows whose first column equals 1000 plus their index are written. Row 3
                    ' must carry 1003, and rows that do not match are skipped without notice.
                    If Ar_IMPRares(x, 1) = 1000 + x Then

                        For z = 1 To UBound(Ar_IMPRares, 2)
                            WareData(z) = Ar_IMPRares(x, z)
                        Next z

                        ' Three-column imports are padded to six columns: 0 for the number column
                        ' and empty strings for columns 5 and 6.
                        If UBound(Ar_IMPRares, 2) = 3 Then
                            WareData(4) = 0
                            WareData(5) = ""
                            WareData(6) = ""
                        End If

                        If UBound(Ar_IMPRares, 2) = 4 Then
                            WareData(5) = ""
                            WareData(6) = ""
                        End If

                        Try

                            For z = 1 To UBound(Ar_IMPLANG_Rares, 2)
                                LangData(z) = Ar_IMPLANG_Rares(x, z)
                            Next z

                        Catch ex As Exception
                            ' The fallback key uses the same 1000 offset that the check above
                            ' requires.
                            LangData(1) = x + 1000
                            LangData(2) = Ar_IMPRares(x, 2)
                            LangData(3) = Ar_IMPRares(x, 2)
                            LangData(4) = Ar_IMPRares(x, 2)
                            LangData(5) = Ar_IMPRares(x, 2)
                            LangData(6) = Ar_IMPRares(x, 2)
                        End Try

                        SQLite_COV_Export_Add(AppPath & "\TDM\DB\Languages.db", "LOC_Rares")
                        SQLite_COV_Export_Add(AppPath & "\TDM\DB\Resources.db", "Rares")

                    End If

                Next x
            End If

        End If


    End Sub

    ''' <summary>
    ''' If the temp Panel.db is missing, the status reads FAILED and the colours are restored.
    ''' Otherwise either branch ends at FINALIZE, which re-imports the installed file.
    ''' </summary>
    Public Sub Transfer_Panel()

        If IO.File.Exists(TempDir & "\DB\Panel.db") Then

            DB_indicator.Location = CHK_Panel.Location
            DB_indicator.Visible = True

            TXT_Panel.ForeColor = Color.White
            TXT_PanelFile.ForeColor = Color.White
            ENT_Panel.ForeColor = Color.White

            If RemoteDBVersion < Version_DBPanel Then

                STA_Panel.Text = "READING"
                STA_Panel.ForeColor = Color.White
                Application.DoEvents()

                ' Runs before Transferring_Panel_Database, which copies from Ar_DBPanel up to
                ' AzPanel.
                SQLite_Import(TempDir & "\DB\Panel.db", "PanelPosition")
                Transferring_Panel_Database()

                If Transfer_Halted Then
                    STA_Panel.Text = "STOPPED"
                    STA_Panel.ForeColor = Color.Red
                    Exit Sub
                End If

            Else
                STA_Panel.Text = "COPYING"
                STA_Panel.ForeColor = Color.White
                Application.DoEvents()
                ' Overwrites any existing installed Panel.db.
                IO.File.Copy(TempDir & "\DB\Panel.db", AppPath & "\TDM\DB\Panel.db", True)
            End If

            STA_Panel.Text = "FINALIZE"
            STA_Panel.ForeColor = Color.White
            Application.DoEvents()

            ' The installed file is re-read whichever branch ran, so the AzPanel shown next
            ' describes the target rather than the download.
            SQLite_Import(AppPath & "\TDM\DB\Panel.db", "PanelPosition")

            ENT_Panel.Text = Strings.Format(AzPanel, "###,###,###,##0")

            STA_Panel.Text = "TRANSFERRED"
            STA_Panel.ForeColor = Color.LimeGreen
            Application.DoEvents()
        Else
            STA_Panel.Text = "FAILED"
            STA_Panel.ForeColor = Color.Red
        End If

        ' Reached on both the success and FAILED paths, returning the labels to the theme colour
        ' and hiding the indicator.
        ENT_Panel.ForeColor = VELRELIN_Color
        TXT_Panel.ForeColor = VELRELIN_Color
        TXT_PanelFile.ForeColor = VELRELIN_Color

        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Copies rows 1 to AzPanel into a local array with seven columns, where index 0 of each
    ''' dimension is unused. It then hands the array and DataCount to SQLite_Transfer_DBPanel.
    ''' DataCount equals AzPanel, because a halt leaves the method before the transfer.
    ''' </summary>
    Public Sub Transferring_Panel_Database()

        Dim DataCount As Integer = 0

        If IO.File.Exists(TempDir & "\DB\Panel.db") Then

            STA_Panel.Text = "PROCESSING"
            STA_Panel.ForeColor = Color.White
            Application.DoEvents()

            Dim PanelArray(AzPanel, 7)
            '-----------------------------------------------------------------------------------------' PANEL
            Dim z As Long
            For x As Integer = 1 To AzPanel

                If Transfer_Halted Then Exit Sub

                ENT_Panel.Text = Strings.Format(x, "###,###,###,##0")
                Application.DoEvents()

                DataCount += 1
                For z = 1 To UBound(Ar_DBPanel, 2)
                    PanelArray(x, z) = Ar_DBPanel(x, z)
                Next z
            Next x

            STA_Panel.Text = "TRANSFERRING"
            STA_Panel.ForeColor = Color.White
            Application.DoEvents()

            SQLite_Transfer_DBPanel(AppPath & "\TDM\DB\Panel.db", PanelArray, DataCount)
        End If

    End Sub
    Public Sub Transfer_Factions()

        ' Follows the same pattern as Transfer_Panel, with two tables read from one file.
        If IO.File.Exists(TempDir & "\DB\VELRELIN_Factions.db") Then

            DB_indicator.Location = CHK_Factions.Location
            DB_indicator.Visible = True

            TXT_Factions.ForeColor = Color.White
            TXT_FactionsFile.ForeColor = Color.White
            ENT_Factions.ForeColor = Color.White

            If RemoteDBVersion < Version_DBFactions Then

                STA_Factions.Text = "READING"
                STA_Factions.ForeColor = Color.White
                Application.DoEvents()

                ' Both tables are imported before Transferring_Factions_Database, which reads from
                ' Ar_IMPFactions and Ar_IMPFactionsHistory.
                SQLite_IMP_Import(TempDir & "\DB\VELRELIN_Factions.db", "Factions")
                SQLite_IMP_Import(TempDir & "\DB\VELRELIN_Factions.db", "FactionsHistory")
                Transferring_Factions_Database()

                If Transfer_Halted Then
                    STA_Factions.Text = "STOPPED"
                    STA_Factions.ForeColor = Color.Red
                    Exit Sub
                End If

            Else

                STA_Factions.Text = "COPYING"
                STA_Factions.ForeColor = Color.White
                Application.DoEvents()

                IO.File.Copy(TempDir & "\DB\VELRELIN_Factions.db", AppPath & "\TDM\DB\VELRELIN_Factions.db", True)
            End If

            STA_Factions.Text = "FINALIZE"
            STA_Factions.ForeColor = Color.White
            Application.DoEvents()

            ' Factions is re-read from the installed file, but the history count is taken from the
            ' temp file.
            SQLite_Import(AppPath & "\TDM\DB\VELRELIN_Factions.db", "Factions")
            SQLite_Import_Count(TempDir & "\DB\VELRELIN_Factions.db", "FactionsHistory", False)

            ' DataCount here is not a local variable. It resolves to a member of the class, not to
            ' the helper's DataCount1 or DataCount2.
            ENT_Factions.Text = Strings.Format(AzDBFactions + DataCount, "###,###,###,##0")

            STA_Factions.Text = "TRANSFERRED"
            STA_Factions.ForeColor = Color.LimeGreen
            Application.DoEvents()

        Else
            STA_Factions.Text = "FAILED"
            STA_Factions.ForeColor = Color.Red
        End If

        ENT_Factions.ForeColor = VELRELIN_Color
        TXT_Factions.ForeColor = VELRELIN_Color
        TXT_FactionsFile.ForeColor = VELRELIN_Color

        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Filters both imported tables before transfer. A row is dropped when its first column is
    ''' DBNull or contains a double quote, colon, double quote sequence. Kept rows are packed from
    ''' index 1 upward. For example, if row 2 of five is null, rows 1, 3, 4 and 5 land at 1 to 4 and
    ''' DataCount1 is 4. The arrays are sized by the import counts, so packed rows always fit.
    ''' </summary>
    Public Sub Transferring_Factions_Database()

        Dim DataCount1 As Integer = 0
        Dim DataCount2 As Integer = 0

        If IO.File.Exists(TempDir & "\DB\VELRELIN_Factions.db") Then

            STA_Factions.Text = "PROCESSING"
            STA_Factions.ForeColor = Color.White
            Application.DoEvents()

            Dim ArrayFactions(AzIMPFactions, 10)
            Dim ArrayFactionsHistory(AzIMPFactionsHistory, 5)

            '-----------------------------------------------------------------------------------------' FACTIONS
            For x As Integer = 1 To AzIMPFactions

                If Transfer_Halted Then Exit Sub

                ENT_Factions.Text = Strings.Format(x, "###,###,###,##0")
                Application.DoEvents()

                If Not IsDBNull(Ar_IMPFactions(x, 1)) Then
                    If Ar_IMPFactions(x, 1).ToString.Contains(Chr(34) & ":" & Chr(34)) = False Then

                        DataCount1 += 1

                        For z As Long = 1 To UBound(Ar_IMPFactions, 2)
                            ArrayFactions(DataCount1, z) = Ar_IMPFactions(x, z)
                        Next z

                    End If
                End If

            Next x
            '-----------------------------------------------------------------------------------------' FACTIONS
            For x As Integer = 1 To AzIMPFactionsHistory

                If Transfer_Halted Then Exit Sub

                ' The progress number continues after the faction rows so the two passes read as
                ' one count.
                ENT_Factions.Text = Strings.Format(AzIMPFactions + x, "###,###,###,##0")
                Application.DoEvents()

                If Not IsDBNull(Ar_IMPFactionsHistory(x, 1)) Then
                    If Ar_IMPFactionsHistory(x, 1).ToString.Contains(Chr(34) & ":" & Chr(34)) = False Then

                        DataCount2 += 1

                        For z As Long = 1 To UBound(Ar_IMPFactionsHistory, 2)
                            ArrayFactionsHistory(DataCount2, z) = Ar_IMPFactionsHistory(x, z)
                        Next z

                    End If
                End If

            Next x

            STA_Factions.Text = "TRANSFERRING"
            STA_Factions.ForeColor = Color.White
            Application.DoEvents()

            ' Both transfer calls run if either table has rows, so one of them may receive a count
            ' of 0.
            If AzIMPFactions > 0 Or AzIMPFactionsHistory > 0 Then
                SQLite_Transfer_DBFactions(AppPath & "\TDM\DB\VELRELIN_Factions.db", ArrayFactions, DataCount1)
                SQLite_Transfer_DBFactionsHistory(AppPath & "\TDM\DB\VELRELIN_Factions.db", ArrayFactionsHistory, DataCount2)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Source folders are the subfolders of TempDir\CMDR, or TempDir itself when that folder does
    ''' not exist. Targets are the subfolders of AppPath\TDM\DB\CMDR, which must exist or
    ''' GetDirectories throws. Sources are matched to targets by folder name. PosCommander records
    ''' the first matched target whose name contains the cleaned player name, and it is never reset
    ''' between source folders.
    ''' </summary>
    Public Sub Transfer_Logbook()

        Dim az_target As Integer
        Dim az_source As Integer
        Dim PosCommander As Integer = -1
        Dim PNAME As String = CleanPlayerName(Player.Name)

        DB_indicator.Location = CHK_Logbook.Location
        DB_indicator.Visible = True

        TXT_Logbook.ForeColor = Color.White
        TXT_LogbookFile.ForeColor = Color.White
        ENT_Logbook.ForeColor = Color.White

        Dim Logentry As String() = Nothing
        Dim SourceEntry As String() = Nothing

        If IO.Directory.Exists(TempDir & "\CMDR") Then
            az_source = IO.Directory.GetDirectories(TempDir & "\CMDR").Length
            SourceEntry = IO.Directory.GetDirectories(TempDir & "\CMDR")
        Else
            ReDim SourceEntry(0)
            az_source = 1
            SourceEntry(0) = TempDir
        End If

        az_target = IO.Directory.GetDirectories(AppPath & "\TDM\DB\CMDR").Length
        Logentry = IO.Directory.GetDirectories(AppPath & "\TDM\DB\CMDR")

        For x As Integer = 1 To az_source

            If RemoteDBVersion < Version_DBLogbook Then

                STA_Logbook.Text = "READING"
                STA_Logbook.ForeColor = Color.White
                Application.DoEvents()

                SQLite_IMP_Import((SourceEntry(x - 1)) & "\DB\VELRELIN_Logbook.db", "Log")

                If Not IsNothing(Ar_IMPLogbook) Then

                    For y As Integer = 1 To az_target

                        ' Strips the base path and "CMDR\" so that TempDir\CMDR\Alpha and
                        ' AppPath\TDM\DB\CMDR\Alpha both become Alpha.
                        Dim Operationtarget As String = Replace(SourceEntry(x - 1), TempDir & "\", "")
                        Dim targetpath As String = Replace(Logentry(y - 1), AppPath & "\TDM\DB\", "")
                        Operationtarget = Operationtarget.Replace("CMDR\", "")
                        targetpath = targetpath.Replace("CMDR\", "")

                        ' When the source is TempDir itself, the Replace finds no TempDir plus
                        ' backslash and leaves it unchanged, which is how the single-folder layout
                        ' is recognised. With no Exit For, that one logbook is transferred into
                        ' every target folder.
                        If Operationtarget = TempDir Then
                            Transferring_Logbook_Database(Logentry(y - 1), SourceEntry(x - 1) & "\DB\VELRELIN_Logbook.db")
                            PosCommander = 1
                        ElseIf Operationtarget = targetpath Then
                            Transferring_Logbook_Database(Logentry(y - 1), SourceEntry(x - 1) & "\DB\VELRELIN_Logbook.db")
                            ' After a named match the loop ends either way. PosCommander is set
                            ' only for the first target containing the player name.
                            If (PosCommander = -1 And Replace(Logentry(y - 1), AppPath & "\TDM\DB\", "").Contains(PNAME)) Then
                                PosCommander = y
                            Else
                                Exit For
                            End If
                            Exit For
                        End If

                        ' Checked after non-matching folders and in the single-folder case,
                        ' because named matches have already left the loop.
                        If Transfer_Halted Then
                            STA_Logbook.Text = "STOPPED"
                            STA_Logbook.ForeColor = Color.Red
                            Exit Sub
                        End If
                    Next y
                End If
            Else

                STA_Logbook.Text = "COPYING"
                STA_Logbook.ForeColor = Color.White
                Application.DoEvents()

                For z As Integer = 1 To az_target

                    ' Here only the base paths are stripped, so both sides keep "CMDR\Alpha" and
                    ' still compare equal. A single-folder source stays as TempDir and never
                    ' matches.
                    If Replace(SourceEntry(x - 1), TempDir & "\", "") = Replace(Logentry(z - 1), AppPath & "\TDM\DB\", "") Then

                        IO.File.Copy(SourceEntry(x - 1) & "\DB\VELRELIN_Logbook.db", Logentry(z - 1) & "\DB\VELRELIN_Logbook.db", True)
                        If (PosCommander = -1 And Replace(Logentry(z - 1), AppPath & "\TDM\DB\", "").Contains(PNAME)) Then
                            PosCommander = z
                            Exit For
                        Else
                            Exit For
                        End If

                    End If

                Next z

                ' With no match recorded, the logbook goes to the player's own folder. File.Copy
                ' does not create that folder, so it must already exist. Because PosCommander
                ' persists, this fallback runs at most once across all sources.
                If PosCommander < 0 Then

                    IO.File.Copy(SourceEntry(x - 1) & "\DB\VELRELIN_Logbook.db", AppPath & "\TDM\DB\CMDR\" & PNAME & "\DB\VELRELIN_Logbook.db", True)
                    PosCommander = 1

                End If
            End If
        Next x

        STA_Logbook.Text = "FINALIZE"
        STA_Logbook.ForeColor = Color.White

        ' Runs once, after every source folder has been handled.
        IMP_LOG_Logbook()

        Application.DoEvents()

        STA_Logbook.Text = "TRANSFERRED"
        STA_Logbook.ForeColor = Color.LimeGreen

        ENT_Logbook.ForeColor = VELRELIN_Color
        TXT_Logbook.ForeColor = VELRELIN_Color
        TXT_LogbookFile.ForeColor = VELRELIN_Color

        DB_indicator.Visible = False
        Application.DoEvents()
        Me.Refresh()

    End Sub

End Class
