' Fills the cartography form's detail panels from shared lookup data: the market panel from one
' row of Ar_DBRegMarkets, the belt panel from BodyTable, and the body info text from
' Ar_CartoBodies. Show_Composition turns a composition string into a floating text box beside the
' CrossPic marker on the expanded system map. Info_Belt reads SystemViewID for its heading, so
' that must be set first. The four body-info click handlers only find their row once
' INFOB_TXT_PlanetName holds the selected body's name.
Imports Trade_Computer_Extension.MD_VELRELIN_Functions
Imports Trade_Computer_Extension.MD_VELRELIN_Vars
Imports Trade_Computer_Extension.MD_VELRELIN_Subs
Imports Trade_Computer_Extension.MD_SoundFX
Partial Public Class Panel_Cartography
    Inherits Form

    'MARKET INFO
    Sub Info_Market(ID As Integer)
        Dim bm As Bitmap = Nothing
        ' The nine service icon slots in display order; services are packed into them from slot 0,
        ' so a slot's position never maps to a fixed service.
        Dim Services As Windows.Forms.PictureBox() = {MDD_Service1, MDD_Service2, MDD_Service3, MDD_Service4, MDD_Service5, MDD_Service6, MDD_Service7, MDD_Service8, MDD_Service9}

        'Basic Config
        Panel_PlanetInfo.Visible = False
        FRM_Markets.Visible = True
        Panel_StarInfo.Visible = False
        ' Row ID of Ar_DBRegMarkets holds foreign keys into the star, type and allegiance tables
        ' (columns 3, 12 and 6); column 2 of each looked-up table is its display name.
        MDD_System.Text = Ar_DBStars(Ar_DBRegMarkets(ID, 3), 2)
        MDD_Market.Text = Ar_DBRegMarkets(ID, 2)
        MDD_MarketType.Text = Ar_DBType(Ar_DBRegMarkets(ID, 12), 2)
        MDD_Pad.Text = CL_NoData
        ' The station type's column 3 is a pad-size letter; any value other than S, M or L leaves
        ' the no-data text set just above.
        If Ar_DBType(Ar_DBRegMarkets(ID, 12), 3) = "S" Then MDD_Pad.Text = CheckLang("SMALL")
        If Ar_DBType(Ar_DBRegMarkets(ID, 12), 3) = "M" Then MDD_Pad.Text = CheckLang("MEDIUM")
        If Ar_DBType(Ar_DBRegMarkets(ID, 12), 3) = "L" Then MDD_Pad.Text = CheckLang("LARGE")
        TB_NoteMarket.Text = Ar_DBRegMarkets(ID, 22)
        'Faction and Economy
        MDD_Allegiance.Text = Ar_DBAllegiance(Ar_DBRegMarkets(ID, 6), 2)
        ' Column 7 is the primary economy and column 8 the secondary; 0 means none, and a
        ' secondary is only shown when a primary exists.
        If Not Ar_DBRegMarkets(ID, 7) = 0 Then
            If Not Ar_DBRegMarkets(ID, 8) = 0 Then
                MDD_EcoA.Text = Ar_DBEconomy(Ar_DBRegMarkets(ID, 7), 2)
                MDD_EcoB.Text = Ar_DBEconomy(Ar_DBRegMarkets(ID, 8), 2)
            Else
                MDD_EcoA.Text = Ar_DBEconomy(Ar_DBRegMarkets(ID, 7), 2)
                MDD_EcoB.Text = CL_None
            End If
        Else
            MDD_EcoA.Text = CL_None
            MDD_EcoB.Text = CL_None
        End If


        ' For example, 1234.5 is shown as "1,234.50" followed by the light-second unit.
        MDD_Distance.Text = Format(Ar_DBRegMarkets(ID, 9), "#,###,##0.00") & " " & CL_ls
        ' Column 10 is an OLE Automation date number, and 0 means no date recorded. A non-zero
        ' date is still shown as none when the market has no primary economy.
        If Ar_DBRegMarkets(ID, 10) = 0 Then
            MDD_Date.Text = CL_NoData
        Else
            If Ar_DBRegMarkets(ID, 7) = 0 Then
                MDD_Date.Text = CL_None
            Else
                MDD_Date.Text = Date.FromOADate(CDbl(Ar_DBRegMarkets(ID, 10)))
            End If
        End If

        'Services
        Dim Element As Integer
        ' Hide every slot first, so icons left from a previously shown market do not stay visible
        ' past the new count.
        For i As Integer = 0 To 8
            Services(i).Visible = False
        Next
        ' Each flag equal to 1 fills the next free slot and advances Element. With only refuel and
        ' shipyard set, refuel goes to slot 0 and shipyard to slot 1. There are exactly nine flags
        ' for nine slots, so Element stays within 0 to 8.
        If Ar_DBRegMarkets(ID, 13) = 1 Then 'REFUEL
            bm = My.Resources.Service_Refuel
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_Refuel)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 15) = 1 Then 'REPAIRS
            bm = My.Resources.Service_Repair
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_Repair)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 14) = 1 Then 'REARM
            bm = My.Resources.Service_Rearm
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_Rearm)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 16) = 1 Then 'OUTFITTING
            bm = My.Resources.Service_Outfit
            Services(Element).Image = bm
            ' Outfitting alone uses a silver background, probably to suit its icon; every other
            ' service icon sits on black.
            Services(Element).BackColor = Color.Silver
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_Outfit)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 17) = 1 Then 'SHIPYARD
            bm = My.Resources.Shipyard_dark
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_Shipyard)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 18) = 1 Then 'BUY MARKET
            bm = My.Resources.Service_BMarket
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_BMarket)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 31) = 1 Then 'COMMODITY BROKER
            bm = My.Resources.Service_Broker
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_Broker)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 35) = 1 Then 'TECH BROKER
            bm = My.Resources.Service_TBroker
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_TechBroker)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 36) = 1 Then 'MATERIAL BROKER
            bm = My.Resources.Service_MBroker
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_MatBroker)
            Element += 1
        End If


        'Errors in the DB >> Faction > State > Government. I cannot decide which fields have priority over the others so, this is me adjusting the program to the DB.
        If Not Ar_DBRegMarkets(ID, 26) = "" Then
            ' Columns 26 to 29 are shown as stored text; an empty string shows the no-data label
            ' instead.
            MDD_Faction.Text = Ar_DBRegMarkets(ID, 26)
        Else
            MDD_Faction.Text = CL_NoData
        End If
        If Not Ar_DBRegMarkets(ID, 27) = "" Then
            MDD_State.Text = Ar_DBRegMarkets(ID, 27)
        Else
            MDD_State.Text = CL_NoData
        End If
        If Not Ar_DBRegMarkets(ID, 28) = "" Then
            MDD_Government.Text = Ar_DBRegMarkets(ID, 28)
        Else
            MDD_Government.Text = CL_NoData
        End If
        If Not Ar_DBRegMarkets(ID, 29) = "" Then
            MDD_Security.Text = Ar_DBRegMarkets(ID, 29)
        Else
            MDD_Security.Text = CL_NoData
        End If

        ' Repaints the form straight away so all the label and icon changes show together.
        Refresh()
    End Sub

    'BELT INFO
    Sub Info_Belt(ID As Integer)
        Dim bodies As String = ""
        Dim NamePrefix As String = "BeltName"
        Dim DistancePrefix As String = "DistanceLS"

        'BODIES
        For i = 0 To BodyTable.Rows.Count - 1
            ' Finds the belt's own row, where column 2 is its ID. Column 9 holds a comma-separated
            ' list of member body IDs and column 1 the belt name. If no row matches, bodies stays
            ' empty.
            If BodyTable.Rows(i)(2) = ID Then
                bodies = BodyTable.Rows(i)(9).ToString
                Value_BeltName.Text = BodyTable.Rows(i)(1).ToString
                Exit For
            End If
        Next
        TXT_BeltSystem.Text = Ar_DBStars(SystemViewID, 2) & " " & CL_StarSystem
        'SEPARATE AND SORT BODIES BY ID
        Dim arr As String() = bodies.Split(",")
        ' IDs are sorted as text, not numbers, so "12" comes before "3".
        Array.Sort(arr)
        ' Slot i uses the controls named BeltName i and DistanceLS i. The lookup matches the
        ' body's ID against column 2, reads its name from column 1 and its distance from column
        ' 11. A distance of 1234.6 shows as "1,235" plus the unit. A slot is left untouched when
        ' no row matches.
        For i = 1 To arr.Length
            Dim ArrayName As Control() = Panel_BeltInfo.Controls.Find(NamePrefix & i, True)
            Dim ArrayDistance As Control() = Panel_BeltInfo.Controls.Find(DistancePrefix & i, True)
            For n = 0 To BodyTable.Rows.Count - 1
                If BodyTable.Rows(n)(2) = arr(i - 1) Then
                    ArrayName(0).Text = BodyTable.Rows(n)(1)
                    ArrayName(0).BackColor = VELRELIN_Color_Dark
                    ArrayName(0).ForeColor = VELRELIN_Color
                    ArrayName(0).Visible = True
                    ArrayDistance(0).Text = Format(BodyTable.Rows(n)(11), "#,##0") & " " & CL_ls
                    ArrayDistance(0).BackColor = VELRELIN_Color_Dark
                    ArrayDistance(0).ForeColor = VELRELIN_Color
                    ArrayDistance(0).Visible = True
                    Exit For
                End If
            Next
        Next
        ' Hides the rest of the 19 slots. An empty body list still splits into one empty entry, so
        ' hiding starts at slot 2.
        For i = arr.Length + 1 To 19
            Dim ArrayName As Control() = Me.Controls.Find(NamePrefix & i, True)
            Dim ArrayDistance As Control() = Me.Controls.Find(DistancePrefix & i, True)

            ArrayName(0).Visible = False
            ArrayDistance(0).Visible = False
        Next

        Panel_BeltInfo.Refresh()
    End Sub

    'COMPOSITION SHOWER (TRADEFLOATER)
    Sub Show_Composition(Comp As String)

        Dim CrossPic As Control() = Panel_SystemMap_Expanded.Controls.Find("CrossPic", True)
        Dim XC As Integer
        Dim YC As Integer
        Dim WC As Integer
        ' The walk up the parent chain starts from the marker's container.
        Dim Panel As Control = CrossPic(0).Parent

        ' Cuts everything after the last percent sign, dropping trailing text that is not part of
        ' the material list.
        Comp = Strings.Left(Comp, InStrRev(Comp, "%"))
        ' Lines are expected as "Name: value%". For "Iron: 20.5%", the name is the text before the
        ' first colon, "Iron". The value is the text after the last space, 20.5. A value that will
        ' not convert becomes 0.
        Dim Line() As String = Replace(Comp, vbCrLf, ";").Split(CChar(";"))
        Dim Name As New List(Of String)
        Dim Value As New List(Of Decimal)
        For i = 0 To Line.Length - 1 'SEPARATE EACH MATERIAL IN THE ARRAY
            Line(i) = Replace(Line(i), "%", "")
            Name.Add(Strings.Left(Line(i), InStr(Line(i), ":") - 1))
            Value.Add(TryCDec(Mid(Line(i), InStrRev(Line(i), " ") + 1), 0))
        Next
        WC = CrossPic(0).Width
        ' Each pass overwrites XC and YC rather than adding to them. They end up as the position
        ' of the ancestor directly inside Panel_SystemMap_Expanded. If the marker's parent is that
        ' panel itself, both stay 0.
        While Not IsNothing(Panel) And Not Panel.Name = "Panel_SystemMap_Expanded" 'GET TOP AND LEFT DATA FROM PARENT (UNTIL PANEL_SYSTEMMAP_EXPANDED IS FOUND)
            YC = Panel.Top
            XC = Panel.Left
            Panel = Panel.Parent
        End While
        For i As Integer = 0 To Value.Count - 1
            Dim Temporal As String = Name(i)
            ' Language 0 keeps the name as parsed. Otherwise the name is matched against column 2
            ' of Ar_LANG_Elements, and the translated column 2 + VELRELIN_LanguageID is used in
            ' upper case. With no match, the original name is kept.
            If VELRELIN_LanguageID > 0 Then
                For j As Integer = 1 To AzElements
                    If Name(i) = Ar_LANG_Elements(j, 2) Then
                        Temporal = UCase(Ar_LANG_Elements(j, 2 + VELRELIN_LanguageID))
                        Exit For
                    End If
                Next
            End If
            If i = 0 Then
                ' Values under 10 get a leading zero so the percentages line up. For example, 7.46
                ' rounds to 7.5 and becomes "07.5% IRON", while 20.5 stays "20.5% IRON".
                If Value(i) < 10 Then
                    Comp = "0" & CStr(Math.Round(Value(i), 1)) & "% " & Temporal
                Else
                    Comp = CStr(Math.Round(Value(i), 1)) & "% " & Temporal
                End If
            Else
                If Value(i) < 10 Then
                    Comp = Comp & vbCrLf & "0" & CStr(Math.Round(Value(i), 1)) & "% " & Temporal
                Else
                    Comp = Comp & vbCrLf & CStr(Math.Round(Value(i), 1)) & "% " & Temporal
                End If
            End If

        Next
        Dim tb As New TextBox 'TEXTBOX SHAPE SETTINGS
        With tb
            .Name = "CompositionBox"
            ' Ar_DBPanel(5, 5) is a percentage scale on the 8-point base, so 125 gives a 10-point
            ' font.
            .Font = New Font(VELRELIN_Font_txt, CSng(8 * (Ar_DBPanel(5, 5) / 100)), FontStyle.Bold)
            .ForeColor = VELRELIN_Color
            .BackColor = Color.Black
            .BorderStyle = BorderStyle.FixedSingle
            .Multiline = True
            .WordWrap = True
            .Text = Comp
            .Top = YC
            ' Places the box 10 pixels to the right of an area as wide as the marker, measured
            ' from XC.
            .Left = (XC + WC + (10)) ' ICON BOX + MARGIN
            .Visible = True
            ' PreferredSize is taken after the text and font are set, so the box fits the
            ' multiline text.
            .Size = .PreferredSize 'AUTO ADJUST THE SIZE OF THE TEXTBOX
            ' When the bottom would pass the map panel, the box moves up to end 5 pixels above the
            ' panel's bottom edge.
            If .Top + .Height > Panel_SystemMap_Expanded.Height Then 'ENSURE IT ISN'T CLIPPED
                .Top = Panel_SystemMap_Expanded.Height - .Height - 5
            End If
            ' When the right edge would overflow, the box flips to the left side, ending 10 pixels
            ' before XC.
            If .Left + .Width > Panel_SystemMap_Expanded.Width Then
                .Left = XC - .Width - (10)
            End If
            ' Each call adds a new text box named CompositionBox to the map panel, and
            ' BringToFront keeps it above the map's other controls.
            Panel_SystemMap_Expanded.Controls.Add(tb) 'ADD TO PANEL
            .BringToFront()
        End With
    End Sub

    Private Sub INFOB_BTN_PlanetAtmosphere_Click(sender As Object, e As EventArgs) Handles INFOB_BTN_PlanetAtmosphere2.Click
        Play_Click()
        Button_Dehighlight(INFOB_BTN_PlanetComposition2)
        Button_Dehighlight(INFOB_BTN_PlanetRings2)
        Button_Highlight(INFOB_BTN_PlanetAtmosphere2)
        Button_Dehighlight(INFOB_BTN_SignalData)
        'LABELS ON BODY INFO

        For i = 0 To BodyTable.Rows.Count - 1
            ' BodyTable rows are matched by name in column 1, and column 0 gives the row index
            ' into Ar_CartoBodies. The loop does not stop early, so if names repeat, the last
            ' matching row's text is kept.
            If BodyTable.Rows(i)(1) = INFOB_TXT_PlanetName.Text Then
                ' Column 22 of Ar_CartoBodies holds the text shown for the atmosphere button.
                INFOB_Value_PlanetData.Text = Ar_CartoBodies(BodyTable.Rows(i)(0), 22)
            End If
        Next

    End Sub

    Private Sub INFOB_BTN_PlanetComposition_Click(sender As Object, e As EventArgs) Handles INFOB_BTN_PlanetComposition2.Click
        Play_Click()
        Button_Dehighlight(INFOB_BTN_PlanetAtmosphere2)
        Button_Dehighlight(INFOB_BTN_PlanetRings2)
        Button_Highlight(INFOB_BTN_PlanetComposition2)
        Button_Dehighlight(INFOB_BTN_SignalData)
        'LABELS ON BODY INFO
        For i = 0 To BodyTable.Rows.Count - 1
            If BodyTable.Rows(i)(1) = INFOB_TXT_PlanetName.Text Then
                ' Column 19 of Ar_CartoBodies holds the text shown for the composition button.
                INFOB_Value_PlanetData.Text = Ar_CartoBodies(BodyTable.Rows(i)(0), 19)
            End If
        Next
    End Sub

    Private Sub INFOB_BTN_PlanetRings_Click(sender As Object, e As EventArgs) Handles INFOB_BTN_PlanetRings2.Click
        Play_Click()
        Button_Dehighlight(INFOB_BTN_PlanetAtmosphere2)
        Button_Dehighlight(INFOB_BTN_PlanetComposition2)
        Button_Highlight(INFOB_BTN_PlanetRings2)
        Button_Dehighlight(INFOB_BTN_SignalData)
        'LABELS ON BODY INFO
        For i = 0 To BodyTable.Rows.Count - 1
            If BodyTable.Rows(i)(1) = INFOB_TXT_PlanetName.Text Then
                ' Column 20 of Ar_CartoBodies holds the text shown for the rings button.
                INFOB_Value_PlanetData.Text = Ar_CartoBodies(BodyTable.Rows(i)(0), 20)
            End If
        Next
    End Sub

    Private Sub INFOB_BTN_SignalData_Click(sender As Object, e As EventArgs) Handles INFOB_BTN_SignalData.Click
        Play_Click()
        Button_Dehighlight(INFOB_BTN_PlanetAtmosphere2)
        Button_Dehighlight(INFOB_BTN_PlanetComposition2)
        Button_Dehighlight(INFOB_BTN_PlanetRings2)
        Button_Highlight(INFOB_BTN_SignalData)
        'LABELS ON BODY INFO
        For i = 0 To BodyTable.Rows.Count - 1
            If BodyTable.Rows(i)(1) = INFOB_TXT_PlanetName.Text Then
                ' Column 33 of Ar_CartoBodies holds the text shown for the signal button.
                INFOB_Value_PlanetData.Text = Ar_CartoBodies(BodyTable.Rows(i)(0), 33)
            End If
        Next
    End Sub
End Class
