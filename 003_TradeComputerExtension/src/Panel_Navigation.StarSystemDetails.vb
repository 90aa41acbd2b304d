' Fills the star-system details frame of the navigation form for one star. It first shows the
' star's picture, class, scoopability, exploration status, visits, allegiance, government,
' security, controlling faction, economy and population from its row in Ar_DBStars. It then
' gathers the system's registered markets, stores and unregistered markets into a scratch table
' and copies them into the shared ArLOC/AzLOC list. Update_LocList draws that list or the system
' factions that GetSystemFactions loaded at the start. Last, it sets the destination, bookmark and
' region-center buttons for this star.
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.IO.File
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Imaging
Imports System.Math
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Public Sub Show_SS_Details(ByVal StarID As Long)

        Dim HC As String = ""
        Dim CL_LOC As Object
        Dim Star_Picture As Image = Nothing
        Dim Star_PictureN As Image = Nothing
        Dim AzURM As Long
        Dim STC As Long
        Dim SC As Integer
        Dim f As Long

        ' Scratch table with rows 0 to 100 and columns 0 to 9. Row 0 is the chosen cartography
        ' entry in the picture step, and location rows fill from index 1 upward.
        CL_LOC = New Object(100, 9) {}
        STC = 0

        SSD_RowID = 0

        StationID = 0
        LocationID = 0



        TB_Pop.Visible = False

        GetSystemFactions(StarID)

        Clear_Details_Frame()
        FRM_SSD_Location.Visible = False
        FRM_FilterStarSystems.Visible = False

        TXT_Summary.Text = CheckLang("STAR SYSTEM SUMMARY")

        SSD_TXT_StarSystemName.Text = Ar_DBStars(StarID, 2) & " " & CL_StarSystem

        FRM_SSD.Visible = True

        SSD_HighLightRow.Visible = False
        SSD_BTN_SSNSave.Visible = False
        SSD_BTN_LNSave.Visible = False
        SSD_BTN_DeleteUnregistered.Visible = False
        SSD_BTN_SetBookmark.Visible = False ' wird hier nicht angeboten


        FRM_SSD_Notes.Visible = True


        ' SystemID, StationID and LocationID are form-level state. They are reset or set here so
        ' the rest of the form acts on this star and on no previously selected location.
        SystemID = StarID

        'Azimuth Atlas Star Data
        '--------------------------
        SC = 0

        ' Collects every cartography row belonging to this star, keeping its row index and column
        ' 5. SC counts from 0, so two matches fill rows 0 and 1 and leave SC = 2.
        For f = 1 To AzCartoStars

            If Ar_CartoStars(f, 1) = StarID Then
                CL_LOC(SC, 1) = f     'StarID / AzimuthStarID
                CL_LOC(SC, 2) = Ar_CartoStars(f, 5)

                SC = SC + 1

            End If

        Next
        If SC > 0 Then

            If SC > 1 Then
                ' Sorting is only needed when there are several candidates. The entry left in row
                ' 0 decides which picture is shown.
                ArrSort(-2, CL_LOC, SC)
            End If

            ' Builds the picture path from the pictures folder, the star name as a subfolder and
            ' the cartography row's column 2 as the file name. HC stays empty when no row matched,
            ' which the star-class fallback below relies on.
            HC = CartoPicsPath & Ar_DBStars(Ar_CartoStars(CL_LOC(0, 1), 1), 2) & "\" & Ar_CartoStars(CL_LOC(0, 1), 2) & ".png"

            If File.Exists(HC) Then
                ' Backslashes are swapped for the platform separator so the same path also
                ' resolves where "\" is not the separator.
                Star_Picture = Image.FromFile((HC).Replace("\"c, IO.Path.DirectorySeparatorChar))
                ' The picture is copied into a new Bitmap and the loaded image is disposed right
                ' away. Image.FromFile keeps the file open until its image is disposed.
                SSD_PIC_Star.Image = New Bitmap(Star_Picture)

                Star_Picture.Dispose()

                SSD_Value_StarClass.Text = Ar_CartoStars(CL_LOC(0, 1), 4)
            Else
                SSD_PIC_Star.Image = My.Resources.Icon_Star
            End If

        Else
            'no image
            SSD_PIC_Star.Image = My.Resources.Star
        End If


        ' Unknown stays shown unless an allegiance language row's column 2 matches the star's
        ' allegiance text in column 14.
        SSD_PIC_Allegiance.Image = My.Resources.Unknown

        For f = 1 To AzAllegiance
            If Ar_LANG_Allegiance(f, 2) = Ar_DBStars(StarID, 14) Then
                SSD_PIC_Allegiance.Image = ICO_AllegianceTypes(f)
                Exit For
            End If
        Next

        SSD_Value_Coordinates.Text = Math.Round(Ar_DBStars(StarID, 3), 3) & "|" & Math.Round(Ar_DBStars(StarID, 4), 3) & "|" & Math.Round(Ar_DBStars(StarID, 5), 3)

        'Scoopable
        If Ar_DBStars(StarID, 8) = 0 Then
            ' Only falls back to Unknown when no cartography picture was found, so a class set
            ' from the cartography row is kept.
            If HC = "" OrElse Not File.Exists(HC) Then SSD_Value_StarClass.Text = CL_Unknown
            SSD_Value_Scoopable.Text = CL_Unknown
        Else
            ' Column 8 indexes Ar_DBStarTypes, whose column 4 holds the class text and column 3
            ' the scoop flag (0 means not scoopable).
            SSD_Value_StarClass.Text = Ar_DBStarTypes(Ar_DBStars(StarID, 8), 4)
            If Ar_DBStarTypes(Ar_DBStars(StarID, 8), 3) = 0 Then
                SSD_Value_Scoopable.Text = CL_No
            Else
                SSD_Value_Scoopable.Text = CL_Yes
            End If
        End If

        'Starstatus
        If Ar_DBStars(StarID, 6) = 0 Then
            ' Status codes 0 to 4 map to basic, visited, scanned, explored and mapped. Any other
            ' value leaves the label as Clear_Details_Frame left it.
            SSD_Value_SOK.Text = CL_Basic
        End If
        If Ar_DBStars(StarID, 6) = 1 Then
            SSD_Value_SOK.Text = CL_Visited
        End If
        If Ar_DBStars(StarID, 6) = 2 Then
            SSD_Value_SOK.Text = CL_Scanned
        End If
        If Ar_DBStars(StarID, 6) = 3 Then
            SSD_Value_SOK.Text = CL_Explored
        End If
        If Ar_DBStars(StarID, 6) = 4 Then
            SSD_Value_SOK.Text = CL_Mapped
        End If

        'Visits
        If Ar_DBStars(StarID, 19) = 0 Then
            ' A count of 1 shows the first-visit text without a date. A last-visit date is only
            ' looked up for counts above 1, converting Query_StarLastVisit's OLE Automation number
            ' with Date.FromOADate.
            SSD_Value_Visits.Text = 0
            SSD_Value_LVisit.Text = CL_None
        ElseIf Ar_DBStars(StarID, 19) = 1 Then
            SSD_Value_Visits.Text = CheckLang("FIRST VISIT")
            SSD_Value_LVisit.Text = CL_NoData
        Else
            SSD_Value_Visits.Text = Ar_DBStars(StarID, 19)
            SSD_Value_LVisit.Text = Date.FromOADate(Query_StarLastVisit(Ar_DBStars(StarID, 2)))

        End If

        'Allegiance
        If Ar_DBStars(StarID, 14) = "" Then
            SSD_Value_SystemAllegiance.Text = CL_Unknown
        Else
            SSD_Value_SystemAllegiance.Text = CheckLang(Ar_DBStars(StarID, 14))
        End If

        'Government
        If Ar_DBStars(StarID, 11) = "" Then
            SSD_Value_SystemGov.Text = CL_Unknown
        Else
            SSD_Value_SystemGov.Text = CheckLang(Ar_DBStars(StarID, 11))
        End If

        'Security
        Dim SecurityText As String
        ' The colour is reset to white first. Each later match overrides the earlier ones, so text
        ' containing both MEDIUM and LOW ends up red.
        SSD_Value_SystemSec.ForeColor = Color.White
        If Ar_DBStars(StarID, 12) = "" Then
            SSD_Value_SystemSec.Text = CL_Unknown
        Else
            SecurityText = Ar_DBStars(StarID, 12)
            If SecurityText = Nothing Then SecurityText = ""
            If SecurityText.Contains("HIGH") = True Then SSD_Value_SystemSec.ForeColor = Color.Lime
            If SecurityText.Contains("MEDIUM") = True Then SSD_Value_SystemSec.ForeColor = Color.Yellow
            If SecurityText.Contains("LOW") = True Then SSD_Value_SystemSec.ForeColor = Color.Red
            If SecurityText.Contains("ANARCHY") = True Then SSD_Value_SystemSec.ForeColor = Color.Red
            SSD_Value_SystemSec.Text = CheckLang(SecurityText)

        End If

        'ControllingFaction & FactionState
        If Ar_DBStars(StarID, 9) = "" Then
            SSD_Value_SystemFaction.Text = CL_Unknown
            SSD_Value_SystemFState.Text = CL_Unknown
        Else
            ' Labels treat a single & as a mnemonic marker, so doubling it makes the faction name
            ' show its ampersand literally.
            SSD_Value_SystemFaction.Text = Strings.Replace(Ar_DBStars(StarID, 9), "&", "&&") 'DoubleUp Text for && -> &
            If Ar_DBStars(StarID, 10) = "" Then
                SSD_Value_SystemFState.Text = CL_Unknown
            Else
                SSD_Value_SystemFState.Text = GetRealFactionState(Ar_DBStars(StarID, 10), True)
            End If
        End If


        'Economy
        If Ar_DBStars(StarID, 13) = "" Then
            SSD_Value_SystemEco.Text = CL_Unknown
        Else
            ' The label is cleared first and stays empty when no economy language entry matches.
            ' Entries are compared uppercased and read from index 0 up to AzEconomy - 1.
            SSD_Value_SystemEco.Text = ""
            For f = 0 To AzEconomy - 1
                If UCase(Ar_LANG_Economy(f, 2)) = Ar_DBStars(StarID, 13) Then
                    SSD_Value_SystemEco.Text = Ar_DBEconomy(f, 2)
                    Exit For
                End If
            Next

        End If

        'Population
        If IsNothing(Ar_DBStars(StarID, 15)) = True Then
            SSD_Value_Population.Text = CL_Unknown
        Else

            SSD_Value_Population.Text = GetRealPop(Ar_DBStars(StarID, 15))

        End If


        ' Each location row uses column 1 for the name, 2 for the id, 3 for the type text, 4 for
        ' the distance and 5 for a market value. Column 6 holds the source (1 registered, 2 store,
        ' 3 unregistered), 7 a type code, 8 the star and 9 the source row. DoEvents keeps the
        ' window responsive during these scans.
        For f = 1 To AzDBRegMarkets
            Application.DoEvents()

            If StarID = Ar_DBRegMarkets(f, 3) Then
                STC = STC + 1
                CL_LOC(STC, 1) = Ar_DBRegMarkets(f, 1)
                CL_LOC(STC, 2) = Ar_DBRegMarkets(f, 2)
                CL_LOC(STC, 3) = Ar_DBType(Ar_DBRegMarkets(f, 12), 2)
                CL_LOC(STC, 4) = Ar_DBRegMarkets(f, 9)
                CL_LOC(STC, 5) = Ar_DBRegMarkets(f, 6)
                CL_LOC(STC, 6) = 1      'Typ RM
                CL_LOC(STC, 7) = Ar_DBRegMarkets(f, 12)
                CL_LOC(STC, 8) = StarID      'StarID
                CL_LOC(STC, 9) = f      'Query LOC Row in DB
            End If

        Next

        For f = 1 To AzStore
            Application.DoEvents()

            If StarID = Ar_DBStore(f, 4) Then
                STC = STC + 1

                CL_LOC(STC, 1) = Ar_DBStore(f, 1)     'StationName
                CL_LOC(STC, 2) = Ar_DBStore(f, 8)    'StationID
                CL_LOC(STC, 3) = LocationTypes(Ar_DBStore(f, 3))   'LocationType

                CL_LOC(STC, 4) = Ar_DBStore(f, 7)      'DistanceToArrival
                CL_LOC(STC, 5) = 0
                CL_LOC(STC, 6) = 2      'Typ AS
                CL_LOC(STC, 7) = 0
                CL_LOC(STC, 8) = StarID      'StarID
                CL_LOC(STC, 9) = f      'Query LOC Row in DB

            End If

        Next
        If STC > 1 Then
            ' Only registered markets and stores are sorted, by key 4. Unregistered markets are
            ' appended afterwards, so they always follow in their table order.
            ArrSort(4, CL_LOC, STC)
        End If

        '-----

        'Check UnRegMarkets

        AzURM = 0
        ' AzURM counts this system's unregistered markets, while STC keeps numbering on from the
        ' sorted rows.
        For f = 1 To AzDBURegMarkets
            Application.DoEvents()

            If Ar_DBURegMarkets(f, 3) = StarID Then

                AzURM = AzURM + 1
                STC = STC + 1
                CL_LOC(STC, 1) = Ar_DBURegMarkets(f, 1)
                CL_LOC(STC, 2) = Ar_DBURegMarkets(f, 2)
                CL_LOC(STC, 3) = CL_UR
                CL_LOC(STC, 4) = 0
                CL_LOC(STC, 5) = 0
                CL_LOC(STC, 6) = 3      'Typ UN
                CL_LOC(STC, 7) = Ar_DBURegMarkets(f, 9)
                CL_LOC(STC, 8) = StarID      'StarID
                CL_LOC(STC, 9) = f      'Query LOC Row in DB

            End If

        Next


        AzLOC = STC


        If AzLOC > 0 Then
            ' ReDim without Preserve gives a fresh ArLOC sized to the rows found. When no location
            ' exists, ArLOC and its earlier contents are left untouched while AzLOC becomes 0.
            ReDim ArLOC(AzLOC, 9)
            For f = 1 To AzLOC
                Application.DoEvents()
                ArLOC(f, 1) = CL_LOC(f, 1)
                ArLOC(f, 2) = CL_LOC(f, 2)
                ArLOC(f, 3) = CL_LOC(f, 3)
                ArLOC(f, 4) = CL_LOC(f, 4)
                ArLOC(f, 5) = CL_LOC(f, 5)
                ArLOC(f, 6) = CL_LOC(f, 6)
                ArLOC(f, 7) = CL_LOC(f, 7)
                ArLOC(f, 8) = CL_LOC(f, 8)
                ArLOC(f, 9) = CL_LOC(f, 9)

            Next
        End If

        ' Saving is raised only while the stored note text is loaded into the box. The save button
        ' is hidden afterwards, so the freshly loaded note is not offered for saving.
        Saving = True
        SSD_Notebox.Text = Ar_DBStars(StarID, 7)
        Saving = False

        SSD_BTN_SSNSave.Visible = False

        ' Für LocationCheck
        If SSD_BTN_InnerLocs.BackColor = VELRELIN_Color Then
            If AzLOC < 10 Then
                SSD_SB_Locs.Value = 0
                SSD_SB_Locs.Maximum = 0
            Else
                SSD_SB_Locs.Value = 0
                SSD_SB_Locs.Maximum = (AzLOC - 9)
            End If
            Update_LocList(0)
        Else
            If AzSystemFactions < 10 Then
                SSD_SB_Locs.Value = 0
                SSD_SB_Locs.Maximum = 0
            Else
                SSD_SB_Locs.Value = 0
                SSD_SB_Locs.Maximum = AzSystemFactions - 9
            End If
            Update_LocList(1)
        End If

        SSD_HighLightRow.Visible = False
        ' Setting the current star as destination is pointless, so the button is only offered for
        ' other stars.
        If Current.StarID = StarID Then
            SSD_BTN_SetDestination.Visible = False
        Else
            SSD_BTN_SetDestination.Visible = True
        End If


        SSD_BTN_SetBookmark.Visible = True
        For f = 1 To AzDBBookmarks

            ' The bookmark button is hidden once a bookmark of kind 1 carries this star's name in
            ' column 4.
            If Ar_DBBookmarks(f, 3) = 1 And Ar_DBBookmarks(f, 4) = Ar_DBStars(StarID, 2) Then
                SSD_BTN_SetBookmark.Visible = False
                Exit For
            End If

        Next

        SSD_LB_Data.Visible = False


        ' In region view the region-center button is hidden and the region button's caption
        ' changes.
        If Nav_Region = True Then
            SSD_BTN_SetRegionCenter.Visible = False
            BTN_Region.Text = CheckLang("REGION SUMMARY")

            BTN_Summary.Visible = True

        Else

            ' The button shows a clear icon only when this star is already the region center;
            ' otherwise it offers to set one.
            If Player.Region_StarID = 0 Then
                Star_PictureN = My.Resources.SetRegion
                Panel_ToolTip.SetToolTip(SSD_BTN_SetRegionCenter, CheckLang("SET REGION CENTER"))
            Else
                If Player.Region_StarID = StarID Then
                    Star_PictureN = My.Resources.close
                    Panel_ToolTip.SetToolTip(SSD_BTN_SetRegionCenter, CheckLang("CLEAR") & " " & CheckLang("REGION CENTER"))
                Else
                    Star_PictureN = My.Resources.SetRegion
                    Panel_ToolTip.SetToolTip(SSD_BTN_SetRegionCenter, CheckLang("SET REGION CENTER"))
                End If
            End If

            ' The button gets its own Bitmap copy before the resource image is disposed.
            SSD_BTN_SetRegionCenter.Image = New Bitmap(Star_PictureN)
            Star_PictureN.Dispose()

            SSD_BTN_SetRegionCenter.Visible = True

        End If

        ' Forces an immediate repaint so all the updated labels and images appear together.
        Me.Refresh()

    End Sub


End Class
