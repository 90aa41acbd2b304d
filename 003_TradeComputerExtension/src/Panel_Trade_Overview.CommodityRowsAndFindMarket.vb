' Drives the nine result rows of the Find Commodity frame and the switch to the Find Market frame.
' Each row is five labels (name, price, distance, age, stock) sharing one set of handlers, and the
' digit ending the sender's name picks the row and its FC_Name label. Hovering moves FC_Highlight
' over the row. Clicking a row opens Find Market through BTN_FindMarket_Click, sets buy mode and
' runs Calc_FMarket, Sort_FMarket, FM_Color_SRT_Buttons and Show_FMarket for that commodity's
' name. FM_Data resets both frames into Find Market in sell mode.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar
Imports Newtonsoft.Json.Linq


Partial Public Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    'Global

    Private Sub FC_Name1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FC_Name1.Click, FC_Name2.Click, FC_Name3.Click, FC_Name4.Click, FC_Name5.Click, FC_Name6.Click, FC_Name7.Click, FC_Name8.Click, FC_Name9.Click, FC_Price1.Click, FC_Price2.Click, FC_Price3.Click, FC_Price4.Click, FC_Price5.Click, FC_Price6.Click, FC_Price7.Click, FC_Price8.Click, FC_Price9.Click, FC_Distance1.Click, FC_Distance2.Click, FC_Distance3.Click, FC_Distance4.Click, FC_Distance5.Click, FC_Distance6.Click, FC_Distance7.Click, FC_Distance8.Click, FC_Distance9.Click, FC_Age1.Click, FC_Age2.Click, FC_Age3.Click, FC_Age4.Click, FC_Age5.Click, FC_Age6.Click, FC_Age7.Click, FC_Age8.Click, FC_Age9.Click, FC_Stock1.Click, FC_Stock2.Click, FC_Stock3.Click, FC_Stock4.Click, FC_Stock5.Click, FC_Stock6.Click, FC_Stock7.Click, FC_Stock8.Click, FC_Stock9.Click

        Dim bAux As Long
        Dim cAux As Control()
        Dim dAux As Integer
        Dim eAux As Integer

        ' Row number comes from the last character of the clicked label's name, e.g. "FC_Stock7"
        ' gives 7. Only one character is read, so row names must end in a single digit.
        bAux = Val(Microsoft.VisualBasic.Right(CType(sender, Control).Name, 1))
        ' Searching child containers too (second argument True) finds the name label even though
        ' it sits inside a frame; cAux(0) expects exactly that label to exist.
        cAux = Controls.Find("FC_Name" & CStr(bAux), True)
        Play_Click()
        dAux = FC_ScrollBar.Value
        ' Row plus scroll offset minus one, e.g. row 3 with scroll value 5 gives 7.
        eAux = bAux + dAux - 1
        If TS_Preview = False Then
            ' Neither argument is read by that handler. It switches frames and fills LB_Data with
            ' upper-cased names, and that list is cleared and rebuilt below.
            BTN_FindMarket_Click(Nothing, Nothing)
            Clear_FMarket()
            Clear_FMarket_Buttons()
            ' Exactly one mode flag is set, and the buy button is painted as the active one to
            ' match.
            FM_Buy = True
            FM_Sell = False
            FM_Outfit = False
            FM_Shipyard = False
            FM_Rares = False
            BTN_BestBuy.BackColor = VELRELIN_Color
            BTN_BestBuy.ForeColor = Color.Black
            LB_Data.Items.Clear()
            For i = 1 To AzGoods
                ' Unlike the Find Market list, rows whose column 3 equals 15 are also skipped, and
                ' names are added without upper-casing.
                If Ar_DBGoods(i, 2) <> "#EMPTY" And Ar_DBGoods(i, 3) <> 15 Then
                    With LB_Data
                        .Items.Add(Ar_DBGoods(i, 2))
                    End With
                End If
            Next
            Button_Highlight(BTN_SelectItem)
            ' Text always comes from the row's name label, whichever column was clicked;
            ' Calc_FMarket receives this text as its argument.
            BTN_SelectItem.Text = cAux(0).Text
            BTN_FM_Shopping.Visible = True
            ' Steps run in order: compute results, sort them, colour the sort buttons, then
            ' display.
            Calc_FMarket(BTN_SelectItem.Text)
            Sort_FMarket()
            FM_Color_SRT_Buttons()
            Show_FMarket()
        End If
        Refresh()
    End Sub

    Private Sub FC_Name1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles FC_Name1.MouseLeave, FC_Name2.MouseLeave, FC_Name3.MouseLeave, FC_Name4.MouseLeave, FC_Name5.MouseLeave, FC_Name6.MouseLeave, FC_Name7.MouseLeave, FC_Name8.MouseLeave, FC_Name9.MouseLeave, FC_Price1.MouseLeave, FC_Price2.MouseLeave, FC_Price3.MouseLeave, FC_Price4.MouseLeave, FC_Price5.MouseLeave, FC_Price6.MouseLeave, FC_Price7.MouseLeave, FC_Price8.MouseLeave, FC_Price9.MouseLeave, FC_Distance1.MouseLeave, FC_Distance2.MouseLeave, FC_Distance3.MouseLeave, FC_Distance4.MouseLeave, FC_Distance5.MouseLeave, FC_Distance6.MouseLeave, FC_Distance7.MouseLeave, FC_Distance8.MouseLeave, FC_Distance9.MouseLeave, FC_Age1.MouseLeave, FC_Age2.MouseLeave, FC_Age3.MouseLeave, FC_Age4.MouseLeave, FC_Age5.MouseLeave, FC_Age6.MouseLeave, FC_Age7.MouseLeave, FC_Age8.MouseLeave, FC_Age9.MouseLeave, FC_Stock1.MouseLeave, FC_Stock2.MouseLeave, FC_Stock3.MouseLeave, FC_Stock4.MouseLeave, FC_Stock5.MouseLeave, FC_Stock6.MouseLeave, FC_Stock7.MouseLeave, FC_Stock8.MouseLeave, FC_Stock9.MouseLeave

        Dim bAux As Long
        Dim cAux As Control()

        bAux = Val(Microsoft.VisualBasic.Right(CType(sender, Control).Name, 1))
        cAux = Controls.Find("FC_Name" & CStr(bAux), True)
        ' The highlight is hidden only when it is not on this row. Resetting Top to 0 makes the
        ' next MouseMove on any row see a change and reposition it.
        If FC_Highlight.Top <> cAux(0).Top - 3 Then
            FC_Highlight.Visible = False
            FC_Highlight.Top = 0
        End If
    End Sub

    Private Sub FC_Name1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles FC_Name1.MouseMove, FC_Name2.MouseMove, FC_Name3.MouseMove, FC_Name4.MouseMove, FC_Name5.MouseMove, FC_Name6.MouseMove, FC_Name7.MouseMove, FC_Name8.MouseMove, FC_Name9.MouseMove, FC_Price1.MouseMove, FC_Price2.MouseMove, FC_Price3.MouseMove, FC_Price4.MouseMove, FC_Price5.MouseMove, FC_Price6.MouseMove, FC_Price7.MouseMove, FC_Price8.MouseMove, FC_Price9.MouseMove, FC_Distance1.MouseMove, FC_Distance2.MouseMove, FC_Distance3.MouseMove, FC_Distance4.MouseMove, FC_Distance5.MouseMove, FC_Distance6.MouseMove, FC_Distance7.MouseMove, FC_Distance8.MouseMove, FC_Distance9.MouseMove, FC_Age1.MouseMove, FC_Age2.MouseMove, FC_Age3.MouseMove, FC_Age4.MouseMove, FC_Age5.MouseMove, FC_Age6.MouseMove, FC_Age7.MouseMove, FC_Age8.MouseMove, FC_Age9.MouseMove, FC_Stock1.MouseMove, FC_Stock2.MouseMove, FC_Stock3.MouseMove, FC_Stock4.MouseMove, FC_Stock5.MouseMove, FC_Stock6.MouseMove, FC_Stock7.MouseMove, FC_Stock8.MouseMove, FC_Stock9.MouseMove

        Dim bAux As Long
        Dim cAux As Control()

        bAux = Val(Microsoft.VisualBasic.Right(CType(sender, Control).Name, 1))
        cAux = Controls.Find("FC_Name" & CStr(bAux), True)
        ' Repositioning only on a row change keeps Play_List from sounding on every mouse move
        ' within the same row.
        If FC_Highlight.Top <> cAux(0).Top - 3 Then
            Play_List()
            ' The frame sits 3 pixels above and left of the row's name label, the same offset the
            ' other two handlers compare against.
            FC_Highlight.Top = cAux(0).Top - 3
            FC_Highlight.Left = cAux(0).Left - 3
            FC_Highlight.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Moving over the frame background between rows clears any highlight left by MouseLeave.
    ''' </summary>
    Private Sub FRM_FC_MouseMove(sender As Object, e As EventArgs) Handles FRM_FC.MouseMove
        If FC_Highlight.Visible = True Then
            FC_Highlight.Visible = False
            FC_Highlight.Top = 0
        End If
    End Sub

    Private Sub BTN_FindMarket_Click(sender As Object, e As EventArgs) Handles BTN_FindMarket.Click

        Play_Click()
        BTN_FindCommodity.BackColor = Color.Black
        BTN_FindCommodity.ForeColor = VELRELIN_Color
        BTN_FindMarket.BackColor = VELRELIN_Color
        BTN_FindMarket.ForeColor = Color.Black
        BTN_BestBuy.Visible = True
        BTN_BestSell.Visible = True
        BTN_Outfit.Visible = True
        BTN_SYard.Visible = True
        BTN_Rares.Visible = True
        ' Places the select button directly above the Find Market frame.
        BTN_SelectItem.Top = FRM_FM.Top - BTN_SelectItem.Height
        BTN_SelectItem.Text = CheckLang("SELECT ITEM")
        BTN_SelectItem.Visible = True
        FRM_FM.Visible = True
        FRM_FC.Visible = False
        LB_Data.Items.Clear()
        For i = 1 To AzGoods
            If Ar_DBGoods(i, 2) <> "#EMPTY" Then
                With LB_Data
                    .Items.Add(UCase(Ar_DBGoods(i, 2)))
                End With
            End If
        Next
        Refresh()
    End Sub

    ''' <summary>
    ''' Puts the form into Find Market with the sell button active. Unlike the click handler it
    ''' plays no sound and does not call Refresh. Only FM_Sell is set here; the other mode flags are
    ''' not touched.
    ''' </summary>
    Public Sub FM_Data()
        Clear_FCommodity()
        Clear_FMarket()
        Clear_FMarket_Buttons()
        BTN_BestSell.BackColor = VELRELIN_Color
        BTN_BestSell.ForeColor = Color.Black
        BTN_FindCommodity.BackColor = Color.Black
        BTN_FindCommodity.ForeColor = VELRELIN_Color
        BTN_FindMarket.BackColor = VELRELIN_Color
        BTN_FindMarket.ForeColor = Color.Black
        BTN_SelectItem.Top = FRM_FM.Top - BTN_SelectItem.Height
        BTN_SelectItem.Text = CheckLang("SELECT ITEM")
        BTN_BestBuy.Visible = True
        BTN_BestSell.Visible = True
        BTN_Outfit.Visible = True
        BTN_SYard.Visible = True
        BTN_Rares.Visible = True
        BTN_SelectItem.Visible = True
        FRM_FM.Visible = True
        FRM_FC.Visible = False
        FM_Sell = True
        LB_Data.Items.Clear()
        For i = 1 To AzGoods
            If Ar_DBGoods(i, 2) <> "#EMPTY" Then
                With LB_Data
                    .Items.Add(UCase(Ar_DBGoods(i, 2)))
                End With
            End If
        Next
        ' Colours the sort buttons for the current mode flags, so it must run after FM_Sell is
        ' set.
        FM_Color_SRT_Buttons()
    End Sub


End Class
