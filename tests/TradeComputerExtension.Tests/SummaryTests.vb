' The summary panels, through their own routines: the side panel's down arrow, which shows while a
' later page of seven entries remains.
<Collection("Main program state")>
Public Class SummaryTests

    ' Whether a control of the panel is set to show: the panel itself is not shown here.
    Shared Function SetToShow(control As Control) As Boolean
        Return CBool(GetType(Control).GetProperty("VisibleInternal", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(control))
    End Function

    ' The side panel holds a number of entries and is scrolled down some pages, then closed and
    ' opened again on that page: the down arrow shows exactly while entries remain after the page.
    <Theory>
    <InlineData(10, 0, True)>
    <InlineData(16, 1, True)>
    <InlineData(12, 1, False)>
    Sub Sum2_DownArrowShowsWhileALaterPageHoldsEntries(entries As Integer, pagesDown As Integer, expected As Boolean)
        MD_VELRELIN_Vars.AzSummary = entries
        MD_VELRELIN_Vars.Ar_Summary = New Object(entries, 4) {}
        For j = 1 To entries
            MD_VELRELIN_Vars.Ar_Summary(j, 1) = 4
            MD_VELRELIN_Vars.Ar_Summary(j, 3) = "SELLER " & j
        Next
        MD_VELRELIN_Vars.Current.StarID = 1
        MD_VELRELIN_Vars.Ar_DBStars = New Object(1, 8) {}
        MD_VELRELIN_Vars.Ar_DBStars(1, 8) = 0
        MD_VELRELIN_Vars.Ar_DBStarTypes = New Object(0, 3) {}
        MD_VELRELIN_Vars.Ar_DBStarTypes(0, 3) = 0
        Dim shown = GetType(Control).GetField("is_visible", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        Using panel As New Panel_Sum2()
            shown.SetValue(panel, True)
            panel.Show_Summary()
            For i = 1 To pagesDown
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(panel.BTN_ScrollDown, {EventArgs.Empty})
            Next
            Dim afterScroll = SetToShow(panel.BTN_ScrollDown)
            panel.Show_Panel()
            Assert.Equal({expected, expected}, {afterScroll, SetToShow(panel.BTN_ScrollDown)})
            shown.SetValue(panel, False)
        End Using
    End Sub

End Class
