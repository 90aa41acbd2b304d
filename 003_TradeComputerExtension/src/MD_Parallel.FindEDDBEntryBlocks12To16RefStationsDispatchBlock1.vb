' Splits two linear scans over loaded reference text lines into numbered blocks that run at the
' same time, each over a fixed slice of a shared array. C32_Find_EDDB_Entry_Block12 to Block16
' each search Ar_REF_Stardata for the line whose id equals Current.StarID and copy that line's
' name and coordinates into Current. The first block to match sets EDDB_Breaker so the other
' blocks stop. PP_EDDB_REF_Stations starts the station blocks with BeginInvoke, then polls each
' block's ready flag while it refreshes the progress display. Each block clears its ready flag on
' entry and sets it on exit, and all blocks share AzProcessed, ProcTicks and EDDB_Breaker.
Imports Trade_Computer_Extension.MD_VELRELIN_Vars
Imports Trade_Computer_Extension.MD_VELRELIN_Functions
Imports Trade_Computer_Extension.MD_DebugLog
Imports Trade_Computer_Extension.EXT_NorriVan

Partial Module MD_Parallel

    ''' <summary>
    ''' Block 12 of the star search; its logic matches the other numbered search blocks, and only
    ''' the Block value differs.
    ''' </summary>
    Public Sub C32_Find_EDDB_Entry_Block12()

        Dim Block As Integer = 12
        ' Cleared before any work so that a caller polling this flag cannot take a true left over
        ' from an earlier run as this run's completion.
        PP_Find_EDDB_Entry_BlockReady(Block) = False
        Dim ArUntil As Integer
        Dim FromEntry As Integer
        ' Each key keeps its double quotes, so the text searched for is "x" with quotes, which
        ' matches a quoted key rather than a bare x anywhere in the line.
        Dim StarPosX As String = """x"""
        Dim StarPosY As String = """y"""
        Dim StarPosZ As String = """z"""
        Dim StarID As String = """id"""
        Dim StarName As String = """name"""

        ' Only the block numbered UsedCPUCores runs to the array's last index, which picks up the
        ' remainder when the array size is not an exact multiple of BR. Every other block stops at
        ' BR * Block; for example, with BR at 1000, block 12 scans index 11000 through 12000
        ' inclusive.
        If UsedCPUCores = Block Then
            ArUntil = UBound(Ar_REF_Stardata)
        Else : ArUntil = BR * Block : End If
        FromEntry = BR * (Block - 1)

        For a = FromEntry To ArUntil
            ' EDDB_Breaker is shared by all blocks, so once any block has matched, every other
            ' block leaves at its next iteration instead of scanning the rest of its slice.
            If EDDB_Breaker = True Then Exit For

            ' The match text is "id":<StarID>,"edsm_id. Requiring ,"edsm_id right after the number
            ' stops id 42 from matching a line with id 420, because that line has 0 where the
            ' comma must be.
            If Ar_REF_Stardata(a).ToString.Contains(StarID & ":" & Current.StarID & ",""edsm_id") = True Then
                ' Set before the fields are copied so that sibling blocks stop as early as
                ' possible.
                EDDB_Breaker = True
                ' GetSystemEDSM receives the quoted key, Current's existing value and the matched
                ' line, and the result is upper-cased before it is stored.
                Current.StarName = UCase(GetSystemEDSM(StarName, Current.StarName, Ar_REF_Stardata(a)))
                ' Each coordinate goes through TryCDec with 0 as its second argument before it is
                ' stored as a Decimal.
                Current.StarPosX = TryCDec(GetSystemEDSM(StarPosX, Current.StarPosX, Ar_REF_Stardata(a)), 0)
                Current.StarPosY = TryCDec(GetSystemEDSM(StarPosY, Current.StarPosY, Ar_REF_Stardata(a)), 0)
                Current.StarPosZ = TryCDec(GetSystemEDSM(StarPosZ, Current.StarPosZ, Ar_REF_Stardata(a)), 0)
                Exit For
            End If

        Next a
        ' Reached on every way out of the loop: a match here, a match in another block first, or
        ' the end of the slice.
        PP_Find_EDDB_Entry_BlockReady(Block) = True
    End Sub
    Public Sub C32_Find_EDDB_Entry_Block13()

        Dim Block As Integer = 13
        PP_Find_EDDB_Entry_BlockReady(Block) = False
        Dim ArUntil As Integer
        Dim FromEntry As Integer
        Dim StarPosX As String = """x"""
        Dim StarPosY As String = """y"""
        Dim StarPosZ As String = """z"""
        Dim StarID As String = """id"""
        Dim StarName As String = """name"""

        ' Block 13 scans from BR * 12 to BR * 13, or to UBound(Ar_REF_Stardata) when UsedCPUCores
        ' is 13; with BR at 1000 that is 12000 through 13000.
        If UsedCPUCores = Block Then
            ArUntil = UBound(Ar_REF_Stardata)
        Else : ArUntil = BR * Block : End If
        FromEntry = BR * (Block - 1)

        For a = FromEntry To ArUntil
            If EDDB_Breaker = True Then Exit For

            If Ar_REF_Stardata(a).ToString.Contains(StarID & ":" & Current.StarID & ",""edsm_id") = True Then
                EDDB_Breaker = True
                Current.StarName = UCase(GetSystemEDSM(StarName, Current.StarName, Ar_REF_Stardata(a)))
                Current.StarPosX = TryCDec(GetSystemEDSM(StarPosX, Current.StarPosX, Ar_REF_Stardata(a)), 0)
                Current.StarPosY = TryCDec(GetSystemEDSM(StarPosY, Current.StarPosY, Ar_REF_Stardata(a)), 0)
                Current.StarPosZ = TryCDec(GetSystemEDSM(StarPosZ, Current.StarPosZ, Ar_REF_Stardata(a)), 0)
                Exit For
            End If

        Next a
        PP_Find_EDDB_Entry_BlockReady(Block) = True
    End Sub
    Public Sub C32_Find_EDDB_Entry_Block14()

        Dim Block As Integer = 14
        PP_Find_EDDB_Entry_BlockReady(Block) = False
        Dim ArUntil As Integer
        Dim FromEntry As Integer
        Dim StarPosX As String = """x"""
        Dim StarPosY As String = """y"""
        Dim StarPosZ As String = """z"""
        Dim StarID As String = """id"""
        Dim StarName As String = """name"""

        If UsedCPUCores = Block Then
            ArUntil = UBound(Ar_REF_Stardata)
        Else : ArUntil = BR * Block : End If
        ' Block 14 starts at BR * 13, the same index where block 13 ends, so that one entry is
        ' checked by both blocks.
        FromEntry = BR * (Block - 1)

        For a = FromEntry To ArUntil
            If EDDB_Breaker = True Then Exit For

            If Ar_REF_Stardata(a).ToString.Contains(StarID & ":" & Current.StarID & ",""edsm_id") = True Then
                EDDB_Breaker = True
                Current.StarName = UCase(GetSystemEDSM(StarName, Current.StarName, Ar_REF_Stardata(a)))
                Current.StarPosX = TryCDec(GetSystemEDSM(StarPosX, Current.StarPosX, Ar_REF_Stardata(a)), 0)
                Current.StarPosY = TryCDec(GetSystemEDSM(StarPosY, Current.StarPosY, Ar_REF_Stardata(a)), 0)
                Current.StarPosZ = TryCDec(GetSystemEDSM(StarPosZ, Current.StarPosZ, Ar_REF_Stardata(a)), 0)
                Exit For
            End If

        Next a
        PP_Find_EDDB_Entry_BlockReady(Block) = True
    End Sub
    Public Sub C32_Find_EDDB_Entry_Block15()

        Dim Block As Integer = 15
        PP_Find_EDDB_Entry_BlockReady(Block) = False
        Dim ArUntil As Integer
        Dim FromEntry As Integer
        Dim StarPosX As String = """x"""
        Dim StarPosY As String = """y"""
        Dim StarPosZ As String = """z"""
        Dim StarID As String = """id"""
        Dim StarName As String = """name"""

        If UsedCPUCores = Block Then
            ArUntil = UBound(Ar_REF_Stardata)
        Else : ArUntil = BR * Block : End If
        FromEntry = BR * (Block - 1)

        For a = FromEntry To ArUntil
            If EDDB_Breaker = True Then Exit For

            ' Because the loop exits on its first match, Current receives the values of the first
            ' matching line in this slice only.
            If Ar_REF_Stardata(a).ToString.Contains(StarID & ":" & Current.StarID & ",""edsm_id") = True Then
                EDDB_Breaker = True
                Current.StarName = UCase(GetSystemEDSM(StarName, Current.StarName, Ar_REF_Stardata(a)))
                Current.StarPosX = TryCDec(GetSystemEDSM(StarPosX, Current.StarPosX, Ar_REF_Stardata(a)), 0)
                Current.StarPosY = TryCDec(GetSystemEDSM(StarPosY, Current.StarPosY, Ar_REF_Stardata(a)), 0)
                Current.StarPosZ = TryCDec(GetSystemEDSM(StarPosZ, Current.StarPosZ, Ar_REF_Stardata(a)), 0)
                Exit For
            End If

        Next a
        PP_Find_EDDB_Entry_BlockReady(Block) = True
    End Sub
    Public Sub C32_Find_EDDB_Entry_Block16()

        Dim Block As Integer = 16
        PP_Find_EDDB_Entry_BlockReady(Block) = False
        Dim ArUntil As Integer
        Dim FromEntry As Integer
        Dim StarPosX As String = """x"""
        Dim StarPosY As String = """y"""
        Dim StarPosZ As String = """z"""
        Dim StarID As String = """id"""
        Dim StarName As String = """name"""

        ' When UsedCPUCores is 16 this is the final block, and it runs from BR * 15 to the last
        ' index of Ar_REF_Stardata.
        If UsedCPUCores = Block Then
            ArUntil = UBound(Ar_REF_Stardata)
        Else : ArUntil = BR * Block : End If
        FromEntry = BR * (Block - 1)

        For a = FromEntry To ArUntil
            If EDDB_Breaker = True Then Exit For

            If Ar_REF_Stardata(a).ToString.Contains(StarID & ":" & Current.StarID & ",""edsm_id") = True Then
                EDDB_Breaker = True
                Current.StarName = UCase(GetSystemEDSM(StarName, Current.StarName, Ar_REF_Stardata(a)))
                Current.StarPosX = TryCDec(GetSystemEDSM(StarPosX, Current.StarPosX, Ar_REF_Stardata(a)), 0)
                Current.StarPosY = TryCDec(GetSystemEDSM(StarPosY, Current.StarPosY, Ar_REF_Stardata(a)), 0)
                Current.StarPosZ = TryCDec(GetSystemEDSM(StarPosZ, Current.StarPosZ, Ar_REF_Stardata(a)), 0)
                Exit For
            End If

        Next a
        PP_Find_EDDB_Entry_BlockReady(Block) = True
    End Sub

    ''' <summary>
    ''' Starts the station blocks asynchronously, then holds the caller until every started block
    ''' reports ready, keeping the window responsive while it waits.
    ''' </summary>
    Public Sub PP_EDDB_REF_Stations(pCores As Integer)

        Dim ThB1R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block1)
        ' BeginInvoke on an Action runs the method on a thread-pool thread and returns at once.
        ' The IAsyncResult is discarded, so the ready flags are the only sign of completion. Block
        ' 1 always starts, and block N starts only when pCores is at least N, up to block 32.
        ThB1R.BeginInvoke(Nothing, Nothing)
        If pCores > 1 Then
            Dim ThB2R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block2)
            ThB2R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 2 Then
            Dim ThB3R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block3)
            ThB3R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 3 Then
            Dim ThB4R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block4)
            ThB4R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 4 Then
            Dim ThB5R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block5)
            ThB5R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 5 Then
            Dim ThB6R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block6)
            ThB6R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 6 Then
            Dim ThB7R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block7)
            ThB7R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 7 Then
            Dim ThB8R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block8)
            ThB8R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 8 Then
            Dim ThB9R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block9)
            ThB9R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 9 Then
            Dim ThB10R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block10)
            ThB10R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 10 Then
            Dim ThB11R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block11)
            ThB11R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 11 Then
            Dim ThB12R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block12)
            ThB12R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 12 Then
            Dim ThB13R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block13)
            ThB13R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 13 Then
            Dim ThB14R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block14)
            ThB14R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 14 Then
            Dim ThB15R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block15)
            ThB15R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 15 Then
            Dim ThB16R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block16)
            ThB16R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 16 Then
            Dim ThB17R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block17)
            ThB17R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 17 Then
            Dim ThB18R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block18)
            ThB18R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 18 Then
            Dim ThB19R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block19)
            ThB19R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 19 Then
            Dim ThB20R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block20)
            ThB20R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 20 Then
            Dim ThB21R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block21)
            ThB21R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 21 Then
            Dim ThB22R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block22)
            ThB22R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 22 Then
            Dim ThB23R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block23)
            ThB23R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 23 Then
            Dim ThB24R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block24)
            ThB24R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 24 Then
            Dim ThB25R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block25)
            ThB25R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 25 Then
            Dim ThB26R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block26)
            ThB26R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 26 Then
            Dim ThB27R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block27)
            ThB27R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 27 Then
            Dim ThB28R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block28)
            ThB28R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 28 Then
            Dim ThB29R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block29)
            ThB29R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 29 Then
            Dim ThB30R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block30)
            ThB30R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 30 Then
            Dim ThB31R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block31)
            ThB31R.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 31 Then
            Dim ThB32R As New System.Action(AddressOf C32_EDDB_REF_Stations_Block32)
            ThB32R.BeginInvoke(Nothing, Nothing)
        End If

        ' Waits on the blocks in order from 1 to pCores; a later block that finishes early is
        ' simply found ready when its turn comes.
        For a = 1 To pCores
