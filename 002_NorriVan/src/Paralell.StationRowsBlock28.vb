Partial Module Paralell
    ''' <summary>
    ''' Processes the 28th slice of the station table: each changed station's row is staged in Mdata
    ''' row 28, its columns are refreshed from the station's JSON text in StationStr, and the row is
    ''' then copied back into Ar_DBRegMarkets.
    ''' </summary>
    Public Sub C32_Station_Block28()
        Dim I As Integer = 28
        ' The flag stays False for the whole loop and is set to True only after the loop ends or
        ' is aborted.
        PP_Stations_BlockReady(I) = False
        Dim Idate As Date
        Dim Fdate As Date
        Dim J As Integer
        Dim K As Integer
        Dim TempStr As String
        Dim EfacSplit() As String
        Dim Efac1 As String
        Dim Efac2 As String
        Dim SubVal1 As String
        Dim SubVal2 As String
        Dim AzMax As Integer
        Dim AzMin As Integer

        ' The last block (block number equal to UsedCPUCores) runs to AzDBRegMarkets so the
        ' remainder is covered. Otherwise the range is BR wide: with BR = 100 and I = 28 it spans
        ' 2701 to 2800.
        If UsedCPUCores = I Then AzMax = AzDBRegMarkets Else AzMax = BR * I
        AzMin = BR * (I - 1) + 1

        For Counter = AzMin To AzMax
            Idate = Now
            ' StationStr is zero-based, while Ar_DBRegMarkets rows start at 1.
            Dim Data As String = StationStr(Counter - 1)
            ' A Nothing slot skips all parsing, but the station is still timed and counted in
            ' AzProcessed below.
            If Not IsNothing(Data) Then
                NoUpdate(I) = False
                ' Column 34 holds the stored updated_at, which is compared with the file's
                ' updated_at.
                Dim LastUpdate As Integer = CInt(Ar_DBRegMarkets(Counter, 34))
                Dim UpdatedAt As Integer = CInt(GetSystem("updated_at", 0, Data))
                ' An equal or older updated_at means the data has not changed, so the station is
                ' skipped.
                If LastUpdate >= UpdatedAt Then
                    NoUpdate(I) = True
                Else
                    Ar_DBRegMarkets(Counter, 34) = UpdatedAt
                End If

                If Not NoUpdate(I) Then
                    ' Every column is copied in first, so columns that are not rewritten below
                    ' keep their stored values when the row is copied back.
                    For j1 = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(I, j1) = Ar_DBRegMarkets(Counter, j1)
                    Next
                    ' DoUpdate is only ever set to True here, never cleared.
                    DoUpdate = True
                    'MarketData
                    Mdata(I, 28) = GetSystem("government""", "", Data)
                    Mdata(I, 6) = CInt(GetSystem("allegiance", 0, Data))
                    ' A stored nonzero station type is never overwritten; the file value is used
                    ' only while the stored type is 0.
                    If Mdata(I, 12) = 0 Then Mdata(I, 12) = CInt(GetSystem("type", 0, Data))
                    ' Quotes are stripped so that a quoted true or false still compares with True.
                    ' Each service flag is stored as 1 or 0.
                    If Replace(GetSystem("has_blackmarket", False, Data), """", "") = True Then Mdata(I, 18) = 1 Else Mdata(I, 18) = 0
                    If Replace(GetSystem("has_refuel", False, Data), """", "") = True Then Mdata(I, 13) = 1 Else Mdata(I, 13) = 0
                    If Replace(GetSystem("has_rearm", False, Data), """", "") = True Then Mdata(I, 15) = 1 Else Mdata(I, 15) = 0
                    If Replace(GetSystem("has_repair", False, Data), """", "") = True Then Mdata(I, 14) = 1 Else Mdata(I, 14) = 0
                    If Replace(GetSystem("has_material_trader", False, Data), """", "") = True Then Mdata(I, 36) = 1 Else Mdata(I, 36) = 0
                    If Replace(GetSystem("has_technology_broker", False, Data), """", "") = True Then Mdata(I, 35) = 1 Else Mdata(I, 35) = 0
                    If Replace(GetSystem("has_interstellar_factors", False, Data), """", "") = True Then Mdata(I, 31) = 1 Else Mdata(I, 31) = 0
                    If Replace(GetSystem("has_outfitting", False, Data), """", "") = True Then
                        Mdata(I, 16) = 1
                        ' The +3 steps past the three characters after the key name, the closing
                        ' quote, colon and opening bracket in compact JSON.
                        J = InStr(Data, "selling_modules", CompareMethod.Binary) + Len("selling_modules") + 3
                        ' K lands one past the "]". For "selling_modules":[1,2], the text from J
                        ' is "1,2]", so InStr gives 4, K = J + 4, and the length K - J - 1 = 3
                        ' yields "1,2".
                        K = InStr(Mid(Data, J), "]", CompareMethod.Binary) + J
                        TempStr = Mid(Data, J, K - J - 1)
                        ' An empty module list clears the outfitting flag even though
                        ' has_outfitting is true.
                        If TempStr = "" Then
                            Mdata(I, 16) = 0
                            Mdata(I, 39) = ""
                        Else
                            Mdata(I, 16) = 1
                            Mdata(I, 39) = TempStr
                        End If
                    Else
                        Mdata(I, 16) = 0
                        Mdata(I, 39) = ""
                    End If
                    If Replace(GetSystem("has_shipyard", False, Data), """", "") = True Then
                        ' Without a shipyard, both the flag and the ship value in column 21 are
                        ' zeroed.
                        Mdata(I, 17) = 1 : Mdata(I, 21) = CLng(GetSystem("selling_ships", 0L, Data))
                    Else : Mdata(I, 17) = 0 : Mdata(I, 21) = 0 : End If
                    J = InStr(Data, "economies", CompareMethod.Binary) + Len("economies") + 3
                    ' Here K is the position of "]" itself, so the length K - J needs no extra
                    ' subtraction. "economies":[4,7] gives "4,7".
                    K = InStr(Mid(Data, J), "]", CompareMethod.Binary) - 1 + J
                    TempStr = Replace(Mid(Data, J, K - J), """", "")
                    If Not IsNothing(TempStr) Then
                        EfacSplit = TempStr.Split(",")
                        ' An empty list splits into one empty element, so both economies become 0.
                        ' Entries past the second are ignored.
                        If EfacSplit(0) = "" Then
                            Efac1 = "0"
                            Efac2 = "0"
                        Else
                            Efac1 = EfacSplit(0)
                            If EfacSplit.Length > 1 Then Efac2 = EfacSplit(1) Else Efac2 = "0"
                        End If
                    Else
                        Efac1 = "0" : Efac2 = "0"
                    End If
                    ' With "4,7", column 7 becomes 4 and column 8 becomes 7.
                    Mdata(I, 7) = CInt(Efac1)
                    Mdata(I, 8) = CInt(Efac2)

                    ' States are read only when a controlling faction is present, and they are
                    ' stored upper-case.
                    SubVal1 = GetSystem("controllingFaction", "", Data)
                    If SubVal1 <> "" Then
                        Mdata(I, 26) = SubVal1
                        SubVal2 = UCase(GetSystem("states", "", Data))
                        Mdata(I, 27) = SubVal2
                    Else : Mdata(I, 26) = "" : Mdata(I, 27) = "" : End If

                    Dim XVal As Long = 0
                    ' A ship matches when its column 4 equals the station's column 4 and its
                    ' column 5 equals the station's column 2.
                    For j1 = 1 To AzPlayerShips
                        If Ar_PlayerShips(j1, 4) = Ar_DBRegMarkets(Counter, 4) And Ar_PlayerShips(j1, 5) = Ar_DBRegMarkets(Counter, 2) Then
                            ' Each owned ship at this station sets bit 2 ^ its column 2 value.
                            ' Values 0 and 3 give 1 + 8 = 9.
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(j1, 2)))
                        End If
                    Next
                    ' A value of 0 means no player ship matched this station.
                    Mdata(I, 19) = XVal

                    ' With no matching rare, column 20 keeps the value copied in from the stored
                    ' row.
                    For j1 = 1 To AzRares
                        ' Only the first matching rare good is kept.
                        If Ar_DBRares(j1, 7) = Ar_DBRegMarkets(Counter, 38) Then Mdata(I, 20) = Ar_DBRares(j1, 1) : Exit For
                    Next
                    'Prohibited
                    J = InStr(Data, "prohibitedCommodities", CompareMethod.Binary) + Len("prohibitedCommodities") + 3
                    K = InStr(Mid(Data, J), "]", CompareMethod.Binary) - 1 + J
                    ' An empty list "[]" leaves K equal to J.
                    If K > J Then
                        TempStr = Replace(Mid(Data, J, K - J), """", "")
                        Mdata(I, 37) = TempStr
                    Else : Mdata(I, 37) = "" : End If
                    ' Column 34 carries the new updated_at, so a later pass skips this station
                    ' until newer data arrives.
                    Mdata(I, 34) = Ar_DBRegMarkets(Counter, 34)
                    ' The whole staged row is written back, including the columns that were only
                    ' copied.
                    For j1 = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(Counter, j1) = Mdata(I, j1)
                    Next
                End If
            End If
            ' On abort, the current station is not added to ProcTicks or AzProcessed.
            If AbortUpdate Then Exit For
            Fdate = Now
            ' Elapsed time also includes stations that were skipped or had no data.
            Dim timediff As TimeSpan = Fdate.Subtract(Idate)
            ' Interlocked keeps the shared totals consistent, because the other block routines add
            ' to the same ProcTicks and AzProcessed.
            Threading.Interlocked.Add(ProcTicks, timediff.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' This is set even after an abort, so the block is always reported finished.
        PP_Stations_BlockReady(I) = True
    End Sub

End Module
