Partial Module MD_Parallel


    ''' <summary>
    ''' Imports one slice of the station rows. Blocks 3 to 7 are line-for-line the same except for
    ''' ProcID, so any change made here must be repeated in each of them.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block2()
        Dim ProcID = 2
        ' The flag is cleared first so it reads False for the whole run. It turns True only at the
        ' last line of the sub.
        PP_EDDB_REF_Stations_BlockReady(ProcID) = False
        Dim Time1 As Date
        Dim Time2 As Date

        '### EDDB REF_Stations IMPORT
        '#ADDON 1.9.0
        Dim S_id, S_system_id, S_name As String
        Dim S_updated_at As String
        Dim S_id_eddb As Integer = 0
        Dim S_system_id_eddb As Decimal = 0
        Dim S_updated_at_eddb As Decimal = 0
        Dim S_name_eddb As String = ""
        Dim DateA1 As Integer
        S_id = "id"
        S_system_id = "system_id"
        S_updated_at = "updated_at"
        S_name = "name"

        ' The slice bounds are row indexes into Ar_REF_Stationdata. With BR = 1000 and ProcID 2,
        ' rows 1000 through 1999 are read.
        Dim MaxItem As Integer
        ' The block whose ProcID equals UsedCPUCores also takes the rows left over past BR *
        ' ProcID, up to the last element.
        If UsedCPUCores = ProcID Then
            MaxItem = UBound(Ar_REF_Stationdata)
        Else
            MaxItem = BR * ProcID - 1
        End If

        Try
            ' The slice ends one row before BR * ProcID, the first row of block ProcID + 1.
            For i = BR * (ProcID - 1) To MaxItem
                'KPI Start datetime
                Time1 = Now

                'GET EDDB DATA
                '#ADDON 1.9.0
                S_id_eddb = GetSystem(S_id, S_id_eddb, Ar_REF_Stationdata(i), "")
                S_system_id_eddb = TryCDec(GetSystem(S_system_id, S_system_id_eddb, Ar_REF_Stationdata(i), ""), 0)
                S_updated_at_eddb = GetSystem(S_updated_at, S_updated_at_eddb, Ar_REF_Stationdata(i), "")
                S_name_eddb = GetSystem(S_name, S_name_eddb, Ar_REF_Stationdata(i), "")

                'CONVERT EDDB DATA TO VELRELIN DATA
                DateA1 = CInt(Fix(UnixToDateTime(CStr(S_updated_at_eddb)).ToOADate))

                'QUE AND PRESET DATA
                '#ADDON 1.9.0
                Ar_REF_Stations(S_id_eddb, 1) = S_system_id_eddb
                ' The table is indexed by station id, not by row. Column 2 keeps the source row,
                ' and a later row with the same id overwrites the earlier one, whichever block
                ' reads it.
                Ar_REF_Stations(S_id_eddb, 2) = i
                ' DateA1 is a whole OLE Automation day number. ToOADate counts days from its fixed
                ' epoch and Fix drops the time-of-day fraction, so 25569.75 is stored as 25569.
                Ar_REF_Stations(S_id_eddb, 3) = DateA1
                Ar_REF_Stations(S_id_eddb, 4) = S_name_eddb
                ' Column 5 repeats the id that is already the first index.
                Ar_REF_Stations(S_id_eddb, 5) = S_id_eddb 'id

                'KPI End datetime and calculate processing ticks
                Time2 = Now
                ' Ticks are 100-nanosecond units, so a row taking 2 ms adds 20,000.
                Threading.Interlocked.Add(ProcTicks, Time2.Subtract(Time1).Ticks)
                Threading.Interlocked.Increment(AzProcessed)

                'BREAKER
                If EDDB_Breaker Then Exit For
            Next

        Catch ex As Exception
            ' Any exception ends this block's loop, and rows after the failing one are not
            ' imported. The ids in the message are the ones last assigned, so they still belong to
            ' the previous row if reading the current row failed.
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & ProcID & vbNewLine & "StationID EDDB: " & S_id_eddb & vbNewLine & "SystemID EDDB: " & S_system_id_eddb & vbNewLine & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        ' This line is also reached after a logged exception, so True means the block finished or
        ' stopped on an error or on EDDB_Breaker.
        PP_EDDB_REF_Stations_BlockReady(ProcID) = True
    End Sub

    ''' <summary>
    ''' Same steps as Block2 with ProcID 3. It reads from row BR * 2 to BR * 3 - 1, or to the last
    ''' element when UsedCPUCores is 3.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block3()
        Dim ProcID = 3
        PP_EDDB_REF_Stations_BlockReady(ProcID) = False
        Dim Time1 As Date
        Dim Time2 As Date

        '### EDDB REF_Stations IMPORT
        '#ADDON 1.9.0
        Dim S_id, S_system_id, S_name As String
        Dim S_updated_at As String
        Dim S_id_eddb As Integer = 0
        Dim S_system_id_eddb As Decimal = 0
        Dim S_updated_at_eddb As Decimal = 0
        Dim S_name_eddb As String = ""
        Dim DateA1 As Integer
        S_id = "id"
        S_system_id = "system_id"
        S_updated_at = "updated_at"
        S_name = "name"

        Dim MaxItem As Integer
        If UsedCPUCores = ProcID Then
            MaxItem = UBound(Ar_REF_Stationdata)
        Else
            MaxItem = BR * ProcID - 1
        End If

        Try
            For i = BR * (ProcID - 1) To MaxItem
                'KPI Start datetime
                Time1 = Now

                'GET EDDB DATA
                '#ADDON 1.9.0
                S_id_eddb = GetSystem(S_id, S_id_eddb, Ar_REF_Stationdata(i), "")
                S_system_id_eddb = TryCDec(GetSystem(S_system_id, S_system_id_eddb, Ar_REF_Stationdata(i), ""), 0)
                S_updated_at_eddb = GetSystem(S_updated_at, S_updated_at_eddb, Ar_REF_Stationdata(i), "")
                S_name_eddb = GetSystem(S_name, S_name_eddb, Ar_REF_Stationdata(i), "")

                'CONVERT EDDB DATA TO VELRELIN DATA
                DateA1 = CInt(Fix(UnixToDateTime(CStr(S_updated_at_eddb)).ToOADate))

                'QUE AND PRESET DATA
                '#ADDON 1.9.0
                Ar_REF_Stations(S_id_eddb, 1) = S_system_id_eddb
                Ar_REF_Stations(S_id_eddb, 2) = i
                Ar_REF_Stations(S_id_eddb, 3) = DateA1
                Ar_REF_Stations(S_id_eddb, 4) = S_name_eddb
                Ar_REF_Stations(S_id_eddb, 5) = S_id_eddb 'id

                'KPI End datetime and calculate processing ticks
                Time2 = Now
                Threading.Interlocked.Add(ProcTicks, Time2.Subtract(Time1).Ticks)
                Threading.Interlocked.Increment(AzProcessed)

                'BREAKER
                If EDDB_Breaker Then Exit For
            Next

        Catch ex As Exception
            ' An exception here stops only this block; the other blocks keep running on their own
            ' slices.
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & ProcID & vbNewLine & "StationID EDDB: " & S_id_eddb & vbNewLine & "SystemID EDDB: " & S_system_id_eddb & vbNewLine & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        ' True after completion or a logged error, never after the breaker exit.
        PP_EDDB_REF_Stations_BlockReady(ProcID) = True
    End Sub

    ''' <summary>
    ''' Same steps as Block2 with ProcID 4. It reads from row BR * 3 to BR * 4 - 1, or to the last
    ''' element when UsedCPUCores is 4.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block4()
        Dim ProcID = 4
        PP_EDDB_REF_Stations_BlockReady(ProcID) = False
        Dim Time1 As Date
        Dim Time2 As Date

        '### EDDB REF_Stations IMPORT
        '#ADDON 1.9.0
        Dim S_id, S_system_id, S_name As String
        Dim S_updated_at As String
        Dim S_id_eddb As Integer = 0
        Dim S_system_id_eddb As Decimal = 0
        Dim S_updated_at_eddb As Decimal = 0
        Dim S_name_eddb As String = ""
        Dim DateA1 As Integer
        S_id = "id"
        S_system_id = "system_id"
        S_updated_at = "updated_at"
        S_name = "name"

        Dim MaxItem As Integer
        If UsedCPUCores = ProcID Then
            MaxItem = UBound(Ar_REF_Stationdata)
        Else
            MaxItem = BR * ProcID - 1
        End If

        Try
            For i = BR * (ProcID - 1) To MaxItem
                'KPI Start datetime
                Time1 = Now

                'GET EDDB DATA
                '#ADDON 1.9.0
                S_id_eddb = GetSystem(S_id, S_id_eddb, Ar_REF_Stationdata(i), "")
                S_system_id_eddb = TryCDec(GetSystem(S_system_id, S_system_id_eddb, Ar_REF_Stationdata(i), ""), 0)
                S_updated_at_eddb = GetSystem(S_updated_at, S_updated_at_eddb, Ar_REF_Stationdata(i), "")
                S_name_eddb = GetSystem(S_name, S_name_eddb, Ar_REF_Stationdata(i), "")

                'CONVERT EDDB DATA TO VELRELIN DATA
                DateA1 = CInt(Fix(UnixToDateTime(CStr(S_updated_at_eddb)).ToOADate))

                'QUE AND PRESET DATA
                '#ADDON 1.9.0
                Ar_REF_Stations(S_id_eddb, 1) = S_system_id_eddb
                Ar_REF_Stations(S_id_eddb, 2) = i
                Ar_REF_Stations(S_id_eddb, 3) = DateA1
                Ar_REF_Stations(S_id_eddb, 4) = S_name_eddb
                Ar_REF_Stations(S_id_eddb, 5) = S_id_eddb 'id

                'KPI End datetime and calculate processing ticks
                Time2 = Now
                Threading.Interlocked.Add(ProcTicks, Time2.Subtract(Time1).Ticks)
                Threading.Interlocked.Increment(AzProcessed)

                'BREAKER
                If EDDB_Breaker Then Exit For
            Next

        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & ProcID & vbNewLine & "StationID EDDB: " & S_id_eddb & vbNewLine & "SystemID EDDB: " & S_system_id_eddb & vbNewLine & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        PP_EDDB_REF_Stations_BlockReady(ProcID) = True
    End Sub

    ''' <summary>
    ''' Same steps as Block2 with ProcID 5. It reads from row BR * 4 to BR * 5 - 1, or to the last
    ''' element when UsedCPUCores is 5.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block5()
        Dim ProcID = 5
        PP_EDDB_REF_Stations_BlockReady(ProcID) = False
        Dim Time1 As Date
        Dim Time2 As Date

        '### EDDB REF_Stations IMPORT
        '#ADDON 1.9.0
        Dim S_id, S_system_id, S_name As String
        Dim S_updated_at As String
        Dim S_id_eddb As Integer = 0
        Dim S_system_id_eddb As Decimal = 0
        Dim S_updated_at_eddb As Decimal = 0
        Dim S_name_eddb As String = ""
        Dim DateA1 As Integer
        S_id = "id"
        S_system_id = "system_id"
        S_updated_at = "updated_at"
        S_name = "name"

        Dim MaxItem As Integer
        If UsedCPUCores = ProcID Then
            MaxItem = UBound(Ar_REF_Stationdata)
        Else
            MaxItem = BR * ProcID - 1
        End If

        Try
            For i = BR * (ProcID - 1) To MaxItem
                'KPI Start datetime
                Time1 = Now

                'GET EDDB DATA
                '#ADDON 1.9.0
                S_id_eddb = GetSystem(S_id, S_id_eddb, Ar_REF_Stationdata(i), "")
                S_system_id_eddb = TryCDec(GetSystem(S_system_id, S_system_id_eddb, Ar_REF_Stationdata(i), ""), 0)
                S_updated_at_eddb = GetSystem(S_updated_at, S_updated_at_eddb, Ar_REF_Stationdata(i), "")
                S_name_eddb = GetSystem(S_name, S_name_eddb, Ar_REF_Stationdata(i), "")

                'CONVERT EDDB DATA TO VELRELIN DATA
                DateA1 = CInt(Fix(UnixToDateTime(CStr(S_updated_at_eddb)).ToOADate))

                'QUE AND PRESET DATA
                '#ADDON 1.9.0
                Ar_REF_Stations(S_id_eddb, 1) = S_system_id_eddb
                Ar_REF_Stations(S_id_eddb, 2) = i
                Ar_REF_Stations(S_id_eddb, 3) = DateA1
                Ar_REF_Stations(S_id_eddb, 4) = S_name_eddb
                Ar_REF_Stations(S_id_eddb, 5) = S_id_eddb 'id

                'KPI End datetime and calculate processing ticks
                Time2 = Now
                Threading.Interlocked.Add(ProcTicks, Time2.Subtract(Time1).Ticks)
                Threading.Interlocked.Increment(AzProcessed)

                'BREAKER
                If EDDB_Breaker Then Exit For
            Next

        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & ProcID & vbNewLine & "StationID EDDB: " & S_id_eddb & vbNewLine & "SystemID EDDB: " & S_system_id_eddb & vbNewLine & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        PP_EDDB_REF_Stations_BlockReady(ProcID) = True
    End Sub

    ''' <summary>
    ''' Same steps as Block2 with ProcID 6. It reads from row BR * 5 to BR * 6 - 1, or to the last
    ''' element when UsedCPUCores is 6.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block6()
        Dim ProcID = 6
        PP_EDDB_REF_Stations_BlockReady(ProcID) = False
        Dim Time1 As Date
        Dim Time2 As Date

        '### EDDB REF_Stations IMPORT
        '#ADDON 1.9.0
        Dim S_id, S_system_id, S_name As String
        Dim S_updated_at As String
        Dim S_id_eddb As Integer = 0
        Dim S_system_id_eddb As Decimal = 0
        Dim S_updated_at_eddb As Decimal = 0
        Dim S_name_eddb As String = ""
        Dim DateA1 As Integer
        S_id = "id"
        S_system_id = "system_id"
        S_updated_at = "updated_at"
        S_name = "name"

        Dim MaxItem As Integer
        If UsedCPUCores = ProcID Then
            MaxItem = UBound(Ar_REF_Stationdata)
        Else
            MaxItem = BR * ProcID - 1
        End If

        Try
            For i = BR * (ProcID - 1) To MaxItem
                'KPI Start datetime
                Time1 = Now

                'GET EDDB DATA
                '#ADDON 1.9.0
                S_id_eddb = GetSystem(S_id, S_id_eddb, Ar_REF_Stationdata(i), "")
                S_system_id_eddb = TryCDec(GetSystem(S_system_id, S_system_id_eddb, Ar_REF_Stationdata(i), ""), 0)
                S_updated_at_eddb = GetSystem(S_updated_at, S_updated_at_eddb, Ar_REF_Stationdata(i), "")
                S_name_eddb = GetSystem(S_name, S_name_eddb, Ar_REF_Stationdata(i), "")

                'CONVERT EDDB DATA TO VELRELIN DATA
                DateA1 = CInt(Fix(UnixToDateTime(CStr(S_updated_at_eddb)).ToOADate))

                'QUE AND PRESET DATA
                '#ADDON 1.9.0
                Ar_REF_Stations(S_id_eddb, 1) = S_system_id_eddb
                Ar_REF_Stations(S_id_eddb, 2) = i
                Ar_REF_Stations(S_id_eddb, 3) = DateA1
                Ar_REF_Stations(S_id_eddb, 4) = S_name_eddb
                Ar_REF_Stations(S_id_eddb, 5) = S_id_eddb 'id

                'KPI End datetime and calculate processing ticks
                Time2 = Now
                Threading.Interlocked.Add(ProcTicks, Time2.Subtract(Time1).Ticks)
                Threading.Interlocked.Increment(AzProcessed)

                'BREAKER
                If EDDB_Breaker Then Exit For
            Next

        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & ProcID & vbNewLine & "StationID EDDB: " & S_id_eddb & vbNewLine & "SystemID EDDB: " & S_system_id_eddb & vbNewLine & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        PP_EDDB_REF_Stations_BlockReady(ProcID) = True
    End Sub

    ''' <summary>
    ''' Same steps as Block2 with ProcID 7. It reads from row BR * 6 to BR * 7 - 1, or to the last
    ''' element when UsedCPUCores is 7.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block7()
        Dim ProcID = 7
        PP_EDDB_REF_Stations_BlockReady(ProcID) = False
        Dim Time1 As Date
        Dim Time2 As Date

        '### EDDB REF_Stations IMPORT
        '#ADDON 1.9.0
        Dim S_id, S_system_id, S_name As String
        Dim S_updated_at As String
        Dim S_id_eddb As Integer = 0
        Dim S_system_id_eddb As Decimal = 0
        Dim S_updated_at_eddb As Decimal = 0
        Dim S_name_eddb As String = ""
        Dim DateA1 As Integer
        S_id = "id"
        S_system_id = "system_id"
        S_updated_at = "updated_at"
        S_name = "name"

        Dim MaxItem As Integer
        If UsedCPUCores = ProcID Then
            MaxItem = UBound(Ar_REF_Stationdata)
        Else
            MaxItem = BR * ProcID - 1
        End If

        Try
            For i = BR * (ProcID - 1) To MaxItem
                'KPI Start datetime
                Time1 = Now

                'GET EDDB DATA
                '#ADDON 1.9.0
                S_id_eddb = GetSystem(S_id, S_id_eddb, Ar_REF_Stationdata(i), "")
                S_system_id_eddb = TryCDec(GetSystem(S_system_id, S_system_id_eddb, Ar_REF_Stationdata(i), ""), 0)
                S_updated_at_eddb = GetSystem(S_updated_at, S_updated_at_eddb, Ar_REF_Stationdata(i), "")
                S_name_eddb = GetSystem(S_name, S_name_eddb, Ar_REF_Stationdata(i), "")

                'CONVERT EDDB DATA TO VELRELIN DATA
                DateA1 = CInt(Fix(UnixToDateTime(CStr(S_updated_at_eddb)).ToOADate))

                'QUE AND PRESET DATA
                '#ADDON 1.9.0
                Ar_REF_Stations(S_id_eddb, 1) = S_system_id_eddb
                Ar_REF_Stations(S_id_eddb, 2) = i
                Ar_REF_Stations(S_id_eddb, 3) = DateA1
                Ar_REF_Stations(S_id_eddb, 4) = S_name_eddb
                Ar_REF_Stations(S_id_eddb, 5) = S_id_eddb 'id

                'KPI End datetime and calculate processing ticks
                Time2 = Now
                Threading.Interlocked.Add(ProcTicks, Time2.Subtract(Time1).Ticks)
                Threading.Interlocked.Increment(AzProcessed)

                'BREAKER
                If EDDB_Breaker Then Exit For
            Next

        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & ProcID & vbNewLine & "StationID EDDB: " & S_id_eddb & vbNewLine & "SystemID EDDB: " & S_system_id_eddb & vbNewLine & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        PP_EDDB_REF_Stations_BlockReady(ProcID) = True
    End Sub

End Module
