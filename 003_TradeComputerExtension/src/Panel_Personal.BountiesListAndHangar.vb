Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

#Region "Filter Dataviews"    '# ------------------------------------------------------------------------------------ [FILTER DATAVIEWS] ------------------------------------------------------------------------------------ #


#End Region

#Region "Filter Result Array High"    '# -------------------------------------------------------------------------------------------------------------------- [FILTER RESULT ARRAY HIGH] -------------------------------------------------------------------------------------------------------------------- #

    '## --- FTR Bounties ---
    ' ## INDEX:
    ' 1 - FactionName
    ' 2 - Reward
    ' 3 - SystemID
    ' 4 - Distance
    ' 5 - ID


    '## --- FTR Player Ships ---
    ' ## INDEX:
    ' 1 - ShipID
    ' 2 - TypeID
    ' 3 - Name
    ' 4 - Size
    ' 5 - Value
    ' 6 - Mileage
    ' 7 - Distance
    ' 8 - Star
    ' 9 - Station
    ' 10 - Playtime


#End Region

#Region "Hangar Sort Vars"    '# ------------------------------------------------------------------------------------ [DATAVIEW VARS] ------------------------------------------------------------------------------------ #

    ' ## Sorting options...
    '~~~


#End Region


#Region "Bounties..."    '# ------------------------------------------------------------------------------------ [BOUNTIES] ------------------------------------------------------------------------------------ #


    ' ##################################################################################
    ' ###                                                                            ###
    ' ###   # ------------------------------------------------------------------ #   ###
    ' ###   # ----------------------------- Bounties --------------------------- #   ###
    ' ###   # ------------------------------------------------------------------ #   ###
    ' ###                                                                            ###
    ' ##################################################################################


    Public Sub Filter_Bounties()
        ' ## Routine filters the bounty array and returns an indexed array of the bounty information

        Dim dist As Decimal
        '## ---
        Dim y As Long

        '##_______________

        '## --- Create temp DataTable
        Dim dt As New DataTable
        ' Typed columns make the view sort by number rather than text. Faction has no type, so it
        ' is stored as a string.
        dt.Columns.Add("Faction")
        dt.Columns.Add("Reward", GetType(Integer))
        dt.Columns.Add("SystemID", GetType(Integer))
        dt.Columns.Add("Distance", GetType(Decimal))
        dt.Columns.Add("ID", GetType(Integer))

        '## --- Loop through bounties 
        For x = 1 To AzBounty

            ' ## Get rid of possible double ticks
            If Ar_Bounty(x, 2).ToString.Contains("''") Then
                ' Doubled apostrophes are collapsed in Ar_Bounty itself, so both the system lookup
                ' and the display see the single form.
                Ar_Bounty(x, 2) = Replace(Ar_Bounty(x, 2), "''", "'")
            End If

            ' Column 6 is set to 0 when it is either DBNull or Nothing.
            If IsDBNull(Ar_Bounty(x, 6)) Then
                Ar_Bounty(x, 6) = 0
            End If
            If IsNothing(Ar_Bounty(x, 6)) Then
                Ar_Bounty(x, 6) = 0
            End If

            ' ## --- Find sys ---
            Dim data As Integer = FindFactionSystemID(Ar_Bounty(x, 2))

            ' A system ID of 0 means no system was found. Distance -1 then sorts these bounties
            ' ahead of any real distance.
            If data = 0 Then
                dist = -1
            Else
                dist = CDec(GetStarDistance(Current.StarID, data))
            End If

            ' Values follow the table column order: faction (col 2), reward (col 5), system,
            ' distance, bounty ID (col 1).
            dt.Rows.Add(Ar_Bounty(x, 2), Ar_Bounty(x, 5), data, dist, Ar_Bounty(x, 1))
        Next


        ' ## --- Re-dim the output array
        dv_stand = dt.DefaultView
        ' Ascending order lists the nearest bounties first, after the unresolved ones at -1.
        dv_stand.Sort = "Distance ASC"
        '## --- Send distinct values to temp datatable
        Dim dtID As DataTable = dv_stand.ToTable                '## Sends data to a new datatable
        '## --- Reset the array and re-dimentionalize it
        AzFTRBounties = dtID.Rows.Count         '## Obtains the number of rows in the datatable
        ' The array has AzFTRBounties + 1 rows, but only rows 0 to AzFTRBounties - 1 are filled,
        ' so the last row stays empty.
        ReDim Ar_FTRBounties(AzFTRBounties, 5)


        ' ## --- Loop through FTR
        For Each dr As DataRow In dtID.Rows
            ' ## Place the data into the array
            Ar_FTRBounties(y, 1) = dr.Item(0).ToString
            Ar_FTRBounties(y, 2) = CInt(dr.Item(1).ToString)
            Ar_FTRBounties(y, 3) = CInt(dr.Item(2).ToString)
            Ar_FTRBounties(y, 4) = TryCDec(dr.Item(3).ToString, 0)
            Ar_FTRBounties(y, 5) = CInt(dr.Item(4).ToString)
            ' ## Increase Y
            y += 1
        Next


        ' ## Show Scroll bar for bounties depending on amount of bounties
        If AzFTRBounties > 13 Then
            ' The panel shows 13 bounty rows, so scrolling is only needed past 13.
            SB_Bounties.Visible = True
            SB_Bounties.Maximum = AzBounty - 13
        Else
            SB_Bounties.Visible = False
            SB_Bounties.Maximum = 0
        End If


        ' ## Calculate the total active bounties
        Calc_TotalBounties()


        '## --- Stats
        Me.Value_BountyProfit.Text = Format(Stats.BountiesProfit, "#,##0") & " CR."
        Me.Value_TotalBountiesClaimed.Text = Format(Stats.BondsClaimed, "#,##0")
        Me.Value_TopBountyReward.Text = Format(Stats.HighestReward, "#,##0") & " CR."

    End Sub
    '--- Bounty Screen handling ----
    ' ###############################################################################

    Public Sub Show_BountiesList()

        Dim a1 As String = "Bounties_Back"
        Dim b1 As String = "Bounties_SetDest"
        Dim c1 As String = "Bounties_FactionName"
        Dim d1 As String = "Bounties_Reward"
        Dim e1 As String = "Bounties_System"
        Dim f1 As String = "Bounties_Distance"
        Dim f9 As String = "Bounties_Delete"

        ' Slots 1 to 13 show list positions SBVal + 1 to SBVal + 13. For example, SBVal 4 puts
        ' position 5 (row 4) into slot 1.
        Dim SBVal As Integer = SB_Bounties.Value
        Dim svar As Long = 1 + SBVal

        For a = svar To 13 + SBVal

            ' ## Control Arrays
            Dim back() As Control = Controls.Find(a1 & (a - (SBVal)), True)
            Dim dest() As Control = Controls.Find(b1 & (a - (SBVal)), True)
            Dim facn() As Control = Controls.Find(c1 & (a - (SBVal)), True)
            Dim rewd() As Control = Controls.Find(d1 & (a - (SBVal)), True)
            Dim syst() As Control = Controls.Find(e1 & (a - (SBVal)), True)
            Dim dist() As Control = Controls.Find(f1 & (a - (SBVal)), True)
            ' Only the delete controls carry the "_WD2" suffix after the slot number.
            Dim del8() As Control = Controls.Find(f9 & (a - (SBVal)) & "_WD2", True)

            back(0).BackColor = VELRELIN_Color_Dark

            ' Slots past the last bounty are hidden rather than cleared.
            If a <= AzFTRBounties Then

                '## Show boxes
                back(0).Visible = True

                '## Set Destination UP
                If Ar_FTRBounties(a - 1, 3) = 0 Then
                    dest(0).Visible = False
                    '## Set System
                    syst(0).Text = CL_NoData
                    '## Set Distance
                    dist(0).Text = CL_NoData
                Else
                    dest(0).Visible = True
                    ' If the star lookup or the formatting throws, the row falls back to CL_USS
                    ' and no destination can be set.
                    Try
                        '## Set System
                        syst(0).Text = Ar_DBStars(Ar_FTRBounties(a - 1, 3), 2)
                        '## Set Distance
                        dist(0).Text = Format(Ar_FTRBounties(a - 1, 4), "#,##0") & " " & CL_ly
                    Catch ex As Exception
                        '## Set System
                        syst(0).Text = CL_USS
                        '## Set Distance
                        dist(0).Text = "- " & CL_ly
                        '## Set Destination UP
                        dest(0).Visible = False
                    End Try

                End If

                facn(0).Text = Ar_FTRBounties(a - 1, 1)
                facn(0).Visible = True
                rewd(0).Text = Format(Ar_FTRBounties(a - 1, 2), "#,###,##0") & " CR."
                rewd(0).Visible = True
                syst(0).Visible = True
                dist(0).Visible = True
                del8(0).Visible = True

            Else

                back(0).Visible = False
                dest(0).Visible = False
                facn(0).Visible = False
                rewd(0).Visible = False
                syst(0).Visible = False
                dist(0).Visible = False
                del8(0).Visible = False

            End If

        Next


    End Sub

    '#################################################


    Public Sub Calc_TotalBounties()

        ' The total is kept as an Integer. It sums every entry in Ar_Bounty, including bounties
        ' whose system was not found.
        Dim yyy As Integer


        '## --- Loop 'em
        For x = 1 To AzBounty

            '## --- Add bounty value to total
            yyy += Ar_Bounty(x, 5)

        Next

        '## --- Update label
        Me.Value_ActiveBountyValue.Text = Format(yyy, "#,###,###,##0") & " CR."

    End Sub


    '## ---- Bounty Button Setdest ---- 
    Private Sub Bounties_SetDest1_Click(sender As Object, e As EventArgs) Handles Bounties_SetDest13.Click, Bounties_SetDest12.Click, Bounties_SetDest11.Click, Bounties_SetDest10.Click, Bounties_SetDest9.Click, Bounties_SetDest8.Click, Bounties_SetDest7.Click, Bounties_SetDest6.Click, Bounties_SetDest5.Click, Bounties_SetDest4.Click, Bounties_SetDest3.Click, Bounties_SetDest2.Click, Bounties_SetDest1.Click
        ' ## --- Get the requested Index
        Dim ctrl As Control = sender                            '## Control set as sender
        ' Gets the slot number from the end of the name. "Bounties_SetDest12" gives "12", which is
        ' 12. "Bounties_SetDest7" gives "t7", which Val reads as 0, so the last character "7" is
        ' used instead.
        Dim Index As Long = Val(Strings.Right(ctrl.Name, 2))            '## Get the index from the right of the control name
        If Index = "0" Then Index = Val(Strings.Right(ctrl.Name, 1))    '## If below the 10., take another digit

        '## Get the current scroll bar value << Send to variable.
        Dim lv As Integer = SB_Bounties.Value

        ' ## Set Destination StarID
        ShipDestination.Mode.Manual = True
        ' Same row mapping as Show_BountiesList: slot Index with scroll lv shows row lv + Index -
        ' 1. Column 3 is the system ID.
        ShipDestination.Set_Destination_Manual(Ar_FTRBounties(lv + Index - 1, 3), 0, 0, 0)

    End Sub


    '# -- Bounties_Delete - Datagridview - Background click


    Private Sub Bounties_Delete1_Click(sender As Object, e As EventArgs) Handles Bounties_Delete13_WD2.Click, Bounties_Delete12_WD2.Click, Bounties_Delete8_WD2.Click, Bounties_Delete11_WD2.Click, Bounties_Delete7_WD2.Click, Bounties_Delete10_WD2.Click, Bounties_Delete6_WD2.Click, Bounties_Delete9_WD2.Click, Bounties_Delete5_WD2.Click, Bounties_Delete4_WD2.Click, Bounties_Delete3_WD2.Click, Bounties_Delete2_WD2.Click, Bounties_Delete1_WD2.Click
        ' ## --- Get the requested Index
        Dim ctrl As Control = sender                                                '## Control set as sender
        ' "_WD2" is removed first so the name ends in the slot digits, e.g. "Bounties_Delete3_WD2"
        ' becomes "Bounties_Delete3", which gives 3.
        Dim Index As Long = Val(Strings.Right(Replace(ctrl.Name, "_WD2", ""), 2))           '## Get the index from the right of the control name
        If Index = "0" Then Index = Val(Strings.Right(Replace(ctrl.Name, "_WD2", ""), 1))   '## If below the 10., take another digit

        '## Get the current scroll bar value << Send to variable.
        Dim lv As Integer = SB_Bounties.Value

        ' ## Delete this bounty.

        ' ## Clear the redeem faction
        Current.RedeemFaction = ""

        ' Column 5 holds the bounty ID. The row is read before Filter_Bounties rebuilds the array,
        ' while slot and row still match.
        DB_Bounties_DelEntry(Ar_FTRBounties(Index + lv - 1, 5))
        IMP_Bounty()

        '## Update Bounty Array
        Filter_Bounties()

        ' Filter_Bounties must run first, because it resets Ar_FTRBounties and the scroll range
        ' that this call reads.
        Show_BountiesList()

        Calc_TotalBounties()
        Me.Refresh()

    End Sub

    Private Sub Bounties_Delete1_MouseMove(sender As Object, e As MouseEventArgs) Handles Bounties_Delete13_WD2.MouseMove, Bounties_Delete12_WD2.MouseMove, Bounties_Delete8_WD2.MouseMove, Bounties_Delete11_WD2.MouseMove, Bounties_Delete7_WD2.MouseMove, Bounties_Delete10_WD2.MouseMove, Bounties_Delete6_WD2.MouseMove, Bounties_Delete9_WD2.MouseMove, Bounties_Delete5_WD2.MouseMove, Bounties_Delete4_WD2.MouseMove, Bounties_Delete3_WD2.MouseMove, Bounties_Delete2_WD2.MouseMove, Bounties_Delete1_WD2.MouseMove
        Button_Highlight(sender)
    End Sub

    Private Sub Bounties_Delete1_MouseLeave(sender As Object, e As EventArgs) Handles Bounties_Delete13_WD2.MouseLeave, Bounties_Delete12_WD2.MouseLeave, Bounties_Delete8_WD2.MouseLeave, Bounties_Delete11_WD2.MouseLeave, Bounties_Delete7_WD2.MouseLeave, Bounties_Delete10_WD2.MouseLeave, Bounties_Delete6_WD2.MouseLeave, Bounties_Delete9_WD2.MouseLeave, Bounties_Delete5_WD2.MouseLeave, Bounties_Delete4_WD2.MouseLeave, Bounties_Delete3_WD2.MouseLeave, Bounties_Delete2_WD2.MouseLeave, Bounties_Delete1_WD2.MouseLeave
        Button_Dehighlight(sender)
    End Sub


    ''' <summary>
    ''' The wheel is handled on FRM_Bounties, so scrolling works over the list and not only over the
    ''' scroll bar.
    ''' </summary>
    Private Sub SB_Bounties_Mousewheel(sender As Object, e As MouseEventArgs) Handles FRM_Bounties.MouseWheel
        ' ## Be sure the scroll bar is visible
        If SB_Bounties.Visible = False Then Exit Sub
        ' One wheel notch is a Delta of 120, e.g. -120 gives 1 and -240 gives 2. The bar still
        ' moves one row per event; step1 only sets how far ahead the bound is checked.
        Dim step1 As Integer = e.Delta / -120
        Dim ff As Long = SB_Bounties.Value
        ' ## Moving down the list
        If e.Delta < 0 Then
            ' Moves down only if neither step1 rows nor one row would pass Maximum.
            If ff + step1 > SB_Bounties.Maximum Then Exit Sub
            If ff + 1 > SB_Bounties.Maximum Then Exit Sub
            SB_Bounties.Value += 1
        End If
        ' ## Moving up the list
        If e.Delta > 0 Then
            ' Moves up only if the position stays at or above Minimum.
            If ff + step1 < SB_Bounties.Minimum Then Exit Sub
            If ff - 1 < SB_Bounties.Minimum Then Exit Sub
            SB_Bounties.Value -= 1
        End If
        ' ## Update the bounty info
        Show_BountiesList()
    End Sub


    Private Sub SB_Bounties_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_Bounties.Scroll
        '## Update the bounty info
        Show_BountiesList()
    End Sub


    ' ## --- Bounty Buttons
    Private Sub BTN_BFactions_Click(sender As Object, e As EventArgs) Handles BTN_BFactions.Click

        '## SoundFX
        Play_Click()

        '## Color highlight
        BTN_BFactions.BackColor = VELRELIN_Color
        BTN_BFactions.ForeColor = Color.Black
        Button_Dehighlight(Me.BTN_BTargets)
        Button_Dehighlight(Me.BTN_BSystems)

        '## Show List
        Dim x1 = New Action(AddressOf Show_BountyTreeFactions)
        ' BeginInvoke runs the tree builder on a thread-pool thread, so the click returns without
        ' waiting for the list.
        x1.BeginInvoke(Nothing, Nothing)

    End Sub


    Private Sub BTN_BTargets_Click(sender As Object, e As EventArgs) Handles BTN_BTargets.Click

        '## SoundFX
        Play_Click()

        '## Color highlight
        BTN_BTargets.BackColor = VELRELIN_Color
        BTN_BTargets.ForeColor = Color.Black
        Button_Dehighlight(Me.BTN_BFactions)
        Button_Dehighlight(Me.BTN_BSystems)

        '## Show List
        Dim x1 = New Action(AddressOf Show_BountyTreeTargets)
        x1.BeginInvoke(Nothing, Nothing)

    End Sub


    Private Sub BTN_BSystems_Click(sender As Object, e As EventArgs) Handles BTN_BSystems.Click

        '## SoundFX
        Play_Click()

        '## Color highlight
        BTN_BSystems.BackColor = VELRELIN_Color
        BTN_BSystems.ForeColor = Color.Black
        Button_Dehighlight(Me.BTN_BTargets)
        Button_Dehighlight(Me.BTN_BFactions)

        '## Show List
        Dim x1 = New Action(AddressOf Show_BountyTreeSystems)
        x1.BeginInvoke(Nothing, Nothing)

    End Sub


