' Handles two location journal events: approaching a settlement and approaching a planetary body.
' For a settlement, the entry's name, IDs and coordinates are copied into the shared Current state
' and the Settle fields, then matched against either the registered-market array or the location
' store array. If the coordinates differ, the existing record is rewritten; if the name is
' unknown, a new record is added to both the in-memory array and the database. Any such change
' triggers one refresh chain covering location objects, planet counts, the navigation table,
' distances and the summary panel. Approaching a body clears the current market context,
' re-resolves the star ID and restarts the minimap.
#Region "Imports"

Imports System.Convert
Imports Microsoft.VisualBasic.Devices
Imports Newtonsoft.Json.Linq
Imports System.Threading.Thread
Imports System.Math
Imports Trade_Computer_Extension.MD_VELRELIN_Vars
Imports Trade_Computer_Extension.MD_VELRELIN_Constants
Imports Trade_Computer_Extension.MD_VELRELIN_Functions
Imports Trade_Computer_Extension.MD_Journal_Sub
Imports Trade_Computer_Extension.MD_L0_Chat
Imports Trade_Computer_Extension.MD_DebugLog
Imports Trade_Computer_Extension.MD_L1_TradeStations
Imports Trade_Computer_Extension.MD_L1_Locations
Imports Trade_Computer_Extension.MD_L1_Commodities
Imports Trade_Computer_Extension.MD_Query
Imports Trade_Computer_Extension.MD_Import
Imports Trade_Computer_Extension.MD_SQLite_Database_Access
Imports Trade_Computer_Extension.MD_SQLite_Database_Setup
Imports Trade_Computer_Extension.MD_External_Ships
Imports Trade_Computer_Extension.MD_Ship_Setup_L4
Imports Trade_Computer_Extension.MD_Ship_Synthesis
Imports Trade_Computer_Extension.MD_SQLite_Construction_Tables
Imports Trade_Computer_Extension.MD_External_Ships_Query
Imports Trade_Computer_Extension.MD_Tables

Imports Trade_Computer_Extension.MD_SQL
Imports Trade_Computer_Extension.MD_L1_External


Imports System.Reflection

Imports Trade_Computer_Extension.MD_L0_StarSystems
Imports System.Runtime.Remoting.Messaging

Imports System.Data.Common

Imports System.Data.SQLite

Imports Trade_Computer_Extension.MD_Import_ELT

#End Region

Partial Module MD_Journal

   ' JOURNAL ENTRIES: LOCATION *****************************************************************************************
#Region "Location"

