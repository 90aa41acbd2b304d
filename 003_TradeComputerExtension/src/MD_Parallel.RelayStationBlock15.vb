' Refreshes the fifteenth slice of the station list during a parallel update. It works out its
' index range from the block number, reads each station's JSON text from StationStr, and rebuilds
' that station's row of Ar_RelayRegMarkets when the text carries a newer updated_at or RenewData
' is set. Each row is copied into this block's own row of Mdata, overwritten field by field from
' the JSON and from the player ship and rare tables, then copied back.
' PP_Station_BlockReady(block) is False while the slice runs and True once the loop ends, and the
' time and count for each station are added to shared counters with Interlocked.
Partial Module MD_Parallel
    Public Sub C32_Relay_Station_Block15()
        Dim block As Integer = 15
        PP_Station_BlockReady(block) = False
        Dim StartTime, EndTime As Date, ProcTime As TimeSpan
        Dim t1 As Integer, t2 As Integer
        Dim sa() As String
        Dim s1, s2 As String, p1, p2 As Integer

        ' The last block in use runs to AzArr so it takes the remainder. With BR = 100 and more
        ' than 15 cores in use, this block covers 1401 to 1500. With exactly 15 cores and AzArr =
        ' 1537, it covers 1401 to 1537.
        If UsedCPUCores = block Then
            p2 = AzArr
        Else
            p2 = BR * block
        End If
        p1 = BR * (block - 1) + 1

        For x As Integer = p1 To p2
            StartTime = Now
            ' x counts from 1, but StationStr is indexed from 0, so station x reads StationStr(x -
            ' 1). A Nothing entry leaves the row untouched, but the station is still timed and
            ' counted.
            Dim js As String = StationStr(x - 1)
            If Not IsNothing(js) Then
                NoUpdate(block) = False
                Dim updateddate As Integer = Ar_RelayRegMarkets(x, 34)
                Dim updatedaterelay As Integer = 0
                updatedaterelay = GetSystem("updated_at", updatedaterelay, js, "")
                ' The row is skipped when its stored date in column 34 is the same as or later
                ' than the JSON's updated_at, unless RenewData forces a rebuild. Otherwise the new
                ' date is stored first, so it is carried into Mdata by the copy below.
                If updateddate >= updatedaterelay And RenewData = False Then
                    NoUpdate(block) = True
                Else
                    Ar_RelayRegMarkets(x, 34) = updatedaterelay
                End If

                If NoUpdate(block) = False Then

                    ' Mdata has one row per block, so parallel blocks never share scratch space.
                    ' Columns that are not parsed below keep the values already in the row.
                    For tt As Integer = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(block, tt) = Ar_RelayRegMarkets(x, tt)
                    Next
                    DoUpdate = True

                    Dim govs As String = ""
                    govs = GetSystem("government" & Chr(34), govs, js, "")
                    ' The key gets a closing double quote added, so the match needs the quote
                    ' right after the name.
                    Mdata(block, 28) = govs

                    Dim allis As Integer = 0
                    allis = GetSystem("allegiance", allis, js, "")
                    Mdata(block, 6) = allis
                    ' The station type is read from the JSON only while column 12 is still 0. A
                    ' type that is already set is never overwritten.
                    If Mdata(block, 12) = 0 Then
                        Dim statype As Integer = 0
                        statype = GetSystem("type", statype, js, "")
                        Mdata(block, 12) = statype
                    End If
                    '------------------------
                    Dim hasblackmarket As Boolean = False
                    ' The quotes are stripped and the text is converted implicitly to Boolean.
                    ' Each such flag is then stored as 1 or 0.
                    hasblackmarket = Replace(GetSystem("has_blackmarket", hasblackmarket, js, ""), Chr(34), "")
                    If hasblackmarket = True Then
                        Mdata(block, 18) = 1
                    Else
                        Mdata(block, 18) = 0
                    End If

                    Dim hasrefuel As Boolean = False
                    hasrefuel = Replace(GetSystem("has_refuel", hasrefuel, js, ""), Chr(34), "")
                    If hasrefuel = True Then
                        Mdata(block, 13) = 1
                    Else
                        Mdata(block, 13) = 0
                    End If

                    Dim hasrearm As Boolean = False
                    hasrearm = Replace(GetSystem("has_rearm", hasrearm, js, ""), Chr(34), "")
                    If hasrearm = True Then
                        Mdata(block, 15) = 1
                    Else
                        Mdata(block, 15) = 0
                    End If

                    Dim hasrepair As Boolean = False
                    hasrepair = Replace(GetSystem("has_repair", hasrepair, js, ""), Chr(34), "")
                    If hasrepair = True Then
                        Mdata(block, 14) = 1
                    Else
                        Mdata(block, 14) = 0
                    End If

                    Dim hasmatraders As Boolean = False
                    hasmatraders = Replace(GetSystem("has_material_trader", hasmatraders, js, ""), Chr(34), "")
                    If hasmatraders = True Then
                        Mdata(block, 36) = 1
                    Else
                        Mdata(block, 36) = 0
                    End If

                    Dim hastechbroker As Boolean = False
                    hastechbroker = Replace(GetSystem("has_technology_broker", hastechbroker, js, ""), Chr(34), "")
                    If hastechbroker = True Then
                        Mdata(block, 35) = 1
                    Else
                        Mdata(block, 35) = 0
                    End If

                    Dim hasinterstellar As Boolean = False
                    hasinterstellar = Replace(GetSystem("has_interstellar_factors", hasinterstellar, js, ""), Chr(34), "")
                    If hasinterstellar = True Then
                        Mdata(block, 31) = 1
                    Else
                        Mdata(block, 31) = 0
                    End If

                    Dim hasoutfitting As Boolean = False
                    Dim sellings As String = "selling_modules"
                    hasoutfitting = Replace(GetSystem("has_outfitting", hasoutfitting, js, ""), Chr(34), "")
                    If hasoutfitting = True Then
                        Mdata(block, 16) = 1
                        ' Skips the name plus three characters, which in text like
                        ' "selling_modules":[12,34] are the closing quote, the colon and the
                        ' bracket. InStr gives the position of "]" relative to t1, so the length
                        ' t2 - t1 - 1 takes exactly the characters before "]", here 12,34.
                        t1 = InStr(js, sellings) + Len(sellings) + 3
                        t2 = InStr(Mid(js, t1), "]") + t1
                        s1 = Mid(js, t1, t2 - t1 - 1)
                        ' An empty module list clears the outfitting flag even when has_outfitting
                        ' is true.
                        If s1 = "" Then
                            Mdata(block, 16) = 0
                            Mdata(block, 39) = ""
                        Else
                            Mdata(block, 16) = 1
                            Mdata(block, 39) = s1
                        End If
                    Else
                        Mdata(block, 16) = 0
                        Mdata(block, 39) = ""
                    End If

                    Dim hasshipyard As Boolean = False
                    Dim sellingship As String = "selling_ships"
                    Dim s3 As Long = 0
                    hasshipyard = Replace(GetSystem("has_shipyard", hasshipyard, js, ""), Chr(34), "")
                    If hasshipyard = True Then
                        Mdata(block, 17) = 1
                        s3 = GetSystem(sellingship, s3, js, "")
                        Mdata(block, 21) = s3
                    Else
                        Mdata(block, 17) = 0
                        Mdata(block, 21) = 0
                    End If

                    '-------------------------

                    Dim sellingeconomies As String = "economies"
                    t1 = InStr(js, sellingeconomies) + Len(sellingeconomies) + 3
                    ' The -1 is placed here rather than in the length, so the slice ends just
                    ' before "]" as it does for the modules.
                    t2 = InStr(Mid(js, t1), "]") - 1 + t1
                    s1 = Replace(Mid(js, t1, t2 - t1), Chr(34), "")
                    If Not IsNothing(s1) Then
                        sa = s1.Split(",")
                        ' The first two economies go to columns 7 and 8. A missing entry becomes
                        ' "0", so [3] gives 3 and 0, and [] gives 0 and 0.
                        If sa(0) = "" Then s1 = "0" : s2 = "0" Else s1 = sa(0) : s2 = If(sa.Length > 1, sa(1), "0")
                    Else
                        s1 = "0" : s2 = "0"
                    End If

                    Mdata(block, 7) = CInt(s1)
                    Mdata(block, 8) = CInt(s2)


                    '------------------------
                    Dim controllingFaction As String = "controllingFaction"
                    Dim cf As String = ""
                    Dim Ar_State As String = "states"
                    Dim states As String = ""
                    cf = GetSystem(controllingFaction, cf, js, "")
                    ' The states are kept only when a controlling faction is present. Otherwise
                    ' both columns are emptied.
                    If cf <> "" Then
                        Mdata(block, 26) = cf
                        states = UCase(GetSystem(Ar_State, states, js, ""))
                        Mdata(block, 27) = states
                    Else
                        Mdata(block, 26) = ""
                        Mdata(block, 27) = ""
                    End If

                    Dim ownedfaction As Object = 0
                    For v As Integer = 1 To AzPlayerShips
                        ' Builds a bitmask of the matching player ships by their column 2 value.
                        ' Ships with values 1 and 3 give 2 Or 8 = 10.
                        If Ar_PlayerShips(v, 4) = Ar_RelayRegMarkets(x, 4) And Ar_PlayerShips(v, 5) = Ar_RelayRegMarkets(x, 2) Then ownedfaction = ownedfaction Or CLng(2 ^ Ar_PlayerShips(v, 2))
                    Next
                    Mdata(block, 19) = ownedfaction


                    ' Only the first rare whose column 8 matches column 38 is used. If none
                    ' matches, column 20 keeps its copied value.
                    For a As Long = 1 To AzRares
                        If Ar_DBRares(a, 8) = Ar_RelayRegMarkets(x, 38) Then
                            Mdata(block, 20) = Ar_DBRares(a, 1)
                            Exit For
                        End If
                    Next
                    '---------------------------
                    Dim prohib As String = "prohibitedCommodities"
                    Dim v1 As String = ""
                    t1 = InStr(js, prohib) + Len(prohib) + 3
                    t2 = InStr(Mid(js, t1), "]") - 1 + t1
                    ' For an empty list, "]" directly follows the bracket, t2 equals t1 and the
                    ' column is emptied.
                    If t2 > t1 Then
                        s1 = Replace(Mid(js, t1, t2 - t1), Chr(34), "")
                        Mdata(block, 37) = s1
                    Else
                        Mdata(block, 37) = v1
                    End If
                    '-----------------------------
                    Mdata(block, 34) = Ar_RelayRegMarkets(x, 34)
                    ' Writes the finished scratch row back over the station's row in
                    ' Ar_RelayRegMarkets.
                    For y As Integer = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(x, y) = Mdata(block, y)
                    Next y
                End If
            End If

            ' The abort leaves the loop before this station is timed or counted. The ready flag is
            ' still set after the loop.
            If AbortUpdate = True Then Exit For

            EndTime = Now
            ProcTime = EndTime.Subtract(StartTime)
            ' Interlocked keeps the shared totals correct while other blocks add to them at the
            ' same time.
            Threading.Interlocked.Add(ProcTicks, ProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next x
        ' Set whether the loop ends normally or through AbortUpdate.
        PP_Station_BlockReady(block) = True
    End Sub
End Module
