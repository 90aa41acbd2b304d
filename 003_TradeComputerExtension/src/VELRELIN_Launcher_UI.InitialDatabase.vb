' Builds an initial registered-market table by merging the player's visited markets with stations
' from the reference table Ar_EDDB, then writes the result to the market and star databases. The
' routine runs in phases, and each phase updates TXT_EDDB_Process and EDDB_Progressbar and calls
' Application.DoEvents so the form keeps responding. First it loads the references and computes
' distances. Next it identifies stations across UsedCPUCores blocks, whose per-core results are
' read back from Ar_REF_NewStations. It then fills Ar_DBRegMarkets and finally persists the data.
' Star systems not yet known are appended to Ar_DBStars and collected in Ar_NHRF_Add for a final
' insert, and EDDB_Breaker ends the run early with EDDB_Status set to ABORTED.
Imports System.IO

Partial Public Class VELRELIN_Launcher_UI
    Inherits Form

    Public Sub Create_initial_Database()

        Dim Z As Integer
        Dim ZA As Object
        ' Total number of new stations, summed over all core slices; it sizes Ar_DBRegMarkets and
        ' is also passed to Get_Intervall for the time estimate.
        Dim ZC As Integer
        ' Last filled row of Ar_DBRegMarkets. It equals profile(0, 0) after the visited markets
        ' are copied and is incremented before each new station row is written.
        Dim ZD As Integer
        Dim ZE As Integer

        Dim ZY As Integer

        Dim profile As Object

        Dim Timevalue4 As Object
        Dim Timevalue5 As TimeSpan

        TextString = "IMPORTING EDSM/VELRELIN REFERENCE DATABASE"
        Debug_EDDB_Log(TextString)

        TXT_EDDB_Process.Text = TextString
        TXT_EDDB_Process.Visible = True
        EDDB_Progressbar.Style = ProgressBarStyle.Marquee
        EDDB_Progressbar.Visible = True

        Application.DoEvents()

        ChkEliteProcess()
        EvalCPUCores()

        ' check if EDDB Reference tables exists

        If IsNothing(Ar_EDDB) = True Then

            ' The reference table is loaded only when it is not already in memory, so later calls
            ' reuse the existing Ar_EDDB.
            IMP_EDSM_Referrence()

        End If

        ' One slice per core with AzEDDB + 1 rows of four fields each. In the loops below, slot
        ' (core, 0, 0) is read as that core's station count, and rows from 1 up are read as an
        ' Ar_EDDB index (field 1), an existing-market flag (field 2) and a star-lookup flag (field
        ' 3).
        Ar_REF_NewStations = New Object(UsedCPUCores, AzEDDB, 3) {}

        Erase Ar_StarDistance

        If Current.StarID = 0 Then

            ' A zero StarID is replaced with a fixed ID so that the distance calculation below
            ' always has a start system.
            Current.StarID = 17072

        End If

        L0_Calc_Distance_between_Stars(Current.StarID)

        Query_ED_ReferenceIDs()

        TextString = "IDENTIFYING STATIONS TO PROCESS"
        Debug_EDDB_Log(TextString)

        TXT_EDDB_Process.Text = TextString
        TXT_EDDB_Process.Visible = True
        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
        EDDB_Progressbar.Value = 0
        EDDB_Progressbar.Visible = True

        Application.DoEvents()

        ' One ready flag per core index; the single-block path below polls only index 1.
        ReDim PP_Initial_BlockReady(UsedCPUCores)

        ' Reset here because the polling loop below turns AzProcessed into the progress value
        ' while the block runs.
        AzProcessed = 0

        ' profile(0, 0) holds the row count, and rows from 1 up hold the visited markets that are
        ' copied into Ar_DBRegMarkets later.
        profile = Query_Get_VisitedMarkets()

        ' identify stations to be processed

        EXC_StationList = New List(Of String)

        For Z = 1 To profile(0, 0)

            ' Each key is the upper-cased column 4 and column 2 joined by a comma; for example,
            ' "alpha" and "Port" become "ALPHA,Port".
            EXC_StationList.Add(UCase(profile(Z, 4)) & "," & profile(Z, 2))

            Application.DoEvents()

        Next Z

        ' With fewer reference rows than cores, one block covers all AzEDDB rows on a background
        ' delegate while this thread polls for completion.
        If AzEDDB < UsedCPUCores Then

            BR = AzEDDB

            Dim ParInitial_Block1 As Action = AddressOf C32_Initial_Block1
            ParInitial_Block1.BeginInvoke(Nothing, Nothing)

            ' PP_Initial_BlockReady(1) is the only completion signal. DoEvents inside the wait
            ' keeps the form repainting and the progress bar moving.
            Do Until PP_Initial_BlockReady(1) = True

                ' Example: 30 of 120 rows processed sets the bar to 25.
                ' A sphere without stations (AzEDDB = 0) leaves the bar at 0.
                If AzEDDB > 0 Then EDDB_Progressbar.Value = AzProcessed / AzEDDB * 100
                Application.DoEvents()

            Loop

            ' The flag is cleared so that a later run waits for its own block again.
            PP_Initial_BlockReady(1) = False

        Else

            ' Integer division gives each core the same block size; for example, 1003 rows on 8
            ' cores gives BR = 125, and the 3 leftover rows are not part of BR.
            BR = AzEDDB \ UsedCPUCores

            PP_Initial(UsedCPUCores)

        End If

        ' The list is needed only while stations are identified, so it is cleared once the blocks
        ' have finished.
        EXC_StationList.Clear()

        ' Checked after identification so that an abort skips every database write that follows.
        If EDDB_Breaker = True Then

            EDDB_Status = "ABORTED"
            Return

        End If

        ' ### Now add new stations to Marketrecord save occurance of new stations

        TextString = "PROCESSING NEW STATIONS"
        Debug_EDDB_Log(TextString)

        TXT_EDDB_Process.Text = TextString
        TXT_EDDB_Process.Visible = True
        EDDB_Progressbar.Style = ProgressBarStyle.Continuous
        EDDB_Progressbar.Value = 0
        EDDB_Progressbar.Visible = True

        Application.DoEvents()

        ' find new stations

        For Z = 1 To UsedCPUCores

            ' Slices whose count slot was never set stay Nothing and add nothing to ZC.
            If IsNothing(Ar_REF_NewStations(Z, 0, 0)) = False Then

                ZC += Ar_REF_NewStations(Z, 0, 0)

            End If

        Next Z

        ' Row count for the merged table. For example, 40 visited markets plus 7 and 5 new
        ' stations on two cores gives rows 1 to 52, and row 0 is unused.
        AzDBRegMarkets = ZC + profile(0, 0)

        ' update array

        ReDim Ar_DBRegMarkets(AzDBRegMarkets, UBound(MarketData))

        ' Visited markets fill rows 1 to profile(0, 0). Column 1 is renumbered to the row index,
        ' and the other columns from 2 up are copied unchanged.
        For Z = 1 To profile(0, 0)

            Ar_DBRegMarkets(Z, 1) = Z

            ZD += 1

            For ZE = 2 To UBound(MarketData)

                Ar_DBRegMarkets(Z, ZE) = profile(Z, ZE)

                Application.DoEvents()

            Next ZE

        Next Z

        profile = Nothing

        ' Reset NHRF Add Variables 

        Dim BoolNHRF_Add As Boolean = False

        ' Starts with room for 2500 additions; the rows grow in 2500-row steps below when more
        ' star systems are added.
        ReDim Ar_NHRF_Add(2500, UBound(StarData))

        AzNHRF_Add = 0

        ' Query Local ED Market Data

        Dim SQLReaderLoopCount As Integer

        Dim SQLDataSet As Object

        ReDim SQLDataSet(16)

        ' The unregistered-market database supplies existing values for stations flagged as
        ' already known. The Using block disposes the connection on every exit, including the
        ' abort Return inside the loop.
        SQLConnect = New SQLite.SQLiteConnection("Data Source=" & AppPath & "\DB\VELRELIN_UMarkets.db;")

        Dim QueryString As String = ""

        AzProcessed = 0

        Using SQLConnect

            SQLConnect.Open()

            ' Core slices are read from the highest index down, so new rows follow that order
            ' after the visited markets.
            For ZY = UsedCPUCores To 1 Step -1

                If IsNothing(Ar_REF_NewStations(ZY, 0, 0)) = False Then

                    For ZA = 1 To Ar_REF_NewStations(ZY, 0, 0)

                        TXT_TimeLeft.Text = Get_Intervall(ZC, 5).ToString("mm\:ss")
                        ' ZD has not yet been incremented for this station; with 40 visited rows
                        ' out of 52, the first new station shows 76 percent.
                        EDDB_Progressbar.Value = ZD / AzDBRegMarkets * 100
                        Application.DoEvents()

                        ' Processtimer Start

                        Timevalue4 = Now

                        ' Breaker Function

                        If EDDB_Breaker = True Then

                            EDDB_Status = "ABORTED"

                            Return

                        End If

                        ' Find Stars

                        If Ar_REF_NewStations(ZY, ZA, 3) = 1 Then

                            Current.StarPosX = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 8)
                            Current.StarPosY = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 9)
                            Current.StarPosZ = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 10)

                            Dim FoundStarID As Integer = Stars_FindID(Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 4), 0)

                            ' Column 3 is overwritten with the resolved star ID before the market
                            ' row is built. The market row and the SQL lookup below both read
                            ' column 3, so this step must come first.
                            Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 3) = FoundStarID

                            ' A result of 0 means the name was not found; the new system then gets
                            ' ID AzDBStars + 1.
                            If FoundStarID = 0 Then

                                AzDBStars += 1
                                AzNHRF_Add += 1

                                ' Both arrays grow through ReDimEx with 2500 rows of headroom; for
                                ' example, a count of 2501 against a bound of 2500 asks for a
                                ' bound of 5001.
                                If UBound(Ar_DBStars) < AzDBStars Then

                                    ReDimEx(Ar_DBStars, AzDBStars + 2500, UBound(StarData))

                                End If

                                If UBound(Ar_NHRF_Add) < AzNHRF_Add Then

                                    ReDimEx(Ar_NHRF_Add, AzNHRF_Add + 2500, UBound(StarData))

                                End If

                                Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 3) = AzDBStars

                                ' The new star row takes its name, coordinates (columns 8 to 10)
                                ' and column 18 from the reference entry; all other fields are
                                ' zeros or blanks.
                                Ar_DBStars(AzDBStars, 1) = AzDBStars
                                Ar_DBStars(AzDBStars, 2) = UCase(Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 4))
                                Ar_DBStars(AzDBStars, 3) = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 8)
                                Ar_DBStars(AzDBStars, 4) = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 9)
                                Ar_DBStars(AzDBStars, 5) = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 10)
                                Ar_DBStars(AzDBStars, 6) = 0
                                Ar_DBStars(AzDBStars, 7) = ""
                                Ar_DBStars(AzDBStars, 8) = 0
                                Ar_DBStars(AzDBStars, 9) = ""
                                Ar_DBStars(AzDBStars, 10) = ""
                                Ar_DBStars(AzDBStars, 11) = ""
                                Ar_DBStars(AzDBStars, 12) = ""
                                Ar_DBStars(AzDBStars, 13) = ""
                                Ar_DBStars(AzDBStars, 14) = ""
                                Ar_DBStars(AzDBStars, 15) = ""
                                Ar_DBStars(AzDBStars, 16) = 0
                                Ar_DBStars(AzDBStars, 17) = 0
                                Ar_DBStars(AzDBStars, 18) = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 2)
                                Ar_DBStars(AzDBStars, 19) = 0

                                ' The same row is copied into Ar_NHRF_Add so that
                                ' DB_StarSystems_NHRF_Add can insert only the additions at the
                                ' end.
                                For ZE = 1 To UBound(StarData)

                                    Ar_NHRF_Add(AzNHRF_Add, ZE) = Ar_DBStars(AzDBStars, ZE)

                                Next ZE

                                Stars_AddEntry(AzDBStars)

                                BoolNHRF_Add = True

                            End If

                        End If

                        AzProcessed += 1

                        ' Create reference Markets

                        ZD += 1

                        ' A zero existing-market flag builds a fresh row of defaults; any other
                        ' value copies stored values from public_Markets_UR for the same star and
                        ' market name.
                        If Ar_REF_NewStations(ZY, ZA, 2) = 0 Then

                            Ar_DBRegMarkets(ZD, 1) = ZD
                            Ar_DBRegMarkets(ZD, 2) = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 5)
                            Ar_DBRegMarkets(ZD, 3) = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 3)
                            Ar_DBRegMarkets(ZD, 4) = UCase(Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 4))
                            Ar_DBRegMarkets(ZD, 5) = 0
                            Ar_DBRegMarkets(ZD, 6) = 0
                            Ar_DBRegMarkets(ZD, 7) = 0
                            Ar_DBRegMarkets(ZD, 8) = 0
                            Ar_DBRegMarkets(ZD, 9) = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 7)
                            Ar_DBRegMarkets(ZD, 10) = 0
                            Ar_DBRegMarkets(ZD, 11) = "00:00:00"
                            Ar_DBRegMarkets(ZD, 12) = 0
                            Ar_DBRegMarkets(ZD, 13) = 0
                            Ar_DBRegMarkets(ZD, 14) = 0
                            Ar_DBRegMarkets(ZD, 15) = 0
                            Ar_DBRegMarkets(ZD, 16) = 0
                            Ar_DBRegMarkets(ZD, 17) = 0
                            Ar_DBRegMarkets(ZD, 18) = 0
                            Ar_DBRegMarkets(ZD, 19) = 0
                            Ar_DBRegMarkets(ZD, 20) = 0
                            Ar_DBRegMarkets(ZD, 21) = 0
                            Ar_DBRegMarkets(ZD, 22) = ""
                            Ar_DBRegMarkets(ZD, 23) = 0
                            Ar_DBRegMarkets(ZD, 24) = 0
                            Ar_DBRegMarkets(ZD, 25) = 0
                            Ar_DBRegMarkets(ZD, 26) = ""
                            Ar_DBRegMarkets(ZD, 27) = ""
                            Ar_DBRegMarkets(ZD, 28) = ""
                            Ar_DBRegMarkets(ZD, 29) = ""
                            Ar_DBRegMarkets(ZD, 30) = ""
                            Ar_DBRegMarkets(ZD, 31) = 0
                            Ar_DBRegMarkets(ZD, 32) = 0
                            Ar_DBRegMarkets(ZD, 33) = 0
                            Ar_DBRegMarkets(ZD, 34) = 0
                            Ar_DBRegMarkets(ZD, 35) = 0
                            Ar_DBRegMarkets(ZD, 36) = 0
                            Ar_DBRegMarkets(ZD, 37) = ""
                            Ar_DBRegMarkets(ZD, 38) = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 11)
                            Ar_DBRegMarkets(ZD, 39) = ""
                            Ar_DBRegMarkets(ZD, 40) = ""

                        Else

                            ' grab entrys if not in new entry added by the last procedure

                            Dim NameCompare As String = UCase(Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 5))

                            ' SQLite LIKE compares ASCII letters without regard to case, so the
                            ' upper-cased name still matches mixed-case entries.
                            QueryString = "SELECT * FROM public_Markets_UR WHERE StarID = @StarID AND MarketName LIKE @MarketName"

                            Using SQLCommand As New SQLite.SQLiteCommand(QueryString, SQLConnect)

                                SQLCommand.Parameters.AddWithValue("@StarID", Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 3))
                                SQLCommand.Parameters.AddWithValue("@MarketName", NameCompare)

                                Using SQLReader As SQLite.SQLiteDataReader = SQLCommand.ExecuteReader

                                    If SQLReader.HasRows Then

                                        ' Only the first matching row is used.
                                        SQLReader.Read()

                                        ' Reader column n lands at SQLDataSet(n + 1), so
                                        ' SQLDataSet(6) holds the reader's column 5.
                                        For SQLReaderLoopCount = 0 To 15

                                            SQLDataSet(SQLReaderLoopCount + 1) = SQLReader.GetValue(SQLReaderLoopCount)

                                        Next SQLReaderLoopCount

                                    End If

                                End Using

                            End Using

                            Ar_DBRegMarkets(ZD, 1) = ZD
                            Ar_DBRegMarkets(ZD, 2) = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 5)
                            Ar_DBRegMarkets(ZD, 3) = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 3)
                            Ar_DBRegMarkets(ZD, 4) = UCase(Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 4))
                            Ar_DBRegMarkets(ZD, 5) = 0
                            Ar_DBRegMarkets(ZD, 6) = SQLDataSet(6)
                            Ar_DBRegMarkets(ZD, 7) = SQLDataSet(7)
                            Ar_DBRegMarkets(ZD, 8) = SQLDataSet(8)
                            Ar_DBRegMarkets(ZD, 9) = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 7)
                            Ar_DBRegMarkets(ZD, 10) = 0
                            Ar_DBRegMarkets(ZD, 11) = "00:00:00"
                            Ar_DBRegMarkets(ZD, 12) = SQLDataSet(9)
                            Ar_DBRegMarkets(ZD, 13) = SQLDataSet(10)
                            ' Reader columns 11 and 12 (dataset 12 and 11) are stored in reverse
                            ' order, in columns 14 and 15.
                            Ar_DBRegMarkets(ZD, 14) = SQLDataSet(12)
                            Ar_DBRegMarkets(ZD, 15) = SQLDataSet(11)
                            Ar_DBRegMarkets(ZD, 16) = SQLDataSet(13)
                            Ar_DBRegMarkets(ZD, 17) = SQLDataSet(14)
                            Ar_DBRegMarkets(ZD, 18) = SQLDataSet(15)
                            Ar_DBRegMarkets(ZD, 19) = 0
                            Ar_DBRegMarkets(ZD, 20) = SQLDataSet(16)
                            Ar_DBRegMarkets(ZD, 21) = 0
                            Ar_DBRegMarkets(ZD, 22) = ""
                            Ar_DBRegMarkets(ZD, 23) = 0
                            Ar_DBRegMarkets(ZD, 24) = 0
                            Ar_DBRegMarkets(ZD, 25) = 0
                            Ar_DBRegMarkets(ZD, 26) = ""
                            Ar_DBRegMarkets(ZD, 27) = ""
                            Ar_DBRegMarkets(ZD, 28) = ""
                            Ar_DBRegMarkets(ZD, 29) = ""
                            Ar_DBRegMarkets(ZD, 30) = ""
                            Ar_DBRegMarkets(ZD, 31) = 0
                            Ar_DBRegMarkets(ZD, 32) = 0
                            Ar_DBRegMarkets(ZD, 33) = 0
                            Ar_DBRegMarkets(ZD, 34) = 0
                            Ar_DBRegMarkets(ZD, 35) = 0
                            Ar_DBRegMarkets(ZD, 36) = 0
                            Ar_DBRegMarkets(ZD, 37) = ""
                            Ar_DBRegMarkets(ZD, 38) = Ar_EDDB(Ar_REF_NewStations(ZY, ZA, 1), 11)
                            Ar_DBRegMarkets(ZD, 39) = ""
                            Ar_DBRegMarkets(ZD, 40) = ""

                        End If

                        ' Each station's handling time is added to ProcTicks.
                        Timevalue5 = Now.Subtract(Timevalue4)
                        ProcTicks += Timevalue5.Ticks

                    Next ZA

                End If

            Next ZY

        End Using

        SQLConnect = Nothing

        ' ########## STORE MARKET BLOCK TO VELRELIN MARKET DATABASE ##########

        TextString = "STORING NEW STATIONS"
        Debug_EDDB_Log(TextString)

        TXT_EDDB_Process.Text = TextString
        TXT_EDDB_Process.Visible = True
        TXT_TimeLeft.Text = ""

        ' The template file replaces any existing RMarkets database before DB_RegMarkets_EDDBNew
        ' writes to it. File.Copy throws if the template is missing.
        File.Copy(AppPath & "\TDM\VELRELIN_RMarkets.tdm", AppPath & "\DB\VELRELIN_RMarkets.db", True)

        DB_RegMarkets_EDDBNew()

        TextString = "DELETING OBSOLETE UNREGISTERED STATIONS"
        Debug_EDDB_Log(TextString)

        TXT_EDDB_Process.Text = TextString
        TXT_EDDB_Process.Visible = True

        ' Unregistered entries are cleared only after the registered database has been written.
        DB_URegMarkets_EDDBDelEntries()

        ' ##### ADD New Systems to StarSystems Table ###########################################

        If BoolNHRF_Add = True Then

            TextString = "ADDING MISSING STAR SYSTEMS"
            Debug_EDDB_Log(TextString)

            TXT_EDDB_Process.Text = TextString
            TXT_EDDB_Process.Visible = True
            ' Ar_REF_Stars is erased before the new star systems are inserted, and this step runs
            ' only if at least one star was added in the loop above.
            Erase Ar_REF_Stars
            DB_StarSystems_NHRF_Add()

        End If

    End Sub

End Class
