' Fills the form's ListBox with the names of items drawn from in-memory tables of goods, rares,
' outfitting types, ships and elements. A category flag (IsCommodity, IsOutfitting, IsShipType,
' IsElement) picks which tables to read, and the subcategory flags IsSub1 to IsSub4 pick which
' loops run inside that category. Every candidate name is passed to CheckShopList, and only names
' for which it returns True are added. The flags are tested independently, so more than one
' category or subcategory can contribute to the same rebuilt list.
Partial Public Class Panel_Shopping
    Inherits Form

#Region "Preparing the list"


#Region "Prepare List"
    ''' <summary>
    ''' Rebuilds the list from scratch on each call, so any earlier contents and selection are lost;
    ''' all table loops start at index 1 and run up to the matching Az count, with column 2 holding
    ''' the displayed name.
    ''' </summary>
    Public Sub Prepare_List()

        ' The item count box is hidden whenever the list is rebuilt, whatever the flags select.
        TB_ItemCount.Visible = False
        ListBox.Items.Clear()
        ' With Sorted set before any Add, each name is inserted in alphabetical position, so the
        ' order of the loops below has no effect on the displayed order.
        ListBox.Sorted = True

        'Build items Commodities
        If IsCommodity = True Then
            ' IsSub1 reads both goods and rares, so together with IsSub2 or IsSub3 the same names
            ' can be added twice; ListBox.Items.Add does not reject duplicates.
            If IsSub1 = True Then
                'Goods
                For CurrentLine1 As Long = 1 To AzGoods
                    ' Rows whose column 3 converts to 15 are skipped; CInt throws if column 3 is
                    ' not numeric. Because VB's And does not short-circuit, CheckShopList is still
                    ' called for skipped rows.
                    If Not CInt(Ar_DBGoods(CurrentLine1, 3)) = 15 And CheckShopList(Ar_DBGoods(CurrentLine1, 2)) Then 'Not Encrypted And in the list
                        ListBox.Items.Add(Ar_DBGoods(CurrentLine1, 2))
                    End If
                Next CurrentLine1
                'rares
                For CurrentLine1 As Long = 1 To AzRares
                    ' Rare names are upper-cased both for the CheckShopList test and for display,
                    ' while goods keep their stored case.
                    If CheckShopList(UCase(Ar_DBRares(CurrentLine1, 2))) Then 'in the list
                        ListBox.Items.Add(UCase(Ar_DBRares(CurrentLine1, 2)))
                    End If
                Next CurrentLine1
            End If
            ' Same goods filter as under IsSub1, but without the rares.
            If IsSub2 = True Then
                'Goods
                For CurrentLine1 As Long = 1 To AzGoods
                    If Not CInt(Ar_DBGoods(CurrentLine1, 3)) = 15 And CheckShopList(Ar_DBGoods(CurrentLine1, 2)) Then 'Not Encrypted And in the list
                        ListBox.Items.Add(Ar_DBGoods(CurrentLine1, 2))
                    End If
                Next CurrentLine1
            End If
            ' Rares only, with the same upper-casing as under IsSub1.
            If IsSub3 = True Then
                'rares
                For CurrentLine1 As Long = 1 To AzRares
                    If CheckShopList(UCase(Ar_DBRares(CurrentLine1, 2))) Then 'in the list
                        ListBox.Items.Add(UCase(Ar_DBRares(CurrentLine1, 2)))
                    End If
                Next CurrentLine1
            End If
            If IsSub4 = True Then
            End If
        End If

        'Build items Outfitting
        If IsOutfitting = True Then
            ' Each outfitting subcategory scans the whole type table and keeps rows whose column
            ' 2, upper-cased, equals its group name, so the stored case of that column does not
            ' matter.
            If IsSub1 = True Then
                'Hardpoints
                For CurrentLine1 As Long = 1 To AzDBOutfitTypes
                    If UCase(Ar_DBOutfitTypes(CurrentLine1, 2)) = "HARDPOINT" Then

                        Dim Outfit_text As String
                        ' The label is chosen by the first non-empty column among 6, 5 and 4, in
                        ' that order. A non-empty column 6 gives a short "NAME [COL6]" form that
                        ' drops columns 4, 5, 7 and 8.
                        If Not Ar_DBOutfitTypes(CurrentLine1, 6) = "" Then
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " [" & UCase(Ar_DBOutfitTypes(CurrentLine1, 6)) & "]"
                        ElseIf Not Ar_DBOutfitTypes(CurrentLine1, 5) = "" Then
                            ' Columns 7 and 8 are appended without a separator or upper-casing.
                            ' For example, 3="beam laser", 4="fixed", 5="", 6="", 7="2", 8="E"
                            ' falls to the next branch and gives "BEAM LASER : FIXED : 2E".
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " : " & UCase(Ar_DBOutfitTypes(CurrentLine1, 4)) & " : " & UCase(Ar_DBOutfitTypes(CurrentLine1, 5)) & " : " & Ar_DBOutfitTypes(CurrentLine1, 7) & Ar_DBOutfitTypes(CurrentLine1, 8)
                        ElseIf Not Ar_DBOutfitTypes(CurrentLine1, 4) = "" Then
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " : " & UCase(Ar_DBOutfitTypes(CurrentLine1, 4)) & " : " & Ar_DBOutfitTypes(CurrentLine1, 7) & Ar_DBOutfitTypes(CurrentLine1, 8)
                        Else
                            ' When columns 4, 5 and 6 are all empty, the label is column 3
                            ' upper-cased plus columns 7 and 8, for example "SHIELD : 3A".
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " : " & Ar_DBOutfitTypes(CurrentLine1, 7) & Ar_DBOutfitTypes(CurrentLine1, 8)
                        End If

                        ' The built label, not the raw column 3 name, is what CheckShopList
                        ' receives, so the shop list must hold labels in exactly this format.
                        If CheckShopList(Outfit_text) Then 'in the list
                            ListBox.Items.Add(Outfit_text)
                        End If
                    End If
                Next CurrentLine1
            End If

            ' Same label rules as for hardpoints, applied to rows whose column 2 upper-cases to
            ' INTERNAL.
            If IsSub2 = True Then
                'Internals
                For CurrentLine1 As Long = 1 To AzDBOutfitTypes
                    If UCase(Ar_DBOutfitTypes(CurrentLine1, 2)) = "INTERNAL" Then

                        Dim Outfit_text As String
                        If Not Ar_DBOutfitTypes(CurrentLine1, 6) = "" Then
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " [" & UCase(Ar_DBOutfitTypes(CurrentLine1, 6)) & "]"
                        ElseIf Not Ar_DBOutfitTypes(CurrentLine1, 5) = "" Then
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " : " & UCase(Ar_DBOutfitTypes(CurrentLine1, 4)) & " : " & UCase(Ar_DBOutfitTypes(CurrentLine1, 5)) & " : " & Ar_DBOutfitTypes(CurrentLine1, 7) & Ar_DBOutfitTypes(CurrentLine1, 8)
                        ElseIf Not Ar_DBOutfitTypes(CurrentLine1, 4) = "" Then
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " : " & UCase(Ar_DBOutfitTypes(CurrentLine1, 4)) & " : " & Ar_DBOutfitTypes(CurrentLine1, 7) & Ar_DBOutfitTypes(CurrentLine1, 8)
                        Else
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " : " & Ar_DBOutfitTypes(CurrentLine1, 7) & Ar_DBOutfitTypes(CurrentLine1, 8)
                        End If

                        If CheckShopList(Outfit_text) Then 'in the list
                            ListBox.Items.Add(Outfit_text)
                        End If
                    End If
                Next CurrentLine1
            End If

            If IsSub3 = True Then
                'Standard
                For CurrentLine1 As Long = 1 To AzDBOutfitTypes
                    ' Same label rules as for hardpoints, applied to rows whose column 2
                    ' upper-cases to STANDARD.
                    If UCase(Ar_DBOutfitTypes(CurrentLine1, 2)) = "STANDARD" Then

                        Dim Outfit_text As String
                        If Not Ar_DBOutfitTypes(CurrentLine1, 6) = "" Then
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " [" & UCase(Ar_DBOutfitTypes(CurrentLine1, 6)) & "]"
                        ElseIf Not Ar_DBOutfitTypes(CurrentLine1, 5) = "" Then
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " : " & UCase(Ar_DBOutfitTypes(CurrentLine1, 4)) & " : " & UCase(Ar_DBOutfitTypes(CurrentLine1, 5)) & " : " & Ar_DBOutfitTypes(CurrentLine1, 7) & Ar_DBOutfitTypes(CurrentLine1, 8)
                        ElseIf Not Ar_DBOutfitTypes(CurrentLine1, 4) = "" Then
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " : " & UCase(Ar_DBOutfitTypes(CurrentLine1, 4)) & " : " & Ar_DBOutfitTypes(CurrentLine1, 7) & Ar_DBOutfitTypes(CurrentLine1, 8)
                        Else
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " : " & Ar_DBOutfitTypes(CurrentLine1, 7) & Ar_DBOutfitTypes(CurrentLine1, 8)
                        End If

                        If CheckShopList(Outfit_text) Then 'in the list
                            ListBox.Items.Add(Outfit_text)
                        End If
                    End If
                Next CurrentLine1
            End If

            ' Same label rules as for hardpoints, applied to rows whose column 2 upper-cases to
            ' UTILITY.
            If IsSub4 = True Then
                'Utility
                For CurrentLine1 As Long = 1 To AzDBOutfitTypes
                    If UCase(Ar_DBOutfitTypes(CurrentLine1, 2)) = "UTILITY" Then

                        Dim Outfit_text As String
                        If Not Ar_DBOutfitTypes(CurrentLine1, 6) = "" Then
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " [" & UCase(Ar_DBOutfitTypes(CurrentLine1, 6)) & "]"
                        ElseIf Not Ar_DBOutfitTypes(CurrentLine1, 5) = "" Then
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " : " & UCase(Ar_DBOutfitTypes(CurrentLine1, 4)) & " : " & UCase(Ar_DBOutfitTypes(CurrentLine1, 5)) & " : " & Ar_DBOutfitTypes(CurrentLine1, 7) & Ar_DBOutfitTypes(CurrentLine1, 8)
                        ElseIf Not Ar_DBOutfitTypes(CurrentLine1, 4) = "" Then
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " : " & UCase(Ar_DBOutfitTypes(CurrentLine1, 4)) & " : " & Ar_DBOutfitTypes(CurrentLine1, 7) & Ar_DBOutfitTypes(CurrentLine1, 8)
                        Else
                            Outfit_text = UCase(Ar_DBOutfitTypes(CurrentLine1, 3)) & " : " & Ar_DBOutfitTypes(CurrentLine1, 7) & Ar_DBOutfitTypes(CurrentLine1, 8)
                        End If

                        If CheckShopList(Outfit_text) Then 'in the list
                            ListBox.Items.Add(Outfit_text)
                        End If
                    End If
                Next CurrentLine1
            End If
        End If

        'Build items Ship Types
        If IsShipType = True Then
            ' IsSub1 adds every ship regardless of size, so combining it with IsSub2, IsSub3 or
            ' IsSub4 can add the same ship twice.
            If IsSub1 = True Then
                'All
                For CurrentLine1 As Long = 1 To AzShips
                    If CheckShopList(Ar_DBShips(CurrentLine1, 2)) Then 'in the list
                        ListBox.Items.Add(Ar_DBShips(CurrentLine1, 2))
                    End If
                Next CurrentLine1
            End If
            ' The size loops below differ only in the single-letter code compared against column
            ' 3.
            If IsSub2 = True Then
                'Small
                For CurrentLine1 As Long = 1 To AzShips
                    ' Column 3 is compared with = against the literal "S" without upper-casing,
                    ' unlike the outfitting group test.
                    If Ar_DBShips(CurrentLine1, 3) = "S" Then
                        If CheckShopList(Ar_DBShips(CurrentLine1, 2)) Then 'in the list
                            ListBox.Items.Add(Ar_DBShips(CurrentLine1, 2))
                        End If
                    End If
                Next CurrentLine1
            End If

            If IsSub3 = True Then
                'Medium
                For CurrentLine1 As Long = 1 To AzShips
                    If Ar_DBShips(CurrentLine1, 3) = "M" Then
                        If CheckShopList(Ar_DBShips(CurrentLine1, 2)) Then 'in the list
                            ListBox.Items.Add(Ar_DBShips(CurrentLine1, 2))
                        End If
                    End If

                Next CurrentLine1
            End If

            If IsSub4 = True Then
                'Large
                For CurrentLine1 As Long = 1 To AzShips
                    If Ar_DBShips(CurrentLine1, 3) = "L" Then
                        If CheckShopList(Ar_DBShips(CurrentLine1, 2)) Then 'in the list
                            ListBox.Items.Add(Ar_DBShips(CurrentLine1, 2))
                        End If
                    End If
                Next CurrentLine1
            End If
        End If

        'Build items Elements
        If IsElement = True Then
            ' Only IsSub1 adds elements; every element name passing CheckShopList is added
            ' unchanged.
            If IsSub1 = True Then
                'All
                For CurrentLine1 As Integer = 1 To AzElements
                    ' Element names are passed and added as stored, with no upper-casing.
                    If CheckShopList(Ar_Elements(CurrentLine1, 2)) Then 'in the list
                        ListBox.Items.Add(Ar_Elements(CurrentLine1, 2))
                    End If
                Next CurrentLine1
            End If

            If IsSub2 = True Then
            End If

            If IsSub3 = True Then
            End If

            If IsSub4 = True Then
            End If
        End If


    End Sub
#End Region

#End Region

End Class
