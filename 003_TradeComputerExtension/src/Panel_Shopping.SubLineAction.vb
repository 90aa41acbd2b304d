' Toggles the sub line below the main line with a sliding animation run on the UI thread.
' SubLine.Top acts as its resting position: showing slides it down from MainLine.Top to that
' value, and hiding slides it back up and then restores that value for the next call. Each step
' calls DoEvents and a short sleep so the form repaints, which blocks the caller until the
' animation ends.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports System.Media
Imports System.Data.SqlClient
Imports Trade_Computer_Extension.PublicClass
Imports Trade_Computer_Extension.MD_VELRELIN_Subs
Imports Trade_Computer_Extension.MD_SQL_Subs
Imports Trade_Computer_Extension.MD_Printer_Subs
Imports System.Threading
Imports Trade_Computer_Extension.MD_VELRELINDrawing_Subs
Imports Trade_Computer_Extension.MD_VELRELINReport_Subs

Partial Public Class Panel_Shopping
    Inherits System.Windows.Forms.Form

    Public Sub SubLine_Action()
        If Not SubLine.Visible Then
            'Visible False
            Dim ZStart As Integer = MainLine.Top
            ' Example: MainLine.Top 100 and SubLine.Top 140 give 41 one-pixel steps of 5 ms each;
            ' if SubLine sits above MainLine, the loop runs zero times.
            Dim ZEnd As Integer = SubLine.Top
            SubLine.Top = MainLine.Top
            SubLine.Visible = True
            For ZPosition As Integer = ZStart To ZEnd
                SubLine.Top = ZPosition
                Application.DoEvents()
                Thread.Sleep(5)
            Next

            ' Only buttons with non-empty text are revealed, one at a time in order 1 to 4, with a
            ' 50 ms pause before each.
            If BTN_Sub1.Text <> "" Then
                Application.DoEvents()
                Thread.Sleep(50)
                BTN_Sub1.Visible = True
            End If
            If BTN_Sub2.Text <> "" Then
                Application.DoEvents()
                Thread.Sleep(50)
                BTN_Sub2.Visible = True
            End If
            If BTN_Sub3.Text <> "" Then
                Application.DoEvents()
                Thread.Sleep(50)
                BTN_Sub3.Visible = True
            End If
            If BTN_Sub4.Text <> "" Then
                Application.DoEvents()
                Thread.Sleep(50)
                BTN_Sub4.Visible = True
            End If
        Else
            Dim ZStart As Integer = MainLine.Top
            Dim ZEnd As Integer = SubLine.Top

            ' Every sub button is dehighlighted and hidden before the line slides back up.
            Call Button_Dehighlight(BTN_Sub1)
            Call Button_Dehighlight(BTN_Sub2)
            Call Button_Dehighlight(BTN_Sub3)
            Call Button_Dehighlight(BTN_Sub4)

            BTN_Sub1.Visible = False
            BTN_Sub2.Visible = False
            BTN_Sub3.Visible = False
            BTN_Sub4.Visible = False

            Refresh()
            For ZPosition As Integer = ZEnd To ZStart Step -1
                SubLine.Top = ZPosition
                Application.DoEvents()
                Thread.Sleep(5)
            Next

            SubLine.Visible = False
            ' Restores the resting Top, which the next show reads as its end point.
            SubLine.Top = ZEnd

            ' All four IsSub flags are cleared whenever the line closes.
            IsSub1 = False
            IsSub2 = False
            IsSub3 = False
            IsSub4 = False
        End If
    End Sub

End Class
