' Refreshes one slice of the station table from per-station text records, as one of several
' parallel workers that each own a slot indexed by CoreNo. The slice runs from BR*(CoreNo-1)+1 to
' BR*CoreNo, and the last used core runs to AzDBRegMarkets instead. For each row whose record is
' newer than its stored update time, the row is copied into this core's Mdata scratch row, the
' parsed fields are overwritten, and the row is written back. PP_Stations_BlockReady(6) is False
' while the loop runs and True afterwards, even after an abort.
Partial Module Paralell


    Public Sub C32_Station_Block6()
        Dim i As Int32
        Dim x As Int32
        Dim CoreNo As Int32 = 6
        Dim qte As String = Chr(34)
        PP_Stations_BlockReady(CoreNo) = False

        Dim K As Int32
        Dim DT1 As Date
        Dim DT2 As Date
        Dim TDiff As TimeSpan
        Dim Mresult As String
        Dim ARmyStr() As String
        Dim ToIndex As Int32
        Dim FromIndex As Int32


        ' The last used core takes the remainder left by the BR-sized blocks; with BR=100 and 6
        ' cores, core 6 covers 501 up to AzDBRegMarkets.
        If UsedCPUCores = CoreNo Then
            ToIndex = AzDBRegMarkets
        Else
            ToIndex = BR * CoreNo
        End If

        FromIndex = BR * (CoreNo - 1) + 1

        For i = FromIndex To ToIndex

            DT1 = Now

            ' StationStr is zero-based while table rows start at 1, hence i - 1.
            Dim TestStr As String = StationStr(i - 1)

            If Not IsNothing(TestStr) Then

                NoUpdate(CoreNo) = False
                ' Column 34 keeps the updated_at of the last applied record. A row is skipped when
                ' the stored value is not older; otherwise the new time is stored first, so the
                ' copy below already carries it.
                Dim LastUpdated As Int32 = CInt(Ar_DBRegMarkets(i, 34))
                Dim UpdatedAt As Int32 = CInt(GetSystem("updated_at", 0, TestStr, , ))
                If LastUpdated >= UpdatedAt Then
                    NoUpdate(CoreNo) = True
                Else
                    Ar_DBRegMarkets(i, 34) = UpdatedAt
                End If

                If NoUpdate(CoreNo) = False Then

                    ' Copying the whole row keeps every column that is not parsed below unchanged
                    ' on write-back.
                    For K = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(CoreNo, K) = Ar_DBRegMarkets(i, K)
                    Next

                    DoUpdate = True

                    Mdata(CoreNo, 28) = GetSystem("government" & qte, "", TestStr)
                    Mdata(CoreNo, 6) = CInt(GetSystem("allegiance", 0, TestStr))

                    ' Type is filled only while still 0, so a set value is never overwritten.
                    If Mdata(CoreNo, 12) = 0 Then
                        Mdata(CoreNo, 12) = CInt(GetSystem("type", 0, TestStr))
                    End If


                    ' The has_ values are unquoted and then used as the If condition; each flag
                    ' becomes 1 or 0 in its own column.
                    If Replace(GetSystem("has_blackmarket", False, TestStr), qte, "") Then
                        Mdata(CoreNo, 18) = 1
                    Else
                        Mdata(CoreNo, 18) = 0
                    End If
                    If Replace(GetSystem("has_refuel", False, TestStr), qte, "") Then
                        Mdata(CoreNo, 13) = 1
                    Else
                        Mdata(CoreNo, 13) = 0
                    End If
                    If Replace(GetSystem("has_rearm", False, TestStr), qte, "") Then
                        Mdata(CoreNo, 15) = 1
                    Else
                        Mdata(CoreNo, 15) = 0
                    End If
                    If Replace(GetSystem("has_repair", False, TestStr), qte, "") Then
                        Mdata(CoreNo, 14) = 1
                    Else
                        Mdata(CoreNo, 14) = 0
                    End If

                    If Replace(GetSystem("has_material_trader", False, TestStr), qte, "") Then
                        Mdata(CoreNo, 36) = 1
                    Else
                        Mdata(CoreNo, 36) = 0
                    End If
                    If Replace(GetSystem("has_technology_broker", False, TestStr), qte, "") Then
                        Mdata(CoreNo, 35) = 1
                    Else
                        Mdata(CoreNo, 35) = 0
                    End If

                    If Replace(GetSystem("has_interstellar_factors", False, TestStr), qte, "") Then
                        Mdata(CoreNo, 31) = 1
                    Else
                        Mdata(CoreNo, 31) = 0
                    End If

                    If Replace(GetSystem("has_outfitting", False, TestStr), qte, "") Then
                        Mdata(CoreNo, 16) = 1
                        ' K skips the key name plus three characters. x is the position of the
                        ' first "]" from K, made absolute, so Mid takes the text between. If "]"
                        ' sits at K, InStr gives 1, x = K+1, the length is 0 and outfitting is
                        ' cleared. For "a,b]" InStr gives 4, so the length is 3.
                        K = InStr(TestStr, "selling_modules", CompareMethod.Binary) + Len("selling_modules") + 3
                        x = InStr(Mid(TestStr, K), "]", CompareMethod.Binary) + K
                        Mresult = Mid(TestStr, K, x - K - 1)
                        If Mresult = "" Then
                            Mdata(CoreNo, 16) = 0
                            Mdata(CoreNo, 39) = ""
                        Else
                            Mdata(CoreNo, 16) = 1
                            Mdata(CoreNo, 39) = Mresult
                        End If
                    Else
                        Mdata(CoreNo, 16) = 0
                        Mdata(CoreNo, 39) = ""
                    End If

                    If Replace(GetSystem("has_shipyard", False, TestStr), qte, "") Then
                        Mdata(CoreNo, 17) = 1
                        Mdata(CoreNo, 21) = CLng(GetSystem("selling_ships", 0L, TestStr))
                    Else
                        Mdata(CoreNo, 17) = 0
                        Mdata(CoreNo, 21) = 0
                    End If

                    Dim Econ1 As String
                    Dim Econ2 As String

                    ' The first two comma-separated economies go to columns 7 and 8, and a missing
                    ' one becomes 0. CInt needs each entry to be numeric once the quotes are
                    ' removed.
                    K = InStr(TestStr, "economies", CompareMethod.Binary) + Len("economies") + 3
                    x = InStr(Mid(TestStr, K), "]", CompareMethod.Binary) - 1 + K
                    Mresult = Replace(Mid(TestStr, K, x - K), qte, "")
                    If Not IsNothing(Mresult) Then
                        ARmyStr = Mresult.Split(",")
                        If ARmyStr(0) = "" Then
                            Econ1 = "0"
                            Econ2 = "0"
                        Else
                            Econ1 = ARmyStr(0)
                            If ARmyStr.Length > 1 Then Econ2 = ARmyStr(1) Else Econ2 = "0"
                        End If
                    Else
                        Econ1 = "0"
                        Econ2 = "0"
                    End If

                    Mdata(CoreNo, 7) = CInt(Econ1)
                    Mdata(CoreNo, 8) = CInt(Econ2)

                    Dim TF As String = ""
                    Dim TS As String = "states"
                    Dim TSS As String = ""

                    TF = GetSystem("controllingFaction", TF, TestStr)
                    ' States are read and uppercased only when a controlling faction is present;
                    ' otherwise both columns are cleared.
                    If TF <> "" Then
                        Mdata(CoreNo, 26) = TF

                        TSS = UCase(GetSystem(TS, TSS, TestStr))
                        Mdata(CoreNo, 27) = TSS
                    Else
                        Mdata(CoreNo, 26) = ""
                        Mdata(CoreNo, 27) = ""
                    End If

                    ' Get Parking via FacilityID
                    Dim XVal As Long = 0
                    ' Each player ship whose columns 4 and 5 match the station's columns 4 and 2
                    ' sets the bit numbered by its column 2. Ships 1 and 3 give 2+8=10, and Or
                    ' makes repeats harmless.
                    For x = 1 To AzPlayerShips
                        If Ar_PlayerShips(x, 4) = Ar_DBRegMarkets(i, 4) And Ar_PlayerShips(x, 5) = Ar_DBRegMarkets(i, 2) Then
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(x, 2)))
                        End If
                    Next
                    Mdata(CoreNo, 19) = XVal

                    ' Takes the first rare whose column 7 equals the station's column 38. With no
                    ' match, column 20 keeps its copied value.
                    For x = 1 To AzRares
                        If Ar_DBRares(x, 7) = Ar_DBRegMarkets(i, 38) Then
                            Mdata(CoreNo, 20) = Ar_DBRares(x, 1)
                            Exit For
                        End If
                    Next

                    Dim MDstr As String
                    ' MarketData
                    MDstr = "prohibitedCommodities"
                    Mresult = ""
                    K = InStr(TestStr, MDstr, CompareMethod.Binary) + Len(MDstr) + 3
                    x = InStr(Mid(TestStr, K), "]", CompareMethod.Binary) - 1 + K
                    ' x > K only when at least one character precedes "]"; an empty list stores
                    ' "".
                    If x > K Then
                        Mresult = Replace(Mid(TestStr, K, x - K), qte, "")
                        Mdata(CoreNo, 37) = Mresult
                    Else
                        Mdata(CoreNo, 37) = Mresult
                    End If

                    ' Keep last updated time
                    Mdata(CoreNo, 34) = Ar_DBRegMarkets(i, 34)

                    ' Writes the scratch row back over the station row.
                    For x = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i, x) = Mdata(CoreNo, x)
                    Next

                End If
            End If

            ' The abort check comes before timing, so an aborted row adds no ticks and no count.
            If AbortUpdate Then Exit For
            DT2 = Now
            TDiff = DT2.Subtract(DT1)
            ' Several workers add to these totals at once, so Interlocked keeps each addition
            ' whole.
            Threading.Interlocked.Add(ProcTicks, TDiff.Ticks)

            Threading.Interlocked.Increment(AzProcessed)
        Next


        ' Marked ready also after an abort, so code waiting on this slot is released.
        PP_Stations_BlockReady(CoreNo) = True
    End Sub


End Module
