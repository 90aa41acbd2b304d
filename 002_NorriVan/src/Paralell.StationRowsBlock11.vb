' Refreshes one contiguous slice of station rows in the shared Ar_DBRegMarkets table from the
' per-station text in StationStr, as block 11 of a set of parallel workers. Each station whose
' "updated_at" value is newer than the stored one is copied into this block's own MData row, has
' its service flags, economies, faction, fleet mask, rare item and prohibited list rebuilt, and is
' then written back. PP_Stations_BlockReady(11) is false while the block runs and true once its
' loop ends, including after an abort. Timing and the processed count go into shared counters
' through Interlocked calls.
Partial Module Paralell
    Public Sub C32_Station_Block11()
        Dim BlockID As Integer = 11 : PP_Stations_BlockReady(BlockID) = False
        Dim X2 As Integer, S1, S2 As Date, ProcSpan As TimeSpan
        Dim Src As String, TmpA() As String, F1 As String, F2 As String, F1s As String
        Dim TestN As Integer, TestNN As Integer, TestLL As Long, V1 As String
        Dim SFac As String, SFacStates As String, SFacStatesX As String, TestE As Boolean, TmpStr As String
        Dim StartPos As Integer, EndPos As Integer

        Dim BR1 As Integer, BR2 As Integer 'Block Range
        ' The last core takes every row up to AzDBRegMarkets so the remainder is not lost; with BR
        ' = 100 and a lower core count, block 11 covers rows 1001 to 1100.
        If UsedCPUCores = BlockID Then BR2 = AzDBRegMarkets Else BR2 = (BR * BlockID)
        BR1 = ((BR * (BlockID - 1)) + 1)

        ' MData() doesn't change sizes, all fields must be filled with w/e current data or static data, so it can load into RegMarkets directly

        For X01 As Integer = BR1 To BR2
            ' StationStr is zero-based while table rows start at 1, hence X01 - 1.
            S1 = Now() : Src = StationStr(X01 - 1)
            If (Not IsNothing(Src)) Then
                NoUpdate(BlockID) = False 'Do Grueling Updates
                ' Column 34 holds the last applied timestamp; an equal or older incoming value
                ' skips the row, otherwise the new value is stored before rebuilding.
                TestN = Ar_DBRegMarkets(X01, 34) : TestNN = CInt(GetSystem("updated_at", 0, Src)) : If (TestN >= TestNN) Then NoUpdate(BlockID) = True Else Ar_DBRegMarkets(X01, 34) = TestNN
                If (NoUpdate(BlockID) = False) Then

                    ' Starting from the current row means every column not rebuilt below keeps its
                    ' existing value when written back.
                    For X02 As Integer = 1 To UBound(Ar_DBRegMarkets, 2) : MData(BlockID, X02) = Ar_DBRegMarkets(X01, X02) : Next 'Load Present Ar_DBRegMarkets Data to MData 
                    DoUpdate = True 'Default Switch Override for Updates

                    '------------ Build New Station Model In MData() -------------
                    'Model is 1-to-1 with Ar_DBRegMarkets which maps exactly What is loaded in RegMarkets within the Thread in Release

                    MData(BlockID, 28) = GetSystem("government""", "", Src) 'Government
                    MData(BlockID, 6) = CInt(GetSystem("allegiance", 0, Src)) 'AllegianceID
                    ' Type is filled only while still zero, so a type already set is never
                    ' overwritten.
                    If (MData(BlockID, 12) = 0) Then MData(BlockID, 12) = CInt(GetSystem("type", 0, Src)) 'Workaround

                    ' Quotes are stripped so the text converts implicitly to Boolean; each flag
                    ' becomes 1 or 0.
                    TestE = Replace(GetSystem("has_blackmarket", False, Src), Chr(34), "") : If (TestE = True) Then MData(BlockID, 18) = 1 Else MData(BlockID, 18) = 0
                    TestE = Replace(GetSystem("has_refuel", False, Src), Chr(34), "") : If (TestE = True) Then MData(BlockID, 13) = 1 Else MData(BlockID, 13) = 0
                    TestE = Replace(GetSystem("has_rearm", False, Src), Chr(34), "") : If (TestE = True) Then MData(BlockID, 15) = 1 Else MData(BlockID, 15) = 0
                    TestE = Replace(GetSystem("has_repair", False, Src), Chr(34), "") : If (TestE = True) Then MData(BlockID, 14) = 1 Else MData(BlockID, 14) = 0
                    TestE = Replace(GetSystem("has_material_trader", False, Src), Chr(34), "") : If (TestE = True) Then MData(BlockID, 36) = 1 Else MData(BlockID, 36) = 0
                    TestE = Replace(GetSystem("has_technology_broker", False, Src), Chr(34), "") : If (TestE = True) Then MData(BlockID, 35) = 1 Else MData(BlockID, 35) = 0
                    TestE = Replace(GetSystem("has_interstellar_factors", False, Src), Chr(34), "") : If (TestE = True) Then MData(BlockID, 31) = 1 Else MData(BlockID, 31) = 0

                    V1 = "selling_modules"
                    TestE = Replace(GetSystem("has_outfitting", False, Src), Chr(34), "") : If (TestE = True) Then : MData(BlockID, 16) = 1
                        ' StartPos skips the key name plus three characters to reach the list
                        ' contents, and EndPos is set so that the length EndPos - StartPos - 1
                        ' ends just before the closing bracket.
                        StartPos = (InStr(Src, V1) + Len(V1)) + 3 : EndPos = (InStr(Mid$(Src, StartPos), "]") + StartPos)
                        ' An outfitting station with an empty module list is stored as having no
                        ' outfitting.
                        TmpStr = Mid$(Src, StartPos, EndPos - StartPos - 1) : If (TmpStr = "") Then : MData(BlockID, 16) = 0 : MData(BlockID, 39) = ""
                    Else : MData(BlockID, 16) = 1 : MData(BlockID, 39) = TmpStr : End If
                    Else : MData(BlockID, 16) = 0 : MData(BlockID, 39) = "" : End If

                    V1 = "selling_ships" : TestLL = 0
                    TestE = Replace(GetSystem("has_shipyard", False, Src), Chr(34), "") : If (TestE = True) Then : MData(BlockID, 17) = 1
                    TestLL = GetSystem(V1, TestLL, Src) : MData(BlockID, 21) = TestLL
                    Else : MData(BlockID, 17) = 0 : MData(BlockID, 21) = 0 : End If

                    ' Here EndPos is the position just before the bracket, so the length is EndPos
                    ' - StartPos with no further subtraction.
                    V1 = "economies" : StartPos = (InStr(Src, V1) + Len(V1)) + 3 : EndPos = (InStr(Mid$(Src, StartPos), "]") - 1 + StartPos)
                    TmpStr = Replace(Mid$(Src, StartPos, EndPos - StartPos), Chr(34), "")

                    If (Not IsNothing(TmpStr)) Then : TmpA = TmpStr.Split(","c)
                        ' Missing first or second economy entries default to "0", so a one-entry
                        ' list gives column 8 = 0.
                        If (TmpA(0) = "") Then : F1 = "0" : F2 = "0"
                        Else : F1 = TmpA(0) : F2 = If(TmpA.Length > 1, TmpA(1), "0") : End If
                    Else : F1 = "0" : F2 = "0" : End If

                    MData(BlockID, 7) = CInt(F1) : MData(BlockID, 8) = CInt(F2)

                    SFac = "controllingFaction" : SFacStates = "" : SFacStatesX = "states"
                    F1 = "" : F1 = GetSystem(SFac, F1, Src)
                    ' Faction states are read only when a controlling faction exists and are
                    ' stored in upper case.
                    If (F1 <> "") Then : MData(BlockID, 26) = F1 : F1 = SFacStatesX : F1s = SFacStates : F1s = GetSystem(F1, F1s, Src) : MData(BlockID, 27) = UCase(F1s) : Else : MData(BlockID, 26) = "" : MData(BlockID, 27) = "" : End If

                    Dim XVal As Long = 0 : For X2 = 1 To AzPlayerShips
                        If ((Ar_PlayerShips(X2, 4) = Ar_DBRegMarkets(X01, 4)) And (Ar_PlayerShips(X2, 5) = Ar_DBRegMarkets(X01, 2))) Then
                            ' Each matching player ship sets the bit numbered by its column 2, so
                            ' ships numbered 0 and 3 give 1 + 8 = 9.
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(X2, 2)))
                        End If
                    Next : MData(BlockID, 19) = XVal 'SSC/Fleets
                    'Search Ar_DBRares() for If Present at this System
                    For X2 = 1 To AzRares
                        ' Only the first rare matching column 38 is used; with no match, column 20
                        ' keeps its copied value.
                        If (Ar_DBRares(X2, 7) = Ar_DBRegMarkets(X01, 38)) Then : MData(BlockID, 20) = Ar_DBRares(X2, 1) : Exit For : End If
                    Next

                    F1 = "prohibitedCommodities" : F2 = ""

                    StartPos = (InStr(Src, F1) + Len(F1)) + 3 : EndPos = (InStr(Mid$(Src, StartPos), "]") - 1 + StartPos)

                    ' The prohibited list is replaced only when the brackets enclose text, else it
                    ' is cleared.
                    If (EndPos > StartPos) Then : TmpStr = Replace(Mid$(Src, StartPos, EndPos - StartPos), Chr(34), "")
                    MData(BlockID, 37) = TmpStr : Else : MData(BlockID, 37) = F2 : End If

                    MData(BlockID, 34) = Ar_DBRegMarkets(X01, 34)

                    ' Writing the whole MData row back makes the rebuilt station visible in the
                    ' shared table at once.
                    For X02 As Integer = 1 To UBound(Ar_DBRegMarkets, 2) : Ar_DBRegMarkets(X01, X02) = MData(BlockID, X02) : Next 'Write Out Thread Specific MData, trigger Release
                End If
            End If

            ' An abort leaves before this row's time and count are added.
            If AbortUpdate Then Exit For
            ' Skipped and updated rows both add their elapsed ticks and count atomically, since
            ' other blocks update the same counters.
            S2 = Now() : ProcSpan = S2.Subtract(S1) : Threading.Interlocked.Add(ProcTicks, ProcSpan.Ticks) : Threading.Interlocked.Increment(AzProcessed)
        Next : PP_Stations_BlockReady(BlockID) = True
    End Sub
End Module
