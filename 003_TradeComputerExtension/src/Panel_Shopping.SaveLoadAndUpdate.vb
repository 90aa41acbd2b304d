' Handles the shopping-list panel's row hover highlight, scrolling, and its Save, Load, Update and
' Clear buttons. The list lives in the shared array Ar_Shopping, which has AzShopping rows
' numbered from 1. Load_ShopList and Save_ShopList read and write that array as an XML file.
' Calc_Update then runs Find_Location in the background once for each row, setting FindID and
' waiting on SearchFinished each time. After that it re-sorts and redraws the list. The flags
' PIC_Wait.Visible, FRM_Locations.Visible, FRM_Select.Visible and SearchFinished block the buttons
' and highlights while a search or another panel is active.
Option Explicit On
Imports System.IO
Imports Newtonsoft
Imports System.Xml
Imports System.Xml.Linq
Partial Public Class Panel_Shopping
    Inherits System.Windows.Forms.Form

#Region "Element Highlights"
    Private Sub SLOC_Icon9_MouseMove(sender As Object, e As MouseEventArgs) Handles SLOC_Icon9.MouseMove, SLOC_DistanceLS9.MouseMove, SLOC_DistanceLY9.MouseMove,
        SLOC_Price9.MouseMove, SLOC_Location9.MouseMove, SLOC_Icon8.MouseMove, SLOC_DistanceLS8.MouseMove, SLOC_DistanceLY8.MouseMove, SLOC_Price8.MouseMove,
        SLOC_Location8.MouseMove, SLOC_Icon7.MouseMove, SLOC_DistanceLS7.MouseMove, SLOC_DistanceLY7.MouseMove, SLOC_Price7.MouseMove, SLOC_Location7.MouseMove,
        SLOC_Icon6.MouseMove, SLOC_DistanceLS6.MouseMove, SLOC_DistanceLY6.MouseMove, SLOC_Price6.MouseMove, SLOC_Location6.MouseMove, SLOC_Icon5.MouseMove,
        SLOC_DistanceLS5.MouseMove, SLOC_DistanceLY5.MouseMove, SLOC_Price5.MouseMove, SLOC_Location5.MouseMove, SLOC_Icon4.MouseMove, SLOC_DistanceLS4.MouseMove,
        SLOC_DistanceLY4.MouseMove, SLOC_Price4.MouseMove, SLOC_Location4.MouseMove, SLOC_Icon3.MouseMove, SLOC_DistanceLS3.MouseMove, SLOC_DistanceLY3.MouseMove,
        SLOC_Price3.MouseMove, SLOC_Location3.MouseMove, SLOC_Icon2.MouseMove, SLOC_DistanceLS2.MouseMove, SLOC_DistanceLY2.MouseMove, SLOC_Price2.MouseMove,
        SLOC_Location2.MouseMove, SLOC_Icon1.MouseMove, SLOC_DistanceLS1.MouseMove, SLOC_DistanceLY1.MouseMove, SLOC_Price1.MouseMove, SLOC_Location1.MouseMove
        ' The row number is the last character of the control's name, so SLOC_Price7 gives 7 and
        ' the row's icon is found as SLOC_Icon7. This only works while there are at most nine
        ' rows.
        Dim FRMIndex As Long = Val(Strings.Right(DirectCast(sender, Control).Name, 1))
        Dim LocateItem As Control() = Controls.Find("SLOC_Icon" & FRMIndex, True)
        ' Comparing Top first means Play_List runs only when the pointer moves onto a different
        ' row, not on every mouse move within the same row. The highlight sits 2 pixels above and
        ' left of the icon.
        If SLOC_Highlight.Top <> LocateItem(0).Top - 2 Then
            Play_List()
            SLOC_Highlight.Top = LocateItem(0).Top - 2
            SLOC_Highlight.Left = LocateItem(0).Left - 2
            SLOC_Highlight.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Moving over the frame background rather than a row hides the highlight. Resetting Top to 0
    ''' makes the next row hover count as a change again.
    ''' </summary>
    Private Sub FRM_Locations_MouseMove(sender As Object, e As MouseEventArgs) Handles FRM_Locations.MouseMove
        If SLOC_Highlight.Visible = True Then
            SLOC_Highlight.Visible = False
            SLOC_Highlight.Top = 0
        End If
        Refresh()
    End Sub
    Private Sub SB_SLOC_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_SLOC.Scroll

        Show_SLOC_List()

    End Sub

    Private Sub Locations_Mousewheel(sender As Object, e As MouseEventArgs) Handles FRM_Locations.MouseWheel

        If SB_SLOC.Visible = True Then
            Dim iValue As Integer
                ' One wheel notch is 120 units, so a Delta of -120 gives iValue 1 (down) and +120
                ' gives -1 (up). Larger deltas only affect the bounds check, because the scrollbar
                ' still moves by exactly one step.
                iValue = e.Delta / 120 * -1
                Dim TestValue As Long = SB_SLOC.Value
                If e.Delta < 0 Then
                    ' Scrolling is refused if either one step or the full iValue step would pass
                    ' Maximum. For example, with Value 4, Maximum 5 and Delta -240, iValue is 2,
                    ' so 4+2 > 5 and nothing moves.
                    If (TestValue + iValue > SB_SLOC.Maximum) OrElse (TestValue + 1 > SB_SLOC.Maximum) Then
                        Exit Sub
                    Else
                        SB_SLOC.Value += 1
                    End If
                End If
                If e.Delta > 0 Then
                    If (TestValue + iValue < SB_SLOC.Minimum) OrElse (TestValue - 1 < SB_SLOC.Minimum) Then
                        Exit Sub
                    Else
                        SB_SLOC.Value -= 1
                    End If
                End If
            Show_SLOC_List()
        End If
    End Sub
