' Renders the large position panel. Each call builds a new bitmap the size of
' Panel_PositionDisplay, picks a display mode from the ship state, paints the text and icons for
' that mode, and then assigns the bitmap to the panel. A first pass compares Current.ShipState,
' the location mode and the FSD flags with the stored PositionDisplayMode. Only when the mode
' changes does it swap the POS_GIF picture and set the POS_*Infos flags for the new mode. Later
' passes read only those flags, so the flags persist between calls and decide what is drawn until
' the next mode change. Layout comes from the region rectangles prepared by
' Define_Display_Regions, and each DrawString with the shared aFont is placed using a size from
' SetStringRegion. Hyperspace jumps and the init and status views leave early, so they skip the
' allegiance and security icons drawn at the bottom.
Imports Newtonsoft.Json
Imports System
Imports System.IO.Compression
Imports System.Media
Imports System.Data.SQLite
Imports System.Management
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Security
Imports System.Windows

Partial Public Class Panel_MainUI
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Takes no arguments and works only on shared form state: PositionDisplayMode, the POS_*Infos
    ''' flags, POS_GIF, some region rectangles, a few POSData fields and
    ''' Panel_PositionDisplay.Image. Because the mode flags survive between calls, repeated calls in
    ''' one state redraw the same view from the current data.
    ''' </summary>
    Sub Update_POSDisplayLarge()

        ' Nothing is drawn or changed while VELRELIN_start is True.
        If VELRELIN_start = False Then

            ' A new bitmap is made on every call, and all drawing below goes into it. It becomes
            ' visible only when assigned to Panel_PositionDisplay.Image at one of the exit points.
            ' When the jump mode is entered, this bitmap is replaced by a stored picture instead.
            Dim aBMP As New Bitmap(Panel_PositionDisplay.Width, Panel_PositionDisplay.Height)
            Dim aG As Graphics = Graphics.FromImage(aBMP)
            Dim Txt_Dimensions As SizeF

            aG.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            aG.DrawRectangle(Pens.Black, 0, 0, aBMP.Width, aBMP.Height)

            ' The region rectangles must be prepared before any of them is read. The market view
            ' later reassigns Line2Region and Back3Region within the same call, so code after that
            ' point sees different values from the ones set here.
            Define_Display_Regions()

            ' Each branch of this chain runs its body only when the state differs from the stored
            ' PositionDisplayMode. So the picture and flags are reset once per state change, not
            ' on every call. Docked selects the station picture indexed by Current.MarketTypeID
            ' and turns on the market view.
            If Current.ShipState = CL_Docked And PositionDisplayMode <> CL_Docked Then

                ' GFX_StationTypes is indexed directly by the market type, so Current.MarketTypeID
                ' must be a valid index into that collection.
                POS_GIF.Image = GFX_StationTypes(Current.MarketTypeID)
                POS_GIF.Visible = True

                PositionDisplayMode = CL_Docked

                POS_SystemInfos = False
                POS_MarketInfos = True
                POS_PlanetInfos = False
                POS_LocationInfos = False
                POS_SRVInfos = False
                POS_InitInfos = False
                POS_cStatusInfos = False

            ElseIf Current.ShipState = CL_Leaving And PositionDisplayMode <> CL_Leaving Then

                ' Leaving shows the same station picture and market view as docked; only the
                ' stored mode differs, which lets a later return to docked trigger a fresh reset.
                POS_GIF.Image = GFX_StationTypes(Current.MarketTypeID)
                POS_GIF.Visible = True

                PositionDisplayMode = CL_Leaving

                POS_SystemInfos = False
                POS_MarketInfos = True
                POS_PlanetInfos = False
                POS_LocationInfos = False
                POS_SRVInfos = False
                POS_InitInfos = False
                POS_cStatusInfos = False

            ElseIf Current.ShipState = CL_Approach And PositionDisplayMode <> CL_Approach Then

                ' During approach the picture depends on the landing gear only at the moment the
                ' mode changes. Lowering or raising the gear afterwards does not swap the image
                ' until the mode changes again.
                If ShipState.LandingGear = True Then

                    POS_GIF.Image = GFX_ShipState_Land

                Else

                    POS_GIF.Image = GFX_StationTypes(Current.MarketTypeID)

                End If

                POS_GIF.Visible = True

                PositionDisplayMode = CL_Approach

                POS_SystemInfos = False
                POS_MarketInfos = True
                POS_PlanetInfos = False
                POS_LocationInfos = False
                POS_SRVInfos = False
                POS_InitInfos = False
                POS_cStatusInfos = False

            ElseIf Current.ShipState = CL_SuperCruise And ShipState.FSD_Charging = False Then

                ' The mode check sits inside this branch, not in the ElseIf, so in supercruise
                ' without charging the chain always stops here, even when nothing changes. The two
                ' inner checks exclude each other on Current.Planetary: near a planet the planet
                ' picture and planet view are used, otherwise the supercruise picture and system
                ' view.
                If Current.Planetary = True And PositionDisplayMode <> CL_SuperCruise Then

                    POS_GIF.Image = GFX_ShipState_Planet
                    POS_GIF.Visible = True

                    PositionDisplayMode = CL_SuperCruise

                    POS_SystemInfos = False
                    POS_MarketInfos = False
                    POS_PlanetInfos = True
                    POS_LocationInfos = False
                    POS_SRVInfos = False
                    POS_InitInfos = False
                    POS_cStatusInfos = False

                End If

                If Current.Planetary = False And PositionDisplayMode <> CL_SuperCruise Then

                    POS_GIF.Image = GFX_ShipState_SuperCruise
                    POS_GIF.Visible = True

                    PositionDisplayMode = CL_SuperCruise

                    POS_SystemInfos = True
                    POS_MarketInfos = False
                    POS_PlanetInfos = False
                    POS_LocationInfos = False
                    POS_SRVInfos = False
                    POS_InitInfos = False
                    POS_cStatusInfos = False

                End If

            ElseIf Current.ShipState = CL_NormalFlight And ShipState.FSD_Charging = False Then

                ' Normal flight picks one of four views from two tests, Planetary and whether
                ' MarketID is 0. For example, Planetary True with MarketID 0 gives the planet
                ' view, with the landing picture while the gear is down. Any nonzero MarketID
                ' gives the station picture and market view, whether planetary or not.
                If Current.Planetary = True And PositionDisplayMode <> CL_NormalFlight Then

                    ' A MarketID of 0 takes the planet path; any other value shows the station
                    ' picture keyed by MarketTypeID with the market view.
                    If Current.MarketID = 0 Then

                        If ShipState.LandingGear = True Then

                            POS_GIF.Image = GFX_ShipState_Land

                        Else

                            POS_GIF.Image = GFX_ShipState_Planet

                        End If

                        POS_GIF.Visible = True

                        PositionDisplayMode = CL_NormalFlight

                        POS_SystemInfos = False
                        POS_MarketInfos = False
                        POS_PlanetInfos = True
                        POS_LocationInfos = False
                        POS_SRVInfos = False
                        POS_InitInfos = False
                        POS_cStatusInfos = False

                    Else

                        POS_GIF.Image = GFX_StationTypes(Current.MarketTypeID)
                        POS_GIF.Visible = True

                        PositionDisplayMode = CL_NormalFlight

                        POS_SystemInfos = False
                        POS_MarketInfos = True
                        POS_PlanetInfos = False
                        POS_LocationInfos = False
                        POS_SRVInfos = False
                        POS_InitInfos = False
                        POS_cStatusInfos = False

                    End If

                End If

                If Current.Planetary = False And PositionDisplayMode <> CL_NormalFlight Then

                    ' Away from a planet, MarketID 0 gives the flight picture with the system
                    ' view; any other value gives the station picture and market view.
                    If Current.MarketID = 0 Then

                        POS_GIF.Image = GFX_ShipState_Flight
                        POS_GIF.Visible = True

                        PositionDisplayMode = CL_NormalFlight

                        POS_SystemInfos = True
                        POS_MarketInfos = False
                        POS_PlanetInfos = False
                        POS_LocationInfos = False
                        POS_SRVInfos = False
                        POS_InitInfos = False
                        POS_cStatusInfos = False

                    Else

                        POS_GIF.Image = GFX_StationTypes(Current.MarketTypeID)
                        POS_GIF.Visible = True

                        PositionDisplayMode = CL_NormalFlight

                        POS_SystemInfos = False
                        POS_MarketInfos = True
                        POS_PlanetInfos = False
                        POS_LocationInfos = False
                        POS_SRVInfos = False
                        POS_InitInfos = False
                        POS_cStatusInfos = False

                    End If

                End If

            ElseIf Current.ShipState = CL_UnDocked And PositionDisplayMode <> CL_UnDocked Then

                ' Undocking shows the launch picture with the market view. Liftoff, in the next
                ' branch, reuses the launch picture but switches to the planet view.
                POS_GIF.Image = GFX_ShipState_Launch
                POS_GIF.Visible = True

                PositionDisplayMode = CL_UnDocked

                POS_SystemInfos = False
                POS_MarketInfos = True
                POS_PlanetInfos = False
                POS_LocationInfos = False
                POS_SRVInfos = False
                POS_InitInfos = False
                POS_cStatusInfos = False

            ElseIf Current.ShipState = CL_Liftoff And PositionDisplayMode <> CL_Liftoff Then

                POS_GIF.Image = GFX_ShipState_Launch
                POS_GIF.Visible = True

                PositionDisplayMode = CL_Liftoff

                POS_SystemInfos = False
                POS_MarketInfos = False
                POS_PlanetInfos = True
                POS_LocationInfos = False
                POS_SRVInfos = False
                POS_InitInfos = False
                POS_cStatusInfos = False

            ElseIf Current.ShipState = CL_Landed And PositionDisplayMode <> CL_Landed Then

                ' Landed keeps the planet picture and the planet view.
                POS_GIF.Image = GFX_ShipState_Planet
                POS_GIF.Visible = True

                PositionDisplayMode = CL_Landed

                POS_SystemInfos = False
                POS_MarketInfos = False
                POS_PlanetInfos = True
                POS_LocationInfos = False
                POS_SRVInfos = False
                POS_InitInfos = False
                POS_cStatusInfos = False

            ElseIf Current.ShipState = CL_SRV = True And POS_Loc_Mode = False And PositionDisplayMode <> CL_SRV Then

                ' The condition parses as (Current.ShipState = CL_SRV) = True, and the branch is
                ' skipped while POS_Loc_Mode is on, so the location block below takes over. This
                ' is the only branch that turns on two flags, planet and SRV, which makes the
                ' planet view draw its SRV rows.
                POS_GIF.Image = GFX_ShipState_SRV
                POS_GIF.Visible = True

                PositionDisplayMode = CL_SRV

                POS_SystemInfos = False
                POS_MarketInfos = False
                POS_PlanetInfos = True
                POS_LocationInfos = False
                POS_SRVInfos = True
                POS_InitInfos = False
                POS_cStatusInfos = False

            End If

            If POS_Loc_Mode = True And PositionDisplayMode <> "Location" Then

                ' This runs after the ship-state chain, so an active location mode overrides
                ' whatever the chain just set. The literal "Location" is stored as the mode, and
                ' the picture comes from GFX_Locations indexed by POS_Loc_CatID.
                POS_GIF.Image = GFX_Locations(POS_Loc_CatID)
                POS_GIF.Visible = True

                PositionDisplayMode = "Location"

                POS_SystemInfos = False
                POS_MarketInfos = False
                POS_PlanetInfos = False
                POS_LocationInfos = True
                POS_SRVInfos = False
                POS_InitInfos = False
                POS_cStatusInfos = False

            End If

            If ShipState.FSD_Charging = True And PositionDisplayMode <> "Charging" Then

                ' This runs after both the chain and the location block, so charging the FSD
                ' overrides both. The view comes from two tests: when a market is present, it is
                ' the market view in either case. Without a market, a planetary position gives the
                ' planet view and any other position gives the system view.
                POS_GIF.Image = GFX_ShipState_ChargingFSD
                POS_GIF.Visible = True

                PositionDisplayMode = "Charging"

                If Current.Planetary = True Then

                    If Current.MarketPresent = True Then

                        POS_SystemInfos = False
                        POS_MarketInfos = True
                        POS_PlanetInfos = False
                        POS_LocationInfos = False
                        POS_SRVInfos = False
                        POS_InitInfos = False
                        POS_cStatusInfos = False

                    Else

                        POS_SystemInfos = False
                        POS_MarketInfos = False
                        POS_PlanetInfos = True
                        POS_LocationInfos = False
                        POS_SRVInfos = False
                        POS_InitInfos = False
                        POS_cStatusInfos = False

                    End If

                Else

                    If Current.MarketPresent = True Then

                        POS_SystemInfos = False
                        POS_MarketInfos = True
                        POS_PlanetInfos = False
                        POS_LocationInfos = False
                        POS_SRVInfos = False
                        POS_InitInfos = False
                        POS_cStatusInfos = False

                    Else

                        POS_SystemInfos = True
                        POS_MarketInfos = False
                        POS_PlanetInfos = False
                        POS_LocationInfos = False
                        POS_SRVInfos = False
                        POS_InitInfos = False
                        POS_cStatusInfos = False

                    End If

                End If

            End If

            If ShipState.FSD_Jump = True And ShipState.FSD_Hyperspace = True And ShipState.FSD_Charging = False Then

                ' All three FSD flags must hold, so while charging this is skipped and the Else
                ' path redraws the charging view. On entering the jump mode, the stored jump
                ' picture replaces the newly drawn bitmap and the method ends at once. On later
                ' calls the mode is already set, so this inner test fails and the outer Else is
                ' not taken. Nothing is assigned, and the panel keeps the jump picture until the
                ' flags change.
                If PositionDisplayMode <> CL_FSDJump Then

                    ' The animated picture box is hidden so that only the static jump image shows.
                    POS_GIF.Visible = False

                    aBMP = GFX_ShipState_FSD

                    ' The state label text is set only here, to the jump caption.
                    DISP_POS_State.Text = CL_FSDJump

                    Panel_PositionDisplay.Image = aBMP
                    PositionDisplayMode = CL_FSDJump

                    POS_SystemInfos = False
                    POS_MarketInfos = False
                    POS_PlanetInfos = False
                    POS_LocationInfos = False
                    POS_InitInfos = False
                    POS_cStatusInfos = False

                    ' FlipFlop is reset each time the jump mode is entered; this method does not
                    ' read it anywhere else.
                    FlipFlop = False

                    ' The note indicator follows POSData.NoteAvailable at the moment the jump
                    ' starts.
                    POS_Note.Visible = POSData.NoteAvailable

                    Exit Sub

                End If

            Else

                ' This tests POSData.ShipState, not Current.ShipState, and Relay_Crossover_Mode
                ' forces the same init view whatever the state. Unlike the chain above, it has no
                ' mode-change guard and runs on every call that reaches here, overriding any flags
                ' set earlier.
                If POSData.ShipState = CL_Init Or Relay_Crossover_Mode = True Then

                    POS_GIF.Visible = False

                    PositionDisplayMode = CL_Init

                    POS_SystemInfos = False
                    POS_MarketInfos = False
                    POS_PlanetInfos = False
                    POS_LocationInfos = False
                    POS_SRVInfos = False
                    POS_InitInfos = True
                    POS_cStatusInfos = False

                End If

                ' Checked after the init test, so a status state replaces the init flags just set.
                ' This is also unguarded and runs on every pass.
                If POSData.ShipState = CL_cStatus Then

                    POS_GIF.Visible = False

                    PositionDisplayMode = CL_cStatus

                    POS_SystemInfos = False
                    POS_MarketInfos = False
                    POS_PlanetInfos = False
                    POS_LocationInfos = False
                    POS_SRVInfos = False
                    POS_InitInfos = False
                    POS_cStatusInfos = True

                End If

                'Large Info Fonts
                If POS_InitInfos Or POS_cStatusInfos Or Relay_Crossover_Mode Then

                    ' The large-font view ends with its own Exit Sub, so the allegiance and
                    ' security icons at the bottom are never drawn in the init or status views.
                    Dim b As New SolidBrush(POSData.StarSystem.FontColor)

                    ' The star system text is centered on the whole panel: x is half the panel
                    ' width minus half the text width. For a 400 px panel and 120 px of text, x =
                    ' 200 - 60 = 140, and y is found the same way from the heights.
                    Txt_Dimensions = SetStringRegion(POSData.StarSystem.Content, POSData.StarSystem.FontSize, Panel_PositionDisplay.Width, Panel_PositionDisplay.Height)

                    aG.DrawString(POSData.StarSystem.Content, aFont, b, Panel_PositionDisplay.Width / 2 - Txt_Dimensions.Width / 2, Panel_PositionDisplay.Height / 2 - Txt_Dimensions.Height / 2)

                    b = New SolidBrush(POSData.Economy.FontColor)

                    Dim Txt_Dimensions_2 As SizeF

                    Txt_Dimensions_2 = SetStringRegion(POSData.Economy.Content, POSData.Economy.FontSize, Panel_PositionDisplay.Width, Panel_PositionDisplay.Height)

                    ' The economy line is centered on its own width but starts at half the panel
                    ' height plus half the system text height, so it sits directly under the
                    ' system line and the two lines stack around the middle.
                    aG.DrawString(POSData.Economy.Content, aFont, b, Panel_PositionDisplay.Width / 2 - Txt_Dimensions_2.Width / 2, Panel_PositionDisplay.Height / 2 + Txt_Dimensions.Height / 2)

                    ' Only the init view adds the four corner fields; the status view shows just
                    ' the two centered lines.
                    If POS_InitInfos = True Then

                        b = New SolidBrush(POSData.Allegiance.FontColor)

                        Txt_Dimensions_2 = SetStringRegion(POSData.Allegiance.Content, POSData.Allegiance.FontSize, HeaderRegion.Width, HeaderRegion.Height)

                        aG.DrawString(POSData.Allegiance.Content, aFont, b, HeaderRegion.Left, HeaderRegion.Top + (HeaderRegion.Height - Txt_Dimensions_2.Height) / 2)

                        b = New SolidBrush(POSData.LastUpdate.FontColor)

                        Txt_Dimensions_2 = SetStringRegion(POSData.LastUpdate.Content, POSData.LastUpdate.FontSize, Back1Region.Width, Back1Region.Height)

                        aG.DrawString(POSData.LastUpdate.Content, aFont, b, Back1Region.Left, Back1Region.Top + (Back1Region.Height - Txt_Dimensions_2.Height) / 2)

                        b = New SolidBrush(POSData.BuyPrice.FontColor)

                        Txt_Dimensions_2 = SetStringRegion(POSData.BuyPrice.Content, POSData.BuyPrice.FontSize, Line3Region.Width, Line3Region.Height)

                        aG.DrawString(POSData.BuyPrice.Content, aFont, b, Line3Region.Left, Line3Region.Top + (Line3Region.Height - Txt_Dimensions_2.Height) / 2)

                        b = New SolidBrush(POSData.SellPrice.FontColor)

                        Txt_Dimensions_2 = SetStringRegion(POSData.SellPrice.Content, POSData.SellPrice.FontSize, Back4Region.Width, Back4Region.Height)

                        aG.DrawString(POSData.SellPrice.Content, aFont, b, Back4Region.Left, Back3Region.Top + (Back4Region.Height - Txt_Dimensions_2.Height) / 2)

                    End If

                    ' The bitmap is assigned here because the Exit Sub that follows skips the
                    ' final assignment at the end of the method.
                    Panel_PositionDisplay.Image = aBMP

                    Exit Sub

                End If

                ' The header shows the location name. The right-hand Back1 to Back4 fields show
                ' gravity, temperature, radius and distance, each right-aligned, with a gray
                ' placeholder whenever the value is not above zero.
                If POS_PlanetInfos = True Then

                    Dim b As New SolidBrush(POSData.Location.FontColor)
                    Dim Txt_Dimensions_2 As SizeF

                    Txt_Dimensions_2 = SetStringRegion(POSData.Location.Content, POSData.Location.FontSize, HeaderRegion.Width, HeaderRegion.Height)

                    aG.DrawString(POSData.Location.Content, aFont, b, HeaderRegion.Left, HeaderRegion.Top + (HeaderRegion.Height - Txt_Dimensions_2.Height) / 2)

                    'Contents
                    If Current.GForce > 0 Then

                        ' Zero or negative gravity counts as unknown. Known values use the "0.00"
                        ' format, so 0.987 shows as "0.99 g".
                        b = New SolidBrush(VELRELIN_Color)

                        ' Right alignment puts x at Left + Width minus the text width. With
                        ' Back1Region at Left 300 and Width 90 and text 50 wide, the text starts
                        ' at 340 and ends flush with the region's right edge.
                        Txt_Dimensions = SetStringRegion(Format(Current.GForce, "0.00") & " g", 11, Back1Region.Width, Back1Region.Height)

                        aG.DrawString(Format(Current.GForce, "0.00") & " g", aFont, b, Back1Region.Left + Back1Region.Width - Txt_Dimensions.Width, Back1Region.Top + (Back1Region.Height - Txt_Dimensions.Height) / 2)

                    Else

                        b = New SolidBrush(Color.Gray)

                        Txt_Dimensions = SetStringRegion("??? g", 11, Back1Region.Width, Back1Region.Height)

                        aG.DrawString("??? g", aFont, b, Back1Region.Left + Back1Region.Width - Txt_Dimensions.Width, Back1Region.Top + (Back1Region.Height - Txt_Dimensions.Height) / 2)

                    End If

                    ' The value has 274 subtracted and is shown in °C with one decimal, so 300
                    ' becomes "26.0 °C". Zero or below shows the gray placeholder.
                    If Current.PlanetTemp > 0 Then

                        b = New SolidBrush(VELRELIN_Color)

                        Txt_Dimensions = SetStringRegion(Format(Current.PlanetTemp - 274, "0.0") & " °C", 11, Back2Region.Width, Back2Region.Height)

                        aG.DrawString(Format(Current.PlanetTemp - 274, "0.0") & " °C", aFont, b, Back2Region.Left + Back2Region.Width - Txt_Dimensions.Width, Back2Region.Top + (Back2Region.Height - Txt_Dimensions.Height) / 2)
                    Else

                        b = New SolidBrush(Color.Gray)

                        Txt_Dimensions = SetStringRegion("??? °C", 11, Back2Region.Width, Back2Region.Height)

                        aG.DrawString("??? °C", aFont, b, Back2Region.Left + Back2Region.Width - Txt_Dimensions.Width, Back2Region.Top + (Back2Region.Height - Txt_Dimensions.Height) / 2)

                    End If

                    ' The "#,##0" format rounds to a whole number with group separators, so 6371.4
                    ' shows as "6,371 km" in an English culture.
                    If Current.PlanetRadius > 0 Then

                        b = New SolidBrush(VELRELIN_Color)

                        Txt_Dimensions = SetStringRegion(Format(Current.PlanetRadius, "#,##0") & " km", 11, Back3Region.Width, Back3Region.Height)

                        aG.DrawString(Format(Current.PlanetRadius, "#,##0") & " km", aFont, b, Back3Region.Left + Back3Region.Width - Txt_Dimensions.Width, Back3Region.Top + (Back3Region.Height - Txt_Dimensions.Height) / 2)

                    Else

                        b = New SolidBrush(Color.Gray)

                        Txt_Dimensions = SetStringRegion("??? km", 11, Back3Region.Width, Back3Region.Height)

                        aG.DrawString("??? km", aFont, b, Back3Region.Left + Back3Region.Width - Txt_Dimensions.Width, Back3Region.Top + (Back3Region.Height - Txt_Dimensions.Height) / 2)

                    End If

                    ' Formatted the same way as the radius, followed by LS; zero or below shows
                    ' the placeholder.
                    If Current.SystemLocation > 0 Then

                        b = New SolidBrush(VELRELIN_Color)

                        Txt_Dimensions = SetStringRegion(Format(Current.SystemLocation, "#,##0") & " LS", 11, Back4Region.Width, Back4Region.Height)
                        aG.DrawString(Format(Current.SystemLocation, "#,##0") & " LS", aFont, b, Back4Region.Left + Back4Region.Width - Txt_Dimensions.Width, Back4Region.Top + (Back4Region.Height - Txt_Dimensions.Height) / 2)

                    Else

                        b = New SolidBrush(Color.Gray)

                        Txt_Dimensions = SetStringRegion("??? LS", 11, Back4Region.Width, Back4Region.Height)

                        aG.DrawString("??? LS", aFont, b, Back4Region.Left + Back4Region.Width - Txt_Dimensions.Width, Back4Region.Top + (Back4Region.Height - Txt_Dimensions.Height) / 2)

                    End If

                    b = New SolidBrush(Color.White)

                    Dim Lbl_D As SizeF

                    ' The label width Lbl_D is measured first so the value can start right after
                    ' the label on the same row.
                    Lbl_D = SetStringRegion(CL_Class, 11, Line1Region.Width, Line1Region.Height)

                    aG.DrawString(CL_Class, aFont, b, Line1Region.Left, Line1Region.Top + (Line1Region.Height - Lbl_D.Height) / 2)

                    ' An empty planet class is shown as CL_NotScanned in gray. Known values use
                    ' VELRELIN_Color throughout.
                    If Current.PlanetClass <> "" Then

                        ' Known planet classes are drawn right after the class label, vertically
                        ' centered in the first row.
                        b = New SolidBrush(VELRELIN_Color)

                        Txt_Dimensions = SetStringRegion(Current.PlanetClass, 11, Line1Region.Width, Line1Region.Height)

                        aG.DrawString(Current.PlanetClass, aFont, b, Line1Region.Left + Lbl_D.Width, Line1Region.Top + (Line1Region.Height - Txt_Dimensions.Height) / 2)

                    Else

                        b = New SolidBrush(Color.Gray)

                        Txt_Dimensions = SetStringRegion(CL_NotScanned, 11, Line1Region.Width, Line1Region.Height)

                        aG.DrawString(CL_NotScanned, aFont, b, Line1Region.Left + Lbl_D.Width, Line1Region.Top + (Line1Region.Height - Txt_Dimensions.Height) / 2)

                    End If

                    ' Only the SRV view, turned on by the SRV branch, replaces the markets and
                    ' locations rows with driving time and distance.
                    If POS_SRVInfos = True Then

                        b = New SolidBrush(Color.White)

                        Lbl_D = SetStringRegion(CL_Duration, 11, Line2Region.Width, Line2Region.Height)

                        aG.DrawString(CL_Duration, aFont, b, Line2Region.Left, Line2Region.Top + (Line2Region.Height - Lbl_D.Height) / 2)

                        b = New SolidBrush(VELRELIN_Color)

                        Dim Txt_DateTime As String = ""

                        ' SRV_Time is formatted as minutes and seconds, each padded to two digits.
                        ' 7 gives "00:07" and 45 gives "00:45". 125 gives Min 2 and Sec 5, so
                        ' "02:05", and 700 gives "11:40". From 6000 upward the minutes simply grow
                        ' past two digits.
                        If Current.SRV_Time < 60 Then

                            If Current.SRV_Time < 10 Then

                                Txt_DateTime = "00:0" & Current.SRV_Time

                            Else

                                Txt_DateTime = "00:" & Current.SRV_Time

                            End If

                        Else

                            ' The floor of the division gives whole minutes, and subtracting them
                            ' leaves the remaining seconds.
                            Dim Min As Integer = Math.Floor(Current.SRV_Time / 60)
                            Dim Sec As Integer = Current.SRV_Time - (Min * 60)

                            If Min < 10 Then

                                Txt_DateTime = "0" & Min & ":"

                                If Sec < 10 Then

                                    Txt_DateTime += "0" & Sec

                                Else

                                    Txt_DateTime &= Sec

                                End If

                            Else

                                Txt_DateTime = Min & ":"

                                If Sec < 10 Then

                                    Txt_DateTime += "0" & Sec

                                Else

                                    Txt_DateTime &= Sec

                                End If

                            End If

                        End If

                        aG.DrawString(Txt_DateTime, aFont, b, Line2Region.Left + Lbl_D.Width, Line2Region.Top + (Line2Region.Height - Txt_Dimensions.Height) / 2)

                        b = New SolidBrush(Color.White)

                        Lbl_D = SetStringRegion(CL_Distance, 11, Line3Region.Width, Line3Region.Height)

                        aG.DrawString(CL_Distance, aFont, b, Line3Region.Left, Line3Region.Top + (Line3Region.Height - Txt_Dimensions.Height) / 2)

                        b = New SolidBrush(VELRELIN_Color)

                        Dim Txt_SRVDistance As String = ""

                        ' Below 1 km the distance is shown in whole meters, truncated: 0.4567
                        ' gives 456 m. From 1 upward it is rounded to three decimals in km:
                        ' 2.34567 gives 2.346 km.
                        If Current.SRV_Distance < 1 Then

                            Txt_SRVDistance = Math.Floor(Current.SRV_Distance * 1000) & " m"

                        Else

                            Txt_SRVDistance = Math.Round(Current.SRV_Distance, 3) & " km"

                        End If

                        aG.DrawString(Txt_SRVDistance, aFont, b, Line3Region.Left + Lbl_D.Width, Line3Region.Top + (Line3Region.Height - Txt_Dimensions.Height) / 2)

                    Else

                        ' Outside the SRV view, the second row lists markets. The third row lists
                        ' either signal counts or locations, depending on
                        ' Player.ExplorationActive.
                        b = New SolidBrush(Color.White)

                        Lbl_D = SetStringRegion(CL_Markets, 11, Line2Region.Width, Line2Region.Height)

                        aG.DrawString(CL_Markets, aFont, b, Line2Region.Left, Line2Region.Top + (Line2Region.Height - Lbl_D.Height) / 2)

                        b = New SolidBrush(VELRELIN_Color)

                        Txt_Dimensions = SetStringRegion(Current.PlanetMarkets, 11, Line2Region.Width, Line2Region.Height)

                        aG.DrawString(Current.PlanetMarkets, aFont, b, Line2Region.Left + Lbl_D.Width, Line2Region.Top + (Line2Region.Height - Txt_Dimensions.Height) / 2)

                        Dim LabelTxt As String
                        If Player.ExplorationActive Then

                            LabelTxt = CL_Signals

                        Else

                            LabelTxt = CL_Locations

                        End If

                        b = New SolidBrush(Color.White)

                        Lbl_D = SetStringRegion(LabelTxt, 11, Line3Region.Width, Line3Region.Height)

                        aG.DrawString(LabelTxt, aFont, b, Line3Region.Left, Line3Region.Top + (Line3Region.Height - Lbl_D.Height) / 2)

                        ' Icons start 4 px after the label. LocY centers an icon of height 20 *
                        ' Ar_DBPanel(1, 5) / 100 in the row. With that setting at 150 the icon is
                        ' 30 px, and in a 40 px row its top sits 5 px below the row top.
                        Dim LocX As Integer = Line3Region.Left + Lbl_D.Width + 4
                        Dim LocY As Integer = Line3Region.Top + ((Line3Region.Height - (20 * Ar_DBPanel(1, 5) / 100)) / 2)

                        If Player.ExplorationActive Then

                            ' Fetches the cartography records for the current star and body; the
                            ' Signals text of each record is parsed line by line to total the
                            ' counts.
                            Dim Signals As List(Of CartoInfoClass) = GetData_Cartography(Current.StarID, Current.BodyName)

                            Dim Bio As Integer = 0
                            Dim Geo As Integer = 0

                            For Each S As CartoInfoClass In Signals

                                ' CChar keeps only the first character of vbCrLf, so the text is
                                ' split on carriage returns. For each piece that contains the bio
                                ' or geo label, the label is removed and Val reads the leading
                                ' number. A piece without a number adds 0.
                                Dim D() As String = S.Signals.Split(CChar(vbCrLf))

                                For Each V As String In D

                                    If V.Contains(CL_Bio) Then

                                        Bio += Val(Replace(V, CL_Bio, ""))

                                    End If

                                    If V.Contains(CL_Geo) Then

                                        Geo += Val(Replace(V, CL_Geo, ""))

                                    End If

                                Next

                            Next

                            ' Each nonzero count draws the number and then its icon. X then
                            ' advances by the text width plus 25 scaled px, which leaves a 5
                            ' scaled px gap after the 20 scaled px icon.
                            If Bio > 0 Then

                                b = New SolidBrush(Color.White)

                                Dim bIco_Dimensions As SizeF

                                ' The number is measured with the Visits font size so the icon can
                                ' be placed right after the digits.
                                bIco_Dimensions = SetStringRegion(Bio, POSData.Visits.FontSize, Back3Region.Width, Back3Region.Height)

                                aG.DrawString(Bio, aFont, b, LocX, LocY)
                                aG.DrawImage(ICO_Locations(5), New Rectangle(LocX + bIco_Dimensions.Width, LocY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                                LocX += bIco_Dimensions.Width + (25 * Ar_DBPanel(1, 5) / 100)

                            End If

                            If Geo > 0 Then

                                b = New SolidBrush(Color.White)

                                Dim gIco_Dimensions As SizeF

                                gIco_Dimensions = SetStringRegion(Geo, POSData.Visits.FontSize, Back3Region.Width, Back3Region.Height)

                                aG.DrawString(Geo, aFont, b, LocX, LocY)
                                aG.DrawImage(ICO_Locations(4), New Rectangle(LocX + gIco_Dimensions.Width, LocY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                                LocX += gIco_Dimensions.Width + (25 * Ar_DBPanel(1, 5) / 100)

                            End If


                        Else

                            ' Without exploration, the stored locations text is written after the
                            ' label instead of icons.
                            b = New SolidBrush(VELRELIN_Color)

                            Txt_Dimensions = SetStringRegion(Current.PlanetLocations, 11, Line3Region.Width, Line3Region.Height)

                            aG.DrawString(Current.PlanetLocations, aFont, b, Line3Region.Left + Lbl_D.Width, Line3Region.Top + (Line3Region.Height - Txt_Dimensions.Height) / 2)

                        End If

                    End If

                End If

                ' The location view shows the header name, a type row and a visits row. It adds
                ' the distance and the four body values only when the position is planetary.
                If POS_LocationInfos = True Then

                    Dim b As New SolidBrush(POSData.Location.FontColor)
                    Dim Txt_Dimensions_2 As SizeF

                    Txt_Dimensions_2 = SetStringRegion(POSData.Location.Content, POSData.Location.FontSize, HeaderRegion.Width, HeaderRegion.Height)

                    aG.DrawString(POSData.Location.Content, aFont, b, HeaderRegion.Left, HeaderRegion.Top + (HeaderRegion.Height - Txt_Dimensions_2.Height) / 2)

                    b = New SolidBrush(Color.White)

                    Dim Lbl_D As SizeF

                    Lbl_D = SetStringRegion(CL_Type, 11, Line1Region.Width, Line1Region.Height)

                    aG.DrawString(CL_Type, aFont, b, Line1Region.Left, Line1Region.Top + (Line1Region.Height - Lbl_D.Height) / 2)

                    ' An empty location type shows CL_Unknown in gray instead.
                    If POSData.LocationType.Content <> "" Then

                        b = New SolidBrush(VELRELIN_Color)

                        Txt_Dimensions_2 = SetStringRegion(POSData.LocationType.Content, 11, Line1Region.Width, Line1Region.Height)

                        aG.DrawString(POSData.LocationType.Content, aFont, b, Line1Region.Left + Lbl_D.Width, Line1Region.Top + (Line1Region.Height - Txt_Dimensions_2.Height) / 2)

                    Else

                        b = New SolidBrush(Color.Gray)

                        Txt_Dimensions_2 = SetStringRegion(CL_Unknown, 11, Line1Region.Width, Line1Region.Height)

                        aG.DrawString(CL_Unknown, aFont, b, Line1Region.Left + Lbl_D.Width, Line1Region.Top + (Line1Region.Height - Txt_Dimensions_2.Height) / 2)

                    End If

                    b = New SolidBrush(Color.White)

                    Lbl_D = SetStringRegion(CL_Visits, 11, Line2Region.Width, Line2Region.Height)

                    aG.DrawString(CL_Visits, aFont, b, Line2Region.Left, Line2Region.Top + (Line2Region.Height - Lbl_D.Height) / 2)

                    b = New SolidBrush(VELRELIN_Color)

                    Txt_Dimensions_2 = SetStringRegion(POSData.Visits.Content, 11, Line2Region.Width, Line2Region.Height)

                    aG.DrawString(POSData.Visits.Content, aFont, b, Line2Region.Left + Lbl_D.Width, Line2Region.Top + (Line2Region.Height - Txt_Dimensions_2.Height) / 2)

                    ' Off-planet, the third row and the Back1 to Back4 fields stay blank in this
                    ' view.
                    If Current.Planetary = True Then

                        b = New SolidBrush(Color.White)

                        Lbl_D = SetStringRegion(CL_Distance, 11, Line3Region.Width, Line3Region.Height)

                        aG.DrawString(CL_Distance, aFont, b, Line3Region.Left, Line3Region.Top + (Line3Region.Height - Lbl_D.Height) / 2)

                        b = New SolidBrush(VELRELIN_Color)

                        Txt_Dimensions_2 = SetStringRegion(POSData.Distance.Content, 11, Line3Region.Width, Line3Region.Height)

                        aG.DrawString(POSData.Distance.Content, aFont, b, Line3Region.Left + Lbl_D.Width, Line3Region.Top + (Line3Region.Height - Txt_Dimensions_2.Height) / 2)

                        'PDS Class
                        If Current.GForce > 0 Then

                            ' Same thresholds and formats as the planet view. Here, known gravity,
                            ' temperature and distance are drawn in white, and radius in
                            ' VELRELIN_Color.
                            b = New SolidBrush(Color.White)

                            Txt_Dimensions = SetStringRegion(Format(Current.GForce, "0.00") & " g", 11, Back1Region.Width, Back1Region.Height)

                            aG.DrawString(Format(Current.GForce, "0.00") & " g", aFont, b, Back1Region.Left + Back1Region.Width - Txt_Dimensions.Width, Back1Region.Top + (Back1Region.Height - Txt_Dimensions.Height) / 2)

                        Else

                            b = New SolidBrush(Color.Gray)

                            Txt_Dimensions = SetStringRegion("??? g", 11, Back1Region.Width, Back1Region.Height)

                            aG.DrawString("??? g", aFont, b, Back1Region.Left + Back1Region.Width - Txt_Dimensions.Width, Back1Region.Top + (Back1Region.Height - Txt_Dimensions.Height) / 2)

                        End If

                        If Current.PlanetTemp > 0 Then

                            b = New SolidBrush(Color.White)

                            Txt_Dimensions = SetStringRegion(Format(Current.PlanetTemp - 274, "0.0") & " °C", 11, Back2Region.Width, Back2Region.Height)

                            aG.DrawString(Format(Current.PlanetTemp - 274, "0.0") & " °C", aFont, b, Back2Region.Left + Back2Region.Width - Txt_Dimensions.Width, Back2Region.Top + (Back2Region.Height - Txt_Dimensions.Height) / 2)
                        Else

                            b = New SolidBrush(Color.Gray)

                            Txt_Dimensions = SetStringRegion("??? °C", 11, Back2Region.Width, Back2Region.Height)

                            aG.DrawString("??? °C", aFont, b, Back2Region.Left + Back2Region.Width - Txt_Dimensions.Width, Back2Region.Top + (Back2Region.Height - Txt_Dimensions.Height) / 2)

                        End If

                        If Current.PlanetRadius > 0 Then

                            b = New SolidBrush(VELRELIN_Color)

                            Txt_Dimensions = SetStringRegion(Format(Current.PlanetRadius, "#,##0") & " km", 11, Back3Region.Width, Back3Region.Height)

                            aG.DrawString(Format(Current.PlanetRadius, "#,##0") & " km", aFont, b, Back3Region.Left + Back3Region.Width - Txt_Dimensions.Width, Back3Region.Top + (Back3Region.Height - Txt_Dimensions.Height) / 2)

                        Else

                            b = New SolidBrush(Color.Gray)

                            Txt_Dimensions = SetStringRegion("??? km", 11, Back3Region.Width, Back3Region.Height)

                            aG.DrawString("??? km", aFont, b, Back3Region.Left + Back3Region.Width - Txt_Dimensions.Width, Back3Region.Top + (Back3Region.Height - Txt_Dimensions.Height) / 2)

                        End If

                        If Current.SystemLocation > 0 Then

                            b = New SolidBrush(Color.White)

                            Txt_Dimensions = SetStringRegion(Format(Current.SystemLocation, "#,##0") & " LS", 11, Back4Region.Width, Back4Region.Height)
                            aG.DrawString(Format(Current.SystemLocation, "#,##0") & " LS", aFont, b, Back4Region.Left + Back4Region.Width - Txt_Dimensions.Width, Back4Region.Top + (Back4Region.Height - Txt_Dimensions.Height) / 2)

                        Else

                            b = New SolidBrush(Color.Gray)

                            Txt_Dimensions = SetStringRegion("??? LS", 11, Back4Region.Width, Back4Region.Height)

                            aG.DrawString("??? LS", aFont, b, Back4Region.Left + Back4Region.Width - Txt_Dimensions.Width, Back4Region.Top + (Back4Region.Height - Txt_Dimensions.Height) / 2)

                        End If

                    End If

                End If

                ' The market view shows the header, economy, faction state, visits, last update
                ' and services. The bottom-right field holds either a trade profit or a distance.
                If POS_MarketInfos = True Then

                    Dim b As New SolidBrush(POSData.Location.FontColor)
                    Dim Txt_Dimensions_2 As SizeF

                    Txt_Dimensions_2 = SetStringRegion(POSData.Location.Content, POSData.Location.FontSize, HeaderRegion.Width, HeaderRegion.Height)

                    aG.DrawString(POSData.Location.Content, aFont, b, HeaderRegion.Left, HeaderRegion.Top + (HeaderRegion.Height - Txt_Dimensions_2.Height) / 2)

                    b = New SolidBrush(POSData.Economy.FontColor)

                    Txt_Dimensions_2 = SetStringRegion(POSData.Economy.Content, POSData.Economy.FontSize, Line1Region.Width, Line1Region.Height)

                    aG.DrawString(POSData.Economy.Content, aFont, b, Line1Region.Left, Line1Region.Top + (Line1Region.Height - Txt_Dimensions_2.Height) / 2)

                    b = New SolidBrush(Color.White)

                    Dim Lbl_D As SizeF

                    ' Labels in this view are measured with the faction state font size, not the
                    ' fixed 11 used elsewhere.
                    Lbl_D = SetStringRegion(CL_State, POSData.FactionState.FontSize, Line2Region.Width, Line2Region.Height)

                    aG.DrawString(CL_State, aFont, b, Line2Region.Left, Line2Region.Top + (Line2Region.Height - Lbl_D.Height) / 2)

                    b = New SolidBrush(VELRELIN_Color)

                    ' With a destination or the route finder active, Line2Region is narrowed to
                    ' half the width right of POS_GIF, starting 4 px after it at half the panel
                    ' height. This leaves room for the goods name drawn later on the same row.
                    If ShipDestination.Enabled = True Or RouteFinderManager.Enabled = True Then

                        Line2Region = New Rectangle(POS_GIF.Width + 4, CInt(Panel_PositionDisplay.Height / 2), CInt((Panel_PositionDisplay.Width - POS_GIF.Width) / 2), (CInt(Panel_PositionDisplay.Height / 4)))

                    End If

                    ' An empty faction state shows CL_Unknown. Both branches measure against the
                    ' row width minus the label width.
                    If POSData.FactionState.Content = "" Then

                        Txt_Dimensions_2 = SetStringRegion(CL_Unknown, POSData.FactionState.FontSize, CInt(Line2Region.Width - Lbl_D.Width), Line2Region.Height)

                        aG.DrawString(CL_Unknown, aFont, b, Line2Region.Left + Lbl_D.Width, Line2Region.Top + (Line2Region.Height - Txt_Dimensions_2.Height) / 2)

                    Else

                        Txt_Dimensions_2 = SetStringRegion(POSData.FactionState.Content, POSData.FactionState.FontSize, CInt(Line2Region.Width - Lbl_D.Width), Line2Region.Height)

                        aG.DrawString(POSData.FactionState.Content, aFont, b, Line2Region.Left + Lbl_D.Width, Line2Region.Top + (Line2Region.Height - Txt_Dimensions_2.Height) / 2)

                    End If

                    ' After drawing, Line2Region is resized so that its right edge marks where the
                    ' faction text ends. Example: a 400 px panel with a 100 px GIF leaves a half
                    ' width of 150, and with label plus text 120 wide the new width is 150 - 120 =
                    ' 30. When label plus text are wider than that half, the width is taken from
                    ' the full remaining width instead.
                    If (Panel_PositionDisplay.Width - POS_GIF.Width) / 2 < Txt_Dimensions_2.Width + Lbl_D.Width Then

                        Line2Region = New Rectangle(POS_GIF.Width + 4, CInt(Panel_PositionDisplay.Height / 2), CInt(Panel_PositionDisplay.Width - POS_GIF.Width - Txt_Dimensions_2.Width - Lbl_D.Width), (CInt(Panel_PositionDisplay.Height / 4)))

                    Else

                        Line2Region = New Rectangle(POS_GIF.Width + 4, CInt(Panel_PositionDisplay.Height / 2), CInt((Panel_PositionDisplay.Width - POS_GIF.Width) / 2 - Txt_Dimensions_2.Width - Lbl_D.Width), (CInt(Panel_PositionDisplay.Height / 4)))

                    End If

                    'visits
                    aG.DrawImage(My.Resources.Visits, New Rectangle(Back1Region.Left + Back1Region.Width - (20 * Ar_DBPanel(1, 5) / 100), Back1Region.Top + ((Back1Region.Height - ((20 * Ar_DBPanel(1, 5) / 100))) / 2), (20 * Ar_DBPanel(1, 5) / 100), (20 * Ar_DBPanel(1, 5) / 100)))

                    ' The visits count is right-aligned just left of the visits icon, about 4 px
                    ' apart from it.
                    b = New SolidBrush(VELRELIN_Color)

                    Txt_Dimensions_2 = SetStringRegion(POSData.Visits.Content, POSData.Visits.FontSize, Back1Region.Width, Back1Region.Height)

                    aG.DrawString(POSData.Visits.Content, aFont, b, (Back1Region.Left + Back1Region.Width - 2) - (20 * Ar_DBPanel(1, 5) / 100) - Txt_Dimensions_2.Width - 2, Back1Region.Top + (Back1Region.Height - Txt_Dimensions_2.Height) / 2)

                    ' The last-update icon sits at the right end of Back2Region, and its text is
                    ' placed to the left of it.
                    aG.DrawImage(My.Resources.LastUpdate, New Rectangle(Back2Region.Left + Back2Region.Width - (20 * Ar_DBPanel(1, 5) / 100), Back2Region.Top + ((Back2Region.Height - ((20 * Ar_DBPanel(1, 5) / 100))) / 2), (20 * Ar_DBPanel(1, 5) / 100), (20 * Ar_DBPanel(1, 5) / 100)))

                    'Last Update
                    b = New SolidBrush(POSData.LastUpdate.FontColor)

                    ' While EDMC is processing, the content is replaced by the connection text and
                    ' its color is set to yellow. The new text is drawn in this call, but the
                    ' brush was already built from the earlier color, so the yellow appears from a
                    ' later call onward.
                    If EDMC.IsProcessing Then

                        POSData.LastUpdate.FontColor = Color.Yellow
                        POSData.LastUpdate.Content = TXT_ConnectInfo.Text

                    End If

                    Txt_Dimensions_2 = SetStringRegion(POSData.LastUpdate.Content, POSData.LastUpdate.FontSize, Back2Region.Width, Back2Region.Height)

                    aG.DrawString(POSData.LastUpdate.Content, aFont, b, (Back2Region.Left + Back2Region.Width - 2) - (20 * Ar_DBPanel(1, 5) / 100) - Txt_Dimensions_2.Width, Back2Region.Top + (Back2Region.Height - Txt_Dimensions_2.Height) / 2)

                    ' The goods name, in DeepSkyBlue, appears only with a destination or the route
                    ' finder active and a nonzero EconomyAID. Back3Region is rebuilt to run from
                    ' the end of the faction text to the panel's right edge, and the name from
                    ' Ar_DBGoods at DES_GoodID is right-aligned inside it.
                    If (ShipDestination.Enabled = True Or RouteFinderManager.Enabled = True) And Current.EconomyAID <> 0 Then

                        b = New SolidBrush(Color.DeepSkyBlue)

                        Back3Region = New Rectangle(Line2Region.Left + Line2Region.Width, CInt(Panel_PositionDisplay.Height / 2), CInt(Panel_PositionDisplay.Width - Line2Region.Left - Line2Region.Width), (CInt(Panel_PositionDisplay.Height / 4)))

                        Txt_Dimensions_2 = SetStringRegion(Ar_DBGoods(DES_GoodID, 2), POSData.Visits.FontSize, Back3Region.Width, Back3Region.Height)

                        aG.DrawString(Ar_DBGoods(DES_GoodID, 2), aFont, b, (Back3Region.Left + Back3Region.Width) - Txt_Dimensions_2.Width, Back3Region.Top + (Back3Region.Height - Txt_Dimensions_2.Height) / 2)

                        ' Both regions are then reset to a fixed split. Line2Region runs from 4 px
                        ' past POS_GIF up to the last fifth of the panel, and Back3Region covers
                        ' that last fifth less 2 px. Later code in this call, including the system
                        ' view, reads these values; on a 400 px panel Back3Region starts at 320
                        ' and is 78 wide.
                        Line2Region = New Rectangle(POS_GIF.Width + 4, CInt(Panel_PositionDisplay.Height / 2), Panel_PositionDisplay.Width - POS_GIF.Width - CInt(Panel_PositionDisplay.Width / 5), (CInt(Panel_PositionDisplay.Height / 4)))
                        Back3Region = New Rectangle(Panel_PositionDisplay.Width - CInt(Panel_PositionDisplay.Width / 5), CInt(Panel_PositionDisplay.Height / 2), CInt(Panel_PositionDisplay.Width / 5) - 2, (CInt(Panel_PositionDisplay.Height / 4)))

                    End If

                    'Services
                    b = New SolidBrush(Color.White)

                    Lbl_D = SetStringRegion(CL_Services, POSData.FactionState.FontSize, Line3Region.Width, Line3Region.Height)

                    aG.DrawString(CL_Services, aFont, b, Line3Region.Left, Line3Region.Top + (Line3Region.Height - Lbl_D.Height) / 2)

                    ' Service icons are laid out left to right starting 4 px after the label. Each
                    ' icon is 20 scaled px square, and each step is 25 * Ar_DBPanel(1, 5) / 100
                    ' px.
                    Dim Service_LocationX As Integer = Line3Region.Left + Lbl_D.Width + 4
                    Dim Service_LocationY As Integer = Line3Region.Top + ((Line3Region.Height - (20 * Ar_DBPanel(1, 5) / 100)) / 2)

                    ' Each service icon is drawn only when its Ar_DBRegMarkets column for
                    ' Current.MarketID equals exactly 1; any other value, 0 or 2 alike, skips it.
                    ' The columns are checked in a fixed order, and that order sets the order of
                    ' the icons.
                    If Ar_DBRegMarkets(Current.MarketID, 13) = 1 Then

                        aG.DrawImage(My.Resources.Service_Refuel, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                        Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                    End If

                    If Ar_DBRegMarkets(Current.MarketID, 14) = 1 Then

                        aG.DrawImage(My.Resources.Service_Repair, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                        Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                    End If

                    If Ar_DBRegMarkets(Current.MarketID, 15) = 1 Then

                        aG.DrawImage(My.Resources.Service_Rearm, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                        Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                    End If

                    If Ar_DBRegMarkets(Current.MarketID, 16) = 1 Then

                        aG.DrawImage(My.Resources.Service_Outfit_off, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                        Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                    End If

                    If Ar_DBRegMarkets(Current.MarketID, 17) = 1 Then

                        aG.DrawImage(My.Resources.Service_Shipyard, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                        Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                    End If

                    If Ar_DBRegMarkets(Current.MarketID, 18) = 1 Then

                        aG.DrawImage(My.Resources.Service_BMarket, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                        Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                    End If

                    If Ar_DBRegMarkets(Current.MarketID, 31) = 1 Then

                        aG.DrawImage(My.Resources.Service_Broker, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                        Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                    End If

                    If Ar_DBRegMarkets(Current.MarketID, 36) = 1 Then

                        aG.DrawImage(My.Resources.Service_MBroker, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                        Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                    End If

                    If Ar_DBRegMarkets(Current.MarketID, 35) = 1 Then

                        aG.DrawImage(My.Resources.Service_TBroker, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                        Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                    End If

                    b = New SolidBrush(VELRELIN_Color)

                    ' Both sides round the same way because Line3Region.Left and 4 are integers. X
                    ' still at its start means no icon was drawn.
                    If Service_LocationX = Line3Region.Left + CInt(Lbl_D.Width) + 4 Then

                        aG.DrawString(CL_None, aFont, b, Service_LocationX, Service_LocationY)

                    End If

                    ' What goes in the bottom-right field depends on state. Docked shows profit or
                    ' distance. Elsewhere it shows distance only on planetary positions, and
                    ' otherwise the field stays blank.
                    If Current.ShipState = CL_Docked Then

                        If (ShipDestination.Enabled = True Or RouteFinderManager.Enabled = True) And Current.EconomyAID <> 0 Then

                            Dim Profit As Integer

                            ' With the route finder, profit is sell minus buy from POSData. Empty
                            ' prices are first stored as 0 so that CInt never receives an empty
                            ' string. Otherwise DES_GoodProfit is used as it is.
                            If RouteFinderManager.Enabled = True Then

                                If POSData.BuyPrice.Content = "" Then

                                    POSData.BuyPrice.Content = 0

                                End If

                                If POSData.SellPrice.Content = "" Then

                                    POSData.SellPrice.Content = 0

                                End If

                                ' Example: sell 1200 and buy 900 give 300, shown in lime as "+300
                                ' CR.".
                                Profit = CInt(POSData.SellPrice.Content) - CInt(POSData.BuyPrice.Content)

                            Else

                                Profit = DES_GoodProfit

                            End If

                            If Profit > 0 Then

                                b = New SolidBrush(Color.Lime)

                                Txt_Dimensions_2 = SetStringRegion("+" & Format(Profit, "#,##0") & " CR.", POSData.Distance.FontSize, Back4Region.Width, Back4Region.Height)

                                aG.DrawString("+" & Format(Profit, "#,##0") & " CR.", aFont, b, (Back4Region.Left + Back4Region.Width) - Txt_Dimensions_2.Width - 2, Back4Region.Top + (Back4Region.Height - Txt_Dimensions_2.Height) / 2)

                            Else

                                ' Zero or negative profit is shown in red without a plus sign: -50
                                ' gives "-50 CR." and 0 gives "0 CR.".
                                b = New SolidBrush(Color.Red)

                                Txt_Dimensions_2 = SetStringRegion(Format(Profit, "#,##0") & " CR.", POSData.Distance.FontSize, Back4Region.Width, Back4Region.Height)

                                aG.DrawString(Format(Profit, "#,##0") & " CR.", aFont, b, (Back4Region.Left + Back4Region.Width) - Txt_Dimensions_2.Width - 2, Back4Region.Top + (Back4Region.Height - Txt_Dimensions_2.Height) / 2)

                            End If

                        Else

                            b = New SolidBrush(VELRELIN_Color)

                            Txt_Dimensions_2 = SetStringRegion(POSData.Distance.Content, POSData.Distance.FontSize, Back4Region.Width, Back4Region.Height)

                            aG.DrawString(POSData.Distance.Content, aFont, b, (Back4Region.Left + Back4Region.Width) - Txt_Dimensions_2.Width - 2, Back4Region.Top + (Back4Region.Height - Txt_Dimensions_2.Height) / 2)

                        End If

                    Else

                        ' Outside a dock, only planetary positions show the distance text; other
                        ' cases leave Back4Region blank in the market view.
                        If Current.Planetary = True Then

                            b = New SolidBrush(VELRELIN_Color)

                            Txt_Dimensions_2 = SetStringRegion(POSData.Distance.Content, POSData.Distance.FontSize, Back4Region.Width, Back4Region.Height)

                            aG.DrawString(POSData.Distance.Content, aFont, b, (Back4Region.Left + Back4Region.Width) - Txt_Dimensions_2.Width - 2, Back4Region.Top + (Back4Region.Height - Txt_Dimensions_2.Height) / 2)

                        End If

                    End If

                End If

                ' The system view shows the star name header with a scoopable marker, the info
                ' level, the faction state, and right-hand counts read from Ar_DBStars and
                ' Ar_SystemContent for Current.StarID.
                If POS_SystemInfos = True Then

                    Dim b As New SolidBrush(POSData.StarSystem.FontColor)
                    Dim Txt_Dimensions_2 As SizeF

                    Txt_Dimensions_2 = SetStringRegion(POSData.StarSystem.Content, POSData.StarSystem.FontSize, HeaderRegion.Width, HeaderRegion.Height)

                    aG.DrawString(POSData.StarSystem.Content, aFont, b, HeaderRegion.Left, HeaderRegion.Top + (HeaderRegion.Height - Txt_Dimensions_2.Height) / 2)

                    If Current.StarIsScoopable = True Then

                        ' The scoopable icon is placed right after the measured star name and
                        ' vertically centered in the header.
                        aG.DrawImage(My.Resources.Scoopable, New Rectangle(HeaderRegion.Left + Txt_Dimensions_2.Width, HeaderRegion.Top + ((HeaderRegion.Height - ((20 * Ar_DBPanel(1, 5) / 100))) / 2), (20 * Ar_DBPanel(1, 5) / 100), (20 * Ar_DBPanel(1, 5) / 100)))

                    End If

                    b = New SolidBrush(Color.White)

                    Dim Lbl_D As SizeF

                    Lbl_D = SetStringRegion(CL_Info & " " & CL_Level, 11, Line1Region.Width, Line1Region.Height)

                    aG.DrawString(CL_Info & " " & CL_Level, aFont, b, Line1Region.Left, Line1Region.Top + (Line1Region.Height - Lbl_D.Height) / 2)

                    b = New SolidBrush(POSData.SOK.FontColor)

                    Txt_Dimensions_2 = SetStringRegion(POSData.SOK.Content, POSData.SOK.FontSize, Line1Region.Width, Line1Region.Height)

                    aG.DrawString(POSData.SOK.Content, aFont, b, Line1Region.Left + Lbl_D.Width, Line1Region.Top + (Line1Region.Height - Txt_Dimensions_2.Height) / 2)

                    b = New SolidBrush(Color.White)

                    Lbl_D = SetStringRegion(CL_State, POSData.FactionState.FontSize, Line2Region.Width, Line2Region.Height)

                    aG.DrawString(CL_State, aFont, b, Line2Region.Left, Line2Region.Top + (Line2Region.Height - Lbl_D.Height) / 2)

                    b = New SolidBrush(VELRELIN_Color)

                    Txt_Dimensions_2 = SetStringRegion(POSData.FactionState.Content, POSData.FactionState.FontSize, Line2Region.Width, Line2Region.Height)

                    aG.DrawString(POSData.FactionState.Content, aFont, b, Line2Region.Left + Lbl_D.Width, Line2Region.Top + (Line2Region.Height - Txt_Dimensions_2.Height) / 2)

                    'visits
                    aG.DrawImage(My.Resources.Visits, New Rectangle(Back1Region.Left + Back1Region.Width - (20 * Ar_DBPanel(1, 5) / 100), Back1Region.Top + ((Back1Region.Height - ((20 * Ar_DBPanel(1, 5) / 100))) / 2), (20 * Ar_DBPanel(1, 5) / 100), (20 * Ar_DBPanel(1, 5) / 100)))

                    b = New SolidBrush(VELRELIN_Color)

                    ' Values read from Ar_DBStars and Ar_SystemContent are drawn as they are,
                    ' right-aligned just left of their icons. Current.StarID must be a valid row
                    ' in both arrays.
                    Txt_Dimensions_2 = SetStringRegion(Ar_DBStars(Current.StarID, 19), POSData.Visits.FontSize, Back1Region.Width, Back1Region.Height)

                    aG.DrawString(Ar_DBStars(Current.StarID, 19), aFont, b, (Back1Region.Left + Back1Region.Width - 2) - (20 * Ar_DBPanel(1, 5) / 100) - Txt_Dimensions_2.Width - 2, Back1Region.Top + (Back1Region.Height - Txt_Dimensions_2.Height) / 2)

                    'Contents
                    aG.DrawImage(GFX_StationTypes(1), New Rectangle(Back2Region.Left + Back2Region.Width - (20 * Ar_DBPanel(1, 5) / 100), Back2Region.Top + ((Back2Region.Height - ((20 * Ar_DBPanel(1, 5) / 100))) / 2), (20 * Ar_DBPanel(1, 5) / 100), (20 * Ar_DBPanel(1, 5) / 100)))

                    b = New SolidBrush(VELRELIN_Color)

                    Txt_Dimensions_2 = SetStringRegion(Ar_SystemContent(Current.StarID, 9), POSData.Visits.FontSize, Back2Region.Width, Back2Region.Height)

                    aG.DrawString(Ar_SystemContent(Current.StarID, 9), aFont, b, (Back2Region.Left + Back2Region.Width - 2) - (20 * Ar_DBPanel(1, 5) / 100) - Txt_Dimensions_2.Width - 2, Back2Region.Top + (Back1Region.Height - Txt_Dimensions_2.Height) / 2)

                    'Contents
                    aG.DrawImage(My.Resources.Location, New Rectangle(Back3Region.Left + Back3Region.Width - (20 * Ar_DBPanel(1, 5) / 100), Back3Region.Top + ((Back3Region.Height - ((20 * Ar_DBPanel(1, 5) / 100))) / 2), (20 * Ar_DBPanel(1, 5) / 100), (20 * Ar_DBPanel(1, 5) / 100)))

                    b = New SolidBrush(VELRELIN_Color)

                    Txt_Dimensions_2 = SetStringRegion(Ar_SystemContent(Current.StarID, 7), POSData.Visits.FontSize, Back3Region.Width, Back3Region.Height)

                    aG.DrawString(Ar_SystemContent(Current.StarID, 7), aFont, b, (Back3Region.Left + Back3Region.Width - 2) - (20 * Ar_DBPanel(1, 5) / 100) - Txt_Dimensions_2.Width - 2, Back3Region.Top + (Back3Region.Height - Txt_Dimensions_2.Height) / 2)

                    'Services
                    b = New SolidBrush(Color.White)

                    Dim LabelTxt As String
                    ' In exploration mode the third row lists signal and world counts for the
                    ' system. Otherwise it shows the same service icons as the market view, but
                    ' driven by counts above zero in Ar_SystemContent instead of flags equal to 1.
                    If Player.ExplorationActive Then

                        LabelTxt = CL_Signals

                    Else

                        LabelTxt = CL_Services

                    End If

                    Lbl_D = SetStringRegion(LabelTxt, POSData.FactionState.FontSize, Line3Region.Width, Line3Region.Height)

                    aG.DrawString(LabelTxt, aFont, b, Line3Region.Left, Line3Region.Top + (Line3Region.Height - Lbl_D.Height) / 2)

                    Dim Service_LocationX As Integer = Line3Region.Left + Lbl_D.Width + 4
                    Dim Service_LocationY As Integer = Line3Region.Top + ((Line3Region.Height - (20 * Ar_DBPanel(1, 5) / 100)) / 2)

                    If Player.ExplorationActive Then

                        ' Called with an empty body name, unlike the planet view, which passes
                        ' Current.BodyName. Each returned body name is recorded in PlanetBuffer
                        ' for the check on FSSSignals below.
                        Dim Signals As List(Of CartoInfoClass) = GetData_Cartography(Current.StarID, "")
                        Dim PlanetBuffer As New List(Of String)

                        Dim Bio As Integer = 0
                        Dim Geo As Integer = 0

                        Dim WTWorlds As Integer = 0
                        Dim WaterWorlds As Integer = 0
                        Dim AmmoniaWorlds As Integer = 0
                        Dim EarthlikeWorlds As Integer = 0

                        For Each S As CartoInfoClass In Signals

                            PlanetBuffer.Add(S.BodyName)

                            Dim D() As String = S.Signals.Split(CChar(vbCrLf))

                            For Each V As String In D

                                If V.Contains(CL_Bio) Then

                                    Bio += Val(Replace(V, CL_Bio, ""))

                                End If

                                If V.Contains(CL_Geo) Then

                                    Geo += Val(Replace(V, CL_Geo, ""))

                                End If

                            Next

                            ' Each record adds at most one to each world count, based on substring
                            ' tests of its Terraformable and BodyClass texts. The colon form only
                            ' keeps each If on a single line.
                            If S.Terraformable.Contains("TERRAFORMABLE") Then : WTWorlds += 1 : End If
                            If S.BodyClass.Contains("WATER WORLD") Then : WaterWorlds += 1 : End If
                            If S.BodyClass.Contains("AMMONIA WORLD") Then : AmmoniaWorlds += 1 : End If
                            If S.BodyClass.Contains("EARTHLIKE BODY") Then : EarthlikeWorlds += 1 : End If

                        Next

                        ' FSSSignals adds bio and geo counts only for bodies not already seen in
                        ' the cartography records, so a body found in both lists is counted once.
                        ' Entries whose body name does not contain Current.StarName are skipped,
                        ' which keeps the totals to this system.
                        For Each Entry As CartoInfoClass In FSSSignals

                            If PlanetBuffer.Contains(Entry.BodyName) = False Then

                                Dim D() As String = Entry.Signals.Split(CChar(vbCrLf))

                                If Entry.BodyName.Contains(Current.StarName) Then

                                    For Each V As String In D

                                        If V.Contains(CL_Bio) Then

                                            Bio += Val(Replace(V, CL_Bio, ""))

                                        End If

                                        If V.Contains(CL_Geo) Then

                                            Geo += Val(Replace(V, CL_Geo, ""))

                                        End If

                                    Next

                                End If

                            End If

                        Next

                        ' Uses the same count-then-icon layout as the planet view: each nonzero
                        ' total draws its number and icon, then X advances by the text width plus
                        ' 25 scaled px. Zero totals draw nothing.
                        If Bio > 0 Then

                            b = New SolidBrush(Color.White)

                            Dim bIco_Dimensions As SizeF

                            bIco_Dimensions = SetStringRegion(Bio, POSData.Visits.FontSize, Back3Region.Width, Back3Region.Height)

                            aG.DrawString(Bio, aFont, b, Service_LocationX, Service_LocationY)
                            aG.DrawImage(ICO_Locations(5), New Rectangle(Service_LocationX + bIco_Dimensions.Width, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += bIco_Dimensions.Width + (25 * Ar_DBPanel(1, 5) / 100)

                        End If

                        If Geo > 0 Then

                            b = New SolidBrush(Color.White)

                            Dim gIco_Dimensions As SizeF

                            gIco_Dimensions = SetStringRegion(Geo, POSData.Visits.FontSize, Back3Region.Width, Back3Region.Height)

                            aG.DrawString(Geo, aFont, b, Service_LocationX, Service_LocationY)
                            aG.DrawImage(ICO_Locations(4), New Rectangle(Service_LocationX + gIco_Dimensions.Width, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += gIco_Dimensions.Width + (25 * Ar_DBPanel(1, 5) / 100)

                        End If

                        ' Compared with the text "0", which converts to the number 0 under the
                        ' implicit conversions this code relies on, so this is a nonzero test like
                        ' the others.
                        If WTWorlds <> "0" Then

                            b = New SolidBrush(Color.White)

                            Dim wIco_Dimensions As SizeF

                            wIco_Dimensions = SetStringRegion(WTWorlds, POSData.Visits.FontSize, Back3Region.Width, Back3Region.Height)

                            aG.DrawString(WTWorlds, aFont, b, Service_LocationX, Service_LocationY)
                            aG.DrawImage(My.Resources.Icon_Terraformable, New Rectangle(Service_LocationX + wIco_Dimensions.Width, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += wIco_Dimensions.Width + (25 * Ar_DBPanel(1, 5) / 100)

                        End If

                        If WaterWorlds > 0 Then

                            b = New SolidBrush(Color.White)

                            Dim wIco_Dimensions As SizeF

                            wIco_Dimensions = SetStringRegion(WaterWorlds, POSData.Visits.FontSize, Back3Region.Width, Back3Region.Height)

                            aG.DrawString(WaterWorlds, aFont, b, Service_LocationX, Service_LocationY)
                            aG.DrawImage(My.Resources.WaterWorld, New Rectangle(Service_LocationX + wIco_Dimensions.Width, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += wIco_Dimensions.Width + (25 * Ar_DBPanel(1, 5) / 100)

                        End If

                        If AmmoniaWorlds > 0 Then

                            b = New SolidBrush(Color.White)

                            Dim wIco_Dimensions As SizeF

                            wIco_Dimensions = SetStringRegion(AmmoniaWorlds, POSData.Visits.FontSize, Back3Region.Width, Back3Region.Height)

                            aG.DrawString(AmmoniaWorlds, aFont, b, Service_LocationX, Service_LocationY)
                            aG.DrawImage(My.Resources.AmmoniaWorld, New Rectangle(Service_LocationX + wIco_Dimensions.Width, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += wIco_Dimensions.Width + (25 * Ar_DBPanel(1, 5) / 100)

                        End If

                        If EarthlikeWorlds > 0 Then

                            b = New SolidBrush(Color.White)

                            Dim wIco_Dimensions As SizeF

                            wIco_Dimensions = SetStringRegion(EarthlikeWorlds, POSData.Visits.FontSize, Back3Region.Width, Back3Region.Height)

                            aG.DrawString(EarthlikeWorlds, aFont, b, Service_LocationX, Service_LocationY)
                            aG.DrawImage(My.Resources.TerranWorlds, New Rectangle(Service_LocationX + wIco_Dimensions.Width, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += wIco_Dimensions.Width + (25 * Ar_DBPanel(1, 5) / 100)

                        End If

                    Else

                        ' Counts above zero in the tested Ar_SystemContent columns draw the
                        ' matching service icon, in the same fixed order as the market view.
                        If Ar_SystemContent(Current.StarID, 12) > 0 Then

                            aG.DrawImage(My.Resources.Service_Refuel, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                        End If

                        If Ar_SystemContent(Current.StarID, 13) > 0 Then

                            aG.DrawImage(My.Resources.Service_Repair, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                        End If

                        If Ar_SystemContent(Current.StarID, 14) > 0 Then

                            aG.DrawImage(My.Resources.Service_Rearm, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                        End If

                        If Ar_SystemContent(Current.StarID, 15) > 0 Then

                            aG.DrawImage(My.Resources.Service_Outfit_off, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                        End If

                        If Ar_SystemContent(Current.StarID, 16) > 0 Then

                            aG.DrawImage(My.Resources.Service_Shipyard, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                        End If

                        If Ar_SystemContent(Current.StarID, 17) > 0 Then

                            aG.DrawImage(My.Resources.Service_BMarket, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                        End If

                        If Ar_SystemContent(Current.StarID, 18) > 0 Then

                            aG.DrawImage(My.Resources.Service_Broker, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                        End If

                        If Ar_SystemContent(Current.StarID, 22) > 0 Then

                            aG.DrawImage(My.Resources.Service_MBroker, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                        End If

                        If Ar_SystemContent(Current.StarID, 23) > 0 Then

                            aG.DrawImage(My.Resources.Service_TBroker, New Rectangle(Service_LocationX, Service_LocationY, 20 * Ar_DBPanel(1, 5) / 100, 20 * Ar_DBPanel(1, 5) / 100))

                            Service_LocationX += 25 * Ar_DBPanel(1, 5) / 100

                        End If

                    End If

                    b = New SolidBrush(VELRELIN_Color)

                    ' Same empty-row check as in the market view. In exploration mode it also
                    ' shows CL_None when every count was zero.
                    If Service_LocationX = Line3Region.Left + CInt(Lbl_D.Width) + 4 Then

                        aG.DrawString(CL_None, aFont, b, Service_LocationX, Service_LocationY)

                    End If

                End If

                ' The allegiance and security icons are drawn in every view that reaches this
                ' point, in the bottom-left corner. Each square is half the POS_GIF height less 2
                ' px: with a GIF height of 80 it is 38 px, placed at x 2 and 42 px above the
                ' bottom edge.
                If POSData.Allegiance.Content <> "" Then

                    ' Text containing CL_Unknown uses icon 0. Otherwise, each entry from 1 to
                    ' AzAllegiance whose name in Ar_DBAllegiance column 2 appears in the text
                    ' draws its icon in the same spot, so when several match, the last one drawn
                    ' is the one visible.
                    If POSData.Allegiance.Content.Contains(CL_Unknown) Then

                        aG.DrawImage(New Bitmap(ICO_AllegianceTypes(0)), New Rectangle(2, Panel_PositionDisplay.Height - CInt(POS_GIF.Height / 2) - 2, CInt(POS_GIF.Height / 2) - 2, CInt(POS_GIF.Height / 2) - 2))

                    Else

                        For i As Integer = 1 To AzAllegiance

                            If POSData.Allegiance.Content.Contains(Ar_DBAllegiance(i, 2)) Then

                                aG.DrawImage(New Bitmap(ICO_AllegianceTypes(i)), New Rectangle(2, Panel_PositionDisplay.Height - CInt(POS_GIF.Height / 2) - 2, CInt(POS_GIF.Height / 2) - 2, CInt(POS_GIF.Height / 2) - 2))

                            End If

                        Next

                    End If

                End If

                ' Security icons sit right of the allegiance icon, offset by half the POS_GIF
                ' width. The four tests are independent, so text that matches more than one label
                ' draws each match in turn at the same spot, and the last match shows. Empty text
                ' shows the unknown icon.
                If POSData.Security.Content <> "" Then

                    If POSData.Security.Content.Contains(CL_Anarchy) Or POSData.Security.Content.Contains(CL_LawLess) Then

                        aG.DrawImage(My.Resources.Security_Anarchy, New Rectangle(2 + CInt(POS_GIF.Width / 2), Panel_PositionDisplay.Height - CInt(POS_GIF.Height / 2) - 2, CInt(POS_GIF.Height / 2) - 2, CInt(POS_GIF.Height / 2) - 2))

                    End If

                    If POSData.Security.Content.Contains(CL_Low) Then

                        aG.DrawImage(My.Resources.Security_Low, New Rectangle(2 + CInt(POS_GIF.Width / 2), Panel_PositionDisplay.Height - CInt(POS_GIF.Height / 2) - 2, CInt(POS_GIF.Height / 2) - 2, CInt(POS_GIF.Height / 2) - 2))

                    End If

                    If POSData.Security.Content.Contains(CL_Med) Then

                        aG.DrawImage(My.Resources.Security_Med, New Rectangle(2 + CInt(POS_GIF.Width / 2), Panel_PositionDisplay.Height - CInt(POS_GIF.Height / 2) - 2, CInt(POS_GIF.Height / 2) - 2, CInt(POS_GIF.Height / 2) - 2))

                    End If

                    If POSData.Security.Content.Contains(CL_High) Then

                        aG.DrawImage(My.Resources.Security_High, New Rectangle(2 + CInt(POS_GIF.Width / 2), Panel_PositionDisplay.Height - CInt(POS_GIF.Height / 2) - 2, CInt(POS_GIF.Height / 2) - 2, CInt(POS_GIF.Height / 2) - 2))

                    End If

                Else

                    aG.DrawImage(My.Resources.Security_Unknown, New Rectangle(2 + CInt(POS_GIF.Width / 2), Panel_PositionDisplay.Height - CInt(POS_GIF.Height / 2) - 2, CInt(POS_GIF.Height / 2) - 2, CInt(POS_GIF.Height / 2) - 2))

                End If

                ' The finished bitmap becomes the panel image. This is the normal exit, reached by
                ' the planet, location, market and system views.
                Panel_PositionDisplay.Image = aBMP

            End If

        End If

    End Sub

End Class
