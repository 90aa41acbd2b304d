' Refreshes one slice of the relay market table from per-station text records, as block 16 of a
' set of parallel workers. C32_Relay_Station_Block16 takes rows BR*15+1 to BR*16, or up to AzArr
' when 16 cores are in use. It skips a row whose stored update time is not older than the
' record's, unless RenewData is set. Otherwise it copies the row into its own Mdata scratch row
' and overwrites service flags, economies, faction, docked ships, rares and prohibited goods
' there, then writes the row back. PP_Station_BlockReady(16) stays False while the block runs, and
' the shared timing counters are added atomically.
Partial Module MD_Parallel

    Public Sub C32_Relay_Station_Block16()
        ' Block number; it selects the row slice and indexes this block's own entries in
        ' PP_Station_BlockReady, NoUpdate and Mdata, so changing it moves all of them together.
        Dim BrCounter As Integer = 16
        PP_Station_BlockReady(BrCounter) = False
        Dim max1 As Integer
        ' When exactly 16 cores are used this is the last block, so it runs to AzArr and takes the
        ' remainder; otherwise it stops at BR*16. For example, BR = 100 gives rows 1501 to 1600.
        If UsedCPUCores = BrCounter Then
            max1 = AzArr
        Else
            max1 = (BR * BrCounter)
        End If
        Dim min2 As Integer = (BR * (BrCounter - 1)) + 1
        Dim ProcessTimeStart As Date
        Dim ProcessTimeEnd As Date
        Dim Xt4571 As Object
        For i11 As Integer = min2 To max1
            ProcessTimeStart = Now
            Dim StationStrXX As String
            ' StationStr is indexed from 0 while Ar_RelayRegMarkets rows start at 1, hence the
            ' offset. A Nothing entry skips all field work, but its time is still counted.
            StationStrXX = StationStr(i11 - 1)

            Dim Ar_Xn1 As Integer
            Dim Ar_Xn0 As Integer = 0


            If Not IsNothing(StationStrXX) Then

                NoUpdate(BrCounter) = False

                Ar_Xn1 = Ar_RelayRegMarkets(i11, 34)
                Ar_Xn0 = GetSystem("updated_at", Ar_Xn0, StationStrXX, "")
                ' Update times are compared as integers: a stored value equal to or above the
                ' record's means nothing new, unless RenewData forces a refresh. In every other
                ' case the new time goes into column 34 before the row is copied, so the copy
                ' carries it.
                If Ar_Xn1 >= Ar_Xn0 And RenewData = False Then
                    NoUpdate(BrCounter) = True
                Else
                    Ar_RelayRegMarkets(i11, 34) = Ar_Xn0
                End If
                If NoUpdate(BrCounter) = False Then
                    ' The whole stored row is copied first so that columns not rewritten below
                    ' keep their old values, such as a non-zero station type, or the rare column
                    ' when no rare matches.
                    For j1 = 1 To UBound(Ar_RelayRegMarkets, 2) Step 1
                        Mdata(BrCounter, j1) = Ar_RelayRegMarkets(i11, j1)
                    Next
                    ' DoUpdate is only set here, never cleared, so within this method it only
                    ' records that some station changed.
                    DoUpdate = True
                    Dim Xt2 As String = ""
                    Xt2 = GetSystem("government""", Xt2, StationStrXX, "")
                    Mdata(BrCounter, 28) = Xt2
                    Dim At0 As Integer = 0
                    At0 = GetSystem("allegiance", At0, StationStrXX, "")
                    Mdata(BrCounter, 6) = At0
                    If Mdata(BrCounter, 12) = 0 Then
                        Dim At1 As Integer = 0
                        At1 = GetSystem("type", At1, StationStrXX, "")
                        Mdata(BrCounter, 12) = At1
                    End If
                    Dim Bb0 As Boolean = False
                    ' The flag text has its double quotes removed and is then converted implicitly
                    ' to Boolean; text that is not a Boolean word raises a conversion error. A
                    ' true flag stores 1 and anything else stores 0, and the same pattern repeats
                    ' for each service below.
                    Bb0 = Replace(GetSystem("has_blackmarket", Bb0, StationStrXX, ""), Chr(34), "")
                    If Bb0 = True Then
                        Mdata(BrCounter, 18) = 1
                    Else
                        Mdata(BrCounter, 18) = 0
                    End If
                    Dim Bb1 As Boolean = False
                    Bb1 = Replace(GetSystem("has_refuel", Bb1, StationStrXX, ""), Chr(34), "")
                    If Bb1 = True Then
                        Mdata(BrCounter, 13) = 1
                    Else
                        Mdata(BrCounter, 13) = 0
                    End If
                    Dim Bb2 As Boolean = False
                    Bb2 = Replace(GetSystem("has_rearm", Bb2, StationStrXX, ""), Chr(34), "")
                    If Bb2 = True Then
                        Mdata(BrCounter, 15) = 1
                    Else
                        Mdata(BrCounter, 15) = 0
                    End If
                    Dim Bb3 As Boolean = False
                    Bb3 = Replace(GetSystem("has_repair", Bb3, StationStrXX, ""), Chr(34), "")

                    If Bb3 = True Then
                        Mdata(BrCounter, 14) = 1
                    Else
                        Mdata(BrCounter, 14) = 0
                    End If
                    Dim Bb4 As Boolean = False
                    Bb4 = Replace(GetSystem("has_material_trader", Bb4, StationStrXX, ""), Chr(34), "")
                    If Bb4 = True Then
                        Mdata(BrCounter, 36) = 1
                    Else
                        Mdata(BrCounter, 36) = 0
                    End If
                    Dim Bb5 As Boolean = False
                    Bb5 = Replace(GetSystem("has_technology_broker", Bb5, StationStrXX, ""), Chr(34), "")
                    If Bb5 = True Then
                        Mdata(BrCounter, 35) = 1
                    Else
                        Mdata(BrCounter, 35) = 0
                    End If
                    Dim Bb6 As Boolean = False
                    Bb6 = Replace(GetSystem("has_interstellar_factors", Bb6, StationStrXX, ""), Chr(34), "")
                    If Bb6 = True Then
                        Mdata(BrCounter, 31) = 1
                    Else
                        Mdata(BrCounter, 31) = 0
                    End If


                    Dim Bb7 As Boolean = False
                    Dim DLong As Integer
                    Dim Xt3 As String
                    Bb7 = Replace(GetSystem("has_outfitting", Bb7, StationStrXX, ""), Chr(34), "")
                    If Bb7 = True Then
                        Mdata(BrCounter, 16) = 1
                        Xt3 = "selling_modules"
                        ' The offset of 3 skips the closing quote, colon and opening bracket after
                        ' the key, so DLong is the first character inside the list. EDLong lands
                        ' one past the next ']', and the length EDLong - DLong - 1 takes the list
                        ' body: a body of 1,2 gives 3 characters. An empty list gives zero
                        ' characters, which clears the outfitting flag and module text.
                        DLong = InStr(StationStrXX, Xt3) + Len(Xt3) + 3
                        Dim EDLong As Integer
                        EDLong = InStr(Mid(StationStrXX, DLong), "]") + DLong
                        Dim DText As String
                        DText = Mid(StationStrXX, DLong, EDLong - DLong - 1)
                        If DText = "" Then
                            Mdata(BrCounter, 16) = 0
                            Mdata(BrCounter, 39) = ""

                        Else
                            Mdata(BrCounter, 16) = 1
                            Mdata(BrCounter, 39) = DText
                        End If
                    Else
                        Mdata(BrCounter, 16) = 0
                        Mdata(BrCounter, 39) = ""
                    End If

                    Dim Bb8 As Boolean = False
                    Dim Xt4 As String
                    Dim RLong As Long = 0
                    Bb8 = Replace(GetSystem("has_shipyard", Bb8, StationStrXX, ""), Chr(34), "")
                    If Bb8 = True Then
                        Mdata(BrCounter, 17) = 1
                        Xt4 = "selling_ships"
                        RLong = GetSystem(Xt4, RLong, StationStrXX, "")
                        Mdata(BrCounter, 21) = RLong
                    Else
                        Mdata(BrCounter, 17) = 0
                        Mdata(BrCounter, 21) = 0
                    End If
                    Dim Xt6 As String = "economies"
                    Dim EDLong3, DLong3 As Integer
                    DLong3 = InStr(StationStrXX, Xt6) + Len(Xt6) + 3
                    ' Here the end index is the ']' itself, so the length EDLong3 - DLong3 again
                    ' yields only the list body. For a body of "5","3" the quotes are removed,
                    ' column 7 gets 5 and column 8 gets 3.
                    EDLong3 = InStr(Mid(StationStrXX, DLong3), "]") - 1 + DLong3
                    Dim ETx$
                    ETx = Replace(Mid(StationStrXX, DLong3, EDLong3 - DLong3), Chr(34), "")
                    Dim oLines3 As String()
                    Dim Selleco As String
                    Dim BuyEco As String

                    ' An empty list leaves either no text or a blank first element, and both cases
                    ' store 0 in columns 7 and 8. A single economy stores 0 as the second. CInt
                    ' raises an error if an element is not numeric.
                    If IsNothing(ETx) = False Then
                        oLines3 = ETx.Split(",")
                        If oLines3(0) = "" Then
                            Selleco = "0"
                            BuyEco = "0"
                        Else
                            Selleco = oLines3(0)
                            If oLines3.Length > 1 Then BuyEco = oLines3(1) Else BuyEco = "0"
                        End If
                    Else
                        Selleco = "0"
                        BuyEco = "0"
                    End If
                    Mdata(BrCounter, 7) = CInt(Selleco)
                    Mdata(BrCounter, 8) = CInt(BuyEco)
                    Dim Xt457 As String = ""
                    Dim Xt458 As String = "states"
                    Dim Xt4581 As String = ""
                    Xt457 = GetSystem("controllingFaction", Xt457, StationStrXX, "")
                    ' Without a controlling faction, both the faction and its states are cleared;
                    ' otherwise the states are stored upper-cased.
                    If Xt457 <> "" Then
                        Mdata(BrCounter, 26) = Xt457
                        Xt4581 = UCase(GetSystem(Xt458, Xt4581, StationStrXX, ""))
                        Mdata(BrCounter, 27) = Xt4581
                    Else
                        Mdata(BrCounter, 26) = ""
                        Mdata(BrCounter, 27) = ""
                    End If

                    ' The bitmask variable is declared outside the station loop, so it is reset
                    ' here to keep the previous station's bits out.
                    Xt4571 = 0
                    For jx05 = 1 To AzPlayerShips Step 1
                        If Ar_PlayerShips(jx05, 4) = Ar_RelayRegMarkets(i11, 4) And Ar_PlayerShips(jx05, 5) = Ar_RelayRegMarkets(i11, 2) Then
                            ' Each docked ship whose columns 4 and 5 match this station sets bit 2
                            ' raised to its column 2 value. For example, values 1 and 3 give 2 + 8
                            ' = 10.
                            Xt4571 = Xt4571 Or CLng(2 ^ Ar_PlayerShips(jx05, 2))
                        End If
                    Next jx05
                    Mdata(BrCounter, 19) = Xt4571

                    ' Only the first rare whose column 8 matches station column 38 is taken.
                    For jx05 = 1 To AzRares Step 1
                        If Ar_DBRares(jx05, 8) = Ar_RelayRegMarkets(i11, 38) Then
                            Mdata(BrCounter, 20) = Ar_DBRares(jx05, 1)
                            Exit For
                        End If
                    Next jx05

                    '"prohibitedCommodities":["Animal Meat","Basic Narcotics","Biowaste","Chemical Waste","Drones","Hazardous Environment Suits","Conventional Ammunition","Non-Lethal Weapons","Personal Weapons","Slaves","Tobacco","Unknown Artifact","Nerve Agents"],
                    Dim Xzx1548617 As String
                    Dim DLong5, EDLong5 As Integer
                    Dim NoEco As String = ""
                    Xzx1548617 = "prohibitedCommodities"

                    DLong5 = InStr(StationStrXX, Xzx1548617) + Len(Xzx1548617) + 3
                    EDLong5 = InStr(Mid(StationStrXX, DLong5), "]") - 1 + DLong5
                    ' An empty list makes the end equal to the start, so the prohibited column is
                    ' cleared instead of reading a zero-length slice.
                    If EDLong5 > DLong5 Then

                        ETx = Replace(Mid(StationStrXX, DLong5, EDLong5 - DLong5), Chr(34), "")
                        Mdata(BrCounter, 37) = ETx
                    Else
                        Mdata(BrCounter, 37) = NoEco
                    End If


                    Mdata(BrCounter, 34) = Ar_RelayRegMarkets(i11, 34) ' UpdateTime

                    ' Writing the full scratch row back puts every column of Mdata row 16 into the
                    ' table row, including those copied unchanged.
                    For jx05 = 1 To UBound(Ar_RelayRegMarkets, 2) Step 1
                        Ar_RelayRegMarkets(i11, jx05) = Mdata(BrCounter, jx05)
                    Next

                End If
            End If
            ' On abort the loop ends before timing, so the current station is neither timed nor
            ' counted; the ready flag below is still set.
            If AbortUpdate = True Then Exit For
            ProcessTimeEnd = Now
            Dim dResult As TimeSpan = ProcessTimeEnd.Subtract(ProcessTimeStart)
            ' Interlocked keeps the shared tick total and processed count correct when other
            ' threads add to them at the same time.
            Threading.Interlocked.Add(ProcTicks, dResult.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Station_BlockReady(BrCounter) = True

    End Sub


End Module
