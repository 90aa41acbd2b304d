' Draws the large destination panel of the main form. A single method chooses a view from the
' game's destination star, the ship's destination (system, station or location), the display mode
' and the relay flag. It paints that view onto a fresh bitmap and hands the bitmap to
' Panel_DestinationDisplay. The choice is made through a group of DES_ flags that are cleared and
' set in a fixed order, so later checks override earlier ones. The station, location, planet and
' system views share the FlipFlop field across calls, so one refresh can paint a station or
' location and leave FlipFlop set, and the next refresh then paints the planet or system view.
' Text comes from the shared DESData records, from the tables Ar_DBRegMarkets, Ar_DBStore,
' Ar_CartoBodies, Ar_DBStars and Ar_SystemContent, and from the live Current and CurrentShip
' state, and most strings are measured with SetStringRegion before they are placed.
Imports AxWMPLib
Imports System.Math
Imports System.Data.SqlClient
Imports System.Data.SQLite
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports Trade_Computer_Extension.SystemData

Partial Public Class Panel_MainUI
    Inherits Form

    ''' <summary>
    ''' Renders the destination panel into an off-screen bitmap the size of Panel_DestinationDisplay
    ''' and only then assigns it to the panel's Image. It does nothing at all while VELRELIN_start is
    ''' True. FlipFlop survives between calls, so successive refreshes alternate between the station
    ''' or location view and a planet or system view.
    ''' </summary>
    Public Sub Update_DESDisplayLarge()
        If VELRELIN_start = False Then
            ' Every call paints onto a new bitmap of the panel's current size, so nothing from the
            ' previous view carries over. GDI+ bitmaps need positive dimensions, so a panel with
            ' zero width or height would make this constructor throw.
            Dim DESimage As New Bitmap(Panel_DestinationDisplay.Width, Panel_DestinationDisplay.Height)
            Dim DESgraph As Graphics = Graphics.FromImage(DESimage)
            Dim tmpBrush As SolidBrush
            Dim TCount As Integer
            ' This is called before any region is read. The Header, Line and Back rectangles used
            ' below are read after it, and some of them (Line2Region, Back3Region) are reassigned
            ' further down in this same method.
            Define_Display_Regions()

            DESgraph.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' This outlines the bitmap before any content is drawn, so text and icons paint over
            ' the frame rather than under it.
            DESgraph.DrawRectangle(Pens.Black, 0, 0, DESimage.Width, DESimage.Height)

            ' A destination star supplied by the game takes priority over the ship's own
            ' destination record. It always selects the system view, whatever station or location
            ' the ship's destination holds.
            If GameDES_StarID <> 0 Then
                DES_SystemInfos = True
                DES_GIF.Visible = True
                DES_MarketInfos = False
                DES_LocationInfos = False
                DES_cStatusInfos = False
                DES_InitInfos = False ' Condition for additionnal information on the Init Display, combined with DES_Mode
                DES_NoInfos = False
                DES_PlanetInfos = False
            Else
                ' With no game destination, the ship's destination decides. A known star starts
                ' from the system view, and a station or a location then replaces it.
                If ShipDestination.Destination.StarID <> 0 Then
                    DES_SystemInfos = True
                    DES_GIF.Visible = True
                    DES_NoInfos = False
                    DES_cStatusInfos = False
                    DES_PlanetInfos = False
                    DES_InitInfos = False ' Condition for additionnal information on the Init Display, combined with DES_Mode
                    ' The station and location checks are independent, so both DES_MarketInfos and
                    ' DES_LocationInfos can end up True. In that case both blocks further down run
                    ' in the same call and draw onto the same bitmap.
                    If ShipDestination.Destination.StationID <> Nothing Then
                        DES_MarketInfos = True
                        DES_SystemInfos = False
                    Else
                        DES_MarketInfos = False
                    End If
                    If ShipDestination.Destination.LocationID <> Nothing Then
                        DES_LocationInfos = True
                        DES_SystemInfos = False
                    Else
                        DES_LocationInfos = False
                    End If
                Else
                    ' No destination star at all hides the destination image and selects the
                    ' no-information view, which uses the centred two-line layout below.
                    DES_GIF.Visible = False
                    DES_SystemInfos = False
                    DES_MarketInfos = False
                    DES_LocationInfos = False
                    DES_InitInfos = False 'Condition for additionnal information on the Init Display, combined with DES_Mode
                    DES_cStatusInfos = False
                    DES_NoInfos = True
                    DES_PlanetInfos = False
                End If
            End If

            ' The mode checks run after the destination checks and overwrite every flag. Init mode
            ' or the relay crossover therefore always beat any destination.
            If DESData.Mode = CL_Init Or Relay_Crossover_Mode = True Then
                DES_GIF.Visible = False
                DES_SystemInfos = False
                DES_MarketInfos = False
                DES_LocationInfos = False
                DES_InitInfos = True ' Condition for additionnal information on the Init Display, combined with DES_Mode
                DES_cStatusInfos = False
                DES_NoInfos = False
                DES_PlanetInfos = False
            End If
            ' This runs last, so when Mode is CL_cStatus while Relay_Crossover_Mode is True, the
            ' cStatus view wins. The relay flag still forces the centred early-exit layout below,
            ' because that condition tests it directly.
            If DESData.Mode = CL_cStatus Then
                DES_GIF.Visible = False
                DES_SystemInfos = False
                DES_MarketInfos = False
                DES_LocationInfos = False
                DES_InitInfos = False ' Condition for additionnal information on the Init Display, combined with DES_Mode
                DES_cStatusInfos = True
                DES_NoInfos = False
                DES_PlanetInfos = False
            End If

            Dim tmpSize As SizeF

            Dim DESTextLgr As Integer = POS_GIF.Width + 5

            ' Init, cStatus, no-destination and relay views all share this layout. StarSystem text
            ' is centred on the panel and Economy text sits directly under it.
            If DES_InitInfos = True Or DES_cStatusInfos = True Or DES_NoInfos = True Or Relay_Crossover_Mode = True Then
                tmpBrush = New SolidBrush(DESData.StarSystem.FontColor)
                tmpSize = SetStringRegion(DESData.StarSystem.Content, DESData.StarSystem.FontSize, Panel_DestinationDisplay.Width, Panel_DestinationDisplay.Height)
                ' This centres the text horizontally and vertically. For example, on a 300×100
                ' panel with a 120×20 measured string, the text is drawn at x = 150 − 60 = 90 and
                ' y = 50 − 10 = 40.
                DESgraph.DrawString(DESData.StarSystem.Content, aFont, tmpBrush, CSng(Panel_DestinationDisplay.Width / 2 - tmpSize.Width / 2), CSng(Panel_DestinationDisplay.Height / 2 - tmpSize.Height / 2))
                tmpBrush = New SolidBrush(DESData.Economy.FontColor)
                Dim tmpSize2 As SizeF
                tmpSize2 = SetStringRegion(DESData.Economy.Content, DESData.Economy.FontSize, Panel_DestinationDisplay.Width, Panel_DestinationDisplay.Height)
                ' The top of the Economy line is half of the first line's height below the panel
                ' centre, which is the bottom edge of the StarSystem line. In the example above,
                ' 50 + 10 = 60, so the two lines stack without a gap.
                DESgraph.DrawString(DESData.Economy.Content, aFont, tmpBrush, CSng(Panel_DestinationDisplay.Width / 2 - tmpSize2.Width / 2), CSng(Panel_DestinationDisplay.Height / 2 + tmpSize.Height / 2))
                ' Only the Init view adds four left-aligned lines in the Header, Back1, Line3 and
                ' Back4 regions. Each line is vertically centred in its region by offsetting its
                ' top by half of the spare height.
                If DES_InitInfos = True Then
                    tmpBrush = New SolidBrush(DESData.Allegiance.FontColor)
                    tmpSize = SetStringRegion(DESData.Allegiance.Content, DESData.Allegiance.FontSize, HeaderRegion.Width, HeaderRegion.Height)
                    DESgraph.DrawString(DESData.Allegiance.Content, aFont, tmpBrush, CSng(HeaderRegion.Left), CSng(HeaderRegion.Top + (HeaderRegion.Height - tmpSize.Height) / 2))
                    tmpBrush = New SolidBrush(DESData.Distance.FontColor)
                    tmpSize = SetStringRegion(DESData.LastUpdate.Content, DESData.Distance.FontSize, Back1Region.Width, Back1Region.Height)
                    DESgraph.DrawString(DESData.Distance.Content, aFont, tmpBrush, CSng(Back1Region.Left), CSng(Back1Region.Top + (Back1Region.Height - tmpSize.Height) / 2))
                    tmpBrush = New SolidBrush(DESData.BuyPrice.FontColor)
                    tmpSize = SetStringRegion(DESData.BuyPrice.Content, DESData.BuyPrice.FontSize, Line3Region.Width, Line3Region.Height)
                    DESgraph.DrawString(DESData.BuyPrice.Content, aFont, tmpBrush, CSng(Line3Region.Left), CSng(Line3Region.Top + (Line3Region.Height - tmpSize.Height) / 2))
                    tmpBrush = New SolidBrush(DESData.SellPrice.FontColor)
                    tmpSize = SetStringRegion(DESData.SellPrice.Content, DESData.SellPrice.FontSize, Back4Region.Width, Back4Region.Height)
                    DESgraph.DrawString(DESData.SellPrice.Content, aFont, tmpBrush, CSng(Back4Region.Left), CSng(Back3Region.Top + (Back4Region.Height - tmpSize.Height) / 2))
                End If

                ' The method returns here, so nothing below runs on this path. The fuel readout
                ' and the allegiance and security icons are not updated while one of these views
                ' is showing.
                Panel_DestinationDisplay.Image = DESimage
                Exit Sub
            End If

            ' This is the station view. It also requires that no game destination star is set,
            ' although the flag logic above already clears DES_MarketInfos in that case.
            If DES_MarketInfos = True And GameDES_StarID = 0 Then 'MarketInfos
                ' FlipFlop False means the station itself is painted in this call. The code then
                ' decides whether to set FlipFlop so that the next call switches to another view.
                If FlipFlop = False Then
                    ' The view only alternates when the ship is in a different star system from
                    ' the station. In the same system FlipFlop stays False here, and the station
                    ' view is repeated on every refresh.
                    If Current.StarID <> ShipDestination.Destination.StarID Then
                        ' For station types 13 to 15, the alternation happens only when the ship's
                        ' current body is known (non-zero) and differs from the station's body in
                        ' column 5. If the ship is at that body, or the body is unknown, the
                        ' station view stays. Any other station type alternates as soon as the
                        ' systems differ.
                        If Ar_DBRegMarkets(ShipDestination.Destination.StationID, 12) > 12 And Ar_DBRegMarkets(ShipDestination.Destination.StationID, 12) < 16 Then ' Coriolis To Ocellus
                            If Current.BodyID <> Ar_DBRegMarkets(ShipDestination.Destination.StationID, 5) And Current.BodyID <> 0 Then
                                FlipFlop = True
                            End If
                        Else
                            FlipFlop = True
                        End If
                    End If
                    ' The destination picture is chosen by indexing GFX_StationTypes with the
                    ' station type from column 12.
                    DES_GIF.Image = GFX_StationTypes(Ar_DBRegMarkets(ShipDestination.Destination.StationID, 12))
                    tmpBrush = New SolidBrush(DESData.Location.FontColor)
                    tmpSize = SetStringRegion(DESData.Location.Content, DESData.Location.FontSize, HeaderRegion.Width, HeaderRegion.Height)
                    DESgraph.DrawString(DESData.Location.Content, aFont, tmpBrush, CSng(HeaderRegion.Left), CSng(HeaderRegion.Top + (HeaderRegion.Height - tmpSize.Height) / 2))
                    tmpBrush = New SolidBrush(DESData.Economy.FontColor)
                    tmpSize = SetStringRegion(DESData.Economy.Content, DESData.Economy.FontSize, Line1Region.Width, Line1Region.Height)
                    DESgraph.DrawString(DESData.Economy.Content, aFont, tmpBrush, CSng(Line1Region.Left), CSng(Line1Region.Top + (Line1Region.Height - tmpSize.Height) / 2))

                    ' Label-and-value layout used throughout: the label is drawn in white, and the
                    ' value follows at the label's measured width in VELRELIN_Color.
                    tmpBrush = New SolidBrush(Color.White)
                    Dim tmpSizeState As SizeF
                    ' tmpSizeState keeps the label's measured size so the value can start at the
                    ' label's right edge. Both strings are vertically centred using the label's
                    ' height.
                    tmpSizeState = SetStringRegion(CL_State, DESData.FactionState.FontSize, Line2Region.Width, Line2Region.Height)
                    DESgraph.DrawString(CL_State, aFont, tmpBrush, CSng(Line2Region.Left), CSng(Line2Region.Top + (Line2Region.Height - tmpSizeState.Height) / 2))
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    tmpSize = SetStringRegion(DESData.FactionState.Content, DESData.FactionState.FontSize, Line2Region.Width, Line2Region.Height)
                    DESgraph.DrawString(DESData.FactionState.Content, aFont, tmpBrush, Line2Region.Left + tmpSizeState.Width, Line2Region.Top + (Line2Region.Height - tmpSizeState.Height) / 2)
                    ' Line2Region is rebuilt from the measured label and value widths, starting
                    ' just past POS_GIF and taking its size from Panel_PositionDisplay. For
                    ' example, with a panel width of 400, a POS_GIF width of 80 and text widths of
                    ' 50 + 60 = 110, half the free width is 160, which is more than 110, so the
                    ' width becomes 160 − 110 = 50. With text of 100 + 80 = 180 instead, the width
                    ' becomes 400 − 80 − 180 = 140.
                    If (Panel_PositionDisplay.Width - POS_GIF.Width) / 2 < tmpSize.Width + tmpSizeState.Width Then
                        Line2Region = New Rectangle(POS_GIF.Width + 4, Panel_PositionDisplay.Height / 2, Panel_PositionDisplay.Width - POS_GIF.Width - tmpSize.Width - tmpSizeState.Width, Panel_PositionDisplay.Height / 4)
                    Else
                        Line2Region = New Rectangle(POS_GIF.Width + 4, Panel_PositionDisplay.Height / 2, (Panel_PositionDisplay.Width - POS_GIF.Width) / 2 - tmpSize.Width - tmpSizeState.Width, Panel_PositionDisplay.Height / 4)
                    End If


                    ' The icon side and the gaps scale with the percentage in Ar_DBPanel(1, 5). At
                    ' 100 the icon is 20 px, and at 150 it is 30 px. The icon is right-aligned in
                    ' Back1Region, and the visit count ends 2 px to its left.
                    DESgraph.DrawImage(My.Resources.Resources.Visits, New Rectangle(Back1Region.Left + Back1Region.Width - (20 * Ar_DBPanel(1, 5)) / 100, Back1Region.Top + (Back1Region.Height - (20 * Ar_DBPanel(1, 5)) / 100) / 2, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100))
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    tmpSize = SetStringRegion(DESData.Visits.Content, DESData.Visits.FontSize, Back1Region.Width, Back1Region.Height)
                    DESgraph.DrawString(DESData.Visits.Content, aFont, tmpBrush, (Back1Region.Left + Back1Region.Width - 2) - (20 * Ar_DBPanel(1, 5)) / 100 - tmpSize.Width, CSng(Back1Region.Top + (Back1Region.Height - tmpSize.Height) / 2))
                    ' The last-update icon and text use the same right-aligned, icon-then-text
                    ' layout as the visit count, here in Back2Region.
                    DESgraph.DrawImage(My.Resources.Resources.LastUpdate, New Rectangle(Back2Region.Left + Back2Region.Width - (20 * Ar_DBPanel(1, 5)) / 100, Back2Region.Top + (Back2Region.Height - (20 * Ar_DBPanel(1, 5)) / 100) / 2, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100))
                    tmpBrush = New SolidBrush(DESData.LastUpdate.FontColor)
                    tmpSize = SetStringRegion(DESData.LastUpdate.Content, DESData.LastUpdate.FontSize, Back2Region.Width, Back2Region.Height)
                    DESgraph.DrawString(DESData.LastUpdate.Content, aFont, tmpBrush, CSng((Back2Region.Left + Back2Region.Width - 2) - (20 * Ar_DBPanel(1, 5)) / 100 - tmpSize.Width), CSng(Back2Region.Top + (Back2Region.Height - tmpSize.Height) / 2))

                    ' When the route finder is enabled, the trade good is drawn right-aligned in a
                    ' Back3Region that begins where the recomputed Line2Region ends.
                    If RouteFinderManager.Enabled = True Then
                        tmpBrush = New SolidBrush(Color.DeepSkyBlue)
                        ' Line2Region at this point is the rectangle rebuilt a few lines above.
                        ' Back3Region therefore depends on the width of the state text just drawn.
                        Back3Region = New Rectangle(Line2Region.Left + Line2Region.Width, Panel_DestinationDisplay.Height / 2, Panel_DestinationDisplay.Width - Line2Region.Left - Line2Region.Width, Panel_DestinationDisplay.Height / 4)
                        tmpSize = SetStringRegion(DESData.TradeGood.Content, DESData.Visits.FontSize, Back3Region.Width, Back3Region.Height)
                        DESgraph.DrawString(DESData.TradeGood.Content, aFont, tmpBrush, (Back3Region.Left + Back3Region.Width) - tmpSize.Width, CSng(Back3Region.Top + (Back3Region.Height - tmpSize.Height) / 2))
                        ' After the trade good is drawn, both regions are reset to a fixed split
                        ' in which Back3Region is the last fifth of the panel. For example, on a
                        ' 500 px wide panel Back3Region starts at x = 400 and is 98 px wide.
                        ' Line3Region, used next, is not changed.
                        Line2Region = New Rectangle(DES_GIF.Width + 4, Panel_DestinationDisplay.Height / 2, Panel_DestinationDisplay.Width - (DES_GIF.Width + (Panel_DestinationDisplay.Width) / 5), Panel_DestinationDisplay.Height / 4)
                        Back3Region = New Rectangle(Panel_DestinationDisplay.Width - (Panel_DestinationDisplay.Width) / 5, Panel_DestinationDisplay.Height / 2, Panel_DestinationDisplay.Width / 5 - 2, Panel_DestinationDisplay.Height / 4)
                    End If

                    tmpBrush = New SolidBrush(Color.White)
                    tmpSizeState = SetStringRegion(CL_Services, DESData.FactionState.FontSize, Line3Region.Width, Line3Region.Height)
                    DESgraph.DrawString(CL_Services, aFont, tmpBrush, CSng(Line3Region.Left), CSng(Line3Region.Top + (Line3Region.Height - tmpSizeState.Height) / 2))

                    ' Service icons start 4 px past the measured services label. ServY centres an
                    ' icon of the scaled 20 px size vertically in Line3Region.
                    Dim ServX As Integer = CInt(Line3Region.Left + tmpSizeState.Width + 4)
                    Dim ServY As Integer = CInt(Line3Region.Top + (Line3Region.Height - (20 * Ar_DBPanel(1, 5)) / 100) / 2)

                    ' Each service flagged 1 in its station column gets an icon at ServX, and
                    ' ServX then advances by the scaled 25 px, which leaves a 5 px gap after the
                    ' 20 px icon. The icons appear in the order of these checks, not the order of
                    ' the columns, so column 36 is drawn before column 35.
                    If Ar_DBRegMarkets(ShipDestination.Destination.StationID, 13) = 1 Then 'Refuel
                        DESgraph.DrawImage(My.Resources.Resources.Service_Refuel, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100)) 'Refuel
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_DBRegMarkets(ShipDestination.Destination.StationID, 14) = 1 Then 'Repair
                        DESgraph.DrawImage(My.Resources.Resources.Service_Repair, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100))
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_DBRegMarkets(ShipDestination.Destination.StationID, 15) = 1 Then 'Ammunition
                        DESgraph.DrawImage(My.Resources.Resources.Service_Rearm, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100)) 'Ammunition
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_DBRegMarkets(ShipDestination.Destination.StationID, 16) = 1 Then 'Outfitting
                        DESgraph.DrawImage(My.Resources.Resources.Service_Outfit_off, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100))
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_DBRegMarkets(ShipDestination.Destination.StationID, 17) = 1 Then 'Shipyard
                        DESgraph.DrawImage(My.Resources.Resources.Service_Shipyard, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100))
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_DBRegMarkets(ShipDestination.Destination.StationID, 18) = 1 Then ' Black Market
                        DESgraph.DrawImage(My.Resources.Resources.Service_BMarket, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100))
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_DBRegMarkets(ShipDestination.Destination.StationID, 31) = 1 Then ' Universal Cartographics
                        DESgraph.DrawImage(My.Resources.Resources.Service_Broker, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100)) ' Universal Cartographics
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_DBRegMarkets(ShipDestination.Destination.StationID, 36) = 1 Then ' Material Trader
                        DESgraph.DrawImage(My.Resources.Resources.Service_MBroker, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100)) ' Material Trader
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_DBRegMarkets(ShipDestination.Destination.StationID, 35) = 1 Then ' Technology Broker
                        DESgraph.DrawImage(My.Resources.Resources.Service_TBroker, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100)) ' Technology Broker
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If

                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    ' ServX is still at its starting value only when no service icon was drawn, so
                    ' this comparison is what detects a station without services. The CL_None text
                    ' is placed at the icon origin without being measured.
                    If ServX = Line3Region.Left + CInt(tmpSizeState.Width) + 4 Then
                        DESgraph.DrawString(CL_None, aFont, tmpBrush, ServX, ServY) ' No services
                    End If

                    ' When the ship is docked, the bottom-right slot shows either the route
                    ' finder's trade margin or, without the route finder, the station's distance
                    ' from column 9.
                    If Current.ShipState = CL_Docked Then 'local ship is docked on this station
                        If RouteFinderManager.Enabled = True Then
                            ' Empty prices are replaced before the integer conversion below, so
                            ' that a missing price counts as zero.
                            If DESData.BuyPrice.Content = "" Then DESData.BuyPrice.Content = 0
                            If DESData.SellPrice.Content = "" Then DESData.SellPrice.Content = 0
                            ' The margin is sell minus buy. For example, a sell price of 1500 and
                            ' a buy price of 1200 give 300, which is shown as "+300 CR." in lime.
                            ' A margin of zero or below is shown in red without a sign, so 0
                            ' appears as "0 CR.". The format "#,##0" adds thousands separators, so
                            ' 12345 becomes "12,345".
                            TCount = CInt(DESData.SellPrice.Content) - CInt(DESData.BuyPrice.Content)
                            If TCount > 0 Then
                                tmpBrush = New SolidBrush(Color.Lime)
                                tmpSize = SetStringRegion("+" & Format(TCount, "#,##0") & " CR.", POSData.Distance.FontSize, Back4Region.Width, Back4Region.Height)
                                DESgraph.DrawString("+" & Format(TCount, "#,##0") & " CR.", aFont, tmpBrush, CSng(Back4Region.Left + Back4Region.Width - tmpSize.Width - 2), CSng(Back4Region.Top + (Back4Region.Height - tmpSize.Height) / 2))
                            Else
                                tmpBrush = New SolidBrush(Color.Red)
                                tmpSize = SetStringRegion(Format(TCount, "#,##0") & " CR.", POSData.Distance.FontSize, Back4Region.Width, Back4Region.Height)
                                DESgraph.DrawString(Format(TCount, "#,##0") & " CR.", aFont, tmpBrush, CSng(Back4Region.Left + Back4Region.Width - tmpSize.Width - 2), CSng(Back4Region.Top + (Back4Region.Height - tmpSize.Height) / 2))
                            End If
                        Else
                            tmpBrush = New SolidBrush(VELRELIN_Color)
                            tmpSize = SetStringRegion(Format(Ar_DBRegMarkets(ShipDestination.Destination.StationID, 9), "#,##0") & " " & CL_ls, DESData.Distance.FontSize, Back4Region.Width, Back4Region.Height)
                            DESgraph.DrawString(Format(Ar_DBRegMarkets(ShipDestination.Destination.StationID, 9), "#,##0") & " " & CL_ls, aFont, tmpBrush, CSng(Back4Region.Left + Back4Region.Width - tmpSize.Width), CSng(Back4Region.Top + (Back4Region.Height - tmpSize.Height) / 2))
                        End If
                    Else
                        ' When the ship is not docked, the station's distance from column 9 is
                        ' always shown, with the CL_ls suffix and right-aligned in Back4Region.
                        tmpBrush = New SolidBrush(VELRELIN_Color)
                        tmpSize = SetStringRegion(Format(Ar_DBRegMarkets(ShipDestination.Destination.StationID, 9), "#,##0") & " " & CL_ls, DESData.Distance.FontSize, Back4Region.Width, Back4Region.Height)
                        DESgraph.DrawString(Format(Ar_DBRegMarkets(ShipDestination.Destination.StationID, 9), "#,##0") & " " & CL_ls, aFont, tmpBrush, CSng(Back4Region.Left + Back4Region.Width - tmpSize.Width), CSng(Back4Region.Top + (Back4Region.Height - tmpSize.Height) / 2))
                    End If
                Else
                    ' FlipFlop True means the station was painted on the previous call. It is
                    ' cleared here, and this call paints either the planet view (same system, and
                    ' the station has a body name in column 30) or the system view.
                    FlipFlop = False

                    ' If the ship is in the same system but column 30 is empty, no flag is set.
                    ' This call then paints no central view, and the next call returns to the
                    ' station view because FlipFlop is now False.
                    If Current.StarID = ShipDestination.Destination.StarID Then
                        If Ar_DBRegMarkets(ShipDestination.Destination.StationID, 30) <> "" Then
                            FlipFlop = True
                            DES_PlanetInfos = True
                        End If
                    Else
                        ' Both the planet and system blocks below set FlipFlop back to False after
                        ' they run. The net effect is a station view, then a planet or system
                        ' view, then a station view again.
                        FlipFlop = True
                        DES_SystemInfos = True
                    End If
                End If
            End If

            ' This block runs after the station block in the same call, so when both flags are set
            ' it sees FlipFlop as the station block left it.
            If DES_LocationInfos = True Then
                If FlipFlop = False Then
                    ' The location view alternates only when the ship is in another system and its
                    ' current body name differs from the location's body in column 14.
                    If Current.StarID <> ShipDestination.Destination.StarID And Current.BodyName <> Ar_DBStore(ShipDestination.Destination.LocationID, 14) Then FlipFlop = True
                    ' The destination picture is chosen by indexing GFX_Locations with the
                    ' location type from column 3.
                    DES_GIF.Image = GFX_Locations(Ar_DBStore(ShipDestination.Destination.LocationID, 3))
                    tmpBrush = New SolidBrush(DESData.Location.FontColor)
                    tmpSize = SetStringRegion(DESData.Location.Content, DESData.Location.FontSize, HeaderRegion.Width, HeaderRegion.Height)
                    DESgraph.DrawString(DESData.Location.Content, aFont, tmpBrush, CSng(HeaderRegion.Left), CSng(HeaderRegion.Top + (HeaderRegion.Height - tmpSize.Height) / 2))

                    tmpBrush = New SolidBrush(Color.White)
                    Dim tmpSizeState As SizeF
                    ' The location and planet views measure their text at a fixed size of 11
                    ' rather than the font sizes stored in DESData.
                    tmpSizeState = SetStringRegion(CL_Type, 11, Line1Region.Width, Line1Region.Height)
                    DESgraph.DrawString(CL_Type, aFont, tmpBrush, CSng(Line1Region.Left), CSng(Line1Region.Top + (Line1Region.Height - tmpSizeState.Height) / 2))
                    ' When the location type is empty, a gray CL_Unknown is shown after the label
                    ' instead of a blank value.
                    If DESData.LocationType.Content <> "" Then
                        tmpBrush = New SolidBrush(VELRELIN_Color)
                        tmpSize = SetStringRegion(DESData.LocationType.Content, 11, Line1Region.Width, Line1Region.Height)
                        DESgraph.DrawString(DESData.LocationType.Content, aFont, tmpBrush, CSng(Line1Region.Left + tmpSizeState.Width), CSng(Line1Region.Top + (Line1Region.Height - tmpSize.Height) / 2))
                    Else
                        tmpBrush = New SolidBrush(Color.Gray)
                        tmpSize = SetStringRegion(CL_Unknown, 11, Line1Region.Width, Line1Region.Height)
                        DESgraph.DrawString(CL_Unknown, aFont, tmpBrush, CSng(Line1Region.Left + tmpSizeState.Width), CSng(Line1Region.Top + (Line1Region.Height - tmpSize.Height) / 2))
                    End If

                    tmpBrush = New SolidBrush(Color.White)
                    tmpSizeState = SetStringRegion(CL_Visits, 11, Line2Region.Width, Line2Region.Height)
                    DESgraph.DrawString(CL_Visits, aFont, tmpBrush, CSng(Line2Region.Left), CSng(Line2Region.Top + (Line2Region.Height - tmpSizeState.Height) / 2))
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    ' The "Visits:" prefix is removed so that only the value appears after the
                    ' white label. For example, a content of CL_Visits & ":5" becomes "5".
                    tmpSize = SetStringRegion(Replace(DESData.Visits.Content, CL_Visits & ":", ""), 11, Line2Region.Width, Line2Region.Height)
                    DESgraph.DrawString(Replace(DESData.Visits.Content, CL_Visits & ":", ""), aFont, tmpBrush, CSng(Line2Region.Left + tmpSizeState.Width), CSng(Line2Region.Top + (Line2Region.Height - tmpSize.Height) / 2))

                    tmpBrush = New SolidBrush(Color.White)
                    tmpSizeState = SetStringRegion(CL_Distance, 11, Line3Region.Width, Line3Region.Height)
                    DESgraph.DrawString(CL_Distance, aFont, tmpBrush, CSng(Line3Region.Left), CSng(Line3Region.Top + (Line3Region.Height - tmpSizeState.Height) / 2))
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    tmpSize = SetStringRegion(DESData.Distance.Content, 11, Line3Region.Width, Line3Region.Height)
                    DESgraph.DrawString(DESData.Distance.Content, aFont, tmpBrush, CSng(Line3Region.Left + tmpSizeState.Width), CSng(Line3Region.Top + (Line3Region.Height - tmpSize.Height) / 2))

                    ' Surface readings come from the live Current state, so they are shown only
                    ' while the ship is on a planet whose name matches the location's body in
                    ' column 14. Elsewhere the four Back regions stay empty in this view.
                    If Current.Planetary = True And Ar_DBStore(ShipDestination.Destination.LocationID, 14) = Current.BodyName Then
                        ' A value of zero or below is treated as unknown and shown as a gray
                        ' placeholder. The same rule applies to temperature, radius and distance
                        ' below.
                        If Current.GForce > 0 Then
                            tmpBrush = New SolidBrush(VELRELIN_Color)
                            tmpSize = SetStringRegion(Format(Current.GForce, "0.00") & " g", 11, Back1Region.Width, Back1Region.Height)
                            DESgraph.DrawString(Format(Current.GForce, "0.00") & " g", aFont, tmpBrush, CSng(Back1Region.Left + Back1Region.Width - tmpSize.Width), CSng(Back1Region.Top + (Back1Region.Height - tmpSize.Height) / 2))
                        Else
                            tmpBrush = New SolidBrush(Color.Gray)
                            tmpSize = SetStringRegion("??? g", 11, Back1Region.Width, Back1Region.Height)
                            DESgraph.DrawString("??? g", aFont, tmpBrush, CSng(Back1Region.Left + Back1Region.Width - tmpSize.Width), CSng(Back1Region.Top + (Back1Region.Height - tmpSize.Height) / 2))
                        End If
                        If Current.PlanetTemp > 0 Then
                            tmpBrush = New SolidBrush(VELRELIN_Color)
                            ' Subtracting 274 turns the stored temperature into the Celsius figure
                            ' shown. For example, 300 is displayed as "26.0 °C".
                            tmpSize = SetStringRegion(Format(Current.PlanetTemp - 274, "0.0") & " °C", 11, Back2Region.Width, Back2Region.Height)
                            DESgraph.DrawString(Format(Current.PlanetTemp - 274, "0.0") & " °C", aFont, tmpBrush, CSng(Back2Region.Left + Back2Region.Width - tmpSize.Width), CSng(Back2Region.Top + (Back2Region.Height - tmpSize.Height) / 2))
                        Else
                            tmpBrush = New SolidBrush(Color.Gray)
                            tmpSize = SetStringRegion("??? °C", 11, Back2Region.Width, Back2Region.Height)
                            DESgraph.DrawString("??? °C", aFont, tmpBrush, CSng(Back2Region.Left + Back2Region.Width - tmpSize.Width), CSng(Back2Region.Top + (Back2Region.Height - tmpSize.Height) / 2))
                        End If
                        If Current.PlanetRadius > 0 Then
                            tmpBrush = New SolidBrush(VELRELIN_Color)
                            tmpSize = SetStringRegion(Format(Current.PlanetRadius, "#,##0") & " km", 11, Back3Region.Width, Back3Region.Height)
                            DESgraph.DrawString(Format(Current.PlanetRadius, "#,##0") & " km", aFont, tmpBrush, CSng(Back3Region.Left + Back3Region.Width - tmpSize.Width), CSng(Back3Region.Top + (Back3Region.Height - tmpSize.Height) / 2))
                        Else
                            tmpBrush = New SolidBrush(Color.Gray)
                            tmpSize = SetStringRegion("??? km", 11, Back3Region.Width, Back3Region.Height)
                            DESgraph.DrawString("??? km", aFont, tmpBrush, CSng(Back3Region.Left + Back3Region.Width - tmpSize.Width), CSng(Back3Region.Top + (Back3Region.Height - tmpSize.Height) / 2))
                        End If

                        ' The distance is formatted with thousands separators and an "LS" suffix,
                        ' so 2500 is shown as "2,500 LS".
                        If Current.SystemLocation > 0 Then
                            tmpBrush = New SolidBrush(VELRELIN_Color)
                            tmpSize = SetStringRegion(Format(Current.SystemLocation, "#,##0") & " LS", 11, Back4Region.Width, Back4Region.Height)
                            Dim originY = CInt((Panel_DestinationDisplay.Height - (4 * tmpSize.Height)) / 2)

                            DESgraph.DrawString(Format(Current.SystemLocation, "#,##0") & " LS", aFont, tmpBrush, CSng(Back4Region.Left + Back4Region.Width - tmpSize.Width), CSng(Back4Region.Top + (Back4Region.Height - tmpSize.Height) / 2))
                        Else
                            tmpBrush = New SolidBrush(Color.Gray)
                            tmpSize = SetStringRegion("??? LS", 11, Back4Region.Width, Back4Region.Height)
                            DESgraph.DrawString("??? LS", aFont, tmpBrush, CSng(Back4Region.Left + Back4Region.Width - tmpSize.Width), CSng(Back4Region.Top + (Back4Region.Height - tmpSize.Height) / 2))
                        End If

                    End If
                Else
                    ' This mirrors the station case. The flag is cleared, and this call paints the
                    ' planet view if the location has a body name in column 14 and the ship is in
                    ' the same system, or the system view otherwise.
                    FlipFlop = False

                    If Current.StarID = ShipDestination.Destination.StarID Then
                        If Ar_DBStore(ShipDestination.Destination.LocationID, 14) <> "" Then
                            FlipFlop = True
                            DES_PlanetInfos = True
                        End If
                    Else
                        FlipFlop = True
                        DES_SystemInfos = True
                    End If
                End If
            End If


            ' The planet view always clears FlipFlop, so the call after it shows the station or
            ' location view again.
            If DES_PlanetInfos = True Then 'PlanetInfos
                FlipFlop = False
                ' The header body name comes from the station's column 30 when the destination is
                ' a station, and from the location's column 14 otherwise. That name is written
                ' into the shared DESData.Location.Content.
                If ShipDestination.Destination.StationID <> 0 Then
                    DESData.Location.Content = Ar_DBRegMarkets(ShipDestination.Destination.StationID, 30)
                Else
                    DESData.Location.Content = Ar_DBStore(ShipDestination.Destination.LocationID, 14)
                End If

                ' The body is found by star and name. Any result of zero or below is treated as
                ' "not scanned", and every body field below then falls back to gray or "???"
                ' placeholders.
                Dim BodyID As Integer = Convert.ToInt32(GetBodyID_Cartography(CInt(ShipDestination.Destination.StarID), DESData.Location.Content))

                DES_GIF.Image = GFX_ShipState_Planet
                tmpBrush = New SolidBrush(DESData.Location.FontColor)
                tmpSize = SetStringRegion(DESData.Location.Content, DESData.Location.FontSize, HeaderRegion.Width, HeaderRegion.Height)
                DESgraph.DrawString(DESData.Location.Content, aFont, tmpBrush, CSng(HeaderRegion.Left), CSng(HeaderRegion.Top + (HeaderRegion.Height - tmpSize.Height) / 2))

                If BodyID > 0 Then
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    ' Column 13 is divided by 9.79 to give the g figure. For example, 19.58 is
                    ' shown as "2.00 g".
                    tmpSize = SetStringRegion(Format(Ar_CartoBodies(BodyID, 13) / 9.79, "0.00") & " g", 11, Back1Region.Width, Back1Region.Height)
                    DESgraph.DrawString(Format(Ar_CartoBodies(BodyID, 13) / 9.79, "0.00") & " g", aFont, tmpBrush, CSng(Back1Region.Left + Back1Region.Width - tmpSize.Width), CSng(Back1Region.Top + (Back1Region.Height - tmpSize.Height) / 2))
                Else
                    tmpBrush = New SolidBrush(Color.Gray)
                    tmpSize = SetStringRegion("??? g", 11, Back1Region.Width, Back1Region.Height)
                    DESgraph.DrawString("??? g", aFont, tmpBrush, CSng(Back1Region.Left + Back1Region.Width - tmpSize.Width), CSng(Back1Region.Top + (Back1Region.Height - tmpSize.Height) / 2))
                End If

                If BodyID > 0 Then
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    ' The same offset of 274 as in the location view applies here. For example, a
                    ' stored value of 274 is shown as "0.0 °C".
                    tmpSize = SetStringRegion(Format(Ar_CartoBodies(BodyID, 10) - 274, "0.0") & " °C", 11, Back2Region.Width, Back2Region.Height)
                    DESgraph.DrawString(Format(Ar_CartoBodies(BodyID, 10) - 274, "0.0") & " °C", aFont, tmpBrush, CSng(Back2Region.Left + Back2Region.Width - tmpSize.Width), CSng(Back2Region.Top + (Back2Region.Height - tmpSize.Height) / 2))
                Else
                    tmpBrush = New SolidBrush(Color.Gray)
                    tmpSize = SetStringRegion("??? °C", 11, Back2Region.Width, Back2Region.Height)
                    DESgraph.DrawString("??? °C", aFont, tmpBrush, CSng(Back2Region.Left + Back2Region.Width - tmpSize.Width), CSng(Back2Region.Top + (Back2Region.Height - tmpSize.Height) / 2))
                End If

                If BodyID > 0 Then
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    ' Column 12 is divided by 1000 for the km figure. For example, 6,371,000 is
                    ' shown as "6,371 km".
                    tmpSize = SetStringRegion(Format(Ar_CartoBodies(BodyID, 12) / 1000, "#,##0") & " km", 11, Back3Region.Width, Back3Region.Height)
                    DESgraph.DrawString(Format(Ar_CartoBodies(BodyID, 12) / 1000, "#,##0") & " km", aFont, tmpBrush, CSng(Back3Region.Left + Back3Region.Width - tmpSize.Width), CSng(Back3Region.Top + (Back3Region.Height - tmpSize.Height) / 2))
                Else
                    tmpBrush = New SolidBrush(Color.Gray)
                    tmpSize = SetStringRegion("??? km", 11, Back3Region.Width, Back3Region.Height)
                    DESgraph.DrawString("??? km", aFont, tmpBrush, CSng(Back3Region.Left + Back3Region.Width - tmpSize.Width), CSng(Back3Region.Top + (Back3Region.Height - tmpSize.Height) / 2))
                End If

                If BodyID > 0 Then
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    tmpSize = SetStringRegion(Format(Ar_CartoBodies(BodyID, 4), "#,##0") & " LS", 11, Back4Region.Width, Back4Region.Height)
                    Dim originY = CInt((Panel_DestinationDisplay.Height - (4 * tmpSize.Height)) / 2)

                    DESgraph.DrawString(Format(Ar_CartoBodies(BodyID, 4), "#,##0") & " LS", aFont, tmpBrush, CSng(Back4Region.Left + Back4Region.Width - tmpSize.Width), CSng(Back4Region.Top + (Back4Region.Height - tmpSize.Height) / 2))
                Else
                    tmpBrush = New SolidBrush(Color.Gray)
                    tmpSize = SetStringRegion("??? LS", 11, Back4Region.Width, Back4Region.Height)
                    DESgraph.DrawString("??? LS", aFont, tmpBrush, CSng(Back4Region.Left + Back4Region.Width - tmpSize.Width), CSng(Back4Region.Top + (Back4Region.Height - tmpSize.Height) / 2))
                End If

                ' The class line falls back to CL_NotScanned in gray, whereas the market and
                ' location counts below fall back to "???" in the value colour.
                tmpBrush = New SolidBrush(Color.White)
                Dim tmpSizeState As SizeF
                tmpSizeState = SetStringRegion(CL_Class, 11, Line1Region.Width, Line1Region.Height)
                DESgraph.DrawString(CL_Class, aFont, tmpBrush, CSng(Line1Region.Left), CSng(Line1Region.Top + (Line1Region.Height - tmpSizeState.Height) / 2))
                If BodyID > 0 Then
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    tmpSize = SetStringRegion(Ar_CartoBodies(BodyID, 7), 11, Line1Region.Width, Line1Region.Height)
                    DESgraph.DrawString(Ar_CartoBodies(BodyID, 7), aFont, tmpBrush, CSng(Line1Region.Left + tmpSizeState.Width), CSng(Line1Region.Top + (Line1Region.Height - tmpSize.Height) / 2))
                Else
                    tmpBrush = New SolidBrush(Color.Gray)
                    tmpSize = SetStringRegion(CL_NotScanned, 11, Line1Region.Width, Line1Region.Height)
                    DESgraph.DrawString(CL_NotScanned, aFont, tmpBrush, CSng(Line1Region.Left + tmpSizeState.Width), CSng(Line1Region.Top + (Line1Region.Height - tmpSize.Height) / 2))
                End If

                tmpBrush = New SolidBrush(Color.White)
                tmpSizeState = SetStringRegion(CL_Markets, 11, Line2Region.Width, Line2Region.Height)
                DESgraph.DrawString(CL_Markets, aFont, tmpBrush, CSng(Line2Region.Left), CSng(Line2Region.Top + (Line2Region.Height - tmpSizeState.Height) / 2))
                If BodyID > 0 Then
                    ' Markets are counted for this star, using the body's columns 3 and 23 as the
                    ' other two lookup arguments. The integer result is drawn directly as the
                    ' value text.
                    Dim NbMarkets As Integer = Count_PlanetMarkets(CInt(ShipDestination.Destination.StarID), Ar_CartoBodies(BodyID, 3), Ar_CartoBodies(BodyID, 23))
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    tmpSize = SetStringRegion(NbMarkets, 11, Line2Region.Width, Line2Region.Height)
                    DESgraph.DrawString(NbMarkets, aFont, tmpBrush, CSng(Line2Region.Left + tmpSizeState.Width), CSng(Line2Region.Top + (Line2Region.Height - tmpSize.Height) / 2))
                Else
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    tmpSize = SetStringRegion("???", 11, Line2Region.Width, Line2Region.Height)
                    DESgraph.DrawString("???", aFont, tmpBrush, CSng(Line2Region.Left + tmpSizeState.Width), CSng(Line2Region.Top + (Line2Region.Height - tmpSize.Height) / 2))
                End If

                tmpBrush = New SolidBrush(Color.White)
                tmpSizeState = SetStringRegion(CL_Locations, 11, Line3Region.Width, Line3Region.Height)
                DESgraph.DrawString(CL_Locations, aFont, tmpBrush, CSng(Line3Region.Left), CSng(Line3Region.Top + (Line3Region.Height - tmpSizeState.Height) / 2))
                If BodyID > 0 Then
                    ' Locations on the body are counted with the same three arguments as the
                    ' market count above.
                    Dim NbLocations As Integer = Count_PlanetLocations(CInt(ShipDestination.Destination.StarID), Ar_CartoBodies(BodyID, 3), Ar_CartoBodies(BodyID, 23))
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    tmpSize = SetStringRegion(NbLocations, 11, Line3Region.Width, Line3Region.Height)
                    DESgraph.DrawString(NbLocations, aFont, tmpBrush, CSng(Line3Region.Left + tmpSizeState.Width), CSng(Line3Region.Top + (Line3Region.Height - tmpSize.Height) / 2))
                Else
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    tmpSize = SetStringRegion("???", 11, Line3Region.Width, Line3Region.Height)
                    DESgraph.DrawString("???", aFont, tmpBrush, CSng(Line3Region.Left + tmpSizeState.Width), CSng(Line3Region.Top + (Line3Region.Height - tmpSize.Height) / 2))
                End If

            End If

            Dim tmpStars As Integer
            Dim tmpAllegiance As Integer

            ' The system view always clears FlipFlop, so the call after it shows the station or
            ' location view again when one is set.
            If DES_SystemInfos = True Then 'SystemInfos
                Dim tmpSizeState As SizeF
                FlipFlop = False
                ' The game's destination star takes priority over the ship's destination, matching
                ' the flag selection at the top of the method.
                If GameDES_StarID <> 0 Then
                    tmpStars = GameDES_StarID
                Else
                    tmpStars = CInt(ShipDestination.Destination.StarID)
                End If
                DES_GIF.Image = My.Resources.Resources.StarSystem_Icon

                ' A missing font colour or content is replaced before use. Content must not be
                ' Nothing because Contains is called on it next.
                If IsNothing(DESData.StarSystem.FontColor) = True Then DESData.StarSystem.FontColor = VELRELIN_Color
                If IsNothing(DESData.StarSystem.Content) = True Then DESData.StarSystem.Content = ""
                tmpBrush = New SolidBrush(DESData.StarSystem.FontColor)
                Dim tmpSysTxt As String = DESData.StarSystem.Content
                ' The system label is appended only when it is not already present. For example,
                ' "Sol" becomes "Sol " & CL_StarSystem, and a second refresh does not add it
                ' again.
                If tmpSysTxt.Contains(CL_StarSystem) = False Then
                    tmpSysTxt = tmpSysTxt & " " & CL_StarSystem
                End If
                tmpSize = SetStringRegion(tmpSysTxt, DESData.StarSystem.FontSize, HeaderRegion.Width, HeaderRegion.Height)
                DESgraph.DrawString(tmpSysTxt, aFont, tmpBrush, CSng(HeaderRegion.Left), CSng(HeaderRegion.Top + (HeaderRegion.Height - tmpSize.Height) / 2))

                ' The star's column 8 selects a row of Ar_DBStarTypes. When that row's column 3 is
                ' 1, the scoopable icon is drawn right after the measured header text, at the
                ' scaled icon size.
                If Ar_DBStarTypes(Ar_DBStars(tmpStars, 8), 3) = 1 Then
                    DESgraph.DrawImage(My.Resources.Resources.Scoopable, New Rectangle(CInt(HeaderRegion.Left + tmpSize.Width), CInt(HeaderRegion.Top + (HeaderRegion.Height - (20 * Ar_DBPanel(1, 5)) / 100) / 2), (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100))
                End If

                tmpBrush = New SolidBrush(Color.White)
                tmpSizeState = SetStringRegion(CL_Info & " " & CL_Level, 11, Line1Region.Width, Line1Region.Height)
                DESgraph.DrawString(CL_Info & " " & CL_Level, aFont, tmpBrush, CSng(Line1Region.Left), CSng(Line1Region.Top + (Line1Region.Height - tmpSizeState.Height) / 2))
                tmpBrush = New SolidBrush(DESData.SOK.FontColor)
                tmpSize = SetStringRegion(DESData.SOK.Content, DESData.SOK.FontSize, Line1Region.Width, Line1Region.Height)
                DESgraph.DrawString(DESData.SOK.Content, aFont, tmpBrush, CSng(Line1Region.Left + tmpSizeState.Width), CSng(Line1Region.Top + (Line1Region.Height - tmpSizeState.Height) / 2))

                If Player.ExplorationActive = True Then ' Exploration OK
                    tmpBrush = New SolidBrush(Color.White)
                    tmpSizeState = SetStringRegion(CL_Completed, DESData.Economy.FontSize, Line2Region.Width, Line2Region.Height)
                    DESgraph.DrawString(CL_Completed, aFont, tmpBrush, CSng(Line2Region.Left), CSng(Line2Region.Top + (Line2Region.Height - tmpSizeState.Height) / 2))
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    tmpSize = SetStringRegion(DESData.Economy.Content, DESData.Economy.FontSize, Line2Region.Width, Line2Region.Height)
                    DESgraph.DrawString(DESData.Economy.Content, aFont, tmpBrush, CSng(Line2Region.Left + tmpSizeState.Width), CSng(Line2Region.Top + (Line2Region.Height - tmpSizeState.Height) / 2))

                    tmpBrush = New SolidBrush(Color.White)
                    tmpSizeState = SetStringRegion(CL_Stage, DESData.BuyPrice.FontSize, Line3Region.Width, Line3Region.Height)
                    DESgraph.DrawString(CL_Stage, aFont, tmpBrush, CSng(Line3Region.Left), CSng(Line3Region.Top + (Line3Region.Height - tmpSizeState.Height) / 2))
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    tmpSize = SetStringRegion(DESData.BuyPrice.Content & " [" & DESData.SellPrice.Content & "]", DESData.BuyPrice.FontSize, Line3Region.Width, Line3Region.Height)
                    DESgraph.DrawString(DESData.BuyPrice.Content & " [" & DESData.SellPrice.Content & "]", aFont, tmpBrush, CSng(Line3Region.Left + tmpSizeState.Width), CSng(Line3Region.Top + (Line3Region.Height - tmpSizeState.Height) / 2))

                Else ' Exploration not OK
                    ' The faction state is written into the shared DESData.FactionState.Content.
                    ' It comes from the star's column 10 passed through CheckLang, or is
                    ' CL_Unknown when that column is empty, and it stays in DESData after this
                    ' call.
                    If Ar_DBStars(tmpStars, 10) = "" Then
                        DESData.FactionState.Content = CL_Unknown
                    Else
                        DESData.FactionState.Content = CheckLang(Ar_DBStars(tmpStars, 10))
                    End If
                    tmpBrush = New SolidBrush(Color.White)
                    tmpSizeState = SetStringRegion(CL_State, DESData.FactionState.FontSize, Line2Region.Width, Line2Region.Height)
                    DESgraph.DrawString(CL_State, aFont, tmpBrush, CSng(Line2Region.Left), CSng(Line2Region.Top + (Line2Region.Height - tmpSizeState.Height) / 2))
                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    tmpSize = SetStringRegion(DESData.FactionState.Content, DESData.FactionState.FontSize, Line2Region.Width, Line2Region.Height)
                    DESgraph.DrawString(DESData.FactionState.Content, aFont, tmpBrush, CSng(Line2Region.Left + tmpSizeState.Width), CSng(Line2Region.Top + (Line2Region.Height - tmpSizeState.Height) / 2))
                    tmpBrush = New SolidBrush(Color.White)
                    tmpSizeState = SetStringRegion(CL_Services, DESData.FactionState.FontSize, Line3Region.Width, Line3Region.Height)
                    DESgraph.DrawString(CL_Services, aFont, tmpBrush, CSng(Line3Region.Left), CSng(Line3Region.Top + (Line3Region.Height - tmpSizeState.Height) / 2))
                    Dim ServX As Integer = CInt(Line3Region.Left + tmpSizeState.Width + 4)
                    Dim ServY As Integer = CInt(Line3Region.Top + (Line3Region.Height - (20 * Ar_DBPanel(1, 5)) / 100) / 2)
                    ' System services use counts from Ar_SystemContent, and any count above zero
                    ' shows the icon. Station services above instead require a flag of exactly 1.
                    ' Icon placement and spacing are the same as in the station view.
                    If Ar_SystemContent(tmpStars, 12) > 0 Then 'Refuel
                        DESgraph.DrawImage(My.Resources.Resources.Service_Refuel, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100)) ' Refuel
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_SystemContent(tmpStars, 13) > 0 Then 'Repair
                        DESgraph.DrawImage(My.Resources.Resources.Service_Repair, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100)) ' Repair
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_SystemContent(tmpStars, 14) > 0 Then 'Ammunition
                        DESgraph.DrawImage(My.Resources.Resources.Service_Rearm, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100)) ' Ammunition
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_SystemContent(tmpStars, 15) > 0 Then 'Outfitting
                        DESgraph.DrawImage(My.Resources.Resources.Service_Outfit_off, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100))
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_SystemContent(tmpStars, 16) > 0 Then 'Shipyard
                        DESgraph.DrawImage(My.Resources.Resources.Service_Shipyard, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100))
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_SystemContent(tmpStars, 17) > 0 Then 'Black Market
                        DESgraph.DrawImage(My.Resources.Resources.Service_BMarket, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100))
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_SystemContent(tmpStars, 18) > 0 Then 'Universal Cartographics
                        DESgraph.DrawImage(My.Resources.Resources.Service_Broker, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100)) ' Universal Cartographics
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_SystemContent(tmpStars, 22) > 0 Then 'Material Trader
                        DESgraph.DrawImage(My.Resources.Resources.Service_MBroker, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100)) ' Material Trader
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If
                    If Ar_SystemContent(tmpStars, 23) > 0 Then 'Technology Broker
                        DESgraph.DrawImage(My.Resources.Resources.Service_TBroker, New Rectangle(ServX, ServY, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100)) ' Technology Broker
                        ServX += (25 * Ar_DBPanel(1, 5)) / 100
                    End If

                    tmpBrush = New SolidBrush(VELRELIN_Color)
                    ' As in the station view, an unmoved ServX means no service icon was drawn, so
                    ' CL_None is shown instead.
                    If ServX = Line3Region.Left + CInt(tmpSizeState.Width) + 4 Then
                        DESgraph.DrawString(CL_None, aFont, tmpBrush, ServX, ServY) ' no services in that system
                    End If
                End If

                'Additional informations

                DESgraph.DrawImage(My.Resources.Resources.Visits, New Rectangle(Back1Region.Left + Back1Region.Width - (20 * Ar_DBPanel(1, 5)) / 100, Back1Region.Top + (Back1Region.Height - (20 * Ar_DBPanel(1, 5)) / 100) / 2, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100))
                tmpBrush = New SolidBrush(VELRELIN_Color)
                ' The visit count comes from the star's column 19 and is drawn right-aligned, 2 px
                ' before the visits icon.
                Dim tmpNb As Integer = Ar_DBStars(tmpStars, 19) ' Nb of visits
                tmpSize = SetStringRegion(tmpNb, DESData.Visits.FontSize, Back1Region.Width, Back1Region.Height)
                DESgraph.DrawString(tmpNb, aFont, tmpBrush, (Back1Region.Left + Back1Region.Width - 2) - (20 * Ar_DBPanel(1, 5)) / 100 - tmpSize.Width, Back1Region.Top + (Back1Region.Height - tmpSize.Height) / 2)

                ' The station count from column 9 is drawn next to the icon for station type 1.
                ' Column 7 is drawn next to the location icon.
                DESgraph.DrawImage(GFX_StationTypes(1), New Rectangle(Back2Region.Left + Back2Region.Width - (20 * Ar_DBPanel(1, 5)) / 100, Back2Region.Top + (Back2Region.Height - (20 * Ar_DBPanel(1, 5)) / 100) / 2, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100))
                tmpBrush = New SolidBrush(VELRELIN_Color)
                tmpSize = SetStringRegion(Ar_SystemContent(tmpStars, 9), DESData.Visits.FontSize, Back2Region.Width, Back2Region.Height)
                DESgraph.DrawString(Ar_SystemContent(tmpStars, 9), aFont, tmpBrush, CSng((Back2Region.Left + Back2Region.Width - 2) - (20 * Ar_DBPanel(1, 5)) / 100 - tmpSize.Width), CSng(Back2Region.Top + (Back2Region.Height - tmpSize.Height) / 2))

                DESgraph.DrawImage(My.Resources.Resources.Location, New Rectangle(Back3Region.Left + Back3Region.Width - (20 * Ar_DBPanel(1, 5)) / 100, Back3Region.Top + (Back3Region.Height - (20 * Ar_DBPanel(1, 5)) / 100) / 2, (20 * Ar_DBPanel(1, 5)) / 100, (20 * Ar_DBPanel(1, 5)) / 100))
                tmpBrush = New SolidBrush(VELRELIN_Color)
                tmpSize = SetStringRegion(Ar_SystemContent(tmpStars, 7), DESData.Visits.FontSize, Back3Region.Width, Back3Region.Height)
                DESgraph.DrawString(Ar_SystemContent(tmpStars, 7), aFont, tmpBrush, CSng((Back3Region.Left + Back3Region.Width - 2) - (20 * Ar_DBPanel(1, 5)) / 100 - tmpSize.Width), CSng(Back3Region.Top + (Back1Region.Height - tmpSize.Height) / 2))

                tmpBrush = New SolidBrush(VELRELIN_Color)
                ' The distance from Ar_StarDistance is shown unformatted with the CL_ly suffix,
                ' right-aligned in Back4Region.
                tmpSize = SetStringRegion(Ar_StarDistance(tmpStars) & " " & CL_ly, DESData.Visits.FontSize, Back4Region.Width, Back4Region.Height)
                DESgraph.DrawString(Ar_StarDistance(tmpStars) & " " & CL_ly, aFont, tmpBrush, CSng(Back4Region.Left + Back4Region.Width - tmpSize.Width), CSng(Back4Region.Top + (Back4Region.Height - tmpSize.Height) / 2))
            End If

            ' The fuel readout is hidden while the player is in an SRV or a fighter. Otherwise it
            ' shows the ship's fuel as a whole percentage, so 16 of 32 is shown as "50%".
            If Not ShipState.PlayerInSRV And Not ShipState.PlayerInFighter Then
                TXT_Fuel.Text = Format(CurrentShip.CurrentFuelCapacity / CurrentShip.MaxFuelCapacity * 100, "##0") & "%"
                TXT_Fuel.Width = TXT_Fuel.PreferredWidth
                ' After the label is resized to fit its text, it is right-aligned against the fuel
                ' picture's left edge, so the label grows to the left.
                TXT_Fuel.Left = PIC_Fuel.Left - TXT_Fuel.Width
                TXT_Fuel.ForeColor = DESData.FuelAt.FontColor
                TXT_Fuel.Visible = True
                PIC_Fuel.Visible = True
            Else
                TXT_Fuel.Visible = False
                PIC_Fuel.Visible = False
            End If

            ' The allegiance icon is drawn at the bottom-left corner, sized to half of POS_GIF's
            ' height minus 2 px. An empty allegiance draws nothing.
            If DESData.Allegiance.Content <> "" Then
                If DESData.Allegiance.Content.Contains(CL_Unknown) Then
                    DESgraph.DrawImage(New Bitmap(ICO_AllegianceTypes(0)), New Rectangle(2, Panel_DestinationDisplay.Height - CInt(POS_GIF.Height / 2) - 2, (POS_GIF.Height / 2) - 2, (POS_GIF.Height / 2) - 2))
                Else
                    ' Every allegiance whose name appears in the content is drawn into the same
                    ' rectangle. If several names match, the last one in table order ends up on
                    ' top.
                    For tmpAllegiance = 1 To AzAllegiance
                        If DESData.Allegiance.Content.Contains(Ar_DBAllegiance(tmpAllegiance, 2)) Then
                            DESgraph.DrawImage(New Bitmap(ICO_AllegianceTypes(tmpAllegiance)), New Rectangle(2, Panel_DestinationDisplay.Height - CInt(POS_GIF.Height / 2) - 2, (POS_GIF.Height / 2) - 2, (POS_GIF.Height / 2) - 2))
                        End If
                    Next
                End If
            End If

            ' The security icon sits to the right of the allegiance icon, offset by half of
            ' DES_GIF's width. The ElseIf chain means the first match wins, checked in the order
            ' anarchy or lawless, low, medium, high, and then the unknown icon for any other
            ' non-empty text.
            If DESData.Security.Content <> "" Then
                If DESData.Security.Content.Contains(CL_Anarchy) Or DESData.Security.Content.Contains(CL_LawLess) Then
                    DESgraph.DrawImage(My.Resources.Resources.Security_Anarchy, New Rectangle(2 + CInt(DES_GIF.Width / 2), Panel_DestinationDisplay.Height - CInt(DES_GIF.Height / 2) - 2, (DES_GIF.Height / 2) - 2, (DES_GIF.Height / 2) - 2))
                ElseIf DESData.Security.Content.Contains(CL_Low) Then
                    DESgraph.DrawImage(My.Resources.Resources.Security_Low, New Rectangle(2 + CInt(DES_GIF.Width / 2), Panel_DestinationDisplay.Height - CInt(DES_GIF.Height / 2) - 2, (DES_GIF.Height / 2) - 2, (DES_GIF.Height / 2) - 2))
                ElseIf DESData.Security.Content.Contains(CL_Med) Then
                    DESgraph.DrawImage(My.Resources.Resources.Security_Med, New Rectangle(2 + CInt(DES_GIF.Width / 2), Panel_DestinationDisplay.Height - CInt(DES_GIF.Height / 2) - 2, (DES_GIF.Height / 2) - 2, (DES_GIF.Height / 2) - 2))
                ElseIf DESData.Security.Content.Contains(CL_High) Then
                    DESgraph.DrawImage(My.Resources.Resources.Security_High, New Rectangle(2 + CInt(DES_GIF.Width / 2), Panel_DestinationDisplay.Height - CInt(DES_GIF.Height / 2) - 2, (DES_GIF.Height / 2) - 2, (DES_GIF.Height / 2) - 2))
                Else
                    DESgraph.DrawImage(My.Resources.Resources.Security_Unknown, New Rectangle(2 + CInt(DES_GIF.Width / 2), Panel_DestinationDisplay.Height - CInt(DES_GIF.Height / 2) - 2, (DES_GIF.Height / 2) - 2, (DES_GIF.Height / 2) - 2))
                End If
            End If

            ' The bitmap is assigned only after all drawing has finished, so the panel never
            ' displays a half-drawn frame.
            Panel_DestinationDisplay.Image = DESimage

        End If
    End Sub

End Class
