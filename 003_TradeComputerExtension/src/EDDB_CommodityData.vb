''' <summary>
''' Holds one market price record for a station and commodity, built by FromCsv from a single
''' comma-separated line whose fields are read by fixed column position and converted to numbers.
''' </summary>
Public Class EDDB_CommodityData

#Region "Properties"
    Public Property Station_id As Long
    Public Property Commodity_id As Integer
    Public Property Buy_price As Integer
    Public Property Sell_price As Integer
    Public Property Supply As Integer
    Public Property Collected_at As Long

#End Region

#Region "Methods"
    Public Shared Function FromCsv(ByVal csvLine As String) As EDDB_CommodityData
        ' The line is split on every comma with no quote handling. Only columns 1, 2, 3, 5, 6 and
        ' 9 are read, so a line with fewer than ten fields makes the index lookup throw, and an
        ' empty field makes Convert throw a FormatException.
        Dim values() As String = csvLine.Split(","c)
        Dim Marketdata As EDDB_CommodityData = New EDDB_CommodityData() With {
            .Station_id = Convert.ToInt64(values(1)),
            .Commodity_id = Convert.ToInt32(values(2)),
            .Buy_price = Convert.ToInt32(values(5)),
            .Sell_price = Convert.ToInt32(values(6)),
            .Supply = Convert.ToInt32(values(3)),
            .Collected_at = Convert.ToInt64(values(9))}
        Return Marketdata
    End Function

#End Region

End Class
