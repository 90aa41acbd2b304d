' Refreshes one fixed block of station records, block 7, from per-station text in StationStr, and
' writes the parsed values back into Ar_RelayRegMarkets. Each record is copied into the scratch
' row Mdata(7, ·), updated field by field, then copied back. Values come from GetSystem lookups
' and from bracketed lists cut out with InStr and Mid. PP_Station_BlockReady(7) stays False while
' the block runs. The shared counters ProcTicks and AzProcessed are raised with Interlocked calls,
' so concurrent blocks can add to them.
Partial Module MD_Parallel
    Public Sub C32_Relay_Station_Block7()
        ' i selects this block's own slots in PP_Station_BlockReady, NoUpdate and the first
        ' dimension of Mdata, and fixes the record range.
        Dim i As Integer = 7
        PP_Station_BlockReady(i) = False

        Dim systime, systimeend As Date
        Dim start, endi As Integer
        Dim temp As String
        Dim controllingFaction As String
        Dim Arr() As String
        Dim blockend As Integer
        Dim loopstart, loopend As String
        Dim marketstr As String
        Dim tspan As TimeSpan

        ' The last used core runs to AzArr to pick up the remainder of the split. For example,
        ' with BR = 100 and AzArr = 705, block 7 covers 601 to 705 as the last core, and 601 to
        ' 700 otherwise.
        If UsedCPUCores = i Then
            blockend = AzArr
        Else
            blockend = BR * i
        End If

        For x = BR * (i - 1) + 1 To blockend
            systime = Now
            ' StationStr is zero-based while record rows start at 1, hence x - 1.
            marketstr = StationStr(x - 1)

            If Not IsNothing(marketstr) Then
                ' NoUpdate(i) is reset for each record, so one skipped record does not suppress
                ' the next.
                NoUpdate(i) = False
                ' Column 34 holds the stored update stamp. With a stored 500 and an updated_at of
                ' 500, the record is skipped unless RenewData forces it; with 501 it is refreshed.
                Dim marketdate As Integer = Ar_RelayRegMarkets(x, 34)
                Dim sysdate As Integer = 0
                sysdate = GetSystem("updated_at", sysdate, marketstr, "")
                If marketdate >= sysdate And RenewData = False Then
                    NoUpdate(i) = True
                Else
                    ' The new stamp is written before the row copy below, so Mdata receives it
                    ' too.
                    Ar_RelayRegMarkets(x, 34) = sysdate
                End If
                If NoUpdate(i) = False Then
                    ' The full row is copied first, so columns this routine never sets keep their
                    ' old values when the row is written back at the end.
                    For y = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(i, y) = Ar_RelayRegMarkets(x, y)
                    Next y

                    ' DoUpdate is only ever set here, never cleared, so it reports that at least
                    ' one record was refreshed.
                    DoUpdate = True

                    Dim station_type As String = ""
                    Dim allegiance As Integer
                    Dim affection As Object

                    station_type = GetSystem("government""", station_type, marketstr, "")
                    Mdata(i, 28) = station_type

                    allegiance = 0

                    allegiance = GetSystem("allegiance", allegiance, marketstr, "")

                    Mdata(i, 6) = allegiance

                    ' The station type is read only while column 12 is still 0, so an existing
                    ' value is never overwritten.
                    If Mdata(i, 12) = 0 Then
                        Dim typeval As Integer = 0
                        typeval = GetSystem("type", typeval, marketstr, "")
                        Mdata(i, 12) = typeval
                    End If

                    Dim boolval As Boolean = False

                    ' Quotes are stripped and the text is converted to Boolean on assignment. The
                    ' same pattern fills the 1/0 flags in columns 18, 13, 15, 14, 36, 35 and 31.
                    boolval = Replace(GetSystem("has_blackmarket", boolval, marketstr, ""), """", "")

                    If boolval = True Then
                        Mdata(i, 18) = 1
                    Else
                        Mdata(i, 18) = 0
                    End If

                    boolval = False
                    boolval = Replace(GetSystem("has_refuel", boolval, marketstr, ""), """", "")

                    If boolval = True Then
                        Mdata(i, 13) = 1
                    Else
                        Mdata(i, 13) = 0
                    End If

                    boolval = False
                    boolval = Replace(GetSystem("has_rearm", boolval, marketstr, ""), """", "")

                    If boolval = True Then
                        Mdata(i, 15) = 1
                    Else
                        Mdata(i, 15) = 0
                    End If

                    boolval = False
                    boolval = Replace(GetSystem("has_repair", boolval, marketstr, ""), """", "")

                    If boolval = True Then
                        Mdata(i, 14) = 1
                    Else
                        Mdata(i, 14) = 0
                    End If

                    boolval = False
                    boolval = Replace(GetSystem("has_material_trader", boolval, marketstr, ""), """", "")

                    If boolval = True Then
                        Mdata(i, 36) = 1
                    Else
                        Mdata(i, 36) = 0
                    End If

                    boolval = False
                    boolval = Replace(GetSystem("has_technology_broker", boolval, marketstr, ""), """", "")
                    If boolval = True Then
                        Mdata(i, 35) = 1
                    Else
                        Mdata(i, 35) = 0
                    End If
                    'has_interstellar_factors

                    boolval = False
                    boolval = Replace(GetSystem("has_interstellar_factors", boolval, marketstr, ""), """", "")
                    If boolval = True Then
                        Mdata(i, 31) = 1
                    Else
                        Mdata(i, 31) = 0
                    End If

                    boolval = False
                    boolval = Replace(GetSystem("has_outfitting", boolval, marketstr, ""), """", "")
                    Dim modlist As String = "selling_modules"
                    If boolval = True Then
                        Mdata(i, 16) = 1
                        ' Adding 3 past the key name skips to the first character of the list
                        ' contents.
                        start = InStr(marketstr, modlist, CompareMethod.Binary) + Len(modlist) + 3


                        ' With p the position of "]" inside Mid(marketstr, start), endi = start +
                        ' p, so the length endi - start - 1 is p - 1. If "]" comes first, p = 1,
                        ' temp is empty and the outfitting flag is cleared.
                        endi = InStr(Mid(marketstr, start), "]", CompareMethod.Binary) + start
                        temp = Mid(marketstr, start, endi - start - 1)


                        If temp = "" Then
                            Mdata(i, 16) = 0
                            Mdata(i, 39) = ""
                        Else
                            Mdata(i, 16) = 1
                            Mdata(i, 39) = temp
                        End If
                    Else
                        Mdata(i, 16) = 0
                        Mdata(i, 39) = ""

                    End If
                    'has_shipyard
                    boolval = False
                    boolval = Replace(GetSystem("has_shipyard", boolval, marketstr, ""), """", "")
                    Dim shiplist As String = "selling_ships"
                    Dim lng As Long = 0
                    If boolval = True Then
                        Mdata(i, 17) = 1

                        ' The ship list is read as a Long into column 21; a station without a
                        ' shipyard gets 0.
                        lng = GetSystem(shiplist, lng, marketstr, "")

                        Mdata(i, 21) = lng
                    Else
                        Mdata(i, 17) = 0
                        Mdata(i, 21) = 0
                    End If

                    Dim econstring As String = "economies"
                    start = InStr(marketstr, econstring, CompareMethod.Binary) + Len(econstring) + 3


                    ' Here endi = start + p - 1, so the taken length is again p - 1, the text
                    ' before "]".
                    endi = InStr(Mid(marketstr, start), "]", CompareMethod.Binary) - 1 + start
                    temp = Replace(Mid(marketstr, start, endi - start), """", "")

                    If Not IsNothing(temp) Then
                        ' The first two comma-separated entries go to columns 7 and 8. "3,7" gives
                        ' 3 and 7, a single "3" gives 3 and 0, and an empty list gives 0 and 0.
                        Arr = temp.Split(","c)

                        If Arr(0) = "" Then
                            loopstart = "0"
                            loopend = "0"
                        Else
                            loopstart = Arr(0)
                            If Arr.Length > 1 Then loopend = Arr(1) Else loopend = "0"
                        End If
                    Else
                        loopstart = "0"
                        loopend = "0"
                    End If

                    Mdata(i, 7) = CInt(loopstart)
                    Mdata(i, 8) = CInt(loopend)

                    controllingFaction = ""
                    Dim HasFactionsStates As String = "states"
                    Dim States As String = ""
                    controllingFaction = GetSystem("controllingFaction", controllingFaction, marketstr, "")
                    ' States are stored, uppercased, only when a controlling faction is found;
                    ' otherwise both columns 26 and 27 are blanked.
                    If controllingFaction <> "" Then
                        Mdata(i, 26) = controllingFaction

                        States = UCase(GetSystem(HasFactionsStates, States, marketstr, ""))
                        Mdata(i, 27) = States

                    Else
                        Mdata(i, 26) = ""
                        Mdata(i, 27) = ""
                    End If

                    affection = 0
                    ' Builds a bitmask of the player's ships at this station, matched on two
                    ' location columns. Each ship sets 2 to the power of its type value, so types
                    ' 1 and 3 give 2 + 8 = 10.
                    For y = 1 To AzPlayerShips
                        If Ar_PlayerShips(y, 4) = Ar_RelayRegMarkets(x, 4) And Ar_PlayerShips(y, 5) = Ar_RelayRegMarkets(x, 2) Then
                            affection = affection Or CLng(2 ^ CDbl(Ar_PlayerShips(y, 2)))
                        End If
                    Next y
                    Mdata(i, 19) = affection

                    ' The first rare entry whose column 8 matches the record's column 38 supplies
                    ' column 20. With no match, column 20 keeps its copied value.
                    For x2 = 1 To AzRares
                        If Ar_DBRares(x2, 8) = Ar_RelayRegMarkets(x, 38) Then
                            Mdata(i, 20) = Ar_DBRares(x2, 1)
                            Exit For
                        End If
                    Next x2
                    Dim exporter As String = "prohibitedCommodities"
                    Dim eipo As String = ""
                    ' The length taken is again p - 1 after the key. A list whose "]" follows at
                    ' once gives endi = start, so column 37 becomes empty. Otherwise the
                    ' quote-stripped, comma-separated text is kept as is.
                    start = InStr(marketstr, exporter, CompareMethod.Binary) + Len(exporter) + 3
                    endi = InStr(Mid(marketstr, start), "]", CompareMethod.Binary) - 1 + start
                    If endi > start Then
                        temp = Replace(Mid(marketstr, start, endi - start), """", "")
                        Mdata(i, 37) = temp
                    Else
                        Mdata(i, 37) = eipo
                    End If
                    ' The stamp is set again from the record, which already holds the value
                    ' written earlier, and then the whole scratch row replaces the record.
                    Mdata(i, 34) = Ar_RelayRegMarkets(x, 34)
                    For y = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(x, y) = Mdata(i, y)
                    Next y
                End If
            End If
            ' AbortUpdate is checked after each record. Leaving here skips the timing and count
            ' for that record, but the ready flag below is still set.
            If AbortUpdate = True Then Exit For

            systimeend = Now
            tspan = systimeend.Subtract(systime)
            ' Skipped and empty records are timed and counted as well, so AzProcessed advances
            ' once per record visited.
            Threading.Interlocked.Add(ProcTicks, tspan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next x

        ' This is set only after the loop ends, whether it ran to the end of the range or stopped
        ' on an abort.
        PP_Station_BlockReady(i) = True

    End Sub
End Module
