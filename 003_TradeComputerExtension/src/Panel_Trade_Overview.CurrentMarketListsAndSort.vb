' Fills the trade overview's market pages for the selected market: ten reusable row slots each for
' exports and imports, the outfitting tree, the shipyard list and the notes box. The export and
' import rows are read from Ar_POS_Export and Ar_POS_Import, offset by a scrollbar value, so
' scrolling only changes which array rows the fixed slot controls show. The sort buttons share a
' set of flags and a direction value per list. A click sets one flag true and the other three
' false, then flips or resets the direction, recolours the buttons, re-sorts the array and redraws
' the slots, in that order. The hover handlers read the same flags so they do not repaint the
' active sort button.
Imports System.IO

Partial Public Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

#Region "Controls"
#End Region

#Region "Presentation"
    ''' <summary>
    ''' Slot k, from 1 to 10, shows array row k + POS_SB_Export.Value, using zero-based index k +
    ''' scroll - 1. The column meanings come from the code below: 1 is a category id for the icon, 2
    ''' the name, 3 the stock, 4 the price and 5 the balance.
    ''' </summary>
    Public Sub Show_POS_Exports()
        Dim SB_Name As String = "POS_Export_Back"
        Dim Ico_Name As String = "POS_Export_Icon"
        Dim Name_Name As String = "POS_Export_Name"
        Dim Stock_Name As String = "POS_Export_Stock"
        Dim Price_Name As String = "POS_Export_Price"
        Dim Balance_Name As String = "POS_Export_Balance"

        Dim B As Bitmap

        ' Example: with the scrollbar at 5, i runs from 6 to 15. Because & binds more loosely than
        ' -, the slot suffix is i - 5, so slot 1 shows Ar_POS_Export(5, …) and slot 10 shows
        ' Ar_POS_Export(14, …).
        For i = (1 + POS_SB_Export.Value) To (10 + POS_SB_Export.Value) Step +1
            ' Find searches nested containers because of the True argument. Every slot number from
            ' 1 to 10 needs all six named controls, since each result is indexed with (0) without
            ' a length check.
            Dim Sidebar_Fnd() As Control = Controls.Find(SB_Name & i - POS_SB_Export.Value, True)

            Dim Icon_Fnd() As Control = Controls.Find(Ico_Name & i - POS_SB_Export.Value, True)
            Dim Icon_Fnd_Icon As PictureBox = Icon_Fnd(0)

            Dim Name_Fnd() As Control = Controls.Find(Name_Name & i - POS_SB_Export.Value, True)
            Dim Stock_Fnd() As Control = Controls.Find(Stock_Name & i - POS_SB_Export.Value, True)
            Dim Price_Fnd() As Control = Controls.Find(Price_Name & i - POS_SB_Export.Value, True)
            Dim Balance_Fnd() As Control = Controls.Find(Balance_Name & i - POS_SB_Export.Value, True)

            ' AzPOS_Export is the number of filled rows. Slots past that count are hidden further
            ' down, so a short list leaves the lower slots empty.
            If i <= AzPOS_Export Then
                Sidebar_Fnd(0).Visible = True

                ' A category of 0 means the row gets no icon. Any other value picks Cat<id>.jpg
                ' under GFX\Categories and falls back to the Unknown resource image when that file
                ' is missing.
                If Ar_POS_Export(i - 1, 1) <> 0 Then
                    If File.Exists(AppPath & "\GFX\Categories\Cat" & Ar_POS_Export(i - 1, 1) & ".jpg") = True Then
                        B = Bitmap.FromFile((AppPath & "\GFX\Categories\Cat" & Ar_POS_Export(i - 1, 1) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                    Else
                        B = My.Resources.Unknown
                    End If

                    ' The PictureBox receives a new Bitmap built from B, not B itself.
                    Icon_Fnd_Icon.Image = New Bitmap(B)
                    Icon_Fnd_Icon.Visible = True
                Else
                    Icon_Fnd_Icon.Visible = False
                End If

                Name_Fnd(0).Text = UCase$(Ar_POS_Export(i - 1, 2))
                Name_Fnd(0).Visible = True
                ' A negative stock value is shown as CL_NoData instead of a number. Zero and
                ' positive values get thousands separators, so 1234 shows as "1,234".
                If Ar_POS_Export(i - 1, 3) < 0 Then
                    Stock_Fnd(0).Text = CL_NoData
                Else
                    Stock_Fnd(0).Text = Format(Ar_POS_Export(i - 1, 3), "#,##0")
                End If
                Stock_Fnd(0).Visible = True
                ' Example: a price of 12345 shows as "12,345 CR.".
                Price_Fnd(0).Text = Format(Ar_POS_Export(i - 1, 4), "##,##0") & " CR."
                Price_Fnd(0).Visible = True
                ' A positive balance gets an explicit "+", so 500 shows as "+500 CR.". The value
                ' -99999 is a marker shown as "--- CR.". Any other value keeps its own sign: -250
                ' shows as "-250 CR." and 0 shows as "0 CR.".
                If Ar_POS_Export(i - 1, 5) > 0 Then
                    Balance_Fnd(0).Text = "+" & Format(Ar_POS_Export(i - 1, 5), "##,##0") & " CR."
                ElseIf Ar_POS_Export(i - 1, 5) = -99999 Then
                    Balance_Fnd(0).Text = "--- CR."
                Else
                    Balance_Fnd(0).Text = Format(Ar_POS_Export(i - 1, 5), "##,##0") & " CR."
                End If
                Balance_Fnd(0).Visible = True

                ' Rows with a balance of -99999 are drawn entirely in gold. Every other row is
                ' reset to VELRELIN_Color, because slots are reused while scrolling and must not keep
                ' an earlier gold.
                If Ar_POS_Export(i - 1, 5) = -99999 Then
                    Name_Fnd(0).ForeColor = Color.Gold
                    Stock_Fnd(0).ForeColor = Color.Gold
                    Price_Fnd(0).ForeColor = Color.Gold
                    Balance_Fnd(0).ForeColor = Color.Gold
                Else
                    Name_Fnd(0).ForeColor = VELRELIN_Color
                    Stock_Fnd(0).ForeColor = VELRELIN_Color
                    Price_Fnd(0).ForeColor = VELRELIN_Color
                    Balance_Fnd(0).ForeColor = VELRELIN_Color
                End If
            Else
                ' When the list holds fewer than ten rows past the scroll offset, the remaining
                ' slots are hidden, including their icons.
                Sidebar_Fnd(0).Visible = False

                Icon_Fnd(0).Visible = False
                Name_Fnd(0).Visible = False
                Stock_Fnd(0).Visible = False
                Price_Fnd(0).Visible = False
                Balance_Fnd(0).Visible = False
            End If
        Next

        ' The row highlight is hidden after every redraw, because the row under it may now show a
        ' different entry.
        POS_Exports_Highlight.Visible = False
    End Sub

    ''' <summary>
    ''' Works like Show_POS_Exports, but reads the import array, the import count, the import
    ''' scrollbar and the POS_Import_* slot controls. It applies the same icon, stock, -99999
    ''' balance and colour rules.
    ''' </summary>
    Public Sub Show_POS_Imports()
        Dim SB_Name As String = "POS_Import_Back"
        Dim Ico_Name As String = "POS_Import_Icon"
        Dim Name_Name As String = "POS_Import_Name"
        Dim Stock_Name As String = "POS_Import_Stock"
        Dim Price_Name As String = "POS_Import_Price"
        Dim Balance_Name As String = "POS_Import_Balance"

        Dim B As Bitmap

        ' Example: with the import scrollbar at 3, slot 1 shows Ar_POS_Import(3, …) and slot 10
        ' shows Ar_POS_Import(12, …).
        For i = (1 + POS_SB_Import.Value) To (10 + POS_SB_Import.Value) Step +1
            Dim Sidebar_Fnd() As Control = Controls.Find(SB_Name & i - POS_SB_Import.Value, True)

            Dim Icon_Fnd() As Control = Controls.Find(Ico_Name & i - POS_SB_Import.Value, True)
            Dim Icon_Fnd_Icon As PictureBox = Icon_Fnd(0)

            Dim Name_Fnd() As Control = Controls.Find(Name_Name & i - POS_SB_Import.Value, True)
            Dim Stock_Fnd() As Control = Controls.Find(Stock_Name & i - POS_SB_Import.Value, True)
            Dim Price_Fnd() As Control = Controls.Find(Price_Name & i - POS_SB_Import.Value, True)
            Dim Balance_Fnd() As Control = Controls.Find(Balance_Name & i - POS_SB_Import.Value, True)

            If i <= AzPOS_Import Then
                Sidebar_Fnd(0).Visible = True

                If Ar_POS_Import(i - 1, 1) <> 0 Then
                    If File.Exists(AppPath & "\GFX\Categories\Cat" & Ar_POS_Import(i - 1, 1) & ".jpg") = True Then
                        B = Bitmap.FromFile((AppPath & "\GFX\Categories\Cat" & Ar_POS_Import(i - 1, 1) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                    Else
                        B = My.Resources.Unknown
                    End If

                    Icon_Fnd_Icon.Image = New Bitmap(B)
                    Icon_Fnd_Icon.Visible = True
                Else
                    Icon_Fnd_Icon.Visible = False
                End If

                Name_Fnd(0).Text = UCase$(Ar_POS_Import(i - 1, 2))
                Name_Fnd(0).Visible = True
                If Ar_POS_Import(i - 1, 3) < 0 Then
                    Stock_Fnd(0).Text = CL_NoData
                Else
                    Stock_Fnd(0).Text = Format(Ar_POS_Import(i - 1, 3), "#,##0")
                End If
                Stock_Fnd(0).Visible = True
                Price_Fnd(0).Text = Format(Ar_POS_Import(i - 1, 4), "##,##0") & " CR."
                Price_Fnd(0).Visible = True
                If Ar_POS_Import(i - 1, 5) > 0 Then
                    Balance_Fnd(0).Text = "+" & Format(Ar_POS_Import(i - 1, 5), "##,##0") & " CR."
                ElseIf Ar_POS_Import(i - 1, 5) = -99999 Then
                    Balance_Fnd(0).Text = "--- CR."
                Else
                    Balance_Fnd(0).Text = Format(Ar_POS_Import(i - 1, 5), "##,##0") & " CR."
                End If
                Balance_Fnd(0).Visible = True

                ' Rows with the -99999 balance marker are drawn in gold. Every other row is reset
                ' to VELRELIN_Color so a reused slot drops the gold left by an earlier scroll
                ' position.
                If Ar_POS_Import(i - 1, 5) = -99999 Then
                    Name_Fnd(0).ForeColor = Color.Gold
                    Stock_Fnd(0).ForeColor = Color.Gold
                    Price_Fnd(0).ForeColor = Color.Gold
                    Balance_Fnd(0).ForeColor = Color.Gold
                Else
                    Name_Fnd(0).ForeColor = VELRELIN_Color
                    Stock_Fnd(0).ForeColor = VELRELIN_Color
                    Price_Fnd(0).ForeColor = VELRELIN_Color
                    Balance_Fnd(0).ForeColor = VELRELIN_Color
                End If
            Else
                Sidebar_Fnd(0).Visible = False

                Icon_Fnd(0).Visible = False
                Name_Fnd(0).Visible = False
                Stock_Fnd(0).Visible = False
                Price_Fnd(0).Visible = False
                Balance_Fnd(0).Visible = False
            End If
        Next

        ' The import highlight is hidden for the same reason as the export one: after a redraw it
        ' may sit on a different entry.
        POS_Imports_Highlight.Visible = False
    End Sub

    ''' <summary>
    ''' Current_MarketID is compared with Nothing, its type's default value, to mean that no market
    ''' is selected. Set_MarketOutfit runs before Calc_POS_Outfitting for the selected market. With
    ''' no selection, the tree is just emptied.
    ''' </summary>
    Public Sub Show_POS_Outfitting()
        If Current_MarketID <> Nothing Then
            Set_MarketOutfit(Current_MarketID)
            Calc_POS_Outfitting()
        Else
            POS_OutfitView.Nodes.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Lists the ships sold at the current market. Column 21 of the market's row in Ar_DBRegMarkets
    ''' is read as a bit mask, and column 1 of each Ar_DBShips row gives that ship's bit number.
    ''' </summary>
    Public Sub Show_POS_Shipyard()
        Dim A As Integer

        ' The list is cleared first, so an empty mask or no selected market leaves it empty.
        LB_POS_Shipyard.Items.Clear()
        If Current_MarketID <> Nothing Then
            ' A mask of 0, or text that Val reads as 0, lists no ships at all.
            If Val(Ar_DBRegMarkets(Current_MarketID, 21)) <> Nothing Then
                ' Ar_DBShips is read from index 1 up, so loop index ShipID maps to row ShipID + 1.
                For ShipID = 0 To AzShips - 1 Step +1
                    ' Example: a mask of 5 has bits 0 and 2 set. A ship whose bit number is 2
                    ' tests 5 And 4 = 4, which is nonzero, so it is listed. A ship with bit number
                    ' 1 tests 5 And 2 = 0 and is skipped.
                    If Val(Ar_DBRegMarkets(Current_MarketID, 21)) And (2 ^ Ar_DBShips(ShipID + 1, 1)) Then
                        ' A counts the ships inserted so far, so each insert lands at the end and
                        ' the list keeps the Ar_DBShips order.
                        LB_POS_Shipyard.Items.Insert(A, Ar_DBShips(ShipID + 1, 2))
                        A += 1
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the stored note from column 22 of the market's row, or blanks the box when no market
    ''' is selected.
    ''' </summary>
    Public Sub Show_POS_Notes()
        If Current_MarketID <> Nothing Then
            POS_Note.Text = Ar_DBRegMarkets(Current_MarketID, 22)
        Else
            POS_Note.Text = ""
        End If
        ' The save button is hidden because the box now matches what is stored.
        BTN_POS_SaveNotes.Visible = False
    End Sub

    ''' <summary>
    ''' The active sort button is drawn filled with VELRELIN_Color and black text. All the others go back
    ''' to the dehighlighted look.
    ''' </summary>
    Sub POS_Exports_Color_SRT_Buttons()
        If POS_SRT_Export_Name = False Then
            Button_Dehighlight(POS_Exports_SRT_Name)
        Else
            POS_Exports_SRT_Name.BackColor = VELRELIN_Color
            POS_Exports_SRT_Name.ForeColor = Color.Black
        End If

        If POS_SRT_Export_Price = False Then
            Button_Dehighlight(POS_Exports_SRT_Price)
        Else
            POS_Exports_SRT_Price.BackColor = VELRELIN_Color
            POS_Exports_SRT_Price.ForeColor = Color.Black
        End If

        If POS_SRT_Export_Balance = False Then
            Button_Dehighlight(POS_Exports_SRT_Balance)
        Else
            POS_Exports_SRT_Balance.BackColor = VELRELIN_Color
            POS_Exports_SRT_Balance.ForeColor = Color.Black
        End If

        If POS_SRT_Export_Stock = False Then
            Button_Dehighlight(POS_Exports_SRT_Stock)
        Else
            POS_Exports_SRT_Stock.BackColor = VELRELIN_Color
            POS_Exports_SRT_Stock.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Clicking the button that is already the active sort flips POS_SRT_Export_Dir between 0 and
    ''' 1. Switching from another column always starts again at direction 0.
    ''' </summary>
    Private Sub POS_Exports_SRT_Name_Click(sender As Object, e As EventArgs) Handles POS_Exports_SRT_Name.Click
        Play_Click()

        If POS_SRT_Export_Name = True Then
            If POS_SRT_Export_Dir = 0 Then
                POS_SRT_Export_Dir = 1
            Else
                POS_SRT_Export_Dir = 0
            End If
        Else
            POS_SRT_Export_Dir = 0
        End If

        POS_SRT_Export_Stock = False
        POS_SRT_Export_Price = False
        POS_SRT_Export_Balance = False
        POS_SRT_Export_Name = True

        ' The buttons are recoloured from the new flags. Sort_POS_Exports must run before
        ' Show_POS_Exports, because the redraw only reads the array in its current order.
        POS_Exports_Color_SRT_Buttons()
        Sort_POS_Exports()
        Show_POS_Exports()
    End Sub

    ''' <summary>
    ''' Same toggle-or-reset rule as the name button, applied to the stock column.
    ''' </summary>
    Private Sub POS_Exports_SRT_Stock_Click(sender As Object, e As EventArgs) Handles POS_Exports_SRT_Stock.Click
        Play_Click()

        If POS_SRT_Export_Stock = True Then
            If POS_SRT_Export_Dir = 0 Then
                POS_SRT_Export_Dir = 1
            Else
                POS_SRT_Export_Dir = 0
            End If
        Else
            POS_SRT_Export_Dir = 0
        End If

        POS_SRT_Export_Stock = True
        POS_SRT_Export_Price = False
        POS_SRT_Export_Balance = False
        POS_SRT_Export_Name = False

        POS_Exports_Color_SRT_Buttons()
        Sort_POS_Exports()
        Show_POS_Exports()
    End Sub

    ''' <summary>
    ''' Same toggle-or-reset rule, applied to the price column.
    ''' </summary>
    Private Sub POS_Exports_SRT_Prices_Click(sender As Object, e As EventArgs) Handles POS_Exports_SRT_Price.Click
        Play_Click()

        If POS_SRT_Export_Price = True Then
            If POS_SRT_Export_Dir = 0 Then
                POS_SRT_Export_Dir = 1
            Else
                POS_SRT_Export_Dir = 0
            End If
        Else
            POS_SRT_Export_Dir = 0
        End If

        POS_SRT_Export_Stock = False
        POS_SRT_Export_Price = True
        POS_SRT_Export_Balance = False
        POS_SRT_Export_Name = False

        POS_Exports_Color_SRT_Buttons()
        Sort_POS_Exports()
        Show_POS_Exports()
    End Sub

    ''' <summary>
    ''' Same toggle-or-reset rule, applied to the balance column.
    ''' </summary>
    Private Sub POS_Exports_SRT_Balance_Click(sender As Object, e As EventArgs) Handles POS_Exports_SRT_Balance.Click
        Play_Click()

        If POS_SRT_Export_Balance = True Then
            If POS_SRT_Export_Dir = 0 Then
                POS_SRT_Export_Dir = 1
            Else
                POS_SRT_Export_Dir = 0
            End If
        Else
            POS_SRT_Export_Dir = 0
        End If

        POS_SRT_Export_Stock = False
        POS_SRT_Export_Price = False
        POS_SRT_Export_Balance = True
        POS_SRT_Export_Name = False

        POS_Exports_Color_SRT_Buttons()
        Sort_POS_Exports()
        Show_POS_Exports()
    End Sub

    ''' <summary>
    ''' Any sort button except the active one returns to the dehighlighted look when the pointer
    ''' leaves. The empty branches leave the active button filled.
    ''' </summary>
    Private Sub POS_Exports_SRT_MouseLeave(sender As Object, e As EventArgs) Handles POS_Exports_SRT_Balance.MouseLeave, POS_Exports_SRT_Price.MouseLeave, POS_Exports_SRT_Stock.MouseLeave, POS_Exports_SRT_Name.MouseLeave
        Dim CTL As Control = sender

        If CTL.Name = "POS_Exports_SRT_Name" And POS_SRT_Export_Name = True Then
        ElseIf CTL.Name = "POS_Exports_SRT_Balance" And POS_SRT_Export_Balance = True Then
        ElseIf CTL.Name = "POS_Exports_SRT_Price" And POS_SRT_Export_Price = True Then
        ElseIf CTL.Name = "POS_Exports_SRT_Stock" And POS_SRT_Export_Stock = True Then
        Else
            Button_Dehighlight(sender)
        End If
    End Sub

    Private Sub POS_Exports_SRT_MouseMove(sender As Object, e As MouseEventArgs) Handles POS_Exports_SRT_Balance.MouseMove, POS_Exports_SRT_Price.MouseMove, POS_Exports_SRT_Stock.MouseMove, POS_Exports_SRT_Name.MouseMove
        Dim CTL As Control = sender

        ' The hover highlight is skipped for a button already filled with VELRELIN_Color and for the
        ' active sort button, so the selected look is not overwritten.
        If CTL.BackColor <> VELRELIN_Color Then
            If CTL.Name = "POS_Exports_SRT_Name" And POS_SRT_Export_Name = True Then
            ElseIf CTL.Name = "POS_Exports_SRT_Balance" And POS_SRT_Export_Balance = True Then
            ElseIf CTL.Name = "POS_Exports_SRT_Price" And POS_SRT_Export_Price = True Then
            ElseIf CTL.Name = "POS_Exports_SRT_Stock" And POS_SRT_Export_Stock = True Then
            Else
                Button_Highlight(sender)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Import counterpart of POS_Exports_Color_SRT_Buttons. The active import sort button is filled
    ''' with VELRELIN_Color and black text, and the other three are dehighlighted.
    ''' </summary>
    Sub POS_Imports_Color_SRT_Buttons()
        If POS_SRT_Import_Name = False Then
            Button_Dehighlight(POS_Imports_SRT_Name)
        Else
            POS_Imports_SRT_Name.BackColor = VELRELIN_Color
            POS_Imports_SRT_Name.ForeColor = Color.Black
        End If

        If POS_SRT_Import_Price = False Then
            Button_Dehighlight(POS_Imports_SRT_Price)
        Else
            POS_Imports_SRT_Price.BackColor = VELRELIN_Color
            POS_Imports_SRT_Price.ForeColor = Color.Black
        End If
        If POS_SRT_Import_Balance = False Then
            Button_Dehighlight(POS_Imports_SRT_Balance)
        Else
            POS_Imports_SRT_Balance.BackColor = VELRELIN_Color
            POS_Imports_SRT_Balance.ForeColor = Color.Black
        End If
        If POS_SRT_Import_Stock = False Then
            Button_Dehighlight(POS_Imports_SRT_Stock)
        Else
            POS_Imports_SRT_Stock.BackColor = VELRELIN_Color
            POS_Imports_SRT_Stock.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Clicking the active import sort button flips POS_SRT_Import_Dir between 0 and 1, while
    ''' choosing a new column resets it to 0. The flags are then set and the buttons recoloured,
    ''' then the list is sorted and redrawn, in the same order as for exports.
    ''' </summary>
    Private Sub POS_Imports_SRT_Name_Click(sender As Object, e As EventArgs) Handles POS_Imports_SRT_Name.Click
        Play_Click()

        If POS_SRT_Import_Name = True Then
            If POS_SRT_Import_Dir = 0 Then
                POS_SRT_Import_Dir = 1
            Else
                POS_SRT_Import_Dir = 0
            End If
        Else
            POS_SRT_Import_Dir = 0
        End If

        POS_SRT_Import_Stock = False
        POS_SRT_Import_Price = False
        POS_SRT_Import_Balance = False
        POS_SRT_Import_Name = True

        POS_Imports_Color_SRT_Buttons()
        Sort_POS_Imports()
        Show_POS_Imports()
    End Sub

    ''' <summary>
    ''' Same rule, applied to the import stock column.
    ''' </summary>
    Private Sub POS_Imports_SRT_Stock_Click(sender As Object, e As EventArgs) Handles POS_Imports_SRT_Stock.Click
        Play_Click()

        If POS_SRT_Import_Stock = True Then
            If POS_SRT_Import_Dir = 0 Then
                POS_SRT_Import_Dir = 1
            Else
                POS_SRT_Import_Dir = 0
            End If
        Else
            POS_SRT_Import_Dir = 0
        End If

        POS_SRT_Import_Stock = True
        POS_SRT_Import_Price = False
        POS_SRT_Import_Balance = False
        POS_SRT_Import_Name = False

        POS_Imports_Color_SRT_Buttons()
        Sort_POS_Imports()
        Show_POS_Imports()
    End Sub

    ''' <summary>
    ''' Same rule, applied to the import price column.
    ''' </summary>
    Private Sub POS_Imports_SRT_Prices_Click(sender As Object, e As EventArgs) Handles POS_Imports_SRT_Price.Click
        Play_Click()

        If POS_SRT_Import_Price = True Then
            If POS_SRT_Import_Dir = 0 Then
                POS_SRT_Import_Dir = 1
            Else
                POS_SRT_Import_Dir = 0
            End If
        Else
            POS_SRT_Import_Dir = 0
        End If

        POS_SRT_Import_Stock = False
        POS_SRT_Import_Price = True
        POS_SRT_Import_Balance = False
        POS_SRT_Import_Name = False

        POS_Imports_Color_SRT_Buttons()
        Sort_POS_Imports()
        Show_POS_Imports()
    End Sub

    ''' <summary>
    ''' Same rule, applied to the import balance column.
    ''' </summary>
    Private Sub POS_Imports_SRT_Balance_Click(sender As Object, e As EventArgs) Handles POS_Imports_SRT_Balance.Click
        Play_Click()

        If POS_SRT_Import_Balance = True Then
            If POS_SRT_Import_Dir = 0 Then
                POS_SRT_Import_Dir = 1
            Else
                POS_SRT_Import_Dir = 0
            End If
        Else
            POS_SRT_Import_Dir = 0
        End If

        POS_SRT_Import_Stock = False
        POS_SRT_Import_Price = False
        POS_SRT_Import_Balance = True
        POS_SRT_Import_Name = False

        POS_Imports_Color_SRT_Buttons()
        Sort_POS_Imports()
        Show_POS_Imports()
    End Sub

    ''' <summary>
    ''' On leave, an import sort button is dehighlighted unless its flag marks it as the active
    ''' sort. The empty branches keep the active button filled.
    ''' </summary>
    Private Sub POS_Imports_SRT_MouseLeave(sender As Object, e As EventArgs) Handles POS_Imports_SRT_Balance.MouseLeave, POS_Imports_SRT_Price.MouseLeave, POS_Imports_SRT_Stock.MouseLeave, POS_Imports_SRT_Name.MouseLeave
        Dim CTL As Control = sender

        If CTL.Name = "POS_Imports_SRT_Name" And POS_SRT_Import_Name = True Then
        ElseIf CTL.Name = "POS_Imports_SRT_Balance" And POS_SRT_Import_Balance = True Then
        ElseIf CTL.Name = "POS_Imports_SRT_Price" And POS_SRT_Import_Price = True Then
        ElseIf CTL.Name = "POS_Imports_SRT_Stock" And POS_SRT_Import_Stock = True Then
        Else
            Button_Dehighlight(sender)
        End If
    End Sub
#End Region

End Class