#End Region
#Region "Button Highlights"
    Private Sub BTNs_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Save.MouseMove, BTN_Load.MouseMove, BTN_Update.MouseMove
        Dim Btn As Control
        Btn = CType(sender, Control)

        If PIC_Wait.Visible = True Or FRM_Locations.Visible = True Then
            Exit Sub
        Else
            Button_Highlight(Btn)
        End If
    End Sub
    Private Sub BTNs_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Save.MouseLeave, BTN_Load.MouseLeave, BTN_Update.MouseLeave
        Dim Btn As Control
        Btn = CType(sender, Control)
        ' A button is restored only if it currently shows the highlight colour. Nothing is
        ' restored while a search is running, so Calc_Update keeps control of the Update button's
        ' look.
        If PIC_Wait.Visible = True Or FRM_Locations.Visible = True Or SearchFinished = False Then Exit Sub
        If Btn.BackColor = VELRELIN_Color Then
            Btn.BackColor = Color.Black
            Btn.ForeColor = VELRELIN_Color
        End If
    End Sub
#End Region
    Private Sub BTN_Update_Click(sender As Object, e As EventArgs) Handles BTN_Update.Click
        If PIC_Wait.Visible = True Or FRM_Locations.Visible = True Or FRM_Select.Visible = True Then
            Exit Sub
        Else
            Play_Click()
            Calc_Update()
        End If
    End Sub
    ''' <summary>
    ''' Runs Find_Location once for each row. Each call is started through BeginInvoke on a pool
    ''' thread. The loop pumps UI messages until SearchFinished becomes True, so the rows are
    ''' processed strictly one after another. FindID tells the background call which row to work on,
    ''' and it must not change until that call finishes.
    ''' </summary>
    Sub Calc_Update()
        BTN_Update.Text = CL_PleaseWait
        PIC_Wait.Top = BTN_Update.Top
        PIC_Wait.Left = BTN_Update.Left + BTN_Update.Width
        PIC_Wait.BringToFront()
        PIC_Wait.Visible = True
        ' DoEvents lets the "please wait" text and picture paint before the first search starts.
        Application.DoEvents()
        For xx = 1 To AzShopping
            FindID = xx
            SearchFinished = False
            Dim TaskA As New Action(AddressOf Find_Location)
            TaskA.BeginInvoke(Nothing, Nothing)
            Do Until SearchFinished = True
                Application.DoEvents()
            Loop
        Next
        ' Sorting and redrawing happen only after every row's search has finished.
        Sort_ShoppingList()
        Show_ShoppingList()
        PIC_Wait.Visible = False
        BTN_Update.Text = CheckLang("UPDATE SHOPPING LIST")
        BTN_Update.BackColor = Color.Black
        BTN_Update.ForeColor = VELRELIN_Color
        Refresh()
    End Sub
    Private Sub BTN_Load_Click(sender As Object, e As EventArgs) Handles BTN_Load.Click
        If PIC_Wait.Visible = True Or FRM_Locations.Visible = True Or FRM_Select.Visible = True Then
            Exit Sub
        Else
            Dim OpenFile As New OpenFileDialog
            Play_Click()
            OpenFile.InitialDirectory = AppPath + "\Shop\"
            OpenFile.Filter = "VELRELIN Shopping List|*.tsl"
            OpenFile.Title = "Load a Shopping List file"
            ' The dialog result is not checked. A cancelled dialog leaves FileName empty, and that
            ' is what skips the load.
            OpenFile.ShowDialog()
            If OpenFile.FileName <> "" Then
                Load_ShopList(OpenFile.FileName)
            End If
            ' On a failed load, DoEvents paints the error text, and then Sleep holds the UI thread
            ' for two seconds before the label is restored.
            If LoadError Then
                LoadError = False
                BTN_Load.Text = CheckLang("I/O-ERROR")
                Application.DoEvents()
                System.Threading.Thread.Sleep(2000)
                BTN_Load.Text = CheckLang("LOAD SHOPPING LIST")
            End If
            ' Update runs even after a cancel or a failed load. After a failure AzShopping is 0,
            ' so only the sort and redraw take effect.
            Calc_Update()
            BTN_Load.BackColor = Color.Black
            BTN_Load.ForeColor = VELRELIN_Color
        End If
    End Sub
    Private Sub BTN_Save_Click(sender As Object, e As EventArgs) Handles BTN_Save.Click
        ' Saving is refused when the list is empty, so a written file always holds at least one
        ' item.
        If PIC_Wait.Visible = True Or FRM_Locations.Visible = True Or AzShopping = 0 Or FRM_Select.Visible = True Then
            Exit Sub
        Else
            Play_Click()
            Dim SaveFile As New SaveFileDialog
            SaveFile.Filter = "VELRELIN Shopping List|*.tsl"
            SaveFile.Title = "Save a Shopping List file"
            SaveFile.InitialDirectory = AppPath + "\Shop\"
            SaveFile.ShowDialog()
            If SaveFile.FileName <> "" Then
                Save_ShopList(SaveFile.FileName)
            End If
            BTN_Save.BackColor = Color.Black
            BTN_Save.ForeColor = VELRELIN_Color
        End If
    End Sub
    Private Sub BTN_Clear_Click(sender As Object, e As EventArgs) Handles BTN_Clear.Click
        If PIC_Wait.Visible = True Or FRM_Locations.Visible = True Or AzShopping = 0 Or FRM_Select.Visible = True Then
            Exit Sub
        Else
            Play_Click()
            ' Clearing takes two clicks. The first click turns the button dark red and sets its
            ' text to "CONFIRM ?". The second click matches that text and clears the list.
            ' BTN_Clear_MouseLeave puts the text back, so both clicks must happen without leaving
            ' the button.
            If BTN_Clear.Text = CheckLang("CONFIRM") + " ?" Then

                AzShopping = 0
                ' Row 0 is never used, so a bound of 0 leaves no item rows. The 17 columns stay as
                ' they were.
                ReDim Ar_Shopping(0, 17)

                Try
                    ' Removing the autosave file stops the old list from coming back. Any error
                    ' from the delete is ignored.
                    File.Delete(AppPath + "\Shop\autosave.tsl")
                Catch ex As Exception
                    'Nothing
                End Try

                Sort_ShoppingList()
                Show_ShoppingList()

            Else
                BTN_Clear.Text = CheckLang("CONFIRM") + " ?"
                BTN_Clear.BackColor = Color.DarkRed
                BTN_Clear.ForeColor = Color.White
            End If
        End If
    End Sub
    Private Sub BTN_Clear_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Clear.MouseLeave
        If PIC_Wait.Visible = True Or FRM_Locations.Visible = True Or SearchFinished = False Then Exit Sub
        ' Both the hover colour and the pending-confirm red are reset. Only the red state also had
        ' its text changed, so only that state restores the label.
        If BTN_Clear.BackColor = VELRELIN_Color Or BTN_Clear.BackColor = Color.DarkRed Then
            If BTN_Clear.BackColor = Color.DarkRed Then BTN_Clear.Text = CheckLang("CLEAR SHOPPING LIST")
            BTN_Clear.BackColor = Color.Black
            BTN_Clear.ForeColor = VELRELIN_Color
        End If
    End Sub
    Private Sub BTN_Clear_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Clear.MouseMove
        Dim Btn As Control
        Btn = CType(sender, Control)
        If PIC_Wait.Visible = True Or FRM_Locations.Visible = True Then
            Exit Sub
        Else
            ' The hover highlight is applied only from the plain black state, so it never
            ' overrides the red confirm state.
            If BTN_Clear.BackColor = Color.Black Then Button_Highlight(Btn)
        End If
    End Sub
    Sub Load_ShopList(ByVal iName As String)
        Try
            Dim fVELRELIN As System.Xml.Linq.XDocument = _
            XDocument.Load(iName)
            ' If the ShoppingListItems element is missing, ShopList is Nothing. The next attribute
            ' read then throws inside the inner Try, which sets LoadError without deleting the
            ' file.
            Dim ShopList As XElement = fVELRELIN.Root.Element("ShoppingListItems")

            Try
                ' Converting an XAttribute with CInt throws when the attribute is absent, so a
                ' missing ItemCount counts as a load error.
                AzShopping = CInt(ShopList.Attribute("ItemCount"))
            Catch ex As Exception
                AzShopping = 0
                LoadError = True
                Exit Sub
            End Try

            ' Rows are 1 to AzShopping. This loader fills only columns 1 to 6, and the other
            ' columns keep their default values.
            ReDim Ar_Shopping(AzShopping, 17)

            For xx = 1 To AzShopping
                Try
                    ' Category, ItemID and ItemAvgPrice must exist for every row. If any is
                    ' missing, the load stops and AzShopping is set to 0, even though the rows
                    ' already read remain in the array.
                    Ar_Shopping(xx, 1) = CInt(ShopList.Attribute("Category" & xx))
                    Ar_Shopping(xx, 2) = CInt(ShopList.Attribute("ItemID" & xx))
                    ' CStr of a missing attribute gives Nothing instead of throwing, so ItemName
                    ' and ItemType may be absent.
                    Ar_Shopping(xx, 3) = CStr(ShopList.Attribute("ItemName" & xx))
                    Ar_Shopping(xx, 4) = 0
                    Try
                        ' ItemNumber is optional and defaults to 0 when it is absent or not an
                        ' integer.
                        Ar_Shopping(xx, 4) = CInt(ShopList.Attribute("ItemNumber" & xx))
                    Catch ex As Exception

                        'Nothing

                    End Try
                    Ar_Shopping(xx, 5) = CStr(ShopList.Attribute("ItemType" & xx))
                    Ar_Shopping(xx, 6) = CInt(ShopList.Attribute("ItemAvgPrice" & xx))

                Catch ex As Exception
                    AzShopping = 0
                    LoadError = True
                    Exit Sub
                End Try
            Next

        Catch ex As Exception
            ' Reaching this outer handler usually means XDocument.Load could not read or parse the
            ' file, and the file is then deleted. If File.Delete throws here, that exception is
            ' not caught.
            File.Delete(iName)
            AzShopping = 0
            LoadError = True
        End Try
    End Sub
    Sub Save_ShopList(ByVal iName As String)
        Try
            ' The layout written here must match what Load_ShopList reads: a VELRELIN_ShoppingList
            ' root, a ShoppingListItems element, ItemCount, and attributes numbered from 1. Column
            ' 4 is ItemNumber, 5 is ItemType and 6 is ItemAvgPrice.
            Using sw As StreamWriter = New StreamWriter(iName)
                ' The file is built as plain text lines. All item attributes sit inside one
                ' ShoppingListItems start tag, which is closed by the lone ">" after the loop.
                ' Values are written exactly as they are held in the array.
                sw.WriteLine("<VELRELIN_ShoppingList>")
                sw.WriteLine("")
                sw.WriteLine("   <ShoppingListItems")
                sw.WriteLine("      ItemCount=" & Chr(34) & AzShopping & Chr(34))
                For xx = 1 To AzShopping
                    sw.WriteLine("")
                    sw.WriteLine("      Category" & xx & "=" & Chr(34) & Ar_Shopping(xx, 1) & Chr(34))
                    sw.WriteLine("      ItemID" & xx & "=" & Chr(34) & Ar_Shopping(xx, 2) & Chr(34))
                    sw.WriteLine("      ItemName" & xx & "=" & Chr(34) & Ar_Shopping(xx, 3) & Chr(34))
                    sw.WriteLine("      ItemType" & xx & "=" & Chr(34) & Ar_Shopping(xx, 5) & Chr(34))
                    sw.WriteLine("      ItemNumber" & xx & "=" & Chr(34) & Ar_Shopping(xx, 4) & Chr(34))
                    sw.WriteLine("      ItemAvgPrice" & xx & "=" & Chr(34) & Ar_Shopping(xx, 6) & Chr(34))
                Next
                sw.WriteLine("")
                sw.WriteLine("   >")
                sw.WriteLine("   </ShoppingListItems>")
                sw.WriteLine("")
                sw.WriteLine("</VELRELIN_ShoppingList>")
            End Using
        Catch ex As Exception
            ' Using has already closed the writer before this message is shown. The file may be
            ' left partly written.
            MsgBox("Saving Shopping list failed! Exception: " & ex.Message, vbOKOnly + vbCritical, "ERROR MESSAGE")
        End Try
    End Sub
End Class
