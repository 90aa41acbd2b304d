' Handles the hangar list's sort buttons, the hover overlay on the five ship pictures, and the
' five personal note tabs of the personal panel. Each sort click shown here sets one Sort_* flag
' and clears the other six, toggles SortDir, and then recolors, re-sorts and redraws through
' Color_SRT_Buttons, Sort_HangarList and Show_HangarList. Hovering a picture turns its slot digit
' plus the scrollbar value into HovID, and the overlay buttons use HovID to read row HovID - 1 of
' Ar_FTRPlayerShips. Note edits go into Player.Note1..Note5 as they are typed but are persisted
' only by Save_Notes, while tab names are edited in a floating TB_Rename box and saved with
' Save_Player_Data.
Imports System.Windows.Forms
Imports System.Text
Imports System.Data.SQLite
Imports System.Math
Imports System.Drawing
Imports Newtonsoft
Imports Newtonsoft.Json

Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

    'HANGAR SORTING BUTTONS - PUBLIC VARIABLES

    'SORT DIRECTION VARIABLES

#Region "BUTTON ACTION FUNCTIONS"

    'SORT TYPE BUTTONS - MILEAGE
    Private Sub SRT_Mileage_Click(sender As Object, e As EventArgs) Handles SRT_Mileage.Click
        ' Clicking the column that is already active flips SortDir between 0 and 1, and switching
        ' from another column always starts at 0. For example, with Mileage active and SortDir 0,
        ' a second Mileage click gives 1, and a following Playtime click gives 0 again.
        MD_SoundFX.Play_Click()
        If Sort_Mileage = True Then
            If SortDir = 0 Then
                SortDir = 1
            Else
                SortDir = 0
            End If
        Else
            SortDir = 0
        End If

        ' All seven flags are written before Color_SRT_Buttons runs, because the coloring, the
        ' sort and the hover handlers below all read these flags to find the single active column.
        Sort_Size = False
        Sort_Distance = False
        Sort_Type = False
        Sort_Value = False
        Sort_Name = False
        Sort_Mileage = True
        Sort_Playtime = False
        Color_SRT_Buttons()
        Sort_HangarList()
        Show_HangarList()
    End Sub

    'SORT TYPE BUTTONS - PLAYTIME
    Private Sub SRT_PlayTime_Click(sender As Object, e As EventArgs) Handles SRT_PlayTime.Click
        ' Same toggle rule as the mileage button, applied to the Playtime flag.
        MD_SoundFX.Play_Click()
        If Sort_Playtime = True Then
            If SortDir = 0 Then
                SortDir = 1
            Else
                SortDir = 0
            End If
        Else
            SortDir = 0
        End If

        Sort_Size = False
        Sort_Distance = False
        Sort_Type = False
        Sort_Value = False
        Sort_Name = False
        Sort_Mileage = False
        Sort_Playtime = True
        Color_SRT_Buttons()
        Sort_HangarList()
        Show_HangarList()
    End Sub

    'SORT TYPE BUTTONS - VALUE
    Private Sub SRT_Value_Click(sender As Object, e As EventArgs) Handles SRT_Value.Click
        ' Same toggle rule, applied to the Value flag.
        MD_SoundFX.Play_Click()
        If Sort_Value = True Then
            If SortDir = 0 Then
                SortDir = 1
            Else
                SortDir = 0
            End If
        Else
            SortDir = 0
        End If

        ' The order of these assignments does not matter, since all seven are set before anything
        ' reads them.
        Sort_Value = True
        Sort_Distance = False
        Sort_Type = False
        Sort_Name = False
        Sort_Size = False
        Sort_Mileage = False
        Sort_Playtime = False
        Color_SRT_Buttons()
        Sort_HangarList()
        Show_HangarList()
    End Sub

    'SORT TYPE BUTTON - DISTANCE
    Private Sub SRT_Distance_Click(sender As Object, e As EventArgs) Handles SRT_Distance.Click
        ' Same toggle rule, applied to the Distance flag.
        MD_SoundFX.Play_Click()
        If Sort_Distance = True Then
            If SortDir = 0 Then
                SortDir = 1
            Else
                SortDir = 0
            End If
        Else
            SortDir = 0
        End If

        Sort_Distance = True
        Sort_Name = False
        Sort_Type = False
        Sort_Value = False
        Sort_Size = False
        Sort_Mileage = False
        Sort_Playtime = False
        Color_SRT_Buttons()
        Sort_HangarList()
        Show_HangarList()
    End Sub

    ''' <summary>
    ''' Serves all seven sort buttons and identifies the sender by its control Name string, so these
    ''' literals must match the designer names exactly. On a mismatch, the active button would be
    ''' dehighlighted when the cursor leaves it.
    ''' </summary>
    Private Sub SRT_Name_MouseLeave(sender As Object, e As EventArgs) Handles SRT_Distance.MouseLeave, SRT_Mileage.MouseLeave, SRT_PlayTime.MouseLeave, SRT_Size.MouseLeave, SRT_Type.MouseLeave, SRT_Value.MouseLeave, SRT_Name.MouseLeave
        Dim TMP_Sender As Control = DirectCast(sender, Control)

        ' The active sort button keeps its highlighted look, and only inactive buttons fall back
        ' to normal.
        If (TMP_Sender.Name = "SRT_Name" And Sort_Name = True) Then Exit Sub
        If (TMP_Sender.Name = "SRT_Type" And Sort_Type = True) Then Exit Sub
        If (TMP_Sender.Name = "SRT_Size" And Sort_Size = True) Then Exit Sub
        If (TMP_Sender.Name = "SRT_Mileage" And Sort_Mileage = True) Then Exit Sub
        If (TMP_Sender.Name = "SRT_PlayTime" And Sort_Playtime = True) Then Exit Sub
        If (TMP_Sender.Name = "SRT_Value" And Sort_Value = True) Then Exit Sub
        If (TMP_Sender.Name = "SRT_Distance" And Sort_Distance = True) Then Exit Sub

        'button not selected
        Button_Dehighlight(DirectCast(sender, Control))
    End Sub

    ''' <summary>
    ''' Mirrors the leave handler: the active button is skipped, so Button_Highlight only ever
    ''' touches inactive buttons as the mouse moves over them.
    ''' </summary>
    Private Sub SRT_Name_MouseMove(sender As Object, e As MouseEventArgs) Handles SRT_Distance.MouseMove, SRT_Mileage.MouseMove, SRT_PlayTime.MouseMove, SRT_Size.MouseMove, SRT_Type.MouseMove, SRT_Value.MouseMove, SRT_Name.MouseMove
        Dim TMP_Sender As Control = DirectCast(sender, Control)

        If (TMP_Sender.Name = "SRT_Name" And Sort_Name = True) Then Exit Sub
        If (TMP_Sender.Name = "SRT_Type" And Sort_Type = True) Then Exit Sub
        If (TMP_Sender.Name = "SRT_Size" And Sort_Size = True) Then Exit Sub
        If (TMP_Sender.Name = "SRT_Mileage" And Sort_Mileage = True) Then Exit Sub
        If (TMP_Sender.Name = "SRT_PlayTime" And Sort_Playtime = True) Then Exit Sub
        If (TMP_Sender.Name = "SRT_Value" And Sort_Value = True) Then Exit Sub
        If (TMP_Sender.Name = "SRT_Distance" And Sort_Distance = True) Then Exit Sub

        'button highlighted
        Button_Highlight(DirectCast(sender, Control))
    End Sub

#End Region

#Region "HANGAR IMAGE"

    'HANGAR IMAGE DATA BUTTON
    Private Sub BTN_ImageData_Click(sender As Object, e As EventArgs) Handles BTN_ImageData.Click
        Dim TMP_IndexV As Long = SB_Hangar.Value
        ' HovID is 1-based (slot digit plus scroll offset), hence the HovID - 1 row index. Column
        ' 1 of the row is taken as the ship ID, and column 2 is a row index into Ar_DBShips, whose
        ' column 2 supplies the ship type.
        ShipID_selected = Ar_FTRPlayerShips(HovID - 1, 1)
        ShipType_selected = MD_VELRELIN_Vars.Ar_DBShips(Ar_FTRPlayerShips(HovID - 1, 2), 2)

        CameraObject = ShipType_selected
        ' The form becomes fully transparent rather than closed while Panel_Camera shows the
        ' selected ship type. Both overlay buttons are hidden, which lets the picture MouseLeave
        ' handler clear HovID again.
        Opacity = 0
        CameraPanelUsedBy = "Ship"
        Panel_Camera.Show()
        BTN_ImageData.Visible = False
        BTN_SetDestination.Visible = False
    End Sub

    Private Sub BTN_ImageData_MouseLeave(sender As Object, e As EventArgs) Handles BTN_ImageData.MouseLeave
        Button_Dehighlight(DirectCast(sender, Control))
    End Sub

    Private Sub BTN_ImageData_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_ImageData.MouseMove
        Button_Highlight(DirectCast(sender, Control))
    End Sub

    'HANGAR SET DESTINATION BUTTON
    Private Sub BTN_SetDestination_Click(sender As Object, e As EventArgs) Handles BTN_SetDestination.Click

        ' Column 8 of the hovered row is resolved to a star ID. Columns 8 and 9 together give the
        ' market ID, and column 9 is the value compared with Current.MarketName in the picture
        ' MouseMove handler.
        Dim TMP_DeptStarID As Integer = Stars_FindID(Ar_FTRPlayerShips(HovID - 1, 8), 0)
        Dim TMP_DeptMarketID As Integer = Query_Get_MarketID(Ar_FTRPlayerShips(HovID - 1, 8), Ar_FTRPlayerShips(HovID - 1, 9))

        MD_SoundFX.Play_Click()
        ' Manual mode is switched on before the destination is passed in, on the same line.
        ShipDestination.Mode.Manual = True : ShipDestination.Set_Destination_Manual(TMP_DeptStarID, TMP_DeptMarketID, 0, 0)

    End Sub

    ''' <summary>
    ''' Picture controls end in their slot digit 1-5, so the last character of the name gives the
    ''' slot, and adding SB_Hangar.Value gives the list position. For example, slot 3 with the
    ''' scrollbar at 4 gives 7, which is row 6 of Ar_FTRPlayerShips. Only one character is read, so
    ''' this holds for at most nine slots.
    ''' </summary>
    Private Sub HG_ShipPic1_MouseLeave(sender As Object, e As EventArgs) Handles HG_ShipPic1.MouseLeave, HG_ShipPic2.MouseLeave, HG_ShipPic3.MouseLeave, HG_ShipPic4.MouseLeave, HG_ShipPic5.MouseLeave
        Dim TMP_CheckID As Long
        Dim TMP_IndexV As Long

        TMP_CheckID = Val(Microsoft.VisualBasic.Right(DirectCast(sender, Control).Name, 1))

        TMP_IndexV = SB_Hangar.Value
        TMP_CheckID = TMP_CheckID + TMP_IndexV

        ' HovID is cleared and the list redrawn only when the overlay button is already hidden and
        ' the event comes from a slot other than the hovered one.
        If BTN_ImageData.Visible = True Then Exit Sub
        If TMP_CheckID = HovID Then Exit Sub

        HovID = 0
        Show_HangarList()
    End Sub

    Private Sub HG_ShipPic1_MouseMove(sender As Object, e As MouseEventArgs) Handles HG_ShipPic1.MouseMove, HG_ShipPic2.MouseMove, HG_ShipPic3.MouseMove, HG_ShipPic4.MouseMove, HG_ShipPic5.MouseMove
        Dim TMP_CheckID As Long = Val(Microsoft.VisualBasic.Right(DirectCast(sender, Control).Name, 1))
        ' Find with searchAllChildren set to True also looks inside nested containers, and element
        ' 0 is used as the single matching picture.
        Dim tmpControl As Control() = MyBase.Controls.Find("HG_ShipPic" & TMP_CheckID, True)

        TMP_CheckID = TMP_CheckID + SB_Hangar.Value

        ' Repeated MouseMove events over the picture that already shows the overlay return early
        ' instead of repositioning the buttons each time.
        If TMP_CheckID = HovID And BTN_ImageData.Visible = True Then Exit Sub

        HovID = TMP_CheckID

        ' The image button sits flush with the picture's bottom edge at full width. For example, a
        ' picture with Top 100 and Height 150 and a button with Height 30 gives Top 220.
        BTN_ImageData.Top = tmpControl(0).Top + tmpControl(0).Height - BTN_ImageData.Height
        BTN_ImageData.Left = tmpControl(0).Left
        BTN_ImageData.Width = tmpControl(0).Width
        BTN_ImageData.Visible = True

        ' Set Destination is offered only when the ship is at a market other than the current one
        ' and is not the current ship. Both conditions must hold because And is used.
        If Current.MarketName <> Ar_FTRPlayerShips(HovID - 1, 9) And CurrentShip.ShipID <> Ar_FTRPlayerShips(HovID - 1, 1) Then
            ' The button is placed 10 pixels in from the picture's top-right corner.
            BTN_SetDestination.Top = tmpControl(0).Top + 10
            BTN_SetDestination.Left = tmpControl(0).Left + tmpControl(0).Width - BTN_SetDestination.Width - 10
            BTN_SetDestination.Visible = True
        Else
            BTN_SetDestination.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Movement over any row label, row background or the list back hides the image button. With it
    ''' hidden, the picture MouseLeave handler is free to reset HovID.
    ''' </summary>
    Private Sub HG_Value_Station4_MouseMove(sender As Object, e As MouseEventArgs) Handles HG_Back1.MouseMove, HG_Back2.MouseMove, HG_Back3.MouseMove, HG_Back4.MouseMove, HG_Back5.MouseMove, HG_TXT_Distance1.MouseMove, HG_TXT_Distance2.MouseMove, HG_TXT_Distance3.MouseMove, HG_TXT_Distance4.MouseMove, HG_TXT_Distance5.MouseMove, HG_TXT_Mileage1.MouseMove, HG_TXT_Mileage2.MouseMove, HG_TXT_Mileage3.MouseMove, HG_TXT_Mileage4.MouseMove, HG_TXT_Mileage5.MouseMove, HG_TXT_ShipSize1.MouseMove, HG_TXT_ShipSize2.MouseMove, HG_TXT_ShipSize3.MouseMove, HG_TXT_ShipSize4.MouseMove, HG_TXT_ShipSize5.MouseMove, HG_TXT_Station1.MouseMove, HG_TXT_Station2.MouseMove, HG_TXT_Station3.MouseMove, HG_TXT_Station4.MouseMove, HG_TXT_Station5.MouseMove, HG_TXT_StarSystem1.MouseMove, HG_TXT_StarSystem2.MouseMove, HG_TXT_StarSystem3.MouseMove, HG_TXT_StarSystem4.MouseMove, HG_TXT_StarSystem5.MouseMove, HG_TXT_Value1.MouseMove, HG_TXT_Value2.MouseMove, HG_TXT_Value3.MouseMove, HG_TXT_Value4.MouseMove, HG_TXT_Value5.MouseMove, HG_Value_Distance1.MouseMove, HG_Value_Distance2.MouseMove, HG_Value_Distance3.MouseMove, HG_Value_Distance4.MouseMove, HG_Value_Distance5.MouseMove, HG_Value_Mileage1.MouseMove, HG_Value_Mileage2.MouseMove, HG_Value_Mileage3.MouseMove, HG_Value_Mileage4.MouseMove, HG_Value_Mileage5.MouseMove, HG_Value_ShipName1.MouseMove, HG_Value_ShipName2.MouseMove, HG_Value_ShipName3.MouseMove, HG_Value_ShipName4.MouseMove, HG_Value_ShipName5.MouseMove, HG_Value_Size1.MouseMove, HG_Value_Size2.MouseMove, HG_Value_Size3.MouseMove, HG_Value_Size4.MouseMove, HG_Value_Size5.MouseMove, HG_Value_SType1.MouseMove, HG_Value_SType2.MouseMove, HG_Value_SType3.MouseMove, HG_Value_SType4.MouseMove, HG_Value_SType5.MouseMove, HG_Value_Station1.MouseMove, HG_Value_Station2.MouseMove, HG_Value_Station3.MouseMove, HG_Value_Station4.MouseMove, HG_Value_Station5.MouseMove, HG_Value_StarSystem1.MouseMove, HG_Value_StarSystem2.MouseMove, HG_Value_StarSystem3.MouseMove, HG_Value_StarSystem4.MouseMove, HG_Value_StarSystem5.MouseMove, HG_Value_Value1.MouseMove, HG_Value_Value2.MouseMove, HG_Value_Value3.MouseMove, HG_Value_Value4.MouseMove, HG_Value_Value5.MouseMove, ListBack.MouseMove
        If BTN_ImageData.Visible = True Then BTN_ImageData.Visible = False
    End Sub

#End Region

#Region "PERSONAL NOTES"

    Private Sub TB_Notes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Notes.KeyPress
        ' In a WinForms TextBox, Ctrl+Enter delivers a line feed (10) while plain Enter delivers
        ' 13, so only Ctrl+Enter saves and plain Enter still inserts a line break.
        Dim KeyAscii As Integer = Asc(e.KeyChar) ' Return the ASCII code of the pressed key

        If KeyAscii = 10 Then ' Ctrl+Enter = Save notes
            Save_Notes()

            ' Marking the key handled keeps the line feed out of the text. Focus then moves to
            ' BTN_Commander so the notes box is left.
            e.Handled = True ' Do not pass key
            BTN_Commander.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' This also fires when a PersoNote routine loads a tab's text. In that case the text equals
    ''' the stored note, so no field changes and the save button stays as it was. Real edits are
    ''' copied into Player immediately but are only stored by Save_Notes.
    ''' </summary>
    Private Sub TB_Notes_TextChanged(sender As Object, e As EventArgs) Handles TB_Notes.TextChanged
        MD_SoundFX.Play_Click()

        If Show_NoteTabID = 1 And Player.Note1 <> TB_Notes.Text Then
            Player.Note1 = TB_Notes.Text
            BTN_NotesSave.Visible = True
        End If

        If Show_NoteTabID = 2 And Player.Note2 <> TB_Notes.Text Then
            Player.Note2 = TB_Notes.Text
            BTN_NotesSave.Visible = True
        End If

        If Show_NoteTabID = 3 And Player.Note3 <> TB_Notes.Text Then
            Player.Note3 = TB_Notes.Text
            BTN_NotesSave.Visible = True
        End If

        If Show_NoteTabID = 4 And Player.Note4 <> TB_Notes.Text Then
            Player.Note4 = TB_Notes.Text
            BTN_NotesSave.Visible = True
        End If

        If Show_NoteTabID = 5 And Player.Note5 <> TB_Notes.Text Then
            Player.Note5 = TB_Notes.Text
            BTN_NotesSave.Visible = True
        End If

    End Sub

    Private Sub BTN_NotesSave_Click(sender As Object, e As EventArgs) Handles BTN_NotesSave.Click
        Save_Notes()
    End Sub
    Public Sub Save_Notes()
        MD_SoundFX.Play_Click()

        ' DB_Personal_ModEntry does the persisting, and the note text is already in Player from
        ' TextChanged, so this only writes it out and hides the save button.
        DB_Personal_ModEntry()
        BTN_NotesSave.Visible = False
        Me.Refresh()
    End Sub

    Private Sub BTN_Note1_Click(sender As Object, e As EventArgs) Handles BTN_Note1.Click
        PersoNote1()
    End Sub
    ''' <summary>
    ''' Selecting a tab sets Show_NoteTabID, which TextChanged and TB_Rename_KeyPress use to pick
    ''' the Player field. It also highlights this tab's button, blacks out the other four and loads
    ''' the stored note. The routine is Public, so other code can open a tab.
    ''' </summary>
    Public Sub PersoNote1()

        MD_SoundFX.Play_Click()
        Show_NoteTabID = 1
        BTN_Note1.BackColor = VELRELIN_Color : BTN_Note1.ForeColor = Color.Black
        BTN_Note2.BackColor = Color.Black : BTN_Note2.ForeColor = Color.White
        BTN_Note3.BackColor = Color.Black : BTN_Note3.ForeColor = Color.White
        BTN_Note4.BackColor = Color.Black : BTN_Note4.ForeColor = Color.White
        BTN_Note5.BackColor = Color.Black : BTN_Note5.ForeColor = Color.White
        TB_Notes.Text = Player.Note1
        ' The caret goes to the end of the loaded text. The rename box is hidden because it would
        ' write to whichever tab Show_NoteTabID now names.
        TB_Notes.Select(Len(TB_Notes.Text), 0)
        TB_Rename.Visible = False
        Me.Refresh()

    End Sub

    Private Sub BTN_Note2_Click(sender As Object, e As EventArgs) Handles BTN_Note2.Click
        PersoNote2()
    End Sub
    Public Sub PersoNote2()
        MD_SoundFX.Play_Click()
        ' Same tab switch as PersoNote1, for the second note.
        Show_NoteTabID = 2
        BTN_Note2.BackColor = VELRELIN_Color : BTN_Note2.ForeColor = Color.Black
        BTN_Note1.BackColor = Color.Black : BTN_Note1.ForeColor = Color.White
        BTN_Note3.BackColor = Color.Black : BTN_Note3.ForeColor = Color.White
        BTN_Note4.BackColor = Color.Black : BTN_Note4.ForeColor = Color.White
        BTN_Note5.BackColor = Color.Black : BTN_Note5.ForeColor = Color.White
        TB_Notes.Text = Player.Note2
        TB_Notes.Select(Len(TB_Notes.Text), 0)
        TB_Rename.Visible = False
        Me.Refresh()

    End Sub

    Private Sub BTN_Note3_Click(sender As Object, e As EventArgs) Handles BTN_Note3.Click
        PersoNote3()
    End Sub
    Public Sub PersoNote3()
        MD_SoundFX.Play_Click()
        ' Same tab switch, for the third note.
        Show_NoteTabID = 3
        BTN_Note3.BackColor = VELRELIN_Color : BTN_Note3.ForeColor = Color.Black
        BTN_Note2.BackColor = Color.Black : BTN_Note2.ForeColor = Color.White
        BTN_Note1.BackColor = Color.Black : BTN_Note1.ForeColor = Color.White
        BTN_Note4.BackColor = Color.Black : BTN_Note4.ForeColor = Color.White
        BTN_Note5.BackColor = Color.Black : BTN_Note5.ForeColor = Color.White
        TB_Notes.Text = Player.Note3
        TB_Notes.Select(Len(TB_Notes.Text), 0)
        TB_Rename.Visible = False
        Me.Refresh()

    End Sub

    Private Sub BTN_Note4_Click(sender As Object, e As EventArgs) Handles BTN_Note4.Click
        PersoNote4()
    End Sub
    Public Sub PersoNote4()

        MD_SoundFX.Play_Click()
        ' Same tab switch, for the fourth note.
        Show_NoteTabID = 4
        BTN_Note4.BackColor = VELRELIN_Color : BTN_Note4.ForeColor = Color.Black
        BTN_Note2.BackColor = Color.Black : BTN_Note2.ForeColor = Color.White
        BTN_Note3.BackColor = Color.Black : BTN_Note3.ForeColor = Color.White
        BTN_Note1.BackColor = Color.Black : BTN_Note1.ForeColor = Color.White
        BTN_Note5.BackColor = Color.Black : BTN_Note5.ForeColor = Color.White
        TB_Notes.Text = Player.Note4
        TB_Notes.Select(Len(TB_Notes.Text), 0)
        TB_Rename.Visible = False
        Me.Refresh()

    End Sub

    Private Sub BTN_Note5_Click(sender As Object, e As EventArgs) Handles BTN_Note5.Click
        PersoNote5()
    End Sub
    Public Sub PersoNote5()

        MD_SoundFX.Play_Click()
        ' Same tab switch, for the fifth note.
        Show_NoteTabID = 5
        BTN_Note5.BackColor = VELRELIN_Color : BTN_Note5.ForeColor = Color.Black
        BTN_Note2.BackColor = Color.Black : BTN_Note2.ForeColor = Color.White
        BTN_Note3.BackColor = Color.Black : BTN_Note3.ForeColor = Color.White
        BTN_Note4.BackColor = Color.Black : BTN_Note4.ForeColor = Color.White
        BTN_Note1.BackColor = Color.Black : BTN_Note1.ForeColor = Color.White
        TB_Notes.Text = Player.Note5
        TB_Notes.Select(Len(TB_Notes.Text), 0)
        TB_Rename.Visible = False
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' The rename box is filled from the double-clicked tab's name, but the Enter handler stores
    ''' into the tab given by Show_NoteTabID. The two agree when that tab is the selected one.
    ''' </summary>
    Private Sub BTN_Notes_DoubleClick(sender As Object, e As EventArgs) Handles BTN_Note1.DoubleClick, BTN_Note2.DoubleClick, BTN_Note3.DoubleClick, BTN_Note4.DoubleClick, BTN_Note5.DoubleClick
        Dim TMP_Sender As Control = DirectCast(sender, Control)
        Dim TMP_NoteText As Long

        ' The last character of the button name selects which of the five names to load.
        TMP_NoteText = Val(Microsoft.VisualBasic.Right(TMP_Sender.Name, 1))

        TB_Rename.BackColor = TMP_Sender.BackColor
        TB_Rename.ForeColor = TMP_Sender.ForeColor
        ' Height / 5 is a floating division converted back to an integer position. For example, a
        ' height of 30 places the box 6 pixels below the button's top.
        TB_Rename.Top = TMP_Sender.Top + (TMP_Sender.Height / 5)
        TB_Rename.Left = TMP_Sender.Left + 4
        TB_Rename.Width = TMP_Sender.Width - 4
        If TMP_NoteText = 1 Then TB_Rename.Text = Player.Note1Name
        If TMP_NoteText = 2 Then TB_Rename.Text = Player.Note2Name
        If TMP_NoteText = 3 Then TB_Rename.Text = Player.Note3Name
        If TMP_NoteText = 4 Then TB_Rename.Text = Player.Note4Name
        If TMP_NoteText = 5 Then TB_Rename.Text = Player.Note5Name
        TB_Rename.BringToFront()
        TB_Rename.Visible = True
        TB_Rename.Focus()
        ' Focus and SelectAll let the user type over the whole old name at once.
        TB_Rename.SelectAll()

    End Sub

    ''' <summary>
    ''' Inactive tabs return to black and white on leave. Colors are frozen while the rename box is
    ''' open so it keeps matching the button it covers.
    ''' </summary>
    Private Sub BTN_Notes_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Note1.MouseLeave, BTN_Note2.MouseLeave, BTN_Note3.MouseLeave, BTN_Note4.MouseLeave, BTN_Note5.MouseLeave
        Dim TMP_Sender As Control = DirectCast(sender, Control)
        Dim TMP_NoteText As Long

        TMP_NoteText = Val(Microsoft.VisualBasic.Right(TMP_Sender.Name, 1))

        If Show_NoteTabID <> TMP_NoteText And TB_Rename.Visible = False Then
            TMP_Sender.BackColor = Color.Black
            TMP_Sender.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' The BackColor check skips tabs that are already highlighted, including the active one. This
    ''' keeps the highlight sound from repeating on every mouse move.
    ''' </summary>
    Private Sub BTN_Notes_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Note1.MouseMove, BTN_Note2.MouseMove, BTN_Note3.MouseMove, BTN_Note4.MouseMove, BTN_Note5.MouseMove
        Dim TMP_Sender As Control = DirectCast(sender, Control)

        If TMP_Sender.BackColor <> VELRELIN_Color And TB_Rename.Visible = False Then
            MD_SoundFX.Play_Highlight()
            TMP_Sender.BackColor = VELRELIN_Color
            TMP_Sender.ForeColor = Color.Black
        End If
    End Sub

    Private Sub TB_Rename_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Rename.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar) ' Return the ASCII code of the pressed key

        ' The click sound plays on every keypress in the rename box, not only on Enter.
        MD_SoundFX.Play_Click()

        ' Enter with empty text is ignored and the key passes through, so a tab name cannot be set
        ' to empty.
        If KeyAscii = 13 And TB_Rename.Text <> "" Then ' Enter
            If Show_NoteTabID = 1 Then Player.Note1Name = TB_Rename.Text : BTN_Note1.Text = Player.Note1Name : TB_Rename.Visible = False
            If Show_NoteTabID = 2 Then Player.Note2Name = TB_Rename.Text : BTN_Note2.Text = Player.Note2Name : TB_Rename.Visible = False
            If Show_NoteTabID = 3 Then Player.Note3Name = TB_Rename.Text : BTN_Note3.Text = Player.Note3Name : TB_Rename.Visible = False
            If Show_NoteTabID = 4 Then Player.Note4Name = TB_Rename.Text : BTN_Note4.Text = Player.Note4Name : TB_Rename.Visible = False
            If Show_NoteTabID = 5 Then Player.Note5Name = TB_Rename.Text : BTN_Note5.Text = Player.Note5Name : TB_Rename.Visible = False
            ' Names are persisted with Save_Player_Data, separately from the note text, which goes
            ' through DB_Personal_ModEntry.
            Save_Player_Data()
            ' Handling the key stops the Enter from reaching the TextBox after the rename has been
            ' applied.
            e.Handled = True ' Do not pass key
            Exit Sub
        End If

    End Sub
#End Region

End Class
