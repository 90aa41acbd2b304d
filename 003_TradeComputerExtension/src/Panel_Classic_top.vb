''' <summary>
''' Declares Panel_Classic_top; this declaration itself adds no members or behavior.
''' </summary>
Public Class Panel_Classic_top

End Class
