' Gives a live lookup for the single text box TB_Data: as the user types, the matching table is
' filtered by substring and the hits are shown in the list box LB_Data, laid over part of the
' active section's frame. Which table is searched depends on which section flag is set (star
' systems, trade markets, locations or commodities) and on which value field currently carries the
' VELRELIN_Color background. TB_Data_TextChanged does the filtering and fills the list, then calls
' LB_SetPosition to size, show and focus it. Both methods share dv_stand and LB_Data, and each
' lookup leaves its filter set on that table's DefaultView.
Imports System.Data.SQLite
Imports System.Data

Partial Public Class Panel_Database
    Inherits System.Windows.Forms.Form

#Region "SELECTION CONTROL"

#End Region

#Region "DATA HANDLING"

#End Region

#Region "TEXT SEARCH"

    ''' <summary>
    ''' The section flags are tested one after another rather than as alternatives, so one keystroke
    ''' can run more than one lookup. When that happens, the last lookup to run decides what LB_Data
    ''' shows. dv_stand is the table's own DefaultView, so its RowFilter and Sort stay in force
    ''' after this method returns.
    ''' </summary>
    Private Sub TB_Data_TextChanged(sender As Object, e As EventArgs) Handles TB_Data.TextChanged
        ' Text changes made while the box is disabled are ignored.
        If Me.TB_Data.Enabled = True Then

            If Selected_StarSystems = True Then
                If Selected_NewEntry = False Then
                    ' The field with BackColor VELRELIN_Color is treated as the one being edited. The
                    ' lookup runs only while the star class is still blank and at least two
                    ' characters have been typed.
                    If Value_StarSystem.BackColor = VELRELIN_Color And
                       Value_StarClass.Text = "" And
                       Len(Me.TB_Data.Text) > 1 Then

                        dv_stand = Database_StarSystems.DefaultView
                        ' The typed text sits inside a quoted RowFilter literal. Doubling each
                        ' single quote keeps a name such as O'Brien from ending the literal, and
                        ' wrapping [, ], * and % in brackets makes each typed one match itself
                        ' rather than act as a wildcard or bracket.
                        dv_stand.RowFilter = "StarName LIKE '*" & (Replace(System.Text.RegularExpressions.Regex.Replace(TB_Data.Text, "[\[\]*%]", "[$0]"), "'", "''")) & "*'"
                        ' Sorting by name keeps the list alphabetical, because ToTable below
                        ' copies the rows in view order.
                        dv_stand.Sort = "StarName ASC"

                        ' For example, typing "Sol" gives the filter StarName LIKE '*Sol*', so any
                        ' name that contains Sol matches.
                        If dv_stand.Count > 0 Then
                            Dim found As DataTable = dv_stand.ToTable
                            LB_Data.Items.Clear()
                            For Each datarow As DataRow In found.Rows
                                ' Only column 1 of each row is listed here; the market and
                                ' location lookups list columns 0 and 1 together.
                                LB_Data.Items.Add(datarow(1))
                            Next
                            ' LB_SetPosition ends by giving the list focus, so focus is handed
                            ' back to TB_Data straight away and typing can go on.
                            LB_SetPosition(Value_StarSystem)
                            TB_Data.ForeColor = Drawing.Color.Black
                            TB_Data.Focus()
                        Else
                            ' Red text shows that nothing matched; hiding the list clears any
                            ' results left from the previous keystroke.
                            TB_Data.ForeColor = Drawing.Color.Red
                            LB_Data.Visible = False
                            TB_Data.Focus()
                        End If
                        ' Repaints at once so the list and text colour change while the user is
                        ' still typing.
                        Me.Refresh()
                    End If
                End If
            End If

            ' Markets have two lookups: system names, which is skipped while deleting, and market
            ' names, which is skipped while creating.
            If Selected_TradeMarkets = True Then

                If Selected_DeleteEntry = False Then
                    ' Star system lookups need at least two characters, while market names need
                    ' only one.
                    If Value_MarketSystem.BackColor = VELRELIN_Color And
                       Len(Me.TB_Data.Text) > 1 Then

                        dv_stand = Database_StarSystems.DefaultView
                        dv_stand.RowFilter = "StarName LIKE '*" & (Replace(System.Text.RegularExpressions.Regex.Replace(TB_Data.Text, "[\[\]*%]", "[$0]"), "'", "''")) & "*'"
                        dv_stand.Sort = "StarName ASC"

                        If dv_stand.Count > 0 Then
                            Dim found As DataTable = dv_stand.ToTable
                            LB_Data.Items.Clear()
                            For Each datarow As DataRow In found.Rows
                                LB_Data.Items.Add(datarow(1))
                            Next
                            LB_SetPosition(Value_MarketSystem)
                            TB_Data.ForeColor = Drawing.Color.Black
                            TB_Data.Focus()
                        Else
                            TB_Data.ForeColor = Drawing.Color.Red
                            LB_Data.Visible = False
                            TB_Data.Focus()
                        End If
                        Me.Refresh()
                    End If
                End If

                If Selected_NewEntry = False Then
                    If Value_MarketName.BackColor = VELRELIN_Color And
                       Value_MarketRare.Text = "" And
                       Len(Me.TB_Data.Text) > 0 Then


                        ' This lookup searches the market table, not the star systems, and runs
                        ' only while the rare field is empty.
                        dv_stand = Database_Markets.DefaultView
                        dv_stand.RowFilter = "MarketName LIKE '*" & (Replace(System.Text.RegularExpressions.Regex.Replace(TB_Data.Text, "[\[\]*%]", "[$0]"), "'", "''")) & "*'"
                        dv_stand.Sort = "MarketName ASC"

                        If dv_stand.Count > 0 Then
                            Dim found As DataTable = dv_stand.ToTable
                            LB_Data.Items.Clear()
                            For Each datarow As DataRow In found.Rows
                                ' Each entry joins two columns, so a row holding A and B is shown
                                ' as "A : B".
                                LB_Data.Items.Add(datarow(0) & " : " & datarow(1))
                            Next
                            LB_SetPosition(Value_MarketName)
                            TB_Data.ForeColor = Drawing.Color.Black
                            TB_Data.Focus()
                        Else
                            TB_Data.ForeColor = Drawing.Color.Red
                            LB_Data.Visible = False
                            TB_Data.Focus()
                        End If
                        Me.Refresh()
                    End If
                End If
            End If

            ' The location system lookup and the planet cover both run only when not deleting; the
            ' location name lookup runs only when not creating.
            If Selected_Locations = True Then

                If Selected_DeleteEntry = False Then
                    If Value_LocationSystem.BackColor = VELRELIN_Color And
                       Len(Me.TB_Data.Text) > 1 Then

                        dv_stand = Database_StarSystems.DefaultView
                        dv_stand.RowFilter = "StarName LIKE '*" & (Replace(System.Text.RegularExpressions.Regex.Replace(TB_Data.Text, "[\[\]*%]", "[$0]"), "'", "''")) & "*'"
                        dv_stand.Sort = "StarName ASC"

                        If dv_stand.Count > 0 Then
                            Dim found As DataTable = dv_stand.ToTable
                            LB_Data.Items.Clear()
                            For Each datarow As DataRow In found.Rows
                                LB_Data.Items.Add(datarow(1))
                            Next
                            LB_SetPosition(Value_LocationSystem)
                            TB_Data.ForeColor = Drawing.Color.Black
                            TB_Data.Focus()
                        Else
                            TB_Data.ForeColor = Drawing.Color.Red
                            LB_Data.Visible = False
                            TB_Data.Focus()
                        End If
                        Me.Refresh()
                    End If


                    ' The planet field does no lookup. Location_PlanetCover is hidden once the
                    ' field has any text and comes back on top when the field is empty.
                    If Value_LocationPlanet.BackColor = VELRELIN_Color Then
                        If Len(Me.TB_Data.Text) > 0 Then
                            Location_PlanetCover.Visible = False
                        Else
                            Location_PlanetCover.Visible = True
                            Location_PlanetCover.BringToFront()
                        End If
                    End If

                End If


                If Selected_NewEntry = False Then
                    If Value_LocationName.BackColor = VELRELIN_Color And
                       Value_LocationType.Text = "" And
                       Len(Me.TB_Data.Text) > 0 Then

                        ' Searches the locations table, and only while the location type is still
                        ' blank.
                        dv_stand = Database_Locations.DefaultView
                        dv_stand.RowFilter = "LocName LIKE '*" & (Replace(System.Text.RegularExpressions.Regex.Replace(TB_Data.Text, "[\[\]*%]", "[$0]"), "'", "''")) & "*'"
                        dv_stand.Sort = "LocName ASC"

                        If dv_stand.Count > 0 Then
                            Dim found As DataTable = dv_stand.ToTable
                            LB_Data.Items.Clear()
                            For Each datarow As DataRow In found.Rows
                                LB_Data.Items.Add(datarow(0) & " : " & datarow(1))
                            Next
                            LB_SetPosition(Value_LocationName)
                            TB_Data.ForeColor = Drawing.Color.Black
                            TB_Data.Focus()
                        Else
                            TB_Data.ForeColor = Drawing.Color.Red
                            LB_Data.Visible = False
                            TB_Data.Focus()
                        End If
                        Me.Refresh()
                    End If
                End If
            End If

            ' Commodities need only one typed character and list column 0 alone.
            If Selected_Commodities = True Then
                If Selected_NewEntry = False Then
                    If Value_CommodityName.BackColor = VELRELIN_Color And
                       Value_CommodityAverage.Text = "" And
                       Len(Me.TB_Data.Text) > 0 Then

                        dv_stand = Database_Commodity.DefaultView
                        dv_stand.RowFilter = "ComName LIKE '*" & (Replace(System.Text.RegularExpressions.Regex.Replace(TB_Data.Text, "[\[\]*%]", "[$0]"), "'", "''")) & "*'"
                        dv_stand.Sort = "ComName ASC"

                        If dv_stand.Count > 0 Then
                            Dim found As DataTable = dv_stand.ToTable
                            LB_Data.Items.Clear()
                            For Each datarow As DataRow In found.Rows
                                LB_Data.Items.Add(datarow(0))
                            Next
                            LB_SetPosition(Value_CommodityName)
                            TB_Data.ForeColor = Drawing.Color.Black
                            TB_Data.Focus()
                        Else
                            TB_Data.ForeColor = Drawing.Color.Red
                            LB_Data.Visible = False
                            TB_Data.Focus()
                        End If
                        Me.Refresh()
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Moves LB_Data over a block of fields in the active section, sets ctrl back to the
    ''' edited-field look, then shows the list and gives it focus. LB_Data positions are worked out
    ''' as the frame's offset plus the child control's offset, because children are placed relative
    ''' to their frame. If ctrl matches none of the names tested in the star system or market
    ''' branch, the list keeps its last position and is still shown.
    ''' </summary>
    Public Sub LB_SetPosition(ctrl As Windows.Forms.Control)
        LB_Data.BringToFront()
        ctrl.ForeColor = Drawing.Color.Black
        ' TB_Data_TextChanged uses this background colour to tell which field is being edited, so
        ' the field chosen here decides where later keystrokes search.
        ctrl.BackColor = VELRELIN_Color

        If Selected_StarSystems Then
            ' Fields in the upper block get the list over the lower block, starting at
            ' PIC_SystemAllegiance, so the field being typed in stays visible.
            If ctrl.Name = "Value_StarSystem" Or ctrl.Name = "Value_Cartography" Or ctrl.Name = "Value_StarClass" Or ctrl.Name = "Value_Power" Then
                LB_Data.Top = FRM_StarSystems.Top + PIC_SystemAllegiance.Top
                LB_Data.Left = FRM_StarSystems.Left + PIC_SystemAllegiance.Left
                LB_Data.Width = (Value_SystemSecurity.Left + Value_SystemSecurity.Width) - PIC_SystemAllegiance.Left + 2
                ' Height is measured from LB_Data.Top, so Top has to be set first. For example,
                ' with a frame Top of 100, a picture Top of 80, and a security field with Top 150
                ' and Height 20, the list Top is 180. Its Height is 100+150+40+2-180 = 112, so the
                ' list ends two field heights plus two pixels below the security field's top.
                LB_Data.Height = FRM_StarSystems.Top + Value_SystemSecurity.Top + (2 * Value_SystemSecurity.Height) + 2 - LB_Data.Top
            End If
            ' Fields in the lower block get the mirror layout, with the list over the upper block
            ' from PIC_StarSystem down to just past Value_Power.
            If ctrl.Name = "Value_SystemAllegiance" Or ctrl.Name = "Value_SystemState" Or ctrl.Name = "Value_SystemGov" Or ctrl.Name = "Value_SystemEconomy" Or ctrl.Name = "Value_SystemSecurity" Then
                LB_Data.Top = FRM_StarSystems.Top + PIC_StarSystem.Top
                LB_Data.Left = FRM_StarSystems.Left + PIC_StarSystem.Left
                LB_Data.Height = FRM_StarSystems.Top + Value_Power.Top + (2 * Value_Power.Height) + 2 - LB_Data.Top
                LB_Data.Width = (Value_Power.Left + Value_Power.Width) - PIC_StarSystem.Left + 2
            End If
        End If


        If Selected_TradeMarkets Then
            ' The market name, system, economy and rare fields get the list over the allegiance
            ' block, reaching down to two heights below the latitude field.
            If ctrl.Name = "Value_MarketName" Or ctrl.Name = "Value_MarketSystem" Or ctrl.Name = "Value_MarketPEco" Or ctrl.Name = "Value_MarketSEco" Or ctrl.Name = "Value_MarketRare" Then
                LB_Data.Top = FRM_Markets.Top + PIC_MarketAllegiance.Top
                LB_Data.Left = FRM_Markets.Left + PIC_MarketAllegiance.Left
                LB_Data.Width = (Value_MarketAllegiance.Left + Value_MarketAllegiance.Width) - PIC_MarketAllegiance.Left + 2
                LB_Data.Height = FRM_Markets.Top + Value_MarketLatitude.Top + (2 * Value_MarketLatitude.Height) + 2 - LB_Data.Top
            End If
            If ctrl.Name = "Value_MarketAllegiance" Or ctrl.Name = "Value_MarketState" Or ctrl.Name = "Value_MarketGov" Then
                LB_Data.Top = FRM_Markets.Top + PIC_MarketName.Top
                LB_Data.Left = FRM_Markets.Left + PIC_MarketName.Left
                ' For the allegiance, state and government fields, the list runs from
                ' PIC_MarketName to the bottom edge of FRM_Markets.
                LB_Data.Height = FRM_Markets.Top + FRM_Markets.Height - LB_Data.Top
                LB_Data.Width = (Value_MarketRare.Left + Value_MarketRare.Width) - PIC_MarketServices.Left + 2
            End If
        End If

        ' For locations, the list always covers the notes field exactly, whichever control was
        ' passed.
        If Selected_Locations Then
            LB_Data.Top = FRM_Locations.Top + Value_LocationNotes.Top
            LB_Data.Left = FRM_Locations.Left + Value_LocationNotes.Left
            LB_Data.Width = Value_LocationNotes.Width
            LB_Data.Height = Value_LocationNotes.Height
        End If

        If Selected_Commodities Then
            ' For commodities, the list starts at PIC_CommodityGER and reaches two pixels past the
            ' right edge of Value_CommodityGER.
            LB_Data.Top = FRM_Commodities.Top + PIC_CommodityGER.Top
            LB_Data.Left = FRM_Commodities.Left + PIC_CommodityGER.Left
            LB_Data.Width = (Value_CommodityGER.Left + Value_CommodityGER.Width) - PIC_CommodityGER.Left + 2
            LB_Data.Height = Value_LocationNotes.Height
        End If

        ' Brought to front again after resizing, then shown and focused; callers in this class
        ' move focus back to TB_Data.
        LB_Data.BringToFront()
        LB_Data.Visible = True
        LB_Data.Focus()
    End Sub

#End Region

End Class
