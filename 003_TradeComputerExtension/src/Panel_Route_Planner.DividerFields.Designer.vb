Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents HDiv1 As Label
    Friend WithEvents HDiv3 As Label
    Friend WithEvents HDiv2 As Label
    Friend WithEvents VDiv12 As Label
    Friend WithEvents VDiv11 As Label
    Friend WithEvents HDiv16 As Label
    Friend WithEvents HDiv15 As Label
    Friend WithEvents HDiv14 As Label
    Friend WithEvents HDiv11 As Label
    Friend WithEvents HDiv13 As Label
    Friend WithEvents HDiv12 As Label
    Friend WithEvents VDiv22 As Label
    Friend WithEvents VDiv21 As Label
    Friend WithEvents HDiv26 As Label
    Friend WithEvents HDiv25 As Label
    Friend WithEvents HDiv24 As Label
    Friend WithEvents HDiv21 As Label
    Friend WithEvents HDiv23 As Label
    Friend WithEvents HDiv22 As Label
    Friend WithEvents VDiv32 As Label
    Friend WithEvents VDiv31 As Label
    Friend WithEvents HDiv36 As Label
    Friend WithEvents HDiv35 As Label
    Friend WithEvents HDiv34 As Label
    Friend WithEvents HDiv31 As Label
    Friend WithEvents HDiv33 As Label
    Friend WithEvents HDiv32 As Label
    Friend WithEvents VDiv62 As Label
    Friend WithEvents VDiv61 As Label
    Friend WithEvents HDiv66 As Label
    Friend WithEvents HDiv65 As Label
    Friend WithEvents HDiv64 As Label
    Friend WithEvents HDiv61 As Label
    Friend WithEvents HDiv63 As Label
    Friend WithEvents HDiv62 As Label
    Friend WithEvents VDiv52 As Label
    Friend WithEvents VDiv51 As Label
    Friend WithEvents HDiv56 As Label
    Friend WithEvents HDiv55 As Label
    Friend WithEvents HDiv54 As Label
    Friend WithEvents HDiv51 As Label
    Friend WithEvents HDiv53 As Label
    Friend WithEvents HDiv52 As Label
End Class
