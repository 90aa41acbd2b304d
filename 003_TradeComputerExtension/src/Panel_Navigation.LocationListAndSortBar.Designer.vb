Partial Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.SL_Security6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Security6.Name = "SL_Security6"
        Me.SL_Security6.Size = New System.Drawing.Size(90, 20)
        Me.SL_Security6.TabIndex = 2243
        Me.SL_Security6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Security5
        '
        Me.SL_Security5.AutoEllipsis = True
        Me.SL_Security5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Security5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Security5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Security5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Security5.Location = New System.Drawing.Point(800, 151)
        Me.SL_Security5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Security5.Name = "SL_Security5"
        Me.SL_Security5.Size = New System.Drawing.Size(90, 20)
        Me.SL_Security5.TabIndex = 2242
        Me.SL_Security5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Security4
        '
        Me.SL_Security4.AutoEllipsis = True
        Me.SL_Security4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Security4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Security4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Security4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Security4.Location = New System.Drawing.Point(800, 125)
        Me.SL_Security4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Security4.Name = "SL_Security4"
        Me.SL_Security4.Size = New System.Drawing.Size(90, 20)
        Me.SL_Security4.TabIndex = 2241
        Me.SL_Security4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Security3
        '
        Me.SL_Security3.AutoEllipsis = True
        Me.SL_Security3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Security3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Security3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Security3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Security3.Location = New System.Drawing.Point(800, 99)
        Me.SL_Security3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Security3.Name = "SL_Security3"
        Me.SL_Security3.Size = New System.Drawing.Size(90, 20)
        Me.SL_Security3.TabIndex = 2240
        Me.SL_Security3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Security2
        '
        Me.SL_Security2.AutoEllipsis = True
        Me.SL_Security2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Security2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Security2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Security2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Security2.Location = New System.Drawing.Point(800, 73)
        Me.SL_Security2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Security2.Name = "SL_Security2"
        Me.SL_Security2.Size = New System.Drawing.Size(90, 20)
        Me.SL_Security2.TabIndex = 2238
        Me.SL_Security2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Security1
        '
        Me.SL_Security1.AutoEllipsis = True
        Me.SL_Security1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Security1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Security1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Security1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Security1.Location = New System.Drawing.Point(800, 47)
        Me.SL_Security1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Security1.Name = "SL_Security1"
        Me.SL_Security1.Size = New System.Drawing.Size(90, 20)
        Me.SL_Security1.TabIndex = 2239
        Me.SL_Security1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_SRT_Security
        '
        Me.SL_SRT_Security.AutoEllipsis = True
        Me.SL_SRT_Security.BackColor = System.Drawing.Color.Black
        Me.SL_SRT_Security.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_SRT_Security.ForeColor = System.Drawing.Color.White
        Me.SL_SRT_Security.Location = New System.Drawing.Point(800, 18)
        Me.SL_SRT_Security.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_SRT_Security.Name = "SL_SRT_Security"
        Me.SL_SRT_Security.Size = New System.Drawing.Size(90, 20)
        Me.SL_SRT_Security.TabIndex = 2237
        Me.SL_SRT_Security.Text = "SECURITY"
        Me.SL_SRT_Security.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Sintony", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(7, 38)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(1146, 1)
        Me.Label11.TabIndex = 2236
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_SRT_Planetary
        '
        Me.SL_SRT_Planetary.AutoEllipsis = True
        Me.SL_SRT_Planetary.BackColor = System.Drawing.Color.Black
        Me.SL_SRT_Planetary.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_SRT_Planetary.ForeColor = System.Drawing.Color.White
        Me.SL_SRT_Planetary.Location = New System.Drawing.Point(898, 18)
        Me.SL_SRT_Planetary.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_SRT_Planetary.Name = "SL_SRT_Planetary"
        Me.SL_SRT_Planetary.Size = New System.Drawing.Size(106, 20)
        Me.SL_SRT_Planetary.TabIndex = 2233
        Me.SL_SRT_Planetary.Text = "PLANETARY"
        Me.SL_SRT_Planetary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_SRT_Distance
        '
        Me.SL_SRT_Distance.AutoEllipsis = True
        Me.SL_SRT_Distance.BackColor = System.Drawing.Color.Black
        Me.SL_SRT_Distance.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_SRT_Distance.ForeColor = System.Drawing.Color.White
        Me.SL_SRT_Distance.Location = New System.Drawing.Point(1075, 18)
        Me.SL_SRT_Distance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_SRT_Distance.Name = "SL_SRT_Distance"
        Me.SL_SRT_Distance.Size = New System.Drawing.Size(78, 20)
        Me.SL_SRT_Distance.TabIndex = 2231
        Me.SL_SRT_Distance.Text = "DISTANCE"
        Me.SL_SRT_Distance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_SRT_Visits
        '
        Me.SL_SRT_Visits.AutoEllipsis = True
        Me.SL_SRT_Visits.BackColor = System.Drawing.Color.Black
        Me.SL_SRT_Visits.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_SRT_Visits.ForeColor = System.Drawing.Color.White
        Me.SL_SRT_Visits.Location = New System.Drawing.Point(1012, 18)
        Me.SL_SRT_Visits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_SRT_Visits.Name = "SL_SRT_Visits"
        Me.SL_SRT_Visits.Size = New System.Drawing.Size(55, 20)
        Me.SL_SRT_Visits.TabIndex = 2230
        Me.SL_SRT_Visits.Text = "VISITS"
        Me.SL_SRT_Visits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_SRT_System
        '
        Me.SL_SRT_System.AutoEllipsis = True
        Me.SL_SRT_System.BackColor = System.Drawing.Color.Black
        Me.SL_SRT_System.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_SRT_System.ForeColor = System.Drawing.Color.White
        Me.SL_SRT_System.Location = New System.Drawing.Point(270, 18)
        Me.SL_SRT_System.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_SRT_System.Name = "SL_SRT_System"
        Me.SL_SRT_System.Size = New System.Drawing.Size(255, 20)
        Me.SL_SRT_System.TabIndex = 2229
        Me.SL_SRT_System.Text = "STAR SYSTEM"
        Me.SL_SRT_System.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_SRT_DStar
        '
        Me.SL_SRT_DStar.AutoEllipsis = True
        Me.SL_SRT_DStar.BackColor = System.Drawing.Color.Black
        Me.SL_SRT_DStar.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_SRT_DStar.ForeColor = System.Drawing.Color.White
        Me.SL_SRT_DStar.Location = New System.Drawing.Point(712, 18)
        Me.SL_SRT_DStar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_SRT_DStar.Name = "SL_SRT_DStar"
        Me.SL_SRT_DStar.Size = New System.Drawing.Size(80, 20)
        Me.SL_SRT_DStar.TabIndex = 2228
        Me.SL_SRT_DStar.Text = "DISTANCE"
        Me.SL_SRT_DStar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_SRT_Type
        '
        Me.SL_SRT_Type.AutoEllipsis = True
        Me.SL_SRT_Type.BackColor = System.Drawing.Color.Black
        Me.SL_SRT_Type.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_SRT_Type.ForeColor = System.Drawing.Color.White
        Me.SL_SRT_Type.Location = New System.Drawing.Point(533, 18)
        Me.SL_SRT_Type.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_SRT_Type.Name = "SL_SRT_Type"
        Me.SL_SRT_Type.Size = New System.Drawing.Size(171, 20)
        Me.SL_SRT_Type.TabIndex = 2227
        Me.SL_SRT_Type.Text = "LOCATION TYPE"
        Me.SL_SRT_Type.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_SRT_Name
        '
        Me.SL_SRT_Name.AutoEllipsis = True
        Me.SL_SRT_Name.BackColor = System.Drawing.Color.Black
        Me.SL_SRT_Name.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_SRT_Name.ForeColor = System.Drawing.Color.White
        Me.SL_SRT_Name.Location = New System.Drawing.Point(7, 18)
        Me.SL_SRT_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_SRT_Name.Name = "SL_SRT_Name"
        Me.SL_SRT_Name.Size = New System.Drawing.Size(255, 20)
        Me.SL_SRT_Name.TabIndex = 2226
        Me.SL_SRT_Name.Text = "LOCATION NAME"
        Me.SL_SRT_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTN_FilterLocations
        '
        Me.BTN_FilterLocations.BackColor = System.Drawing.Color.Black
        Me.BTN_FilterLocations.Cursor = System.Windows.Forms.Cursors.Default
        Me.BTN_FilterLocations.Image = My.Resources.Resources.searchiconred
        Me.BTN_FilterLocations.Location = New System.Drawing.Point(1159, 16)
        Me.BTN_FilterLocations.Name = "BTN_FilterLocations"
        Me.BTN_FilterLocations.Size = New System.Drawing.Size(22, 22)
        Me.BTN_FilterLocations.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.BTN_FilterLocations.TabIndex = 2225
        Me.BTN_FilterLocations.TabStop = False
        '
        'SL_Distance10
        '
        Me.SL_Distance10.AutoEllipsis = True
        Me.SL_Distance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Distance10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Distance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Distance10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Distance10.Location = New System.Drawing.Point(1075, 281)
        Me.SL_Distance10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Distance10.Name = "SL_Distance10"
        Me.SL_Distance10.Size = New System.Drawing.Size(78, 20)
        Me.SL_Distance10.TabIndex = 168
        Me.SL_Distance10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_Planetary10
        '
        Me.SL_Planetary10.AutoEllipsis = True
        Me.SL_Planetary10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Planetary10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Planetary10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Planetary10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Planetary10.Location = New System.Drawing.Point(898, 281)
        Me.SL_Planetary10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Planetary10.Name = "SL_Planetary10"
        Me.SL_Planetary10.Size = New System.Drawing.Size(106, 20)
        Me.SL_Planetary10.TabIndex = 167
        Me.SL_Planetary10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Type10
        '
        Me.SL_Type10.AutoEllipsis = True
        Me.SL_Type10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Type10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Type10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Type10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Type10.Location = New System.Drawing.Point(533, 281)
        Me.SL_Type10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Type10.Name = "SL_Type10"
        Me.SL_Type10.Size = New System.Drawing.Size(171, 20)
        Me.SL_Type10.TabIndex = 165
        Me.SL_Type10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_DStar10
        '
        Me.SL_DStar10.AutoEllipsis = True
        Me.SL_DStar10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_DStar10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_DStar10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_DStar10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_DStar10.Location = New System.Drawing.Point(712, 281)
        Me.SL_DStar10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_DStar10.Name = "SL_DStar10"
        Me.SL_DStar10.Size = New System.Drawing.Size(80, 20)
        Me.SL_DStar10.TabIndex = 164
        Me.SL_DStar10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_Star10
        '
        Me.SL_Star10.AutoEllipsis = True
        Me.SL_Star10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Star10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Star10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Star10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Star10.Location = New System.Drawing.Point(270, 281)
        Me.SL_Star10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Star10.Name = "SL_Star10"
        Me.SL_Star10.Size = New System.Drawing.Size(255, 20)
        Me.SL_Star10.TabIndex = 162
        Me.SL_Star10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Name10
        '
        Me.SL_Name10.AutoEllipsis = True
        Me.SL_Name10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Name10.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Name10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Name10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Name10.Location = New System.Drawing.Point(7, 281)
        Me.SL_Name10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Name10.Name = "SL_Name10"
        Me.SL_Name10.Size = New System.Drawing.Size(255, 20)
        Me.SL_Name10.TabIndex = 161
        Me.SL_Name10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Scrollbar
        '
        Me.SL_Scrollbar.LargeChange = 1
        Me.SL_Scrollbar.Location = New System.Drawing.Point(1160, 47)
        Me.SL_Scrollbar.Name = "SL_Scrollbar"
        Me.SL_Scrollbar.Size = New System.Drawing.Size(20, 279)
        Me.SL_Scrollbar.TabIndex = 160
        '
        'SL_Distance9
        '
        Me.SL_Distance9.AutoEllipsis = True
        Me.SL_Distance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Distance9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Distance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Distance9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Distance9.Location = New System.Drawing.Point(1075, 255)
        Me.SL_Distance9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Distance9.Name = "SL_Distance9"
        Me.SL_Distance9.Size = New System.Drawing.Size(78, 20)
        Me.SL_Distance9.TabIndex = 138
        Me.SL_Distance9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_Distance8
        '
        Me.SL_Distance8.AutoEllipsis = True
        Me.SL_Distance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Distance8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Distance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Distance8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Distance8.Location = New System.Drawing.Point(1075, 229)
        Me.SL_Distance8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Distance8.Name = "SL_Distance8"
        Me.SL_Distance8.Size = New System.Drawing.Size(78, 20)
        Me.SL_Distance8.TabIndex = 137
        Me.SL_Distance8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_DStar1
        '
        Me.SL_DStar1.AutoEllipsis = True
        Me.SL_DStar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_DStar1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_DStar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_DStar1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_DStar1.Location = New System.Drawing.Point(712, 47)
        Me.SL_DStar1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_DStar1.Name = "SL_DStar1"
        Me.SL_DStar1.Size = New System.Drawing.Size(80, 20)
        Me.SL_DStar1.TabIndex = 91
        Me.SL_DStar1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_Distance7
        '
        Me.SL_Distance7.AutoEllipsis = True
        Me.SL_Distance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Distance7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Distance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Distance7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Distance7.Location = New System.Drawing.Point(1075, 203)
        Me.SL_Distance7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Distance7.Name = "SL_Distance7"
        Me.SL_Distance7.Size = New System.Drawing.Size(78, 20)
        Me.SL_Distance7.TabIndex = 136
        Me.SL_Distance7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_DStar2
        '
        Me.SL_DStar2.AutoEllipsis = True
        Me.SL_DStar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_DStar2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_DStar2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_DStar2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_DStar2.Location = New System.Drawing.Point(712, 73)
        Me.SL_DStar2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_DStar2.Name = "SL_DStar2"
        Me.SL_DStar2.Size = New System.Drawing.Size(80, 20)
        Me.SL_DStar2.TabIndex = 90
        Me.SL_DStar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_Distance6
        '
        Me.SL_Distance6.AutoEllipsis = True
        Me.SL_Distance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Distance6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Distance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Distance6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Distance6.Location = New System.Drawing.Point(1075, 177)
        Me.SL_Distance6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Distance6.Name = "SL_Distance6"
        Me.SL_Distance6.Size = New System.Drawing.Size(78, 20)
        Me.SL_Distance6.TabIndex = 135
        Me.SL_Distance6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_DStar3
        '
        Me.SL_DStar3.AutoEllipsis = True
        Me.SL_DStar3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_DStar3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_DStar3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_DStar3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_DStar3.Location = New System.Drawing.Point(712, 99)
        Me.SL_DStar3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_DStar3.Name = "SL_DStar3"
        Me.SL_DStar3.Size = New System.Drawing.Size(80, 20)
        Me.SL_DStar3.TabIndex = 92
        Me.SL_DStar3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_Distance5
        '
        Me.SL_Distance5.AutoEllipsis = True
        Me.SL_Distance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Distance5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Distance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Distance5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Distance5.Location = New System.Drawing.Point(1075, 151)
        Me.SL_Distance5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Distance5.Name = "SL_Distance5"
        Me.SL_Distance5.Size = New System.Drawing.Size(78, 20)
        Me.SL_Distance5.TabIndex = 134
        Me.SL_Distance5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_DStar4
        '
        Me.SL_DStar4.AutoEllipsis = True
        Me.SL_DStar4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_DStar4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_DStar4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_DStar4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_DStar4.Location = New System.Drawing.Point(712, 125)
        Me.SL_DStar4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_DStar4.Name = "SL_DStar4"
        Me.SL_DStar4.Size = New System.Drawing.Size(80, 20)
        Me.SL_DStar4.TabIndex = 93
        Me.SL_DStar4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_Distance4
        '
        Me.SL_Distance4.AutoEllipsis = True
        Me.SL_Distance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Distance4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Distance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Distance4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Distance4.Location = New System.Drawing.Point(1075, 125)
        Me.SL_Distance4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Distance4.Name = "SL_Distance4"
        Me.SL_Distance4.Size = New System.Drawing.Size(78, 20)
        Me.SL_Distance4.TabIndex = 133
        Me.SL_Distance4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_DStar5
        '
        Me.SL_DStar5.AutoEllipsis = True
        Me.SL_DStar5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_DStar5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_DStar5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_DStar5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_DStar5.Location = New System.Drawing.Point(712, 151)
        Me.SL_DStar5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_DStar5.Name = "SL_DStar5"
        Me.SL_DStar5.Size = New System.Drawing.Size(80, 20)
        Me.SL_DStar5.TabIndex = 94
        Me.SL_DStar5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_Distance3
        '
        Me.SL_Distance3.AutoEllipsis = True
        Me.SL_Distance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Distance3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Distance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Distance3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Distance3.Location = New System.Drawing.Point(1075, 99)
        Me.SL_Distance3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Distance3.Name = "SL_Distance3"
        Me.SL_Distance3.Size = New System.Drawing.Size(78, 20)
        Me.SL_Distance3.TabIndex = 132
        Me.SL_Distance3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_DStar6
        '
        Me.SL_DStar6.AutoEllipsis = True
        Me.SL_DStar6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_DStar6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_DStar6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_DStar6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_DStar6.Location = New System.Drawing.Point(712, 177)
        Me.SL_DStar6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_DStar6.Name = "SL_DStar6"
        Me.SL_DStar6.Size = New System.Drawing.Size(80, 20)
        Me.SL_DStar6.TabIndex = 95
        Me.SL_DStar6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_Distance2
        '
        Me.SL_Distance2.AutoEllipsis = True
        Me.SL_Distance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Distance2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Distance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Distance2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Distance2.Location = New System.Drawing.Point(1075, 73)
        Me.SL_Distance2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Distance2.Name = "SL_Distance2"
        Me.SL_Distance2.Size = New System.Drawing.Size(78, 20)
        Me.SL_Distance2.TabIndex = 130
        Me.SL_Distance2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_DStar7
        '
        Me.SL_DStar7.AutoEllipsis = True
        Me.SL_DStar7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_DStar7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_DStar7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_DStar7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_DStar7.Location = New System.Drawing.Point(712, 203)
        Me.SL_DStar7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_DStar7.Name = "SL_DStar7"
        Me.SL_DStar7.Size = New System.Drawing.Size(80, 20)
        Me.SL_DStar7.TabIndex = 96
        Me.SL_DStar7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_Distance1
        '
        Me.SL_Distance1.AutoEllipsis = True
        Me.SL_Distance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Distance1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Distance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Distance1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Distance1.Location = New System.Drawing.Point(1075, 47)
        Me.SL_Distance1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Distance1.Name = "SL_Distance1"
        Me.SL_Distance1.Size = New System.Drawing.Size(78, 20)
        Me.SL_Distance1.TabIndex = 131
        Me.SL_Distance1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_DStar8
        '
        Me.SL_DStar8.AutoEllipsis = True
        Me.SL_DStar8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_DStar8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_DStar8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_DStar8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_DStar8.Location = New System.Drawing.Point(712, 229)
        Me.SL_DStar8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_DStar8.Name = "SL_DStar8"
        Me.SL_DStar8.Size = New System.Drawing.Size(80, 20)
        Me.SL_DStar8.TabIndex = 97
        Me.SL_DStar8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_DStar9
        '
        Me.SL_DStar9.AutoEllipsis = True
        Me.SL_DStar9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_DStar9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_DStar9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_DStar9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_DStar9.Location = New System.Drawing.Point(712, 255)
        Me.SL_DStar9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_DStar9.Name = "SL_DStar9"
        Me.SL_DStar9.Size = New System.Drawing.Size(80, 20)
        Me.SL_DStar9.TabIndex = 98
        Me.SL_DStar9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SL_Planetary9
        '
        Me.SL_Planetary9.AutoEllipsis = True
        Me.SL_Planetary9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Planetary9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Planetary9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Planetary9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Planetary9.Location = New System.Drawing.Point(898, 255)
        Me.SL_Planetary9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Planetary9.Name = "SL_Planetary9"
        Me.SL_Planetary9.Size = New System.Drawing.Size(106, 20)
        Me.SL_Planetary9.TabIndex = 128
        Me.SL_Planetary9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Planetary8
        '
        Me.SL_Planetary8.AutoEllipsis = True
        Me.SL_Planetary8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Planetary8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Planetary8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Planetary8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Planetary8.Location = New System.Drawing.Point(898, 229)
        Me.SL_Planetary8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Planetary8.Name = "SL_Planetary8"
        Me.SL_Planetary8.Size = New System.Drawing.Size(106, 20)
        Me.SL_Planetary8.TabIndex = 127
        Me.SL_Planetary8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Planetary7
        '
        Me.SL_Planetary7.AutoEllipsis = True
        Me.SL_Planetary7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Planetary7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Planetary7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Planetary7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Planetary7.Location = New System.Drawing.Point(898, 203)
        Me.SL_Planetary7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Planetary7.Name = "SL_Planetary7"
        Me.SL_Planetary7.Size = New System.Drawing.Size(106, 20)
        Me.SL_Planetary7.TabIndex = 126
        Me.SL_Planetary7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Planetary6
        '
        Me.SL_Planetary6.AutoEllipsis = True
        Me.SL_Planetary6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Planetary6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Planetary6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Planetary6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Planetary6.Location = New System.Drawing.Point(898, 177)
        Me.SL_Planetary6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Planetary6.Name = "SL_Planetary6"
        Me.SL_Planetary6.Size = New System.Drawing.Size(106, 20)
        Me.SL_Planetary6.TabIndex = 125
        Me.SL_Planetary6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Planetary5
        '
        Me.SL_Planetary5.AutoEllipsis = True
        Me.SL_Planetary5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Planetary5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Planetary5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Planetary5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Planetary5.Location = New System.Drawing.Point(898, 151)
        Me.SL_Planetary5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Planetary5.Name = "SL_Planetary5"
        Me.SL_Planetary5.Size = New System.Drawing.Size(106, 20)
        Me.SL_Planetary5.TabIndex = 124
        Me.SL_Planetary5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Planetary4
        '
        Me.SL_Planetary4.AutoEllipsis = True
        Me.SL_Planetary4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Planetary4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Planetary4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Planetary4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Planetary4.Location = New System.Drawing.Point(898, 125)
        Me.SL_Planetary4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Planetary4.Name = "SL_Planetary4"
        Me.SL_Planetary4.Size = New System.Drawing.Size(106, 20)
        Me.SL_Planetary4.TabIndex = 123
        Me.SL_Planetary4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Planetary3
        '
        Me.SL_Planetary3.AutoEllipsis = True
        Me.SL_Planetary3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Planetary3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Planetary3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Planetary3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Planetary3.Location = New System.Drawing.Point(898, 99)
        Me.SL_Planetary3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Planetary3.Name = "SL_Planetary3"
        Me.SL_Planetary3.Size = New System.Drawing.Size(106, 20)
        Me.SL_Planetary3.TabIndex = 122
        Me.SL_Planetary3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Planetary2
        '
        Me.SL_Planetary2.AutoEllipsis = True
        Me.SL_Planetary2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Planetary2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Planetary2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Planetary2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Planetary2.Location = New System.Drawing.Point(898, 73)
        Me.SL_Planetary2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Planetary2.Name = "SL_Planetary2"
        Me.SL_Planetary2.Size = New System.Drawing.Size(106, 20)
        Me.SL_Planetary2.TabIndex = 120
        Me.SL_Planetary2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Planetary1
        '
        Me.SL_Planetary1.AutoEllipsis = True
        Me.SL_Planetary1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Planetary1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Planetary1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Planetary1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SL_Planetary1.Location = New System.Drawing.Point(898, 47)
        Me.SL_Planetary1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Planetary1.Name = "SL_Planetary1"
        Me.SL_Planetary1.Size = New System.Drawing.Size(106, 20)
        Me.SL_Planetary1.TabIndex = 121
        Me.SL_Planetary1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SL_Type9
        '
        Me.SL_Type9.AutoEllipsis = True
        Me.SL_Type9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Type9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Type9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Type9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Type9.Location = New System.Drawing.Point(533, 255)
        Me.SL_Type9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Type9.Name = "SL_Type9"
        Me.SL_Type9.Size = New System.Drawing.Size(171, 20)
        Me.SL_Type9.TabIndex = 108
        Me.SL_Type9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Type8
        '
        Me.SL_Type8.AutoEllipsis = True
        Me.SL_Type8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Type8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Type8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Type8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Type8.Location = New System.Drawing.Point(533, 229)
        Me.SL_Type8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Type8.Name = "SL_Type8"
        Me.SL_Type8.Size = New System.Drawing.Size(171, 20)
        Me.SL_Type8.TabIndex = 107
        Me.SL_Type8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Type7
        '
        Me.SL_Type7.AutoEllipsis = True
        Me.SL_Type7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Type7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Type7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Type7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Type7.Location = New System.Drawing.Point(533, 203)
        Me.SL_Type7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Type7.Name = "SL_Type7"
        Me.SL_Type7.Size = New System.Drawing.Size(171, 20)
        Me.SL_Type7.TabIndex = 106
        Me.SL_Type7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Type6
        '
        Me.SL_Type6.AutoEllipsis = True
        Me.SL_Type6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Type6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Type6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Type6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Type6.Location = New System.Drawing.Point(533, 177)
        Me.SL_Type6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Type6.Name = "SL_Type6"
        Me.SL_Type6.Size = New System.Drawing.Size(171, 20)
        Me.SL_Type6.TabIndex = 105
        Me.SL_Type6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Type5
        '
        Me.SL_Type5.AutoEllipsis = True
        Me.SL_Type5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Type5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Type5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Type5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Type5.Location = New System.Drawing.Point(533, 151)
        Me.SL_Type5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Type5.Name = "SL_Type5"
        Me.SL_Type5.Size = New System.Drawing.Size(171, 20)
        Me.SL_Type5.TabIndex = 104
        Me.SL_Type5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Type4
        '
        Me.SL_Type4.AutoEllipsis = True
        Me.SL_Type4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Type4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Type4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Type4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Type4.Location = New System.Drawing.Point(533, 125)
        Me.SL_Type4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Type4.Name = "SL_Type4"
        Me.SL_Type4.Size = New System.Drawing.Size(171, 20)
        Me.SL_Type4.TabIndex = 103
        Me.SL_Type4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Type3
        '
        Me.SL_Type3.AutoEllipsis = True
        Me.SL_Type3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Type3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Type3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Type3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Type3.Location = New System.Drawing.Point(533, 99)
        Me.SL_Type3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Type3.Name = "SL_Type3"
        Me.SL_Type3.Size = New System.Drawing.Size(171, 20)
        Me.SL_Type3.TabIndex = 102
        Me.SL_Type3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Type2
        '
        Me.SL_Type2.AutoEllipsis = True
        Me.SL_Type2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Type2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Type2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Type2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Type2.Location = New System.Drawing.Point(533, 73)
        Me.SL_Type2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Type2.Name = "SL_Type2"
        Me.SL_Type2.Size = New System.Drawing.Size(171, 20)
        Me.SL_Type2.TabIndex = 100
        Me.SL_Type2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Type1
        '
        Me.SL_Type1.AutoEllipsis = True
        Me.SL_Type1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Type1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Type1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Type1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Type1.Location = New System.Drawing.Point(533, 47)
        Me.SL_Type1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Type1.Name = "SL_Type1"
        Me.SL_Type1.Size = New System.Drawing.Size(171, 20)
        Me.SL_Type1.TabIndex = 101
        Me.SL_Type1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Star9
        '
        Me.SL_Star9.AutoEllipsis = True
        Me.SL_Star9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Star9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Star9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Star9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Star9.Location = New System.Drawing.Point(270, 255)
        Me.SL_Star9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Star9.Name = "SL_Star9"
        Me.SL_Star9.Size = New System.Drawing.Size(255, 20)
        Me.SL_Star9.TabIndex = 78
        Me.SL_Star9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Star8
        '
        Me.SL_Star8.AutoEllipsis = True
        Me.SL_Star8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Star8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Star8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Star8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Star8.Location = New System.Drawing.Point(270, 229)
        Me.SL_Star8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Star8.Name = "SL_Star8"
        Me.SL_Star8.Size = New System.Drawing.Size(255, 20)
        Me.SL_Star8.TabIndex = 77
        Me.SL_Star8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Star7
        '
        Me.SL_Star7.AutoEllipsis = True
        Me.SL_Star7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Star7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Star7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Star7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Star7.Location = New System.Drawing.Point(270, 203)
        Me.SL_Star7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Star7.Name = "SL_Star7"
        Me.SL_Star7.Size = New System.Drawing.Size(255, 20)
        Me.SL_Star7.TabIndex = 76
        Me.SL_Star7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Star6
        '
        Me.SL_Star6.AutoEllipsis = True
        Me.SL_Star6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Star6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Star6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Star6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Star6.Location = New System.Drawing.Point(270, 177)
        Me.SL_Star6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Star6.Name = "SL_Star6"
        Me.SL_Star6.Size = New System.Drawing.Size(255, 20)
        Me.SL_Star6.TabIndex = 75
        Me.SL_Star6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Star5
        '
        Me.SL_Star5.AutoEllipsis = True
        Me.SL_Star5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Star5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Star5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Star5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Star5.Location = New System.Drawing.Point(270, 151)
        Me.SL_Star5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Star5.Name = "SL_Star5"
        Me.SL_Star5.Size = New System.Drawing.Size(255, 20)
        Me.SL_Star5.TabIndex = 74
        Me.SL_Star5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Star4
        '
        Me.SL_Star4.AutoEllipsis = True
        Me.SL_Star4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Star4.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Star4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Star4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Star4.Location = New System.Drawing.Point(270, 125)
        Me.SL_Star4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Star4.Name = "SL_Star4"
        Me.SL_Star4.Size = New System.Drawing.Size(255, 20)
        Me.SL_Star4.TabIndex = 73
        Me.SL_Star4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Star3
        '
        Me.SL_Star3.AutoEllipsis = True
        Me.SL_Star3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Star3.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Star3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Star3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Star3.Location = New System.Drawing.Point(270, 99)
        Me.SL_Star3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Star3.Name = "SL_Star3"
        Me.SL_Star3.Size = New System.Drawing.Size(255, 20)
        Me.SL_Star3.TabIndex = 72
        Me.SL_Star3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Star2
        '
        Me.SL_Star2.AutoEllipsis = True
        Me.SL_Star2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Star2.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Star2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Star2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Star2.Location = New System.Drawing.Point(270, 73)
        Me.SL_Star2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Star2.Name = "SL_Star2"
        Me.SL_Star2.Size = New System.Drawing.Size(255, 20)
        Me.SL_Star2.TabIndex = 70
        Me.SL_Star2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Star1
        '
        Me.SL_Star1.AutoEllipsis = True
        Me.SL_Star1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Star1.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Star1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Star1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Star1.Location = New System.Drawing.Point(270, 47)
        Me.SL_Star1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Star1.Name = "SL_Star1"
        Me.SL_Star1.Size = New System.Drawing.Size(255, 20)
        Me.SL_Star1.TabIndex = 71
        Me.SL_Star1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Name9
        '
        Me.SL_Name9.AutoEllipsis = True
        Me.SL_Name9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Name9.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Name9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Name9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Name9.Location = New System.Drawing.Point(7, 255)
        Me.SL_Name9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Name9.Name = "SL_Name9"
        Me.SL_Name9.Size = New System.Drawing.Size(255, 20)
        Me.SL_Name9.TabIndex = 68
        Me.SL_Name9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Name8
        '
        Me.SL_Name8.AutoEllipsis = True
        Me.SL_Name8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Name8.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Name8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Name8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Name8.Location = New System.Drawing.Point(7, 229)
        Me.SL_Name8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Name8.Name = "SL_Name8"
        Me.SL_Name8.Size = New System.Drawing.Size(255, 20)
        Me.SL_Name8.TabIndex = 65
        Me.SL_Name8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Name7
        '
        Me.SL_Name7.AutoEllipsis = True
        Me.SL_Name7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Name7.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Name7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Name7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Name7.Location = New System.Drawing.Point(7, 203)
        Me.SL_Name7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Name7.Name = "SL_Name7"
        Me.SL_Name7.Size = New System.Drawing.Size(255, 20)
        Me.SL_Name7.TabIndex = 64
        Me.SL_Name7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Name6
        '
        Me.SL_Name6.AutoEllipsis = True
        Me.SL_Name6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Name6.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Name6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Name6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Name6.Location = New System.Drawing.Point(7, 177)
        Me.SL_Name6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Name6.Name = "SL_Name6"
        Me.SL_Name6.Size = New System.Drawing.Size(255, 20)
        Me.SL_Name6.TabIndex = 62
        Me.SL_Name6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SL_Name5
        '
        Me.SL_Name5.AutoEllipsis = True
        Me.SL_Name5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.SL_Name5.Font = New System.Drawing.Font("Sintony", 9.749999!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SL_Name5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SL_Name5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SL_Name5.Location = New System.Drawing.Point(7, 151)
        Me.SL_Name5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SL_Name5.Name = "SL_Name5"
        Me.SL_Name5.Size = New System.Drawing.Size(255, 20)
        Me.SL_Name5.TabIndex = 59
    End Sub

End Class
