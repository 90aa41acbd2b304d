' Turns keystrokes in the shared editor box TB_Data into values for whichever record field is
' being edited, across the star system, trade market, location and commodity modes chosen by the
' Selected_* flags. The field being edited is never held in a variable; it is read back from
' control colors, so every routine that highlights a field takes part in the same protocol. Keys
' that do not fit a numeric field are swallowed before the TextBox sees them. On Enter in new or
' modify mode the text is formatted and written into the field, and unless ManualEdit is set the
' next editor or picker list is opened. This gives a guided entry sequence, and each pass ends in
' the mode's CheckSave routine.
Partial Public Class Panel_Database
    Inherits System.Windows.Forms.Form

#Region "TextBox Text_Changed"
    ''' <summary>
    ''' Filters key presses for the highlighted field and, on Enter, commits the typed text to it. A
    ''' field counts as highlighted while its BackColor equals VELRELIN_Color; a committed field gets
    ''' white text on VELRELIN_Color_Dark.
    ''' </summary>
    Private Sub TB_Data_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Data.KeyPress
        ' Asc gives the character code, which is compared both with ASCII ranges and with Keys
        ' values. Keys.Enter (13) and Keys.Back (8) equal the carriage-return and backspace
        ' character codes, so these comparisons hold. Codes 48 to 57 are the digits, and 44 to 46
        ' are comma, minus and period.
        Dim KeyCode As Integer = Asc(e.KeyChar)
        ' While the picker list is open, Enter belongs to the list, so the method leaves before
        ' filtering, Play_Click, committing or Refresh.
        If KeyCode = Keys.Enter And LB_Data.Visible = True Then Exit Sub
#Disable Warning BC42016 ' Konvertierung von "Integer" in "Char" kann zu einem Überlauf führen.
        ' Each block below can only set e.Handled to True and never back to False, so if several
        ' fields carried the highlight color at once, the strictest filter would win. Coordinates
        ' accept digits, comma, minus and period, plus Backspace and Enter; population accepts
        ' digits only.
        If Selected_StarSystems = True Then
            If Value_X.BackColor = VELRELIN_Color Or Value_Y.BackColor = VELRELIN_Color Or Value_Z.BackColor = VELRELIN_Color Then
                If ((KeyCode < 48 Or KeyCode > 57) And (KeyCode < 44 Or KeyCode > 46)) And (KeyCode <> Keys.Back) And (KeyCode <> Keys.Enter) Then e.Handled = True
            End If
            If Value_Population.BackColor = VELRELIN_Color Then
                If ((KeyCode < 48 Or KeyCode > 57)) And (KeyCode <> Keys.Back) And (KeyCode <> Keys.Enter) Then e.Handled = True
            End If
        End If
        If Selected_TradeMarkets = True Then
            ' Radius allows comma (44) and period (46) but not minus (45). For example, '-' fails
            ' the digit test, is neither Backspace nor Enter, and is neither 44 nor 46, so it is
            ' swallowed; the latitude and longitude filter below lets 45 through.
            If Value_MarketRadius.BackColor = VELRELIN_Color Then
                If ((KeyCode < 48 Or KeyCode > 57) And (KeyCode <> Keys.Back) And (KeyCode <> Keys.Enter)) _
                    And KeyCode <> 44 And KeyCode <> 46 Then e.Handled = True
            End If
            If Value_MarketLatitude.BackColor = VELRELIN_Color Or Value_MarketLongitude.BackColor = VELRELIN_Color Then
                If ((KeyCode < 48 Or KeyCode > 57) And (KeyCode < 44 Or KeyCode > 46)) And (KeyCode <> Keys.Back) And (KeyCode <> Keys.Enter) Then e.Handled = True
            End If
            ' Visits, sector ID and distance are whole numbers, so only digits, Backspace and
            ' Enter pass.
            If Value_MarketVisits.BackColor = VELRELIN_Color Or Value_MarketSectorID.BackColor = VELRELIN_Color Or Value_MarketDistance.BackColor = VELRELIN_Color Then
                If ((KeyCode < 48 Or KeyCode > 57)) And (KeyCode <> Keys.Back) And (KeyCode <> Keys.Enter) Then e.Handled = True
            End If
        End If
        If Selected_Locations = True Then
            ' Same rules as for trade markets: radius takes no minus sign, latitude and longitude
            ' do, and visits, sector ID and distance take digits only.
            If Value_LocationRadius.BackColor = VELRELIN_Color Then
                If ((KeyCode < 48 Or KeyCode > 57) And (KeyCode <> Keys.Back) And (KeyCode <> Keys.Enter)) _
                    And KeyCode <> 44 And KeyCode <> 46 Then e.Handled = True
            End If
            If Value_LocationLatitude.BackColor = VELRELIN_Color Or Value_LocationLongitude.BackColor = VELRELIN_Color Then
                If ((KeyCode < 48 Or KeyCode > 57) And (KeyCode < 44 Or KeyCode > 46)) And (KeyCode <> Keys.Back) And (KeyCode <> Keys.Enter) Then e.Handled = True
            End If
            If Value_LocationVisits.BackColor = VELRELIN_Color Or Value_LocationSectorID.BackColor = VELRELIN_Color Or Value_LocationDistance.BackColor = VELRELIN_Color Then
                If ((KeyCode < 48 Or KeyCode > 57)) And (KeyCode <> Keys.Back) And (KeyCode <> Keys.Enter) Then e.Handled = True
            End If
        End If
        If Selected_Commodities = True Then
            ' Average and frontier ID are digit-only; the other commodity fields have no key
            ' filter here.
            If Value_CommodityAverage.BackColor = VELRELIN_Color Or Value_CommodityFrontierID.BackColor = VELRELIN_Color Then
                If ((KeyCode < 48 Or KeyCode > 57)) And (KeyCode <> Keys.Back) And (KeyCode <> Keys.Enter) Then e.Handled = True
            End If
        End If
        ' Play_Click runs for every key that survived the filter, including Enter, but not for
        ' rejected keys.
        If e.Handled = False Then Play_Click()
        ' Red editor text or an open picker list stops the commit, and because this exit comes
        ' before Refresh, nothing is repainted for that key either.
        If TB_Data.ForeColor = Color.Red Or LB_Data.Visible = True Then Exit Sub
        If KeyCode = Keys.Enter Then
            ' Fields are only written while a new entry is being created or an existing one
            ' modified; in any other mode Enter is still swallowed at the end, but no field
            ' changes.
            If Selected_StarSystems = True And (Selected_NewEntry = True Or Selected_ModifyEntry = True) Then
                ' The editor is hidden before any field is written, and the checks below run from
                ' the last step of the entry sequence back to the first. If a next-step call
                ' highlights the following field, that field's check has already run in this pass,
                ' so one Enter never writes the same text into two fields.
                TB_Data.Visible = False
                If Value_SystemFaction.BackColor = VELRELIN_Color Then
                    Value_SystemFaction.Text = TB_Data.Text
                    Value_SystemFaction.ForeColor = Color.White
                    Value_SystemFaction.BackColor = VELRELIN_Color_Dark
                    ' With ManualEdit set, only this one field is written and no follow-up editor
                    ' or list is opened.
                    If ManualEdit = False Then
                        ' An empty faction or the CL_EnterName text counts as no faction: faction
                        ' and state are both cleared and the government picker is offered.
                        ' Otherwise the state picker is offered, so this path leads to either a
                        ' government or a faction state, not both.
                        If Value_SystemFaction.Text = CL_EnterName Or Value_SystemFaction.Text = "" Then
                            Value_SystemFaction.Text = ""
                            Value_SystemState.Text = ""
                            LB_Data.Items.Clear()
                            LB_Data.Items.Add(CL_None)
                            LB_Data.Items.Add(CL_Anarchy)
                            LB_Data.Items.Add(CL_GOV_Colony)
                            LB_Data.Items.Add(CL_GOV_Communism)
                            LB_Data.Items.Add(CL_GOV_Confederacy)
                            LB_Data.Items.Add(CL_GOV_Cooperation)
                            LB_Data.Items.Add(CL_GOV_Corporate)
                            LB_Data.Items.Add(CL_GOV_Democracy)
                            LB_Data.Items.Add(CL_GOV_DetentionCenter)
                            LB_Data.Items.Add(CL_GOV_Dictatorship)
                            LB_Data.Items.Add(CL_GOV_Feudal)
                            LB_Data.Items.Add(CL_GOV_Imperial)
                            LB_Data.Items.Add(CL_GOV_PrisonColony)
                            LB_Data.Items.Add(CL_GOV_Theocracy)
                            LB_SetPosition(Value_SystemGov)
                        Else
                            LB_Data.Items.Clear()
                            LB_Data.Items.Add(CL_None)
                            LB_Data.Items.Add(CL_Boom)
                            LB_Data.Items.Add(CL_Outbreak)
                            LB_Data.Items.Add(CL_Lockdown)
                            LB_Data.Items.Add(CL_CivilUnrest)
                            LB_Data.Items.Add(CL_War)
                            LB_Data.Items.Add(CL_CivilWar)
                            LB_Data.Items.Add(CL_Election)
                            LB_Data.Items.Add(CL_Retreat)
                            LB_Data.Items.Add(CL_Famine)
                            LB_Data.Items.Add(CL_Bust)
                            LB_Data.Items.Add(CL_Investment)
                            LB_Data.Items.Add(CL_Expansion)
                            LB_SetPosition(Value_SystemState)
                        End If
                    End If
                End If
                If Value_Population.BackColor = VELRELIN_Color Then
                    ' Val reads the leading number and the format adds group separators. For
                    ' example, "1234567" becomes "1,234,567" under an English culture, and empty
                    ' text gives "0".
                    Value_Population.Text = Format(Val(TB_Data.Text), "#,##0")
                    Value_Population.ForeColor = Color.White
                    Value_Population.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then
                        LB_Data.Items.Clear()
                        LB_Data.Items.Add(CL_None)
                        ' Ar_Powers is read from index 1 up to AzPowers, taking column 2 in upper
                        ' case, after a leading CL_None entry.
                        For A = 1 To AzPowers
                            LB_Data.Items.Add(UCase(Ar_Powers(A, 2)))
                        Next A
                        LB_SetPosition(Value_Power)
                    End If
                End If
                ' Z is the last coordinate, so committing it moves on to the cartography status
                ' picker.
                If Value_Z.BackColor = VELRELIN_Color Then
                    Value_Z.Text = TryCDec(TB_Data.Text, 0D)
                    Value_Z.ForeColor = Color.White
                    Value_Z.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then
                        LB_Data.Items.Clear()
                        LB_Data.Items.Add(CL_NoData)
                        LB_Data.Items.Add(CL_Visited)
                        LB_Data.Items.Add(CL_Scanned)
                        LB_Data.Items.Add(CL_Explored)
                        LB_Data.Items.Add(CL_Mapped)
                        LB_SetPosition(Value_Cartography)
                    End If
                End If
                If Value_Y.BackColor = VELRELIN_Color Then
                    Value_Y.Text = TryCDec(TB_Data.Text, 0D)
                    Value_Y.ForeColor = Color.White
                    Value_Y.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_Z)
                End If
                If Value_X.BackColor = VELRELIN_Color Then
                    Value_X.Text = TryCDec(TB_Data.Text, 0D)
                    Value_X.ForeColor = Color.White
                    Value_X.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_Y)
                End If
                ' The name is the first step of the sequence: name, X, Y, Z, then the cartography
                ' picker. The extra list check matters only if an earlier step in this same pass
                ' made the list visible, because the method already left when the list was visible
                ' on entry.
                If Value_StarSystem.BackColor = VELRELIN_Color And LB_Data.Visible = False Then
                    Value_StarSystem.Text = TB_Data.Text
                    Value_StarSystem.ForeColor = Color.White
                    Value_StarSystem.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_X)
                End If
                ' Runs after every Enter in this mode, even when no highlighted field matched.
                FRM_StarSystem_CheckSave()
            End If
            If Selected_TradeMarkets = True And (Selected_NewEntry = True Or Selected_ModifyEntry = True) Then
                TB_Data.Visible = False
                ' Longitude is the end of the market coordinate chain and opens nothing further.
                If Value_MarketLongitude.BackColor = VELRELIN_Color Then
                    Value_MarketLongitude.Text = TryCDec(TB_Data.Text, 0D)
                    Value_MarketLongitude.ForeColor = Color.White
                    Value_MarketLongitude.BackColor = VELRELIN_Color_Dark
                End If
                If Value_MarketLatitude.BackColor = VELRELIN_Color Then
                    Value_MarketLatitude.Text = TryCDec(TB_Data.Text, 0D)
                    Value_MarketLatitude.ForeColor = Color.White
                    Value_MarketLatitude.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_MarketLongitude)
                End If
                If Value_MarketRadius.BackColor = VELRELIN_Color Then
                    ' TryCDec is given 0D as its second argument, and the result is shown with
                    ' three decimals. For example, "12.5" becomes "12.500" under an English
                    ' culture.
                    Value_MarketRadius.Text = Format(TryCDec(TB_Data.Text, 0D), "#,##0.000")
                    Value_MarketRadius.ForeColor = Color.White
                    Value_MarketRadius.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_MarketLatitude)
                End If
                If Value_MarketPlanet.BackColor = VELRELIN_Color Then
                    Value_MarketPlanet.Text = TB_Data.Text
                    Value_MarketPlanet.ForeColor = Color.White
                    Value_MarketPlanet.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then
                        ' Group and decimal separators are stripped before Val, so the test only
                        ' asks whether any non-zero digit exists. "0.000" becomes "0000", which is
                        ' 0, so the radius is asked for next; "1,234.500" becomes "1234500", so
                        ' the radius is skipped and latitude follows.
                        If Val(Replace(Replace(Value_MarketRadius.Text, ",", ""), ".", "")) = 0 Then
                            TB_SetPosition(Value_MarketRadius)
                        Else
                            TB_SetPosition(Value_MarketLatitude)
                        End If
                    End If
                End If
                ' Same faction rule as for star systems, but the clearing and the pickers target
                ' the market's faction, state and government fields.
                If Value_MarketFaction.BackColor = VELRELIN_Color Then
                    Value_MarketFaction.Text = TB_Data.Text
                    Value_MarketFaction.ForeColor = Color.White
                    Value_MarketFaction.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then
                        If Value_MarketFaction.Text = CL_EnterName Or Value_MarketFaction.Text = "" Then
                            Value_MarketFaction.Text = ""
                            Value_MarketState.Text = ""
                            LB_Data.Items.Clear()
                            LB_Data.Items.Add(CL_None)
                            LB_Data.Items.Add(CL_Anarchy)
                            LB_Data.Items.Add(CL_GOV_Colony)
                            LB_Data.Items.Add(CL_GOV_Communism)
                            LB_Data.Items.Add(CL_GOV_Confederacy)
                            LB_Data.Items.Add(CL_GOV_Cooperation)
                            LB_Data.Items.Add(CL_GOV_Corporate)
                            LB_Data.Items.Add(CL_GOV_Democracy)
                            LB_Data.Items.Add(CL_GOV_DetentionCenter)
                            LB_Data.Items.Add(CL_GOV_Dictatorship)
                            LB_Data.Items.Add(CL_GOV_Feudal)
                            LB_Data.Items.Add(CL_GOV_Imperial)
                            LB_Data.Items.Add(CL_GOV_PrisonColony)
                            LB_Data.Items.Add(CL_GOV_Theocracy)
                            LB_SetPosition(Value_MarketGov)
                        Else
                            LB_Data.Items.Clear()
                            LB_Data.Items.Add(CL_None)
                            LB_Data.Items.Add(CL_Boom)
                            LB_Data.Items.Add(CL_Outbreak)
                            LB_Data.Items.Add(CL_Lockdown)
                            LB_Data.Items.Add(CL_CivilUnrest)
                            LB_Data.Items.Add(CL_War)
                            LB_Data.Items.Add(CL_CivilWar)
                            LB_Data.Items.Add(CL_Election)
                            LB_Data.Items.Add(CL_Retreat)
                            LB_Data.Items.Add(CL_Famine)
                            LB_Data.Items.Add(CL_Bust)
                            LB_Data.Items.Add(CL_Investment)
                            LB_Data.Items.Add(CL_Expansion)
                            LB_SetPosition(Value_MarketState)
                        End If
                    End If
                End If
                If Value_MarketDistance.BackColor = VELRELIN_Color Then
                    ' Distance is stored as a whole number followed by a space and the CL_ls
                    ' suffix.
                    Value_MarketDistance.Text = Format(Val(TB_Data.Text), "#,##0") & " " & CL_ls
                    Value_MarketDistance.ForeColor = Color.White
                    Value_MarketDistance.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then
                        LB_Data.Items.Clear()
                        ' Unlike Ar_Powers, Ar_DBEconomy is read zero-based, rows 0 to AzEconomy -
                        ' 1, column 2, with no CL_None entry.
                        For A = 0 To AzEconomy - 1
                            LB_Data.Items.Add(Ar_DBEconomy(A, 2))
                        Next A
                        LB_SetPosition(Value_MarketPEco)
                    End If
                End If
                If Value_MarketSectorID.BackColor = VELRELIN_Color Then
                    ' Val returns a Double that is written straight into the text, so "12" shows
                    ' as "12" and empty text as "0".
                    Value_MarketSectorID.Text = Val(TB_Data.Text)
                    Value_MarketSectorID.ForeColor = Color.White
                    Value_MarketSectorID.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then
                        ' The market type is chosen in a separate form rather than through TB_Data
                        ' or LB_Data, so the field is given the highlight colors here before that
                        ' form opens.
                        Value_MarketType.ForeColor = Color.Black
                        Value_MarketType.BackColor = VELRELIN_Color
                        FRM_MarketTypes_Show()
                    End If
                End If
                If Value_MarketVisits.BackColor = VELRELIN_Color Then
                    Value_MarketVisits.Text = Format(Val(TB_Data.Text), "#,##0")
                    Value_MarketVisits.ForeColor = Color.White
                    Value_MarketVisits.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_MarketSystem)
                End If
                ' The name leads to visits, and visits lead to the system field. The list check
                ' has the same purpose as for star system names.
                If Value_MarketName.BackColor = VELRELIN_Color And LB_Data.Visible = False Then
                    Value_MarketName.Text = TB_Data.Text
                    Value_MarketName.ForeColor = Color.White
                    Value_MarketName.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_MarketVisits)
                End If
                ' As with star systems, the save check follows every Enter in this mode.
                FRM_TradeMarket_CheckSave()
            End If
            If Selected_Locations = True And (Selected_NewEntry = True Or Selected_ModifyEntry = True) Then
                TB_Data.Visible = False
                ' The location block mirrors the market block, with the planet cover added.
                If Value_LocationLongitude.BackColor = VELRELIN_Color Then
                    Value_LocationLongitude.Text = TryCDec(TB_Data.Text, 0D)
                    Value_LocationLongitude.ForeColor = Color.White
                    Value_LocationLongitude.BackColor = VELRELIN_Color_Dark
                End If
                If Value_LocationLatitude.BackColor = VELRELIN_Color Then
                    Value_LocationLatitude.Text = TryCDec(TB_Data.Text, 0D)
                    Value_LocationLatitude.ForeColor = Color.White
                    Value_LocationLatitude.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_LocationLongitude)
                End If
                If Value_LocationRadius.BackColor = VELRELIN_Color Then
                    Value_LocationRadius.Text = Format(TryCDec(TB_Data.Text, 0D), "#,##0.000")
                    Value_LocationRadius.ForeColor = Color.White
                    Value_LocationRadius.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_LocationLatitude)
                End If
                If Value_LocationPlanet.BackColor = VELRELIN_Color Then
                    Value_LocationPlanet.Text = TB_Data.Text
                    Value_LocationPlanet.ForeColor = Color.White
                    Value_LocationPlanet.BackColor = VELRELIN_Color_Dark
                    ' Location_PlanetCover is shown in front whenever the planet text is empty and
                    ' hidden otherwise. Its visibility then serves as the has-planet test when the
                    ' distance is committed.
                    If Value_LocationPlanet.Text <> "" Then
                        Location_PlanetCover.Visible = False
                    Else
                        Location_PlanetCover.Visible = True
                        Location_PlanetCover.BringToFront()
                    End If
                    If ManualEdit = False Then
                        ' Same zero-radius test as for markets: the radius is requested only while
                        ' all of its digits are zero.
                        If Val(Replace(Replace(Value_LocationRadius.Text, ",", ""), ".", "")) = 0 Then
                            TB_SetPosition(Value_LocationRadius)
                        Else
                            TB_SetPosition(Value_LocationLatitude)
                        End If
                    End If
                End If
                If Value_LocationDistance.BackColor = VELRELIN_Color Then
                    Value_LocationDistance.Text = Format(Val(TB_Data.Text), "#,##0") & " " & CL_ls
                    Value_LocationDistance.ForeColor = Color.White
                    Value_LocationDistance.BackColor = VELRELIN_Color_Dark
                    ' Without a planet the cover stays visible, so committing the distance ends
                    ' the chain instead of opening the planet field.
                    If ManualEdit = False And Location_PlanetCover.Visible = False Then TB_SetPosition(Value_LocationPlanet)
                End If
                If Value_LocationSectorID.BackColor = VELRELIN_Color Then
                    Value_LocationSectorID.Text = Val(TB_Data.Text)
                    Value_LocationSectorID.ForeColor = Color.White
                    Value_LocationSectorID.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then
                        LB_Data.Items.Clear()
                        LB_Data.Items.Add(CL_Unknown)
                        ' LocationTypes is read from index 1 to its upper bound, so index 0 is
                        ' never offered; CL_Unknown is put first instead.
                        For A = 1 To UBound(LocationTypes)
                            LB_Data.Items.Add(LocationTypes(A))
                        Next A
                        LB_SetPosition(Value_LocationType)
                    End If
                End If
                If Value_LocationVisits.BackColor = VELRELIN_Color Then
                    Value_LocationVisits.Text = Format(Val(TB_Data.Text), "#,##0")
                    Value_LocationVisits.ForeColor = Color.White
                    Value_LocationVisits.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_LocationSystem)
                End If
                If Value_LocationName.BackColor = VELRELIN_Color And LB_Data.Visible = False Then
                    Value_LocationName.Text = TB_Data.Text
                    Value_LocationName.ForeColor = Color.White
                    Value_LocationName.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_LocationVisits)
                End If
                ' Checked after every Enter in location new or modify mode.
                FRM_Location_CheckSave()
            End If
            If Selected_Commodities = True And (Selected_NewEntry = True Or Selected_ModifyEntry = True) Then
                TB_Data.Visible = False
                ' These four fields form the tail of the commodity chain: GER leads to FRA, FRA to
                ' RUS, RUS to SPA, and SPA opens nothing.
                If Value_CommoditySPA.BackColor = VELRELIN_Color Then
                    Value_CommoditySPA.Text = TB_Data.Text
                    Value_CommoditySPA.ForeColor = Color.White
                    Value_CommoditySPA.BackColor = VELRELIN_Color_Dark
                End If
                If Value_CommodityRUS.BackColor = VELRELIN_Color Then
                    Value_CommodityRUS.Text = TB_Data.Text
                    Value_CommodityRUS.ForeColor = Color.White
                    Value_CommodityRUS.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_CommoditySPA)
                End If
                If Value_CommodityFRA.BackColor = VELRELIN_Color Then
                    Value_CommodityFRA.Text = TB_Data.Text
                    Value_CommodityFRA.ForeColor = Color.White
                    Value_CommodityFRA.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_CommodityRUS)
                End If
                If Value_CommodityGER.BackColor = VELRELIN_Color Then
                    Value_CommodityGER.Text = TB_Data.Text
                    Value_CommodityGER.ForeColor = Color.White
                    Value_CommodityGER.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_CommodityFRA)
                End If
                If Value_CommodityFrontierID.BackColor = VELRELIN_Color Then
                    Value_CommodityFrontierID.Text = TB_Data.Text
                    Value_CommodityFrontierID.ForeColor = Color.White
                    Value_CommodityFrontierID.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then
                        ' Rare commodities go on to GER; for the others, the frontier ID field is
                        ' opened again instead of advancing.
                        If IsRare = True Then
                            TB_SetPosition(Value_CommodityGER)
                        Else
                            TB_SetPosition(Value_CommodityFrontierID)
                        End If
                    End If
                End If
                If Value_CommodityAverage.BackColor = VELRELIN_Color Then
                    ' The average is a whole number followed by " CR.". For example, "1500"
                    ' becomes "1,500 CR." under an English culture.
                    Value_CommodityAverage.Text = Format(Val(TB_Data.Text), "#,##0") & " CR."
                    Value_CommodityAverage.ForeColor = Color.White
                    Value_CommodityAverage.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then TB_SetPosition(Value_CommodityFrontierID)
                End If
                If Value_CommodityName.BackColor = VELRELIN_Color And LB_Data.Visible = False Then
                    Value_CommodityName.Text = TB_Data.Text
                    Value_CommodityName.ForeColor = Color.White
                    Value_CommodityName.BackColor = VELRELIN_Color_Dark
                    If ManualEdit = False Then
                        LB_Data.Items.Clear()
                        ' Categories come from the fixed rows 1 to 15 of Ar_DBCategory, column 2,
                        ' not from a stored count.
                        For A = 1 To 15
                            LB_Data.Items.Add(Ar_DBCategory(A, 2))
                        Next A
                        LB_SetPosition(Value_CommodityCategory)
                    End If
                End If
                ' The commodity save check runs after every Enter in this mode.
                FRM_Commodity_CheckSave()
            End If
            ' Marking Enter as handled keeps the TextBox from processing it as a typed character.
            ' This happens in every mode, whether or not a field was written.
            e.Handled = True
        End If
        ' Repaints the form after each key that reaches this point, whether it was accepted or
        ' rejected.
        Refresh()
    End Sub
#End Region


End Class
