' Refreshes one slice of the relay market table from per-station text records; this is the block
' of rows handled by worker number 32. A row is processed only when its record carries a newer
' "updated_at" value, or when RenewData forces it. Each processed row is copied into this core's
' Mdata scratch row, station facts are read from the text into fixed columns, and the whole row is
' written back. PP_Station_BlockReady(32) is cleared on entry and set at exit. The shared counters
' ProcTicks and AzProcessed are raised with Interlocked calls, so callers can wait on the flag and
' track progress while other blocks run.
Partial Module MD_Parallel

    Public Sub C32_Relay_Station_Block32()
        Dim CoreNo As Integer = 32
        ' Cleared first so a caller polling the flag sees this block as busy until the loop ends;
        ' it is set back at the end even when AbortUpdate stops the loop early.
        PP_Station_BlockReady(CoreNo) = False

        Dim Start, Ende As Date
        Dim PosStart, PosEnde As Integer
        Dim StartArr As Integer
        ' Each core takes BR rows ending at BR * CoreNo, but the last used core runs to AzArr so
        ' leftover rows are covered. With BR = 100 this block covers rows 3101 to 3200, or 3101 to
        ' AzArr if 32 cores are in use.
        If UsedCPUCores = CoreNo Then
            StartArr = AzArr
        Else
            StartArr = BR * CoreNo
        End If
        Dim StartArrMin As Integer = BR * (CoreNo - 1) + 1

        For i = StartArrMin To StartArr
            Start = Now
            ' StationStr is zero-based while table rows start at 1, hence i - 1; a row with no
            ' record is skipped but still timed and counted.
            Dim Value As String = StationStr(i - 1)
            If IsNothing(Value) = False Then
                NoUpdate(CoreNo) = False
                Dim updatetime As Integer = Ar_RelayRegMarkets(i, 34)
                Dim ReadUpdatedAt As Integer = 0
                ReadUpdatedAt = GetSystem("updated_at", ReadUpdatedAt, Value, "")
                ' Column 34 holds the last seen update stamp, and a record that is not newer is
                ' skipped unless RenewData is set. The new stamp is stored before the copy below
                ' so that it travels into Mdata and back.
                If updatetime >= ReadUpdatedAt And RenewData = False Then
                    NoUpdate(CoreNo) = True
                Else
                    Ar_RelayRegMarkets(i, 34) = ReadUpdatedAt
                End If

                If NoUpdate(CoreNo) = False Then
                    ' All columns of the row are copied into this core's Mdata row first, so any
                    ' column not set below keeps its old value on write-back.
                    For u = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(CoreNo, u) = Ar_RelayRegMarkets(i, u)
                    Next
                    DoUpdate = True

                    Dim belongsto As String = ""
                    belongsto = GetSystem("government""", belongsto, Value, "")
                    Mdata(CoreNo, 28) = belongsto

                    Dim SystemAllegiance As Integer = 0
                    SystemAllegiance = GetSystem("allegiance", SystemAllegiance, Value, "")
                    Mdata(CoreNo, 6) = SystemAllegiance

                    ' The station type is filled only while column 12 is still 0, so a type
                    ' already stored is never replaced.
                    If Mdata(CoreNo, 12) = 0 Then
                        Dim Stationtype As Integer = 0
                        Stationtype = GetSystem("type", Stationtype, Value, "")
                        Mdata(CoreNo, 12) = Stationtype
                    End If

                    Dim msbm As Boolean = False
                    ' Quotes are stripped from the returned text before it is converted to
                    ' Boolean, and the flag is stored as 1 or 0; the same pattern fills columns
                    ' 13, 15, 14, 36, 35 and 31.
                    msbm = Replace(GetSystem("has_blackmarket", msbm, Value, ""), """", "")
                    If msbm = True Then
                        Mdata(CoreNo, 18) = 1
                    Else
                        Mdata(CoreNo, 18) = 0
                    End If

                    Dim stnrefuel As Boolean = False
                    stnrefuel = Replace(GetSystem("has_refuel", stnrefuel, Value, ""), """", "")
                    If stnrefuel = True Then
                        Mdata(CoreNo, 13) = 1
                    Else
                        Mdata(CoreNo, 13) = 0
                    End If

                    Dim stnrearm As Boolean = False
                    stnrearm = Replace(GetSystem("has_rearm", stnrearm, Value, ""), """", "")
                    If stnrearm = True Then
                        Mdata(CoreNo, 15) = 1
                    Else
                        Mdata(CoreNo, 15) = 0
                    End If

                    Dim stnrepair As Boolean = False
                    stnrepair = Replace(GetSystem("has_repair", stnrepair, Value, ""), """", "")
                    If stnrepair = True Then
                        Mdata(CoreNo, 14) = 1
                    Else
                        Mdata(CoreNo, 14) = 0
                    End If

                    Dim stnmattrader As Boolean = False
                    stnmattrader = Replace(GetSystem("has_material_trader", stnmattrader, Value, ""), """", "")
                    If stnmattrader = True Then
                        Mdata(CoreNo, 36) = 1
                    Else
                        Mdata(CoreNo, 36) = 0
                    End If

                    Dim stntechbroker As Boolean = False
                    stntechbroker = Replace(GetSystem("has_technology_broker", stntechbroker, Value, ""), """", "")
                    If stntechbroker = True Then
                        Mdata(CoreNo, 35) = 1
                    Else
                        Mdata(CoreNo, 35) = 0
                    End If

                    Dim starifactor As Boolean = False
                    starifactor = Replace(GetSystem("has_interstellar_factors", starifactor, Value, ""), """", "")
                    If starifactor = True Then
                        Mdata(CoreNo, 31) = 1
                    Else
                        Mdata(CoreNo, 31) = 0
                    End If

                    Dim stnoutfit As Boolean = False
                    Dim modsellstr As String = "selling_modules"
                    stnoutfit = Replace(GetSystem("has_outfitting", stnoutfit, Value, ""), """", "")
                    If stnoutfit = True Then
                        Mdata(CoreNo, 16) = 1

                        ' The list is taken to start three characters past the key name. PosEnde
                        ' lands one past the closing bracket, so the length PosEnde - PosStart - 1
                        ' covers just the text inside. If the bracket sits right at PosStart the
                        ' length is 0, the result is empty, and outfitting is reset to 0 even
                        ' though the flag was set.
                        PosStart = InStr(Value, modsellstr) + Len(modsellstr) + 3
                        PosEnde = InStr(Mid(Value, PosStart), "]") + PosStart
                        Dim result As String = Mid(Value, PosStart, PosEnde - PosStart - 1)
                        If result = "" Then
                            Mdata(CoreNo, 16) = 0
                            Mdata(CoreNo, 39) = ""
                        Else
                            Mdata(CoreNo, 16) = 1
                            Mdata(CoreNo, 39) = result
                        End If
                    Else
                        Mdata(CoreNo, 16) = 0
                        Mdata(CoreNo, 39) = ""
                    End If

                    Dim stnship As Boolean = False
                    Dim shipsellstr As String = "selling_ships"
                    Dim stnshup As Long = 0
                    stnship = Replace(GetSystem("has_shipyard", stnship, Value, ""), """", "")
                    If stnship = True Then
                        Mdata(CoreNo, 17) = 1

                        ' Column 21 is filled only when the shipyard flag is set; otherwise both
                        ' it and column 17 are zeroed.
                        stnshup = GetSystem(shipsellstr, stnshup, Value, "")
                        Mdata(CoreNo, 21) = stnshup
                    Else
                        Mdata(CoreNo, 17) = 0
                        Mdata(CoreNo, 21) = 0
                    End If

                    'Wirtschaft auslesen
                    Dim ecoT1, ecoT2, ecoT3 As String
                    Dim economystr As String = "economies"
                    PosStart = InStr(Value, economystr) + Len(economystr) + 3
                    PosEnde = InStr(Mid(Value, PosStart), "]") - 1 + PosStart
                    ' Replace returns Nothing for a zero-length input, so an empty economy list
                    ' takes the Else branch and both economies become 0.
                    Dim Économiertxt = Replace(Mid(Value, PosStart, PosEnde - PosStart), """", "")
                    If IsNothing(Économiertxt) = False Then
                        ' Only the first two comma-separated entries are used. For text 1,4
                        ' columns 7 and 8 get 1 and 4, and for 5 alone they get 5 and 0.
                        Dim credits1 As String() = Économiertxt.Split(",")
                        If credits1(0) = "" Then
                            ecoT1 = "0"
                            ecoT2 = "0"
                        Else
                            ecoT1 = credits1(0)
                            If credits1.Length > 1 Then ecoT2 = credits1(1) Else ecoT2 = "0"
                        End If
                    Else
                        ecoT1 = "0"
                        ecoT2 = "0"
                    End If

                    Mdata(CoreNo, 7) = CInt(ecoT1)
                    Mdata(CoreNo, 8) = CInt(ecoT2)
                    'StationsDaten ermitteln

                    Dim SystemFactionF As String = "controllingFaction"
                    Dim SystemFaction As String = ""
                    Dim StateF As String = "states"
                    Dim State As String = ""
                    SystemFaction = GetSystem(SystemFactionF, SystemFaction, Value, "")
                    ' The state text is read and uppercased only when a controlling faction is
                    ' found; otherwise columns 26 and 27 are both emptied.
                    If SystemFaction <> "" Then
                        Mdata(CoreNo, 26) = SystemFaction
                        State = UCase(GetSystem(StateF, State, Value, ""))
                        Mdata(CoreNo, 27) = State
                    Else
                        Mdata(CoreNo, 26) = ""
                        Mdata(CoreNo, 27) = ""
                    End If

                    Dim lightsupply As Object = 0
                    For o = 1 To AzPlayerShips
                        ' A ship counts for this station when its column 4 matches the row's
                        ' column 4 and its column 5 matches the row's column 2.
                        If Ar_PlayerShips(o, 4) = Ar_RelayRegMarkets(i, 4) And Ar_PlayerShips(o, 5) = Ar_RelayRegMarkets(i, 2) Then

                            ' Docked player ships form a bit mask, each setting 2 to the power of
                            ' its column 2 value. For example, ships with values 0 and 3 at this
                            ' station give 1 + 8 = 9. The mask is
                            ' kept in an Object.
                            lightsupply = lightsupply Or CLng(2 ^ Ar_PlayerShips(o, 2))
                        End If
                    Next
                    Mdata(CoreNo, 19) = lightsupply

                    '-----Mininghotspots eintragen-----
                    For J = 1 To AzRares
                        ' Only the first rare entry whose column 8 matches the row's column 38 is
                        ' used; with no match, column 20 keeps its copied value.
                        If Ar_DBRares(J, 8) = Ar_RelayRegMarkets(i, 38) Then
                            Mdata(CoreNo, 20) = Ar_DBRares(J, 1)
                            Exit For
                        End If
                    Next
                    '-----Mininghotspots eintragen Ende-----

                    '-----Verbotene Waren-----

                    Dim commomoditiesV As String = "prohibitedCommodities"
                    Dim commomoditiesVStr As String = ""

                    PosStart = InStr(Value, commomoditiesV) + Len(commomoditiesV) + 3
                    PosEnde = InStr(Mid(Value, PosStart), "]") - 1 + PosStart
                    ' PosEnde exceeds PosStart only when at least one character sits before the
                    ' closing bracket, so an empty list stores an empty string in column 37.
                    If PosEnde > PosStart Then
                        Dim resultPV As String = Replace(Mid(Value, PosStart, PosEnde - PosStart), """", "")
                        Mdata(CoreNo, 37) = resultPV
                    Else
                        Mdata(CoreNo, 37) = commomoditiesVStr
                    End If
                    '-----Verbotene Waren Ende-----

                    '-----Kompletten Datensatz zurückspeichern-----
                    Mdata(CoreNo, 34) = Ar_RelayRegMarkets(i, 34)
                    ' The scratch row, now holding the new stamp and the parsed fields, replaces
                    ' the whole table row.
                    For u = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(i, u) = Mdata(CoreNo, u)
                    Next
                End If

            End If

            ' The abort check runs only after a row is finished, so no row is left half written;
            ' the time for the row that triggers the abort is not added.
            If AbortUpdate = True Then Exit For

            Ende = Now
            Dim Spanne1 As TimeSpan = Ende.Subtract(Start)
            ' Interlocked keeps the shared tick total and processed count consistent when several
            ' blocks add to them at once; every row that is not aborted adds one, whether it was
            ' parsed or skipped.
            Threading.Interlocked.Add(ProcTicks, Spanne1.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Station_BlockReady(CoreNo) = True
    End Sub


End Module
