' FRM_TradeMarket_Update fills the market detail panel from the row ID of Ar_DBRegMarkets, whose
' fixed columns feed the controls. Coded columns are resolved through the Ar_DBType, Ar_DBEconomy,
' Ar_DBRares and Ar_DBAllegiance tables and image arrays. The method also sets the form-level
' service flags and HasPlanet. It then either shows BTN_Save directly for a delete, or calls
' FRM_TradeMarket_CheckSave. CheckSave colours each check marker from the current control texts
' and the visibility of Market_PlanetCover, which Update has just set. It shows BTN_Save only when
' all nine required checks pass.
Imports System.IO
Imports System.Data.SQLite
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class Panel_Database
    Inherits Form


    Public Sub FRM_TradeMarket_Update(ID As Integer)

        Value_MarketName.Text = Ar_DBRegMarkets(ID, 2).ToString
        Value_MarketName.BackColor = VELRELIN_Color_Dark
        Value_MarketName.ForeColor = Color.White
        ' Val turns non-numeric text into 0, so the visit count always formats, for example "1234"
        ' becomes "1,234".
        Value_MarketVisits.Text = Format(Val(Ar_DBRegMarkets(ID, 32).ToString), "#,##0")
        Value_MarketSystem.Text = Ar_DBRegMarkets(ID, 4).ToString
        Value_MarketSectorID.Text = Ar_DBRegMarkets(ID, 5).ToString

        Dim GFX As Bitmap = My.Resources.Unknown

        'Planet
        Market_PlanetCover.Visible = True
        ' Type code 0 shows CL_Unknown and still opens the planet fields by hiding the cover.
        ' HasPlanet is set True only here and in the range below; otherwise it keeps whatever
        ' value it had before.
        If Ar_DBRegMarkets(ID, 12) = 0 Then
            Value_MarketType.Text = CL_Unknown
            Market_PlanetCover.Visible = False
            HasPlanet = True
        Else
            Value_MarketType.Text = Ar_DBType(Ar_DBRegMarkets(ID, 12), 2)
            GFX = GFX_StationTypes(Ar_DBRegMarkets(ID, 12))

            ' Only type codes 13, 14 and 15 count as planetary here; any other nonzero type leaves
            ' the cover visible.
            If Ar_DBRegMarkets(ID, 12) > 12 And Ar_DBRegMarkets(ID, 12) < 16 Then
                Market_PlanetCover.Visible = False
                HasPlanet = True
            End If
        End If
        ' A new Bitmap is built from GFX, so the picture box holds its own image rather than the
        ' shared resource or array entry.
        PIC_MarketType.Image = New Bitmap(GFX)

        '_________________________________________________________________________________________________________________
        FRM_Notes.Text = Ar_DBRegMarkets(ID, 22).ToString


        '_________________________________________________________________________________________________________________
        'Basisdatenedditing
        If Ar_DBRegMarkets(ID, 9) = 0 Then
            ' A stored distance of 0 is shown as unknown; 1234 would show as "1,234 " followed by
            ' CL_ls.
            Value_MarketDistance.Text = CL_Unknown
        Else
            Value_MarketDistance.Text = Format(Ar_DBRegMarkets(ID, 9), "#,##0") & " " & CL_ls
        End If

        '_________________________________________________________________________________________________________________
        'Economy
        GFX = My.Resources.ICO_Minus_off
        ' Both economy labels are looked up even for code 0, so row 0 of Ar_DBEconomy supplies the
        ' text for an unset economy.
        Value_MarketPEco.Text = Ar_DBEconomy(Ar_DBRegMarkets(ID, 7), 2)
        Value_MarketSEco.Text = Ar_DBEconomy(Ar_DBRegMarkets(ID, 8), 2)

        PIC_MarketEconomy.BackColor = Color.Black
        ' Only the primary economy in column 7 picks the icon. Codes 1 to 13 each map to an image,
        ' and any other nonzero code keeps the minus icon.
        If Ar_DBRegMarkets(ID, 7) <> 0 Then

            If Ar_DBRegMarkets(ID, 7) = 1 Then GFX = My.Resources.Eco_Agriculture
            If Ar_DBRegMarkets(ID, 7) = 2 Then GFX = My.Resources.Eco_Extraction
            If Ar_DBRegMarkets(ID, 7) = 3 Then GFX = My.Resources.Eco_HighTech
            If Ar_DBRegMarkets(ID, 7) = 4 Then GFX = My.Resources.Eco_Industry
            If Ar_DBRegMarkets(ID, 7) = 5 Then GFX = My.Resources.Eco_Military
            If Ar_DBRegMarkets(ID, 7) = 6 Then GFX = My.Resources.Eco_Refinery

            If Ar_DBRegMarkets(ID, 7) = 7 Then GFX = My.Resources.Eco_Service
            If Ar_DBRegMarkets(ID, 7) = 8 Then GFX = My.Resources.Eco_Terraforming
            If Ar_DBRegMarkets(ID, 7) = 9 Then GFX = My.Resources.Eco_Tourism

            If Ar_DBRegMarkets(ID, 7) = 10 Then GFX = My.Resources.Eco_Colony
            If Ar_DBRegMarkets(ID, 7) = 11 Then GFX = My.Resources.Eco_Rescue

            ' Code 12 is the only one that also changes the icon background; it starts black at
            ' each call.
            If Ar_DBRegMarkets(ID, 7) = 12 Then
                PIC_MarketEconomy.BackColor = Color.LightSteelBlue
                GFX = My.Resources.Service_Repair 'Repair base
            End If

            If Ar_DBRegMarkets(ID, 7) = 13 Then GFX = My.Resources.Eco_Damaged
        Else
            ' With no primary economy, the picture box gets CL_None as its Text and keeps the
            ' minus icon.
            PIC_MarketEconomy.Text = CL_None
        End If
        PIC_MarketEconomy.Image = New Bitmap(GFX)

        '_________________________________________________________________________________________________________________
        'Rare
        If Ar_DBRegMarkets(ID, 20) = 0 Then
            Value_MarketRare.Text = CL_None
            PIC_MarketRare.Image = My.Resources.ICO_Minus_off
        Else
            ' Rare-good ids are stored offset by 1000, so a stored 1005 reads row 5 of Ar_DBRares.
            ' Column 3 of that row forms the category image file name.
            Value_MarketRare.Text = Ar_DBRares(Ar_DBRegMarkets(ID, 20) - 1000, 2)

            If File.Exists(AppPath & "\GFX\Categories\Cat" & Ar_DBRares(Ar_DBRegMarkets(ID, 20) - 1000, 3) & ".jpg") = True Then
                ' Backslashes are swapped for the platform separator before loading, so the same
                ' path string works where the separator differs.
                GFX = Image.FromFile((AppPath & "\GFX\Categories\Cat" & Ar_DBRares(Ar_DBRegMarkets(ID, 20) - 1000, 3) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                PIC_MarketRare.Image = New Bitmap(GFX)
            Else
                PIC_MarketRare.Image = My.Resources.Unknown
            End If
        End If

        '_________________________________________________________________________________________________________________
        'Services
        If Ar_DBRegMarkets(ID, 13) = 0 Then
            ' Each service column follows the same rule: 0 means absent, with the close icon and a
            ' False flag, and any other value means present. The Has flags are form state kept for
            ' code beyond this method.
            HasRefuel = False
            PIC_Refuel.Image = My.Resources.close
        Else
            HasRefuel = True
            PIC_Refuel.Image = My.Resources.Service_Refuel
        End If

        If Ar_DBRegMarkets(ID, 14) = 0 Then
            HasRepair = False
            PIC_Repair.Image = My.Resources.close
        Else
            HasRepair = True
            PIC_Repair.Image = My.Resources.Service_Repair
        End If

        If Ar_DBRegMarkets(ID, 15) = 0 Then
            HasRearm = False
            PIC_Rearm.Image = My.Resources.close
        Else
            HasRearm = True
            PIC_Rearm.Image = My.Resources.Service_Rearm
        End If

        If Ar_DBRegMarkets(ID, 16) = 0 Then
            HasOutfit = False
            PIC_Outiftting.Image = My.Resources.close
            ' Outfitting is the only service whose background colour also changes with its state.
            PIC_Outiftting.BackColor = Color.Black
        Else
            HasOutfit = True
            PIC_Outiftting.Image = My.Resources.Service_Outfit
            PIC_Outiftting.BackColor = Color.Silver
        End If

        If Ar_DBRegMarkets(ID, 17) = 0 Then
            HasShipyard = False
            PIC_Shipyard.Image = My.Resources.close
        Else
            HasShipyard = True
            PIC_Shipyard.Image = My.Resources.Shipyard_dark
        End If

        If Ar_DBRegMarkets(ID, 18) = 0 Then
            HasBMarket = False
            PIC_BlackMarket.Image = My.Resources.close
        Else
            HasBMarket = True
            PIC_BlackMarket.Image = My.Resources.Service_BMarket
        End If

        ' The three broker services read columns 31, 35 and 36, not the 13 to 18 block.
        If Ar_DBRegMarkets(ID, 31) = 0 Then
            HasBroker = False
            PIC_Broker.Image = My.Resources.close
        Else
            HasBroker = True
            PIC_Broker.Image = My.Resources.Service_Broker
        End If

        If Ar_DBRegMarkets(ID, 35) = 0 Then
            HasTBroker = False
            PIC_TBroker.Image = My.Resources.close
        Else
            HasTBroker = True
            PIC_TBroker.Image = My.Resources.Service_TBroker
        End If

        If Ar_DBRegMarkets(ID, 36) = 0 Then
            HasMBroker = False
            PIC_MBroker.Image = My.Resources.close
        Else
            HasMBroker = True
            PIC_MBroker.Image = My.Resources.Service_MBroker
        End If

        '_________________________________________________________________________________________________________________
        'Faction
        If Ar_DBRegMarkets(ID, 6) = 0 Then
            Value_MarketAllegiance.Text = CL_None
        Else
            Value_MarketAllegiance.Text = Ar_DBAllegiance(Ar_DBRegMarkets(ID, 6), 2)
        End If

        ' The allegiance image is indexed by the raw code, including 0, so GFX_AllegianceTypes(0)
        ' supplies the image for no allegiance.
        PIC_MarketAllegiance.Image = GFX_AllegianceTypes(Ar_DBRegMarkets(ID, 6))

        Value_MarketFaction.Text = Ar_DBRegMarkets(ID, 26).ToString
        Value_MarketState.Text = Ar_DBRegMarkets(ID, 27).ToString
        Value_MarketGov.Text = Ar_DBRegMarkets(ID, 28).ToString
        '_________________________________________________________________________________________________________________
        'Koordinaten
        If HasPlanet = True Then

            ' Columns 23 to 25 hold x, y and z; GetRadius and XYZtoLatLon derive the radius and
            ' latitude/longitude from them.
            Value_MarketPlanet.Text = Ar_DBRegMarkets(ID, 30).ToString

            Dim Radius As Double = GetRadius(Ar_DBRegMarkets(ID, 23), Ar_DBRegMarkets(ID, 24), Ar_DBRegMarkets(ID, 25))
            Dim Lists As List(Of Double) = XYZtoLatLon(Ar_DBRegMarkets(ID, 23), Ar_DBRegMarkets(ID, 24), Ar_DBRegMarkets(ID, 25))

            Value_MarketRadius.Text = Format(Radius, "#,##0.000")
            Value_MarketLatitude.Text = Math.Round(Lists(0), 6)
            Value_MarketLongitude.Text = Math.Round(Lists(1), 6)

            ' Hiding the cover makes CheckSave validate the planet, radius, latitude and longitude
            ' fields.
            Market_PlanetCover.Visible = False
        Else
            ' With the cover in front, the planet fields are hidden, and CheckSave counts their
            ' four checks as passed.
            Market_PlanetCover.BringToFront()
            Market_PlanetCover.Visible = True
        End If

        '_________________________________________________________________________________________________________________
        'Checker(zuerst main checker)
        If Selected_DeleteEntry = True Then
            ' A delete skips all field validation and offers saving at once.
            BTN_Save.Visible = True
        Else
            FRM_TradeMarket_CheckSave()
        End If

        Me.Refresh()
    End Sub

    Public Sub FRM_TradeMarket_CheckSave()

        ' MA(1) to MA(9) each record one required check. All start False and MA(0) is never used.
        Dim MA(9) As Boolean
        'Name, Visits, Sector, Distance, Planet, Rare, Services
        'Default
        Chk_MarketName.BackColor = Color.LimeGreen
        ' Name, visits, sector and distance are always marked green and are not part of the nine
        ' checks.
        Chk_MarketVisits.BackColor = Color.LimeGreen
        Chk_MarketSectorID.BackColor = Color.LimeGreen
        Chk_MarketDistance.BackColor = Color.LimeGreen
        '-----------------------
        'Neueingabe oder Bearbeiten?
        If Selected_NewEntry = True Then
            'new
            Chk_MarketSystem.BackColor = Color.Red
            ' A new entry needs a system name that is non-empty, is not the CL_EnterName
            ' placeholder, and is found by Stars_FindCount.
            If Value_MarketSystem.Text <> "" And Value_MarketSystem.Text <> CL_EnterName Then
                If Stars_FindCount(Value_MarketSystem.Text) > 0 Then
                    Chk_MarketSystem.BackColor = Color.LimeGreen
                    MA(1) = True
                End If
            End If
        End If

        ' If neither the new nor the modify flag is set, MA(1) stays False and BTN_Save stays
        ' hidden.
        If Selected_ModifyEntry = True Then
            'modify
            Chk_MarketSystem.BackColor = Color.Red
            If Value_MarketSystem.Text <> "" Then
                If Stars_FindCount(Value_MarketSystem.Text) > 0 Then
                    Chk_MarketSystem.BackColor = Color.LimeGreen
                    MA(1) = True
                Else
                    ' When Stars_FindCount finds nothing, the name still passes if Stars_FindID
                    ' maps it to the system id stored in column 3 of the row at Market_MainID.
                    If Ar_DBRegMarkets(Market_MainID, 3) = Stars_FindID(Value_MarketSystem.Text, 0) Then
                        Chk_MarketSystem.BackColor = Color.LimeGreen
                        MA(1) = True
                    End If
                End If
            End If
        End If
        '-----------------------
        'Planetenart
        Chk_MarketType.BackColor = Color.Red
        ' The type check rejects only empty text and the "select type" placeholder built from
        ' CL_Select and CL_Type.
        If Value_MarketType.Text <> "" And Value_MarketType.Text <> CL_Select & " " & CL_Type Then
            Chk_MarketType.BackColor = Color.LimeGreen
            MA(2) = True
        End If

        '-----------------------
        'Economy
        Chk_MarketPEco.BackColor = Color.Red
        ' The economy checks reject only that placeholder; empty text passes.
        If Value_MarketPEco.Text <> CL_Select & " " & CL_Type Then
            Chk_MarketPEco.BackColor = Color.LimeGreen
            MA(3) = True
        End If

        Chk_MarketSEco.BackColor = Color.Red
        If Value_MarketSEco.Text <> CL_Select & " " & CL_Type Then
            Chk_MarketSEco.BackColor = Color.LimeGreen
            MA(4) = True
        End If
        '-----------------------
        'Rare
        Chk_MarketRare.BackColor = Color.LimeGreen

        'Services
        Chk_MarketServices.BackColor = Color.LimeGreen

        '-----------------------
        'Faction
        Chk_MarketAllegiance.BackColor = Color.Red
        If Value_MarketAllegiance.Text <> "" And Value_MarketAllegiance.Text <> CL_Select & " " & CL_SuperPower Then
            Chk_MarketAllegiance.BackColor = Color.LimeGreen
            MA(5) = True
        End If
        '-----------------------
        'Default
        Chk_MarketFaction.BackColor = Color.LimeGreen
        Chk_MarketState.BackColor = Color.LimeGreen
        Chk_MarketGov.BackColor = Color.LimeGreen
        '-----------------------
        'Koordinaten
        If Market_PlanetCover.Visible = False Then
            Chk_MarketPlanet.BackColor = Color.Red
            If Value_MarketPlanet.Text <> CL_EnterName Then
                Chk_MarketPlanet.BackColor = Color.LimeGreen
                MA(6) = True
            End If

            Chk_MarketRadius.BackColor = Color.Red
            ' Any radius text for which TryCDec returns 0 fails, including a real radius of zero.
            If TryCDec(Value_MarketRadius.Text, 0) <> 0 Then
                Chk_MarketRadius.BackColor = Color.LimeGreen
                MA(7) = True
            End If

            Chk_MarketLatitude.BackColor = Color.Red
            ' The bounds are inclusive, so -90 and 90 pass. A text for which TryCDec returns 0
            ' also lies in range and passes.
            If TryCDec(Value_MarketLatitude.Text, 0) >= -90 And TryCDec(Value_MarketLatitude.Text, 0) <= 90 Then
                Chk_MarketLatitude.BackColor = Color.LimeGreen
                MA(8) = True
            End If

            Chk_MarketLongitude.BackColor = Color.Red
            ' Longitude uses the same test with inclusive bounds of -180 and 180.
            If TryCDec(Value_MarketLongitude.Text, 0) >= -180 And TryCDec(Value_MarketLongitude.Text, 0) <= 180 Then
                Chk_MarketLongitude.BackColor = Color.LimeGreen
                MA(9) = True
            End If
        Else
            ' Without planet fields, the four coordinate checks are treated as satisfied so they
            ' cannot block saving.
            MA(6) = True
            MA(7) = True
            MA(8) = True
            MA(9) = True
        End If

        ' The button is hidden first, and the loop leaves at the first failed check. For example,
        ' if MA(5) is False, the method exits with the button still hidden.
        BTN_Save.Visible = False
        For i As Integer = 1 To 9
            If MA(i) = False Then
                Exit Sub
            End If
        Next
        BTN_Save.Visible = True
    End Sub

End Class
