' Six near-identical workers, blocks 26 to 31, each copy one contiguous slice of
' Ar_REF_Stationdata into Ar_REF_Stations, using the parsed station id as the target row. Each
' worker clears its own PP_EDDB_REF_Stations_BlockReady flag on entry and sets it again after its
' Try block, so an observer sees True once the worker has stopped for any reason. All blocks share
' ProcTicks and AzProcessed, which they update through Interlocked so concurrent increments are
' not lost. All stop early once EDDB_Breaker is True. Ar_REF_Stations must already have a row for
' every id that appears in the data.
Partial Module MD_Parallel

    ''' <summary>
    ''' Processes one slice of Ar_REF_Stationdata for the parallel station import. It reads rows BR
    ''' * (Block - 1) through BR * Block - 1, or through the last row when this is the highest block in
    ''' use. Each row is written into the row of Ar_REF_Stations whose index equals its station id.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block26()
        Dim Block As Integer = 26
        ' Cleared before any work starts, so a True left over from an earlier run cannot be read
        ' as this run's completion.
        PP_EDDB_REF_Stations_BlockReady(Block) = False
        Dim t1 As Date
        Dim t2 As Date
        Dim StationID_EDDB As Integer = 0
        Dim FieldName_id As String = "id"
        Dim SystemID_EDDB As Decimal = 0
        Dim FieldName_system_id As String = "system_id"
        Dim EDDB_Update_EPOCH As Decimal = 0
        Dim FieldName_updated_at As String = "updated_at"
        Dim FieldName_Name As String = "name"
        Dim Station As String = ""
        Dim UB As Integer
        ' The block whose number equals UsedCPUCores takes all remaining rows. For example, with
        ' BR = 1000, UsedCPUCores = 26 and UBound = 25429, this block reads rows 25000 to 25429
        ' instead of stopping at 25999.
        If UsedCPUCores = Block Then
            UB = UBound(Ar_REF_Stationdata)
        Else
            ' With BR = 1000 and Block = 26, the loop covers rows 25000 to 25999.
            UB = BR * Block - 1
        End If
        Try
            For i = BR * (Block - 1) To UB
                t1 = Now
                ' The current value is passed to GetSystem together with the row. CInt has no
                ' fallback, so an id that cannot be converted throws and ends the rest of this
                ' slice through the Catch.
                StationID_EDDB = CInt(GetSystem(FieldName_id, StationID_EDDB, Ar_REF_Stationdata(i), ""))
                ' Only the system id goes through TryCDec with 0 as its second argument. The id
                ' and the timestamp conversions on the neighbouring lines use CInt and CDec, which
                ' throw on bad input.
                SystemID_EDDB = TryCDec(GetSystem(FieldName_system_id, SystemID_EDDB, Ar_REF_Stationdata(i), ""), 0)
                ' As with the id, a timestamp that CDec cannot convert aborts the loop. Any rows
                ' after it in this slice are left unwritten.
                EDDB_Update_EPOCH = CDec(GetSystem(FieldName_updated_at, EDDB_Update_EPOCH, Ar_REF_Stationdata(i), ""))
                Station = GetSystem(FieldName_Name, Station, Ar_REF_Stationdata(i), "")

                Dim _date As Date = UnixToDateTime(EDDB_Update_EPOCH)
                ' ToOADate counts days from 30 December 1899 and Fix drops the time of day. For
                ' example, noon on 1 January 1900 is 2.5 and is stored as 2, so column 3 holds a
                ' whole day number.
                Dim test As Integer = CInt(Fix(_date.ToOADate))


                ' The row index is the station id itself, so an id above UBound(Ar_REF_Stations)
                ' throws an out-of-range error. If two source rows carry the same id, whichever
                ' write happens last is the one that stays.
                Ar_REF_Stations(StationID_EDDB, 1) = SystemID_EDDB
                ' Column 2 stores the source index i, which links this entry back to its full
                ' record in Ar_REF_Stationdata.
                Ar_REF_Stations(StationID_EDDB, 2) = i
                Ar_REF_Stations(StationID_EDDB, 3) = test
                Ar_REF_Stations(StationID_EDDB, 4) = Station
                Ar_REF_Stations(StationID_EDDB, 5) = StationID_EDDB

                t2 = Now
                ' Each row's elapsed time is added atomically because every block writes to the
                ' same ProcTicks and AzProcessed totals.
                Threading.Interlocked.Add(ProcTicks, t2.Subtract(t1).Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' The break flag is tested only after the current row has been stored and counted,
                ' so a row is never left half written.
                If EDDB_Breaker = True Then Exit For
            Next
        Catch ex As Exception
            ' The logged ids are whatever was last assigned. If the id conversion threw, these
            ' values still belong to the previous row, or are 0 when the first row of the slice
            ' failed.
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & Block _
                & vbCrLf & "StationID EDDB: " & StationID_EDDB _
                & vbCrLf & "SystemID EDDB: " & SystemID_EDDB _
                & vbCrLf & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        ' This line sits outside the Try, so the flag becomes True whether the loop ran out, was
        ' broken off, or threw.
        PP_EDDB_REF_Stations_BlockReady(Block) = True
    End Sub
    ''' <summary>
    ''' Block 27 repeats the steps of block 26. With BR = 1000 it starts at row 26000.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block27()
        Dim Block As Integer = 27
        PP_EDDB_REF_Stations_BlockReady(Block) = False
        Dim t1 As Date
        Dim t2 As Date
        Dim StationID_EDDB As Integer = 0
        Dim FieldName_id As String = "id"
        Dim SystemID_EDDB As Decimal = 0
        Dim FieldName_system_id As String = "system_id"
        Dim EDDB_Update_EPOCH As Decimal = 0
        Dim FieldName_updated_at As String = "updated_at"
        Dim FieldName_Name As String = "name"
        Dim Station As String = ""
        Dim UB As Integer
        ' This block runs to UBound(Ar_REF_Stationdata) only when exactly 27 cores are in use.
        If UsedCPUCores = Block Then
            UB = UBound(Ar_REF_Stationdata)
        Else
            UB = BR * Block - 1
        End If
        Try
            For i = BR * (Block - 1) To UB
                t1 = Now
                StationID_EDDB = CInt(GetSystem(FieldName_id, StationID_EDDB, Ar_REF_Stationdata(i), ""))
                SystemID_EDDB = TryCDec(GetSystem(FieldName_system_id, SystemID_EDDB, Ar_REF_Stationdata(i), ""), 0)
                EDDB_Update_EPOCH = CDec(GetSystem(FieldName_updated_at, EDDB_Update_EPOCH, Ar_REF_Stationdata(i), ""))
                Station = GetSystem(FieldName_Name, Station, Ar_REF_Stationdata(i), "")

                Dim _date As Date = UnixToDateTime(EDDB_Update_EPOCH)
                Dim test As Integer = CInt(Fix(_date.ToOADate))


                Ar_REF_Stations(StationID_EDDB, 1) = SystemID_EDDB
                ' The slice index is stored rather than the id, so rows read by different blocks
                ' stay distinguishable.
                Ar_REF_Stations(StationID_EDDB, 2) = i
                Ar_REF_Stations(StationID_EDDB, 3) = test
                Ar_REF_Stations(StationID_EDDB, 4) = Station
                Ar_REF_Stations(StationID_EDDB, 5) = StationID_EDDB

                t2 = Now
                Threading.Interlocked.Add(ProcTicks, t2.Subtract(t1).Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                If EDDB_Breaker = True Then Exit For
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & Block _
                & vbCrLf & "StationID EDDB: " & StationID_EDDB _
                & vbCrLf & "SystemID EDDB: " & SystemID_EDDB _
                & vbCrLf & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        PP_EDDB_REF_Stations_BlockReady(Block) = True
    End Sub
    ''' <summary>
    ''' Block 28 follows the same sequence. With BR = 1000 and not last, it covers rows 27000 to
    ''' 27999.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block28()
        Dim Block As Integer = 28
        PP_EDDB_REF_Stations_BlockReady(Block) = False
        Dim t1 As Date
        Dim t2 As Date
        Dim StationID_EDDB As Integer = 0
        Dim FieldName_id As String = "id"
        Dim SystemID_EDDB As Decimal = 0
        Dim FieldName_system_id As String = "system_id"
        Dim EDDB_Update_EPOCH As Decimal = 0
        Dim FieldName_updated_at As String = "updated_at"
        Dim FieldName_Name As String = "name"
        Dim Station As String = ""
        Dim UB As Integer
        If UsedCPUCores = Block Then
            UB = UBound(Ar_REF_Stationdata)
        Else
            UB = BR * Block - 1
        End If
        Try
            For i = BR * (Block - 1) To UB
                t1 = Now
                StationID_EDDB = CInt(GetSystem(FieldName_id, StationID_EDDB, Ar_REF_Stationdata(i), ""))
                SystemID_EDDB = TryCDec(GetSystem(FieldName_system_id, SystemID_EDDB, Ar_REF_Stationdata(i), ""), 0)
                ' A non-numeric updated_at here stops block 28 without affecting the other blocks.
                ' They keep running and set their own flags.
                EDDB_Update_EPOCH = CDec(GetSystem(FieldName_updated_at, EDDB_Update_EPOCH, Ar_REF_Stationdata(i), ""))
                Station = GetSystem(FieldName_Name, Station, Ar_REF_Stationdata(i), "")

                Dim _date As Date = UnixToDateTime(EDDB_Update_EPOCH)
                Dim test As Integer = CInt(Fix(_date.ToOADate))


                Ar_REF_Stations(StationID_EDDB, 1) = SystemID_EDDB
                Ar_REF_Stations(StationID_EDDB, 2) = i
                Ar_REF_Stations(StationID_EDDB, 3) = test
                Ar_REF_Stations(StationID_EDDB, 4) = Station
                Ar_REF_Stations(StationID_EDDB, 5) = StationID_EDDB

                t2 = Now
                Threading.Interlocked.Add(ProcTicks, t2.Subtract(t1).Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                If EDDB_Breaker = True Then Exit For
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & Block _
                & vbCrLf & "StationID EDDB: " & StationID_EDDB _
                & vbCrLf & "SystemID EDDB: " & SystemID_EDDB _
                & vbCrLf & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        ' Other blocks report separately, so completion means every block in use shows True, not
        ' just this one.
        PP_EDDB_REF_Stations_BlockReady(Block) = True
    End Sub
    ''' <summary>
    ''' Block 29 repeats the same sequence. Its start row is BR * 28, for example 28000 when BR =
    ''' 1000.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block29()
        Dim Block As Integer = 29
        PP_EDDB_REF_Stations_BlockReady(Block) = False
        Dim t1 As Date
        Dim t2 As Date
        Dim StationID_EDDB As Integer = 0
        Dim FieldName_id As String = "id"
        Dim SystemID_EDDB As Decimal = 0
        Dim FieldName_system_id As String = "system_id"
        Dim EDDB_Update_EPOCH As Decimal = 0
        Dim FieldName_updated_at As String = "updated_at"
        Dim FieldName_Name As String = "name"
        Dim Station As String = ""
        Dim UB As Integer
        If UsedCPUCores = Block Then
            UB = UBound(Ar_REF_Stationdata)
        Else
            UB = BR * Block - 1
        End If
        Try
            For i = BR * (Block - 1) To UB
                t1 = Now
                StationID_EDDB = CInt(GetSystem(FieldName_id, StationID_EDDB, Ar_REF_Stationdata(i), ""))
                SystemID_EDDB = TryCDec(GetSystem(FieldName_system_id, SystemID_EDDB, Ar_REF_Stationdata(i), ""), 0)
                EDDB_Update_EPOCH = CDec(GetSystem(FieldName_updated_at, EDDB_Update_EPOCH, Ar_REF_Stationdata(i), ""))
                Station = GetSystem(FieldName_Name, Station, Ar_REF_Stationdata(i), "")

                ' UnixToDateTime receives the Decimal timestamp parsed above. Only its day part
                ' survives in column 3.
                Dim _date As Date = UnixToDateTime(EDDB_Update_EPOCH)
                Dim test As Integer = CInt(Fix(_date.ToOADate))


                Ar_REF_Stations(StationID_EDDB, 1) = SystemID_EDDB
                Ar_REF_Stations(StationID_EDDB, 2) = i
                Ar_REF_Stations(StationID_EDDB, 3) = test
                Ar_REF_Stations(StationID_EDDB, 4) = Station
                Ar_REF_Stations(StationID_EDDB, 5) = StationID_EDDB

                t2 = Now
                Threading.Interlocked.Add(ProcTicks, t2.Subtract(t1).Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' Each block checks the shared EDDB_Breaker independently, so blocks can stop at
                ' different rows.
                If EDDB_Breaker = True Then Exit For
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & Block _
                & vbCrLf & "StationID EDDB: " & StationID_EDDB _
                & vbCrLf & "SystemID EDDB: " & SystemID_EDDB _
                & vbCrLf & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        PP_EDDB_REF_Stations_BlockReady(Block) = True
    End Sub
    ''' <summary>
    ''' Block 30 handles rows BR * 29 up to BR * 30 - 1, or up to the end of the data when it is the
    ''' last block in use.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block30()
        Dim Block As Integer = 30
        PP_EDDB_REF_Stations_BlockReady(Block) = False
        Dim t1 As Date
        Dim t2 As Date
        Dim StationID_EDDB As Integer = 0
        Dim FieldName_id As String = "id"
        Dim SystemID_EDDB As Decimal = 0
        Dim FieldName_system_id As String = "system_id"
        Dim EDDB_Update_EPOCH As Decimal = 0
        Dim FieldName_updated_at As String = "updated_at"
        Dim FieldName_Name As String = "name"
        Dim Station As String = ""
        Dim UB As Integer
        If UsedCPUCores = Block Then
            UB = UBound(Ar_REF_Stationdata)
        Else
            UB = BR * Block - 1
        End If
        Try
            For i = BR * (Block - 1) To UB
                t1 = Now
                StationID_EDDB = CInt(GetSystem(FieldName_id, StationID_EDDB, Ar_REF_Stationdata(i), ""))
                SystemID_EDDB = TryCDec(GetSystem(FieldName_system_id, SystemID_EDDB, Ar_REF_Stationdata(i), ""), 0)
                EDDB_Update_EPOCH = CDec(GetSystem(FieldName_updated_at, EDDB_Update_EPOCH, Ar_REF_Stationdata(i), ""))
                Station = GetSystem(FieldName_Name, Station, Ar_REF_Stationdata(i), "")

                Dim _date As Date = UnixToDateTime(EDDB_Update_EPOCH)
                Dim test As Integer = CInt(Fix(_date.ToOADate))


                Ar_REF_Stations(StationID_EDDB, 1) = SystemID_EDDB
                Ar_REF_Stations(StationID_EDDB, 2) = i
                Ar_REF_Stations(StationID_EDDB, 3) = test
                Ar_REF_Stations(StationID_EDDB, 4) = Station
                ' Column 5 repeats the id that is also the row index, so a row with content
                ' carries its id as data.
                Ar_REF_Stations(StationID_EDDB, 5) = StationID_EDDB

                t2 = Now
                Threading.Interlocked.Add(ProcTicks, t2.Subtract(t1).Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                If EDDB_Breaker = True Then Exit For
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & Block _
                & vbCrLf & "StationID EDDB: " & StationID_EDDB _
                & vbCrLf & "SystemID EDDB: " & SystemID_EDDB _
                & vbCrLf & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        PP_EDDB_REF_Stations_BlockReady(Block) = True
    End Sub
    ''' <summary>
    ''' Block 31 is the highest block here. When UsedCPUCores = 31, it takes every row from BR * 30
    ''' to the end of Ar_REF_Stationdata.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block31()
        Dim Block As Integer = 31
        PP_EDDB_REF_Stations_BlockReady(Block) = False
        Dim t1 As Date
        Dim t2 As Date
        Dim StationID_EDDB As Integer = 0
        Dim FieldName_id As String = "id"
        Dim SystemID_EDDB As Decimal = 0
        Dim FieldName_system_id As String = "system_id"
        Dim EDDB_Update_EPOCH As Decimal = 0
        Dim FieldName_updated_at As String = "updated_at"
        Dim FieldName_Name As String = "name"
        Dim Station As String = ""
        Dim UB As Integer
        ' For example, with BR = 1000, UsedCPUCores = 31 and UBound = 30999, this block reads rows
        ' 30000 to 30999.
        If UsedCPUCores = Block Then
            UB = UBound(Ar_REF_Stationdata)
        Else
            UB = BR * Block - 1
        End If
        Try
            For i = BR * (Block - 1) To UB
                t1 = Now
                StationID_EDDB = CInt(GetSystem(FieldName_id, StationID_EDDB, Ar_REF_Stationdata(i), ""))
                SystemID_EDDB = TryCDec(GetSystem(FieldName_system_id, SystemID_EDDB, Ar_REF_Stationdata(i), ""), 0)
                EDDB_Update_EPOCH = CDec(GetSystem(FieldName_updated_at, EDDB_Update_EPOCH, Ar_REF_Stationdata(i), ""))
                Station = GetSystem(FieldName_Name, Station, Ar_REF_Stationdata(i), "")

                Dim _date As Date = UnixToDateTime(EDDB_Update_EPOCH)
                Dim test As Integer = CInt(Fix(_date.ToOADate))


                Ar_REF_Stations(StationID_EDDB, 1) = SystemID_EDDB
                Ar_REF_Stations(StationID_EDDB, 2) = i
                Ar_REF_Stations(StationID_EDDB, 3) = test
                Ar_REF_Stations(StationID_EDDB, 4) = Station
                Ar_REF_Stations(StationID_EDDB, 5) = StationID_EDDB

                t2 = Now
                Threading.Interlocked.Add(ProcTicks, t2.Subtract(t1).Ticks)
                ' AzProcessed counts only rows that were stored, so a block that throws adds fewer
                ' rows to the shared total.
                Threading.Interlocked.Increment(AzProcessed)
                If EDDB_Breaker = True Then Exit For
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & Block _
                & vbCrLf & "StationID EDDB: " & StationID_EDDB _
                & vbCrLf & "SystemID EDDB: " & SystemID_EDDB _
                & vbCrLf & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        ' Set last, after logging, so the error entry already exists by the time this block
        ' reports as ready.
        PP_EDDB_REF_Stations_BlockReady(Block) = True
    End Sub

End Module
