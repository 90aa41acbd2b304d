' Fills the market summary panel for one market row, read from one of two in-memory market tables
' chosen by the Reg flag. Regional rows supply type, distance, allegiance, government, faction,
' economy, update and visit data, nine service flags, and best buy and sell goods. Unregional rows
' use a different column layout and fewer columns, so missing items show the no-data text, often
' in dark red. Both branches hide all nine service icons first, then fill them from the left in a
' fixed order. Clear_Panel runs first, and Show_BestBuy and Show_BestSell run only for regional
' markets.
Imports System.Data.SQLite
Imports System.Math
Imports System.Media
Partial Public Class Panel_SummaryInfo
    Inherits Form

    ''' <summary>
    ''' ID is a row index into Ar_DBRegMarkets when Reg is True, or into Ar_DBURegMarkets otherwise.
    ''' Each row's column numbers mean different things in the two tables.
    ''' </summary>
    Sub Show_Market(ID As Integer,Reg As Boolean)

        ' Count starts at zero and is the next free service icon slot, so enabled services fill
        ' the leftmost boxes with no gaps.
        Dim Count As Integer
        Dim LVisit As Integer
        ' The order here sets where icons appear on screen: slot 0 is PIC_Service1. There are nine
        ' boxes, which matches the nine regional service checks, so Count can never pass index 8.
        Dim Services() As PictureBox = {PIC_Service1, PIC_Service2, PIC_Service3, PIC_Service4, PIC_Service5, PIC_Service6, PIC_Service7, PIC_Service8, PIC_Service9}
        
        Clear_Panel()
        ' The panel height follows the markets form, plus 6 pixels.
        Me.Height = FRM_Markets.Height + 6

        'Regionskenntnisse
        If Reg = True Then
            TXT_MarketName.Text = Ar_DBRegMarkets(ID, 2)
            Value_MarketType.Text = Ar_DBType(Ar_DBRegMarkets(ID, 12), 2)
            Value_MarketType.ForeColor = Color.White
            ' Math.Round rounds halves to even before formatting, so 1234.6 gives "1,235" and 2.5
            ' gives "2". The pattern still prints "0" for distances below 0.5.
            Value_MarketDistance.Text = Format(Round(Ar_DBRegMarkets(ID, 9)), "#,###,##0") & " " & CL_ls
            Value_MarketDistance.ForeColor = Color.White
            Value_MarketAllegiance.Text = Ar_DBAllegiance(Ar_DBRegMarkets(ID, 6), 2)
            Value_MarketAllegiance.ForeColor = Color.White
            ' A DBNull is replaced by an empty string inside the shared array itself, so the
            ' string comparison below and any later reader of that cell see "" instead of DBNull.
            If IsDBNull(Ar_DBRegMarkets(ID, 28)) = True Then Ar_DBRegMarkets(ID, 28) = ""
            If Ar_DBRegMarkets(ID, 28) = "" Then
                Value_MarketGovernment.Text = CL_NoData
            Else
                Value_MarketGovernment.Text = CheckLang(Ar_DBRegMarkets(ID, 28))
                End If            
            Value_MarketGovernment.ForeColor = Color.White
            
            If IsDBNull(Ar_DBRegMarkets(ID, 26)) = True Then Ar_DBRegMarkets(ID, 26) = ""                
            ' Without a faction name, the faction state is not read and both fields show the
            ' no-data text.
            If Ar_DBRegMarkets(ID, 26) = "" Then
                Value_MarketFaction.Text = CL_NoData
                Value_MarketFactionState.Text = CL_NoData
            Else
                Value_MarketFaction.Text = Ar_DBRegMarkets(ID, 26)
                If IsDBNull(Ar_DBRegMarkets(ID, 27)) = True Then Ar_DBRegMarkets(ID, 27) = ""
                ' A faction that is present but has an empty or no-data state shows "none"
                ' instead, so the user can tell a known faction with no state from unknown data.
                If Ar_DBRegMarkets(ID, 27) = "" Or Ar_DBRegMarkets(ID, 27) = CL_NoData Then
                    Value_MarketFactionState.Text = CL_None
                Else
                    Value_MarketFactionState.Text = CheckLang(Ar_DBRegMarkets(ID, 27))
                End If
            End If
            Value_MarketFaction.ForeColor = Color.LightSkyBlue
            Value_MarketFactionState.ForeColor = Color.LightSkyBlue

            ' Column 7 holds the primary economy and column 8 the secondary one. With 7=3 and 8=0,
            ' only the name in Ar_DBEconomy row 3 is shown. If column 7 is 0, the secondary is
            ' ignored even when it is set.
            If Ar_DBRegMarkets(ID, 7) <> 0 Then
                If Ar_DBRegMarkets(ID, 8) <> 0 Then
                    Value_MarketEconomy.Text = Ar_DBEconomy(Ar_DBRegMarkets(ID, 7), 2) & "/" & Ar_DBEconomy(Ar_DBRegMarkets(ID, 8), 2)
                Else
                    Value_MarketEconomy.Text = Ar_DBEconomy(Ar_DBRegMarkets(ID, 7), 2)
                End If
            Else
                Value_MarketEconomy.Text = CL_No
            End If
            Value_MarketEconomy.ForeColor = Color.White

            ' The order of tests matters. A zero timestamp means an update is required only for
            ' markets with an economy. A market with no economy shows "none" whatever column 10
            ' holds. Otherwise column 10 is an OLE Automation date.
            If Ar_DBRegMarkets(ID, 10) = 0 And Ar_DBRegMarkets(ID, 7) <> 0 Then
                Value_LastUpdate.Text = CL_UpdateReq
            ElseIf Ar_DBRegMarkets(ID, 7) = 0 Then
                Value_LastUpdate.Text = CL_None
            Else
                Value_LastUpdate.Text = Date.FromOADate(Ar_DBRegMarkets(ID, 10))
            End If
            Value_LastUpdate.ForeColor = Color.PowderBlue

            ' LVisit is an Integer, so the visit date is converted as whole days and shows
            ' midnight. A result of 0 is treated as never visited.
            LVisit = GetLVisitLoc(Ar_DBRegMarkets(ID, 4),Ar_DBRegMarkets(ID, 2))
            If LVisit = 0 Then
                Value_MarketLastVisit.Text = CL_None
            Else
                Value_MarketLastVisit.Text = Date.FromOADate(LVisit)
            End If
            Value_MarketLastVisit.ForeColor = Color.PowderBlue

            Value_MarketVisits.Text = Ar_DBRegMarkets(ID, 32)
            Value_MarketVisits.ForeColor = Color.PowderBlue

            ' All icons are hidden first so that icons from a previously shown market do not stay
            ' visible when this market has fewer services.
            For A = 0 To 8
                Services(A).Visible = False
            Next

            ' The two broker columns count as present for any nonzero value, while the other
            ' service columns below must equal exactly 1.
            If Ar_DBRegMarkets(ID, 36) <> 0 Then
                Services(Count).Image = My.Resources.Service_MBroker
                Services(Count).BackColor = Color.Black
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_MatBroker)
                Count += 1
            End If

            If Ar_DBRegMarkets(ID, 35) <> 0 Then
                Services(Count).Image = My.Resources.Service_TBroker
                Services(Count).BackColor = Color.Black
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_TechBroker)
                Count += 1
            End If

            ' If only the rearm (14) and refuel (13) flags are set, Count is still 0 here. Rearm
            ' then lands in PIC_Service1 and refuel in PIC_Service2.
            If Ar_DBRegMarkets(ID, 31) = 1 Then
                Services(Count).Image = My.Resources.Service_Broker
                Services(Count).BackColor = Color.Black
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_Broker)
                Count += 1
            End If

            If Ar_DBRegMarkets(ID, 18) = 1 Then
                Services(Count).Image = My.Resources.Service_BMarket
                Services(Count).BackColor = Color.Black
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_BMarket)
                Count += 1
            End If

            If Ar_DBRegMarkets(ID, 17) = 1 Then
                Services(Count).Image = My.Resources.Shipyard_dark
                Services(Count).BackColor = Color.Black
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_Shipyard)
                Count += 1
            End If

            ' Outfitting is the only icon drawn on a silver background instead of black.
            If Ar_DBRegMarkets(ID, 16) = 1 Then
                Services(Count).Image = My.Resources.Service_Outfit
                Services(Count).BackColor = Color.Silver
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_Outfit)
                Count += 1
            End If

            If Ar_DBRegMarkets(ID, 14) = 1 Then
                Services(Count).Image = My.Resources.Service_Rearm
                Services(Count).BackColor = Color.Black
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_Rearm)
                Count += 1
            End If

            If Ar_DBRegMarkets(ID, 15) = 1 Then
                Services(Count).Image = My.Resources.Service_Repair
                Services(Count).BackColor = Color.Black
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_Repair)
                Count += 1
            End If

            If Ar_DBRegMarkets(ID, 13) = 1 Then
                Services(Count).Image = My.Resources.Service_Refuel
                Services(Count).BackColor = Color.Black
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_Refuel)
                Count += 1
            End If

            ' The best buy and sell goods are filled only for regional markets. The unregional
            ' branch sets placeholders instead.
            Show_BestBuy(ID)

            Show_BestSell(ID)

        'Unregionale
        Else

            ' In this table, column 9 is the type, 5 the distance and 6 the allegiance, and zero
            ' in each means no data. Unlike the regional branch, each of these labels is colored
            ' dark red when empty.
            TXT_MarketName.Text = Ar_DBURegMarkets(ID, 2)
            If Ar_DBURegMarkets(ID, 9) = 0 Then
                Value_MarketType.Text = CL_NoData
                Value_MarketType.ForeColor = Color.DarkRed
            Else
                Value_MarketType.Text = Ar_DBType(Ar_DBURegMarkets(ID, 9), 2)
                Value_MarketType.ForeColor = Color.White
            End If
            If Ar_DBURegMarkets(ID, 5) = 0 Then
                Value_MarketDistance.Text = CL_NoData
                Value_MarketDistance.ForeColor = Color.DarkRed
            Else
                Value_MarketDistance.Text = Format(Round(Ar_DBURegMarkets(ID, 5)), "#,###,##0") & " " & CL_ls
                Value_MarketDistance.ForeColor = Color.White
            End If
            If Ar_DBURegMarkets(ID, 6) = 0 Then
                Value_MarketAllegiance.Text = CL_NoData
                Value_MarketAllegiance.ForeColor = Color.DarkRed
            Else
                Value_MarketAllegiance.Text = Ar_DBAllegiance(Ar_DBURegMarkets(ID, 6), 2)
                Value_MarketAllegiance.ForeColor = Color.White
            End If

            ' Unregional rows carry no government or faction data, so these fields always show the
            ' no-data text.
            Value_MarketGovernment.Text = CL_NoData
            Value_MarketFaction.Text = CL_NoData
            Value_MarketFactionState.Text = CL_NoData

            Value_MarketFaction.ForeColor = Color.LightSkyBlue
            Value_MarketFactionState.ForeColor = Color.LightSkyBlue

            ' Same economy rule as the regional branch, but with no economy this branch shows the
            ' no-data text instead of CL_No.
            If Ar_DBURegMarkets(ID, 7) <> 0 Then
                If Ar_DBURegMarkets(ID, 8) <> 0 Then
                    Value_MarketEconomy.Text = Ar_DBEconomy(Ar_DBURegMarkets(ID, 7), 2) & "/" & Ar_DBEconomy(Ar_DBURegMarkets(ID, 8), 2)
                Else
                    Value_MarketEconomy.Text = Ar_DBEconomy(Ar_DBURegMarkets(ID, 7), 2)
                End If
            Else
                Value_MarketEconomy.Text = CL_NoData
            End If

            ' Update and visit history exist only for regional markets, so these always show the
            ' no-data text here.
            Value_LastUpdate.Text = CL_NoData
            Value_MarketLastVisit.Text = CL_NoData
            Value_MarketVisits.Text = CL_NoData

            Value_LastUpdate.ForeColor = Color.PowderBlue
            Value_MarketVisits.ForeColor = Color.PowderBlue
            Value_MarketLastVisit.ForeColor = Color.PowderBlue


            For A = 0 To 8
                Services(A).Visible = False
            Next

            ' Unregional rows have no broker columns, so at most six icons are filled here.
            ' Columns 15, 14, 13, 11, 12 and 10 keep the same display order as the regional
            ' branch.
            If Ar_DBURegMarkets(ID, 15) = 1 Then
                Services(Count).Image = My.Resources.Service_BMarket
                Services(Count).BackColor = Color.Black
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_BMarket)
                Count += 1
            End If

            If Ar_DBURegMarkets(ID, 14) = 1 Then
                Services(Count).Image = My.Resources.Shipyard_dark
                Services(Count).BackColor = Color.Black
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_Shipyard)
                Count += 1
            End If

            If Ar_DBURegMarkets(ID, 13) = 1 Then
                Services(Count).Image = My.Resources.Service_Outfit
                Services(Count).BackColor = Color.Silver
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_Outfit)
                Count += 1
            End If

            If Ar_DBURegMarkets(ID, 11) = 1 Then
                Services(Count).Image = My.Resources.Service_Rearm
                Services(Count).BackColor = Color.Black
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_Rearm)
                Count += 1
            End If

            If Ar_DBURegMarkets(ID, 12) = 1 Then
                Services(Count).Image = My.Resources.Service_Repair
                Services(Count).BackColor = Color.Black
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_Repair)
                Count += 1
            End If

            If Ar_DBURegMarkets(ID, 10) = 1 Then
                Services(Count).Image = My.Resources.Service_Refuel
                Services(Count).BackColor = Color.Black
                Services(Count).Visible = True
                Panel_Tooltip.SetToolTip(Services(Count), CL_Refuel)
                Count += 1
            End If

            ' Both goods pictures are reset to the Unknown image and the texts to no data, so the
            ' goods of the previous market are not left on the panel.
            Value_BestSellPic.Image = My.Resources.Unknown
            Value_BestSellCat.Text = CL_NoData
            Value_BestSellWare.Text = CL_NoData

            Value_BestBuyPic.Image = My.Resources.Unknown
            Value_BestBuyCat.Text = CL_NoData
            Value_BestBuyWare.Text = CL_NoData

            Value_BestBuyWare.ForeColor = Color.White
            Value_BestSellWare.ForeColor = Color.White

            ' The cargo hint is hidden because there is no best-goods data for it to refer to.
            Value_CargoHint.Visible = False

        End If

    End Sub

End Class
