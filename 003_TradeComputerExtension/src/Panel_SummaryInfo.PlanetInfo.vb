' Fills the planet section of the summary form from one row of Ar_CartoBodies, turning raw column
' values into formatted text with units. Show_Planet clears the panel before any field is set,
' then resizes the form to the planet frame and writes each field in turn. Empty or zero columns
' show a "no" or "no data" label instead of a value. Biological and geological signal counts are
' totals read from a multi-line text column.
Partial Public Class Panel_SummaryInfo
    Inherits System.Windows.Forms.Form

#Region "Planet Info"

    Public Sub Show_Planet(ByVal ID As Integer)

        Dim Str_Barray() As String
        Dim Int_GeoNB As Integer
        Dim Int_BioNB As Integer

        Call Clear_Panel()
        ' Display Planet Info Values
        Me.Height = FRM_Planet.Height + 6
        TXT_PlanetName.Text = Ar_CartoBodies(ID, 3)
        Value_PlanetType.Text = Ar_CartoBodies(ID, 7)
        Value_PlanetDistance.Text = Format(Math.Round(Ar_CartoBodies(ID, 4), 0), "#,###,##0") & " " & CL_ls
        ' Column 12 is doubled, rounded and divided by 1000 before the KM suffix, so 3,200,000
        ' gives 6,400 KM.
        Value_Diameter.Text = Format((Math.Round(2 * Ar_CartoBodies(ID, 12), 0) / 1000), "#,###,##0") & " KM"

        Value_EarthMasses.Text = Format(Math.Round(Ar_CartoBodies(ID, 11), 2), "#,###,##0.00")
        ' Column 13 holds m/s²; dividing by standard gravity gives G.
        Value_Gravity.Text = Format(Math.Round(Ar_CartoBodies(ID, 13) / 9.80665, 2), "#,###,##0.00") & " G"

        ' Column 15 is tested as a Boolean: true shows yes in green, anything else shows no in
        ' red.
        If Ar_CartoBodies(ID, 15) Then
            Value_Landable.Text = CL_Yes
            Value_Landable.ForeColor = Color.LimeGreen
        Else
            Value_Landable.Text = CL_No
            Value_Landable.ForeColor = Color.Red
        End If

        If Ar_CartoBodies(ID, 6) = "" Then Value_TerraformState.Text = CL_No Else Value_TerraformState.Text = Ar_CartoBodies(ID, 6)

        If Ar_CartoBodies(ID, 8) = "" Then Value_Atmosphere.Text = CL_No Else Value_Atmosphere.Text = Ar_CartoBodies(ID, 8)
        ' Column 14 holds pascals, shown in atmospheres (101325 Pa each). A pressure of exactly
        ' zero shows CL_No rather than 0.00.
        If Ar_CartoBodies(ID, 14) = 0 Then Value_Pressure.Text = CL_No Else Value_Pressure.Text = Format(Math.Round(Ar_CartoBodies(ID, 14) / 101325, 2), "#,###,##0.00") & " " & CheckLang("ATMOS")

        ' A temperature of zero counts as missing and shows CL_NoData, not 0 °K.
        If Ar_CartoBodies(ID, 10) = 0 Then
            Value_Temperature.Text = CL_NoData
        Else
            Value_Temperature.Text = Format(Math.Round(Ar_CartoBodies(ID, 10), 0), "#,###,##0") & " °K"
        End If

        If Ar_CartoBodies(ID, 9) = "" Then Value_Volcanism.Text = CL_No Else Value_Volcanism.Text = Ar_CartoBodies(ID, 9)

        ' CChar keeps only the first character of vbCrLf, so the split is on carriage returns
        ' alone. Any following line feed stays at the start of the next piece, and Val skips it.
        Str_Barray = Ar_CartoBodies(ID, 33).ToString.Split(CChar(vbCrLf))
        For Each Str_CUR As String In Str_Barray
            ' Each line holding the bio label adds the number left after the label is removed, so
            ' "Bio 3" adds 3. A line holding both labels counts toward both totals.
            If Str_CUR.Contains(CL_Bio) Then
                Int_BioNB += Val(Replace(Str_CUR, CL_Bio, ""))
            End If
            If Str_CUR.Contains(CL_Geo) Then
                Int_GeoNB += Val(Replace(Str_CUR, CL_Geo, ""))
            End If
        Next

        Value_BioSignals.Text = Int_BioNB
        Value_GeoSignals.Text = Int_GeoNB

    End Sub
#End Region
End Class
