Partial Public Class Panel_Trade_Overview
    Inherits Form

End Class
