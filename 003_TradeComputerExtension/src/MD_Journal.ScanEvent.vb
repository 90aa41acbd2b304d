' Processes one Scan journal entry and stores the scanned star or body in the in-memory carto
' tables and the carto database, reading either the live JEntry or, when JournalScan is set, the
' text in JournalScanJSON. Fields shared by stars and bodies are read first: orbit values, a text
' block per ring, atmosphere text and the parent chain. A non-empty StarType then sends the entry
' down the star path, and any other entry takes the body path. In replay mode the record is built
' in CartoStarData or CartoBodyData, passed to the add or modify database call, and the method
' returns. In live mode it also prices new scans, grows Ar_CartoStars or Ar_CartoBodies, feeds
' Panel_Scan and the exploration record, counts down a nav-scan batch and refreshes the
' cartography, camera, navigation and summary panels.
Imports System.Data.SQLite
Imports System.Math
Imports Newtonsoft.Json

Partial Module MD_Journal
    ''' <summary>
    ''' Takes no parameters and works entirely on module-level state (JEntry, Current, Player, the
    ''' Az counters and Ar arrays), so the caller must set JEntry, or set JournalScan and
    ''' JournalScanJSON, before calling.
    ''' </summary>
    Public Sub Event_Scan()
        ' VB's And evaluates both operands, so CheckNewEvent runs even during a replay. The method
        ' continues when the event is new or when a replay is in progress.
        If CheckNewEvent(Timestamp, False) = False And JournalScan = False Then Exit Sub
        ' A body can only be filed under a known system, so nothing is recorded while the current
        ' star name is unset.
        If IsNothing(Current.StarName) = True Then Exit Sub

        If JournalScan = True Then
            ' In replay mode the stored JSON replaces JEntry. Newtonsoft returns a JObject here,
            ' and its indexer gives Nothing for a missing key, which is why optional fields below
            ' go through CStr, TryCDec, CBool or IsNothing.
            JEntry = JsonConvert.DeserializeObject(Of Object)(JournalScanJSON)
        End If

        ' The ID is looked up from the name only when it is still 0 and is then cached in
        ' Current.StarID, so later scans in the same system skip the lookup.
        If Current.StarID = 0 Then
            Current.StarID = Stars_FindID(Current.StarName, 0)
        End If

        ' Every stored row starts with the StarID, so a name that Stars_FindID could not match
        ' (still 0) drops the scan.
        If Current.StarID = 0 Then Exit Sub

        ' Outside a nav-scan batch each scan starts from zero, so the value reported in the event
        ' bar belongs to this body alone. During a batch the running value is kept for the
        ' system-value message shown when the batch ends.
        If Current.NavScan = False Then
            Player.ScanValue = 0
        End If

        Dim templong As Long
        Dim tempdif As System.DateTime
        Dim duplicatevalue As Boolean = False
        ' The current UTC time is shifted forward by 1286 years and converted to an OLE Automation
        ' date. Fix drops the fractional time-of-day part, so every scan on the same shifted day
        ' gets the same whole-number DateKey.
        tempdif = DateTime.UtcNow.AddYears(1286)
        templong = CLng(Fix(tempdif.ToOADate))

        ' These four lists hold only the current event's row numbers and scan types, so
        ' Panel_Scan.Update_Scans sees just this scan.
        StarScans.Clear()
        StarScanType.Clear()
        BodyScans.Clear()
        BodyScanType.Clear()

        ' For a live exploration the latest exploration row (the last index of Ar_Exploration) is
        ' copied into ExploreData. Slots 12, 13, 14 and 18 are updated below and written back by
        ' DB_Exploration_ModEntry near the end.
        If Player.ExplorationActive = True And VELRELIN_start = False And JournalScan = False Then
            Ar_Exploration = Get_ExplorationData(Player.ExplorationName)
            For ed As Integer = 1 To UBound(ExploreData)
                ExploreData(ed) = Ar_Exploration(UBound(Ar_Exploration), ed)
            Next
        End If

        Dim temprecord As Integer = 0
        ' The upper-cased body name is the key for the duplicate checks and for finding an
        ' existing row by name, so it must be compared in upper case everywhere.
        Dim tempstellarbodyname As String = UCase(CStr(JEntry("BodyName")))
        Dim TempBodyID As Integer = CInt(JEntry("BodyID"))
        ' The scan type is kept only for Panel_Scan, paired by position with the row number added
        ' to StarScans or BodyScans.
        Dim tempscantype As String = GetRealScanType(UCase(CStr(JEntry("ScanType"))))
        ' Numeric fields go through TryCDec with 0D as the second argument, so the record is still
        ' written when an optional value such as DistanceFromArrivalLS is not in the entry.
        Dim DistanceFromArrivalLS As Decimal = TryCDec(CStr(JEntry("DistanceFromArrivalLS")), 0D)
        Dim StarType As String = UCase(CStr(JEntry("StarType")))
        Dim Radius As Decimal = TryCDec(CStr(JEntry("Radius")), 0D)
        Dim OrbitalPeriod As Decimal = TryCDec(CStr(JEntry("OrbitalPeriod")), 0D)
        Dim RotationPeriod As Decimal = TryCDec(CStr(JEntry("RotationPeriod")), 0D)
        Dim SurfaceTemperature As Decimal = TryCDec(CStr(JEntry("SurfaceTemperature")), 0D)
        Dim SemiMajorAxis As Decimal = TryCDec(CStr(JEntry("SemiMajorAxis")), 0D)
        Dim Eccentricity As Decimal = TryCDec(CStr(JEntry("Eccentricity")), 0D)
        Dim OrbitalInclination As Decimal = TryCDec(CStr(JEntry("OrbitalInclination")), 0D)
        Dim Periapsis As Decimal = TryCDec(CStr(JEntry("Periapsis")), 0D)
        Dim AxialTilt As Decimal = TryCDec(CStr(JEntry("AxialTilt")), 0D)
        ' Parents is kept as a raw token and decoded below into SubGroup and the nearest star,
        ' planet and ring IDs.
        Dim tempParentsCheck As Object = JEntry("Parents")
        ' CBool(Nothing) is False, so a missing WasDiscovered or WasMapped flag counts as False in
        ' the value calculations.
        Dim tempWasDiscovered As Boolean = CBool(JEntry("WasDiscovered"))
        Dim tempWasMapped As Boolean = CBool(JEntry("WasMapped"))
        Dim tempBodyList As New List(Of String)
        Dim tempBodyIDList As New List(Of Integer)
        Dim SubGroup As String = ""
        Dim StarBodyID As Integer = 0
        Dim PlanetBodyID As Integer = 0
        Dim RingBodyID As Integer = 0
        Dim tempRingList As New List(Of String)
        Dim tempRingClassList As New List(Of String)
        Dim tempMassList As New List(Of Decimal)
        Dim tempRingNameList As New List(Of String)
        Dim tempInnerRad As New List(Of Decimal)
        Dim tempOuterRad As New List(Of Decimal)
        Dim tempRings As Object = JEntry("Rings")
        ' Only the word Resources is stripped, e.g. "PristineResources" becomes "Pristine" before
        ' translation. An absent ReserveLevel leaves no reserve line in the ring text.
        Dim ReserveLevel As String = Replace(CStr(JEntry("ReserveLevel")), "Resources", "")
        Dim tempRingLines As String = ""
        Dim tempRingCount As Integer = 0

        ' Each ring adds a fixed block (name, divider, class, mass, optional reserve level, inner
        ' and outer radius), and the blocks are concatenated into tempRingLines, which is stored
        ' as the RingClass column. tempRingCount takes the number of array entries.
        If IsNothing(tempRings) = False Then
            tempRingCount = tempRings.count
            For c As Integer = 0 To tempRings.count - 1
                ' DoEvents lets the window message loop run between items so the UI stays
                ' responsive during long entries.
                System.Windows.Forms.Application.DoEvents()

                tempRingList.Add(UCase(CStr(tempRings(c)("Name"))))
                ' The prefix eRingClass_ is removed before the name goes through
                ' TranslateNames_EDtoVELRELIN and, when displayed, CheckLang.
                tempRingClassList.Add(TranslateNames_EDtoVELRELIN(Replace(CStr(tempRings(c)("RingClass")), "eRingClass_", "")))
                tempMassList.Add(CDec(tempRings(c)("MassMT")))
                tempInnerRad.Add(CDec(tempRings(c)("InnerRad")))
                tempOuterRad.Add(CDec(tempRings(c)("OuterRad")))

                tempRingLines = tempRingLines & CheckLang("NAME") & ": " & UCase(tempRingList.Item(c)) & Environment.NewLine
                tempRingLines = tempRingLines & "============================" & Environment.NewLine
                tempRingLines = tempRingLines & CL_Class & ": " & CheckLang(tempRingClassList.Item(c)) & Environment.NewLine
                ' MassMT is divided by 1,000,000 and formatted with no decimals, e.g.
                ' 2,500,000,000 is shown as "2,500 MT".
                tempRingLines = tempRingLines & CL_Mass & ": " & Format(tempMassList.Item(c) / 1000000, "#,##0") & " MT" & Environment.NewLine
                ' ReserveLevel comes from the body, not the ring, so the same line repeats in
                ' every ring block.
                If ReserveLevel <> "" Then
                    tempRingLines = tempRingLines & CL_ReserveLevel & ": " & CheckLang(TranslateNames_EDtoVELRELIN(ReserveLevel)) & Environment.NewLine
                End If
                ' The radii are divided by 1,000, e.g. 64,000,000 is shown as "64,000 KM".
                tempRingLines = tempRingLines & CL_InnerRadius & ": " & Format(tempInnerRad.Item(c) / 1000, "#,##0") & " KM" & Environment.NewLine
                tempRingLines = tempRingLines & CL_OuterRadius & ": " & Format(tempOuterRad.Item(c) / 1000, "#,##0") & " KM" & Environment.NewLine
            Next
        End If

        Dim tempAtmosphereList As New List(Of String)
        Dim tempAtmospherePercentList As New List(Of Double)
        ' The one-line atmosphere description is stored as its own column, while the composition
        ' loop below builds the separate multi-line AtmosphereComposition text.
        Dim tempAtmosphere As String = UCase(CStr(JEntry("Atmosphere")))
        Dim tempAtmosphereComposition As Object = JEntry("AtmosphereComposition")
        Dim tempAtmosphereLines As String = ""
        Dim Composition_Found As Boolean
        ' Component names are matched in upper case against column 2 of Ar_LANG_Atmosphere and
        ' shown with the label for VELRELIN_LanguageID. Names not in the table fall back to the journal
        ' name. A label is written only once, so a repeated component adds only its percent line,
        ' e.g. "LABEL: 60%" followed by "40%".
        If IsNothing(tempAtmosphereComposition) = False Then
            For c As Integer = 0 To tempAtmosphereComposition.count - 1
                System.Windows.Forms.Application.DoEvents()
                Composition_Found = False

                tempAtmosphereList.Add(UCase(CStr(tempAtmosphereComposition(c)("Name"))))
                ' Percent goes through TryCDec and then Double, so a missing value prints as "0%".
                ' The Double's default string form is used, e.g. 72.5 gives "72.5%".
                tempAtmospherePercentList.Add(CDbl(TryCDec(CStr(tempAtmosphereComposition(c)("Percent")), 0D)))

                For s As Integer = 1 To AzAtmosphere
                    If tempAtmosphereList.Item(c) = UCase(Ar_LANG_Atmosphere(s, 2)) Then
                        If tempAtmosphereLines.Contains(Ar_LANG_Atmosphere(s, 2 + VELRELIN_LanguageID) & ": ") = False Then
                            tempAtmosphereLines += Ar_LANG_Atmosphere(s, 2 + VELRELIN_LanguageID) & ": "
                        End If
                        Composition_Found = True
                        Exit For
                    End If
                Next

                If Composition_Found = False Then
                    If tempAtmosphereLines.Contains(tempAtmosphereList.Item(c) & ": ") = False Then
                        tempAtmosphereLines &= tempAtmosphereList.Item(c) & ": "
                    End If
                End If
                ' The percent line is added for every component, including one whose label was not
                ' repeated.
                tempAtmosphereLines &= CStr(tempAtmospherePercentList(c)) & "%" & Environment.NewLine
            Next
        End If

        ' The list stays Nothing when Parents is absent. It only holds each entry's cleaned
        ' "Kind:ID" text while the loop runs.
        Dim TempBodySignalsList As List(Of String)

        ' Each Parents entry is a one-key object such as {"Planet": 3}. Its text form loses
        ' quotes, spaces and braces and is trimmed to "Planet:3", then split on ':' into a kind
        ' and an integer ID.
        If IsNothing(tempParentsCheck) = False Then
            TempBodySignalsList = New List(Of String)
            For t As Integer = 0 To tempParentsCheck.Count - 1
                TempBodySignalsList.Add(Replace(Replace(Replace(Replace(tempParentsCheck(t).ToString, Chr(34), ""), " ", ""), "{", ""), "}", "").Trim)
                Dim tBodySignalsList() As String = TempBodySignalsList(t).Split(":"c)
                tempBodyList.Add(Replace(Replace(tBodySignalsList(0).Trim, " ", ""), "{", ""))
                tempBodyIDList.Add(CInt(Replace(Replace(tBodySignalsList(1).Trim, " ", ""), "}", "")))
                ' SubGroup lists every parent ID in entry order, separated by commas. For example,
                ' Parents [{Planet:3},{Star:1},{Null:0}] gives "3,1,0".
                If SubGroup = "" Then
                    SubGroup &= tempBodyIDList.Item(t)
                Else
                    SubGroup &= "," & tempBodyIDList.Item(t)
                End If

                ' Only the first Star, Planet and Ring entries in the list are kept. With the
                ' example above StarBodyID becomes 1, PlanetBodyID 3 and RingBodyID stays 0.
                If tempBodyList.Item(t) = "Star" And StarBodyID = 0 Then
                    StarBodyID = tempBodyIDList.Item(t)
                End If

                If tempBodyList.Item(t) = "Planet" And PlanetBodyID = 0 Then
                    PlanetBodyID = tempBodyIDList.Item(t)
                End If

                If tempBodyList.Item(t) = "Ring" And RingBodyID = 0 Then
                    RingBodyID = tempBodyIDList.Item(t)
                End If
            Next t
        End If

        ' A non-empty StarType makes the entry a star. A missing StarType compares equal to ""
        ' under VB string rules, so planets and belt clusters take the body branch.
        If StarType <> "" Then
            ' In replay mode duplicatevalue stays False, because duplicates are handled inside the
            ' replay block itself.
            If FindDuplicate_CartoStars(Current.StarID, tempstellarbodyname) = True And JournalScan = False Then duplicatevalue = True

            Dim StellarMass As Double = CDbl(TryCDec(CStr(JEntry("StellarMass")), 0D))
            Dim AbsoluteMagnitude As Double = CDbl(TryCDec(CStr(JEntry("AbsoluteMagnitude")), 0D))
            Dim Age_MY As Double = CDbl(TryCDec(CStr(JEntry("Age_MY")), 0D))
            Dim Luminosity As String = CStr(JEntry("Luminosity"))

            ' CInt(Nothing) is 0, so an entry without Subclass stores 0.
            Dim Subclass As Integer = CInt(JEntry("Subclass"))

            ' Replay path: the record is staged in CartoStarData for the database calls only, and
            ' the in-memory arrays, scan value and UI are left alone.
            If JournalScan = True Then
                ' CartoStarData slots 1 to 24 hold database columns 0 to 23, the same layout that
                ' Ar_CartoStars rows use below.
                CartoStarData(1) = Current.StarID                                                                               'Carto DB Value: StarID Column: 0
                CartoStarData(2) = tempstellarbodyname                                                                          'Carto DB Value: BodyName Column: 1
                CartoStarData(3) = DistanceFromArrivalLS                                                                        'Carto DB Value: DistanceLS Column: 2
                CartoStarData(4) = StarType                                                                                     'Carto DB Value: StarType Column: 3
                CartoStarData(5) = StellarMass                                                                                  'Carto DB Value: StellarMass Column: 4
                CartoStarData(6) = Radius                                                                                       'Carto DB Value: Radius Column: 5
                CartoStarData(7) = AbsoluteMagnitude                                                                            'Carto DB Value: AbsoluteMagnitude Column: 6
                CartoStarData(8) = OrbitalPeriod                                                                                'Carto DB Value: OrbitalPeriod Column: 7
                CartoStarData(9) = RotationPeriod                                                                               'Carto DB Value: Rotation Column: 8
                CartoStarData(10) = tempRingCount                                                                               'Carto DB Value: RingCount Column: 9
                CartoStarData(11) = 0                                                                                           'Carto DB Value: BodyCount Column: 10
                ' BodyCount is the number of rows in Ar_CartoBodies whose StarID matches, e.g.
                ' three bodies already filed for this system give 3.
                For c As Long = 1 To AzCartoBodies
                    If Ar_CartoBodies(c, 1) = Current.StarID Then
                        CartoStarData(11) += 1
                    End If
                Next
                CartoStarData(12) = tempRingLines                                                                               'Carto DB Value: RingClass Column: 11
                CartoStarData(13) = templong                                                                                    'Carto DB Value: DateKey Column: 12
                CartoStarData(14) = Age_MY                                                                                      'Carto DB Value: Age_MY Column: 13
                CartoStarData(15) = SurfaceTemperature                                                                          'Carto DB Value: SurfaceTemp Column: 14
                CartoStarData(16) = TempBodyID                                                                                  'Carto DB Value: BodyID Column: 15
                CartoStarData(17) = SubGroup                                                                                    'Carto DB Value: SubGroup Column: 16
                CartoStarData(18) = Luminosity                                                                                  'Carto DB Value: Luminosity Column: 17
                CartoStarData(19) = SemiMajorAxis                                                                               'Carto DB Value: SemiMajorAxis Column: 18
                CartoStarData(20) = Eccentricity                                                                                'Carto DB Value: Eccentricity Column: 19
                CartoStarData(21) = OrbitalInclination                                                                          'Carto DB Value: OrbitalInclination Column: 20
                CartoStarData(22) = Periapsis                                                                                   'Carto DB Value: Periapsis Column: 21
                CartoStarData(23) = AxialTilt                                                                                   'Carto DB Value: AxialTilt Column: 22
                CartoStarData(24) = Subclass                                                                                    'Carto DB Value: Subclass Column: 23

                ' StarNameOld is set to the scanned name before either database call runs.
                StarNameOld = tempstellarbodyname

                ' An existing row with this StarID and name is modified, and otherwise a new one
                ' is added, so replaying the same entry twice does not duplicate it.
                If FindDuplicate_CartoStars(Current.StarID, tempstellarbodyname) = True Then
                    VELRELIN_Launcher_UI.JournalScanList.Items.Add("STAR UPDATED: " & tempstellarbodyname)
                    Call DB_CartoStars_ModEntry()
                    ' Returning here skips the nav-scan countdown, exploration write-back and
                    ' panel refreshes, which apply only to live scans.
                    Exit Sub
                Else
                    VELRELIN_Launcher_UI.JournalScanList.Items.Add("STAR ADDED: " & tempstellarbodyname)
                End If

                Call DB_CartoStars_AddEntry()
                Exit Sub
            Else
                ' Only a first-time live scan outside nav and auto scans is priced, so repeated or
                ' automated scans do not inflate the credit value.
                If Current.NavScan = False And duplicatevalue = False And Current.AutoScan = False Then
                    For ts As Long = 1 To AzStarTypes
                        System.Windows.Forms.Application.DoEvents()

                        ' The star type is matched against column 2 of Ar_DBStarTypes, and that
                        ' row index is passed to GetStarValue. A type not in the table adds no
                        ' value.
                        If UCase(StarType) = Ar_DBStarTypes(ts, 2) Then
                            Dim tempscanvalue As Decimal = GetStarValue(CInt(ts), StellarMass, tempWasDiscovered)
                            Player.ScanValue += tempscanvalue
                            If Player.ExplorationActive Then
                                ExploreData(12) += tempscanvalue
                            End If
                            Exit For
                        End If
                    Next ts
                End If

                ' A new star gets the next row index (AzCartoStars after the increment). Rows are
                ' allocated in large blocks so most scans need no resize.
                If duplicatevalue = False Then
                    AzCartoStars = AzCartoStars + 1
                    If AzCartoStars = 1 Then
                        ' The first star allocates 1,001 usable rows (indices up to 1001) with 24
                        ' columns after index 0.
                        ReDim Ar_CartoStars(CInt(AzCartoStars + 1000), 24)
                    Else
                        ' During a nav-scan batch the UI is refreshed first, and capacity is
                        ' reserved for the whole remaining batch at once.
                        If Current.NavScan = True Then
                            If Panel_Scan.Visible = True And VELRELIN_start = False Then
                                Panel_Scan.WaitForCalc.Visible = True
                            End If
                            System.Windows.Forms.Application.DoEvents()
                            ChkEliteProcess()
                            ED_Activate()
                            ' For example, with AzCartoStars 500 and NavScanCount 20 the array
                            ' must reach index 519. If it is smaller it is grown through ReDimEx
                            ' to 1,519 rows, keeping the column count.
                            If UBound(Ar_CartoStars) < (AzCartoStars + Current.NavScanCount - 1) Then
                                ReDimEx(Ar_CartoStars, CInt(AzCartoStars + Current.NavScanCount + 999), UBound(Ar_CartoStars, 2))
                            End If
                        Else
                            ' For a single scan the array grows by 1,000 rows past the new count
                            ' once the count passes the last index.
                            If UBound(Ar_CartoStars) < AzCartoStars Then
                                ReDimEx(Ar_CartoStars, CInt(AzCartoStars + 1000), UBound(Ar_CartoStars, 2))
                            End If
                        End If
                    End If
                    temprecord = CInt(AzCartoStars)
                Else
                    ' A duplicate reuses the first existing row whose body name (column 2)
                    ' matches, so its values are overwritten in place.
                    For td As Long = 1 To AzCartoStars
                        If Ar_CartoStars(td, 2) = tempstellarbodyname Then
                            temprecord = CInt(td)
                            StarNameOld = tempstellarbodyname
                            Exit For
                        End If
                    Next td
                End If

                ' The row is filled in the same column order as CartoStarData, one slot above each
                ' database column.
                Ar_CartoStars(temprecord, 1) = Current.StarID                                                                           'Carto DB Value: StarID Column: 0
                Ar_CartoStars(temprecord, 2) = tempstellarbodyname                                                                      'Carto DB Value: BodyName Column: 1
                Ar_CartoStars(temprecord, 3) = DistanceFromArrivalLS                                                                    'Carto DB Value: DistanceLS Column: 2
                Ar_CartoStars(temprecord, 4) = StarType                                                                                 'Carto DB Value: StarType Column: 3
                Ar_CartoStars(temprecord, 5) = StellarMass                                                                              'Carto DB Value: StellarMass Column: 4
                Ar_CartoStars(temprecord, 6) = Radius                                                                                   'Carto DB Value: Radius Column: 5
                Ar_CartoStars(temprecord, 7) = AbsoluteMagnitude                                                                        'Carto DB Value: AbsoluteMagnitude Column: 6
                Ar_CartoStars(temprecord, 8) = OrbitalPeriod                                                                            'Carto DB Value: OrbitalPeriod Column: 7
                Ar_CartoStars(temprecord, 9) = RotationPeriod                                                                           'Carto DB Value: Rotation Column: 8
                Ar_CartoStars(temprecord, 10) = tempRingCount                                                                           'Carto DB Value: RingCount Column: 9
                Ar_CartoStars(temprecord, 11) = 0                                                                                       'Carto DB Value: BodyCount Column: 10
                ' BodyCount is recounted on every scan, so a star scanned again after its bodies
                ' were filed gets the current number.
                For c As Long = 1 To AzCartoBodies
                    If Ar_CartoBodies(c, 1) = Current.StarID Then
                        Ar_CartoStars(temprecord, 11) += 1
                    End If
                Next
                Ar_CartoStars(temprecord, 12) = tempRingLines                                                                           'Carto DB Value: RingClass Column: 11
                Ar_CartoStars(temprecord, 13) = templong                                                                                'Carto DB Value: DateKey Column: 12
                Ar_CartoStars(temprecord, 14) = Age_MY                                                                                  'Carto DB Value: Age_MY Column: 13
                Ar_CartoStars(temprecord, 15) = SurfaceTemperature                                                                      'Carto DB Value: SurfaceTemp Column: 14
                Ar_CartoStars(temprecord, 16) = TempBodyID                                                                              'Carto DB Value: BodyID Column: 15
                Ar_CartoStars(temprecord, 17) = SubGroup                                                                                'Carto DB Value: SubGroup Column: 16
                Ar_CartoStars(temprecord, 18) = Luminosity                                                                              'Carto DB Value: Luminosity Column: 17
                Ar_CartoStars(temprecord, 19) = SemiMajorAxis                                                                           'Carto DB Value: SemiMajorAxis Column: 18
                Ar_CartoStars(temprecord, 20) = Eccentricity                                                                            'Carto DB Value: Eccentricity Column: 19
                Ar_CartoStars(temprecord, 21) = OrbitalInclination                                                                      'Carto DB Value: OrbitalInclination Column: 20
                Ar_CartoStars(temprecord, 22) = Periapsis                                                                               'Carto DB Value: Periapsis Column: 21
                Ar_CartoStars(temprecord, 23) = AxialTilt                                                                               'Carto DB Value: AxialTilt Column: 22
                Ar_CartoStars(temprecord, 24) = Subclass                                                                                'Carto DB Value: Subclass Column: 23
                ' CameraObject records the last scanned object for the camera panel.
                ' AddData_CartoStarData receives the row number just filled.
                CameraObject = tempstellarbodyname
                Call AddData_CartoStarData(temprecord)

                ' The database call mirrors the array decision: a modify call for a reused row, an
                ' add call for a new one.
                If duplicatevalue = True Then
                    Call DB_CartoStars_ModEntry()
                Else
                    Call DB_CartoStars_AddEntry()
                End If

                ' Only first-time scans outside startup reach Panel_Scan, paired with the scan
                ' type at the same list position.
                If duplicatevalue = False And VELRELIN_start = False Then
                    StarScans.Add(temprecord)
                    StarScanType.Add(tempscantype)
                End If

                ' ExploreData(13) collects the Ar_CartoStars row numbers found during the
                ' exploration, e.g. "12" and then "12,15".
                If Player.ExplorationActive = True And duplicatevalue = False Then
                    If ExploreData(13) = "" Then
                        ExploreData(13) = temprecord.ToString
                    Else
                        ExploreData(13) &= "," & temprecord.ToString
                    End If
                End If

                ' Panel_Scan opens on its own only when Auto_ScanProtocol is set. An open panel is
                ' refreshed either way, and focus is then passed back through ChkEliteProcess and
                ' ED_Activate.
                If duplicatevalue = False And VELRELIN_start = False Then
                    If StarScans.Count > 0 Then
                        If Panel_Scan.Visible = False And Auto_ScanProtocol = True Then
                            Panel_Scan.Show()
                        End If
                        Panel_Scan.Update_Scans()
                        ChkEliteProcess()
                        ED_Activate()
                    End If
                End If

                ' The event bar shows the value of this star alone, because ScanValue was reset at
                ' the start of a non-nav scan.
                If duplicatevalue = False Then
                    If Current.NavScan = False And EveRep.Scan = True And Current.AutoScan = False Then
                        Panel_EventReporter.EventBar(CheckLang("STAR SCANNED") & " - " & CL_Value & ": " & Format(Player.ScanValue, "#,##0") & " CR.", 2, 0, 1000)
                    End If
                End If
            End If
        Else
            ' Body duplicates are checked by StarID and name in live mode only, as on the star
            ' side.
            If FindDuplicate_CartoBodies(Current.StarID, tempstellarbodyname) = True And JournalScan = False Then duplicatevalue = True

            ' CBool and CInt of missing keys give False and 0, and missing text fields upper-case
            ' to an empty value, so bodies without these fields are still stored.
            Dim TidalLock As Boolean = CBool(JEntry("TidalLock"))
            Dim TerraformState As String = UCase(CStr(JEntry("TerraformState")))
            Dim PlanetClass As String = UCase(CStr(JEntry("PlanetClass")))
            Dim Volcanism As String = UCase(CStr(JEntry("Volcanism")))
            Dim MassEM As Double = CDbl(TryCDec(CStr(JEntry("MassEM")), 0D))
            Dim Gravity As Double = CDbl(TryCDec(CStr(JEntry("SurfaceGravity")), 0D))
            Dim SurfacePressure As Double = CDbl(TryCDec(CStr(JEntry("SurfacePressure")), 0D))
            ' The Landable flag is held in WasLanded and stored in the Landable column.
            Dim WasLanded As Boolean = CBool(JEntry("Landable"))
            Dim tempComposition As Object = JEntry("Materials")
            Dim tempCompositionLines As String = ""
            Dim tempPlanetclass_LANG As String = ""
            ' Materials can take two shapes. The Try block reads it as an array of Name/Percent
            ' objects, and the Catch block reads it as an object of name-to-value properties.
            If IsNothing(tempComposition) = False Then
                Try
                    For c As Integer = 0 To tempComposition.Count - 1
                        System.Windows.Forms.Application.DoEvents()
                        Dim tempComposition_Name As String = UCase(CStr(tempComposition(c)("Name")))
                        Dim tempComposition_Percent As Double = CDbl(TryCDec(CStr(tempComposition(c)("Percent")), 0D))

                        ' Language 0 keeps the upper-case journal name. Other languages take
                        ' column 2 + VELRELIN_LanguageID of Ar_LANG_Elements.
                        If VELRELIN_LanguageID <> 0 Then
                            For s As Integer = 1 To AzElements
                                System.Windows.Forms.Application.DoEvents()
                                If tempComposition_Name = Ar_LANG_Elements(s, 2) Then
                                    tempComposition_Name = CStr(Ar_LANG_Elements(s, 2 + VELRELIN_LanguageID))
                                    Exit For
                                End If
                            Next
                        End If

                        ' Percent is rounded to three decimals, e.g. 18.74561 gives "IRON:
                        ' 18.746%". An identical line already in the text is not added again.
                        If tempCompositionLines.Contains(tempComposition_Name & ": " & CStr(Math.Round(tempComposition_Percent, 3)) & "%" & vbNewLine) = False Then
                            tempCompositionLines &= tempComposition_Name & ": " & CStr(Math.Round(tempComposition_Percent, 3)) & "%" & vbNewLine
                        End If
                    Next
                Catch ex As Exception
                    ' A failure partway through the array form would leave partial text, so the
                    ' text is cleared before the property form rebuilds it from scratch.
                    tempCompositionLines = ""
                    Dim CompositionCount As Integer
                    For Each tp As Object In tempComposition
                        ' In the property form each property's name is the material and its value
                        ' the percent.
                        Dim tempComposition_Name As String = UCase(CStr(tp.Name))
                        Dim tempComposition_Percent As Double = CDbl(TryCDec(tp.Value, 0D))
                        If VELRELIN_LanguageID <> 0 Then
                            For s As Integer = 1 To AzElements
                                System.Windows.Forms.Application.DoEvents()
                                If tempComposition_Name = Ar_LANG_Elements(s, 2) Then
                                    tempComposition_Name = CStr(Ar_LANG_Elements(s, 2 + VELRELIN_LanguageID))
                                    Exit For
                                End If
                            Next
                        End If

                        If tempCompositionLines.Contains(tempComposition_Name & ": " & CStr(Math.Round(tempComposition_Percent, 3)) & "%" & vbNewLine) = False Then
                            tempCompositionLines &= tempComposition_Name & ": " & CStr(Math.Round(tempComposition_Percent, 3)) & "%" & vbNewLine
                        End If
                        CompositionCount += 1
                    Next
                End Try
            End If

            ' Replay path for bodies: the record is staged in CartoBodyData only, and the method
            ' returns after the database call.
            If JournalScan = True Then
                ' CartoBodyData slots 1 to 33 hold database columns 0 to 32, the same layout that
                ' Ar_CartoBodies rows use below.
                CartoBodyData(1) = Current.StarID                                                               'Carto DB Value: StarID Column: 0
                CartoBodyData(2) = Current.StarName                                                             'Carto DB Value: StarName Column: 1
                CartoBodyData(3) = tempstellarbodyname                                                          'Carto DB Value: BodyName Column: 2
                CartoBodyData(4) = DistanceFromArrivalLS                                                        'Carto DB Value: DistanceLS Column: 3
                CartoBodyData(5) = TidalLock                                                                    'Carto DB Value: TidalLock Column: 4
                CartoBodyData(6) = TerraformState                                                               'Carto DB Value: TerraformState Column: 5
                CartoBodyData(7) = PlanetClass                                                                  'Carto DB Value: PlanetClass Column: 6
                CartoBodyData(8) = tempAtmosphere                                                               'Carto DB Value: Atmosphere Column: 7
                CartoBodyData(9) = Volcanism                                                                    'Carto DB Value: Volcanism Column: 8
                CartoBodyData(10) = SurfaceTemperature                                                          'Carto DB Value: SurfaceTemp Column: 9
                CartoBodyData(11) = MassEM                                                                      'Carto DB Value: Mass_SM Column: 10
                CartoBodyData(12) = Radius                                                                      'Carto DB Value: Radius Column: 11
                CartoBodyData(13) = Gravity                                                                     'Carto DB Value: Gravity Column: 12
                CartoBodyData(14) = SurfacePressure                                                             'Carto DB Value: SurfacePressure Column: 13
                CartoBodyData(15) = WasLanded                                                                   'Carto DB Value: Landable Column: 14
                CartoBodyData(16) = OrbitalPeriod                                                               'Carto DB Value: OrbitalPeriod Column: 15
                CartoBodyData(17) = RotationPeriod                                                              'Carto DB Value: RotationTime Column: 16
                CartoBodyData(18) = tempRingCount                                                               'Carto DB Value: RingCount Column: 17
                CartoBodyData(19) = tempCompositionLines                                                        'Carto DB Value: Composition Column: 18
                CartoBodyData(20) = tempRingLines                                                               'Carto DB Value: RingClass Column: 19
                CartoBodyData(21) = templong                                                                    'Carto DB Value: DateKey Column: 20
                CartoBodyData(22) = tempAtmosphereLines                                                         'Carto DB Value: AtmosphereComposition Column: 21
                CartoBodyData(23) = TempBodyID                                                                  'Carto DB Value: BodyID Column: 22
                CartoBodyData(24) = SubGroup                                                                    'Carto DB Value: SubGroup Column: 23
                CartoBodyData(25) = StarBodyID                                                                  'Carto DB Value: StarBodyID Column: 24
                CartoBodyData(26) = PlanetBodyID                                                                'Carto DB Value: PlanetBodyID Column: 25
                CartoBodyData(27) = RingBodyID                                                                  'Carto DB Value: RingBodyID Column: 26
                CartoBodyData(28) = SemiMajorAxis                                                               'Carto DB Value: SemiMajorAxis Column: 27
                CartoBodyData(29) = Eccentricity                                                                'Carto DB Value: Eccentricity Column: 28
                CartoBodyData(30) = OrbitalInclination                                                          'Carto DB Value: OrbitalInclination Column: 29
                CartoBodyData(31) = Periapsis                                                                   'Carto DB Value: Periapsis Column:30
                CartoBodyData(32) = AxialTilt                                                                   'Carto DB Value: AxialTilt Column:31
                ' Slot 33 (column 32) is left empty in replay. The live path fills the same column
                ' from FSSSignals.
                CartoBodyData(33) = ""                                                                          'Carto DB Value: TrackTile3 Column" 32

                ' The system name is read from Ar_DBStars using Current.StarID directly as the row
                ' index, and the body name is kept alongside it before the database call.
                StarNameOld = CStr(Ar_DBStars(Current.StarID, 2))
                BodyNameOld = tempstellarbodyname

                ' An existing body is modified and a new one added, then the method returns before
                ' any live-only work.
                If FindDuplicate_CartoBodies(Current.StarID, tempstellarbodyname) = True Then
                    VELRELIN_Launcher_UI.JournalScanList.Items.Add("PLANET UPDATED: " & tempstellarbodyname)
                    Call DB_CartoBodies_ModEntry()
                    Exit Sub
                Else
                    VELRELIN_Launcher_UI.JournalScanList.Items.Add("PLANET ADDED: " & tempstellarbodyname)
                End If

                Call DB_CartoBodies_AddEntry()
                Exit Sub
            Else
                ' Pricing follows the star rule: first-time live scans only, looked up by matching
                ' PlanetClass against column 2 of Ar_LANG_PlanetClass and passing that row index
                ' to GetPlanetValue.
                If Current.NavScan = False And duplicatevalue = False And Current.AutoScan = False Then
                    For tp As Integer = 1 To AzPlanetClass
                        System.Windows.Forms.Application.DoEvents()
                        If PlanetClass = UCase(Ar_LANG_PlanetClass(tp, 2)) Then
                            Dim intWasMapped As Boolean = False
                            ' The third GetPlanetValue argument is True whenever TerraformState is
                            ' non-empty, separate from the journal's WasMapped flag passed last.
                            If TerraformState <> "" Then
                                intWasMapped = True
                            End If

                            Dim tempscanvalue As Decimal = GetPlanetValue(tp, MassEM, intWasMapped, tempWasDiscovered, tempWasMapped)
                            Player.ScanValue += tempscanvalue
                            If Player.ExplorationActive Then
                                ExploreData(12) += tempscanvalue
                            End If
                            Exit For

                        End If
                    Next tp
                End If

                ' Body rows follow the star allocation scheme, with blocks of 10,000 rows instead
                ' of 1,000.
                If duplicatevalue = False Then
                    AzCartoBodies = AzCartoBodies + 1
                    If AzCartoBodies = 1 Then
                        ' The column count comes from UBound(CartoBodyData), so the staging array
                        ' and the table rows share one width (33).
                        ReDim Ar_CartoBodies(CInt(AzCartoBodies + 10000), UBound(CartoBodyData))
                    Else
                        If Current.NavScan = True Then
                            If Panel_Scan.Visible = True And VELRELIN_start = False Then
                                Panel_Scan.WaitForCalc.Visible = True
                            End If
                            System.Windows.Forms.Application.DoEvents()
                            ChkEliteProcess()
                            ED_Activate()
                            ' For example, with AzCartoBodies 2,000 and NavScanCount 40 the array
                            ' must reach index 2,039, and otherwise grows to 12,039 rows.
                            If UBound(Ar_CartoBodies) < (AzCartoBodies + Current.NavScanCount - 1) Then
                                ReDimEx(Ar_CartoBodies, CInt(AzCartoBodies + Current.NavScanCount + 9999), UBound(Ar_CartoBodies, 2))
                            End If
                        Else
                            If UBound(Ar_CartoBodies) < AzCartoBodies Then
                                ReDimEx(Ar_CartoBodies, CInt(AzCartoBodies + 10000), UBound(Ar_CartoBodies, 2))
                            End If
                        End If
                    End If
                    temprecord = CInt(AzCartoBodies)
                Else
                    ' A duplicate body reuses the first row whose body name (column 3) matches.
                    For td As Long = 1 To AzCartoBodies
                        If Ar_CartoBodies(td, 3) = tempstellarbodyname Then
                            temprecord = CInt(td)
                            BodyNameOld = tempstellarbodyname
                            Exit For
                        End If
                    Next td
                End If

                ' Row columns match the CartoBodyData slots, including the parent-chain values
                ' derived from Parents.
                Ar_CartoBodies(temprecord, 1) = Current.StarID                                                          'Carto DB Value: StarID Column: 0
                Ar_CartoBodies(temprecord, 2) = Current.StarName                                                        'Carto DB Value: StarName Column: 1
                Ar_CartoBodies(temprecord, 3) = tempstellarbodyname                                                     'Carto DB Value: BodyName Column: 2
                Ar_CartoBodies(temprecord, 4) = DistanceFromArrivalLS                                                   'Carto DB Value: DistanceLS Column: 3
                Ar_CartoBodies(temprecord, 5) = TidalLock                                                               'Carto DB Value: TidalLock Column: 4
                Ar_CartoBodies(temprecord, 6) = TerraformState                                                          'Carto DB Value: TerraformState Column: 5
                Ar_CartoBodies(temprecord, 7) = PlanetClass                                                             'Carto DB Value: PlanetClass Column: 6
                Ar_CartoBodies(temprecord, 8) = tempAtmosphere                                                          'Carto DB Value: Atmosphere Column: 7
                Ar_CartoBodies(temprecord, 9) = Volcanism                                                               'Carto DB Value: Volcanism Column: 8
                Ar_CartoBodies(temprecord, 10) = SurfaceTemperature                                                     'Carto DB Value: SurfaceTemp Column: 9
                Ar_CartoBodies(temprecord, 11) = MassEM                                                                 'Carto DB Value: Mass_SM Column: 10
                Ar_CartoBodies(temprecord, 12) = Radius                                                                 'Carto DB Value: Radius Column: 11
                Ar_CartoBodies(temprecord, 13) = Gravity                                                                'Carto DB Value: Gravity Column: 12
                Ar_CartoBodies(temprecord, 14) = SurfacePressure                                                        'Carto DB Value: SurfacePressure Column: 13
                Ar_CartoBodies(temprecord, 15) = WasLanded                                                              'Carto DB Value: Landable Column: 14
                Ar_CartoBodies(temprecord, 16) = OrbitalPeriod                                                          'Carto DB Value: OrbitalPeriod Column: 15
                Ar_CartoBodies(temprecord, 17) = RotationPeriod                                                         'Carto DB Value: RotationTime Column: 16
                Ar_CartoBodies(temprecord, 18) = tempRingCount                                                          'Carto DB Value: RingCount Column: 17
                Ar_CartoBodies(temprecord, 19) = tempCompositionLines                                                   'Carto DB Value: Composition Column: 18
                Ar_CartoBodies(temprecord, 20) = tempRingLines                                                          'Carto DB Value: RingClass Column: 19
                Ar_CartoBodies(temprecord, 21) = templong                                                               'Carto DB Value: DateKey Column: 20
                Ar_CartoBodies(temprecord, 22) = tempAtmosphereLines                                                    'Carto DB Value: AtmosphereComposition Column: 21
                Ar_CartoBodies(temprecord, 23) = TempBodyID                                                             'Carto DB Value: BodyID Column: 22
                Ar_CartoBodies(temprecord, 24) = SubGroup                                                               'Carto DB Value: SubGroup Column: 23
                Ar_CartoBodies(temprecord, 25) = StarBodyID                                                             'Carto DB Value: StarBodyID Column: 24
                Ar_CartoBodies(temprecord, 26) = PlanetBodyID                                                           'Carto DB Value: PlanetBodyID Column: 25
                Ar_CartoBodies(temprecord, 27) = RingBodyID                                                             'Carto DB Value: RingBodyID Column: 26
                Ar_CartoBodies(temprecord, 28) = SemiMajorAxis                                                          'Carto DB Value: SemiMajorAxis Column: 27
                Ar_CartoBodies(temprecord, 29) = Eccentricity                                                           'Carto DB Value: Eccentricity Column: 28
                Ar_CartoBodies(temprecord, 30) = OrbitalInclination                                                     'Carto DB Value: OrbitalInclination Column: 29
                Ar_CartoBodies(temprecord, 31) = Periapsis                                                              'Carto DB Value: Periapsis Column:30
                Ar_CartoBodies(temprecord, 32) = AxialTilt                                                              'Carto DB Value: AxialTilt Column:31
                Ar_CartoBodies(temprecord, 33) = ""                                                                     'Carto DB Value: TrackTile3 Column" 32
                CameraObject = tempstellarbodyname

                ' The display class is read from Ar_PlanetClass at the same row index where
                ' Ar_LANG_PlanetClass matches, and stays empty when no class matches.
                For c As Integer = 1 To AzPlanetClass
                    If UCase(Ar_LANG_PlanetClass(c, 2)) = PlanetClass Then
                        tempPlanetclass_LANG = CStr(Ar_PlanetClass(c, 2))
                        Exit For
                    End If
                Next
                ' A pending FSS signal entry for this body receives the display class, and its
                ' signals text replaces the empty column 33. Belt clusters are never matched.
                For s As Integer = 0 To FSSSignals.Count - 1
                    If FSSSignals(s).BodyName = tempstellarbodyname And tempstellarbodyname.Contains("BELT CLUSTER") = False Then
                        FSSSignals(s).BodyClass = tempPlanetclass_LANG
                        Ar_CartoBodies(temprecord, 33) = FSSSignals(s).Signals
                        Exit For
                    End If
                Next


                ' AddData_CartoBodyData runs after column 33 is set, so the signals are present in
                ' the row it receives.
                Call AddData_CartoBodyData(temprecord)

                If duplicatevalue = True Then
                    Call DB_CartoBodies_ModEntry()
                Else
                    Call DB_CartoBodies_AddEntry()
                End If

                ' As with stars, only first-time scans outside startup are passed to Panel_Scan.
                If duplicatevalue = False And VELRELIN_start = False Then
                    BodyScans.Add(temprecord)
                    BodyScanType.Add(tempscantype)
                End If

                ' ExploreData(14) collects Ar_CartoBodies row numbers as a comma-separated list,
                ' like the star list in slot 13.
                If Player.ExplorationActive = True And duplicatevalue = False And VELRELIN_start = False Then
                    If ExploreData(14) = "" Then
                        ExploreData(14) = temprecord.ToString
                    Else
                        ExploreData(14) &= "," & temprecord.ToString
                    End If
                End If

                If VELRELIN_start = False And duplicatevalue = False Then
                    If BodyScans.Count > 0 Then
                        If Panel_Scan.Visible = False And Auto_ScanProtocol = True Then
                            Panel_Scan.Show()
                        End If
                        Panel_Scan.Update_Scans()
                        ChkEliteProcess()
                        ED_Activate()
                    End If
                End If

                ' Every body scan outside startup adds the current ScanValue to the player's
                ' exploration total, and the star branch does not.
                If VELRELIN_start = False Then
                    Player.ExplorationData += Player.ScanValue
                End If

                ' A BodyID of 0 leaves Current.BodyID unchanged.
                If TempBodyID <> 0 Then
                    Current.BodyID = TempBodyID
                End If

                ' The message wording depends on whether the body name contains BELT CLUSTER.
                If duplicatevalue = False Then
                    If Current.NavScan = False And EveRep.Scan = True And Current.AutoScan = False Then
                        If tempstellarbodyname.Contains("BELT CLUSTER") = False Then
                            Panel_EventReporter.EventBar(CheckLang("PLANET SCANNED") & " - " & CL_Value & ": " & Format(Player.ScanValue, "#,##0") & " CR.", 2, 0, 1000)
                        Else
                            Panel_EventReporter.EventBar(CheckLang("ASTEROID BELT") & " " & CheckLang("SCANNED") & " - " & CL_Value & ": " & Format(Player.ScanValue, "#,##0") & " CR.", 2, 0, 1000)
                        End If
                    End If
                End If

                ' ExploreData(18) gathers one summary per body (name, class, translated terraform
                ' state, then signals) when SAAComplete is set. SAAComplete is then cleared, so
                ' one set flag adds at most one entry.
                If Player.ExplorationActive Then
                    If tempstellarbodyname.Contains("BELT CLUSTER") = False Then
                        If IsNothing(ExploreData(18)) Then
                            ExploreData(18) = ""
                        End If
                        ' A body whose name and class already appear in the summary is not added
                        ' again. Entries after the first are separated by a newline.
                        If ExploreData(18).ToString.Contains(tempstellarbodyname & ": " & tempPlanetclass_LANG) = False And SAAComplete = True Then
                            SAAComplete = False
                            If ExploreData(18).ToString = "" Then
                                ExploreData(18) = tempstellarbodyname & ": " & tempPlanetclass_LANG & " " & CheckLang(TerraformState) & Environment.NewLine & Ar_CartoBodies(temprecord, 33)
                            Else
                                ExploreData(18) &= Environment.NewLine & tempstellarbodyname & ": " & tempPlanetclass_LANG & " " & CheckLang(TerraformState) & Environment.NewLine & Ar_CartoBodies(temprecord, 33)
                            End If
                        End If
                    End If
                End If
            End If
        End If


        ' Each scan in a nav-scan batch counts one down from NavScanCount. The batch ends at zero,
        ' which hides the wait indicator and reports the total system value.
        If Current.NavScan = True Then
            Current.NavScanCount -= 1
            If Current.NavScanCount = 0 Then
                If Panel_Scan.Visible = True And VELRELIN_start = False Then
                    Panel_Scan.WaitForCalc.Visible = False
                End If
                Current.NavScan = False
                If Current.NavScan = False And EveRep.Scan = True Then
                    Panel_EventReporter.EventBar(CheckLang("SYSTEM VALUE") & ": " & Format(Player.ScanValue, "#,##0") & " CR.", 2, 2, 1000)
                End If
                ' The planet radius is fetched once, only while on a planet and only when no
                ' positive radius is stored yet.
                If Current.Planetary = True And Current.PlanetRadius <= 0 Then
                    Current.PlanetRadius = CDbl(GetPlanetRadius())
                End If
            End If

            ' During a batch LastObjectScanned is filled only when empty, so the first system name
            ' stays until the batch ends.
            If LastObjectScanned = "" Then
                LastObjectScanned = Current.StarName
            End If
        Else
            LastObjectScanned = Current.StarName

            If Current.Planetary = True And Current.PlanetRadius <= 0 Then
                Current.PlanetRadius = CDbl(GetPlanetRadius())
            End If
        End If

        ' The updated ExploreData is written back, and Ar_Exploration is reloaded so the next scan
        ' copies from the saved row.
        If Player.ExplorationActive = True And VELRELIN_start = False Then
            Call DB_Exploration_ModEntry()
            Ar_Exploration = Get_ExplorationData(Player.ExplorationName)
        End If

        ' Panel refreshes run only for first-time, manual, live scans outside a nav batch.
        If VELRELIN_start = False And Current.NavScan = False Then
            If duplicatevalue = False Then
                If Current.AutoScan = False Then
                    ' If the cartography panel is open and not already calculating, its info views
                    ' are hidden and the list it shows (database or explorations) is recalculated
                    ' with its button highlighted. Otherwise the camera panel gets the new object.
                    If Panel_Cartography.Visible = True And Panel_Cartography.WaitForCalc.Visible = False Then
                        If Panel_Cartography.StarListView.Visible = True Then
                            Panel_Cartography.Panel_PlanetInfo.Visible = False
                            Panel_Cartography.Panel_StarInfo.Visible = False
                            Panel_Cartography.FRM_Markets.Visible = False
                            Panel_Cartography.BTN_ViewDatabase.BackColor = VELRELIN_Color
                            Panel_Cartography.BTN_ViewDatabase.ForeColor = Color.Black
                            Panel_Cartography.BTN_SystemMap.BackColor = Color.Black
                            Panel_Cartography.BTN_SystemMap.ForeColor = Color.White
                            Panel_Cartography.WaitForCalc.Visible = True
                            Panel_Cartography.SSV_PreCalcs()
                        Else
                            Panel_Cartography.Panel_PlanetInfo.Visible = False
                            Panel_Cartography.Panel_StarInfo.Visible = False
                            Panel_Cartography.FRM_Markets.Visible = False
                            Panel_Cartography.BTN_Explorations.BackColor = VELRELIN_Color
                            Panel_Cartography.BTN_Explorations.ForeColor = Color.Black
                            Panel_Cartography.BTN_SystemMap.BackColor = Color.Black
                            Panel_Cartography.BTN_SystemMap.ForeColor = Color.White
                            Panel_Cartography.WaitForCalc.Visible = True
                            Panel_Cartography.EXV_PreCalcs()
                        End If
                        Panel_Cartography.Refresh()
                    Else
                        ' ShotID and CameraObject tell the camera panel which row and name to
                        ' show. Stars_Add says whether that row belongs to Ar_CartoStars or
                        ' Ar_CartoBodies.
                        ShotID = temprecord
                        CameraObject = tempstellarbodyname

                        If StarType <> "" Then
                            Stars_Add = True
                        Else
                            Stars_Add = False
                        End If

                        CameraPanelUsedBy = "Scan"

                        ' The camera opens on its own only when Auto_Cam is set and the name does
                        ' not contain CLUSTER.
                        If Auto_Cam = True Then
                            If tempstellarbodyname.Contains("CLUSTER") = False Then
                                Panel_Camera.Show()
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' The navigation filter is marked stale even when the panel is hidden, so it is rebuilt
        ' the next time it is shown.
        If VELRELIN_start = False And Current.NavScan = False Then
            If PanelState.Navigation_Loaded = True Then
                If IsNothing(Panel_Navigation.Nav_StarSystemTable) = False Then
                    Panel_Navigation.StarSystemFilterchanged = True
                    If Panel_Navigation.Visible = True Then
                        If Nav_StarSystems = True Then
                            Panel_Navigation.Filter_StarSystems()
                            Panel_Navigation.Show_StarSystems()
                            ' SS_RowID is brought back to 1 when it is 0 or past AzFTRStarSystems.
                            ' The filtered table is read at SS_RowID - 1, so row 1 maps to index
                            ' 0.
                            If SS_RowID = 0 Or SS_RowID > AzFTRStarSystems Then
                                SS_RowID = 1
                            End If
                            If AzFTRStarSystems > 0 Then
                                ' System details refresh only when the selected filtered row is
                                ' the current system.
                                If Ar_FTRStarSystems(SS_RowID - 1, 1) = Current.StarID Then
                                    Panel_Navigation.Show_SS_Details(Current.StarID)
                                End If
                            End If
                        End If

                        If Nav_Region = True Then
                            Panel_Navigation.Filter_Region()
                            Panel_Navigation.Show_Region()
                            If Panel_Navigation.FRM_RGD_Location.Visible = False Then
                                Panel_Navigation.Show_SS_Details(Current.StarID)
                            End If
                        End If
                    End If
                End If
            End If
            ' Only the summary panel selected by NewSummaryPanel is updated.
            If NewSummaryPanel = True Then
                Panel_Sum2.UpdateSummaryData()
            Else
                Panel_Summary.UpdateSummaryData()
            End If
        End If


        ' Every path that reaches the end passes focus back through ChkEliteProcess and
        ' ED_Activate. The replay paths returned earlier.
        Call ChkEliteProcess()
        Call ED_Activate()

    End Sub


End Module
