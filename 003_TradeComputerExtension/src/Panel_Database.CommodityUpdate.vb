' Loads one commodity into the database panel's editor fields, checks which fields are complete
' enough to allow saving, and reads the edited fields back out. FRM_Commodity_Update reads a
' record from the regular goods arrays or, when IsRare is set, from the rares arrays. It then
' either puts the save button into delete mode or runs FRM_Commodity_CheckSave.
' FRM_Commodity_GetWareData runs the other way, filling WareData and LangData from the controls
' using the same column layout and the same IsRare branch.
Partial Public Class Panel_Database
    Inherits System.Windows.Forms.Form

#Region "UI Access: Commodities"
    ''' <summary>
    ''' ID indexes the goods arrays directly, but rare IDs are offset by 1000, so ID 1005 reads row
    ''' 5 of Ar_DBRares and Ar_LANG_Rares.
    ''' </summary>
    Public Sub FRM_Commodity_Update(ID As Integer)
        Dim CategoryImage As Bitmap = Nothing

        If IsRare = False Then
            ' Column 3 holds the category ID, which is used as the row in Ar_DBCategory; that
            ' row's column 2 supplies the displayed category name.
            Value_CommodityCategory.Text = Ar_DBCategory(Ar_DBGoods(ID, 3), 2)
            If IO.File.Exists(AppPath & "\GFX\Categories\Cat" & Ar_DBGoods(ID, 3) & ".jpg") Then

                ' The path is built with backslashes and then switched to the platform separator;
                ' the True argument asks FromFile to apply embedded color management.
                CategoryImage = Bitmap.FromFile((AppPath & "\GFX\Categories\Cat" & Ar_DBGoods(ID, 3) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar), True)

            End If

            ' The average is shown with group separators and a suffix, so 12345 displays as
            ' "12,345 CR." with the culture's group separator; GetWareData strips this formatting
            ' again.
            Value_CommodityAverage.Text = Format(Ar_DBGoods(ID, 4), "#,##0") & " " & "CR."
            ' Goods keep the frontier ID in column 5, but rares keep it in column 7.
            Value_CommodityFrontierID.Text = Ar_DBGoods(ID, 5)


            ' An empty translation shows the CL_EnterName placeholder, which GetWareData turns
            ' back into an empty string; real names are shown upper-cased.
            If CStr(Ar_LANG_Goods(ID, 3)) = "" Then : Value_CommodityGER.Text = CL_EnterName : Else : Value_CommodityGER.Text = UCase(Ar_LANG_Goods(ID, 3)) : End If

            If CStr(Ar_LANG_Goods(ID, 4)) = "" Then : Value_CommodityFRA.Text = CL_EnterName : Else : Value_CommodityFRA.Text = UCase(Ar_LANG_Goods(ID, 4)) : End If

            If CStr(Ar_LANG_Goods(ID, 5)) = "" Then : Value_CommodityRUS.Text = CL_EnterName : Else : Value_CommodityRUS.Text = UCase(Ar_LANG_Goods(ID, 5)) : End If

            If CStr(Ar_LANG_Goods(ID, 6)) = "" Then : Value_CommoditySPA.Text = CL_EnterName : Else : Value_CommoditySPA.Text = UCase(Ar_LANG_Goods(ID, 6)) : End If
        Else
            Value_CommodityCategory.Text = Ar_DBCategory(Ar_DBRares(ID - 1000, 3), 2)
            If IO.File.Exists(AppPath & "\GFX\Categories\Cat" & Ar_DBRares(ID - 1000, 3) & ".jpg") Then

                CategoryImage = Bitmap.FromFile((AppPath & "\GFX\Categories\Cat" & Ar_DBRares(ID - 1000, 3) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar), True)

            End If

            Value_CommodityAverage.Text = Format(Ar_DBRares(ID - 1000, 4), "#,##0") & " " & "CR."
            Value_CommodityFrontierID.Text = Ar_DBRares(ID - 1000, 7)


            If CStr(Ar_LANG_Rares(ID - 1000, 3)) = "" Then : Value_CommodityGER.Text = CL_EnterName : Else : Value_CommodityGER.Text = UCase(Ar_LANG_Rares(ID - 1000, 3)) : End If

            If CStr(Ar_LANG_Rares(ID - 1000, 4)) = "" Then : Value_CommodityFRA.Text = CL_EnterName : Else : Value_CommodityFRA.Text = UCase(Ar_LANG_Rares(ID - 1000, 4)) : End If

            If CStr(Ar_LANG_Rares(ID - 1000, 5)) = "" Then : Value_CommodityRUS.Text = CL_EnterName : Else : Value_CommodityRUS.Text = UCase(Ar_LANG_Rares(ID - 1000, 5)) : End If

            If CStr(Ar_LANG_Rares(ID - 1000, 6)) = "" Then : Value_CommoditySPA.Text = CL_EnterName : Else : Value_CommoditySPA.Text = UCase(Ar_LANG_Rares(ID - 1000, 6)) : End If
        End If
        If CategoryImage IsNot Nothing Then
            PIC_CommodityCategory.Image = New Bitmap(CategoryImage)
        End If
        ' In delete mode the button is relabelled and always shown, and field validation is
        ' skipped.
        If Selected_DeleteEntry = True Then
            BTN_Save.Text = CL_Delete
            BTN_Save.Visible = True
        Else
            FRM_Commodity_CheckSave()
        End If
        refresh()
    End Sub

    Public Sub FRM_Commodity_CheckSave()

        ' Indices 1 to 4 are used, one per required check; index 0 stays unused.
        Dim SaveOK(4) As Boolean

        ' If neither the new nor the modify flag is set, SaveOK(1) stays False and the save button
        ' stays hidden.
        If Selected_NewEntry = True Then

            Chk_CommodityName.BackColor = Color.Red
            If Value_CommodityName.Text <> "" And Value_CommodityName.Text <> CL_EnterName Then
                Chk_CommodityName.BackColor = Color.LimeGreen
                SaveOK(1) = True
            End If

        End If

        If Selected_ModifyEntry = True Then

            Chk_CommodityName.BackColor = Color.Red
            If Value_CommodityName.Text <> "" Then
                Chk_CommodityName.BackColor = Color.LimeGreen
                SaveOK(1) = True
            End If

        End If

        Chk_CommodityCategory.BackColor = Color.Red
        ' The category must differ from the prompt text formed from CL_Select and CL_Type.
        If Value_CommodityCategory.Text <> "" And Value_CommodityCategory.Text <> CL_Select & " " & CL_Type Then
            Chk_CommodityCategory.BackColor = Color.LimeGreen
            SaveOK(2) = True
        End If

        ' Average and frontier ID are not validated and always count as ready.
        Chk_CommodityAverage.BackColor = Color.LimeGreen
        Chk_CommodityFrontierID.BackColor = Color.LimeGreen
        SaveOK(3) = True
        SaveOK(4) = True

        Chk_CommodityGER.BackColor = Color.LimeGreen
        Chk_CommodityFRA.BackColor = Color.LimeGreen
        Chk_CommodityRUS.BackColor = Color.LimeGreen
        Chk_CommoditySPA.BackColor = Color.LimeGreen


        BTN_Save.Visible = False

        ' The first failed check exits the loop, so the button appears only when the loop reaches
        ' index 4 with every check passing.
        For ai As Integer = 1 To 4
            If SaveOK(ai) = False Then
                Exit For
            ElseIf ai = 4 Then
                BTN_Save.Visible = True
            End If
        Next

    End Sub


    Public Sub FRM_Commodity_GetWareData()
        WareData(2) = Value_CommodityName.Text
        WareData(3) = 0
        ' The category name is matched back to the ID in column 1; if no name matches, WareData(3)
        ' stays 0.
        For az = 1 To AzCategory
            If Ar_DBCategory(az, 2) = Value_CommodityCategory.Text Then
                WareData(3) = Ar_DBCategory(az, 1)
                Exit For
            End If
        Next

        If IsRare = True Then

            ' Commas, dots and " CR" are removed, so "12,345 CR." becomes "12345"; TryCDec gets 0
            ' as its second argument.
            WareData(4) = TryCDec(Replace(Replace(Replace(Value_CommodityAverage.Text, ",", ""), ".", ""), " CR", ""), 0)
            ' For rares, columns 5 and 6 are cleared and the frontier ID goes to column 7,
            ' matching the columns FRM_Commodity_Update reads.
            WareData(5) = ""
            WareData(6) = ""
            ' An empty frontier ID is stored as 0; any other text goes through CDec.
            If Value_CommodityFrontierID.Text = "" Then : WareData(7) = 0 : Else : WareData(7) = CDec(Value_CommodityFrontierID.Text) : End If
        Else

            WareData(4) = TryCDec(Replace(Replace(Replace(Value_CommodityAverage.Text, ",", ""), ".", ""), " CR", ""), 0)
            If Value_CommodityFrontierID.Text = "" Then : WareData(5) = 0 : Else : WareData(5) = CDec(Value_CommodityFrontierID.Text) : End If

        End If

        LangData(2) = Value_CommodityName.Text

        ' The placeholder is stored as an empty string, so an untranslated name is never saved as
        ' placeholder text.
        If Value_CommodityGER.Text = CL_EnterName Then : LangData(3) = "" : Else : LangData(3) = Value_CommodityGER.Text : End If
        If Value_CommodityFRA.Text = CL_EnterName Then : LangData(4) = "" : Else : LangData(4) = Value_CommodityFRA.Text : End If
        If Value_CommodityRUS.Text = CL_EnterName Then : LangData(5) = "" : Else : LangData(5) = Value_CommodityRUS.Text : End If
        If Value_CommoditySPA.Text = CL_EnterName Then : LangData(6) = "" : Else : LangData(6) = Value_CommoditySPA.Text : End If
    End Sub


#End Region

End Class
