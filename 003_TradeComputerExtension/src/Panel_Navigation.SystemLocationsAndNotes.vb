' Drives the detail screen for a star system: it fills a nine-row scrolled list with either the
' system's locations or its factions, saves edited system and location notes, and handles the
' region-center and destination buttons. Editing a note only reveals its save button; the save
' routines then copy the text into the in-memory tables (Ar_DBStars, Ar_DBRegMarkets or
' Ar_DBStore) and call the matching ModEntry routine. Most handlers do nothing while
' BTN_TradeRange shows the please-wait text. SystemID, StationID and LocationID are shared state
' that decides which record a save or a destination refers to.
Imports System.Data.SQLite
Partial Public Class Panel_Navigation
	Inherits System.Windows.Forms.Form

	'=================================================================================================================================================================
	'=================================================================================================================================================================
	'=================================================================================================================================================================
	Sub Update_LocList(Mode As Integer)
		'  function to update the location list on the SSD screen
		'  the scrollbar is used to control which locations are shown over the visible 9 rows
		Dim BaseNaming As String = "SSD_Value_Loc"
		Dim BaseNaming_ls As String = "SSD_Value_LS"
		'------------------------------------------------------------------------------------------------------------------------------------
		LocPics = New PictureBox() {SSD_PIC_Loc1, SSD_PIC_Loc2, SSD_PIC_Loc3, SSD_PIC_Loc4, SSD_PIC_Loc5, SSD_PIC_Loc6, SSD_PIC_Loc7, SSD_PIC_Loc8, SSD_PIC_Loc9
			}
		' Sbval is the scrollbar offset. i is the absolute list index, i - Sbval is the on-screen
		' row from 1 to 9, and i - Sbval - 1 indexes LocPics. For example, Sbval 4 gives i from 5
		' to 13 shown in rows 1 to 9.
		Dim Sbval = SSD_SB_Locs.Value
		For i = 1 + Sbval To 9 + Sbval
			' Element 0 is read without a check, so every control named SSD_Value_Loc1 to 9 and
			' SSD_Value_LS1 to 9 must exist somewhere in the form's control tree.
			Dim Location() As Control = Controls.Find(BaseNaming & CStr(i - Sbval), True)
			Dim Location_ls() As Control = Controls.Find(BaseNaming_ls & CStr(i - Sbval), True)
			' location list
			If Mode = 0 Then
				' ArLOC is read from index 1 up to AzLOC. Rows past the end hide the name,
				' distance and picture.
				If i <= AzLOC Then
					Location(0).Left = LocPics(i - Sbval - 1).Left + LocPics(i - Sbval - 1).Width
					Location(0).Width = SSD_SB_Locs.Left - LocPics(i - Sbval - 1).Left - LocPics(i - Sbval - 1).Width - 6
					Location(0).BackColor = VELRELIN_Color_Dark
					Location(0).ForeColor = VELRELIN_Color
					' Doubling each ampersand stops the label from treating it as a mnemonic
					' prefix, so names show it literally.
					Location(0).Text = Replace(ArLOC(i, 2), "&", "&&")
					Location(0).Visible = True
					' NSP
					If ArLOC(i, 6) = 1 Then
						LocPics(i - Sbval - 1).Image = GFX_StationTypes(ArLOC(i, 7))
						LocPics(i - Sbval - 1).Visible = True
					End If
					' Store
					If ArLOC(i, 6) = 2 Then
						LocPics(i - Sbval - 1).Image = ICO_Locations(Ar_DBStore(ArLOC(i, 1), 3))
						LocPics(i - Sbval - 1).Visible = True
					End If
					' Unexplored
					If ArLOC(i, 6) = 3 Then
						LocPics(i - Sbval - 1).Image = My.Resources.Unknown
						LocPics(i - Sbval - 1).Visible = True
					End If

					' The distance label takes 30% of the name width and is right-aligned over it.
					' A 300 px name gives a 90 px label starting 210 px in.
					Location_ls(0).Width = CInt(Location(0).Width * 0.3)
					Location_ls(0).Left = Location(0).Left + Location(0).Width - Location_ls(0).Width
					Location_ls(0).BackColor = VELRELIN_Color_Dark
					Location_ls(0).ForeColor = VELRELIN_Color
					' Column 4 holds the distance in LS. Zero or less shows CL_NoData. For
					' example, 12345 is shown as "12,345 LS", with the group separator taken from
					' the current culture.
					If ArLOC(i, 4) > 0 Then
						Location_ls(0).Text = Format(ArLOC(i, 4), "#,##0") & " LS"
						Location_ls(0).Visible = True
					Else
						Location_ls(0).Text = CL_NoData
						Location_ls(0).Visible = True
					End If

					' SSD_RowID is compared with the absolute index, so the inverted highlight
					' stays with its entry while scrolling. Unselected stations (type 1) whose
					' market column 20 is nonzero are drawn in gold.
					If i = SSD_RowID Then
						Location(0).ForeColor = Color.Black
						Location(0).BackColor = VELRELIN_Color

						Location_ls(0).ForeColor = Color.Black
						Location_ls(0).BackColor = VELRELIN_Color
					Else
						If i <= AzLOC Then
							If ArLOC(i, 6) = 1 Then
								If Ar_DBRegMarkets(ArLOC(i, 1), 20) <> 0 Then
									Location(0).ForeColor = Color.Gold
									Location_ls(0).ForeColor = Color.Gold
								Else
									Location(0).ForeColor = VELRELIN_Color
									Location_ls(0).ForeColor = VELRELIN_Color
								End If
							Else
								Location(0).ForeColor = VELRELIN_Color
								Location_ls(0).ForeColor = VELRELIN_Color
							End If
						Else
							Location(0).ForeColor = VELRELIN_Color
							Location_ls(0).ForeColor = VELRELIN_Color
						End If
						Location(0).BackColor = VELRELIN_Color_Dark
						Location_ls(0).BackColor = VELRELIN_Color_Dark
					End If
				Else
					Location(0).Visible = False
					Location_ls(0).Visible = False
					LocPics(i - Sbval - 1).Visible = False
				End If
				' system factions list
			Else
				' Ar_SystemFactions is zero-based, hence i - 1. Faction rows hide the pictures,
				' and the name starts at the picture's left edge.
				If i <= AzSystemFactions Then
					Location(0).Left = LocPics(i - Sbval - 1).Left
					Location(0).Width = SSD_SB_Locs.Left - LocPics(i - Sbval - 1).Left - 6
					Location(0).Text = Replace(Ar_SystemFactions(i - 1, 1), "&", "&&")
					Location(0).BackColor = VELRELIN_Color_Dark
					Location(0).ForeColor = VELRELIN_Color
					Location(0).Visible = True

					LocPics(i - Sbval - 1).Visible = False

					Location_ls(0).Width = CInt(Location(0).Width * 0.2)
					Location_ls(0).Left = Location(0).Left + Location(0).Width - Location_ls(0).Width
					Location_ls(0).BackColor = VELRELIN_Color_Dark
					Location_ls(0).ForeColor = VELRELIN_Color
					' Column 6 is a fraction. For example, 0.253 becomes "25.3 %"; the # format
					' drops a leading zero, so 0.004 shows as ".4 %".
					Location_ls(0).Text = Format(Ar_SystemFactions(i - 1, 6) * 100, "#.0") & " %"
					Location_ls(0).Visible = True
				Else
					Location(0).Visible = False
					Location_ls(0).Visible = False
					LocPics(i - Sbval - 1).Visible = False
				End If
			End If
		Next i
	End Sub
	'=================================================================================================================================================================
	Private Sub SSD_Notebox_TextChanged(sender As Object, e As EventArgs) Handles SSD_Notebox.TextChanged
		' Changes made while Saving is True show no save button.
		If Saving = False Then
			If BTN_TradeRange.Text <> CL_PleaseWait Then
				Play_Click()
				SSD_BTN_SSNSave.Visible = True
			End If
		End If
	End Sub
	'=================================================================================================================================================================
	Private Sub SSD_Notebox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles SSD_Notebox.KeyPress
		If BTN_TradeRange.Text <> CL_PleaseWait Then
			' Only a line-feed character (code 10) triggers the save; a plain carriage return (13)
			' does not. Marking it handled keeps it out of the note, and focus then moves to
			' Panel_Info.
			If Asc(e.KeyChar) = Keys.LineFeed Then
				SSD_BTN_SSNSave_Click(SSD_BTN_SSNSave, EventArgs.Empty)
				e.Handled = True
				Panel_Info.Focus()
			End If
		End If
	End Sub
	'=================================================================================================================================================================
	Private Sub SSD_LOC_Notes_TextChanged(sender As Object, e As EventArgs) Handles SSD_LOC_Notes.TextChanged
		If Saving = False Then
			If BTN_TradeRange.Text <> CL_PleaseWait Then
				Play_Click()
				SSD_BTN_LNSave.Visible = True
			End If
		End If
	End Sub
	'=================================================================================================================================================================
	Private Sub SSD_BTN_LNSave_Click(sender As Object, e As EventArgs) Handles SSD_BTN_LNSave.Click
		Save_SSDNotes()
	End Sub
	'=================================================================================================================================================================
	Sub Save_SSDNotes()
		If BTN_TradeRange.Text <> CL_PleaseWait Then
			' The button caption doubles as a busy guard. While it reads WAIT, a re-entrant call,
			' which DoEvents makes possible, falls through. DoEvents also repaints the caption
			' before the save work runs.
			If SSD_BTN_LNSave.Text = CheckLang("SAVE") Then
				Play_Click()
				SSD_BTN_LNSave.Text = CheckLang("WAIT")
				Application.DoEvents()
				' With a station selected, the note goes to market column 22. Otherwise
				' AddData_LocationData runs first, then the note is put into LocationData(9) and
				' copied into Ar_DBStore column 9.
				If StationID <> 0 Then
					Ar_DBRegMarkets(StationID, 22) = SSD_LOC_Notes.Text
					AddData_MarketData(StationID)
					DB_RegMarkets_ModEntry()
				Else
					Dim LocID As Long = LocationID
					AddData_LocationData(LocID)
					LocationData(9) = SSD_LOC_Notes.Text
					Ar_DBStore(LocID, 9) = LocationData(9)
					DB_Locations_ModEntry()
				End If
				SSD_BTN_LNSave.Visible = False
				SSD_BTN_LNSave.Text = CheckLang("SAVE")
			End If
		End If
	End Sub
	'=================================================================================================================================================================
	Private Sub SSD_BTN_SSNSave_Click(sender As Object, e As EventArgs) Handles SSD_BTN_SSNSave.Click
		If BTN_TradeRange.Text <> CL_PleaseWait Then
			' The CL_SC caption guards against re-entry in the same way as the location-note save.
			If SSD_BTN_SSNSave.Text = CL_SC Then
				Play_Click()
				SSD_BTN_SSNSave.Text = CL_PleaseWait
				Application.DoEvents()
				Ar_DBStars(SystemID, 7) = SSD_Notebox.Text
				AddData_StarData(SystemID)
				DB_StarSystems_ModEntry()
				SSD_BTN_SSNSave.Visible = False
				SSD_BTN_SSNSave.Text = CL_SC
			End If
			' Refiltering and redisplay run on every non-busy call, even when nothing was saved.
			StarSystemFilterchanged = True
			Filter_StarSystems()
			Filter_Logbook()
			Filter_Region()
			If Nav_StarSystems = True Then Show_StarSystems()
			If Nav_Log = True Then Show_Logbook()
		End If
	End Sub
	'=================================================================================================================================================================
	Private Sub SSD_BTN_Region_Click(sender As Object, e As EventArgs) Handles SSD_BTN_SetRegionCenter.Click
		Play_Click()
		' The button is a toggle. Clicking the current center clears it to 0. Otherwise the
		' clicked system becomes the center, region distances and the bubble are recomputed, and
		' RG_RowID resets to 0. SS_RowID is one-based, hence the - 1.
		If Player.Region_StarID = Ar_FTRStarSystems(SS_RowID - 1, 1) Then
			Player.Region_StarID = 0
			If EveRep.Flight = True Then Call Panel_EventReporter.EventBar(CheckLang("REGION CENTER") & " " & CheckLang("UNSELECTED"), 2, 3, 2000)
		Else
			Player.Region_StarID = Ar_FTRStarSystems(SS_RowID - 1, 1)
			L0_Calc_Distance_of_Region()
			L0_Calc_Region_Bubble()
			RG_RowID = 0
			If EveRep.Flight = True Then Call Panel_EventReporter.EventBar(CheckLang("REGION CENTER") & " " & CheckLang("STORED"), 2, 3, 2000)
		End If
		Show_StarSystems()
		Show_SS_Details(Ar_FTRStarSystems(SS_RowID - 1, 1))
		Save_Player_Data()
	End Sub
	'=================================================================================================================================================================
	Private Sub SSD_BTN_Region_MouseLeave(sender As Object, e As EventArgs)
		' The button stays highlighted while the shown system is the region center.
		If Not Player.Region_StarID = SystemID Then Button_Dehighlight(sender)
	End Sub
	'=================================================================================================================================================================
	Private Sub SSD_BTN_Destination_Click(sender As Object, e As EventArgs) Handles SSD_BTN_SetDestination.Click
		'--------------------------------------------------------------------------------------------------
		If BTN_TradeRange.Text <> CL_PleaseWait Then
			Play_Click()
			ShipDestination.Mode.Manual = True
			' Choosing the current market or the current stored location sets no destination. If
			' both StationID and LocationID are set, the location call runs second. The system
			' itself becomes the target only when both are 0.
			If StationID > 0 And StationID <> Current.MarketID Then
				ShipDestination.Set_Destination_Manual(Ar_DBRegMarkets(StationID, 3), StationID, 0, 0)
			End If
			If LocationID > 0 And LocationID <> Current.StoredID Then
				ShipDestination.Set_Destination_Manual(Ar_DBStore(LocationID, 4), 0, LocationID, 0)
			End If
			If StationID = 0 And LocationID = 0 Then ShipDestination.Set_Destination_Manual(SystemID, 0, 0, 0)
			' The details are refreshed from the region list or the star list, matching the active
			' view, and skipped when that list is empty.
			If Nav_Region = False Then
				If AzFTRStarSystems <> 0 Then
					Show_SS_Details(Ar_FTRStarSystems(SS_RowID - 1, 1))
				End If
			Else
				If AzFTRRegion <> 0 Then
					Show_SS_Details(Ar_FTRRegion(RG_RowID - 1, 1))
				End If
			End If
		End If
	End Sub
	'=================================================================================================================================================================
	Private Sub SSD_BTN_Destination_MouseLeave(sender As Object, e As EventArgs)
		' The highlight is kept only when the destination matches the selected station, or, with
		' no station selected, both the location and the system.
		If StationID = 0 Then
			If Not ShipDestination.Destination.LocationID = LocationID Then Button_Dehighlight(sender) : Exit Sub
			If Not ShipDestination.Destination.StarID = SystemID Then Button_Dehighlight(sender) : Exit Sub
		Else
			If Not ShipDestination.Destination.StationID = StationID Then Button_Dehighlight(sender) : Exit Sub
		End If
	End Sub
	'=================================================================================================================================================================
End Class