#Region "Event_ApproachSettlement (Additional)"

   Public Sub Event_ApproachSettlement()
      ' The last-processed timestamp is advanced before the ProcessJournals exit, so it stays
      ' current even when the rest of the handler is skipped.
      If Timestamp >= LastTimeStampProcessed Then LastTimeStampProcessed = Timestamp             ' Timestamps may be identical ?! (Multi-Crew)
      If ProcessJournals = True Then Exit Sub

      ' Holds the upper-cased settlement name; it is used as the lookup key in both branches and
      ' is stored as the market or location name.
      Dim _Test As String = UCase(JEntry("Name"))
      ' TryCDec falls back to 0 when a field is missing or not numeric, so a settlement without
      ' coordinates is handled as sitting at 0/0.
      Dim _MarketID As Decimal = TryCDec(JEntry("MarketID"), 0D)
      Dim _Latitude As Decimal = TryCDec(JEntry("Latitude"), 0D)
      Dim _Longitude As Decimal = TryCDec(JEntry("Longitude"), 0D)
      Dim _BodyName As String = UCase(JEntry("BodyName"))
      Dim _BodyID As String = UCase(JEntry("BodyID"))
      Dim _SystemAddress As Long = Convert.ToInt64(CStr(JEntry("SystemAddress")))

      Dim _LocationOnPlanet As Boolean = False
      Dim _LocationFound As Boolean = False
      Dim _LocationNeedsUpdate As Boolean = False
      Dim _LocationID As Integer

      ' A name containing "+" is sent to the location store branch (Ar_DBStore/LocationData); any
      ' other name is handled as a market in Ar_DBRegMarkets.
      If _Test.Contains("+") Then _LocationOnPlanet = False Else _LocationOnPlanet = True

      ' EventProtocol is appended to here rather than reset, so this text follows whatever it
      ' already held; Event_ApproachBody starts it fresh with "=".
      EventProtocol &= "Name: " & _Test & vbNewLine
      EventProtocol &= "ID: " & CStr(_MarketID) & vbNewLine
      EventProtocol &= "Latitude: " & CStr(_Latitude) & vbNewLine
      EventProtocol &= "Longitude: " & CStr(_Longitude) & vbNewLine
      EventProtocol &= "BodyName: " & _BodyName & vbNewLine
      EventProtocol &= "BodyID: " & _BodyID & vbNewLine
      EventProtocol &= "SystemID: " & _SystemAddress
      Debug_Eventlog(EventProtocol)

      ' Current and the Settle fields must be set before the lookups, because a new record is
      ' built from Current.MarketName, Current.BodyID and SettleLat/SettleLon.
      Current.BodyName = _BodyName
      Current.BodyID = _BodyID
      Current.SystemAddress = _SystemAddress
      Current.MarketName = _Test
      SettleID = Convert.ToInt64(_MarketID)
      SettleLat = Convert.ToDouble(_Latitude)
      SettleLon = Convert.ToDouble(_Longitude)

      If _LocationOnPlanet = True Then

         _LocationID = Query_Get_MarketID(Current.StarName, _Test)
         If _LocationID > 0 Then

            _LocationFound = True

            ' Stored columns 23/24 are compared with the journal coordinates rounded to four
            ' places away from zero, e.g. 12.34565 becomes 12.3457; any difference rewrites the
            ' record.
            If Ar_DBRegMarkets(_LocationID, 23) <> Math.Round(_Latitude, 4, MidpointRounding.AwayFromZero) Or
                  Ar_DBRegMarkets(_LocationID, 24) <> Math.Round(_Longitude, 4, MidpointRounding.AwayFromZero) Then

               _LocationNeedsUpdate = True

               ' Loads the existing row into MarketData so that only latitude, longitude and
               ' column 38 change before DB_RegMarkets_ModEntry writes it back; the array row is
               ' then patched to match.
               AddData_MarketData(_LocationID)
               MarketData(23) = SettleLat
               MarketData(24) = SettleLon
               MarketData(38) = SettleID

               DB_RegMarkets_ModEntry()

               Ar_DBRegMarkets(_LocationID, 23) = SettleLat
               Ar_DBRegMarkets(_LocationID, 24) = SettleLon

            End If

         End If               ' end if location found

         ' Unknown market: a full 40-column MarketData row is built with a new ID, zero or empty
         ' defaults, and the current star, body, name and settlement coordinates.
         If _LocationFound = False Then

            _LocationNeedsUpdate = True

            Dim _AddManually As Boolean = False
            MarketData(1) = GetNewMarketID()
            MarketData(2) = Current.MarketName
            MarketData(3) = Current.StarID
            MarketData(4) = Current.StarName
            MarketData(5) = Current.BodyID
            MarketData(6) = 0
            MarketData(7) = 0
            MarketData(8) = 0
            MarketData(9) = 0
            MarketData(9) = 0
            MarketData(10) = 0
            MarketData(11) = ""
            MarketData(12) = 0
            MarketData(13) = 0
            MarketData(14) = 0
            MarketData(15) = 0
            MarketData(16) = 0
            MarketData(17) = 0
            MarketData(18) = 0
            MarketData(19) = 0
            MarketData(20) = 0
            MarketData(21) = 0
            MarketData(22) = ""
            MarketData(23) = SettleLat
            MarketData(24) = SettleLon
            MarketData(25) = 0
            MarketData(26) = ""
            MarketData(27) = ""
            MarketData(28) = ""
            MarketData(29) = ""
            MarketData(30) = ""
            MarketData(31) = 0
            MarketData(32) = 0
            MarketData(33) = 0
            MarketData(34) = 0
            MarketData(35) = 0
            MarketData(36) = 0
            MarketData(37) = ""
            MarketData(38) = SettleID
            MarketData(39) = ""
            MarketData(40) = ""

            ' The first Ar_ToReg row with the same name supplies the commodity columns, e.g.
            ' Ar_ToReg column 5 goes to MarketData(9); columns 11 and 12 are stored crosswise into
            ' 15 and 14.
            For i As Integer = 1 To AzToReg
               If Ar_ToReg(i, 2) = Current.MarketName Then
                  MarketData(9) = Ar_ToReg(i, 5)
                  MarketData(6) = Ar_ToReg(i, 6)
                  MarketData(7) = Ar_ToReg(i, 7)
                  MarketData(8) = Ar_ToReg(i, 8)
                  MarketData(12) = Ar_ToReg(i, 9)
                  MarketData(13) = Ar_ToReg(i, 10)
                  MarketData(14) = Ar_ToReg(i, 12)
                  MarketData(15) = Ar_ToReg(i, 11)
                  MarketData(16) = Ar_ToReg(i, 13)
                  MarketData(17) = Ar_ToReg(i, 14)
                  MarketData(18) = Ar_ToReg(i, 15)
                  MarketData(20) = Ar_ToReg(i, 16)
                  ' The first unregistered market with the same star ID and name is deleted from
                  ' the database, blanked in the array so later scans skip it, and the
                  ' unregistered list is reloaded on a thread-pool thread without waiting.
                  For i2 As Long = 1 To AzDBURegMarkets
                     If Ar_DBURegMarkets(i2, 3) = MarketData(3) And Ar_DBURegMarkets(i2, 2) = MarketData(2) Then
                        MarketID_UR = Ar_DBURegMarkets(i2, 1)
                        DB_URegMarkets_DelEntry()
                        Ar_DBURegMarkets(i2, 2) = ""
                        Ar_DBURegMarkets(i2, 3) = 0
                        Call New Action(AddressOf L1_GetURegMarkets).BeginInvoke(Nothing, Nothing)
                        Exit For
                     End If
                  Next i2
                  Exit For

               End If
            Next i

            MarketData_Check()

            ' Array growth: the very first market creates the array with ReDim; an ID above the
            ' current count adds one row via ReDimEx; an ID inside the existing range reuses that
            ' row and marks it for update instead of insert.
            If MarketData(1) = 1 And AzDBRegMarkets = 0 Then
               AzDBRegMarkets += 1
               ReDim Ar_DBRegMarkets(MarketData(1), UBound(MarketData))
            ElseIf MarketData(1) > AzDBRegMarkets Then
               AzDBRegMarkets += 1
               ReDimEx(Ar_DBRegMarkets, MarketData(1), UBound(Ar_DBRegMarkets, 2))
            Else
               _AddManually = True
            End If
            ' Copies every column of MarketData into the row indexed by the market ID, so the
            ' array row number always equals the market ID.
            For i = 1 To UBound(Ar_DBRegMarkets, 2)
               Ar_DBRegMarkets(MarketData(1), i) = MarketData(i)
            Next i
            CountContentInSystem(Current.StarID)
            ' A new row gets a matrix entry and a database insert; a reused ID resets its matrix
            ' data and modifies the existing database row.
            If _AddManually = False Then
               L1_Add_MatrixData()
               DB_RegMarkets_AddEntry()
            Else
               L1_Reset_MatrixData(MarketData(1))
               DB_RegMarkets_ModEntry()
            End If

            ' Trade Station Bubble

            L1_Calc_TradeStation_Bubble()
            ' Bubble, discounts and profits are recalculated only after the new market is in
            ' Ar_DBRegMarkets.
            L1_Calc_TradeStation_Discounts()
            L1_Calc_TradeStation_Profits()

            Debug_Eventlog("Trade station bubble updated")

         End If         ' End if _LocationFound = False

         ' Runs for both a coordinate update and a new market; the same refresh sequence appears
         ' again in the non-planet branch.
         If _LocationNeedsUpdate = True Then

            ' Update summary data
            Create_LocationObjects()

            Debug_Eventlog("Locations updated")

            ' Planet statistics
            If Current.Planetary = True Then
               Current.PlanetMarkets = Count_PlanetMarkets(Current.StarID, Current.BodyName, Current.BodyID)
               Current.PlanetLocations = Count_PlanetLocations(Current.StarID, Current.BodyName, Current.BodyID)
            End If

            ' Navigation panel
            If PanelState.Navigation_Loaded = True Then
               Panel_Navigation.Create_Nav_StarSystemTable()
               Debug_Eventlog("Navigation panel updated")
            End If

            ' Distance Calculations
            Update_Object_Distance()

            ' Summary Panel
            If NewSummaryPanel Then
               Panel_Sum2.UpdateSummaryData()
            Else
               Panel_Summary.UpdateSummaryData()
            End If
         End If   ' End if _LocationNeedsUpdate = True Then


      Else              '  if _LocationOnPlanet = False Then 


         ' Non-planet branch: the name is looked up among stored locations, where latitude and
         ' longitude sit in columns 11 and 12 instead of 23 and 24.
         _LocationID = Query_Get_LocationID(Current.StarName, _Test)

         If _LocationID > 0 Then

            _LocationFound = True

            If Ar_DBStore(_LocationID, 11) <> Math.Round(_Latitude, 4, MidpointRounding.AwayFromZero) Or
                  Ar_DBStore(_LocationID, 12) <> Math.Round(_Longitude, 4, MidpointRounding.AwayFromZero) Then

               _LocationNeedsUpdate = True

               AddData_LocationData(_LocationID)

               LocationData(11) = SettleLat
               LocationData(12) = SettleLon

               DB_Locations_ModEntry()

               Ar_DBStore(_LocationID, 11) = SettleLat
               Ar_DBStore(_LocationID, 12) = SettleLon

            End If

         End If

         If _LocationFound = False Then

            _LocationNeedsUpdate = True

            ' The Saving flag stops a second insert while one is running; leaving here exits the
            ' whole Sub, so the refresh chain and event bar below are skipped as well.
            If Saving Then Exit Sub
            Saving = True

            ' The new location always takes ID AzStore + 1, and column 3 is fixed at 8.
            LocationData(1) = AzStore + 1
            LocationData(2) = AzLogbook
            LocationData(3) = 8
            LocationData(4) = Current.StarID
            LocationData(5) = Current.BodyID
            LocationData(6) = Current.StarName
            LocationData(7) = Current.SystemLocation
            LocationData(8) = _Test
            LocationData(9) = ""
            ' Stores the whole-day part of the OLE Automation date for the current UTC time
            ' shifted forward 1286 years.
            LocationData(10) = Fix(Date.UtcNow.AddYears(1286).ToOADate)
            LocationData(11) = SettleLat
            LocationData(12) = SettleLon
            LocationData(13) = 0
            LocationData(14) = Current.BodyName

            ' Column 15 is set to 1 when RealDistance for the settlement coordinates is below 1,
            ' and to 0 otherwise.
            If RealDistance(SettleLat, SettleLon) < 1 Then
                LocationData(15) = 1
            Else
                LocationData(15) = 0
            End If

            ' The first stored location creates the array; otherwise the new ID equals AzStore +
            ' 1, so the count is raised and ReDimEx extends the array to it.
            If LocationData(1) = 1 And AzStore = 0 Then
               AzStore += 1
               ReDim Ar_DBStore(LocationData(1), UBound(LocationData))
            ElseIf LocationData(1) = AzStore + 1 Then
               AzStore += 1
               ReDimEx(Ar_DBStore, AzStore, UBound(LocationData))
            End If
            For i = 1 To UBound(LocationData)
               Ar_DBStore(LocationData(1), i) = LocationData(i)
            Next i

            L1_Calc_Location_Bubble()
            If LocationData(1) = AzStore Then DB_Locations_AddEntry() Else DB_Locations_ModEntry()

            ' Column 4 of the new row holds the star ID, which selects the Ar_SystemContent row
            ' whose column 7 counter is increased by one.
            Ar_SystemContent(Ar_DBStore(LocationData(1), 4), 7) += 1

            ' The star system table is rebuilt in every case, but the filters are re-applied only
            ' when the panel is visible; the region view also needs a non-zero Region_StarID.
            Panel_Navigation.Create_Nav_StarSystemTable()
            If Panel_Navigation.Visible = True Then
               If Nav_StarSystems = True Then
                  Panel_Navigation.Filter_StarSystems()
                  Panel_Navigation.Show_StarSystems()
               End If
               If Nav_Region = True And Player.Region_StarID <> 0 Then
                  Panel_Navigation.Filter_Region()
                  Panel_Navigation.Show_Region()
               End If
            End If

            Saving = False

         End If

         If _LocationNeedsUpdate = True Then

            ' Update summary data
            Create_LocationObjects()

            Debug_Eventlog("Locations updated")

            ' Planet statistics
            If Current.Planetary = True Then
               Current.PlanetMarkets = Count_PlanetMarkets(Current.StarID, Current.BodyName, Current.BodyID)
               Current.PlanetLocations = Count_PlanetLocations(Current.StarID, Current.BodyName, Current.BodyID)
            End If

            ' Navigation panel
            If PanelState.Navigation_Loaded = True Then
               Panel_Navigation.Create_Nav_StarSystemTable()
               Debug_Eventlog("Navigation panel updated")
            End If

            ' Distance Calculations
            Update_Object_Distance()

            ' Summary Panel
            If NewSummaryPanel Then
               Panel_Sum2.UpdateSummaryData()
            Else
               Panel_Summary.UpdateSummaryData()
            End If
         End If   ' End if _LocationNeedsUpdate = True Then
         
      End If      ' End if _LocationOnPlanet = True
      
      ' The event bar message is shown only when scan reporting is enabled, and it appears for
      ' both planet and non-planet settlements.
      If EveRep.Scan = True Then
         Panel_EventReporter.EventBar(CheckLang("NEW LOCATION") & " " & CL_Scanned, 3, 0, 1000)
      End If

   End Sub

