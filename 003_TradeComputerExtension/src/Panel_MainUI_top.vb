''' <summary>
''' Declares a public class that has no members, fields or behavior.
''' </summary>
Public Class Panel_MainUI_top

End Class
