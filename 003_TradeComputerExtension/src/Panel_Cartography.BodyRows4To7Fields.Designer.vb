Partial Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    Friend WithEvents Row7Body3 As System.Windows.Forms.PictureBox
    Friend WithEvents Row7Body2 As System.Windows.Forms.PictureBox
    Friend WithEvents Row7Body1 As System.Windows.Forms.PictureBox
    Friend WithEvents BodyBar8 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row6Body1 As System.Windows.Forms.Label
    Friend WithEvents Distance7 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row6Body6 As System.Windows.Forms.Label
    Friend WithEvents Row6Body6 As System.Windows.Forms.PictureBox
    Friend WithEvents TXT_Row6Body5 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row6Body4 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row6Body3 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row6Body2 As System.Windows.Forms.Label
    Friend WithEvents Row6Body5 As System.Windows.Forms.PictureBox
    Friend WithEvents Row6Body4 As System.Windows.Forms.PictureBox
    Friend WithEvents Row6Body3 As System.Windows.Forms.PictureBox
    Friend WithEvents Row6Body2 As System.Windows.Forms.PictureBox
    Friend WithEvents Row6Body1 As System.Windows.Forms.PictureBox
    Friend WithEvents BodyBar7 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row5Body1 As System.Windows.Forms.Label
    Friend WithEvents Distance6 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row5Body6 As System.Windows.Forms.Label
    Friend WithEvents Row5Body6 As System.Windows.Forms.PictureBox
    Friend WithEvents TXT_Row5Body5 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row5Body4 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row5Body3 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row5Body2 As System.Windows.Forms.Label
    Friend WithEvents Row5Body5 As System.Windows.Forms.PictureBox
    Friend WithEvents Row5Body4 As System.Windows.Forms.PictureBox
    Friend WithEvents Row5Body3 As System.Windows.Forms.PictureBox
    Friend WithEvents Row5Body2 As System.Windows.Forms.PictureBox
    Friend WithEvents Row5Body1 As System.Windows.Forms.PictureBox
    Friend WithEvents BodyBar6 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row4Body1 As System.Windows.Forms.Label
    Friend WithEvents Distance5 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row4Body6 As System.Windows.Forms.Label
    Friend WithEvents Row4Body6 As System.Windows.Forms.PictureBox
    Friend WithEvents TXT_Row4Body5 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row4Body4 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row4Body3 As System.Windows.Forms.Label
    Friend WithEvents TXT_Row4Body2 As System.Windows.Forms.Label
    Friend WithEvents Row4Body5 As System.Windows.Forms.PictureBox
    Friend WithEvents Row4Body4 As System.Windows.Forms.PictureBox
    Friend WithEvents Row4Body3 As System.Windows.Forms.PictureBox
    Friend WithEvents Row4Body2 As System.Windows.Forms.PictureBox
End Class
