Partial Module Paralell
    ''' <summary>
    ''' XCore fixes both the row slice and the scratch slots this block owns in NoUpdate, MData and
    ''' PP_Stations_BlockReady.
    ''' </summary>
    Public Sub C32_Station_Block3()
        Dim I, XCore As Integer
        XCore = 3
        PP_Stations_BlockReady(XCore) = False
        Dim Tempos2, Tempos3 As Date
        Dim XEnd As Integer
        ' The last used core also takes the remainder rows. With BR = 100 this block covers rows
        ' 201 to 300, but if UsedCPUCores is 3 it runs on to AzDBRegMarkets.
        If UsedCPUCores = XCore Then
            XEnd = AzDBRegMarkets
        Else
            XEnd = BR * XCore
        End If
        For I = BR * (XCore - 1) + 1 To XEnd
            Tempos2 = Now
            ' StationStr is zero-based while Ar_DBRegMarkets rows start at 1, hence I - 1. A row
            ' with no station text is left unchanged.
            Dim stationdata = StationStr(I - 1)
            If IsNothing(stationdata) = False Then
                NoUpdate(XCore) = False
                Dim Xt As Integer = Ar_DBRegMarkets(I, 34)
                Dim XUpdated As Integer
                XUpdated = GetSystem("updated_at", 0, stationdata, False, "")
                ' Column 34 holds the last applied updated_at. If the stored value is equal or
                ' newer the row is skipped; otherwise the new stamp is stored before the row is
                ' copied, so it travels into MData.
                If Xt >= XUpdated Then
                    NoUpdate(XCore) = True
                Else
                    Ar_DBRegMarkets(I, 34) = XUpdated
                End If
                If NoUpdate(XCore) = False Then
                    Dim tempString3 As String
                    Dim tempInt3 As Integer
                    Dim xStart As Integer
                    Dim xStop As Integer
                    ' Every column is copied first, so fields not parsed below keep their old
                    ' values on write-back.
                    For iCol = 1 To UBound(Ar_DBRegMarkets, 2)
                        MData(XCore, iCol) = Ar_DBRegMarkets(I, iCol)
                    Next
                    DoUpdate = True
                    'Get the system government
                    MData(XCore, 28) = GetSystem("government""", "", stationdata, False, "")
                    'get the system allegiance
                    tempInt3 = GetSystem("allegiance", 0, stationdata, False, "")
                    MData(XCore, 6) = tempInt3
                    ' A station type is only filled in when the row has none (zero); a nonzero
                    ' type is kept.
                    If MData(XCore, 12) = 0 Then
                        MData(XCore, 12) = CInt(GetSystem("type", 0, stationdata, False, ""))
                    End If
                    'Has blackmarket?
                    Dim tempBool As Boolean
                    ' Quotes are stripped before the text is converted to Boolean; each flag is
                    ' stored as 1 or 0.
                    tempBool = Replace(GetSystem("has_blackmarket", False, stationdata, False, ""), """", "")
                    If tempBool Then
                        MData(XCore, 18) = 1
                    Else
                        MData(XCore, 18) = 0
                    End If
                    'has_refuel
                    Dim tempBool2 As Boolean
                    tempBool2 = Replace(GetSystem("has_refuel", False, stationdata, False, ""), """", "")
                    If tempBool2 Then
                        MData(XCore, 13) = 1
                    Else
                        MData(XCore, 13) = 0
                    End If
                    'get has_rearm
                    Dim tempBool3 As Boolean
                    tempBool3 = Replace(GetSystem("has_rearm", False, stationdata, False, ""), """", "")
                    If tempBool3 Then
                        MData(XCore, 15) = 1
                    Else
                        MData(XCore, 15) = 0
                    End If
                    Dim tempBool4 As Boolean
                    tempBool4 = Replace(GetSystem("has_repair", False, stationdata, False, ""), """", "")
                    If tempBool4 Then
                        MData(XCore, 14) = 1
                    Else
                        MData(XCore, 14) = 0
                    End If
                    Dim tempBool5 As Boolean
                    tempBool5 = Replace(GetSystem("has_material_trader", False, stationdata, False, ""), """", "")
                    If tempBool5 Then
                        MData(XCore, 36) = 1
                    Else
                        MData(XCore, 36) = 0
                    End If
                    Dim tempBool6 As Boolean
                    tempBool6 = Replace(GetSystem("has_technology_broker", False, stationdata, False, ""), """", "")
                    If tempBool6 Then
                        MData(XCore, 35) = 1
                    Else
                        MData(XCore, 35) = 0
                    End If
                    'has_interstellar_factors
                    Dim tempBool7 As Boolean
                    tempBool7 = Replace(GetSystem("has_interstellar_factors", False, stationdata, False, ""), """", "")
                    If tempBool7 Then
                        MData(XCore, 31) = 1
                    Else
                        MData(XCore, 31) = 0
                    End If
                    'Has outfitting
                    Dim tempBool8 As Boolean
                    Dim tempString10 As String
                    tempString10 = "selling_modules"
                    tempBool8 = Replace(GetSystem("has_outfitting", False, stationdata, False, ""), """", "")
                    If tempBool8 Then
                        MData(XCore, 16) = 1
                        ' The + 3 skips the characters between the key name and the list body.
                        ' xStop lands one past the "]", so an empty list gives length 0 and clears
                        ' outfitting even when has_outfitting is true.
                        xStart = InStr(stationdata, tempString10) + Len(tempString10) + 3
                        xStop = xStart + InStr(Mid(stationdata, xStart), "]")
                        tempString3 = Mid(stationdata, xStart, xStop - xStart - 1)

                        If tempString3 = "" Then
                            MData(XCore, 16) = 0
                            MData(XCore, 39) = ""
                        Else
                            MData(XCore, 16) = 1
                            MData(XCore, 39) = tempString3
                        End If
                    Else
                        MData(XCore, 16) = 0
                        MData(XCore, 39) = ""
                    End If
                    'has_shipyard
                    Dim tempBool11 As Boolean
                    Dim Xlsh As String
                    Dim tempInt11 As Int64
                    Xlsh = "selling_ships"
                    tempBool11 = Replace(GetSystem("has_shipyard", False, stationdata, False, ""), """", "")
                    If tempBool11 = True Then
                        MData(XCore, 17) = 1
                        ' The selling_ships value is read as a 64-bit number, defaulting to 0, and
                        ' stored in column 21 only when a shipyard exists.
                        tempInt11 = GetSystem(Xlsh, CLng(0), stationdata, False, "")
                        MData(XCore, 21) = tempInt11
                    Else
                        MData(XCore, 17) = 0
                        MData(XCore, 21) = 0
                    End If
                    'get the system economy
                    Dim economies As String
                    Dim Str_econ() As String
                    Dim XEcon1 As String, XEcon2 As String
                    economies = "economies"
                    xStart = InStr(stationdata, economies) + Len(economies) + 3
                    ' Unlike the outfitting slice, xStop here is the position of "]" itself, so
                    ' the length is xStop - xStart.
                    xStop = InStr(Mid(stationdata, xStart), "]") + xStart - 1
                    tempString3 = Replace(Mid(stationdata, xStart, xStop - xStart), """", "")
                    ' A list "1,4" gives economies 1 and 4, and "1" gives 1 and 0. Nothing, or an
                    ' empty first entry, gives 0 and 0.
                    If IsNothing(tempString3) = False Then
                        Str_econ = tempString3.Split(CType(",", Char))
                        If Str_econ(0) = "" Then
                            XEcon1 = "0"
                            XEcon2 = "0"
                        Else
                            XEcon1 = Str_econ(0)
                            If UBound(Str_econ) >= 1 Then
                                XEcon2 = Str_econ(1)
                            Else
                                XEcon2 = "0"
                            End If
                        End If
                    Else
                        XEcon1 = "0"
                        XEcon2 = "0"
                    End If
                    MData(XCore, 7) = CInt(XEcon1)
                    MData(XCore, 8) = CInt(XEcon2)
                    'Get the system faction name
                    Dim tempString8, tempString9 As String
                    tempString8 = "controllingFaction"
                    tempString9 = "states"
                    Dim xFaction, xState As String
                    xFaction = ""
                    xState = ""
                    xFaction = GetSystem(tempString8, xFaction, stationdata, False, "")
                    ' States are only read when a controlling faction is present, and are stored
                    ' in upper case.
                    If xFaction <> "" Then
                        MData(XCore, 26) = xFaction
                        xState = GetSystem(tempString9, xState, stationdata, False, "")
                        MData(XCore, 27) = UCase(xState)
                    Else
                        MData(XCore, 26) = ""
                        MData(XCore, 27) = ""
                    End If
                    'get the player ships
                    Dim I2 As Integer
                    Dim XVal As Long = 0
                    For I2 = 1 To AzPlayerShips
                        ' A ship counts when its columns 4 and 5 match the market's columns 4 and
                        ' 2. Each ship type n sets bit 2^n, so types 3 and 5 give 8 Or 32 = 40.
                        If Ar_PlayerShips(I2, 4) = Ar_DBRegMarkets(I, 4) And Ar_PlayerShips(I2, 5) = Ar_DBRegMarkets(I, 2) Then
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(I2, 2)))
                        End If
                    Next
                    MData(XCore, 19) = XVal
                    ' The first rare whose column 7 equals the market's column 38 wins. With no
                    ' match, column 20 keeps its copied value.
                    For I2 = 1 To AzRares
                        If Ar_DBRares(I2, 7) = Ar_DBRegMarkets(I, 38) Then
                            MData(XCore, 20) = Ar_DBRares(I2, 1)
                            Exit For
                        End If
                    Next
                    'get the prohibited commodities 
                    Dim xStr, xStr2 As String
                    xStr = "prohibitedCommodities"
                    xStr2 = ""
                    xStart = InStr(stationdata, xStr) + Len(xStr) + 3
                    xStop = xStart - 1 + InStr(Mid(stationdata, xStart), "]")
                    ' xStop > xStart only when the list has content. An empty list stores an empty
                    ' string.
                    If xStop > xStart Then
                        tempString3 = Replace(Mid(stationdata, xStart, xStop - xStart), """", "")
                        MData(XCore, 37) = tempString3
                    Else
                        MData(XCore, 37) = xStr2
                    End If
                    ' This keeps the new update stamp set earlier in the row written back.
                    MData(XCore, 34) = Ar_DBRegMarkets(I, 34)
                    'Copy data back to global from module array
                    For iCol = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(I, iCol) = MData(XCore, iCol)
                    Next
                End If
            End If
            ' UI messages are pumped after each row so the form stays responsive and AbortUpdate
            ' can be set. On abort the loop exits before counting that row, yet the block is still
            ' marked ready.
            Application.DoEvents()
            If AbortUpdate = True Then Exit For
            Tempos3 = Now
            ' Elapsed ticks and the processed count are shared across blocks, so they are added
            ' atomically.
            Threading.Interlocked.Add(ProcTicks, Tempos3.Subtract(Tempos2).Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(XCore) = True
    End Sub
End Module
