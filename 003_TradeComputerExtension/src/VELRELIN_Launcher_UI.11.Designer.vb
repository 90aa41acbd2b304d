Partial Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

End Class
