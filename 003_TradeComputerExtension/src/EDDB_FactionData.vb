''' <summary>
''' Holds one minor faction record, built by FromCsv from a single CSV line. The line goes through a
''' TextFieldParser, so quoted fields such as names containing commas stay whole. Fields are taken
''' by fixed column position, and columns 3 and 5 are not read.
''' </summary>
Public Class EDDB_FactionData

#Region "Properties"
    Public Property Id As Long
    Public Property Name As String
    Public Property Updated_at As Long
    Public Property Government As String
    Public Property Allegiance As String
    Public Property Home_system_id As Integer
    Public Property Is_player_faction As Boolean

#End Region

#Region "Methods"
    Public Shared Function FromCsv(ByVal csvLine As String) As EDDB_FactionData
        Dim Minorfaction_data As New EDDB_FactionData()
        Using sr As New IO.StringReader(csvLine)
            Using textParser As New Microsoft.VisualBasic.FileIO.
                TextFieldParser(sr)
                textParser.TextFieldType = FileIO.FieldType.Delimited
                textParser.SetDelimiters(",")
                textParser.HasFieldsEnclosedInQuotes = True

                Dim values() As String = textParser.ReadFields()
                Minorfaction_data.Id = Convert.ToInt64(values(0))
                Minorfaction_data.Name = Convert.ToString(values(1))
                Minorfaction_data.Updated_at = Convert.ToInt64(values(2))
                Minorfaction_data.Government = Convert.ToString(values(4))
                Minorfaction_data.Allegiance = Convert.ToString(values(6))
                ' An empty home system column gives 0. Any other value is parsed as a 64-bit
                ' number and then narrowed with CInt, which throws an OverflowException if it is
                ' outside the Integer range.
                If values(7) = "" Then
                    Minorfaction_data.Home_system_id = 0
                Else
                    Minorfaction_data.Home_system_id = CInt(Convert.ToInt64(values(7)))
                End If

                ' Only the exact text "1" sets the flag. Any other value, including "0" or "true",
                ' leaves the default False.
                If values(8) = "1" Then
                    Minorfaction_data.Is_player_faction = True
                End If
            End Using
        End Using
        Return Minorfaction_data
    End Function
#End Region

End Class
