' Refreshes one block of rows in the station table Ar_DBRegMarkets from the raw station text
' records in StationStr. It is the worker for block number 23, part of a scheme that splits the
' rows into blocks of BR rows each. Rows whose updated_at value is not newer than column 34 are
' skipped unless RenewData is set. Any other row is copied into this worker's own Mdata row, has
' its fields overwritten with values parsed from the record, and is then written back. Progress is
' shared through Interlocked totals in ProcTicks and AzProcessed, and PP_Station_BlockReady(23) is
' False while the block runs. AbortUpdate ends the loop early.
Partial Module MD_Parallel
#Region "1.8 Update"
#Region "Stations Update"
    Public Sub C32_Station_Block23()
        Dim CPUCoreNr As Integer = 23
        ' The ready flag is set back to True only after the loop, so a caller polling it sees the
        ' block as busy the whole time. An abort also reaches that final assignment.
        PP_Station_BlockReady(CPUCoreNr) = False
        Dim ii As Integer
        Dim NowTick, LaterTick As Date
        Dim TickDiff As TimeSpan
        Dim TickDif As Long
        Dim Endwert As Integer
        Dim stats As String
        Dim StartP, EndP As Integer
        Dim actstate As String
        ' With BR = 100, core 23 covers rows 2201 to 2300. If it is the last used core, Endwert
        ' becomes AzArr, so the rows left over by the block size are included as well.
        If UsedCPUCores = CPUCoreNr Then
            Endwert = AzArr
        Else
            Endwert = BR * CPUCoreNr
        End If
        For ii = BR * (CPUCoreNr - 1) + 1 To Endwert
            NowTick = Now
            Dim Rec As String
            ' StationStr starts at index 0 while table rows start at 1, hence ii - 1. A Nothing
            ' slot is not parsed, but it is still timed and counted below.
            Rec = StationStr(ii - 1)
            If Not IsNothing(Rec) Then
                NoUpdate(CPUCoreNr) = False
                Dim marketchange As Integer = Ar_DBRegMarkets(ii, 34)
                '                the "{" is appended at start of each recordline 
                Dim Temp As Integer = 0
                Temp = GetSystem("updated_at", Temp, Rec, "")
                ' A row is skipped only when the stored value is at least the new one and
                ' RenewData is False. Otherwise column 34 takes the new timestamp before the row
                ' is copied, so the copy-back keeps it.
                If marketchange >= Temp _
                    And RenewData = False Then
                    NoUpdate(CPUCoreNr) = True
                Else
                    Ar_DBRegMarkets(ii, 34) = Temp
                End If
                If Not NoUpdate(CPUCoreNr) Then
                    ' Each core parses into its own Mdata row, so parallel workers do not
                    ' overwrite each other. Columns not rewritten below keep the values copied
                    ' here.
                    For i As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(CPUCoreNr, i) = Ar_DBRegMarkets(ii, i)
                    Next
                    DoUpdate = True
                    Dim Sur As String = ""

                    Sur = GetSystem("government""", Sur, Rec, "")
                    Mdata(CPUCoreNr, 28) = Sur
                    Dim Alle As Integer = 0

                    Alle = GetSystem("allegiance", Alle, Rec, "")
                    Mdata(CPUCoreNr, 6) = Alle
                    ' The type is looked up only while column 12 is still 0, so a type that is
                    ' already stored is never replaced.
                    If Mdata(CPUCoreNr, 12) = 0 Then
                        Dim Typ As Integer = 0
                        Typ = GetSystem("type", Typ, Rec, "")
                        Mdata(CPUCoreNr, 12) = Typ
                    End If
                    Dim Blm As Boolean = False
                    ' The text returned for each has_ flag has its quote characters removed, so it
                    ' converts to a Boolean and is stored as 1 or 0. The flags that follow use the
                    ' same pattern.
                    Blm = Replace(GetSystem("has_blackmarket", Blm, Rec, ""), ChrW(34), "")
                    If Blm Then
                        Mdata(CPUCoreNr, 18) = 1
                    Else
                        Mdata(CPUCoreNr, 18) = 0
                    End If
                    Dim ref As Boolean = False
                    ref = Replace(GetSystem("has_refuel", ref, Rec, ""), ChrW(34), "")
                    If ref Then
                        Mdata(CPUCoreNr, 13) = 1
                    Else
                        Mdata(CPUCoreNr, 13) = 0
                    End If
                    Dim arm As Boolean = False
                    arm = Replace(GetSystem("has_rearm", arm, Rec, ""), ChrW(34), "")
                    If arm Then
                        Mdata(CPUCoreNr, 15) = 1
                    Else
                        Mdata(CPUCoreNr, 15) = 0
                    End If
                    Dim rep As Boolean = False
                    rep = Replace(GetSystem("has_repair", rep, Rec, ""), ChrW(34), "")
                    If rep Then
                        Mdata(CPUCoreNr, 14) = 1
                    Else
                        Mdata(CPUCoreNr, 14) = 0
                    End If
                    Dim offc As Boolean = False
                    offc = Replace(GetSystem("has_material_trader", offc, Rec, ""), ChrW(34), "")
                    If offc Then
                        Mdata(CPUCoreNr, 36) = 1
                    Else
                        Mdata(CPUCoreNr, 36) = 0
                    End If
                    Dim offc1 As Boolean = False
                    offc1 = Replace(GetSystem("has_technology_broker", offc1, Rec, ""), ChrW(34), "")
                    If offc1 Then
                        Mdata(CPUCoreNr, 35) = 1
                    Else
                        Mdata(CPUCoreNr, 35) = 0
                    End If
                    Dim intstell As Boolean = False
                    intstell = Replace(GetSystem("has_interstellar_factors", intstell, Rec, ""), ChrW(34), "")
                    If intstell Then
                        Mdata(CPUCoreNr, 31) = 1
                    Else
                        Mdata(CPUCoreNr, 31) = 0
                    End If
                    Dim otf As Boolean = False
                    Dim stum As String = "selling_modules"
                    otf = Replace(GetSystem("has_outfitting", otf, Rec, ""), ChrW(34), "")

                    If otf Then
                        Mdata(CPUCoreNr, 16) = 1
                        '                also need to check for not empty outfitting = [],
                        StartP = InStr(Rec, stum) + Len(stum) + 3
                        EndP = InStr(Mid(Rec, StartP), "]") + StartP
                        stats = Mid(Rec, StartP, EndP - StartP - 1)
                        If stats = "" Then
                            Mdata(CPUCoreNr, 16) = 0
                            Mdata(CPUCoreNr, 39) = ""
                        Else
                            Mdata(CPUCoreNr, 16) = 1
                            Mdata(CPUCoreNr, 39) = stats
                        End If

                    Else
                        Mdata(CPUCoreNr, 16) = 0
                        Mdata(CPUCoreNr, 39) = ""
                    End If
                    Dim shp As Boolean = False
                    Dim sty As String = "selling_ships"
                    Dim tacd As Long = 0
                    shp = Replace(GetSystem("has_shipyard", shp, Rec, ""), ChrW(34), "")

                    If shp Then
                        Mdata(CPUCoreNr, 17) = 1
                        tacd = GetSystem(sty, tacd, Rec, "")
                        Mdata(CPUCoreNr, 21) = tacd
                    Else
                        Mdata(CPUCoreNr, 17) = 0
                        Mdata(CPUCoreNr, 21) = 0
                    End If
                    Dim estr As String = "economies"
                    ' Here EndP is the position of "]" itself, so a length of EndP - StartP takes
                    ' the list contents. The first two comma-separated entries become columns 7
                    ' and 8, and any missing entry stays "0" before the CInt conversion.
                    StartP = InStr(Rec, estr) + Len(estr) + 3
                    EndP = InStr(Mid(Rec, StartP), "]") - 1 + StartP
                    actstate = Replace(Mid(Rec, StartP, EndP - StartP), ChrW(34), "")
                    Dim Sec1 As String = "0"
                    Dim Sec2 As String = "0"
                    If Not IsNothing(actstate) Then
                        Dim sect() As String = actstate.Split(",")
                        ' Splitting an empty string yields one empty element, so an empty
                        ' economies list shows up as sect(0) = "".
                        If sect(0) = "" Then
                            Sec1 = "0"
                            Sec2 = "0"
                        Else
                            Sec1 = sect(0)
                            If sect.Length > 1 Then Sec2 = sect(1) Else Sec2 = "0"
                        End If
                    Else
                        Sec1 = "0"
                        Sec2 = "0"
                    End If
                    Mdata(CPUCoreNr, 7) = CInt(Sec1)
                    Mdata(CPUCoreNr, 8) = CInt(Sec2)
                    Dim Fac As String = "controllingFaction"
                    Dim ActControl As String = ""
                    Dim EconomicState As String = "states"
                    Dim ActSState As String = ""

                    ActControl = GetSystem(Fac, ActControl, Rec, "")
                    ' The states text is read, and upper-cased, only when a controlling faction is
                    ' present. Otherwise both columns are emptied.
                    If ActControl <> "" Then
                        Mdata(CPUCoreNr, 26) = ActControl
                        ActSState = UCase(GetSystem(EconomicState, ActSState, Rec, ""))
                        Mdata(CPUCoreNr, 27) = ActSState

                    Else
                        Mdata(CPUCoreNr, 26) = ""
                        Mdata(CPUCoreNr, 27) = ""
                    End If

                    Dim Bitwerte As Object = 0
                    Dim Ships As Integer
                    ' Every player ship whose columns 4 and 5 match this row's columns 4 and 2
                    ' sets bit number Ar_PlayerShips(Ships, 2). For example, ships with values 0
                    ' and 3 give 1 + 8 = 9, and two ships with the same value set that bit only
                    ' once.
                    For Ships = 1 To AzPlayerShips
                        If (Ar_PlayerShips(Ships, 4) = Ar_DBRegMarkets(ii, 4) And Ar_PlayerShips(Ships, 5) = Ar_DBRegMarkets(ii, 2)) Then

                            Bitwerte = Bitwerte Or CLng(2 ^ Ar_PlayerShips(Ships, 2))
                        End If

                    Next Ships
                    Mdata(CPUCoreNr, 19) = Bitwerte
                    Dim Rare As Long
                    For Rare = 1 To AzRares

                        ' The first rare whose column 8 matches column 38 supplies column 20. If
                        ' none matches, column 20 keeps the value copied from the row.
                        If Ar_DBRares(Rare, 8) = Ar_DBRegMarkets(ii, 38) Then Mdata(CPUCoreNr, 20) = Ar_DBRares(Rare, 1) : Exit For

                    Next
                    Dim prohibCommodStr As String = "prohibitedCommodities"
                    Dim prohibCommodSet As String = ""
                    StartP = InStr(Rec, prohibCommodStr) + Len(prohibCommodStr) + 3
                    EndP = InStr(Mid(Rec, StartP), "]") - 1 + StartP
                    ' For an empty list the "]" is at offset 1, so EndP equals StartP and column
                    ' 37 gets an empty string.
                    If EndP > StartP Then
                        stats = Replace(Mid(Rec, StartP, EndP - StartP), ChrW(34), "")
                        Mdata(CPUCoreNr, 37) = stats
                    Else
                        Mdata(CPUCoreNr, 37) = prohibCommodSet
                    End If

                    Mdata(CPUCoreNr, 34) = Ar_DBRegMarkets(ii, 34)
                    ' The finished scratch row is written back as a whole, including column 34
                    ' holding the new timestamp.
                    For ijj As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(ii, ijj) = Mdata(CPUCoreNr, ijj)
                    Next
                End If
            End If

            ' Abort is checked only after a row is fully written. The aborted row adds neither its
            ' time nor its count.
            If AbortUpdate Then Exit For
            LaterTick = Now
            TickDiff = LaterTick.Subtract(NowTick)
            TickDif = TickDiff.Ticks
            ' Elapsed 100-nanosecond ticks and the row count are added atomically because other
            ' cores update the same totals at the same time.
            Threading.Interlocked.Add(ProcTicks, TickDif)
            Threading.Interlocked.Increment(AzProcessed)
        Next ii
        PP_Station_BlockReady(CPUCoreNr) = True
    End Sub
#End Region
#End Region
End Module
