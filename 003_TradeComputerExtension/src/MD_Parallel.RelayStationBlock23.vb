' Refreshes the 23rd slice of the Ar_RelayRegMarkets table from the station text records in
' StationStr. For each station with a newer updated_at, or when RenewData forces a refresh, it
' copies the market row into the scratch row Mdata(23, …), rebuilds facility flags, economies,
' faction, player-ship, rare-good and prohibited-commodity columns from the text, and writes the
' row back. PP_Station_BlockReady(23) is false while the slice runs and true once the loop ends,
' including after an abort. Time per station and a processed count are added to shared totals with
' Interlocked.
Partial Module MD_Parallel

   Public Sub C32_Relay_Station_Block23()

      Dim Temp
      Dim Z As Integer = 23
      PP_Station_BlockReady(Z) = False
      Dim StartTime As Date
      Dim StopTime As Date
      Dim StartIndex As Integer
      Dim SeparatorIndex As Integer
      Dim StartArrItem As String
      Dim StartArr As String()
      Dim SelectionLoop As Integer
      Dim BeginLoop As Integer
      ' The slice is BR rows wide, e.g. BR = 10 gives rows 221 to 230; when this is the last used
      ' core the upper bound becomes AzArr so it also takes any remainder rows.
      If UsedCPUCores = Z Then
         BeginLoop = AzArr
      Else
         BeginLoop = BR * Z
      End If
      For SelectionLoop = BR * (Z - 1) + 1 To BeginLoop
         StartTime = Now

         ' StationStr is indexed from 0 while table rows start at 1, hence the minus one.
         Dim LSy As String = StationStr(SelectionLoop - 1)
         If Not IsNothing(LSy) Then
            NoUpdate(Z) = False
            Dim UpdatedAt As Integer = Ar_RelayRegMarkets(SelectionLoop, 34)
            Dim ContainInfo As String = "updated_at"
            'Getting new updated_at field, if it doesn't contain data for this command interval than skip this system
            Dim LI As Integer = 0
            LI = GetSystem(ContainInfo, LI, LSy, "")
            ' A station is skipped unless its text timestamp is newer: stored 500 and text 500
            ' skips, text 600 stores 600 and processes the row.
            If (UpdatedAt >= LI And RenewData = False) Then
               NoUpdate(Z) = True
            Else
               Ar_RelayRegMarkets(SelectionLoop, 34) = LI
            End If

            If NoUpdate(Z) = False Then
               For TD As Integer = 1 To UBound(Ar_RelayRegMarkets, 2)
                  ' Working on the per-block scratch row lets untouched columns keep their
                  ' previous values when the row is written back.
                  Mdata(Z, TD) = Ar_RelayRegMarkets(SelectionLoop, TD)
               Next

               'Now proceed with system data extraction
               DoUpdate = True

               ContainInfo = "government"""
               Dim LStr As String = ""
               LStr = GetSystem(ContainInfo, LStr, LSy, "")
               Mdata(Z, 28) = LStr
               ContainInfo = "allegiance"
               Dim LInt As Integer = 0
               LInt = GetSystem(ContainInfo, LInt, LSy, "")
               Mdata(Z, 6) = LInt
               ' Type is only filled in when the column is still 0, so an existing nonzero value
               ' is kept.
               If Mdata(Z, 12) = 0 Then
                  ContainInfo = "type"
                  LInt = 0
                  LInt = GetSystem(ContainInfo, LInt, LSy, "")
                  Mdata(Z, 12) = LInt
               End If
               ContainInfo = "has_blackmarket"
               Dim LBoo As Boolean = False
               ' Quotes are stripped so the text value can convert to Boolean; each flag column is
               ' then stored as 1 or 0.
               LBoo = Replace(GetSystem(ContainInfo, LBoo, LSy, ""), """", "")
               If LBoo = True Then Mdata(Z, 18) = 1 Else Mdata(Z, 18) = 0
               ContainInfo = "has_refuel"
               LBoo = False
               LBoo = Replace(GetSystem(ContainInfo, LBoo, LSy, ""), """", "")
               If LBoo = True Then Mdata(Z, 13) = 1 Else Mdata(Z, 13) = 0
               ContainInfo = "has_rearm"
               LBoo = False
               LBoo = Replace(GetSystem(ContainInfo, LBoo, LSy, ""), """", "")
               If LBoo = True Then Mdata(Z, 15) = 1 Else Mdata(Z, 15) = 0
               ContainInfo = "has_repair"
               LBoo = False
               LBoo = Replace(GetSystem(ContainInfo, LBoo, LSy, ""), """", "")
               If LBoo = True Then Mdata(Z, 14) = 1 Else Mdata(Z, 14) = 0
               ContainInfo = "has_material_trader"
               LBoo = False
               LBoo = Replace(GetSystem(ContainInfo, LBoo, LSy, ""), """", "")
               If LBoo = True Then Mdata(Z, 36) = 1 Else Mdata(Z, 36) = 0
               ContainInfo = "has_technology_broker"
               LBoo = False
               LBoo = Replace(GetSystem(ContainInfo, LBoo, LSy, ""), """", "")
               If LBoo = True Then Mdata(Z, 35) = 1 Else Mdata(Z, 35) = 0
               ContainInfo = "has_interstellar_factors"
               LBoo = False
               LBoo = Replace(GetSystem(ContainInfo, LBoo, LSy, ""), """", "")
               If LBoo = True Then Mdata(Z, 31) = 1 Else Mdata(Z, 31) = 0
               ContainInfo = "has_outfitting"
               LBoo = False
               Dim Outfittingkey As String = "selling_modules"
               LBoo = Replace(GetSystem(ContainInfo, LBoo, LSy, ""), """", "")
               If LBoo = True Then
                  Mdata(Z, 16) = 1
                  ' Skipping three characters past the key lands after the opening bracket: for
                  ' "selling_modules":[1,2] starting at position 1, the key starts at 2,
                  ' StartIndex = 2+15+3 = 20, which is the character 1.
                  StartIndex = InStr(LSy, Outfittingkey) + Len(Outfittingkey) + 3
                  SeparatorIndex = InStr(Mid(LSy, StartIndex), "]") + StartIndex
                  ' Continuing that example, "]" is found 4 characters into the remainder, so
                  ' SeparatorIndex = 24 and the length 24-20-1 = 3 yields "1,2".
                  LStr = Mid(LSy, StartIndex, SeparatorIndex - StartIndex - 1)
                  ' An empty module list clears the outfitting flag even when has_outfitting was
                  ' true.
                  If LStr = "" Then
                     Mdata(Z, 16) = 0
                     Mdata(Z, 39) = ""
                  Else
                     Mdata(Z, 16) = 1
                     Mdata(Z, 39) = LStr
                  End If
               Else
                  Mdata(Z, 16) = 0
                  Mdata(Z, 39) = ""
               End If
               ContainInfo = "has_shipyard"
               LBoo = False
               Dim Shipyardkey As String = "selling_ships"
               Dim LLng As Long = 0
               LBoo = Replace(GetSystem(ContainInfo, LBoo, LSy, ""), """", "")
               If LBoo = True Then
                  Mdata(Z, 17) = 1
                  LLng = GetSystem(Shipyardkey, LLng, LSy, "")
                  Mdata(Z, 21) = LLng
               Else
                  Mdata(Z, 17) = 0
                  Mdata(Z, 21) = 0
               End If
               Dim Economykey As String = "economies"
               StartIndex = InStr(LSy, Economykey) + Len(Economykey) + 3
               ' Same bracket scan as for modules, with the minus one moved into SeparatorIndex,
               ' so the length is SeparatorIndex - StartIndex.
               SeparatorIndex = InStr(Mid(LSy, StartIndex), "]") - 1 + StartIndex
               StartArrItem = Replace(Mid(LSy, StartIndex, SeparatorIndex - StartIndex), """", "")
               Dim Idx As String
               Dim EcoIdx As String
               If Not IsNothing(StartArrItem) Then
                  StartArr = StartArrItem.Split(CChar(","))
                  ' An empty list splits into one empty item, so both economy columns fall back to
                  ' 0; a single entry gives 0 for the second.
                  If StartArr(0) = "" Then
                     Idx = "0"
                     EcoIdx = "0"
                  Else
                     Idx = StartArr(0)
                     If StartArr.Length > 1 Then EcoIdx = StartArr(1) Else EcoIdx = "0"
                  End If
               Else
                  Idx = "0"
                  EcoIdx = "0"
               End If
               Mdata(Z, 7) = CInt(Idx)
               Mdata(Z, 8) = CInt(EcoIdx)
               Dim Factionkey As String = "controllingFaction"
               Dim Factionname As String = ""
               Dim Factionstate As String = ""
               Dim Factionstatekey As String = "states"
               Factionname = GetSystem(Factionkey, Factionname, LSy, "")
               If Not Factionname = "" Then
                  Mdata(Z, 26) = Factionname
                  ' The faction state is only read, and upper-cased, when a controlling faction
                  ' name was found.
                  Factionstate = UCase(GetSystem(Factionstatekey, Factionstate, LSy, ""))
                  Mdata(Z, 27) = Factionstate
               Else
                  Mdata(Z, 26) = ""
                  Mdata(Z, 27) = ""
               End If
               Temp = 0
               For ArrPointer = 1 To AzPlayerShips
                  If (Ar_PlayerShips(ArrPointer, 4) = Ar_RelayRegMarkets(SelectionLoop, 4)) And
                           (Ar_PlayerShips(ArrPointer, 5) = Ar_RelayRegMarkets(SelectionLoop, 2)) Then
                     ' Each matching player ship sets the bit for its column 2 value, so matches
                     ' with values 1 and 3 give 2 + 8 = 10.
                     Temp = Temp Or CLng(2 ^ Ar_PlayerShips(ArrPointer, 2))
                  End If
               Next
               Mdata(Z, 19) = Temp
               For ArrPointer = 1 To AzRares
                  ' Only the first rare good whose column 8 matches column 38 is taken; with no
                  ' match, column 20 keeps the value copied from the row.
                  If Ar_DBRares(ArrPointer, 8) = Ar_RelayRegMarkets(SelectionLoop, 38) Then
                     Mdata(Z, 20) = Ar_DBRares(ArrPointer, 1)
                     Exit For
                  End If
               Next
               Dim Prohibitedkey As String = "prohibitedCommodities"
               Dim Prohibitedlvl As String = ""
               StartIndex = InStr(LSy, Prohibitedkey) + Len(Prohibitedkey) + 3
               SeparatorIndex = InStr(Mid(LSy, StartIndex), "]") - 1 + StartIndex
               ' Only a non-empty bracket list is stored; an empty one stores an empty string.
               If SeparatorIndex > StartIndex Then
                  StartArrItem = Replace(Mid(LSy, StartIndex, SeparatorIndex - StartIndex), """", "")
                  Mdata(Z, 37) = StartArrItem
               Else
                  Mdata(Z, 37) = Prohibitedlvl
               End If
               Mdata(Z, 34) = Ar_RelayRegMarkets(SelectionLoop, 34)

               ' Writing the whole scratch row back publishes every extracted column at once for
               ' this station.
               For x = 1 To UBound(Ar_RelayRegMarkets, 2)
                  Ar_RelayRegMarkets(SelectionLoop, x) = Mdata(Z, x)
               Next
            End If
         End If
         ' An abort leaves the loop before this station's time and count are recorded.
         If AbortUpdate Then Exit For
         StopTime = Now
         Dim Findx As New TimeSpan
         Findx = StopTime.Subtract(StartTime)
         ' Interlocked keeps concurrent additions to the shared tick and processed totals from
         ' being lost.
         Threading.Interlocked.Add(ProcTicks, Findx.Ticks)
         Threading.Interlocked.Increment(AzProcessed)
      Next
      PP_Station_BlockReady(Z) = True

   End Sub

End Module
