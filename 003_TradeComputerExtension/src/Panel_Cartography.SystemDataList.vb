' Turns the cartography data of one star system into a scrolling strip of ten icons.
' Create_Systemdata collects the system's stars, its typed bodies and merged asteroid clusters
' into SystemContentTable. Sort_SystemData orders that table by name or distance into the
' zero-based Ar_SystemData array and resets the scroll offset and selection. Show_SystemData then
' draws ten entries starting after ScrollID, enlarges the selected one and opens its detail panel.
' Each step reads shared state the previous one wrote, so they have to run in that order.
Imports System.IO

Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds SystemContentTable from scratch for the star whose Ar_DBStars index is starid;
    ''' stars and bodies belong to it when their column 1 holds starid. ClusterName and ClusterDist
    ''' are parallel lists with one entry per distinct asteroid cluster, kept paired by index.
    ''' </summary>
    Public Sub Create_Systemdata(starid As Integer)
        Dim ClusterName As New List(Of String)
        Dim ClusterDist As New List(Of Decimal)

        SystemContentTable = New DataTable

        ' Column order matters: Sort_SystemData copies these columns by position into
        ' Ar_SystemData columns 1 to 8, and Show_SystemData reads them there by number.
        SystemContentTable.Columns.Add("IDX", GetType(Integer))
        SystemContentTable.Columns.Add("ObjectName", GetType(String))
        SystemContentTable.Columns.Add("DistanceLS", GetType(Decimal))
        SystemContentTable.Columns.Add("ObjectClass", GetType(String))
        SystemContentTable.Columns.Add("ObjectType", GetType(String))
        SystemContentTable.Columns.Add("Landable", GetType(Boolean))
        SystemContentTable.Columns.Add("ObjectFullName", GetType(String))
        SystemContentTable.Columns.Add("Signal", GetType(Boolean))

        For stars = 1 To AzCartoStars
            If Ar_CartoStars(stars, 1) = starid Then
                ' IDX keeps the row in Ar_CartoStars so the icon path can be rebuilt later. The
                ' short name drops the system name plus one space, so with a system named "Alpha",
                ' "Alpha A" shows as "A". Stars are never landable and carry no signal.
                SystemContentTable.Rows.Add(stars, Replace(Ar_CartoStars(stars, 2), Ar_DBStars(starid, 2) & " ", ""), Ar_CartoStars(stars, 3), CL_Star, Ar_CartoStars(stars, 4), False, Ar_CartoStars(stars, 2), False)
            End If
        Next

        For planets = 1 To AzCartoBodies
            If Ar_CartoBodies(planets, 1) = starid Then

                ' A body with nothing in column 7 is not listed itself; only those whose name
                ' contains upper-case CLUSTER feed the merged asteroid belts, and the rest are
                ' dropped.
                If Ar_CartoBodies(planets, 7) = "" Then

                    If Ar_CartoBodies(planets, 3).ToString.Contains("CLUSTER") = True Then
                        ' Cuts the name before the last CLUSTER and also drops the one character
                        ' in front of it: for "Alpha A BELT CLUSTER 3" InStrRev returns 14, so
                        ' Left keeps 12 characters, "Alpha A BELT".
                        Dim newcluster As String = Strings.Left(Ar_CartoBodies(planets, 3), InStrRev(Ar_CartoBodies(planets, 3), "CLUSTER") - 2)

                        If IsNothing(ClusterName) = True Then
                            ClusterName.Add(newcluster)
                            ClusterDist.Add(Ar_CartoBodies(planets, 4))
                        Else
                            Dim contains As Boolean = False
                            ' Linear search by name; when the cluster is already known its
                            ' distance is raised to the largest seen, so a belt is listed at the
                            ' distance of its farthest cluster body.
                            For i = 0 To ClusterName.Count - 1

                                If newcluster = ClusterName(i) Then
                                    contains = True
                                    If ClusterDist(i) < Ar_CartoBodies(planets, 4) Then
                                        ClusterDist(i) = Ar_CartoBodies(planets, 4)
                                    End If
                                    Exit For
                                End If
                            Next
                            ' First sighting of this cluster name: both lists grow together so
                            ' index i stays paired.
                            If contains = False Then
                                ClusterName.Add(newcluster)
                                ClusterDist.Add(Ar_CartoBodies(planets, 4))
                            End If
                        End If
                    End If

                Else

                    Dim NewLand As Boolean
                    ' The Signal flag is true when column 33 holds anything besides line breaks
                    ' and spaces.
                    If Replace(Replace(Ar_CartoBodies(planets, 33), vbCrLf, ""), " ", "") = "" Then

                        NewLand = False
                    Else
                        NewLand = True
                    End If

                    ' IDX keeps the row in Ar_CartoBodies for the icon path; landability comes
                    ' straight from column 15.
                    SystemContentTable.Rows.Add(planets, Replace(Ar_CartoBodies(planets, 3), Ar_DBStars(starid, 2) & " ", ""), Ar_CartoBodies(planets, 4), CL_Planet, Ar_CartoBodies(planets, 7), Ar_CartoBodies(planets, 15), Ar_CartoBodies(planets, 3), NewLand)

                End If

            End If
        Next

        ' Belts are added last with IDX 0, since they have no single source row; Show_SystemData
        ' draws them from a fixed image without looking IDX up. Their type is empty and they are
        ' never landable or signalled.
        For i = 0 To ClusterName.Count - 1
            SystemContentTable.Rows.Add(0, Replace(ClusterName(i), Ar_DBStars(starid, 2) & " ", ""), ClusterDist(i), CL_AsteroidBelt, "", False, ClusterName(i), False)
        Next

    End Sub

    ''' <summary>
    ''' Copies SystemContentTable in the chosen order into Ar_SystemData and resets scrolling and
    ''' selection, so the next Show_SystemData starts on the first page with the first entry
    ''' selected.
    ''' </summary>
    Public Sub Sort_SystemData()
        Dim supercount As Integer = 0

        Dim getSort As Object
        ' Name order is used when its button shows VELRELIN_Color; any other colour sorts by
        ' distance, nearest first.
        If BTN_SortByName.BackColor = VELRELIN_Color Then getSort = "ObjectName ASC" Else getSort = "DistanceLS ASC"

        dv_stand = SystemContentTable.DefaultView
        dv_stand.Sort = getSort
        ' ToTable yields a new table in view order, which is the one copied below.
        Dim sortedsystemcontent As DataTable = dv_stand.ToTable

        AzSystemData = sortedsystemcontent.Rows.Count
        ' Entry n sits at row n - 1 and column 0 stays unused, so columns 1 to 8 line up with
        ' table columns 0 to 7.
        ReDim Ar_SystemData(sortedsystemcontent.Rows.Count - 1, 8)

        For Each row As DataRow In sortedsystemcontent.Rows

            Ar_SystemData(supercount, 1) = row(0)
            Ar_SystemData(supercount, 2) = row(1)
            Ar_SystemData(supercount, 3) = row(2)
            Ar_SystemData(supercount, 4) = row(3)
            Ar_SystemData(supercount, 5) = row(4)
            Ar_SystemData(supercount, 6) = row(5)
            Ar_SystemData(supercount, 7) = row(6)
            Ar_SystemData(supercount, 8) = row(7)

            supercount += 1
        Next
        ' Selection is one-based; 0 marks an empty system, which Show_SystemData turns into hiding
        ' both detail panels.
        ScrollID = 0
        If AzSystemData = 0 Then
            IDSelected = 0
        Else
            IDSelected = 1
        End If

        ' Only ten icons fit, so the scroll buttons appear only when there are more than ten
        ' entries.
        If AzSystemData > 10 Then
            Dim BTN_Left As Label = BTN_ScrollLeft_WD3
            Dim BTN_Right As Label = BTN_ScrollRight_WD3

            BTN_Left.Text = "v"
            BTN_Right.Text = "u"

            BTN_Right.Visible = True
            BTN_Left.Visible = True
        Else
            Dim BTN_Left As Label = BTN_ScrollLeft_WD3
            Dim BTN_Right As Label = BTN_ScrollRight_WD3

            BTN_Right.Visible = False
            BTN_Left.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Redraws the ten icon slots for entries ScrollID + 1 to ScrollID + 10 after removing the
    ''' badges and labels of the previous draw; slots past AzSystemData are hidden.
    ''' </summary>
    Public Sub Show_SystemData()

        Dim tempimage As Bitmap = Nothing
        Dim superscroll As Integer = 0
        Dim startnumber As Integer = 0

        Dim PrefSize_Height, PrefSize_Width, X As Integer
        ' The base icon size of 100 x 56 is scaled by the percentage in Ar_DBPanel(5, 5): at 150
        ' it gives 150 x 84, and the selected icon is 1.5 times that, 225 x 126.
        PrefSize_Height = ((56 * Ar_DBPanel(5, 5)) / 100)
        PrefSize_Width = ((100 * Ar_DBPanel(5, 5)) / 100)

        startnumber = ScrollID
        Dim b As Boolean

        ' Hiding the panel and suspending layout while controls are removed and added keeps it
        ' from redrawing at every step.
        Panel_SystemContent.Visible = False
        Panel_SystemContent.SuspendLayout()
        ' The badges of the previous draw are disposed, which also takes them off their icon.
        For p = 0 To ContentPics.Length - 1
            Dim pb As PictureBox = ContentPics(p)
            Do While pb.Controls.Count > 0
                pb.Controls(0).Dispose()
            Loop
        Next
        Panel_SystemContent.Refresh()
        ' Labels from the previous draw are disposed (which also removes them) in pairs by index.
        ' This relies on every unselected icon adding exactly one "ObjName" and one "ObjType" label.
        Dim ObjName() As Control = Panel_SystemContent.Controls.Find("ObjName", True)
        Dim ObjType() As Control = Panel_SystemContent.Controls.Find("ObjType", True)

        For e = 0 To ObjName.Length - 1
            ObjName(e).Dispose()
            ObjType(e).Dispose()
        Next

        ' Centres the row between the scroll buttons: 54 is the nine 6-pixel gaps, and when the
        ' selected entry is on this page one icon is 1.5 wide. With icons 100 wide, the left
        ' button at 0 and 20 wide, the right one at 1100 and no selection on the page: (1100 - 0 -
        ' 20 - 1000 - 54) / 2 + 0 + 20 = 33.
        If IDSelected <= 10 + startnumber And IDSelected >= 1 + startnumber Then
            X = ((BTN_ScrollRight_WD3.Left - BTN_ScrollLeft_WD3.Left - BTN_ScrollLeft_WD3.Width - (PrefSize_Width * 9) - (PrefSize_Width * 1.5) - 54) / 2) + BTN_ScrollLeft_WD3.Left + BTN_ScrollLeft_WD3.Width
        Else
            X = ((BTN_ScrollRight_WD3.Left - BTN_ScrollLeft_WD3.Left - BTN_ScrollLeft_WD3.Width - (PrefSize_Width * 10) - 54) / 2) + BTN_ScrollLeft_WD3.Left + BTN_ScrollLeft_WD3.Width
        End If

        For indexp = 1 + startnumber To 10 + startnumber
            ' Slots are reused: entry indexp goes into ContentPics slot indexp - ScrollID - 1,
            ' which runs 0 to 9, so ContentPics needs at least ten boxes.
            Dim currentpicbox As PictureBox = ContentPics(indexp - startnumber - 1)
            currentpicbox.Controls.Clear()
            Dim IconPath As String = ""
            If indexp <= AzSystemData Then


                b = False
                If indexp = IDSelected Then
                    currentpicbox.Height = (PrefSize_Height * 1.5)
                    currentpicbox.Width = (PrefSize_Width * 1.5)
                    b = True
                Else
                    currentpicbox.Height = PrefSize_Height
                    currentpicbox.Width = PrefSize_Width
                End If
                currentpicbox.Left = X
                ' Each icon is vertically centred on the middle of the left scroll button, and X
                ' then moves on by its width plus the 6-pixel gap.
                currentpicbox.Top = BTN_ScrollLeft_WD3.Top + BTN_ScrollLeft_WD3.Height / 2 - currentpicbox.Height / 2
                X += currentpicbox.Width + 6

                ' Column 1 holds the row in Ar_CartoStars; that star's column 1 gives the system,
                ' whose name is the folder under CartoPicsPath, and the file is the full star name
                ' plus _sml.png. Without such a file the picture comes from StarType for the type
                ' in column 5.
                If Ar_SystemData(indexp - 1, 4) = CL_Star Then
                    IconPath = CartoPicsPath & Ar_DBStars(Ar_CartoStars(Ar_SystemData(indexp - 1, 1), 1), 2) & "\" & Ar_CartoStars(Ar_SystemData(indexp - 1, 1), 2) & "_sml.png"
                    If File.Exists(IconPath) = True Then
                        tempimage = Image.FromFile((IconPath).Replace("\"c, IO.Path.DirectorySeparatorChar))
                    Else
                        tempimage = StarType(Ar_SystemData(indexp - 1, 5))
                    End If
                End If

                ' Planets follow the same path scheme through Ar_CartoBodies using the body's full
                ' name, with PlanetType as the fallback.
                If Ar_SystemData(indexp - 1, 4) = CL_Planet Then
                    IconPath = CartoPicsPath & Ar_DBStars(Ar_CartoBodies(Ar_SystemData(indexp - 1, 1), 1), 2) & "\" & Ar_CartoBodies(Ar_SystemData(indexp - 1, 1), 3) & "_sml.png"
                    If File.Exists(IconPath) = True Then
                        tempimage = Image.FromFile((IconPath).Replace("\"c, IO.Path.DirectorySeparatorChar))
                    Else
                        tempimage = PlanetType(Ar_SystemData(indexp - 1, 5))
                    End If
                End If

                If Ar_SystemData(indexp - 1, 4) = CL_AsteroidBelt Then
                    tempimage = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                End If
                currentpicbox.Image = New Bitmap(tempimage)

                ' Landable badge, sized relative to the icon and larger on the selected one. Its
                ' negative Top lifts it so its upper fifth lies above the icon's top edge.
                ' superscroll only gives each badge a distinct name.
                If Ar_SystemData(indexp - 1, 6) Then

                    superscroll += 1
                    Dim LandIcoImg As New PictureBox()
                    LandIcoImg.Name = "Land" & superscroll
                    LandIcoImg.SizeMode = PictureBoxSizeMode.Zoom
                    LandIcoImg.Image = New Bitmap(My.Resources.LandableIcon)
                    If b = True Then
                        LandIcoImg.Height = currentpicbox.Height / 1.5
                        LandIcoImg.Width = currentpicbox.Width / 3
                    Else
                        LandIcoImg.Height = currentpicbox.Height / 3
                        LandIcoImg.Width = currentpicbox.Width / 6
                    End If
                    LandIcoImg.Top = (0 - LandIcoImg.Height) / 5
                    LandIcoImg.BackColor = Color.Transparent
                    currentpicbox.Controls.Add(LandIcoImg)
                End If
                ' Signal badge in the icon's top-right corner, 2 pixels in from the right edge; on
                ' unselected icons it is 1.5 times smaller than on the selected one.
                If Ar_SystemData(indexp - 1, 8) Then
                    superscroll += 1
                    Dim NewSignal As New PictureBox()
                    NewSignal.Name = "Signal" & superscroll
                    NewSignal.SizeMode = PictureBoxSizeMode.Zoom
                    NewSignal.Image = New Bitmap(My.Resources.geosignal)
                    If b = True Then
                        NewSignal.Height = currentpicbox.Height / 2.5
                        NewSignal.Width = currentpicbox.Width / 5
                    Else
                        NewSignal.Height = currentpicbox.Height / 2.5 / 1.5
                        NewSignal.Width = currentpicbox.Width / 5 / 1.5
                    End If
                    NewSignal.Left = currentpicbox.Width - NewSignal.Width - 2
                    NewSignal.BackColor = Color.Transparent
                    currentpicbox.Controls.Add(NewSignal)
                End If

                ' Only unselected icons get labels, the name above and the class below, each
                ' centred on the icon 4 pixels away; the cleanup at the top relies on these two
                ' always being added as a pair.
                If b = False Then

                    Dim NewLabel, NewLabel2 As Label
                    NewLabel = New Label
                    NewLabel.Name = "ObjName"
                    NewLabel.Font = New Font(VELRELIN_Font_txt, 8, FontStyle.Bold)
                    NewLabel.ForeColor = Color.White
                    NewLabel.BackColor = VELRELIN_Color_Dark
                    NewLabel.AutoSize = True
                    NewLabel.Text = Ar_SystemData(indexp - 1, 2)

                    With NewLabel
                        .Size = .PreferredSize
                        .Top = currentpicbox.Top - .Height - 4
                        .Left = currentpicbox.Left + currentpicbox.Width / 2 - .Width / 2
                    End With

                    Panel_SystemContent.Controls.Add(NewLabel)
                    NewLabel.BringToFront()

                    NewLabel2 = New Label
                    NewLabel2.Name = "ObjType"
                    NewLabel2.Font = New Font(VELRELIN_Font_txt, 8, FontStyle.Bold)
                    NewLabel2.ForeColor = VELRELIN_Color
                    NewLabel2.BackColor = VELRELIN_Color_Dark
                    NewLabel2.AutoSize = True
                    NewLabel2.Text = Ar_SystemData(indexp - 1, 4)

                    With NewLabel2
                        .Size = .PreferredSize
                        .Top = currentpicbox.Top + currentpicbox.Height + 4
                        .Left = currentpicbox.Left + currentpicbox.Width / 2 - .Width / 2
                    End With
                    Panel_SystemContent.Controls.Add(NewLabel2)
                    NewLabel2.BringToFront()
                End If


                currentpicbox.Visible = True
            Else
                currentpicbox.Visible = False
            End If
        Next
        Content_Highlight.Visible = False
        Panel_SystemContent.ResumeLayout()
        Panel_SystemContent.Visible = True
        ' Details follow the selection only while the system map is hidden: a star or planet opens
        ' its own panel and hides the other, and a belt hides both.
        If Panel_SystemMap.Visible = False Then

            If IDSelected <> 0 Then
                If Ar_SystemData(IDSelected - 1, 4) = CL_Star Then
                    Panel_PlanetDetails.Visible = False
                    Show_StarDetails()
                End If
                If Ar_SystemData(IDSelected - 1, 4) = CL_Planet Then
                    Panel_StarDetails.Visible = False
                    Show_PlanetDetails()
                End If
                If Ar_SystemData(IDSelected - 1, 4) = CL_AsteroidBelt Then
                    Panel_StarDetails.Visible = False
                    Panel_PlanetDetails.Visible = False
                End If
            Else
                Panel_StarDetails.Visible = False
                Panel_PlanetDetails.Visible = False
            End If
        End If

        Panel_SystemContent.Refresh()
    End Sub

End Class
