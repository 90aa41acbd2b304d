' Thirteen worker routines, one for each slice from 8 to 20, copy a block of raw price lines from
' PriceStr into the shared table Ar_DBRegMarkets, so that several threads can refresh market rows
' at once. A slice covers rows BR*(Slice-1)+1 to BR*Slice. The slice whose number equals
' UsedCPUCores instead runs on to AzDBRegMarkets and takes the remainder. While BR stays the same,
' different slices get row ranges that do not overlap. Each line is split on colons, its third
' field becomes a date shifted by 1286 years, and the row takes the new day number, time text and
' second field only when that day is later than the stored one. Each routine clears
' PP_Prices_BlockReady(Slice) on entry and sets it again when its loop finishes or AbortUpdate
' stops it, while ProcTicks and AzProcessed gather time and counts across threads through
' Interlocked calls.
Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox

Partial Module Paralell


#Region "Markets Prices Thread 8"

    ''' <summary>
    ''' Takes no arguments and reads everything from module state, so BR, UsedCPUCores,
    ''' AzDBRegMarkets and PriceStr must be set before slice 8 starts.
    ''' </summary>
    Public Sub C32_Prices_Block8()
        Dim Slice = 8

        ' The flag is cleared before any row is touched, so a caller polling it sees slice 8 as
        ' busy until one of the two later assignments sets it again.
        PP_Prices_BlockReady(Slice) = False

        Dim End10 As Integer

        ' With BR = 100 and UsedCPUCores = 8, slice 8 runs from 701 to AzDBRegMarkets, which also
        ' covers the rows past 800 left over by an uneven split. With UsedCPUCores = 12 it stops
        ' at 800.
        If UsedCPUCores = Slice Then
            End10 = AzDBRegMarkets
        Else
            End10 = BR * Slice
        End If

        ' The first row is one past the end of the previous slice, so BR = 100 gives 701. If
        ' StartAA exceeds End10, for example because AzDBRegMarkets is small, the loop runs zero
        ' times and only the flag is set.
        Dim StartAA As Integer = BR * (Slice - 1) + 1

        Dim d1 As DateTime
        Dim d2 As DateTime
        Dim x As TimeSpan

        ' Reused on every row, so it only ever holds the fields of the current line.
        Dim Arr() As String

        For i As Integer = StartAA To End10
            ' Start stamp for this row's wall-clock cost, which is added to ProcTicks after the
            ' row is done.
            d1 = Date.Now
            ' PriceStr is zero-based while table rows start at 1, so row 701 reads PriceStr(700).
            ' A Nothing entry skips the update, but the row is still timed and counted.
            Dim PriceLine As String = PriceStr(i - 1)
            If Not IsNothing(PriceLine) Then
                ' The line needs at least three colon-separated fields. Index 1 is stored as it
                ' stands in column 40, and index 2 carries the OLE Automation date value.
                Arr = PriceLine.Split(":")
                ' TryCDec gets 0D as its second argument. Its result is turned into a Double and
                ' then into a DateTime by FromOADate, on which 0 means midnight, 30 December 1899.
                Dim bt As DateTime = DateTime.FromOADate(CDbl(TryCDec(Arr(2), 0D)))
                ' The parsed date is moved forward 1286 years before anything is stored, so both
                ' the day number and the time below come from the shifted date.
                Dim dt As Date = bt.AddYears(1286)

                ' Truncating the OLE value keeps only the whole days since 30 December 1899. For a
                ' shifted value of 45000.75, unx is 45000.
                Dim unx As Integer = CInt(Math.Truncate(dt.ToOADate))
                ' Only the fraction of the day is formatted. 45000.75 minus 45000 leaves 0.75,
                ' which FromOADate reads as 18:00 and which prints as "18:00:00".
                Dim sam As String = DateTime.FromOADate(dt.ToOADate - unx).ToString("HH:mm:ss")

                ' Column 10 holds the day number last written for this row, and CInt turns the
                ' stored cell into an Integer for the comparison.
                Dim Last_V_unx As Integer = CInt(Ar_DBRegMarkets(i, 10))
                ' The comparison is strictly greater. An equal day number, even with a later time,
                ' leaves all three columns as they were, so a repeated or same-day line never
                ' overwrites the row.
                If unx > Last_V_unx Then
                    ' Day number, time text and second field are written together, so columns 10,
                    ' 11 and 40 of a row always come from one and the same line.
                    Ar_DBRegMarkets(i, 10) = unx
                    Ar_DBRegMarkets(i, 11) = sam
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            ' The abort is checked after each row, so the row just handled keeps its update. The
            ' flag is set before leaving so that anything waiting on PP_Prices_BlockReady is
            ' released.
            If AbortUpdate = True Then
                PP_Prices_BlockReady(Slice) = True
                Exit Sub
            End If
            ' This step is skipped on abort, so the last row handled before an abort is neither
            ' timed nor counted.
            d2 = Date.Now
            x = d2.Subtract(d1)
            ' Other slices add to the same two totals concurrently, and Interlocked keeps each
            ' addition and increment whole across threads.
            Threading.Interlocked.Add(ProcTicks, x.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        ' Reached after the last row of the block; together with the abort path, both ways out of
        ' the loop leave the flag true.
        PP_Prices_BlockReady(Slice) = True
    End Sub

#End Region

#Region "Markets Prices Thread 9"

    ''' <summary>
    ''' Same steps as slice 8 applied to the ninth block. With BR = 50 it handles rows 401 to 450
    ''' and reads PriceStr(400) through PriceStr(449).
    ''' </summary>
    Public Sub C32_Prices_Block9()
        Dim Slice = 9

        PP_Prices_BlockReady(Slice) = False

        Dim End10 As Integer

        If UsedCPUCores = Slice Then
            End10 = AzDBRegMarkets
        Else
            End10 = BR * Slice
        End If

        Dim StartAA As Integer = BR * (Slice - 1) + 1

        Dim d1 As DateTime
        Dim d2 As DateTime
        Dim x As TimeSpan

        Dim Arr() As String

        For i As Integer = StartAA To End10
            d1 = Date.Now
            Dim PriceLine As String = PriceStr(i - 1)
            If Not IsNothing(PriceLine) Then
                Arr = PriceLine.Split(":")
                Dim bt As DateTime = DateTime.FromOADate(CDbl(TryCDec(Arr(2), 0D)))
                Dim dt As Date = bt.AddYears(1286)

                Dim unx As Integer = CInt(Math.Truncate(dt.ToOADate))
                Dim sam As String = DateTime.FromOADate(dt.ToOADate - unx).ToString("HH:mm:ss")

                Dim Last_V_unx As Integer = CInt(Ar_DBRegMarkets(i, 10))
                ' A line whose day is 45001 against a stored 45000 replaces the row. A line whose
                ' day is 45000 against a stored 45000 leaves it unchanged.
                If unx > Last_V_unx Then
                    Ar_DBRegMarkets(i, 10) = unx
                    Ar_DBRegMarkets(i, 11) = sam
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If AbortUpdate = True Then
                PP_Prices_BlockReady(Slice) = True
                Exit Sub
            End If
            d2 = Date.Now
            x = d2.Subtract(d1)
            Threading.Interlocked.Add(ProcTicks, x.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(Slice) = True
    End Sub

#End Region

#Region "Markets Prices Thread 10"

    ''' <summary>
    ''' Slice 10 starts at BR*9+1, so BR = 30 gives rows 271 to 300, or 271 to AzDBRegMarkets when
    ''' UsedCPUCores is 10.
    ''' </summary>
    Public Sub C32_Prices_Block10()
        Dim Slice = 10

        PP_Prices_BlockReady(Slice) = False

        Dim End10 As Integer

        If UsedCPUCores = Slice Then
            End10 = AzDBRegMarkets
        Else
            End10 = BR * Slice
        End If

        Dim StartAA As Integer = BR * (Slice - 1) + 1

        Dim d1 As DateTime
        Dim d2 As DateTime
        Dim x As TimeSpan

        Dim Arr() As String

        For i As Integer = StartAA To End10
            d1 = Date.Now
            Dim PriceLine As String = PriceStr(i - 1)
            If Not IsNothing(PriceLine) Then
                Arr = PriceLine.Split(":")
                Dim bt As DateTime = DateTime.FromOADate(CDbl(TryCDec(Arr(2), 0D)))
                Dim dt As Date = bt.AddYears(1286)

                Dim unx As Integer = CInt(Math.Truncate(dt.ToOADate))
                Dim sam As String = DateTime.FromOADate(dt.ToOADate - unx).ToString("HH:mm:ss")

                Dim Last_V_unx As Integer = CInt(Ar_DBRegMarkets(i, 10))
                If unx > Last_V_unx Then
                    Ar_DBRegMarkets(i, 10) = unx
                    Ar_DBRegMarkets(i, 11) = sam
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            ' After an abort, rows this slice has not reached keep whatever values they already
            ' held in Ar_DBRegMarkets.
            If AbortUpdate = True Then
                PP_Prices_BlockReady(Slice) = True
                Exit Sub
            End If
            d2 = Date.Now
            x = d2.Subtract(d1)
            Threading.Interlocked.Add(ProcTicks, x.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(Slice) = True
    End Sub

#End Region

#Region "Markets Prices Thread 11"

    Public Sub C32_Prices_Block11()
        Dim Slice = 11

        PP_Prices_BlockReady(Slice) = False

        Dim End10 As Integer

        ' With UsedCPUCores = 11, BR = 100 and AzDBRegMarkets = 1105, slice 11 covers rows 1001 to
        ' 1105 and picks up the five extra rows.
        If UsedCPUCores = Slice Then
            End10 = AzDBRegMarkets
        Else
            End10 = BR * Slice
        End If

        Dim StartAA As Integer = BR * (Slice - 1) + 1

        Dim d1 As DateTime
        Dim d2 As DateTime
        Dim x As TimeSpan

        Dim Arr() As String

        For i As Integer = StartAA To End10
            ' The per-row time covers the split, the date parse and the table write, but not the
            ' abort check's exit path.
            d1 = Date.Now
            Dim PriceLine As String = PriceStr(i - 1)
            If Not IsNothing(PriceLine) Then
                Arr = PriceLine.Split(":")
                Dim bt As DateTime = DateTime.FromOADate(CDbl(TryCDec(Arr(2), 0D)))
                Dim dt As Date = bt.AddYears(1286)

                Dim unx As Integer = CInt(Math.Truncate(dt.ToOADate))
                Dim sam As String = DateTime.FromOADate(dt.ToOADate - unx).ToString("HH:mm:ss")

                Dim Last_V_unx As Integer = CInt(Ar_DBRegMarkets(i, 10))
                If unx > Last_V_unx Then
                    Ar_DBRegMarkets(i, 10) = unx
                    Ar_DBRegMarkets(i, 11) = sam
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If AbortUpdate = True Then
                PP_Prices_BlockReady(Slice) = True
                Exit Sub
            End If
            d2 = Date.Now
            x = d2.Subtract(d1)
            Threading.Interlocked.Add(ProcTicks, x.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(Slice) = True
    End Sub

#End Region

#Region "Markets Prices Thread 12"

    ''' <summary>
    ''' Slice 12 touches only rows from BR*11+1 upward, which lets it share Ar_DBRegMarkets with the
    ''' other slices without writing the same rows.
    ''' </summary>
    Public Sub C32_Prices_Block12()
        Dim Slice = 12

        PP_Prices_BlockReady(Slice) = False

        Dim End10 As Integer

        If UsedCPUCores = Slice Then
            End10 = AzDBRegMarkets
        Else
            End10 = BR * Slice
        End If

        Dim StartAA As Integer = BR * (Slice - 1) + 1

        Dim d1 As DateTime
        Dim d2 As DateTime
        Dim x As TimeSpan

        Dim Arr() As String

        For i As Integer = StartAA To End10
            d1 = Date.Now
            Dim PriceLine As String = PriceStr(i - 1)
            If Not IsNothing(PriceLine) Then
                Arr = PriceLine.Split(":")
                Dim bt As DateTime = DateTime.FromOADate(CDbl(TryCDec(Arr(2), 0D)))
                Dim dt As Date = bt.AddYears(1286)

                Dim unx As Integer = CInt(Math.Truncate(dt.ToOADate))
                ' A date with no time part has a fraction of 0, so the stored time text is
                ' "00:00:00".
                Dim sam As String = DateTime.FromOADate(dt.ToOADate - unx).ToString("HH:mm:ss")

                Dim Last_V_unx As Integer = CInt(Ar_DBRegMarkets(i, 10))
                If unx > Last_V_unx Then
                    Ar_DBRegMarkets(i, 10) = unx
                    Ar_DBRegMarkets(i, 11) = sam
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If AbortUpdate = True Then
                PP_Prices_BlockReady(Slice) = True
                Exit Sub
            End If
            d2 = Date.Now
            x = d2.Subtract(d1)
            Threading.Interlocked.Add(ProcTicks, x.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(Slice) = True
    End Sub

#End Region

#Region "Markets Prices Thread 13"

    Public Sub C32_Prices_Block13()
        Dim Slice = 13

        PP_Prices_BlockReady(Slice) = False

        Dim End10 As Integer

        If UsedCPUCores = Slice Then
            End10 = AzDBRegMarkets
        Else
            End10 = BR * Slice
        End If

        ' With BR = 10, slice 13 gets rows 121 to 130, unless UsedCPUCores is 13, in which case it
        ' runs on to AzDBRegMarkets.
        Dim StartAA As Integer = BR * (Slice - 1) + 1

        Dim d1 As DateTime
        Dim d2 As DateTime
        Dim x As TimeSpan

        Dim Arr() As String

        For i As Integer = StartAA To End10
            d1 = Date.Now
            Dim PriceLine As String = PriceStr(i - 1)
            If Not IsNothing(PriceLine) Then
                Arr = PriceLine.Split(":")
                Dim bt As DateTime = DateTime.FromOADate(CDbl(TryCDec(Arr(2), 0D)))
                Dim dt As Date = bt.AddYears(1286)

                Dim unx As Integer = CInt(Math.Truncate(dt.ToOADate))
                Dim sam As String = DateTime.FromOADate(dt.ToOADate - unx).ToString("HH:mm:ss")

                Dim Last_V_unx As Integer = CInt(Ar_DBRegMarkets(i, 10))
                If unx > Last_V_unx Then
                    Ar_DBRegMarkets(i, 10) = unx
                    Ar_DBRegMarkets(i, 11) = sam
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If AbortUpdate = True Then
                PP_Prices_BlockReady(Slice) = True
                Exit Sub
            End If
            d2 = Date.Now
            x = d2.Subtract(d1)
            ' ProcTicks adds up per-row durations from every slice, so while slices run side by
            ' side the total can exceed the elapsed time of the whole pass.
            Threading.Interlocked.Add(ProcTicks, x.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(Slice) = True
    End Sub

#End Region

#Region "Markets Prices Thread 14"

    ''' <summary>
    ''' Fourteenth block: with BR = 20, the first row is 261 and the last is 280 unless this slice
    ''' takes the tail.
    ''' </summary>
    Public Sub C32_Prices_Block14()
        Dim Slice = 14

        PP_Prices_BlockReady(Slice) = False

        Dim End10 As Integer

        If UsedCPUCores = Slice Then
            End10 = AzDBRegMarkets
        Else
            End10 = BR * Slice
        End If

        Dim StartAA As Integer = BR * (Slice - 1) + 1

        Dim d1 As DateTime
        Dim d2 As DateTime
        Dim x As TimeSpan

        Dim Arr() As String

        For i As Integer = StartAA To End10
            d1 = Date.Now
            Dim PriceLine As String = PriceStr(i - 1)
            ' Rows whose PriceStr entry is Nothing keep their stored day, time and column 40 value
            ' from before.
            If Not IsNothing(PriceLine) Then
                Arr = PriceLine.Split(":")
                Dim bt As DateTime = DateTime.FromOADate(CDbl(TryCDec(Arr(2), 0D)))
                Dim dt As Date = bt.AddYears(1286)

                Dim unx As Integer = CInt(Math.Truncate(dt.ToOADate))
                Dim sam As String = DateTime.FromOADate(dt.ToOADate - unx).ToString("HH:mm:ss")

                Dim Last_V_unx As Integer = CInt(Ar_DBRegMarkets(i, 10))
                If unx > Last_V_unx Then
                    Ar_DBRegMarkets(i, 10) = unx
                    Ar_DBRegMarkets(i, 11) = sam
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If AbortUpdate = True Then
                PP_Prices_BlockReady(Slice) = True
                Exit Sub
            End If
            d2 = Date.Now
            x = d2.Subtract(d1)
            Threading.Interlocked.Add(ProcTicks, x.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(Slice) = True
    End Sub

#End Region

#Region "Markets Prices Thread 15"

    ''' <summary>
    ''' Slice 15 starts at BR*14+1. BR = 7 gives rows 99 to 105 and reads PriceStr(98) to
    ''' PriceStr(104).
    ''' </summary>
    Public Sub C32_Prices_Block15()
        Dim Slice = 15

        PP_Prices_BlockReady(Slice) = False

        Dim End10 As Integer

        If UsedCPUCores = Slice Then
            End10 = AzDBRegMarkets
        Else
            End10 = BR * Slice
        End If

        Dim StartAA As Integer = BR * (Slice - 1) + 1

        Dim d1 As DateTime
        Dim d2 As DateTime
        Dim x As TimeSpan

        Dim Arr() As String

        For i As Integer = StartAA To End10
            d1 = Date.Now
            Dim PriceLine As String = PriceStr(i - 1)
            If Not IsNothing(PriceLine) Then
                Arr = PriceLine.Split(":")
                Dim bt As DateTime = DateTime.FromOADate(CDbl(TryCDec(Arr(2), 0D)))
                Dim dt As Date = bt.AddYears(1286)

                Dim unx As Integer = CInt(Math.Truncate(dt.ToOADate))
                Dim sam As String = DateTime.FromOADate(dt.ToOADate - unx).ToString("HH:mm:ss")

                Dim Last_V_unx As Integer = CInt(Ar_DBRegMarkets(i, 10))
                If unx > Last_V_unx Then
                    ' Columns 11 and 40 are changed only inside this branch, so they can never
                    ' move without column 10 moving too.
                    Ar_DBRegMarkets(i, 10) = unx
                    Ar_DBRegMarkets(i, 11) = sam
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If AbortUpdate = True Then
                PP_Prices_BlockReady(Slice) = True
                Exit Sub
            End If
            d2 = Date.Now
            x = d2.Subtract(d1)
            Threading.Interlocked.Add(ProcTicks, x.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(Slice) = True
    End Sub

#End Region

#Region "Markets Prices Thread 16"

    ''' <summary>
    ''' Slice 16 repeats the pass. BR = 25 gives rows 376 to 400, or 376 to AzDBRegMarkets when
    ''' UsedCPUCores is 16.
    ''' </summary>
    Public Sub C32_Prices_Block16()
        Dim Slice = 16

        PP_Prices_BlockReady(Slice) = False

        Dim End10 As Integer

        If UsedCPUCores = Slice Then
            End10 = AzDBRegMarkets
        Else
            End10 = BR * Slice
        End If

        Dim StartAA As Integer = BR * (Slice - 1) + 1

        Dim d1 As DateTime
        Dim d2 As DateTime
        Dim x As TimeSpan

        Dim Arr() As String

        For i As Integer = StartAA To End10
            d1 = Date.Now
            Dim PriceLine As String = PriceStr(i - 1)
            If Not IsNothing(PriceLine) Then
                Arr = PriceLine.Split(":")
                Dim bt As DateTime = DateTime.FromOADate(CDbl(TryCDec(Arr(2), 0D)))
                Dim dt As Date = bt.AddYears(1286)

                Dim unx As Integer = CInt(Math.Truncate(dt.ToOADate))
                Dim sam As String = DateTime.FromOADate(dt.ToOADate - unx).ToString("HH:mm:ss")

                Dim Last_V_unx As Integer = CInt(Ar_DBRegMarkets(i, 10))
                If unx > Last_V_unx Then
                    Ar_DBRegMarkets(i, 10) = unx
                    Ar_DBRegMarkets(i, 11) = sam
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            ' The abort flag is read once per row, so the slice stops within one row of
            ' AbortUpdate turning true.
            If AbortUpdate = True Then
                PP_Prices_BlockReady(Slice) = True
                Exit Sub
            End If
            d2 = Date.Now
            x = d2.Subtract(d1)
            Threading.Interlocked.Add(ProcTicks, x.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(Slice) = True
    End Sub

#End Region

#Region "Markets Prices Thread 17"

    ''' <summary>
    ''' Seventeenth block: with BR = 12 it runs from row 193 to row 204.
    ''' </summary>
    Public Sub C32_Prices_Block17()
        Dim Slice = 17

        PP_Prices_BlockReady(Slice) = False

        Dim End10 As Integer

        If UsedCPUCores = Slice Then
            End10 = AzDBRegMarkets
        Else
            End10 = BR * Slice
        End If

        Dim StartAA As Integer = BR * (Slice - 1) + 1

        Dim d1 As DateTime
        Dim d2 As DateTime
        Dim x As TimeSpan

        Dim Arr() As String

        For i As Integer = StartAA To End10
            d1 = Date.Now
            Dim PriceLine As String = PriceStr(i - 1)
            If Not IsNothing(PriceLine) Then
                Arr = PriceLine.Split(":")
                Dim bt As DateTime = DateTime.FromOADate(CDbl(TryCDec(Arr(2), 0D)))
                ' The 1286-year shift is applied to every parsed date, including a zero result
                ' from TryCDec, before the day number is taken.
                Dim dt As Date = bt.AddYears(1286)

                Dim unx As Integer = CInt(Math.Truncate(dt.ToOADate))
                Dim sam As String = DateTime.FromOADate(dt.ToOADate - unx).ToString("HH:mm:ss")

                Dim Last_V_unx As Integer = CInt(Ar_DBRegMarkets(i, 10))
                If unx > Last_V_unx Then
                    Ar_DBRegMarkets(i, 10) = unx
                    Ar_DBRegMarkets(i, 11) = sam
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If AbortUpdate = True Then
                PP_Prices_BlockReady(Slice) = True
                Exit Sub
            End If
            d2 = Date.Now
            x = d2.Subtract(d1)
            Threading.Interlocked.Add(ProcTicks, x.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(Slice) = True
    End Sub

#End Region

#Region "Markets Prices Thread 18"

    ''' <summary>
    ''' Slice 18 uses BR*17+1 as its first row, so BR = 40 yields rows 681 to 720.
    ''' </summary>
    Public Sub C32_Prices_Block18()
        Dim Slice = 18

        PP_Prices_BlockReady(Slice) = False

        Dim End10 As Integer

        If UsedCPUCores = Slice Then
            End10 = AzDBRegMarkets
        Else
            End10 = BR * Slice
        End If

        Dim StartAA As Integer = BR * (Slice - 1) + 1

        Dim d1 As DateTime
        Dim d2 As DateTime
        Dim x As TimeSpan

        Dim Arr() As String

        For i As Integer = StartAA To End10
            d1 = Date.Now
            Dim PriceLine As String = PriceStr(i - 1)
            If Not IsNothing(PriceLine) Then
                Arr = PriceLine.Split(":")
                Dim bt As DateTime = DateTime.FromOADate(CDbl(TryCDec(Arr(2), 0D)))
                Dim dt As Date = bt.AddYears(1286)

                Dim unx As Integer = CInt(Math.Truncate(dt.ToOADate))
                Dim sam As String = DateTime.FromOADate(dt.ToOADate - unx).ToString("HH:mm:ss")

                Dim Last_V_unx As Integer = CInt(Ar_DBRegMarkets(i, 10))
                ' An older line, for example day 44999 against a stored 45000, is ignored, so a
                ' row's day number only ever rises.
                If unx > Last_V_unx Then
                    Ar_DBRegMarkets(i, 10) = unx
                    Ar_DBRegMarkets(i, 11) = sam
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If AbortUpdate = True Then
                PP_Prices_BlockReady(Slice) = True
                Exit Sub
            End If
            d2 = Date.Now
            x = d2.Subtract(d1)
            Threading.Interlocked.Add(ProcTicks, x.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(Slice) = True
    End Sub

#End Region

#Region "Markets Prices Thread 19"

    ''' <summary>
    ''' Slice 19 follows the same steps. With BR = 5 it covers rows 91 to 95.
    ''' </summary>
    Public Sub C32_Prices_Block19()
        Dim Slice = 19

        PP_Prices_BlockReady(Slice) = False

        Dim End10 As Integer

        ' The tail rule depends only on equality with UsedCPUCores. Any other value makes this
        ' slice stop at BR*19.
        If UsedCPUCores = Slice Then
            End10 = AzDBRegMarkets
        Else
            End10 = BR * Slice
        End If

        Dim StartAA As Integer = BR * (Slice - 1) + 1

        Dim d1 As DateTime
        Dim d2 As DateTime
        Dim x As TimeSpan

        Dim Arr() As String

        For i As Integer = StartAA To End10
            d1 = Date.Now
            Dim PriceLine As String = PriceStr(i - 1)
            If Not IsNothing(PriceLine) Then
                Arr = PriceLine.Split(":")
                Dim bt As DateTime = DateTime.FromOADate(CDbl(TryCDec(Arr(2), 0D)))
                Dim dt As Date = bt.AddYears(1286)

                Dim unx As Integer = CInt(Math.Truncate(dt.ToOADate))
                Dim sam As String = DateTime.FromOADate(dt.ToOADate - unx).ToString("HH:mm:ss")

                Dim Last_V_unx As Integer = CInt(Ar_DBRegMarkets(i, 10))
                If unx > Last_V_unx Then
                    Ar_DBRegMarkets(i, 10) = unx
                    Ar_DBRegMarkets(i, 11) = sam
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If AbortUpdate = True Then
                PP_Prices_BlockReady(Slice) = True
                Exit Sub
            End If
            d2 = Date.Now
            x = d2.Subtract(d1)
            Threading.Interlocked.Add(ProcTicks, x.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Prices_BlockReady(Slice) = True
    End Sub

#End Region

#Region "Markets Prices Thread 20"

    ''' <summary>
    ''' Slice 20 is the highest slice here. When UsedCPUCores is 20 it carries the tail to
    ''' AzDBRegMarkets, otherwise it stops at BR*20.
    ''' </summary>
    Public Sub C32_Prices_Block20()
        Dim Slice = 20

        PP_Prices_BlockReady(Slice) = False

        Dim End10 As Integer

        If UsedCPUCores = Slice Then
            End10 = AzDBRegMarkets
        Else
            End10 = BR * Slice
        End If

        Dim StartAA As Integer = BR * (Slice - 1) + 1

        Dim d1 As DateTime
        Dim d2 As DateTime
        Dim x As TimeSpan

        Dim Arr() As String

        For i As Integer = StartAA To End10
            d1 = Date.Now
            Dim PriceLine As String = PriceStr(i - 1)
            If Not IsNothing(PriceLine) Then
                Arr = PriceLine.Split(":")
                Dim bt As DateTime = DateTime.FromOADate(CDbl(TryCDec(Arr(2), 0D)))
                Dim dt As Date = bt.AddYears(1286)

                Dim unx As Integer = CInt(Math.Truncate(dt.ToOADate))
                Dim sam As String = DateTime.FromOADate(dt.ToOADate - unx).ToString("HH:mm:ss")

                Dim Last_V_unx As Integer = CInt(Ar_DBRegMarkets(i, 10))
                If unx > Last_V_unx Then
                    Ar_DBRegMarkets(i, 10) = unx
                    Ar_DBRegMarkets(i, 11) = sam
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If AbortUpdate = True Then
                PP_Prices_BlockReady(Slice) = True
                Exit Sub
            End If
            d2 = Date.Now
            x = d2.Subtract(d1)
            Threading.Interlocked.Add(ProcTicks, x.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        ' Final flag set for slice 20 after its last row, which signals that this block of rows
        ' has been processed.
        PP_Prices_BlockReady(Slice) = True
    End Sub

#End Region

End Module
