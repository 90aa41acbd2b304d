' Builds two sorted copies of the mission history array Ar_MissionHistory for the personal panel.
' Filter_MissionsSystems copies selected history fields into a DataTable, sorts them by start star
' and faction, and writes the result to Ar_FTRMissionsSystems, with the row count in
' AzFTRMissionsSystems. Filter_MissionsComplete builds a smaller table of type, start, end and a
' status code. It narrows that table by the mission-type button whose colour is not black, sorts
' it by the visible sort indicator, and fills Ar_FTRMissions and AzFTRMissions. Both methods reuse
' the shared dv_stand view, and the second also resets the completed-missions scroll bar to the
' new row count.
Imports System.CodeDom.Compiler
Imports System.Data.SQLite
Imports System.Management
Imports System.Security.Cryptography
Imports System.Windows.Forms.DataVisualization.Charting
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json.Serialization
Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

    ' All Systems

    Public Sub Filter_MissionsSystems()
        ' Row counter into the output array; as an Int64 it starts at 0 and rises by one for each
        ' sorted row.
        Dim ID As Int64
        Dim TempSortAdd As String

        ' Create Table
        Dim sourceTable1 As DataTable = New DataTable
        ' Columns added without a type default to String, so their values are held and sorted as
        ' text.
        sourceTable1.Columns.Add("MissionID", GetType(Integer))
        sourceTable1.Columns.Add("MissionName")
        sourceTable1.Columns.Add("MissionStar")
        sourceTable1.Columns.Add("MissionStation")
        sourceTable1.Columns.Add("MissionFaction")
        sourceTable1.Columns.Add("MissionInf")
        sourceTable1.Columns.Add("MissionRep")
        sourceTable1.Columns.Add("MissionGoods")
        sourceTable1.Columns.Add("MissionGoodsCount", GetType(Integer))
        sourceTable1.Columns.Add("MissionTarget")
        ' 10
        sourceTable1.Columns.Add("MissionTargetType")
        sourceTable1.Columns.Add("MissionTargetFaction")
        sourceTable1.Columns.Add("MissionKillCount", GetType(Integer))
        sourceTable1.Columns.Add("MissionPassengersCount", GetType(Integer))
        sourceTable1.Columns.Add("MissionPassengersVIP")
        sourceTable1.Columns.Add("MissionPassengersWanted")
        sourceTable1.Columns.Add("MissionPassengersType")
        ' Start takes history column 23 and end takes column 22, the same pairing
        ' Filter_MissionsComplete uses for its start and end times.
        sourceTable1.Columns.Add("MissionStart")
        sourceTable1.Columns.Add("MissionEnd")
        sourceTable1.Columns.Add("MissionCompleted", GetType(Boolean))
        ' 20
        sourceTable1.Columns.Add("MissionAborted", GetType(Boolean))
        sourceTable1.Columns.Add("MissionReward")
        sourceTable1.Columns.Add("MissionStartStar")

        ' Query Missions
        For n = 0 To AzMissionHistory - 1
            ' A row is kept when its name field (column 2) is not empty and column 28 is non-zero;
            ' And does not short-circuit, so both tests always run.
            If Ar_MissionHistory(n, 2) <> "" And Ar_MissionHistory(n, 28) <> 0 Then
                ' Table columns take history columns 1, 2, 4, 6, 8 to 20, then 23, 22 and 24 to
                ' 27, which makes 23 values; history columns 3, 5, 7 and 21 are skipped.
                sourceTable1.Rows.Add(Ar_MissionHistory(n, 1), Ar_MissionHistory(n, 2), Ar_MissionHistory(n, 4), Ar_MissionHistory(n, 6), Ar_MissionHistory(n, 8), Ar_MissionHistory(n, 9),
                                      Ar_MissionHistory(n, 10), Ar_MissionHistory(n, 11), Ar_MissionHistory(n, 12), Ar_MissionHistory(n, 13), Ar_MissionHistory(n, 14),
                                      Ar_MissionHistory(n, 15), Ar_MissionHistory(n, 16), Ar_MissionHistory(n, 17), Ar_MissionHistory(n, 18), Ar_MissionHistory(n, 19),
                                      Ar_MissionHistory(n, 20), Ar_MissionHistory(n, 23), Ar_MissionHistory(n, 22), Ar_MissionHistory(n, 24), Ar_MissionHistory(n, 25),
                                      Ar_MissionHistory(n, 26), Ar_MissionHistory(n, 27))
            End If
        Next

        ' Sort
        TempSortAdd = "MissionStartStar ASC, MissionFaction ASC"

        ' Sorting
        dv_stand = sourceTable1.DefaultView
        ' Start star is the primary key and faction breaks ties, so missions from the same
        ' starting system are grouped and ordered by faction within each group. dv_stand is a
        ' shared field, so this replaces whatever view it held before.
        dv_stand.Sort = TempSortAdd
        Dim result As DataTable = dv_stand.ToTable()
        AzFTRMissionsSystems = result.Rows.Count

        ' Fill Array
        ReDim Ar_FTRMissionsSystems(AzFTRMissionsSystems, 24 - 1)
        ' The array has AzFTRMissionsSystems + 1 rows and columns 0 to 23; rows are filled from
        ' index 0 and columns from 1 to 23, so column 0 and the last row keep their default
        ' values.
        For Each row As DataRow In result.Rows
            ' Table column k goes to array column k + 1; typed columns are turned back from their
            ' text form with CInt and CBool.
            Ar_FTRMissionsSystems(ID, 1) = CInt(row(0).ToString)
            Ar_FTRMissionsSystems(ID, 2) = row(1).ToString
            Ar_FTRMissionsSystems(ID, 3) = row(2).ToString
            Ar_FTRMissionsSystems(ID, 4) = row(3).ToString
            Ar_FTRMissionsSystems(ID, 5) = row(4).ToString
            Ar_FTRMissionsSystems(ID, 6) = row(5).ToString
            Ar_FTRMissionsSystems(ID, 7) = row(6).ToString
            Ar_FTRMissionsSystems(ID, 8) = row(7).ToString
            Ar_FTRMissionsSystems(ID, 9) = CInt(row(8).ToString)
            Ar_FTRMissionsSystems(ID, 10) = row(9).ToString
            Ar_FTRMissionsSystems(ID, 11) = row(10).ToString
            Ar_FTRMissionsSystems(ID, 12) = row(11).ToString
            Ar_FTRMissionsSystems(ID, 13) = CInt(row(12).ToString)
            Ar_FTRMissionsSystems(ID, 14) = CInt(row(13).ToString)
            Ar_FTRMissionsSystems(ID, 15) = row(14).ToString

            Ar_FTRMissionsSystems(ID, 16) = row(15).ToString
            Ar_FTRMissionsSystems(ID, 17) = row(16).ToString
            Ar_FTRMissionsSystems(ID, 18) = row(17).ToString
            Ar_FTRMissionsSystems(ID, 19) = row(18).ToString
            ' A Boolean column's ToString gives True or False, which CBool converts back.
            Ar_FTRMissionsSystems(ID, 20) = CBool(row(19).ToString)
            Ar_FTRMissionsSystems(ID, 21) = CBool(row(20).ToString)

            Ar_FTRMissionsSystems(ID, 22) = row(21).ToString
            Ar_FTRMissionsSystems(ID, 23) = row(22).ToString
            ID = ID + 1
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the completed-missions list on each call from the full history, applying the
    ''' current type button and sort indicator.
    ''' </summary>
    Public Sub Filter_MissionsComplete()
        Dim TempFilterAdd As String
        Dim TempSortAdd As String = ""
        Dim ID As Int64

        Dim sourceTable1 As DataTable = New DataTable
        sourceTable1.Columns.Add("ID", GetType(Integer))
        sourceTable1.Columns.Add("MissionType")
        sourceTable1.Columns.Add("MissionStart")
        sourceTable1.Columns.Add("MissionEnd")
        sourceTable1.Columns.Add("Status", GetType(Integer))

        For n = 0 To AzMissionHistory - 1

            ' Status stays 0 unless one of the two flags below is set.
            Dim Status As Integer = 0
            Dim TempTime As DateTime = ConvertDate(Ar_MissionHistory(n, 23))
            Dim TempTimeComplete As DateTime = ConvertDate(Ar_MissionHistory(n, 22))
            ' Times become OLE Automation day numbers, whole days plus the time of day as a
            ' fraction, so 2 days and 18 hours after the base date gives 2.75; the results land in
            ' String columns as text.
            Dim StartTime As Decimal = CDec(TempTime.ToOADate)
            Dim EndTime As Decimal = CDec(TempTimeComplete.ToOADate)
            ' Column 24 is tested first, so a row with both 24 and 25 set gets 2, a row with only
            ' 25 set gets 1, and a row with neither gets 0. These are the columns that fill
            ' MissionCompleted and MissionAborted in Filter_MissionsSystems.
            If Ar_MissionHistory(n, 24) Then
                Status = 2
            ElseIf Ar_MissionHistory(n, 25) Then
                Status = 1
            End If

            ' Unlike Filter_MissionsSystems, column 28 is not tested here, so any history row with
            ' a name is listed.
            If Ar_MissionHistory(n, 2) <> "" Then

                sourceTable1.Rows.Add(Ar_MissionHistory(n, 1), Ar_MissionHistory(n, 2), StartTime, EndTime, Status)
            End If

        Next

        ' Each button test below overwrites the filter rather than adding to it, so when several
        ' buttons are not black the last one in this order wins. With all buttons black the filter
        ' stays empty and every row passes.
        TempFilterAdd = ""

        If FTR_Ass.BackColor <> Color.Black Then
            ' LIKE with * on both sides matches the localized keyword anywhere in the type text;
            ' this branch accepts either of two keywords.
            TempFilterAdd = "MissionType LIKE '*" & CheckLang("ASSASSINATE") & "*' OR MissionType LIKE '*" & CheckLang("MASSACRE") & "*'"
        End If
        If FTR_Base.BackColor <> Color.Black Then
            TempFilterAdd = "MissionType LIKE '*" & CheckLang("ASSAULT") & "*'"
        End If
        If FTR_Char.BackColor <> Color.Black Then
            TempFilterAdd = "MissionType LIKE '*" & CheckLang("DONATE") & "*'"
        End If
        If FTR_Coll.BackColor <> Color.Black Then
            TempFilterAdd = "MissionType LIKE '*" & CheckLang("ACQUIRE") & "*'"
        End If
        If FTR_Cour.BackColor <> Color.Black Then
            TempFilterAdd = "MissionType LIKE '*" & CheckLang("COURIER") & "*'"
        End If
        If FTR_Deliv.BackColor <> Color.Black Then
            TempFilterAdd = "MissionType LIKE '*" & CheckLang("DELIVERY") & "*'"
        End If
        If FTR_Ill.BackColor <> Color.Black Then
            TempFilterAdd = "MissionType LIKE '*" & CheckLang("SMUGGLE") & "*'"
        End If
        If FTR_Merc.BackColor <> Color.Black Then
            TempFilterAdd = "MissionType LIKE '*" & CheckLang("PIRACY") & "*'"
        End If
        If FTR_Mine.BackColor <> Color.Black Then
            TempFilterAdd = "MissionType LIKE '*" & CheckLang("MINE") & "*'"
        End If
        If FTR_Pass.BackColor <> Color.Black Then
            ' This branch is wrapped in parentheses and takes CL_Passengers directly rather than
            ' through a CheckLang lookup.
            TempFilterAdd = "(MissionType LIKE '*" & CL_Passengers & "*' OR MissionType LIKE '*" & CheckLang("SIGHTSEEING TOUR") & "*')"
        End If
        If FTR_Resc.BackColor <> Color.Black Then
            TempFilterAdd = "MissionType LIKE '*" & CheckLang("RESCUE") & "*'"
        End If
        If FTR_Scan.BackColor <> Color.Black Then
            TempFilterAdd = "MissionType LIKE '*" & CheckLang("SCAN") & "*'"
        End If
        If FTR_Skim.BackColor <> Color.Black Then
            TempFilterAdd = "MissionType LIKE '*" & CheckLang("SKIMMER HUNT") & "*'"
        End If
        ' Sort
        If SortDir_Type_WD3.Visible = True And SortDir_Type_WD3.Text = "q" Then
            ' As with the filter, the last visible indicator in this order decides the sort, so
            ' status overrides end, start and type. For type, q means ascending, while for start,
            ' end and status q means descending; with none visible the sort stays empty and rows
            ' keep history order.
            TempSortAdd = "MissionType ASC"
        End If
        If SortDir_Type_WD3.Visible = True And SortDir_Type_WD3.Text = "p" Then
            TempSortAdd = "MissionType DESC"
        End If
        If SortDir_Start_WD3.Visible = True And SortDir_Start_WD3.Text = "q" Then
            TempSortAdd = "MissionStart DESC"
        End If
        If SortDir_Start_WD3.Visible = True And SortDir_Start_WD3.Text = "p" Then
            TempSortAdd = "MissionStart ASC"
        End If
        If SortDir_End_WD3.Visible = True And SortDir_End_WD3.Text = "q" Then
            TempSortAdd = "MissionEnd DESC"
        End If
        If SortDir_End_WD3.Visible = True And SortDir_End_WD3.Text = "p" Then
            TempSortAdd = "MissionEnd ASC"
        End If
        If SortDir_Status_WD3.Visible = True And SortDir_Status_WD3.Text = "q" Then
            TempSortAdd = "Status DESC"
        End If
        If SortDir_Status_WD3.Visible = True And SortDir_Status_WD3.Text = "p" Then
            TempSortAdd = "Status ASC"
        End If

        ' Sorting
        dv_stand = sourceTable1.DefaultView
        ' The filter is applied together with the sort, and ToTable copies only the passing rows,
        ' in sorted order.
        dv_stand.RowFilter = TempFilterAdd
        dv_stand.Sort = TempSortAdd
        Dim result As DataTable = dv_stand.ToTable()
        AzFTRMissions = result.Rows.Count

        ' Fill Array
        ReDim Ar_FTRMissions(AzFTRMissions, 6 - 1)
        ' As in Filter_MissionsSystems, rows are filled from index 0 and columns from 1, leaving
        ' column 0 and the extra last row empty.
        For Each row As DataRow In result.Rows
            Ar_FTRMissions(ID, 1) = CInt(row(0).ToString)
            Ar_FTRMissions(ID, 2) = row(1).ToString
            Ar_FTRMissions(ID, 3) = row(2).ToString
            Ar_FTRMissions(ID, 4) = row(3).ToString
            Ar_FTRMissions(ID, 5) = CInt(row(4).ToString)
            ID = ID + 1
        Next

        ' Resize Scroll Bar, if present
        If AzFTRMissions < 10 Then
            ' Value is reset to 0 before Maximum changes, so the list restarts at its top.
            SB_CompletedMissions.Value = 0
            SB_CompletedMissions.Maximum = 0
            SB_CompletedMissions.Visible = False
        Else
            SB_CompletedMissions.Value = 0
            ' With 10 or more rows the range grows with the count, so 25 rows give a maximum of
            ' 16.
            SB_CompletedMissions.Maximum = AzFTRMissions - 9
            SB_CompletedMissions.Visible = True
        End If
    End Sub
End Class
