' Fills the summary panel with one of several views of a selected entry. Each view reads the
' shared global arrays by index and writes the results into the form's labels and pictures. The
' location and notes views first clear the panel, then size the form to their frame's height plus
' six pixels. The best buy and best sell views compare each good's price at a station with a
' reference price, pick one good and colour its figure. Notes follow a cycle: Show_Notes loads the
' star note with Save hidden, typing shows Save once the text differs, and saving writes the note
' back and hides the button again.
Partial Public Class Panel_SummaryInfo
    Inherits System.Windows.Forms.Form

    Public Sub Show_Location(ByVal ID As Integer)
        '// Subroutine to render information in a form about locations
        '// Input ID is the 1D index of where the location is stored
        '// Subroutine does not return a value
        Clear_Panel()
        '// Clear Panel
        Me.Height = Me.FRM_Locations.Height + 6
        '// Sets Selected Station Values
        Me.TXT_LocationName.Text = Ar_DBStore(ID, 8)
        Me.Value_LocType.Text = LocationTypes(Ar_DBStore(ID, 3))
        ' Distance in column 7 is rounded to a whole number before formatting, so 1234.6 shows as
        ' 1,235 followed by the light-second unit label.
        Me.Value_LocDistance.Text = Format(Math.Round(Ar_DBStore(ID, 7), 0), "#,###,##0") & " " & CL_ls
        ' A database null in the planet name column is replaced by an empty string in the array
        ' itself, so the comparisons below see text rather than DBNull.
        If IsDBNull(Ar_DBStore(ID, 14)) Then Ar_DBStore(ID, 14) = ""
        ' An empty planet name marks the location as not planetary.
        If Ar_DBStore(ID, 14) = "" Then
            Me.Value_LocPlanetary.Text = CL_No
        Else
            Me.Value_LocPlanetary.Text = CL_Yes
        End If
        Me.Value_LocPlanetName.Text = Ar_DBStore(ID, 14)
        '// Latitude and Longitude, stored in columns 11 and 12
        Dim Latitude As Double = Ar_DBStore(ID, 11)
        Dim Longitude As Double = Ar_DBStore(ID, 12)
        ' Coordinates are shown only for planetary locations; otherwise dashes appear as
        ' placeholders.
        If Ar_DBStore(ID, 14) = "" Then
            Me.Value_Latitude.Text = "-.--" & "°"
            Me.Value_Longitude.Text = "-.--" & "°"
        Else
            Me.Value_Latitude.Text = Format(Latitude, "##0.000") & "°"
            Me.Value_Longitude.Text = Format(Longitude, "##0.000") & "°"
        End If
        ' Column 10 holds an OLE Automation date number, which FromOADate turns back into a date
        ' for display.
        Me.Value_Recorded.Text = Date.FromOADate(Ar_DBStore(ID, 10))
        Me.Value_LocLastVist.Text = Date.FromOADate(GetLVisitLoc(Ar_DBStore(ID, 6), Ar_DBStore(ID, 8)))
        ' A stored visit count of zero is treated as not cached, so the count is looked up from
        ' columns 6 and 8; any non-zero value is shown as stored.
        If Ar_DBStore(ID, 15) = 0 Then
            Me.Value_LocVisits.Text = GetNumLocvisits(Ar_DBStore(ID, 6), Ar_DBStore(ID, 8))
        Else
            Me.Value_LocVisits.Text = Ar_DBStore(ID, 15)
        End If
    End Sub
    Public Sub Show_Notes(ByVal ID As Integer)
        '// Subroutine to render information in a form about notes
        '// Input ID is is the 1D index of where the notes are stored
        '// Subroutine does not return a value
        Clear_Panel()
        '// Clear Panel
        '// Set Panel Values
        Me.TB_NoteStar.Text = Ar_DBStars(Current.StarID, 7)
        Me.BTN_Save.Visible = False
        Me.Height = Me.FRM_Notes.Height + 6
    End Sub
    Public Sub Show_BestBuy(ByVal ID As Integer)
        '// Subroutine to render information in a form about the Best Buy price for a selected station
        '// Inpu ID is the 1D index of where the best buy data is stored
        '// Subroutine does not return a value
        If Ar_DBRegMarkets(ID, 7) = 0 Then
            Me.Value_BestBuyPic.Image = My.Resources.close
            Me.Value_BestBuyCat.Text = CL_None
            Me.Value_BestBuyWare.Text = CL_None
        Else
            Dim G As Long
            ' Starting at zero means only goods priced below their reference price in column 4 can
            ' win, and the most negative difference is kept. For example, 800 against 1000 gives
            ' -200, which beats -150.
            Dim BuyPrice As Integer = 0
            Dim BestGood As Integer
            Dim BestGoodCat As Integer
            For G = 1 To AzGoods
                ' A price that Val turns into zero compares equal to Nothing, so that good is
                ' skipped.
                If Val(ArData_Buy(G, ID)) <> Nothing Then
                    If ArData_Buy(G, ID) - Ar_DBGoods(G, 4) < BuyPrice Then
                        BuyPrice = ArData_Buy(G, ID) - Ar_DBGoods(G, 4)
                        BestGood = G
                        BestGoodCat = Ar_DBGoods(BestGood, 3)
                    End If
                End If
            Next
            If BuyPrice = 0 Then
                Me.Value_BestBuyPic.Image = My.Resources.close
                Me.Value_BestBuyCat.Text = CL_None
                Me.Value_BestBuyWare.Text = CL_None
            Else
                ' The path's backslashes are swapped for the platform's separator, and the loaded
                ' image is copied into a new Bitmap before it is assigned.
                Dim CatPic As Bitmap = Bitmap.FromFile((AppPath & "\GFX\Categories\Cat" & BestGoodCat & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                Me.Value_BestBuyPic.Image = New Bitmap(CatPic)
                Me.Value_BestBuyCat.Text = Ar_DBCategory(BestGoodCat, 2)
                Me.Value_BestBuyWare.Text = Ar_DBGoods(BestGood, 2) & " [" & Format(BuyPrice, "#,###") & " CR.]"
            End If
            ' A negative figure is a saving on the reference price and is shown in green.
            If BuyPrice < 0 Then
                Me.Value_BestBuyWare.ForeColor = Color.LimeGreen
            ElseIf BuyPrice > 0 Then
                Me.Value_BestBuyWare.ForeColor = Color.Red
            Else
                Me.Value_BestBuyWare.ForeColor = Color.White
            End If
        End If
    End Sub
    Public Sub Show_BestSell(ByVal ID As Integer)
        If Ar_DBRegMarkets(ID, 7) = 0 Then
            Me.Value_BestSellPic.Image = My.Resources.close
            Me.Value_BestSellCat.Text = CL_None
            Me.Value_BestSellWare.Text = CL_None
            Me.Value_CargoHint.Visible = False
        Else
            '// Work Out Best Selling Commodity 
            Dim G As Long
            Dim SellPrice As Integer = 0
            Dim GoodinCargo As Boolean
            Dim HoldAbout As Integer
            Dim BestGood As Integer
            Dim BestGoodCat As Integer
            '// Mark if commodity is in cargo manifest - can find third listed category
            '// Do Cargo Manifest
            For G = 1 To AzCargo
                HoldAbout = Ar_Cargo(G, 2)
                If ArData_Sell(HoldAbout, ID) <> Nothing And ArData_Sell(HoldAbout, ID) - Ar_Cargo(G, 3) > 0 And Ar_Cargo(G, 4) = 0 Then
                    If ArData_Sell(HoldAbout, ID) - Ar_Cargo(G, 3) > SellPrice Then
                        SellPrice = ArData_Sell(HoldAbout, ID) - Ar_Cargo(G, 3)
                        BestGood = HoldAbout
                        BestGoodCat = Ar_DBGoods(BestGood, 3)
                        GoodinCargo = True
                    End If
                End If
            Next
            ' Only when no hold shows a profit does the search fall back to all goods, keeping the
            ' largest margin over their reference price.
            If SellPrice = 0 Then
                For G = 1 To AzGoods
                    If Val(ArData_Sell(G, ID)) <> Nothing Then
                        If ArData_Sell(G, ID) - Ar_DBGoods(G, 4) > SellPrice Then
                            SellPrice = ArData_Sell(G, ID) - Ar_DBGoods(G, 4)
                            BestGood = G
                            BestGoodCat = Ar_DBGoods(BestGood, 3)
                        End If
                    End If
                Next
            End If
            '// Process visuals
            If SellPrice = 0 Then
                Me.Value_BestSellPic.Image = My.Resources.close
                Me.Value_BestSellCat.Text = CL_None
                Me.Value_BestSellWare.Text = CL_None
                Me.Value_CargoHint.Visible = False
            Else
                ' If the category picture is missing, the image is cleared instead of loaded.
                If IO.File.Exists(AppPath & "\GFX\Categories\Cat" & BestGoodCat & ".jpg") = True Then
                    Dim CatPic As Bitmap = Bitmap.FromFile((AppPath & "\GFX\Categories\Cat" & BestGoodCat & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                    Me.Value_BestSellPic.Image = New Bitmap(CatPic)
                Else
                    Me.Value_BestSellPic.Image = Nothing
                End If
                Me.Value_BestSellCat.Text = Ar_DBCategory(BestGoodCat, 2)
                ' A plus sign is added by hand because the format string shows a sign only for
                ' negative values.
                If SellPrice > 0 Then
                    Me.Value_BestSellWare.Text = Ar_DBGoods(BestGood, 2) & " [+" & Format(SellPrice, "#,###") & " CR.]"
                Else
                    Me.Value_BestSellWare.Text = Ar_DBGoods(BestGood, 2) & " [" & Format(SellPrice, "#,###") & " CR.]"
                End If
                ' When the good came from cargo, the ware label moves right past the visible hint,
                ' plus five pixels.
                If GoodinCargo = True Then
                    Me.Value_CargoHint.Visible = True
                    Me.Value_BestSellWare.Left = Me.Value_CargoHint.Left + Me.Value_CargoHint.Width + 5
                Else
                    Me.Value_CargoHint.Visible = False
                    Me.Value_BestSellWare.Left = Me.Value_CargoHint.Left
                End If
                ' The width is set so the ware label's right edge lines up with the category
                ' label's right edge, whatever its new left.
                Me.Value_BestSellWare.Width = Me.Value_BestSellCat.Left + Me.Value_BestSellCat.Width - Me.Value_BestSellWare.Left
            End If
            If SellPrice > 0 Then
                Me.Value_BestSellWare.ForeColor = Color.LimeGreen
            ElseIf SellPrice < 0 Then
                Me.Value_BestSellWare.ForeColor = Color.Red
            Else
                Me.Value_BestSellWare.ForeColor = Color.White
            End If
        End If
    End Sub

    Private Sub TB_NoteStar_TextChanged(sender As Object, e As EventArgs) Handles TB_NoteStar.TextChanged
        ' Save appears only when the text differs from the stored note.
        If Me.TB_NoteStar.Text <> Ar_DBStars(Current.StarID, 7) Then Me.BTN_Save.Visible = True
    End Sub
    Private Sub BTN_Save_Click(sender As Object, e As EventArgs) Handles BTN_Save.Click
        ' DoEvents lets the form repaint the wait caption before the save work blocks the UI
        ' thread.
        Me.BTN_Save.Text = CL_PleaseWait
        Application.DoEvents()

        ' The stored note is updated before the two persistence calls run, and Save is hidden only
        ' after both return.
        Ar_DBStars(Current.StarID, 7) = Me.TB_NoteStar.Text
        AddData_StarData(Current.StarID)
        DB_StarSystems_ModEntry()
        Me.BTN_Save.Visible = False
    End Sub
End Class
