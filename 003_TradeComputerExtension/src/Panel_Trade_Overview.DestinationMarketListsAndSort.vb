' Fills the destination side of the trade panel: two ten-row windows of export and import entries,
' the outfitting tree, the shipyard checklist and the notes box, all read from shared arrays
' indexed by Destination_MarketID. Each list's scroll bar value picks which slice of its array the
' ten fixed rows show. For each list, the sort buttons keep exactly one active flag plus a
' direction value. A click updates those flags, recolours the buttons, re-sorts the array and then
' redraws the rows, so the window always shows the new order. Hover handlers highlight only
' buttons whose sort is not active.
Partial Public Class Panel_Trade_Overview
	Inherits Form

#Region "References"

#End Region

#Region "UI - Destination"
	''' <summary>
	''' Redraws the ten export rows from Ar_DES_Export. Row controls are located by name with the
	''' suffixes 1 to 10, so the form must contain DES_Export_Back1..10, DES_Export_Icon1..10 and
	''' the matching Name, Stock, Price and Balance controls, because each Find result is indexed at
	''' (0).
	''' </summary>
	Public Sub Show_DES_Exports()
		Dim Control_Back As String = "DES_Export_Back"
		Dim Control_Icon As String = "DES_Export_Icon"
		Dim IconImage As PictureBox
		Dim Control_Name As String = "DES_Export_Name"
		Dim Control_Stock As String = "DES_Export_Stock"
		Dim Control_Price As String = "DES_Export_Price"
		Dim Control_Balance As String = "DES_Export_Balance"
		Dim I As Integer
		Dim J As Integer

		' The scroll offset. With an offset of 3, J runs from 4 to 13, so row slot 1 shows array
		' row 3 (J - 1) and slot 10 shows array row 12.
		I = DES_SB_Export.Value

		Dim FoundControlCut() As Control
		Dim FoundControlIcon() As Control
		Dim Thumbnail As System.Drawing.Bitmap

		For J = 1 + I To 10 + I
			FoundControlCut = Me.Controls.Find(Control_Back & J - I, True)
			FoundControlIcon = Me.Controls.Find(Control_Icon & J - I, True)
			IconImage = FoundControlIcon(0)
			Dim FoundControlName() As Control = Me.Controls.Find(Control_Name & J - I, True)
			Dim FoundControlStock() As Control = Me.Controls.Find(Control_Stock & J - I, True)
			Dim FoundControlPrice() As Control = Me.Controls.Find(Control_Price & J - I, True)
			Dim FoundControlBalance() As Control = Me.Controls.Find(Control_Balance & J - I, True)

			' AzDES_Export is the number of filled rows. Slots past it are hidden so values left
			' from an earlier, longer list do not stay on screen.
			If J <= AzDES_Export Then
				FoundControlCut(0).Visible = True
				' Column 1 holds a category number, and 0 means no icon. Otherwise the image
				' Cat<n>.jpg under AppPath\GFX\Categories is loaded, and the Unknown resource is
				' used when that file does not exist.
				If Ar_DES_Export(J - 1, 1) <> 0 Then
					If System.IO.File.Exists(AppPath & "\GFX\Categories\Cat" & Ar_DES_Export(J - 1, 1) & ".jpg") Then
						' The backslashes are replaced with the platform's directory separator
						' before loading, so the same path string works where the separator
						' differs.
						Thumbnail = System.Drawing.Bitmap.FromFile((AppPath & "\GFX\Categories\Cat" & Ar_DES_Export(J - 1, 1) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
					Else
						Thumbnail = My.Resources.Unknown
					End If
					' New Bitmap makes a fresh bitmap from the source, so the PictureBox holds its
					' own image rather than the object returned by FromFile or the resource.
					IconImage.Image = New Bitmap(Thumbnail)
					IconImage.Visible = True
				Else
					IconImage.Visible = False
				End If
				FoundControlName(0).Text = UCase(Ar_DES_Export(J - 1, 2))
				FoundControlName(0).Visible = True
				' A negative stock value means no data is available, and the row shows the
				' CL_NoData text instead of a number.
				If Ar_DES_Export(J - 1, 3) < 0 Then
					FoundControlStock(0).Text = CL_NoData
				Else
					FoundControlStock(0).Text = Format(Ar_DES_Export(J - 1, 3), "#,##0")
				End If
				FoundControlStock(0).Visible = True
				' The format "##,##0" adds thousands separators and keeps at least one digit, so
				' 12345 becomes "12,345 CR." and 0 becomes "0 CR.".
				FoundControlPrice(0).Text = Format(Ar_DES_Export(J - 1, 4), "##,##0") & " CR."
				FoundControlPrice(0).Visible = True
				' A positive balance gets an explicit "+", for example 250 becomes "+250 CR.". The
				' value -99999 is a marker shown as "--- CR.". Zero and other negatives are
				' formatted as they are, for example -250 becomes "-250 CR.".
				If Ar_DES_Export(J - 1, 5) > 0 Then
					FoundControlBalance(0).Text = "+" & Format(Ar_DES_Export(J - 1, 5), "##,##0") & " CR."
				ElseIf Ar_DES_Export(J - 1, 5) = -99999 Then
					FoundControlBalance(0).Text = "--- CR."
				Else
					FoundControlBalance(0).Text = Format(Ar_DES_Export(J - 1, 5), "##,##0") & " CR."
				End If
				FoundControlBalance(0).Visible = True
				' Colours are set again on every redraw because the slots are reused as the list
				' scrolls. Without the VELRELIN_Color branch, a slot that once showed a -99999 row
				' would stay gold.
				If Ar_DES_Export(J - 1, 5) = -99999 Then
					FoundControlName(0).ForeColor = System.Drawing.Color.Gold
					FoundControlStock(0).ForeColor = System.Drawing.Color.Gold
					FoundControlPrice(0).ForeColor = System.Drawing.Color.Gold
					FoundControlBalance(0).ForeColor = System.Drawing.Color.Gold
				Else
					FoundControlName(0).ForeColor = VELRELIN_Color
					FoundControlStock(0).ForeColor = VELRELIN_Color
					FoundControlPrice(0).ForeColor = VELRELIN_Color
					FoundControlBalance(0).ForeColor = VELRELIN_Color
				End If
			Else
				FoundControlCut(0).Visible = False
				FoundControlIcon(0).Visible = False
				FoundControlName(0).Visible = False
				FoundControlStock(0).Visible = False
				FoundControlPrice(0).Visible = False
				FoundControlBalance(0).Visible = False
			End If
		Next J

		' The highlight is hidden because the rows under it may now show different entries.
		DES_Exports_Highlight.Visible = False
	End Sub

	''' <summary>
	''' Works the same way as Show_DES_Exports but uses the DES_Import_ controls, Ar_DES_Import,
	''' AzDES_Import and DES_SB_Import. The two routines are parallel, so a change to one usually
	''' has to be made in the other.
	''' </summary>
	Public Sub Show_DES_Imports()
		Dim Control_Back As String = "DES_Import_Back"
		Dim Control_Icon As String = "DES_Import_Icon"
		Dim IconImage As PictureBox
		Dim Control_Name As String = "DES_Import_Name"
		Dim Control_Stock As String = "DES_Import_Stock"
		Dim Control_Price As String = "DES_Import_Price"
		Dim Control_Balance As String = "DES_Import_Balance"
		Dim I As Integer
		Dim J As Integer

		' The offset picks the first array row shown, using the same J - 1 mapping as the export
		' list.
		I = DES_SB_Import.Value

		Dim FoundControlCut() As Control
		Dim FoundControlIcon() As Control
		Dim Thumbnail As System.Drawing.Bitmap

		For J = 1 + I To 10 + I
			FoundControlCut = Me.Controls.Find(Control_Back & J - I, True)
			FoundControlIcon = Me.Controls.Find(Control_Icon & J - I, True)
			IconImage = FoundControlIcon(0)
			Dim FoundControlName() As Control = Me.Controls.Find(Control_Name & J - I, True)
			Dim FoundControlStock() As Control = Me.Controls.Find(Control_Stock & J - I, True)
			Dim FoundControlPrice() As Control = Me.Controls.Find(Control_Price & J - I, True)
			Dim FoundControlBalance() As Control = Me.Controls.Find(Control_Balance & J - I, True)

			' Slots beyond AzDES_Import are hidden so that rows from a longer previous import list
			' disappear.
			If J <= AzDES_Import Then
				FoundControlCut(0).Visible = True
				If Ar_DES_Import(J - 1, 1) <> 0 Then
					If System.IO.File.Exists(AppPath & "\GFX\Categories\Cat" & Ar_DES_Import(J - 1, 1) & ".jpg") Then
						Thumbnail = System.Drawing.Bitmap.FromFile((AppPath & "\GFX\Categories\Cat" & Ar_DES_Import(J - 1, 1) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
					Else
						Thumbnail = My.Resources.Unknown
					End If
					IconImage.Image = New Bitmap(Thumbnail)
					IconImage.Visible = True
				Else
					IconImage.Visible = False
				End If
				FoundControlName(0).Text = UCase(Ar_DES_Import(J - 1, 2))
				FoundControlName(0).Visible = True
				If Ar_DES_Import(J - 1, 3) < 0 Then
					FoundControlStock(0).Text = CL_NoData
				Else
					FoundControlStock(0).Text = Format(Ar_DES_Import(J - 1, 3), "#,##0")
				End If
				FoundControlStock(0).Visible = True
				FoundControlPrice(0).Text = Format(Ar_DES_Import(J - 1, 4), "##,##0") & " CR."
				FoundControlPrice(0).Visible = True
				' The balance column uses the same rules as exports: positive values get "+",
				' -99999 shows "--- CR." and turns the row gold, and anything else is printed as
				' is.
				If Ar_DES_Import(J - 1, 5) > 0 Then
					FoundControlBalance(0).Text = "+" & Format(Ar_DES_Import(J - 1, 5), "##,##0") & " CR."
				ElseIf Ar_DES_Import(J - 1, 5) = -99999 Then
					FoundControlBalance(0).Text = "--- CR."
				Else
					FoundControlBalance(0).Text = Format(Ar_DES_Import(J - 1, 5), "##,##0") & " CR."
				End If
				FoundControlBalance(0).Visible = True
				If Ar_DES_Import(J - 1, 5) = -99999 Then
					FoundControlName(0).ForeColor = System.Drawing.Color.Gold
					FoundControlStock(0).ForeColor = System.Drawing.Color.Gold
					FoundControlPrice(0).ForeColor = System.Drawing.Color.Gold
					FoundControlBalance(0).ForeColor = System.Drawing.Color.Gold
				Else
					FoundControlName(0).ForeColor = VELRELIN_Color
					FoundControlStock(0).ForeColor = VELRELIN_Color
					FoundControlPrice(0).ForeColor = VELRELIN_Color
					FoundControlBalance(0).ForeColor = VELRELIN_Color
				End If
			Else
				FoundControlCut(0).Visible = False
				FoundControlIcon(0).Visible = False
				FoundControlName(0).Visible = False
				FoundControlStock(0).Visible = False
				FoundControlPrice(0).Visible = False
				FoundControlBalance(0).Visible = False
			End If
		Next J

		DES_Imports_Highlight.Visible = False
	End Sub

	''' <summary>
	''' When Destination_MarketID is 0, the outfitting tree is only cleared. Otherwise
	''' Set_MarketOutfit runs with that market ID, followed by Calc_DES_Outfitting.
	''' </summary>
	Public Sub Show_DES_Outfitting()
		'Shows the condensed outfit list on the screen
		If Destination_MarketID <> 0 Then
			Set_MarketOutfit(Destination_MarketID)
			Calc_DES_Outfitting()
		Else
			DES_OutfitView.Nodes.Clear()
		End If
	End Sub

	''' <summary>
	''' Rebuilds the shipyard checklist, listing every ship whose bit is set in the destination
	''' market's ship mask.
	''' </summary>
	Public Sub Show_DES_Shipyard()
		'Shows all ships that are marked to be sold at a certain base
		LB_DES_Shipyard.Items.Clear()
		Dim I As Integer
		Dim C As Long

		' Column 21 is the ship mask, read with Val. A value of zero skips the loop, so a market
		' with no mask leaves the list empty.
		If Destination_MarketID <> 0 AndAlso Val(Ar_DBRegMarkets(Destination_MarketID, 21)) Then
			' Ar_DBShips is read from index 1, so C + 1 walks the ship rows 1 to AzShips.
			For C = 0 To AzShips - 1
				' Column 1 of a ship row is its bit position. With a mask of 10 (binary 1010),
				' ships at bits 1 and 3 are listed and those at bits 0 and 2 are not. The Double
				' from ^ is converted to an integer for the bitwise And.
				If Val(Ar_DBRegMarkets(Destination_MarketID, 21)) And 2 ^ CDbl(Ar_DBShips(C + 1, 1)) Then
					LB_DES_Shipyard.Items.Insert(I, Ar_DBShips(C + 1, 2))
					LB_DES_Shipyard.SetItemCheckState(I, CheckState.Checked)
					I += 1
				End If
			Next
		End If
	End Sub

	''' <summary>
	''' Loads the destination market's note text from column 22, or clears the box when there is no
	''' destination.
	''' </summary>
	Public Sub Show_DES_Notes()
		'Shows / Hides notes belonging to the destination base
		If Destination_MarketID <> 0 Then
			DES_Note.Text = Ar_DBRegMarkets(Destination_MarketID, 22)
		Else
			DES_Note.Text = ""
		End If
		' The save button is hidden because the box now matches the stored note. It is expected to
		' reappear only after an edit.
		BTN_DES_SaveNotes.Visible = False
	End Sub
#End Region

#Region "Sorting - Local Market"
	''' <summary>
	''' Any click leaves exactly one sort flag set, so one button shows VELRELIN_Color with black text
	''' and the rest are dehighlighted.
	''' </summary>
	Public Sub DES_Exports_Color_SRT_Buttons()
		If Not DES_SRT_Export_Name Then Button_Dehighlight(DES_Exports_SRT_Name) Else DES_Exports_SRT_Name.BackColor = VELRELIN_Color : DES_Exports_SRT_Name.ForeColor = Color.Black
		If Not DES_SRT_Export_Price Then Button_Dehighlight(DES_Exports_SRT_Price) Else DES_Exports_SRT_Price.BackColor = VELRELIN_Color : DES_Exports_SRT_Price.ForeColor = Color.Black
		If Not DES_SRT_Export_Balance Then Button_Dehighlight(DES_Exports_SRT_Balance) Else DES_Exports_SRT_Balance.BackColor = VELRELIN_Color : DES_Exports_SRT_Balance.ForeColor = Color.Black
		If Not DES_SRT_Export_Stock Then Button_Dehighlight(DES_Exports_SRT_Stock) Else DES_Exports_SRT_Stock.BackColor = VELRELIN_Color : DES_Exports_SRT_Stock.ForeColor = Color.Black
	End Sub

	''' <summary>
	''' Clicking the active column flips DES_SRT_Export_Dir between 0 and 1, and clicking another
	''' column starts at 0. For example, with Name active and direction 0, clicking Name gives
	''' direction 1, and clicking Stock then gives Stock with direction 0.
	''' </summary>
	Private Sub DES_Exports_SRT_Name_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DES_Exports_SRT_Name.Click
		Play_Click()

		'Sets the flags for sorting direction and adjusts the highlight
		If DES_SRT_Export_Name = True Then		'Checks if the Export Name sorting is already active
			If DES_SRT_Export_Dir = 0 Then		'Checks for the sorting direction
				DES_SRT_Export_Dir = 1
			Else
				DES_SRT_Export_Dir = 0
			End If
		Else
			DES_SRT_Export_Dir = 0
		End If
		' All four flags are assigned on every click, which keeps exactly one of them True for
		' DES_Exports_Color_SRT_Buttons and the hover handlers.
		DES_SRT_Export_Stock = False
		DES_SRT_Export_Price = False
		DES_SRT_Export_Balance = False
		DES_SRT_Export_Name = True
		' The flags must be set before this call because the colouring reads them.
		' Sort_DES_Exports then runs before Show_DES_Exports so the redrawn rows reflect the new
		' order.
		DES_Exports_Color_SRT_Buttons()

		Sort_DES_Exports()
		Show_DES_Exports()
	End Sub

	''' <summary>
	''' Same toggle rule as the Name button, with Stock as the active sort.
	''' </summary>
	Private Sub DES_Exports_SRT_Stock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DES_Exports_SRT_Stock.Click
		Play_Click()

		'Sets the flags for sorting direction and adjusts the highlight
		If DES_SRT_Export_Stock = True Then		'Checks if the Export Stock sorting is already active
			If DES_SRT_Export_Dir = 0 Then		'Checks for the sorting direction
				DES_SRT_Export_Dir = 1
			Else
				DES_SRT_Export_Dir = 0
			End If
		Else
			DES_SRT_Export_Dir = 0
		End If
		DES_SRT_Export_Stock = True
		DES_SRT_Export_Price = False
		DES_SRT_Export_Balance = False
		DES_SRT_Export_Name = False
		DES_Exports_Color_SRT_Buttons()

		Sort_DES_Exports()
		Show_DES_Exports()
	End Sub

	''' <summary>
	''' Same toggle rule, with Price as the active sort.
	''' </summary>
	Private Sub DES_Exports_SRT_Prices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DES_Exports_SRT_Price.Click
		Play_Click()

		'Sets the flags for sorting direction and adjusts the highlight
		If DES_SRT_Export_Price = True Then		'Checks if the Export Price sorting is already active
			If DES_SRT_Export_Dir = 0 Then		'Checks for the sorting direction
				DES_SRT_Export_Dir = 1
			Else
				DES_SRT_Export_Dir = 0
			End If
		Else
			DES_SRT_Export_Dir = 0
		End If
		DES_SRT_Export_Stock = False
		DES_SRT_Export_Price = True
		DES_SRT_Export_Balance = False
		DES_SRT_Export_Name = False
		DES_Exports_Color_SRT_Buttons()

		Sort_DES_Exports()
		Show_DES_Exports()
	End Sub

	''' <summary>
	''' Same toggle rule, with Balance as the active sort.
	''' </summary>
	Private Sub DES_Exports_SRT_Balance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DES_Exports_SRT_Balance.Click
		Play_Click()

		'Sets the flags for sorting direction and adjusts the highlight
		If DES_SRT_Export_Balance = True Then		'Checks if the Export Balance sorting is already active
			If DES_SRT_Export_Dir = 0 Then		'Checks for the sorting direction
				DES_SRT_Export_Dir = 1
			Else
				DES_SRT_Export_Dir = 0
			End If
		Else
			DES_SRT_Export_Dir = 0
		End If
		DES_SRT_Export_Stock = False
		DES_SRT_Export_Price = False
		DES_SRT_Export_Balance = True
		DES_SRT_Export_Name = False
		DES_Exports_Color_SRT_Buttons()

		Sort_DES_Exports()
		Show_DES_Exports()
	End Sub

	''' <summary>
	''' On leaving a sort button, only inactive buttons are dehighlighted. The active one keeps the
	''' colour set by DES_Exports_Color_SRT_Buttons.
	''' </summary>
	Private Sub DES_Exports_SRT_MouseLeave(sender As Object, e As EventArgs) Handles DES_Exports_SRT_Balance.MouseLeave, DES_Exports_SRT_Price.MouseLeave, DES_Exports_SRT_Stock.MouseLeave, DES_Exports_SRT_Name.MouseLeave
		Dim selectedcontrol As Control = DirectCast(sender, Control)
		If selectedcontrol.Name = "DES_Exports_SRT_Name" And DES_SRT_Export_Name = True Then Exit Sub
		If selectedcontrol.Name = "DES_Exports_SRT_Balance" And DES_SRT_Export_Balance = True Then Exit Sub
		If selectedcontrol.Name = "DES_Exports_SRT_Price" And DES_SRT_Export_Price = True Then Exit Sub
		If selectedcontrol.Name = "DES_Exports_SRT_Stock" And DES_SRT_Export_Stock = True Then Exit Sub

		Button_Dehighlight(sender)
	End Sub

	Private Sub DES_Exports_SRT_MouseMove(sender As Object, e As MouseEventArgs) Handles DES_Exports_SRT_Balance.MouseMove, DES_Exports_SRT_Price.MouseMove, DES_Exports_SRT_Stock.MouseMove, DES_Exports_SRT_Name.MouseMove
		Dim selectedcontrol As Control = DirectCast(sender, Control)
		' A button already showing VELRELIN_Color is left as it is, so repeated move events do not
		' apply the highlight again.
		If selectedcontrol.BackColor = VELRELIN_Color Then Exit Sub
		' The active sort button is also skipped, so hovering never replaces its active colouring.
		If selectedcontrol.Name = "DES_Exports_SRT_Name" And DES_SRT_Export_Name = True Then Exit Sub
		If selectedcontrol.Name = "DES_Exports_SRT_Balance" And DES_SRT_Export_Balance = True Then Exit Sub
		If selectedcontrol.Name = "DES_Exports_SRT_Price" And DES_SRT_Export_Price = True Then Exit Sub
		If selectedcontrol.Name = "DES_Exports_SRT_Stock" And DES_SRT_Export_Stock = True Then Exit Sub

		' Only inactive buttons reach this line, so the hover highlight is shown on buttons that
		' are not the current sort.
		Button_Highlight(sender)
	End Sub
#End Region

#Region "Sorting - Regional Market"
	''' <summary>
	''' Applies the same one-active-button colouring as the export buttons, reading the
	''' DES_SRT_Import_ flags.
	''' </summary>
	Public Sub DES_Imports_Color_SRT_Buttons()
		If Not DES_SRT_Import_Name Then Button_Dehighlight(DES_Imports_SRT_Name) Else DES_Imports_SRT_Name.BackColor = VELRELIN_Color : DES_Imports_SRT_Name.ForeColor = Color.Black
		If Not DES_SRT_Import_Price Then Button_Dehighlight(DES_Imports_SRT_Price) Else DES_Imports_SRT_Price.BackColor = VELRELIN_Color : DES_Imports_SRT_Price.ForeColor = Color.Black
		If Not DES_SRT_Import_Balance Then Button_Dehighlight(DES_Imports_SRT_Balance) Else DES_Imports_SRT_Balance.BackColor = VELRELIN_Color : DES_Imports_SRT_Balance.ForeColor = Color.Black
		If Not DES_SRT_Import_Stock Then Button_Dehighlight(DES_Imports_SRT_Stock) Else DES_Imports_SRT_Stock.BackColor = VELRELIN_Color : DES_Imports_SRT_Stock.ForeColor = Color.Black
	End Sub

	''' <summary>
	''' Mirrors the export Name click. DES_SRT_Import_Dir is separate from the export direction, so
	''' each list keeps its own sort direction.
	''' </summary>
	Private Sub DES_Imports_SRT_Name_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DES_Imports_SRT_Name.Click
		Play_Click()

		'Sets the flags for sorting direction and adjusts the highlight
		If DES_SRT_Import_Name = True Then		'Checks if the Import Name sorting is already active
			If DES_SRT_Import_Dir = 0 Then		'Checks for the sorting direction
				DES_SRT_Import_Dir = 1
			Else
				DES_SRT_Import_Dir = 0
			End If
		Else
			DES_SRT_Import_Dir = 0
		End If
		' All four import flags are reset each time so exactly one stays True.
		DES_SRT_Import_Stock = False
		DES_SRT_Import_Price = False
		DES_SRT_Import_Balance = False
		DES_SRT_Import_Name = True
		' The flags are set first, then the buttons are recoloured, then Sort_DES_Imports runs
		' before Show_DES_Imports so the display matches the sorted array.
		DES_Imports_Color_SRT_Buttons()

		Sort_DES_Imports()
		Show_DES_Imports()
	End Sub

	''' <summary>
	''' Same toggle rule, with Stock as the active import sort.
	''' </summary>
	Private Sub DES_Imports_SRT_Stock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DES_Imports_SRT_Stock.Click
		Play_Click()

		'Sets the flags for sorting direction and adjusts the highlight
		If DES_SRT_Import_Stock = True Then		'Checks if the Import Stock sorting is already active
			If DES_SRT_Import_Dir = 0 Then		'Checks for the sorting direction
				DES_SRT_Import_Dir = 1
			Else
				DES_SRT_Import_Dir = 0
			End If
		Else
			DES_SRT_Import_Dir = 0
		End If
		DES_SRT_Import_Stock = True
		DES_SRT_Import_Price = False
		DES_SRT_Import_Balance = False
		DES_SRT_Import_Name = False
		DES_Imports_Color_SRT_Buttons()

		Sort_DES_Imports()
		Show_DES_Imports()
	End Sub

	''' <summary>
	''' Same toggle rule, with Price as the active import sort.
	''' </summary>
	Private Sub DES_Imports_SRT_Prices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DES_Imports_SRT_Price.Click
		Play_Click()

		'Sets the flags for sorting direction and adjusts the highlight
		If DES_SRT_Import_Price = True Then		'Checks if the Import Price sorting is already active
			If DES_SRT_Import_Dir = 0 Then		'Checks for the sorting direction
				DES_SRT_Import_Dir = 1
			Else
				DES_SRT_Import_Dir = 0
			End If
		Else
			DES_SRT_Import_Dir = 0
		End If
		DES_SRT_Import_Stock = False
		DES_SRT_Import_Price = True
		DES_SRT_Import_Balance = False
		DES_SRT_Import_Name = False
		DES_Imports_Color_SRT_Buttons()

		Sort_DES_Imports()
		Show_DES_Imports()
	End Sub

	''' <summary>
	''' Same toggle rule, with Balance as the active import sort.
	''' </summary>
	Private Sub DES_Imports_SRT_Balance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DES_Imports_SRT_Balance.Click
		Play_Click()

		'Sets the flags for sorting direction and adjusts the highlight
		If DES_SRT_Import_Balance = True Then		'Checks if the Import Balance sorting is already active
			If DES_SRT_Import_Dir = 0 Then		'Checks for the sorting direction
				DES_SRT_Import_Dir = 1
			Else
				DES_SRT_Import_Dir = 0
			End If
		Else
			DES_SRT_Import_Dir = 0
		End If
		DES_SRT_Import_Stock = False
		DES_SRT_Import_Price = False
		DES_SRT_Import_Balance = True
		DES_SRT_Import_Name = False
		DES_Imports_Color_SRT_Buttons()

		Sort_DES_Imports()
		Show_DES_Imports()
	End Sub

	''' <summary>
	''' On leaving an import sort button, the active sort button keeps its colouring and the others
	''' are dehighlighted.
	''' </summary>
	Private Sub DES_Imports_SRT_MouseLeave(sender As Object, e As EventArgs) Handles DES_Imports_SRT_Balance.MouseLeave, DES_Imports_SRT_Price.MouseLeave, DES_Imports_SRT_Stock.MouseLeave, DES_Imports_SRT_Name.MouseLeave
		Dim selectedcontrol As Control = DirectCast(sender, Control)
		If selectedcontrol.Name = "DES_Imports_SRT_Name" And DES_SRT_Import_Name = True Then Exit Sub
		If selectedcontrol.Name = "DES_Imports_SRT_Balance" And DES_SRT_Import_Balance = True Then Exit Sub
		If selectedcontrol.Name = "DES_Imports_SRT_Price" And DES_SRT_Import_Price = True Then Exit Sub
		If selectedcontrol.Name = "DES_Imports_SRT_Stock" And DES_SRT_Import_Stock = True Then Exit Sub

		Button_Dehighlight(sender)
	End Sub
#End Region

End Class
