' Reads the game's log and data files from two folders: the network log folder in NetLog_Path and
' the journal folder in SGPath. It loads their contents into shared module-level arrays and
' counters, and pushes market, outfitting, shipyard, cargo and route data into the in-memory
' tables and the database. The *_bestimmen routines choose a file path and reset progress counters
' when the file changes, and the matching *_auslesen routines then read that path. That order
' matters, because reading uses the path and counters the first step left behind.
' UP_Journals_detect replays journal files newer than the last processed timestamp through the
' same reader. The FSS signal list is kept in a hand-written XML file that Save_FSSSignals writes
' and Load_FSSSignals reads back.
Imports System.IO
Imports Newtonsoft.Json
Imports Trade_Computer_Extension.MD_SQLite_Database_Access
Imports Trade_Computer_Extension.MD_VELRELIN_Vars
Imports System.Xml.Linq

Module Scan_Elite
    ''' <summary>
    ''' Reused by UP_Journals_detect as the sorted view over the journal file table; it holds no
    ''' state that another routine reads.
    ''' </summary>
    Dim dv_stand As New DataView

    ''' <summary>
    ''' Sets NetLog_DataCheck to True when at least one file named like netlog.*.*.log exists in the
    ''' folder, and to False when none does; with an empty NetLog_Path the flag keeps its previous
    ''' value.
    ''' </summary>
    Public Sub Precheck_NetLog()
        If NetLog_Path <> "" Then
            If Dir(NetLog_Path & "\netlog.*.*.log") = "" Then
                NetLog_DataCheck = False
            Else
                NetLog_DataCheck = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picks the network log to read: NetLogLast.log wins whenever it exists, otherwise the most
    ''' recently written netlog.*.log file is used.
    ''' </summary>
    Public Sub EDLog_bestimmen()
        If NetLog_Path <> "" Then
            Dim di As New IO.DirectoryInfo(NetLog_Path)
            If System.IO.File.Exists(NetLog_Path & "\NetLogLast.log") Then
                EDLogPath = NetLog_Path & "\NetLogLast.log"
            Else
                Dim aryFI As IO.FileInfo() = di.GetFiles("netlog.*.log")
                Dim fi As IO.FileInfo
                ' Sorting ascending by LastWriteTime and taking Last yields the newest file, and
                ' the Select is an identity step; Last needs at least one matching file in the
                ' folder.
                fi = aryFI.OrderBy(Function(f) f.LastWriteTime).Select(Function(f) f).Last
                EDLogPath = NetLog_Path & "\" & fi.Name
            End If
            ' Counts every matching log, even when NetLogLast.log was chosen above.
            AzEDLogs = di.GetFiles("netlog.*.log").Count
        End If
    End Sub

    ''' <summary>
    ''' Loads every line of EDLogPath into ArNetLog, and resets the processing counters when the
    ''' file is new or the program is starting, so that later processing begins at the first line.
    ''' </summary>
    Public Sub EDLog_auslesen()
        If NetLog_Path <> "" Then
            Dim dummy As Long = 0
            If System.IO.File.Exists(EDLogPath) Then
                ' FileShare.ReadWrite lets the file be opened while another process still has it
                ' open for writing.
                Using sr As StreamReader = New StreamReader(New FileStream(EDLogPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                    ' A fixed buffer of 550001 slots is filled line by line and trimmed
                    ' afterwards, so the line count need not be known in advance.
                    ArNetLog = New Object(550000) {}
                    Do While sr.Peek() <> -1
                        ArNetLog(dummy) = sr.ReadLine()
                        dummy += 1
                    Loop
                    ' Shrinks the array to exactly the lines read; for an empty file the bounds
                    ' become 0 To -1, which gives an empty array.
                    ReDim Preserve ArNetLog(0 To (dummy - 1))
                End Using
            Else
                MessageBox.Show("NETLOG File Does Not Exist!")
            End If
            ' Holds the number of lines read, and stays 0 when the file is missing.
            EDLog_AzGesamt = dummy

            ' Runs only at startup or when EDLogPath points at a different file than last time;
            ' otherwise the counters keep their place, so repeated calls on the same file continue
            ' where processing stopped.
            If VELRELIN_start Or EDLogPath <> ActualNetFile Then
                If Not VELRELIN_start Then
                    ' Outside startup, POS_Data_Update and DES_Data_Update run before the counters
                    ' are cleared, while the old file's state is still in place.
                    POS_Data_Update()
                    DES_Data_Update()
                End If
                EDLog_AzVerarbeitet = 0
                EDLog_AzStatus = 0
                ActualNetFile = EDLogPath
                NewMarket = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chooses the journal file the same way EDLog_bestimmen chooses the network log, preferring
    ''' JournalLast.log and otherwise taking the newest Journal.*.log. When that choice differs from
    ''' ActualJournalFile, or at startup, it clears the journal progress flags, the processed count
    ''' and the size, so the new file is processed from its start.
    ''' </summary>
    Public Sub EDJournal_bestimmen()
        If SGPath <> "" Then
            Dim di As New IO.DirectoryInfo(SGPath)
            If System.IO.File.Exists(SGPath & "\JournalLast.log") Then
                JournalPath = SGPath & "\JournalLast.log"
            Else
                Dim aryFI As IO.FileInfo() = di.GetFiles("Journal.*.log")
                Dim fi As IO.FileInfo
                fi = aryFI.OrderBy(Function(f) f.LastWriteTime).Select(Function(f) f).Last
                JournalPath = SGPath & "\" & fi.Name
            End If
            AzEDJournals = di.GetFiles("Journal.*.log").Count
            If VELRELIN_start Or JournalPath <> ActualJournalFile Then
                OldJournal = False
                JournalHeader = False
                NoJournal = False
                AzJournal_Processed = 0
                JournalSize = 0
                ActualJournalFile = JournalPath
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the journal at JP into Ar_Journal and sets AzJournal to the number of non-empty lines,
    ''' or 0 when the file is missing. The call does nothing while NoJournal is True.
    ''' </summary>
    Public Sub EDJournal_auslesen(JP As String)
        If SGPath <> "" Then
            If NoJournal = False Then
                Dim dummy As Long = 0
                If System.IO.File.Exists(JP) Then
                    Using sr As StreamReader = New StreamReader(New FileStream(JP, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                        Ar_Journal = New Object(550000) {}
                        Do While sr.Peek() <> -1
                            Ar_Journal(dummy) = sr.ReadLine()
                            ' The index only advances on a non-empty line, so the next line
                            ' overwrites a blank one; a trailing blank line is cut off by the
                            ' ReDim below.
                            If Ar_Journal(dummy) <> "" Then dummy += 1
                        Loop
                        ReDim Preserve Ar_Journal(0 To (dummy - 1))
                    End Using
                    ' The HUD shows the position only once a journal has been read.
                    Log_Data_available = True
                Else
                    MessageBox.Show("Journal File Does Not Exist!")
                End If
                AzJournal = dummy
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds every Journal.*.*.log file and takes a timestamp from each name, then sorts the files
    ''' by that time and by part number. It counts how many are not older than
    ''' LastTimeStampProcessed. When more than one qualifies, it offers to replay them in order
    ''' through EDJournal_auslesen and Events_bestimmen; if the user declines, it marks them all as
    ''' processed instead.
    ''' </summary>
    Public Sub UP_Journals_detect()
        Dim jfilesPrePro As Long() = New Long(20000) {}
        Dim azJournalFiles As Long
        Dim countChars As Long
        Dim aktFile As String
        Dim jfiles As Object
        Dim jfilesPre As Long()

        If SGPath <> "" Then
            aktFile = Dir(SGPath & "\Journal.*.*.log")
            ' Rows of jfiles are 1-based, one per file, and hold: 1 numeric prefix, 2 part number,
            ' 3 file name, 4 UTC timestamp.
            jfiles = New Object(20000, 5) {}
            jfilesPre = New Long(20000) {}
            azJournalFiles = 0
            ' With no journal files at all, NoJournal is set and the routine stops before
            ' ProcessJournals is ever touched.
            If aktFile = "" Then
                NoJournal = True
                Exit Sub
            Else
                NoJournal = False
            End If
            Do While aktFile <> ""
                azJournalFiles += 1
                countChars = Len(aktFile)
                Try
                    ' A 27-character name carries 12 digits in the form yyMMddHHmmss from position
                    ' 9 and a two-digit part number at position 22; those digits are rebuilt as
                    ' 20yy-MM-ddTHH:mm:ss before parsing.
                    If countChars = 27 Then
                        jfiles(azJournalFiles, 1) = Val(Mid(aktFile, 9, 12))
                        jfiles(azJournalFiles, 2) = Mid(aktFile, 22, 2)
                        jfiles(azJournalFiles, 3) = aktFile
                        Dim jn As String = jfiles(azJournalFiles, 1).ToString
                        Dim timestamp As DateTime = DateTime.Parse("20" + Left(jn, 2) + "-" + Mid(jn, 3, 2) + "-" + Mid(jn, 5, 2) + "T" + Mid(jn, 7, 2) + ":" + Mid(jn, 9, 2) + ":" + Mid(jn, 11, 2))
                        ' The parsed time has no zone, so ToUniversalTime treats it as local time
                        ' and converts it to UTC.
                        jfiles(azJournalFiles, 4) = timestamp.ToUniversalTime
                    Else
                        ' Any other length is read as yyyy-MM-ddTHHmmss from position 9: the first
                        ' 10 characters give the date, the last 6 become HH:mm:ss, and the part
                        ' number sits at position 27.
                        Dim aktFT As String = Mid(aktFile, 9, 17)
                        Dim jn As String = Left(aktFT, 10)
                        aktFT = Replace(aktFT, jn & "T", "")
                        Dim jt As String = Left(aktFT, 2) & ":" & Mid(aktFT, 3, 2) & ":" & Right(aktFT, 2)
                        Dim timestamp As DateTime = DateTime.Parse(jn & "T" & jt)
                        ' Val stops at the first dash here, so for this name form Pri holds only
                        ' the leading year digits; sorting uses Date and Sec, not Pri.
                        jfiles(azJournalFiles, 1) = Val(Mid(aktFile, 9, 12))
                        jfiles(azJournalFiles, 2) = Mid(aktFile, 27, 2)
                        jfiles(azJournalFiles, 3) = aktFile
                        jfiles(azJournalFiles, 4) = timestamp.ToUniversalTime

                    End If
                Catch ex As Exception
                    ' A name that fails to parse gives its slot back, so the next file overwrites
                    ' it and the count only covers parsed files.
                    azJournalFiles -= 1
                End Try

                ' Calling Dir without arguments continues the enumeration that the first Dir call
                ' started, and returns an empty string when no file is left.
                aktFile = Dir()
            Loop
            Dim sortedTable As New DataTable
            sortedTable.Columns.Add("Pri", GetType(Decimal))
            sortedTable.Columns.Add("Sec", GetType(Integer))
            sortedTable.Columns.Add("Name")
            sortedTable.Columns.Add("Date", GetType(DateTime))

            For cnt As Long = 1 To azJournalFiles
                sortedTable.Rows.Add(jfiles(cnt, 1), jfiles(cnt, 2), jfiles(cnt, 3), jfiles(cnt, 4))
            Next

            countChars = 0
            dv_stand = sortedTable.DefaultView
            ' Sorting by Date and then by Sec keeps the numbered parts of one session in order
            ' when they share a timestamp.
            dv_stand.Sort = "Date" & " " & "ASC, Sec ASC"
            Dim sortedDV As DataTable = dv_stand.ToTable

            ' Unlike jfiles, rows of jFiles2 start at 0, because countChars was reset to 0 above
            ' and now serves as the row index.
            Dim jFiles2 As Object(,) = New Object(azJournalFiles, 4) {}

            For Each dataRow As DataRow In sortedDV.Rows
                Try
                    jFiles2(countChars, 1) = CDec(dataRow.Item(0).ToString)
                    jFiles2(countChars, 2) = CInt(dataRow.Item(1).ToString)
                    jFiles2(countChars, 3) = dataRow.Item(2).ToString
                    jFiles2(countChars, 4) = DateTime.Parse(dataRow.Item(3).ToString)
                    countChars += 1
                Catch ex As Exception
                End Try
            Next
            ' Rows that failed to convert are skipped, so the count is reset to the rows actually
            ' stored.
            azJournalFiles = countChars
            ' Get all the items from the journalfiles which are not processed and store them to be processed
            Dim vergleichsFT As DateTime
            Dim unprocessedJournals As Long
            vergleichsFT = LastTimeStampProcessed
            unprocessedJournals = 0
            ' Because the list is sorted ascending, the files counted here form a tail of jFiles2;
            ' a file whose time equals LastTimeStampProcessed is counted too.
            For cnt2 As Long = 1 To azJournalFiles
                If vergleichsFT <= jFiles2(cnt2 - 1, 4) Then unprocessedJournals += 1
            Next

            ' Offers replay only when more than one file qualifies, and the message reports one
            ' fewer than the count.
            If unprocessedJournals > 1 Then
                Dim hgk As Decimal

                ' The balance is saved here and restored after the replay, so replaying old
                ' journals does not leave the balance as the events set it.
                hgk = Player.BalanceTotal

                ProcessJournals = True
                Panel_Splash.Label_Loading.Text = "PROCESSING"
                If MsgBox(unprocessedJournals - 1 & " UNPROCESSED JOURNALS DETECTED!" & vbCrLf & vbCrLf & "START PROCESSING NOW?" _
                       , (MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground), "REQUEST") = MsgBoxResult.Yes Then
                    Panel_Journal.Show()
                    ' Index of the first file to replay; for example, 10 files with 3 unprocessed
                    ' gives 7, so the loop reads rows 7, 8 and 9.
                    Dim firstUnprocessed As Long = azJournalFiles - unprocessedJournals
                    For cnt3 As Long = 1 To unprocessedJournals
                        Panel_Journal.TXT_Journals.Text = "JOURNALS: (" & unprocessedJournals - (cnt3) & " left)"
                        Panel_Journal.LB_Files.Items.Clear()
                        Panel_Journal.LB_Events.Items.Clear()
                        ' The list shows the current file and every file still waiting.
                        For cnt4 As Long = cnt3 To unprocessedJournals
                            Panel_Journal.LB_Files.Items.Add(jFiles2(firstUnprocessed + cnt4 - 1, 3))
                        Next
                        Panel_Journal.LB_Events.SelectedItem = 0
                        If vergleichsFT <= jFiles2(firstUnprocessed + cnt3 - 1, 4) Then
                            ' Each file is read in full and its processed counter is zeroed, so
                            ' Events_bestimmen starts at the file's first line.
                            EDJournal_auslesen(SGPath & "\" & jFiles2(firstUnprocessed + cnt3 - 1, 3))
                            AzJournal_Processed = 0
                            Events_bestimmen()

                            VELRELINStopScan = False
                            NoJournal = False

                            ' Player data is saved after each file, so progress survives when the
                            ' replay is stopped part way.
                            MD_Player_Data.Save_Player_Data()

                        End If

                        ' abort ends the replay early, and the remaining files stay unprocessed.
                        If abort Then Exit For
                    Next
                    Player.BalanceTotal = hgk
                    Panel_Journal.Hide()
                Else
                    ' Declining marks everything up to the newest file as processed, so these
                    ' files are not offered again at the next start.
                    LastTimeStampProcessed = jFiles2(azJournalFiles - 1, 4)
                    MD_Player_Data.Save_Player_Data()
                End If
                Panel_Splash.Label_Loading.Text = "LAUNCHING"
            End If
            ProcessJournals = False

            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Counts the lines of a file by reading it to the end, and returns 0 for an empty file.
    ''' </summary>
    Private Function TotalLines(filePath As String) As Integer
        Using r As StreamReader = New StreamReader(filePath)
            Dim i As Integer = 0
            While r.ReadLine() IsNot Nothing : i += 1 : End While
            Return i
        End Using
    End Function

    ''' <summary>
    ''' Applies Market.json to the current station, only when EDMC is neither processing nor in use
    ''' and the file's station and system names match Current. Every good starts at zero buy, sell
    ''' and stock, and is then filled from the file's items by matching each item's id against
    ''' column 5 of Ar_DBGoods. The result is copied into the price and stock matrices and the
    ''' market row, which are then saved to the database. Any change of mean price also adds a
    ''' history entry.
    ''' </summary>
    Public Sub Market_ReadFile()
        If File.Exists(SGPath & "\Market.json") And EDMC.IsProcessing = False And EDMC_used = False Then
            Dim tmp As String
            Dim data As Object
            tmp = ""
            Dim fileReader As StreamReader = New StreamReader(New FileStream(SGPath & "\Market.json", FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Do While fileReader.Peek() <> -1
                tmp += fileReader.ReadLine()
            Loop

            ' Deserializing to Object gives a late-bound JSON tree, so every field below is looked
            ' up by name at run time.
            data = JsonConvert.DeserializeObject(Of Object)(tmp)

            If Not (IsNothing(data)) Then
                Dim timestamp As DateTime = DateTime.Parse(CStr(data("timestamp")))
                Dim tmpMarketName As String = UCase(CStr(data("StationName")))
                Dim tmpStarName As String = UCase(CStr(data("StarSystem")))
                Dim tmpItems As Object = data("Items")

                Dim id As New Generic.List(Of Decimal)
                Dim bPrice As New Generic.List(Of Decimal)
                Dim sPrice As New Generic.List(Of Decimal)
                Dim stock As New Generic.List(Of Decimal)
                Dim meanPrice As New Generic.List(Of Decimal)
                Dim rare As New Generic.List(Of Boolean)
                Dim RareART As String = ""

                ' Both names are upper-cased and must equal Current.MarketName and
                ' Current.StarName; a file from another station is ignored.
                If Not (tmpMarketName <> Current.MarketName Or tmpStarName <> Current.StarName) Then
                    'file for current commodities
                    If Not IsNothing(tmpItems) Then
                        For cnt1 As Integer = 0 To tmpItems.count - 1
                            id.Add(tmpItems(cnt1)("id"))
                            bPrice.Add(tmpItems(cnt1)("BuyPrice"))
                            sPrice.Add(tmpItems(cnt1)("SellPrice"))
                            stock.Add(tmpItems(cnt1)("Stock"))
                            meanPrice.Add(tmpItems(cnt1)("MeanPrice"))
                            rare.Add(tmpItems(cnt1)("Rare"))
                        Next

                        ReDim Ar_TmpWares(AzGoods, 5)

                        Dim aha As Boolean = False

                        ' Goods the file does not list keep 0 price and 0 stock for this market.
                        For gz As Long = 1 To AzGoods
                            Ar_TmpWares(gz, 1) = Current.MarketID
                            Ar_TmpWares(gz, 2) = gz
                            Ar_TmpWares(gz, 3) = 0
                            Ar_TmpWares(gz, 4) = 0
                            Ar_TmpWares(gz, 5) = 0
                        Next

                        For waID As Integer = 0 To id.Count - 1
                            For wNM As Integer = 1 To AzGoods
                                If id(waID) = Ar_DBGoods(wNM, 5) Then
                                    ' Column 1 of Ar_DBGoods gives the row of the good in
                                    ' Ar_TmpWares and in the price matrices.
                                    Ar_TmpWares(Ar_DBGoods(wNM, 1), 3) = bPrice(waID)
                                    Ar_TmpWares(Ar_DBGoods(wNM, 1), 4) = sPrice(waID)
                                    Ar_TmpWares(Ar_DBGoods(wNM, 1), 5) = stock(waID)
                                    If RareART <> "" Then RareART = RareART & ";"
                                    ' Builds a list of "id,buy,sell,stock" entries joined by
                                    ' semicolons; for example, two goods give "a,b,c,d;e,f,g,h".
                                    ' It ends up in column 40 of the market row.
                                    RareART = RareART & Ar_DBGoods(wNM, 5) & "," & bPrice(waID) & "," & sPrice(waID) & "," & stock(waID)
                                    If meanPrice(waID) <> Ar_DBGoods(wNM, 4) Then
                                        Ar_DBGoods(wNM, 4) = meanPrice(waID)
                                        WareData(1) = Ar_DBGoods(wNM, 1)
                                        WareData(4) = Ar_DBGoods(wNM, 4)
                                        ' Each changed mean price is stored and logged at once,
                                        ' while the batch price update runs once after the loop
                                        ' through the aha flag.
                                        DB_CommoditiesHistory_AddEntry()
                                        aha = True
                                    End If
                                    Exit For
                                End If
                            Next
                        Next

                        If aha = True Then DB_Resources_Goods_ModEntries_Prices()

                        ' When the matrices have no column for this market yet, it either waits
                        ' for a running matrix calculation to finish or starts one, and then looks
                        ' the market id up again.
                        If UBound(ArData_Buy, 2) < Current.MarketID Then
                            If MatrixDataReady = False Then
                                While (MatrixDataReady = False)
                                    ' DoEvents keeps the window responsive while the loop waits
                                    ' for MatrixDataReady to turn True.
                                    Application.DoEvents()
                                End While
                            Else
                                MatrixDataReady = False
                                L1_Calc_MatrixData()
                            End If
                            Current.MarketID = Query_Get_MarketID(Current.StarName, Current.MarketName)
                        End If

                        For cnt1 As Long = 1 To AzGoods
                            ArData_Buy(cnt1, Current.MarketID) = Ar_TmpWares(cnt1, 3)
                            ArData_Sell(cnt1, Current.MarketID) = Ar_TmpWares(cnt1, 4)
                            ArData_Stock(cnt1, Current.MarketID) = Ar_TmpWares(cnt1, 5)
                        Next
                        L1_Calc_MinMaxPrices()

                        Setup_Commodities(Current.MarketID)

                        ' The game timestamp is moved forward 1286 years and stored as the
                        ' whole-day part of its OLE Automation date.
                        Dim dt1 As DateTime = timestamp.AddYears(1286)
                        Ar_DBRegMarkets(Current.MarketID, 10) = Fix(dt1.ToOADate)

                        dt1 = DateTime.UtcNow
                        ' Stores the UTC clock time of this read, not the file's timestamp.
                        Ar_DBRegMarkets(Current.MarketID, 11) = dt1.ToString("HH:mm:ss")

                        Ar_DBRegMarkets(Current.MarketID, 40) = RareART

                        ' The row is copied into the write buffer before DB_RegMarkets_ModEntry
                        ' saves it.
                        AddData_MarketData(Current.MarketID)
                        DB_RegMarkets_ModEntry()

                        'Static Calculations
                        L1_Calc_TradeStation_Discounts()
                        ' Discounts and profits are recomputed from the new prices before a trade
                        ' destination is chosen.
                        L1_Calc_TradeStation_Profits()

                        ' A new trade destination is set only in trade mode with route finding,
                        ' guidance and exploration all off.
                        If ShipDestination.Enabled And Not (RouteFinderManager.Enabled) And
                                Not (RouteFinderManager.Guidance) And ShipDestination.Mode.Trade And
                                 Not (Player.ExplorationActive) Then ShipDestination.Set_Destination_Trade()

                        Commodities_Updated = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the module ids in Outfitting.json as a comma-separated list in column 39 of the
    ''' current market row and saves it, again only for the current station. Any exception is
    ''' swallowed, so a partly written file leaves the stored list unchanged and Outfitting_Updated
    ''' unset.
    ''' </summary>
    Public Sub Outfitting_ReadFile()
        If File.Exists(SGPath & "\Outfitting.json") And EDMC.IsProcessing = False And EDMC_used = False Then
            Try
                Dim tmp As String
                Dim data As Object
                tmp = ""
                Dim fileReader As StreamReader = New StreamReader(New FileStream(SGPath & "\Outfitting.json", FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                Do While fileReader.Peek() <> -1
                    tmp += fileReader.ReadLine()
                Loop

                data = JsonConvert.DeserializeObject(Of Object)(tmp)

                If IsNothing(data) Then Exit Sub

                Dim tmpMarketName As String = UCase(CStr(data("StationName")))
                Dim tmpStarName As String = UCase(CStr(data("StarSystem")))
                Dim tmpItems As Object = data("Items")

                Dim id As New Generic.List(Of Integer)

                If tmpMarketName <> Current.MarketName Or tmpStarName <> Current.StarName Then Exit Sub
                'file for current commodities
                If Not IsNothing(tmpItems) Then
                    For cnt1 As Integer = 0 To tmpItems.count - 1
                        ' Ids arrive as JSON numbers, so they pass through Decimal before becoming
                        ' Int32.
                        id.Add(Convert.ToInt32(CDec(tmpItems(cnt1)("id"))))
                    Next
                End If

                'add templates to our lists to determine missing resources
                Dim LID As String = ""
                ' Builds the list without a leading comma; for example, ids 5, 7 and 9 give
                ' "5,7,9", and no ids give an empty string.
                For xa As Integer = 0 To id.Count - 1
                    If LID = "" Then
                        LID = id(xa)
                    Else
                        LID = LID & "," & id(xa)
                    End If
                Next

                ' The market row takes the new list before AddData_MarketData copies it, so the
                ' write and the station's lists carry it.
                Ar_DBRegMarkets(Current.MarketID, 39) = LID
                Call AddData_MarketData(Current.MarketID)
                Call DB_RegMarkets_ModEntry()

                Trade_Computer_Extension.MD_VELRELIN_Vars.Outfitting_Updated = True
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Turns the ships listed in Shipyard.json for the current station into Current.ShipyardValue,
    ''' a sum of powers of two. Each listed id matched against column 7 of Ar_DBShips adds 2 raised
    ''' to that ship's column 1 value, so ships with values 1 and 3 give 2 + 8 = 10.
    ''' </summary>
    Public Sub Shipyard_ReadFile()
        If File.Exists(SGPath & "\Shipyard.json") And EDMC.IsProcessing = False And EDMC_used = False Then
            ' Reset before the try block, so a missing match, a foreign station or a read error
            ' all leave the value at 0.
            Current.ShipyardValue = 0
            Try
                Dim tmp As String
                Dim data As Object
                tmp = ""
                Dim fileReader As StreamReader = New StreamReader(New FileStream(SGPath & "\Shipyard.json", FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                Do While fileReader.Peek() <> -1
                    tmp += fileReader.ReadLine()
                Loop

                data = JsonConvert.DeserializeObject(Of Object)(tmp)

                If IsNothing(data) Then Exit Sub

                Dim tmpMarketName As String = UCase(CStr(data("StationName")))
                Dim tmpStarName As String = UCase(CStr(data("StarSystem")))
                Dim tmpItems As Object = data("PriceList")

                Dim id As New Generic.List(Of Decimal)

                If tmpMarketName <> Current.MarketName Or tmpStarName <> Current.StarName Then Exit Sub
                'file for current commodities
                If Not IsNothing(tmpItems) Then
                    For cnt1 As Integer = 0 To tmpItems.count - 1
                        id.Add(tmpItems(cnt1)("id"))
                    Next
                End If

                'add templates to our lists to determine missing resources
                For xa As Integer = 0 To id.Count - 1
                    For y As Integer = 1 To AzShips
                        If id(xa) = Ar_DBShips(y, 7) Then
                            Current.ShipyardValue += (2 ^ CDbl(Ar_DBShips(y, 1)))
                            Exit For
                        End If
                    Next
                Next

                Trade_Computer_Extension.MD_VELRELIN_Vars.Shipyard_Updated = True
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds Ar_Cargo from Cargo.json, with rows from 1 upward. Its columns are: 1 row number, 2
    ''' good id, 3 value (count times price), 4 count, 5 stolen flag, 6 price, 7 name. It also sums
    ''' the counts into CurrentShip.CargoUsed.
    ''' </summary>
    Public Sub Cargo_ReadFile()
        If File.Exists(SGPath & "\Cargo.json") Then
            Dim tmp As String
            Dim data As Object
            tmp = ""
            Dim fileReader As StreamReader = New StreamReader(New FileStream(SGPath & "\Cargo.json", FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Do While fileReader.Peek() <> -1
                tmp += fileReader.ReadLine()
            Loop

            data = JsonConvert.DeserializeObject(Of Object)(tmp)

            If IsNothing(data) Then Exit Sub
            Dim timestamp As DateTime = DateTime.Parse(CStr(data("timestamp")))
            Dim tmpVessel As String = UCase(CStr(data("Vessel")))
            Dim tmpCount As Integer = UCase(CInt(data("Count")))
            Dim tmpItems As Object = data("Inventory")

            AzCargo = 0
            CurrentShip.CargoUsed = 0
            'file for current commodities
            If Not IsNothing(tmpItems) Then
                ' AzCargo and CargoUsed were zeroed first, so a file without Inventory leaves an
                ' empty hold.
                AzCargo = tmpItems.count
                ReDim Ar_Cargo(tmpItems.count, 7)
                For cnt1 As Integer = 0 To tmpItems.count - 1
                    Dim xName As String = UCase(CStr(tmpItems(cnt1)("Name")))
                    Dim xName_Loc As String = UCase(CStr(tmpItems(cnt1)("Name_Localised")))
                    Dim xCount As Integer = tmpItems(cnt1)("Count")
                    Dim xStolen As Boolean = tmpItems(cnt1)("Stolen")

                    ' The localised name is used for matching when present, and the internal name
                    ' otherwise.
                    If xName_Loc = "" Then xName_Loc = xName


                    Dim GoodID As Integer = Cargo_FindGoodID(xName_Loc)
                    ' A good id of 0 means no match, so the price is 0, the value becomes 0 and
                    ' the file's name is kept.
                    If GoodID = 0 Then
                        Ar_Cargo(cnt1 + 1, 6) = 0
                        Ar_Cargo(cnt1 + 1, 7) = xName_Loc
                    Else
                        ' An id above 1000 refers to a rare good stored at that id minus 1000; for
                        ' example, 1005 reads row 5 of Ar_DBRares.
                        If GoodID > 1000 Then
                            Ar_Cargo(cnt1 + 1, 6) = Ar_DBRares(GoodID - 1000, 4)
                            Ar_Cargo(cnt1 + 1, 7) = UCase(Ar_DBRares(GoodID - 1000, 2))
                        Else
                            Ar_Cargo(cnt1 + 1, 6) = Ar_DBGoods(GoodID, 4)
                            Ar_Cargo(cnt1 + 1, 7) = UCase(Ar_DBGoods(GoodID, 2))
                        End If
                    End If
                    Ar_Cargo(cnt1 + 1, 1) = cnt1 + 1
                    Ar_Cargo(cnt1 + 1, 2) = GoodID
                    Ar_Cargo(cnt1 + 1, 3) = xCount * Ar_Cargo(cnt1 + 1, 6)
                    Ar_Cargo(cnt1 + 1, 4) = xCount
                    If xStolen = True Then Ar_Cargo(cnt1 + 1, 5) = 1 Else Ar_Cargo(cnt1 + 1, 5) = 0
                    CurrentShip.CargoUsed += xCount
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds Waypoints from NavRoute.json and makes sure every system on the route exists in
    ''' Ar_DBStars and in the database. It corrects stored position, address or class when they
    ''' differ, and adds missing systems, reusing an "#EMPTY" slot where one exists. Errors are
    ''' logged rather than raised.
    ''' </summary>
    Public Sub RouteTracker_ReadFile()
        Try
            Waypoints = New List(Of WaypointClass)
            ' SGPath is overwritten here with the journal folder under the user's Saved Games
            ' folder.
            SGPath = GetFolder(KnownFolder.SavedGames) & "\Frontier Developments\Elite Dangerous"

            If Not File.Exists(SGPath & "\NavRoute.json") Then Exit Sub

            Dim tmp As String
            Dim data As Object
            tmp = ""
            Dim file2 As StreamReader = New StreamReader(New FileStream(SGPath & "\NavRoute.json", FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Do While file2.Peek() <> -1
                Dim xtmp As String = file2.ReadLine()
                tmp += xtmp
                ' Reading stops at a line that is exactly " ] }", so anything after the route's
                ' closing line is ignored.
                If xtmp = " ] }" Then Exit Do
            Loop

            data = JsonConvert.DeserializeObject(Of Object)(tmp)

            If IsNothing(data) Then Exit Sub

            Dim tmpRoute As Object = data("Route")
            Dim tmpStarSystem As New List(Of String)
            Dim tmpSystemAddress As New List(Of Long)
            Dim tmpStarPosX As New List(Of Double)
            Dim tmpStarPosY As New List(Of Double)
            Dim tmpStarPosZ As New List(Of Double)
            Dim tmpStarClass As New List(Of String)
            Dim tmpStarSystemID As New List(Of Integer)
            Dim aStarClassID As Integer = 0
            Dim xStarSystemData As New StarSystem_Data
            Dim xExist As Object

            If Not IsNothing(tmpRoute) Then
                For x As Integer = 0 To tmpRoute.count - 1
                    Dim xWayPoint As New WaypointClass

                    xWayPoint.StarSystemName = UCase(CStr(tmpRoute(x)("StarSystem")))
                    xWayPoint.SystemAdress = Convert.ToInt64(tmpRoute(x)("SystemAddress"))
                    ' A coordinate that cannot be converted becomes 0 through TryCDec's default.
                    xWayPoint.StarPosX = TryCDec(CStr(tmpRoute(x)("StarPos")(0)), 0)
                    xWayPoint.StarPosY = TryCDec(CStr(tmpRoute(x)("StarPos")(1)), 0)
                    xWayPoint.StarPosZ = TryCDec(CStr(tmpRoute(x)("StarPos")(2)), 0)
                    xWayPoint.StarClass = CStr(tmpRoute(x)("StarClass"))
                    Waypoints.Add(xWayPoint)
                Next
            End If

            For f1 As Integer = 0 To Waypoints.Count - 1
                With Waypoints(f1)
                    .StarSystemID = Stars_FindID(.StarSystemName, .SystemAdress)

                    'find the StarClassID
                    aStarClassID = 0
                    ' The class text is matched against column 2 of Ar_DBStarTypes, and an unknown
                    ' class leaves the class id at 0.
                    For f2 As Integer = 1 To UBound(Ar_DBStarTypes)
                        If .StarClass = Ar_DBStarTypes(f2, 2) Then
                            aStarClassID = Ar_DBStarTypes(f2, 1)
                            Exit For
                        End If
                    Next
                    .StarClassID = aStarClassID

                    ' A known system is rewritten only when the address, X, Y, Z or class id
                    ' stored for it differs from the route's values.
                    If .StarSystemID <= AzDBStars And .StarSystemID > 0 Then
                        If Ar_DBStars(.StarSystemID, 18) <> .SystemAdress Or
                            Ar_DBStars(.StarSystemID, 3) <> .StarPosX Or
                            Ar_DBStars(.StarSystemID, 4) <> .StarPosY Or
                            Ar_DBStars(.StarSystemID, 5) <> .StarPosZ Or
                            Ar_DBStars(.StarSystemID, 8) <> aStarClassID Then
                            ' Loads the stored row into StarData first, so the columns not set
                            ' below keep their values when the row is saved.
                            AddData_StarData(.StarSystemID)
                            StarData(3) = .StarPosX
                            StarData(4) = .StarPosY
                            StarData(5) = .StarPosZ
                            StarData(8) = .StarClassID
                            StarData(18) = .SystemAdress
                            Ar_DBStars(.StarSystemID, 3) = StarData(3)
                            Ar_DBStars(.StarSystemID, 4) = StarData(4)
                            Ar_DBStars(.StarSystemID, 5) = StarData(5)
                            Ar_DBStars(.StarSystemID, 8) = StarData(8)
                            Ar_DBStars(.StarSystemID, 18) = StarData(18)
                            Stars_ModEntry(.StarSystemID)
                            DB_StarSystems_ModEntry()
                            xExist = True
                        End If
                    Else
                        Dim ReUsed As Boolean = False

                        ' Stars_FindID returns 0 when no "#EMPTY" placeholder exists; then the new
                        ' system goes after the last row.
                        StarData(1) = Stars_FindID("#EMPTY", 0)
                        If StarData(1) = 0 Then
                            StarData(1) = AzDBStars + 1
                        Else
                            ReUsed = True
                        End If
                        StarData(2) = .StarSystemName
                        StarData(3) = .StarPosX
                        StarData(4) = .StarPosY
                        StarData(5) = .StarPosZ
                        StarData(6) = 0
                        StarData(7) = ""
                        StarData(8) = .StarClassID
                        StarData(9) = ""
                        StarData(10) = ""
                        StarData(11) = ""
                        StarData(12) = ""
                        StarData(13) = ""
                        StarData(14) = ""
                        StarData(15) = ""
                        StarData(16) = 0
                        StarData(17) = 0
                        StarData(18) = .SystemAdress
                        StarData(19) = 0

                        If Not (ReUsed) Then
                            AzDBStars += 1

                            ' Arrays grow by 500 spare rows at a time, so most additions need no
                            ' resize.
                            If UBound(Ar_DBStars, 1) < AzDBStars Then
                                ReDimEx(Ar_DBStars, AzDBStars + 500, UBound(StarData))
                                If JournalScan = False Then ReDimEx(Ar_SystemContent, AzDBStars + 500, UBound(Ar_SystemContent, 2))
                            End If

                            ' A new row copies every column including the id at index 1, while a
                            ' reused slot keeps its id and copies from column 2 onward.
                            For xy As Integer = 1 To UBound(Ar_DBStars, 2)
                                Ar_DBStars(AzDBStars, xy) = StarData(xy)
                            Next

                            Stars_AddEntry(StarData(1))
                            DB_StarSystems_AddEntry()
                        Else
                            For xy As Integer = 2 To UBound(Ar_DBStars, 2)
                                Ar_DBStars(StarData(1), xy) = StarData(xy)
                            Next

                            Stars_ModEntry(StarData(1))
                            DB_StarSystems_ModEntry()
                        End If

                        ' Clears any content left from the slot's previous system; the same
                        ' JournalScan condition governs the resize above.
                        If JournalScan = False Then
                            For xx As Integer = 0 To UBound(Ar_SystemContent, 2)
                                Ar_SystemContent(StarData(1), xx) = 0
                            Next
                        End If
                        .StarSystemID = StarData(1)
                        xExist = True
                    End If
                End With
            Next

            ' Only entry 0 of the distance array is reset here, and the array is created sized to
            ' the star count if it does not exist yet.
            If IsNothing(Ar_StarDistance) = False Then
                Ar_StarDistance(0) = 0
            Else
                ReDim Ar_StarDistance(AzDBStars)
                Ar_StarDistance(0) = 0
            End If

            ' The system bubble and then the region bubble are recalculated after the star table
            ' changes.
            Call L0_Calc_StarSystem_Bubble()
            Call L0_Calc_Region_Bubble()
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "")
        End Try
    End Sub
    ''' <summary>
    ''' Appends the items stored in the XML file written by Save_FSSSignals to FSSSignals; items
    ''' already in the list are not removed first. Every item is held in attributes of one
    ''' FSSSignalListItems element, numbered from 0 up to ItemCount minus 1. A missing count or item
    ''' attribute clears the list, and a file that cannot be loaded or parsed is deleted.
    ''' </summary>
    Public Sub Load_FSSSignals(iName As String)
        Try
            If File.Exists(iName) = False Then Exit Sub

            Dim xdoc As XDocument = XDocument.Load(iName)
            Dim iRoot As XElement = xdoc.Root
            Dim iElement As XElement = iRoot.Element("FSSSignalListItems")
            Dim iCount As Integer

            Try
                ' A missing ItemCount attribute makes the conversion to Integer throw, which
                ' clears the list instead of reading a count.
                iCount = iElement.Attribute("ItemCount")
            Catch ex As Exception
                FSSSignals.Clear()
                Exit Sub
            End Try

            For cnt As Integer = 0 To iCount - 1
                FSSSignals.Add(New CartoInfoClass)
                Try
                    FSSSignals(FSSSignals.Count - 1).BodyName = iElement.Attribute("BodyName" & cnt)
                    FSSSignals(FSSSignals.Count - 1).BodyClass = iElement.Attribute("BodyClass" & cnt)
                    FSSSignals(FSSSignals.Count - 1).Signals = iElement.Attribute("Signals" & cnt)
                    ' Terraformable is read from the StarID attribute, the same name
                    ' Save_FSSSignals writes it under, so the two must change together.
                    FSSSignals(FSSSignals.Count - 1).Terraformable = iElement.Attribute("StarID" & cnt)
                Catch ex As Exception
                    FSSSignals.Clear
                    Exit Sub
                End Try
            Next
        Catch ex As Exception
            File.Delete(iName)
            FSSSignals.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Writes FSSSignals as one element with ItemCount and four attributes per item, each suffixed
    ''' by its index, and replaces any existing file. Values are escaped with SecurityElement.Escape
    ''' so quotes and angle brackets stay valid XML; a failure is shown to the user instead of being
    ''' raised.
    ''' </summary>
    Public Sub Save_FSSSignals(iName As String)
        Try
            Using writetext As New StreamWriter(iName)
                writetext.WriteLine("<VELRELIN_FSSSignalList>")
                writetext.WriteLine("")
                writetext.WriteLine("   <FSSSignalListItems")
                ' ItemCount tells Load_FSSSignals how many numbered attribute sets to read back.
                writetext.WriteLine("      ItemCount=""" & FSSSignals.Count & """")
                For cnt1 As Integer = 0 To FSSSignals.Count - 1
                    Dim iElement As CartoInfoClass = FSSSignals(cnt1)
                    writetext.WriteLine("")
                    writetext.WriteLine("      BodyName" & cnt1 & "=""" & System.Security.SecurityElement.Escape(CStr(iElement.BodyName)) & """")
                    writetext.WriteLine("      BodyClass" & cnt1 & "=""" & System.Security.SecurityElement.Escape(CStr(iElement.BodyClass)) & """")
                    writetext.WriteLine("      Signals" & cnt1 & "=""" & System.Security.SecurityElement.Escape(CStr(iElement.Signals)) & """")
                    writetext.WriteLine("      StarID" & cnt1 & "=""" & System.Security.SecurityElement.Escape(CStr(iElement.Terraformable)) & """")
                Next
                writetext.WriteLine("")
                writetext.WriteLine("   >")
                writetext.WriteLine("   </FSSSignalListItems>")
                writetext.WriteLine("")
                writetext.WriteLine("</VELRELIN_FSSSignalList>")
            End Using
        Catch ex As Exception
            MsgBox("Saving FSSSignal list failed! Exception: " & ex.Message, MsgBoxStyle.Critical, "ERROR MESSAGE")
        End Try
    End Sub
End Module
