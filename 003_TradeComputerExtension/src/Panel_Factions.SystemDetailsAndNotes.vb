' Shows one star system's details and notes from the in-memory star tables, saves edited notes,
' and loads the systems of a faction from SQLite. Show_SystemDetails reads the Current.StarID row
' of Ar_DBStars, together with any matching Ar_CartoStars entries, into the SSD labels and picture
' boxes. Save_Notes writes the note box back into column 7 of either that star or the selected
' faction system. QRY_FactionSystems fills Ar_FactionSystems, which Save_Notes and BTN_Notes_Click
' index as FactionSubID(FactionID) - 1. The Saving flag is shared: the details view waits for it
' to clear, then sets it while loading the note text.
Imports System.Data.SQLite
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Panel_Factions
	Inherits System.Windows.Forms.Form

#Region "StarSystem"
	Public Sub Show_SystemDetails()
		Dim CartoStar_Arr
		Dim Y As Long
		Dim ArrayIndex As Integer
		Dim CartoPicFile As String = ""
		Dim TransientGDIImageObjectRef As Image = Nothing
		' Has room for 101 matches; column 1 holds the Ar_CartoStars index and column 2 that
		' entry's column 5, which ArrSort uses to pick row 0.
		CartoStar_Arr = New Object(100, 7) {}
		SSD_RowID = 0
		' Pumps window messages until any running save clears Saving, so the arrays are not read
		' half-written.
		While Saving
			Application.DoEvents()
		End While

		TB_Data.Visible = False

		GetSystemFactions(Current.StarID)

		FRM_StarSystems.Visible = False

		SSD_TXT_StarSystemName.Text = Ar_DBStars(Current.StarID, 2) & " " & CL_StarSystem
		FRM_SSD.Visible = True

		Faction_Row_Highlight.Visible = False

		SSD_BTN_SSNSave.Visible = False
		FRM_SSD_Notes.Visible = True

		ArrayIndex = 0

		For Y = 1 To AzCartoStars
			If Ar_CartoStars(Y, 1) = Current.StarID Then
				CartoStar_Arr(ArrayIndex, 1) = Y
				CartoStar_Arr(ArrayIndex, 2) = Ar_CartoStars(Y, 5)
				ArrayIndex += 1
			End If
		Next

		If ArrayIndex > 0 Then
			If ArrayIndex > 1 Then
				ArrSort(-2, CartoStar_Arr, ArrayIndex)
			End If

			' Builds the image path from the star's name and the carto entry's column 2, for
			' example CartoPicsPath & star name & "\" & entry & ".png".
			CartoPicFile = CartoPicsPath & Ar_DBStars(Ar_CartoStars(CartoStar_Arr(0, 1), 1), 2) & "\" & Ar_CartoStars(CartoStar_Arr(0, 1), 2) & ".png"

			If File.Exists(CartoPicFile) Then
				' Copying into a new Bitmap and then disposing the loaded image releases the lock
				' that Image.FromFile holds on the file.
				TransientGDIImageObjectRef = Image.FromFile((CartoPicFile).Replace("\"c, IO.Path.DirectorySeparatorChar))
				'## +++ CUR-200901 +++ CUR-200901 StarImage memory leak theory (not to overload a non-authorized visitor brain ;-)
				SSD_PIC_Star.Image = New Bitmap(TransientGDIImageObjectRef)
				TransientGDIImageObjectRef.Dispose()

				SSD_Value_StarClass.Text = Ar_CartoStars(CartoStar_Arr(0, 1), 4)
			Else
				' Carto entries exist but there is no image file, so a generic icon is shown; with
				' no entries at all the other resource is used.
				SSD_PIC_Star.Image = My.Resources.Icon_Star
			End If
		Else
			SSD_PIC_Star.Image = My.Resources.Star
		End If

		For Y = 1 To AzAllegiance
			If Ar_LANG_Allegiance(Y, 2) = Ar_DBStars(Current.StarID, 14) Then
				SSD_PIC_Allegiance.Image = GFX_AllegianceTypes(Y)
				Exit For
			End If
		Next

		SSD_Value_Coordinates.Text = Ar_DBStars(Current.StarID, 3) & " | " & Ar_DBStars(Current.StarID, 4) & " | " & Ar_DBStars(Current.StarID, 5)

		' Column 8 is an index into Ar_DBStarTypes, where 0 means unknown; both branches replace
		' the star class taken from the carto entry.
		If Ar_DBStars(Current.StarID, 8) = 0 Then
			SSD_Value_StarClass.Text = CL_Unknown
			SSD_Value_Scoopable.Text = CL_Unknown

		Else
			SSD_Value_StarClass.Text = Ar_DBStarTypes(Ar_DBStars(Current.StarID, 8), 4)
			' Column 3 of the star type is the scoopable flag, and only 0 means not scoopable.
			If Ar_DBStarTypes(Ar_DBStars(Current.StarID, 8), 3) = 0 Then
				SSD_Value_Scoopable.Text = CL_No
			Else
				SSD_Value_Scoopable.Text = CL_Yes
			End If
		End If

		' Column 6 takes values 0 to 4; any other value leaves the previous text in place.
		If Ar_DBStars(Current.StarID, 6) = 0 Then
			SSD_Value_SOK.Text = CL_Unknown
		End If
		If Ar_DBStars(Current.StarID, 6) = 1 Then
			SSD_Value_SOK.Text = CL_Visited
		End If
		If Ar_DBStars(Current.StarID, 6) = 2 Then
			SSD_Value_SOK.Text = CL_Scanned
		End If
		If Ar_DBStars(Current.StarID, 6) = 3 Then
			SSD_Value_SOK.Text = CL_Explored
		End If
		If Ar_DBStars(Current.StarID, 6) = 4 Then
			SSD_Value_SOK.Text = CL_Mapped
		End If

		' A visit count of 1 has no earlier visit to show; otherwise the stored OLE Automation
		' date is converted for display.
		If Ar_DBStars(Current.StarID, 19) = 1 Then
			SSD_Value_Visits.Text = CheckLang("FIRST VISIT")
			SSD_Value_LVisit.Text = CL_NoData
		Else
			SSD_Value_Visits.Text = Ar_DBStars(Current.StarID, 19)
			SSD_Value_LVisit.Text = Date.FromOADate(Query_StarLastVisit(Current.StarName))
		End If


		If Ar_DBStars(Current.StarID, 14) = "" Then
			SSD_Value_SystemAllegiance.Text = CL_Unknown
		Else
			SSD_Value_SystemAllegiance.Text = Ar_DBStars(Current.StarID, 14)
		End If

		If Ar_DBStars(Current.StarID, 11) = "" Then
			SSD_Value_SystemGov.Text = CL_Unknown
		Else
			SSD_Value_SystemGov.Text = Ar_DBStars(Current.StarID, 11)
		End If

		If Ar_DBStars(Current.StarID, 12) = "" Then
			SSD_Value_SystemSec.Text = CL_Unknown
		Else
			Dim MyText As String
			MyText = Ar_DBStars(Current.StarID, 12)
			If MyText = Nothing Then MyText = ""

			' The checks run in order, so a later keyword overrides an earlier colour; text with
			' none of them keeps the colour from the last shown system.
			If MyText.Contains("HIGH") Then SSD_Value_SystemSec.ForeColor = Color.Lime
			If MyText.Contains("MEDIUM") Then SSD_Value_SystemSec.ForeColor = Color.Yellow
			If MyText.Contains("LOW") Then SSD_Value_SystemSec.ForeColor = Color.Red
			If MyText.Contains("ANARCHY") Then SSD_Value_SystemSec.ForeColor = Color.Red

			SSD_Value_SystemSec.Text = CheckLang(MyText)
		End If

		If Ar_DBStars(Current.StarID, 9) = "" Then
			' This is the only reset of the security colour to white, and it happens only when the
			' faction column is empty.
			SSD_Value_SystemSec.ForeColor = Color.White
			SSD_Value_SystemFaction.Text = CL_Unknown
			SSD_Value_SystemFState.Text = CL_Unknown
		Else

			SSD_Value_SystemFaction.Text = Ar_DBStars(Current.StarID, 9)
			If Ar_DBStars(Current.StarID, 10) = "" Then
				SSD_Value_SystemFState.Text = CL_None
			Else
				SSD_Value_SystemFState.Text = CheckLang(Ar_DBStars(Current.StarID, 10))
			End If
		End If

		If Ar_DBStars(Current.StarID, 13) = "" Then
			SSD_Value_SystemEco.Text = CL_Unknown
		Else
			SSD_Value_SystemEco.Text = ""
			' Matches the stored economy against the language table and shows the row with the
			' same index from Ar_DBEconomy; with no match the label stays blank.
			For Y = 0 To AzEconomy - 1
				If Ar_LANG_Economy(Y, 2) = Ar_DBStars(Current.StarID, 13) Then
					SSD_Value_SystemEco.Text = Ar_DBEconomy(Y, 2)
					Exit For
				End If
			Next
		End If

		If Ar_DBStars(Current.StarID, 15) = "" Then
			SSD_Value_Population.Text = CL_Unknown
		Else
			SSD_Value_Population.Text = GetRealPop(Ar_DBStars(Current.StarID, 15))
		End If


#Region "StarSystemNotes"
		' Assigning the text fires TextChanged, which shows the save button, so the button is
		' hidden again after loading.
		Saving = True
		SSD_Notebox.Text = Ar_DBStars(Current.StarID, 7)
		SSD_Head_Notes.Text = (CheckLang("STAR SYSTEM NOTES"))
		Saving = False
		SSD_BTN_SSNSave.Visible = False
#End Region

		Refresh()
	End Sub

#End Region

	Private Sub BTN_Notes_Click(sender As Object, e As EventArgs) Handles BTN_Notes.Click
		' A second click slides the chart down 10 pixels every 10 ms until it is past
		' FRM_Factions, then hides it and the notes frame.
		If FRM_SSD_Notes.Visible = True Then
			For I1 As Integer = FactionChart.Top To FRM_Factions.Height + 6 Step 10
				FactionChart.Top = I1
				Application.DoEvents()
				System.Threading.Thread.Sleep(10)
			Next
			FactionChart.Visible = False
			Button_Dehighlight(sender)
			FRM_SSD_Notes.Visible = False
			Exit Sub

		End If
		' In faction mode the heading uses the name in column 3 of the selected faction system; a
		' FactionSubID of 0 means no row is selected.
		If FactionSubID(FactionID) > 0 Then SSD_Head_Notes.Text = Ar_FactionSystems(FactionSubID(FactionID) - 1, 3) & " " & CheckLang("STAR SYSTEM NOTES")
		FRM_SSD_Notes.Visible = True
		FRM_SSD_Notes.BringToFront()

	End Sub

	Private Sub BTN_Notes_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Notes.MouseLeave
		If FRM_SSD_Notes.Visible = False Then
			Button_Dehighlight(sender)
		End If
	End Sub

	Private Sub BTN_Notes_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Notes.MouseMove
		Button_Highlight(sender)
	End Sub

	''' <summary>
	''' This fires on every change, including the load in Show_SystemDetails, so it cannot tell user
	''' edits from loading.
	''' </summary>
	Private Sub SSD_Notebox_TextChanged(sender As Object, e As EventArgs) Handles SSD_Notebox.TextChanged
		Play_Click()
		SSD_BTN_SSNSave.Visible = True
	End Sub

	Private Sub TB_Notes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles SSD_Notebox.KeyPress
		Dim ejcode As Integer

		ejcode = Asc(e.KeyChar)
		' Character code 10 (line feed) saves the notes, and setting Handled keeps it from being
		' inserted into the text.
		If Asc(e.KeyChar) = 10 Then
			Save_Notes()
			e.Handled = True
			Panel_Info.Focus()
		End If
	End Sub

	Private Sub SSD_BTN_SSNSave_Click(sender As Object, e As EventArgs) Handles SSD_BTN_SSNSave.Click
		Save_Notes()
	End Sub

	Sub Save_Notes()
		Dim TargetStarID As Integer
		Play_Click()
		SSD_BTN_SSNSave.Text = CL_PleaseWait
		Application.DoEvents()

		' The button colour acts as the mode. VELRELIN_Color means the current system is shown;
		' otherwise the notes belong to the selected faction row.
		If BTN_Factions.BackColor = VELRELIN_Color Then
			'### StarSystem is a trade partner
			TargetStarID = Current.StarID
		Else
			' In faction mode, saving with no selected row only restores the button caption and
			' writes nothing.
			If FactionSubID(FactionID) = 0 Then
				SSD_BTN_SSNSave.Text = CL_SC
				Exit Sub
			End If
			' Column 2 of a faction system row holds the star index used as the first subscript of
			' Ar_DBStars.
			TargetStarID = Ar_FactionSystems(FactionSubID(FactionID) - 1, 2)
		End If

		' The note is stored in the array first, then passed to AddData_StarData and
		' DB_StarSystems_ModEntry to be persisted.
		Ar_DBStars(TargetStarID, 7) = SSD_Notebox.Text
		AddData_StarData(TargetStarID)
		DB_StarSystems_ModEntry()

		' Notes can affect the navigation filters, so all three lists are filtered again, and
		' whichever one is open is redrawn.
		Panel_Navigation.StarSystemFilterchanged = True
		Panel_Navigation.Filter_StarSystems()
		Panel_Navigation.Filter_Logbook()
		Panel_Navigation.Filter_Region()

		If Panel_Navigation.Visible = True Then
			If Nav_StarSystems = True Then Panel_Navigation.Show_StarSystems()
			If Nav_Region = True Then Panel_Navigation.Show_Region()
			If Nav_Log = True Then Panel_Navigation.Show_Logbook()
		End If
		SSD_BTN_SSNSave.Visible = False
		SSD_BTN_SSNSave.Text = CL_SC
		SSD_Head_Notes.Focus()
	End Sub

	Sub QRY_FactionSystems(FactionName As String)
		Dim Database As String
		Dim SQL_Qry As String = ""
		Dim Z As Long
		Dim FSAR As Long

		' One connection counts the matching rows, and a second connection reads them after the
		' array has been sized to that count.
		Database = "Data Source=" & AppPath & "\DB\VELRELIN_Factions.db;"

		Using SQLConnector As New SQLiteConnection(Database)
			SQLConnector.Open()

			'### SQL Query = search by name
			SQL_Qry = "SELECT COUNT(*) FROM public_Factions WHERE FactionName = @FactionName"

			Using SQLCommander As New SQLiteCommand(SQL_Qry, SQLConnector)
				SQLCommander.Parameters.AddWithValue("@FactionName", FactionName)
				AzFactionSystems = Convert.ToInt32(SQLCommander.ExecuteScalar())
			End Using
		End Using
		'#### Feedreader aktivieren ####
		SQL_Qry = "SELECT * FROM public_Factions WHERE FactionName = @FactionName ORDER BY StarName ASC"
		' For example, 3 rows give Ar_FactionSystems(2, 10); 0 rows give an empty array.
		ReDim Ar_FactionSystems(AzFactionSystems - 1, 10)
		Using SQLConnector As New SQLiteConnection(Database)
			SQLConnector.Open()

			Using SQLCommander As New SQLiteCommand(SQL_Qry, SQLConnector)
				SQLCommander.Parameters.AddWithValue("@FactionName", FactionName)

				Using SQLReader As SQLiteDataReader = SQLCommander.ExecuteReader()

					For FSAR = 0 To AzFactionSystems - 1
						SQLReader.Read()
						For Z = 0 To 9
							' Reader columns 0 to 9 go into array columns 1 to 10, so column 0 of
							' each row is left unused.
							Ar_FactionSystems(FSAR, Z + 1) = SQLReader.GetValue(Z)
						Next
					Next
				End Using
			End Using
		End Using
	End Sub

End Class
