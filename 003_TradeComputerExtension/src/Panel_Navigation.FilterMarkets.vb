' Builds the filtered, sorted market list for the navigation panel and keeps the sort buttons'
' colours matched to the chosen sort. Filter_Markets copies each market listed in Ar_StationBubble
' into an in-memory DataTable. It turns the NAV_Filter settings into a DataView RowFilter string
' and the Sort_MD flags into a Sort string, then writes the surviving rows into Ar_FTRMarkets and
' AzFTRMarkets. It also adjusts MD_RowID and MD_Scrollbar so the previously highlighted market, or
' the ship's destination, stays in view after the list changes. Color_SRT_MD_Buttons reads the
' same Sort_MD flags that Filter_Markets turns into its Sort clause.
Imports System.Data.SQLite

Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Imports System.Net.NetworkInformation

Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    'Sort

#Region "Filter"

    ''' <summary>
    ''' Rebuilds the whole table, reruns the discount and profit calculations, and refills
    ''' Ar_FTRMarkets on every call, so its cost grows with the number of stations in the bubble.
    ''' </summary>
    Public Sub Filter_Markets()
        'DONT CALL EACH TIME

        Dim x_current_max As Date = DateTime.UtcNow.AddYears(1286)
        ' Whole-day count of a shifted UTC date, in OLE Automation form. The Update filter below
        ' subtracts the chosen age from this value to get the cut-off it compares the Update
        ' column against.
        Dim x_current_off As Integer = CInt(Fix(x_current_max.ToOADate))
        ' Next free slot in Ar_FTRMarkets while the filtered rows are copied. It starts at 0.
        Dim MD_Count As Long
        ' Stays 0 when nothing was selected, so the restore loop then matches only on the ship
        ' destination.
        Dim OLD_MarketID As Integer

        ' The bubble is built on first use only; later calls reuse the existing array.
        If IsNothing(Ar_StationBubble) Then
            L1_Calc_TradeStation_Bubble()
        End If

        ' MD_RowID is 1-based, so row N of the old list is at Ar_FTRMarkets(N - 1, …). The range
        ' check stops a stale row number from reading past the old list.
        If MD_RowID <> 0 And AzFTRMarkets >= MD_RowID Then
            OLD_MarketID = Ar_FTRMarkets(MD_RowID - 1, 1)
        End If

        'Highlight - Where am I
        Dim DIS_Highlight As Integer = MD_RowID - MD_Scrollbar.Value
        If DIS_Highlight < 1 Then DIS_Highlight = 1

        Dim dt_stands As DataTable 'In-memory table for Trade Stations

        ' A new table is created on every call, so rows from the previous filter never carry over.
        dt_stands = New DataTable
        dt_stands.Columns.Add("MarketID")
        dt_stands.Columns.Add("MarketName")
        dt_stands.Columns.Add("StarName")
        dt_stands.Columns.Add("Type")
        dt_stands.Columns.Add("TypeID")
        dt_stands.Columns.Add("FactionName")
        dt_stands.Columns.Add("FactionState")
        dt_stands.Columns.Add("Notes")
        dt_stands.Columns.Add("Hangar", GetType(Decimal))
        dt_stands.Columns.Add("Rare", GetType(Integer))
        dt_stands.Columns.Add("Visits", GetType(Integer))
        dt_stands.Columns.Add("EconomyA")
        dt_stands.Columns.Add("EconomyB")
        dt_stands.Columns.Add("Allegiance")
        dt_stands.Columns.Add("Profits", GetType(Integer))
        dt_stands.Columns.Add("Discounts", GetType(Integer))
        dt_stands.Columns.Add("DistStar", GetType(Double))
        dt_stands.Columns.Add("Distance", GetType(Double))
        dt_stands.Columns.Add("Update", GetType(Integer))
        dt_stands.Columns.Add("Refuel", GetType(Integer))
        dt_stands.Columns.Add("Rearm", GetType(Integer))
        dt_stands.Columns.Add("Repair", GetType(Integer))
        dt_stands.Columns.Add("Outfit", GetType(Integer))
        dt_stands.Columns.Add("Shipyard", GetType(Integer))
        dt_stands.Columns.Add("Blackmarket", GetType(Integer))
        dt_stands.Columns.Add("Broker", GetType(Integer))
        dt_stands.Columns.Add("TBroker", GetType(Integer))
        dt_stands.Columns.Add("MBroker", GetType(Integer))

        ' Discounts and profits are recomputed before the rows are filled, because the Profits and
        ' Discounts columns are read from Ar_MarketProfits and Ar_MarketDiscount.
        L1_Calc_TradeStation_Discounts()
        L1_Calc_TradeStation_Profits()

        ' Checked again because the bubble calculation above may still leave the array unset. In
        ' that case the table stays empty and the list ends with zero markets.
        If Not IsNothing(Ar_StationBubble) Then
            For r As Integer = 0 To Ar_StationBubble.Count - 1
                Dim ID As Integer = Ar_StationBubble(r)

                ' Values are added by position, so their order must match the column order
                ' declared above. ID is the row in Ar_DBRegMarkets. Its fields 12, 7, 8 and 6
                ' index the type, economy and allegiance tables. Field 1 indexes the profit and
                ' discount arrays, and field 3 indexes the star distance array.
                dt_stands.Rows.Add(ID,
                                   Ar_DBRegMarkets(ID, 2),
                                   Ar_DBRegMarkets(ID, 4),
                                   Ar_DBType(Ar_DBRegMarkets(ID, 12), 4),
                                   Ar_DBType(Ar_DBRegMarkets(ID, 12), 2),
                                   Ar_DBRegMarkets(ID, 26),
                                   Ar_DBRegMarkets(ID, 27),
                                   Ar_DBRegMarkets(ID, 22),
                                   Ar_DBRegMarkets(ID, 19),
                                   Ar_DBRegMarkets(ID, 20),
                                   Ar_DBRegMarkets(ID, 32), 'Visits
                                   Ar_DBEconomy(Ar_DBRegMarkets(ID, 7), 2),
                                   Ar_DBEconomy(Ar_DBRegMarkets(ID, 8), 2),
                                   Ar_DBAllegiance(Ar_DBRegMarkets(ID, 6), 2),
                                   Ar_MarketProfits(Ar_DBRegMarkets(ID, 1), 1),
                                   Ar_MarketDiscount(Ar_DBRegMarkets(ID, 1)),
                                   Ar_DBRegMarkets(ID, 9),
                                   Ar_StarDistance(Ar_DBRegMarkets(ID, 3)),
                                   Ar_DBRegMarkets(ID, 10),
                                   Ar_DBRegMarkets(ID, 13),
                                   Ar_DBRegMarkets(ID, 15),
                                   Ar_DBRegMarkets(ID, 14),
                                   Ar_DBRegMarkets(ID, 16),
                                   Ar_DBRegMarkets(ID, 17),
                                   Ar_DBRegMarkets(ID, 18),
                                   Ar_DBRegMarkets(ID, 31),
                                   Ar_DBRegMarkets(ID, 35),
                                   Ar_DBRegMarkets(ID, 36))


            Next
        End If


        'FILTER TABLE

        Dim SQL_Filter As String = ""

        ' Same escaping as the StarName clause below, giving a contains-match on the market name.
        If NAV_Filter.TMF_MarketNameActive Then
            SQL_Filter &= "MarketName LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NAV_Filter.TMF_MarketNameValue, "[\[\]*%]", "[$0]"), "'", "''") & "*'"
        End If
        If NAV_Filter.TMF_StarNameActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            ' In a DataView LIKE, * and % are wildcards and [ ] bracket a character, so each typed
            ' one is bracketed to match itself. Doubled quotes keep names like Sol's inside the
            ' literal as 'Sol''s'.
            SQL_Filter &= "StarName LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NAV_Filter.TMF_StarNameValue, "[\[\]*%]", "[$0]"), "'", "''") & "*'"
        End If
        ' The two group choices match on the Type text. Any other choice is compared exactly
        ' against TypeID.
        If NAV_Filter.TMF_StationTypeActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            If NAV_Filter.TMF_StationTypeValue = CL_SpaceBased Then
                SQL_Filter &= "(Type LIKE 'STARPORT' OR Type LIKE 'OUTPOST')"
            ElseIf NAV_Filter.TMF_StationTypeValue = CL_PlanetBased Then
                SQL_Filter &= "Type LIKE 'PLANETARY'"
            Else
                SQL_Filter &= "TypeID LIKE '" & Replace(NAV_Filter.TMF_StationTypeValue, "'", "''") & "'"
            End If
        End If
        If NAV_Filter.TMF_FactionActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            SQL_Filter &= "FactionName LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NAV_Filter.TMF_FactionValue, "[\[\]*%]", "[$0]"), "'", "''") & "*'"
        End If
        If NAV_Filter.TMF_FactionStateActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            ' Accepts either the stored value or its CheckLang translation. This lets both the raw
            ' state name and the localized one match.
            SQL_Filter &= "(FactionState LIKE '" & Replace(NAV_Filter.TMF_FactionStateValue, "'", "''") & "' OR FactionState LIKE '" & Replace(CheckLang(NAV_Filter.TMF_FactionStateValue), "'", "''") & "')"
        End If
        If NAV_Filter.TMF_EconomyActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            ' The "none" economy choice tests only EconomyA. Any other choice matches either
            ' economy slot.
            If NAV_Filter.TMF_EconomyValue = CL_None Then
                SQL_Filter &= "EconomyA LIKE '" & Replace(NAV_Filter.TMF_EconomyValue, "'", "''") & "'"
            Else
                SQL_Filter &= "(EconomyA LIKE '" & Replace(NAV_Filter.TMF_EconomyValue, "'", "''") & "' OR EconomyB LIKE '" & Replace(NAV_Filter.TMF_EconomyValue, "'", "''") & "')"
            End If
        End If
        ' The chosen service is compared with each label in turn. At most one clause is added,
        ' since the labels are distinct strings.
        If NAV_Filter.TMF_ServicesActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            If NAV_Filter.TMF_ServicesValue = CL_Refuel Then SQL_Filter &= "Refuel <> 0"
            If NAV_Filter.TMF_ServicesValue = CL_Rearm Then SQL_Filter &= "Rearm <> 0"
            If NAV_Filter.TMF_ServicesValue = CL_Repair Then SQL_Filter &= "Repair <> 0"
            If NAV_Filter.TMF_ServicesValue = CL_Outfit Then SQL_Filter &= "Outfit <> 0"
            If NAV_Filter.TMF_ServicesValue = CL_Shipyard Then SQL_Filter &= "Shipyard <> 0"
            If NAV_Filter.TMF_ServicesValue = CL_BMarket Then SQL_Filter &= "Blackmarket <> 0"
            If NAV_Filter.TMF_ServicesValue = CL_Broker Then SQL_Filter &= "Broker <> 0"
            ' Broker kinds are matched by combined labels. For example, the tech-broker label
            ' joined to the guardian label selects TBroker = 2.
            If NAV_Filter.TMF_ServicesValue = CL_TechBroker & " - " & CL_Human Then SQL_Filter &= "TBroker = 1"
            If NAV_Filter.TMF_ServicesValue = CL_TechBroker & " - " & CL_Guardian Then SQL_Filter &= "TBroker = 2"
            If NAV_Filter.TMF_ServicesValue = CL_MatBroker & " - " & CL_Raw Then SQL_Filter &= "MBroker = 1"
            If NAV_Filter.TMF_ServicesValue = CL_MatBroker & " - " & CL_Manufactured Then SQL_Filter &= "MBroker = 2"
            If NAV_Filter.TMF_ServicesValue = CL_MatBroker & " - " & CL_Data Then SQL_Filter &= "MBroker = 3"
        End If
        If NAV_Filter.TMF_DistanceLSActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            SQL_Filter &= "DistStar <= " & NAV_Filter.TMF_DistanceLSValue
        End If
        If NAV_Filter.TMF_AllegianceActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            SQL_Filter &= "Allegiance LIKE '" & Replace(NAV_Filter.TMF_AllegianceValue, "'", "''") & "'"
        End If
        If NAV_Filter.TMF_LUpdateActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            ' For example, if the chosen value is 7, only rows whose Update value is at least the
            ' day count above minus 7 pass.
            SQL_Filter &= "Update >= " & x_current_off - NAV_Filter.TMF_LUpdateValue
        End If
        If NAV_Filter.TMF_MarketNoteActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            SQL_Filter &= "Notes LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NAV_Filter.TMF_MarketNoteValue, "[\[\]*%]", "[$0]"), "'", "''") & "*'"
        End If
        If NAV_Filter.TMF_HasHangarActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            SQL_Filter &= "Hangar <> 0"
        End If
        If NAV_Filter.TMF_HasRareActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            SQL_Filter &= "Rare <> 0"
        End If
        If NAV_Filter.TMF_HasNotesActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            SQL_Filter &= "Notes <> ''"
        End If
        If NAV_Filter.TMF_VisitedOnlyActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            SQL_Filter &= "Visits <> 0"
        End If

        ' The allowed distance is the chosen jump count times the current ship's jump range. For
        ' example, 3 jumps at 20 ly gives 60.
        If NAV_Filter.TMF_JumpRangeOnlyActive Then
            If SQL_Filter <> "" Then SQL_Filter &= " AND "
            SQL_Filter &= "Distance <= '" & NAV_Filter.TMF_JumpRangeOnlyValue * CurrentShip.JumpRange & "'"
        End If


        ' Each enabled flag overwrites SQL_Sort rather than appending to it. If several flags are
        ' set, the last one checked wins, and with none set the view keeps table order.
        Dim SQL_Sort As String = ""

        If Sort_MD_DistanceLS Then
            SQL_Sort = "DistStar"
            If Sort_MD_Dir = 0 Then
                SQL_Sort &= " ASC"
            Else
                SQL_Sort &= " DESC"
            End If
        End If
        If Sort_MD_DistanceLY Then
            SQL_Sort = "Distance"
            If Sort_MD_Dir = 0 Then
                SQL_Sort &= " ASC"
            Else
                SQL_Sort &= " DESC"
            End If
        End If
        If Sort_MD_Economy Then
            SQL_Sort = "EconomyA"
            If Sort_MD_Dir = 0 Then
                SQL_Sort &= " ASC"
            Else
                SQL_Sort &= " DESC"
            End If
        End If
        If Sort_MD_Type Then
            SQL_Sort = "Type"
            If Sort_MD_Dir = 0 Then
                SQL_Sort &= " ASC"
            Else
                SQL_Sort &= " DESC"
            End If
        End If
        If Sort_MD_State Then
            SQL_Sort = "FactionState"
            If Sort_MD_Dir = 0 Then
                SQL_Sort &= " ASC"
            Else
                SQL_Sort &= " DESC"
            End If
        End If
        If Sort_MD_Profit Then
            SQL_Sort = "Profits"
            ' Profits is reversed compared with most columns: direction 0 sorts descending, so the
            ' largest profit comes first.
            If Sort_MD_Dir = 1 Then
                SQL_Sort &= " ASC"
            Else
                SQL_Sort &= " DESC"
            End If
        End If
        If Sort_MD_Discount Then
            SQL_Sort = "Discounts"
            If Sort_MD_Dir = 0 Then
                SQL_Sort &= " ASC"
            Else
                SQL_Sort &= " DESC"
            End If
        End If
        If Sort_MD_StationName Then
            SQL_Sort = "MarketName"
            If Sort_MD_Dir = 0 Then
                SQL_Sort &= " ASC"
            Else
                SQL_Sort &= " DESC"
            End If
        End If
        ' Visits and Update are also descending on direction 0, so the most-visited or most
        ' recently updated markets come first.
        If Sort_MD_Visits Then
            SQL_Sort = "Visits"
            If Sort_MD_Dir = 0 Then
                SQL_Sort &= " DESC"
            Else
                SQL_Sort &= " ASC"
            End If
        End If
        If Sort_MD_Age Then
            SQL_Sort = "Update"
            If Sort_MD_Dir = 0 Then
                SQL_Sort &= " DESC"
            Else
                SQL_Sort &= " ASC"
            End If
        End If


        ' dv_stand is a shared field, so it keeps the latest filtered view after this call
        ' returns.
        dv_stand = dt_stands.DefaultView
        dv_stand.RowFilter = SQL_Filter
        dv_stand.Sort = SQL_Sort

        ' ToTable copies only the rows that pass the filter, in sorted order, so the index of each
        ' row here is its display position.
        Dim xNavStands As DataTable = dv_stand.ToTable

        AzFTRMarkets = xNavStands.Rows.Count

        ' Rows 0 to AzFTRMarkets - 1 are filled. Column 1 holds the market ID, column 2 the name,
        ' and column 3 the Distance column (index 17 in the table).
        ReDim Ar_FTRMarkets(AzFTRMarkets, 3)
        For Each row As DataRow In xNavStands.Rows
            Ar_FTRMarkets(MD_Count, 1) = CLng(row(0).ToString)
            Ar_FTRMarkets(MD_Count, 2) = row(1).ToString
            ' Any row value TryCDec cannot convert is passed with 0 as the fallback argument.
            Ar_FTRMarkets(MD_Count, 3) = TryCDec(row(17).ToString, 0)
            MD_Count += 1
        Next

        ' An empty list clears the selection. Otherwise MD_RowID keeps its old value unless the
        ' loop below finds a match.
        If AzFTRMarkets = 0 Then MD_RowID = 0

        ' Up to 11 rows fit without scrolling. For 30 markets, Maximum becomes 30 - 11 = 19.
        If AzFTRMarkets < 12 Then
            MD_Scrollbar.Value = 0
            MD_Scrollbar.Maximum = 0
            MD_Scrollbar.Enabled = False
        Else
            MD_Scrollbar.Value = 0
            MD_Scrollbar.Maximum = AzFTRMarkets - 11
            MD_Scrollbar.Enabled = True
        End If

        'If not in window, display first.
        For i1 As Long = 0 To AzFTRMarkets - 1
            ' The first row matching either the old market or the active destination station wins.
            ' The highlight then follows that market to its new position.
            If OLD_MarketID = Ar_FTRMarkets(i1, 1) Or (ShipDestination.Enabled And ShipDestination.Destination.StationID = Ar_FTRMarkets(i1, 1)) Then
                MD_RowID = i1 + 1

                ' Here the wanted scroll position would pass the end, so the list is scrolled
                ' fully down instead.
                If (MD_RowID - DIS_Highlight) > MD_Scrollbar.Maximum Then
                    MD_Scrollbar.Value = MD_Scrollbar.Maximum
                    Exit For
                End If

                ' The market is already within the first window, so the scrollbar stays at 0.
                If (MD_RowID - DIS_Highlight) <= 0 Then
                    Exit For
                End If

                ' Puts the market back in its old slot. For example, new row 20 in old slot 3
                ' gives a scroll value of 17.
                MD_Scrollbar.Value = MD_RowID - DIS_Highlight

                Exit For
            End If
        Next

        ' The highlight is hidden here and is not redrawn in this method.
        MD_Highlight.Visible = False

        ' Without the jump filter the counter shows the player's trade range. With it, the counter
        ' shows the jump-based range used by the filter.
        If NAV_Filter.TMF_JumpRangeOnlyActive = False Then
            TXT_Counter.Text = "[" & CheckLang("RANGE") & ": " & Player.Trade_Range & " " & CL_ly & "/ " & Format(AzFTRMarkets, "###,###,###,##0") & " " & CheckLang("MARKETS") & "]"
        Else
            TXT_Counter.Text = "[" & CheckLang("RANGE") & ": " & CurrentShip.JumpRange * NAV_Filter.TMF_JumpRangeOnlyValue & " " & CL_ly & "/ " & Format(AzFTRMarkets, "###,###,###,##0") & " " & CheckLang("MARKETS") & "]"
        End If

        ' Called last, after AzFTRMarkets and the counter text have been updated.
        IsMarketFilterActive()

    End Sub