Wait:
            ' While the current block is not ready, this loop refreshes the time estimate and the
            ' progress bar. Application.DoEvents lets the window handle its messages before GoTo
            ' repeats the check.
            If PP_EDDB_REF_Stations_BlockReady(a) = False Then
                VELRELIN_Launcher_UI.TXT_TimeLeft.Text = Get_Intervall(UBound(Ar_REF_Stationdata), 5).ToString("mm\:ss")
                ' Percentage of processed rows; for example, AzProcessed at 2500 against an upper
                ' bound of 10000 gives 25.
                VELRELIN_Launcher_UI.EDDB_Progressbar.Value = (AzProcessed / UBound(Ar_REF_Stationdata) * 100)
                Application.DoEvents()
                GoTo Wait
            End If
            ' Resetting the flag after seeing true leaves it false for the next run.
            PP_EDDB_REF_Stations_BlockReady(a) = False
        Next a

    End Sub
    ''' <summary>
    ''' Block 1 of the station pass parses each line in its slice of Ar_REF_Stationdata and files
    ''' its fields in Ar_REF_Stations under the station's id.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block1()

        Dim Block As Integer = 1
        PP_EDDB_REF_Stations_BlockReady(Block) = False

        Dim ProcStart As Date
        Dim ProcEnd As Date
        Dim StationID As Integer = 0
        Dim StationID_EDDB As String = "id"
        Dim StationSystemID As String = "system_id"
        Dim SystemIDEDDB As Decimal = 0
        Dim StationLastUpdate As String = "updated_at"
        Dim StationLastUpdateDec As Decimal = 0
        Dim StationName As String = "name"
        Dim tmpName As String = ""
        Dim ArUntil As Integer
        Dim FromEntry As Integer
        ' Unlike the star search, this slice ends at BR * Block - 1, so with BR at 1000 block 1
        ' covers 0 through 999. When it is the only block, it runs to the end of the array.
        If UsedCPUCores = Block Then
            ArUntil = UBound(Ar_REF_Stationdata)
        Else : ArUntil = BR * Block - 1 : End If

        Try

            FromEntry = BR * (Block - 1)
            For a = FromEntry To ArUntil

                ProcStart = Now

                ' These keys are unquoted, unlike those of the star search. Each GetSystem call
                ' reads one field from the same line and is passed the variable's current value as
                ' its second argument.
                StationID = MD_VELRELIN_Functions.GetSystem(StationID_EDDB, StationID, Ar_REF_Stationdata(a), "")
                SystemIDEDDB = TryCDec(MD_VELRELIN_Functions.GetSystem(StationSystemID, SystemIDEDDB, Ar_REF_Stationdata(a), ""), 0)
                StationLastUpdateDec = MD_VELRELIN_Functions.GetSystem(StationLastUpdate, StationLastUpdateDec, Ar_REF_Stationdata(a), "")
                tmpName = MD_VELRELIN_Functions.GetSystem(StationName, tmpName, Ar_REF_Stationdata(a), "")
                ' updated_at is treated as a Unix timestamp and turned into a Date, then into an
                ' OLE Automation day count. Fix drops the fractional time of day, so an OA value
                ' of 1.75 becomes 1, and any moment on the same day gives the same integer.
                Dim LastUpdateDatetime As Date = MD_VELRELIN_Functions.UnixToDateTime(StationLastUpdateDec)
                Dim LastUpdateInt = CInt(Fix(LastUpdateDatetime.ToOADate))

                ' The station id is used directly as the row index, so Ar_REF_Stations must be
                ' dimensioned past the largest id. Columns 1 to 5 hold the system id, the source
                ' line index, the update day, the name and the id again.
                Ar_REF_Stations(StationID, 1) = SystemIDEDDB
                Ar_REF_Stations(StationID, 2) = a
                Ar_REF_Stations(StationID, 3) = LastUpdateInt
                Ar_REF_Stations(StationID, 4) = tmpName
                Ar_REF_Stations(StationID, 5) = StationID

                ProcEnd = Now
                ' Interlocked keeps the shared totals exact while several blocks add to them at
                ' once. AzProcessed also drives the progress bar in PP_EDDB_REF_Stations.
                Threading.Interlocked.Add(ProcTicks, ProcEnd.Subtract(ProcStart).Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' The breaker is checked after the row is stored, so the current row always
                ' finishes even when the breaker is already set.
                If EDDB_Breaker = True Then Exit For

            Next a
        Catch ex As Exception
            ' The Try wraps the whole loop, so an exception abandons every remaining row in this
            ' block. The log records the last parsed ids and the upper bound of Ar_REF_Stations.
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & Block & vbNewLine & "StationID EDDB: " & StationID & vbNewLine & "SystemID EDDB: " & SystemIDEDDB & vbNewLine & "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try
        ' Placed after the Try so that the flag is set even when an exception stopped the loop;
        ' otherwise the waiting loop in PP_EDDB_REF_Stations would spin forever.
        PP_EDDB_REF_Stations_BlockReady(Block) = True

    End Sub
End Module
