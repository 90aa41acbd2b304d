Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

End Class
