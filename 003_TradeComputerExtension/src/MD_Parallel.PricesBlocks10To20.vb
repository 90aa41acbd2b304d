' Eleven routines, one per worker slot 10 to 20, differ only in CoreIndex, and each walks one
' contiguous slice of PriceStr. An entry's third colon field is read as an OLE Automation date,
' shifted by 1286 years, and split into a whole day number and an HH:mm:ss time. Those two values
' go, with the second field, into the matching Ar_DBRegMarkets row when that day is newer or
' RenewData is set. BR, AzArr, UsedCPUCores and PriceStr must be set before a block starts. The
' blocks share EDDB_Breaker, ProcTicks and AzProcessed, and each reports completion in its own
' PP_Prices_BlockReady slot.
Imports System.Data.SQLite 'requires installation of System_Data_SQLite.DLL
Imports System.Net.Mail
Imports System.Data.OleDb
Imports System.Reflection
Imports System.Drawing
Imports System.Management
Partial Module MD_Parallel

#Region "Parallel Processing"


    ''' <summary>
    ''' Handles slot 10, which covers rows BR*9+1 through BR*10, or through AzArr when slot 10 is
    ''' the last used core. Every block writes only rows inside its own slice, so blocks running at
    ''' once never write the same Ar_DBRegMarkets row.
    ''' </summary>
    Public Sub C32_Prices_Block10()

        Dim CoreIndex As Integer = 10
        ' Cleared first so the slot reads as busy for the whole run; both exit paths below set it
        ' back to True.
        PP_Prices_BlockReady(CoreIndex) = False
        Dim CT1 As DateTime
        Dim CT2 As DateTime
        Dim i As Integer


        ' The highest used slot takes the remainder. Example: with AzArr = 1050, BR = 100 and
        ' UsedCPUCores = 10, slot 10 gets rows 901 to 1050; with UsedCPUCores = 11, slot 10 stops
        ' at 1000 and slot 11 takes 1001 to 1050.
        If UsedCPUCores = CoreIndex Then
            i = AzArr
        Else
            i = BR * CoreIndex
        End If

        ' PriceStr is read zero-based (n - 1) while Ar_DBRegMarkets is indexed by n itself, so
        ' PriceStr entry 0 belongs to market row 1.
        For n = BR * (CoreIndex - 1) + 1 To i
            CT1 = Now
            Dim AzCapStr As String = PriceStr(n - 1)
            Dim TS As TimeSpan
            ' A Nothing entry leaves its row untouched but is still timed and counted in
            ' AzProcessed below.
            If Not IsNothing(AzCapStr) Then
                ' Each entry needs at least three colon-separated fields: index 1 is stored as is
                ' and index 2 holds the date. A shorter entry raises an index error in the lines
                ' that follow.
                Dim AzCapArr() As String = AzCapStr.Split(":"c)
                ' The third field goes through TryCDec with 0 as its second argument and is then
                ' read as an OLE Automation date, whose whole part counts days and whose fraction
                ' is the time of day.
                Dim AIt As DateTime = DateTime.FromOADate(CDbl(TryCDec(AzCapArr(2), 0)))
                ' All later values come from this shifted date, so the stored day number and the
                ' time text both carry the 1286-year offset rather than the raw field.
                Dim AzItSafe As DateTime = AIt.AddYears(1286)
                ' Truncation keeps only the day part. Example: a shifted OA value of 45000.75
                ' gives LastChecked = 45000, and the leftover 0.75, turned back into a date on the
                ' next line, formats as 18:00:00.
                Dim LastChecked As Integer = CInt(Math.Truncate(AzItSafe.ToOADate))
                Dim LastCheckedTime As String = DateTime.FromOADate(AzItSafe.ToOADate - LastChecked).ToString("HH:mm:ss")
                Dim AzLastChecked As Integer = Ar_DBRegMarkets(n, 10)
                ' Only whole days are compared, so a later time on the same day as the stored
                ' column 10 value leaves the row as it is unless RenewData is True. When the row
                ' is updated, all three columns change together.
                If LastChecked > AzLastChecked Or RenewData = True Then
                    Ar_DBRegMarkets(n, 10) = LastChecked
                    Ar_DBRegMarkets(n, 11) = LastCheckedTime
                    Ar_DBRegMarkets(n, 40) = AzCapArr(1) 'provides EDMC the method of data acquisition
                End If
            End If

            ' Checked after every entry so that a stop request ends the slice early. The ready
            ' flag is still set, so the slot reports finished, but the current entry's time and
            ' count are not added.
            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(CoreIndex) = True
                Exit Sub
            End If
            CT2 = Now
            TS = CT2.Subtract(CT1)
            ' Interlocked is used because all blocks add to the same ProcTicks and AzProcessed
            ' concurrently; a plain addition could lose updates.
            Threading.Interlocked.Add(ProcTicks, TS.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(CoreIndex) = True

    End Sub
    ''' <summary>
    ''' Same steps as Block10 for slot 11, which covers rows BR*10+1 up to BR*11, or up to AzArr
    ''' when UsedCPUCores is 11.
    ''' </summary>
    Public Sub C32_Prices_Block11()

        Dim CoreIndex As Integer = 11
        PP_Prices_BlockReady(CoreIndex) = False
        Dim CT1 As DateTime
        Dim CT2 As DateTime
        Dim i As Integer


        ' When this is the last slot, the bound is AzArr even if that is below BR*11, so a short
        ' final slice is allowed. If AzArr is below BR*10+1, the loop body never runs and the slot
        ' is simply marked ready.
        If UsedCPUCores = CoreIndex Then
            i = AzArr
        Else
            i = BR * CoreIndex
        End If

        For n = BR * (CoreIndex - 1) + 1 To i
            CT1 = Now
            Dim AzCapStr As String = PriceStr(n - 1)
            Dim TS As TimeSpan
            If Not IsNothing(AzCapStr) Then
                Dim AzCapArr() As String = AzCapStr.Split(":"c)
                Dim AIt As DateTime = DateTime.FromOADate(CDbl(TryCDec(AzCapArr(2), 0)))
                Dim AzItSafe As DateTime = AIt.AddYears(1286)
                Dim LastChecked As Integer = CInt(Math.Truncate(AzItSafe.ToOADate))
                Dim LastCheckedTime As String = DateTime.FromOADate(AzItSafe.ToOADate - LastChecked).ToString("HH:mm:ss")
                Dim AzLastChecked As Integer = Ar_DBRegMarkets(n, 10)
                ' With RenewData True, a row is overwritten even when the new day number is
                ' smaller than the stored one.
                If LastChecked > AzLastChecked Or RenewData = True Then
                    Ar_DBRegMarkets(n, 10) = LastChecked
                    Ar_DBRegMarkets(n, 11) = LastCheckedTime
                    Ar_DBRegMarkets(n, 40) = AzCapArr(1) 'provides EDMC the method of data acquisition
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(CoreIndex) = True
                Exit Sub
            End If
            CT2 = Now
            TS = CT2.Subtract(CT1)
            Threading.Interlocked.Add(ProcTicks, TS.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(CoreIndex) = True

    End Sub
    ''' <summary>
    ''' Slot 12, which covers rows BR*11+1 to BR*12, or up to AzArr when UsedCPUCores is 12.
    ''' </summary>
    Public Sub C32_Prices_Block12()

        Dim CoreIndex As Integer = 12
        PP_Prices_BlockReady(CoreIndex) = False
        Dim CT1 As DateTime
        Dim CT2 As DateTime
        Dim i As Integer


        If UsedCPUCores = CoreIndex Then
            i = AzArr
        Else
            i = BR * CoreIndex
        End If

        For n = BR * (CoreIndex - 1) + 1 To i
            CT1 = Now
            ' These blocks only read PriceStr and never write to it, so every block can read the
            ' shared array at the same time.
            Dim AzCapStr As String = PriceStr(n - 1)
            Dim TS As TimeSpan
            If Not IsNothing(AzCapStr) Then
                Dim AzCapArr() As String = AzCapStr.Split(":"c)
                Dim AIt As DateTime = DateTime.FromOADate(CDbl(TryCDec(AzCapArr(2), 0)))
                Dim AzItSafe As DateTime = AIt.AddYears(1286)
                Dim LastChecked As Integer = CInt(Math.Truncate(AzItSafe.ToOADate))
                Dim LastCheckedTime As String = DateTime.FromOADate(AzItSafe.ToOADate - LastChecked).ToString("HH:mm:ss")
                Dim AzLastChecked As Integer = Ar_DBRegMarkets(n, 10)
                If LastChecked > AzLastChecked Or RenewData = True Then
                    Ar_DBRegMarkets(n, 10) = LastChecked
                    Ar_DBRegMarkets(n, 11) = LastCheckedTime
                    Ar_DBRegMarkets(n, 40) = AzCapArr(1) 'provides EDMC the method of data acquisition
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(CoreIndex) = True
                Exit Sub
            End If
            CT2 = Now
            TS = CT2.Subtract(CT1)
            Threading.Interlocked.Add(ProcTicks, TS.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(CoreIndex) = True

    End Sub
    ''' <summary>
    ''' Slot 13, which covers rows BR*12+1 to BR*13, or up to AzArr when UsedCPUCores is 13.
    ''' </summary>
    Public Sub C32_Prices_Block13()

        Dim CoreIndex As Integer = 13
        PP_Prices_BlockReady(CoreIndex) = False
        Dim CT1 As DateTime
        Dim CT2 As DateTime
        Dim i As Integer


        If UsedCPUCores = CoreIndex Then
            i = AzArr
        Else
            i = BR * CoreIndex
        End If

        For n = BR * (CoreIndex - 1) + 1 To i
            CT1 = Now
            Dim AzCapStr As String = PriceStr(n - 1)
            Dim TS As TimeSpan
            If Not IsNothing(AzCapStr) Then
                Dim AzCapArr() As String = AzCapStr.Split(":"c)
                Dim AIt As DateTime = DateTime.FromOADate(CDbl(TryCDec(AzCapArr(2), 0)))
                Dim AzItSafe As DateTime = AIt.AddYears(1286)
                Dim LastChecked As Integer = CInt(Math.Truncate(AzItSafe.ToOADate))
                ' Subtracting the day number leaves a fraction from 0 up to 1, which FromOADate
                ' places on the OA base day; the HH:mm:ss format keeps only the time. For example,
                ' 0.5 gives 12:00:00.
                Dim LastCheckedTime As String = DateTime.FromOADate(AzItSafe.ToOADate - LastChecked).ToString("HH:mm:ss")
                Dim AzLastChecked As Integer = Ar_DBRegMarkets(n, 10)
                If LastChecked > AzLastChecked Or RenewData = True Then
                    Ar_DBRegMarkets(n, 10) = LastChecked
                    Ar_DBRegMarkets(n, 11) = LastCheckedTime
                    Ar_DBRegMarkets(n, 40) = AzCapArr(1) 'provides EDMC the method of data acquisition
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(CoreIndex) = True
                Exit Sub
            End If
            CT2 = Now
            TS = CT2.Subtract(CT1)
            Threading.Interlocked.Add(ProcTicks, TS.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(CoreIndex) = True

    End Sub
    ''' <summary>
    ''' Slot 14, which covers rows BR*13+1 to BR*14, or up to AzArr when UsedCPUCores is 14.
    ''' </summary>
    Public Sub C32_Prices_Block14()

        Dim CoreIndex As Integer = 14
        PP_Prices_BlockReady(CoreIndex) = False
        Dim CT1 As DateTime
        Dim CT2 As DateTime
        Dim i As Integer


        If UsedCPUCores = CoreIndex Then
            i = AzArr
        Else
            i = BR * CoreIndex
        End If

        For n = BR * (CoreIndex - 1) + 1 To i
            CT1 = Now
            Dim AzCapStr As String = PriceStr(n - 1)
            Dim TS As TimeSpan
            If Not IsNothing(AzCapStr) Then
                Dim AzCapArr() As String = AzCapStr.Split(":"c)
                ' CDbl is applied to the decimal from TryCDec because FromOADate takes a Double.
                Dim AIt As DateTime = DateTime.FromOADate(CDbl(TryCDec(AzCapArr(2), 0)))
                Dim AzItSafe As DateTime = AIt.AddYears(1286)
                Dim LastChecked As Integer = CInt(Math.Truncate(AzItSafe.ToOADate))
                Dim LastCheckedTime As String = DateTime.FromOADate(AzItSafe.ToOADate - LastChecked).ToString("HH:mm:ss")
                Dim AzLastChecked As Integer = Ar_DBRegMarkets(n, 10)
                If LastChecked > AzLastChecked Or RenewData = True Then
                    Ar_DBRegMarkets(n, 10) = LastChecked
                    Ar_DBRegMarkets(n, 11) = LastCheckedTime
                    Ar_DBRegMarkets(n, 40) = AzCapArr(1) 'provides EDMC the method of data acquisition
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(CoreIndex) = True
                Exit Sub
            End If
            CT2 = Now
            TS = CT2.Subtract(CT1)
            Threading.Interlocked.Add(ProcTicks, TS.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(CoreIndex) = True

    End Sub
    ''' <summary>
    ''' Slot 15, which covers rows BR*14+1 to BR*15, or up to AzArr when UsedCPUCores is 15.
    ''' </summary>
    Public Sub C32_Prices_Block15()

        Dim CoreIndex As Integer = 15
        PP_Prices_BlockReady(CoreIndex) = False
        Dim CT1 As DateTime
        Dim CT2 As DateTime
        Dim i As Integer


        If UsedCPUCores = CoreIndex Then
            i = AzArr
        Else
            i = BR * CoreIndex
        End If

        For n = BR * (CoreIndex - 1) + 1 To i
            CT1 = Now
            Dim AzCapStr As String = PriceStr(n - 1)
            Dim TS As TimeSpan
            If Not IsNothing(AzCapStr) Then
                Dim AzCapArr() As String = AzCapStr.Split(":"c)
                Dim AIt As DateTime = DateTime.FromOADate(CDbl(TryCDec(AzCapArr(2), 0)))
                Dim AzItSafe As DateTime = AIt.AddYears(1286)
                Dim LastChecked As Integer = CInt(Math.Truncate(AzItSafe.ToOADate))
                Dim LastCheckedTime As String = DateTime.FromOADate(AzItSafe.ToOADate - LastChecked).ToString("HH:mm:ss")
                Dim AzLastChecked As Integer = Ar_DBRegMarkets(n, 10)
                If LastChecked > AzLastChecked Or RenewData = True Then
                    ' Column 10 both drives the comparison above and is rewritten here, so a later
                    ' pass compares against the newest day stored.
                    Ar_DBRegMarkets(n, 10) = LastChecked
                    Ar_DBRegMarkets(n, 11) = LastCheckedTime
                    Ar_DBRegMarkets(n, 40) = AzCapArr(1) 'provides EDMC the method of data acquisition
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(CoreIndex) = True
                Exit Sub
            End If
            CT2 = Now
            TS = CT2.Subtract(CT1)
            Threading.Interlocked.Add(ProcTicks, TS.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(CoreIndex) = True

    End Sub
    ''' <summary>
    ''' Slot 16, which covers rows BR*15+1 to BR*16, or up to AzArr when UsedCPUCores is 16.
    ''' </summary>
    Public Sub C32_Prices_Block16()

        Dim CoreIndex As Integer = 16
        PP_Prices_BlockReady(CoreIndex) = False
        Dim CT1 As DateTime
        Dim CT2 As DateTime
        Dim i As Integer


        If UsedCPUCores = CoreIndex Then
            i = AzArr
        Else
            i = BR * CoreIndex
        End If

        For n = BR * (CoreIndex - 1) + 1 To i
            CT1 = Now
            Dim AzCapStr As String = PriceStr(n - 1)
            Dim TS As TimeSpan
            If Not IsNothing(AzCapStr) Then
                Dim AzCapArr() As String = AzCapStr.Split(":"c)
                Dim AIt As DateTime = DateTime.FromOADate(CDbl(TryCDec(AzCapArr(2), 0)))
                Dim AzItSafe As DateTime = AIt.AddYears(1286)
                Dim LastChecked As Integer = CInt(Math.Truncate(AzItSafe.ToOADate))
                Dim LastCheckedTime As String = DateTime.FromOADate(AzItSafe.ToOADate - LastChecked).ToString("HH:mm:ss")
                Dim AzLastChecked As Integer = Ar_DBRegMarkets(n, 10)
                If LastChecked > AzLastChecked Or RenewData = True Then
                    Ar_DBRegMarkets(n, 10) = LastChecked
                    Ar_DBRegMarkets(n, 11) = LastCheckedTime
                    Ar_DBRegMarkets(n, 40) = AzCapArr(1) 'provides EDMC the method of data acquisition
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(CoreIndex) = True
                Exit Sub
            End If
            ' CT2 is taken after the row work and the stop check, so each added span covers the
            ' parsing and writing of one entry.
            CT2 = Now
            TS = CT2.Subtract(CT1)
            Threading.Interlocked.Add(ProcTicks, TS.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(CoreIndex) = True

    End Sub
    ''' <summary>
    ''' Slot 17, which covers rows BR*16+1 to BR*17, or up to AzArr when UsedCPUCores is 17.
    ''' </summary>
    Public Sub C32_Prices_Block17()

        Dim CoreIndex As Integer = 17
        PP_Prices_BlockReady(CoreIndex) = False
        Dim CT1 As DateTime
        Dim CT2 As DateTime
        Dim i As Integer


        If UsedCPUCores = CoreIndex Then
            i = AzArr
        Else
            i = BR * CoreIndex
        End If

        For n = BR * (CoreIndex - 1) + 1 To i
            CT1 = Now
            Dim AzCapStr As String = PriceStr(n - 1)
            Dim TS As TimeSpan
            If Not IsNothing(AzCapStr) Then
                Dim AzCapArr() As String = AzCapStr.Split(":"c)
                Dim AIt As DateTime = DateTime.FromOADate(CDbl(TryCDec(AzCapArr(2), 0)))
                Dim AzItSafe As DateTime = AIt.AddYears(1286)
                Dim LastChecked As Integer = CInt(Math.Truncate(AzItSafe.ToOADate))
                Dim LastCheckedTime As String = DateTime.FromOADate(AzItSafe.ToOADate - LastChecked).ToString("HH:mm:ss")
                Dim AzLastChecked As Integer = Ar_DBRegMarkets(n, 10)
                ' The stored day is read before the test and written only inside it, so an entry
                ' whose day matches the stored one causes no write at all.
                If LastChecked > AzLastChecked Or RenewData = True Then
                    Ar_DBRegMarkets(n, 10) = LastChecked
                    Ar_DBRegMarkets(n, 11) = LastCheckedTime
                    Ar_DBRegMarkets(n, 40) = AzCapArr(1) 'provides EDMC the method of data acquisition
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(CoreIndex) = True
                Exit Sub
            End If
            CT2 = Now
            TS = CT2.Subtract(CT1)
            Threading.Interlocked.Add(ProcTicks, TS.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(CoreIndex) = True

    End Sub
    ''' <summary>
    ''' Slot 18, which covers rows BR*17+1 to BR*18, or up to AzArr when UsedCPUCores is 18.
    ''' </summary>
    Public Sub C32_Prices_Block18()

        Dim CoreIndex As Integer = 18
        PP_Prices_BlockReady(CoreIndex) = False
        Dim CT1 As DateTime
        Dim CT2 As DateTime
        Dim i As Integer


        If UsedCPUCores = CoreIndex Then
            i = AzArr
        Else
            i = BR * CoreIndex
        End If

        For n = BR * (CoreIndex - 1) + 1 To i
            CT1 = Now
            Dim AzCapStr As String = PriceStr(n - 1)
            Dim TS As TimeSpan
            If Not IsNothing(AzCapStr) Then
                Dim AzCapArr() As String = AzCapStr.Split(":"c)
                Dim AIt As DateTime = DateTime.FromOADate(CDbl(TryCDec(AzCapArr(2), 0)))
                Dim AzItSafe As DateTime = AIt.AddYears(1286)
                Dim LastChecked As Integer = CInt(Math.Truncate(AzItSafe.ToOADate))
                Dim LastCheckedTime As String = DateTime.FromOADate(AzItSafe.ToOADate - LastChecked).ToString("HH:mm:ss")
                Dim AzLastChecked As Integer = Ar_DBRegMarkets(n, 10)
                If LastChecked > AzLastChecked Or RenewData = True Then
                    Ar_DBRegMarkets(n, 10) = LastChecked
                    Ar_DBRegMarkets(n, 11) = LastCheckedTime
                    Ar_DBRegMarkets(n, 40) = AzCapArr(1) 'provides EDMC the method of data acquisition
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(CoreIndex) = True
                Exit Sub
            End If
            CT2 = Now
            TS = CT2.Subtract(CT1)
            Threading.Interlocked.Add(ProcTicks, TS.Ticks)
            ' AzProcessed grows by one per entry, including Nothing entries, so it counts entries
            ' visited rather than rows changed.
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(CoreIndex) = True

    End Sub
    ''' <summary>
    ''' Slot 19, which covers rows BR*18+1 to BR*19, or up to AzArr when UsedCPUCores is 19.
    ''' </summary>
    Public Sub C32_Prices_Block19()

        Dim CoreIndex As Integer = 19
        PP_Prices_BlockReady(CoreIndex) = False
        Dim CT1 As DateTime
        Dim CT2 As DateTime
        Dim i As Integer


        If UsedCPUCores = CoreIndex Then
            i = AzArr
        Else
            i = BR * CoreIndex
        End If

        For n = BR * (CoreIndex - 1) + 1 To i
            CT1 = Now
            Dim AzCapStr As String = PriceStr(n - 1)
            Dim TS As TimeSpan
            If Not IsNothing(AzCapStr) Then
                Dim AzCapArr() As String = AzCapStr.Split(":"c)
                Dim AIt As DateTime = DateTime.FromOADate(CDbl(TryCDec(AzCapArr(2), 0)))
                Dim AzItSafe As DateTime = AIt.AddYears(1286)
                Dim LastChecked As Integer = CInt(Math.Truncate(AzItSafe.ToOADate))
                Dim LastCheckedTime As String = DateTime.FromOADate(AzItSafe.ToOADate - LastChecked).ToString("HH:mm:ss")
                Dim AzLastChecked As Integer = Ar_DBRegMarkets(n, 10)
                If LastChecked > AzLastChecked Or RenewData = True Then
                    Ar_DBRegMarkets(n, 10) = LastChecked
                    Ar_DBRegMarkets(n, 11) = LastCheckedTime
                    Ar_DBRegMarkets(n, 40) = AzCapArr(1) 'provides EDMC the method of data acquisition
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(CoreIndex) = True
                Exit Sub
            End If
            CT2 = Now
            TS = CT2.Subtract(CT1)
            Threading.Interlocked.Add(ProcTicks, TS.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(CoreIndex) = True

    End Sub
    ''' <summary>
    ''' Slot 20 is the highest in this set; it covers rows BR*19+1 to BR*20, or up to AzArr when
    ''' UsedCPUCores is 20.
    ''' </summary>
    Public Sub C32_Prices_Block20()

        Dim CoreIndex As Integer = 20
        PP_Prices_BlockReady(CoreIndex) = False
        Dim CT1 As DateTime
        Dim CT2 As DateTime
        Dim i As Integer


        If UsedCPUCores = CoreIndex Then
            i = AzArr
        Else
            i = BR * CoreIndex
        End If

        For n = BR * (CoreIndex - 1) + 1 To i
            CT1 = Now
            Dim AzCapStr As String = PriceStr(n - 1)
            Dim TS As TimeSpan
            If Not IsNothing(AzCapStr) Then
                Dim AzCapArr() As String = AzCapStr.Split(":"c)
                Dim AIt As DateTime = DateTime.FromOADate(CDbl(TryCDec(AzCapArr(2), 0)))
                Dim AzItSafe As DateTime = AIt.AddYears(1286)
                Dim LastChecked As Integer = CInt(Math.Truncate(AzItSafe.ToOADate))
                Dim LastCheckedTime As String = DateTime.FromOADate(AzItSafe.ToOADate - LastChecked).ToString("HH:mm:ss")
                Dim AzLastChecked As Integer = Ar_DBRegMarkets(n, 10)
                If LastChecked > AzLastChecked Or RenewData = True Then
                    Ar_DBRegMarkets(n, 10) = LastChecked
                    Ar_DBRegMarkets(n, 11) = LastCheckedTime
                    Ar_DBRegMarkets(n, 40) = AzCapArr(1) 'provides EDMC the method of data acquisition
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(CoreIndex) = True
                Exit Sub
            End If
            CT2 = Now
            TS = CT2.Subtract(CT1)
            Threading.Interlocked.Add(ProcTicks, TS.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        ' Reached only when the loop finishes without a stop request; this line and the early exit
        ' are the only places that mark slot 20 ready.
        PP_Prices_BlockReady(CoreIndex) = True

    End Sub

#End Region

End Module