#End Region

    ''' <summary>
    ''' The active sort column gets VELRELIN_Color with black text and all others are dehighlighted. Call
    ''' after changing any Sort_MD flag.
    ''' </summary>
    Public Sub Color_SRT_MD_Buttons()

        ' Each flag is checked on its own. If more than one flag is set, several buttons light up,
        ' while Filter_Markets sorts only by the last one it checks.
        If Sort_MD_DistanceLS = False Then
            Button_Dehighlight(SRT_MD_DistanceLS)
        Else
            SRT_MD_DistanceLS.BackColor = VELRELIN_Color
            SRT_MD_DistanceLS.ForeColor = Color.Black
        End If

        If Sort_MD_DistanceLY = False Then
            Button_Dehighlight(SRT_MD_DistanceLY)
        Else
            SRT_MD_DistanceLY.BackColor = VELRELIN_Color
            SRT_MD_DistanceLY.ForeColor = Color.Black
        End If

        If Sort_MD_Economy = False Then
            Button_Dehighlight(SRT_MD_Economy)
        Else
            SRT_MD_Economy.BackColor = VELRELIN_Color
            SRT_MD_Economy.ForeColor = Color.Black
        End If

        If Sort_MD_Profit = False Then
            Button_Dehighlight(SRT_MD_Profit)
        Else
            SRT_MD_Profit.BackColor = VELRELIN_Color
            SRT_MD_Profit.ForeColor = Color.Black
        End If

        If Sort_MD_State = False Then
            Button_Dehighlight(SRT_MD_State)
        Else
            SRT_MD_State.BackColor = VELRELIN_Color
            SRT_MD_State.ForeColor = Color.Black
        End If

        If Sort_MD_Age = False Then
            Button_Dehighlight(SRT_MD_Age)
        Else
            SRT_MD_Age.BackColor = VELRELIN_Color
            SRT_MD_Age.ForeColor = Color.Black
        End If

        If Sort_MD_Type = False Then
            Button_Dehighlight(SRT_MD_Type)
        Else
            SRT_MD_Type.BackColor = VELRELIN_Color
            SRT_MD_Type.ForeColor = Color.Black
        End If

        If Sort_MD_Discount = False Then
            Button_Dehighlight(SRT_MD_Discount)
        Else
            SRT_MD_Discount.BackColor = VELRELIN_Color
            SRT_MD_Discount.ForeColor = Color.Black
        End If

        If Sort_MD_StationName = False Then
            Button_Dehighlight(SRT_MD_StationName)
        Else
            SRT_MD_StationName.BackColor = VELRELIN_Color
            SRT_MD_StationName.ForeColor = Color.Black
        End If

        ' Visits is the last flag checked, so a set Visits flag is also the one Filter_Markets
        ' uses whenever other flags are set too.
        If Sort_MD_Visits = False Then
            Button_Dehighlight(SRT_MD_Visits)
        Else
            SRT_MD_Visits.BackColor = VELRELIN_Color
            SRT_MD_Visits.ForeColor = Color.Black
        End If

    End Sub

End Class
