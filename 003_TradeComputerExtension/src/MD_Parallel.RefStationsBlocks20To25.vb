' Converts the parsed station records in Ar_REF_Stationdata into rows of the table
' Ar_REF_Stations, one fixed block (20 to 25) per sub, so that several blocks can run on separate
' threads at the same time. Each block reads a slice of BR source rows, and the block whose number
' equals UsedCPUCores also takes every row up to the end of the source array. All blocks share the
' counters ProcTicks and AzProcessed, which they change only through Interlocked, and each one
' stops early when EDDB_Breaker is set. Each sub reports that it has finished through its own slot
' in PP_EDDB_REF_Stations_BlockReady.
Partial Module MD_Parallel
#Region "Parallel EDDB REF_Stations"
    ''' <summary>
    ''' Moduleform für Multicore Verarbeitung
    ''' </summary>

#Region "EDDB Block"

#Region "EDDB REF_Stations Block 20-25"
    ''' <summary>
    ''' Reads id, system_id, updated_at and name from every source row in block 20's slice. It
    ''' stores them in the output row whose index is the station id, not the source index, so a
    ''' station id above the first upper bound of Ar_REF_Stations raises an exception that ends the
    ''' whole block.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block20()
        Dim block As Integer = 20
        ' Cleared first. It turns True only at the end of the sub, after the loop ends, an error
        ' is logged or a stop request.
        PP_EDDB_REF_Stations_BlockReady(block) = False
        ' started and ENDED time a single row, and their difference in ticks is what goes into the
        ' shared ProcTicks total.
        Dim started As Date
        Dim ENDED As Date
        ' i_out, decSystemID, decUpdated_At and strName live across the whole loop, so each
        ' GetSystem call gets the value read from the previous row as its second argument. On the
        ' first row that value is 0 or an empty string.
        Dim i_out As Integer = 0
        Dim props_id As String = "id"
        Dim props_system_id As String = "system_id"
        Dim decSystemID As Decimal = 0
        Dim props_updated_at As String = "updated_at"
        Dim decUpdated_At As Decimal = 0
        Dim props_name As String = "name"
        Dim strName As String = ""
        Dim loopTo As Integer
        ' Only the block numbered UsedCPUCores runs to the true end of the source, which picks up
        ' the remainder when the row count is not a multiple of BR. For example, with UsedCPUCores
        ' = 20, BR = 1000 and UBound 19456, block 20 reads rows 19000 to 19456.
        If (UsedCPUCores = block) Then
            loopTo = UBound(Ar_REF_Stationdata)
        Else
            loopTo = BR * block - 1
        End If
        Try
            ' The slice starts at BR * (block - 1). For example, with BR = 1000 block 20 reads
            ' rows 19000 to 19999, unless it is the last block.
            For intOut = BR * (block - 1) To loopTo
                started = Now
                ' The station id becomes the output row index. Rows from different blocks
                ' therefore land in separate output rows only while their ids differ, and a
                ' repeated id overwrites the earlier row.
                i_out = GetSystem(props_id, i_out, Ar_REF_Stationdata(intOut), "")
                decSystemID = TryCDec(GetSystem(props_system_id, decSystemID, Ar_REF_Stationdata(intOut), ""), CDec(0))
                decUpdated_At = GetSystem(props_updated_at, decUpdated_At, Ar_REF_Stationdata(intOut), "")
                strName = GetSystem(props_name, strName, Ar_REF_Stationdata(intOut), "")
                ' Turns the Unix time into a whole day number counted from the OLE Automation base
                ' date and drops the time of day.
                Dim date_updated_at As Integer = CInt(Fix(UnixToDateTime(decUpdated_At).ToOADate))
                ' Column layout of an output row: 1 system id, 2 index of the source row, 3 day
                ' number of updated_at, 4 name, 5 the station id again.
                Ar_REF_Stations(i_out, 1) = decSystemID
                Ar_REF_Stations(i_out, 2) = intOut
                Ar_REF_Stations(i_out, 3) = date_updated_at
                Ar_REF_Stations(i_out, 4) = strName
                Ar_REF_Stations(i_out, 5) = i_out
                ENDED = Now
                ' Interlocked keeps the shared tick total and row count correct while other blocks
                ' update them from their own threads. AzProcessed rises by one for each stored
                ' row, so it counts finished rows across all running blocks.
                Threading.Interlocked.Add(ProcTicks, ENDED.Subtract(started).Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' The stop flag is checked only after a row is fully stored, so the current row
                ' always completes.
                If EDDB_Breaker = True Then
                    Exit For
                End If
            Next
        Catch ex As Exception
            ' i_out and decSystemID still hold the last values assigned to them. If GetSystem
            ' throws while reading a row, they describe the previous row, not the one that failed.
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & block & vbNewLine &
                           "StationID EDDB: " & i_out & vbNewLine &
                           "SystemID EDDB: " & decSystemID & vbNewLine &
                           "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        ' A True flag does not show that every row of the slice was stored, because after an
        ' exception the rows behind the failing one are skipped.
        PP_EDDB_REF_Stations_BlockReady(block) = True
    End Sub
    ''' <summary>
    ''' Block 21 repeats block 20 step for step. Only the block number differs, and with it the
    ''' slice and the ready slot.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block21()
        Dim block As Integer = 21
        ' Cleared first. It turns True only at the end of the sub.
        PP_EDDB_REF_Stations_BlockReady(block) = False
        Dim started As Date
        Dim ENDED As Date
        Dim i_out As Integer = 0
        Dim props_id As String = "id"
        Dim props_system_id As String = "system_id"
        Dim decSystemID As Decimal = 0
        Dim props_updated_at As String = "updated_at"
        Dim decUpdated_At As Decimal = 0
        Dim props_name As String = "name"
        Dim strName As String = ""
        Dim loopTo As Integer
        If (UsedCPUCores = block) Then
            loopTo = UBound(Ar_REF_Stationdata)
        Else
            loopTo = BR * block - 1
        End If
        Try
            ' With BR = 1000 and more than 21 cores, block 21 reads rows 20000 to 20999, directly
            ' after block 20's last row, so neighbouring blocks never read the same source row.
            For intOut = BR * (block - 1) To loopTo
                started = Now
                i_out = GetSystem(props_id, i_out, Ar_REF_Stationdata(intOut), "")
                decSystemID = TryCDec(GetSystem(props_system_id, decSystemID, Ar_REF_Stationdata(intOut), ""), CDec(0))
                decUpdated_At = GetSystem(props_updated_at, decUpdated_At, Ar_REF_Stationdata(intOut), "")
                strName = GetSystem(props_name, strName, Ar_REF_Stationdata(intOut), "")
                Dim date_updated_at As Integer = CInt(Fix(UnixToDateTime(decUpdated_At).ToOADate))
                ' Each column is written separately, so a reader that looks at the table before
                ' this block's ready flag is set may find a row with only some columns filled.
                Ar_REF_Stations(i_out, 1) = decSystemID
                Ar_REF_Stations(i_out, 2) = intOut
                Ar_REF_Stations(i_out, 3) = date_updated_at
                Ar_REF_Stations(i_out, 4) = strName
                Ar_REF_Stations(i_out, 5) = i_out
                ENDED = Now
                Threading.Interlocked.Add(ProcTicks, ENDED.Subtract(started).Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' Checked after the row is stored.
                If EDDB_Breaker = True Then
                    Exit For
                End If
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & block & vbNewLine &
                           "StationID EDDB: " & i_out & vbNewLine &
                           "SystemID EDDB: " & decSystemID & vbNewLine &
                           "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        PP_EDDB_REF_Stations_BlockReady(block) = True
    End Sub
    ''' <summary>
    ''' Block 22 covers source rows BR * 21 to BR * 22 - 1, or runs to the end of the source when
    ''' UsedCPUCores is 22.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block22()
        Dim block As Integer = 22
        ' Cleared first. It turns True only at the end of the sub.
        PP_EDDB_REF_Stations_BlockReady(block) = False
        Dim started As Date
        Dim ENDED As Date
        Dim i_out As Integer = 0
        Dim props_id As String = "id"
        Dim props_system_id As String = "system_id"
        Dim decSystemID As Decimal = 0
        Dim props_updated_at As String = "updated_at"
        Dim decUpdated_At As Decimal = 0
        Dim props_name As String = "name"
        Dim strName As String = ""
        Dim loopTo As Integer
        If (UsedCPUCores = block) Then
            loopTo = UBound(Ar_REF_Stationdata)
        Else
            loopTo = BR * block - 1
        End If
        Try
            For intOut = BR * (block - 1) To loopTo
                started = Now
                i_out = GetSystem(props_id, i_out, Ar_REF_Stationdata(intOut), "")
                decSystemID = TryCDec(GetSystem(props_system_id, decSystemID, Ar_REF_Stationdata(intOut), ""), CDec(0))
                decUpdated_At = GetSystem(props_updated_at, decUpdated_At, Ar_REF_Stationdata(intOut), "")
                strName = GetSystem(props_name, strName, Ar_REF_Stationdata(intOut), "")
                ' Fix truncates toward zero before CInt, so CInt never rounds a late time of day
                ' up into the next day. For example, 45000.75 stays 45000 instead of becoming
                ' 45001.
                Dim date_updated_at As Integer = CInt(Fix(UnixToDateTime(decUpdated_At).ToOADate))
                Ar_REF_Stations(i_out, 1) = decSystemID
                Ar_REF_Stations(i_out, 2) = intOut
                Ar_REF_Stations(i_out, 3) = date_updated_at
                Ar_REF_Stations(i_out, 4) = strName
                Ar_REF_Stations(i_out, 5) = i_out
                ENDED = Now
                Threading.Interlocked.Add(ProcTicks, ENDED.Subtract(started).Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' Checked after the row is stored.
                If EDDB_Breaker = True Then
                    Exit For
                End If
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & block & vbNewLine &
                           "StationID EDDB: " & i_out & vbNewLine &
                           "SystemID EDDB: " & decSystemID & vbNewLine &
                           "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        PP_EDDB_REF_Stations_BlockReady(block) = True
    End Sub
    ''' <summary>
    ''' Block 23 covers source rows BR * 22 to BR * 23 - 1 unless it is the last block.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block23()
        Dim block As Integer = 23
        ' Cleared first. It turns True only at the end of the sub.
        PP_EDDB_REF_Stations_BlockReady(block) = False
        Dim started As Date
        Dim ENDED As Date
        Dim i_out As Integer = 0
        Dim props_id As String = "id"
        Dim props_system_id As String = "system_id"
        Dim decSystemID As Decimal = 0
        Dim props_updated_at As String = "updated_at"
        Dim decUpdated_At As Decimal = 0
        Dim props_name As String = "name"
        Dim strName As String = ""
        Dim loopTo As Integer
        If (UsedCPUCores = block) Then
            loopTo = UBound(Ar_REF_Stationdata)
        Else
            loopTo = BR * block - 1
        End If
        Try
            For intOut = BR * (block - 1) To loopTo
                started = Now
                i_out = GetSystem(props_id, i_out, Ar_REF_Stationdata(intOut), "")
                decSystemID = TryCDec(GetSystem(props_system_id, decSystemID, Ar_REF_Stationdata(intOut), ""), CDec(0))
                decUpdated_At = GetSystem(props_updated_at, decUpdated_At, Ar_REF_Stationdata(intOut), "")
                strName = GetSystem(props_name, strName, Ar_REF_Stationdata(intOut), "")
                Dim date_updated_at As Integer = CInt(Fix(UnixToDateTime(decUpdated_At).ToOADate))
                Ar_REF_Stations(i_out, 1) = decSystemID
                Ar_REF_Stations(i_out, 2) = intOut
                Ar_REF_Stations(i_out, 3) = date_updated_at
                Ar_REF_Stations(i_out, 4) = strName
                Ar_REF_Stations(i_out, 5) = i_out
                ENDED = Now
                Threading.Interlocked.Add(ProcTicks, ENDED.Subtract(started).Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' Checked after the row is stored.
                If EDDB_Breaker = True Then
                    Exit For
                End If
            Next
        Catch ex As Exception
            ' UBound without a dimension argument gives the upper bound of the first dimension,
            ' which is the highest station id the table can hold.
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & block & vbNewLine &
                           "StationID EDDB: " & i_out & vbNewLine &
                           "SystemID EDDB: " & decSystemID & vbNewLine &
                           "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        PP_EDDB_REF_Stations_BlockReady(block) = True
    End Sub
    ''' <summary>
    ''' Block 24 covers source rows BR * 23 to BR * 24 - 1 unless it is the last block.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block24()
        Dim block As Integer = 24
        ' Cleared first. It turns True only at the end of the sub.
        PP_EDDB_REF_Stations_BlockReady(block) = False
        Dim started As Date
        Dim ENDED As Date
        Dim i_out As Integer = 0
        Dim props_id As String = "id"
        Dim props_system_id As String = "system_id"
        Dim decSystemID As Decimal = 0
        Dim props_updated_at As String = "updated_at"
        Dim decUpdated_At As Decimal = 0
        Dim props_name As String = "name"
        Dim strName As String = ""
        Dim loopTo As Integer
        If (UsedCPUCores = block) Then
            loopTo = UBound(Ar_REF_Stationdata)
        Else
            loopTo = BR * block - 1
        End If
        Try
            For intOut = BR * (block - 1) To loopTo
                started = Now
                i_out = GetSystem(props_id, i_out, Ar_REF_Stationdata(intOut), "")
                decSystemID = TryCDec(GetSystem(props_system_id, decSystemID, Ar_REF_Stationdata(intOut), ""), CDec(0))
                decUpdated_At = GetSystem(props_updated_at, decUpdated_At, Ar_REF_Stationdata(intOut), "")
                strName = GetSystem(props_name, strName, Ar_REF_Stationdata(intOut), "")
                Dim date_updated_at As Integer = CInt(Fix(UnixToDateTime(decUpdated_At).ToOADate))
                Ar_REF_Stations(i_out, 1) = decSystemID
                Ar_REF_Stations(i_out, 2) = intOut
                Ar_REF_Stations(i_out, 3) = date_updated_at
                Ar_REF_Stations(i_out, 4) = strName
                ' Column 5 repeats the station id that already serves as the row index, so the row
                ' carries its own id among its values.
                Ar_REF_Stations(i_out, 5) = i_out
                ENDED = Now
                Threading.Interlocked.Add(ProcTicks, ENDED.Subtract(started).Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' Checked after the row is stored.
                If EDDB_Breaker = True Then
                    ' Exit For leaves the slice at once and skips the remaining rows. The sub
                    ' still sets its ready flag afterwards, so a stopped block and a finished
                    ' block look the same in PP_EDDB_REF_Stations_BlockReady.
                    Exit For
                End If
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & block & vbNewLine &
                           "StationID EDDB: " & i_out & vbNewLine &
                           "SystemID EDDB: " & decSystemID & vbNewLine &
                           "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        PP_EDDB_REF_Stations_BlockReady(block) = True
    End Sub

    ''' <summary>
    ''' Block 25 covers source rows BR * 24 to BR * 25 - 1, or runs to the end of the source when
    ''' UsedCPUCores is 25.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block25()
        Dim block As Integer = 25
        ' Cleared first. It turns True only at the end of the sub.
        PP_EDDB_REF_Stations_BlockReady(block) = False
        Dim started As Date
        Dim ENDED As Date
        Dim i_out As Integer = 0
        Dim props_id As String = "id"
        Dim props_system_id As String = "system_id"
        Dim decSystemID As Decimal = 0
        Dim props_updated_at As String = "updated_at"
        Dim decUpdated_At As Decimal = 0
        Dim props_name As String = "name"
        Dim strName As String = ""
        Dim loopTo As Integer
        ' For example, with UsedCPUCores = 25, BR = 800 and UBound 19999, this block runs from
        ' 19200 to 19999.
        If (UsedCPUCores = block) Then
            loopTo = UBound(Ar_REF_Stationdata)
        Else
            loopTo = BR * block - 1
        End If
        Try
            For intOut = BR * (block - 1) To loopTo
                started = Now
                i_out = GetSystem(props_id, i_out, Ar_REF_Stationdata(intOut), "")
                decSystemID = TryCDec(GetSystem(props_system_id, decSystemID, Ar_REF_Stationdata(intOut), ""), CDec(0))
                decUpdated_At = GetSystem(props_updated_at, decUpdated_At, Ar_REF_Stationdata(intOut), "")
                strName = GetSystem(props_name, strName, Ar_REF_Stationdata(intOut), "")
                Dim date_updated_at As Integer = CInt(Fix(UnixToDateTime(decUpdated_At).ToOADate))
                Ar_REF_Stations(i_out, 1) = decSystemID
                Ar_REF_Stations(i_out, 2) = intOut
                Ar_REF_Stations(i_out, 3) = date_updated_at
                Ar_REF_Stations(i_out, 4) = strName
                Ar_REF_Stations(i_out, 5) = i_out
                ENDED = Now
                Threading.Interlocked.Add(ProcTicks, ENDED.Subtract(started).Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' Checked after the row is stored.
                If EDDB_Breaker = True Then
                    Exit For
                End If
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & block & vbNewLine &
                           "StationID EDDB: " & i_out & vbNewLine &
                           "SystemID EDDB: " & decSystemID & vbNewLine &
                           "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        ' Set even after an exception or a stop request, so a caller that waits on this slot is
        ' always released once the sub returns.
        PP_EDDB_REF_Stations_BlockReady(block) = True
    End Sub

#End Region

#End Region

#End Region

End Module
