' Parses one slice of the station list for a parallel update, with core 14 handling its own range
' of Ar_RelayRegMarkets rows. For each station, it checks whether the station text in StationStr
' carries an updated_at newer than the stored one, or whether RenewData forces a refresh. If so,
' it copies the row into this core's Mdata scratch row, overwrites service flags, economies,
' faction, player-ship access, rare goods and prohibited commodities from the text, and writes the
' whole row back. PP_Station_BlockReady(14) is false while the loop runs and true when it ends, so
' a caller can wait on it. AbortUpdate ends the loop early, and per-station time and counts go
' into the shared ProcTicks and AzProcessed.
Partial Module MD_Parallel
    Public Sub C32_Relay_Station_Block14()
        ' CoreNum picks the slice of rows and this block's own slot in Mdata, NoUpdate and
        ' PP_Station_BlockReady, so blocks running at once do not share scratch state.
        Const CoreNum As Integer = 14
        PP_Station_BlockReady(CoreNum) = False
        Dim Trans_DT, Trans_DT1 As Date
        Dim X As String, Ss() As String
        Dim I As Integer
        Dim TempDate As Integer
        Dim TSpan As TimeSpan
        Dim TempVal1, TempVal2, TempVal3, TempVal4 As String
        Dim AzCom
        Dim EndPoint As Integer
        '## Get Stations ##
        If UsedCPUCores = CoreNum Then
            ' The last used core runs on to AzArr so the rows left over after dividing by BR are
            ' still covered; with BR = 100 and AzArr = 1437, core 14 as last core covers rows 1301
            ' to 1437.
            EndPoint = AzArr
        Else
            EndPoint = BR * CoreNum
        End If
        ' K is 1-based into Ar_RelayRegMarkets while StationStr is 0-based, hence StationStr(K -
        ' 1) below.
        For K = BR * (CoreNum - 1) + 1 To EndPoint
            Trans_DT = Now
            '****************************************************
            X = StationStr(K - 1)
            '****************************************************
            If IsNothing(X) = False Then
                NoUpdate(CoreNum) = False
                ' Column 34 holds the updated_at value stored from the last parse, as an integer.
                I = CInt(Ar_RelayRegMarkets(K, 34))
                TempDate = 0
                TempDate = GetSystem("updated_at", TempDate, X)
                ' An equal or older timestamp skips the station; with stored 500 and parsed 500
                ' nothing is rewritten unless RenewData is set.
                If (I >= TempDate) And (RenewData = False) Then
                    NoUpdate(CoreNum) = True
                Else
                    Ar_RelayRegMarkets(K, 34) = TempDate
                End If
                If NoUpdate(CoreNum) = False Then
                    ' Copying the full row first means any column not re-parsed below keeps its
                    ' old value when the row is written back.
                    For N = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(CoreNum, N) = Ar_RelayRegMarkets(K, N)
                    Next N
                    DoUpdate = True
                    '## Get Station Data ##
                    '===============================
                    TempVal1 = ""
                    ' The search key here ends with a double-quote character, unlike the other
                    ' keys.
                    TempVal1 = GetSystem("government""", TempVal1, X, "")
                    Mdata(CoreNum, 28) = TempVal1
                    '===============================
                    I = 0
                    I = GetSystem("allegiance", I, X)
                    Mdata(CoreNum, 6) = I
                    '===============================
                    If Mdata(CoreNum, 12) = 0 Then
                        I = 0
                        I = GetSystem("type", I, X)
                        Mdata(CoreNum, 12) = I
                    End If
                    '===============================
                    Dim bol1, bol2, bol3, bol4, bol5, bol6, bol7 As Boolean
                    Dim Pos1 As Integer, Str1 As String
                    Dim LngVal As Long
                    bol1 = False
                    ' Quotes are stripped so CBool gets bare true or false. Flags are stored as 1
                    ' or 0: blackmarket 18, refuel 13, rearm 15, repair 14, material trader 36,
                    ' technology broker 35, interstellar factors 31.
                    bol1 = CBool(Replace(GetSystem("has_blackmarket", bol1, X), """", ""))
                    If bol1 = True Then
                        Mdata(CoreNum, 18) = 1
                    Else
                        Mdata(CoreNum, 18) = 0
                    End If
                    '===============================
                    bol2 = False
                    bol2 = CBool(Replace(GetSystem("has_refuel", bol2, X), """", ""))
                    If bol2 = True Then
                        Mdata(CoreNum, 13) = 1
                    Else
                        Mdata(CoreNum, 13) = 0
                    End If
                    '===============================
                    bol3 = False
                    bol3 = CBool(Replace(GetSystem("has_rearm", bol3, X), """", ""))
                    If bol3 = True Then
                        Mdata(CoreNum, 15) = 1
                    Else
                        Mdata(CoreNum, 15) = 0
                    End If
                    '===============================
                    bol4 = False
                    bol4 = CBool(Replace(GetSystem("has_repair", bol4, X), """", ""))
                    If bol4 = True Then
                        Mdata(CoreNum, 14) = 1
                    Else
                        Mdata(CoreNum, 14) = 0
                    End If
                    '===============================
                    bol5 = False
                    bol5 = CBool(Replace(GetSystem("has_material_trader", bol5, X), """", ""))
                    If bol5 = True Then
                        Mdata(CoreNum, 36) = 1
                    Else
                        Mdata(CoreNum, 36) = 0
                    End If
                    '===============================
                    bol6 = False
                    bol6 = CBool(Replace(GetSystem("has_technology_broker", bol6, X), """", ""))
                    If bol6 = True Then
                        Mdata(CoreNum, 35) = 1
                    Else
                        Mdata(CoreNum, 35) = 0
                    End If
                    '===============================
                    bol7 = False
                    bol7 = CBool(Replace(GetSystem("has_interstellar_factors", bol7, X), """", ""))
                    If bol7 = True Then
                        Mdata(CoreNum, 31) = 1
                    Else
                        Mdata(CoreNum, 31) = 0
                    End If
                    '===============================
                    bol3 = False
                    TempVal1 = "selling_modules"
                    bol3 = CBool(Replace(GetSystem("has_outfitting", bol3, X), """", ""))
                    If bol3 = True Then
                        Mdata(CoreNum, 16) = 1
                        ' The list starts 3 characters past the end of the key. Reusing EndPoint
                        ' does not move the K loop bound, because VB evaluates a For bound once at
                        ' loop entry.
                        Pos1 = InStr(X, TempVal1) + Len(TempVal1) + 3
                        ' If "]" is the 5th character of the remaining text, EndPoint is Pos1 + 5,
                        ' and the Mid length of EndPoint - Pos1 - 1 = 4 takes just the list
                        ' contents.
                        EndPoint = InStr(Mid(X, Pos1), "]") + Pos1
                        Str1 = Mid(X, Pos1, EndPoint - Pos1 - 1)
                        ' An empty module list clears the outfitting flag even when has_outfitting
                        ' is true.
                        If Str1 = "" Then
                            Mdata(CoreNum, 16) = 0
                            Mdata(CoreNum, 39) = ""
                        Else
                            Mdata(CoreNum, 16) = 1
                            Mdata(CoreNum, 39) = Str1
                        End If
                    Else
                        Mdata(CoreNum, 16) = 0
                        Mdata(CoreNum, 39) = ""
                    End If
                    '===============================
                    bol4 = False
                    TempVal1 = "selling_ships"
                    LngVal = 0
                    bol4 = CBool(Replace(GetSystem("has_shipyard", bol4, X), """", ""))
                    If bol4 = True Then
                        Mdata(CoreNum, 17) = 1
                        ' The selling_ships value goes into column 21 only for stations with a
                        ' shipyard; otherwise column 21 is 0.
                        LngVal = GetSystem(TempVal1, LngVal, X)
                        Mdata(CoreNum, 21) = LngVal
                    Else
                        Mdata(CoreNum, 17) = 0
                        Mdata(CoreNum, 21) = 0
                    End If
                    '===============================
                    ' ### Process Other Data ###
                    TempVal1 = "economies"
                    Pos1 = InStr(X, TempVal1) + Len(TempVal1) + 3
                    ' Here the -1 is applied to EndPoint, so the Mid length EndPoint - Pos1 again
                    ' excludes the "]".
                    EndPoint = InStr(Mid(X, Pos1), "]") - 1 + Pos1
                    Str1 = Replace(Mid(X, Pos1, EndPoint - Pos1), """", "")
                    If Not IsNothing(Str1) Then
                        Ss = Str1.Split(CChar(","))
                        ' Only the first two economies are kept: "3,5,7" gives 3 and 5, "4" gives
                        ' 4 and 0, and an empty list gives 0 and 0.
                        If Ss(0) = "" Then
                            TempVal1 = "0"
                            TempVal2 = "0"
                        Else
                            TempVal1 = Ss(0)
                            If Ss.Length > 1 Then TempVal2 = Ss(1) Else TempVal2 = "0"
                        End If
                    Else
                        TempVal1 = "0"
                        TempVal2 = "0"
                    End If
                    Mdata(CoreNum, 7) = CInt(TempVal1)
                    Mdata(CoreNum, 8) = CInt(TempVal2)
                    '===============================
                    '***********************************
                    ' ### Faction Presence ###
                    TempVal1 = "controllingFaction"
                    TempVal2 = ""
                    TempVal3 = "states"
                    TempVal4 = ""
                    TempVal2 = GetSystem(TempVal1, TempVal2, X)
                    ' States, upper-cased, are stored only when a controlling faction is present;
                    ' otherwise both columns are cleared.
                    If TempVal2 <> "" Then
                        Mdata(CoreNum, 26) = TempVal2
                        TempVal4 = UCase(GetSystem(TempVal3, TempVal4, X))
                        Mdata(CoreNum, 27) = TempVal4
                    Else
                        Mdata(CoreNum, 26) = ""
                        Mdata(CoreNum, 27) = ""
                    End If
                    '***********************************
                    ' ### Player Ships Access ###
                    AzCom = 0
                    For L = 1 To AzPlayerShips
                        If (Ar_PlayerShips(L, 4) = Ar_RelayRegMarkets(K, 4)) And (Ar_PlayerShips(L, 5) = Ar_RelayRegMarkets(K, 2)) Then
                            ' Each ship whose columns 4 and 5 match this market's columns 4 and 2
                            ' sets bit 2^(ship column 2); ships with values 0 and 3 give 1 Or 8 =
                            ' 9.
                            AzCom = AzCom Or CLng(2 ^ CDbl(Ar_PlayerShips(L, 2)))
                        End If
                    Next L
                    Mdata(CoreNum, 19) = AzCom
                    '###################################
                    ' ### Rare Goods in Arena ###
                    For L = 1 To AzRares
                        ' The first rare whose column 8 matches market column 38 wins; if none
                        ' matches, column 20 keeps its copied value.
                        If Ar_DBRares(L, 8) = Ar_RelayRegMarkets(K, 38) Then
                            Mdata(CoreNum, 20) = Ar_DBRares(L, 1)
                            Exit For
                        End If
                    Next L
                    '###################################
                    '###################################
                    ' ### Prohibited Commodoties ###
                    TempVal1 = "prohibitedCommodities"
                    TempVal2 = ""
                    Pos1 = InStr(X, TempVal1) + Len(TempVal1) + 3
                    EndPoint = InStr(Mid(X, Pos1), "]") - 1 + Pos1
                    ' For an empty list "[]", EndPoint equals Pos1, so an empty string is stored.
                    If EndPoint > Pos1 Then
                        Str1 = Replace(Mid(X, Pos1, EndPoint - Pos1), """", "")
                        Mdata(CoreNum, 37) = Str1
                    Else
                        Mdata(CoreNum, 37) = TempVal2
                    End If
                    '###################################
                    '###################################
                    Mdata(CoreNum, 34) = Ar_RelayRegMarkets(K, 34)
                    For L = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(K, L) = Mdata(CoreNum, L)
                    Next L
                    '###################################
                End If
            End If
            ' On abort the loop exits before this station's time and count are added.
            If AbortUpdate Then Exit For
            Trans_DT1 = Now
            TSpan = Trans_DT1.Subtract(Trans_DT)
            ' Interlocked is used because every block adds to the same counters concurrently.
            ' Skipped stations and stations with Nothing text are timed and counted too.
            Threading.Interlocked.Add(ProcTicks, TSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next K
        ' This is set whether the loop finished or was aborted.
        PP_Station_BlockReady(CoreNum) = True
    End Sub
End Module
