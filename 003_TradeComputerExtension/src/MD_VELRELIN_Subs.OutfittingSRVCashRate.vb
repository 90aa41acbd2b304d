' Updates stored outfitting module records from Modules.json and tracks session statistics: an SRV
' time counter and net cash earned per hour since startup. Cache_Outfitting reads each module's id
' and ed_id. When a matching Ar_DBOutfitTypes row holds a different id, it passes the pair to
' DB_OutfittingTypes_ModEntry through OufitListData. Calc_CashpHour writes the hourly rate to both
' CashperHour and Player.PHour.
Option Compare Binary
Option Explicit On
Option Infer Off

Imports System.IO

Partial Module MD_VELRELIN_Subs
#Region "Subs"


    Public Sub Cache_Outfitting()

        Dim count As Integer = 0
        Dim pKey As String = "id"
        Dim pValue As Integer = 0
        Dim pkey1 As String = "ed_id"
        Dim pvalue1 As Decimal = 0
        ReDim OutfitData(10000)

        Using file As New StreamReader(AppPath + "\Modules.json")
            Do While file.EndOfStream = False
                ' Each line replaces OutfitData with its pieces split at "}", so after the loop
                ' only the last line's pieces remain.
                OutfitData = file.ReadLine.Split(CChar("}"))
                count += 1
                ' DoEvents lets the UI run so AbortUpdate can be set mid-read, and aborting
                ' returns before any record is updated.
                Application.DoEvents()
                If AbortUpdate = True Then
                    file.Close()
                    Exit Sub
                End If
            Loop
            file.Close()
        End Using
        'We close the file reader
        For i As Integer = 0 To UBound(OutfitData) - 1

            ' A piece holding only "ed_id" also passes this test.
            If OutfitData(i).ToString.Contains("id") = True Then

                pValue = CInt(GetSystem(pKey, pValue, CStr(OutfitData(i)), ""))
                pvalue1 = CDec(GetSystem(pkey1, pvalue1, CStr(OutfitData(i)), ""))

                For z As Long = 1 To AzDBOutfitTypes
                    ' Only the first row with this ed_id whose column 9 differs is updated; a row
                    ' already matching lets the scan continue.
                    If Ar_DBOutfitTypes(z, 1) = pvalue1 Then
                        If Ar_DBOutfitTypes(z, 9) <> pValue Then

                            ' DB_OutfittingTypes_ModEntry takes no arguments, so the pair travels
                            ' through slots 1 and 2.
                            OufitListData(1) = pvalue1
                            OufitListData(2) = pValue
                            DB_OutfittingTypes_ModEntry()
                            Exit For
                        End If
                    End If

                Next
            End If
        Next


    End Sub

    Public Sub SRV_Time()
        Current.SRV_Time += 1
    End Sub
    Public Sub Calc_CashpHour()
        Dim spend As Decimal
        Dim earned As Decimal
        Dim a As Double
        spend = Session_Shipyard + Session_Module + Session_Restock + Session_Repair + Session_Refuel + Session_Fine +
            Session_Loan + Session_Crew + Session_Donation + Session_Gear + Session_Travel
        earned = Session_Bounty + Session_Mission + Session_Exploration + Session_Trade + Session_Combat +
            Session_Smuggling + Session_Powerplay
        a = DateDiff(DateInterval.Minute, VELRELINStartTime, Date.UtcNow)
        ' Minutes become hours; for example, 90 minutes gives 1.5, so a net of 240000 yields
        ' 160000 per hour.
        a = a / 60

        ' Within the first hour the net total is reported unscaled, which also avoids dividing by
        ' zero.
        If a < 1 Then a = 1
        CashperHour = CDec(Math.Round((CDbl(earned - spend) / a), 0))
        Player.PHour = CashperHour

    End Sub

#End Region

End Module
