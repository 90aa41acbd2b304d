''' <summary>
''' Holds four text fields describing a body and three integer world counts, with no logic or
''' validation.
''' </summary>
Public Class CartoInfoClass

    Public Property Signals As String

    Public Property Terraformable As String

    Public Property BodyClass As String

    Public Property BodyName As String

    Public Property WaterWorlds As Integer

    Public Property AmmoniaWorlds As Integer

    Public Property TerraWorlds As Integer

End Class
