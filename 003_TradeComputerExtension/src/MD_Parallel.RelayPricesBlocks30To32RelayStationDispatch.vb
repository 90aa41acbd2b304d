' Parses colon-separated price lines into the shared Ar_RelayRegMarkets table and starts and waits
' on the relay station workers. Each price block n covers table rows BR*(n-1)+1 to BR*n, or up to
' AzArr when n equals UsedCPUCores. For each row it reads PriceStr at the row minus one and writes
' a day number, a time of day and the line's second field into columns 10, 11 and 40. A block
' writes only when the parsed day is newer than the stored one or RenewData is set. All blocks
' share ProcTicks and AzProcessed through Interlocked calls and report through
' PP_Prices_BlockReady, set False on entry and True on exit. PP_Relay_Stations sets AzArr,
' launches one station worker per core on the thread pool, then pumps messages until each
' PP_Station_BlockReady flag turns True.
Partial Module MD_Parallel

    Public Sub C32_Relay_Prices_Block30()
        Dim iBlock As Integer = 30
        ' Cleared on entry so anything polling the flag sees block 30 as running until one of the
        ' two exits below sets it True.
        PP_Prices_BlockReady(iBlock) = False
        Dim T0 As DateTime
        Dim T1 As DateTime
        Dim Sxx As TimeSpan

        Dim ParLoop As Integer
        ' The block whose number equals UsedCPUCores is the last one and runs to AzArr to take the
        ' remainder. With BR = 100 and AzArr = 2950 at 30 cores, block 30 covers rows 2901 to
        ' 2950; at 32 cores it stops at 3000.
        If UsedCPUCores = iBlock Then
            ParLoop = AzArr
        Else
            ParLoop = BR * iBlock
        End If
        ' If ParLoop is below the start row, for example AzArr under 2901 with BR = 100, the body
        ' never runs and the block only reports ready.
        For iChunks = BR * (iBlock - 1) + 1 To ParLoop

            T0 = Now
            ' Table rows start at 1 while PriceStr starts at 0, hence the minus one. A Nothing
            ' entry skips the update but still counts toward AzProcessed.
            Dim Zeile = PriceStr(iChunks - 1)
            If Not IsNothing(Zeile) Then

                ' The line needs at least three fields: x(1) is stored unchanged and x(2) goes
                ' through TryCDec with 0D and is read as an OLE Automation date.
                Dim x As String() = Zeile.Split(":")
                Dim A1_Date As DateTime = CDate(DateTime.FromOADate(Convert.ToDouble(TryCDec(x(2), 0D))))
                Dim A1_x As DateTime = A1_Date.AddYears(1286)
                ' Fix truncates, so the integer part of the shifted OA value is the day and the
                ' fraction becomes the time string. For example, 45000.75 gives A1_y = 45000 and
                ' A1_z = "18:00:00".
                Dim A1_y = CInt(Fix(A1_x.ToOADate))
                Dim A1_z As String = DateTime.FromOADate(A1_x.ToOADate - CDbl(A1_y)).ToString("HH:mm:ss")

                Dim CompA1 = CInt(Ar_RelayRegMarkets(iChunks, 10))
                ' Only a strictly later day overwrites, so the same day with a later time is
                ' ignored unless RenewData forces the write. Or evaluates both operands.
                If A1_y > CompA1 Or RenewData Then
                    Ar_RelayRegMarkets(iChunks, 10) = A1_y
                    Ar_RelayRegMarkets(iChunks, 11) = A1_z
                    Ar_RelayRegMarkets(iChunks, 40) = x(1)
                End If
            End If
            ' The breaker is checked after every row. When set, the block marks itself ready and
            ' leaves at once without adding that row's time or count.
            If EDDB_Breaker Then
                PP_Prices_BlockReady(iBlock) = True
                Exit Sub
            Else
                T1 = Now
                Sxx = T1.Subtract(T0)
                ' Several block threads add into these counters concurrently, and Interlocked
                ' keeps their updates from overwriting each other.
                Threading.Interlocked.Add(ProcTicks, Sxx.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            End If
        Next

        PP_Prices_BlockReady(iBlock) = True
    End Sub

    ''' <summary>
    ''' Same steps as block 30 on the next range; with BR = 100 it covers rows 3001 to 3100, or up
    ''' to AzArr when UsedCPUCores is 31.
    ''' </summary>
    Public Sub C32_Relay_Prices_Block31()
        Dim iBlock As Integer = 31
        PP_Prices_BlockReady(iBlock) = False
        Dim T0 As DateTime
        Dim T1 As DateTime
        Dim Sxx As TimeSpan

        Dim ParLoop As Integer
        If UsedCPUCores = iBlock Then
            ParLoop = AzArr
        Else
            ParLoop = BR * iBlock
        End If
        For iChunks = BR * (iBlock - 1) + 1 To ParLoop

            T0 = Now
            Dim Zeile = PriceStr(iChunks - 1)
            If Not IsNothing(Zeile) Then

                Dim x As String() = Zeile.Split(":")
                Dim A1_Date As DateTime = CDate(DateTime.FromOADate(Convert.ToDouble(TryCDec(x(2), 0D))))
                Dim A1_x As DateTime = A1_Date.AddYears(1286)
                Dim A1_y = CInt(Fix(A1_x.ToOADate))
                Dim A1_z As String = DateTime.FromOADate(A1_x.ToOADate - CDbl(A1_y)).ToString("HH:mm:ss")

                Dim CompA1 = CInt(Ar_RelayRegMarkets(iChunks, 10))
                If A1_y > CompA1 Or RenewData Then
                    Ar_RelayRegMarkets(iChunks, 10) = A1_y
                    Ar_RelayRegMarkets(iChunks, 11) = A1_z
                    Ar_RelayRegMarkets(iChunks, 40) = x(1)
                End If
            End If
            If EDDB_Breaker Then
                PP_Prices_BlockReady(iBlock) = True
                Exit Sub
            Else
                T1 = Now
                Sxx = T1.Subtract(T0)
                Threading.Interlocked.Add(ProcTicks, Sxx.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            End If
        Next

        PP_Prices_BlockReady(iBlock) = True
    End Sub

    ''' <summary>
    ''' With BR = 100 it covers rows 3101 to 3200. It is the highest block launched here, so at 32
    ''' cores it is the one running to AzArr.
    ''' </summary>
    Public Sub C32_Relay_Prices_Block32()
        Dim iBlock As Integer = 32
        PP_Prices_BlockReady(iBlock) = False
        Dim T0 As DateTime
        Dim T1 As DateTime
        Dim Sxx As TimeSpan

        Dim ParLoop As Integer
        If UsedCPUCores = iBlock Then
            ParLoop = AzArr
        Else
            ParLoop = BR * iBlock
        End If
        For iChunks = BR * (iBlock - 1) + 1 To ParLoop

            T0 = Now
            Dim Zeile = PriceStr(iChunks - 1)
            If Not IsNothing(Zeile) Then

                Dim x As String() = Zeile.Split(":")
                Dim A1_Date As DateTime = CDate(DateTime.FromOADate(Convert.ToDouble(TryCDec(x(2), 0D))))
                Dim A1_x As DateTime = A1_Date.AddYears(1286)
                Dim A1_y = CInt(Fix(A1_x.ToOADate))
                Dim A1_z As String = DateTime.FromOADate(A1_x.ToOADate - CDbl(A1_y)).ToString("HH:mm:ss")

                Dim CompA1 = CInt(Ar_RelayRegMarkets(iChunks, 10))
                If A1_y > CompA1 Or RenewData Then
                    Ar_RelayRegMarkets(iChunks, 10) = A1_y
                    Ar_RelayRegMarkets(iChunks, 11) = A1_z
                    Ar_RelayRegMarkets(iChunks, 40) = x(1)
                End If
            End If
            If EDDB_Breaker Then
                PP_Prices_BlockReady(iBlock) = True
                Exit Sub
            Else
                T1 = Now
                Sxx = T1.Subtract(T0)
                Threading.Interlocked.Add(ProcTicks, Sxx.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            End If
        Next

        PP_Prices_BlockReady(iBlock) = True
    End Sub

    'PP_Relay_Stations-----------------------------------------------
    Public Sub PP_Relay_Stations(ByVal pCores As Integer)

        ' The price blocks above use AzArr as the last block's end row; here it is assigned before
        ' any worker is launched.
        If Relay_Updating Then
            AzArr = AzRelayRegMarkets
        Else
            AzArr = AzDBRegMarkets
        End If


        ' Block 1 always starts, and block k starts only when pCores exceeds k minus one, so
        ' pCores = 4 launches blocks 1 to 4. BeginInvoke queues each delegate on a thread pool
        ' thread and returns at once, so all workers run concurrently with this method.
        Call New Action(AddressOf C32_Relay_Station_Block1).BeginInvoke(Nothing, Nothing)
        If pCores > 1 Then Call New Action(AddressOf C32_Relay_Station_Block2).BeginInvoke(Nothing, Nothing)
        If pCores > 2 Then Call New Action(AddressOf C32_Relay_Station_Block3).BeginInvoke(Nothing, Nothing)
        If pCores > 3 Then Call New Action(AddressOf C32_Relay_Station_Block4).BeginInvoke(Nothing, Nothing)
        If pCores > 4 Then Call New Action(AddressOf C32_Relay_Station_Block5).BeginInvoke(Nothing, Nothing)
        If pCores > 5 Then Call New Action(AddressOf C32_Relay_Station_Block6).BeginInvoke(Nothing, Nothing)
        If pCores > 6 Then Call New Action(AddressOf C32_Relay_Station_Block7).BeginInvoke(Nothing, Nothing)
        If pCores > 7 Then Call New Action(AddressOf C32_Relay_Station_Block8).BeginInvoke(Nothing, Nothing)
        If pCores > 8 Then Call New Action(AddressOf C32_Relay_Station_Block9).BeginInvoke(Nothing, Nothing)
        If pCores > 9 Then Call New Action(AddressOf C32_Relay_Station_Block10).BeginInvoke(Nothing, Nothing)
        If pCores > 10 Then Call New Action(AddressOf C32_Relay_Station_Block11).BeginInvoke(Nothing, Nothing)
        If pCores > 11 Then Call New Action(AddressOf C32_Relay_Station_Block12).BeginInvoke(Nothing, Nothing)
        If pCores > 12 Then Call New Action(AddressOf C32_Relay_Station_Block13).BeginInvoke(Nothing, Nothing)
        If pCores > 13 Then Call New Action(AddressOf C32_Relay_Station_Block14).BeginInvoke(Nothing, Nothing)
        If pCores > 14 Then Call New Action(AddressOf C32_Relay_Station_Block15).BeginInvoke(Nothing, Nothing)
        If pCores > 15 Then Call New Action(AddressOf C32_Relay_Station_Block16).BeginInvoke(Nothing, Nothing)
        If pCores > 16 Then Call New Action(AddressOf C32_Relay_Station_Block17).BeginInvoke(Nothing, Nothing)
        If pCores > 17 Then Call New Action(AddressOf C32_Relay_Station_Block18).BeginInvoke(Nothing, Nothing)
        If pCores > 18 Then Call New Action(AddressOf C32_Relay_Station_Block19).BeginInvoke(Nothing, Nothing)
        If pCores > 19 Then Call New Action(AddressOf C32_Relay_Station_Block20).BeginInvoke(Nothing, Nothing)
        If pCores > 20 Then Call New Action(AddressOf C32_Relay_Station_Block21).BeginInvoke(Nothing, Nothing)
        If pCores > 21 Then Call New Action(AddressOf C32_Relay_Station_Block22).BeginInvoke(Nothing, Nothing)
        If pCores > 22 Then Call New Action(AddressOf C32_Relay_Station_Block23).BeginInvoke(Nothing, Nothing)
        If pCores > 23 Then Call New Action(AddressOf C32_Relay_Station_Block24).BeginInvoke(Nothing, Nothing)
        If pCores > 24 Then Call New Action(AddressOf C32_Relay_Station_Block25).BeginInvoke(Nothing, Nothing)
        If pCores > 25 Then Call New Action(AddressOf C32_Relay_Station_Block26).BeginInvoke(Nothing, Nothing)
        If pCores > 26 Then Call New Action(AddressOf C32_Relay_Station_Block27).BeginInvoke(Nothing, Nothing)
        If pCores > 27 Then Call New Action(AddressOf C32_Relay_Station_Block28).BeginInvoke(Nothing, Nothing)
        If pCores > 28 Then Call New Action(AddressOf C32_Relay_Station_Block29).BeginInvoke(Nothing, Nothing)
        If pCores > 29 Then Call New Action(AddressOf C32_Relay_Station_Block30).BeginInvoke(Nothing, Nothing)
        If pCores > 30 Then Call New Action(AddressOf C32_Relay_Station_Block31).BeginInvoke(Nothing, Nothing)
        If pCores > 31 Then Call New Action(AddressOf C32_Relay_Station_Block32).BeginInvoke(Nothing, Nothing)


        ' Flags are awaited in order 1 to pCores. DoEvents keeps window messages flowing while
        ' spinning, so UI events can run during the wait.
        For i = 1 To pCores
            Do While Not PP_Station_BlockReady(i)
                Application.DoEvents()
            Loop
            ' Resetting the flag once seen means a later call waits for that worker to finish
            ' again rather than seeing a leftover True.
            PP_Station_BlockReady(i) = False
        Next
    End Sub

End Module
