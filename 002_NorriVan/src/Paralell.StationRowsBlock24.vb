' Refreshes block 24 of the station market table, Ar_DBRegMarkets, from the raw station strings in
' StationStr, as one slice of a parallel update. Each row whose "updated_at" value is newer than
' the stored one is copied into this block's scratch row of Mdata, patched with the parsed fields,
' and copied back. PP_Stations_BlockReady(24) stays false while the loop runs and becomes true at
' the end. ProcTicks and AzProcessed are shared totals, so they are changed only through
' Interlocked calls.
Partial Module Paralell

    Public Sub C32_Station_Block24()
        Dim MB As Integer
        Dim i As Integer
        Dim j As Integer
        Dim y As Date
        Dim yy As Date
        Dim t As TimeSpan
        Dim ss As String
        Dim v1 As Integer
        Dim v2 As Integer
        Dim v3 As String
        Dim str1 As String

        Dim str2() As String
        Dim tVal As Integer
        Dim str3 As String
        Dim ss1 As String
        Dim ss2 As Integer
        Dim bTemp As Boolean
        Dim sTemp As String
        Dim uTemp As String
        Dim lTemp As Long
        Dim utemp2 As String, utemp3 As String
        Dim thread As Integer = 24
        PP_Stations_BlockReady(thread) = False

        ' When this block is the last core in use, it runs to the real row count so that leftover
        ' rows are covered. Otherwise it ends at its share; with BR = 100 it covers rows 2301 to
        ' 2400.
        If UsedCPUCores = thread Then MB = CInt(AzDBRegMarkets) Else MB = BR * thread
        For i = BR * (thread - 1) + 1 To MB
            y = Now
            ss = StationStr(i - 1)
            If IsNothing(ss) = False Then
                NoUpdate(thread) = False
                ' Column 34 holds the stored update stamp. A row is skipped when the stored stamp
                ' is equal or newer; otherwise the new stamp is written first, so the copy into
                ' Mdata carries it.
                tVal = Ar_DBRegMarkets(i, 34)
                ss1 = "updated_at"
                ss2 = GetSystem(ss1, 0, ss, False, "")
                If tVal >= ss2 Then NoUpdate(thread) = True Else Ar_DBRegMarkets(i, 34) = ss2
                If NoUpdate(thread) = False Then
                    ' The whole row is copied first, so columns that are not parsed below keep
                    ' their values when the row is written back.
                    For j = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(thread, j) = Ar_DBRegMarkets(i, j)
                    Next
                    DoUpdate = True
                    str1 = GetSystem("government" & Chr(34), "", ss, False, "")
                    Mdata(thread, 28) = str1
                    Mdata(thread, 6) = CInt(GetSystem("allegiance", 0, ss, False, ""))
                    If Mdata(thread, 12) = 0 Then
                        Mdata(thread, 12) = CInt(GetSystem("type", 0, ss, False, ""))
                    End If
                    ' The flag text has its quotes removed and is then converted to Boolean; text
                    ' that is not a boolean fails that conversion.
                    bTemp = Replace(GetSystem("has_blackmarket", False, ss, False, ""), Chr(34), "")
                    If bTemp = True Then Mdata(thread, 18) = 1 Else Mdata(thread, 18) = 0
                    bTemp = Replace(GetSystem("has_refuel", False, ss, False, ""), Chr(34), "")
                    If bTemp = True Then Mdata(thread, 13) = 1 Else Mdata(thread, 13) = 0
                    bTemp = Replace(GetSystem("has_rearm", False, ss, False, ""), Chr(34), "")
                    If bTemp = True Then Mdata(thread, 15) = 1 Else Mdata(thread, 15) = 0
                    bTemp = Replace(GetSystem("has_repair", False, ss, False, ""), Chr(34), "")
                    If bTemp = True Then Mdata(thread, 14) = 1 Else Mdata(thread, 14) = 0
                    bTemp = Replace(GetSystem("has_material_trader", False, ss, False, ""), Chr(34), "")
                    If bTemp = True Then Mdata(thread, 36) = 1 Else Mdata(thread, 36) = 0
                    bTemp = Replace(GetSystem("has_technology_broker", False, ss, False, ""), Chr(34), "")
                    If bTemp = True Then Mdata(thread, 35) = 1 Else Mdata(thread, 35) = 0
                    bTemp = Replace(GetSystem("has_interstellar_factors", False, ss, False, ""), Chr(34), "")
                    If bTemp = True Then Mdata(thread, 31) = 1 Else Mdata(thread, 31) = 0
                    bTemp = Replace(GetSystem("has_outfitting", False, ss, False, ""), Chr(34), "")
                    str3 = "selling_modules"
                    If bTemp = True Then
                        Mdata(thread, 16) = 1
                        ' The list starts three characters after the key: closing quote, colon and
                        ' bracket. For selling_modules":[1,2] v1 lands on "1" and v2 one past "]",
                        ' so v3 is "1,2". An empty list turns the outfitting flag off.
                        v1 = InStr(ss, str3) + Len(str3) + 3
                        v2 = InStr(Mid(ss, v1), "]") + v1
                        v3 = Mid(ss, v1, v2 - v1 - 1)
                        If v3 = "" Then Mdata(thread, 16) = 0 : Mdata(thread, 39) = "" Else Mdata(thread, 16) = 1 : Mdata(thread, 39) = v3
                    Else
                        Mdata(thread, 16) = 0
                        Mdata(thread, 39) = ""
                    End If
                    bTemp = Replace(GetSystem("has_shipyard", False, ss, False, ""), Chr(34), "")
                    str3 = "selling_ships"
                    lTemp = 0
                    If bTemp = True Then
                        Mdata(thread, 17) = 1
                        lTemp = GetSystem(str3, lTemp, ss, False, "")
                        Mdata(thread, 21) = lTemp
                    Else
                        Mdata(thread, 17) = 0
                        Mdata(thread, 21) = 0
                    End If

                    str1 = "economies"
                    ' Here v2 points at the "]" itself, so the quoted list "1","4" becomes 1,4.
                    ' That puts 1 in column 7 and 4 in column 8, and any missing entry becomes 0.
                    v1 = InStr(ss, str1) + Len(str1) + 3
                    v2 = InStr(Mid(ss, v1), "]") - 1 + v1
                    v3 = Replace(Mid(ss, v1, v2 - v1), Chr(34), "")
                    If Not IsNothing(v3) Then
                        str2 = v3.Split(CChar(","))
                        If str2(0) = "" Then
                            utemp2 = "0"
                            utemp3 = "0"
                        Else
                            utemp2 = str2(0)
                            If str2.Length > 1 Then utemp3 = str2(1) Else utemp3 = "0"
                        End If
                    Else
                        utemp2 = "0"
                        utemp3 = "0"
                    End If
                    Mdata(thread, 7) = CInt(utemp2)
                    Mdata(thread, 8) = CInt(utemp3)

                    ' The states are read only when a controlling faction is present. Otherwise
                    ' both columns are cleared.
                    sTemp = GetSystem("controllingFaction", "", ss, False, "")
                    If sTemp <> "" Then
                        Mdata(thread, 26) = sTemp
                        uTemp = GetSystem("states", "", ss, False, "")
                        Mdata(thread, 27) = UCase(uTemp)
                    Else
                        Mdata(thread, 26) = ""
                        Mdata(thread, 27) = ""
                    End If

                    ' Builds a bitmask of the player ships whose columns 4 and 5 match this
                    ' market's columns 4 and 2. A ship with value 0 and one with value 3 give 1 Or
                    ' 8 = 9.
                    Dim XVal As Long = 0
                    For j = 1 To AzPlayerShips
                        If CBool(Ar_PlayerShips(j, 4) = Ar_DBRegMarkets(i, 4) And Ar_PlayerShips(j, 5) = Ar_DBRegMarkets(i, 2)) Then
                            XVal = XVal Or CLng(Math.Pow(2, CDbl(Ar_PlayerShips(j, 2))))
                        End If
                    Next

                    Mdata(thread, 19) = XVal
                    ' Only the first rare with a matching column 7 is taken. With no match, column
                    ' 20 keeps its copied value.
                    For j = 1 To AzRares
                        If Ar_DBRares(j, 7) = Ar_DBRegMarkets(i, 38) Then
                            Mdata(thread, 20) = Ar_DBRares(j, 1)
                            Exit For
                        End If
                    Next

                    utemp2 = "prohibitedCommodities"
                    utemp3 = ""
                    v1 = InStr(ss, utemp2) + Len(utemp2) + 3
                    ' The list is parsed the same way as the economies. An empty list leaves v2
                    ' equal to v1, so column 37 is set to an empty string.
                    v2 = InStr(Mid(ss, v1), "]") - 1 + v1

                    If v2 > v1 Then
                        v3 = Replace(Mid(ss, v1, v2 - v1), Chr(34), "")
                        Mdata(thread, 37) = v3
                    Else
                        Mdata(thread, 37) = utemp3
                    End If

                    Mdata(thread, 34) = Ar_DBRegMarkets(i, 34)
                    ' Writes the patched scratch row back over the market row.
                    For j = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i, j) = Mdata(thread, j)
                    Next
                End If
            End If
            ' The abort check runs before the timing, so the row just handled is not added to
            ' ProcTicks or AzProcessed. The ready flag is still set after the loop.
            If AbortUpdate = True Then Exit For
            yy = Now
            t = yy.Subtract(y)
            Threading.Interlocked.Add(ProcTicks, t.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Stations_BlockReady(thread) = True
    End Sub
End Module
