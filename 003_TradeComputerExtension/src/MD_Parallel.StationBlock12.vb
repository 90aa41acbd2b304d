' Refreshes one slice of the station market table, the twelfth block, from per-station text
' records, with its readiness flag set false on entry and true on exit. For each row in the slice
' it reads the station's "updated_at" value and skips the row when the stored value is at least as
' new, unless RenewData forces a refresh. For a changed row it copies the table row into the
' block's own scratch row of Mdata, fills facility flags, economies, faction, docked-ship bitmask,
' rare good and prohibited goods from the text through GetSystem and direct string slicing, then
' copies the scratch row back. Time spent and the processed count go into shared totals through
' Interlocked calls.
Partial Module MD_Parallel
    Public Sub C32_Station_Block12()
        Dim B As Integer = 12
        Dim AProcStartTime As Date
        Dim AProcEndTime As Date
        Dim ASpanTime As TimeSpan
        Dim AStartInStatus As Integer
        Dim AEndInStatus As Integer
        Dim ACount As Integer
        Dim ATemp As String
        Dim APos As Integer
        Dim AArray() As String
        Dim AzSys As Integer
        Dim AInt As Integer
        Dim ABool As Boolean
        Dim ABlock As Object

        ' The ready flag is cleared first, so code polling PP_Station_BlockReady sees this block
        ' as busy until the loop ends.
        PP_Station_BlockReady(B) = False
        'market thread
        If UsedCPUCores = B Then
            ' When this is the last block in use it runs to AzArr, so rows beyond BR * 12 are not
            ' left unprocessed.
            AStartInStatus = AzArr
        Else
            AStartInStatus = BR * B
        End If
        ' This is the lower bound of the slice despite its name: with BR = 100 the loop runs rows
        ' 1101 to 1200.
        AEndInStatus = BR * (B - 1) + 1

        For A As Integer = AEndInStatus To AStartInStatus
            AProcStartTime = Date.Now

            ' StationStr is indexed from zero while table rows start at 1, hence A - 1.
            Dim AZ As String = StationStr(A - 1)
            If IsNothing(AZ) = False Then
                NoUpdate(B) = False
                AInt = Ar_DBRegMarkets(A, 34)
                Dim AId As String = "updated_at"
                Dim AEdt As Integer = 0
                AEdt = GetSystem(AId, AEdt, AZ, "")
                ' Column 34 holds the last stored "updated_at" value; a row whose stored value is
                ' at least the current one is skipped unless RenewData is set.
                If AInt >= AEdt And RenewData = False Then
                    'No Update
                    NoUpdate(B) = True
                Else
                    Ar_DBRegMarkets(A, 34) = AEdt
                End If

                If NoUpdate(B) = False Then
                    ' Working in row B of Mdata keeps each block's edits in its own row until they
                    ' are written back at the end.
                    For C As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(B, C) = Ar_DBRegMarkets(A, C)
                    Next

                    DoUpdate = True
                    ' The key includes a closing double quote, unlike the other keys passed to
                    ' GetSystem.
                    Dim CId As String = "government" & Chr(34)
                    Dim CEdt As String = ""
                    CEdt = GetSystem(CId, CEdt, AZ, "")
                    Mdata(B, 28) = CEdt
                    Dim DId As String = "allegiance"
                    Dim DEdt As Integer = 0
                    DEdt = GetSystem(DId, DEdt, AZ, "")
                    Mdata(B, 6) = DEdt
                    ' The type is read only when column 12 is still 0, so a stored type is kept.
                    If Mdata(B, 12) = 0 Then
                        Dim EId As String = "type"
                        Dim EEdt As Integer = 0
                        EEdt = GetSystem(EId, EEdt, AZ, "")
                        Mdata(B, 12) = EEdt
                    End If
                    Dim FId As String = "has_blackmarket"
                    Dim FEdt As Boolean = False
                    ' Quotes are stripped and the remaining text is assigned to a Boolean; the
                    ' same pattern is repeated for each facility flag below, stored as 1 or 0.
                    FEdt = Replace(GetSystem(FId, FEdt, AZ, ""), Chr(34), "")
                    If FEdt = True Then
                        Mdata(B, 18) = 1
                    Else
                        Mdata(B, 18) = 0
                    End If
                    Dim GId As String = "has_refuel"
                    Dim GEdt As Boolean = False
                    GEdt = Replace(GetSystem(GId, GEdt, AZ, ""), Chr(34), "")
                    If GEdt = True Then
                        Mdata(B, 13) = 1
                    Else
                        Mdata(B, 13) = 0
                    End If
                    Dim HId As String = "has_rearm"
                    Dim HEdt As Boolean = False
                    HEdt = Replace(GetSystem(HId, HEdt, AZ, ""), Chr(34), "")
                    If HEdt = True Then
                        Mdata(B, 15) = 1
                    Else
                        Mdata(B, 15) = 0
                    End If
                    Dim IId As String = "has_repair"
                    Dim IEdt As Boolean = False
                    IEdt = Replace(GetSystem(IId, IEdt, AZ, ""), Chr(34), "")
                    If IEdt = True Then
                        Mdata(B, 14) = 1
                    Else
                        Mdata(B, 14) = 0
                    End If
                    Dim JId As String = "has_material_trader"
                    Dim JEdt As Boolean = False
                    JEdt = Replace(GetSystem(JId, JEdt, AZ, ""), Chr(34), "")
                    If JEdt = True Then
                        Mdata(B, 36) = 1
                    Else
                        Mdata(B, 36) = 0
                    End If
                    Dim KId As String = "has_technology_broker"
                    Dim KEdt As Boolean = False
                    KEdt = Replace(GetSystem(KId, KEdt, AZ, ""), Chr(34), "")
                    If KEdt = True Then
                        Mdata(B, 35) = 1
                    Else
                        Mdata(B, 35) = 0
                    End If
                    Dim LId As String = "has_interstellar_factors"
                    Dim LEdt As Boolean = False
                    LEdt = Replace(GetSystem(LId, LEdt, AZ, ""), Chr(34), "")
                    If LEdt = True Then
                        Mdata(B, 31) = 1
                    Else
                        Mdata(B, 31) = 0
                    End If
                    Dim MId1 As String = "has_outfitting"
                    Dim MEdt As Boolean = False
                    Dim MId2 As String = "selling_modules"
                    MEdt = Replace(GetSystem(MId1, MEdt, AZ, ""), Chr(34), "")
                    If MEdt = True Then
                        Mdata(B, 16) = 1
                        ' The list start is taken as three characters past the key. For example,
                        ' with the key at 10, APos is 10 + 15 + 3 = 28.
                        APos = InStr(AZ, MId2) + Len(MId2) + 3
                        ' If "]" is the r-th character from APos, ACount is APos + r and the slice
                        ' below takes r - 1 characters, everything before the bracket; an empty
                        ' list gives r = 1 and an empty slice, which clears the outfitting flag.
                        ACount = InStr(Mid(AZ, APos), "]") + APos
                        ATemp = Mid(AZ, APos, ACount - APos - 1)
                        If ATemp = "" Then
                            Mdata(B, 16) = 0
                            Mdata(B, 39) = ""
                        Else
                            Mdata(B, 16) = 1
                            Mdata(B, 39) = ATemp
                        End If
                    Else
                        Mdata(B, 16) = 0
                        Mdata(B, 39) = ""
                    End If
                    Dim NId As String = "has_shipyard"
                    Dim NEdt As Boolean = False
                    Dim NId2 As String = "selling_ships"
                    Dim NEdt2 As Long = 0
                    NEdt = Replace(GetSystem(NId, NEdt, AZ, ""), Chr(34), "")
                    If NEdt = True Then
                        Mdata(B, 17) = 1
                        ' The "selling_ships" value is read only when a shipyard is reported;
                        ' otherwise column 21 is set to 0.
                        NEdt2 = GetSystem(NId2, NEdt2, AZ, "")
                        Mdata(B, 21) = NEdt2
                    Else
                        Mdata(B, 17) = 0
                        Mdata(B, 21) = 0
                    End If
                    Dim OId As String = "economies"
                    Dim OEdt As String
                    Dim OEdt2 As String
                    APos = InStr(AZ, OId) + Len(OId) + 3
                    ' Same slicing as for modules, written as r - 1 + APos, so the length ACount -
                    ' APos is again r - 1.
                    ACount = InStr(Mid(AZ, APos), "]") - 1 + APos
                    ATemp = Replace(Mid(AZ, APos, ACount - APos), Chr(34), "")
                    If IsNothing(ATemp) = False Then
                        AArray = ATemp.Split(",")
                        ' An empty economy list yields one empty element, stored as "0" for both
                        ' economies; a single economy gets "0" as the second.
                        If AArray(0) = "" Then
                            OEdt = "0"
                            OEdt2 = "0"
                        Else
                            OEdt = AArray(0)
                            If UBound(AArray) >= 1 Then
                                OEdt2 = AArray(1)
                            Else
                                OEdt2 = "0"
                            End If
                        End If
                    Else
                        OEdt = "0"
                        OEdt2 = "0"
                    End If
                    Mdata(B, 7) = CInt(OEdt)
                    Mdata(B, 8) = CInt(OEdt2)
                    Dim PId As String = "controllingFaction"
                    Dim PEdt As String = ""
                    Dim PId2 As String = "states"
                    Dim PEdt2 As String = ""
                    PEdt = GetSystem(PId, PEdt, AZ, "")
                    If PEdt <> "" Then
                        Mdata(B, 26) = PEdt
                        ' States are stored upper-cased, and only when a controlling faction was
                        ' found.
                        PEdt2 = UCase(GetSystem(PId2, PEdt2, AZ, ""))
                        Mdata(B, 27) = PEdt2
                    Else
                        Mdata(B, 26) = ""
                        Mdata(B, 27) = ""
                    End If
                    ' Bitmask of the player's ships docked here: each matching ship sets 2 to the
                    ' power of its type, e.g. types 0 and 3 give 1 + 8 = 9.
                    ABlock = 0
                    For C As Integer = 1 To AzPlayerShips
                        ' A ship matches when its columns 4 and 5 equal the market's columns 4 and
                        ' 2.
                        If Ar_PlayerShips(C, 4) = Ar_DBRegMarkets(A, 4) And Ar_PlayerShips(C, 5) = Ar_DBRegMarkets(A, 2) Then
                            ABlock = ABlock Or CLng(2 ^ Ar_PlayerShips(C, 2))
                        End If
                    Next
                    Mdata(B, 19) = ABlock
                    ' Only the first rare good whose column 8 equals the market's column 38 is
                    ' taken; with no match, column 20 keeps the value copied from the table.
                    For AA As Long = 1 To AzRares
                        If Ar_DBRares(AA, 8) = Ar_DBRegMarkets(A, 38) Then
                            Mdata(B, 20) = Ar_DBRares(AA, 1)
                            Exit For
                        End If
                    Next

                    Dim BId As String = "prohibitedCommodities"
                    Dim BEdt As String = ""
                    APos = InStr(AZ, BId) + Len(BId) + 3
                    ACount = InStr(Mid(AZ, APos), "]") - 1 + APos
                    ' An empty list "[]" gives ACount equal to APos, so an empty string is stored.
                    If ACount > APos Then
                        ATemp = Replace(Mid(AZ, APos, ACount - APos), Chr(34), "")
                        Mdata(B, 37) = ATemp
                    Else
                        Mdata(B, 37) = BEdt
                    End If

                    ' This restores the "updated_at" value saved when the row was found changed.
                    Mdata(B, 34) = Ar_DBRegMarkets(A, 34)
                    ''put these back in the array
                    For A01 As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        ' Every column of the scratch row is written back, including ones not read
                        ' from the text, so they keep their copied values.
                        Ar_DBRegMarkets(A, A01) = Mdata(B, A01)
                    Next
                End If
            End If

            ' The abort is checked once per row, after the row is finished; the timing and count
            ' for that row are then not added.
            If AbortUpdate = True Then
                Exit For
            End If

            AProcEndTime = Date.Now
            ASpanTime = AProcEndTime.Subtract(AProcStartTime)
            ' Interlocked keeps ProcTicks and AzProcessed correct when several blocks add to them
            ' at the same time.
            Threading.Interlocked.Add(ProcTicks, ASpanTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        ' The flag is set true after an abort as well, so a waiting caller is not held up.
        PP_Station_BlockReady(B) = True
    End Sub

End Module
