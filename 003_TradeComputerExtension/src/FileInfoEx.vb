''' <summary>
''' Wraps a System.IO.FileInfo built from a path; ToString returns only the file name, without its
''' directory.
''' </summary>
Public Class FileInfoEx
    Public FileInfo As System.IO.FileInfo = Nothing

    Public Sub New(Path As String)
        FileInfo = New System.IO.FileInfo(Path)

    End Sub

    Public Overrides Function ToString() As String
        Return FileInfo.Name
    End Function
End Class
