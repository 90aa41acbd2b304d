' Refreshes the station rows assigned to block 31 from each station's JSON text, using slot 31 of
' the shared EXT_NorriVan buffers as scratch space. For each row in the block, the stored update
' time is compared with the JSON updated_at value, and only newer rows are rewritten unless
' RenewData forces a rewrite. A row is first copied into Mdata(Pn, ...), then overwritten field by
' field from the JSON and copied back into Ar_DBRegMarkets. PP_Station_BlockReady(31) is False
' while the block runs and True once the loop ends. Per-row timing and a processed count go to
' counters shared through Interlocked calls.
Imports System.IO.Compression
Imports System.Math
Imports System.Runtime.InteropServices.Marshal
Imports Newtonsoft.Json
Imports System.Data.SQLite
Imports System.Security.Cryptography

Partial Module MD_Parallel
    '*****************************************************************************
    'Data Updater Module
    '*****************************************************************************

    Sub C32_Station_Block31()
        'JSON Update Markets
        '////////////////////////////////////////////////////////////////////////
        Dim StationAllowance
        ' Pn picks this block's slot in every per-block array (PP_Station_BlockReady, NoUpdate,
        ' Mdata), so blocks do not write over each other's scratch row.
        Dim Pn As Integer = 31
        PP_Station_BlockReady(Pn) = False

        Dim StartZ As DateTime
        Dim StopZ As DateTime

        Dim StartPos As Integer
        Dim LenBracket As Integer
        Dim ResStr As String
        Dim ResArr As String()

        Dim LastRow As Integer

        ' Each block covers BR rows, and the block whose number equals UsedCPUCores runs to AzArr
        ' to take the remainder. For example, with BR = 100 this block covers rows 3001 to 3100,
        ' or 3001 to AzArr if it is the last block.
        If UsedCPUCores = Pn Then
            LastRow = EXT_NorriVan.AzArr
        Else
            LastRow = EXT_NorriVan.BR * Pn
        End If
        Dim FirstRow As Integer = EXT_NorriVan.BR * (Pn - 1) + 1
        For i = FirstRow To LastRow
            StartZ = Now()
            ' StationStr is zero-based while the market rows start at 1, hence i - 1; a missing
            ' string leaves the row untouched but is still timed and counted below.
            Dim nData As String = StationStr(i - 1)
            If Not IsNothing(nData) Then
                EXT_NorriVan.NoUpdate(Pn) = False
                ' Column 34 holds the last applied updated_at value. The row is skipped when that
                ' value is at least the one in the JSON, so a stored 500 against an incoming 480
                ' or 500 leaves the row unchanged.
                Dim StartCheck2 As Integer = Ar_DBRegMarkets(i, 34)
                Dim EndCheck2 As Integer = 0
                EndCheck2 = MD_VELRELIN_Functions.GetSystem("updated_at", EndCheck2, nData, "")
                If StartCheck2 >= EndCheck2 And Not EXT_NorriVan.RenewData Then
                    EXT_NorriVan.NoUpdate(Pn) = True
                Else
                    Ar_DBRegMarkets(i, 34) = EndCheck2
                End If

                ' The row is copied whole into the scratch slot first, so any column not set from
                ' the JSON below keeps its current value when the slot is written back.
                If Not EXT_NorriVan.NoUpdate(Pn) Then
                    For k = 1 To UBound(Ar_DBRegMarkets, 2)
                        EXT_NorriVan.Mdata(Pn, k) = Ar_DBRegMarkets(i, k)
                    Next
                    EXT_NorriVan.DoUpdate = True
                    EXT_NorriVan.Mdata(Pn, 28) = MD_VELRELIN_Functions.GetSystem("government""", "", nData, "")
                    EXT_NorriVan.Mdata(Pn, 6) = CInt(MD_VELRELIN_Functions.GetSystem("allegiance", 0, nData, ""))
                    ' The station type is only filled while column 12 is still 0, so a type
                    ' already held in the table is kept.
                    If EXT_NorriVan.Mdata(Pn, 12) = 0 Then EXT_NorriVan.Mdata(Pn, 12) = CInt(MD_VELRELIN_Functions.GetSystem("type", 0, nData, ""))
                    Dim BlackMarket As Boolean = False
                    ' The value is read as text, stripped of quotes and converted to Boolean. Each
                    ' service flag below follows the same pattern and is stored as 1 or 0 in its
                    ' own column.
                    BlackMarket = Replace(MD_VELRELIN_Functions.GetSystem("has_blackmarket", BlackMarket, nData, ""), """", "")

                    If BlackMarket Then
                        EXT_NorriVan.Mdata(Pn, 18) = 1
                    Else
                        EXT_NorriVan.Mdata(Pn, 18) = 0
                    End If

                    Dim Refuel As Boolean = False
                    Refuel = Replace(MD_VELRELIN_Functions.GetSystem("has_refuel", Refuel, nData, ""), """", "")

                    If Refuel Then
                        EXT_NorriVan.Mdata(Pn, 13) = 1
                    Else
                        EXT_NorriVan.Mdata(Pn, 13) = 0
                    End If

                    Dim Rearm As Boolean = False
                    Rearm = Replace(MD_VELRELIN_Functions.GetSystem("has_rearm", Rearm, nData, ""), """", "")

                    If Rearm Then
                        EXT_NorriVan.Mdata(Pn, 15) = 1
                    Else
                        EXT_NorriVan.Mdata(Pn, 15) = 0
                    End If

                    Dim Repair As Boolean = False
                    Repair = Replace(MD_VELRELIN_Functions.GetSystem("has_repair", Repair, nData, ""), """", "")

                    If Repair Then
                        EXT_NorriVan.Mdata(Pn, 14) = 1
                    Else
                        EXT_NorriVan.Mdata(Pn, 14) = 0
                    End If

                    Dim MaterialTrader As Boolean = False
                    MaterialTrader = Replace(MD_VELRELIN_Functions.GetSystem("has_material_trader", MaterialTrader, nData, ""), """", "")

                    If MaterialTrader Then
                        EXT_NorriVan.Mdata(Pn, 36) = 1
                    Else
                        EXT_NorriVan.Mdata(Pn, 36) = 0
                    End If

                    Dim TechBroker As Boolean = False
                    TechBroker = Replace(MD_VELRELIN_Functions.GetSystem("has_technology_broker", TechBroker, nData, ""), """", "")

                    If TechBroker Then
                        EXT_NorriVan.Mdata(Pn, 35) = 1
                    Else
                        EXT_NorriVan.Mdata(Pn, 35) = 0
                    End If

                    Dim Factors As Boolean = False
                    Factors = Replace(MD_VELRELIN_Functions.GetSystem("has_interstellar_factors", Factors, nData, ""), """", "")

                    If Factors Then
                        EXT_NorriVan.Mdata(Pn, 31) = 1
                    Else
                        EXT_NorriVan.Mdata(Pn, 31) = 0
                    End If

                    Dim Outfitting As Boolean = False
                    Dim SellingModules As String = "selling_modules"
                    Outfitting = Replace(MD_VELRELIN_Functions.GetSystem("has_outfitting", Outfitting, nData, ""), """", "")

                    If Outfitting Then
                        EXT_NorriVan.Mdata(Pn, 16) = 1
                        ' The + 3 steps over the closing quote, the colon and the opening bracket
                        ' after the key. For "selling_modules":[12,34], ResStr becomes 12,34, the
                        ' text between the brackets.
                        StartPos = InStr(nData, SellingModules) + Len(SellingModules) + 3
                        LenBracket = InStr(Mid(nData, StartPos), "]") + StartPos
                        ResStr = Mid(nData, StartPos, LenBracket - StartPos - 1)
                        ' An outfitting flag with an empty module list is stored as no outfitting,
                        ' so column 16 is 1 only when at least one module is listed.
                        If ResStr = "" Then
                            EXT_NorriVan.Mdata(Pn, 16) = 0
                            EXT_NorriVan.Mdata(Pn, 39) = ""
                        Else
                            EXT_NorriVan.Mdata(Pn, 16) = 1
                            EXT_NorriVan.Mdata(Pn, 39) = ResStr
                        End If
                    Else
                        EXT_NorriVan.Mdata(Pn, 16) = 0
                        EXT_NorriVan.Mdata(Pn, 39) = ""
                    End If

                    Dim Shipyard As Boolean = False
                    Dim SellingShips As String = "selling_ships"
                    Dim SellingShipsBit As Long = 0
                    Shipyard = Replace(MD_VELRELIN_Functions.GetSystem("has_shipyard", Shipyard, nData, ""), """", "")

                    If Shipyard Then
                        EXT_NorriVan.Mdata(Pn, 17) = 1
                        ' Column 21 receives the selling_ships value as read through GetSystem
                        ' into a Long, and is 0 whenever the station has no shipyard.
                        SellingShipsBit = MD_VELRELIN_Functions.GetSystem(SellingShips, SellingShipsBit, nData, "")
                        EXT_NorriVan.Mdata(Pn, 21) = SellingShipsBit
                    Else
                        EXT_NorriVan.Mdata(Pn, 17) = 0
                        EXT_NorriVan.Mdata(Pn, 21) = 0
                    End If

                    Dim Economies As String = "economies"
                    ' This uses the same bracket scan as the module list but drops quotes. For
                    ' "economies":["3","7"] it yields 3 and 7, a single entry leaves the second
                    ' economy at 0, and an empty list gives 0 for both.
                    StartPos = InStr(nData, Economies) + Len(Economies) + 3
                    LenBracket = InStr(Mid(nData, StartPos), "]") - 1 + StartPos
                    ResStr = Replace(Mid(nData, StartPos, LenBracket - StartPos), """", "")
                    Dim Eco1, Eco2 As String
                    If Not IsNothing(ResStr) Then
                        ResArr = ResStr.Split(",")
                        If ResArr(0) = "" Then
                            Eco1 = "0"
                            Eco2 = "0"
                        Else
                            Eco1 = ResArr(0)
                            If ResArr.Length > 1 Then Eco2 = ResArr(1) Else Eco2 = "0"
                        End If
                    Else
                        Eco1 = "0"
                        Eco2 = "0"
                    End If
                    EXT_NorriVan.Mdata(Pn, 7) = CInt(Eco1)
                    EXT_NorriVan.Mdata(Pn, 8) = CInt(Eco2)

                    Dim SysFac, SysFaction As String
                    SysFac = "controllingFaction"
                    SysFaction = ""
                    Dim SysStates As String = "states"
                    Dim strSysStates As String = ""
                    SysFaction = MD_VELRELIN_Functions.GetSystem(SysFac, SysFaction, nData, "")
                    ' The states text is read and uppercased only when a controlling faction is
                    ' present; without one, both faction columns are cleared.
                    If SysFaction <> "" Then
                        EXT_NorriVan.Mdata(Pn, 26) = SysFaction
                        strSysStates = UCase(MD_VELRELIN_Functions.GetSystem(SysStates, strSysStates, nData, ""))
                        EXT_NorriVan.Mdata(Pn, 27) = strSysStates
                    Else
                        EXT_NorriVan.Mdata(Pn, 26) = ""
                        EXT_NorriVan.Mdata(Pn, 27) = ""
                    End If

                    'Player Ships
                    StationAllowance = 0
                    ' Builds a bit mask of player ship types docked at this station by setting 2 ^
                    ' type for each matching ship. Ships of type 3 and type 5 give 8 + 32 = 40.
                    For ip = 1 To AzPlayerShips
                        ' A ship counts for this station when its columns 4 and 5 equal the market
                        ' row's columns 4 and 2.
                        If Ar_PlayerShips(ip, 4) = Ar_DBRegMarkets(i, 4) _
                            And Ar_PlayerShips(ip, 5) = Ar_DBRegMarkets(i, 2) Then
                            StationAllowance = StationAllowance Or CLng(2 ^ Ar_PlayerShips(ip, 2))
                        End If
                    Next
                    EXT_NorriVan.Mdata(Pn, 19) = StationAllowance

                    'Rares
                    For ij = 1 To AzRares
                        ' Only the first rare whose column 8 matches the row's column 38 is taken;
                        ' if none matches, column 20 keeps the value copied from the row.
                        If Ar_DBRares(ij, 8) = Ar_DBRegMarkets(i, 38) Then
                            EXT_NorriVan.Mdata(Pn, 20) = Ar_DBRares(ij, 1)
                            Exit For
                        End If
                    Next
                    Dim ProCommodities As String = "prohibitedCommodities"
                    Dim ResstrProhib As String = ""
                    StartPos = InStr(nData, ProCommodities) + Len(ProCommodities) + 3
                    LenBracket = InStr(Mid(nData, StartPos), "]") - 1 + StartPos
                    ' A non-empty bracket gives a LenBracket past StartPos. An empty one, [],
                    ' makes the two equal and stores an empty string.
                    If LenBracket > StartPos Then
                        ResStr = Replace(Mid(nData, StartPos, LenBracket - StartPos), """", "")
                        EXT_NorriVan.Mdata(Pn, 37) = ResStr
                    Else
                        EXT_NorriVan.Mdata(Pn, 37) = ResstrProhib
                    End If


                    ' This carries the updated_at value set above into the scratch row, so the
                    ' write-back stores the new time and the next pass can skip this station if
                    ' its JSON is unchanged.
                    EXT_NorriVan.Mdata(Pn, 34) = Ar_DBRegMarkets(i, 34)
                    For iz = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i, iz) = EXT_NorriVan.Mdata(Pn, iz)
                    Next
                End If

            End If
            ' The abort check comes before the timing, so the row being handled when AbortUpdate
            ' is set adds no ticks and is not counted.
            If AbortUpdate Then
                Exit For
            End If
            StopZ = Now()
            Dim TimeElapsed = StopZ.Subtract(StartZ)
            ' Interlocked keeps the shared tick total and processed count consistent while other
            ' blocks add to them. Skipped rows are counted too, so AzProcessed advances for every
            ' row visited.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, TimeElapsed.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        ' The flag is set even after an abort, so anything waiting on it is not left blocked when
        ' the loop ends early.
        PP_Station_BlockReady(Pn) = True


    End Sub


End Module
