' Saves commodity edits from the database panel into the in-memory goods and rares tables and the
' backing resource and language stores, and handles the clicks that open editors on the commodity
' fields. Saving first picks the entry ID: it reuses a row whose name is "#EMPTY", appends a new
' row, or keeps the current ID when modifying. It then calls FRM_Commodity_GetWareData, copies
' WareData and LangData into the cached row and persists the row through the add or modify
' routines. Resetting writes the "#EMPTY" marker, so a later save of a new entry can reclaim that
' row. A rare's row and language index equal its ID minus 1000, while a goods row equals its ID.
Imports System.Math
Imports Newtonsoft.Json
Imports System.Net.NetworkInformation
Imports System.Windows.Forms.Application
Imports System.Data.Common
Imports System.Data.SQLite

Partial Public Class Panel_Database
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows are found from IDs: a rare's row is ID minus 1000 and a goods row is the ID itself.
    ''' InsertEntry ends True only when an emptied row is reclaimed, and that case goes through the
    ''' modify branch below because the row already exists.
    ''' </summary>
    Public Sub FRM_Commodity_SaveWareData()
        Dim A As Integer

        InsertEntry = False

        If Selected_NewEntry = True Then
            WareData(1) = 0
            ' Takes the first rare whose name is "#EMPTY". If row 3 holds ID 1003, WareData(1)
            ' becomes 1003 and LangData(1) becomes 3.
            If IsRare = True Then
                A = 1
                While A <= AzRares
                    If Ar_DBRares(A, 2) = "#EMPTY" Then
                        WareData(1) = Ar_DBRares(A, 1)
                        LangData(1) = WareData(1) - 1000
                        InsertEntry = True
                        Exit While
                    End If
                    A = A + 1
                End While

                ' No free row was found, so the entry is appended. With AzRares = 5 the new ID is
                ' 1006 and its language index is 6, which matches the row created once AzRares is
                ' raised to 6 below.
                If WareData(1) = 0 Then
                    WareData(1) = AzRares + 1001
                    LangData(1) = WareData(1) - 1000
                End If
            Else
                A = 1
                While A <= AzGoods
                    If Ar_DBGoods(A, 2) = "#EMPTY" Then
                        WareData(1) = Ar_DBGoods(A, 1)
                        LangData(1) = WareData(1)
                        InsertEntry = True
                        Exit While
                    End If
                    A = A + 1
                End While

                ' Goods append the same way without the offset: with AzGoods = 10 the new ID and
                ' row are both 11.
                If WareData(1) = 0 Then
                    WareData(1) = AzGoods + 1
                    LangData(1) = WareData(1)
                End If
            End If
        Else
            ' When modifying, the ID of the currently selected commodity is kept.
            If IsRare = True Then
                WareData(1) = Commodity_MainID
                LangData(1) = Commodity_MainID - 1000
            Else
                WareData(1) = Commodity_MainID
                LangData(1) = Commodity_MainID
            End If
        End If

        ' WareData(1) and LangData(1) are set before this call, and the copy loops below read
        ' WareData and LangData after it.
        FRM_Commodity_GetWareData()

        ' Append path: raise the count, grow both tables with ReDimEx while keeping their column
        ' count, copy the whole record including the ID in column 1, then persist it.
        If InsertEntry = False And Selected_NewEntry = True Then
            If IsRare = True Then
                AzRares = AzRares + 1
                ReDimEx(Ar_DBRares, AzRares, UBound(Ar_DBRares, 2))
                ReDimEx(Ar_LANG_Rares, AzRares, UBound(Ar_LANG_Rares, 2))

                A = 1
                While A <= UBound(WareData)
                    Ar_DBRares(AzRares, A) = WareData(A)
                    A = A + 1
                End While

                A = 1
                While A <= UBound(Ar_LANG_Rares, 2)
                    Ar_LANG_Rares(AzRares, A) = LangData(A)
                    A = A + 1
                End While

                Call DB_Resources_Rares_AddEntry()
                Call DB_Languages_AddEntry("Rares")
                ' After persisting, column 2 of the cached row is overwritten with the name from
                ' language column 2 + VELRELIN_LanguageID. The cached name therefore follows the
                ' active language instead of WareData(2).
                Ar_DBRares(AzRares, 2) = Ar_LANG_Rares(AzRares, 2 + VELRELIN_LanguageID)
            Else
                AzGoods = AzGoods + 1
                ' The goods translation count is kept equal to the goods count.
                AzTranslations_Goods = AzGoods
                ReDimEx(Ar_DBGoods, AzGoods, UBound(Ar_DBGoods, 2))
                ReDimEx(Ar_LANG_Goods, AzGoods, UBound(Ar_LANG_Goods, 2))

                A = 1
                While A <= UBound(Ar_DBGoods, 2)
                    Ar_DBGoods(AzGoods, A) = WareData(A)
                    A = A + 1
                End While

                A = 1
                While A <= UBound(Ar_LANG_Goods, 2)
                    Ar_LANG_Goods(AzGoods, A) = LangData(A)
                    A = A + 1
                End While

                Call DB_Resources_Goods_AddEntry()
                Call DB_Languages_AddEntry("Goods")
                Ar_DBGoods(AzGoods, 2) = Ar_LANG_Goods(AzGoods, 2 + VELRELIN_LanguageID)
            End If
        Else
            ' Modify or reclaimed-row path: copying starts at column 2 because column 1 already
            ' holds the ID, and the row index comes from the ID.
            If IsRare = True Then
                A = 2
                While A <= UBound(WareData)
                    Ar_DBRares(WareData(1) - 1000, A) = WareData(A)
                    A = A + 1
                End While

                A = 2
                While A <= UBound(Ar_LANG_Rares, 2)
                    Ar_LANG_Rares(WareData(1) - 1000, A) = LangData(A)
                    A = A + 1
                End While

                Call DB_Resources_Rares_ModEntry()
                Call DB_Languages_ModEntry("Rares")
                Ar_DBRares(WareData(1) - 1000, 2) = Ar_LANG_Rares(WareData(1) - 1000, 2 + VELRELIN_LanguageID)
            Else
                A = 2
                While A <= UBound(Ar_DBGoods, 2)
                    Ar_DBGoods(WareData(1), A) = WareData(A)
                    A = A + 1
                End While

                A = 2
                While A <= UBound(Ar_LANG_Goods, 2)
                    Ar_LANG_Goods(WareData(1), A) = LangData(A)
                    A = A + 1
                End While

                Call DB_Resources_Goods_ModEntry()
                Call DB_Languages_ModEntry("Goods")
                Ar_DBGoods(WareData(1), 2) = Ar_LANG_Goods(WareData(1), 2 + VELRELIN_LanguageID)
            End If
        End If

        ' Only new goods, whether appended or reclaimed, trigger a matrix recalculation.
        ' MatrixDataReady is cleared first and L1_Calc_MatrixData runs on this thread.
        ' L1_Complete_MatrixData is then started through delegate BeginInvoke, so this sub returns
        ' without waiting for it.
        If Selected_NewEntry = True And IsRare = False Then
            MatrixDataReady = False
            Call L1_Calc_MatrixData()
            Call New Action(AddressOf L1_Complete_MatrixData).BeginInvoke(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Blanks the current entry: the name becomes "#EMPTY" in both records, numeric fields become
    ''' zero and the four language texts become empty. WareData(1) must already hold an existing
    ''' entry ID. The store is written before the cached row is refreshed.
    ''' </summary>
    Public Sub FRM_Commodity_ResetEntry()
        WareData(2) = "#EMPTY"
        WareData(3) = 0
        WareData(4) = 0

        LangData(2) = "#EMPTY"
        LangData(3) = ""
        LangData(4) = ""
        LangData(5) = ""
        LangData(6) = ""

        ' Rares reset text columns 5 and 6 plus numeric column 7, while goods reset numeric
        ' columns 5 and 6.
        If IsRare = True Then
            WareData(5) = ""
            WareData(6) = ""
            WareData(7) = 0

            Call DB_Resources_Rares_ModEntry()
            Call DB_Languages_ModEntry("Rares")

            Dim A As Integer
            A = 1
            ' The copy starts at column 1, which rewrites the unchanged ID.
            While A <= UBound(Ar_DBRares, 2)
                Ar_DBRares(WareData(1) - 1000, A) = WareData(A)
                A = A + 1
            End While
        Else
            WareData(5) = 0
            WareData(6) = 0

            Call DB_Resources_Goods_ModEntry()
            Call DB_Languages_ModEntry("Goods")

            Dim A As Integer
            A = 1
            While A <= UBound(Ar_DBGoods, 2)
                Ar_DBGoods(WareData(1), A) = WareData(A)
                A = A + 1
            End While
        End If
    End Sub

    ''' <summary>
    ''' Clicking the commodities panel itself closes any open editor.
    ''' </summary>
    Private Sub FRM_Commodites_Click(sender As Object, e As EventArgs) Handles FRM_Commodities.Click
        Call FRM_Commodity_Abort()
    End Sub

    Private Sub Value_CommodityName_Click(sender As Object, e As EventArgs) Handles Value_CommodityName.Click
        ' And binds tighter than Or, so the handler exits unless new or modify mode is active, and
        ' it also exits whenever delete mode is on.
        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub
        ' Only one editor stays open: an open text box or list is aborted before a new one is
        ' placed.
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_Commodity_Abort()

        Call Play_Click()

        Call TB_SetPosition(Value_CommodityName)
        ' ManualEdit is set only after the editor has been positioned on the clicked field.
        ManualEdit = True

    End Sub

    Private Sub Value_CommodityCategory_Click(sender As Object, e As EventArgs) Handles Value_CommodityCategory.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_Commodity_Abort()

        Call Play_Click()

        ' The list is rebuilt on each click from the names in column 2 of category rows 1 to 15, a
        ' fixed count of 15.
        LB_Data.Items.Clear()
        Dim A As Integer
        A = 1
        While A <= 15
            LB_Data.Items.Add(Ar_DBCategory(A, 2))
            A = A + 1
        End While

        Call LB_SetPosition(Value_CommodityCategory)

        ManualEdit = True

    End Sub

    ''' <summary>
    ''' This and the remaining handlers follow the same guard, abort and open steps, differing only
    ''' in the label passed to TB_SetPosition.
    ''' </summary>
    Private Sub Value_CommodityAverage_Click(sender As Object, e As EventArgs) Handles Value_CommodityAverage.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_Commodity_Abort()

        Call Play_Click()
        Call TB_SetPosition(Value_CommodityAverage)
        ManualEdit = True

    End Sub

    Private Sub Value_CommodityFrontierID_Click(sender As Object, e As EventArgs) Handles Value_CommodityFrontierID.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_Commodity_Abort()

        Call Play_Click()
        Call TB_SetPosition(Value_CommodityFrontierID)
        ManualEdit = True

    End Sub

    Private Sub Value_CommodityGER_Click(sender As Object, e As EventArgs) Handles Value_CommodityGER.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_Commodity_Abort()

        Call Play_Click()
        Call TB_SetPosition(Value_CommodityGER)
        ManualEdit = True

    End Sub

    Private Sub Value_CommodityFRA_Click(sender As Object, e As EventArgs) Handles Value_CommodityFRA.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_Commodity_Abort()

        Call Play_Click()
        Call TB_SetPosition(Value_CommodityFRA)
        ManualEdit = True

    End Sub

    Private Sub Value_CommodityRUS_Click(sender As Object, e As EventArgs) Handles Value_CommodityRUS.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_Commodity_Abort()

        Call Play_Click()
        Call TB_SetPosition(Value_CommodityRUS)
        ManualEdit = True

    End Sub

    Private Sub Value_CommoditySPA_Click(sender As Object, e As EventArgs) Handles Value_CommoditySPA.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_Commodity_Abort()

        Call Play_Click()
        Call TB_SetPosition(Value_CommoditySPA)
        ManualEdit = True

    End Sub


End Class
