' Renders a scrollable seven-row window over the filtered material list and handles the sorting,
' scrolling and hover behaviour around it. Show_MATERIAL reads rows of Ar_FTRMaterial starting at
' the SB_Material offset and fills the numbered Material, Rarity, MaterialQTY, MatType and
' PIC_Rarity controls, which it looks up by name. The four sort buttons share the Sort_Mat_* flags
' and Sort_Mat_Dir: a click leaves exactly one flag set, recolours the buttons, calls
' Filter_MATERIAL and then redraws. Wheel and scrollbar events move the offset and redraw. Mouse
' handlers move a single Material_Highlight bar over the hovered row, and its Top value records
' which row it marks.
Partial Public Class Panel_Cargo
    Inherits System.Windows.Forms.Form

#Region "Materials"

    ''' <summary>
    ''' Redraws all seven row slots from scratch on every call, so it can be called after any change
    ''' to the scroll offset, sort state or filtered array. Slot i (1 to 7) shows entry RNum + i - 1
    ''' of Ar_FTRMaterial, and only the first AzFTRMaterial entries count as filled.
    ''' </summary>
    Sub Show_MATERIAL()

        Dim MaterialSTR, RaritySTR, MaterialQTYSTR, MatTypeSTR, PIC_RaritySTR As String
        Dim CtrlNo As Long
        MaterialSTR = "Material"
        RaritySTR = "Rarity"
        MaterialQTYSTR = "MaterialQTY"
        MatTypeSTR = "MatType"
        PIC_RaritySTR = "PIC_Rarity"

        Dim Ctrl() As Control, RNum As Integer
        Dim LBL As Label

        RNum = SB_Material.Value() 'Starting Of Loop
        Dim PB As PictureBox

        Dim rarityBMP As Bitmap

        ' CtrlNo is the 1-based entry number and CtrlNo - RNum is the slot number. For example,
        ' with an offset of 3 and AzFTRMaterial = 8, CtrlNo runs from 4 to 10: slots 1 to 5 show
        ' array rows 3 to 7, and slots 6 and 7 are hidden.
        For CtrlNo = 1 + RNum To 7 + RNum

            Ctrl = Me.Controls.Find(MaterialSTR & CtrlNo - RNum, True) '1. Material Name
            Dim Ctrl2 = Me.Controls.Find(RaritySTR & CtrlNo - RNum, True) '2. Rarity 
            Dim Ctrl3 = Me.Controls.Find(MaterialQTYSTR & CtrlNo - RNum, True) '3 material qty
            Dim Ctrl4 = Me.Controls.Find(MatTypeSTR & CtrlNo - RNum, True) '4 material type

            ' Find is searched recursively, so this assumes each numbered control exists; indexing
            ' (0) throws if one is missing.
            PB = Me.Controls.Find(PIC_RaritySTR & CtrlNo - RNum, True)(0)
            LBL = Ctrl(0)
            If CtrlNo <= AzFTRMaterial Then
                Ctrl(0).Text = UCase(Ar_FTRMaterial(CtrlNo - 1, 2)) ' MaterialSTR
                ' Resetting the colour and alignment here undoes the black, centred "NO MATERIAL
                ' LOADED" styling that slot 1 may have been given on an earlier call.
                LBL.BackColor = VELRELIN_Color_Dark
                LBL.TextAlign = ContentAlignment.MiddleLeft
                Ctrl(0).Visible = True
                ' Column 1 of the filtered row is used as a row index into Ar_Materials, and
                ' column 4 of that row supplies the rarity text.
                Ctrl2(0).Text = CheckLang(UCase(Ar_Materials(Ar_FTRMaterial(CtrlNo - 1, 1), 4))) ' RaritySTR
                Ctrl2(0).Visible = True
                Ctrl3(0).Text = Format(Ar_FTRMaterial(CtrlNo - 1, 4), "#,###") ' MaterialQTYSTR
                Ctrl3(0).Visible = True
                Ctrl4(0).Text = CheckLang(Ar_FTRMaterial(CtrlNo - 1, 5)) ' MatTypeSTR
                Ctrl4(0).Visible = True
                ' Column 3 holds a rarity level from 1 to 5 that picks the icon; any other value
                ' leaves rarityBMP as Nothing, which hides the picture below.
                rarityBMP = Nothing
                If Ar_FTRMaterial(CtrlNo - 1, 3) = 1 Then rarityBMP = New Bitmap(My.Resources.very_common)
                If Ar_FTRMaterial(CtrlNo - 1, 3) = 2 Then rarityBMP = New Bitmap(My.Resources.common)
                If Ar_FTRMaterial(CtrlNo - 1, 3) = 3 Then rarityBMP = New Bitmap(My.Resources.standard)
                If Ar_FTRMaterial(CtrlNo - 1, 3) = 4 Then rarityBMP = New Bitmap(My.Resources.rare)
                If Ar_FTRMaterial(CtrlNo - 1, 3) = 5 Then rarityBMP = New Bitmap(My.Resources.very_rare)

                If IsNothing(rarityBMP) Then
                    PB.Visible = False
                Else
                    PB.Image = New Bitmap(rarityBMP)
                    PB.Visible = True
                End If

            Else
                ' The empty-list message appears only in slot 1 when nothing is loaded. CtrlNo = 1
                ' is possible only at offset 0, so with a non-zero offset and an empty list every
                ' slot is hidden instead.
                If AzFTRMaterial = 0 And CtrlNo = 1 Then
                    LBL.Text = CheckLang("NO MATERIAL LOADED")
                    LBL.TextAlign = ContentAlignment.MiddleCenter
                    LBL.BackColor = Color.Black
                Else
                    Ctrl(0).Visible = False
                End If

                Ctrl2(0).Visible = False
                Ctrl3(0).Visible = False
                Ctrl4(0).Visible = False
                PB.Visible = False

            End If

        Next

        ' MatsTotal is shown separately from AzFTRMaterial, so the header count does not depend on
        ' how many rows are listed.
        SRT_Mat_Name.Text = CheckLang("MATERIAL LOADED") & " [" & Format(MatsTotal, "#,##0") & "]"

    End Sub
    Sub Color_SRT_Mat_Buttons()

        ' On each line the colon-joined pair after Else both belong to the Else branch, so only
        ' the active sort button gets the accent background with black text.
        If Sort_Mat_Name = False Then Button_Dehighlight(SRT_Mat_Name) Else SRT_Mat_Name.BackColor = VELRELIN_Color : SRT_Mat_Name.ForeColor = Color.Black
        If Sort_Mat_Qty = False Then Button_Dehighlight(SRT_Mat_Qty) Else SRT_Mat_Qty.BackColor = VELRELIN_Color : SRT_Mat_Qty.ForeColor = Color.Black
        If Sort_Mat_Rarity = False Then Button_Dehighlight(SRT_Mat_Rarity) Else SRT_Mat_Rarity.BackColor = VELRELIN_Color : SRT_Mat_Rarity.ForeColor = Color.Black
        If Sort_Mat_Type = False Then Button_Dehighlight(SRT_Mat_Type) Else SRT_Mat_Type.BackColor = VELRELIN_Color : SRT_Mat_Type.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Clicking the button that is already active flips Sort_Mat_Dir between 0 and 1. Clicking a
    ''' different button makes that field the only active one and starts at direction 0. The other
    ''' three handlers follow the same pattern.
    ''' </summary>
    Private Sub SRT_Mat_Name_Click(sender As Object, e As EventArgs) Handles SRT_Mat_Name.Click
        Play_Click()
        If Sort_Mat_Name = True Then
            If Sort_Mat_Dir = 0 Then Sort_Mat_Dir = 1 Else Sort_Mat_Dir = 0
        Else
            Sort_Mat_Dir = 0
        End If
        Sort_Mat_Name = True
        Sort_Mat_Rarity = False
        Sort_Mat_Qty = False
        Sort_Mat_Type = False
        Color_SRT_Mat_Buttons()
        ' Filter_MATERIAL runs before Show_MATERIAL, so the redraw reads whatever Ar_FTRMaterial
        ' and AzFTRMaterial hold after the new sort state is applied.
        Filter_MATERIAL()
        Show_MATERIAL()
    End Sub
    Private Sub SRT_Mat_Rarity_Click(sender As Object, e As EventArgs) Handles SRT_Mat_Rarity.Click
        Play_Click()
        If Sort_Mat_Rarity = True Then
            If Sort_Mat_Dir = 0 Then Sort_Mat_Dir = 1 Else Sort_Mat_Dir = 0
        Else
            Sort_Mat_Dir = 0
        End If
        Sort_Mat_Name = False
        Sort_Mat_Rarity = True
        Sort_Mat_Qty = False
        Sort_Mat_Type = False
        Color_SRT_Mat_Buttons()
        Filter_MATERIAL()
        Show_MATERIAL()
    End Sub
    Private Sub SRT_Mat_Qty_Click(sender As Object, e As EventArgs) Handles SRT_Mat_Qty.Click
        Play_Click()
        If Sort_Mat_Qty = True Then
            If Sort_Mat_Dir = 0 Then Sort_Mat_Dir = 1 Else Sort_Mat_Dir = 0
        Else
            Sort_Mat_Dir = 0
        End If
        Sort_Mat_Name = False
        Sort_Mat_Rarity = False
        Sort_Mat_Qty = True
        Sort_Mat_Type = False
        Color_SRT_Mat_Buttons()
        Filter_MATERIAL()
        Show_MATERIAL()
    End Sub
    Private Sub SRT_Mat_Type_Click(sender As Object, e As EventArgs) Handles SRT_Mat_Type.Click
        Play_Click()
        If Sort_Mat_Type = True Then
            If Sort_Mat_Dir = 0 Then Sort_Mat_Dir = 1 Else Sort_Mat_Dir = 0
        Else
            Sort_Mat_Dir = 0
        End If
        Sort_Mat_Name = False
        Sort_Mat_Rarity = False
        Sort_Mat_Qty = False
        Sort_Mat_Type = True
        Color_SRT_Mat_Buttons()
        Filter_MATERIAL()
        Show_MATERIAL()
    End Sub
    ''' <summary>
    ''' The active sort button keeps its accent colour when the pointer leaves. Every other button
    ''' returns to the normal look.
    ''' </summary>
    Private Sub SORT_Mat_MouseLeave(sender As Object, e As EventArgs) Handles SRT_Mat_Name.MouseLeave, SRT_Mat_Rarity.MouseLeave, SRT_Mat_Type.MouseLeave, SRT_Mat_Qty.MouseLeave
        Dim ctrl As Control = sender
        If Not (ctrl.Name = "SRT_Mat_Name" And Sort_Mat_Name = True) Then
            If Not (ctrl.Name = "SRT_Mat_Qty" And Sort_Mat_Qty = True) Then
                If Not (ctrl.Name = "SRT_Mat_Rarity" And Sort_Mat_Rarity = True) Then
                    If Not (ctrl.Name = "SRT_Mat_Type" And Sort_Mat_Type = True) Then
                        Button_Dehighlight(sender)
                    End If
                End If
            End If
        End If

    End Sub
    Private Sub SORT_Mat_MouseMove(sender As Object, e As MouseEventArgs) Handles SRT_Mat_Name.MouseMove, SRT_Mat_Rarity.MouseMove, SRT_Mat_Type.MouseMove, SRT_Mat_Qty.MouseMove
        Dim ctrl As Control = sender
        ' Skips buttons already showing the accent colour, and then also skips the active sort
        ' button, so hovering never overrides the selected-sort styling.
        If Not ctrl.BackColor = VELRELIN_Color Then

            If Not (ctrl.Name = "SRT_Mat_Name" And Sort_Mat_Name = True) Then
                If Not (ctrl.Name = "SRT_Mat_Qty" And Sort_Mat_Qty = True) Then
                    If Not (ctrl.Name = "SRT_Mat_Rarity" And Sort_Mat_Rarity = True) Then
                        If Not (ctrl.Name = "SRT_Mat_Type" And Sort_Mat_Type = True) Then
                            Button_Highlight(sender)
                        End If
                    End If
                End If
            End If

        End If
    End Sub

    Private Sub Mat_Mousewheel(sender As Object, e As MouseEventArgs) Handles FRM_Materials.MouseWheel, MaterialQTY7.MouseWheel, Rarity7.MouseWheel, PIC_Rarity7.MouseWheel, MatType7.MouseWheel, MaterialQTY6.MouseWheel, Rarity6.MouseWheel, PIC_Rarity6.MouseWheel, MatType6.MouseWheel, MaterialQTY5.MouseWheel, Rarity5.MouseWheel, PIC_Rarity5.MouseWheel, MatType5.MouseWheel, MaterialQTY4.MouseWheel, Rarity4.MouseWheel, PIC_Rarity4.MouseWheel, MatType4.MouseWheel, MaterialQTY3.MouseWheel, Rarity3.MouseWheel, PIC_Rarity3.MouseWheel, MatType3.MouseWheel, MaterialQTY2.MouseWheel, Rarity2.MouseWheel, PIC_Rarity2.MouseWheel, MatType2.MouseWheel, MaterialQTY1.MouseWheel, Rarity1.MouseWheel, PIC_Rarity1.MouseWheel, SRT_Mat_Name.MouseWheel, SRT_Mat_Rarity.MouseWheel, SRT_Mat_Type.MouseWheel, SRT_Mat_Qty.MouseWheel, SB_Material.MouseWheel, MatType1.MouseWheel, Material7.MouseWheel, Material6.MouseWheel, Material5.MouseWheel, Material4.MouseWheel, Material3.MouseWheel, Material2.MouseWheel, Material1.MouseWheel
        If SB_Material.Visible = True Then
            ' Each wheel notch is 120 units, so scrolling down gives Value = 1 and scrolling up
            ' gives -1. The offset still moves by exactly one step per event; Value only takes
            ' part in the bound checks.
            Dim Value As Integer = e.Delta / 120 * -1
            Dim Sb As Long = SB_Material.Value
            If e.Delta < 0 Then
                ' At the limit the handler exits before redrawing. For example, with Maximum 10
                ' and a current value of 10, scrolling down fails 11 <= 10, so nothing changes.
                If Sb + Value <= SB_Material.Maximum AndAlso Sb + 1 <= SB_Material.Maximum Then SB_Material.Value += 1 Else Exit Sub
            End If
            If e.Delta > 0 Then
                If Sb + Value >= SB_Material.Minimum AndAlso Sb - 1 >= SB_Material.Minimum Then SB_Material.Value -= 1 Else Exit Sub
            End If
            Show_MATERIAL()
        End If
    End Sub
    Private Sub MaterialQTY7_MouseLeave(sender As Object, e As EventArgs) Handles MaterialQTY7.MouseLeave, Rarity7.MouseLeave, MatType7.MouseLeave, MaterialQTY6.MouseLeave, Rarity6.MouseLeave, MatType6.MouseLeave, MaterialQTY5.MouseLeave, Rarity5.MouseLeave, MatType5.MouseLeave, MaterialQTY4.MouseLeave, Rarity4.MouseLeave, MatType4.MouseLeave, MaterialQTY3.MouseLeave, Rarity3.MouseLeave, MatType3.MouseLeave, MaterialQTY2.MouseLeave, Rarity2.MouseLeave, MatType2.MouseLeave, MaterialQTY1.MouseLeave, Rarity1.MouseLeave, MatType1.MouseLeave, Material7.MouseLeave, Material6.MouseLeave, Material5.MouseLeave, Material4.MouseLeave, Material3.MouseLeave, Material2.MouseLeave, Material1.MouseLeave
        Dim Ctrl As Control = sender, N As Long, Ctrls() As Control
        ' Val reads the leading number of the last two characters. For "MaterialQTY7" that is
        ' "Y7", which gives 0, so the last character "7" is used instead.
        N = Val(Strings.Right(Ctrl.Name, 2))
        If N = 0 Then N = Val(Strings.Right(Ctrl.Name, 1))

        Ctrls = Me.Controls.Find("Material" & N, True)

        ' The bar sits 2 pixels above the row's name label. If it is not aligned with this row it
        ' is hidden, and Top is reset to 0 so that the next mouse move over any row counts as a
        ' change.
        If Not Material_Highlight.Top = Ctrls(0).Top - 2 Then
            Material_Highlight.Visible = False
            Material_Highlight.Top = 0
        End If
    End Sub
    Private Sub MaterialQTY7_MouseMove(sender As Object, e As MouseEventArgs) Handles MaterialQTY7.MouseMove, Rarity7.MouseMove, MatType7.MouseMove, MaterialQTY6.MouseMove, Rarity6.MouseMove, MatType6.MouseMove, MaterialQTY5.MouseMove, Rarity5.MouseMove, MatType5.MouseMove, MaterialQTY4.MouseMove, Rarity4.MouseMove, MatType4.MouseMove, MaterialQTY3.MouseMove, Rarity3.MouseMove, MatType3.MouseMove, MaterialQTY2.MouseMove, Rarity2.MouseMove, MatType2.MouseMove, MaterialQTY1.MouseMove, Rarity1.MouseMove, MatType1.MouseMove, Material7.MouseMove, Material6.MouseMove, Material5.MouseMove, Material4.MouseMove, Material3.MouseMove, Material2.MouseMove, Material1.MouseMove
        Dim Ctrl As Control = sender, N As Long, Ctrls() As Control

        N = Val(Strings.Right(Ctrl.Name, 2))
        If N = 0 Then N = Val(Strings.Right(Ctrl.Name, 1))

        Ctrls = Me.Controls.Find("Material" & N, True)
        ' Comparing Top means the sound and repositioning happen only when the pointer moves onto
        ' a different row, not on every mouse move within the same row.
        If Not Material_Highlight.Top = Ctrls(0).Top - 2 Then
            Play_List()
            Material_Highlight.Top = Ctrls(0).Top - 2
            Material_Highlight.Left = Ctrls(0).Left - 2
            Material_Highlight.Visible = True
        End If

    End Sub
    Private Sub FRM_Materials_MouseMove(sender As Object, e As MouseEventArgs) Handles FRM_Materials.MouseMove
        ' Moving over the frame background outside the rows clears the bar. Resetting Top to 0
        ' makes the next hover over any row, including the last one, show it again.
        If Material_Highlight.Visible = True Then
            Material_Highlight.Visible = False
            Material_Highlight.Top = 0
        End If
    End Sub
    Private Sub SB_Material_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_Material.Scroll
        ' The scrollbar has already changed Value by the time this fires, so a redraw is all that
        ' is needed.
        Show_MATERIAL()
    End Sub

#End Region
End Class
