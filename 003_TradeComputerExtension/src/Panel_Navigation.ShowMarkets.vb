' Fills a fixed grid of eleven market rows on the form with data for the current scroll window
' over the filtered market list. Each row is a set of controls named by a placeholder prefix plus
' a slot number from 1 to 11, looked up by name on every call. The filtered list Ar_FTRMarkets
' supplies a market ID and name, and the ID indexes the shared tables Ar_DBRegMarkets,
' Ar_MarketProfits, Ar_MarketDiscount and Ar_StarDistance for the other columns. Rows past the end
' of the filtered list are hidden, and the row matching MD_RowID is drawn inverted as the
' selection.
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Public Sub Show_Markets()

        ' The current UTC time shifted forward by 1286 years is the reference point for the age
        ' column. Its whole-day OLE Automation date is later compared with column 10 of the market
        ' row.
        Dim PST As DateTime = DateTime.UtcNow.AddYears(1286)

        ' PRun works as a re-entry guard: if a refresh is already running, the call returns
        ' without doing anything, and the flag is cleared again at the end.
        If PRun = False Then
            PRun = True
            'Place Holders
            Dim PH_Back As String = "MD_Back"
            Dim PH_ICO As String = "MD_ICO"
            Dim PH_Name As String = "MD_Name"
            Dim PH_Type As String = "MD_Type"
            Dim PH_Eco As String = "MD_Eco"
            Dim PH_DistStar As String = "MD_DistStar"
            Dim PH_State As String = "MD_State"
            Dim PH_Profit As String = "MD_Profit"
            Dim PH_Discount As String = "MD_Discount"
            Dim PH_Age As String = "MD_Age"
            Dim PH_Visits As String = "MD_Visits"
            Dim PH_Distance As String = "MD_Distance"

            ' The standby picture is hidden before the rows are filled, so the grid is what stays
            ' on view.
            PIC_TMF_Standby.Visible = False

            Dim Scrollbar_Value As Integer = MD_Scrollbar.Value

            ' There are always eleven iterations. The data row is a - 1 and the screen slot is a -
            ' Scrollbar_Value. For example, with a scroll value of 5, a runs from 6 to 16, fills
            ' slots 1 to 11, and reads filtered rows 5 to 15.
            For a As Integer = 1 + Scrollbar_Value To 11 + Scrollbar_Value
                Dim Panel_FTR_Back() As Control = Me.Controls.Find(PH_Back & CStr(a - Scrollbar_Value), True)
                Dim Panel_ICO() As Control = Me.Controls.Find(PH_ICO & CStr(a - Scrollbar_Value), True)
                ' Find searches child containers too, and only its first match is used. The icon
                ' slot is treated as a PictureBox so that its Image can be set.
                Dim Panel_ICO_PIC As PictureBox = Panel_ICO(0)
                Dim Panel_Name() As Control = Me.Controls.Find(PH_Name & CStr(a - Scrollbar_Value), True)
                Dim Panel_Type() As Control = Me.Controls.Find(PH_Type & CStr(a - Scrollbar_Value), True)
                Dim Panel_Eco() As Control = Me.Controls.Find(PH_Eco & CStr(a - Scrollbar_Value), True)
                Dim Panel_DistStar() As Control = Me.Controls.Find(PH_DistStar & CStr(a - Scrollbar_Value), True)
                Dim Panel_State() As Control = Me.Controls.Find(PH_State & CStr(a - Scrollbar_Value), True)
                Dim Panel_Profit() As Control = Me.Controls.Find(PH_Profit & CStr(a - Scrollbar_Value), True)
                Dim Panel_Discount() As Control = Me.Controls.Find(PH_Discount & CStr(a - Scrollbar_Value), True)
                Dim Panel_Age() As Control = Me.Controls.Find(PH_Age & CStr(a - Scrollbar_Value), True)
                Dim Panel_Visits() As Control = Me.Controls.Find(PH_Visits & CStr(a - Scrollbar_Value), True)
                Dim Panel_Distance() As Control = Me.Controls.Find(PH_Distance & CStr(a - Scrollbar_Value), True)

                ' AzFTRMarkets is compared as the count of filtered markets. Any slot whose
                ' absolute index passes it falls to the Else branch and is hidden.
                If a <= AzFTRMarkets Then

                    ' Column 1 of the filtered row holds the ID that selects the row in
                    ' Ar_DBRegMarkets and in the profit, discount and distance tables.
                    Dim MarketID As Integer = Ar_FTRMarkets(a - 1, 1)
                    Panel_FTR_Back(0).Visible = True

                    'Faction
                    Panel_ICO_PIC.Image = Nothing
                    ' The image is cleared first so that a reused slot does not keep an earlier
                    ' market's icon. A new icon and tooltip are set only when the allegiance index
                    ' in column 6 is within AzAllegiance.
                    If Ar_DBRegMarkets(MarketID, 6) <= AzAllegiance Then
                        Panel_ICO_PIC.Image = GFX_AllegianceTypes(Ar_DBRegMarkets(MarketID, 6))
                        Panel_ToolTip.SetToolTip(Panel_ICO_PIC, CheckLang(Ar_DBAllegiance(Ar_DBRegMarkets(MarketID, 6), 2)))
                    End If
                    Panel_ICO_PIC.Visible = True

                    'Name
                    Panel_Name(0).Text = Ar_FTRMarkets(a - 1, 2)
                    Panel_Name(0).Visible = True

                    'Type
                    Panel_Type(0).Text = CheckLang(Ar_DBType(Ar_DBRegMarkets(MarketID, 12), 4))
                    Panel_Type(0).Visible = True

                    ' Columns 7 and 8 are the first and second economy indexes, and 0 means there
                    ' is none. For example, values 3 and 0 show only economy 3, while 3 and 5 show
                    ' "economy3 / economy5".
                    If Ar_DBRegMarkets(MarketID, 7) = 0 Then
                        Panel_Eco(0).Text = CL_None
                    ElseIf Ar_DBRegMarkets(MarketID, 8) = 0 Then
                        Panel_Eco(0).Text = Ar_DBEconomy(Ar_DBRegMarkets(MarketID, 7), 2)
                    Else
                        Panel_Eco(0).Text = Ar_DBEconomy(Ar_DBRegMarkets(MarketID, 7), 2) & " / " & Ar_DBEconomy(Ar_DBRegMarkets(MarketID, 8), 2)
                    End If
                    Panel_Eco(0).Visible = True

                    'Distance
                    If Ar_DBRegMarkets(MarketID, 9) = 0 Then
                        ' A zero in column 9 is shown as unknown. Other values are given with
                        ' thousands separators and the ls unit, so 1234 becomes "1,234 ls".
                        Panel_DistStar(0).Text = CL_Unknown
                    Else
                        Panel_DistStar(0).Text = Format(Ar_DBRegMarkets(MarketID, 9), "#,##0") & " " & CL_ls
                    End If
                    Panel_DistStar(0).Visible = True

                    'State
                    If Ar_DBRegMarkets(MarketID, 27) = "" Then
                        ' An empty state string in column 27 is shown as none. Other values go
                        ' through CheckLang.
                        Panel_State(0).Text = CL_None
                    Else
                        Panel_State(0).Text = CheckLang(Ar_DBRegMarkets(MarketID, 27))
                    End If
                    Panel_State(0).Visible = True

                    'Profit
                    Panel_Profit(0).Text = "+" & Format(Ar_MarketProfits(MarketID, 1), "#,##0") & " CR."
                    ' Profit always gets a leading "+". The discount below is shown without a
                    ' sign.
                    Panel_Profit(0).Visible = True

                    'Discount
                    Panel_Discount(0).Text = Format(Ar_MarketDiscount(MarketID), "#,##0") & " CR."
                    Panel_Discount(0).Visible = True

                    'System Age
                    Dim Age As Integer = Fix(PST.ToOADate()) - Ar_DBRegMarkets(MarketID, 10)

                    ' Age is only rated when the market shows an economy. It counts in whole days:
                    ' 0 is lime green, 1 is light green, 2 to 6 are yellow, and 7 or more are red.
                    ' Above 1000 the text becomes "999+", but the colour check that follows still
                    ' runs, so those rows also end up red. A negative age falls through to the
                    ' last branch and is shown yellow with its number.
                    If Panel_Eco(0).Text <> CL_None Then
                        If Age = 0 Then
                            Panel_Age(0).Text = CL_Actual
                            Panel_Age(0).ForeColor = Color.LimeGreen
                        ElseIf Age = 1 Then
                            Panel_Age(0).Text = Age & " " & CL_Day
                            Panel_Age(0).ForeColor = Color.LightGreen
                        Else
                            If Age > 1000 Then
                                Panel_Age(0).Text = "999+ " & CL_Days
                                Panel_Age(0).ForeColor = VELRELIN_Color
                            Else
                                Panel_Age(0).Text = Age & " " & CL_Days
                            End If
                            If Age < 7 Then
                                Panel_Age(0).ForeColor = Color.Yellow
                            Else
                                Panel_Age(0).ForeColor = Color.Red
                            End If
                        End If
                    Else
                        Panel_Age(0).Text = "-"
                        Panel_Age(0).ForeColor = VELRELIN_Color
                    End If
                    Panel_Age(0).Visible = True

                    'Visits
                    If Ar_DBRegMarkets(MarketID, 32) = 0 Then
                        ' A visit count of zero is shown as a dash instead of "0".
                        Panel_Visits(0).Text = "-"
                    Else
                        Panel_Visits(0).Text = Format(Ar_DBRegMarkets(MarketID, 32), "#,##0")
                    End If
                    Panel_Visits(0).Visible = True

                    'Distance
                    Panel_Distance(0).Text = Format(Ar_StarDistance(Ar_DBRegMarkets(MarketID, 3)), "#,##0.00") & " " & CL_ly
                    Panel_Distance(0).Visible = True

                    'Row Colors
                    If a = MD_RowID Then
                        ' MD_RowID is compared with the absolute index a, not the slot number, so
                        ' the highlight moves with its market when the list is scrolled. The
                        ' selected row gets black text on VELRELIN_Color in every column,
                        ' including age, so that row loses its age colour.
                        Panel_FTR_Back(0).ForeColor = Color.Black
                        Panel_FTR_Back(0).BackColor = VELRELIN_Color
                        Panel_Name(0).ForeColor = Color.Black
                        Panel_Name(0).BackColor = VELRELIN_Color
                        Panel_Type(0).ForeColor = Color.Black
                        Panel_Type(0).BackColor = VELRELIN_Color
                        Panel_Eco(0).ForeColor = Color.Black
                        Panel_Eco(0).BackColor = VELRELIN_Color
                        Panel_DistStar(0).ForeColor = Color.Black
                        Panel_DistStar(0).BackColor = VELRELIN_Color
                        Panel_State(0).ForeColor = Color.Black
                        Panel_State(0).BackColor = VELRELIN_Color
                        Panel_Profit(0).ForeColor = Color.Black
                        Panel_Profit(0).BackColor = VELRELIN_Color
                        Panel_Discount(0).ForeColor = Color.Black
                        Panel_Discount(0).BackColor = VELRELIN_Color
                        Panel_Age(0).ForeColor = Color.Black
                        Panel_Age(0).BackColor = VELRELIN_Color
                        Panel_Visits(0).ForeColor = Color.Black
                        Panel_Visits(0).BackColor = VELRELIN_Color
                        Panel_Distance(0).ForeColor = Color.Black
                        Panel_Distance(0).BackColor = VELRELIN_Color
                    Else
                        ' A nonzero column 20 turns the name gold. The age ForeColor is left as
                        ' the age logic set it, which keeps its rating colour on rows that are not
                        ' selected.
                        If Ar_DBRegMarkets(Ar_FTRMarkets(a - 1, 1), 20) <> 0 Then
                            Panel_Name(0).ForeColor = Color.Gold
                        Else
                            Panel_Name(0).ForeColor = VELRELIN_Color
                        End If
                        Panel_Type(0).ForeColor = VELRELIN_Color
                        Panel_Eco(0).ForeColor = VELRELIN_Color
                        Panel_DistStar(0).ForeColor = VELRELIN_Color
                        Panel_State(0).ForeColor = VELRELIN_Color
                        Panel_Profit(0).ForeColor = VELRELIN_Color
                        Panel_Discount(0).ForeColor = VELRELIN_Color
                        Panel_Visits(0).ForeColor = VELRELIN_Color
                        Panel_Distance(0).ForeColor = VELRELIN_Color

                        Panel_FTR_Back(0).BackColor = VELRELIN_Color_Dark
                        Panel_Name(0).BackColor = VELRELIN_Color_Dark
                        Panel_Type(0).BackColor = VELRELIN_Color_Dark
                        Panel_Eco(0).BackColor = VELRELIN_Color_Dark
                        Panel_DistStar(0).BackColor = VELRELIN_Color_Dark
                        Panel_State(0).BackColor = VELRELIN_Color_Dark
                        Panel_Profit(0).BackColor = VELRELIN_Color_Dark
                        Panel_Discount(0).BackColor = VELRELIN_Color_Dark
                        Panel_Age(0).BackColor = VELRELIN_Color_Dark
                        Panel_Visits(0).BackColor = VELRELIN_Color_Dark
                        Panel_Distance(0).BackColor = VELRELIN_Color_Dark
                    End If
                Else
                    ' Every control of an unused slot is hidden, so a short list leaves the lower
                    ' slots empty rather than showing stale data from a previous fill.
                    Panel_FTR_Back(0).Visible = False
                    Panel_ICO(0).Visible = False
                    Panel_Name(0).Visible = False
                    Panel_Type(0).Visible = False
                    Panel_Eco(0).Visible = False
                    Panel_DistStar(0).Visible = False
                    Panel_State(0).Visible = False
                    Panel_Profit(0).Visible = False
                    Panel_Discount(0).Visible = False
                    Panel_Age(0).Visible = False
                    Panel_Visits(0).Visible = False
                    Panel_Distance(0).Visible = False
                End If
            Next
            ' Clearing the flag here lets the next refresh run.
            PRun = False
        End If
    End Sub
End Class
