' Refreshes one slice of the station table Ar_DBRegMarkets from per-station text records, as the
' fourth of several block routines that each own a row range and their own row of the NoUpdate and
' Mdata arrays. A row is rewritten only when the record's updated_at is newer than column 34. The
' row is copied into this core's Mdata scratch row, where service flags, economies, faction,
' outfitting, shipyard, the player-ship bitmask, rare goods and prohibited goods are overwritten,
' and then copied back. PP_Stations_BlockReady for this core is false while the loop runs and true
' once it ends, including after an abort.
Partial Module Paralell
    Public Sub C32_Station_Block4()
        Dim my_Core_Number = 4
        PP_Stations_BlockReady(my_Core_Number) = False

        Dim tStart As DateTime, tFinish As DateTime
        Dim PB As Integer, FO As Integer, SC As String, c As String()

        Dim Limit As Integer
        ' The last used core also takes the remainder rows up to AzDBRegMarkets; otherwise the
        ' slice ends at BR*4. With BR = 100 and more than four cores, this block covers rows 301
        ' to 400.
        If UsedCPUCores = my_Core_Number Then
            Limit = AzDBRegMarkets
        Else
            Limit = BR * my_Core_Number
        End If

        For i1 = BR * (my_Core_Number - 1) + 1 To Limit
            tStart = Now
            ' StationStr is zero-based while table rows start at 1, so row i1 reads entry i1-1; a
            ' Nothing entry leaves the row untouched.
            Dim Data As String = StationStr(i1 - 1)
            If Not IsNothing(Data) Then
                NoUpdate(my_Core_Number) = False
                Dim CurrentUpdate As Integer = Ar_DBRegMarkets(i1, 34)
                Dim newupdate As Integer = GetSystem("updated_at", 0, Data)
                ' Equal timestamps count as unchanged, so a record resent with the same updated_at
                ' is skipped.
                If CurrentUpdate >= newupdate Then
                    NoUpdate(my_Core_Number) = True
                Else
                    Ar_DBRegMarkets(i1, 34) = newupdate
                End If

                If NoUpdate(my_Core_Number) = False Then
                    ' Copying the whole row first keeps every column this parser does not set at
                    ' its stored value when the row is written back.
                    For i2 = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(my_Core_Number, i2) = Ar_DBRegMarkets(i1, i2)
                    Next
                    DoUpdate = True

                    Mdata(my_Core_Number, 28) = GetSystem("government""", "", Data)
                    Mdata(my_Core_Number, 6) = CInt(GetSystem("allegiance", 0, Data))
                    If Mdata(my_Core_Number, 12) = 0 Then Mdata(my_Core_Number, 12) = CInt(GetSystem("type", 0, Data))
                    ' Each flag's text has its quotes stripped before the If converts it to
                    ' Boolean, and it is stored as 1 or 0.
                    If Replace(GetSystem("has_blackmarket", False, Data), """", "") Then Mdata(my_Core_Number, 18) = 1 Else Mdata(my_Core_Number, 18) = 0
                    If Replace(GetSystem("has_refuel", False, Data), """", "") Then Mdata(my_Core_Number, 13) = 1 Else Mdata(my_Core_Number, 13) = 0
                    If Replace(GetSystem("has_rearm", False, Data), """", "") Then Mdata(my_Core_Number, 15) = 1 Else Mdata(my_Core_Number, 15) = 0
                    If Replace(GetSystem("has_repair", False, Data), """", "") Then Mdata(my_Core_Number, 14) = 1 Else Mdata(my_Core_Number, 14) = 0
                    If Replace(GetSystem("has_material_trader", False, Data), """", "") Then Mdata(my_Core_Number, 36) = 1 Else Mdata(my_Core_Number, 36) = 0
                    If Replace(GetSystem("has_technology_broker", False, Data), """", "") Then Mdata(my_Core_Number, 35) = 1 Else Mdata(my_Core_Number, 35) = 0
                    If Replace(GetSystem("has_interstellar_factors", False, Data), """", "") Then Mdata(my_Core_Number, 31) = 1 Else Mdata(my_Core_Number, 31) = 0

                    Dim LookFor As String = "selling_modules"
                    If Replace(GetSystem("has_outfitting", False, Data), """", "") Then
                        Mdata(my_Core_Number, 16) = 1
                        ' The start position skips three characters after the key name, such as
                        ' the closing quote, colon and opening bracket of an array. The text up to
                        ' the next "]" is then taken, and an empty list clears the outfitting flag
                        ' even when has_outfitting is true.
                        FO = InStr(Data, LookFor, CompareMethod.Binary) + Len(LookFor) + 3
                        PB = InStr(Mid(Data, FO), "]") + FO
                        SC = Mid(Data, FO, PB - FO - 1)
                        If SC = "" Then
                            Mdata(my_Core_Number, 16) = 0
                            Mdata(my_Core_Number, 39) = ""
                        Else
                            Mdata(my_Core_Number, 16) = 1
                            Mdata(my_Core_Number, 39) = SC
                        End If
                    Else
                        Mdata(my_Core_Number, 16) = 0
                        Mdata(my_Core_Number, 39) = ""
                    End If

                    LookFor = "selling_ships"
                    If Replace(GetSystem("has_shipyard", False, Data), """", "") Then
                        Mdata(my_Core_Number, 17) = 1
                        Mdata(my_Core_Number, 21) = CLng(GetSystem(LookFor, 0&, Data))
                    Else
                        Mdata(my_Core_Number, 17) = 0
                        Mdata(my_Core_Number, 21) = 0
                    End If

                    Dim PEc As String, SEc As String
                    LookFor = "economies"
                    ' Same slicing as for selling_modules. With the key at position 10, FO = 10 +
                    ' 9 + 3 = 22, and if "]" is at 26, PB = 26 and characters 22 to 25 are read.
                    ' Splitting on commas turns "3,7" into primary 3 and secondary 7, "5" into 5
                    ' and 0, and an empty list into 0 and 0.
                    FO = InStr(Data, LookFor, CompareMethod.Binary) + Len(LookFor) + 3
                    PB = InStr(Mid(Data, FO), "]") - 1 + FO
                    SC = Replace(Mid(Data, FO, PB - FO), """", "")
                    If Not IsNothing(SC) Then
                        c = SC.Split(","c)
                        If c(0) = "" Then
                            PEc = "0"
                            SEc = "0"
                        Else
                            PEc = c(0)
                            If c.Length > 1 Then SEc = c(1) Else SEc = "0"
                        End If
                    Else
                        PEc = "0"
                        SEc = "0"
                    End If

                    Mdata(my_Core_Number, 7) = CInt(PEc)
                    Mdata(my_Core_Number, 8) = CInt(SEc)

                    ' Faction states are stored uppercased and only when a controlling faction is
                    ' present; otherwise both columns are cleared.
                    Dim Z1 As String = GetSystem("controllingFaction", "", Data)
                    If Z1 <> "" Then
                        Mdata(my_Core_Number, 26) = Z1
                        Mdata(my_Core_Number, 27) = UCase(GetSystem("states", "", Data))
                    Else
                        Mdata(my_Core_Number, 26) = ""
                        Mdata(my_Core_Number, 27) = ""
                    End If

                    Dim XVal As Long = 0
                    ' Each player ship whose columns 4 and 5 match this station's columns 4 and 2
                    ' sets bit Ar_PlayerShips(x, 2) of the mask, so ships with values 1 and 3 give
                    ' 2 + 8 = 10.
                    For x = 1 To AzPlayerShips
                        If (Ar_PlayerShips(x, 4) = Ar_DBRegMarkets(i1, 4)) And (Ar_PlayerShips(x, 5) = Ar_DBRegMarkets(i1, 2)) Then
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(x, 2)))
                        End If
                    Next
                    Mdata(my_Core_Number, 19) = XVal

                    ' The first rare entry whose column 7 equals the station's column 38 supplies
                    ' column 20; without a match, column 20 keeps the copied value.
                    For x = 1 To AzRares
                        If Ar_DBRares(x, 7) = Ar_DBRegMarkets(i1, 38) Then
                            Mdata(my_Core_Number, 20) = Ar_DBRares(x, 1)
                            Exit For
                        End If
                    Next

                    Dim v = "prohibitedCommodities", v2 As String = ""
                    FO = InStr(Data, v, CompareMethod.Binary) + Len(v) + 3
                    PB = InStr(Mid(Data, FO), "]") - 1 + FO
                    ' An empty list puts "]" right at FO, which makes PB equal FO, so the column
                    ' is set to an empty string.
                    If PB > FO Then
                        SC = Replace(Mid(Data, FO, PB - FO), """", "")
                        Mdata(my_Core_Number, 37) = SC
                    Else
                        Mdata(my_Core_Number, 37) = v2
                    End If

                    Mdata(my_Core_Number, 34) = Ar_DBRegMarkets(i1, 34)
                    For i2 = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i1, i2) = Mdata(my_Core_Number, i2)
                    Next
                End If
            End If
            ' Abort is checked after the row is handled, so the aborted row is neither timed nor
            ' counted, and the ready flag is still set after the loop.
            If AbortUpdate = True Then Exit For
            tFinish = Now
            Dim Span As TimeSpan = tFinish.Subtract(tStart)
            ' Interlocked keeps the shared tick total and processed count correct when other
            ' blocks add to them at the same time.
            Threading.Interlocked.Add(ProcTicks, Span.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(my_Core_Number) = True
    End Sub
End Module
