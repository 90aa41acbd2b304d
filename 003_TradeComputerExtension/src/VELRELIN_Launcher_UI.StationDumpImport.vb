' Imports a station dump into the trade station database when Button1 is clicked. The whole
' Stations.jsonl file under AppPath\DUMP is first read into memory, one raw line per slot. Each
' line is then parsed field by field with GetSystemEDSM and matched against the already loaded
' Ar_DBStars and Ar_DBURegMarkets arrays. The results fill a two-dimensional StationArray, which
' is passed to DB_EDSMBase_AddEntry together with the line count. Status text and the progress bar
' change between phases, and Application.DoEvents keeps the form responsive because all of the
' work runs on the UI thread.
Imports System.Data.SQLite
Imports System.IO
Imports System.IO.Compression
Imports System.Threading.Thread
Imports Microsoft.VisualBasic.Devices
Imports Newtonsoft.Json

Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Starts with 500001 lines, indices 0 to 500000, and grows as needed; one raw JSON line per station.
        Dim EDSM_DB(500000) As String
        Dim Counter As Integer = 0
        TextString = "READING STATION DATABASE"
        TXT_EDDB_Process.Text = TextString
        EDDB_Progressbar.Visible = True
        Using reader As System.IO.StreamReader = New System.IO.StreamReader(AppPath & "\DUMP\Stations.jsonl")
            Do While reader.EndOfStream = False
                Dim line As String = reader.ReadLine()
                ' When the next index reaches the upper bound, the array doubles in size and keeps
                ' its contents. For example, at Counter 500000 it is resized to indices 0 to
                ' 1000000.
                If Counter >= EDSM_DB.GetUpperBound(0) Then
                    ReDim Preserve EDSM_DB(Counter * 2)
                End If
                EDSM_DB(Counter) = line
                Counter += 1
                Application.DoEvents()
            Loop
            reader.Close()
        End Using

        ' These keys include their surrounding double quotes, so each is passed as the quoted
        ' property name. The arrival-distance key is passed without quotes.
        Dim SStarX As String = """x"""
        Dim SStarY As String = """y"""
        Dim SStarZ As String = """z"""
        Dim SStarID As String = """id"""
        Dim SStationName As String = """stationName"""
        Dim SStarID64 As String = """id64"""
        Dim SStarName As String = """starname"""
        Dim StarArrivalsDistance As String = "DistanceArrival"

        Dim StarName As String = ""
        Dim ID64 As Long = 0
        Dim StationID As Long = 0
        Dim StationName As String = ""
        Dim ArrivalDistance As Double = 0
        Dim StarX As Decimal = 0
        Dim StarY As Decimal
        Dim StarZ As Decimal
        EDDB_Progressbar.Value = 0

        TextString = "GENERATING TRADE STATION DATABASE"
        TXT_EDDB_Process.Text = TextString
        EDDB_Progressbar.Visible = True
        Application.DoEvents()

        ' Rows run from 0 to Counter and columns from 1 to 10; column 0 is never filled.
        Dim StationArray(Counter, 10) As Object
        Dim lst_MasterStarList As New List(Of Long)
        Dim lst_MasterRegionMarketList As New List(Of String)
        ' The lookup lists hold the 1-based array rows at 0-based positions, so IndexOf plus 1
        ' gives back the array row. Region markets are keyed as column 2 and column 4 joined by a
        ' colon.
        For Positions As Integer = 1 To AzDBStars
            lst_MasterStarList.Add(Ar_DBStars(Positions, 18))
        Next
        For Positions As Integer = 1 To AzDBURegMarkets
            lst_MasterRegionMarketList.Add(Ar_DBURegMarkets(Positions, 2) & ":" & Ar_DBURegMarkets(Positions, 4))
        Next
        For Positions As Integer = 0 To Counter

            TXT_TimeLeft.Text = CStr(CInt(Positions / Counter * 100)) & "%"
            EDDB_Progressbar.Value = CInt(Positions / Counter * 100)
            Application.DoEvents()
            ID64 = GetSystemEDSM(SStarID64, ID64, EDSM_DB(Positions))
            ' StarID is the 1-based row in Ar_DBStars whose column 18 equals the id64. A value of
            ' 0 marks a system that is not in the star table.
            If lst_MasterStarList.Contains(ID64) = True Then
                Current.StarID = lst_MasterStarList.IndexOf(ID64) + 1
            Else
                Current.StarID = 0
            End If

            StarName = UCase(GetSystemEDSM(SStarName, StarName, EDSM_DB(Positions)))
            StationName = UCase(GetSystemEDSM(SStationName, StationName, EDSM_DB(Positions)))
            Dim RegionMarketID As Integer = 0
            Dim TDistance As Double = 0
            ' The region market lookup only runs for known stars and is matched on the upper-cased
            ' station:star key. Without a match, both RegionMarketID and TDistance stay 0.
            If Current.StarID > 0 Then
                If lst_MasterRegionMarketList.Contains(StationName & ":" & StarName) = True Then
                    Dim ListPointer As Integer = lst_MasterRegionMarketList.IndexOf(StationName & ":" & StarName) + 1

                    RegionMarketID = Ar_DBURegMarkets(ListPointer, 1)
                    TDistance = Ar_DBURegMarkets(ListPointer, 5)

                End If
            End If
            ' Convert.ToInt32 rounds the decimal to a whole number, to even on ties, so 1234.6
            ' becomes 1235. A zero result falls back to the region market distance, which is
            ' itself 0 when nothing matched.
            ArrivalDistance = Convert.ToInt32(TryCDec((GetSystemEDSM(StarArrivalsDistance, ArrivalDistance, EDSM_DB(Positions))), 0))

            If ArrivalDistance = 0 Then
                ArrivalDistance = TDistance
            End If
            StarX = TryCDec((GetSystemEDSM(SStarX, StarX, EDSM_DB(Positions))), 0)
            StarY = TryCDec((GetSystemEDSM(SStarY, StarX, EDSM_DB(Positions))), 0)
            StarZ = TryCDec((GetSystemEDSM(SStarZ, StarX, EDSM_DB(Positions))), 0)

            StationID = GetSystemEDSM(SStarID, StationID, EDSM_DB(Positions))
            ' Columns 1 to 10 hold the id64, star row, star name, station name, region market ID,
            ' arrival distance, x, y, z and station ID.
            StationArray(Positions, 1) = ID64
            StationArray(Positions, 2) = Current.StarID
            StationArray(Positions, 3) = StarName
            StationArray(Positions, 4) = StationName
            StationArray(Positions, 5) = RegionMarketID
            StationArray(Positions, 6) = ArrivalDistance
            StationArray(Positions, 7) = StarX
            StationArray(Positions, 8) = StarY
            StationArray(Positions, 9) = StarZ
            StationArray(Positions, 10) = StationID
        Next

        EDDB_Progressbar.Value = 0
        TextString = "STORING TRADE STATION DATABASE"
        TXT_EDDB_Process.Text = TextString
        EDDB_Progressbar.Visible = True
        TXT_TimeLeft.Text = ""
        Application.DoEvents()

        ' Counter, the number of lines read, is passed along with the array.
        DB_EDSMBase_AddEntry(StationArray, Counter)

        EDDB_Progressbar.Visible = False
        TXT_EDDB_Process.Visible = False
        Application.DoEvents()
    End Sub
End Class
