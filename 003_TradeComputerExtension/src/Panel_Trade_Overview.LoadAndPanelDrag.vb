' Sets up a trade overview window and keeps its data and position current. On load it attaches the
' form to one of two owner forms, applies shared panel setup and colours, and fills every icon,
' caption and column header, localizing most text once and copying finished captions into the
' matching destination, advisor and market controls. Showing the form while VELRELIN_start is
' False runs Open_Click and then Update_Panel, which sets the previous/next market buttons and
' then refreshes the current-position, destination, advisor and market sections in that order.
' Dragging the Panel_Info header moves the form using the drag flag and MouseX/MouseY offsets,
' which mouse-down sets and mouse-move reads.
Partial Public Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    Private Sub Panel_Trade_Overview_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' An owned form stays above its owner and is minimized with it, so the owner follows
        ' whichever main window the classic/modern switch selects.
        If ClassicUI Then
            Me.Owner = Panel_Classic
        Else
            Me.Owner = Panel_MainUI
        End If

        Setup_Panel(Me, 8, False, 0)
        ChangeColor(Me)

        ' Marks the overview as loaded in the shared panel state before any caption work is done.
        PanelState.TradeOverview_Loaded = True

        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False

        ' The category prompt is built from two separate lookups joined by a space, not from one
        ' combined phrase.
        CL_SelectItem = CheckLang("SELECT ITEM")
        CL_SelectCategory = CheckLang("SELECT") & " " & CheckLang("CATEGORY")

        Panel_Info.Text = CheckLang("TRADE OVERVIEW")
        BTN_Hide.Text = CL_Hide
        BTN_Control.Text = CL_Control

        BTN_Hide.BackColor = VELRELIN_Color
        Panel_Info.BackColor = VELRELIN_Color

        Panel_ToolTip.AutomaticDelay = 100
        Panel_ToolTip.AutoPopDelay = 10000
        Panel_ToolTip.SetToolTip(Panel_Info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))

        POS_PIC_StarSystem.Image = My.Resources.StarSystem_Icon
        POS_PIC_Faction.Image = My.Resources.Faction_Icon
        POS_PIC_State.Image = My.Resources.FactionState
        POS_PIC_Government.Image = My.Resources.Government
        POS_PIC_Distance.Image = My.Resources.Distance_Icon
        POS_PIC_LastUpdate.Image = My.Resources.LastUpdate
        POS_PIC_Service.Image = My.Resources.Service_Icon
        POS_PIC_Pad.Image = My.Resources.PadSize
        POS_PIC_LastUpdate.BackColor = Color.Black
        POS_PIC_Service.BackColor = Color.Black

        POS_Pic_Illegal.Image = My.Resources.stop_hand

        POS_TXT_Allegiance.Text = CL_Allegiance
        POS_TXT_Distance.Text = CheckLang("DISTANCE")
        POS_TXT_Faction.Text = CheckLang("CONTROLLING FACTION")
        POS_TXT_Government.Text = CL_Government
        POS_TXT_LastUpdate.Text = CheckLang("LAST UPDATE")
        POS_TXT_Pad.Text = CheckLang("PAD SIZE")
        POS_TXT_PEconomy.Text = "1. " & CL_Eco
        POS_TXT_SEconomy.Text = "2. " & CL_Eco
        POS_TXT_Security.Text = CL_Security
        POS_TXT_StarSystem.Text = CL_StarSystem
        POS_TXT_State.Text = CL_FactionState

        BTN_FM_Shopping.Image = My.Resources.shopping_off

        BTN_POS_Exports.Text = CheckLang("EXPORTS")
        BTN_POS_Imports.Text = CheckLang("IMPORTS")
        BTN_POS_Outfitting.Text = CL_Outfit
        BTN_POS_Shipyard.Text = CL_Shipyard
        BTN_POS_Notes.Text = CheckLang("NOTES")
        BTN_POS_SaveNotes.Text = CL_SC


        POS_Exports_SRT_Balance.Text = CheckLang("BALANCE")
        POS_Exports_SRT_Stock.Text = CheckLang("STOCK")
        POS_Exports_SRT_Name.Text = CheckLang("COMMODITY")
        POS_Exports_SRT_Price.Text = CheckLang("PRICE")

        POS_Imports_SRT_Balance.Text = POS_Exports_SRT_Balance.Text
        POS_Imports_SRT_Name.Text = POS_Exports_SRT_Name.Text
        POS_Imports_SRT_Price.Text = POS_Exports_SRT_Price.Text
        POS_Imports_SRT_Stock.Text = POS_Exports_SRT_Stock.Text

        DES_PIC_StarSystem.Image = My.Resources.StarSystem_Icon
        DES_PIC_Faction.Image = My.Resources.Faction_Icon
        DES_PIC_State.Image = My.Resources.FactionState
        DES_PIC_Government.Image = My.Resources.Government
        DES_PIC_Distance.Image = My.Resources.Distance_Icon
        DES_PIC_LastUpdate.Image = My.Resources.LastUpdate
        DES_PIC_Service.Image = My.Resources.Service_Icon
        DES_PIC_Pad.Image = My.Resources.PadSize
        DES_PIC_LastUpdate.BackColor = Color.Black
        DES_PIC_Service.BackColor = Color.Black

        DES_Pic_Illegal.Image = My.Resources.stop_hand

        DES_TXT_Allegiance.Text = CL_Allegiance
        ' Destination captions reuse the current-position captions set above, so the two columns
        ' always show the same wording.
        DES_TXT_Distance.Text = POS_TXT_Distance.Text
        DES_TXT_Faction.Text = POS_TXT_Faction.Text
        DES_TXT_Government.Text = CL_Government
        DES_TXT_LastUpdate.Text = POS_TXT_LastUpdate.Text
        DES_TXT_Pad.Text = POS_TXT_Pad.Text
        DES_TXT_PEconomy.Text = POS_TXT_PEconomy.Text
        DES_TXT_SEconomy.Text = POS_TXT_SEconomy.Text
        DES_TXT_Security.Text = CL_Security
        DES_TXT_StarSystem.Text = CL_StarSystem
        DES_TXT_State.Text = CL_FactionState


        BTN_DES_Exports.Text = BTN_POS_Exports.Text
        BTN_DES_Imports.Text = BTN_POS_Imports.Text
        BTN_DES_Outfitting.Text = BTN_POS_Outfitting.Text
        BTN_DES_Shipyard.Text = BTN_POS_Shipyard.Text
        BTN_DES_Notes.Text = BTN_POS_Notes.Text
        BTN_DES_SaveNotes.Text = BTN_POS_SaveNotes.Text

        DES_Exports_SRT_Balance.Text = POS_Exports_SRT_Balance.Text
        DES_Exports_SRT_Name.Text = POS_Exports_SRT_Name.Text
        DES_Exports_SRT_Price.Text = POS_Exports_SRT_Price.Text
        DES_Exports_SRT_Stock.Text = POS_Exports_SRT_Stock.Text

        ' Destination import headers are copied from the current-position export headers, which
        ' hold the same text as the import ones.
        DES_Imports_SRT_Balance.Text = POS_Exports_SRT_Balance.Text
        DES_Imports_SRT_Name.Text = POS_Exports_SRT_Name.Text
        DES_Imports_SRT_Price.Text = POS_Exports_SRT_Price.Text
        DES_Imports_SRT_Stock.Text = POS_Exports_SRT_Stock.Text

        TXT_Advisor.Text = CheckLang("TRADE ADVISOR")
        TXT_Advisor_Direction.Text = CheckLang("CURRENT") & " ==> " & CL_Destination

        ' The advisor's balance column is captioned as profit; the other advisor headers reuse the
        ' export headers.
        TA_SRT_Balance.Text = CheckLang("PROFIT")
        TA_SRT_Name.Text = POS_Exports_SRT_Name.Text
        TA_SRT_Price.Text = POS_Exports_SRT_Price.Text
        TA_SRT_Stock.Text = POS_Exports_SRT_Stock.Text

        BTN_FindMarket.Text = CheckLang("FIND LOCATION")
        BTN_FindCommodity.Text = CheckLang("FIND COMMODITY")
        BTN_BestBuy.Text = CheckLang("BEST BUY")
        BTN_BestSell.Text = CheckLang("BEST SELL")

        BTN_Outfit.Text = BTN_POS_Outfitting.Text
        BTN_SYard.Text = CL_Shipyard
        BTN_Rares.Text = CheckLang("RARES")

        ' Both market search lists share the distance, price and stock captions already localized
        ' above, and each fetches its own name and age captions.
        FM_SRT_Distance.Text = POS_TXT_Distance.Text
        FM_SRT_Name.Text = CheckLang("TRADE MARKET")
        FM_SRT_Price.Text = POS_Exports_SRT_Price.Text
        FM_SRT_Stock.Text = POS_Exports_SRT_Stock.Text
        FM_SRT_Age.Text = CheckLang("DATA AGE")

        FC_SRT_Distance.Text = POS_TXT_Distance.Text
        FC_SRT_Name.Text = CheckLang("TRADE MARKET")
        FC_SRT_Price.Text = POS_Exports_SRT_Price.Text
        FC_SRT_Stock.Text = POS_Exports_SRT_Stock.Text
        FC_SRT_Age.Text = CheckLang("DATA AGE")

        Panel_ToolTip.SetToolTip(BTN_FM_Shopping, CheckLang("ADD"))

        ' UserPaint with AllPaintingInWmPaint and DoubleBuffer draws into an off-screen buffer and
        ' skips the separate background erase, reducing flicker when the panel refreshes;
        ' UpdateStyles applies the change at once.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.DoubleBuffer, True)
        Me.UpdateStyles()

    End Sub

    ''' <summary>
    ''' Shared paint handler that draws a solid one-pixel border in VELRELIN_Color around the client
    ''' area of whichever control raised the event.
    ''' </summary>
    Private Sub Panel_Paint(sender As Object, e As PaintEventArgs) Handles Options_Border.Paint, BTN_SelectItem.Paint
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)

    End Sub

    ''' <summary>
    ''' Moving the pointer over the options border hides all three row highlights, clearing any
    ''' hover mark left behind when the pointer leaves a list.
    ''' </summary>
    Private Sub Panel_MouseMove(sender As Object, e As MouseEventArgs) Handles Options_Border.MouseMove
        TA_Highlight.Visible = False
        POS_Exports_Highlight.Visible = False
        POS_Imports_Highlight.Visible = False

    End Sub

    Private Sub Panel_Trade_Overview_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        ' Data is only loaded when the panel becomes visible and VELRELIN_start is False. In every
        ' other case, including becoming visible while VELRELIN_start is True, Close_Click runs.
        If Me.Visible And Not VELRELIN_start Then

            ' Lets pending window messages, such as the paint for the newly shown form, run before
            ' the slower data load.
            Application.DoEvents()

            PanelOpen = False

            ' Rechecked after DoEvents, because handlers run by DoEvents can change
            ' VELRELIN_start.
            If Not VELRELIN_start Then
                Open_Click()
                Update_Panel()
                ' The wait indicator is hidden only once Calc_ready is True; otherwise it keeps
                ' its current visibility.
                If Calc_ready = True Then
                    WaitForCalc.Visible = False
                End If
            End If
        Else
            Close_Click()

        End If
    End Sub

    ''' <summary>
    ''' Chooses which market navigation buttons to show, then redraws every data section. With
    ''' preview on and a hidden commodities panel, both buttons hide. With more than two trade
    ''' entries and a ready route preview, both show. Otherwise Prev shows only for a nonzero
    ''' TMP_MarketID, e.g. AzTradeReg = 2 and TMP_MarketID = 5 shows Prev and leaves BTN_Next as it
    ''' was.
    ''' </summary>
    Public Sub Update_Panel()

        If TS_Preview = True Then
            If Panel_Commodities.Opacity = 0 Then
                BTN_Prev.Visible = False
                BTN_Next.Visible = False
                GoTo skip
            End If
            If AzTradeReg > 2 And TRP_Preview = True And RouteReady = True Then
                BTN_Next.Text = CheckLang("NEXT MARKET")
                BTN_Prev.Text = CheckLang("PREVIOUS MARKET")
                BTN_Prev.Visible = True
                BTN_Next.Visible = True

            Else
                If TMP_MarketID = 0 Then
                    BTN_Prev.Visible = False
                    BTN_Next.Visible = False
                    GoTo skip
                End If
                BTN_Prev.Text = CheckLang("PREVIOUS MARKET")
                BTN_Prev.Visible = True

            End If
        Else
            BTN_Prev.Visible = False
            BTN_Next.Visible = False
        End If

skip:
        ' Every branch reaches this point, so the data sections are refreshed whatever the button
        ' state.
        Application.DoEvents()

        Show_POS_Data()
        Show_DES_Data()
        Trade_Advisor()
        FM_Data()

        ' Refresh repaints at once instead of waiting for the next idle paint, so all four
        ' sections appear together.
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Records the cursor's offset from the form's top-left in screen coordinates, e.g. cursor
    ''' (500, 300) on a form at (400, 250) gives MouseX 100, MouseY 50.
    ''' </summary>
    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseDown
        drag = True
        MouseX = Cursor.Position.X - Me.Left
        MouseY = Cursor.Position.Y - Me.Top

    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseMove
        ' While drag is set, the form keeps that offset from the cursor: moving the cursor to
        ' (520, 310) places the form at Left 420, Top 260.
        If drag Then
            Me.Top = Cursor.Position.Y - MouseY
            Me.Left = Cursor.Position.X - MouseX

        End If
    End Sub

    'END
End Class
