' Builds the station lookup table Ar_REF_Stations from the raw records in Ar_REF_Stationdata,
' split into contiguous slices so that blocks 14 to 19 can each run on their own thread. Each
' block method clears its entry in PP_EDDB_REF_Stations_BlockReady and walks its slice. For each
' record it reads id, system_id, updated_at and name through GetSystem and writes them into the
' row whose index is the station id. All blocks share EXT_NorriVan.ProcTicks and AzProcessed,
' which they update with Interlocked calls, and they poll EDDB_Breaker to stop early. The six
' methods differ only in BlockID, so any change must be made in all of them.
Partial Module MD_Parallel


#Region "Data Update 32-bit"

    ''' <summary>
    ''' Handles slice 14. Every block is the same code, so the notes here apply to blocks 15 to 19
    ''' as well.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block14()
        Dim BlockID As Integer = 14
        ' The ready flag stays False until the loop ends, is cancelled or stops on an exception.
        PP_EDDB_REF_Stations_BlockReady(BlockID) = False

        Dim StartDate As Date
        Dim EndDate As Date

        ' Each key string is paired with an R_ variable that holds the last value read. That value
        ' is passed back into GetSystem for the next record and is also what the error log
        ' reports.
        Dim Eey_ID As String = "id"
        Dim R_ID As Integer = 0

        Dim Eey_SystemID As String = "system_id"
        Dim R_SystemID As Decimal = 0
        Dim Eey_updated_at As String = "updated_at"
        Dim R_updated_at As Decimal = 0
        Dim Eey_Name As String = "name"
        Dim R_Name As String = ""

        Dim LastRecord As Integer
        ' The last block runs to the array's upper bound. This way records left over when the
        ' count does not divide evenly by EXT_NorriVan.BR are still read.
        If UsedCPUCores = BlockID Then
            LastRecord = UBound(Ar_REF_Stationdata)
        Else
            LastRecord = (EXT_NorriVan.BR * BlockID - 1)
        End If

        Try
            ' Slices start at EXT_NorriVan.BR * (BlockID - 1). With BR = 1000, block 14 starts at
            ' record 13000.
            For i = (EXT_NorriVan.BR * (BlockID - 1)) To LastRecord
                StartDate = Now

                Dim DTg As Integer
                ' CInt throws on an id that is not numeric, which ends the whole block through the
                ' Catch. R_ID then still holds the previous record's id, or 0 on the first record.
                R_ID = CInt(GetSystem(Eey_ID, R_ID, Ar_REF_Stationdata(i), ""))
                R_SystemID = TryCDec(GetSystem(Eey_SystemID, R_SystemID, Ar_REF_Stationdata(i), ""), 0)
                ' Unlike system_id, which goes through TryCDec, updated_at uses CDec, so a
                ' timestamp that cannot be converted also ends the block.
                R_updated_at = CDec(GetSystem(Eey_updated_at, R_updated_at, Ar_REF_Stationdata(i), ""))
                R_Name = GetSystem(Eey_Name, R_Name, Ar_REF_Stationdata(i), "")

                ' ToOADate counts days from 30 December 1899, with the time of day as the
                ' fraction. Fix drops the fraction, so 43831.75 becomes 43831 and column 3 holds
                ' only the day.
                DTg = CInt(Fix(UnixToDateTime(R_updated_at).ToOADate))
                ' The row is picked by station id, not by i, so R_ID must not exceed the first
                ' upper bound of Ar_REF_Stations, or the write throws and ends the block. Threads
                ' touch different rows unless two records share an id, in which case the later
                ' write wins.
                Ar_REF_Stations(R_ID, 1) = R_SystemID
                ' Column 2 stores the source index, so code holding only a station id can reach
                ' back to the raw record in Ar_REF_Stationdata.
                Ar_REF_Stations(R_ID, 2) = i
                Ar_REF_Stations(R_ID, 3) = DTg
                Ar_REF_Stations(R_ID, 4) = R_Name
                Ar_REF_Stations(R_ID, 5) = R_ID

                EndDate = Now
                Dim DuTS As TimeSpan = EndDate.Subtract(StartDate)
                ' Interlocked keeps the shared totals exact while several blocks add to them at
                ' once; a plain addition from parallel threads could lose updates.
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DuTS.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' The flag is checked only after the record is stored and counted, so a cancel
                ' lets the current record finish first.
                If EDDB_Breaker = True Then Exit For
            Next
        Catch ex As Exception
            ' The message carries the last values assigned, which belong to the previous record if
            ' parsing failed before they were set. UBound(Ar_REF_Stations) gives the row limit to
            ' compare with the id.
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & BlockID & vbNewLine & "StationID EDDB: " & R_ID & vbNewLine & "SystemID EDDB: " & R_SystemID & vbNewLine & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try

        ' This line is reached after a full run, a cancel or a logged exception alike, so True
        ' means the block has stopped, not that its whole slice was written.
        PP_EDDB_REF_Stations_BlockReady(BlockID) = True
    End Sub
    ''' <summary>
    ''' Handles slice 15. With BR = 1000 and more than 15 cores in use, it reads records 14000 to
    ''' 14999; as the last block it runs from 14000 to UBound instead.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block15()
        Dim BlockID As Integer = 15
        PP_EDDB_REF_Stations_BlockReady(BlockID) = False

        Dim StartDate As Date
        Dim EndDate As Date

        Dim Eey_ID As String = "id"
        Dim R_ID As Integer = 0

        Dim Eey_SystemID As String = "system_id"
        Dim R_SystemID As Decimal = 0
        Dim Eey_updated_at As String = "updated_at"
        Dim R_updated_at As Decimal = 0
        Dim Eey_Name As String = "name"
        Dim R_Name As String = ""

        Dim LastRecord As Integer
        If UsedCPUCores = BlockID Then
            LastRecord = UBound(Ar_REF_Stationdata)
        Else
            ' If Ar_REF_Stationdata holds fewer records than this end index, reading past UBound
            ' throws and the Catch ends the block, and the ready flag is still set afterwards.
            LastRecord = (EXT_NorriVan.BR * BlockID - 1)
        End If

        Try
            For i = (EXT_NorriVan.BR * (BlockID - 1)) To LastRecord
                StartDate = Now

                Dim DTg As Integer
                R_ID = CInt(GetSystem(Eey_ID, R_ID, Ar_REF_Stationdata(i), ""))
                R_SystemID = TryCDec(GetSystem(Eey_SystemID, R_SystemID, Ar_REF_Stationdata(i), ""), 0)
                R_updated_at = CDec(GetSystem(Eey_updated_at, R_updated_at, Ar_REF_Stationdata(i), ""))
                R_Name = GetSystem(Eey_Name, R_Name, Ar_REF_Stationdata(i), "")

                DTg = CInt(Fix(UnixToDateTime(R_updated_at).ToOADate))
                Ar_REF_Stations(R_ID, 1) = R_SystemID
                Ar_REF_Stations(R_ID, 2) = i
                Ar_REF_Stations(R_ID, 3) = DTg
                Ar_REF_Stations(R_ID, 4) = R_Name
                Ar_REF_Stations(R_ID, 5) = R_ID

                EndDate = Now
                Dim DuTS As TimeSpan = EndDate.Subtract(StartDate)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DuTS.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                If EDDB_Breaker = True Then Exit For
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & BlockID & vbNewLine & "StationID EDDB: " & R_ID & vbNewLine & "SystemID EDDB: " & R_SystemID & vbNewLine & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try

        PP_EDDB_REF_Stations_BlockReady(BlockID) = True
    End Sub
    ''' <summary>
    ''' Handles slice 16. For example, if BR were 1003 for 16,050 records and 16 cores were used,
    ''' this block would read 15045 to 16049, two records more than each other block.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block16()
        Dim BlockID As Integer = 16
        PP_EDDB_REF_Stations_BlockReady(BlockID) = False

        Dim StartDate As Date
        Dim EndDate As Date

        Dim Eey_ID As String = "id"
        Dim R_ID As Integer = 0

        Dim Eey_SystemID As String = "system_id"
        Dim R_SystemID As Decimal = 0
        Dim Eey_updated_at As String = "updated_at"
        Dim R_updated_at As Decimal = 0
        Dim Eey_Name As String = "name"
        Dim R_Name As String = ""

        Dim LastRecord As Integer
        If UsedCPUCores = BlockID Then
            LastRecord = UBound(Ar_REF_Stationdata)
        Else
            LastRecord = (EXT_NorriVan.BR * BlockID - 1)
        End If

        Try
            ' When the start index is already past LastRecord, the For body never runs and the
            ' block only toggles its ready flag.
            For i = (EXT_NorriVan.BR * (BlockID - 1)) To LastRecord
                StartDate = Now

                Dim DTg As Integer
                R_ID = CInt(GetSystem(Eey_ID, R_ID, Ar_REF_Stationdata(i), ""))
                R_SystemID = TryCDec(GetSystem(Eey_SystemID, R_SystemID, Ar_REF_Stationdata(i), ""), 0)
                R_updated_at = CDec(GetSystem(Eey_updated_at, R_updated_at, Ar_REF_Stationdata(i), ""))
                R_Name = GetSystem(Eey_Name, R_Name, Ar_REF_Stationdata(i), "")

                DTg = CInt(Fix(UnixToDateTime(R_updated_at).ToOADate))
                Ar_REF_Stations(R_ID, 1) = R_SystemID
                Ar_REF_Stations(R_ID, 2) = i
                Ar_REF_Stations(R_ID, 3) = DTg
                Ar_REF_Stations(R_ID, 4) = R_Name
                Ar_REF_Stations(R_ID, 5) = R_ID

                EndDate = Now
                ' Ticks come from Now around each record, so ProcTicks sums per-record time over
                ' all threads rather than elapsed wall time.
                Dim DuTS As TimeSpan = EndDate.Subtract(StartDate)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DuTS.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                If EDDB_Breaker = True Then Exit For
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & BlockID & vbNewLine & "StationID EDDB: " & R_ID & vbNewLine & "SystemID EDDB: " & R_SystemID & vbNewLine & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try

        PP_EDDB_REF_Stations_BlockReady(BlockID) = True
    End Sub
    ''' <summary>
    ''' Handles slice 17 with the same steps as block 14.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block17()
        Dim BlockID As Integer = 17
        PP_EDDB_REF_Stations_BlockReady(BlockID) = False

        Dim StartDate As Date
        Dim EndDate As Date

        Dim Eey_ID As String = "id"
        Dim R_ID As Integer = 0

        Dim Eey_SystemID As String = "system_id"
        Dim R_SystemID As Decimal = 0
        Dim Eey_updated_at As String = "updated_at"
        Dim R_updated_at As Decimal = 0
        Dim Eey_Name As String = "name"
        Dim R_Name As String = ""

        Dim LastRecord As Integer
        If UsedCPUCores = BlockID Then
            LastRecord = UBound(Ar_REF_Stationdata)
        Else
            LastRecord = (EXT_NorriVan.BR * BlockID - 1)
        End If

        Try
            For i = (EXT_NorriVan.BR * (BlockID - 1)) To LastRecord
                StartDate = Now

                Dim DTg As Integer
                R_ID = CInt(GetSystem(Eey_ID, R_ID, Ar_REF_Stationdata(i), ""))
                R_SystemID = TryCDec(GetSystem(Eey_SystemID, R_SystemID, Ar_REF_Stationdata(i), ""), 0)
                R_updated_at = CDec(GetSystem(Eey_updated_at, R_updated_at, Ar_REF_Stationdata(i), ""))
                R_Name = GetSystem(Eey_Name, R_Name, Ar_REF_Stationdata(i), "")

                DTg = CInt(Fix(UnixToDateTime(R_updated_at).ToOADate))
                Ar_REF_Stations(R_ID, 1) = R_SystemID
                Ar_REF_Stations(R_ID, 2) = i
                Ar_REF_Stations(R_ID, 3) = DTg
                Ar_REF_Stations(R_ID, 4) = R_Name
                Ar_REF_Stations(R_ID, 5) = R_ID

                EndDate = Now
                Dim DuTS As TimeSpan = EndDate.Subtract(StartDate)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DuTS.Ticks)
                ' AzProcessed grows by one only after a record's row is written, so across all
                ' blocks it counts records actually stored.
                Threading.Interlocked.Increment(AzProcessed)
                If EDDB_Breaker = True Then Exit For
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & BlockID & vbNewLine & "StationID EDDB: " & R_ID & vbNewLine & "SystemID EDDB: " & R_SystemID & vbNewLine & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try

        PP_EDDB_REF_Stations_BlockReady(BlockID) = True
    End Sub
    ''' <summary>
    ''' Handles slice 18 with the same steps as block 14; its slice starts at BR * 17.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block18()
        Dim BlockID As Integer = 18
        PP_EDDB_REF_Stations_BlockReady(BlockID) = False

        Dim StartDate As Date
        Dim EndDate As Date

        Dim Eey_ID As String = "id"
        Dim R_ID As Integer = 0

        Dim Eey_SystemID As String = "system_id"
        Dim R_SystemID As Decimal = 0
        Dim Eey_updated_at As String = "updated_at"
        Dim R_updated_at As Decimal = 0
        Dim Eey_Name As String = "name"
        Dim R_Name As String = ""

        Dim LastRecord As Integer
        If UsedCPUCores = BlockID Then
            LastRecord = UBound(Ar_REF_Stationdata)
        Else
            LastRecord = (EXT_NorriVan.BR * BlockID - 1)
        End If

        Try
            For i = (EXT_NorriVan.BR * (BlockID - 1)) To LastRecord
                StartDate = Now

                Dim DTg As Integer
                R_ID = CInt(GetSystem(Eey_ID, R_ID, Ar_REF_Stationdata(i), ""))
                R_SystemID = TryCDec(GetSystem(Eey_SystemID, R_SystemID, Ar_REF_Stationdata(i), ""), 0)
                R_updated_at = CDec(GetSystem(Eey_updated_at, R_updated_at, Ar_REF_Stationdata(i), ""))
                R_Name = GetSystem(Eey_Name, R_Name, Ar_REF_Stationdata(i), "")

                DTg = CInt(Fix(UnixToDateTime(R_updated_at).ToOADate))
                Ar_REF_Stations(R_ID, 1) = R_SystemID
                Ar_REF_Stations(R_ID, 2) = i
                Ar_REF_Stations(R_ID, 3) = DTg
                Ar_REF_Stations(R_ID, 4) = R_Name
                Ar_REF_Stations(R_ID, 5) = R_ID

                EndDate = Now
                Dim DuTS As TimeSpan = EndDate.Subtract(StartDate)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DuTS.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                If EDDB_Breaker = True Then Exit For
            Next
        Catch ex As Exception
            ' The block number is the only part of the message that tells which of the six methods
            ' failed.
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & BlockID & vbNewLine & "StationID EDDB: " & R_ID & vbNewLine & "SystemID EDDB: " & R_SystemID & vbNewLine & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try

        PP_EDDB_REF_Stations_BlockReady(BlockID) = True
    End Sub
    ''' <summary>
    ''' Handles slice 19, the highest block here; it takes the remainder only when UsedCPUCores is
    ''' exactly 19.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block19()
        Dim BlockID As Integer = 19
        PP_EDDB_REF_Stations_BlockReady(BlockID) = False

        Dim StartDate As Date
        Dim EndDate As Date

        Dim Eey_ID As String = "id"
        Dim R_ID As Integer = 0

        Dim Eey_SystemID As String = "system_id"
        Dim R_SystemID As Decimal = 0
        Dim Eey_updated_at As String = "updated_at"
        Dim R_updated_at As Decimal = 0
        Dim Eey_Name As String = "name"
        Dim R_Name As String = ""

        Dim LastRecord As Integer
        If UsedCPUCores = BlockID Then
            LastRecord = UBound(Ar_REF_Stationdata)
        Else
            LastRecord = (EXT_NorriVan.BR * BlockID - 1)
        End If

        Try
            For i = (EXT_NorriVan.BR * (BlockID - 1)) To LastRecord
                StartDate = Now

                Dim DTg As Integer
                R_ID = CInt(GetSystem(Eey_ID, R_ID, Ar_REF_Stationdata(i), ""))
                R_SystemID = TryCDec(GetSystem(Eey_SystemID, R_SystemID, Ar_REF_Stationdata(i), ""), 0)
                R_updated_at = CDec(GetSystem(Eey_updated_at, R_updated_at, Ar_REF_Stationdata(i), ""))
                R_Name = GetSystem(Eey_Name, R_Name, Ar_REF_Stationdata(i), "")

                DTg = CInt(Fix(UnixToDateTime(R_updated_at).ToOADate))
                Ar_REF_Stations(R_ID, 1) = R_SystemID
                Ar_REF_Stations(R_ID, 2) = i
                Ar_REF_Stations(R_ID, 3) = DTg
                Ar_REF_Stations(R_ID, 4) = R_Name
                Ar_REF_Stations(R_ID, 5) = R_ID

                EndDate = Now
                Dim DuTS As TimeSpan = EndDate.Subtract(StartDate)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DuTS.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' Exit For skips the remaining records but still reaches the line that sets the
                ' ready flag.
                If EDDB_Breaker = True Then Exit For
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & BlockID & vbNewLine & "StationID EDDB: " & R_ID & vbNewLine & "SystemID EDDB: " & R_SystemID & vbNewLine & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try

        ' As in every block, the flag is set outside the Try, so it turns True even after an
        ' exception.
        PP_EDDB_REF_Stations_BlockReady(BlockID) = True
    End Sub
#End Region

End Module
