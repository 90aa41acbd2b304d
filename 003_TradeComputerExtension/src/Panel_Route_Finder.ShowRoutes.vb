' Fills a fixed grid of eight route rows on the form from the results table Ar_FTRTS_Results,
' starting at the row offset given by TR_Scrollbar. Each row's controls are found by name (base
' name plus slot number 1 to 8), then either filled and shown or hidden, depending on whether a
' result exists for that row. Station icons and data ages come from the market table
' Ar_DBRegMarkets, reached through market indices stored in each result row. Colours are applied
' last so the selected row (TR_RowID) stands out, and the method ends by hiding Row_Highlight and
' repainting.
Partial Public Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

#Region "--- GLOBAL FORM CONTROL VARS --------------------------------------------------------------------------------------"

#End Region
#Region "--- DATA TABLE EXTENDER -------------------------------------------------------------------------------------------"
    Public Sub Show_Routes()
        ' Ages below are whole-day differences between this shifted date's OLE Automation day
        ' number and column 10 of the market table, so those stored values must use the same
        ' shifted scale or every age comes out very large.
        Dim Today = DateTime.UtcNow.AddYears(1286)
        ' The scrollbar value is the number of result rows skipped, so it sets which result lands
        ' in the first on-screen slot.
        Dim ScrollBarStep As Long = TR_Scrollbar.Value
        Dim StationGFX As Bitmap

        ' Each on-screen slot owns one control per base name, named with the slot number appended,
        ' for example To_Market3 for slot 3.
        Dim CTRL_To_Planetary_Name = "To_Planetary"
        Dim CTRL_From_Planetary_Name = "From_Planetary"
        Dim CTRL_To_Market_Name = "To_Market"
        Dim CTRL_From_Market_Name = "From_Market"
        Dim CTRL_To_Star_Name = "To_Star"
        Dim CTRL_From_Star_Name = "From_Star"
        Dim CTRL_To_LS_Name = "To_LS"
        Dim CTRL_From_LS_Name = "From_LS"
        Dim CTRL_To_Good_Name = "To_Good"
        Dim CTRL_From_Good_Name = "From_Good"
        Dim CTRL_To_Profit_Name = "To_Profit"
        Dim CTRL_From_Profit_Name = "From_Profit"
        Dim CTRL_Distance_Name = "Distance"
        Dim CTRL_Total_Name = "Total"
        Dim CTRL_Back_Name = "Back"
        Dim CTRL_To_Icon_Name = "To_Icon"
        Dim CTRL_From_Icon_Name = "From_Icon"
        Dim CTRL_To_Stock_Name = "To_Stock"
        Dim CTRL_From_Stock_Name = "From_Stock"
        Dim CTRL_To_Age_Name = "To_Age"
        Dim CTRL_From_Age_Name = "From_Age"

        ' A is the absolute result row while A - ScrollBarStep is the slot 1 to 8; with the
        ' scrollbar at 5, results 6 to 13 go into slots 1 to 8.
        For A As Long = 1 + ScrollBarStep To 8 + ScrollBarStep
            ' Controls.Find searches child containers too, and indexing (0) takes the first match,
            ' so every slot control must exist with exactly this name or the empty result array
            ' cannot be indexed.
            Dim TO_Planetary_Ctrl = CType(Controls.Find(CTRL_To_Planetary_Name & A - ScrollBarStep, True)(0), PictureBox)
            Dim FROM_Planetary_Ctrl = CType(Controls.Find(CTRL_From_Planetary_Name & A - ScrollBarStep, True)(0), PictureBox)
            Dim TO_Market_Ctrl = CType(Controls.Find(CTRL_To_Market_Name & A - ScrollBarStep, True)(0), Label)
            Dim FROM_Market_Ctrl = Controls.Find(CTRL_From_Market_Name & A - ScrollBarStep, True)
            Dim TO_Star_Ctrl = Controls.Find(CTRL_To_Star_Name & A - ScrollBarStep, True)
            Dim FROM_Star_Ctrl = Controls.Find(CTRL_From_Star_Name & A - ScrollBarStep, True)
            Dim TO_LS_Ctrl = Controls.Find(CTRL_To_LS_Name & A - ScrollBarStep, True)
            Dim FROM_LS_Ctrl = Controls.Find(CTRL_From_LS_Name & A - ScrollBarStep, True)
            Dim TO_Good_Ctrl = Controls.Find(CTRL_To_Good_Name & A - ScrollBarStep, True)
            Dim FROM_Good_Ctrl = Controls.Find(CTRL_From_Good_Name & A - ScrollBarStep, True)
            Dim TO_Profit_Ctrl = Controls.Find(CTRL_To_Profit_Name & A - ScrollBarStep, True)
            Dim FROM_Profit_Ctrl = Controls.Find(CTRL_From_Profit_Name & A - ScrollBarStep, True)
            Dim Distance_Ctrl = Controls.Find(CTRL_Distance_Name & A - ScrollBarStep, True)
            Dim Total_Ctrl = Controls.Find(CTRL_Total_Name & A - ScrollBarStep, True)
            Dim Back_Ctrl = Controls.Find(CTRL_Back_Name & A - ScrollBarStep, True)
            Dim To_Icon_Ctrl = Controls.Find(CTRL_To_Icon_Name & A - ScrollBarStep, True)
            Dim From_Icon_Ctrl = Controls.Find(CTRL_From_Icon_Name & A - ScrollBarStep, True)
            Dim To_Stock_Ctrl = Controls.Find(CTRL_To_Stock_Name & A - ScrollBarStep, True)
            Dim From_Stock_Ctrl = Controls.Find(CTRL_From_Stock_Name & A - ScrollBarStep, True)
            Dim To_Age_Ctrl = Controls.Find(CTRL_To_Age_Name & A - ScrollBarStep, True)
            Dim From_Age_Ctrl = Controls.Find(CTRL_From_Age_Name & A - ScrollBarStep, True)
            ' Rows past the result count are hidden rather than left showing stale data from an
            ' earlier search or scroll position.
            If A <= AzFTRTS_Results Then
                Back_Ctrl(0).Visible = True
                To_Icon_Ctrl(0).Visible = True
                From_Icon_Ctrl(0).Visible = True
                ' Columns 17 and 18 of a result hold indices into Ar_DBRegMarkets for the
                ' destination and source markets; column 12 of that market row picks the station
                ' graphic.
                StationGFX = GFX_StationTypes(CInt(Ar_DBRegMarkets(Ar_FTRTS_Results(A, 17), 12)))
                ' A new Bitmap is built from the shared station graphic so each PictureBox gets
                ' its own image object.
                TO_Planetary_Ctrl.Image = New Bitmap(StationGFX)
                TO_Planetary_Ctrl.Visible = True
                StationGFX = GFX_StationTypes(CInt(Ar_DBRegMarkets(Ar_FTRTS_Results(A, 18), 12)))
                FROM_Planetary_Ctrl.Image = New Bitmap(StationGFX)
                FROM_Planetary_Ctrl.Visible = True
                ' Labels treat a single ampersand as a mnemonic marker and hide it, so doubling it
                ' shows market names containing & literally.
                TO_Market_Ctrl.Text = Replace(Ar_FTRTS_Results(A, 3), "&", "&&")
                ' Alignment is reset here because the same label may have been centred earlier to
                ' show the no-route message.
                TO_Market_Ctrl.TextAlign = ContentAlignment.MiddleLeft
                TO_Market_Ctrl.Visible = True
                FROM_Market_Ctrl(0).Text = Replace(Ar_FTRTS_Results(A, 4), "&", "&&")
                FROM_Market_Ctrl(0).Visible = True
                TO_Star_Ctrl(0).Text = Ar_FTRTS_Results(A, 5)
                TO_Star_Ctrl(0).Visible = True
                FROM_Star_Ctrl(0).Text = Ar_FTRTS_Results(A, 6)
                FROM_Star_Ctrl(0).Visible = True
                TO_LS_Ctrl(0).Text = Format(Ar_FTRTS_Results(A, 7), "###,##0") & " " & CL_ls
                TO_LS_Ctrl(0).Visible = True
                FROM_LS_Ctrl(0).Text = Format(Ar_FTRTS_Results(A, 8), "###,##0") & " " & CL_ls
                FROM_LS_Ctrl(0).Visible = True
                TO_Good_Ctrl(0).Text = Ar_FTRTS_Results(A, 9)
                TO_Good_Ctrl(0).Visible = True
                FROM_Good_Ctrl(0).Text = Ar_FTRTS_Results(A, 10)
                FROM_Good_Ctrl(0).Visible = True
                ' Stock is shortened by size: below 10,000 it is shown in full, from 10,000 up to
                ' 9,999,999 in thousands with K, and above that in millions with M; 12,345 gives
                ' 12K and 25,600,000 gives 26M after rounding.
                If Ar_FTRTS_Results(A, 15) < 10000 Then
                    To_Stock_Ctrl(0).Text = Format(Ar_FTRTS_Results(A, 15), "#,##0")
                End If
                If Ar_FTRTS_Results(A, 15) > 9999 And Ar_FTRTS_Results(A, 15) < 10000000 Then
                    To_Stock_Ctrl(0).Text = Format(Ar_FTRTS_Results(A, 15) / 1000, "#,##0") & "K"
                End If
                If Ar_FTRTS_Results(A, 15) > 9999999 Then
                    To_Stock_Ctrl(0).Text = Format(Ar_FTRTS_Results(A, 15) / 1000000, "#,##0") & "M"
                End If
                To_Stock_Ctrl(0).Visible = True
                If Ar_FTRTS_Results(A, 16) < 10000 Then
                    From_Stock_Ctrl(0).Text = Format(Ar_FTRTS_Results(A, 16), "#,##0")
                End If
                If Ar_FTRTS_Results(A, 16) > 9999 And Ar_FTRTS_Results(A, 16) < 10000000 Then
                    From_Stock_Ctrl(0).Text = Format(Ar_FTRTS_Results(A, 16) / 1000, "#,##0") & "K"
                End If
                If Ar_FTRTS_Results(A, 16) > 9999999 Then
                    From_Stock_Ctrl(0).Text = Format(Ar_FTRTS_Results(A, 16) / 1000000, "#,##0") & "M"
                End If
                From_Stock_Ctrl(0).Visible = True
                ' Fix drops the time of day, so a market updated earlier on the same shifted day
                ' gives an age of 0.
                Dim To_Age As Integer = Fix(Today.ToOADate) - Ar_DBRegMarkets(Ar_FTRTS_Results(A, 17), 10)
                ' 0 days shows CL_Actual in lime green, 1 day light green, 2 to 6 days yellow and
                ' 7 or more red; a negative age, meaning a stored date after today, falls into the
                ' last branch and shows yellow.
                If To_Age = 0 Then
                    To_Age_Ctrl(0).Text = CL_Actual
                    To_Age_Ctrl(0).ForeColor = Color.LimeGreen
                ElseIf To_Age = 1 Then
                    To_Age_Ctrl(0).Text = To_Age & " " & CL_Day
                    To_Age_Ctrl(0).ForeColor = Color.LightGreen
                Else
                    To_Age_Ctrl(0).Text = To_Age & " " & CL_Days
                    If To_Age < 7 Then
                        To_Age_Ctrl(0).ForeColor = Color.Yellow
                    Else
                        To_Age_Ctrl(0).ForeColor = Color.Red
                    End If
                End If
                To_Age_Ctrl(0).Visible = True
                ' Same age rule as the destination, applied to the source market taken from column
                ' 18.
                Dim From_Age As Integer = Fix(Today.ToOADate) - Ar_DBRegMarkets(Ar_FTRTS_Results(A, 18), 10)
                If From_Age = 0 Then
                    From_Age_Ctrl(0).Text = CL_Actual
                    From_Age_Ctrl(0).ForeColor = Color.LimeGreen
                ElseIf From_Age = 1 Then
                    From_Age_Ctrl(0).Text = From_Age & " " & CL_Day
                    From_Age_Ctrl(0).ForeColor = Color.LightGreen
                Else
                    From_Age_Ctrl(0).Text = From_Age & " " & CL_Days
                    If From_Age < 7 Then
                        From_Age_Ctrl(0).ForeColor = Color.Yellow
                    Else
                        From_Age_Ctrl(0).ForeColor = Color.Red
                    End If
                End If
                From_Age_Ctrl(0).Visible = True
                ' Columns 11 and 12 hold the profit for each leg, 13 the distance shown with two
                ' decimals, and 14 the total; for example 1234567 formats as 1,234,567 CR.
                TO_Profit_Ctrl(0).Text = Format(Ar_FTRTS_Results(A, 11), "###,##0") & " CR."
                TO_Profit_Ctrl(0).Visible = True
                FROM_Profit_Ctrl(0).Text = Format(Ar_FTRTS_Results(A, 12), "###,##0") & " CR."
                FROM_Profit_Ctrl(0).Visible = True
                Distance_Ctrl(0).Text = Format(Ar_FTRTS_Results(A, 13), "###,##0.00") & " " & CL_ly
                Distance_Ctrl(0).Visible = True
                Total_Ctrl(0).Text = Format(Ar_FTRTS_Results(A, 14), "###,##0") & " CR."
                Total_Ctrl(0).Visible = True
            Else
                TO_Planetary_Ctrl.Visible = False
                FROM_Planetary_Ctrl.Visible = False
                ' The first slot doubles as the message line when a search returns no rows, but
                ' only while PanelOpen is set; otherwise the label is simply hidden.
                If AzFTRTS_Results = 0 And A = 1 And PanelOpen Then
                    TO_Market_Ctrl.TextAlign = ContentAlignment.MiddleCenter
                    TO_Market_Ctrl.Text = CheckLang("NO ROUTE FOUND WITH THE GIVEN FILTER SETTING")
                    TO_Market_Ctrl.Visible = True
                Else
                    TO_Market_Ctrl.Visible = False
                End If
                FROM_Market_Ctrl(0).Visible = False
                TO_Star_Ctrl(0).Visible = False
                FROM_Star_Ctrl(0).Visible = False
                TO_LS_Ctrl(0).Visible = False
                FROM_LS_Ctrl(0).Visible = False
                TO_Good_Ctrl(0).Visible = False
                FROM_Good_Ctrl(0).Visible = False
                TO_Profit_Ctrl(0).Visible = False
                FROM_Profit_Ctrl(0).Visible = False
                Distance_Ctrl(0).Visible = False
                Total_Ctrl(0).Visible = False
                Back_Ctrl(0).Visible = False
                To_Icon_Ctrl(0).Visible = False
                From_Icon_Ctrl(0).Visible = False
                To_Stock_Ctrl(0).Visible = False
                From_Stock_Ctrl(0).Visible = False
                To_Age_Ctrl(0).Visible = False
                From_Age_Ctrl(0).Visible = False
            End If
            ' TR_RowID is compared with the absolute row A, not the slot, so the highlight scrolls
            ' with its route and no slot is highlighted once that route is scrolled out of view.
            If TR_RowID = A Then
                TO_Market_Ctrl.BackColor = VELRELIN_Color
                FROM_Market_Ctrl(0).BackColor = VELRELIN_Color
                TO_Star_Ctrl(0).BackColor = VELRELIN_Color
                FROM_Star_Ctrl(0).BackColor = VELRELIN_Color
                TO_LS_Ctrl(0).BackColor = VELRELIN_Color
                FROM_LS_Ctrl(0).BackColor = VELRELIN_Color
                TO_Good_Ctrl(0).BackColor = VELRELIN_Color
                FROM_Good_Ctrl(0).BackColor = VELRELIN_Color
                TO_Profit_Ctrl(0).BackColor = VELRELIN_Color
                FROM_Profit_Ctrl(0).BackColor = VELRELIN_Color
                To_Stock_Ctrl(0).BackColor = VELRELIN_Color
                From_Stock_Ctrl(0).BackColor = VELRELIN_Color
                To_Age_Ctrl(0).BackColor = VELRELIN_Color
                From_Age_Ctrl(0).BackColor = VELRELIN_Color
                ' This runs after the age colouring above, so the selected row's texts all end up
                ' black on VELRELIN_Color.
                TO_Market_Ctrl.ForeColor = Color.Black
                FROM_Market_Ctrl(0).ForeColor = Color.Black
                TO_Star_Ctrl(0).ForeColor = Color.Black
                FROM_Star_Ctrl(0).ForeColor = Color.Black
                TO_LS_Ctrl(0).ForeColor = Color.Black
                FROM_LS_Ctrl(0).ForeColor = Color.Black
                TO_Good_Ctrl(0).ForeColor = Color.Black
                FROM_Good_Ctrl(0).ForeColor = Color.Black
                TO_Profit_Ctrl(0).ForeColor = Color.Black
                FROM_Profit_Ctrl(0).ForeColor = Color.Black
                To_Stock_Ctrl(0).ForeColor = Color.Black
                From_Stock_Ctrl(0).ForeColor = Color.Black
                To_Age_Ctrl(0).ForeColor = Color.Black
                From_Age_Ctrl(0).ForeColor = Color.Black
            Else
                ' The message label in the empty first slot gets a plain black background instead
                ' of the row colour.
                If AzFTRTS_Results = 0 And A = 1 Then
                    TO_Market_Ctrl.BackColor = Color.Black
                Else
                    TO_Market_Ctrl.BackColor = VELRELIN_Color_Dark
                End If
                FROM_Market_Ctrl(0).BackColor = VELRELIN_Color_Dark
                TO_Star_Ctrl(0).BackColor = VELRELIN_Color_Dark
                FROM_Star_Ctrl(0).BackColor = VELRELIN_Color_Dark
                TO_LS_Ctrl(0).BackColor = VELRELIN_Color_Dark
                FROM_LS_Ctrl(0).BackColor = VELRELIN_Color_Dark
                TO_Good_Ctrl(0).BackColor = VELRELIN_Color_Dark
                FROM_Good_Ctrl(0).BackColor = VELRELIN_Color_Dark
                TO_Profit_Ctrl(0).BackColor = VELRELIN_Color_Dark
                FROM_Profit_Ctrl(0).BackColor = VELRELIN_Color_Dark
                To_Stock_Ctrl(0).BackColor = VELRELIN_Color_Dark
                From_Stock_Ctrl(0).BackColor = VELRELIN_Color_Dark
                To_Age_Ctrl(0).BackColor = VELRELIN_Color_Dark
                From_Age_Ctrl(0).BackColor = VELRELIN_Color_Dark
                ' Age controls are left out here for filled rows so they keep the freshness colour
                ' set above; a row that loses the highlight gets those colours back on the next
                ' call because ages are recoloured for every filled row.
                TO_Market_Ctrl.ForeColor = VELRELIN_Color
                FROM_Market_Ctrl(0).ForeColor = VELRELIN_Color
                TO_Star_Ctrl(0).ForeColor = VELRELIN_Color
                FROM_Star_Ctrl(0).ForeColor = VELRELIN_Color
                TO_LS_Ctrl(0).ForeColor = VELRELIN_Color
                FROM_LS_Ctrl(0).ForeColor = VELRELIN_Color
                TO_Good_Ctrl(0).ForeColor = VELRELIN_Color
                FROM_Good_Ctrl(0).ForeColor = VELRELIN_Color
                TO_Profit_Ctrl(0).ForeColor = VELRELIN_Color
                FROM_Profit_Ctrl(0).ForeColor = VELRELIN_Color
                To_Stock_Ctrl(0).ForeColor = VELRELIN_Color
                From_Stock_Ctrl(0).ForeColor = VELRELIN_Color
                ' Only empty slots have their age colour reset, which matters for a slot that was
                ' highlighted and then emptied and would otherwise keep black text.
                If A > AzFTRTS_Results Then
                    To_Age_Ctrl(0).ForeColor = VELRELIN_Color
                    From_Age_Ctrl(0).ForeColor = VELRELIN_Color
                End If
            End If
        Next
        ' Row_Highlight is hidden after every redraw, and Refresh forces the slot changes to paint
        ' immediately rather than on the next idle paint.
        Row_Highlight.Visible = False
        Refresh()
    End Sub
#End Region
End Class
