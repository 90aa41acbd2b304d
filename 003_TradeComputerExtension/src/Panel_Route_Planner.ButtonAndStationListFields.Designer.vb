Partial Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Friend WithEvents BTN_Delete As Label
    Friend WithEvents BTN_Save As Label
    Friend WithEvents BTN_Load As Label
    Friend WithEvents BTN_Clear As Label
    Friend WithEvents BTN_Start As Label
    Friend WithEvents BTN_Preview As Label
    Friend WithEvents TS_Scrollbar As VScrollBar
    Friend WithEvents TS_Discount10 As Label
    Friend WithEvents TS_EDist10 As Label
    Friend WithEvents TS_Discount9 As Label
    Friend WithEvents TS_Alleg10 As Label
    Friend WithEvents TS_Discount8 As Label
    Friend WithEvents TS_EDist9 As Label
    Friend WithEvents TS_Discount7 As Label
    Friend WithEvents TS_Eco10 As Label
    Friend WithEvents TS_Discount6 As Label
    Friend WithEvents TS_EDist8 As Label
    Friend WithEvents TS_Discount5 As Label
    Friend WithEvents TS_Alleg9 As Label
    Friend WithEvents TS_Discount4 As Label
    Friend WithEvents TS_EDist7 As Label
    Friend WithEvents TS_Discount3 As Label
    Friend WithEvents Sort_Alleg As Label
    Friend WithEvents TS_Discount2 As Label
    Friend WithEvents TS_EDist6 As Label
    Friend WithEvents TS_Discount1 As Label

End Class