#End Region

#Region "Event_ApproachBody"

   ''' <summary>
   ''' Sets Current to describe a planetary body approach with no market selected, then brings the
   ''' star ID, planet radius, minimap and position check up to date.
   ''' </summary>
   Public Sub Event_ApproachBody()

      ' Entries that CheckNewEvent rejects, and any entry arriving while VELRELIN_start is set,
      ' are ignored completely.
      If CheckNewEvent(Timestamp, False) = False Then Exit Sub
      If VELRELIN_start = True Then Exit Sub

      Dim _StarSystem As String = UCase(JEntry("StarSystem"))
      Dim _SystemAddress As Long = Convert.ToInt64(CStr(JEntry("SystemAddress")))
      Dim _BodyName As String = UCase(JEntry("Body"))
      Dim _BodyID As String = UCase(JEntry("BodyID"))

      Current.Planetary = True

      Current.BodyID = _BodyID
      Current.StarName = _StarSystem
      Current.Locationname = _BodyName
      ' Market and stored-location IDs, market name, gravity and planet class are cleared, because
      ' approaching a body means no settlement is selected yet.
      Current.MarketID = 0
      Current.StoredID = 0
      Current.MarketName = ""
      Current.BodyName = _BodyName
      Current.GForce = 0
      Current.PlanetClass = ""
      Current.SystemAddress = _SystemAddress

      EventProtocol = "Star System Name: " & _StarSystem & vbNewLine
      EventProtocol &= "System ID: " & CStr(_SystemAddress) & vbNewLine
      EventProtocol &= "Body Name: " & _BodyName & vbNewLine
      EventProtocol &= "Body ID: " & _BodyID
      Debug_Eventlog(EventProtocol)

      If Current.BodyName <> _BodyName Then Current.PlanetRadius = 0

      ' Column 2 of Ar_DBStars holds the star name; when it no longer matches the journal's
      ' system, the star ID is looked up again by name and system address.
      If Current.StarName <> Ar_DBStars(Current.StarID, 2) Then
         Current.StarID = Stars_FindID(Current.StarName, Current.SystemAddress)
      End If

      ' The planet radius is read only after Current.BodyName and the star ID have been updated.
      Current.PlanetRadius = Convert.ToDouble(GetPlanetRadius())

      MiniMap_Controller.Start()

      Check_PositionByID()

      Debug_Eventlog("Position Display Mode: " & PositionDisplayMode)
      ' The display mode left by the preceding steps is logged and then cleared, so the next log
      ' does not report a stale value.
      PositionDisplayMode = ""

   End Sub

#End Region

#End Region

End Module
