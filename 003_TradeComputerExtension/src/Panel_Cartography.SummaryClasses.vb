' Shows a five-row, scrollable summary of either star classes or planet classes on the exploration
' summary panel. The two class buttons pick the list by taking the highlight color, size the
' scrollbar from that list's class count, reset it to the top and redraw. Scrollbar and
' mouse-wheel events move the window and redraw through the same routine. That routine finds each
' row's controls by base name plus row suffix 1 to 5, and either fills them from the chosen table
' or hides them.
Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

#Region "'(EXPLORATION) Variables and subs"

    ''' <summary>
    ''' Row r on screen shows table entry r + S, where S is the scrollbar value. For example, with S
    ''' = 3 and 6 classes, rows 1 to 3 show entries 4 to 6, and rows 4 and 5 are hidden.
    ''' </summary>
    Sub Show_SummaryClasses()

        'Dynamic Controls
        Dim BaseName1 As String = "Class_Pic"
        Dim BaseName2 As String = "ClassBack"
        Dim BaseName3 As String = "ClassName"
        Dim BaseName4 As String = "ClassCount"
        Dim BaseName5 As String = "ClassHTemp"
        Dim BaseName6 As String = "ClassLTemp"
        Dim BaseName7 As String = "ClassHRadius"
        Dim BaseName8 As String = "ClassLRadius"
        Dim BaseName9 As String = "ClassHGravity"
        Dim BaseName10 As String = "ClassLGravity"

        Dim S As Integer = SB_Classes.Value
        Dim LastValue As Integer
        Dim Bmp As Bitmap
        Dim B As Boolean

        ' The list to show is read back from the star button's back color, so that color is the
        ' selection state. Any change to how buttons are highlighted changes which table is read.
        If BTN_StarClasses.BackColor = VELRELIN_Color Then
            LastValue = AzStarClasses
            B = True
        Else
            LastValue = AzPlanetClasses
            B = False
        End If

        ' Re is the table row being read, and Re - S is the on-screen row (1 to 5) whose controls
        ' are looked up by name.
        For Re = 1 + S To 5 + S

            ' Find searches nested containers, and every row's controls are read through element
            ' 0, so each name must exist on the form.
            Dim Box_pic() As Control = Me.Controls.Find(BaseName1 & (Re - S), True)
            Dim Pic_Random = CType(Box_pic(0), PictureBox)
            Dim Box_back() As Control = Me.Controls.Find(BaseName2 & (Re - S), True)
            Dim Box_ClassName() As Control = Me.Controls.Find(BaseName3 & (Re - S), True)
            Dim Box_ClassCount() As Control = Me.Controls.Find(BaseName4 & (Re - S), True)
            Dim Box_ClassHTemp() As Control = Me.Controls.Find(BaseName5 & (Re - S), True)
            Dim Box_ClassLTemp() As Control = Me.Controls.Find(BaseName6 & (Re - S), True)
            Dim Box_ClassHRadius() As Control = Me.Controls.Find(BaseName7 & (Re - S), True)
            Dim Box_ClassLRadius() As Control = Me.Controls.Find(BaseName8 & (Re - S), True)
            Dim Box_ClassHGravity() As Control = Me.Controls.Find(BaseName9 & (Re - S), True)
            Dim Box_ClassLGravity() As Control = Me.Controls.Find(BaseName10 & (Re - S), True)

            ' Rows beyond the class count are hidden, so a short list leaves empty slots rather
            ' than old values.
            If Re <= LastValue Then

                If B = True Then
                    ' Column 1 holds a type code that is looked up in a second table to get the
                    ' image key. Column 2 is the name, 3 the count, and 4 to 9 are the high/low
                    ' pairs for temperature, radius and gravity.
                    Bmp = StarType(Ar_DBStarTypes(EX_StarClasses(Re, 1), 2))
                    Box_ClassName(0).Text = EX_StarClasses(Re, 2)
                    Box_ClassCount(0).Text = Format(EX_StarClasses(Re, 3), "#,##0")
                    Box_ClassHTemp(0).Text = Format(EX_StarClasses(Re, 4), "#,##0") & " °K"
                    Box_ClassLTemp(0).Text = Format(EX_StarClasses(Re, 5), "#,##0") & " °K"
                    Box_ClassHRadius(0).Text = Format(EX_StarClasses(Re, 6), "#,##0") & " KM"
                    Box_ClassLRadius(0).Text = Format(EX_StarClasses(Re, 7), "#,##0") & " KM"
                    Box_ClassHGravity(0).Text = Format(EX_StarClasses(Re, 8), "#,##0.000") & " g"
                    Box_ClassLGravity(0).Text = Format(EX_StarClasses(Re, 9), "#,##0.000") & " g"
                Else
                    Bmp = PlanetType(Ar_LANG_PlanetClass(EX_PlanetClasses(Re, 1), 2))
                    Box_ClassName(0).Text = EX_PlanetClasses(Re, 2)
                    Box_ClassCount(0).Text = Format(EX_PlanetClasses(Re, 3), "#,##0")
                    Box_ClassHTemp(0).Text = Format(EX_PlanetClasses(Re, 4), "#,##0") & " °K"
                    Box_ClassLTemp(0).Text = Format(EX_PlanetClasses(Re, 5), "#,##0") & " °K"
                    Box_ClassHRadius(0).Text = Format(EX_PlanetClasses(Re, 6), "#,##0") & " KM"
                    Box_ClassLRadius(0).Text = Format(EX_PlanetClasses(Re, 7), "#,##0") & " KM"
                    Box_ClassHGravity(0).Text = Format(EX_PlanetClasses(Re, 8), "#,##0.000") & " g"
                    Box_ClassLGravity(0).Text = Format(EX_PlanetClasses(Re, 9), "#,##0.000") & " g"
                End If

                ' The picture box is given a new Bitmap built from the lookup result rather than
                ' the returned image itself.
                Pic_Random.Image = New Bitmap(Bmp)
                Pic_Random.Visible = True
                Box_back(0).Visible = True
                ' The background box is pushed behind the row's other controls so it does not
                ' cover the labels.
                Box_back(0).SendToBack()
                Box_ClassName(0).Visible = True
                Box_ClassCount(0).Visible = True
                Box_ClassHTemp(0).Visible = True
                Box_ClassLTemp(0).Visible = True
                Box_ClassHRadius(0).Visible = True
                Box_ClassLRadius(0).Visible = True
                Box_ClassHGravity(0).Visible = True
                Box_ClassLGravity(0).Visible = True

            Else
                Box_pic(0).Visible = False
                Box_back(0).Visible = False
                Box_ClassName(0).Visible = False
                Box_ClassCount(0).Visible = False
                Box_ClassHTemp(0).Visible = False
                Box_ClassLTemp(0).Visible = False
                Box_ClassHRadius(0).Visible = False
                Box_ClassLRadius(0).Visible = False
                Box_ClassHGravity(0).Visible = False
                Box_ClassLGravity(0).Visible = False
            End If

        Next

        ' Forces an immediate repaint after the row changes.
        Panel_ExplorationSummary.Refresh()

    End Sub

    Private Sub SB_Classes_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_Classes.Scroll

        Show_SummaryClasses()

    End Sub

    Private Sub Panel_ExplorationSummary_MouseWheel(sender As Object, e As MouseEventArgs) Handles Panel_ExplorationSummary.MouseWheel

        ' The wheel only scrolls when the scrollbar is enabled. The class buttons change its
        ' visibility, not its enabled state.
        If SB_Classes.Enabled = False Then Exit Sub

        ' One notch (Delta = 120) gives -1 when scrolling up and +1 when scrolling down. The value
        ' only feeds the bounds checks: the list always moves one row. So a two-notch event (Delta
        ' = -240) at Value = Maximum - 1 exits without moving.
        Dim Delta2 As Integer = e.Delta / -120
        Dim V As Long = SB_Classes.Value

        If e.Delta < 0 Then
            If V + Delta2 > SB_Classes.Maximum Then Exit Sub
            If V + 1 > SB_Classes.Maximum Then Exit Sub
            SB_Classes.Value += 1
        End If

        If e.Delta > 0 Then
            If V + Delta2 < SB_Classes.Minimum Then Exit Sub
            If V - 1 < SB_Classes.Minimum Then Exit Sub
            SB_Classes.Value -= 1
        End If

        Show_SummaryClasses()

    End Sub

    Private Sub BTN_PlanetClasses_Click(sender As Object, e As EventArgs) Handles BTN_PlanetClasses.Click

        Play_Click()
        Button_Dehighlight(BTN_StarClasses)
        BTN_PlanetClasses.BackColor = VELRELIN_Color
        BTN_PlanetClasses.ForeColor = Color.Black

        ' Five or fewer classes fit in the five rows, so the scrollbar is hidden and the offset is
        ' forced to 0.
        If AzPlanetClasses < 6 Then
            SB_Classes.Maximum = 0
            SB_Classes.Value = 0
            SB_Classes.Visible = False
        Else
            ' Maximum is count - 5, so the largest offset shows the last five classes. For
            ' example, 8 classes give Maximum 3, and rows show entries 4 to 8.
            SB_Classes.Maximum = AzPlanetClasses - 5
            SB_Classes.Value = 0
            SB_Classes.Visible = True
        End If

        Show_SummaryClasses()

    End Sub

    ''' <summary>
    ''' Mirrors the planet handler for the star list. The highlight set here is what the redraw
    ''' reads to choose the star table.
    ''' </summary>
    Private Sub BTN_StarClasses_Click(sender As Object, e As EventArgs) Handles BTN_StarClasses.Click

        Play_Click()
        Button_Dehighlight(BTN_PlanetClasses)
        BTN_StarClasses.BackColor = VELRELIN_Color
        BTN_StarClasses.ForeColor = Color.Black

        If AzStarClasses < 6 Then
            SB_Classes.Maximum = 0
            SB_Classes.Value = 0
            SB_Classes.Visible = False
        Else
            SB_Classes.Maximum = AzStarClasses - 5
            SB_Classes.Value = 0
            SB_Classes.Visible = True
        End If

        Show_SummaryClasses()

    End Sub

#End Region

End Class
