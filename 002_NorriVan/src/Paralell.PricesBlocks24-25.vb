' Turns JSON system chunks into compact per-station price strings, with one method per chunk slot.
' Each block reads its input from ProcStrings at index ID-1 and parses it with Newtonsoft.Json. It
' walks the top-level stations and then every body's stations, skipping carrier types and stations
' without a market. For each station with at least one commodity it adds one string to PriceArr at
' the same index. PP_Prices_BlockReady(ID) is cleared on entry and set again on every normal exit,
' so a caller can wait for each block. The two methods differ only in their ID.
Imports Newtonsoft.Json

Partial Module Paralell

#Region "Paralell - Primary processing blocks - Populate Tables"


    '   ***     PRICES
    Public Sub C32_ExtractPrices_Block24()
        ' ID selects this block's slot: ProcStrings and PriceArr use index ID-1 (23 here), while
        ' PP_Prices_BlockReady uses ID itself (24).
        Dim ID As Integer = 24
        ' Cleared first so the flag reads False for as long as this block is working.
        PP_Prices_BlockReady(ID) = False
        Dim ThreadData As String = ProcStrings(ID - 1)
        ' An empty slot still counts as done, so the flag is raised before leaving.
        If IsNothing(ThreadData) Then
            PP_Prices_BlockReady(ID) = True
            Exit Sub
        End If

        ' Text without "id64" is not parsed at all; the block then reports ready with nothing
        ' added.
        If ThreadData.Contains("id64") Then
            Dim Last As String = Right(ThreadData, 1)
            ' A chunk cut from a JSON array line can end with the separating comma; dropping it
            ' leaves a single object for DeserializeObject.
            If Last = "," Then ThreadData = Left(ThreadData, Len(ThreadData) - 1)
            JsonObject = JsonConvert.DeserializeObject(Of Object)(ThreadData)

            ' Stations sit both at system level and under each body; the two loops below handle
            ' both places with the same logic.
            Dim EDbodies As Object = JsonObject("bodies")
            Dim EDstations As Object = JsonObject("stations")

            For Each entry As Object In EDstations
                '   {"id64":18087802820506,"bodyId":12,"name":"Agurbia City","type":"Outpost
                Dim PriceString As String = ""
                Dim StnType As String = GetSystem("type"":", "", entry.ToString, False, "")
                ' Entries with no type are skipped, as are any whose type contains "Carrier".
                If IsNothing(StnType) Then Continue For
                If StnType.Contains("Carrier") Then Continue For
                Dim market As Object = entry("market")

                ' A station without a market object yields no price string.
                If Not IsNothing(market) Then
                    Dim ID64 As Long = GetSystem("""id", 0L, entry.ToString, False, "")
                    Dim updateTime As String = market("updateTime")
                    ' The updateTime text has its quotes stripped before ConvertDate turns it into
                    ' a Date.
                    Dim tradedate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, market.ToString, False, ""), """", ""))
                    Dim Commodities As String = GetSystem("commodities", "", market.ToString, True, "],")

                    ' Splitting on "}" gives roughly one piece per commodity object; pieces that
                    ' yield a commodityId of 0 are dropped below.
                    Dim items() As String = Commodities.Split("}")

                    If IsNothing(items) Then Continue For

                    Dim commStr As String = ""

                    For Each itm As Object In items
                        ' "id":435796736,"commodityId":128049659,"supply":3663,"buyPrice":4195,"sellPrice":0,"demand":0

                        Dim commId As Long = GetSystem("commodityId", 0L, itm, False, "")
                        Dim buyPrice As Integer = GetSystem("buyPrice", 0, itm, False, "")
                        ' A comma is appended before reading sellPrice, so the value has a
                        ' following comma even when it ends the piece.
                        Dim sellPrice As Integer = GetSystem("sellPrice", 0, itm & ",", False, "")
                        Dim supply As Integer = GetSystem("supply", 0, itm, False, "")

                        If commId > 0 Then
                            If commStr <> "" Then commStr += ";"
                            ' Each commodity becomes id,buy,sell,supply joined by ";", e.g. the
                            ' sample above gives 128049659,4195,0,3663.
                            commStr += commId & "," & buyPrice & "," & sellPrice & "," & supply
                        End If

                    Next

                    If commStr <> "" Then
                        ' ToOADate stores the date as a day count with the time of day as the
                        ' fraction, so noon adds 0.5.
                        Dim update As Double = tradedate.ToOADate
                        ' Final form is ID64:commodities:timestamp, one string per station.
                        PriceString = ID64 & ":" & commStr & ":" & update
                    End If

                End If

                ' A station whose pieces all gave commId 0 leaves PriceString empty and adds
                ' nothing.
                If PriceString <> "" Then PriceArr(ID - 1).Add(PriceString)

            Next

            ' Second pass over each body's station list; EDstations is reused to hold the current
            ' body's list.
            For Each line As Object In EDbodies
                EDstations = line("stations")
                For Each entry As Object In EDstations
                    '   {"id64":18087802820506,"bodyId":12,"name":"Agurbia City","type":"Outpost
                    Dim PriceString As String = ""
                    Dim StnType As String = GetSystem("type"":", "", entry.ToString, False, "")
                    If IsNothing(StnType) Then Continue For
                    If StnType.Contains("Carrier") Then Continue For
                    Dim market As Object = entry("market")

                    If Not IsNothing(market) Then
                        ' The body-level stations read their ID64, date and commodities exactly as
                        ' the top-level ones do.
                        Dim ID64 As Long = GetSystem("""id", 0L, entry.ToString, False, "")
                        Dim updateTime As String = market("updateTime")
                        Dim tradedate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, market.ToString, False, ""), """", ""))
                        Dim Commodities As String = GetSystem("commodities", "", market.ToString, True, "],")

                        Dim items() As String = Commodities.Split("}")

                        If IsNothing(items) Then Continue For

                        Dim commStr As String = ""

                        For Each itm As Object In items
                            ' "id":435796736,"commodityId":128049659,"supply":3663,"buyPrice":4195,"sellPrice":0,"demand":0

                            Dim commId As Long = GetSystem("commodityId", 0L, itm, False, "")
                            Dim buyPrice As Integer = GetSystem("buyPrice", 0, itm, False, "")
                            Dim sellPrice As Integer = GetSystem("sellPrice", 0, itm & ",", False, "")
                            Dim supply As Integer = GetSystem("supply", 0, itm, False, "")

                            If commId > 0 Then
                                If commStr <> "" Then commStr += ";"
                                commStr += commId & "," & buyPrice & "," & sellPrice & "," & supply
                            End If

                        Next

                        If commStr <> "" Then
                            Dim update As Double = tradedate.ToOADate
                            PriceString = ID64 & ":" & commStr & ":" & update
                        End If

                    End If

                    If PriceString <> "" Then PriceArr(ID - 1).Add(PriceString)

                Next
            Next

        End If
        ' Raised only after both passes, so a True flag means this block has finished adding to
        ' PriceArr(23).
        PP_Prices_BlockReady(ID) = True

    End Sub

    Public Sub C32_ExtractPrices_Block25()

        ' Same procedure as block 24 on the next slot: ProcStrings(24) in, PriceArr(24) out, flag
        ' PP_Prices_BlockReady(25).
        Dim ID As Integer = 25
        PP_Prices_BlockReady(ID) = False
        Dim ThreadData As String = ProcStrings(ID - 1)
        ' Nothing to process: report ready at once, leaving PriceArr(24) untouched.
        If IsNothing(ThreadData) Then
            PP_Prices_BlockReady(ID) = True
            Exit Sub
        End If

        If ThreadData.Contains("id64") Then
            Dim Last As String = Right(ThreadData, 1)
            ' Drop a trailing separator comma so the chunk parses as one object.
            If Last = "," Then ThreadData = Left(ThreadData, Len(ThreadData) - 1)
            JsonObject = JsonConvert.DeserializeObject(Of Object)(ThreadData)

            Dim EDbodies As Object = JsonObject("bodies")
            Dim EDstations As Object = JsonObject("stations")

            ' First pass: stations listed directly on the system.
            For Each entry As Object In EDstations
                '   {"id64":18087802820506,"bodyId":12,"name":"Agurbia City","type":"Outpost
                Dim PriceString As String = ""
                Dim StnType As String = GetSystem("type"":", "", entry.ToString, False, "")
                If IsNothing(StnType) Then Continue For
                ' Carrier stations are left out of the price data entirely.
                If StnType.Contains("Carrier") Then Continue For
                Dim market As Object = entry("market")

                If Not IsNothing(market) Then
                    Dim ID64 As Long = GetSystem("""id", 0L, entry.ToString, False, "")
                    Dim updateTime As String = market("updateTime")
                    Dim tradedate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, market.ToString, False, ""), """", ""))
                    ' The commodities text is taken from the market with "]," passed as the end
                    ' marker before it is split into pieces.
                    Dim Commodities As String = GetSystem("commodities", "", market.ToString, True, "],")

                    Dim items() As String = Commodities.Split("}")

                    If IsNothing(items) Then Continue For

                    Dim commStr As String = ""

                    For Each itm As Object In items
                        ' "id":435796736,"commodityId":128049659,"supply":3663,"buyPrice":4195,"sellPrice":0,"demand":0

                        Dim commId As Long = GetSystem("commodityId", 0L, itm, False, "")
                        Dim buyPrice As Integer = GetSystem("buyPrice", 0, itm, False, "")
                        Dim sellPrice As Integer = GetSystem("sellPrice", 0, itm & ",", False, "")
                        Dim supply As Integer = GetSystem("supply", 0, itm, False, "")

                        ' A zero commodityId marks a piece with no commodity and is skipped; ";"
                        ' is added only between kept entries, never before the first.
                        If commId > 0 Then
                            If commStr <> "" Then commStr += ";"
                            commStr += commId & "," & buyPrice & "," & sellPrice & "," & supply
                        End If

                    Next

                    If commStr <> "" Then
                        Dim update As Double = tradedate.ToOADate
                        ' A station with two commodities gives ID64:a,b,c,d;e,f,g,h:timestamp.
                        PriceString = ID64 & ":" & commStr & ":" & update
                    End If

                End If

                ' Only stations that produced a string are added, one entry each.
                If PriceString <> "" Then PriceArr(ID - 1).Add(PriceString)

            Next

            ' Second pass: stations nested under each body, handled like the top-level ones.
            For Each line As Object In EDbodies
                EDstations = line("stations")
                For Each entry As Object In EDstations
                    '   {"id64":18087802820506,"bodyId":12,"name":"Agurbia City","type":"Outpost
                    Dim PriceString As String = ""
                    Dim StnType As String = GetSystem("type"":", "", entry.ToString, False, "")
                    If IsNothing(StnType) Then Continue For
                    ' The same type filter applies here, so carriers are skipped at body level
                    ' too.
                    If StnType.Contains("Carrier") Then Continue For
                    Dim market As Object = entry("market")

                    If Not IsNothing(market) Then
                        Dim ID64 As Long = GetSystem("""id", 0L, entry.ToString, False, "")
                        Dim updateTime As String = market("updateTime")
                        Dim tradedate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, market.ToString, False, ""), """", ""))
                        Dim Commodities As String = GetSystem("commodities", "", market.ToString, True, "],")

                        Dim items() As String = Commodities.Split("}")

                        If IsNothing(items) Then Continue For

                        Dim commStr As String = ""

                        For Each itm As Object In items
                            ' "id":435796736,"commodityId":128049659,"supply":3663,"buyPrice":4195,"sellPrice":0,"demand":0

                            Dim commId As Long = GetSystem("commodityId", 0L, itm, False, "")
                            Dim buyPrice As Integer = GetSystem("buyPrice", 0, itm, False, "")
                            Dim sellPrice As Integer = GetSystem("sellPrice", 0, itm & ",", False, "")
                            Dim supply As Integer = GetSystem("supply", 0, itm, False, "")

                            If commId > 0 Then
                                If commStr <> "" Then commStr += ";"
                                ' Entries accumulate in the order the pieces appear in the
                                ' market's commodities text.
                                commStr += commId & "," & buyPrice & "," & sellPrice & "," & supply
                            End If

                        Next

                        If commStr <> "" Then
                            Dim update As Double = tradedate.ToOADate
                            PriceString = ID64 & ":" & commStr & ":" & update
                        End If

                    End If

                    ' Body-level results go into the same PriceArr(24) list, after the top-level
                    ' ones.
                    If PriceString <> "" Then PriceArr(ID - 1).Add(PriceString)

                Next

            Next

        End If
        ' Set only after both passes, so a True flag means this block has finished adding to
        ' PriceArr(24).
        PP_Prices_BlockReady(ID) = True

    End Sub

#End Region

End Module
