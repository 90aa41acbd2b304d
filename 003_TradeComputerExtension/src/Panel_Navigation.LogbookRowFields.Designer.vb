Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    Friend WithEvents SLD_LocNotes As TextBox
    Friend WithEvents SLD_BTN_SaveNote As Label
    Friend WithEvents FRM_Logbook As GroupBox
    Friend WithEvents FL_Note10 As Label
    Friend WithEvents FL_Distance10 As Label
    Friend WithEvents FL_Time10 As Label
    Friend WithEvents FL_Location10 As Label
    Friend WithEvents FL_System10 As Label
    Friend WithEvents FL_Note9 As Label
    Friend WithEvents FL_Note8 As Label
    Friend WithEvents FL_Note7 As Label
    Friend WithEvents FL_Note6 As Label
    Friend WithEvents FL_Note5 As Label
    Friend WithEvents FL_Note4 As Label
    Friend WithEvents FL_Note3 As Label
    Friend WithEvents FL_Note2 As Label
    Friend WithEvents FL_Note1 As Label
    Friend WithEvents FL_Distance9 As Label
    Friend WithEvents FL_Distance8 As Label
    Friend WithEvents FL_Distance7 As Label
    Friend WithEvents FL_Distance6 As Label
    Friend WithEvents FL_Distance5 As Label
    Friend WithEvents FL_Distance4 As Label
    Friend WithEvents FL_Distance3 As Label
    Friend WithEvents FL_Distance2 As Label
    Friend WithEvents FL_Distance1 As Label
    Friend WithEvents FL_Time9 As Label
    Friend WithEvents FL_Time8 As Label
    Friend WithEvents FL_Time7 As Label
    Friend WithEvents FL_Time6 As Label
    Friend WithEvents FL_Time5 As Label
End Class
