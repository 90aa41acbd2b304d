''' <summary>
''' Declares a public class that adds no members of its own.
''' </summary>
Public Class Panel_MainUI_Bottom

End Class
