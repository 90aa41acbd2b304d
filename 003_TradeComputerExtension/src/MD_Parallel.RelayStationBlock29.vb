' Refreshes the cached station table rows handled by worker block 29 from each row's station text
' in StationStr. A station is re-parsed only when its parsed updated_at is newer than the stored
' one, or when RenewData is set. Updated rows are copied into the block's own Mdata scratch row,
' changed there, then written back, so each block touches only its own slot and row range.
' PP_Station_BlockReady(29) is False while the block runs and True when it ends, and shared
' counters are bumped atomically.
Imports System.Data.SQLite
Imports System.Threading
Imports Newtonsoft.Json.Linq

Partial Module MD_Parallel

#Region "C32 Relay Thread Functions Stations"

	Public Sub C32_Relay_Station_Block29()
		Dim i As Integer = 29
		PP_Station_BlockReady(i) = False
		Dim DateTime_ProcStart As DateTime
		Dim DateTime_ProcEnd As DateTime
		Dim TimePassedProc As TimeSpan
		Dim XCount As Integer
		Dim Temp As String
		Dim pos1 As Integer
		Dim pos2 As Integer
		Dim tmpStr() As String
		Dim IntTemp As Integer
		Dim j As Integer
		Dim str As String
		Dim Has_Blackmarket As Boolean
		Dim Has_Refuel As Boolean
		Dim Has_Rearm As Boolean
		Dim Has_Repair As Boolean
		Dim Has_Material_Trader As Boolean
		' 35 = has_technology_broker
		Dim Has_Tech_Broker As Boolean
		Dim Has_Interstellar_Factors As Boolean
		Dim UpdatedAt As Integer
		Dim updatedAt_local As Integer
		' Player Shipyards
		Dim PlayerShips As Object
		Dim r4 As Integer
		Dim r5 As Long
		Dim raw_Economies As String
		Dim Probihited As String
		Dim Econ1 As String
		Dim Econ2 As String

		' Calculate Block End from num of threads and used CPU cores
		If UsedCPUCores = i Then
			XCount = EXT_NorriVan.AzArr
		Else
			XCount = EXT_NorriVan.BR * i
		End If
		For j = EXT_NorriVan.BR * (i - 1) + 1 To XCount
			DateTime_ProcStart = Now
			' StationStr is zero-based while table rows start at 1, hence j - 1.
			str = StationStr(j - 1)
			If Not IsNothing(str) Then
				EXT_NorriVan.NoUpdate(i) = False
				' Check if station data needs to be updated
				updatedAt_local = EXT_NorriVan.Ar_RelayRegMarkets(j, 34)
				UpdatedAt = 0
				UpdatedAt = GetSystem("updated_at", UpdatedAt, str)
				' Equal timestamps count as current: local 500 against parsed 500 skips the
				' station unless RenewData forces a refresh.
				If updatedAt_local >= UpdatedAt And Not EXT_NorriVan.RenewData Then
					EXT_NorriVan.NoUpdate(i) = True
				Else
					' Stored before the row copy below so the new timestamp travels into Mdata and
					' back.
					EXT_NorriVan.Ar_RelayRegMarkets(j, 34) = UpdatedAt
				End If
				If Not EXT_NorriVan.NoUpdate(i) Then
					' Update Station Data
					For n As Integer = 1 To UBound(EXT_NorriVan.Ar_RelayRegMarkets, 2)
						EXT_NorriVan.Mdata(i, n) = EXT_NorriVan.Ar_RelayRegMarkets(j, n)
					Next
					EXT_NorriVan.DoUpdate = True
					Temp = ""
					Temp = GetSystem("government" & Chr(34), Temp, str)
					EXT_NorriVan.Mdata(i, 28) = Temp
					' allegiance
					IntTemp = 0
					IntTemp = GetSystem("allegiance", IntTemp, str)
					EXT_NorriVan.Mdata(i, 6) = IntTemp
					' type	
					If EXT_NorriVan.Mdata(i, 12) = 0 Then
						IntTemp = 0
						IntTemp = GetSystem("type", IntTemp, str)
						EXT_NorriVan.Mdata(i, 12) = IntTemp
					End If
					' has_blackmarket
					Has_Blackmarket = False
					' Quote characters are stripped from the returned text before it is converted
					' to Boolean; the same pattern repeats for each service flag below.
					Has_Blackmarket = Replace(GetSystem("has_blackmarket", Has_Blackmarket, str), Chr(34), "")
					If Has_Blackmarket Then
						EXT_NorriVan.Mdata(i, 18) = 1
					Else
						EXT_NorriVan.Mdata(i, 18) = 0
					End If
					' has_refuel
					Has_Refuel = False
					Has_Refuel = Replace(GetSystem("has_refuel", Has_Refuel, str), Chr(34), "")
					If Has_Refuel Then
						EXT_NorriVan.Mdata(i, 13) = 1
					Else
						EXT_NorriVan.Mdata(i, 13) = 0
					End If
					' has_rearm
					Has_Rearm = False
					Has_Rearm = Replace(GetSystem("has_rearm", Has_Rearm, str), Chr(34), "")
					If Has_Rearm Then
						EXT_NorriVan.Mdata(i, 15) = 1
					Else
						EXT_NorriVan.Mdata(i, 15) = 0
					End If
					' has_repair
					Has_Repair = False
					Has_Repair = Replace(GetSystem("has_repair", Has_Repair, str), Chr(34), "")
					If Has_Repair Then
						EXT_NorriVan.Mdata(i, 14) = 1
					Else
						EXT_NorriVan.Mdata(i, 14) = 0
					End If
					' has_material_trader
					Has_Material_Trader = False
					Has_Material_Trader = Replace(GetSystem("has_material_trader", Has_Material_Trader, str), Chr(34), "")
					If Has_Material_Trader Then
						EXT_NorriVan.Mdata(i, 36) = 1
					Else
						EXT_NorriVan.Mdata(i, 36) = 0
					End If
					' has_technology_broker							
					Has_Tech_Broker = False
					Has_Tech_Broker = Replace(GetSystem("has_technology_broker", Has_Tech_Broker, str), Chr(34), "")
					If Has_Tech_Broker Then
						EXT_NorriVan.Mdata(i, 35) = 1
					Else
						EXT_NorriVan.Mdata(i, 35) = 0
					End If
					' has_interstellar_factors
					Has_Interstellar_Factors = False
					Has_Interstellar_Factors = Replace(GetSystem("has_interstellar_factors", Has_Interstellar_Factors, str), Chr(34), "")
					If Has_Interstellar_Factors Then
						EXT_NorriVan.Mdata(i, 31) = 1
					Else
						EXT_NorriVan.Mdata(i, 31) = 0
					End If
					' has_outfitting
					Dim Has_Outfitting As Boolean
					Has_Outfitting = False
					Temp = "selling_modules"
					Has_Outfitting = Replace(GetSystem("has_outfitting", Has_Outfitting, str), Chr(34), "")
					If Has_Outfitting Then
						EXT_NorriVan.Mdata(i, 16) = 1
						' The +3 steps over the closing quote, colon and opening bracket, so for
						' "selling_modules":[1,2] pos1 lands on 1.
						pos1 = InStr(str, Temp) + Len(Temp) + 3
						' pos2 ends one past the closing bracket, so the Mid length drops it:
						' [1,2] yields "1,2", and [] yields "", which clears the outfitting flag.
						pos2 = InStr(Mid(str, pos1), "]") + pos1
						Temp = Mid(str, pos1, pos2 - pos1 - 1)
						If Temp = "" Then
							EXT_NorriVan.Mdata(i, 16) = 0
							EXT_NorriVan.Mdata(i, 39) = ""
						Else
							EXT_NorriVan.Mdata(i, 16) = 1
							EXT_NorriVan.Mdata(i, 39) = Temp
						End If
					Else
						EXT_NorriVan.Mdata(i, 16) = 0
						EXT_NorriVan.Mdata(i, 39) = ""
					End If
					' has_shipyard
					Dim Has_Shipyard As Boolean
					Has_Shipyard = False
					Temp = "selling_ships"
					Dim Shipyard As Long = 0
					Has_Shipyard = Replace(GetSystem("has_shipyard", Has_Shipyard, str), Chr(34), "")
					If Has_Shipyard Then
						EXT_NorriVan.Mdata(i, 17) = 1
						Shipyard = GetSystem(Temp, Shipyard, str)
						EXT_NorriVan.Mdata(i, 21) = Shipyard
					Else
						EXT_NorriVan.Mdata(i, 17) = 0
						EXT_NorriVan.Mdata(i, 21) = 0
					End If
					' economies
					Temp = "economies"
					pos1 = InStr(str, Temp) + Len(Temp) + 3
					' Unlike the modules case, pos2 is the bracket itself, so the length pos2 -
					' pos1 again excludes it.
					pos2 = InStr(Mid(str, pos1), "]") - 1 + pos1
					Temp = Replace(Mid(str, pos1, pos2 - pos1), Chr(34), "")
					If Not IsNothing(Temp) Then
						tmpStr = Temp.Split(","c)
						' ["4","7"] becomes "4,7" and gives economies 4 and 7; an empty list gives
						' 0 and 0, and a single entry gives 0 for the second.
						If tmpStr(0) = "" Then
							Econ1 = "0"
							Econ2 = "0"
						Else
							Econ1 = tmpStr(0)
							If UBound(tmpStr) >= 1 Then
								Econ2 = tmpStr(1)
							Else
								Econ2 = "0"
							End If
						End If
					Else
						Econ1 = "0"
						Econ2 = "0"
					End If
					EXT_NorriVan.Mdata(i, 7) = CInt(Econ1)
					EXT_NorriVan.Mdata(i, 8) = CInt(Econ2)
					' State
					Dim controllingFaction As String
					Dim States As String
					controllingFaction = ""
					States = ""
					controllingFaction = GetSystem("controllingFaction", controllingFaction, str)
					' States are read only when a controlling faction is present, and are stored
					' upper-cased.
					If controllingFaction <> "" Then
						EXT_NorriVan.Mdata(i, 26) = controllingFaction
						States = UCase(GetSystem("states", States, str))
						EXT_NorriVan.Mdata(i, 27) = States
					Else
						EXT_NorriVan.Mdata(i, 26) = ""
						EXT_NorriVan.Mdata(i, 27) = ""
					End If
					' get Player Shipyards
					PlayerShips = 0
					For r4 = 1 To AzPlayerShips
						If Ar_PlayerShips(r4, 4) = EXT_NorriVan.Ar_RelayRegMarkets(j, 4) And Ar_PlayerShips(r4, 5) = EXT_NorriVan.Ar_RelayRegMarkets(j, 2) Then
							' Each ship at this station, matched on columns 4 and 2, sets bit 2 raised
							' to its column 2 value. Ships 1 and 3 give 10.
							PlayerShips = PlayerShips Or CLng(2 ^ CDbl(Ar_PlayerShips(r4, 2)))
						End If
					Next
					EXT_NorriVan.Mdata(i, 19) = PlayerShips
					' Check for Rares
					For r5 = 1 To AzRares
						If Ar_DBRares(r5, 8) = EXT_NorriVan.Ar_RelayRegMarkets(j, 38) Then
							EXT_NorriVan.Mdata(i, 20) = Ar_DBRares(r5, 1)
							Exit For
						End If
					Next
					' prohibitedCommodities
					raw_Economies = "prohibitedCommodities"
					Probihited = ""
					pos1 = InStr(str, raw_Economies) + Len(raw_Economies) + 3
					pos2 = InStr(Mid(str, pos1), "]") - 1 + pos1
					' An empty list leaves pos2 equal to pos1, so an empty string is stored.
					If pos2 > pos1 Then
						Temp = Replace(Mid(str, pos1, pos2 - pos1), Chr(34), "")
						EXT_NorriVan.Mdata(i, 37) = Temp
					Else
						EXT_NorriVan.Mdata(i, 37) = Probihited
					End If
					EXT_NorriVan.Mdata(i, 34) = EXT_NorriVan.Ar_RelayRegMarkets(j, 34)
					' Writes the whole scratch row back, making the new timestamp and flags the
					' cached values for the next comparison.
					For IntTemp = 1 To UBound(EXT_NorriVan.Ar_RelayRegMarkets, 2)
						EXT_NorriVan.Ar_RelayRegMarkets(j, IntTemp) = EXT_NorriVan.Mdata(i, IntTemp)
					Next
				End If
			End If
			' Checked before timing, so a station seen when the abort is raised adds neither ticks
			' nor a processed count.
			If AbortUpdate Then Exit For
			DateTime_ProcEnd = Now
			TimePassedProc = DateTime_ProcEnd.Subtract(DateTime_ProcStart)
			' Other blocks add to the same totals concurrently, so plain additions could lose
			' counts.
			Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, TimePassedProc.Ticks)
			Threading.Interlocked.Increment(AzProcessed)
		Next
		' Set even after an abort, so anything waiting on this flag is released either way.
		PP_Station_BlockReady(i) = True
	End Sub

#End Region

End Module
