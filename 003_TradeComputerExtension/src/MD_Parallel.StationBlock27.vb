' Refreshes one thread's share of the station rows in Ar_DBRegMarkets from the JSON-like text in
' StationStr. Block 27 takes a slice of rows sized by BR, and the last thread in use also takes
' the leftover rows up to AzArr. For each row whose incoming updated_at is newer than the stored
' one, or when RenewData is set, the row is copied into this thread's scratch row of Mdata. Values
' are then read from the text with GetSystem and string slicing, and the row is written back.
' Progress goes into shared tick and row counters, and PP_Station_BlockReady(27) reports when the
' block is done.
Imports System.Data.SQLite
Imports System.Windows.Forms.DataVisualization.Charting
Imports Newtonsoft.Json

Partial Module MD_Parallel
    Sub C32_Station_Block27()

        Dim thid As Integer = 27 'Thread ID
        ' Cleared first so that anything polling the ready flags sees this block as busy until the
        ' loop ends.
        PP_Station_BlockReady(thid) = False
        Dim ProcStart, ProcEnd As Date
        Dim BlockStart As Integer
        Dim BlockEnd As Integer
        ' Example: with BR = 100 this block covers rows 2601 to 2700, or 2601 to AzArr when 27
        ' cores are in use, so the final block absorbs the remainder.
        If UsedCPUCores = thid Then BlockEnd = AzArr Else BlockEnd = BR * (thid) 'last thread does rest of qty
        BlockStart = BR * (thid - 1) + 1 'first order row

        ' Rows are 1-based, but StationStr is read at x - 1, so station text 0 belongs to row 1.
        For x = BlockStart To BlockEnd
            ProcStart = Now  'Starting Processing Timer
            'Process Market Data

            Dim Z As String = StationStr(x - 1)
            Dim TimeSpanResult As TimeSpan

            'If Station Data available
            If Not IsNothing(Z) Then


                'only renew if timestamp is newer than in DB or Renewdata is check
                NoUpdate(thid) = False
                'get timestamps for markets

                'market update
                Dim LastUpdated As Integer
                ' Column 34 holds the last stored update time as epoch seconds and is compared
                ' with the updated_at value in the text.
                LastUpdated = CInt(Ar_DBRegMarkets(x, 34)) 'timestamp as epoche
                Dim myfield As String = "updated_at"
                Dim myreturn As Integer = 0
                myreturn = CInt(GetSystem(myfield, myreturn, Z))
                ' The row is skipped only when the stored time is the same or newer and no forced
                ' renewal was asked for; otherwise the new time is written into column 34 before
                ' the copy below.
                If LastUpdated >= myreturn And RenewData = False Then
                    NoUpdate(thid) = True
                Else
                    Ar_DBRegMarkets(x, 34) = myreturn
                End If

                ' Mdata is indexed by thid, so every thread edits its own scratch row, and the
                ' rows of separate blocks never overlap.
                If NoUpdate(thid) = False Then
                    'fill Mdata with last db data
                    For y = 1 To UBound(Ar_DBRegMarkets, 2)
                        ' The copy keeps every column that the steps below don't set, such as
                        ' column 20 when no rare matches.
                        Mdata(thid, y) = Ar_DBRegMarkets(x, y)
                    Next

                    ' Shared flag, set as soon as any row in any block is refreshed.
                    DoUpdate = True

                    'Update Data

                    Dim bodyId As String
                    bodyId = ""
                    ' The key string passed here ends in a quote character, and the result is
                    ' stored as text in column 28.
                    bodyId = GetSystem("government""", bodyId, Z)
                    Mdata(thid, 28) = bodyId

                    'allegiance
                    myfield = "allegiance"
                    myreturn = 0
                    myreturn = CInt(GetSystem(myfield, myreturn, Z))
                    ' CInt needs numeric text, so a non-numeric allegiance value would raise an
                    ' error here.
                    Mdata(thid, 6) = myreturn

                    'Type
                    ' calculatedtype (by item)!!
                    If Mdata(thid, 12) = 0 Then
                        myfield = "type"
                        Dim TypeEDSM As Integer = 0
                        TypeEDSM = CInt(GetSystem(myfield, TypeEDSM, Z))
                        Mdata(thid, 12) = TypeEDSM
                    End If


                    'blackmarket
                    myfield = "has_blackmarket"
                    Dim hasBM As Boolean = False
                    ' Quotes are stripped before CBool, so "true" and true both become True, and
                    ' each flag is then stored as 1 or 0.
                    hasBM = CBool(Replace(GetSystem(myfield, hasBM, Z), """", ""))
                    If hasBM = True Then
                        Mdata(thid, 18) = 1
                    Else
                        Mdata(thid, 18) = 0
                    End If

                    'has_refuel
                    myfield = "has_refuel"
                    Dim hasRF As Boolean = False
                    hasRF = CBool(Replace(GetSystem(myfield, hasRF, Z), """", ""))
                    If hasRF = True Then
                        Mdata(thid, 13) = 1
                    Else
                        Mdata(thid, 13) = 0
                    End If

                    'has_rearm
                    myfield = "has_rearm"
                    Dim hasRM As Boolean = False
                    hasRM = CBool(Replace(GetSystem(myfield, hasRM, Z), """", ""))
                    If hasRM = True Then
                        Mdata(thid, 15) = 1
                    Else
                        Mdata(thid, 15) = 0
                    End If

                    'has_repair
                    myfield = "has_repair"
                    Dim hasRP As Boolean = False
                    hasRP = CBool(Replace(GetSystem(myfield, hasRP, Z), """", ""))
                    If hasRP = True Then
                        Mdata(thid, 14) = 1
                    Else
                        Mdata(thid, 14) = 0
                    End If

                    'has_material_trader
                    myfield = "has_material_trader"
                    Dim hasMT As Boolean = False
                    hasMT = CBool(Replace(GetSystem(myfield, hasMT, Z), """", ""))
                    If hasMT = True Then
                        Mdata(thid, 36) = 1
                    Else
                        Mdata(thid, 36) = 0
                    End If


                    'has_technology_broker
                    myfield = "has_technology_broker"
                    Dim hasTB As Boolean = False
                    hasTB = CBool(Replace(GetSystem(myfield, hasTB, Z), """", ""))
                    If hasTB = True Then
                        Mdata(thid, 35) = 1
                    Else
                        Mdata(thid, 35) = 0
                    End If

                    'has_interstellar_factors
                    myfield = "has_interstellar_factors"
                    Dim hasIF As Boolean = False
                    hasIF = CBool(Replace(GetSystem(myfield, hasIF, Z), """", ""))
                    If hasIF = True Then
                        Mdata(thid, 31) = 1
                    Else
                        Mdata(thid, 31) = 0
                    End If


                    'has_outfitting
                    myfield = "has_outfitting"
                    Dim hasOF As Boolean = False
                    Dim myfield2 As String = "selling_modules"
                    hasOF = CBool(Replace(GetSystem(myfield, hasOF, Z), """", ""))
                    If hasOF = True Then
                        Mdata(thid, 16) = 1
                        Dim ProcStartf As Integer
                        ' The offset of 3 skips the three characters after the key name. Example:
                        ' in "selling_modules":[12,34] the key starts at 2, so the start is 2 + 15
                        ' + 3 = 20, the first "]" is 6 characters on, the end is 26, and the
                        ' length is 26 - 20 - 1 = 5, giving 12,34.
                        ProcStartf = InStr(Z, myfield2) + Len(myfield2) + 3 '+3 " , ]
                        Dim ProcEndf As Integer
                        ProcEndf = InStr(Mid(Z, ProcStartf), "]") + ProcStartf
                        Dim ProcText As String
                        ProcText = Mid(Z, ProcStartf, ProcEndf - ProcStartf - 1)


                        ' An empty list [] gives a length of 0, so the station is marked as having
                        ' no outfitting even though the has_outfitting flag was true.
                        If ProcText = "" Then
                            Mdata(thid, 16) = 0
                            Mdata(thid, 39) = ""
                        Else
                            Mdata(thid, 16) = 1
                            Mdata(thid, 39) = ProcText 'store initial list string
                        End If
                    Else
                        Mdata(thid, 16) = 0
                        Mdata(thid, 39) = ""
                    End If

                    'has_shipyard
                    myfield = "has_shipyard"
                    Dim hasSY As Boolean = False
                    myfield2 = "selling_ships"
                    Dim Selling_Ships As Long = 0

                    hasSY = CBool(Replace(GetSystem(myfield, hasSY, Z), """", ""))
                    If hasSY = True Then
                        Mdata(thid, 17) = 1
                        ' Selling_ships is read as a single Long for column 21, not as a list.
                        Selling_Ships = CLng(GetSystem(myfield2, Selling_Ships, Z))
                        Mdata(thid, 21) = Selling_Ships

                    Else
                        Mdata(thid, 17) = 0
                        Mdata(thid, 21) = 0
                    End If

                    'economies

                    Dim ProcStart1 As Integer
                    Dim ProcEnd1 As Integer
                    myfield = "economies"
                    ProcStart1 = InStr(Z, myfield) + Len(myfield) + 3
                    ' The slice is built the same way as for the modules, so the text runs up to
                    ' the character before the first "]" after the key.
                    ProcEnd1 = InStr(Mid(Z, ProcStart1), "]") - 1 + ProcStart1
                    Dim ProcText1 As String
                    ProcText1 = Replace(Mid(Z, ProcStart1, ProcEnd1 - ProcStart1), """", "")
                    Dim eco1 As String
                    Dim eco2 As String
                    If IsNothing(ProcText1) = False Then
                        ' Only the first two comma-separated entries are used. Example: 3,7,9
                        ' gives columns 7 and 8 the values 3 and 7, and one entry 3 gives 3 and 0.
                        Dim values As String() = ProcText1.Split(New Char() {","c})
                        If values(0) = "" Then
                            eco1 = "0"
                            eco2 = "0"
                        Else
                            eco1 = values(0)
                            If values.Length > 1 Then eco2 = values(1) Else eco2 = "0"
                        End If
                    Else
                        eco1 = "0"
                        eco2 = "0"
                    End If

                    Mdata(thid, 7) = CInt(eco1)
                    Mdata(thid, 8) = CInt(eco2)

                    'controllingFaction
                    myfield = "controllingFaction"
                    Dim cFac As String = ""
                    myfield2 = "states"
                    Dim cState2 As String = ""
                    cFac = GetSystem(myfield, cFac, Z)
                    ' The states are stored only when a faction is found, in upper case; otherwise
                    ' both columns are cleared.
                    If cFac <> "" Then
                        Mdata(thid, 26) = cFac
                        cState2 = UCase(GetSystem(myfield2, cState2, Z))
                        Mdata(thid, 27) = cState2
                    Else
                        Mdata(thid, 26) = ""
                        Mdata(thid, 27) = ""
                    End If


                    'Prices
                    Dim ShipsBits As Object = 0 'Ships
                    For a = 1 To AzPlayerShips
                        ' A player ship matches this market when its columns 4 and 5 equal the
                        ' market's columns 4 and 2.
                        If (Ar_PlayerShips(a, 4) = Ar_DBRegMarkets(x, 4)) And (Ar_PlayerShips(a, 5) = Ar_DBRegMarkets(x, 2)) Then
                            ' Each matching ship sets bit number Ar_PlayerShips(a, 2). Example:
                            ' ships with values 0 and 3 give 1 Or 8 = 9.
                            ShipsBits = ShipsBits Or CLng(2 ^ CDbl(Ar_PlayerShips(a, 2)))
                        End If
                    Next
                    Mdata(thid, 19) = ShipsBits


                    'Rare
                    For a = 1 To AzRares
                        ' Only the first rare whose column 8 matches the market's column 38 is
                        ' taken.
                        If Ar_DBRares(a, 8) = Ar_DBRegMarkets(x, 38) Then
                            Mdata(thid, 20) = Ar_DBRares(a, 1)
                            Exit For
                        End If
                    Next
                    'prohibited Commodities
                    myfield = "prohibitedCommodities"
                    Dim mypound As String = ""
                    ProcStart1 = InStr(Z, myfield) + Len(myfield) + 3
                    ProcEnd1 = InStr(Mid(Z, ProcStart1), "]") - 1 + ProcStart1
                    ' An empty list [] gives equal start and end positions, so column 37 gets an
                    ' empty string.
                    If ProcEnd1 > ProcStart1 Then
                        ProcText1 = Replace(Mid(Z, ProcStart1, ProcEnd1 - ProcStart1), """", "")
                        Mdata(thid, 37) = ProcText1
                    Else
                        Mdata(thid, 37) = mypound
                    End If


                    'timestamp
                    Mdata(thid, 34) = Ar_DBRegMarkets(x, 34)

                    'save to Ar_DBRegMarkets
                    For y = 1 To UBound(Ar_DBRegMarkets, 2)
                        ' The whole scratch row is written back, which makes the refreshed row
                        ' visible in the shared array.
                        Ar_DBRegMarkets(x, y) = Mdata(thid, y)
                    Next y

                End If


            End If
            ' Abort is checked after each row, so an aborted row is not added to the timing or
            ' processed counts.
            If AbortUpdate = True Then Exit For

            ProcEnd = Now
            TimeSpanResult = ProcEnd.Subtract(ProcStart)
            ' Interlocked is used because every block thread adds to the same ProcTicks and
            ' AzProcessed totals.
            Threading.Interlocked.Add(ProcTicks, TimeSpanResult.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next x

        ' Set only after the loop, including when it stopped early on AbortUpdate.
        PP_Station_BlockReady(thid) = True

    End Sub


End Module
