' Turns a slice of raw station records into rows of a shared station table, with one method for
' each block index from 8 to 13 so several ranges can be worked at once. Each block reads the id,
' system_id, updated_at and name fields of every record in its range. It turns updated_at into a
' whole-day date number and writes five columns into the Ar_REF_Stations row chosen by the station
' id. Shared tick and record counters are updated with Interlocked, and a per-block ready flag
' tells a waiting caller when the block has finished, stopped or failed.
Imports System.Data.SQLite
Imports Newtonsoft.Json
Imports System.Threading.Tasks.Task

Partial Module MD_Parallel
    ''' <summary>
    ''' Handles records from position BR*7 onward. Every SID_ variable is declared outside the Try
    ''' so the Catch can report the values last read. If CInt fails on a record's id, SID_StationId
    ''' still holds the previous record's id, not the failing one.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block8()
        Dim BlockIndex As Integer = 8
        ' Cleared on entry and set again only at the very end, so the flag reads False for as long
        ' as the block is working.
        PP_EDDB_REF_Stations_BlockReady(BlockIndex) = False
        Dim ProcTime1, ProcTime2 As DateTime

        Dim JID_StationId As String = "id"
        Dim SID_StationId As Integer = 0

        Dim JID_SystemId As String = "system_id"
        Dim SID_SystemId As Decimal = 0

        Dim JID_updatedat As String = "updated_at"
        Dim SID_updatedat As Decimal = 0

        Dim JID_Name As String = "name"
        Dim SID_Name As String = ""

        Dim LoopUp As Integer
        ' The last block stretches its upper bound to the end of the source array so records left
        ' over from the even split are still read. Example with BR = 1000 and UsedCPUCores = 8:
        ' block 8 runs from 7000 to UBound, say 7450, instead of stopping at 7999.
        If UsedCPUCores = BlockIndex Then
            LoopUp = UBound(Ar_REF_Stationdata)
        Else
            LoopUp = EXT_NorriVan.BR * BlockIndex - 1
        End If

        Try
            ' With BR = 1000, block 8 starts at record 7000 and, unless it is the last block, ends
            ' at record 7999.
            For y = EXT_NorriVan.BR * (BlockIndex - 1) To LoopUp
                ' Timing starts here, so parsing, date conversion and the table writes all count
                ' toward ProcTicks.
                ProcTime1 = Now

                'StationId
                SID_StationId = CInt(GetSystem(JID_StationId, SID_StationId, CStr(Ar_REF_Stationdata(y)), "")) '"id"

                'SystemId
                SID_SystemId = TryCDec(GetSystem(JID_SystemId, SID_SystemId, CStr(Ar_REF_Stationdata(y)), ""), 0)
                'updated_at
                SID_updatedat = CDec(GetSystem(JID_updatedat, SID_updatedat, CStr(Ar_REF_Stationdata(y)), ""))
                'name
                SID_Name = GetSystem(JID_Name, SID_Name, CStr(Ar_REF_Stationdata(y)), "")

                ' CDec on updated_at and CInt on id throw on text they cannot convert, which ends
                ' the whole block through the Catch.
                Dim Timeconvert As DateTime = UnixToDateTime(CStr(SID_updatedat))
                ' ToOADate gives days as a Double with the time of day as the fraction. Fix drops
                ' that fraction before CInt, so 45000.75 becomes 45000 instead of being rounded up
                ' to 45001.
                Dim HelpToDatevalue As Integer = CInt(Fix(Timeconvert.ToOADate))

                ' The row index is the station id itself, so the table must be dimensioned past
                ' the largest id or this write throws and ends the block. Column 2 keeps y, the
                ' record's position in Ar_REF_Stationdata, and column 5 repeats the id.
                Ar_REF_Stations(SID_StationId, 1) = SID_SystemId
                Ar_REF_Stations(SID_StationId, 2) = y
                Ar_REF_Stations(SID_StationId, 3) = HelpToDatevalue
                Ar_REF_Stations(SID_StationId, 4) = SID_Name
                Ar_REF_Stations(SID_StationId, 5) = SID_StationId

                ProcTime2 = Now
                Dim span = ProcTime2.Subtract(ProcTime1)
                ' Interlocked keeps the totals exact when blocks on separate threads add at the
                ' same moment, where a plain addition could lose updates.
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, span.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' Checked only after a record is stored. A stopped block is still marked ready.
                If EDDB_Breaker Then Exit For
            Next y
        Catch ex As Exception
            ' UBound without a dimension argument reports the first dimension, the highest station
            ' id the table can hold, which helps tell an out-of-range id apart from other
            ' failures. The exception is not rethrown, so records after the failing one in this
            ' block stay unprocessed.
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & CStr(BlockIndex) & vbNewLine & "StationID EDDB: " & CStr(SID_StationId) & vbNewLine & "SystemID EDDB: " & CStr(SID_SystemId) & vbNewLine & "# REF_Stations: " & CStr(UBound(Ar_REF_Stations)))
        End Try

        ' Reached when the loop completes, after an exception or after a stop request.
        PP_EDDB_REF_Stations_BlockReady(BlockIndex) = True
    End Sub
    ''' <summary>
    ''' Same steps as block 8 over positions BR*8 to BR*9-1, for example 8000 to 8999 with BR =
    ''' 1000.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block9()
        Dim BlockIndex As Integer = 9
        ' Each block writes only its own slot of the flag array.
        PP_EDDB_REF_Stations_BlockReady(BlockIndex) = False
        Dim ProcTime1, ProcTime2 As DateTime

        Dim JID_StationId As String = "id"
        Dim SID_StationId As Integer = 0

        Dim JID_SystemId As String = "system_id"
        Dim SID_SystemId As Decimal = 0

        Dim JID_updatedat As String = "updated_at"
        Dim SID_updatedat As Decimal = 0

        Dim JID_Name As String = "name"
        Dim SID_Name As String = ""

        Dim LoopUp As Integer
        ' If UsedCPUCores is 9, this is the last block and it reads up to
        ' UBound(Ar_REF_Stationdata). With UBound 8520 and BR = 1000 that covers 8000 to 8520.
        If UsedCPUCores = BlockIndex Then
            LoopUp = UBound(Ar_REF_Stationdata)
        Else
            LoopUp = EXT_NorriVan.BR * BlockIndex - 1
        End If

        Try
            ' When the start lies past LoopUp, the body never runs and the block is marked ready
            ' at once. For example, with BR = 1000, UBound 7500 and UsedCPUCores = 9, the start is
            ' 8000.
            For y = EXT_NorriVan.BR * (BlockIndex - 1) To LoopUp
                ProcTime1 = Now

                'StationId
                SID_StationId = CInt(GetSystem(JID_StationId, SID_StationId, CStr(Ar_REF_Stationdata(y)), "")) '"id"

                'SystemId
                SID_SystemId = TryCDec(GetSystem(JID_SystemId, SID_SystemId, CStr(Ar_REF_Stationdata(y)), ""), 0)
                'updated_at
                SID_updatedat = CDec(GetSystem(JID_updatedat, SID_updatedat, CStr(Ar_REF_Stationdata(y)), ""))
                'name
                SID_Name = GetSystem(JID_Name, SID_Name, CStr(Ar_REF_Stationdata(y)), "")

                Dim Timeconvert As DateTime = UnixToDateTime(CStr(SID_updatedat))
                Dim HelpToDatevalue As Integer = CInt(Fix(Timeconvert.ToOADate))

                ' Every record writes all five columns, so a row reached again through a duplicate
                ' id is fully replaced rather than merged. Across blocks, which record ends up in
                ' that row follows thread timing.
                Ar_REF_Stations(SID_StationId, 1) = SID_SystemId
                Ar_REF_Stations(SID_StationId, 2) = y
                Ar_REF_Stations(SID_StationId, 3) = HelpToDatevalue
                Ar_REF_Stations(SID_StationId, 4) = SID_Name
                Ar_REF_Stations(SID_StationId, 5) = SID_StationId

                ProcTime2 = Now
                Dim span = ProcTime2.Subtract(ProcTime1)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, span.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' EDDB_Breaker is only read here. Once it is set, each running block stops after
                ' its current record.
                If EDDB_Breaker Then Exit For
            Next y
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & CStr(BlockIndex) & vbNewLine & "StationID EDDB: " & CStr(SID_StationId) & vbNewLine & "SystemID EDDB: " & CStr(SID_SystemId) & vbNewLine & "# REF_Stations: " & CStr(UBound(Ar_REF_Stations)))
        End Try

        PP_EDDB_REF_Stations_BlockReady(BlockIndex) = True
    End Sub
    ''' <summary>
    ''' Block 10 covers positions 9000 to 9999 when BR = 1000 and it is not the last block.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block10()
        Dim BlockIndex As Integer = 10
        PP_EDDB_REF_Stations_BlockReady(BlockIndex) = False
        Dim ProcTime1, ProcTime2 As DateTime

        Dim JID_StationId As String = "id"
        Dim SID_StationId As Integer = 0

        Dim JID_SystemId As String = "system_id"
        Dim SID_SystemId As Decimal = 0

        Dim JID_updatedat As String = "updated_at"
        Dim SID_updatedat As Decimal = 0

        Dim JID_Name As String = "name"
        Dim SID_Name As String = ""

        Dim LoopUp As Integer
        ' With UsedCPUCores = 10, the upper bound becomes the source array's UBound instead of
        ' BR*10-1.
        If UsedCPUCores = BlockIndex Then
            LoopUp = UBound(Ar_REF_Stationdata)
        Else
            LoopUp = EXT_NorriVan.BR * BlockIndex - 1
        End If

        Try
            For y = EXT_NorriVan.BR * (BlockIndex - 1) To LoopUp
                ProcTime1 = Now

                'StationId
                SID_StationId = CInt(GetSystem(JID_StationId, SID_StationId, CStr(Ar_REF_Stationdata(y)), "")) '"id"

                'SystemId
                SID_SystemId = TryCDec(GetSystem(JID_SystemId, SID_SystemId, CStr(Ar_REF_Stationdata(y)), ""), 0)
                'updated_at
                SID_updatedat = CDec(GetSystem(JID_updatedat, SID_updatedat, CStr(Ar_REF_Stationdata(y)), ""))
                'name
                SID_Name = GetSystem(JID_Name, SID_Name, CStr(Ar_REF_Stationdata(y)), "")

                Dim Timeconvert As DateTime = UnixToDateTime(CStr(SID_updatedat))
                ' Because the time of day is dropped, two updates on the same day store equal
                ' values in column 3.
                Dim HelpToDatevalue As Integer = CInt(Fix(Timeconvert.ToOADate))

                Ar_REF_Stations(SID_StationId, 1) = SID_SystemId
                Ar_REF_Stations(SID_StationId, 2) = y
                Ar_REF_Stations(SID_StationId, 3) = HelpToDatevalue
                Ar_REF_Stations(SID_StationId, 4) = SID_Name
                Ar_REF_Stations(SID_StationId, 5) = SID_StationId

                ProcTime2 = Now
                Dim span = ProcTime2.Subtract(ProcTime1)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, span.Ticks)
                ' Only records that reached the table are counted. A record that throws is not, so
                ' after a failure AzProcessed stays below the number of records in the ranges.
                Threading.Interlocked.Increment(AzProcessed)
                If EDDB_Breaker Then Exit For
            Next y
        Catch ex As Exception
            ' The log text is built from BlockIndex, so each copy of this method reports its own
            ' block number.
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & CStr(BlockIndex) & vbNewLine & "StationID EDDB: " & CStr(SID_StationId) & vbNewLine & "SystemID EDDB: " & CStr(SID_SystemId) & vbNewLine & "# REF_Stations: " & CStr(UBound(Ar_REF_Stations)))
        End Try

        PP_EDDB_REF_Stations_BlockReady(BlockIndex) = True
    End Sub
    ''' <summary>
    ''' Block 11 covers positions 10000 to 10999 when BR = 1000 and it is not the last block.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block11()
        Dim BlockIndex As Integer = 11
        PP_EDDB_REF_Stations_BlockReady(BlockIndex) = False
        Dim ProcTime1, ProcTime2 As DateTime

        Dim JID_StationId As String = "id"
        Dim SID_StationId As Integer = 0

        Dim JID_SystemId As String = "system_id"
        Dim SID_SystemId As Decimal = 0

        Dim JID_updatedat As String = "updated_at"
        Dim SID_updatedat As Decimal = 0

        Dim JID_Name As String = "name"
        Dim SID_Name As String = ""

        Dim LoopUp As Integer
        If UsedCPUCores = BlockIndex Then
            LoopUp = UBound(Ar_REF_Stationdata)
        Else
            LoopUp = EXT_NorriVan.BR * BlockIndex - 1
        End If

        Try
            For y = EXT_NorriVan.BR * (BlockIndex - 1) To LoopUp
                ' ProcTime1 is reset on every pass, so ProcTicks sums per-record work and leaves
                ' out time spent between records.
                ProcTime1 = Now

                'StationId
                SID_StationId = CInt(GetSystem(JID_StationId, SID_StationId, CStr(Ar_REF_Stationdata(y)), "")) '"id"

                'SystemId
                SID_SystemId = TryCDec(GetSystem(JID_SystemId, SID_SystemId, CStr(Ar_REF_Stationdata(y)), ""), 0)
                'updated_at
                SID_updatedat = CDec(GetSystem(JID_updatedat, SID_updatedat, CStr(Ar_REF_Stationdata(y)), ""))
                'name
                SID_Name = GetSystem(JID_Name, SID_Name, CStr(Ar_REF_Stationdata(y)), "")

                Dim Timeconvert As DateTime = UnixToDateTime(CStr(SID_updatedat))
                Dim HelpToDatevalue As Integer = CInt(Fix(Timeconvert.ToOADate))

                ' System id is read through TryCDec with 0 supplied, while id and updated_at go
                ' through CInt and CDec.
                Ar_REF_Stations(SID_StationId, 1) = SID_SystemId
                Ar_REF_Stations(SID_StationId, 2) = y
                Ar_REF_Stations(SID_StationId, 3) = HelpToDatevalue
                Ar_REF_Stations(SID_StationId, 4) = SID_Name
                Ar_REF_Stations(SID_StationId, 5) = SID_StationId

                ProcTime2 = Now
                Dim span = ProcTime2.Subtract(ProcTime1)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, span.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                If EDDB_Breaker Then Exit For
            Next y
        Catch ex As Exception
            ' SID_SystemId starts at 0, so the log shows 0 when the block's first record fails
            ' before its system_id is read.
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & CStr(BlockIndex) & vbNewLine & "StationID EDDB: " & CStr(SID_StationId) & vbNewLine & "SystemID EDDB: " & CStr(SID_SystemId) & vbNewLine & "# REF_Stations: " & CStr(UBound(Ar_REF_Stations)))
        End Try

        PP_EDDB_REF_Stations_BlockReady(BlockIndex) = True
    End Sub
    ''' <summary>
    ''' Block 12 covers positions 11000 to 11999 when BR = 1000 and it is not the last block.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block12()
        Dim BlockIndex As Integer = 12
        PP_EDDB_REF_Stations_BlockReady(BlockIndex) = False
        Dim ProcTime1, ProcTime2 As DateTime

        Dim JID_StationId As String = "id"
        Dim SID_StationId As Integer = 0

        Dim JID_SystemId As String = "system_id"
        Dim SID_SystemId As Decimal = 0

        Dim JID_updatedat As String = "updated_at"
        Dim SID_updatedat As Decimal = 0

        Dim JID_Name As String = "name"
        Dim SID_Name As String = ""

        Dim LoopUp As Integer
        ' With UsedCPUCores = 12 and BR = 1000, the range becomes 11000 to
        ' UBound(Ar_REF_Stationdata).
        If UsedCPUCores = BlockIndex Then
            LoopUp = UBound(Ar_REF_Stationdata)
        Else
            LoopUp = EXT_NorriVan.BR * BlockIndex - 1
        End If

        Try
            For y = EXT_NorriVan.BR * (BlockIndex - 1) To LoopUp
                ProcTime1 = Now

                'StationId
                SID_StationId = CInt(GetSystem(JID_StationId, SID_StationId, CStr(Ar_REF_Stationdata(y)), "")) '"id"

                'SystemId
                SID_SystemId = TryCDec(GetSystem(JID_SystemId, SID_SystemId, CStr(Ar_REF_Stationdata(y)), ""), 0)
                'updated_at
                SID_updatedat = CDec(GetSystem(JID_updatedat, SID_updatedat, CStr(Ar_REF_Stationdata(y)), ""))
                'name
                SID_Name = GetSystem(JID_Name, SID_Name, CStr(Ar_REF_Stationdata(y)), "")

                Dim Timeconvert As DateTime = UnixToDateTime(CStr(SID_updatedat))
                Dim HelpToDatevalue As Integer = CInt(Fix(Timeconvert.ToOADate))

                Ar_REF_Stations(SID_StationId, 1) = SID_SystemId
                Ar_REF_Stations(SID_StationId, 2) = y
                Ar_REF_Stations(SID_StationId, 3) = HelpToDatevalue
                Ar_REF_Stations(SID_StationId, 4) = SID_Name
                ' Column 5 duplicates the row index, so a reader that copies a row elsewhere still
                ' carries the station id with it.
                Ar_REF_Stations(SID_StationId, 5) = SID_StationId

                ProcTime2 = Now
                Dim span = ProcTime2.Subtract(ProcTime1)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, span.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                If EDDB_Breaker Then Exit For
            Next y
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & CStr(BlockIndex) & vbNewLine & "StationID EDDB: " & CStr(SID_StationId) & vbNewLine & "SystemID EDDB: " & CStr(SID_SystemId) & vbNewLine & "# REF_Stations: " & CStr(UBound(Ar_REF_Stations)))
        End Try

        PP_EDDB_REF_Stations_BlockReady(BlockIndex) = True
    End Sub
    ''' <summary>
    ''' Block 13 covers positions 12000 to 12999 when BR = 1000. It is the highest block index in
    ''' this module.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block13()
        Dim BlockIndex As Integer = 13
        PP_EDDB_REF_Stations_BlockReady(BlockIndex) = False
        Dim ProcTime1, ProcTime2 As DateTime

        Dim JID_StationId As String = "id"
        Dim SID_StationId As Integer = 0

        Dim JID_SystemId As String = "system_id"
        Dim SID_SystemId As Decimal = 0

        Dim JID_updatedat As String = "updated_at"
        Dim SID_updatedat As Decimal = 0

        Dim JID_Name As String = "name"
        Dim SID_Name As String = ""

        Dim LoopUp As Integer
        ' If UsedCPUCores differs from 13, this block stops at BR*13-1 whatever the array's size.
        If UsedCPUCores = BlockIndex Then
            LoopUp = UBound(Ar_REF_Stationdata)
        Else
            LoopUp = EXT_NorriVan.BR * BlockIndex - 1
        End If

        Try
            For y = EXT_NorriVan.BR * (BlockIndex - 1) To LoopUp
                ProcTime1 = Now

                'StationId
                SID_StationId = CInt(GetSystem(JID_StationId, SID_StationId, CStr(Ar_REF_Stationdata(y)), "")) '"id"

                'SystemId
                SID_SystemId = TryCDec(GetSystem(JID_SystemId, SID_SystemId, CStr(Ar_REF_Stationdata(y)), ""), 0)
                'updated_at
                SID_updatedat = CDec(GetSystem(JID_updatedat, SID_updatedat, CStr(Ar_REF_Stationdata(y)), ""))
                'name
                SID_Name = GetSystem(JID_Name, SID_Name, CStr(Ar_REF_Stationdata(y)), "")

                Dim Timeconvert As DateTime = UnixToDateTime(CStr(SID_updatedat))
                Dim HelpToDatevalue As Integer = CInt(Fix(Timeconvert.ToOADate))

                Ar_REF_Stations(SID_StationId, 1) = SID_SystemId
                Ar_REF_Stations(SID_StationId, 2) = y
                Ar_REF_Stations(SID_StationId, 3) = HelpToDatevalue
                Ar_REF_Stations(SID_StationId, 4) = SID_Name
                Ar_REF_Stations(SID_StationId, 5) = SID_StationId

                ProcTime2 = Now
                Dim span = ProcTime2.Subtract(ProcTime1)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, span.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' A stop request still lets the current record finish and be counted before the
                ' loop exits.
                If EDDB_Breaker Then Exit For
            Next y
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & CStr(BlockIndex) & vbNewLine & "StationID EDDB: " & CStr(SID_StationId) & vbNewLine & "SystemID EDDB: " & CStr(SID_SystemId) & vbNewLine & "# REF_Stations: " & CStr(UBound(Ar_REF_Stations)))
        End Try

        ' The flag is raised even when the Catch ran, so a waiting caller cannot tell success from
        ' failure by this flag alone.
        PP_EDDB_REF_Stations_BlockReady(BlockIndex) = True
    End Sub
End Module
