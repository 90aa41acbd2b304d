' Drives the location page of the database panel: it resets, prefills, displays, validates and
' saves one location row held in the two-dimensional Ar_DBStore table. FRM_Location_Update copies
' a stored row into the Value_ fields, and FRM_Location_CheckSave colors the Chk_ markers and
' shows BTN_Save only when every check passes. On save, FRM_Location_SaveLocationData picks a row
' ID, calls FRM_Location_GetLocationData to turn the fields into the shared LocationData array,
' copies that array into the row and then refreshes the other panels and the database.
' Location_PlanetCover's visibility also acts as the switch for whether the planet fields take
' part in validation and saving. The Selected_NewEntry, Selected_ModifyEntry and
' Selected_DeleteEntry flags choose the branches throughout.
Partial Public Class Panel_Database
    Inherits System.Windows.Forms.Form

#Region "Location Functions"

    ''' <summary>
    ''' Hides the picker list and text box, blanks every value field and resets every check marker
    ''' to VELRELIN_Color, so no earlier validation result stays visible.
    ''' </summary>
    Public Sub FRM_Location_Init()
        LB_Data.Visible = False
        TB_Data.Visible = False

        Value_LocationName.Text = ""
        Value_LocationVisits.Text = ""
        Value_LocationSystem.Text = ""
        Value_LocationSectorID.Text = ""
        Value_LocationType.Text = ""
        Value_LocationDistance.Text = ""
        Value_LocationNotes.Text = ""
        Value_LocationPlanet.Text = ""
        Value_LocationRadius.Text = ""
        Value_LocationLatitude.Text = ""
        Value_LocationLongitude.Text = ""

        Chk_LocationName.BackColor = VELRELIN_Color
        Chk_LocationVisits.BackColor = VELRELIN_Color
        Chk_LocationSystem.BackColor = VELRELIN_Color
        Chk_LocationSectorID.BackColor = VELRELIN_Color
        Chk_LocationType.BackColor = VELRELIN_Color
        Chk_LocationDistance.BackColor = VELRELIN_Color
        Chk_LocationPlanet.BackColor = VELRELIN_Color
        Chk_LocationRadius.BackColor = VELRELIN_Color
        Chk_LocationLatitude.BackColor = VELRELIN_Color
        Chk_LocationLongitude.BackColor = VELRELIN_Color

        ' The type icon falls back to the Unknown picture until a row or a type is chosen.
        PIC_LocationType.Image = My.Resources.Unknown
        Location_PlanetCover.Visible = False
    End Sub

    ''' <summary>
    ''' Prefills a blank new entry: text fields get the CL_EnterName or "select type" placeholder
    ''' and numbers get 0, and FRM_Location_CheckSave treats those placeholders as not yet filled
    ''' for the system and the type. The planet cover is hidden, so the planet fields are shown and
    ''' validated.
    ''' </summary>
    Public Sub FRM_Location_New()
        Value_LocationName.Text = CL_EnterName
        Value_LocationVisits.Text = "0"
        Value_LocationSystem.Text = CL_EnterName
        Value_LocationSectorID.Text = "0"
        Value_LocationType.Text = CL_Select & " " & CL_Type
        Value_LocationDistance.Text = "0"
        Value_LocationPlanet.Text = CL_EnterName
        Value_LocationRadius.Text = "0"
        Value_LocationLatitude.Text = "0"
        Value_LocationLongitude.Text = "0"
        HasPlanet = True
        PIC_LocationType.Image = My.Resources.Unknown
        Location_PlanetCover.Visible = False

        TB_SetPosition(Value_LocationName)
    End Sub

    ''' <summary>
    ''' Clears every field except the name placeholder; unlike FRM_Location_New, HasPlanet is set
    ''' False here.
    ''' </summary>
    Public Sub FRM_Location_Modify()
        Value_LocationName.Text = CL_EnterName
        Value_LocationVisits.Text = ""
        Value_LocationSystem.Text = ""
        Value_LocationSectorID.Text = ""
        Value_LocationType.Text = ""
        Value_LocationDistance.Text = ""
        Value_LocationPlanet.Text = ""
        Value_LocationRadius.Text = ""
        Value_LocationLatitude.Text = ""
        Value_LocationLongitude.Text = ""
        HasPlanet = False
        PIC_LocationType.Image = My.Resources.Unknown
        Location_PlanetCover.Visible = False

        TB_SetPosition(Value_LocationName)
    End Sub

    ''' <summary>
    ''' Only fields still highlighted with VELRELIN_Color go back to the dark style; fields in any other
    ''' color keep it.
    ''' </summary>
    Public Sub FRM_Location_Abort()
        LB_Data.Visible = False
        TB_Data.Visible = False


        ' Each of the ten value fields gets the same test; the notes field is not part of it.
        If Value_LocationName.BackColor = VELRELIN_Color Then
            Value_LocationName.BackColor = VELRELIN_Color_Dark
            Value_LocationName.ForeColor = Color.White
        End If

        If Value_LocationVisits.BackColor = VELRELIN_Color Then
            Value_LocationVisits.BackColor = VELRELIN_Color_Dark
            Value_LocationVisits.ForeColor = Color.White
        End If

        If Value_LocationSystem.BackColor = VELRELIN_Color Then
            Value_LocationSystem.BackColor = VELRELIN_Color_Dark
            Value_LocationSystem.ForeColor = Color.White
        End If

        If Value_LocationSectorID.BackColor = VELRELIN_Color Then
            Value_LocationSectorID.BackColor = VELRELIN_Color_Dark
            Value_LocationSectorID.ForeColor = Color.White
        End If

        If Value_LocationType.BackColor = VELRELIN_Color Then
            Value_LocationType.BackColor = VELRELIN_Color_Dark
            Value_LocationType.ForeColor = Color.White
        End If

        If Value_LocationDistance.BackColor = VELRELIN_Color Then
            Value_LocationDistance.BackColor = VELRELIN_Color_Dark
            Value_LocationDistance.ForeColor = Color.White
        End If

        If Value_LocationPlanet.BackColor = VELRELIN_Color Then
            Value_LocationPlanet.BackColor = VELRELIN_Color_Dark
            Value_LocationPlanet.ForeColor = Color.White
        End If

        If Value_LocationRadius.BackColor = VELRELIN_Color Then
            Value_LocationRadius.BackColor = VELRELIN_Color_Dark
            Value_LocationRadius.ForeColor = Color.White
        End If

        If Value_LocationLatitude.BackColor = VELRELIN_Color Then
            Value_LocationLatitude.BackColor = VELRELIN_Color_Dark
            Value_LocationLatitude.ForeColor = Color.White
        End If

        If Value_LocationLongitude.BackColor = VELRELIN_Color Then
            Value_LocationLongitude.BackColor = VELRELIN_Color_Dark
            Value_LocationLongitude.ForeColor = Color.White
        End If

        Refresh()
    End Sub

    ''' <summary>
    ''' Loads row ID of Ar_DBStore into the form, using column 8 for the name, 15 visits, 6 system,
    ''' 5 sector ID, 3 type index, 9 notes, 7 distance, 14 body name and 11 and 12 for the
    ''' coordinates.
    ''' </summary>
    Public Sub FRM_Location_Update(ID As Integer)
        Dim temp As Double

        Value_LocationName.Text = Ar_DBStore(ID, 8).ToString
        Value_LocationName.BackColor = VELRELIN_Color_Dark
        Value_LocationName.ForeColor = Color.White

        ' Val turns the stored visits into a number and "#,##0" adds thousands grouping, so a
        ' stored 12345 shows as 12,345.
        Value_LocationVisits.Text = Format(Val(Ar_DBStore(ID, 15).ToString), "#,##0")

        Value_LocationSystem.Text = Ar_DBStore(ID, 6).ToString
        Value_LocationSectorID.Text = Ar_DBStore(ID, 5).ToString

        Dim Value_LocationPic As Bitmap = My.Resources.Unknown

        Value_LocationType.Text = CL_Unknown
        Location_PlanetCover.Visible = True
        Value_LocationType.Text = LocationTypes(Ar_DBStore(ID, 3))

        ' Column 3 indexes both LocationTypes and ICO_Locations, so the two arrays must share one
        ' order and cover every stored type value.
        PIC_LocationType.Image = New Bitmap(ICO_Locations(Ar_DBStore(ID, 3)))

        Value_LocationNotes.Text = Ar_DBStore(ID, 9).ToString
        ' A stored distance of 0 is shown as unknown; otherwise 1500, for example, shows as
        ' "1,500" followed by CL_ls.
        If Ar_DBStore(ID, 7) = 0 Then
            Value_LocationDistance.Text = CL_Unknown
        Else
            Value_LocationDistance.Text = Format(Ar_DBStore(ID, 7), "#,##0") & " " & CL_ls
        End If


        ' An empty column 14 marks a location with no body; the planet cover is then brought to
        ' the front and left visible, which also makes FRM_Location_CheckSave skip the planet
        ' checks.
        If Ar_DBStore(ID, 14) <> "" Then
            Value_LocationPlanet.Text = Ar_DBStore(ID, 14).ToString
            ' The live radius is used only when both the body name and the body ID match the
            ' current body; the table stores no radius, so any other body shows 0.
            If Ar_DBStore(ID, 14) = Current.BodyName And Ar_DBStore(ID, 5) = Current.BodyID Then
                temp = Current.PlanetRadius
            End If

            ' Columns 11 and 12 hold the latitude and longitude as FRM_Location_GetLocationData
            ' saves them.
            Value_LocationRadius.Text = Format(temp, "#,##0.000")
            Value_LocationLatitude.Text = Ar_DBStore(ID, 11).ToString
            Value_LocationLongitude.Text = Ar_DBStore(ID, 12).ToString
            Location_PlanetCover.Visible = False
        Else
            Location_PlanetCover.BringToFront()
            Location_PlanetCover.Visible = True
        End If
        ' In delete mode the Save button is shown at once, without running the validation.
        If Selected_DeleteEntry Then
            BTN_Save.Visible = True
        Else
            FRM_Location_CheckSave()
        End If

        Refresh()
    End Sub

    ''' <summary>
    ''' Each check sets its marker Red first and turns it LimeGreen when it passes, recording the
    ''' result in state(1) to state(6); state(0) is not used.
    ''' </summary>
    Public Sub FRM_Location_CheckSave()
        Dim state(6) As Boolean

        ' Name, visits, sector ID and distance are always marked as passing and take no part in
        ' the Save decision.
        Chk_LocationName.BackColor = Color.LimeGreen
        Chk_LocationVisits.BackColor = Color.LimeGreen
        Chk_LocationSectorID.BackColor = Color.LimeGreen
        Chk_LocationDistance.BackColor = Color.LimeGreen

        ' For a new entry the system text must be non-empty, differ from the CL_EnterName
        ' placeholder and give a Stars_FindCount above 0.
        If Selected_NewEntry Then
            Chk_LocationSystem.BackColor = Color.Red
            If Value_LocationSystem.Text <> "" And Value_LocationSystem.Text <> CL_EnterName Then
                If Stars_FindCount(Value_LocationSystem.Text) > 0 Then
                    Chk_LocationSystem.BackColor = Color.LimeGreen
                    state(1) = True
                End If
            End If
        End If

        ' When modifying, a system that Stars_FindCount does not find still passes if Stars_FindID
        ' for the text equals the row's stored column 4. If neither the new nor the modify flag is
        ' set, state(1) stays False and Save stays hidden.
        If Selected_ModifyEntry Then
            Chk_LocationSystem.BackColor = Color.Red
            If Value_LocationSystem.Text <> "" Then
                If Stars_FindCount(Value_LocationSystem.Text) > 0 Then
                    Chk_LocationSystem.BackColor = Color.LimeGreen
                    state(1) = True
                Else
                    If Ar_DBStore(Location_MainID, 4) = Stars_FindID(Value_LocationSystem.Text, 0) Then
                        Chk_LocationSystem.BackColor = Color.LimeGreen
                        state(1) = True
                    End If
                End If
            End If
        End If

        Chk_LocationType.BackColor = Color.Red
        If Value_LocationType.Text <> "" And Value_LocationType.Text <> CL_Select & " " & CL_Type Then
            Chk_LocationType.BackColor = Color.LimeGreen
            state(2) = True
        End If

        ' With the cover hidden, the planet name and radius pass unconditionally and only the
        ' coordinate ranges are checked; with the cover shown, all four planet states count as
        ' passed.
        If Location_PlanetCover.Visible = False Then
            Chk_LocationPlanet.BackColor = Color.LimeGreen
            state(3) = True
            Chk_LocationRadius.BackColor = Color.LimeGreen
            state(4) = True

            Chk_LocationLatitude.BackColor = Color.Red
            ' The bounds are inclusive: 90 and -90 pass, 90.5 fails; longitude below uses -180 to
            ' 180 the same way.
            If TryCDec(Value_LocationLatitude.Text, 0D) >= -90 And TryCDec(Value_LocationLatitude.Text, 0D) <= 90 Then
                Chk_LocationLatitude.BackColor = Color.LimeGreen
                state(5) = True
            End If

            Chk_LocationLongitude.BackColor = Color.Red
            If TryCDec(Value_LocationLongitude.Text, 0D) >= -180 And TryCDec(Value_LocationLongitude.Text, 0D) <= 180 Then
                Chk_LocationLongitude.BackColor = Color.LimeGreen
                state(6) = True
            End If
        Else
            state(3) = True
            state(4) = True
            state(5) = True
            state(6) = True
        End If

        ' Save appears only if the loop reaches i = 6 without meeting a False state; one failed
        ' check exits early and leaves it hidden.
        BTN_Save.Visible = False
        For i = 1 To 6
            If state(i) = False Then Exit For
            If i = 6 Then BTN_Save.Visible = True
        Next
    End Sub

    ''' <summary>
    ''' Fills LocationData from the form fields, each index matching the same Ar_DBStore column;
    ''' index 1 is left for the caller to set.
    ''' </summary>
    Public Sub FRM_Location_GetLocationData()
        Dim temp As Double

        LocationData(2) = 0
        LocationData(3) = 0


        ' The type index is the position of the shown text in LocationTypes; text that matches no
        ' entry leaves index 0.
        For i = 0 To UBound(LocationTypes)
            If Value_LocationType.Text = LocationTypes(i) Then
                LocationData(3) = i
                Exit For
            End If
        Next

        LocationData(4) = Stars_FindID(Value_LocationSystem.Text, 0)
        ' The sector ID text has to be numeric here, since CDec converts it directly.
        LocationData(5) = CDec(Value_LocationSectorID.Text)
        LocationData(6) = Value_LocationSystem.Text
        ' Strips the CL_ls suffix, commas and dots before Val, so text such as "1,500" plus the
        ' suffix becomes 1500, the number FRM_Location_Update formatted.
        LocationData(7) = Val(Replace(Replace(Replace(Value_LocationDistance.Text, " " & CL_ls, ""), ",", ""), ".", ""))
        LocationData(8) = Value_LocationName.Text
        LocationData(9) = Value_LocationNotes.Text
        ' Column 10 gets a whole-day OLE Automation date: Fix drops the time-of-day fraction of
        ' the shifted current UTC date.
        LocationData(10) = Fix(Date.UtcNow.AddYears(1286).ToOADate)

        ' With the cover hidden, a named body stores its typed coordinates and name; with no body
        ' name, the live Current coordinates are stored only when both the system name and the
        ' sector ID match the current star and body; otherwise the coordinates are zeroed and the
        ' body name is blank. Column 13 is 0 in all three cases.
        If Location_PlanetCover.Visible = False Then
            If Value_LocationPlanet.Text <> CL_EnterName And Value_LocationPlanet.Text <> "" Then
                If Value_LocationPlanet.Text = Current.BodyName And CInt(Value_LocationSectorID.Text) = Current.BodyID Then
                    temp = Current.PlanetRadius
                Else
                    temp = CDbl(TryCDec(Value_LocationRadius.Text, 0D))
                End If
                LocationData(11) = TryCDec(Value_LocationLatitude.Text, 0D)
                LocationData(12) = TryCDec(Value_LocationLongitude.Text, 0D)
                LocationData(13) = 0
                LocationData(14) = Value_LocationPlanet.Text
            ElseIf Current.StarName = Value_LocationSystem.Text And Current.BodyID = CDbl(Value_LocationSectorID.Text) Then
                LocationData(11) = Current.Latitude
                LocationData(12) = Current.Longitude
                LocationData(13) = 0
                LocationData(14) = ""
            Else
                LocationData(11) = 0
                LocationData(12) = 0
                LocationData(13) = 0
                LocationData(14) = ""
            End If
        Else
            ' With the cover shown, a modified entry keeps its stored columns 11 to 14 unchanged,
            ' while a new entry gets zeros and an empty body name.
            If Selected_ModifyEntry Then
                LocationData(11) = Ar_DBStore(Location_MainID, 11)
                LocationData(12) = Ar_DBStore(Location_MainID, 12)
                LocationData(13) = Ar_DBStore(Location_MainID, 13)
                LocationData(14) = Ar_DBStore(Location_MainID, 14)
            Else
                LocationData(11) = 0
                LocationData(12) = 0
                LocationData(13) = 0
                LocationData(14) = ""
            End If
        End If

        ' Visits drop grouping characters the same way, so "12,345" becomes 12345.
        LocationData(15) = Val(Replace(Replace(Value_LocationVisits.Text, ",", ""), ".", ""))
    End Sub

    ''' <summary>
    ''' Works out the target row: a new entry reuses the first row whose name is "#EMPTY"
    ''' (InsertEntry becomes True) or else appends at AzStore + 1; a modified entry writes back to
    ''' Location_MainID.
    ''' </summary>
    Public Sub FRM_Location_SaveLocationData()
        InsertEntry = False

        If Selected_NewEntry Then
            LocationData(1) = AzStore + 1
            For i = 1 To AzStore
                If Ar_DBStore(i, 8) = "#EMPTY" Then
                    LocationData(1) = Ar_DBStore(i, 1)
                    InsertEntry = True
                    Exit For
                End If
            Next
            ' An ID of 1 with no reuse means the table had no rows, so it is created with ReDim at
            ' columns 0 to 15; otherwise ReDimEx grows the first dimension to the new ID and keeps
            ' the column count.
            If LocationData(1) = 1 And InsertEntry = False Then
                AzStore = AzStore + 1
                ReDim Ar_DBStore(LocationData(1), 15)
            Else
                If InsertEntry = False Then
                    AzStore = AzStore + 1
                    ReDimEx(Ar_DBStore, LocationData(1), UBound(Ar_DBStore, 2))
                End If
            End If
        Else
            LocationData(1) = Location_MainID
        End If

        ' This call must follow the ID choice: it leaves index 1 alone, and the copy loop below
        ' writes that ID into column 1 of the row.
        FRM_Location_GetLocationData()

        For i = 1 To UBound(Ar_DBStore, 2)
            Ar_DBStore(LocationData(1), i) = LocationData(i)
        Next

        ' For a new entry, columns 7 and 21 of the system's Ar_SystemContent row, found through
        ' LocationData(4), are each raised by 1.
        If Selected_NewEntry Then
            Ar_SystemContent(LocationData(4), 7) += 1
            Ar_SystemContent(LocationData(4), 21) += 1
        End If

        If PanelState.Navigation_Loaded Then
            Panel_Navigation.Create_Nav_StarSystemTable()
        End If

        Create_LocationObjects()

        ' L1_Calc_Location_Bubble runs for every new entry; a reused row then goes through
        ' DB_Locations_ModEntry like a modified entry, and only an appended row uses
        ' DB_Locations_AddEntry.
        If Selected_NewEntry Then
            L1_Calc_Location_Bubble()
            If InsertEntry = False Then
                DB_Locations_AddEntry()
            Else
                DB_Locations_ModEntry()
            End If
        Else
            DB_Locations_ModEntry()
        End If

        If Panel_Minimap.Visible Then
            Panel_Minimap.UpdateTick()
        End If

        If Panel_Map.Visible Then
            Panel_Map.UpdateTick()
        End If

        ' In location display mode PositionDisplayMode is cleared, and if the display shows this
        ' very row, its category ID and name are refreshed from the saved type before
        ' POS_Data_Update.
        If POS_Loc_Mode = True Then
            PositionDisplayMode = ""
            If POS_Loc_ID = LocationData(1) Then
                POS_Loc_CatID = LocationData(3)
                POS_Loc_Cat = LocationTypes(LocationData(3))
                Dim temp As Object = LocationData(8)
                POS_Data_Update()
            End If
        End If

        ' Any destination with a location ID above 0 gets DES_Data_Update after every save,
        ' whether or not it is this row.
        If ShipDestination.Destination.LocationID > 0 Then
            DES_Data_Update()
        End If
    End Sub
#End Region
End Class
