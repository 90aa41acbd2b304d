' Adds one purchase line of a given kind to the shared shopping table Ar_Shopping and then waits
' for Find_Location to finish with it. Each method grows the table by one row and fills columns 1
' to 6 with a kind code (1 ware, 2 outfitting, 3 ship, 4 material), the ID, the name, the count, a
' category label and a value from a database table or 0. FindID and SearchFinished are the state
' shared with Find_Location, which runs asynchronously through a delegate's BeginInvoke. The
' caller's thread pumps messages until SearchFinished becomes True and then hides PIC_Wait.
Partial Public Class Panel_Shopping
    Inherits System.Windows.Forms.Form

    Public Sub AddWareItem(ID As Integer, IName As String, cnt As Integer)

        TB_ItemCount.Visible = False

        ' AzShopping is both the row count and the index of the new row, so rows start at 1 and
        ' row 0 stays unused; the first call creates a fresh (1,17) array with ReDim, and later
        ' calls resize through ReDimEx.
        AzShopping += 1

        If AzShopping = 1 Then
            ReDim Ar_Shopping(AzShopping, 17)
        Else
            ReDimEx(Ar_Shopping, AzShopping, 17)
        End If

        Ar_Shopping(AzShopping, 1) = 1
        Ar_Shopping(AzShopping, 2) = ID
        Ar_Shopping(AzShopping, 3) = IName
        Ar_Shopping(AzShopping, 4) = cnt

        ' IDs below 1000 index Ar_DBGoods directly, while IDs from 1000 up are rares offset by
        ' 1000, so ID 1003 reads Ar_DBRares(3, 4).
        If ID < 1000 Then
            Ar_Shopping(AzShopping, 5) = CheckLang("COMMODITY")
            Ar_Shopping(AzShopping, 6) = Ar_DBGoods(ID, 4)
        Else
            Ar_Shopping(AzShopping, 5) = CheckLang("RARE COMMODITY")
            Ar_Shopping(AzShopping, 6) = Ar_DBRares(ID - 1000, 4)
        End If

        ' FindID names the row Find_Location works on, and SearchFinished is reset before the
        ' background call starts so the wait loop below cannot end on a stale True.
        FindID = AzShopping
        SearchFinished = False

        Call New Action(AddressOf Find_Location).BeginInvoke(Nothing, Nothing)

        ' DoEvents keeps the form painting and responsive; the loop ends only when SearchFinished
        ' turns True, which none of these methods sets.
        Do Until SearchFinished = True
            Application.DoEvents()
        Loop

        PIC_Wait.Visible = False

    End Sub
    Public Sub AddOutfittingItem(ID As Integer, IName As String)

        AzShopping += 1

        If AzShopping = 1 Then
            ReDim Ar_Shopping(AzShopping, 17)
        Else
            ReDimEx(Ar_Shopping, AzShopping, 17)
        End If

        Ar_Shopping(AzShopping, 1) = 2
        Ar_Shopping(AzShopping, 2) = ID
        Ar_Shopping(AzShopping, 3) = IName
        Ar_Shopping(AzShopping, 4) = 1
        Ar_Shopping(AzShopping, 5) = CL_Outfit
        ' Outfitting has no database lookup here, so column 6 is 0.
        Ar_Shopping(AzShopping, 6) = 0

        FindID = AzShopping
        SearchFinished = False

        Call New Action(AddressOf Find_Location).BeginInvoke(Nothing, Nothing)

        Do Until SearchFinished = True
            Application.DoEvents()
        Loop

        PIC_Wait.Visible = False

    End Sub
    Public Sub AddShipTypeItem(ID As Integer, IName As String)

        AzShopping += 1

        If AzShopping = 1 Then
            ReDim Ar_Shopping(AzShopping, 17)
        Else
            ReDimEx(Ar_Shopping, AzShopping, 17)
        End If

        Ar_Shopping(AzShopping, 1) = 3
        Ar_Shopping(AzShopping, 2) = ID
        Ar_Shopping(AzShopping, 3) = IName
        Ar_Shopping(AzShopping, 4) = 1
        Ar_Shopping(AzShopping, 5) = CheckLang("SPACE SHIP")
        Ar_Shopping(AzShopping, 6) = Ar_DBShips(ID, 4)

        FindID = AzShopping
        SearchFinished = False

        Call New Action(AddressOf Find_Location).BeginInvoke(Nothing, Nothing)

        Do Until SearchFinished = True
            Application.DoEvents()
        Loop

        PIC_Wait.Visible = False

    End Sub
    Public Sub AddElementItem(ID As Integer, IName As String, cnt As Integer)

        AzShopping += 1

        If AzShopping = 1 Then
            ReDim Ar_Shopping(AzShopping, 17)
        Else
            ReDimEx(Ar_Shopping, AzShopping, 17)
        End If

        ' Kind code 4 marks materials, which like outfitting store 0 in column 6.
        Ar_Shopping(AzShopping, 1) = 4
        Ar_Shopping(AzShopping, 2) = ID
        Ar_Shopping(AzShopping, 3) = IName
        Ar_Shopping(AzShopping, 4) = cnt
        Ar_Shopping(AzShopping, 5) = CheckLang("MATERIAL")
        Ar_Shopping(AzShopping, 6) = 0

        FindID = AzShopping
        SearchFinished = False

        Call New Action(AddressOf Find_Location).BeginInvoke(Nothing, Nothing)

        Do Until SearchFinished = True
            Application.DoEvents()
        Loop

        PIC_Wait.Visible = False

    End Sub
End Class