#End Region


#Region "Hangar..."    '# -------------------------------------------------------------------------------------------------- [HANGAR] --------------------------------------------------------------------------------------------------------  '

    ''' <summary>
    ''' Builds Ar_PlayerShips from every ship type for sale at the stations in Ar_StationBubble.
    ''' DBHS holds one row per station and ship type, from row 1; row 0 is unused.
    ''' </summary>
    Public Sub Get_Hangar()
        '## --- DECLARE COUNTERS
        Dim x As Long
        '## VAR:Ships
        Dim ZZ As Long = 0

        '## --- Big array for temp storage
        Dim DBHS(If(IsNothing(Ar_StationBubble), 0, Ar_StationBubble.Count * AzShips), 4)
        '##_________________

        '#### Get PlayerShips First
        If IsNothing(Ar_StationBubble) = False Then
            '## --- Loop through station bubble Stations
            For xxs = 0 To Ar_StationBubble.Count - 1

                ' Entries in Ar_StationBubble are used directly as row indexes into
                ' Ar_DBRegMarkets.
                Dim DBStarID As Integer = Ar_StationBubble(xxs)

                '## --- Is there a ship for purchase at this market?
                If Ar_DBRegMarkets(DBStarID, 19) > 0 Then

                    '## loop through all ship types
                    For x = 1 To AzShips

                        ' Column 19 is a bit mask with one bit per ship type, bit value 2 ^ type.
                        ' For example, types 1 and 3 give 2 + 8 = 10, and 10 And 8 is nonzero, so
                        ' type 3 is listed.
                        If Val(Ar_DBRegMarkets(DBStarID, 19)) And (2 ^ Ar_DBShips(x, 1)) Then

                            ' ## Increase counter
                            ZZ += 1

                            '## Add data to player ship array
                            DBHS(ZZ, 1) = Ar_DBShips(x, 1)
                            ' Market column 4 becomes the Star and column 2 the Station in
                            ' Sort_HangarList. Ship column 4 becomes the Value.
                            DBHS(ZZ, 2) = Ar_DBRegMarkets(DBStarID, 4)
                            DBHS(ZZ, 3) = Ar_DBRegMarkets(DBStarID, 2)
                            DBHS(ZZ, 4) = Ar_DBShips(x, 4)

                        End If
                    Next

                End If
            Next
        End If

        '## Re-Dim Player Owned Hangar Array
        AzPlayerShips = ZZ
        ReDim Ar_PlayerShips(AzPlayerShips, 8)

        '#### Transfer to hangarships array
        For x = 1 To ZZ
            ' Ships for sale have no ship ID, name, mileage or playtime, so these are set to 0 or
            ' empty.
            Ar_PlayerShips(x, 1) = 0
            Ar_PlayerShips(x, 2) = DBHS(x, 1)
            Ar_PlayerShips(x, 3) = ""
            Ar_PlayerShips(x, 4) = DBHS(x, 2)
            Ar_PlayerShips(x, 5) = DBHS(x, 3)
            Ar_PlayerShips(x, 6) = DBHS(x, 4)
            Ar_PlayerShips(x, 7) = 0
            Ar_PlayerShips(x, 8) = 0
        Next

    End Sub

    ' ## --- SORT HANGAR LIST
    Public Sub Sort_HangarList()
        '##_______________
        '## VAR:Sort
        Dim srt As String = ""

        '## --- Create temp datatable
        Dim dt As New DataTable
        dt.Columns.Add("ShipID", GetType(Integer))
        dt.Columns.Add("TypeID", GetType(Integer))
        dt.Columns.Add("Name")
        dt.Columns.Add("Size", GetType(Integer))
        dt.Columns.Add("Value", GetType(Decimal))
        dt.Columns.Add("Mileage", GetType(Decimal))
        dt.Columns.Add("Distance", GetType(Decimal))
        dt.Columns.Add("Star")
        dt.Columns.Add("Station")
        dt.Columns.Add("Playtime", GetType(Decimal))

        '## --- Get numerically specific data First
        For x = 1 To AzPlayerShips

            ' A result of 0 means the star was not found. Distance -1 then sorts these ships apart
            ' from any real distance.
            Dim stuu As Integer = Stars_FindID(Ar_PlayerShips(x, 4), 0)
            Dim stsize As Integer = 0
            Dim distP As Decimal
            If stuu = 0 Then
                distP = -1
            Else
                distP = Ar_StarDistance(stuu)
            End If

            ' S, M and L map to 1, 2 and 3 so Size sorts in size order. Any other letter stays 0.
            If Ar_DBShips(Ar_PlayerShips(x, 2), 3) = "S" Then
                stsize = 1
            End If
            If Ar_DBShips(Ar_PlayerShips(x, 2), 3) = "M" Then
                stsize = 2
            End If
            If Ar_DBShips(Ar_PlayerShips(x, 2), 3) = "L" Then
                stsize = 3
            End If

            dt.Rows.Add(Ar_PlayerShips(x, 1), Ar_PlayerShips(x, 2), Ar_PlayerShips(x, 3), stsize, Ar_PlayerShips(x, 6), Ar_PlayerShips(x, 7), distP, Ar_PlayerShips(x, 4), Ar_PlayerShips(x, 5), Ar_PlayerShips(x, 8))

        Next

        '## ------------------- Sub Function -------------------
        If Sort_Distance = True Then
            srt = "Distance"
            '##
            If SortDir = 0 Then
                srt &= " ASC"
            Else
                srt &= " DESC"
            End If
        End If

        If Sort_Name = True Then
            srt = "Name"
            '##
            If SortDir = 0 Then
                srt &= " ASC"
            Else
                srt &= " DESC"
            End If
        End If

        If Sort_Size = True Then
            srt = "Size"
            '##
            If SortDir = 0 Then
                srt &= " ASC"
            Else
                srt &= " DESC"
            End If
        End If

        If Sort_Mileage = True Then
            srt = "Mileage"
            '##
            If SortDir = 0 Then
                srt &= " ASC"
            Else
                srt &= " DESC"
            End If
        End If

        If Sort_Playtime = True Then
            srt = "Playtime"
            '##
            If SortDir = 0 Then
                srt &= " ASC"
            Else
                srt &= " DESC"
            End If
        End If

        If Sort_Value = True Then
            srt = "Value"
            '##
            If SortDir = 0 Then
                ' Value is the only sort where SortDir 0 means descending.
                srt &= " DESC"
            Else
                srt &= " ASC"
            End If
        End If

        ' ######################################################

        If Sort_Type = True Then
            srt = "TypeID"
            '##
            If SortDir = 0 Then
                srt &= " ASC"
            Else
                srt &= " DESC"
            End If
        End If

        ' ## ------------------ Sub Function Ends ---------------


        '## --- Re-dim the output array
        dv_stand = dt.DefaultView
        dv_stand.Sort = srt
        Dim dtID As DataTable = dv_stand.ToTable                '## Sends data to a new datatable
        '## --- Reset the array and re-dimentionalize it
        AzFTRPlayerShips = dtID.Rows.Count         '## Obtains the number of rows in the datatable
        ' Rows run from 0 to AzFTRPlayerShips - 1; column 0 is unused.
        ReDim Ar_FTRPlayerShips(AzFTRPlayerShips - 1, 10)


        Dim yyy As Long

        For Each dr As DataRow In dtID.Rows
            '## --- Data array Index
            ' 1 - ShipID
            ' 2 - TypeID
            ' 3 - Name
            ' 4 - Size
            ' 5 - Value
            ' 6 - Mileage
            ' 7 - Distance
            ' 8 - Star
            ' 9 - Station
            ' 10 - Playtime

            '## Place the data into the array
            Ar_FTRPlayerShips(yyy, 1) = dr.Item(0)
            Ar_FTRPlayerShips(yyy, 2) = dr.Item(1)
            Ar_FTRPlayerShips(yyy, 3) = dr.Item(2)
            Ar_FTRPlayerShips(yyy, 4) = dr.Item(3)
            Ar_FTRPlayerShips(yyy, 5) = dr.Item(4)
            Ar_FTRPlayerShips(yyy, 6) = dr.Item(5)
            Ar_FTRPlayerShips(yyy, 7) = dr.Item(6)
            Ar_FTRPlayerShips(yyy, 8) = dr.Item(7)
            Ar_FTRPlayerShips(yyy, 9) = dr.Item(8)
            Ar_FTRPlayerShips(yyy, 10) = dr.Item(9)


            ' ## Increase Y
            yyy += 1
        Next

        ' The hangar shows 5 rows, so the bar scrolls over the ships past the first 5.
        If AzFTRPlayerShips > 5 Then
            SB_Hangar.Maximum = AzFTRPlayerShips - 5
            SB_Hangar.Visible = True
        Else
            SB_Hangar.Maximum = 0
            SB_Hangar.Visible = False
        End If

    End Sub


#End Region

End Class
