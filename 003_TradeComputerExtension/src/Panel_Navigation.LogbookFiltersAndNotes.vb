' Event handlers for the logbook filter controls and the note editor on the navigation form. Each
' filter keeps a level field, where 0 means no filter and the caption shows the placeholder or
' CL_All. A click cycles the level and its caption, and pressing Enter in a text box sets level 1.
' Every change resets FL_RowID to 0 and then calls Filter_Logbook before Show_Logbook, so the list
' is built from the new filter state. The MouseLeave handlers dehighlight a control only when its
' level is 0, which keeps active filters visibly marked.
Imports System.Math

Partial Public Class Panel_Navigation
	Inherits System.Windows.Forms.Form

	'FILTER LOGBOOK
	Private Sub FL_FTR_system_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FL_FTR_System.MouseLeave
		If FL_FTR_System_Level = 0 Then Button_Dehighlight(sender)
	End Sub

	''' <summary>
	''' Every key plays the click sound, but only Enter (code 13) applies the filter. An empty box,
	''' or one still holding the placeholder, restores the placeholder and level 0 instead of
	''' filtering on that text. SelectAll lets the next typing replace the term, and e.Handled stops
	''' the Enter from reaching the box.
	''' </summary>
	Private Sub FL_FTR_Location_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FL_FTR_Location.KeyPress
		Play_Click()
		If Asc(e.KeyChar) = 13 Then
			FL_RowID = 0
			FL_FTR_Location_Level = 1
			If FL_FTR_Location.Text = "" Or FL_FTR_Location.Text = CheckLang("LOCATION NAME") Then
				FL_FTR_Location.BackColor = Color.Black
				FL_FTR_Location.ForeColor = Color.White
				FL_FTR_Location.Text = CheckLang("LOCATION NAME")
				FL_FTR_Location_Level = 0
			End If
			Filter_Logbook()
			Show_Logbook()
			FL_FTR_Location.SelectAll()
			e.Handled = True
		End If
	End Sub

	Private Sub FL_FTR_Location_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FL_FTR_Location.MouseClick
		Play_Click()
		FL_FTR_Location.Clear()
	End Sub

	Private Sub FL_FTR_Location_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FL_FTR_Location.MouseLeave
		If FL_FTR_Location_Level = 0 Then Button_Dehighlight(sender)
	End Sub

	''' <summary>
	''' The date filter first clears the time filter, so the two are never active together. Each
	''' click advances the level in the cycle 0→1→2→3→4→0, with captions of 7, 15, 30 and 60 days
	''' and then CL_All. For example, a click at level 2 sets "30 " &amp; CL_Days and level 3.
	''' </summary>
	Private Sub FL_FTR_date_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FL_FTR_Date.Click
		Play_Click()
		FL_RowID = 0
		FL_FTR_Time.Text = CL_All
		FL_FTR_Time_Level = 0
		FL_FTR_Time.BackColor = Color.Black
		FL_FTR_Time.ForeColor = Color.White
		If FL_FTR_Date_Level = 0 Then
			FL_FTR_Date.Text = "7 " & CL_Days
			FL_FTR_Date_Level = 1
			Filter_Logbook()
			Show_Logbook()
		ElseIf FL_FTR_Date_Level = 1 Then
			FL_FTR_Date.Text = "15 " & CL_Days
			FL_FTR_Date_Level = 2
			Filter_Logbook()
			Show_Logbook()
		ElseIf FL_FTR_Date_Level = 2 Then
			FL_FTR_Date.Text = "30 " & CL_Days
			FL_FTR_Date_Level = 3
			Filter_Logbook()
			Show_Logbook()
		ElseIf FL_FTR_Date_Level = 3 Then
			FL_FTR_Date.Text = "60 " & CL_Days
			FL_FTR_Date_Level = 4
			Filter_Logbook()
			Show_Logbook()
		ElseIf FL_FTR_Date_Level = 4 Then
			FL_FTR_Date.Text = CL_All
			FL_FTR_Date_Level = 0
			Filter_Logbook()
			Show_Logbook()
		End If
	End Sub

	Private Sub FL_FTR_date_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FL_FTR_Date.MouseLeave
		If FL_FTR_Date_Level = 0 Then Button_Dehighlight(sender)
	End Sub

	''' <summary>
	''' Toggles between TODAY (level 1) and CL_All (level 0), after resetting the date filter for
	''' the same mutual exclusion as the date handler.
	''' </summary>
	Private Sub FL_FTR_time_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FL_FTR_Time.Click
		Play_Click()
		FL_RowID = 0
		FL_FTR_Date_Level = 0
		FL_FTR_Date.Text = CL_All
		FL_FTR_Date.BackColor = Color.Black
		FL_FTR_Date.ForeColor = Color.White
		If FL_FTR_Time_Level = 0 Then
			FL_FTR_Time.Text = CheckLang("TODAY")
			FL_FTR_Time_Level = 1
			Filter_Logbook()
			Show_Logbook()
		Else
			FL_FTR_Time.Text = CL_All
			FL_FTR_Time_Level = 0
			Filter_Logbook()
			Show_Logbook()
		End If
	End Sub

	Private Sub FL_FTR_time_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FL_FTR_Time.MouseLeave
		If FL_FTR_Time_Level = 0 Then Button_Dehighlight(sender)
	End Sub

	Private Sub FL_FTR_Notes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FL_FTR_Notes.Click
		Play_Click()
		FL_FTR_Notes.Clear()
	End Sub

	''' <summary>
	''' Works like the location box, except that the placeholder is CL_All, so typing that word
	''' clears the filter rather than searching for it.
	''' </summary>
	Private Sub FL_FTR_Notes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FL_FTR_Notes.KeyPress
		Play_Click()
		If Asc(e.KeyChar) = 13 Then
			FL_RowID = 0
			FL_FTR_Note_Level = 1
			If FL_FTR_Notes.Text = "" Or FL_FTR_Notes.Text = CL_All Then
				FL_FTR_Notes.BackColor = Color.Black
				FL_FTR_Notes.ForeColor = Color.White
				FL_FTR_Notes.Text = CL_All
				FL_FTR_Note_Level = 0
			End If
			Filter_Logbook()
			Show_Logbook()
			FL_FTR_Notes.SelectAll()
			e.Handled = True
		End If
	End Sub

	Private Sub FL_FTR_Notes_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FL_FTR_Notes.MouseLeave
		If FL_FTR_Note_Level = 0 Then Button_Dehighlight(sender)
	End Sub

	Private Sub FL_FTR_distance_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FL_FTR_Distance.MouseLeave
		If FL_FTR_Distance_Level = 0 Then Button_Dehighlight(sender)
	End Sub

	''' <summary>
	''' Cycles through three states: 0 shows JUMPS and moves to 1, 1 shows CRUISE and moves to 2,
	''' and 2 returns to CL_All and 0.
	''' </summary>
	Private Sub FL_FTR_distance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FL_FTR_Distance.Click
		Play_Click()
		FL_RowID = 0
		If FL_FTR_Distance_Level = 0 Then
			FL_FTR_Distance.Text = CheckLang("JUMPS")
			FL_FTR_Distance_Level = 1
			Filter_Logbook()
			Show_Logbook()
		ElseIf FL_FTR_Distance_Level = 1 Then
			FL_FTR_Distance.Text = CheckLang("CRUISE")
			FL_FTR_Distance_Level = 2
			Filter_Logbook()
			Show_Logbook()
		ElseIf FL_FTR_Distance_Level = 2 Then
			FL_FTR_Distance.Text = CL_All
			FL_FTR_Distance_Level = 0
			Filter_Logbook()
			Show_Logbook()
		End If
	End Sub

	Private Sub FL_FTR_Reset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FL_FTR_Reset_WD0.Click
		Play_Click()
		' The selected entry's database ID is read before Filter_Logbook rebuilds Ar_FTRLogbook,
		' because afterwards FL_RowID would point at a different row.
		Dim RowID As Integer = Ar_FTRLogbook(FL_RowID, 1)

		FL_FTR_System_Level = 0
		FL_FTR_Date_Level = 0
		FL_FTR_Time_Level = 0
		FL_FTR_Location_Level = 0
		FL_FTR_Distance_Level = 0
		FL_FTR_Note_Level = 0
		FL_FTR_Type_Level = 0

		FL_FTR_System.Text = CheckLang("STAR SYSTEM NAME")
		FL_FTR_Date.Text = CL_All
		FL_FTR_Time.Text = CL_All
		FL_FTR_Location.Text = CheckLang("LOCATION NAME")
		FL_FTR_Distance.Text = CL_All
		FL_FTR_Notes.Text = CL_All

		FL_FTR_System.BackColor = Color.Black
		FL_FTR_System.ForeColor = Color.White
		FL_FTR_Date.BackColor = Color.Black
		FL_FTR_Date.ForeColor = Color.White
		FL_FTR_Time.BackColor = Color.Black
		FL_FTR_Time.ForeColor = Color.White
		FL_FTR_Location.BackColor = Color.Black
		FL_FTR_Location.ForeColor = Color.White
		FL_FTR_Distance.BackColor = Color.Black
		FL_FTR_Distance.ForeColor = Color.White
		FL_FTR_Notes.BackColor = Color.Black
		FL_FTR_Notes.ForeColor = Color.White
		FL_TXT_Note.Focus()

		Filter_Logbook()

		' Finds the same entry in the unfiltered result by matching column 1. If the entry is
		' absent, FL_RowID keeps its previous index.
		For i As Long = 0 To AzFTRLogbook
			If Ar_FTRLogbook(i, 1) = RowID Then
				FL_RowID = i
				Exit For
			End If
		Next i
		Show_Logbook()
		FL_Select_Row(FL_RowID)
	End Sub

	'SAVE NOTES
	Private Sub FLD_BTN_SaveNote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FLD_BTN_SaveNote.Click
		Save_FLNotes()
	End Sub

	''' <summary>
	''' Any edit shows the save button. Save_FLNotes hides it again.
	''' </summary>
	Private Sub FLD_LogNotes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FLD_LogNotes.TextChanged
		Play_Click()
		FLD_BTN_SaveNote.Visible = True
	End Sub

	Private Sub FLD_Notes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FLD_LogNotes.KeyPress
		' Only a line feed (code 10) saves; a plain Enter (code 13) is left to the text box. Focus
		' then moves to Panel_Info.
		If Asc(e.KeyChar) = 10 Then
			Save_FLNotes()
			e.Handled = True
			Panel_Info.Focus()
		End If
	End Sub

	'SAVE
	Sub Save_FLNotes()
		' Column 1 of the filtered array maps the selected row to its Ar_DBLogbook index, and the
		' note is stored in column 7. Log_edit is set before the entry is added and modified in
		' the database. The list is then filtered and shown again so it reflects the new note.
		Play_Click()
		TL_SelectID = Ar_FTRLogbook(FL_RowID, 1)
		Ar_DBLogbook(TL_SelectID, 7) = FLD_LogNotes.Text
		Log_edit = True
		AddData_LogbookData(AzLogbook)
		DB_Logbook_ModEntry()
		FLD_BTN_SaveNote.Visible = False
		Filter_Logbook()
		Show_Logbook()
	End Sub
	Private Sub FRM_Logbook_MouseMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles FRM_Logbook.MouseMove
		' Moving the mouse over the logbook frame hides the row highlight and resets its Top to 0.
		If FL_Row_Highlight.Visible = True Then
			FL_Row_Highlight.Visible = False
			FL_Row_Highlight.Top = 0
		End If
	End Sub

End Class
