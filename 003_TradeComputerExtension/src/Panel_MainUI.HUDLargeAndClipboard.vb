' Resizes the position and destination HUD panels and copies system or station names to the
' clipboard. HUD_Large_Click jumps straight to size 1, while ChangeHUDSize cycles through sizes
' -1, 0 and 1. Both re-anchor the panels and their border lines to the screen half the panel sits
' in, lay out the icon and text regions when large, refresh the data, and save the configuration.
' Every click handler first checks ManualFocus and ManualOverride; when focus is manual without
' override, it only calls ED_Activate.
Option Explicit On

Imports System.Drawing.Drawing2D

Partial Public Class Panel_MainUI
    Inherits System.Windows.Forms.Form

    Public Sub HUD_Large_Click(sender As Object, e As EventArgs) Handles HUD_Large.Click
        If ManualFocus And Not ManualOverride Then
            ED_Activate()
        Else
            ' Already large: returns before any sound, layout or save.
            If HUD_Size = 1 Then Return
            ' A Nothing sender marks a call from code rather than a user click, so no click sound
            ' plays.
            If Not IsNothing(sender) Then Play_Click()

            HUD_Size = 1
            ' Height is an Integer, so the product is rounded; a base of 63 gives 94.5, which
            ' rounds to even as 94.
            Panel_PositionDisplay.Height = HUD_BaseHeight * 1.5
            Panel_DestinationDisplay.Height = HUD_BaseHeight * 1.5

            ' A panel in the upper screen half keeps its top edge and pushes the bottom lines
            ' down. Otherwise the bottom lines stay fixed and the panels grow upward from them.
            If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then
                'Position display at top
                POS_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
                DES_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height

                If BTN_DB_Option1.Visible = True Then
                    ' The option buttons sit below the bottom line, leaving room for the warning
                    ' label plus 5 pixels.
                    BTN_DB_Option1.Top = POS_BottomLine.Top + POS_BottomLine.Height + POS_Warning.Height + 5
                    BTN_DB_Option2.Top = BTN_DB_Option1.Top
                    ' The menu lines frame the option buttons directly above and below them.
                    Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                    Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
                End If
            Else
                'Position display at bottom
                Panel_PositionDisplay.Top = POS_BottomLine.Top - Panel_PositionDisplay.Height
                Panel_DestinationDisplay.Top = DES_BottomLine.Top - Panel_DestinationDisplay.Height

                ' The top border lines follow the panels' new top edges.
                POS_TopLine.Top = Panel_PositionDisplay.Top - POS_TopLine.Height
                DES_TopLine.Top = Panel_DestinationDisplay.Top - DES_TopLine.Height

                If BTN_DB_Option1.Visible = True Then
                    BTN_DB_Option1.Top = POS_TopLine.Top - POS_Warning.Height + 5
                    BTN_DB_Option2.Top = BTN_DB_Option1.Top
                    Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                    Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
                End If
            End If

            'Align Overlay Buttons
            POS_GIF.Top = Panel_PositionDisplay.Top + 2
            ' The icon fills two thirds of the panel height inside a 2-pixel margin; a 95-pixel
            ' panel gives 91 / 3 * 2 = 60.67, stored as 61. Width equals height, so the icon stays
            ' square.
            POS_GIF.Height = ((Panel_PositionDisplay.Height - 4) / 3) * 2
            POS_GIF.Width = POS_GIF.Height
            POS_GIF.Visible = True

            DES_GIF.Top = Panel_DestinationDisplay.Top + 2
            DES_GIF.Height = ((Panel_DestinationDisplay.Height - 4) / 3) * 2
            DES_GIF.Width = DES_GIF.Height
            DES_GIF.Visible = True

            ' The regions are measured from POS_GIF.Width, so they must be rebuilt after the icon
            ' is sized.
            Define_Display_Regions()

            HUD_Small.Refresh()
            HUD_Medium.Refresh()
            HUD_Large.Refresh()

            ' The data is refreshed after the layout, so the text lands in the new regions.
            POS_Data_Update()
            DES_Data_Update()

            Panel_PositionDisplay.Refresh()
            Panel_DestinationDisplay.Refresh()

            ' Persists the new size so it survives a restart.
            Save_VELRELIN_config()
        End If
    End Sub

    ''' <summary>
    ''' Steps to the next HUD size on each call and redoes the same anchoring as HUD_Large_Click,
    ''' for every size.
    ''' </summary>
    Public Sub ChangeHUDSize()
        ' The cycle runs -1 to 0, 0 to 1, and 1 or any other value back to -1.
        If HUD_Size = -1 Then
            HUD_Size = 0
            Panel_PositionDisplay.Height = HUD_BaseHeight
            Panel_DestinationDisplay.Height = HUD_BaseHeight
        ElseIf HUD_Size = 0 Then
            HUD_Size = 1
            Panel_PositionDisplay.Height = HUD_BaseHeight * 1.5
            Panel_DestinationDisplay.Height = HUD_BaseHeight * 1.5
        Else
            HUD_Size = -1
            ' The smallest size is 60 percent of the base height; a base of 63 gives 37.8, stored
            ' as 38.
            Panel_PositionDisplay.Height = HUD_BaseHeight * 0.6
            Panel_DestinationDisplay.Height = HUD_BaseHeight * 0.6
        End If

        ' The anchoring depends on the panel's screen half, whichever size was chosen.
        If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then
            'Position display at top
            POS_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
            DES_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height

            If BTN_DB_Option1.Visible = True Then
                BTN_DB_Option1.Top = POS_BottomLine.Top + POS_BottomLine.Height + POS_Warning.Height + 5
                BTN_DB_Option2.Top = BTN_DB_Option1.Top
                Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
            End If
        Else
            'Position display at bottom
            Panel_PositionDisplay.Top = POS_BottomLine.Top - Panel_PositionDisplay.Height
            Panel_DestinationDisplay.Top = DES_BottomLine.Top - Panel_DestinationDisplay.Height

            POS_TopLine.Top = Panel_PositionDisplay.Top - POS_TopLine.Height
            DES_TopLine.Top = Panel_DestinationDisplay.Top - DES_TopLine.Height

            If BTN_DB_Option1.Visible = True Then
                BTN_DB_Option1.Top = POS_TopLine.Top - POS_Warning.Height + 5
                BTN_DB_Option2.Top = BTN_DB_Option1.Top
                Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
            End If
        End If

        ' The icon layout and the regions are recomputed here only when the new size is 1. The
        ' small and medium sizes hide the icons, as their buttons do, and use no regions.
        If HUD_Size = 1 Then
            'Align Overlay Buttons
            POS_GIF.Top = Panel_PositionDisplay.Top + 2
            POS_GIF.Height = ((Panel_PositionDisplay.Height - 4) / 3) * 2
            POS_GIF.Width = POS_GIF.Height
            POS_GIF.Visible = True

            DES_GIF.Top = Panel_DestinationDisplay.Top + 2
            DES_GIF.Height = ((Panel_DestinationDisplay.Height - 4) / 3) * 2
            DES_GIF.Width = DES_GIF.Height
            DES_GIF.Visible = True

            Define_Display_Regions()
        Else
            POS_GIF.Visible = False
            DES_GIF.Visible = False
        End If

        HUD_Small.Refresh()
        HUD_Medium.Refresh()
        HUD_Large.Refresh()

        ' Redraws the data for the new size whether or not the regions were rebuilt.
        POS_Data_Update()
        DES_Data_Update()

        Panel_PositionDisplay.Refresh()
        Panel_DestinationDisplay.Refresh()

        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' Splits the position panel into four rows, each a quarter of its height. Text runs to the
    ''' right of the icon, and a back area sits at the right edge. For a 400 by 96 panel with a
    ''' 60-pixel icon, the header is (62, 2, 260, 24), Line1 is (64, 24, 260, 24) and Back1 is (320,
    ''' 0, 78, 24).
    ''' </summary>
    Public Sub Define_Display_Regions()
        HeaderRegion = New Rectangle(POS_GIF.Width + 2, 2, Panel_PositionDisplay.Width - POS_GIF.Width - CInt(Panel_PositionDisplay.Width / 5), Panel_PositionDisplay.Height / 4)
        Line1Region = New Rectangle(POS_GIF.Width + 4, Panel_PositionDisplay.Height / 4, Panel_PositionDisplay.Width - POS_GIF.Width - CInt(Panel_PositionDisplay.Width / 5), Panel_PositionDisplay.Height / 4)
        Line2Region = New Rectangle(POS_GIF.Width + 4, Panel_PositionDisplay.Height / 2, Panel_PositionDisplay.Width - POS_GIF.Width - CInt(Panel_PositionDisplay.Width / 5), Panel_PositionDisplay.Height / 4)
        ' The last row splits at a quarter of the width instead of a fifth, so Line3 is narrower
        ' and Back4 wider: (64, 72, 240, 24) and (300, 72, 98, 24) in the example above.
        Line3Region = New Rectangle(POS_GIF.Width + 4, Panel_PositionDisplay.Height / 4 * 3, Panel_PositionDisplay.Width - POS_GIF.Width - CInt(Panel_PositionDisplay.Width / 4), Panel_PositionDisplay.Height / 4)
        Back1Region = New Rectangle(Panel_PositionDisplay.Width - CInt(Panel_PositionDisplay.Width / 5), 0, CInt(Panel_PositionDisplay.Width / 5) - 2, Panel_PositionDisplay.Height / 4)
        Back2Region = New Rectangle(Panel_PositionDisplay.Width - CInt(Panel_PositionDisplay.Width / 5), Panel_PositionDisplay.Height / 4, CInt(Panel_PositionDisplay.Width / 5) - 2, Panel_PositionDisplay.Height / 4)
        Back3Region = New Rectangle(Panel_PositionDisplay.Width - CInt(Panel_PositionDisplay.Width / 5), Panel_PositionDisplay.Height / 2, CInt(Panel_PositionDisplay.Width / 5) - 2, Panel_PositionDisplay.Height / 4)
        Back4Region = New Rectangle(Panel_PositionDisplay.Width - CInt(Panel_PositionDisplay.Width / 4), Panel_PositionDisplay.Height / 4 * 3, CInt(Panel_PositionDisplay.Width / 4) - 2, Panel_PositionDisplay.Height / 4)
    End Sub
    Private Sub POS_ClipSystem_Click(sender As Object, e As EventArgs) Handles POS_ClipSystem.Click
        If ManualFocus And Not ManualOverride Then
            ED_Activate()
        Else
            ' A StarID of 0 means no current system, so the click is ignored without a sound.
            If Current.StarID = 0 Then Return

            Play_Click()
            ' Copies column 2 of the star's row. The second argument labels the button the copy
            ' came from.
            Set_Clipboard(Ar_DBStars(Current.StarID, 2), "POS System BTN")

        End If
    End Sub
    Private Sub POS_ClipStation_Click(sender As Object, e As EventArgs) Handles POS_ClipStation.Click
        If ManualFocus And Not ManualOverride Then
            ED_Activate()
        Else
            ' A MarketID of 0 means no current station, so nothing is copied.
            If Current.MarketID = 0 Then Return

            Play_Click()
            Set_Clipboard(Ar_DBRegMarkets(Current.MarketID, 2), "POS <Station BTN")
        End If
    End Sub
    Private Sub DES_ClipSystem_Click(sender As Object, e As EventArgs) Handles DES_ClipSystem.Click
        If ManualFocus And Not ManualOverride Then
            ED_Activate()
        Else
            ' The destination handlers read ShipDestination instead of Current, and likewise
            ' ignore an ID of 0.
            If ShipDestination.Destination.StarID = 0 Then Return

            Play_Click()
            Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "DES System BTN")

        End If
    End Sub
    Private Sub DES_ClipStation_Click(sender As Object, e As EventArgs) Handles DES_ClipStation.Click
        If ManualFocus And Not ManualOverride Then
            ED_Activate()
        Else
            If ShipDestination.Destination.StationID = 0 Then Return

            Play_Click()
            ' The station ID indexes the same market table used for the current station.
            Set_Clipboard(Ar_DBRegMarkets(ShipDestination.Destination.StationID, 2), "DES Station BTN")
        End If
    End Sub

End Class
