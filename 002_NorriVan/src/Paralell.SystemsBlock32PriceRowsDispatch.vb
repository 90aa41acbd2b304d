' Splits two bulk-import jobs into numbered blocks that run side by side. Each block writes only
' its own slot of shared arrays and sets its own ready flag when it finishes. The system extractor
' for block 32 reads one JSON system record and pulls fields out of it. It appends flattened
' faction lines to FactionArr and a rebuilt JSON line to SystemArr. PP_Prices starts up to 32
' price workers asynchronously, then polls their ready flags in block order while keeping the UI
' responsive. Each price worker walks a contiguous range of market rows and writes a day, time and
' identifier into Launch.Ar_DBRegMarkets when the incoming day is newer than the stored one.
Imports Newtonsoft.Json
Partial Module Paralell
    ''' <summary>
    ''' Handles the 32nd slot of the parallel system extraction and works only on index 31 of
    ''' ProcStrings, FactionArr and SystemArr, so it never touches another block's data.
    ''' </summary>
    Public Sub C32_ExtractSystems_Block32()

        Dim BlockNumber As Integer = 32
        ' Cleared first so a waiter sees the block as busy until the end; both exit paths set the
        ' flag back to True.
        PP_Systems_BlockReady(BlockNumber) = False
        Dim inStr As String = ProcStrings(BlockNumber - 1)
        ' A missing input string means there is nothing for this block: it is flagged ready at
        ' once and adds nothing.
        If IsNothing(inStr) Then PP_Systems_BlockReady(BlockNumber) = True : Exit Sub
        Dim SysName = ""
        Dim SysX As Single = 0
        Dim SysY As Single = 0
        Dim SysZ As Single = 0
        Dim SysAllegiance = ""
        Dim SysGov = ""
        Dim SysEconomy = ""
        Dim SysSec = ""
        Dim SysPop As Long = 0
        Dim SysDate = ""
        Dim SysState = ""
        Dim SysControllingFaction = ""
        Dim SysFactions = ""
        Dim SysPower As String
        ' Input without "id64" is skipped entirely, but the flag is still raised at the end.
        If inStr.Contains("id64") Then
            ' Drops the trailing comma the line carries as part of a larger list, so it parses as
            ' a standalone JSON value.
            If Right(inStr, 1) = "," Then inStr = Left(inStr, Len(inStr) - 1)
            ' The record is deserialized, but apart from factions every field is read by GetSystem
            ' from the indented text of jsonInst.ToString, not looked up by key.
            Dim jsonInst As Object = JsonConvert.DeserializeObject(Of Object)(inStr)
            SysName = GetSystem("name"":", "", jsonInst.ToString)
            Dim SysID64 As Long = 0
            SysID64 = CLng(GetSystem("id64", SysID64, jsonInst.ToString))
            SysX = TryCDec(GetSystem("x""", 0!, jsonInst.ToString), 0)
            SysY = TryCDec(GetSystem("y""", 0!, jsonInst.ToString), 0)
            ' z is the last coordinate, so its text can carry the newline and closing brace of the
            ' coordinate object; these are stripped before TryCDec, which falls back to 0 on bad
            ' text.
            SysZ = TryCDec(Replace(GetSystem("z""", 0!, jsonInst.ToString), Environment.NewLine & "  }", ""), 0)
            SysAllegiance = GetSystem("allegiance"":", "", jsonInst.ToString)
            SysGov = GetSystem("government"":", "", jsonInst.ToString)
            SysEconomy = GetSystem("economy"":", "", jsonInst.ToString)
            ' An extracted value of "ul" is stored as "None"; the same mapping is applied to the
            ' system state below.
            If SysEconomy = "ul" Then SysEconomy = "None"
            SysSec = GetSystem("security"":", "", jsonInst.ToString)
            SysPop = Val(GetSystem("population", 0L, jsonInst.ToString))
            ' Quotes are removed so ConvertDate receives the bare date text.
            SysDate = Replace(GetSystem("""date"":", "", jsonInst.ToString), """", "")
            SysState = GetSystem("state"":", "", jsonInst.ToString)
            If SysState = "ul" Then SysState = "None"
            ' Two steps: the first call, with its extra arguments, returns the controllingFaction
            ' fragment. The second call searches only that fragment, so the name found belongs to
            ' the faction rather than to the system.
            SysControllingFaction = GetSystem("controllingFaction"":", "", jsonInst.ToString, True, "},")
            SysControllingFaction = GetSystem("name"":", "", SysControllingFaction)
            SysFactions = """factions"":[]"
            ' Late-bound key lookup on the parsed object; it gives Nothing when the record has no
            ' factions key, and the loop is then skipped.
            Dim FN As Object = jsonInst("factions")
            If Not IsNothing(FN) Then
                SysFactions = "factions"":["
                Dim FS = ""
                For Each child In FN
                    Dim SFN = GetSystem("name"":", "", child.ToString)
                    Dim SFState = GetSystem("state"":", "", child.ToString)
                    Dim SFGov = GetSystem("government"":", "", child.ToString)
                    Dim SFInf As Single = TryCDec(GetSystem("influence", 0!, child.ToString), 0)
                    Dim SFAllegiance = GetSystem("allegiance"":", "", child.ToString)
                    Dim SFStr As Long = CLng(GetSystem("lastUpdate", 0L, child.ToString))
                    ' lastUpdate goes through UnixToDateTime and is then turned into an OLE
                    ' Automation day number with its fractional time kept.
                    Dim SFDate = UnixToDateTime(SFStr).ToOADate
                    ' Factions with no state get upper-case "NONE", unlike the mixed-case "None"
                    ' used at system level.
                    If SFState = "" Then SFState = "NONE"
                    ' Example line: "123:Alpha;Boom;Democracy;0.25;Federation;45000.5". The id64
                    ' prefix ties each faction to its system, and the fields after the colon are
                    ' separated by semicolons.
                    FS = CStr(SysID64) & ":" & SFN & ";" & SFState & ";" & SFGov & ";" & CStr(SFInf) & ";" & SFAllegiance & ";" & CStr(SFDate)
                    FactionArr(BlockNumber - 1).Add(FS)
                Next
                SysFactions = SysFactions & FS & "]"
            End If
            SysPower = ""
            ' Matches PowerStr lines of the form "id64:power". The colon is included in the prefix
            ' so that id 12 does not match a line for 123; only the first match is used.
            Dim Ind = PowerStr.FindIndex(Function(PowerLine) PowerLine.StartsWith(CStr(SysID64) & ":"))
            ' Split(":")(1) keeps the text between the first and second colon.
            If Ind <> -1 Then SysPower = PowerStr(Ind).Split(":")(1)
            Dim SystemDate = ConvertDate(SysDate)
            Dim UNIXDATE = DateTimeToUnix(SystemDate)
            ' Fix keeps only the whole day of the OLE date, so the time of day is dropped:
            ' 45000.75 becomes 45000.
            Dim FUNIXDATE = Fix(SystemDate.ToOADate)

            ' Coordinates are formatted with InvariantCulture so the decimal separator is always
            ' "." whatever the machine locale. Population is written as a quoted string and date
            ' as a bare day number.
            Dim DBSys As String = "{""id64"":" & CStr(SysID64) & ",""name"":""" & CStr(SysName) & """,""x"":" & SysX.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""y"":" & SysY.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""z"":" & SysZ.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",""allegiance"":""" & CStr(SysAllegiance) & """,""government"":""" & CStr(SysGov) & """,""economy"":""" & CStr(SysEconomy) & """,""security"":""" & CStr(SysSec) & """,""population"":""" & SysPop.ToString & """,""state"":""" & CStr(SysState) & """,""controllingFaction"":""" & SysControllingFaction & """,""power"":""" & SysPower & """,""date"":" & FUNIXDATE & "}"
            ' The rebuilt line goes into this block's own slot, so no locking is needed here.
            SystemArr(BlockNumber - 1).Add(DBSys)
        End If
        PP_Systems_BlockReady(BlockNumber) = True
    End Sub
    ''' <summary>
    ''' Launches price workers 1 to pCores, with blocks existing only up to 32, and blocks the
    ''' caller until every launched worker has flagged itself ready.
    ''' </summary>
    Public Sub PP_Prices(pCores As Integer)
        Dim DT1 As New Action(AddressOf C32_Prices_Block1)
        ' BeginInvoke runs the delegate on a thread pool thread and returns immediately;
        ' completion is signalled only through PP_Prices_BlockReady, never through EndInvoke.
        DT1.BeginInvoke(Nothing, Nothing)
        ' Each further block starts only when pCores exceeds its number minus one, so pCores = 4
        ' starts blocks 1 through 4.
        If pCores > 1 Then
            Dim DT2 As New Action(AddressOf C32_Prices_Block2)
            DT2.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 2 Then
            Dim DT3 As New Action(AddressOf C32_Prices_Block3)
            DT3.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 3 Then
            Dim DT4 As New Action(AddressOf C32_Prices_Block4)
            DT4.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 4 Then
            Dim DT5 As New Action(AddressOf C32_Prices_Block5)
            DT5.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 5 Then
            Dim DT6 As New Action(AddressOf C32_Prices_Block6)
            DT6.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 6 Then
            Dim DT7 As New Action(AddressOf C32_Prices_Block7)
            DT7.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 7 Then
            Dim DT8 As New Action(AddressOf C32_Prices_Block8)
            DT8.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 8 Then
            Dim DT9 As New Action(AddressOf C32_Prices_Block9)
            DT9.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 9 Then
            Dim DT10 As New Action(AddressOf C32_Prices_Block10)
            DT10.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 10 Then
            Dim DT11 As New Action(AddressOf C32_Prices_Block11)
            DT11.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 11 Then
            Dim DT12 As New Action(AddressOf C32_Prices_Block12)
            DT12.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 12 Then
            Dim DT13 As New Action(AddressOf C32_Prices_Block13)
            DT13.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 13 Then
            Dim DT14 As New Action(AddressOf C32_Prices_Block14)
            DT14.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 14 Then
            Dim DT15 As New Action(AddressOf C32_Prices_Block15)
            DT15.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 15 Then
            Dim DT16 As New Action(AddressOf C32_Prices_Block16)
            DT16.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 16 Then
            Dim DT17 As New Action(AddressOf C32_Prices_Block17)
            DT17.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 17 Then
            Dim DT18 As New Action(AddressOf C32_Prices_Block18)
            DT18.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 18 Then
            Dim DT19 As New Action(AddressOf C32_Prices_Block19)
            DT19.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 19 Then
            Dim DT20 As New Action(AddressOf C32_Prices_Block20)
            DT20.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 20 Then
            Dim DT21 As New Action(AddressOf C32_Prices_Block21)
            DT21.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 21 Then
            Dim DT22 As New Action(AddressOf C32_Prices_Block22)
            DT22.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 22 Then
            Dim DT23 As New Action(AddressOf C32_Prices_Block23)
            DT23.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 23 Then
            Dim DT24 As New Action(AddressOf C32_Prices_Block24)
            DT24.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 24 Then
            Dim DT25 As New Action(AddressOf C32_Prices_Block25)
            DT25.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 25 Then
            Dim DT26 As New Action(AddressOf C32_Prices_Block26)
            DT26.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 26 Then
            Dim DT27 As New Action(AddressOf C32_Prices_Block27)
            DT27.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 27 Then
            Dim DT28 As New Action(AddressOf C32_Prices_Block28)
            DT28.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 28 Then
            Dim DT29 As New Action(AddressOf C32_Prices_Block29)
            DT29.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 29 Then
            Dim DT30 As New Action(AddressOf C32_Prices_Block30)
            DT30.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 30 Then
            Dim DT31 As New Action(AddressOf C32_Prices_Block31)
            DT31.BeginInvoke(Nothing, Nothing)
        End If
        ' Block 32 is the last that can be started, so it runs only when pCores is 32 or more.
        If pCores > 31 Then
            Dim DT32 As New Action(AddressOf C32_Prices_Block32)
            DT32.BeginInvoke(Nothing, Nothing)
        End If

        ' Waits in block order. A later block that finishes early keeps its True flag until the
        ' loop reaches it, so finish order does not matter.
        For I = 1 To pCores
            Do Until PP_Prices_BlockReady(I)
                ' VB "/" is floating division, so 250 of 1000 markets shows "25%", and 1 of 3
                ' shows "33.3333333333333%".
                Launch.Tray.Text = "Updating commodity prices..." & CStr((Launch.AzProcessed / Launch.AzDBRegMarkets) * 100) & "%"
                ' DoEvents keeps the message loop running during this busy-wait, so the UI and
                ' tray stay responsive while workers run.
                Application.DoEvents()
            Loop
            ' Reset after reading so a later run cannot be satisfied by a stale True left over
            ' from this one.
            PP_Prices_BlockReady(I) = False
        Next
    End Sub
    ''' <summary>
    ''' Block 1 of the price update. It compares each price line in its range with row X of
    ''' Launch.Ar_DBRegMarkets and overwrites the row only when the line is for a later day.
    ''' </summary>
    Public Sub C32_Prices_Block1()
        Dim BlockNumber As Integer = 1
        PP_Prices_BlockReady(BlockNumber) = False
        Dim LoopEnd As Integer
        ' Rows are split into runs of BR. The block whose number equals UsedCPUCores also takes
        ' the remainder: with 1003 markets, BR 250 and 4 cores, block 1 covers 1 to 250 and block
        ' 4 covers 751 to 1003.
        If Launch.UsedCPUCores = BlockNumber Then LoopEnd = Launch.AzDBRegMarkets Else LoopEnd = (Launch.BR * BlockNumber)

        For X = (Launch.BR * (BlockNumber - 1)) + 1 To LoopEnd
            Dim StartTime As Date = Now
            ' PriceStr is zero-based while market rows start at 1, hence X - 1.
            Dim instring = PriceStr(X - 1)
            If IsNothing(instring) Then
                GoTo NextRecord
            End If
            ' Field 1 is the identifier stored in column 40 and field 2 is an OLE date number;
            ' field 0 is not used here.
            Dim SLine = instring.Split(":"c)
            Dim SId = SLine(1)
            ' Unparseable text falls back to 0, which is the OLE base date of 30 December 1899.
            Dim OADate As Date = Date.FromOADate(Convert.ToDouble(TryCDec(SLine(2), 0)))
            ' AddYears shifts the date by 1286 years and leaves the time of day unchanged.
            Dim NewOADate = OADate.AddYears(1286)
            Dim TotalDays As Integer = Fix(NewOADate.ToOADate)
            ' Only the fractional day is formatted, so a fraction of 0.75 gives "18:00:00".
            Dim time = Date.FromOADate(NewOADate.ToOADate - TotalDays).ToString("HH:mm:ss")

            Dim EDDate As Integer = CInt(Launch.Ar_DBRegMarkets(X, 10))
            ' Strictly greater: a line for the same day with a later time does not replace the
            ' stored day, time or identifier.
            If TotalDays > EDDate Then
                Launch.Ar_DBRegMarkets(X, 10) = TotalDays
                Launch.Ar_DBRegMarkets(X, 11) = time
                Launch.Ar_DBRegMarkets(X, 40) = SId
            End If
NextRecord:
            ' On abort the flag is still raised before leaving, so the wait loop in PP_Prices does
            ' not hang. The aborted record is not added to the progress count.
            If AbortUpdate = True Then PP_Prices_BlockReady(BlockNumber) = True : Exit Sub
            Dim EndTime As Date = Now
            Dim deltaTicks As TimeSpan = EndTime.Subtract(StartTime)
            ' Several workers add to the same totals at once, so Interlocked keeps the updates
            ' from being lost.
            Threading.Interlocked.Add(ProcTicks, deltaTicks.Ticks)
            ' Null lines reach here through NextRecord and still count as processed, so progress
            ' can reach 100%.
            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next

        ' Raised only after the whole range is done; PP_Prices resets it once it has seen it.
        PP_Prices_BlockReady(BlockNumber) = True
    End Sub
    ''' <summary>
    ''' Block 2 repeats block 1 over rows BR + 1 to 2 * BR, or to AzDBRegMarkets when two cores are
    ''' used.
    ''' </summary>
    Public Sub C32_Prices_Block2()
        Dim BlockNumber As Integer = 2
        PP_Prices_BlockReady(BlockNumber) = False
        Dim LoopEnd As Integer
        If Launch.UsedCPUCores = BlockNumber Then LoopEnd = Launch.AzDBRegMarkets Else LoopEnd = (Launch.BR * BlockNumber)

        For X = (Launch.BR * (BlockNumber - 1)) + 1 To LoopEnd
            Dim StartTime As Date = Now
            Dim instring = PriceStr(X - 1)
            If IsNothing(instring) Then
                GoTo NextRecord
            End If
            Dim SLine = instring.Split(":"c)
            Dim SId = SLine(1)
            ' An empty or non-numeric date field gives day 0 before the shift, so such a line
            ' updates the row only if the shifted day still beats the stored one.
            Dim OADate As Date = Date.FromOADate(Convert.ToDouble(TryCDec(SLine(2), 0)))
            Dim NewOADate = OADate.AddYears(1286)
            Dim TotalDays As Integer = Fix(NewOADate.ToOADate)
            Dim time = Date.FromOADate(NewOADate.ToOADate - TotalDays).ToString("HH:mm:ss")

            Dim EDDate As Integer = CInt(Launch.Ar_DBRegMarkets(X, 10))
            ' Stored day and new day are both whole OLE day numbers, so the comparison is day
            ' against day.
            If TotalDays > EDDate Then
                Launch.Ar_DBRegMarkets(X, 10) = TotalDays
                Launch.Ar_DBRegMarkets(X, 11) = time
                Launch.Ar_DBRegMarkets(X, 40) = SId
            End If
NextRecord:
            ' The abort flag is checked once per record, so a running block stops within one
            ' record of it being set.
            If AbortUpdate = True Then PP_Prices_BlockReady(BlockNumber) = True : Exit Sub
            Dim EndTime As Date = Now
            Dim deltaTicks As TimeSpan = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, deltaTicks.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next

        PP_Prices_BlockReady(BlockNumber) = True
    End Sub
    ''' <summary>
    ''' Block 3 covers rows 2 * BR + 1 to 3 * BR, or the remainder when it is the last used block.
    ''' </summary>
    Public Sub C32_Prices_Block3()
        Dim BlockNumber As Integer = 3
        PP_Prices_BlockReady(BlockNumber) = False
        Dim LoopEnd As Integer
        If Launch.UsedCPUCores = BlockNumber Then LoopEnd = Launch.AzDBRegMarkets Else LoopEnd = (Launch.BR * BlockNumber)

        For X = (Launch.BR * (BlockNumber - 1)) + 1 To LoopEnd
            Dim StartTime As Date = Now
            Dim instring = PriceStr(X - 1)
            If IsNothing(instring) Then
                GoTo NextRecord
            End If
            Dim SLine = instring.Split(":"c)
            Dim SId = SLine(1)
            Dim OADate As Date = Date.FromOADate(Convert.ToDouble(TryCDec(SLine(2), 0)))
            Dim NewOADate = OADate.AddYears(1286)
            Dim TotalDays As Integer = Fix(NewOADate.ToOADate)
            Dim time = Date.FromOADate(NewOADate.ToOADate - TotalDays).ToString("HH:mm:ss")

            ' Column 10 must hold a value CInt can convert, or the row throws before any
            ' comparison.
            Dim EDDate As Integer = CInt(Launch.Ar_DBRegMarkets(X, 10))
            If TotalDays > EDDate Then
                Launch.Ar_DBRegMarkets(X, 10) = TotalDays
                Launch.Ar_DBRegMarkets(X, 11) = time
                Launch.Ar_DBRegMarkets(X, 40) = SId
            End If
NextRecord:
            ' Same abort handling as the other blocks: flag first, then exit.
            If AbortUpdate = True Then PP_Prices_BlockReady(BlockNumber) = True : Exit Sub
            Dim EndTime As Date = Now
            Dim deltaTicks As TimeSpan = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, deltaTicks.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next

        PP_Prices_BlockReady(BlockNumber) = True
    End Sub
    ''' <summary>
    ''' Block 4 covers rows 3 * BR + 1 to 4 * BR, or the remainder up to AzDBRegMarkets when four
    ''' cores are used.
    ''' </summary>
    Public Sub C32_Prices_Block4()
        Dim BlockNumber As Integer = 4
        PP_Prices_BlockReady(BlockNumber) = False
        Dim LoopEnd As Integer
        If Launch.UsedCPUCores = BlockNumber Then LoopEnd = Launch.AzDBRegMarkets Else LoopEnd = (Launch.BR * BlockNumber)

        For X = (Launch.BR * (BlockNumber - 1)) + 1 To LoopEnd
            Dim StartTime As Date = Now
            Dim instring = PriceStr(X - 1)
            If IsNothing(instring) Then
                GoTo NextRecord
            End If
            Dim SLine = instring.Split(":"c)
            Dim SId = SLine(1)
            Dim OADate As Date = Date.FromOADate(Convert.ToDouble(TryCDec(SLine(2), 0)))
            Dim NewOADate = OADate.AddYears(1286)
            Dim TotalDays As Integer = Fix(NewOADate.ToOADate)
            Dim time = Date.FromOADate(NewOADate.ToOADate - TotalDays).ToString("HH:mm:ss")

            Dim EDDate As Integer = CInt(Launch.Ar_DBRegMarkets(X, 10))
            ' All three columns are written together, so day, time and identifier always come from
            ' the same price line.
            If TotalDays > EDDate Then
                Launch.Ar_DBRegMarkets(X, 10) = TotalDays
                Launch.Ar_DBRegMarkets(X, 11) = time
                Launch.Ar_DBRegMarkets(X, 40) = SId
            End If
NextRecord:
            If AbortUpdate = True Then PP_Prices_BlockReady(BlockNumber) = True : Exit Sub
            Dim EndTime As Date = Now
            Dim deltaTicks As TimeSpan = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, deltaTicks.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next
        PP_Prices_BlockReady(BlockNumber) = True
    End Sub
    ''' <summary>
    ''' Block 5 covers rows 4 * BR + 1 to 5 * BR, or the remainder when it is the last block.
    ''' </summary>
    Public Sub C32_Prices_Block5()
        Dim BlockNumber As Integer = 5
        PP_Prices_BlockReady(BlockNumber) = False
        Dim LoopEnd As Integer
        If Launch.UsedCPUCores = BlockNumber Then LoopEnd = Launch.AzDBRegMarkets Else LoopEnd = (Launch.BR * BlockNumber)

        For X = (Launch.BR * (BlockNumber - 1)) + 1 To LoopEnd
            Dim StartTime As Date = Now
            Dim instring = PriceStr(X - 1)
            If IsNothing(instring) Then
                GoTo NextRecord
            End If
            Dim SLine = instring.Split(":"c)
            Dim SId = SLine(1)
            Dim OADate As Date = Date.FromOADate(Convert.ToDouble(TryCDec(SLine(2), 0)))
            Dim NewOADate = OADate.AddYears(1286)
            Dim TotalDays As Integer = Fix(NewOADate.ToOADate)
            Dim time = Date.FromOADate(NewOADate.ToOADate - TotalDays).ToString("HH:mm:ss")

            Dim EDDate As Integer = CInt(Launch.Ar_DBRegMarkets(X, 10))
            If TotalDays > EDDate Then
                Launch.Ar_DBRegMarkets(X, 10) = TotalDays
                Launch.Ar_DBRegMarkets(X, 11) = time
                Launch.Ar_DBRegMarkets(X, 40) = SId
            End If
NextRecord:
            ' Exiting here skips the final flag line below, which is why the flag is set on this
            ' line as well.
            If AbortUpdate = True Then PP_Prices_BlockReady(BlockNumber) = True : Exit Sub
            Dim EndTime As Date = Now
            Dim deltaTicks As TimeSpan = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, deltaTicks.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next
        PP_Prices_BlockReady(BlockNumber) = True
    End Sub
    ''' <summary>
    ''' Block 6 covers rows 5 * BR + 1 to 6 * BR, or the remainder when six cores are used.
    ''' </summary>
    Public Sub C32_Prices_Block6()
        Dim BlockNumber As Integer = 6
        PP_Prices_BlockReady(BlockNumber) = False
        Dim LoopEnd As Integer
        If Launch.UsedCPUCores = BlockNumber Then LoopEnd = Launch.AzDBRegMarkets Else LoopEnd = (Launch.BR * BlockNumber)

        For X = (Launch.BR * (BlockNumber - 1)) + 1 To LoopEnd
            Dim StartTime As Date = Now
            Dim instring = PriceStr(X - 1)
            If IsNothing(instring) Then
                GoTo NextRecord
            End If
            Dim SLine = instring.Split(":"c)
            Dim SId = SLine(1)
            Dim OADate As Date = Date.FromOADate(Convert.ToDouble(TryCDec(SLine(2), 0)))
            Dim NewOADate = OADate.AddYears(1286)
            Dim TotalDays As Integer = Fix(NewOADate.ToOADate)
            Dim time = Date.FromOADate(NewOADate.ToOADate - TotalDays).ToString("HH:mm:ss")

            Dim EDDate As Integer = CInt(Launch.Ar_DBRegMarkets(X, 10))
            If TotalDays > EDDate Then
                Launch.Ar_DBRegMarkets(X, 10) = TotalDays
                Launch.Ar_DBRegMarkets(X, 11) = time
                Launch.Ar_DBRegMarkets(X, 40) = SId
            End If
NextRecord:
            If AbortUpdate = True Then PP_Prices_BlockReady(BlockNumber) = True : Exit Sub
            Dim EndTime As Date = Now
            Dim deltaTicks As TimeSpan = EndTime.Subtract(StartTime)
            ' Ticks are measured per record, including skipped null lines, and summed across all
            ' workers.
            Threading.Interlocked.Add(ProcTicks, deltaTicks.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next
        PP_Prices_BlockReady(BlockNumber) = True
    End Sub
    ''' <summary>
    ''' Block 7 covers rows 6 * BR + 1 to 7 * BR, or the remainder up to AzDBRegMarkets when seven
    ''' cores are used.
    ''' </summary>
    Public Sub C32_Prices_Block7()
        Dim BlockNumber As Integer = 7
        PP_Prices_BlockReady(BlockNumber) = False
        Dim LoopEnd As Integer
        If Launch.UsedCPUCores = BlockNumber Then LoopEnd = Launch.AzDBRegMarkets Else LoopEnd = (Launch.BR * BlockNumber)

        For X = (Launch.BR * (BlockNumber - 1)) + 1 To LoopEnd
            Dim StartTime As Date = Now
            Dim instring = PriceStr(X - 1)
            If IsNothing(instring) Then
                GoTo NextRecord
            End If
            Dim SLine = instring.Split(":"c)
            Dim SId = SLine(1)
            Dim OADate As Date = Date.FromOADate(Convert.ToDouble(TryCDec(SLine(2), 0)))
            Dim NewOADate = OADate.AddYears(1286)
            Dim TotalDays As Integer = Fix(NewOADate.ToOADate)
            Dim time = Date.FromOADate(NewOADate.ToOADate - TotalDays).ToString("HH:mm:ss")

            Dim EDDate As Integer = CInt(Launch.Ar_DBRegMarkets(X, 10))
            ' As in every block, the write happens only for a later day; rows are never moved back
            ' to an earlier one.
            If TotalDays > EDDate Then
                Launch.Ar_DBRegMarkets(X, 10) = TotalDays
                Launch.Ar_DBRegMarkets(X, 11) = time
                Launch.Ar_DBRegMarkets(X, 40) = SId
            End If
NextRecord:
            If AbortUpdate = True Then PP_Prices_BlockReady(BlockNumber) = True : Exit Sub
            Dim EndTime As Date = Now
            Dim deltaTicks As TimeSpan = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, deltaTicks.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next
        ' Marks block 7 done so the wait loop in PP_Prices can move past it.
        PP_Prices_BlockReady(BlockNumber) = True
    End Sub

End Module
