' Refreshes one contiguous slice of station records, numbered by block 22, from text records so
' that several blocks can run at once. For each index in the slice it reads that station's text
' from StationStr. It checks the text's "updated_at" value against column 34 of Ar_DBRegMarkets,
' and when the station changed it copies that row into the block's own row of Mdata. It then
' overwrites fields parsed from the text and copies the row back. Blocks share only the ready
' flags, the NoUpdate and DoUpdate flags, AbortUpdate and the ProcTicks and AzProcessed totals.
Partial Module MD_Parallel
    Public Sub C32_Station_Block22()
        Dim Update As Object
        Dim BlockNo As Integer = 22

        ' The flag is cleared before any work and set again only after the loop, so anything
        ' waiting on this block sees it busy until the whole slice is done or aborted.
        PP_Station_BlockReady(BlockNo) = False

        Dim StartTime As DateTime
        Dim EndTime As DateTime
        Dim pFrom As Integer
        Dim pTo As Integer
        Dim Vals As String
        Dim Vals2() As String
        Dim AzTo As Integer
        ' Each block covers BR indexes, and the block whose number equals UsedCPUCores runs on to
        ' AzArr to take the remainder; with BR = 100 this block covers 2101 to 2200, or 2101 to
        ' AzArr if it is the last one.
        If UsedCPUCores = BlockNo Then
            AzTo = AzArr
        Else
            AzTo = BR * BlockNo
        End If

        For T = BR * (BlockNo - 1) + 1 To AzTo
            StartTime = Now()
            ' StationStr is read at T - 1 while Ar_DBRegMarkets is read at T, so the text list is
            ' offset by one from the table rows.
            Dim System_String As String = StationStr(T - 1)
            ' A missing record skips all parsing but is still timed and counted below.
            If IsNothing(System_String) = False Then
                NoUpdate(BlockNo) = False
                Dim System_Checksum As Integer = Ar_DBRegMarkets(T, 34)

                Dim System_Checksum2 As Integer = 0
                System_Checksum2 = GetSystem("updated_at",
                                      System_Checksum2, System_String, "")

                ' The station is skipped when the stored value is at least the new one, unless
                ' RenewData forces a refresh. Otherwise column 34 is updated before the row copy,
                ' so Mdata carries the new value into the write-back.
                If System_Checksum >= System_Checksum2 And RenewData = False Then
                    NoUpdate(BlockNo) = True
                Else
                    Ar_DBRegMarkets(T, 34) = System_Checksum2
                End If

                If NoUpdate(BlockNo) = False Then
                    ' Each block works on its own Mdata row, and the full copy keeps every column
                    ' that the parsing below leaves untouched.
                    For T2 = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(BlockNo, T2) = Ar_DBRegMarkets(T, T2)
                    Next
                    DoUpdate = True
                    Dim government As String = ""
                    ' The key carries a trailing double quote, so only the key text directly
                    ' followed by a quote mark is matched.
                    government = GetSystem("government" + Chr(34),
                                     government, System_String, "")
                    Mdata(BlockNo, 28) = government

                    Dim allegiance As Integer = 0
                    allegiance = GetSystem("allegiance",
                                     allegiance, System_String, "")
                    Mdata(BlockNo, 6) = allegiance

                    ' The station type is filled only while column 12 is still 0, so a type
                    ' already stored is kept.
                    If Mdata(BlockNo, 12) = 0 Then
                        Dim StationType As Integer = 0
                        StationType = GetSystem("type",
                                     StationType, System_String, "")
                        Mdata(BlockNo, 12) = StationType
                    End If

                    Dim has_blackmarket As Boolean = False
                    ' Quotes are stripped and the remaining text is converted to Boolean on
                    ' assignment, so "true" becomes True and sets the column to 1.
                    has_blackmarket = Replace(GetSystem("has_blackmarket",
                            has_blackmarket, System_String, ""), Chr(34), "")
                    If has_blackmarket = True Then
                        Mdata(BlockNo, 18) = 1
                    Else
                        Mdata(BlockNo, 18) = 0
                    End If
                    Dim has_refuel As Boolean = False
                    has_refuel = Replace(GetSystem("has_refuel",
                            has_refuel, System_String, ""), Chr(34), "")
                    If has_refuel = True Then
                        Mdata(BlockNo, 13) = 1
                    Else
                        Mdata(BlockNo, 13) = 0
                    End If
                    Dim has_rearm As Boolean = False
                    has_rearm = Replace(GetSystem("has_rearm",
                            has_rearm, System_String, ""), Chr(34), "")
                    If has_rearm = True Then
                        Mdata(BlockNo, 15) = 1
                    Else
                        Mdata(BlockNo, 15) = 0
                    End If
                    Dim has_repair As Boolean = False
                    has_repair = Replace(GetSystem("has_repair",
                           has_repair, System_String, ""), Chr(34), "")
                    If has_repair = True Then
                        Mdata(BlockNo, 14) = 1
                    Else
                        Mdata(BlockNo, 14) = 0
                    End If

                    Dim has_material_trader As Boolean = False
                    has_material_trader = Replace(GetSystem("has_material_trader",
                            has_material_trader, System_String, ""), Chr(34), "")
                    If has_material_trader = True Then
                        Mdata(BlockNo, 36) = 1
                    Else
                        Mdata(BlockNo, 36) = 0
                    End If

                    Dim has_technology_broker As Boolean = False
                    has_technology_broker = Replace(GetSystem("has_technology_broker",
                           has_technology_broker, System_String, ""), Chr(34), "")
                    If has_technology_broker = True Then
                        Mdata(BlockNo, 35) = 1
                    Else
                        Mdata(BlockNo, 35) = 0
                    End If

                    Dim has_interstellar_factors As Boolean = False
                    has_interstellar_factors = Replace(GetSystem("has_interstellar_factors",
                          has_interstellar_factors, System_String, ""), Chr(34), "")
                    If has_interstellar_factors = True Then
                        Mdata(BlockNo, 31) = 1
                    Else
                        Mdata(BlockNo, 31) = 0
                    End If

                    Dim has_outfitting As Boolean = False
                    Dim selling_modules As String = "selling_modules"
                    has_outfitting = Replace(GetSystem("has_outfitting",
                            has_outfitting, System_String, ""), Chr(34), "")
                    If has_outfitting = True Then
                        Mdata(BlockNo, 16) = 1
                        ' The start skips the key plus three characters, such as a closing quote,
                        ' colon and opening bracket. pTo lands one past the closing "]", hence the
                        ' extra - 1; for a tail of "a,b]" InStr gives 4, so the length is 3 and
                        ' Vals is "a,b". An empty list "]" gives "", which clears the outfitting
                        ' flag.
                        pFrom = InStr(System_String, selling_modules) + Len(selling_modules) + 3
                        pTo = InStr(Mid(System_String, pFrom), "]") + pFrom
                        Vals = Mid(System_String, pFrom, pTo - pFrom - 1)

                        If Vals = "" Then
                            Mdata(BlockNo, 16) = 0
                            Mdata(BlockNo, 39) = ""
                        Else
                            Mdata(BlockNo, 16) = 1
                            Mdata(BlockNo, 39) = Vals
                        End If
                    Else
                        Mdata(BlockNo, 16) = 0
                        Mdata(BlockNo, 39) = ""
                    End If

                    Dim has_shipyard As Boolean = False
                    Dim selling_ships As String = "selling_ships"
                    Dim selling_ships_str As Long = 0
                    has_shipyard = Replace(GetSystem("has_shipyard",
                         has_shipyard, System_String, ""), Chr(34), "")
                    If has_shipyard = True Then
                        Mdata(BlockNo, 17) = 1
                        ' The shipyard value is read as a Long into column 21, and it is 0 when
                        ' there is no shipyard.
                        selling_ships_str = GetSystem(selling_ships, selling_ships_str, System_String, "")
                        Mdata(BlockNo, 21) = selling_ships_str
                    Else
                        Mdata(BlockNo, 17) = 0
                        Mdata(BlockNo, 21) = 0
                    End If

                    'Economy ----------------------------------------
                    Dim economies As String = "economies"
                    pFrom = InStr(System_String, economies) + Len(economies) + 3
                    ' Here the - 1 is folded into pTo, so the same span between the key and "]" is
                    ' taken. A text of "3","5"] yields 3 and 5 in columns 7 and 8, while a single
                    ' entry leaves column 8 at 0.
                    pTo = InStr(Mid(System_String, pFrom), "]") - 1 + pFrom
                    Vals = Replace(Mid(System_String, pFrom, pTo - pFrom), Chr(34), "")

                    Dim Str0 As String
                    Dim Str1 As String
                    If IsNothing(Vals) = False Then
                        Vals2 = Vals.Split(CChar(","))

                        If Vals2(0) = "" Then
                            Str0 = "0"
                            Str1 = "0"
                        Else
                            Str0 = Vals2(0)
                            If Vals2.Length > 1 Then Str1 = Vals2(1) Else Str1 = "0"
                        End If
                    Else
                        Str0 = "0"
                        Str1 = "0"
                    End If
                    Mdata(BlockNo, 7) = CInt(Str0)
                    Mdata(BlockNo, 8) = CInt(Str1)

                    Dim controllingFaction As String = ""
                    Dim statesKey As String = "states"
                    Dim states As String = ""
                    controllingFaction = GetSystem("controllingFaction",
                                   controllingFaction, System_String, "")
                    ' States are read and upper-cased only when a controlling faction is present;
                    ' otherwise both columns are emptied.
                    If controllingFaction <> "" Then
                        Mdata(BlockNo, 26) = controllingFaction

                        states = UCase(GetSystem(statesKey,
                                      states, System_String, ""))
                        Mdata(BlockNo, 27) = states
                    Else
                        Mdata(BlockNo, 26) = ""
                        Mdata(BlockNo, 27) = ""
                    End If

                    Update = 0
                    ' A bit mask is built from player ships whose columns 4 and 5 match this
                    ' station's columns 4 and 2; each match sets bit number Ar_PlayerShips(T3, 2),
                    ' so matching values 1 and 3 give 2 + 8 = 10.
                    For T3 = 1 To AzPlayerShips
                        If Ar_PlayerShips(T3, 4) = Ar_DBRegMarkets(T, 4) And
                            Ar_PlayerShips(T3, 5) = Ar_DBRegMarkets(T, 2) Then
                            Update = Update Or CLng(2 ^ Ar_PlayerShips(T3, 2))
                        End If
                    Next
                    Mdata(BlockNo, 19) = Update
                    ' The first rare whose column 8 equals the station's column 38 supplies column
                    ' 20; with no match column 20 keeps the copied value.
                    For Rare = 1 To AzRares
                        If Ar_DBRares(Rare, 8) = Ar_DBRegMarkets(T, 38) Then
                            Mdata(BlockNo, 20) = Ar_DBRares(Rare, 1)
                            Exit For
                        End If
                    Next

                    'prohibitedCommodities
                    Dim prohibitedCommodities As String = "prohibitedCommodities"
                    Dim prohibitedCommodities_str As String = ""
                    pFrom = InStr(System_String, prohibitedCommodities) + Len(prohibitedCommodities) + 3
                    pTo = InStr(Mid(System_String, pFrom), "]") - 1 + pFrom

                    ' A list is stored only when the span between the key and "]" is not empty;
                    ' otherwise column 37 becomes an empty string.
                    If pTo > pFrom Then
                        Vals = Replace(Mid(System_String, pFrom, pTo - pFrom), Chr(34), "")
                        Mdata(BlockNo, 37) = Vals
                    Else
                        Mdata(BlockNo, 37) = prohibitedCommodities_str
                    End If

                    Mdata(BlockNo, 34) = Ar_DBRegMarkets(T, 34)
                    ' The write-back replaces the whole table row with the parsed and copied
                    ' values.
                    For T2 = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(T, T2) = Mdata(BlockNo, T2)
                    Next
                End If
            End If

            ' The abort check runs after each station and exits before the timing below, so the
            ' station in progress when aborting is not added to the totals.
            If AbortUpdate = True Then
                Exit For
            End If

            EndTime = Now()
            Dim Diff As TimeSpan = EndTime.Subtract(StartTime)
            ' Interlocked is used because every block adds to these shared totals at the same
            ' time.
            Threading.Interlocked.Add(ProcTicks, Diff.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        ' The block is marked ready on both a normal finish and an abort.
        PP_Station_BlockReady(BlockNo) = True
    End Sub
End Module
