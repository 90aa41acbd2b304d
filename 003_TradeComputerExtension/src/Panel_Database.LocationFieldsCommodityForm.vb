' Edits location and commodity records on the database panel. Resetting a location overwrites its
' stored row with an empty template, lowers the owning system's counters and refreshes navigation,
' bubble calculations, the position HUD and the destination. Each location field click first
' checks the New, Modify and Delete flags and closes any open editor. It then places the text box
' or list box over the field and sets ManualEdit. The "Actual" buttons fill a field from the
' values held in Current, then call FRM_Location_CheckSave. The commodity routines set button
' captions and placeholder texts for each mode, and abort darkens the highlighted fields.
Imports System.Math

Partial Public Class Panel_Database
    Inherits System.Windows.Forms.Form

    Public Sub FRM_Locations_ResetEntry()
        Dim i As Integer
        Dim SystemID As Integer
        ' The system ID must be read before the store is rewritten, because LocationData(4) is set
        ' to 0 below and the loop copies it into column 4 of the same row, which would lose the
        ' link to the system.
        SystemID = Ar_DBStore(Location_MainID, 4)
        '-Reset EDIT DataArray
        LocationData(1) = Location_MainID
        LocationData(2) = 0
        LocationData(3) = 0
        LocationData(4) = 0
        LocationData(5) = 0
        LocationData(6) = ""
        LocationData(7) = 0
        ' Slot 8 gets the "#EMPTY" text while the numeric slots are zeroed and the text slots
        ' cleared.
        LocationData(8) = "#EMPTY"
        LocationData(9) = ""
        LocationData(10) = 0
        LocationData(11) = 0
        LocationData(12) = 0
        LocationData(13) = 0
        LocationData(14) = ""
        LocationData(15) = 0
        ' Each reset lowers columns 7 and 21 of the owning system's content row by one, looked up
        ' with the SystemID saved above.
        Ar_SystemContent(SystemID, 7) -= 1
        Ar_SystemContent(SystemID, 21) -= 1
        '-Reset DataArray
        For i = 1 To UBound(Ar_DBStore, 2)
            ' Copies slots 1 through the store's column count. Slots past 15 are not set in this
            ' method, so they carry whatever LocationData already held, and LocationData must be
            ' at least that long.
            Ar_DBStore(LocationData(1), i) = LocationData(i)
        Next i
        '-Deactivate EDITMODE
        If Current.StoredID = Location_MainID Then Current.StoredID = 0
        '-Revert to NAV Data
        Panel_Navigation.Create_Nav_StarSystemTable()
        '-UPDATE LOCATIONBUBBLE
        Create_LocationObjects()
        '-Update LOC Calculations
        DB_Locations_ModEntry()
        ' These refreshes run after the store row is rewritten, so the navigation table, location
        ' objects and bubble calculation all see the emptied entry.
        L1_Calc_Location_Bubble()
        '-Reset Position Display
        If POS_Loc_Mode = True Then
            ' The display mode is cleared whenever location mode is on, but Current is reverted
            ' only if the tracked location is the one being reset.
            PositionDisplayMode = ""
            ' On a match, the location name falls back to the body name and the stored and market
            ' fields are zeroed, so the HUD stops showing the removed location.
            If POS_Loc_ID = LocationData(1) Then
                Current.Locationname = Current.BodyName
                Current.StoredID = 0
                Current.Storedname = ""
                Current.MarketPresent = False
                Current.Registered = False
                Current.MarketID = 0
                Current.MarketName = ""
                POS_Loc_CatID = 0
                POS_Loc_Cat = ""
                POS_Loc_Mode = False
                MD_HUD.POS_Data_Update()
            End If
        End If
        '-Reset Destination Display
        If ShipDestination.Destination.LocationID > 0 Then
            ' Only a destination pointing at this location is changed. With destinations enabled a
            ' new trade destination is chosen; otherwise it switches to manual and clears.
            If ShipDestination.Destination.LocationID = LocationData(1) Then
                If ShipDestination.Enabled = True Then
                    ShipDestination.Mode.Trade = True
                    ShipDestination.Set_Destination_Trade()
                Else
                    ShipDestination.Mode.Manual = True
                    ShipDestination.Clear_Destination()
                End If
                MD_HUD.DES_Data_Update()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking the form background closes any open text or list editor.
    ''' </summary>
    Private Sub FRM_Locations_Click(sender As System.Object, e As System.EventArgs) Handles FRM_Locations.Click
        FRM_Location_Abort()
    End Sub

    Private Sub Value_LocationName_Click(sender As System.Object, e As System.EventArgs) Handles Value_LocationName.Click
        ' Field editing needs New or Modify mode. A set Delete flag blocks it even when one of
        ' those is also set.
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Abort Possible Entry
        If TB_Data.Visible = True Or LB_Data.Visible = True Then FRM_Location_Abort()
        '-Play Sound
        Play_Click()
        '-Set Cursor
        TB_SetPosition(Value_LocationName)
        ' Any open editor is aborted before this point, so only one editor is over a field at a
        ' time. ManualEdit marks that the value now comes from user typing.
        ManualEdit = True
    End Sub

    ''' <summary>
    ''' Same guard, abort and text-box placement as the name field.
    ''' </summary>
    Private Sub Value_LocationVisits_Click(sender As System.Object, e As System.EventArgs) Handles Value_LocationVisits.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Abort Possible Entry
        If TB_Data.Visible = True Or LB_Data.Visible = True Then FRM_Location_Abort()
        '-Play Sound
        Play_Click()
        '-Set Cursor
        TB_SetPosition(Value_LocationVisits)
        ManualEdit = True
    End Sub

    ''' <summary>
    ''' Typed system names go through the same text-box path. BTN_ActualSystem fills this field
    ''' directly instead.
    ''' </summary>
    Private Sub Value_LocationSystem_Click(sender As System.Object, e As System.EventArgs) Handles Value_LocationSystem.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Abort Possible Entry
        If TB_Data.Visible = True Or LB_Data.Visible = True Then FRM_Location_Abort()
        '-Play Sound
        Play_Click()
        '-Set Cursor
        TB_SetPosition(Value_LocationSystem)
        ManualEdit = True
    End Sub

    ''' <summary>
    ''' The sector field takes typed input here, or Current.BodyID through BTN_ActualSector.
    ''' </summary>
    Private Sub Value_LocationSectorID_Click(sender As System.Object, e As System.EventArgs) Handles Value_LocationSectorID.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Abort Possible Entry
        If TB_Data.Visible = True Or LB_Data.Visible = True Then FRM_Location_Abort()
        '-Play Sound
        Play_Click()
        '-Set Cursor
        TB_SetPosition(Value_LocationSectorID)
        ManualEdit = True
    End Sub

    Private Sub Value_LocationType_Click(sender As System.Object, e As System.EventArgs) Handles Value_LocationType.Click
        Dim i As Integer
        ' The guard and abort match the text fields, but this field is edited through the list
        ' box.
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Abort Possible Entry
        If TB_Data.Visible = True Or LB_Data.Visible = True Then FRM_Location_Abort()
        '-Play Sound
        Play_Click()
        '-Load LocationTypes
        LB_Data.Items.Clear()
        ' CL_Unknown takes list index 0 and LocationTypes is added from index 1, so list index i
        ' matches LocationTypes(i). LocationTypes(0) is never listed.
        LB_Data.Items.Add(CL_Unknown)
        For i = 1 To UBound(LocationTypes)
            LB_Data.Items.Add(LocationTypes(i))
        Next i
        '-Set Cursor
        LB_SetPosition(Value_LocationType)
        ManualEdit = True
    End Sub

    ''' <summary>
    ''' The distance field uses the same text-box path as the other numeric fields.
    ''' </summary>
    Private Sub Value_LocationDistance_Click(sender As System.Object, e As System.EventArgs) Handles Value_LocationDistance.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Abort Possible Entry
        If TB_Data.Visible = True Or LB_Data.Visible = True Then FRM_Location_Abort()
        '-Play Sound
        Play_Click()
        '-Set Cursor
        TB_SetPosition(Value_LocationDistance)
        ManualEdit = True
    End Sub

    ''' <summary>
    ''' The planet field takes typed input here, or Current.BodyName through BTN_ActualPlanet.
    ''' </summary>
    Private Sub Value_LocationPlanet_Click(sender As System.Object, e As System.EventArgs) Handles Value_LocationPlanet.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Abort Possible Entry
        If TB_Data.Visible = True Or LB_Data.Visible = True Then FRM_Location_Abort()
        '-Play Sound
        Play_Click()
        '-Set Cursor
        TB_SetPosition(Value_LocationPlanet)
        ManualEdit = True
    End Sub

    ''' <summary>
    ''' The radius typed here is later read by the latitude and longitude buttons.
    ''' </summary>
    Private Sub Value_LocationRadius_Click(sender As System.Object, e As System.EventArgs) Handles Value_LocationRadius.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Abort Possible Entry
        If TB_Data.Visible = True Or LB_Data.Visible = True Then FRM_Location_Abort()
        '-Play Sound
        Play_Click()
        '-Set Cursor
        TB_SetPosition(Value_LocationRadius)
        ManualEdit = True
    End Sub

    ''' <summary>
    ''' Latitude typed here bypasses the derivation in BTN_ActualLat.
    ''' </summary>
    Private Sub Value_LocationLatitude_Click(sender As System.Object, e As System.EventArgs) Handles Value_LocationLatitude.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Abort Possible Entry
        If TB_Data.Visible = True Or LB_Data.Visible = True Then FRM_Location_Abort()
        '-Play Sound
        Play_Click()
        '-Set Cursor
        TB_SetPosition(Value_LocationLatitude)
        ManualEdit = True
    End Sub

    ''' <summary>
    ''' Longitude typed here bypasses the derivation in BTN_ActualLong.
    ''' </summary>
    Private Sub Value_LocationLongitude_Click(sender As System.Object, e As System.EventArgs) Handles Value_LocationLongitude.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Abort Possible Entry
        If TB_Data.Visible = True Or LB_Data.Visible = True Then FRM_Location_Abort()
        '-Play Sound
        Play_Click()
        '-Set Cursor
        TB_SetPosition(Value_LocationLongitude)
        ManualEdit = True
    End Sub

    ''' <summary>
    ''' Every Actual button closes any open editor before writing, then runs the save check on the
    ''' filled value.
    ''' </summary>
    Private Sub BTN_ActualSystem_Click(sender As System.Object, e As System.EventArgs) Handles BTN_ActualSystem.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Play Sound
        Play_Click()
        '-Abort
        FRM_Location_Abort()
        '-Update Entry
        Value_LocationSystem.Text = Current.StarName
        '-CheckSave
        FRM_Location_CheckSave()
    End Sub

    ''' <summary>
    ''' Current.BodyID is converted to text implicitly on assignment.
    ''' </summary>
    Private Sub BTN_ActualSector_Click(sender As System.Object, e As System.EventArgs) Handles BTN_ActualSector.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Play Sound
        Play_Click()
        '-Abort
        FRM_Location_Abort()
        '-Update Entry
        Value_LocationSectorID.Text = Current.BodyID
        '-CheckSave
        FRM_Location_CheckSave()
    End Sub

    ''' <summary>
    ''' The body name is written as the planet text.
    ''' </summary>
    Private Sub BTN_ActualPlanet_Click(sender As System.Object, e As System.EventArgs) Handles BTN_ActualPlanet.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Play Sound
        Play_Click()
        '-Abort
        FRM_Location_Abort()
        '-Update Entry
        Value_LocationPlanet.Text = Current.BodyName
        '-CheckSave
        FRM_Location_CheckSave()
    End Sub

    Private Sub BTN_ActualRadius_Click(sender As System.Object, e As System.EventArgs) Handles BTN_ActualRadius.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Play Sound
        Play_Click()
        '-Abort
        FRM_Location_Abort()
        '-Update Entry
        If Current.PlanetRadius = 0 Then
            ' A PlanetRadius of 0 counts as unknown, and the radius is then computed by GetRadius
            ' from the relative X, Y and Z position.
            Value_LocationRadius.Text = GetRadius(Current.RelPosX, Current.RelPosY, Current.RelPosZ)
        Else
            Value_LocationRadius.Text = Current.PlanetRadius
        End If
        '-CheckSave
        FRM_Location_CheckSave()
    End Sub

    Private Sub BTN_ActualLat_Click(sender As System.Object, e As System.EventArgs) Handles BTN_ActualLat.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Play Sound
        Play_Click()
        '-Abort
        FRM_Location_Abort()
        Dim BodyR As Double
        Dim HoldLat As Double
        ' Latitude depends on the radius already shown in the radius field. An empty or unreadable
        ' field gives 0, in which case the current latitude is used instead of dividing by 0.
        BodyR = TryCDec(Value_LocationRadius.Text, 0)
        '-Update Entry
        If Current.Latitude = 0 And BodyR <> 0 Then
            ' The latitude is the arcsine of height over radius, converted to degrees. For
            ' example, RelPosZ 500 with radius 1000 gives Asin(0.5) = 30. If |RelPosZ| exceeds the
            ' radius, Asin returns NaN. Set the radius before pressing this button.
            HoldLat = Asin(Current.RelPosZ / BodyR) * 180 / PI
        Else
            HoldLat = Current.Latitude
        End If
        ' Rounded to 6 decimal places before it is shown.
        Value_LocationLatitude.Text = Round(HoldLat, 6)
        '-CheckSave
        FRM_Location_CheckSave()
    End Sub

    Private Sub BTN_ActualLong_Click(sender As System.Object, e As System.EventArgs) Handles BTN_ActualLong.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        '-Play Sound
        Play_Click()
        '-Abort
        FRM_Location_Abort()
        Dim BodyR As Double
        Dim HoldLong As Double
        BodyR = TryCDec(Value_LocationRadius.Text, 0)
        '-Update Entry
        If Current.Longitude = 0 Then
            ' Atan2 gives the angle in -180..180 degrees. For example, X 0 and Y 1 give 90, and X
            ' -1 and Y 0 give 180. A stored longitude of exactly 0 is treated as missing and
            ' recomputed.
            HoldLong = Atan2(Current.RelPosY, Current.RelPosX) * 180 / PI
        Else
            HoldLong = Current.Longitude
        End If
        ' Rounded to 6 decimal places like latitude.
        Value_LocationLongitude.Text = Round(HoldLong, 6)
        '-CheckSave
        FRM_Location_CheckSave()
    End Sub

    ''' <summary>
    ''' Puts the commodity form in its neutral state: editors hidden, every value blank, every check
    ''' box in the highlight colour, and the three buttons showing their plain captions.
    ''' </summary>
    Sub FRM_Commodity_Init()
        LB_Data.Visible = False
        TB_Data.Visible = False
        Value_CommodityName.Text = ""
        Value_CommodityCategory.Text = ""
        Value_CommodityAverage.Text = ""
        Value_CommodityFrontierID.Text = ""
        Value_CommodityGER.Text = ""
        Value_CommodityFRA.Text = ""
        Value_CommodityRUS.Text = ""
        Value_CommoditySPA.Text = ""
        ' The check indicators are reset to the highlight colour; the value fields' own colours
        ' are not touched here.
        Chk_CommodityName.BackColor = VELRELIN_Color
        Chk_CommodityCategory.BackColor = VELRELIN_Color
        Chk_CommodityFrontierID.BackColor = VELRELIN_Color
        Chk_CommodityAverage.BackColor = VELRELIN_Color
        Chk_CommodityGER.BackColor = VELRELIN_Color
        Chk_CommodityFRA.BackColor = VELRELIN_Color
        Chk_CommodityRUS.BackColor = VELRELIN_Color
        Chk_CommoditySPA.BackColor = VELRELIN_Color
        BTN_New.Text = CL_NewEntry
        BTN_Modify.Text = CL_ModEntry
        BTN_Delete.Text = CL_DelEntry
        PIC_CommodityCategory.Image = My.Resources.Unknown
    End Sub

    Sub FRM_Commodity_New()
        ' Only in New mode is the New caption tagged with the rare or common label, chosen by
        ' IsRare. Modify goes back to its plain caption.
        If Selected_NewEntry = True Then
            If IsRare = True Then
                BTN_New.Text = CL_NewEntry & " [" & CheckLang("RARE") & "]"
            Else
                BTN_New.Text = CL_NewEntry & " [" & CheckLang("COMMON") & "]"
            End If
            BTN_Modify.Text = CL_ModEntry
        End If
        BTN_Delete.Visible = True
        ' Prompt texts fill the fields, and the cursor is placed on the name field.
        Value_CommodityName.Text = CL_EnterName
        Value_CommodityCategory.Text = CL_Select & " " & CL_Type
        ' The average price starts as "0 CR." and the frontier ID as "0".
        Value_CommodityAverage.Text = "0 CR."
        Value_CommodityFrontierID.Text = "0"
        Value_CommodityGER.Text = CL_EnterName
        Value_CommodityFRA.Text = CL_EnterName
        Value_CommodityRUS.Text = CL_EnterName
        Value_CommoditySPA.Text = CL_EnterName
        PIC_CommodityCategory.Image = My.Resources.Unknown
        TB_SetPosition(Value_CommodityName)
    End Sub

    Sub FRM_Commodity_Modify()
        ' In Modify mode the Modify caption gets the rare or common tag and New goes back to
        ' plain.
        If Selected_ModifyEntry = True Then
            If IsRare = True Then
                BTN_Modify.Text = CL_ModEntry & " [" & CheckLang("RARE") & "]"
            Else
                BTN_Modify.Text = CL_ModEntry & " [" & CheckLang("COMMON") & "]"
            End If
            BTN_New.Text = CL_NewEntry
        End If
        ' This block runs after the Modify block. If both flags are set, it puts the Modify
        ' caption back to plain, so only Delete keeps the tag.
        If Selected_DeleteEntry = True Then
            If IsRare = True Then
                BTN_Delete.Text = CL_DelEntry & " [" & CheckLang("RARE") & "]"
            Else
                BTN_Delete.Text = CL_DelEntry & " [" & CheckLang("COMMON") & "]"
            End If
            BTN_New.Text = CL_NewEntry
            BTN_Modify.Text = CL_ModEntry
        End If
        ' In both modes the Delete button is made visible, only the name shows a prompt, the other
        ' fields are blanked, and the cursor goes to the name field.
        BTN_Delete.Visible = True
        Value_CommodityName.Text = CL_EnterName
        Value_CommodityCategory.Text = ""
        Value_CommodityAverage.Text = ""
        Value_CommodityFrontierID.Text = ""
        Value_CommodityGER.Text = ""
        Value_CommodityFRA.Text = ""
        Value_CommodityRUS.Text = ""
        Value_CommoditySPA.Text = ""
        PIC_CommodityCategory.Image = My.Resources.Unknown
        TB_SetPosition(Value_CommodityName)
    End Sub

    ''' <summary>
    ''' Hides the editors and darkens only the fields currently in the VELRELIN_Color highlight. Fields
    ''' in any other colour keep it.
    ''' </summary>
    Sub FRM_Commodity_Abort()
        LB_Data.Visible = False
        TB_Data.Visible = False
        '--------------------------- Set All Boxes to Dark Background
        If Value_CommodityName.BackColor = VELRELIN_Color Then
            Value_CommodityName.BackColor = VELRELIN_Color_Dark
            Value_CommodityName.ForeColor = Color.White
        End If
        If Value_CommodityCategory.BackColor = VELRELIN_Color Then
            Value_CommodityCategory.BackColor = VELRELIN_Color_Dark
            Value_CommodityCategory.ForeColor = Color.White
        End If
        If Value_CommodityAverage.BackColor = VELRELIN_Color Then
            Value_CommodityAverage.BackColor = VELRELIN_Color_Dark
            Value_CommodityAverage.ForeColor = Color.White
        End If
        If Value_CommodityFrontierID.BackColor = VELRELIN_Color Then
            Value_CommodityFrontierID.BackColor = VELRELIN_Color_Dark
            Value_CommodityFrontierID.ForeColor = Color.White
        End If
        If Value_CommodityGER.BackColor = VELRELIN_Color Then
            Value_CommodityGER.BackColor = VELRELIN_Color_Dark
            Value_CommodityGER.ForeColor = Color.White
        End If
        If Value_CommodityFRA.BackColor = VELRELIN_Color Then
            Value_CommodityFRA.BackColor = VELRELIN_Color_Dark
            Value_CommodityFRA.ForeColor = Color.White
        End If
        If Value_CommodityRUS.BackColor = VELRELIN_Color Then
            Value_CommodityRUS.BackColor = VELRELIN_Color_Dark
            Value_CommodityRUS.ForeColor = Color.White
        End If
        If Value_CommoditySPA.BackColor = VELRELIN_Color Then
            Value_CommoditySPA.BackColor = VELRELIN_Color_Dark
            Value_CommoditySPA.ForeColor = Color.White
        End If
        ' Refresh repaints the form at once so the darkened fields show without waiting for the
        ' next paint.
        Me.Refresh()
    End Sub

End Class
