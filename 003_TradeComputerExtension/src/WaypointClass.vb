''' <summary>
''' One star system's name, integer ID, Long address, X/Y/Z coordinates as Doubles, and a star class
''' with its ID.
''' </summary>
Public Class WaypointClass

    Public Property StarSystemName As String

    Public Property StarSystemID As Integer


    Public Property SystemAdress As Long

    Public Property StarPosX As Double

    Public Property StarPosY As Double

    Public Property StarPosZ As Double

    Public Property StarClass As String

    Public Property StarClassID As Integer

End Class
