' Redraws the nine visible rows of the shopping list from the Ar_FTRShopping table, starting at
' the entry chosen by SB_Shopping. Each row is a fixed set of form controls found by a name prefix
' plus a slot number from 1 to 9. Filled slots get an icon, name, count, type, average price and
' destination details, and slots past the last entry are hidden. The rows and the sort headers are
' then coloured according to whether FRM_Locations is shown and which entry RowID selects, and the
' empty-basket notice is set. AzFTRShopping must hold the number of valid entries, and the ids
' stored in each entry index Ar_DBGoods, Ar_DBRares, Ar_DBRegMarkets, ArData_Stock and
' Ar_CartoBodies.
Imports System.IO
Imports System.Data.SQLite
Imports System.Math
Imports Newtonsoft
Imports Newtonsoft.Json

Partial Public Class Panel_Shopping
    Inherits System.Windows.Forms.Form


    Public Sub Show_ShoppingList()
        ' Control name prefixes: a slot's control is the prefix followed by its slot number, e.g.
        ' "SHOP_Name4" for the fourth visible row.
        Dim GFX As String = "SHOP_Icon"
        Dim NME As String = "SHOP_Name"
        Dim CNTS As String = "SHOP_Count"
        Dim TYP As String = "SHOP_Type"
        Dim PRI As String = "SHOP_Price"
        Dim LIC As String = "LOC_Icon"
        Dim LOC As String = "LOC_Location"
        Dim DLY As String = "LOC_DistanceLY"
        Dim PRL As String = "LOC_Price"
        Dim DLS As String = "LOC_DistanceLS"
        Dim Sct As System.Windows.Forms.Control()
        Dim Scn As System.Windows.Forms.Control() 'SHOP_____ Label
        Dim Scp As System.Windows.Forms.Control()
        Dim SDB As System.Windows.Forms.Control()
        Dim SDL As System.Windows.Forms.Control()
        Dim Sct1 As System.Windows.Forms.PictureBox
        Dim LCT As System.Windows.Forms.Control()
        Dim LCT1 As System.Windows.Forms.PictureBox
        Dim LCQ1 As System.Windows.Forms.Control() 'LOC_____ Label
        Dim LQY1 As System.Windows.Forms.Control()
        Dim LPQ1 As System.Windows.Forms.Control()
        Dim LSQ1 As System.Windows.Forms.Control()

        ' Scratch image reused for every icon below; each control is given a new Bitmap built from
        ' it.
        Dim ToolImage As System.Drawing.Bitmap = Nothing 'Toolpic
        ' Only used as the reference date for the day count in SPC.
        Dim Date_03 As Date = Date.UtcNow.AddYears(1286)   'today + 1286 years

        Dim ScrollVal As Integer 'scrollbar value


        ' The scrollbar value is the index of the first shown entry, so with ScrollVal = 3 the
        ' loop runs Cnt = 4..12, fills slots 1..9 and reads Ar_FTRShopping rows 3..11.
        ScrollVal = SB_Shopping.Value
        Try
            For Cnt As Integer = 1 + ScrollVal To 9 + ScrollVal Step +1 'displays only 9

                ' Find searches nested containers and the first match is used; if a name is
                ' missing, (0) throws and the Catch logs it, leaving this and later slots as they
                ' were.
                Sct = Me.Controls.Find(GFX & (Cnt - ScrollVal), True)
                Sct1 = Sct(0)
                Scn = Me.Controls.Find(NME & (Cnt - ScrollVal), True)
                SDB = Me.Controls.Find(CNTS & (Cnt - ScrollVal), True)
                SDL = Me.Controls.Find(TYP & (Cnt - ScrollVal), True)
                Scp = Me.Controls.Find(PRI & (Cnt - ScrollVal), True)
                LCT = Me.Controls.Find(LIC & (Cnt - ScrollVal), True)
                LCT1 = LCT(0)
                LCQ1 = Me.Controls.Find(LOC & (Cnt - ScrollVal), True)
                LQY1 = Me.Controls.Find(DLY & (Cnt - ScrollVal), True)
                LPQ1 = Me.Controls.Find(PRL & (Cnt - ScrollVal), True)
                LSQ1 = Me.Controls.Find(DLS & (Cnt - ScrollVal), True)

                ' Cnt is the 1-based entry number, so entry Cnt lives in array row Cnt - 1.
                If Cnt <= AzFTRShopping Then  'bis zur nummer des eintrages die subroutine aufrufen


                    ' Whole-day difference between the reference date as an OLE Automation day
                    ' number (Fix drops the time of day) and column 10 of the entry's market; e.g.
                    ' 45010 minus a stored 45003 gives 7. It is computed for every entry, and
                    ' shown only for materials with a market.
                    Dim SPC As Integer = Fix(Date_03.ToOADate()) - Ar_DBRegMarkets(Ar_FTRShopping(Cnt - 1, 9), 10) 'stationpadcount


                    ' Column 1 is the entry kind: 1 material, 2 outfitting, 3 shipyard, 4 data;
                    ' for any other value the icon keeps its previous image.
                    If Ar_FTRShopping(Cnt - 1, 1) = 1 Then '= Materials
                        ' Column 2 is the goods id: below 1000 it indexes Ar_DBGoods, from 1000 up
                        ' it indexes Ar_DBRares after subtracting 1000 (id 1005 reads rare row 5).
                        ' Column 3 of either table names the category picture.
                        If Ar_FTRShopping(Cnt - 1, 2) < 1000 Then '= Materials Standard
                            ' The existence check uses the backslash path, while loading swaps
                            ' backslashes for the platform separator.
                            If IO.File.Exists(AppPath & "\GFX\Categories\Cat" & Ar_DBGoods(Ar_FTRShopping(Cnt - 1, 2), 3) & ".jpg") Then
                                ToolImage = Bitmap.FromFile((AppPath & "\GFX\Categories\Cat" & Ar_DBGoods(Ar_FTRShopping(Cnt - 1, 2), 3) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar), True)
                                Sct1.Image = New Bitmap(ToolImage)
                            Else
                                Sct1.Image = Nothing
                            End If
                        Else '= Materials Rare
                            If IO.File.Exists(AppPath & "\GFX\Categories\Cat" & Ar_DBRares(Ar_FTRShopping(Cnt - 1, 2) - 1000, 3) & ".jpg") Then
                                ToolImage = Bitmap.FromFile((AppPath & "\GFX\Categories\Cat" & Ar_DBRares(Ar_FTRShopping(Cnt - 1, 2) - 1000, 3) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar), True)
                                Sct1.Image = New Bitmap(ToolImage)
                            Else
                                Sct1.Image = Nothing
                            End If
                        End If
                        ' Materials always get a black icon background, with or without a picture.
                        Sct1.BackColor = Color.Black
                    End If


                    If Ar_FTRShopping(Cnt - 1, 1) = 2 Then  'SERVICE = OUTFITTING
                        ToolImage = My.Resources.Service_Outfit
                        Sct1.Image = New Bitmap(ToolImage)
                        Sct1.BackColor = Color.Silver
                    End If
                    If Ar_FTRShopping(Cnt - 1, 1) = 3 Then  'SERVICE = shipyard
                        ToolImage = My.Resources.Shipyard_dark
                        Sct1.Image = New Bitmap(ToolImage)
                        Sct1.BackColor = Color.Black
                    End If
                    If Ar_FTRShopping(Cnt - 1, 1) = 4 Then  'SERVICE = Data
                        ToolImage = My.Resources.Miss_Salvage
                        Sct1.Image = New Bitmap(ToolImage)
                        Sct1.BackColor = Color.Black
                    End If
                    ' The icon is shown even when no picture was set.
                    Sct1.Visible = True

                    Scn(0).Text = Ar_FTRShopping(Cnt - 1, 3)
                    Scn(0).Visible = True


                    ' A count of -1 means the entry has no quantity, so the count label is hidden.
                    If Ar_FTRShopping(Cnt - 1, 4) = -1 Then 'count
                        SDB(0).Visible = False
                    Else
                        If Ar_FTRShopping(Cnt - 1, 1) = 1 Then '= Materials

                            If Ar_FTRShopping(Cnt - 1, 2) < 1000 Then '= Materials Standard
                                ' Standard materials are checked against the stock of that good at
                                ' the entry's market (column 9): asking for 500 when 200 are in
                                ' stock shows "[500]" in red.
                                If Ar_FTRShopping(Cnt - 1, 4) > ArData_Stock(Ar_FTRShopping(Cnt - 1, 2), Ar_FTRShopping(Cnt - 1, 9)) Then
                                    ' "#,###,##0" groups thousands and keeps a single zero, so
                                    ' 1234 shows as "[1,234]" and 0 as "[0]".
                                    SDB(0).Text = "[" & Format(Ar_FTRShopping(Cnt - 1, 4), "#,###,##0") & "]"
                                    SDB(0).ForeColor = Color.Red
                                Else
                                    SDB(0).Text = "[" & Format(Ar_FTRShopping(Cnt - 1, 4), "#,###,##0") & "]"
                                    SDB(0).ForeColor = VELRELIN_Color
                                End If

                            Else  '= Materials Rare

                                SDB(0).Text = "[" & Format(Ar_FTRShopping(Cnt - 1, 4), "#,###,##0") & "]"
                                SDB(0).ForeColor = VELRELIN_Color
                            End If
                        Else
                            SDB(0).Text = "[" & Format(Ar_FTRShopping(Cnt - 1, 4), "#,###,##0") & "]"
                            SDB(0).ForeColor = VELRELIN_Color
                        End If
                        ' Brought to the front so it is drawn over any overlapping control in the
                        ' row.
                        SDB(0).BringToFront()
                        SDB(0).Visible = True
                    End If

                    SDL(0).Text = Ar_FTRShopping(Cnt - 1, 5) 'Typ
                    SDL(0).Visible = True

                    ' An average price of 0 hides the price label instead of showing "0 CR.".
                    If Ar_FTRShopping(Cnt - 1, 6) = 0 Then
                        Scp(0).Visible = False
                    Else
                        Scp(0).Text = CL_Average & ": " & Format(Ar_FTRShopping(Cnt - 1, 6), "#,###,##0") & " CR."
                        Scp(0).Visible = True
                    End If

                    'Destination

                    If Ar_FTRShopping(Cnt - 1, 7) <> 0 Then 'shopping list have no destination column 7 replaced by flag = 0 if not
                        ' Column 9 is the market index; when it is 0 the station icon and market
                        ' details are replaced by an unknown icon and a plain price.
                        If Ar_FTRShopping(Cnt - 1, 9) <> 0 Then
                            ' Column 12 of the market row selects the station type picture.
                            ToolImage = GFX_StationTypes(Ar_DBRegMarkets(Ar_FTRShopping(Cnt - 1, 9), 12))
                            LCT1.Image = New Bitmap(ToolImage)

                            If CInt(Ar_FTRShopping(Cnt - 1, 1)) = 1 Then 'Material Info
                                ' Materials show price / stock at that market / days from SPC,
                                ' e.g. "1,200 CR. / 3,400 units / 7 days" with the localised
                                ' words.
                                LPQ1(0).Text = Format(Ar_FTRShopping(Cnt - 1, 15), "#,##0") & " CR. / " & Format(ArData_Stock(Ar_FTRShopping(Cnt - 1, 2), Ar_FTRShopping(Cnt - 1, 9)), "#,##0") & " " & CL_Units & " / " & SPC & " " & CL_Days
                            End If

                            If CInt(Ar_FTRShopping(Cnt - 1, 1)) = 3 Then 'Ship Price Info
                                LPQ1(0).Text = CL_Price & ": " & Format(Ar_FTRShopping(Cnt - 1, 15), "#,##0") & " CR."
                            End If
                            If Ar_FTRShopping(Cnt - 1, 1) = 2 Then
                                LPQ1(0).Text = ""
                            End If
                            If Ar_FTRShopping(Cnt - 1, 1) = 4 Then
                                LPQ1(0).Text = Ar_FTRShopping(Cnt - 1, 15)
                            End If
                        Else
                            ToolImage = My.Resources.Unknown
                            LCT1.Image = New Bitmap(ToolImage)
                            LPQ1(0).Text = CL_Price & ": " & Format(Ar_FTRShopping(Cnt - 1, 15), "#,##0") & " CR."
                        End If

                        ' Ampersands are doubled because a WinForms label otherwise treats "&" as
                        ' a mnemonic marker and hides it.
                        LCQ1(0).Text = Ar_FTRShopping(Cnt - 1, 8) & " : " & Replace(Ar_FTRShopping(Cnt - 1, 10), "&", "&&") 'StationName
                        ' Column 11 marks a plain location: it replaces the station icon and text
                        ' and clears the price line.
                        If Ar_FTRShopping(Cnt - 1, 11) <> 0 Then
                            ToolImage = My.Resources.Location
                            LCT1.Image = New Bitmap(ToolImage)
                            LPQ1(0).Text = ""
                            LCQ1(0).Text = Ar_FTRShopping(Cnt - 1, 8) & " : " & Ar_FTRShopping(Cnt - 1, 12)
                        End If
                        ' Checked last, so a body in column 13 overrides both the station and the
                        ' location display; column 15 is then shown as a percentage.
                        If Ar_FTRShopping(Cnt - 1, 13) <> 0 Then
                            ' The body's column 7 in Ar_CartoBodies picks the planet picture.
                            ToolImage = PlanetType(Ar_CartoBodies(Ar_FTRShopping(Cnt - 1, 13), 7))
                            LCT1.Image = New Bitmap(ToolImage)
                            LCQ1(0).Text = Ar_FTRShopping(Cnt - 1, 8) & " : " & Ar_FTRShopping(Cnt - 1, 14)
                            LPQ1(0).Text = Ar_FTRShopping(Cnt - 1, 15) & " %"
                        End If
                        LCT1.Visible = True
                        LCQ1(0).Visible = True

                        ' Column 16 is the distance in light years with two decimals, e.g. 12.5
                        ' shows as "12.50".
                        LQY1(0).Text = Format(Ar_FTRShopping(Cnt - 1, 16), "#,##0.00") & " " & CL_ly  'Ly
                        LQY1(0).Visible = True
                        LPQ1(0).Visible = True

                        ' A distance of 0 in column 17 is shown as unknown rather than "0".
                        If Ar_FTRShopping(Cnt - 1, 17) = 0 Then
                            LSQ1(0).Text = CL_Unknown & " " & CL_ls
                        Else
                            LSQ1(0).Text = Format(Ar_FTRShopping(Cnt - 1, 17), "#,##0") & " " & CL_ls
                        End If

                        LSQ1(0).Visible = True

                    Else
                        ' Column 7 = 0: the destination labels stay visible but are emptied, so
                        ' text from an earlier draw of this slot does not remain.
                        ToolImage = My.Resources.close
                        LCT1.Image = New Bitmap(ToolImage)
                        LCT1.Visible = True
                        LCQ1(0).Text = CL_NoDestination ' no dst
                        LCQ1(0).Visible = True
                        LQY1(0).Text = ""
                        LQY1(0).Visible = True 'ly
                        LPQ1(0).Text = ""
                        LPQ1(0).Visible = True
                        LSQ1(0).Text = "" 'ls
                        LSQ1(0).Visible = True 'ls
                    End If

                    ' While FRM_Locations is shown, every row is greyed except the selected one,
                    ' and headers lit with VELRELIN_Color are dimmed too.
                    If FRM_Locations.Visible = True Then 'GB Location Info
                        If SRT_Name.BackColor = VELRELIN_Color Then
                            SRT_Name.BackColor = Color.DimGray
                        End If
                        SRT_Name.ForeColor = Color.DarkGray
                        If SRT_Type.BackColor = VELRELIN_Color Then
                            SRT_Type.BackColor = Color.DimGray
                        End If
                        SRT_Type.ForeColor = Color.DarkGray
                        If SRT_Price.BackColor = VELRELIN_Color Then
                            SRT_Price.BackColor = Color.DimGray
                        End If
                        SRT_Price.ForeColor = Color.DarkGray

                        ' RowID is compared with the entry number Cnt, not the slot number, so the
                        ' selection stays on the same entry while scrolling.
                        If RowID <> Cnt Then
                            Scn(0).BackColor = Color.DimGray
                            SDB(0).BackColor = Color.DimGray
                            SDL(0).BackColor = Color.DimGray
                            Scp(0).BackColor = Color.DimGray
                            Scn(0).ForeColor = Color.DarkGray
                            SDB(0).ForeColor = Color.DarkGray
                            SDL(0).ForeColor = Color.DarkGray
                            Scp(0).ForeColor = Color.DarkGray

                            LCQ1(0).BackColor = Color.DimGray
                            LQY1(0).BackColor = Color.DimGray
                            LPQ1(0).BackColor = Color.DimGray
                            LSQ1(0).BackColor = Color.DimGray
                            LCQ1(0).ForeColor = Color.DarkGray
                            LQY1(0).ForeColor = Color.DarkGray
                            LPQ1(0).ForeColor = Color.DarkGray
                            LSQ1(0).ForeColor = Color.DarkGray

                        Else
                            Scn(0).BackColor = VELRELIN_Color
                            SDB(0).BackColor = VELRELIN_Color
                            SDL(0).BackColor = VELRELIN_Color
                            Scp(0).BackColor = VELRELIN_Color
                            Scn(0).ForeColor = Color.Black
                            SDB(0).ForeColor = Color.Black
                            SDL(0).ForeColor = Color.Black
                            Scp(0).ForeColor = Color.Black

                            LCQ1(0).BackColor = VELRELIN_Color
                            LQY1(0).BackColor = VELRELIN_Color
                            LPQ1(0).BackColor = VELRELIN_Color
                            LSQ1(0).BackColor = VELRELIN_Color
                            LCQ1(0).ForeColor = Color.Black
                            LQY1(0).ForeColor = Color.Black
                            LPQ1(0).ForeColor = Color.Black
                            LSQ1(0).ForeColor = Color.Black
                        End If
                    Else
                        ' A header that is DimGray or already VELRELIN_Color gets VELRELIN_Color with black
                        ' text. Any other background is kept and only the text turns white.
                        If SRT_Name.BackColor = Color.DimGray Or SRT_Name.BackColor = VELRELIN_Color Then
                            SRT_Name.BackColor = VELRELIN_Color
                            SRT_Name.ForeColor = Color.Black
                        Else
                            SRT_Name.ForeColor = Color.White

                        End If
                        If SRT_Type.BackColor = Color.DimGray Or SRT_Type.BackColor = VELRELIN_Color Then
                            SRT_Type.BackColor = VELRELIN_Color
                            SRT_Type.ForeColor = Color.Black
                        Else
                            SRT_Type.ForeColor = Color.White

                        End If

                        If SRT_Price.BackColor = Color.DimGray Or SRT_Price.BackColor = VELRELIN_Color Then
                            SRT_Price.BackColor = VELRELIN_Color
                            SRT_Price.ForeColor = Color.Black
                        Else
                            SRT_Price.ForeColor = Color.White
                        End If

                        ' Unselected rows get the dark scheme; the count label's ForeColor is left
                        ' as set above, so the red shortage warning stays visible.
                        If RowID <> Cnt Then
                            Scn(0).BackColor = VELRELIN_Color_Dark
                            SDB(0).BackColor = VELRELIN_Color_Dark
                            SDL(0).BackColor = VELRELIN_Color_Dark
                            Scp(0).BackColor = VELRELIN_Color_Dark
                            Scn(0).ForeColor = VELRELIN_Color
                            SDL(0).ForeColor = VELRELIN_Color
                            Scp(0).ForeColor = VELRELIN_Color

                            LCQ1(0).BackColor = VELRELIN_Color_Dark
                            LQY1(0).BackColor = VELRELIN_Color_Dark
                            LPQ1(0).BackColor = VELRELIN_Color_Dark
                            LSQ1(0).BackColor = VELRELIN_Color_Dark
                            LCQ1(0).ForeColor = Color.White
                            LQY1(0).ForeColor = Color.White
                            LPQ1(0).ForeColor = Color.White
                            LSQ1(0).ForeColor = Color.White

                        Else
                            If FRM_Locations.Visible = True Then
                                Scn(0).BackColor = VELRELIN_Color
                                SDB(0).BackColor = VELRELIN_Color
                                SDL(0).BackColor = VELRELIN_Color
                                Scp(0).BackColor = VELRELIN_Color
                                Scn(0).ForeColor = Color.Black
                                SDB(0).ForeColor = Color.Black
                                SDL(0).ForeColor = Color.Black
                                Scp(0).ForeColor = Color.Black
                                LCQ1(0).BackColor = VELRELIN_Color
                                LQY1(0).BackColor = VELRELIN_Color
                                LPQ1(0).BackColor = VELRELIN_Color
                                LSQ1(0).BackColor = VELRELIN_Color
                                LCQ1(0).ForeColor = Color.Black
                                LQY1(0).ForeColor = Color.Black
                                LPQ1(0).ForeColor = Color.Black
                                LSQ1(0).ForeColor = Color.Black
                            End If
                        End If
                    End If

                Else 'immer die nächste reihe löschen
                    ' The loop always walks nine slots, so every slot past the last entry is
                    ' hidden; this clears leftovers from a longer list or an earlier scroll
                    ' position.
                    Sct(0).Visible = False
                    Scn(0).Visible = False
                    SDB(0).Visible = False
                    SDL(0).Visible = False
                    Scp(0).Visible = False
                    LCT(0).Visible = False
                    LCQ1(0).Visible = False
                    LQY1(0).Visible = False 'ly
                    LPQ1(0).Visible = False
                    LSQ1(0).Visible = False 'ls
                End If
            Next

            ' Outside the classic UI the main panel's shopping icon is updated after every redraw.
            If ClassicUI = False Then
                Panel_MainUI.Check_Shopping_IconUI()
            End If
            ' With no entries, the highlight bar is placed 2 pixels above the first icon and shows
            ' the localised empty-basket text.
            If AzFTRShopping = 0 Then
                SHOP_Highlight.Top = SHOP_Icon1.Top - 2
                SHOP_Highlight.BackColor = Color.Black
                SHOP_Highlight.ForeColor = VELRELIN_Color
                SHOP_Highlight.Text = CheckLang("YOUR SHOPPING BASKET IS EMPTY")
                SHOP_Highlight.Visible = True
            Else
                ' Otherwise the bar is only recoloured and emptied; its position is left
                ' unchanged.
                SHOP_Highlight.BackColor = VELRELIN_Color
                SHOP_Highlight.Text = ""
            End If


        Catch ex As Exception
            ' Any failure in the redraw is logged with the method name, and slots not reached keep
            ' their earlier contents.
            Debug_Errorlog(ex.ToString, "Show_ShoppingList")
        End Try
        ' Runs after success or failure, so the form is repainted immediately in both cases.
        Me.Refresh()
    End Sub

End Class
