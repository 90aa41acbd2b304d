' Fills the destination-station panel of the trade overview form from one row of the shared market
' table Ar_DBRegMarkets, looking up names and icons in Ar_DBType, Ar_DBEconomy, Ar_DBAllegiance,
' Ar_DBShips and Ar_DBGoods. The caller passes a market index, and 0 selects a placeholder layout
' instead of a market. The method reads only form state and module arrays, returns nothing, and
' leaves its result in the labels, picture boxes and tooltips. Some steps write back into
' Ar_DBRegMarkets, replacing DBNull cells so that later string and number comparisons in this
' method work.
Imports System.ComponentModel
Imports System.Data.SQLite
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO
Imports System.Math


Partial Public Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column meanings used below, as the code shows: 2 name, 3 key into Ar_StarDistance, 4 system,
    ''' 6 allegiance, 7 and 8 economies, 9 light-second distance, 10 and 11 update date and text, 12
    ''' station type, 13 to 18 and 31 service flags, 26 to 29 faction, state, government and
    ''' security, 35 and 36 broker flags, 37 illegal-goods list.
    ''' </summary>
    Public Sub Show_DES_StationData(marketID As Integer)
        Dim IMG As System.Drawing.Bitmap = Nothing
        ' Nine slots (0 to 8) hold the nine service pictures, so the service checks below can fill
        ' them in order by index instead of naming each control.
        Dim DES_Services(8) As PictureBox
        DES_Services(0) = DES_PIC_Service1
        DES_Services(1) = DES_PIC_Service2
        DES_Services(2) = DES_PIC_Service3
        DES_Services(3) = DES_PIC_Service4
        DES_Services(4) = DES_PIC_Service5
        DES_Services(5) = DES_PIC_Service6
        DES_Services(6) = DES_PIC_Service7
        DES_Services(7) = DES_PIC_Service8
        DES_Services(8) = DES_PIC_Service9
        Dim ServiceNo As Integer

        If marketID <> 0 Then
            ' DBNull cells are overwritten in the shared array itself, so the = "" tests on
            ' columns 26 to 29 and the = 1 test on column 31 never compare against DBNull. Column
            ' 31 gets 0 because it is a numeric flag.
            If IsDBNull(Ar_DBRegMarkets(marketID, 22)) = True Then Ar_DBRegMarkets(marketID, 22) = ""
            If IsDBNull(Ar_DBRegMarkets(marketID, 26)) = True Then Ar_DBRegMarkets(marketID, 26) = "" 'wenn nicht abgefüllt
            If IsDBNull(Ar_DBRegMarkets(marketID, 27)) = True Then Ar_DBRegMarkets(marketID, 27) = "" 'wenn nicht abgefüllt
            If IsDBNull(Ar_DBRegMarkets(marketID, 28)) = True Then Ar_DBRegMarkets(marketID, 28) = "" 'wenn nicht abgefüllt
            If IsDBNull(Ar_DBRegMarkets(marketID, 29)) = True Then Ar_DBRegMarkets(marketID, 29) = "" 'wenn nicht abgefüllt
            If IsDBNull(Ar_DBRegMarkets(marketID, 30)) = True Then Ar_DBRegMarkets(marketID, 30) = "" 'wenn nicht abgefüllt
            If IsDBNull(Ar_DBRegMarkets(marketID, 31)) = True Then Ar_DBRegMarkets(marketID, 31) = 0 'wenn nicht abgefüllt

            ' A WinForms label treats a single & as a mnemonic marker and hides it, so every & is
            ' doubled to show it literally.
            DES_Market.Text = Replace(Ar_DBRegMarkets(marketID, 2), "&", "&&")

            ' A type ID of 0 means the type is unknown. Any other ID selects both the type name
            ' and a station picture file named after the ID.
            If Ar_DBRegMarkets(marketID, 12) <> 0 Then
                DES_MarketType.Text = Ar_DBType(Ar_DBRegMarkets(marketID, 12), 2)
                ' If the picture file is missing, the picture box is cleared, but IMG keeps its
                ' Nothing or its previous value.
                If File.Exists(AppPath & "\GFX\Stations\" & Ar_DBRegMarkets(marketID, 12) & ".jpg") = False Then
                    DES_PIC_Station.Image = Nothing
                Else
                    ' The backslashes in the path are swapped for the platform's directory
                    ' separator before the file is loaded.
                    IMG = System.Drawing.Image.FromFile((AppPath & "\GFX\Stations\" & Ar_DBRegMarkets(marketID, 12) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                    DES_PIC_Station.Image = New Bitmap(IMG)
                End If
            Else
                IMG = My.Resources.Unknown
                DES_PIC_Station.Image = New Bitmap(IMG)
                DES_MarketType.Text = CL_Unknown
            End If

            DES_Value_StarSystem.Text = Ar_DBRegMarkets(marketID, 4)

            ' Economy IDs 1 to 11 each pick their own icon. An ID above 11 still gets its name
            ' from Ar_DBEconomy, but no branch assigns IMG, so the icon is built from whatever
            ' image IMG already holds from the station step.
            If Ar_DBRegMarkets(marketID, 7) <> 0 Then
                DES_Value_PEconomy.Text = Ar_DBEconomy(Ar_DBRegMarkets(marketID, 7), 2)
                If Ar_DBRegMarkets(marketID, 7) = 1 Then
                    IMG = My.Resources.Eco_Agriculture
                End If
                If Ar_DBRegMarkets(marketID, 7) = 2 Then
                    IMG = My.Resources.Eco_Extraction
                End If
                If Ar_DBRegMarkets(marketID, 7) = 3 Then
                    IMG = My.Resources.Eco_HighTech
                End If
                If Ar_DBRegMarkets(marketID, 7) = 4 Then
                    IMG = My.Resources.Eco_Industry
                End If
                If Ar_DBRegMarkets(marketID, 7) = 5 Then
                    IMG = My.Resources.Eco_Military
                End If
                If Ar_DBRegMarkets(marketID, 7) = 6 Then
                    IMG = My.Resources.Eco_Refinery
                End If
                If Ar_DBRegMarkets(marketID, 7) = 7 Then
                    IMG = My.Resources.Eco_Service
                End If
                If Ar_DBRegMarkets(marketID, 7) = 8 Then
                    IMG = My.Resources.Eco_Terraforming
                End If
                If Ar_DBRegMarkets(marketID, 7) = 9 Then
                    IMG = My.Resources.Eco_Tourism
                End If
                If Ar_DBRegMarkets(marketID, 7) = 10 Then
                    IMG = My.Resources.Eco_Colony
                End If
                If Ar_DBRegMarkets(marketID, 7) = 11 Then
                    IMG = My.Resources.Eco_Rescue
                End If
            Else
                ' An economy ID of 0 shows the "none" text with the minus icon.
                DES_Value_PEconomy.Text = CL_None
                IMG = My.Resources.ICO_Minus_off
            End If
            ' The icon is copied into a new Bitmap rather than assigning the shared resource
            ' object directly.
            DES_PIC_PEconomy.Image = New Bitmap(IMG)


            ' The secondary economy (column 8) uses the same ID-to-icon mapping as the primary one
            ' above.
            If Ar_DBRegMarkets(marketID, 8) <> 0 Then
                DES_Value_SEconomy.Text = Ar_DBEconomy(Ar_DBRegMarkets(marketID, 8), 2)
                If Ar_DBRegMarkets(marketID, 8) = 1 Then
                    IMG = My.Resources.Eco_Agriculture
                End If
                If Ar_DBRegMarkets(marketID, 8) = 2 Then
                    IMG = My.Resources.Eco_Extraction
                End If
                If Ar_DBRegMarkets(marketID, 8) = 3 Then
                    IMG = My.Resources.Eco_HighTech
                End If
                If Ar_DBRegMarkets(marketID, 8) = 4 Then
                    IMG = My.Resources.Eco_Industry
                End If
                If Ar_DBRegMarkets(marketID, 8) = 5 Then
                    IMG = My.Resources.Eco_Military
                End If
                If Ar_DBRegMarkets(marketID, 8) = 6 Then
                    IMG = My.Resources.Eco_Refinery
                End If
                If Ar_DBRegMarkets(marketID, 8) = 7 Then
                    IMG = My.Resources.Eco_Service
                End If
                If Ar_DBRegMarkets(marketID, 8) = 8 Then
                    IMG = My.Resources.Eco_Terraforming
                End If
                If Ar_DBRegMarkets(marketID, 8) = 9 Then
                    IMG = My.Resources.Eco_Tourism
                End If
                If Ar_DBRegMarkets(marketID, 8) = 10 Then
                    IMG = My.Resources.Eco_Colony
                End If
                If Ar_DBRegMarkets(marketID, 8) = 11 Then
                    IMG = My.Resources.Eco_Rescue
                End If
            Else
                DES_Value_SEconomy.Text = CL_None
                IMG = My.Resources.ICO_Minus_off
            End If
            DES_PIC_SEconomy.Image = New Bitmap(IMG)

            ' The allegiance ID indexes both the name table and the icon array, with no zero
            ' check, so ID 0 uses entry 0 of each.
            DES_Value_Allegiance.Text = Ar_DBAllegiance(Ar_DBRegMarkets(marketID, 6), 2)
            DES_PIC_Allegiance.Image = GFX_AllegianceTypes(Ar_DBRegMarkets(marketID, 6))

            ' With no faction, the state is also shown as "no data". With a faction but an empty
            ' state, the state shows "none" instead, telling "unknown" apart from "no state".
            If Ar_DBRegMarkets(marketID, 26) = "" Then
                DES_Value_Faction.Text = CL_NoData
                DES_Value_State.Text = CL_NoData
            Else
                DES_Value_Faction.Text = Replace(Ar_DBRegMarkets(marketID, 26), "&", "&&")

                If Ar_DBRegMarkets(marketID, 27) = "" Then
                    DES_Value_State.Text = CL_None
                Else
                    DES_Value_State.Text = CheckLang(Ar_DBRegMarkets(marketID, 27))
                End If
            End If

            If Ar_DBRegMarkets(marketID, 28) = "" Then
                DES_Value_Government.Text = CL_NoData
            Else
                DES_Value_Government.Text = CheckLang(Ar_DBRegMarkets(marketID, 28))
            End If

            ' An empty security value shows red "unknown" text. Any other value resets the colour,
            ' so red from a previous station does not stay.
            If Ar_DBRegMarkets(marketID, 29) = "" Then
                DES_Value_Security.ForeColor = Color.Red
                DES_Value_Security.Text = CL_Unknown
                IMG = My.Resources.Security_Unknown
            Else
                DES_Value_Security.ForeColor = VELRELIN_Color
                DES_Value_Security.Text = CheckLang(Ar_DBRegMarkets(marketID, 29))
                ' Low is the default icon, so any value other than MEDIUM, HIGH or ANARCHY (for
                ' example LOW) shows the low-security icon.
                IMG = My.Resources.Security_Low

                If Ar_DBRegMarkets(marketID, 29) = "MEDIUM" Then
                    IMG = My.Resources.Security_Med
                End If
                If Ar_DBRegMarkets(marketID, 29) = "HIGH" Then
                    IMG = My.Resources.Security_High
                End If
                If Ar_DBRegMarkets(marketID, 29) = "ANARCHY" Then
                    IMG = My.Resources.Security_Anarchy
                End If

            End If
            ' Unlike the other pictures, this one is given the resource image directly, without a
            ' Bitmap copy.
            DES_PIC_Security.Image = IMG

            ' A zero light-year distance shows only the in-system distance. For example, 0 ly and
            ' 1234 ls gives "1,234 ls", and 12.5 ly gives "12.5 ly - 1,234 ls". The "#,###,###"
            ' format turns 0 into an empty string, so a zero ls value leaves only the unit.
            If Ar_StarDistance(Ar_DBRegMarkets(marketID, 3)) = 0 Then
                DES_Value_Distance.Text = Format((Ar_DBRegMarkets(marketID, 9)), "#,###,###") & " " & CL_ls
            Else
                DES_Value_Distance.Text = Ar_StarDistance(Ar_DBRegMarkets(marketID, 3)) & " " & CL_ly & " - " & Format((Ar_DBRegMarkets(marketID, 9)), "#,###,###") & " " & CL_ls
            End If

            ' Column 10 holds an OLE Automation date number, and 0 means it was never updated. The
            ' row is shown as "none" when the primary economy is 0, even if a date is present.
            If Ar_DBRegMarkets(marketID, 10) = 0 Then
                DES_Value_LastUpdate.Text = CL_NoData
            Else
                If Ar_DBRegMarkets(marketID, 7) = 0 Then
                    DES_Value_LastUpdate.Text = CL_None
                Else
                    DES_Value_LastUpdate.Text = CDate(Date.FromOADate(Ar_DBRegMarkets(marketID, 10))) & " - " & Ar_DBRegMarkets(marketID, 11)
                End If
            End If

            ' Pad size comes from the station type. Red flags a ship class larger than the pad: L
            ' or M on a small pad, or L on a medium pad. A large pad never sets the red flag, and
            ' the colour goes back first so the red of the previous station never carries over.
            DES_Value_Pad.ForeColor = VELRELIN_Color
            ' The pad letter is column 3 of the station type row, and the ship size letter is
            ' column 3 of the current ship's row. A type letter other than S, M or L sets no text,
            ' so the previous station's pad text remains.
            If Ar_DBType(Ar_DBRegMarkets(marketID, 12), 3) = "S" Then
                DES_Value_Pad.Text = CheckLang("SMALL")
                If Ar_DBShips(CurrentShip.ShipTypeID, 3) = "L" Or Ar_DBShips(CurrentShip.ShipTypeID, 3) = "M" Then
                    DES_Value_Pad.ForeColor = Color.Red
                End If
            End If
            If Ar_DBType(Ar_DBRegMarkets(marketID, 12), 3) = "M" Then
                DES_Value_Pad.Text = CheckLang("MEDIUM")
                If Ar_DBShips(CurrentShip.ShipTypeID, 3) = "L" Then
                    DES_Value_Pad.ForeColor = Color.Red
                End If
            End If
            If Ar_DBType(Ar_DBRegMarkets(marketID, 12), 3) = "L" Then
                DES_Value_Pad.Text = CheckLang("LARGE")
            End If

            ' ServiceNo is the next free slot. All slots are hidden first, then each service found
            ' takes the next slot, so shown icons are packed to the left with no gaps.
            ServiceNo = 0

            For i As Integer = 0 To 8
                DES_Services(i).Visible = False
            Next

            ' Fixed order: refuel (13), repair (15), rearm (14), outfit (16), shipyard (17), black
            ' market (18), broker (31), tech broker (35), material broker (36). For example, only
            ' refuel and shipyard fill slots 0 and 1. There are nine checks for nine slots, so
            ' ServiceNo never goes past slot 8.
            If Ar_DBRegMarkets(marketID, 13) = 1 Then
                IMG = My.Resources.Service_Refuel
                DES_Services(ServiceNo).Image = IMG
                DES_Services(ServiceNo).BackColor = Color.Black
                DES_Services(ServiceNo).Visible = True
                ' Each slot's tooltip is replaced, so a slot reused for a different service shows
                ' the correct text.
                Panel_ToolTip.SetToolTip(DES_Services(ServiceNo), CL_Refuel)
                ServiceNo += 1
            End If
            If Ar_DBRegMarkets(marketID, 15) = 1 Then
                IMG = My.Resources.Service_Repair
                DES_Services(ServiceNo).Image = IMG
                DES_Services(ServiceNo).BackColor = Color.Black
                DES_Services(ServiceNo).Visible = True
                Panel_ToolTip.SetToolTip(DES_Services(ServiceNo), CL_Repair)
                ServiceNo += 1
            End If
            If Ar_DBRegMarkets(marketID, 14) = 1 Then
                IMG = My.Resources.Service_Rearm
                DES_Services(ServiceNo).Image = IMG
                DES_Services(ServiceNo).BackColor = Color.Black
                DES_Services(ServiceNo).Visible = True
                Panel_ToolTip.SetToolTip(DES_Services(ServiceNo), CL_Rearm)
                ServiceNo += 1
            End If
            If Ar_DBRegMarkets(marketID, 16) = 1 Then
                IMG = My.Resources.Service_Outfit
                DES_Services(ServiceNo).Image = IMG
                ' Outfitting alone uses a silver background, while every other service icon sits
                ' on black.
                DES_Services(ServiceNo).BackColor = Color.Silver
                DES_Services(ServiceNo).Visible = True
                Panel_ToolTip.SetToolTip(DES_Services(ServiceNo), CL_Outfit)
                ServiceNo += 1
            End If
            If Ar_DBRegMarkets(marketID, 17) = 1 Then
                IMG = My.Resources.Shipyard_dark
                DES_Services(ServiceNo).Image = IMG
                DES_Services(ServiceNo).BackColor = Color.Black
                DES_Services(ServiceNo).Visible = True
                Panel_ToolTip.SetToolTip(DES_Services(ServiceNo), CL_Shipyard)
                ServiceNo += 1
            End If
            If Ar_DBRegMarkets(marketID, 18) = 1 Then
                IMG = My.Resources.Service_BMarket
                DES_Services(ServiceNo).Image = IMG
                DES_Services(ServiceNo).BackColor = Color.Black
                DES_Services(ServiceNo).Visible = True
                Panel_ToolTip.SetToolTip(DES_Services(ServiceNo), CL_BMarket)
                ServiceNo += 1
            End If
            If Ar_DBRegMarkets(marketID, 31) = 1 Then
                IMG = My.Resources.Service_Broker
                DES_Services(ServiceNo).Image = IMG
                DES_Services(ServiceNo).BackColor = Color.Black
                DES_Services(ServiceNo).Visible = True
                Panel_ToolTip.SetToolTip(DES_Services(ServiceNo), CL_Broker)
                ServiceNo += 1
            End If
            ' Columns 13 to 18 and 31 count only when equal to 1, but the two broker columns count
            ' for any nonzero value.
            If Ar_DBRegMarkets(marketID, 35) <> 0 Then
                IMG = My.Resources.Service_TBroker
                DES_Services(ServiceNo).Image = IMG
                DES_Services(ServiceNo).BackColor = Color.Black
                DES_Services(ServiceNo).Visible = True
                Panel_ToolTip.SetToolTip(DES_Services(ServiceNo), CL_TechBroker)
                ServiceNo += 1
            End If
            If Ar_DBRegMarkets(marketID, 36) <> 0 Then
                IMG = My.Resources.Service_MBroker
                DES_Services(ServiceNo).Image = IMG
                DES_Services(ServiceNo).BackColor = Color.Black
                DES_Services(ServiceNo).Visible = True
                Panel_ToolTip.SetToolTip(DES_Services(ServiceNo), CL_MatBroker)
                ServiceNo += 1
            End If
            ' Column 37 is a comma-separated list of IDs. Each ID becomes one line in the tooltip
            ' of the illegal-goods icon, and the icon is hidden when the list is empty.
            If Ar_DBRegMarkets(marketID, 37) <> "" Then

                Dim Illegals() As String = Ar_DBRegMarkets(marketID, 37).ToString.Split(",")
                Dim IllegalGoods As String = ""

                For jj As Integer = 0 To (Illegals.Length - 1)
                    'check if mediated good is a category:
                    For k As Integer = 1 To (AzGoods)
                        ' Each list entry is converted to Integer here, so the entry must be
                        ' numeric.
                        Dim IllegalID As Integer = Illegals(jj)
                        ' IDs above the goods count AzGoods are treated as category IDs and
                        ' matched against column 5. Smaller IDs are matched against the good ID in
                        ' column 1. For example, with AzGoods = 100, the list "3,150" looks up
                        ' good 3 and category 150.
                        If IllegalID > AzGoods Then
                            If Ar_DBGoods(k, 5) = IllegalID Then
                                If IllegalGoods = "" Then
                                    IllegalGoods = Ar_DBGoods(k, 2)
                                Else
                                    ' Names are joined with vbCr, so the tooltip shows one name
                                    ' per line.
                                    IllegalGoods = IllegalGoods & vbCr & Ar_DBGoods(k, 2)
                                End If
                                ' Exit For stops at the first match, so a category ID adds only
                                ' the first good found in that category, not all of its goods. An
                                ' ID with no match adds nothing.
                                Exit For
                            End If
                        Else
                            If Ar_DBGoods(k, 1) = IllegalID Then
                                If IllegalGoods = "" Then
                                    IllegalGoods = Ar_DBGoods(k, 2)
                                Else
                                    IllegalGoods = IllegalGoods & vbCr & Ar_DBGoods(k, 2)
                                End If
                                Exit For
                            End If
                        End If
                    Next

                Next

                Panel_ToolTip.SetToolTip(DES_Pic_Illegal, IllegalGoods)
                DES_Pic_Illegal.Visible = True
            Else
                DES_Pic_Illegal.Visible = False
            End If

        Else
            ' With no market, every text shows "no data", all pictures show the minus icon, and
            ' only slot 0 of the services is visible, holding the minus icon. The next real market
            ' hides that slot again before filling it.
            DES_Market.Text = CheckLang("NO TRADE MARKET AT YOUR DESTINATION")
            IMG = My.Resources.ICO_Minus_off
            For i As Integer = 0 To 8
                DES_Services(i).Visible = False
            Next
            DES_PIC_Station.Image = New Bitmap(IMG)
            DES_PIC_Allegiance.Image = New Bitmap(IMG)
            DES_PIC_PEconomy.Image = New Bitmap(IMG)
            DES_PIC_SEconomy.Image = New Bitmap(IMG)
            DES_PIC_Security.Image = New Bitmap(IMG)
            DES_Services(0).Image = New Bitmap(IMG)
            DES_Services(0).Visible = True
            DES_MarketType.Text = CL_NoData
            DES_Value_Allegiance.Text = CL_NoData
            DES_Value_StarSystem.Text = CL_NoData
            DES_Value_Distance.Text = CL_NoData
            DES_Value_Pad.Text = CL_NoData
            DES_Value_Allegiance.Text = CL_NoData
            DES_Value_PEconomy.Text = CL_NoData
            DES_Value_SEconomy.Text = CL_NoData
            DES_Value_Security.Text = CL_NoData
            DES_Value_Faction.Text = CL_NoData
            DES_Value_State.Text = CL_NoData
            DES_Value_Government.Text = CL_NoData
            DES_Value_LastUpdate.Text = CL_NoData
            DES_Pic_Illegal.Visible = False
        End If


    End Sub

End Class
